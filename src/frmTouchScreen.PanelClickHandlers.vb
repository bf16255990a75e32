Imports System.Drawing.Printing
Imports TABS.Utility.Enumerations

Partial Public Class frmTouchScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Set by the no-return toggle. While true, Button8 skips the return date and flight time
    ''' checks, and the toggle empties both of those boxes.
    ''' </summary>
    Dim paxNoReturn As Boolean
    ''' <summary>
    ''' Toggled by cmdDoNotDoubleUp. When true, Button20 puts "Do not double-up." at the front of
    ''' the driver instructions it sends.
    ''' </summary>
    Dim doNotDoubleUp As Boolean
    Dim postcodeService As Integer = -1  'frmPostcodeCapture's service index: CBD, Gold Coast, Suburban, Jalnonia Connect
    ''' <summary>
    ''' Holds the text of the chosen country button on the postcode panel. Empty means a postcode is
    ''' being entered instead, and cmdSavePostcode then sends Australia as the country.
    ''' </summary>
    Dim postcodeCountry As String = ""
    Dim printLines As New List(Of String)   'What PrintDocument1 or 2 prints next
    ''' <summary>
    ''' The booking number as the scan reply returns it. The trip scans use this value, not whatever
    ''' is typed in txtScan afterwards.
    ''' </summary>
    Dim scanBooking As String

