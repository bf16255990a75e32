''' <summary>
''' Loads a prebooked transfer's details from the web server when the form opens, then asks the
''' server to confirm the booking once an OC ticket number is entered. Load sends the TTConfirm
''' subaction for the booking number in remoteID, keeps the returned trip ID in tripID and fills the
''' labels. OK sends that trip ID and the OC number in a ConfirmBooking request. If the first
''' request fails, OK is disabled, so confirmation needs a successful load. A successful
''' confirmation closes the form with DialogResult.OK.
''' </summary>
Public Class frmPrebookedSingleTransfer

    ''' <summary>
    ''' Trip identifier from the load reply, sent later as Trip1ID; it stays empty if loading
    ''' failed.
    ''' </summary>
    Dim tripID As String

    Private Sub frmPrebookedTerminalTransfer_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        labBookingNumber.Text = remoteID
        tripID = ""
        cmdOK.Enabled = True

        Dim remoteData As New Web
        remoteData.Action = "Prebook"
        remoteData.ExtraArgs = "&SubAction=TTConfirm" & _
                                    "&BookingNumber=" & remoteID
        remoteData.ConnectToWebServer()
        If remoteData.result = False Then
            MsgBox(remoteData.serverMessage, MsgBoxStyle.Exclamation)
            ' Without the trip there is nothing to confirm.
            cmdOK.Enabled = False
        Else
            ' The reply has one field per line: 1 trip ID, 2 party name, 3 voucher, 4 adults, 5
            ' children, 6 comments, 7 payment. Index 0 is not read, and the reply must have at
            ' least eight lines.
            Dim dtls() As String = remoteData.serverMessage.Split(vbLf)
            tripID = dtls(1)
            labPartyName.Text = dtls(2)
            labAdults.Text = dtls(4)
            labChildren.Text = dtls(5)
            txtComments.Text = dtls(6)
            labPayment.Text = dtls(7)
            Dim newFont As Font
            ' Payment is bold unless it starts with "Paid". The field must have at least four
            ' characters for Substring(0, 4).
            If dtls(7).Substring(0, 4) = "Paid" Then
                newFont = New Font(labPayment.Font, FontStyle.Regular)
                labPayment.Font = newFont
            Else
                newFont = New Font(labPayment.Font, FontStyle.Bold)
                labPayment.Font = newFont
            End If
            labVoucher.Text = dtls(3)
            ' Any voucher value other than "None" is shown in bold.
            If dtls(3) = "None" Then
                newFont = New Font(labVoucher.Font, FontStyle.Regular)
                labVoucher.Font = newFont
            Else
                newFont = New Font(labVoucher.Font, FontStyle.Bold)
                labVoucher.Font = newFont
            End If
            newFont = Nothing
        End If
        remoteData = Nothing

    End Sub

    Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click

        If txtOC.Text = "" Then
            MsgBox("An OC ticket number for this booking has not been entered!", MsgBoxStyle.Exclamation)
            txtOC.Focus()
        Else
            Dim remoteData As New Web
            remoteData.Action = "Prebook"
            remoteData.ExtraArgs = "&SubAction=ConfirmBooking" & _
                                        "&BookingNumber=" & remoteID & _
                                        "&Trip1ID=" & tripID & _
                                        "&OC=" & txtOC.Text
            remoteData.ConnectToWebServer()
            ' On failure the form stays open with the server's message, so the user can retry.
            If remoteData.result = False Then
                MsgBox(remoteData.serverMessage, MsgBoxStyle.Exclamation)
            Else
                remoteData = Nothing
                Me.DialogResult = DialogResult.OK
                Me.Close()
            End If
        End If

    End Sub

    Private Sub frmPrebookedSingleTransfer_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        cmdOK.Focus()
    End Sub

    Private Sub Number_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtOC.KeyPress
        ' Control characters such as Backspace pass through. Any key other than the digits '0' to
        ' '9' is discarded by setting Handled.
        If (Char.IsControl(e.KeyChar)) Then
        ElseIf Not ((e.KeyChar = _
         ChrW(Keys.D0) Or e.KeyChar = _
         ChrW(Keys.D1)) Or (e.KeyChar = _
         ChrW(Keys.D2) Or e.KeyChar = _
         ChrW(Keys.D3)) Or (e.KeyChar = _
         ChrW(Keys.D4) Or e.KeyChar = _
         ChrW(Keys.D5)) Or (e.KeyChar = _
         ChrW(Keys.D6) Or e.KeyChar = _
         ChrW(Keys.D7)) Or (e.KeyChar = _
         ChrW(Keys.D8) Or e.KeyChar = _
         ChrW(Keys.D9))) Then
            e.Handled = True
        End If
    End Sub

End Class
