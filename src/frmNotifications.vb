''' <summary>
''' Keeps the notifications shown to every user at sign-in between a start and an end date. The
''' selected row is edited in the boxes below the list; each row's Tag holds its server id.
''' </summary>
Public Class frmNotifications

    ' The id of the notification in the boxes; empty for a new one.
    Private notificationID As String = ""

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' clearDetails runs before the list is filled, so notificationID starts empty and a Save made
    ''' before any row is picked creates a new notification.
    ''' </summary>
    Private Sub frmNotifications_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        clearDetails()
        loadNotifications()
    End Sub

    ''' <summary>
    ''' Rebuilds the list from the server's reply. Each row's Tag holds the id that the save and
    ''' delete code later look up.
    ''' </summary>
    Private Sub loadNotifications()
        Dim w As New Web
        Dim rows() As String
        Dim fields() As String
        Dim lvItem As ListViewItem

        ' The list is emptied before the request, so a reload never duplicates rows, and a failed
        ' request leaves the list empty.
        lv.Items.Clear()
        Me.Cursor = Cursors.WaitCursor

        w.Action = "Notifications"
        w.ExtraArgs = "&SubAction=List"
        w.ConnectToWebServer()

        ' On failure, serverMessage holds the text to show instead of data. The cursor is restored
        ' before leaving, as on the success path.
        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' An empty reply means no notifications. Otherwise one per line:
        ' id|startDate|endDate|message; the message comes last so that a "|" inside it stays
        ' part of it.
        If w.serverMessage <> "" Then
            rows = w.serverMessage.Split(vbLf)
            For i As Integer = 0 To rows.GetUpperBound(0)
                ' The limit of 4 keeps any later "|" in the message. For example, "5|s|e|a|b"
                ' gives the fields "5", "s", "e" and "a|b".
                fields = rows(i).Split(New Char() {"|"c}, 4)
                ' The start date becomes the item text, so it is SubItems(0). The end date is
                ' SubItems(1) and the message is SubItems(2), the indexes that the selection and
                ' save code read back.
                lvItem = lv.Items.Add(fields(1))
                lvItem.SubItems.Add(fields(2))
                lvItem.SubItems.Add(fields(3))
                lvItem.Tag = fields(0)
            Next
        End If

        w = Nothing
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Emptying notificationID is what makes the next Save create a notification instead of
    ''' updating one.
    ''' </summary>
    Private Sub clearDetails()
        notificationID = ""
        txtStartDate.Text = ""
        txtEndDate.Text = ""
        txtMessage.Text = ""
    End Sub

    Private Sub lv_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.SelectedIndexChanged
        ' This event also fires when the selection is removed. The boxes and notificationID are
        ' then left as they were, so a later Save still updates that row.
        If lv.SelectedItems.Count = 0 Then Exit Sub
        With lv.SelectedItems(0)
            notificationID = CStr(.Tag)
            txtStartDate.Text = .Text
            txtEndDate.Text = .SubItems(1).Text
            txtMessage.Text = .SubItems(2).Text
        End With
    End Sub

    ''' <summary>
    ''' Clearing the selection fires SelectedIndexChanged with nothing selected, which changes
    ''' nothing. clearDetails then empties the id, so the next Save adds a new notification.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        lv.SelectedItems.Clear()
        clearDetails()
        txtStartDate.Focus()
    End Sub

    Private Sub cmdStartDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStartDate.Click
        ' The box is set from remoteName only when the dialog returns OK. On cancel it keeps its
        ' text.
        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtStartDate.Text = remoteName
        End If
    End Sub

    Private Sub cmdEndDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEndDate.Click
        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtEndDate.Text = remoteName
        End If
    End Sub

    ''' <summary>
    ''' One handler serves both date boxes. Control characters such as backspace pass through,
    ''' digits and "/" are accepted, and any other key is swallowed by setting Handled.
    ''' </summary>
    Private Sub txtDate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStartDate.KeyPress, txtEndDate.KeyPress
        If Char.IsControl(e.KeyChar) Then
            Exit Sub
        Else
            Select Case e.KeyChar
                Case "0"c To "9"c, "/"c
                    Exit Sub
                Case Else
                    e.Handled = True
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Save calls formatDate on both boxes again before checking them, so its checks do not depend
    ''' on this event having fired.
    ''' </summary>
    Private Sub txtStartDate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStartDate.LostFocus
        formatDate(txtStartDate)
    End Sub

    Private Sub txtEndDate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEndDate.LostFocus
        formatDate(txtEndDate)
    End Sub

    ''' <summary>
    ''' The checks run in order. The first one that fails shows its message, puts focus on the box
    ''' at fault and returns without contacting the server.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        formatDate(txtStartDate)
        formatDate(txtEndDate)

        If txtStartDate.Text = "" Then
            MsgBox("A start date has not been entered!", MsgBoxStyle.Exclamation)
            txtStartDate.Focus()
            Exit Sub
        ElseIf txtStartDate.Text.Length <> 10 Or Not IsDate(txtStartDate.Text) Then
            MsgBox("Invalid start date entered!" & vbCrLf & "Dates must be entered in dd/mm/yyyy format", MsgBoxStyle.Exclamation)
            txtStartDate.Focus()
            Exit Sub
        ElseIf txtEndDate.Text = "" Then
            MsgBox("An end date has not been entered!", MsgBoxStyle.Exclamation)
            txtEndDate.Focus()
            Exit Sub
        ElseIf txtEndDate.Text.Length <> 10 Or Not IsDate(txtEndDate.Text) Then
            MsgBox("Invalid end date entered!" & vbCrLf & "Dates must be entered in dd/mm/yyyy format", MsgBoxStyle.Exclamation)
            txtEndDate.Focus()
            Exit Sub
        ElseIf CDate(txtStartDate.Text) > CDate(txtEndDate.Text) Then
            MsgBox("The start date is after the end date!", MsgBoxStyle.Exclamation)
            txtStartDate.Focus()
            Exit Sub
        ElseIf txtMessage.Text.Trim = "" Then
            MsgBox("A notification message has not been entered!", MsgBoxStyle.Exclamation)
            txtMessage.Focus()
            Exit Sub
        End If

        ' The trimmed message is both sent and written to the row, so the list shows what the
        ' server stored.
        Dim message As String = txtMessage.Text.Trim

        Me.Cursor = Cursors.WaitCursor

        ' An empty NotificationID makes a new notification. The message is free text, so it is
        ' sent URL-encoded.
        Dim w As New Web
        w.Action = "Notifications"
        w.ExtraArgs = "&SubAction=Save&NotificationID=" & notificationID & "&StartDate=" & txtStartDate.Text & "&EndDate=" & txtEndDate.Text & _
                      "&Message=" & System.Net.WebUtility.UrlEncode(message)
        w.ConnectToWebServer()

        ' On failure nothing in the boxes or list changes, so the user can correct and save again.
        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim lvItem As ListViewItem
        If notificationID = "" Then
            ' The reply is the new notification's id.
            notificationID = w.serverMessage
            ' The new row uses the same column order as loadNotifications. Selecting it fires
            ' SelectedIndexChanged, which reloads the boxes from this row and its new id.
            lvItem = lv.Items.Add(txtStartDate.Text)
            lvItem.SubItems.Add(txtEndDate.Text)
            lvItem.SubItems.Add(message)
            lvItem.Tag = notificationID
            lvItem.Selected = True
            lvItem.EnsureVisible()
        Else
            ' The row is found by its id, as clicking the list's empty space drops the selection.
            For Each lvItem In lv.Items
                ' Every row is checked, and any row whose Tag equals the id gets the new values.
                If CStr(lvItem.Tag) = notificationID Then
                    lvItem.Text = txtStartDate.Text
                    lvItem.SubItems(1).Text = txtEndDate.Text
                    lvItem.SubItems(2).Text = message
                End If
            Next
        End If

        w = Nothing
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The Delete button and the Delete key on the list both come here. Nothing is sent when no row
    ''' is selected or when the user answers No.
    ''' </summary>
    Private Sub deleteNotification()
        If lv.SelectedItems.Count = 0 Then Exit Sub

        If MsgBox("Are you sure you wish to delete this notification?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        Dim w As New Web
        w.Action = "Notifications"
        w.ExtraArgs = "&SubAction=Delete&NotificationID=" & CStr(lv.SelectedItems(0).Tag)
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
        Else
            ' The row is removed only after the server reports success. clearDetails then empties
            ' the id, so a later Save creates a new notification instead of reusing the deleted
            ' one.
            lv.SelectedItems(0).Remove()
            clearDetails()
        End If

        w = Nothing
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        deleteNotification()
    End Sub

    Private Sub lv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lv.KeyDown
        If e.KeyCode = Keys.Delete Then deleteNotification()
    End Sub

End Class
