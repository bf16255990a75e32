''' <summary>
''' Collects a trackwork travel date and a Translink URL in a modal dialog, and sets DialogResult to
''' OK only once every check passes. The date can be typed, with keys limited to digits and slashes,
''' or picked through frmDate. It is passed to formatDate when the box loses focus and again before
''' the checks in cmdOK_Click. Closing through Cancel leaves the dialog result as Cancel.
''' </summary>
Public Class frmReservationsTrackworkAdd
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub frmReservationsBlackListedTravelAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtTravelDate.Text = ""
        txtURL.Text = ""
    End Sub

    Private Sub cmdDate_Click(sender As Object, e As EventArgs) Handles cmdDate.Click
        ' Only an OK result from the date picker copies remoteName into the box, so cancelling the
        ' picker keeps whatever was typed.
        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtTravelDate.Text = remoteName
        End If
    End Sub

    Private Sub txtTravelDate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTravelDate.KeyPress
        ' Control characters pass through so Backspace and clipboard shortcuts still work; pasted
        ' text is not filtered, which is why OK re-checks it.
        If Char.IsControl(e.KeyChar) Then
            Exit Sub
        Else
            Select Case e.KeyChar
                ' Digits and slash are the only printable keys let through, so letters or dashes
                ' never reach the box by typing.
                Case "0"c To "9"c, "/"c
                    Exit Sub
                Case Else
                    e.Handled = True
            End Select
        End If
    End Sub

    Private Sub txtTravelDate_LostFocus(sender As Object, e As EventArgs) Handles txtTravelDate.LostFocus
        formatDate(txtTravelDate)
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' Run formatDate again here because Enter triggers OK without the text box losing focus,
        ' so LostFocus may not have run.
        formatDate(txtTravelDate)
        If txtTravelDate.Text = "" Then
            MsgBox("A trackwork travel date has not been entered!", MsgBoxStyle.Exclamation)
            txtTravelDate.Focus()
        ElseIf txtTravelDate.Text.Length <> 10 Then
            MsgBox("Invalid trackwork travel date entered!" & vbCrLf & "Dates must be entered in dd/mm/yyyy format", MsgBoxStyle.Exclamation)
            txtTravelDate.Focus()
        ElseIf Not IsDate(txtTravelDate.Text) Then
            MsgBox("Invalid trackwork travel date entered!" & vbCrLf & "Dates must be entered in dd/mm/yyyy format", MsgBoxStyle.Exclamation)
            txtTravelDate.Focus()
        ElseIf txtURL.Text.Trim = "" Then
            MsgBox("A Translink URL has not been entered!", MsgBoxStyle.Exclamation)
            txtURL.Focus()
        ElseIf CDate(txtTravelDate.Text) < Today Then
            MsgBox("The trackwork travel date must be the current day or in the future!", MsgBoxStyle.Exclamation)
            txtTravelDate.Focus()
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub frmReservationsBlackListedTravelAdd_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        ' Focus is set in Shown rather than Load because the controls are not yet visible while
        ' Load runs.
        txtTravelDate.Focus()
    End Sub
End Class
