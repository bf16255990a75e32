''' <summary>
''' Confirms a prebooked return transfer: loading fetches the booking's trip ID, party name, counts
''' and comments from the web server, and Accept sends back the booking number, that trip ID and a
''' typed OC number. The tripID field carries the value between the two requests, and the form
''' closes with OK only after the server accepts.
''' </summary>
Public Class frmPrebookedReturnTransfer2

    Private tripID As String

    Private Sub frmPrebookedTerminalTransfer_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        labBookingNumber.Text = General.remoteID
        tripID = ""
        ' The dialog is shown again for the next booking, so Accept is enabled afresh each load.
        cmdOK.Enabled = True
        Dim net As New Web
        net.Action = "Prebook"
        net.ExtraArgs = "&SubAction=TTR2Confirm&BookingNumber=" & General.remoteID
        net.ConnectToWebServer()
        If Not net.result Then
            MsgBox(net.serverMessage, MsgBoxStyle.Exclamation)
            ' With no trip ID, no confirmation can be sent.
            cmdOK.Enabled = False
            Exit Sub
        End If
        ' Fields come one per line and element 0 is skipped, so a reply of status, T7, Smith, 2,
        ' 1, note gives trip ID T7.
        Dim data() As String = net.serverMessage.Split(vbLf)
        tripID = data(1)
        labPartyName.Text = data(2)
        labAdults.Text = data(3)
        labChildren.Text = data(4)
        txtComments.Text = data(5)
        net = Nothing
    End Sub

    Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click
        If txtOC.Text = "" Then
            MsgBox("An OC ticket number for this booking has not been entered!", MsgBoxStyle.Exclamation)
            txtOC.Focus()
            Exit Sub
        End If
        Dim net As New Web
        net.Action = "Prebook"
        net.ExtraArgs = "&SubAction=ConfirmBooking&BookingNumber=" & General.remoteID & _
                        "&Trip1ID=" & tripID & _
                        "&OC=" & txtOC.Text
        net.ConnectToWebServer()
        If Not net.result Then
            MsgBox(net.serverMessage, MsgBoxStyle.Exclamation)
            ' The form stays open so the confirmation can be retried.
            Exit Sub
        End If
        net = Nothing
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub frmPrebookedReturnTransfer2_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        cmdOK.Focus()
    End Sub

    Private Sub Number_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOC.KeyPress
        If Char.IsControl(e.KeyChar) Then
            'Accept control characters
        ElseIf e.KeyChar >= "0"c AndAlso e.KeyChar <= "9"c Then
            'Accept digits
        Else
            ' Dropping the key leaves only digits and control keys such as Backspace.
            e.Handled = True
        End If
    End Sub

End Class
