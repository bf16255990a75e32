Public Class frmPrebookedReturnTransfer

    Private serviceID As String
    Private trip1ID As String
    Private trip2ID As String
    Private paymentAmount As Double
    Private upgradeCost As Double
    Private pricePerTicket As Double        'The cost per ticket.

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub Number_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdults.KeyPress, txtChildren.KeyPress, txtOC.KeyPress        'Ensures that only numeric values and control characters can be entered into the number fields.

        If Char.IsControl(e.KeyChar) Then       'always allow control characters
            Exit Sub
        End If

        Select Case e.KeyChar
            Case "0" To "9"
            Case Else
                e.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' Only digits, "/" and control keys are typed here, which matches the dd/mm/yyyy check on
    ''' Accept.
    ''' </summary>
    Private Sub Date_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTravelDate2.KeyPress        'Ensures that only numeric values, control characters and the '/' symbol can be entered into the date fields.

        If Char.IsControl(e.KeyChar) Then       'always allow control characters
            Exit Sub
        End If

        Select Case e.KeyChar
            Case "/", "0" To "9"
            Case Else
                e.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' Only digits, ":" and control keys are typed here, which matches the HH:MM check on Accept.
    ''' </summary>
    Private Sub Time_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFlightTime2.KeyPress        'Ensures that only numeric values, control characters and the ':' symbol can be entered into the time fields.

        If Char.IsControl(e.KeyChar) Then       'always allow control characters
            Exit Sub
        End If

        Select Case e.KeyChar
            Case "0" To "9", ":"
            Case Else
                e.Handled = True
        End Select

    End Sub

    Private Sub Date_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Call formatDate(sender)
    End Sub

    Private Sub frmPrebookedReturnTransfer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'On opening the window any preset text should be cleared so that some text is not accidentally included when submitting the form. The same is also done with the Combo Boxes and list boxes.

        'Clear all fields....
        txtMeetAndGreet.Text = ""
        txtAdults.Text = ""
        txtChildren.Text = ""
        txtTravelDate2.Text = ""
        comTerminal2.SelectedIndex = 0
        txtFlightNumber2.Text = ""
        txtFlightTime2.Text = ""
        txtPassengerComments.Text = ""
        labBookingNumber.Text = remoteID
        labPayment.Text = ""
        labVoucher.Text = ""
        labUpgradeCost.Text = "$ 0.00"
        serviceID = ""
        trip1ID = ""
        trip2ID = ""
        paymentAmount = 0
        upgradeCost = 0
        ' This default stays in use if the pull fails, because the reply's own price only replaces
        ' it on success.
        pricePerTicket = 4

        Dim Pull As New Web
        Pull.Action = "Prebook"
        Pull.ExtraArgs = "&SubAction=TTRConfirm" & "&BookingNumber=" & remoteID
        Pull.ConnectToWebServer()

        'If the web pull worked then the server will send back a message containing the groups details for the latter half of the booking.

        If Pull.result = False Then
            MsgBox(Pull.serverMessage, MsgBoxStyle.Exclamation)
        Else
            ' The reply is split on line feeds, and fields 1 to 16 are read by position, so the
            ' server's field order must match these indexes. Field 0 is not read.
            Dim args() As String = Pull.serverMessage.Split(vbLf)
            serviceID = args(1)
            trip1ID = args(2)
            trip2ID = args(3)
            txtMeetAndGreet.Text = args(4)
            txtAdults.Text = args(5)
            txtChildren.Text = args(6)
            txtTravelDate2.Text = args(7)
            ' Only "I" selects International. Any other code leaves the Domestic selection set
            ' earlier in Load.
            If args(8) = "I" Then
                comTerminal2.SelectedIndex = 1
            End If
            txtFlightNumber2.Text = args(9)
            txtFlightTime2.Text = args(10)
            txtPassengerComments.Text = args(11)
            labPayment.Text = args(12)

            'Generate the fonts for the varying labels.
            Dim Bold2 As Font

            ' Any status not starting with "Paid" is shown in bold to flag it.
            If args(12).Substring(0, 4) = "Paid" Then
                Bold2 = New Font(labPayment.Font, FontStyle.Regular)
                labPayment.Font = Bold2
            Else
                Bold2 = New Font(labPayment.Font, FontStyle.Bold)
                labPayment.Font = Bold2
            End If

            labVoucher.Text = args(13)

            If args(13) = "None" Then
                Bold2 = New Font(labVoucher.Font, FontStyle.Regular)
                labVoucher.Font = Bold2
            Else
                Bold2 = New Font(labVoucher.Font, FontStyle.Bold)
                labVoucher.Font = Bold2
            End If

            labUpgradeCost.Text = "$ " & CDbl(args(15)).ToString("0.00")

            If args(15) = ("0.00") Then
                Bold2 = New Font(labUpgradeCost.Font, FontStyle.Regular)
                labUpgradeCost.Font = Bold2
            Else
                Bold2 = New Font(labUpgradeCost.Font, FontStyle.Bold)
                labUpgradeCost.Font = Bold2
            End If

            Bold2 = Nothing
            ' These parsed values drive the recalculation when the passenger counts lose focus.
            paymentAmount = CDbl(args(14))
            upgradeCost = CDbl(args(15))
            pricePerTicket = CDbl(args(16))
        End If

        Pull = Nothing

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        'Check if a meet and greet name has been entered.
        Dim meetAndGreet As String = txtMeetAndGreet.Text.Trim.Replace("&", "|")

        If meetAndGreet = "" Then
            MsgBox("A meet and greet name has not been entered!", MsgBoxStyle.Exclamation)
            txtMeetAndGreet.Focus()
            Exit Sub
        End If

        'Need to check that there is at least one passenger.
        If txtAdults.Text = "" And txtChildren.Text = "" Then
            MsgBox("A number of passengers has not been entered!", MsgBoxStyle.Exclamation)
            txtAdults.Focus()
            Exit Sub
        End If

        'Following uses common data validation on the date fields.

        'Validate the Travel Date.
        Call formatDate(txtTravelDate2)

        If txtTravelDate2.Text = "" Then
            MsgBox("A return travel date has not been entered!", MsgBoxStyle.Exclamation)
            txtTravelDate2.Focus()
            Exit Sub
        End If

        ' After formatting, a valid date is exactly 10 characters (dd/mm/yyyy). IsDate then
        ' rejects impossible days and months.
        If txtTravelDate2.Text.Length <> 10 Then
            MsgBox("Invalid travel date entered. Dates must be in dd/mm/yyyy format!", MsgBoxStyle.Exclamation)
            txtTravelDate2.Focus()
            Exit Sub
        End If

        If IsDate(txtTravelDate2.Text) = False Then
            MsgBox("Invalid travel date entered. Dates must be in dd/mm/yyyy format!", MsgBoxStyle.Exclamation)
            txtTravelDate2.Focus()
            Exit Sub
        End If

        Call formatTime(txtFlightTime2)

        If txtFlightTime2.Text = "" Then
            MsgBox("A return flight time has not been entered!", MsgBoxStyle.Exclamation)
            txtFlightTime2.Focus()
            Exit Sub
        End If
        ' A valid time is exactly 5 characters (HH:MM) before the IsDate check.
        If txtFlightTime2.Text.Length <> 5 Then
            MsgBox("Invalid flight time entered. Times must be in HH:MM format!", MsgBoxStyle.Exclamation)
            txtFlightTime2.Focus()
            Exit Sub
        End If
        If IsDate(txtFlightTime2.Text) = False Then
            MsgBox("Invalid flight time entered. Times must be in HH:MM format!", MsgBoxStyle.Exclamation)
            txtFlightTime2.Focus()
            Exit Sub
        End If

        'Check that OC ticket number is not blank. 
        If txtOC.Text = "" Then
            MsgBox("An OC ticket number for this booking has not been entered!", MsgBoxStyle.Exclamation)
            txtOC.Focus()
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Dim Push As New Web

        'Call the TTRProcess action and provide all data from the form.
        Push.Action = "Prebook"
        Dim extra As String = "&SubAction=TTRProcess"
        extra = extra & "&BookingNumber=" & labBookingNumber.Text
        extra = extra & "&ServiceID=" & serviceID
        extra = extra & "&Trip1ID=" & trip1ID
        extra = extra & "&Trip2ID=" & trip2ID
        extra = extra & "&PartyName=" & meetAndGreet
        extra = extra & "&Adults=" & txtAdults.Text
        extra = extra & "&Children=" & txtChildren.Text
        extra = extra & "&TravelDate2=" & txtTravelDate2.Text
        ' The terminal is sent as its first letter, "D" or "I", which is the same code Load reads
        ' back.
        extra = extra & "&Terminal2=" & comTerminal2.Text.Substring(0, 1)
        extra = extra & "&FlightNumber2=" & txtFlightNumber2.Text.Trim
        extra = extra & "&FlightTime2=" & txtFlightTime2.Text
        ' Comments get the same "&" swap, and line breaks are flattened so the multiline box goes
        ' out as a single line.
        extra = extra & "&Comments=" & txtPassengerComments.Text.Trim.Replace("&", "|").Replace(vbCrLf, " ")
        extra = extra & "&UpgradeCost=" & upgradeCost.ToString("0.00")
        extra = extra & "&OC=" & txtOC.Text
        Push.ExtraArgs = extra
        Push.ConnectToWebServer()

        ' On failure the dialog stays open with the entered data so staff can retry. The wait
        ' cursor is restored on both paths.
        If Push.result = False Then
            MsgBox(Push.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            Push = Nothing
            Exit Sub
        End If

        Push = Nothing
        Me.Cursor = Cursors.Default
        ' OK is only set after the server accepts the push. Cancel and failed pushes leave the
        ' caller without OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK     'Signals to the calling form that it is okay to reload data. 
        Me.Close()

    End Sub

    Private Sub txtAdults_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtChildren.LostFocus, txtAdults.LostFocus
        'Need to check the cost of booking versus the amount already paid.

        If txtAdults.Text = "" And txtChildren.Text = "" Then
            Exit Sub
        End If

        'Calculate cost of booking.
        Dim adults As Integer = 0
        Dim children As Integer = 0
        ' The KeyPress filter lets only typed digits in, and MaxLength is 3. Pasted text that is
        ' not a number counts as zero.
        If txtAdults.Text <> "" Then Integer.TryParse(txtAdults.Text, adults)
        If txtChildren.Text <> "" Then Integer.TryParse(txtChildren.Text, children)
        Dim totalTickets As Integer = adults + children
        ' Each ticket is charged twice, once per leg. For example, 2 adults and 1 child at 4.00
        ' cost 3 * 4 * 2 = 24.00. If 16.00 was paid, the upgrade cost is 8.00.
        Dim bookingCost As Double = totalTickets * pricePerTicket * 2

        ' Paying more than the cost gives an upgrade cost of zero, never a negative credit.
        If bookingCost > paymentAmount Then
            upgradeCost = bookingCost - paymentAmount
        Else
            upgradeCost = 0
        End If

        Dim Bold As Font
        ' For unpaid bookings the full cost goes into the payment label instead. upgradeCost is
        ' still worked out above and is sent on Accept.
        If labPayment.Text.StartsWith("Paid", StringComparison.Ordinal) Then
            If bookingCost > paymentAmount Then
                'Upgrade payment is required so the upgrade cost label should be changed to bold indicating money needs to be collected.
                Bold = New Font(labUpgradeCost.Font, FontStyle.Bold)
                labUpgradeCost.Font = Bold
                labUpgradeCost.Text = "$ " & (bookingCost - paymentAmount).ToString("0.00")
            Else
                'Upgrade payment is not required and the upgrade cost label should be changed to normal.
                Bold = New Font(labUpgradeCost.Font, FontStyle.Regular)
                labUpgradeCost.Font = Bold
                labUpgradeCost.Text = "$ 0.00"
            End If
        Else
            'Booking is unpaid.
            labPayment.Text = "Unpaid - Please collect $ " & bookingCost.ToString("0.00")
        End If
        Bold = Nothing
    End Sub

    Private Sub frmPrebookedReturnTransfer_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        txtMeetAndGreet.Focus()
    End Sub

    Private Sub cmdDate_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate.Click
        ' The date picked in frmDate is copied from remoteName only when the picker returns OK.
        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtTravelDate2.Text = remoteName
        End If
    End Sub

    Private Sub txtTravelDate2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTravelDate2.LostFocus
        Call formatDate(txtTravelDate2)
    End Sub

    Private Sub txtFlightTime2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFlightTime2.LostFocus
        Call formatTime(txtFlightTime2)
    End Sub

End Class
