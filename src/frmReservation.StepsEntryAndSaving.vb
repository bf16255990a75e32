Partial Public Class frmReservation
    Inherits System.Windows.Forms.Form

#Region "Form and Steps"

    ''' <summary>
    ''' Opens the booking in remoteID, or a new one when it is empty. Each step of the booking is a
    ''' node of the tree and shows its own panel.
    ''' </summary>
    Private Sub frmReservation_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        tv.Nodes.Add("Service", "Service").Tag = panelMain
        tv.Nodes.Add("Travel", "Travel").Tag = panelTravel
        tv.Nodes.Add("Accommodation", "Accommodation").Tag = panelAccommodation
        tv.Nodes.Add("Passengers", "Passengers").Tag = panelPassengers
        tv.Nodes.Add("Conferences", "Conferences and History").Tag = panelConferences
        tv.Nodes.Add("Comments", "Comments").Tag = panelComments
        tv.Nodes.Add("Payment", "Payment").Tag = panelPayment
        tv.Nodes.Add("Transactions", "Transactions").Tag = panelTransactions
        tv.Nodes.Add("Confirmation", "Confirmation").Tag = panelConfirmation

        comTerminal1.SelectedIndex = 0
        comTerminal2.SelectedIndex = 0
        comPassengerType.SelectedIndex = 0

        ' No product is priced until the booking's service is known.
        myJourneyType = -1

        If remoteID = "" Then
            newBooking()
            reservationID = labNumber.Text
            tv.SelectedNode = tv.Nodes("Service")
        Else
            reservationID = remoteID
            loadBooking()
        End If

    End Sub

    Private Sub tv_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tv.AfterSelect

        For Each node As TreeNode In tv.Nodes
            CType(node.Tag, Panel).Visible = node Is e.Node
        Next

        cmdBack.Enabled = e.Node.PrevNode IsNot Nothing
        cmdNext.Enabled = e.Node.NextNode IsNot Nothing

    End Sub

    Private Sub cmdNext_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        If tv.SelectedNode.NextNode IsNot Nothing Then tv.SelectedNode = tv.SelectedNode.NextNode
    End Sub

    Private Sub cmdBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBack.Click
        If tv.SelectedNode.PrevNode IsNot Nothing Then tv.SelectedNode = tv.SelectedNode.PrevNode
    End Sub

    ''' <summary>
    ''' Closes the booking without saving what has changed since its last save.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

#End Region

