''' <summary>
''' The suburbs that DRADETO picks up from, by zone. lvAvailable lists every suburb, keyed and
''' tagged by its ID; each zone list holds that zone's suburbs, tagged by ID. New suburbs come from
''' frmManageSuburbsAdd, which adds them to these lists; Delete removes the selected suburb.
''' </summary>
Public Class frmManageSuburbs

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        frmManageSuburbsAdd.ShowDialog()
    End Sub

    ''' <summary>
    ''' The zone lists in zone code order: 1 and 2, then the two extra zones 3 and 4.
    ''' </summary>
    Private Function zoneLists() As ListView()
        Return New ListView() {lvZone1, lvZone2, lvZone3, lvZone4}
    End Function

    Private Sub frmManageSuburbs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lvAvailable.Items.Clear()
        For Each zoneList As ListView In zoneLists()
            zoneList.Items.Clear()
        Next

        Me.Cursor = Cursors.WaitCursor
        Dim objWeb As New Web
        objWeb.Action = "Suburbs"
        objWeb.ExtraArgs = "&SuburbAction=Load"
        objWeb.ConnectToWebServer()
        If Not objWeb.result Then
            MsgBox(objWeb.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Dim result As String = objWeb.serverMessage
        objWeb = Nothing
        If result = "" Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' One suburb a line: id|name|zone, the zone being 1 to 4 as frmManageSuburbsAdd sends it.
        Dim rec() As String = result.Split(vbLf)
        lvAvailable.BeginUpdate()
        For i As Integer = 0 To rec.GetUpperBound(0)
            Dim field() As String = rec(i).Split("|")
            Dim item As ListViewItem = lvAvailable.Items.Add(field(0), field(1), 0)
            item.Tag = field(0)
            Select Case field(2)
                Case "1", "2", "3", "4"
                    item = zoneLists()(CInt(field(2)) - 1).Items.Add(field(1), 0)
                    item.Tag = field(0)
            End Select
        Next
        lvAvailable.EndUpdate()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Suburbs_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvAvailable.KeyDown, lvZone1.KeyDown, lvZone2.KeyDown, lvZone3.KeyDown, lvZone4.KeyDown
        If e.KeyCode <> Keys.Delete Then Exit Sub
        Dim theList As ListView = CType(sender, ListView)
        If theList.SelectedItems.Count = 0 Then Exit Sub
        Dim suburbID As String = theList.SelectedItems(0).Tag
        Dim res As DialogResult = MsgBox("Are you sure you wish to delete the suburb: " & theList.SelectedItems(0).Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If res = DialogResult.No Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        Dim objWeb As New Web
        objWeb.Action = "Suburbs"
        objWeb.ExtraArgs = "&SuburbAction=Delete&Suburb=" & suburbID
        objWeb.ConnectToWebServer()
        If Not objWeb.result Then
            MsgBox(objWeb.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        objWeb = Nothing

        lvAvailable.Items.RemoveByKey(suburbID)
        For Each zoneList As ListView In zoneLists()
            For i As Integer = zoneList.Items.Count - 1 To 0 Step -1
                If zoneList.Items(i).Tag = suburbID Then zoneList.Items.RemoveAt(i)
            Next
        Next
        Me.Cursor = Cursors.Default
    End Sub

End Class
