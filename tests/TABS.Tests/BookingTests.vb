Imports System.Reflection

' The reservation window (frmReservation) and the dialogs only it opens, from the
' main window's Reservations menu after a login.
Public Class BookingTests

    ' The box loses the focus, as when the user moves on from it.
    Private Shared Sub Leave(ByVal box As Control)
        ' OnLostFocus is protected, so it is reached through reflection. Calling it runs the
        ' handlers the form hangs on LostFocus, so work the window does when the user moves on has
        ' happened before the next assertion.
        GetType(Control).GetMethod("OnLostFocus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {EventArgs.Empty})
    End Sub

    ' Types the text into the box a key at a time, the keys it refuses left out, and moves on.
    Private Shared Sub Type(ByVal box As TextBox, ByVal text As String)
        ' Type calls the protected OnKeyPress for each character, so the box's own key filtering
        ' decides what gets in.
        Dim press = GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance)
        ' The box is cleared first, so Type replaces the old text rather than adding to it. Typing
        ' "3" into a box holding "2" gives "3".
        box.Text = ""
        For Each c In text
            Dim key As New KeyPressEventArgs(c)
            press.Invoke(box, {key})
            ' A handler that sets Handled refuses the key. Typing "2a" into txtAdults lets '2'
            ' through and drops 'a', leaving "2". Accepted characters always go on the end,
            ' whatever the caret position.
            If Not key.Handled Then box.Text &= c
        Next
        Leave(box)
    End Sub

    Private Shared Sub Choose(ByVal box As ComboBox, ByVal item As String)
        ' IndexOf gives -1 for an item not in the list, and a SelectedIndex of -1 clears the
        ' selection instead of throwing. A misspelt item therefore shows up in a later assertion,
        ' not here.
        box.SelectedIndex = box.Items.IndexOf(item)
    End Sub

    Private Shared Function Opened() As frmReservation
        ' The window is opened by the program's menu code, not by the test, so it is found in
        ' OpenForms. Last takes the one opened most recently. With none open, Last throws.
        Return Application.OpenForms.OfType(Of frmReservation)().Last()
    End Function

    ' A new booking from the Reservations menu, of the service its button gives, for a party.
    Private Shared Function NewBooking(ByVal main As frmMain, ByVal service As Func(Of frmReservation, RadioButton), ByVal party As String) As frmReservation
        ' The service is passed as a function because the radio button belongs to the form
        ' instance that only exists once this click has opened it.
        main.NewReservationToolStripMenuItem.PerformClick()
        Dim booking = Opened()
        service(booking).PerformClick()
        ' The Travel node is selected before typing, so the travel fields are the ones on show
        ' while their key and focus handlers run.
        booking.tv.SelectedNode = booking.tv.Nodes("Travel")
        Type(booking.txtMeetAndGreet, party)
        Type(booking.txtAdults, "2")
        ' A date a week ahead is in the future on any run, and it is given in the dd/MM/yyyy form
        ' the window takes.
        Type(booking.txtTravelDate1, Today.AddDays(7).ToString("dd/MM/yyyy"))
        Return booking
    End Function

    ' The print dialog's OK, which prints to the machine's printer.
    Private Shared Sub PrintOnOK()
        ' The print dialog's form type is private to CommonDialog, so it is looked up by name
        ' through reflection to key the handler. The handler presses whatever button that form
        ' marks as its AcceptButton.
        UI.Dialogs(GetType(CommonDialog).GetNestedType("DialogForm", BindingFlags.NonPublic)) = Sub(f) f.AcceptButton.PerformClick()
    End Sub

    Private Shared Function History(ByVal booking As frmReservation) As String()
        ' The fourth column of the history list holds the entry's text. It is returned in list
        ' order, so tests can compare whole sequences.
        Return booking.lvHistory.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(3).Text).ToArray()
    End Function

    ' Saves the booking with OK and opens it again with Reload Last Reservation.
    Private Shared Function SaveAndReload(ByVal main As frmMain, ByVal booking As frmReservation) As frmReservation
        ' OK saves the booking and closes the window.
        booking.cmdOK.PerformClick()
        ' Waiting for disposal makes sure the save has finished and the old window has left
        ' OpenForms before the reload, so Opened can only return the freshly loaded window.
        UI.WaitFor(Function() booking.IsDisposed)
        main.mnuReloadReservation.PerformClick()
        Return Opened()
    End Function

    ''' <summary>
    ''' One booking goes through the whole window: panels, fields, accommodation, conference and
    ''' phone number. It is saved, reloaded, changed and saved again.
    ''' </summary>
    <Fact>
    Public Sub NewBookingIsSavedReloadedAndChanged()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   FaresTests.NewContact(main, "Surf Resort", Sub(f)
                                                       f.chkGoldCoast.Checked = True
                                                       f.txtBA1.Text = "1 Beach Rd"
                                                       f.txtBASuburb.Text = "Surfers Paradise"
                                                   End Sub)
                   ' The conference is added straight through the server, so it is already in
                   ' comConference when the window loads its lists.
                   UI.Send("Reservations", "&ResAction=AddConference&Conference=Tourism Expo")
                   main.NewReservationToolStripMenuItem.PerformClick()
                   Dim booking = Opened()
                   ' In a fresh data set the first booking gets number 1000001, and it is marked
                   ' as made by the user the test logged in as.
                   Assert.Equal("1000001", booking.labNumber.Text)
                   Assert.Equal("Alice Admin", booking.labMadeBy.Text)

                   ' Next and Back step through the booking a panel at a time.
                   Assert.True(booking.panelMain.Visible)
                   ' Back is disabled on the first panel, because there is nothing before it.
                   Assert.False(booking.cmdBack.Enabled)
                   booking.cmdNext.PerformClick()
                   Assert.True(booking.panelTravel.Visible)
                   Assert.False(booking.panelMain.Visible)
                   booking.cmdBack.PerformClick()
                   Assert.True(booking.panelMain.Visible)

                   booking.rbACReturn.PerformClick()
                   ' Choosing the service sets the window's title.
                   Assert.Equal("Reservation Details: Jalnonia Connect - Return from the Airport", booking.Text)
                   ' Index 2 reads back as "Phone" after the reload, in the assertion further
                   ' down.
                   booking.comMethod.SelectedIndex = 2
                   booking.tv.SelectedNode = booking.tv.Nodes("Travel")
                   Assert.True(booking.GroupReturn.Visible)
                   ' For this service the station combo stays disabled.
                   Assert.False(booking.comStation.Enabled)
                   ' The ampersand is typed as is. The confirmation label later shows "Ann && Bob
                   ' Smith", because a doubled ampersand is how a WinForms label displays one
                   ' literal '&' rather than a mnemonic.
                   Type(booking.txtMeetAndGreet, "Ann & Bob Smith")
                   Type(booking.txtAdults, "2a")
                   Type(booking.txtInfants, "1")
                   Type(booking.txtVoucher, "V123")
                   ' Short forms are reformatted when the box loses focus: "1/3/2027" becomes
                   ' "01/03/2027", "930" becomes "09:30" and "1415" becomes "14:15". This line
                   ' checks all of them at once.
                   Type(booking.txtTravelDate1, "1/3/2027")
                   Type(booking.txtFlightTime1, "930")
                   Type(booking.txtTravelDate2, "8/3/2027")
                   Type(booking.txtFlightTime2, "1415")
                   Assert.Equal({"2", "01/03/2027", "09:30", "08/03/2027", "14:15"}, {booking.txtAdults.Text, booking.txtTravelDate1.Text, booking.txtFlightTime1.Text, booking.txtTravelDate2.Text, booking.txtFlightTime2.Text})
                   ' Index 1 reads back as "International" after the reload.
                   booking.comTerminal2.SelectedIndex = 1

                   ' The accommodation house brings its address, for both segments while they share it.
                   booking.tv.SelectedNode = booking.tv.Nodes("Accommodation")
                   Choose(booking.comAccommodation1, "Surf Resort")
                   ' While chkUseSameAddress is ticked, choosing the first accommodation also
                   ' fills the second segment's house and address with the same values.
                   Assert.Equal({"1 Beach Rd", "Surfers Paradise", "Surf Resort", "1 Beach Rd"}, {booking.txtAddress1.Text, booking.comSuburb1.Text, booking.comAccommodation2.Text, booking.txtAddress3.Text})
                   booking.chkUseSameAddress.Checked = False
                   ' Unticking the box unlocks the second address, so it can differ from the
                   ' first.
                   Assert.True(booking.txtAddress3.Enabled)
                   Choose(booking.comAccommodation2, "Private Address")
                   Type(booking.txtAddress3, "2 Hill St")

                   booking.tv.SelectedNode = booking.tv.Nodes("Conferences")
                   Choose(booking.comConference, "Tourism Expo")
                   booking.tv.SelectedNode = booking.tv.Nodes("Passengers")
                   Type(booking.txtMobile, "0412 345 678")
                   ' The New Zealand button rewrites the typed mobile. From "0412 345 678", the
                   ' spaces and the leading 0 go and 64 is put in front, giving "64412345678".
                   booking.cmdNewZealand.PerformClick()
                   Assert.Equal("64412345678", booking.txtMobile.Text)
                   ' Text is set directly here, because the email box needs no key filtering
                   ' tested.
                   booking.txtEmail.Text = "ann@example.com"

                   booking = SaveAndReload(main, booking)
                   Assert.Equal("1000001", booking.labNumber.Text)
                   Assert.True(booking.rbACReturn.Checked)
                   ' A reloaded booking opens on the confirmation panel, not on the first panel as
                   ' a new one does.
                   Assert.True(booking.panelConfirmation.Visible)
                   Assert.Equal({"Ann && Bob Smith", "V123", "Tourism Expo"}, {booking.labConMeetAndGreet.Text, booking.labConVoucherNumber.Text, booking.labConConference.Text})
                   Assert.Equal({"2", "1", "01/03/2027", "09:30", "08/03/2027", "International", "Phone", "64412345678"}, {booking.txtAdults.Text, booking.txtInfants.Text, booking.txtTravelDate1.Text, booking.txtFlightTime1.Text, booking.txtTravelDate2.Text, booking.comTerminal2.Text, booking.comMethod.Text, booking.txtMobile.Text})
                   Assert.Equal({"Surf Resort", "1 Beach Rd", "Surfers Paradise", "Private Address", "2 Hill St"}, {booking.comAccommodation1.Text, booking.txtAddress1.Text, booking.comSuburb1.Text, booking.comAccommodation2.Text, booking.txtAddress3.Text})
                   ' The untick is saved with the booking, so the two segments keep their
                   ' different addresses after the reload.
                   Assert.False(booking.chkUseSameAddress.Checked)

                   ' Changed and saved again, it keeps the change, and its history tells both saves.
                   Type(booking.txtAdults, "3")
                   booking = SaveAndReload(main, booking)
                   Assert.Equal("3", booking.txtAdults.Text)
                   ' The history lists both saves in the order they were made.
                   Assert.Equal({"Booking made", "Booking changed"}, History(booking))
                   ' UI.Messages stays empty through the whole run, so none of the steps above
                   ' raised a message.
                   Assert.Empty(UI.Messages)
               End Sub)
    End Sub

    ''' <summary>
    ''' A fare set in the Fares window reaches an open booking. An agent's commission lowers the
    ''' nett, and a stop-sell date is warned about as it is typed.
    ''' </summary>
    <Fact>
    Public Sub FaresAreWorkedOutForTheAgentAndStopSellDatesTold()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' Zone 1 holds Central; Sunny Tours, a travel agent, earns 10 %.
                   FaresTests.NewZone(main, "1")
                   Dim agent = FaresTests.NewContact(main, "Sunny Tours", Sub(f) f.chkTravelAgent.Checked = True)
                   FaresTests.NewContact(main, "Beach Club", Sub(f) f.chkAffiliateProgram.Checked = True)
                   ' The commission is set through the server with the contact id NewContact
                   ' returns, so 10 means ten percent for this agent.
                   UI.Send("TravelAgentFares", "&TAAction=UpdateCommission&TravelAgent=" & agent & "&Commission=10")

                   Dim booking = NewBooking(main, Function(b) b.rbQRReturn, "Gus Hill")
                   Choose(booking.comStation, "Central")
                   Type(booking.txtChildren, "1")
                   Type(booking.txtSeniors, "1")
                   ' Until a fare exists for the zone, the fare type is "None" and the amount is
                   ' 0.00.
                   Assert.Equal("None", booking.labFareType.Text)
                   Assert.Equal("0.00", booking.txtAmount.Text)

                   ' A fare kept in Fares reaches the open booking: 2 adults at 8.00, a child and a senior at 4.00 return.
                   main.mnuSuburbanBaseFare.PerformClick()
                   ' Zone 1 is picked under the tree's first root, so the new fare is added to
                   ' that zone.
                   FaresTests.Forms.frmFaresZonesBase.tv.SelectedNode = FaresTests.Forms.frmFaresZonesBase.tv.Nodes(0).Nodes("Zone 1")
                   UI.Dialogs(GetType(frmFaresZonesAdd)) = Sub(f)
                                                               Dim fare = CType(f, frmFaresZonesAdd)
                                                               ' A start date ten days back puts the fare in force
                                                               ' both today and on the booking's travel date a week
                                                               ' ahead.
                                                               fare.txtStartDate.Text = Today.AddDays(-10).ToString("dd/MM/yyyy")
                                                               fare.txtASingle.Text = "4.50"
                                                               fare.txtAReturn.Text = "8.00"
                                                               For Each box In {fare.txtSSingle, fare.txtCSingle}
                                                                   box.Text = "2.25"
                                                               Next
                                                               For Each box In {fare.txtSReturn, fare.txtCReturn}
                                                                   box.Text = "4.00"
                                                               Next
                                                               fare.cmdOK.PerformClick()
                                                           End Sub
                   ' New opens frmFaresZonesAdd, which the handler above fills and confirms.
                   FaresTests.Forms.frmFaresZonesBase.cmdNew.PerformClick()
                   ' This is a return booking, so return fares apply: 2 × 8.00 for the adults plus
                   ' 4.00 for the child and 4.00 for the senior gives 24.00. Amount and nett are
                   ' equal while no agent is chosen.
                   Assert.Equal({"Base Fare", "$ 24.00", "24.00", "24.00"}, {booking.labFareType.Text, booking.labCalculatedFare.Text, booking.txtAmount.Text, booking.txtNett.Text})

                   ' Through the agent the nett is less its commission, and the agent settles at the end of the month.
                   Choose(booking.comTravelAgent, "Sunny Tours")
                   ' The nett is 24.00 less 10 % (2.40), giving 21.60. An agent booking shows as
                   ' Reconciled, and card payment is disabled.
                   Assert.Equal({"24.00", "21.60", "Reconciled"}, {booking.txtAmount.Text, booking.txtNett.Text, booking.labConPaymentStatus.Text})
                   Assert.False(booking.groupCreditCard.Enabled)

                   ' An affiliate takes the agent's place, booked on the web; the agent comes back.
                   Choose(booking.comAffiliate, "Beach Club")
                   ' Choosing an affiliate clears the agent and sets the method to Web. The
                   ' confirmation's agent label shows the affiliate, and the nett goes back to the
                   ' full 24.00 with no commission.
                   Assert.Equal({"None", "Web", "Beach Club", "24.00"}, {booking.comTravelAgent.Text, booking.comMethod.Text, booking.labConTravelAgent.Text, booking.txtNett.Text})
                   Choose(booking.comTravelAgent, "Sunny Tours")

                   Dim stopped = Today.AddDays(20).ToString("dd/MM/yyyy")
                   ' The stop-sell date is added through the server, twenty days ahead, so it
                   ' falls after the booking's first date.
                   UI.Send("ReservationUtils", "&SubAction=AddStopSell&StopSellDate=" & stopped & "&Reason=Flood")
                   Type(booking.txtTravelDate1, stopped)
                   ' The warning comes as soon as the date box loses focus, with the reason after
                   ' a line break. The whole list holding only this message shows the steps before
                   ' raised none.
                   Assert.Equal({"The entered date falls on a stop-sell or trackwork date!" & vbCrLf & "Reason: Flood"}, UI.Messages.ToArray())

                   booking = SaveAndReload(main, booking)
                   ' After the reload, the confirmation shows amount and nett together as "$ 24.00
                   ' / $ 21.60".
                   Assert.Equal({"Sunny Tours", "Central", "24.00", "21.60", "$ 24.00 / $ 21.60"}, {booking.comTravelAgent.Text, booking.comStation.Text, booking.txtAmount.Text, booking.txtNett.Text, booking.labConFareAmount.Text})
               End Sub)
    End Sub

    ''' <summary>
    ''' The timetabler opened from a booking takes over its flights and accommodation and lists the
    ''' matching trains from the seeded timetable.
    ''' </summary>
    <Fact>
    Public Sub TimetablerFindsTheTrainsForTheBookingsFlights()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' The seed loads the stations and the timetable that the expected trains below
                   ' come from.
                   UI.Server.Seed("timetable.sql")
                   FaresTests.NewContact(main, "Surf Resort", Sub(f)
                                                       f.chkGoldCoast.Checked = True
                                                       f.txtBASuburb.Text = "Surfers Paradise"
                                                   End Sub)
                   ' Out on a Monday after a flight at 08:00, back on the Saturday for a 13:00 international flight.
                   Dim monday = Today.AddDays(7 + (8 - CInt(Today.DayOfWeek)) Mod 7)
                   Dim booking = NewBooking(main, Function(b) b.rbACReturn, "Kim Park")
                   Type(booking.txtTravelDate1, monday.ToString("dd/MM/yyyy"))
                   Type(booking.txtFlightTime1, "0800")
                   ' Five days after the Monday is the Saturday. Its trains run from that day's
                   ' column of the timetable.
                   Type(booking.txtTravelDate2, monday.AddDays(5).ToString("dd/MM/yyyy"))
                   Type(booking.txtFlightTime2, "1300")
                   ' Index 1 is the international terminal, which the timetabler shows as
                   ' "International".
                   booking.comTerminal2.SelectedIndex = 1
                   booking.tv.SelectedNode = booking.tv.Nodes("Accommodation")
                   Choose(booking.comAccommodation1, "Surf Resort")

                   ' The timer button opens the timetabler already filled from the booking. The
                   ' accommodation's suburb becomes its second suburb.
                   booking.cmdTimer.PerformClick()
                   Dim timetabler = FaresTests.Forms.frmDRADETOTimetabler
                   Assert.Equal({monday.ToString("dd/MM/yyyy"), "08:00", "Surfers Paradise", "International"}, {timetabler.txtTravelDate1.Text, timetabler.txtFlightTime1.Text, timetabler.txtSuburb2.Text, timetabler.comTerminal2.Text})
                   ' The weekday's trains that leave the airport after the flight; the Saturday's that reach the
                   ' international terminal by the flight, the latest first.
                   Assert.Equal({"A105|09:25|09:29|Ipswich", "A109|14:35|14:39|South Bank", "A111|18:50|18:54|Gold Coast"}, Trains(timetabler.lv1))
                   ' Arrival rows read train|station|international time|domestic time. These
                   ' trains stop at the international terminal first, so 12:58 is the latest
                   ' arrival there before the 13:00 flight.
                   Assert.Equal({"B208|South Bank|12:58|13:02", "B206|Ipswich|10:13|10:17", "B204|Central|08:43|08:47"}, Trains(timetabler.lv2))

                   ' 31 February matches dd/MM/yyyy in shape but is no real date, so the search
                   ' refuses it.
                   timetabler.txtTravelDate1.Text = "31/02/2027"
                   timetabler.cmdSearch1.PerformClick()
                   Assert.Equal({"Invalid travel date entered. Dates must be in dd/mm/yyyy format!"}, UI.Messages.ToArray())
                   ' The refused search clears the three trains found before, instead of leaving
                   ' them listed.
                   Assert.Empty(timetabler.lv1.Items)
               End Sub)
    End Sub

    Private Shared Function Trains(ByVal lv As ListView) As String()
        ' A ListViewItem's first subitem is its own text, so each row joins every column with "|".
        Return lv.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToArray()
    End Function

    ''' <summary>
    ''' Some entries are refused by the window as they are typed. Others get through the window and
    ''' are refused by the server when the booking is saved.
    ''' </summary>
    <Fact>
    Public Sub EntriesTheWindowOrServerRefuse()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.NewReservationToolStripMenuItem.PerformClick()
                   Dim booking = Opened()
                   booking.cmdOK.PerformClick()
                   ' OK with no service chosen gives only this message, and nothing is saved.
                   Assert.Equal({"A travel service has not been selected!"}, UI.Messages.ToArray())

                   ' Counts take digits only; an impossible date is typed through, and the server refuses it.
                   booking.rbETicketReturnA.PerformClick()
                   Type(booking.txtAdults, "2a")
                   Assert.Equal("2", booking.txtAdults.Text)
                   ' "45/13/2027" is all digits and slashes, so the window lets it through. It is
                   ' only checked on save.
                   Type(booking.txtTravelDate1, "45/13/2027")
                   booking.cmdOK.PerformClick()
                   ' The server's message is trimmed before comparing. The window stays open, so
                   ' the date can be corrected.
                   Assert.Equal("Invalid travel date 45/13/2027! Dates must be in dd/mm/yyyy format.", UI.Messages.Last().Trim())
                   Assert.False(booking.IsDisposed)
                   ' The short form is reformatted to "02/03/2027", as the check after the reload
                   ' shows.
                   Type(booking.txtTravelDate1, "2/3/2027")

                   ' E-ticket passengers by name and type; a name is needed, and Delete takes one off.
                   booking.tv.SelectedNode = booking.tv.Nodes("Passengers")
                   booking.cmdAdd.PerformClick()
                   ' Add with an empty name is refused with this message, and no passenger is
                   ' added.
                   Assert.Equal("A passenger name has not been entered!", UI.Messages.Last())
                   For Each passenger In {"Ann Smith|Adult", "Bob Smith|Child", "Cy Smith|Concession"}
                       booking.txtPassengerName.Text = passenger.Split("|"c)(0)
                       ' The passenger type is set through Text, the way a user would type it into
                       ' the combo.
                       booking.comPassengerType.Text = passenger.Split("|"c)(1)
                       booking.cmdAdd.PerformClick()
                   Next
                   booking.lvPassengers.Items(2).Selected = True
                   ' The third passenger is selected and the Delete key goes through the protected
                   ' OnKeyDown, which removes that passenger. Only two are left after the reload.
                   GetType(Control).GetMethod("OnKeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(booking.lvPassengers, {New KeyEventArgs(Keys.Delete)})

                   booking = SaveAndReload(main, booking)
                   Assert.True(booking.rbETicketReturnA.Checked)
                   Assert.Equal({"Ann Smith|Adult", "Bob Smith|Child"}, booking.lvPassengers.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & "|" & i.SubItems(1).Text).ToArray())
                   Assert.Equal("02/03/2027", booking.txtTravelDate1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub PaymentStatusAndCardPayments()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' The payment gateway setting is pointed at the test server's gateway, which
                   ' declines unless TabsServer.Gateway.Approving is set.
                   Global.TABS.My.MySettings.Default.paymentGateway = UI.ServerAddress & "/vpcdps"
                   Dim booking = NewBooking(main, Function(b) b.rbQRSingle, "Dee Jones")
                   booking.tv.SelectedNode = booking.tv.Nodes("Payment")

                   ' An invoiced booking has its invoice and takes no card; an unpaid one takes a card.
                   booking.rbInvoiced.PerformClick()
                   Assert.True(booking.cmdInvoice.Enabled)
                   Assert.False(booking.groupCreditCard.Enabled)
                   booking.rbUnpaid.PerformClick()
                   Assert.False(booking.cmdInvoice.Enabled)
                   Assert.True(booking.groupCreditCard.Enabled)
                   Assert.Equal("Unpaid", booking.labConPaymentStatus.Text)

                   ' The nett is the amount charged to the card, which is why the first payment is
                   ' listed as $44.00.
                   booking.txtNett.Text = "44.00"
                   booking.cmdPay.PerformClick()
                   ' Pay with no card number is refused before anything is sent to the gateway.
                   Assert.Equal({"A credit card number has not been entered!"}, UI.Messages.ToArray())
                   Type(booking.txtCardNumber, "4111 1111 1111 1111")
                   Type(booking.txtCardExpiry, "1299")
                   booking.cmdPay.PerformClick()
                   ' The payment runs in the background, so the test waits for the message count
                   ' to grow before reading the gateway's reply.
                   UI.WaitFor(Function() UI.Messages.Count = 2)
                   Assert.Equal("The transaction has been declined!" & vbCr & "Bank Response: Declined", UI.Messages(1))
                   ' With an expiry in the past, the gateway answers Expired Card instead of
                   ' Declined. Its text follows a carriage return in the message.
                   Type(booking.txtCardExpiry, "0120")
                   booking.cmdPay.PerformClick()
                   UI.WaitFor(Function() UI.Messages.Count = 3)
                   Assert.Equal("The credit card has expired!" & vbCr & "Bank Response: Expired Card", UI.Messages(2))
                   Assert.True(booking.groupCreditCard.Enabled)
                   Assert.False(booking.rbPaid.Checked)

                   ' The bank can't be reached: the payment fails with a message and the card may be tried again.
                   Global.TABS.My.MySettings.Default.paymentGateway = "http://localhost:1/vpcdps"
                   booking.cmdPay.PerformClick()
                   UI.WaitFor(Function() UI.Messages.Count = 4)
                   Assert.True(booking.groupCreditCard.Enabled)
                   Assert.False(booking.rbPaid.Checked)
                   ' The setting goes back to the test server, so the approved payment below
                   ' reaches the gateway.
                   Global.TABS.My.MySettings.Default.paymentGateway = UI.ServerAddress & "/vpcdps"

                   ' The bank approves: the booking is paid, its receipt kept and the payment listed.
                   TabsServer.Gateway.Approving = True
                   Try
                       Type(booking.txtCardExpiry, "1299")
                       booking.cmdPay.PerformClick()
                       UI.WaitFor(Function() booking.rbPaid.Checked)
                       Assert.Equal("Credit card payment was accepted!", UI.Messages(4))
                       ' After an approved payment the card number is cleared from the form. The
                       ' receipt goes into the payment comments, with the card type worked out
                       ' from the number.
                       Assert.Equal("", booking.txtCardNumber.Text)
                       Assert.StartsWith("ANZ Online Payment - Received By: Alice Admin", booking.txtPaymentComments.Text)
                       Assert.Contains("Card Type: Visa", booking.txtPaymentComments.Text)

                       ' An additional payment and a refund from the transactions.
                       booking.tv.SelectedNode = booking.tv.Nodes("Transactions")
                       Type(booking.txtTransactionNumber, "5500000000000004")
                       Type(booking.txtTransactionExpiry, "1299")
                       Type(booking.txtTransactionAmount, "10")
                       booking.cmdTransactionPay.PerformClick()
                       ' The extra payment also runs in the background, so the test waits for its
                       ' row; the list then holds two payments.
                       UI.WaitFor(Function() booking.lvTransactions.Items.Count = 2)
                       Assert.Contains("Card Type: Master Card", booking.txtPaymentComments.Text)
                   Finally
                       TabsServer.Gateway.Approving = False
                   End Try
                   booking.cmdRefund.PerformClick()
                   ' A refund with no amount is refused with this message.
                   Assert.Equal("A refund amount has not been entered!", UI.Messages.Last())
                   Type(booking.txtRefundAmount, "5")
                   booking.cmdRefund.PerformClick()

                   booking = SaveAndReload(main, booking)
                   Assert.True(booking.rbPaid.Checked)
                   ' Columns 2 to 4 of the transactions list hold the kind, the amount and the
                   ' user. They are listed in the order the payments and the refund were made.
                   Assert.Equal({"Payment|$44.00|Alice Admin", "Payment|$10.00|Alice Admin", "Refund|$5.00|Alice Admin"}, booking.lvTransactions.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(2).Text & "|" & i.SubItems(3).Text & "|" & i.SubItems(4).Text).ToArray())
                   ' The payments net 44 + 10 − 5 = 49.00 against a nett of 44.00, and after the
                   ' reload the fare amount label is red.
                   Assert.Equal(Drawing.Color.Red, booking.labConFareAmount.ForeColor)
                   ' "Booking changed" entries are filtered out, because their number depends on
                   ' the saves. The money entries keep their order.
                   Assert.Equal({"Booking made", "Payment of $44.00", "Payment of $10.00", "Refund of $5.00"}, History(booking).Where(Function(h) h <> "Booking changed").ToArray())
               End Sub)
    End Sub

    <Fact>
    Public Sub InvoiceIsPrintedSentToMYOBAndEmailedAsPdf()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' PDF fonts as the program's start (My.Application's Startup) gives them.
                   If PdfSharp.Fonts.GlobalFontSettings.FontResolver Is Nothing Then PdfSharp.Fonts.GlobalFontSettings.FontResolver = New FontResolver
                   ' TABS_MAIL_DIR sends outgoing mail into this folder, one subfolder per
                   ' message. It is set for the whole process, so later tests that send mail write
                   ' there too.
                   Dim mail = IO.Path.Combine(UI.DataFolder, "mail")
                   Environment.SetEnvironmentVariable("TABS_MAIL_DIR", mail)
                   FaresTests.NewContact(main, "Sunny Tours", Sub(f)
                                                       f.chkTravelAgent.Checked = True
                                                       f.txtBA1.Text = "10 Queen St"
                                                       f.txtBASuburb.Text = "Brisbane"
                                                       f.txtBAState.Text = "QLD"
                                                       f.txtBAPostcode.Text = "4000"
                                                       f.txtMYOBName.Text = "Sunny Tours Pty Ltd"
                                                   End Sub)
                   ' The current company file is kept here, because SetMYOB changes the setting.
                   ' It is put back once MYOB has been checked.
                   Dim companyFile = Global.TABS.My.MySettings.Default.myobDataFile
                   Assert.True(FinanceTests.SetMYOB(main, FinanceTests.CompanyFile()))
                   Dim booking = NewBooking(main, Function(b) b.rbACReturn, "Hal Ives")
                   Choose(booking.comTravelAgent, "Sunny Tours")
                   booking.tv.SelectedNode = booking.tv.Nodes("Payment")
                   booking.rbInvoiced.PerformClick()
                   booking.txtNett.Text = "110.00"

                   ' The bill-to details are the agent's; a description is needed.
                   Dim invoice As frmReservationInvoice = Nothing
                   ' The handler first confirms with an empty description, which is refused while
                   ' the dialog stays open. It then fills one in. The dialog is kept so its
                   ' bill-to fields can be checked afterwards.
                   UI.Dialogs(GetType(frmReservationInvoice)) = Sub(f)
                                                                    invoice = CType(f, frmReservationInvoice)
                                                                    invoice.txtDescription.Text = ""
                                                                    invoice.cmdOK.PerformClick()
                                                                    invoice.txtDescription.Text = "Airport transfer, 2 adults"
                                                                    invoice.cmdOK.PerformClick()
                                                                End Sub
                   Dim printed = False
                   ' PrintDocument1 prints the invoice, and its EndPrint marks that printing
                   ' finished.
                   AddHandler booking.PrintDocument1.EndPrint, Sub() printed = True
                   PrintOnOK()
                   booking.cmdInvoice.PerformClick()
                   Assert.Equal("An invoice description has not been entered!", UI.Messages(1))
                   Assert.Equal({"Sunny Tours Pty Ltd", "10 Queen St", "Brisbane", "QLD", "4000"}, {invoice.txtName.Text, invoice.txtAddress.Text, invoice.txtSuburb.Text, invoice.txtState.Text, invoice.txtPostcode.Text})
                   Assert.True(printed)

                   ' MYOB holds the agent's card and the invoice, 110.00 with 10.00 GST.
                   UI.WaitFor(Function() Not booking.myob.IsBusy)
                   Dim myob As New MYOB
                   myob.CustomerName = "Sunny Tours Pty Ltd"
                   ' The invoice is found by the booking number with an R in front.
                   myob.ReservationNumber = "R1000001"
                   Assert.True(myob.customerExists())
                   Assert.True(myob.invoiceExists())
                   myob.CloseConnection()
                   ' Later tests meet MYOB as they found it.
                   Global.TABS.My.MySettings.Default.myobDataFile = companyFile

                   ' Email sends the invoice as a PDF to the booking's address.
                   booking.tv.SelectedNode = booking.tv.Nodes("Payment")
                   booking.cmdEmail.PerformClick()
                   Assert.Equal("An email address for this reservation has not been entered!", UI.Messages.Last())
                   booking.txtEmail.Text = "hal@example.com"
                   ' This handler replaces the one set for the invoice above, so only the new
                   ' steps run when Email opens the dialog.
                   UI.Dialogs(GetType(frmReservationInvoice)) = Sub(f)
                                                                    ' It is in MYOB already, so it is not sent again.
                                                                    Assert.True(CType(f, frmReservationInvoice).chkMYOB.Checked)
                                                                    CType(f, frmReservationInvoice).cmdOK.PerformClick()
                                                                End Sub
                   booking.cmdEmail.PerformClick()
                   ' Single fails unless exactly one message folder exists, so the invoice email
                   ' is the only mail the run has sent.
                   Dim sent = IO.Directory.GetDirectories(mail).Single()
                   Assert.StartsWith("To: hal@example.com" & vbLf & "Subject: Tax Invoice R1000001", IO.File.ReadAllText(IO.Path.Combine(sent, "message.txt")))
                   ' A PDF file starts with the "%PDF" header.
                   Assert.StartsWith("%PDF", IO.File.ReadAllText(IO.Path.Combine(sent, "Invoice R1000001.pdf")))

                   ' Invoiced again with MYOB out of reach, the invoice waits in an alert as it was typed.
                   UI.Dialogs(GetType(frmReservationInvoice)) = Sub(f)
                                                                    Dim again = CType(f, frmReservationInvoice)
                                                                    again.chkMYOB.Checked = False
                                                                    ' The order number and description carry "+" signs.
                                                                    ' Requests to the server are built as "&Name=value"
                                                                    ' text, so this checks they are kept as typed.
                                                                    again.txtOrderNumber.Text = "PO 7+8"
                                                                    again.txtDescription.Text = "Airport transfer, 2 adults + 1 child"
                                                                    again.cmdOK.PerformClick()
                                                                End Sub
                   PrintOnOK()
                   booking.cmdInvoice.PerformClick()
                   UI.WaitFor(Function() Not booking.myob.IsBusy)
                   ' The alert's details come back one field per line. Fields 6 to 8 are the order
                   ' number, the reservation number and the description.
                   Dim kept = UI.Send("MYOB", "&SubAction=InvoiceDetails&AlertID=1").Split(CChar(vbLf))
                   Assert.Equal({"PO 7+8", "R1000001", "Airport transfer, 2 adults + 1 child"}, {kept(6), kept(7), kept(8)})
               End Sub)
    End Sub

    <Fact>
    Public Sub ConfirmationIsEmailedAndBookingPrinted()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   Dim booking = NewBooking(main, Function(b) b.rbETicketSingleC, "Eve Brown")
                   booking.tv.SelectedNode = booking.tv.Nodes("Payment")
                   booking.rbUnpaid.PerformClick()
                   booking.tv.SelectedNode = booking.tv.Nodes("Passengers")
                   ' An address without "@" is accepted when saving. It is only checked when the
                   ' confirmation is sent.
                   booking.txtEmail.Text = "eve.example.com"
                   booking = SaveAndReload(main, booking)

                   booking.cmdEmailConfirmation.PerformClick()
                   ' Sending runs in the background, so the test waits for the message before
                   ' reading it.
                   UI.WaitFor(Function() UI.Messages.Count > 0)
                   Assert.Equal("Invalid email address eve.example.com!", UI.Messages(0).Trim())
                   booking.txtEmail.Text = "eve@example.com"
                   booking.cmdEmailConfirmation.PerformClick()
                   ' Once the send succeeds, the label reads "Sent on " with today's date. The
                   ' same text is checked after the reload, so it is kept with the booking.
                   UI.WaitFor(Function() booking.labConEmailConfirmation.Text.StartsWith("Sent"))
                   Assert.Equal("Sent on " & Today.ToString("dd/MM/yyyy"), booking.labConEmailConfirmation.Text)

                   ' File > Print prints the booking on the printer chosen.
                   Dim printed = False
                   ' Printing the booking uses PrintDocument2, not the invoice's PrintDocument1.
                   AddHandler booking.PrintDocument2.EndPrint, Sub() printed = True
                   PrintOnOK()
                   main.mnuPrint.PerformClick()
                   Assert.True(printed)

                   booking.Close()
                   UI.WaitFor(Function() booking.IsDisposed)
                   main.mnuReloadReservation.PerformClick()
                   booking = Opened()
                   Assert.Equal("Sent on " & Today.ToString("dd/MM/yyyy"), booking.labConEmailConfirmation.Text)
                   ' The history's last entry names the address the confirmation went to.
                   Assert.Equal("Confirmation emailed to eve@example.com", History(booking).Last())

                   ' A "+" in the address goes as typed.
                   booking.txtEmail.Text = "eve+rail@example.com"
                   booking.cmdEmailConfirmation.PerformClick()
                   ' Waiting for the background send to finish before closing makes sure its
                   ' history entry is saved before the reload reads it.
                   UI.WaitFor(Function() Not booking.thread.IsBusy)
                   booking.Close()
                   UI.WaitFor(Function() booking.IsDisposed)
                   main.mnuReloadReservation.PerformClick()
                   ' A "+" decoded as form data would turn into a space, so this checks the
                   ' address reaches the history unchanged.
                   Assert.Equal("Confirmation emailed to eve+rail@example.com", History(Opened()).Last())
               End Sub)
    End Sub

    <Fact>
    Public Sub CancelledBookingShowsItsStatusAndHistory()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' The booking is saved and reloaded first, because Delete is only shown for a
                   ' saved booking.
                   Dim booking = SaveAndReload(main, NewBooking(main, Function(b) b.rbQRReturn, "Fay Green"))
                   Assert.True(booking.cmdDelete.Visible)

                   ' The dialog's own Cancel leaves the booking as it was.
                   UI.Dialogs(GetType(frmReservationCancel)) = Sub(f) CType(f, frmReservationCancel).cmdCancel.PerformClick()
                   booking.cmdDelete.PerformClick()
                   ' The cancelled dialog leaves the window open and the booking unchanged.
                   Assert.False(booking.IsDisposed)

                   UI.Dialogs(GetType(frmReservationCancel)) = Sub(f)
                                                                   Dim dialog = CType(f, frmReservationCancel)
                                                                   dialog.rbRefunded.Checked = True
                                                                   ' The comments carry '&', '%' and '+', to check they
                                                                   ' reach the server and come back as typed.
                                                                   dialog.txtComments.Text = "Flight cancelled & refunded + 10% fee"
                                                                   dialog.cmdOK.PerformClick()
                                                               End Sub
                   booking.cmdDelete.PerformClick()
                   ' Confirming the cancellation closes the booking window.
                   Assert.True(booking.IsDisposed)

                   main.mnuReloadReservation.PerformClick()
                   booking = Opened()
                   Assert.True(booking.labCancelledBooking.Visible)
                   Assert.True(booking.rbRefunded.Checked)
                   ' A cancelled booking shows as Refunded, and both Paid and Unpaid are disabled,
                   ' so its payment status can't be changed.
                   Assert.False(booking.rbPaid.Enabled Or booking.rbUnpaid.Enabled)
                   Assert.Equal("Flight cancelled & refunded + 10% fee", booking.txtCancellationComments.Text)
                   ' The cancellation is recorded in the history, with the refund kind in
                   ' brackets.
                   Assert.Equal({"Booking made", "Booking cancelled (Refunded)"}, History(booking))
               End Sub)
    End Sub

End Class
