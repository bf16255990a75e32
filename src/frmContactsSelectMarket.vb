''' <summary>
''' Shows a tree of market segment categories and their segments, fetched from the web server, and
''' lets the user pick one segment. Load builds the tree with tags prefixed "C" for categories and
''' "S" for segments, and always appends a "None" category and segment with ID 0. OK or a
''' double-click runs checkOK, which copies the chosen segment's and its parent category's IDs and
''' names into the public fields and closes with DialogResult.OK; callers should read those fields
''' only after that result.
''' </summary>
Public Class frmContactsSelectMarket

    Public categoryID As String
    Public segmentID As String
    Public categoryName As String
    Public segmentName As String

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub frmContactsSelectMarket_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim s() As String
        Dim s2() As String
        Dim n As TreeNode
        Dim n2 As TreeNode
        Dim i As Integer
        Dim intPos As Integer
        Dim w As Web

        tv.Nodes.Clear()
        tv.Nodes.Add("Market Segment Categories", "Market Segment Categories", 0, 0)
        tv.Nodes(0).Tag = "Root"

        w = New Web
        w.Action = "Contacts"
        w.ExtraArgs = "&ContactAction=ListSegments"
        w.ConnectToWebServer()
        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Exit Sub
        End If
        If w.serverMessage <> "" Then
            ' Each line is "categoryID|categoryName" followed by segment ID/name pairs, so
            ' "7|Retail|12|Shops" yields category tag "C7" with one child segment "Shops" tagged
            ' "S12".
            s = w.serverMessage.Split(vbLf)
            intPos = 0
            For i = 0 To s.GetUpperBound(0)
                s2 = s(i).Split("|")
                n = tv.Nodes(0).Nodes.Add(s2(1), s2(1), 1, 1)
                n.Tag = "C" & s2(0)
                For intPos = 2 To s2.GetUpperBound(0) Step 2
                    n2 = n.Nodes.Add(s2(intPos + 1), s2(intPos + 1), 2, 2)
                    n2.Tag = "S" & s2(intPos)
                    n2.EnsureVisible()
                Next
            Next
        End If
        w = Nothing
        n = tv.Nodes(0).Nodes.Add("None", "None", 1, 1)
        n.Tag = "C0"
        n2 = n.Nodes.Add("None", "None", 2, 2)
        n2.Tag = "S0"
        n2.EnsureVisible()
        tv.Nodes(0).EnsureVisible()

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        checkOK()
    End Sub


    Private Sub tv_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles tv.DoubleClick
        checkOK()
    End Sub

    Private Sub checkOK()
        If tv.SelectedNode Is Nothing Then
            MsgBox("Select a market segment to continue!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Only segment nodes are accepted; the root and category nodes carry "Root" or "C" tags.
        If tv.SelectedNode.Tag.ToString.Substring(0, 1) <> "S" Then
            MsgBox("Select a market segment to continue!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        segmentID = tv.SelectedNode.Tag.ToString.Substring(1)
        segmentName = tv.SelectedNode.Text
        ' A segment's parent is always its category node, whose tag minus the "C" prefix is the
        ' category ID.
        categoryID = tv.SelectedNode.Parent.Tag.ToString.Substring(1)
        categoryName = tv.SelectedNode.Parent.Text
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


End Class
