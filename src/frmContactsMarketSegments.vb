''' <summary>
''' Keeps the market segment categories and their segments that frmContactsSelectMarket offers a
''' contact. Node tags are as that form's: "Root", "C" plus a category ID and "S" plus a segment ID.
''' </summary>
Public Class frmContactsMarketSegments

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmContactsMarketSegments_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        loadSegments()
    End Sub

    Private Sub loadSegments()
        tv.Nodes.Clear()
        tv.Nodes.Add("Market Segment Categories").Tag = "Root"

        Dim w As New Web
        w.Action = "Contacts"
        w.ExtraArgs = "&ContactAction=ListSegments"
        w.ConnectToWebServer()
        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If w.serverMessage <> "" Then
            ' Each line is a category ID and name, then segment ID and name pairs.
            For Each line As String In w.serverMessage.Split(vbLf)
                Dim s() As String = line.Split("|")
                Dim n As TreeNode = tv.Nodes(0).Nodes.Add(s(1))
                n.Tag = "C" & s(0)
                For i As Integer = 2 To s.GetUpperBound(0) Step 2
                    n.Nodes.Add(s(i + 1)).Tag = "S" & s(i)
                Next
            Next
        End If
        tv.ExpandAll()
    End Sub

    ''' <summary>
    ''' Sends one change; on success the tree is loaded again and the name box emptied.
    ''' </summary>
    Private Sub saveChange(ByVal args As String)
        Me.Cursor = Cursors.WaitCursor
        Dim w As New Web
        w.Action = "Contacts"
        w.ExtraArgs = args
        w.ConnectToWebServer()
        Me.Cursor = Cursors.Default
        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        txtName.Text = ""
        loadSegments()
    End Sub

    ''' <summary>
    ''' The typed name with "&" sent as "|", as frmUserAdd sends names; "" when none is typed.
    ''' </summary>
    Private Function enteredName() As String
        If txtName.Text.Trim = "" Then
            MsgBox("A name has not been entered!", MsgBoxStyle.Exclamation)
            txtName.Focus()
            Return ""
        End If
        Return txtName.Text.Trim.Replace("&", "|")
    End Function

    ''' <summary>
    ''' The selected node's tag, or "" (with a message) when the root or nothing is selected.
    ''' </summary>
    Private Function selectedTag() As String
        If tv.SelectedNode Is Nothing OrElse tv.SelectedNode.Tag.ToString = "Root" Then
            MsgBox("Select a market category or segment first!", MsgBoxStyle.Exclamation)
            Return ""
        End If
        Return tv.SelectedNode.Tag.ToString
    End Function

    Private Sub cmdAddCategory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddCategory.Click
        Dim name As String = enteredName()
        If name = "" Then Exit Sub
        saveChange("&ContactAction=AddCategory&Category=" & name)
    End Sub

    Private Sub cmdAddSegment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddSegment.Click
        Dim tag As String = selectedTag()
        If tag = "" Then Exit Sub
        Dim name As String = enteredName()
        If name = "" Then Exit Sub
        ' A segment goes into the selected category, or into the category of the selected segment.
        If tag.StartsWith("S") Then tag = tv.SelectedNode.Parent.Tag.ToString
        saveChange("&ContactAction=AddSegment&CategoryID=" & tag.Substring(1) & "&Segment=" & name)
    End Sub

    Private Sub cmdRename_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRename.Click
        Dim tag As String = selectedTag()
        If tag = "" Then Exit Sub
        Dim name As String = enteredName()
        If name = "" Then Exit Sub
        If tag.StartsWith("C") Then
            saveChange("&ContactAction=RenameCategory&CategoryID=" & tag.Substring(1) & "&Category=" & name)
        Else
            saveChange("&ContactAction=RenameSegment&SegmentID=" & tag.Substring(1) & "&Segment=" & name)
        End If
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim tag As String = selectedTag()
        If tag = "" Then Exit Sub
        If MsgBox("Are you sure you wish to delete " & tv.SelectedNode.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub
        If tag.StartsWith("C") Then
            saveChange("&ContactAction=DeleteCategory&CategoryID=" & tag.Substring(1))
        Else
            saveChange("&ContactAction=DeleteSegment&SegmentID=" & tag.Substring(1))
        End If
    End Sub

End Class
