''' <summary>
''' Keeps the users who may sign in to TABS, with their full names and levels (0 administrator,
''' 1 editor). The selected row is edited in the boxes below the list; each row's Tag holds its
''' server id. A blank password keeps a user's current one.
''' </summary>
Public Class frmUserAdmin

    ' The id of the user in the boxes; empty for a new one.
    Private userID As String = ""

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmUserAdmin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        clearDetails()
        loadUsers()
    End Sub

    Private Sub loadUsers()
        Dim w As New Web
        Dim rows() As String
        Dim fields() As String
        Dim lvItem As ListViewItem

        lv.Items.Clear()
        Me.Cursor = Cursors.WaitCursor

        w.Action = "Users"
        w.ExtraArgs = "&SubAction=List"
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' One user per line: id|userName|level|fullName
        If w.serverMessage <> "" Then
            rows = w.serverMessage.Split(vbLf)
            For i As Integer = 0 To rows.GetUpperBound(0)
                fields = rows(i).Split(New Char() {"|"c}, 4)
                lvItem = lv.Items.Add(fields(1))
                lvItem.SubItems.Add(fields(3))
                lvItem.SubItems.Add(comLevel.Items(CInt(fields(2))).ToString)
                lvItem.Tag = fields(0)
            Next
        End If

        w = Nothing
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub clearDetails()
        userID = ""
        txtUserName.Text = ""
        txtFullName.Text = ""
        txtPassword.Text = ""
        comLevel.SelectedIndex = TABS_EDITUSER
    End Sub

    Private Sub lv_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.SelectedIndexChanged
        If lv.SelectedItems.Count = 0 Then Exit Sub
        With lv.SelectedItems(0)
            userID = CStr(.Tag)
            txtUserName.Text = .Text
            txtFullName.Text = .SubItems(1).Text
            txtPassword.Text = ""
            comLevel.Text = .SubItems(2).Text
        End With
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        lv.SelectedItems.Clear()
        clearDetails()
        txtUserName.Focus()
    End Sub

    ' The login window refuses spaces in user names and passwords.
    Private Sub noSpaces(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtUserName.KeyPress, txtPassword.KeyPress
        If e.KeyChar = " " Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Dim newPassword As String = txtPassword.Text

        If txtUserName.Text.Trim = "" Then
            MsgBox("A user name has not been entered!", MsgBoxStyle.Exclamation)
            txtUserName.Focus()
            Exit Sub
        ElseIf txtFullName.Text.Trim = "" Then
            MsgBox("A full name has not been entered!", MsgBoxStyle.Exclamation)
            txtFullName.Focus()
            Exit Sub
        ElseIf userID = "" And newPassword = "" Then
            MsgBox("A password has not been entered!", MsgBoxStyle.Exclamation)
            txtPassword.Focus()
            Exit Sub
        End If

        ' The same rules as File > Change Password.
        If newPassword <> "" Then
            If newPassword.Length < 6 Then
                MsgBox("The password must be at least 6 characters long!", MsgBoxStyle.Exclamation)
                txtPassword.Focus()
                Exit Sub
            ElseIf newPassword.IndexOfAny(New Char() {" "c, "&"c, "+"c, "%"c, "="c, "#"c}) >= 0 Then
                MsgBox("The password cannot contain spaces or any of the characters & + % = #", MsgBoxStyle.Exclamation)
                txtPassword.Focus()
                Exit Sub
            End If
        End If

        Me.Cursor = Cursors.WaitCursor

        ' An empty UserID makes a new user. The full name is free text, so it is sent URL-encoded.
        Dim w As New Web
        w.Action = "Users"
        w.ExtraArgs = "&SubAction=Save&TabsUserID=" & userID & "&TabsUserName=" & System.Net.WebUtility.UrlEncode(txtUserName.Text.Trim) & _
                      "&FullName=" & System.Net.WebUtility.UrlEncode(txtFullName.Text.Trim) & "&NewPassword=" & newPassword & "&Level=" & comLevel.SelectedIndex.ToString
        w.ConnectToWebServer()
        Me.Cursor = Cursors.Default

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Exit Sub
        End If

        ' The reply is the user's id; the list is read again so that it shows what was kept.
        userID = w.serverMessage
        w = Nothing
        loadUsers()
        For Each lvItem As ListViewItem In lv.Items
            If CStr(lvItem.Tag) = userID Then lvItem.Selected = True
        Next
    End Sub

    Private Sub deleteUser()
        If lv.SelectedItems.Count = 0 Then Exit Sub

        If MsgBox("Are you sure you wish to delete this TABS user?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        Dim w As New Web
        w.Action = "Users"
        w.ExtraArgs = "&SubAction=Delete&TabsUserID=" & CStr(lv.SelectedItems(0).Tag)
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
        Else
            lv.SelectedItems(0).Remove()
            clearDetails()
        End If

        w = Nothing
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        deleteUser()
    End Sub

    Private Sub lv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lv.KeyDown
        If e.KeyCode = Keys.Delete Then deleteUser()
    End Sub

End Class
