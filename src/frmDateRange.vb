''' <summary>
''' Asks for a start and an end date. Callers read txtTravelDate1 and txtTravelDate2 after OK, and
''' may read them again later, so the dates stay until the next OK.
''' </summary>
Public Class frmDateRange

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Closing without setting DialogResult makes the caller's ShowDialog return Cancel.
        Me.Close()
    End Sub

    Private Sub cmdDate1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate1.Click
        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtTravelDate1.Text = remoteName
        End If
    End Sub

    Private Sub cmdDate2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate2.Click
        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtTravelDate2.Text = remoteName
        End If
    End Sub

    Private Sub txtTravelDate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTravelDate1.KeyPress, txtTravelDate2.KeyPress
        ' Digits and "/" go through and any other printable key is dropped. Backspace and other
        ' control keys always go through.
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

    Private Sub txtTravelDate1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTravelDate1.LostFocus
        formatDate(txtTravelDate1)
    End Sub

    Private Sub txtTravelDate2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTravelDate2.LostFocus
        formatDate(txtTravelDate2)
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Enter presses OK without the box losing focus, so the dates are formatted here as well.
        formatDate(txtTravelDate1)
        formatDate(txtTravelDate2)

        ' Only the first failing check is reported, with focus put on its box, and the form closes
        ' only once every check passes.
        If txtTravelDate1.Text = "" Then
            MsgBox("A start date has not been entered!", MsgBoxStyle.Exclamation)
            txtTravelDate1.Focus()
        ElseIf txtTravelDate1.Text.Length <> 10 Or Not IsDate(txtTravelDate1.Text) Then
            MsgBox("Invalid start date entered!" & vbCrLf & "Dates must be entered in dd/mm/yyyy format", MsgBoxStyle.Exclamation)
            txtTravelDate1.Focus()
        ElseIf txtTravelDate2.Text = "" Then
            MsgBox("An end date has not been entered!", MsgBoxStyle.Exclamation)
            txtTravelDate2.Focus()
        ElseIf txtTravelDate2.Text.Length <> 10 Or Not IsDate(txtTravelDate2.Text) Then
            MsgBox("Invalid end date entered!" & vbCrLf & "Dates must be entered in dd/mm/yyyy format", MsgBoxStyle.Exclamation)
            txtTravelDate2.Focus()
        ElseIf CDate(txtTravelDate1.Text) > CDate(txtTravelDate2.Text) Then
            MsgBox("The start date is after the end date!", MsgBoxStyle.Exclamation)
            txtTravelDate1.Focus()
        Else
            ' ShowDialog hands this value back to the caller.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

End Class
