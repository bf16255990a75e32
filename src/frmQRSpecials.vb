''' <summary>
''' Lists the suburban station walk-up specials. New ones are added through frmQRSpecialsAdd,
''' which saves them itself; Delete removes the selected one. Each row's Tag holds its ID.
''' </summary>
Public Class frmQRSpecials

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmQRSpecials_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadSpecials()
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ' The list is reloaded only when the add dialog returns OK, so a cancelled add sends no
        ' request.
        If frmQRSpecialsAdd.ShowDialog = Windows.Forms.DialogResult.OK Then loadSpecials()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        deleteSpecial()
    End Sub

    Private Sub lv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lv.KeyDown
        ' The Delete key takes the same confirm-and-delete path as the Delete button.
        If e.KeyCode = Keys.Delete Then deleteSpecial()
    End Sub

    Private Sub loadSpecials()
        ' The list is cleared before the request, so a failed or empty reply leaves it empty
        ' rather than showing stale rows.
        lv.Items.Clear()
        Me.Cursor = Cursors.WaitCursor
        Dim myWeb As New Web
        myWeb.Action = "QRSpecials"
        myWeb.ExtraArgs = "&SubAction=List"
        myWeb.ConnectToWebServer()
        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Dim result As String = myWeb.serverMessage
        myWeb = Nothing
        ' The empty check is needed because splitting an empty reply still yields one line, and
        ' that line has no fields to index.
        If result = "" Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' One special a line: id|name|start date|end date, where either date may be blank.
        Dim lines() As String = result.Split(vbLf)
        lv.BeginUpdate()
        ' Each line must have at least four fields; a shorter line raises IndexOutOfRangeException
        ' partway through the loop.
        For i As Integer = 0 To lines.GetUpperBound(0)
            Dim f() As String = lines(i).Split("|"c)
            Dim lvi As ListViewItem = lv.Items.Add(f(1))
            lvi.SubItems.Add(f(2))
            lvi.SubItems.Add(f(3))
            ' The ID is kept in Tag rather than shown, and deleteSpecial sends it to the server.
            lvi.Tag = f(0)
        Next
        lv.EndUpdate()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub deleteSpecial()
        ' With nothing selected, nothing happens; with several selected, only the first is
        ' deleted.
        If lv.SelectedItems.Count = 0 Then Exit Sub
        Dim res As DialogResult = MsgBox("Are you sure you wish to delete the special: " & lv.SelectedItems(0).Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        ' The message box offers only Yes and No, so any answer other than No goes on to delete.
        If res = DialogResult.No Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Dim myWeb As New Web
        myWeb.Action = "QRSpecials"
        myWeb.ExtraArgs = "&SubAction=Delete&Special=" & lv.SelectedItems(0).Tag
        myWeb.ConnectToWebServer()
        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        myWeb = Nothing
        ' The row is removed locally only after the server accepts the delete, so no reload is
        ' needed.
        lv.SelectedItems(0).Remove()
        Me.Cursor = Cursors.Default
    End Sub

End Class