#Region "Start"

    ''' <summary>
    ''' Moves the pre-booked list one page forward and redraws it from bookingPageCount.
    ''' </summary>
    Private Sub cmdMorePrebooked_Click(sender As Object, e As EventArgs) Handles cmdMorePrebooked.Click
        bookingPageCount += 1
        drawBookings()
    End Sub

    ''' <summary>
    ''' Moves the pre-booked list one page back and redraws it.
    ''' </summary>
    Private Sub cmdPreviousPrebooked_Click(sender As Object, e As EventArgs) Handles cmdPreviousPrebooked.Click
        bookingPageCount -= 1
        drawBookings()
    End Sub

    ''' <summary>
    ''' Fetches a pre-booked trip for the panel that Start opens: each line of the reply is one
    ''' field, in the order the desk's frmPrebooked* dialog of the same service reads it.
    ''' </summary>
    Private Function prebookFields(ByVal subAction As String) As String()
        ' On a failed request this shows the server's message and returns Nothing, so each loader
        ' must stop on Nothing. On success the reply is split on line feeds only. The loaders
        ' below read from index 1 onward and never read index 0.
        Dim myWeb As New Web
        myWeb.Action = "Prebook"
        myWeb.ExtraArgs = "&SubAction=" & subAction & "&BookingNumber=" & bookingID
        myWeb.ConnectToWebServer()
        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
            Return Nothing
        End If
        Return myWeb.serverMessage.Split(vbLf)
    End Function

    Private Sub loadQRSingle()
        Dim s() As String = prebookFields("QRSConfirm")
        If s Is Nothing Then Exit Sub
        ' Field 1 is the trip ID that Button23 later sends with ConfirmBooking. The label doubles
        ' each & so it shows literally rather than as a mnemonic prefix, while takeParty keeps the
        ' raw name for printing and sending.
        trip1ID = s(1)
        labQRBookingNumber.Text = bookingID
        labQRStation.Text = s(2)
        labQRPartyName.Text = s(3).Replace("&", "&&")
        takeParty(s(3), s(5), s(7))
        labQRVoucher.Text = s(4)
        labQRAdults.Text = s(5)
        labQRSeniors.Text = s(6)
        labQRChildren.Text = s(7)
        labQRComments.Text = s(8)
        labQRPayment.Text = s(9)
        txtOCSQR.Text = ""
    End Sub

    Private Sub loadQRReturn()
        Dim s() As String = prebookFields("QRRConfirm")
        If s Is Nothing Then Exit Sub
        ' Fields 1 to 4 are the IDs that Button29 sends back with QRRProcess. They are held in
        ' shared fields until that button is pressed.
        serviceID = s(1)
        trip1ID = s(2)
        trip2ID = s(3)
        stationID = s(4)
        labQRRBookingNumber.Text = bookingID
        labQRRStation.Text = s(5)
        labQRRPartyName.Text = s(6).Replace("&", "&&")
        takeParty(s(6), s(8), s(10))
        labQRRVoucher.Text = s(7)
        labQRRAdults.Text = s(8)
        labQRRSeniors.Text = s(9)
        labQRRChildren.Text = s(10)
        labQRRComments.Text = s(11)
        labQRRPayment.Text = s(12)
        ' Field 13 is the upgrade amount. It is shown here, and later sent and printed, always to
        ' two decimals, so 12.5 shows as $ 12.50.
        upgradeCost = CDbl(s(13))
        labQRRUpgrade.Text = "$ " & upgradeCost.ToString("0.00")
        txtOCRQR.Text = ""
    End Sub

    Private Sub loadTTSingle()
        Dim s() As String = prebookFields("TTConfirm")
        If s Is Nothing Then Exit Sub
        ' Field 1 is the trip that Button25 confirms. Fields 4 and 5 give the adult and child
        ' counts both to the labels and, through takeParty, to the counts the confirmation prints.
        trip1ID = s(1)
        labTTBookingNumber.Text = bookingID
        labTTPartyName.Text = s(2).Replace("&", "&&")
        takeParty(s(2), s(4), s(5))
        labVoucher.Text = s(3)
        labTTAdults.Text = s(4)
        labTTChildren.Text = s(5)
        labTTComments.Text = s(6)
        labPayment.Text = s(7)
        txtOCTT.Text = ""
    End Sub

    Private Sub loadTTReturn()
        Dim s() As String = prebookFields("TTRConfirm")
        If s Is Nothing Then Exit Sub
        ' The return leg's date and flight time go into editable boxes so they can be changed
        ' before Button36 validates and sends them. The terminal and flight number are kept in
        ' fields for that request.
        serviceID = s(1)
        trip1ID = s(2)
        trip2ID = s(3)
        labTTRBookingNumber.Text = bookingID
        labTTRPartyName.Text = s(4).Replace("&", "&&")
        takeParty(s(4), s(5), s(6))
        labTTRAdults.Text = s(5)
        labTTRChildren.Text = s(6)
        txtReturnDate2.Text = s(7)
        returnTerminal = s(8)
        flightNumber2 = s(9)
        txtFlightTime2.Text = s(10)
        labTTRComments.Text = s(11)
        labTTRPayment.Text = s(12)
        labTTRVoucher.Text = s(13)
        ' The upgrade amount is read from field 15. Field 14 is not read here.
        upgradeCost = CDbl(s(15))
        labTTRUpgrade.Text = "$ " & upgradeCost.ToString("0.00")
        txtRTTOC.Text = ""
    End Sub

    Private Sub loadTTReturn2()
        Dim s() As String = prebookFields("TTR2Confirm")
        If s Is Nothing Then Exit Sub
        ' Only the trip ID and party are needed, since Button33 confirms this booking with
        ' ConfirmBooking and trip1ID alone.
        trip1ID = s(1)
        labTTR2BookingNumber.Text = bookingID
        labTTR2PartyName.Text = s(2).Replace("&", "&&")
        takeParty(s(2), s(3), s(4))
        labTTR2Adults.Text = s(3)
        labTTR2Children.Text = s(4)
        labTTR2Comments.Text = s(5)
        txtRTTROC.Text = ""
    End Sub

    ' The party as the confirmation prints it.
    Private Sub takeParty(ByVal party As String, ByVal adultCount As String, ByVal childCount As String)
        txtMeetAndGreet.Text = party
        ' Val reads the leading number and gives 0 for text with none, so an empty field yields 0
        ' and "3" yields 3. CInt then stores the result in the shared counts that processBooking
        ' prints.
        adults = CInt(Val(adultCount))
        children = CInt(Val(childCount))
    End Sub

    ''' <summary>
    ''' Sends a pre-booked trip as processed with its OC ticket number, prints the confirmation and
    ''' starts the next customer. A refused trip stays on its panel.
    ''' </summary>
    Private Sub processBooking(ByVal ocBox As TextBox, ByVal extra As String)
        ' An empty OC box stops the sale before any request is made, and the box gets focus for
        ' entry.
        If ocBox.Text = "" Then
            MsgBox("An OC ticket number for this booking has not been entered!", MsgBoxStyle.Exclamation)
            ocBox.Focus()
            Exit Sub
        End If

        ' The wait cursor covers only the server call. It is reset before the result is checked,
        ' so the failure message box appears with the normal cursor.
        Me.Cursor = Cursors.WaitCursor
        Dim myWeb As New Web
        myWeb.Action = "Prebook"
        ' extra carries the sub-action and its IDs from the calling button. The booking number and
        ' OC ticket number are appended the same way for every caller.
        myWeb.ExtraArgs = extra & "&BookingNumber=" & bookingID & "&OC=" & ocBox.Text
        myWeb.ConnectToWebServer()
        Me.Cursor = Cursors.Default
        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' printLines is shared with the PrintPage handler, so it is refilled just before Print.
        ' Its first entry is drawn as the title.
        printLines.Clear()
        printLines.Add("Travel Confirmation")
        printLines.Add("Reservation Number: " & bookingID)
        printLines.Add("Service: " & serviceName(selectedServiceType))
        printLines.Add("Traveller Name: " & txtMeetAndGreet.Text)
        printLines.Add("Adults: " & adults & "   Children: " & children & "   Infants: " & infants)
        ' Optional lines appear only when set: the accommodation when a name was chosen, the train
        ' when selectedTrain is 0 or more, and the luggage only while the confirmation panel is
        ' visible.
        If accommodationName <> "" Then printLines.Add("Accommodation: " & accommodationName & ", " & accommodationAddress & ", " & accommodationSuburb)
        If selectedTrain >= 0 Then printLines.Add("Train: " & trainStations(selectedTrain).Text & " " & trainTimes(selectedTrain).Text)
        If panelConfirmation.Visible And labDRADETOLuggage.Text <> "" Then printLines.Add("Luggage: " & labDRADETOLuggage.Text)
        printLines.Add("OC Ticket Number: " & ocBox.Text)
        printLines.Add("Upgrade Amount: $ " & upgradeCost.ToString("0.00"))
        ' Printing happens only after the server has accepted the booking, and restartSheet then
        ' starts the next customer.
        PrintDocument1.Print()

        restartSheet()
    End Sub

    Private Function serviceName(ByVal serviceType As String) As String
        ' Every loaded booking is scanned, and the last one whose service type matches wins. If
        ' none matches, or its name is empty, the name of the JourneyType member with that number
        ' is returned instead.
        Dim b As bookType
        For x As Integer = 0 To bookingCount - 1
            If allBookings(x).serviceType = serviceType Then b = allBookings(x)
        Next
        If b.serviceName <> "" Then Return b.serviceName
        Return CType(CInt(serviceType), JourneyType).ToString
    End Function

    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        ' Confirms the single QR trip that loadQRSingle loaded, using its OC box and trip ID.
        processBooking(txtOCSQR, "&SubAction=ConfirmBooking&Trip1ID=" & trip1ID)
    End Sub

    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click
        ' Sends back every ID that loadQRReturn read. The upgrade goes at two decimals, so the
        ' server gets the same amount the panel shows.
        processBooking(txtOCRQR, "&SubAction=QRRProcess&ServiceID=" & serviceID & "&Trip1ID=" & trip1ID & "&Trip2ID=" & trip2ID & "&StationID=" & stationID & "&UpgradeCost=" & upgradeCost.ToString("0.00"))
    End Sub

    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click
        ' Confirms the trip that loadTTSingle loaded.
        processBooking(txtOCTT, "&SubAction=ConfirmBooking&Trip1ID=" & trip1ID)
    End Sub

    Private Sub Button33_Click(sender As Object, e As EventArgs) Handles Button33.Click
        ' Confirms the trip that loadTTReturn2 loaded.
        processBooking(txtRTTROC, "&SubAction=ConfirmBooking&Trip1ID=" & trip1ID)
    End Sub

    Private Sub Button36_Click(sender As Object, e As EventArgs) Handles Button36.Click
        ' As frmPrebookedReturnTransfer: the return date and flight time are taken now.
        formatDate(txtReturnDate2)
        ' Only an exact string with a two-digit day, a two-digit month and a four-digit year
        ' passes. The parsed date itself is discarded.
        If Not Date.TryParseExact(txtReturnDate2.Text, "dd/MM/yyyy", Nothing, Globalization.DateTimeStyles.None, Nothing) Then
            MsgBox("Invalid travel date entered. Dates must be in dd/mm/yyyy format!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        formatTime(txtFlightTime2)
        ' A time must be five characters long and parse as a time, so "07:45" passes while "7:45"
        ' fails on length.
        If txtFlightTime2.Text.Length <> 5 OrElse IsDate(txtFlightTime2.Text) = False Then
            MsgBox("Invalid flight time entered. Times must be in HH:MM format!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The party name and comments have & replaced by |, because & separates the request's
        ' arguments. The edited return date and time are sent along with the IDs that loadTTReturn
        ' kept.
        processBooking(txtRTTOC, "&SubAction=TTRProcess&ServiceID=" & serviceID & "&Trip1ID=" & trip1ID & "&Trip2ID=" & trip2ID &
            "&PartyName=" & txtMeetAndGreet.Text.Trim.Replace("&", "|") & "&Adults=" & labTTRAdults.Text & "&Children=" & labTTRChildren.Text &
            "&TravelDate2=" & txtReturnDate2.Text & "&Terminal2=" & returnTerminal & "&FlightNumber2=" & flightNumber2 &
            "&FlightTime2=" & txtFlightTime2.Text & "&Comments=" & labTTRComments.Text.Replace("&", "|") & "&UpgradeCost=" & upgradeCost.ToString("0.00"))
    End Sub

    ' The Back buttons of the panels that Start opens go back to the start page.
    Private Sub backToStart_Click(sender As Object, e As EventArgs) Handles Button24.Click, Button26.Click, Button30.Click, Button34.Click, Button37.Click, Button66.Click, Button27.Click
        restartSheet()
    End Sub

#End Region

#Region "Other carriers' tickets"

    Private Sub ocClear_Click(sender As Object, e As EventArgs) Handles cmdOCACClear.Click, cmdOCSQRClear.Click, cmdOCTTClear.Click, cmdOCRQRClear.Click, cmdTTROCClear.Click, cmdRTTROCClear.Click
        ' Each Clear button empties the text box in its own group, which ocBox finds.
        ocBox(sender).Text = ""
    End Sub

    Private Sub ocFocus_Click(sender As Object, e As EventArgs) Handles cmdFocusOCAC.Click, cmdOCSQRFocus.Click, cmdOCTTFocus.Click, cmdFocusRQR.Click, cmdFocusRTTOC.Click, cmdFocusRTTROC.Click
        ' Moves focus to the ticket box in the same group as the pressed button.
        ocBox(sender).Focus()
    End Sub

    ''' <summary>
    ''' The ticket number box in the same group as a Clear or focus button.
    ''' </summary>
    Private Function ocBox(ByVal button As Control) As TextBox
        ' Returns the first TextBox among the button's siblings, in Controls order. If a group
        ' holds more than one box, the first one wins; if it holds none, the result is Nothing.
        For Each c As Control In button.Parent.Controls
            If TypeOf c Is TextBox Then Return c
        Next
        Return Nothing
    End Function

    ' Only digits go into the number boxes.
    Private Sub digits_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtOCAC.KeyPress, txtOCSQR.KeyPress, txtOCTT.KeyPress, txtOCRQR.KeyPress, txtRTTOC.KeyPress, txtRTTROC.KeyPress, txtMobile.KeyPress, txtPostcode.KeyPress
        ' Control characters such as Backspace pass through. Any other character outside 0 to 9 is
        ' marked handled and never reaches the box.
        If Char.IsControl(e.KeyChar) Then Exit Sub
        If e.KeyChar < "0"c Or e.KeyChar > "9"c Then e.Handled = True
    End Sub

#End Region

#Region "Party and passengers"

    ' Each country button puts its calling code in front of the mobile number.
    Private Sub country_Click(sender As Object, e As EventArgs) Handles cmdAustralia.Click, cmdNewZealand.Click, cmdUnitedKingdom.Click, cmdJapan.Click, cmdHongKong.Click, cmdSingapore.Click, cmdMalaysia.Click
        ' The keys are the button objects themselves, so sender looks up its own code. The mobile
        ' box is replaced with the code, which drops any number already typed.
        Dim codes As New Dictionary(Of Object, String) From {{cmdAustralia, "61"}, {cmdNewZealand, "64"}, {cmdUnitedKingdom, "44"}, {cmdJapan, "81"}, {cmdHongKong, "852"}, {cmdSingapore, "65"}, {cmdMalaysia, "60"}}
        txtMobile.Text = codes(sender)
        txtMobile.Focus()
    End Sub

    Private Sub txtVoucher_LostFocus(sender As Object, e As EventArgs) Handles txtVoucher.LostFocus
        ' Once focus leaves, the voucher is trimmed and upper-cased. The same value then goes into
        ' voucherID, back into the box and onto the collection label.
        voucherID = txtVoucher.Text.Trim.ToUpper
        txtVoucher.Text = voucherID
        labConCollectVoucher.Text = voucherID
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ' Infants are not counted here, so a party made up only of infants is refused.
        If adults + children = 0 Then
            MsgBox("A number of passengers has not been entered!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Return details are checked only when the return group is visible and the no-return
        ' toggle is off. The date must parse and be today or later, so yesterday's date is
        ' refused.
        If GroupReturn.Visible And Not paxNoReturn Then
            formatDate(txtReturnDate)
            Dim returnDate As Date
            If Not Date.TryParseExact(txtReturnDate.Text, "dd/MM/yyyy", Nothing, Globalization.DateTimeStyles.None, returnDate) OrElse returnDate < Today Then
                MsgBox("Invalid return date entered. Dates must be in dd/mm/yyyy format, today or later!", MsgBoxStyle.Exclamation)
                txtReturnDate.Focus()
                Exit Sub
            End If
            formatTime(txtFlightTime)
            ' Uses the same five-character time rule as the return transfer panel.
            If txtFlightTime.Text.Length <> 5 OrElse IsDate(txtFlightTime.Text) = False Then
                MsgBox("Invalid flight time entered. Times must be in HH:MM format!", MsgBoxStyle.Exclamation)
                txtFlightTime.Focus()
                Exit Sub
            End If
        End If
        ' Children and infants need their seats told apart, as on the desk's seat dialogs.
        If infants + children > 0 Then
            ' The seat dialog works from these two counts. Cancelling it leaves the passenger
            ' panel open and nothing further happens.
            infantSeatCount = infants
            childrenSeatCount = children
            If frmTouchScreenSeats.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        End If
        ' The houses are listed once a letter is chosen.
        accomCount = 0
        accomPageCount = 0
        drawAccommodation()
        ' Each pass through this button redraws the accommodation list from page 0 before the
        ' panels are switched.
        panelPax.Visible = False
        panelAccommodation.Visible = True
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        txtReturnDate.Focus()
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        txtFlightTime.Focus()
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        ' The clear key empties the flight time only when fw points to it. Any other fw value
        ' clears the return date.
        If fw = FocusWidget.FlightTime Then txtFlightTime.Text = "" Else txtReturnDate.Text = ""
    End Sub

    Private Sub cmdTTClear_Click(sender As Object, e As EventArgs) Handles cmdTTClear.Click
        ' Same rule for the transfer panel's boxes: only FlightTime2 clears the flight time, and
        ' anything else clears the return date.
        If fw = FocusWidget.FlightTime2 Then txtFlightTime2.Text = "" Else txtReturnDate2.Text = ""
    End Sub

    Private Sub cmdFocusReturnDate2_Click(sender As Object, e As EventArgs) Handles cmdFocusReturnDate2.Click
        txtReturnDate2.Focus()
    End Sub

    Private Sub cmdFocusFlightTime2_Click(sender As Object, e As EventArgs) Handles cmdFocusFlightTime2.Click
        txtFlightTime2.Focus()
    End Sub

    ' fw tells the travel keypads which box they fill.
    Private Sub dateTime_GotFocus(sender As Object, e As EventArgs) Handles txtReturnDate.GotFocus, txtFlightTime.GotFocus, txtReturnDate2.GotFocus, txtFlightTime2.GotFocus
        If sender Is txtReturnDate Then fw = FocusWidget.ReturnDate
        If sender Is txtFlightTime Then fw = FocusWidget.FlightTime
        If sender Is txtReturnDate2 Then fw = FocusWidget.ReturnDate2
        If sender Is txtFlightTime2 Then fw = FocusWidget.FlightTime2
        ' The focused box stays tinted until it loses focus. At that point the LostFocus handlers
        ' below format it and turn it white again.
        sender.BackColor = Color.Wheat
    End Sub

    Private Sub date_LostFocus(sender As Object, e As EventArgs) Handles txtReturnDate.LostFocus, txtReturnDate2.LostFocus
        ' formatDate runs on every exit from a date box, and Button8 and Button36 call it again
        ' before their checks.
        formatDate(sender)
        sender.BackColor = Color.White
    End Sub

    Private Sub time_LostFocus(sender As Object, e As EventArgs) Handles txtFlightTime.LostFocus, txtFlightTime2.LostFocus
        formatTime(sender)
        sender.BackColor = Color.White
    End Sub

    Private Sub cmdPaxNoReturn_Click(sender As Object, e As EventArgs) Handles cmdPaxNoReturn.Click
        ' When turned on, the button turns DodgerBlue and both return boxes are emptied. When
        ' turned off, it turns Maroon and the boxes are left as they are.
        paxNoReturn = Not paxNoReturn
        cmdPaxNoReturn.BackColor = If(paxNoReturn, Color.DodgerBlue, Color.Maroon)
        If paxNoReturn Then
            txtReturnDate.Text = ""
            txtFlightTime.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' The convert buttons change the sale between a single and a return Jalnonia Connect trip;
    ''' what was entered stays, and the sale goes back to its passengers, where the return is
    ''' taken.
    ''' </summary>
    Private Sub convert_Click(sender As Object, e As EventArgs) Handles cmdConvertSingle1.Click, cmdConvertSingle2.Click, cmdConvertSingle3.Click, cmdConvertSingle4.Click, cmdConvertReturn1.Click, cmdConvertReturn2.Click, cmdConvertReturn3.Click, cmdConvertReturn4.Click
        ' All four sale panels are hidden before the start handler runs.
        panelPax.Visible = False
        panelAccommodation.Visible = False
        panelLuggage.Visible = False
        panelConfirmation.Visible = False
        ' The button's own Text decides the direction: text containing Single starts the single
        ' sale, and anything else starts the return. selectedServiceType is set after the handler,
        ' so "0" or "2" is the value left in place.
        If sender.Text.Contains("Single") Then
            cmdStartSAC_Click(sender, e)
            selectedServiceType = "0"
        Else
            cmdStartRAC_Click(sender, e)
            selectedServiceType = "2"
        End If
        ' organiseSpecials runs last, once the new service type is set.
        organiseSpecials()
    End Sub

#End Region

#Region "Accommodation and address"

    Private Sub cmdMoreAccom_Click(sender As Object, e As EventArgs) Handles cmdMoreAccom.Click
        ' Moves the accommodation list one page forward and redraws it.
        accomPageCount += 1
        drawAccommodation()
    End Sub

    Private Sub cmdPreviousAccom_Click(sender As Object, e As EventArgs) Handles cmdPreviousAccom.Click
        ' Moves the accommodation list one page back and redraws it.
        accomPageCount -= 1
        drawAccommodation()
    End Sub

    Private Sub cmdAccomNext_Click(sender As Object, e As EventArgs) Handles cmdAccomNext.Click
        ' Next requires a chosen accommodation. showLuggagePanel hides this panel only if its
        ' timetable request succeeds.
        If accommodationName = "" Then
            MsgBox("An accommodation has not been selected!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        showLuggagePanel(panelAccommodation)
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        ' Back to the passenger panel. Counts and return details entered there are kept.
        panelAccommodation.Visible = False
        panelPax.Visible = True
    End Sub

    Private Sub Button35_Click(sender As Object, e As EventArgs) Handles Button35.Click
        ' The suburb is chosen again, on the address page.
        txtPrivateAddress.Text = ""
        accommodationSuburb = ""
        panelAccommodation.Visible = False
        panelPrivateAddress.Visible = True
    End Sub

    Private Sub cmdPASpace_Click(sender As Object, e As EventArgs) Handles cmdPASpace.Click
        ' No space is added to an empty address or after an existing space, so repeated presses
        ' never produce leading or double spaces.
        If txtPrivateAddress.Text = "" OrElse txtPrivateAddress.Text.EndsWith(" ") Then Exit Sub
        txtPrivateAddress.Text = txtPrivateAddress.Text + " "
    End Sub

    Private Sub cmdPAClear_Click(sender As Object, e As EventArgs) Handles cmdPAClear.Click
        If txtPrivateAddress.Text = "" Then Exit Sub
        ' Removes the last character, like Backspace. The empty check keeps Substring from getting
        ' a negative length.
        txtPrivateAddress.Text = txtPrivateAddress.Text.Substring(0, txtPrivateAddress.TextLength - 1)
    End Sub

    ' Each road type button adds the word it shows.
    Private Sub roadType_Click(sender As Object, e As EventArgs) Handles cmdPAStreet.Click, cmdPARoad.Click, cmdPAAvenue.Click, cmdPADrive.Click, cmdPACourt.Click
        ' The space rule above runs first, so "12 Smith" plus Street gives "12 Smith Street",
        ' while an empty address gets the word alone.
        cmdPASpace_Click(sender, e)
        txtPrivateAddress.Text = txtPrivateAddress.Text + sender.Text
    End Sub

    Private Sub Button70_Click(sender As Object, e As EventArgs) Handles Button70.Click
        ' Both the address and the suburb are required. The suburb must be chosen on this page,
        ' because Button35 cleared it.
        If txtPrivateAddress.Text.Trim = "" Then
            MsgBox("An address has not been entered!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If accommodationSuburb = "" Then
            MsgBox("A suburb has not been selected!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The accommodation name is set to Private Address, so the confirmation and printed ticket
        ' show that name with the typed address and suburb.
        accommodationName = "Private Address"
        accommodationAddress = txtPrivateAddress.Text.Trim
        labNotificationAccommodation.Text = accommodationName
        ' The labels double each & so it shows literally, while the fields keep the single & for
        ' sending.
        labNotificationAddress.Text = accommodationAddress.Replace("&", "&&")
        labNotificationSuburb.Text = accommodationSuburb.Replace("&", "&&")
        showLuggagePanel(panelPrivateAddress)
    End Sub

    Private Sub Button77_Click(sender As Object, e As EventArgs) Handles Button77.Click
        ' Back to the accommodation list. The typed address stays in the box.
        panelPrivateAddress.Visible = False
        panelAccommodation.Visible = True
    End Sub

#End Region

#Region "Luggage"

    ''' <summary>
    ''' Shows the luggage panel with the next three trains of today's departures from the arrival
    ''' terminal, as the main window's Today's Departures lists them.
    ''' </summary>
    Private Sub showLuggagePanel(ByVal fromPanel As Panel)
        ' The timetable is requested for today's date in invariant dd/MM/yyyy form, with 24-hour
        ' times. If the request fails, the caller's panel stays on screen.
        Dim myWeb As New Web
        myWeb.Action = "Timetable"
        myWeb.ExtraArgs = "&SubAction=TodaysDepartures&TravelDate=" & Today.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture) & "&DisplayMode=24"
        myWeb.ConnectToWebServer()
        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim count As Integer = 0
        If myWeb.serverMessage <> "" Then
            For Each line As String In myWeb.serverMessage.Split(vbLf)
                Dim f() As String = line.Split("|"c)
                ' The departure column depends on the arrival terminal: "I" reads field 2 and any
                ' other value reads field 1. Field 0 is the train ID and field 3 the station.
                Dim departs As String = If(arrivalTerminal = "I", f(2), f(1))
                ' Zero-padded HH:mm strings compare in time order as text. At 08:30, "09:05" is
                ' kept and "08:15" is dropped. The first three qualifying lines in reply order
                ' fill the slots, and later ones are skipped.
                If count < 3 AndAlso departs >= Now.ToString("HH:mm") Then
                    trainIDs(count).trainID = f(0)
                    trainButtons(count).Text = "Departs: " & departs
                    trainStations(count).Text = f(3)
                    trainTimes(count).Text = departs
                    count += 1
                End If
            Next
        End If
        ' Slots beyond the number found are hidden, so when no departures remain all three are
        ' hidden.
        For x As Integer = 0 To 2
            trainButtons(x).Visible = (x < count)
            trainStations(x).Visible = (x < count)
            trainTimes(x).Visible = (x < count)
        Next

        ' The panels are switched only after the slots are filled.
        fromPanel.Visible = False
        panelLuggage.Visible = True
    End Sub

    Private Sub extraLuggage_Click(sender As Object, e As EventArgs) Handles cmdSurfboards.Click, cmdGolfClubs.Click, cmdFishingRods.Click, cmdPushBikes.Click, cmdPrams.Click, cmdWheelchairs.Click
        ' frmTouchScreenLuggage's item numbers, in the order of the buttons.
        remoteEdit = Array.IndexOf(New Object() {cmdSurfboards, cmdGolfClubs, cmdFishingRods, cmdPushBikes, cmdPrams, cmdWheelchairs}, sender)
        ' A cancelled dialog leaves the button's colour unchanged.
        If frmTouchScreenLuggage.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' The count is read from the field at the same index, so this array's order must match the
        ' button array above. A count of "0" turns the button Purple; any other count turns it
        ' DodgerBlue.
        Dim count As String = {surfboards, golfclubs, fishingrods, pushbikes, prams, wheelchairs}(remoteEdit)
        sender.BackColor = If(count = "0", Color.Purple, Color.DodgerBlue)
    End Sub

    Private Sub cmdDoNotDoubleUp_Click(sender As Object, e As EventArgs) Handles cmdDoNotDoubleUp.Click
        doNotDoubleUp = Not doNotDoubleUp
        ' DodgerBlue while on, Maroon while off.
        cmdDoNotDoubleUp.BackColor = If(doNotDoubleUp, Color.DodgerBlue, Color.Maroon)
    End Sub

    Private Sub cmdBrokenJourney_Click(sender As Object, e As EventArgs) Handles cmdBrokenJourney.Click
        ' brokenJourney holds "Y" or "N". Any value other than "Y" toggles to "Y".
        brokenJourney = If(brokenJourney = "Y", "N", "Y")
        cmdBrokenJourney.BackColor = If(brokenJourney = "Y", Color.DodgerBlue, Color.Maroon)
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        ' Negative counts mean not entered. One count of 0 or more is enough to go on, for example
        ' Small set to 0 with the rest negative.
        If luggageOversize < 0 And luggageLarge < 0 And luggageMedium < 0 And luggageSmall < 0 Then
            MsgBox("Luggage details have not been entered!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The confirmation is filled before the panel is shown, so it reflects the current
        ' luggage.
        showConfirmation()
        panelLuggage.Visible = False
        panelConfirmation.Visible = True
    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        panelLuggage.Visible = False
        ' For this one journey type, Back ends the sale through restartSheet. Every other type
        ' returns to the accommodation panel.
        If myJourneyType = JourneyType.JalnoniaConnectReturnGoldCoast Then
            restartSheet()
        Else
            panelAccommodation.Visible = True
        End If
    End Sub

#End Region

#Region "Confirmation"

    ''' <summary>
    ''' Fills the confirmation panel. A chosen special prices the party from its fares.
    ''' </summary>
    Private Sub showConfirmation()
        labBookingNumber.Text = bookingID
        ' The service is looked up by the journey type's number as text, which is the form
        ' serviceName compares against booking service types.
        labConService.Text = serviceName(CInt(myJourneyType).ToString)
        labConMeetAndGreet.Text = txtMeetAndGreet.Text.Replace("&", "&&")
        labConAdults.Text = adults
        labConChildren.Text = children
        labConInfants.Text = infants
        labConAccommodation.Text = accommodationName.Replace("&", "&&")
        labConAddress.Text = accommodationAddress.Replace("&", "&&")
        labConSuburb.Text = accommodationSuburb.Replace("&", "&&")
        ' A negative selectedTrain means no train was chosen, which gives an empty station line.
        labConStation.Text = If(selectedTrain >= 0, trainStations(selectedTrain).Text & " " & trainTimes(selectedTrain).Text, "")
        labDRADETOLuggage.Text = luggageText()
        If selectedSpecial >= 0 Then
            Dim myWeb As New Web
            myWeb.Action = "JalnoniaConnectFares"
            myWeb.ExtraArgs = "&ACAction=SpecialFareDetails&Fare=" & allSpecials(selectedSpecial).fareID
            myWeb.ConnectToWebServer()
            If myWeb.result Then
                ' name, least adults, least children, start, end, adult single and return, child single and return
                Dim f() As String = myWeb.serverMessage.Split(vbLf)
                Dim isReturn As Boolean = (myJourneyType = JourneyType.JalnoniaConnectReturnAirport)
                ' Fares are read by index: 5 is adult single, 6 adult return, 7 child single and 8
                ' child return. The return fares are used only for the journey type tested above.
                ' For example, 2 adults at 30.00 and 1 child at 15.00 give 75.00. Infants are not
                ' priced.
                Dim fare As Double = adults * CDbl(f(If(isReturn, 6, 5))) + children * CDbl(f(If(isReturn, 8, 7)))
                labConFareAmount.Text = "$ " & fare.ToString("0.00")
                ' The upgrade is the amount by which the fare exceeds the original payment,
                ' rounded to cents and never below 0. A 75.00 fare against 60.00 paid gives 15.00;
                ' against 80.00 it gives 0. If the request fails, upgradeCost keeps its earlier
                ' value.
                upgradeCost = Math.Max(0, Math.Round(fare - originalPayment, 2))
            End If
        End If
        labConUpgradeAmount.Text = "$ " & upgradeCost.ToString("0.00")
    End Sub

    Private Function luggageText() As String
        ' Bag counts of 0 or less are left out, so negative not-entered counts never print. Extras
        ' are text, and any value other than "0" prints. For example, Large 2 with Surfboards "1"
        ' gives "2 Large, 1 Surfboards", and nothing at all gives an empty string.
        Dim parts As New List(Of String)
        Dim counts() As Integer = {luggageOversize, luggageLarge, luggageMedium, luggageSmall}
        Dim names() As String = {"Oversize", "Large", "Medium", "Small"}
        For x As Integer = 0 To 3
            If counts(x) > 0 Then parts.Add(counts(x) & " " & names(x))
        Next
        Dim extras() As String = {surfboards, golfclubs, fishingrods, pushbikes, prams, wheelchairs}
        Dim extraNames() As String = {"Surfboards", "Golf Clubs", "Fishing Rods", "Push Bikes", "Prams", "Wheelchairs"}
        For x As Integer = 0 To 5
            If extras(x) <> "0" Then parts.Add(extras(x) & " " & extraNames(x))
        Next
        Return String.Join(", ", parts)
    End Function

    Private Sub cmdComments_Click(sender As Object, e As EventArgs) Handles cmdComments.Click
        ' The comments dialog returns its text in remoteName, which is taken only when the result
        ' is OK.
        If frmDRADETOComments.ShowDialog() = Windows.Forms.DialogResult.OK Then labComments.Text = remoteName
    End Sub

    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        ' The same dialog fills the driver instructions instead. Button20 sends them after the
        ' toggle phrases.
        If frmDRADETOComments.ShowDialog() = Windows.Forms.DialogResult.OK Then driverInstructions = remoteName
    End Sub

    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        ' Back to luggage. The confirmation is refilled when Next is pressed again.
        panelConfirmation.Visible = False
        panelLuggage.Visible = True
    End Sub

    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        ' Negative bag counts are sent as 0. The driver instructions join the two toggle phrases
        ' and the typed text, then are trimmed and have & swapped for |. With only the
        ' do-not-double-up toggle set, the result is "Do not double-up." with no trailing space.
        Dim extra As String = "&LuggageOversize=" & Math.Max(luggageOversize, 0) & "&LuggageLarge=" & Math.Max(luggageLarge, 0) &
            "&LuggageMedium=" & Math.Max(luggageMedium, 0) & "&LuggageSmall=" & Math.Max(luggageSmall, 0) &
            "&Surfboards=" & surfboards & "&GolfClubs=" & golfclubs & "&FishingRods=" & fishingrods & "&Pushbikes=" & pushbikes &
            "&Prams=" & prams & "&Wheelchairs=" & wheelchairs &
            "&Infant06Seat=" & infant06Seat & "&Infant64Seat=" & infant64Seat & "&Children47Seat=" & children47Seat &
            "&TrainID=" & If(selectedTrain >= 0, trainIDs(Math.Max(selectedTrain, 0)).trainID, "") &
            "&DriverInstructions=" & (If(doNotDoubleUp, "Do not double-up. ", "") & If(brokenJourney = "Y", "Broken journey. ", "") & driverInstructions).Trim.Replace("&", "|")
        ' This journey type sends only its service, second trip and luggage extras. Every other
        ' type sends the full party, return and address details together with its service type
        ' number.
        If myJourneyType = JourneyType.JalnoniaConnectReturnGoldCoast Then
            processBooking(txtOCAC, "&SubAction=ATCGCProcess&ServiceID=" & serviceID & "&Trip2ID=" & trip2ID & extra)
        Else
            processBooking(txtOCAC, "&SubAction=DRADETOProcess&ServiceType=" & CInt(myJourneyType) & "&ServiceID=" & serviceID &
                "&Trip1ID=" & trip1ID & "&Trip2ID=" & trip2ID & "&PartyName=" & txtMeetAndGreet.Text.Trim.Replace("&", "|") &
                "&Mobile=" & txtMobile.Text & "&Adults=" & adults & "&Children=" & children & "&Infants=" & infants &
                "&ReturnDate=" & txtReturnDate.Text & "&Terminal2=" & returnTerminal & "&FlightTime2=" & txtFlightTime.Text &
                "&Accommodation=" & accommodationName.Replace("&", "|") & "&Address=" & accommodationAddress.Replace("&", "|") &
                "&Suburb=" & accommodationSuburb.Replace("&", "|") & "&Comments=" & labComments.Text.Replace("&", "|") &
                "&UpgradeCost=" & upgradeCost.ToString("0.00") & extra)
        End If
    End Sub

    Private Sub PrintDocument_BeginPrint(sender As Object, e As PrintEventArgs) Handles PrintDocument1.BeginPrint, PrintDocument2.BeginPrint
        ' The kiosk prints to the machine's default printer, without a dialog.
        CType(sender, PrintDocument).PrintController = New StandardPrintController
    End Sub

    Private Sub PrintDocument_PrintPage(sender As Object, e As PrintPageEventArgs) Handles PrintDocument1.PrintPage, PrintDocument2.PrintPage
        ' Lines are drawn downward from the top margin: the first in the bold title font, and each
        ' following line one font height plus 4 units lower. Both print documents share this
        ' handler and printLines.
        Dim y As Single = e.MarginBounds.Top
        Using titleFont As New Font("Tahoma", 14, FontStyle.Bold), lineFont As New Font("Tahoma", 10)
            For x As Integer = 0 To printLines.Count - 1
                Dim f As Font = If(x = 0, titleFont, lineFont)
                e.Graphics.DrawString(printLines(x), f, Brushes.Black, e.MarginBounds.Left, y)
                y += f.GetHeight(e.Graphics) + 4
            Next
        End Using
        ' Each Print call produces a single page.
        e.HasMorePages = False
    End Sub

#End Region

#Region "Scan"

    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click
        ' Opens the scan panel with an empty box and no earlier results on show.
        txtScan.Text = ""
        GroupScanResults.Visible = False
        panelStart.Visible = False
        panelScan.Visible = True
        txtScan.Focus()
    End Sub

    Private Sub Button52_Click(sender As Object, e As EventArgs) Handles Button52.Click
        txtScan.Text = ""
    End Sub

    Private Sub Button63_Click(sender As Object, e As EventArgs) Handles Button63.Click
        txtScan.Focus()
    End Sub

    ''' <summary>
    ''' Shows the e-ticket's booking and the scans of each trip. The reply's first line is
    ''' booking|party|adults|children, then one date|travel|scanned line a trip.
    ''' </summary>
    Private Sub Button32_Click(sender As Object, e As EventArgs) Handles Button32.Click
        If txtScan.Text = "" Then
            MsgBox("A booking number has not been entered!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' Results are hidden first, so a failed lookup does not leave an earlier booking on show.
        GroupScanResults.Visible = False
        Dim myWeb As New Web
        myWeb.Action = "Prebook"
        myWeb.ExtraArgs = "&SubAction=ScanLoad&BookingNumber=" & txtScan.Text
        myWeb.ConnectToWebServer()
        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim lines() As String = myWeb.serverMessage.Split(vbLf)
        Dim b() As String = lines(0).Split("|"c)
        ' The booking number is taken from the reply, and scanTrip uses it.
        scanBooking = b(0)
        labScanBookingNumber2.Text = b(0)
        labScanPartyName2.Text = b(1).Replace("&", "&&")
        labScanAdults2.Text = b(2)
        labScanChildren2.Text = b(3)
        Dim t1() As String = lines(1).Split("|"c)
        labScanTrip1Date2.Text = t1(0)
        labScanTrip1Travel2.Text = t1(1)
        ' An empty scanned field means the trip is unscanned: the label shows No and the trip's
        ' button is enabled. Otherwise the field's text is shown and the button is disabled.
        labScanTrip1Scan2.Text = If(t1(2) = "", "No", t1(2))
        cmdScanTrip1.Enabled = (t1(2) = "")
        ' A reply with only one trip line gets a blank second trip whose scan is "-", so its
        ' button stays disabled.
        Dim t2() As String = If(lines.Length > 2, lines(2).Split("|"c), {"", "", "-"})
        labScanTrip2Date2.Text = t2(0)
        labScanTrip2Travel2.Text = t2(1)
        labScanTrip2Scan2.Text = If(t2(2) = "", "No", t2(2))
        cmdScanTrip2.Enabled = (t2(2) = "")
        ' Do Not Print is offered while either trip is still unscanned.
        cmdScanNoTicket.Enabled = cmdScanTrip1.Enabled Or cmdScanTrip2.Enabled
        GroupScanResults.Visible = True
    End Sub

    Private Function scanTrip(ByVal trip As Integer) As Boolean
        Dim myWeb As New Web
        myWeb.Action = "Prebook"
        ' Records the scan of trip 1 or 2 for scanBooking. On failure it shows the server's
        ' message and returns False, so no ticket prints.
        myWeb.ExtraArgs = "&SubAction=ScanTrip&BookingNumber=" & scanBooking & "&Trip=" & trip
        myWeb.ConnectToWebServer()
        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
            Return False
        End If
        Return True
    End Function

    ' Scan and Print Ticket: records the trip's scan and prints its e-ticket.
    Private Sub scanAndPrint_Click(sender As Object, e As EventArgs) Handles cmdScanTrip1.Click, cmdScanTrip2.Click
        ' A ticket prints only after the server records the scan. The booking is then reloaded,
        ' which disables the scanned trip's button.
        Dim trip As Integer = If(sender Is cmdScanTrip1, 1, 2)
        If Not scanTrip(trip) Then Exit Sub
        printLines.Clear()
        printLines.Add("E-Ticket")
        printLines.Add("Booking Number: " & scanBooking)
        ' The label doubled each &, so the doubling is undone for the printout.
        printLines.Add("Party Name: " & labScanPartyName2.Text.Replace("&&", "&"))
        printLines.Add("Adults: " & labScanAdults2.Text & "   Children: " & labScanChildren2.Text)
        printLines.Add("Date: " & If(trip = 1, labScanTrip1Date2.Text, labScanTrip2Date2.Text) & "   Travel: " & If(trip = 1, labScanTrip1Travel2.Text, labScanTrip2Travel2.Text))
        PrintDocument2.Print()
        Button32_Click(sender, e)
    End Sub

    ' Do Not Print Ticket: records the scan of the first trip not yet scanned, with no ticket.
    Private Sub cmdScanNoTicket_Click(sender As Object, e As EventArgs) Handles cmdScanNoTicket.Click
        ' Trip 1 is scanned while its button is enabled, otherwise trip 2. This button is enabled
        ' only while at least one trip is unscanned.
        If Not scanTrip(If(cmdScanTrip1.Enabled, 1, 2)) Then Exit Sub
        Button32_Click(sender, e)
    End Sub

#End Region

#Region "Postcode capture"

    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        ' The postcode panel opens with no postcode or country chosen, and the product from the
        ' last save stays selected.
        clearPostcode()
        panelStart.Visible = False
        panelPostcode.Visible = True
        txtPostcode.Focus()
    End Sub

    Private Sub clearPostcode()
        ' Resets the postcode and country and turns every cmdPC button in the group Navy.
        ' postcodeService is left unchanged.
        txtPostcode.Text = ""
        postcodeCountry = ""
        For Each c As Control In GroupBox25.Controls
            If c.Name.StartsWith("cmdPC") Then c.BackColor = Color.Navy
        Next
    End Sub

    Private Sub Button75_Click(sender As Object, e As EventArgs) Handles Button75.Click
        clearPostcode()
    End Sub

    Private Sub Button88_Click(sender As Object, e As EventArgs) Handles Button88.Click
        txtPostcode.Focus()
    End Sub

    Private Sub txtPostcode_GotFocus(sender As Object, e As EventArgs) Handles txtPostcode.GotFocus
        ' A postcode replaces a chosen country.
        postcodeCountry = ""
        For Each c As Control In GroupBox25.Controls
            If c.Name.StartsWith("cmdPC") Then c.BackColor = Color.Navy
        Next
    End Sub

    ' Visitors give their country instead of a postcode.
    Private Sub postcodeCountry_Click(sender As Object, e As EventArgs) Handles cmdPCNewZealand.Click, cmdPCHongKong.Click, cmdPCUnitedKingdom.Click, cmdPCSingapore.Click, cmdPCUnitedStates.Click, cmdPCMalaysia.Click, cmdPCJapan.Click, cmdPCOther.Click
        ' Choosing a country empties the postcode and highlights only this button.
        txtPostcode.Text = ""
        postcodeCountry = sender.Text
        For Each c As Control In GroupBox25.Controls
            If c.Name.StartsWith("cmdPC") Then c.BackColor = Color.Navy
        Next
        sender.BackColor = Color.DodgerBlue
    End Sub

    ' The product buttons in frmPostcodeCapture's service order.
    Private Sub postcodeService_Click(sender As Object, e As EventArgs) Handles cmdPostcodeCBD.Click, cmdPostCodeGoldCoast.Click, cmdPostcodeSuburban.Click, cmdPostcodeJalnoniaConnect.Click
        Dim products() As Button = {cmdPostcodeCBD, cmdPostCodeGoldCoast, cmdPostcodeSuburban, cmdPostcodeJalnoniaConnect}
        ' The button's index in this array, 0 to 3, is the service number sent. The chosen button
        ' is highlighted and the others turn Purple.
        postcodeService = Array.IndexOf(products, sender)
        For Each b As Button In products
            b.BackColor = Color.Purple
        Next
        sender.BackColor = Color.DodgerBlue
    End Sub

    ''' <summary>
    ''' Saves the capture as frmPostcodeCapture does; the product stays for the next customer.
    ''' </summary>
    Private Sub cmdSavePostcode_Click(sender As Object, e As EventArgs) Handles cmdSavePostcode.Click
        ' Either a country or a four-digit postcode is required, so "4000" passes and "400" fails.
        If postcodeCountry = "" And txtPostcode.Text.Length <> 4 Then
            MsgBox("Enter a four digit postcode, or select the customer's country!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If postcodeService < 0 Then
            MsgBox("A product has not been selected!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim myWeb As New Web
        myWeb.Action = "ReservationUtils"
        ' The country is escaped for the request. With no country chosen, Australia is sent along
        ' with the postcode.
        myWeb.ExtraArgs = "&SubAction=SavePostcode&Postcode=" & txtPostcode.Text & "&Country=" & Uri.EscapeDataString(If(postcodeCountry = "", "Australia", postcodeCountry)) & "&Service=" & postcodeService
        myWeb.ConnectToWebServer()
        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The entry is cleared only after a successful save. A failure leaves it in place for
        ' another try.
        clearPostcode()
    End Sub

#End Region

End Class