#Region "Service Selection"

    ''' <summary>
    ''' The service buttons, each with its service code as serviceClicked takes it.
    ''' </summary>
    Private Sub service_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbACSingle.Click, rbGCSingle.Click, rbACReturn.Click, rbGCReturn.Click, rbQRSingle.Click, rbQRReturn.Click, rbTTSingle.Click, rbTTReturn.Click, rbETicketSingleA.Click, rbETicketSingleC.Click, rbETicketReturnA.Click, rbETicketReturnC.Click

        Dim buttons() As RadioButton = {rbACSingle, rbGCSingle, rbACReturn, rbGCReturn, rbQRSingle, rbQRReturn, rbTTSingle, rbTTReturn, rbETicketSingleA, rbETicketSingleC, rbETicketReturnA, rbETicketReturnC}
        Dim codes() As Integer = {0, 1, 2, 3, 8, 9, 15, 16, 31, 32, 33, 34}

        serviceClicked(codes(Array.IndexOf(buttons, sender)))

        ' As loadBooking marks the tree: the service is chosen, and the confirmation shows the travel
        ' type's picture (the city types share the Gold Coast's).
        tv.Nodes("Service").ImageIndex = 4
        tv.Nodes("Service").SelectedImageIndex = 4
        tv.Nodes("Confirmation").ImageIndex = If(myTravelType > TravelType.GoldCoastReturn, myTravelType - 2, myTravelType)
        tv.Nodes("Confirmation").SelectedImageIndex = tv.Nodes("Confirmation").ImageIndex

    End Sub

    Private Sub travelTypeSelected(ByVal travel As TravelType)

        myTravelType = travel

        ' Only return travel has a return leg.
        Select Case travel
            Case TravelType.AirportReturn, TravelType.GoldCoastReturn, TravelType.CityReturn
                GroupReturn.Visible = True
                GroupReturnAddress.Visible = True
            Case Else
                GroupReturn.Visible = False
                GroupReturnAddress.Visible = False
        End Select

    End Sub

    ''' <summary>
    ''' Opens the fields the product needs: rail products a station and concession fares, road
    ''' products the addresses and the timetabler, e-tickets their passengers' names and no flight.
    ''' </summary>
    Private Sub journeyTypeSelected(ByVal journey As JourneyType)

        Dim usesStation As Boolean = False
        Dim usesAddress As Boolean = False
        Dim isETicket As Boolean = False

        myJourneyType = journey

        Select Case journey
            Case JourneyType.QRSingle, JourneyType.QRReturn
                usesStation = True
            Case JourneyType.ETicketSingleAirport, JourneyType.ETicketSingleCity, JourneyType.ETicketReturnAirport, JourneyType.ETicketReturnCity
                usesStation = True
                isETicket = True
            Case JourneyType.TerminalTransferSingle, JourneyType.TerminalTransferReturn, JourneyType.BrisbanePass, JourneyType.ToowoombaPass
            Case Else
                usesAddress = True
        End Select

        labStation.Enabled = usesStation
        comStation.Enabled = usesStation
        labSeniors.Enabled = usesStation
        txtSeniors.Enabled = usesStation

        GroupBox9.Enabled = usesAddress
        GroupReturnAddress.Enabled = usesAddress
        cmdTimer.Enabled = usesAddress

        GroupBox11.Enabled = isETicket
        For Each box As Control In New Control() {comTerminal1, txtFlightNumber1, txtFlightTime1, comTerminal2, txtFlightNumber2, txtFlightTime2}
            box.Enabled = Not isETicket
        Next

        retrieveFares()

    End Sub

    ''' <summary>
    ''' The forward trip has been taken, so its travel details and address can no longer change.
    ''' </summary>
    Private Sub guiQuareLiaFirst()

        GroupBox8.Enabled = False
        GroupBox9.Enabled = False

    End Sub

    ''' <summary>
    ''' The return trip has been taken, so its travel details and address can no longer change.
    ''' </summary>
    Private Sub guiQuareLiaReturn()

        GroupReturn.Enabled = False
        GroupReturnAddress.Enabled = False

    End Sub

#End Region

#Region "Entry"

    ' Which keys each kind of box takes; every kind but the card boxes marks the booking changed.
    Private Sub keepKeys(ByVal e As System.Windows.Forms.KeyPressEventArgs, ByVal allowed As String)
        If Char.IsControl(e.KeyChar) Or Char.IsDigit(e.KeyChar) Or allowed.IndexOf(e.KeyChar) >= 0 Then Exit Sub
        e.Handled = True
    End Sub

    Private Sub count_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdults.KeyPress, txtChildren.KeyPress, txtSeniors.KeyPress, txtInfants.KeyPress, txtMobile.KeyPress
        keepKeys(e, "")
        needsSaving = True
    End Sub

    Private Sub txtPhone_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPhone.KeyPress
        keepKeys(e, " ")
        needsSaving = True
    End Sub

    Private Sub date_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTravelDate1.KeyPress, txtTravelDate2.KeyPress
        keepKeys(e, "/")
        needsSaving = True
    End Sub

    Private Sub time_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFlightTime1.KeyPress, txtFlightTime2.KeyPress
        keepKeys(e, ":")
        needsSaving = True
    End Sub

    Private Sub money_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAmount.KeyPress, txtNett.KeyPress, txtTransactionAmount.KeyPress
        keepKeys(e, ".")
        needsSaving = True
    End Sub

    Private Sub card_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCardNumber.KeyPress, txtCardExpiry.KeyPress, txtTransactionNumber.KeyPress, txtTransactionExpiry.KeyPress
        keepKeys(e, "")
    End Sub

    Private Sub text_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAddress1.KeyPress, txtAddress2.KeyPress, txtAddress3.KeyPress, txtAddress4.KeyPress, txtMeetAndGreet.KeyPress, txtVoucher.KeyPress
        needsSaving = True
    End Sub

    Private Sub txtTravelDate1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTravelDate1.LostFocus
        formatDate(txtTravelDate1)
        If txtTravelDate1.Text = labConForwardDate.Text Then Exit Sub
        labConForwardDate.Text = txtTravelDate1.Text
        retrieveFares()
        checkStopSell(txtTravelDate1.Text)
    End Sub

    Private Sub txtTravelDate2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTravelDate2.LostFocus
        formatDate(txtTravelDate2)
        If txtTravelDate2.Text = labConReturnDate.Text Then Exit Sub
        labConReturnDate.Text = txtTravelDate2.Text
        checkStopSell(txtTravelDate2.Text)
    End Sub

    ''' <summary>
    ''' As the date buttons tell it, a typed travel date that falls on a stop-sell or trackwork date
    ''' is told with its reason.
    ''' </summary>
    Private Sub checkStopSell(ByVal travelDate As String)

        If travelDate.Length <> 10 Or Not IsDate(travelDate) Then Exit Sub

        Dim p As New Web
        p.Action = "ReservationUtils"
        p.ExtraArgs = "&SubAction=CheckStopSell&StopSellDate=" & travelDate & "&CheckTrackWork=Yes"
        p.ConnectToWebServer()

        If p.result = False Then
            MsgBox(p.serverMessage, MsgBoxStyle.Exclamation)
        ElseIf p.serverMessage <> "No" Then
            MsgBox("The entered date falls on a stop-sell or trackwork date!" & vbNewLine & "Reason: " & p.serverMessage, MsgBoxStyle.Information)
        End If

    End Sub

    Private Sub txtFlightTime1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFlightTime1.LostFocus
        ' As for the return flight, the time is formatted before it is checked.
        formatTime(txtFlightTime1)
        checkTimeFirst()
    End Sub

    ''' <summary>
    ''' The party's numbers, shown on the confirmation; infants travel free, the others are priced.
    ''' </summary>
    Private Sub passengers_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdults.LostFocus, txtChildren.LostFocus, txtSeniors.LostFocus, txtInfants.LostFocus
        labConNumberAdults.Text = txtAdults.Text
        labConNumberChildren.Text = txtChildren.Text
        labConNumberConcession.Text = txtSeniors.Text
        labConNumberInfants.Text = txtInfants.Text
        If sender IsNot txtInfants Then retrieveFares()
    End Sub

    Private Sub txtAmount_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAmount.LostFocus
        formatMoney(txtAmount)
        labConFareAmount.Text = "$ " & txtAmount.Text & " / $ " & txtNett.Text
    End Sub

    Private Sub txtMeetAndGreet_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMeetAndGreet.LostFocus
        labConMeetAndGreet.Text = txtMeetAndGreet.Text.Replace("&", "&&")
    End Sub

    Private Sub txtVoucher_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtVoucher.LostFocus
        labConVoucherNumber.Text = txtVoucher.Text
    End Sub

    ''' <summary>
    ''' With the same address both ways, the return segment follows the first.
    ''' </summary>
    Private Sub address_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAddress1.LostFocus, txtAddress2.LostFocus
        labConStreetAddress.Text = txtAddress1.Text.Replace("&", "&&")
        If chkUseSameAddress.Checked Then sameAddress()
    End Sub

    Private Sub sameAddress()
        setGoldCoast(comAccommodation1.Text, 2)
        txtAddress3.Text = txtAddress1.Text
        txtAddress4.Text = txtAddress2.Text
        setSuburb(comSuburb1.Text, 2)
    End Sub

    Private Sub chkUseSameAddress_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkUseSameAddress.CheckedChanged

        For Each box As Control In New Control() {labAccommodation2, comAccommodation2, labStreetAddress2, txtAddress3, txtAddress4, labSuburb2, comSuburb2}
            box.Enabled = Not chkUseSameAddress.Checked
        Next
        If chkUseSameAddress.Checked Then sameAddress()

        retrieveFares()
        needsSaving = True

    End Sub

    ''' <summary>
    ''' Choosing an accommodation house fills in its address from its contact.
    ''' </summary>
    Private Sub accommodation_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comAccommodation1.SelectedIndexChanged, comAccommodation2.SelectedIndexChanged

        Dim first As Boolean = sender Is comAccommodation1

        Dim myWeb As New Web
        myWeb.Action = "Reservations"
        myWeb.ExtraArgs = "&ResAction=AccommodationAddress&Accommodation=" & CType(sender, ComboBox).Text.Replace("&", "|")
        myWeb.ConnectToWebServer()

        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Address line 1, line 2 and suburb, empty for a house that is no contact.
        Dim address() As String = myWeb.serverMessage.Split(vbLf)
        myWeb = Nothing

        If first Then
            txtAddress1.Text = address(0)
            txtAddress2.Text = address(1)
            setSuburb(address(2), 1)
            labConAccommodation.Text = comAccommodation1.Text.Replace("&", "&&")
            labConStreetAddress.Text = txtAddress1.Text.Replace("&", "&&")
            If chkUseSameAddress.Checked Then sameAddress()
        Else
            txtAddress3.Text = address(0)
            txtAddress4.Text = address(1)
            setSuburb(address(2), 2)
        End If

        needsSaving = True

    End Sub

    Private Sub comSuburb1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comSuburb1.SelectedIndexChanged

        labConSuburb.Text = comSuburb1.Text
        If chkUseSameAddress.Checked Then setSuburb(comSuburb1.Text, 2)

        retrieveFares()
        needsSaving = True

    End Sub

    Private Sub comTerminal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comTerminal1.SelectedIndexChanged, comTerminal2.SelectedIndexChanged
        labConForwardTerminal.Text = comTerminal1.Text
        labConReturnTerminal.Text = comTerminal2.Text
        needsSaving = True
    End Sub

    ''' <summary>
    ''' Each country's calling code starts the mobile number, in place of its leading 0, as the
    ''' booking's text messages need it.
    ''' </summary>
    Private Sub country_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAustralia.Click, cmdNewZealand.Click, cmdEngland.Click, cmdJapan.Click, cmdHongKong.Click, cmdSingapore.Click, cmdMalaysia.Click, cmdSouthKorea.Click, cmdTaiwan.Click, cmdFrance.Click, cmdGermany.Click, cmdChina.Click, cmdUnitedStates.Click, cmdIndia.Click

        Dim buttons() As Button = {cmdAustralia, cmdNewZealand, cmdEngland, cmdJapan, cmdHongKong, cmdSingapore, cmdMalaysia, cmdSouthKorea, cmdTaiwan, cmdFrance, cmdGermany, cmdChina, cmdUnitedStates, cmdIndia}
        Dim codes() As String = {"61", "64", "44", "81", "852", "65", "60", "82", "886", "33", "49", "86", "1", "91"}

        txtMobile.Text = codes(Array.IndexOf(buttons, sender)) & txtMobile.Text.Trim.TrimStart("0"c)
        txtMobile.Focus()
        txtMobile.SelectionStart = txtMobile.Text.Length
        needsSaving = True

    End Sub

    Private Sub cmdAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAdd.Click

        If txtPassengerName.Text.Trim = "" Then
            MsgBox("A passenger name has not been entered!", MsgBoxStyle.Exclamation)
            txtPassengerName.Focus()
            Exit Sub
        End If

        lvPassengers.Items.Add(txtPassengerName.Text.Trim).SubItems.Add(comPassengerType.Text)
        txtPassengerName.Text = ""
        txtPassengerName.Focus()
        needsSaving = True

    End Sub

    Private Sub lvPassengers_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvPassengers.KeyDown

        If e.KeyCode <> Keys.Delete Or lvPassengers.SelectedItems.Count = 0 Then Exit Sub

        For Each lviItem As ListViewItem In lvPassengers.SelectedItems
            lviItem.Remove()
        Next
        needsSaving = True

    End Sub

    Private Sub paymentStatus_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPaid.Click, rbUnpaid.Click, rbInvoiced.Click, rbReconciled.Click, rbRefunded.Click, rbCancelled.Click, rbNotApplicable.Click

        ' As loadBooking sets them for each status: an invoiced booking has its invoice, a settled
        ' one takes no card payment.
        If sender Is rbNotApplicable Then
            labConPaymentStatus.Text = "Not Applicable"
        Else
            labConPaymentStatus.Text = CType(sender, RadioButton).Text.Split(" "c)(0)
        End If

        cmdInvoice.Enabled = sender Is rbInvoiced
        cmdEmail.Enabled = sender Is rbInvoiced
        groupCreditCard.Enabled = sender Is rbPaid Or sender Is rbUnpaid Or sender Is rbNotApplicable
        groupTransactions.Enabled = Not (sender Is rbInvoiced Or sender Is rbReconciled)
        needsSaving = True

    End Sub

