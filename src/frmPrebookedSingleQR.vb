''' <summary>
''' Shows a pre-booked single suburban station booking fetched from the server and, on Accept,
''' confirms it with the entered OC ticket number.
''' </summary>
Public Class frmPrebookedSingleQR

    Private tripID As String                    ' Holds the Trip ID

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub frmPrebookedSingleQR_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        labBookingNumber.Text = remoteID

        ' Starts empty so that no stale ID from an earlier booking is kept.
        tripID = ""
        cmdOK.Enabled = True

        Dim Web As New Web
        Web.Action = "Prebook"
        Web.ExtraArgs = "&SubAction=QRSConfirm&BookingNumber=" & remoteID
        Web.ConnectToWebServer()

        If Web.result = False Then
            MsgBox(Web.serverMessage, MsgBoxStyle.Exclamation)
            ' Without the trip there is nothing to confirm.
            cmdOK.Enabled = False

        Else

            ' Fields are read by position: 0 booking number (not read), 1 trip ID, 2 station,
            ' 3 party name, 4 voucher, 5 adults, 6 seniors, 7 children, 8 comments, 9 payment.
            Dim tokens As String() = Web.serverMessage.Split(Chr(10))

            tripID = tokens(1)
            labStation.Text = tokens(2)
            labPartyName.Text = tokens(3)
            labAdults.Text = tokens(5)
            labSeniors.Text = tokens(6)
            labChildren.Text = tokens(7)
            txtComments.Text = tokens(8)

            labPayment.Text = tokens(9)
            Dim font As Font
            If tokens(9).Substring(0, 4) = "Paid" Then
                font = New Font(labPayment.Font, FontStyle.Regular)
                labPayment.Font = font
            Else
                font = New Font(labPayment.Font, FontStyle.Bold)
                labPayment.Font = font
            End If

            labVoucher.Text = tokens(4)
            If tokens(4) = "None" Then
                font = New Font(labVoucher.Font, FontStyle.Regular)
                labVoucher.Font = font
            Else
                font = New Font(labVoucher.Font, FontStyle.Bold)
                labVoucher.Font = font
            End If

            font = Nothing

        End If

        Web = Nothing

    End Sub

    Private Sub frmPrebookedSingleQR_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        cmdOK.Focus()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        If txtOC.Text = "" Then
            MsgBox("An OC ticket number for this booking has not been entered!", MsgBoxStyle.Exclamation)
            txtOC.Focus()
            Exit Sub
        End If

        Dim Web As New Web
        Web.Action = "Prebook"
        Web.ExtraArgs = "&SubAction=ConfirmBooking&BookingNumber=" & remoteID & "&Trip1ID=" & tripID & "&OC=" & txtOC.Text
        Web.ConnectToWebServer()

        ' On failure the dialog stays open so staff can retry.
        If Web.result = False Then
            MsgBox(Web.serverMessage, MsgBoxStyle.Exclamation)
        Else
            Web = Nothing
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    Private Sub Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtOC.KeyPress

        ' Only digits and control keys go into the ticket number.
        If Char.IsControl(e.KeyChar) Then
            Exit Sub
        End If

        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
            Case Else
                e.Handled = True
        End Select

    End Sub

End Class
