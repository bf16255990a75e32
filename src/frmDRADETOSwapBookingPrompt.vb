''' <summary>
''' Collects two reservation numbers, rejects any typed character that is not a digit or a control
''' key, and checks that both are filled in and differ. It then asks the web server to check the
''' swap, with SubAction=CheckSwap and both numbers, and closes with DialogResult.OK only when the
''' server reports success.
''' </summary>
Public Class frmDRADETOSwapBookingPrompt
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Close()
    End Sub

    Private Sub frmDRADETOSwapBookingPrompt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtNumber1.Text = ""
        txtNumber2.Text = ""
    End Sub

    Private Sub frmDRADETOSwapBookingPrompt_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        txtNumber1.Focus()
    End Sub

    Private Sub txtNumber_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumber1.KeyPress, txtNumber2.KeyPress
        ' Control keys such as Backspace pass through so editing still works.
        If Char.IsControl(e.KeyChar) Then Exit Sub
        Select Case e.KeyChar
            Case "0"c To "9"c
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        If txtNumber1.Text = "" Then
            MsgBox("The first reservation number has not been entered!", MsgBoxStyle.Exclamation)
            txtNumber1.Focus()
            Exit Sub
        ElseIf txtNumber2.Text = "" Then
            MsgBox("The second reservation number has not been entered!", MsgBoxStyle.Exclamation)
            txtNumber2.Focus()
            Exit Sub
        ElseIf txtNumber1.Text = txtNumber2.Text Then
            MsgBox("The bookings numbers are the same. How stupid do you think I am?", MsgBoxStyle.Exclamation)
            txtNumber1.Focus()
            Exit Sub
        End If

        Dim webGetData As New Web

        With webGetData
            .Action = "DRADETOJobs"
            .ExtraArgs = "&SubAction=CheckSwap&BookingNumber1=" & txtNumber1.Text & "&BookingNumber2=" & txtNumber2.Text
            .ConnectToWebServer()
            ' On failure the form stays open showing the server's message, and DialogResult stays
            ' unset.
            If .result = False Then
                Cursor = Cursors.Default
                MsgBox(.serverMessage, MsgBoxStyle.Exclamation)
                txtNumber1.Focus()
                Exit Sub
            End If
        End With

        ' Callers should treat only OK as a checked, swappable pair.
        DialogResult = DialogResult.OK
        Close()
    End Sub
End Class