#End Region

#Region "Fares"

    ''' <summary>
    ''' The travel agent or, failing that, the affiliate the booking is made through; "None" when
    ''' neither is chosen.
    ''' </summary>
    Private Function bookingAgent() As String

        Dim agent As String = comTravelAgent.Text

        If agent = "" Or agent = "None" Then agent = comAffiliate.Text
        If agent = "" Then agent = "None"

        Return agent

    End Function

    ''' <summary>
    ''' Fetches the fares of the booked product for the agent, date, station and suburbs, and
    ''' works out the charges from them and the passenger numbers. Infants travel free. Public so
    ''' that General.faresHaveChanged can refresh every open booking.
    ''' </summary>
    Public Sub retrieveFares()

        ' A fresh booking has no product yet.
        If myJourneyType < 0 Then Exit Sub

        Dim travelDate As String = txtTravelDate1.Text
        If travelDate = "" Then travelDate = Today.ToString("dd/MM/yyyy")

        ' With the same address both ways, the return leg starts from the first suburb.
        Dim returnSuburb As String = comSuburb2.Text
        If chkUseSameAddress.Checked = True Then returnSuburb = comSuburb1.Text

        Dim myWeb As New Web
        myWeb.Action = "Reservations"
        myWeb.ExtraArgs = "&ResAction=ListFares&Product=" & myJourneyType.ToString & "&TravelAgent=" & bookingAgent().Replace("&", "|") & "&TravelDate=" & travelDate & "&Station=" & comStation.Text.Replace("&", "|") & "&Suburb1=" & comSuburb1.Text.Replace("&", "|") & "&Suburb2=" & returnSuburb.Replace("&", "|")
        myWeb.ConnectToWebServer()

        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' One value a line: 0 fare ID, 1 fare name, 2 agent commission (%), 3 to 8 adult, child
        ' and concession fares (single then return each), 11 and 12 the first and return segment
        ' extras per passenger for the suburbs. Lines 9, 10 and from 13 on are not read here.
        Dim fares() As String = myWeb.serverMessage.Split(vbLf)
        myWeb = Nothing

        myFares.adult1Single = Val(fares(3))
        myFares.adult1Return = Val(fares(4))
        myFares.child1Single = Val(fares(5))
        myFares.child1Return = Val(fares(6))
        myFares.concession1Single = Val(fares(7))
        myFares.concession1Return = Val(fares(8))
        myFares.firstSegmentExtra = Val(fares(11))
        myFares.returnSegmentExtra = Val(fares(12))

        Dim adults As Integer = Val(txtAdults.Text)
        Dim children As Integer = Val(txtChildren.Text)
        Dim seniors As Integer = Val(txtSeniors.Text)
        Dim fare As Double

        Select Case myTravelType
            Case TravelType.AirportReturn, TravelType.GoldCoastReturn, TravelType.CityReturn
                fare = adults * myFares.adult1Return + children * myFares.child1Return + seniors * myFares.concession1Return
                fare += (adults + children + seniors) * (myFares.firstSegmentExtra + myFares.returnSegmentExtra)
            Case Else
                fare = adults * myFares.adult1Single + children * myFares.child1Single + seniors * myFares.concession1Single
                fare += (adults + children + seniors) * myFares.firstSegmentExtra
        End Select

        ' The nett is what is left after the agent's commission.
        Dim commission As Double = Math.Round(fare * Val(fares(2)) / 100, 2)

        labFareType.Text = fares(1)
        labCalculatedFare.Text = "$ " & fare.ToString("0.00")
        txtAmount.Text = fare.ToString("0.00")
        txtNett.Text = (fare - commission).ToString("0.00")
        labConFareAmount.Text = "$ " & txtAmount.Text & " / $ " & txtNett.Text

    End Sub

#End Region

#Region "Saving and Payment"

    ''' <summary>
    ''' Sends the whole booking to the server under its number. An unchanged booking counts as
    ''' saved. Returns False, after a message, when nothing was saved.
    ''' </summary>
    Private Function saveBooking() As Boolean

        If needsSaving = False Then Return True

        If myJourneyType < 0 Then
            MsgBox("A travel service has not been selected!", MsgBoxStyle.Exclamation)
            Return False
        End If

        ' The reverse of the method codes read in loadBooking.
        Dim method As String = ""
        Select Case comMethod.SelectedIndex
            Case 0 : method = "1" ' Email
            Case 1 : method = "3" ' Fax
            Case 2 : method = "0" ' Phone
            Case 3 : method = "5" ' Unannounced Voucher
            Case 4 : method = "4" ' Walk Up
            Case 5 : method = "2" ' Web
        End Select

        Dim status As String = ""
        If rbPaid.Checked Then
            status = "0"
        ElseIf rbUnpaid.Checked Then
            status = "1"
        ElseIf rbInvoiced.Checked Then
            status = "2"
        ElseIf rbReconciled.Checked Then
            status = "3"
        ElseIf rbRefunded.Checked Then
            status = "4"
        ElseIf rbCancelled.Checked Then
            status = "5"
        ElseIf rbNotApplicable.Checked Then
            status = "6"
        End If

        ' Name|type pairs, as loadBooking reads them. Names are escaped, since "|" and "&" would
        ' break the list.
        Dim passengers As String = ""
        Dim lviItem As ListViewItem
        For Each lviItem In lvPassengers.Items
            If passengers <> "" Then passengers &= "|"
            passengers &= Uri.EscapeDataString(lviItem.Text.Replace("|", " ")) & "|" & lviItem.SubItems(1).Text
        Next

        ' With the same address both ways, the return leg uses the first address.
        Dim accommodation2 As String = comAccommodation2.Text
        Dim address3 As String = txtAddress3.Text
        Dim address4 As String = txtAddress4.Text
        Dim suburb2 As String = comSuburb2.Text
        If chkUseSameAddress.Checked = True Then
            accommodation2 = comAccommodation1.Text
            address3 = txtAddress1.Text
            address4 = txtAddress2.Text
            suburb2 = comSuburb1.Text
        End If

        Dim terminal1 As String = "D"
        If comTerminal1.SelectedIndex = 1 Then terminal1 = "I"
        Dim terminal2 As String = "D"
        If comTerminal2.SelectedIndex = 1 Then terminal2 = "I"

        Dim myArgs As String
        myArgs = "&ResAction=SaveBooking"
        myArgs &= "&BookingNumber=" & labNumber.Text
        myArgs &= "&ServiceType=" & CInt(myJourneyType).ToString
        myArgs &= "&TravelAgent=" & bookingAgent().Replace("&", "|")
        myArgs &= "&Method=" & method
        myArgs &= "&Conference=" & comConference.Text.Replace("&", "|")
        myArgs &= "&Voucher=" & txtVoucher.Text.Trim.Replace("&", "|")
        myArgs &= "&PartyName=" & txtMeetAndGreet.Text.Trim.Replace("&", "|")
        myArgs &= "&Adults=" & txtAdults.Text & "&Children=" & txtChildren.Text
        myArgs &= "&Concession=" & txtSeniors.Text & "&Infants=" & txtInfants.Text
        myArgs &= "&Phone=" & txtPhone.Text.Trim & "&Mobile=" & txtMobile.Text.Trim
        myArgs &= "&Email=" & txtEmail.Text.Trim
        myArgs &= "&PassengerComments=" & txtPassengerComments.Text.Trim.Replace("&", "|")
        myArgs &= "&Passengers=" & passengers
        myArgs &= "&PaymentStatus=" & status
        myArgs &= "&PaymentComments=" & txtPaymentComments.Text.Trim.Replace("&", "|")
        myArgs &= "&CancelComments=" & txtCancellationComments.Text.Trim.Replace("&", "|")
        myArgs &= "&Amount=" & txtAmount.Text & "&Nett=" & txtNett.Text
        myArgs &= "&Fare=" & labCalculatedFare.Text.Replace("$", "").Trim
        myArgs &= "&TravelDate1=" & txtTravelDate1.Text & "&Terminal1=" & terminal1
        myArgs &= "&FlightNumber1=" & txtFlightNumber1.Text.Trim & "&FlightTime1=" & txtFlightTime1.Text
        myArgs &= "&Accommodation1=" & comAccommodation1.Text.Replace("&", "|")
        myArgs &= "&Address1=" & txtAddress1.Text.Trim.Replace("&", "|")
        myArgs &= "&Address2=" & txtAddress2.Text.Trim.Replace("&", "|")
        myArgs &= "&Suburb1=" & comSuburb1.Text.Replace("&", "|")
        myArgs &= "&TravelDate2=" & txtTravelDate2.Text & "&Terminal2=" & terminal2
        myArgs &= "&FlightNumber2=" & txtFlightNumber2.Text.Trim & "&FlightTime2=" & txtFlightTime2.Text
        myArgs &= "&Accommodation2=" & accommodation2.Replace("&", "|")
        myArgs &= "&Address3=" & address3.Trim.Replace("&", "|")
        myArgs &= "&Address4=" & address4.Trim.Replace("&", "|")
        myArgs &= "&Suburb2=" & suburb2.Replace("&", "|")
        myArgs &= "&Station=" & comStation.Text.Replace("&", "|")

        Me.Cursor = Cursors.WaitCursor

        Dim myWeb As New Web
        myWeb.Action = "Reservations"
        myWeb.ExtraArgs = myArgs
        myWeb.ConnectToWebServer()

        Me.Cursor = Cursors.Default

        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
            Return False
        End If

        myWeb = Nothing
        needsSaving = False

        ' Bring the open lists that show this booking in line.
        Dim f As Integer
        For f = 0 To My.Application.OpenForms.Count - 1
            If TypeOf My.Application.OpenForms.Item(f) Is frmReservationMatches Then
                CType(My.Application.OpenForms.Item(f), frmReservationMatches).remoteUpdate(labNumber.Text, CInt(myJourneyType), txtMeetAndGreet.Text.Trim, txtTravelDate1.Text, resActive)
            ElseIf TypeOf My.Application.OpenForms.Item(f) Is frmPrebookedTravel Then
                CType(My.Application.OpenForms.Item(f), frmPrebookedTravel).remoteEdit()
            ElseIf TypeOf My.Application.OpenForms.Item(f) Is frmPreGCTravel Then
                CType(My.Application.OpenForms.Item(f), frmPreGCTravel).remoteEdit()
            End If
        Next f

        Return True

    End Function

    ''' <summary>
    ''' Charges the additional credit card payment through the bank gateway. anzTransaction posts
    ''' it, as anzEGate does for the booking's own payment.
    ''' </summary>
    Private Sub processPayment()

        If txtTransactionAmount.Text = "" Or txtTransactionAmount.Text = "0.00" Then
            MsgBox("A payment amount has not been entered!", MsgBoxStyle.Exclamation)
            txtTransactionAmount.Focus()
            Exit Sub
        End If

        ' One payment at a time.
        If anzTransaction.IsBusy Then Exit Sub

        Dim PostUrl As String = cardPayment(txtTransactionNumber, txtTransactionExpiry, txtTransactionAmount.Text)
        If PostUrl = "" Then Exit Sub

        groupTransactions.Enabled = False
        Cursor = Cursors.WaitCursor
        frmMain.startProgressBar("Processing credit card payment. Please wait...")

        anzTransaction.RunWorkerAsync(PostUrl)

    End Sub

    ''' <summary>
    ''' The gateway's request for a card and amount, or "" after a message when the card is not
    ''' complete. The gateway takes the amount in cents and the expiry (entered MMYY) as YYMM.
    ''' </summary>
    Private Function cardPayment(ByVal cardNumber As TextBox, ByVal cardExpiry As TextBox, ByVal amount As String) As String

        If cardNumber.Text.Trim = "" Then
            MsgBox("A credit card number has not been entered!", MsgBoxStyle.Exclamation)
            cardNumber.Focus()
            Return ""
        End If

        If cardExpiry.Text.Trim.Length <> 4 Then
            MsgBox("A card expiry date (MMYY) has not been entered!", MsgBoxStyle.Exclamation)
            cardExpiry.Focus()
            Return ""
        End If

        Dim expiry As String = cardExpiry.Text.Trim
        Dim cents As Long = CLng(Math.Round(CDbl(amount) * 100))

        Dim PostUrl As String
        PostUrl = "vpc_Version=1&vpc_Command=pay"
        PostUrl &= "&vpc_MerchTxnRef=" & labNumber.Text & "-" & Now.ToString("yyyyMMddHHmmss")
        PostUrl &= "&vpc_OrderInfo=" & labNumber.Text
        PostUrl &= "&vpc_Amount=" & cents.ToString
        PostUrl &= "&vpc_CardNum=" & cardNumber.Text.Trim
        PostUrl &= "&vpc_CardExp=" & expiry.Substring(2, 2) & expiry.Substring(0, 2)

        Return PostUrl

    End Function

    ''' <summary>
    ''' Charges the booking's nett amount to the card; anzEGate's completion records the payment
    ''' and marks the booking paid. The booking is saved first, so that the payment has one.
    ''' </summary>
    Private Sub cmdPay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPay.Click

        If anzEGate.IsBusy Then Exit Sub

        Dim PostUrl As String = cardPayment(txtCardNumber, txtCardExpiry, txtNett.Text)
        If PostUrl = "" Then Exit Sub
        If saveBooking() = False Then Exit Sub
        ' The bank's answer changes the booking again, and its completion saves it.
        needsSaving = True

        groupCreditCard.Enabled = False
        Cursor = Cursors.WaitCursor
        frmMain.startProgressBar("Processing credit card payment. Please wait...")

        anzEGate.RunWorkerAsync(PostUrl)

    End Sub

    ''' <summary>
    ''' As anzEGate's completion, for an additional payment: the receipt goes into the payment
    ''' comments and the payment into the transactions.
    ''' </summary>
    Private Sub anzTransaction_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles anzTransaction.RunWorkerCompleted

        Dim myAnswer() As String = e.Result
        frmMain.stopProgressBar()
        groupTransactions.Enabled = True
        Cursor = Cursors.Default

        If myAnswer(0) = "OK" Then
            MsgBox("Credit card payment was accepted!", vbInformation)
            txtPaymentComments.Text = (txtPaymentComments.Text & " " & myAnswer(1)).Trim
            saveTransaction(0, txtTransactionAmount.Text)
            txtTransactionNumber.Text = ""
            txtTransactionExpiry.Text = ""
            txtTransactionAmount.Text = ""
            needsSaving = True
            saveBooking()
        Else
            MsgBox(myAnswer(1), vbExclamation)
            txtTransactionNumber.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Default description of this booking's invoice, for frmReservationInvoice.
    ''' </summary>
    Friend Function invoiceDescription() As String

        Return returnFormattedProduct() & " for " & returnFormattedPassengers() & "."

    End Function

