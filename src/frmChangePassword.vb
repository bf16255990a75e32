Public Class frmChangePassword

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The dialog is reused, so the typed passwords are cleared whenever it closes.
    ''' </summary>
    Private Sub frmChangePassword_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        txtCurrentPassword.Text = ""
        txtNewPassword.Text = ""
        txtConfirmPassword.Text = ""
    End Sub

    Private Sub frmChangePassword_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        txtCurrentPassword.Focus()
    End Sub

    Private Sub noSpaces(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCurrentPassword.KeyPress, txtNewPassword.KeyPress, txtConfirmPassword.KeyPress
        If e.KeyChar = " " Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim newPassword As String = txtNewPassword.Text

        If txtCurrentPassword.Text = "" Then
            MsgBox("Your current password has not been entered!", MsgBoxStyle.Exclamation)
            txtCurrentPassword.Focus()
            Exit Sub
        End If

        If txtCurrentPassword.Text <> tabsPassword Then
            MsgBox("The current password entered is incorrect!", MsgBoxStyle.Exclamation)
            txtCurrentPassword.Focus()
            Exit Sub
        End If

        If newPassword = "" Then
            MsgBox("A new password has not been entered!", MsgBoxStyle.Exclamation)
            txtNewPassword.Focus()
            Exit Sub
        End If

        ' The login form refuses passwords shorter than 6 characters.
        If newPassword.Length < 6 Then
            MsgBox("The new password must be at least 6 characters long!", MsgBoxStyle.Exclamation)
            txtNewPassword.Focus()
            Exit Sub
        End If

        ' Web and the login send the password as a plain value, so these characters would split or
        ' change it on the way to the server.
        If newPassword.IndexOfAny(New Char() {" "c, "&"c, "+"c, "%"c, "="c, "#"c}) >= 0 Then
            MsgBox("The new password cannot contain spaces or any of the characters & + % = #", MsgBoxStyle.Exclamation)
            txtNewPassword.Focus()
            Exit Sub
        End If

        If newPassword <> txtConfirmPassword.Text Then
            MsgBox("The new password and its confirmation do not match!", MsgBoxStyle.Exclamation)
            txtConfirmPassword.Focus()
            Exit Sub
        End If

        If newPassword = tabsPassword Then
            MsgBox("The new password is the same as the current password!", MsgBoxStyle.Exclamation)
            txtNewPassword.Focus()
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        ' The request itself signs in with the current password, which the server checks before
        ' storing the new one.
        Dim myWeb As New Web
        myWeb.Action = "Files"
        myWeb.ExtraArgs = "&SubAction=ChangePassword&NewPassword=" & newPassword
        myWeb.ConnectToWebServer()

        Me.Cursor = Cursors.Default

        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
            myWeb = Nothing
            Exit Sub
        End If

        myWeb = Nothing

        ' Every later request signs in with the new password.
        tabsPassword = newPassword

        MsgBox("Your TABS password has been changed!", MsgBoxStyle.Information)

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
