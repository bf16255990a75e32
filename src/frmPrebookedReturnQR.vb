''' <summary>
''' Shows a pre-booked return booking fetched from the server and, on Accept, sends it for
''' processing with the entered OC ticket number.
''' </summary>
Public Class frmPrebookedReturnQR

    Private serviceID As String                 ' Holds the Service ID
    Private trip1ID As String                   ' Holds the Trip 1 ID
    Private trip2ID As String                   ' Holds the Trip 2 ID
    Private stationID As String                 ' Holds QR Station ID
    Private upgradeCost As Double               ' Holds the Extended Station QR Ticket Upgrade Cost

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Close
        Me.Close()
    End Sub

    Private Sub frmPrebookedReturnQR_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Display the trip details
        labBookingNumber.Text = remoteID

        ' Set local variables
        serviceID = ""
        ' These start empty so that Accept after a failed fetch sends empty IDs rather than stale
        ' ones.
        trip1ID = ""
        trip2ID = ""
        stationID = ""

        ' Connect ...
        Dim Web As New Web
        Web.Action = "Prebook"
        Web.ExtraArgs = "&SubAction=QRRConfirm&BookingNumber=" & remoteID
        Web.ConnectToWebServer()

        If Web.result = False Then
            ' Connection with webserver failed
            MsgBox(Web.serverMessage, MsgBoxStyle.Exclamation)

        Else

            ' Display the trip/booking details
            Dim tokens As String() = Web.serverMessage.Split(Chr(10))

            ' Extract service ID, trip IDs and station ID
            serviceID = tokens(1)
            ' Fields are read by fixed position. Token 0 is never read, and token 7 (vouchers) is
            ' read further down, so the server reply must keep this order.
            trip1ID = tokens(2)
            trip2ID = tokens(3)
            stationID = tokens(4)

            ' Extract station, party name, adult, senior and child numbers
            labStation.Text = tokens(5)
            labPartyName.Text = tokens(6)
            labAdults.Text = tokens(8)
            labSeniors.Text = tokens(9)
            labChildren.Text = tokens(10)

            ' Extract comment
            txtComments.Text = tokens(11)

            ' Extract the payment status
            labPayment.Text = tokens(12)
            Dim font As Font
            If tokens(12).Substring(0, 4) = "Paid" Then
                font = New Font(labPayment.Font, FontStyle.Regular)
                labPayment.Font = font
            Else
                font = New Font(labPayment.Font, FontStyle.Bold)
                labPayment.Font = font
            End If

            ' Extract the vouchers
            labVoucher.Text = tokens(7)
            If tokens(7) = "None" Then
                font = New Font(labVoucher.Font, FontStyle.Regular)
                labVoucher.Font = font
            Else
                font = New Font(labVoucher.Font, FontStyle.Bold)
                labVoucher.Font = font
            End If

            ' Extract the upgrade cost
            upgradeCost = tokens(13)
            labUpgrade.Text = "$ " & upgradeCost.ToString("0.00")
            ' The bold choice compares the raw text, so only an exact "0.00" shows as regular.
            If tokens(13) = "0.00" Then
                font = New Font(labUpgrade.Font, FontStyle.Regular)
                labUpgrade.Font = font
            Else
                font = New Font(labUpgrade.Font, FontStyle.Bold)
                labUpgrade.Font = font
            End If

            font = Nothing

        End If

        Web = Nothing

    End Sub

    Private Sub frmPrebookedReturnQR_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        ' Done in Shown because during Load the form is not yet visible to take focus.
        cmdOK.Focus()

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' Ensure OC ticket number entered correctly
        If txtOC.Text = "" Then
            MsgBox("An OC ticket number for this booking has not been entered!", MsgBoxStyle.Exclamation)
            txtOC.Focus()
            Exit Sub
        Else

            ' Connect ...
            Dim Web As New Web
            Web.Action = "Prebook"
            ' Reuses the IDs captured in Load, so Accept relies on that fetch having succeeded.
            Web.ExtraArgs = "&SubAction=QRRProcess&BookingNumber=" + remoteID + "&ServiceID=" + serviceID + "&Trip1ID=" + trip1ID + "&Trip2ID=" + trip2ID + "&StationID=" + stationID + "&UpgradeCost=" + upgradeCost.ToString("0.00") + "&OC=" + txtOC.Text
            Web.ConnectToWebServer()

            ' On failure the dialog stays open so staff can retry.
            If Web.result = False Then
                ' Connection with webserver failed
                MsgBox(Web.serverMessage, MsgBoxStyle.Exclamation)
            Else

                ' Free up the resources being used
                Web = Nothing

                ' Finally
                Me.DialogResult = Windows.Forms.DialogResult.OK
                ' OK tells the caller the booking was processed. Cancel closes with Cancel
                ' instead.
                Me.Close()

            End If

        End If

    End Sub

    Private Sub Number_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtOC.KeyPress

        ' Ensure only (positive) numbers are able to go into the input field
        If Char.IsControl(e.KeyChar) Then
            ' Backspace and other control keys pass through, so pasted text is not filtered here.
            Exit Sub
        End If

        Select Case e.KeyChar
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
            Case Else
                e.Handled = True ' Stops processing
        End Select

    End Sub

End Class
