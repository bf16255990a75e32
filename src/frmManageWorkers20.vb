''' <summary>
''' The ranges of Workers Book of 20 books held for sale, as frmManageGreenTickets keeps the green
''' ticket groups. frmWorkers20 sells the books of these ranges. Each row's Tag holds the range's
''' group ID.
''' </summary>
Public Class frmManageWorkers20

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmManageWorkers20_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        txtStartBook.Text = ""
        txtEndBook.Text = ""
        loadGroups()
    End Sub

    Private Sub loadGroups()

        Me.Cursor = Cursors.WaitCursor

        ' Cleared before the request, so a failed request leaves the list empty.
        lv.Items.Clear()

        Dim w As New Web
        w.Action = "TicketBooks"
        w.ExtraArgs = "&SubAction=ListWorkersGroups"
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Each line is groupID|startBook|endBook|dateAssigned.
        If w.serverMessage <> "" Then
            Dim lines() As String = w.serverMessage.Split(ControlChars.Lf)
            For n As Integer = 0 To lines.GetUpperBound(0)
                Dim f() As String = lines(n).Split("|"c)
                Dim lvItem As ListViewItem = lv.Items.Add(f(1))
                lvItem.SubItems.Add(f(2))
                lvItem.SubItems.Add(f(3))
                lvItem.Tag = f(0)
            Next
        End If

        w = Nothing
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub Book_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStartBook.KeyPress, txtEndBook.KeyPress
        If Char.IsControl(e.KeyChar) Then Return
        Select Case e.KeyChar
            Case "0"c To "9"c
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click

        ' Both blank checks come before the comparison, which cannot convert an empty string.
        If txtStartBook.Text = "" Then
            MsgBox("A start book number has not been entered!", MsgBoxStyle.Exclamation)
            txtStartBook.Focus()
            Exit Sub
        ElseIf txtEndBook.Text = "" Then
            MsgBox("An end book number has not been entered!", MsgBoxStyle.Exclamation)
            txtEndBook.Focus()
            Exit Sub
        ElseIf CLng(txtStartBook.Text) > CLng(txtEndBook.Text) Then
            MsgBox("The start book number is higher than the end book number!", MsgBoxStyle.Exclamation)
            txtStartBook.Focus()
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        Dim w As New Web
        w.Action = "TicketBooks"
        w.ExtraArgs = "&SubAction=AddWorkersGroup" & _
            "&StartBook=" & txtStartBook.Text & _
            "&EndBook=" & txtEndBook.Text
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        w = Nothing
        txtStartBook.Text = ""
        txtEndBook.Text = ""

        ' Reloaded because the new range's ID and date only arrive in the ListGroups reply.
        loadGroups()

    End Sub

    Private Sub deleteGroup()

        If lv.SelectedItems.Count = 0 Then Exit Sub

        If MsgBox("Are you sure you want to delete this book range?" & vbCr & _
                  "Books of the range that are not yet sold can then no longer be sold.", _
                  MsgBoxStyle.YesNo + MsgBoxStyle.Question) = MsgBoxResult.No Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        Dim w As New Web
        w.Action = "TicketBooks"
        w.ExtraArgs = "&SubAction=DeleteWorkersGroup&GroupID=" & CStr(lv.SelectedItems(0).Tag)
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        w = Nothing
        lv.SelectedItems(0).Remove()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        deleteGroup()
    End Sub

    Private Sub lv_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lv.KeyDown
        If e.KeyCode = Keys.Delete Then deleteGroup()
    End Sub

End Class