#End Region

#Region "Invoice and Printing"

    ''' <summary>
    ''' Asks for the invoice's bill-to details, the travel agent's (else the party's) by default,
    ''' and saves the booking. False when the user cancels or the booking isn't saved.
    ''' </summary>
    Private Function invoiceDetails() As Boolean

        remoteID = bookingAgent()
        If remoteID = "None" Then remoteID = txtMeetAndGreet.Text.Trim

        If frmReservationInvoice.ShowDialog() <> Windows.Forms.DialogResult.OK Then Return False
        Return saveBooking()

    End Function

    ''' <summary>
    ''' Prints the tax invoice, then, unless the user chose not to, uploads it to MYOB in the
    ''' background; myob's completion records it online either way.
    ''' </summary>
    Private Sub cmdInvoice_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdInvoice.Click

        If invoiceDetails() = False Then Exit Sub

        If tabsTrainingDatabase = True Then
            MsgBox("Documents are not processed from the training database", vbInformation)
            Exit Sub
        End If

        PrintDialog1.PrinterSettings = PrintDocument1.PrinterSettings
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
        PrintDocument1.Print()

        If frmReservationInvoice.chkMYOB.Checked Or myob.IsBusy Then Exit Sub

        ' The order must match the indexes myob_DoWork reads; GST is worked out as
        ' saveInvoiceToDatabase does, from the nett.
        Dim nett As Double = txtNett.Text
        Dim gst As Double = Math.Round(nett / 11 * 100) / 100
        With frmReservationInvoice
            Dim myobArray() As String = {.txtName.Text.Trim, .txtAddress.Text.Trim, .txtSuburb.Text.Trim, .txtState.Text.Trim, .txtPostcode.Text.Trim,
                                         .txtOrderNumber.Text.Trim, .txtDescription.Text.Replace(vbNewLine, " ").Trim, "R" & labNumber.Text,
                                         Now.ToString("dd/MM/yyyy"), "", "", "", (nett - gst).ToString, gst.ToString, nett.ToString}
            invoiceGenerated = True
            Me.Cursor = Cursors.WaitCursor
            frmMain.startProgressBar("Saving invoice to MYOB. Please wait...")
            myob.RunWorkerAsync(myobArray)
        End With

    End Sub

    ''' <summary>
    ''' Emails the tax invoice as a PDF to the booking's email address.
    ''' </summary>
    Private Sub cmdEmail_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEmail.Click

        If txtEmail.Text.Trim = "" Then
            MsgBox("An email address for this reservation has not been entered!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If invoiceDetails() = False Then Exit Sub

        If tabsTrainingDatabase = True Then
            MsgBox("Documents are not processed from the training database", vbInformation)
            Exit Sub
        End If

        Dim fileName As String = IO.Path.Combine(IO.Path.GetTempPath(), "Invoice R" & labNumber.Text & ".pdf")
        printPDFInvoice(fileName)

        Dim m As New SendFileTo.MAPI
        m.AddAttachment(fileName)
        m.AddRecipientTo(txtEmail.Text.Trim)
        m.SendMailPopup("Tax Invoice R" & labNumber.Text, "")
        m = Nothing

    End Sub

    ''' <summary>
    ''' The booking as its confirmation panel shows it.
    ''' </summary>
    Private Sub PrintDocument2_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage

        Dim f10 As New Font("Arial", 10, FontStyle.Regular, GraphicsUnit.Point)
        Dim f16 As New Font("Arial", 16, FontStyle.Bold, GraphicsUnit.Point)
        Dim left As Single = e.MarginBounds.Left
        Dim top As Single = e.MarginBounds.Top

        e.Graphics.DrawString("Reservation " & labNumber.Text, f16, Brushes.Black, left, top)
        e.Graphics.DrawString("Made on " & labDate.Text & " by " & labMadeBy.Text, f10, Brushes.Black, left, top + 30)

        ' Each caption and value where the window has it, a little larger.
        For Each c As Control In GroupBox15.Controls
            If TypeOf c Is Label Then
                e.Graphics.DrawString(c.Text.Replace("&&", "&"), f10, Brushes.Black, left + c.Left * 1.4F, top + 60 + c.Top * 1.4F)
            End If
        Next

        f10.Dispose()
        f16.Dispose()
        e.HasMorePages = False

    End Sub

#End Region

#Region "Remote Updates"

    ' frmUserAdd and frmUserCard call these when a contact changes, to keep the lists in step.
    ' Names from a contact card come with "&" doubled for display, so that is undone first. The
    ' booking's own choice stays in a list even when its contact is removed. loadFares keeps the
    ' selection handlers from re-pricing the booking while a list changes.

    Public Sub addRemoteTravelAgent(ByVal agentName As String)

        If comTravelAgent.Items.Contains(agentName) Then Exit Sub

        comTravelAgent.Items.Add(agentName)
        comTravelAgent.AutoCompleteCustomSource.Add(agentName)

    End Sub

    Public Sub updateRemoteTravelAgent(ByVal oldName As String, ByVal newName As String)

        oldName = oldName.Replace("&&", "&")

        ' A contact that has only now joined the class is added.
        Dim i As Integer = comTravelAgent.Items.IndexOf(oldName)
        If i < 0 Then
            addRemoteTravelAgent(newName)
            Exit Sub
        End If

        loadFares = True
        comTravelAgent.Items(i) = newName
        loadFares = False

        comTravelAgent.AutoCompleteCustomSource.Remove(oldName)
        comTravelAgent.AutoCompleteCustomSource.Add(newName)

        If comTravelAgent.SelectedIndex = i Then labConTravelAgent.Text = newName.Replace("&", "&&")

    End Sub

    Public Sub removeRemoteTravelAgent(ByVal agentName As String)

        agentName = agentName.Replace("&&", "&")

        If comTravelAgent.Text = agentName Then Exit Sub

        comTravelAgent.Items.Remove(agentName)
        comTravelAgent.AutoCompleteCustomSource.Remove(agentName)

    End Sub

    Public Sub addRemoteAffiliate(ByVal affiliateName As String)

        If comAffiliate.Items.Contains(affiliateName) Then Exit Sub

        comAffiliate.Items.Add(affiliateName)
        comAffiliate.AutoCompleteCustomSource.Add(affiliateName)

    End Sub

    Public Sub updateRemoteAffiliate(ByVal oldName As String, ByVal newName As String)

        oldName = oldName.Replace("&&", "&")

        ' A contact that has only now joined the class is added.
        Dim i As Integer = comAffiliate.Items.IndexOf(oldName)
        If i < 0 Then
            addRemoteAffiliate(newName)
            Exit Sub
        End If

        loadFares = True
        comAffiliate.Items(i) = newName
        loadFares = False

        comAffiliate.AutoCompleteCustomSource.Remove(oldName)
        comAffiliate.AutoCompleteCustomSource.Add(newName)

        If comAffiliate.SelectedIndex = i Then labConTravelAgent.Text = newName.Replace("&", "&&")

    End Sub

    Public Sub removeRemoteAffiliate(ByVal affiliateName As String)

        affiliateName = affiliateName.Replace("&&", "&")

        If comAffiliate.Text = affiliateName Then Exit Sub

        comAffiliate.Items.Remove(affiliateName)
        comAffiliate.AutoCompleteCustomSource.Remove(affiliateName)

    End Sub

    ''' <summary>
    ''' The address of a new accommodation is not needed until a booking picks it, which fills
    ''' the address itself.
    ''' </summary>
    Public Sub addRemoteAccommodation(ByVal accommodationName As String, ByVal address1 As String, ByVal address2 As String, ByVal suburb As String)

        If comAccommodation1.Items.Contains(accommodationName) Then Exit Sub

        comAccommodation1.Items.Add(accommodationName)
        comAccommodation2.Items.Add(accommodationName)
        comAccommodation1.AutoCompleteCustomSource.Add(accommodationName)

    End Sub

    ''' <summary>
    ''' Renames the accommodation in both lists. A segment that uses it takes its new address.
    ''' </summary>
    Public Sub updateRemoteAccommodation(ByVal oldName As String, ByVal newName As String, ByVal address1 As String, ByVal address2 As String, ByVal suburb As String)

        oldName = oldName.Replace("&&", "&")

        ' A contact that has only now become accommodation is added.
        If Not comAccommodation1.Items.Contains(oldName) And Not comAccommodation2.Items.Contains(oldName) Then
            addRemoteAccommodation(newName, address1, address2, suburb)
            Exit Sub
        End If

        Dim i As Integer = comAccommodation1.Items.IndexOf(oldName)
        If i >= 0 Then
            comAccommodation1.Items(i) = newName
            If comAccommodation1.SelectedIndex = i Then
                txtAddress1.Text = address1
                txtAddress2.Text = address2
                setSuburb(suburb, 1)
                labConAccommodation.Text = newName.Replace("&", "&&")
                labConStreetAddress.Text = txtAddress1.Text.Replace("&", "&&")
                needsSaving = True
            End If
        End If

        i = comAccommodation2.Items.IndexOf(oldName)
        If i >= 0 Then
            comAccommodation2.Items(i) = newName
            If comAccommodation2.SelectedIndex = i Then
                txtAddress3.Text = address1
                txtAddress4.Text = address2
                setSuburb(suburb, 2)
                needsSaving = True
            End If
        End If

        ' Both lists share one autocomplete source.
        comAccommodation1.AutoCompleteCustomSource.Remove(oldName)
        comAccommodation1.AutoCompleteCustomSource.Add(newName)

    End Sub

    Public Sub removeRemoteAccommodation(ByVal accommodationName As String)

        accommodationName = accommodationName.Replace("&&", "&")

        If comAccommodation1.Text <> accommodationName Then comAccommodation1.Items.Remove(accommodationName)
        If comAccommodation2.Text <> accommodationName Then comAccommodation2.Items.Remove(accommodationName)

        comAccommodation1.AutoCompleteCustomSource.Remove(accommodationName)

    End Sub

#End Region

End Class
