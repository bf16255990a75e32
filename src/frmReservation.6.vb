Partial Public Class frmReservation
    Inherits System.Windows.Forms.Form

#Region "Service Selection"

    Private Sub travelTypeSelected(ByVal travel As TravelType)

        myTravelType = travel

        ' Only return travel has a return leg.
        Select Case travel
            Case TravelType.AirportReturn, TravelType.GoldCoastReturn, TravelType.CityReturn
                GroupReturn.Visible = True
            Case Else
                GroupReturn.Visible = False
        End Select

    End Sub

    Private Sub journeyTypeSelected(ByVal journey As JourneyType)

        Dim usesStation As Boolean = False

        myJourneyType = journey

        ' Rail products go to a station and have concession fares.
        Select Case journey
            Case JourneyType.QRSingle, JourneyType.QRReturn, _
                 JourneyType.ETicketSingleAirport, JourneyType.ETicketSingleCity, JourneyType.ETicketReturnAirport, JourneyType.ETicketReturnCity
                usesStation = True
        End Select

        labStation.Enabled = usesStation
        comStation.Enabled = usesStation
        labSeniors.Enabled = usesStation
        txtSeniors.Enabled = usesStation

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

        If txtTransactionNumber.Text.Trim = "" Then
            MsgBox("A credit card number has not been entered!", MsgBoxStyle.Exclamation)
            txtTransactionNumber.Focus()
            Exit Sub
        End If

        If txtTransactionExpiry.Text.Trim.Length <> 4 Then
            MsgBox("A card expiry date (MMYY) has not been entered!", MsgBoxStyle.Exclamation)
            txtTransactionExpiry.Focus()
            Exit Sub
        End If

        If txtTransactionAmount.Text = "" Or txtTransactionAmount.Text = "0.00" Then
            MsgBox("A payment amount has not been entered!", MsgBoxStyle.Exclamation)
            txtTransactionAmount.Focus()
            Exit Sub
        End If

        ' One payment at a time.
        If anzTransaction.IsBusy Then Exit Sub

        ' The gateway takes the amount in cents and the expiry as YYMM.
        Dim expiry As String = txtTransactionExpiry.Text.Trim
        Dim cents As Long = CLng(Math.Round(CDbl(txtTransactionAmount.Text) * 100))

        Dim PostUrl As String
        PostUrl = "vpc_Version=1&vpc_Command=pay"
        PostUrl &= "&vpc_MerchTxnRef=" & labNumber.Text & "-" & Now.ToString("yyyyMMddHHmmss")
        PostUrl &= "&vpc_OrderInfo=" & labNumber.Text
        PostUrl &= "&vpc_Amount=" & cents.ToString
        PostUrl &= "&vpc_CardNum=" & txtTransactionNumber.Text.Trim
        PostUrl &= "&vpc_CardExp=" & expiry.Substring(2, 2) & expiry.Substring(0, 2)

        groupTransactions.Enabled = False
        Cursor = Cursors.WaitCursor
        frmMain.startProgressBar("Processing credit card payment. Please wait...")

        anzTransaction.RunWorkerAsync(PostUrl)

    End Sub

    ''' <summary>
    ''' Default description of this booking's invoice, for frmReservationInvoice.
    ''' </summary>
    Friend Function invoiceDescription() As String

        Return returnFormattedProduct() & " for " & returnFormattedPassengers() & "."

    End Function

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
