' The touch-screen kiosk (Timetable > Launch Touchscreen): the day's pre-booked parties taken up and
' processed, scans of e-tickets, postcode captures.
Public Class TouchTests

    ' A booking as the reservation form makes it (a new number, then the save), travelling today;
    ' its number.
    Private Shared Function SaveBooking(ByVal service As Integer, ByVal party As String, Optional ByVal flightTime As String = "",
                                        Optional ByVal returnDate As String = "", Optional ByVal firstDate As String = Nothing) As String
        ' The first line of the new booking reply is the booking number used in the save and
        ' returned to the caller.
        Dim number = UI.Send("Reservations", "&ResAction=NewBooking").Split(vbLf)(0)
        ' Every booking has 2 adults, 1 child, 40.00 paid, Roma Street, and Hotel One at Surfers
        ' Paradise. An empty returnDate sends TravelDate2 with no value. firstDate is Nothing by
        ' default, so If falls back to today; an empty string would not fall back.
        UI.Send("Reservations", "&ResAction=SaveBooking&BookingNumber=" & number & "&ServiceType=" & service & "&PartyName=" & party &
            "&Adults=2&Children=1&Infants=0&PaymentStatus=0&Amount=40.00&Fare=40.00&TravelDate1=" & If(firstDate, Today.ToString("dd/MM/yyyy")) &
            "&Terminal1=D&FlightNumber1=QF1&FlightTime1=" & flightTime & "&TravelDate2=" & returnDate & "&Terminal2=D&Station=Roma Street" &
            "&Accommodation1=Hotel One&Address1=1 Main Street&Suburb1=Surfers Paradise")
        Return number
    End Function

    ' Opens the kiosk from the main window's menu; it is closed after the body, pass or fail, as
    ' the test's other forms are.
    Private Shared Sub WithKiosk(ByVal main As frmMain, ByVal body As Action(Of frmTouchScreen))
        ' The menu item shows the kiosk, and it is then reached through the project's default
        ' instance.
        main.LaunchTouchscreenToolStripMenuItem1.PerformClick()
        Dim kiosk = Global.TABS.My.MyProject.Forms.frmTouchScreen
        ' The body runs only once the kiosk is visible. Disposing it in Finally means the next
        ' open from the menu gets a fresh default instance, even if an assertion failed.
        Try
            UI.WaitFor(Function() kiosk.Visible)
            body(kiosk)
        Finally
            ' Mono leaves the kiosk out of Application.OpenForms.
            kiosk.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Each character of digits is added to prefix to name a button, which is then clicked: prefix
    ''' "cmdOCSQR" with "4711" clicks cmdOCSQR4, cmdOCSQR7, cmdOCSQR1 and cmdOCSQR1. Letters work
    ''' the same way, as in "KING". The search covers nested panels, and a missing button fails on
    ''' index 0.
    ''' </summary>
    Private Shared Sub Keypad(ByVal kiosk As frmTouchScreen, ByVal prefix As String, ByVal digits As String)
        For Each d In digits
            CType(kiosk.Controls.Find(prefix & d, True)(0), Button).PerformClick()
        Next
    End Sub

    <Fact>
    Public Sub PendingBookingIsTakenUpProcessedAndPrinted()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' Service 8 with a 14:05 flight, then service 0 with no flight time.
                   SaveBooking(8, "Smith Party", "14:05")
                   SaveBooking(0, "Jones Party")
                   WithKiosk(main, Sub(kiosk)
                       ' Bookings without a time come first.
                       Assert.Equal("Jones Party", kiosk.labStartName1.Text)
                       ' Jones (service 0) fills slot 1 as Single Jalnonia Connect; Smith (service
                       ' 8) fills slot 2 as Single QR Suburban. With two trips, slot 3 is hidden.
                       Assert.Equal("Single QR Suburban", kiosk.cmdStartPB2.Text)
                                       Assert.Equal("Single Jalnonia Connect", kiosk.cmdStartPB1.Text)
                       Assert.False(kiosk.cmdStartPB3.Visible)
                       ' Slot 2 takes up Smith's trip, and the QR single panel shows the station
                       ' and the 40.00 amount that SaveBooking sent.
                       kiosk.cmdStartPB2.PerformClick()
                       Assert.True(kiosk.panelQRSingle.Visible)
                       Assert.Equal("Roma Street", kiosk.labQRStation.Text)
                       Assert.Equal("Paid $ 40.00", kiosk.labQRPayment.Text)
                       ' No OC ticket number: refused, the panel stays.
                       kiosk.Button23.PerformClick()
                       ' Button23 processes the trip.
                       Assert.Contains("An OC ticket number for this booking has not been entered!", UI.Messages)
                       Assert.True(kiosk.panelQRSingle.Visible)
                       ' The OC number 4711 is keyed in one digit at a time before Button23 is
                       ' pressed again.
                       Keypad(kiosk, "cmdOCSQR", "4711")
                       kiosk.Button23.PerformClick()
                       Assert.True(kiosk.panelStart.Visible)
                       ' Processed trips leave the list.
                       Assert.Equal("Jones Party", kiosk.labStartName1.Text)
                       ' Smith's trip is gone, so only slot 1 is shown.
                       Assert.False(kiosk.cmdStartPB2.Visible)
                   End Sub)
               End Sub)
    End Sub

    <Fact>
    Public Sub PendingBookingsArePagedByTen()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   For n = 1 To 12
                       ' Twelve bookings leave at 11:00 to 22:00, one hour apart, so Party 1 is
                       ' first and Party 11 and 12 fall on the second page.
                       SaveBooking(8, "Party " & n, (10 + n).ToString & ":00")
                   Next
                   WithKiosk(main, Sub(kiosk)
                       ' Ten trips fill the first page, so "more" is shown and "previous" is
                       ' hidden.
                       Assert.True(kiosk.cmdMorePrebooked.Visible)
                       Assert.False(kiosk.cmdPreviousPrebooked.Visible)
                       kiosk.cmdMorePrebooked.PerformClick()
                       ' The second page holds only Party 11 and 12, so slot 3 is hidden.
                       Assert.Equal("Party 11", kiosk.labStartName1.Text)
                       Assert.False(kiosk.cmdStartPB3.Visible)
                       Assert.True(kiosk.cmdPreviousPrebooked.Visible)
                   End Sub)
                   ' A machine that writes dates with a dash lists the same trips.
                   UI.WithDateSeparator("-", Sub() WithKiosk(main, Sub(kiosk) Assert.Equal("Party 1", kiosk.labStartName1.Text)))
               End Sub)
    End Sub

    <Fact>
    Public Sub ReturnAirportTripGoesThroughEveryStepToProcess()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' Service 2 with a 09:15 outward flight and a return three days from today.
                   Dim number = SaveBooking(2, "Brown Family", "09:15", Today.AddDays(3).ToString("dd/MM/yyyy"))
                   WithKiosk(main, Sub(kiosk)
                       ' The customer before leaves at the luggage with both flags on: they start again with the sheet.
                       kiosk.cmdStartPB1.PerformClick()
                       ' A mobile of the international prefix alone leaves no number.
                       kiosk.txtMobile.Text = "0011"
                       ' Button51 moves from the party name to the passengers; "0011" alone is
                       ' cleared to an empty mobile.
                       kiosk.Button51.PerformClick()
                       Assert.True(kiosk.panelPax.Visible)
                       Assert.Equal("", kiosk.txtMobile.Text)
                       ' This first pass picks no return, accepts the seats as they are, skips
                       ' accommodation and double-up, and leaves with Button15; the booking stays
                       ' on the list.
                       kiosk.cmdPaxNoReturn.PerformClick()
                       UI.Dialogs(GetType(frmTouchScreenSeats)) = Sub(f) CType(f, frmTouchScreenSeats).cmdOK.PerformClick()
                       kiosk.Button8.PerformClick()
                       kiosk.cmdAccomNext.PerformClick()
                       kiosk.cmdDoNotDoubleUp.PerformClick()
                       kiosk.Button15.PerformClick()
                       kiosk.cmdStartPB1.PerformClick()
                       ' Taking the trip up again starts from the party name, filled from the
                       ' booking.
                       Assert.True(kiosk.panelPartyName.Visible)
                       Assert.Equal("Brown Family", kiosk.txtMeetAndGreet.Text)
                       kiosk.Button51.PerformClick()
                       Assert.True(kiosk.panelPax.Visible)
                       UI.Dialogs(GetType(frmTouchScreenSeats)) = Sub(f)
                                                                       Dim seats = CType(f, frmTouchScreenSeats)
                                                                       ' One 4 to 7 year seat and none of the older child
                                                                       ' choice; the seat columns in prebook_trips end up
                                                                       ' as 0, 0 and 1, with empty driver instructions.
                                                                       seats.cmdChildren471.PerformClick()
                                                                       seats.cmdChildrenOld0.PerformClick()
                                                                       seats.cmdOK.PerformClick()
                                                                   End Sub
                       ' No return flight time yet: refused.
                       kiosk.Button8.PerformClick()
                       ' The return flight time is still empty, so Button8 is refused.
                       Assert.Contains("Invalid flight time entered. Times must be in HH:MM format!", UI.Messages)
                       Keypad(kiosk, "cmdTravel", "1430")
                       ' Four keyed digits are shown with a colon inserted: 1430 becomes "14:30".
                       Assert.Equal("14:30", kiosk.txtFlightTime.Text)
                       kiosk.Button8.PerformClick()
                       Assert.True(kiosk.panelAccommodation.Visible)
                       kiosk.cmdAccomNext.PerformClick()
                       Assert.True(kiosk.panelLuggage.Visible)
                       ' Button17 with no luggage chosen is refused.
                       kiosk.Button17.PerformClick()
                       Assert.Contains("Luggage details have not been entered!", UI.Messages)
                       kiosk.cmdLL2.PerformClick()
                       kiosk.Button17.PerformClick()
                       Assert.True(kiosk.panelConfirmation.Visible)
                       ' cmdLL2 records two large bags, shown as "2 Large", and the accommodation
                       ' shown is the one from the booking.
                       Assert.Equal("2 Large", kiosk.labDRADETOLuggage.Text)
                       Assert.Equal("Hotel One", kiosk.labConAccommodation.Text)
                       ' OC number 99 is keyed before Button20 processes the trip.
                       Keypad(kiosk, "cmdOCAC", "99")
                       kiosk.Button20.PerformClick()
                       Assert.True(kiosk.panelStart.Visible)
                       ' Once the trip is processed, slot 1 is hidden. The time typed at the kiosk
                       ' comes back as field 20 of the DRADETOConfirm reply.
                       Assert.False(kiosk.cmdStartPB1.Visible)
                       ' The return flight time entered at the kiosk is kept with the booking.
                       Assert.Equal("14:30", UI.Send("Prebook", "&SubAction=DRADETOConfirm&BookingNumber=" & number).Split(vbLf)(20))
                       ' Driver instructions (none) and the child seats (infant 0-6 months, 6 months-4 years, child 4-7 years).
                       Assert.Equal("|0|0|1", ContactsTests.Kept("SELECT driverinstructions, infant06seat, infant64seat, children47seat FROM prebook_trips"))
                   End Sub)
               End Sub)
    End Sub

    <Fact>
    Public Sub ETicketTripsAreScannedOnce()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' Service 33 returning tomorrow, with no flight time.
                   Dim number = SaveBooking(33, "Green Party", returnDate:=Today.AddDays(1).ToString("dd/MM/yyyy"))
                   WithKiosk(main, Sub(kiosk)
                       ' Button31 opens the scan screen, and Button32 with no booking number is
                       ' refused.
                       kiosk.Button31.PerformClick()
                       kiosk.Button32.PerformClick()
                       Assert.Contains("A booking number has not been entered!", UI.Messages)
                       ' The booking number is keyed digit by digit, so every character of it must
                       ' have a cmdScan button.
                       Keypad(kiosk, "cmdScan", number)
                       kiosk.Button32.PerformClick()
                       Assert.Equal("Green Party", kiosk.labScanPartyName2.Text)
                       Assert.Equal("No", kiosk.labScanTrip1Scan2.Text)
                       kiosk.cmdScanTrip1.PerformClick()
                       ' After trip 1 is scanned, its button is off and its scan column no longer
                       ' reads "No".
                       Assert.False(kiosk.cmdScanTrip1.Enabled)
                       Assert.NotEqual("No", kiosk.labScanTrip1Scan2.Text)
                       ' "No ticket" closes out the rest, turning off both trip 2 and its own
                       ' button.
                       kiosk.cmdScanNoTicket.PerformClick()
                       Assert.False(kiosk.cmdScanTrip2.Enabled)
                       Assert.False(kiosk.cmdScanNoTicket.Enabled)
                   End Sub)
               End Sub)
    End Sub

    <Fact>
    Public Sub PostcodesAndCountriesAreCaptured()
        UI.Run(Sub()
                   WithKiosk(UI.LogIn(), Sub(kiosk)
                       ' Button22 opens postcode capture, and the Gold Coast service is chosen
                       ' before keying.
                       kiosk.Button22.PerformClick()
                       kiosk.cmdPostCodeGoldCoast.PerformClick()
                       Keypad(kiosk, "cmdPost", "42")
                       kiosk.cmdSavePostcode.PerformClick()
                       ' "42" alone is refused; keying "17" next appends to it, so the next save
                       ' records 4217.
                       Assert.Contains("Enter a four digit postcode, or select the customer's country!", UI.Messages)
                       Keypad(kiosk, "cmdPost", "17")
                       kiosk.cmdSavePostcode.PerformClick()
                       kiosk.cmdPCJapan.PerformClick()
                       kiosk.cmdSavePostcode.PerformClick()
                       ' Each listed capture's first field is cut off: the postcode is saved with
                       ' Australia, and the Japan capture has an empty postcode. Both have 1 as
                       ' their last field.
                       Dim captures = UI.Send("ReservationUtils", "&SubAction=ListPostcodes&CaptureDate=" & Today.ToString("dd/MM/yyyy")).Split(vbLf)
                       Assert.Equal({"4217|Australia|1", "|Japan|1"}, captures.Select(Function(c) c.Substring(c.IndexOf("|") + 1)).ToArray())
                   End Sub)
               End Sub)
    End Sub

    <Fact>
    Public Sub QRSpecialIsSoldAtTheKiosk()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' A special with empty start and end dates is still offered at the kiosk today.
                   UI.Send("QRSpecials", "&SubAction=Add&Name=Family Day Out&StartDate=&EndDate=")
                   WithKiosk(main, Sub(kiosk)
                       Assert.Equal("Family Day Out", kiosk.cmdQRSpecial1.Text)
                       ' OK is pressed before choosing passengers, which is refused; three
                       ' passengers are then picked and accepted.
                       UI.Dialogs(GetType(frmTouchScreenSpecials)) = Sub(f)
                                                                          Dim sale = CType(f, frmTouchScreenSpecials)
                                                                          sale.cmdOK.PerformClick()
                                                                          sale.cmdPax3.PerformClick()
                                                                          sale.cmdOK.PerformClick()
                                                                      End Sub
                       kiosk.cmdQRSpecial1.PerformClick()
                       Assert.Contains("The number of passengers has not been selected!", UI.Messages)
                       ' The first manifest row is split on "|"; field 7 holds the 3 passengers
                       ' chosen, with "Walk Up" in field 4.
                       Dim sold = UI.Send("Manifest", "&SubAction=Load&ManifestDate=" & Today.ToString("dd/MM/yyyy") & "&ManifestMode=0").Split("|"c)
                       Assert.Equal({"8", "Walk Up", "3", "Yes"}, {sold(3), sold(4), sold(7), sold(10)})
                   End Sub)
               End Sub)
    End Sub

    <Fact>
    Public Sub GoldCoastReturnTakesLuggageAndTheOCTicket()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' Service 3: the outward trip was two days ago and the return is today, so only
                   ' the return leg is due.
                   SaveBooking(3, "Coast Party", returnDate:=Today.ToString("dd/MM/yyyy"), firstDate:=Today.AddDays(-2).ToString("dd/MM/yyyy"))
                   WithKiosk(main, Sub(kiosk)
                                       kiosk.cmdStartPB1.PerformClick()
                                       ' The return leg opens straight at luggage, with the party
                                       ' name already filled.
                                       Assert.True(kiosk.panelLuggage.Visible)
                                       Assert.Equal("Coast Party", kiosk.txtMeetAndGreet.Text)
                                       kiosk.cmdLS1.PerformClick()
                                       kiosk.Button17.PerformClick()
                                       ' cmdLS1 records one small bag, shown as "1 Small".
                                       Assert.Equal("1 Small", kiosk.labDRADETOLuggage.Text)
                                       ' Button20 with no OC number is refused; after 5 is keyed,
                                       ' it processes the trip.
                                       kiosk.Button20.PerformClick()
                                       Assert.Contains("An OC ticket number for this booking has not been entered!", UI.Messages)
                                       Keypad(kiosk, "cmdOCAC", "5")
                                       kiosk.Button20.PerformClick()
                                       Assert.False(kiosk.cmdStartPB1.Visible)
                                   End Sub)
               End Sub)
    End Sub

    <Fact>
    Public Sub UpgradeTurnsASingleQRTicketIntoAReturn()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' Hill leaves at 10:00 on service 8; Lake leaves at 09:00 on service 9 with a
                   ' return two days on, so Lake sorts first into slot 1.
                   SaveBooking(8, "Hill Party", "10:00")
                   SaveBooking(9, "Lake Party", "09:00", Today.AddDays(2).ToString("dd/MM/yyyy"))
                   WithKiosk(main, Sub(kiosk)
                                       ' A return QR ticket from a station outside the Gold Coast has no upgrade.
                                       kiosk.cmdUpgrade1.PerformClick()
                                       ' Lake's service is refused for upgrade, and its upgrade
                                       ' button is hidden afterwards.
                                       Assert.Contains("This service type can not be upgraded", UI.Messages)
                                       Assert.False(kiosk.cmdUpgrade1.Visible)
                                       ' The upgrade dialog chooses the QR return and accepts it;
                                       ' Hill's trip then opens the QR return panel.
                                       UI.Dialogs(GetType(frmTouchUpgrade)) = Sub(f)
                                                                                 Dim upgrade = CType(f, frmTouchUpgrade)
                                                                                 upgrade.cmdQRReturn.PerformClick()
                                                                                 upgrade.cmdOK.PerformClick()
                                                                             End Sub
                                       kiosk.cmdUpgrade2.PerformClick()
                                       Assert.True(kiosk.panelQRReturn.Visible)
                                       Assert.Equal("Hill Party", kiosk.labQRRPartyName.Text)
                                       Keypad(kiosk, "cmdOCRQR", "77")
                                       ' After OC 77 is keyed, Button29 processes the trip. The
                                       ' private printLines field is read by reflection to check
                                       ' that the printout names the upgraded service.
                                       kiosk.Button29.PerformClick()
                                       ' The confirmation prints the service the booking now has.
                                       Assert.Contains("Service: Return QR Suburban", CType(GetType(frmTouchScreen).GetField("printLines", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(kiosk), List(Of String)))
                                       ' Hill's upgraded trip has left the list, so Lake stays
                                       ' alone in slot 1.
                                       Assert.Equal("Lake Party", kiosk.labStartName1.Text)
                                       Assert.False(kiosk.cmdStartPB2.Visible)
                                   End Sub)
               End Sub)
    End Sub

    <Fact>
    Public Sub PrivateAddressIsTypedAndItsSuburbPickedByLetter()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   SaveBooking(0, "Kent Party", "10:00")
                   WithKiosk(main, Sub(kiosk)
                                       ' Service 0 with a 10:00 flight; the party name and seats
                                       ' are passed as in the other kiosk tests, with one older
                                       ' child seat.
                                       kiosk.cmdStartPB1.PerformClick()
                                       kiosk.Button51.PerformClick()
                                       UI.Dialogs(GetType(frmTouchScreenSeats)) = Sub(f)
                                                                                       CType(f, frmTouchScreenSeats).cmdChildrenOld1.PerformClick()
                                                                                       CType(f, frmTouchScreenSeats).cmdOK.PerformClick()
                                                                                   End Sub
                                       kiosk.Button8.PerformClick()
                                       ' Button35 opens the typed private address.
                                       kiosk.Button35.PerformClick()
                                       Keypad(kiosk, "cmdPA", "12")
                                       kiosk.cmdPASpace.PerformClick()
                                       ' "12", a space and "KING" are keyed, and cmdPAStreet adds
                                       ' the street word, giving "12 King Street" in the box.
                                       Keypad(kiosk, "cmdPA", "KING")
                                       kiosk.cmdPAStreet.PerformClick()
                                       Assert.Equal("12 King Street", kiosk.txtPrivateAddress.Text)
                                       kiosk.Button70.PerformClick()
                                       ' Button70 with no suburb chosen is refused.
                                       Assert.Contains("A suburb has not been selected!", UI.Messages)
                                       kiosk.cmdPASubLetter4.PerformClick()
                                       ' Letter button 4 offers only Kenmore, so the second suburb
                                       ' slot is hidden.
                                       Assert.Equal("Kenmore", kiosk.cmdPASuburb0.Text)
                                       Assert.False(kiosk.cmdPASuburb1.Visible)
                                       kiosk.cmdPASuburb0.PerformClick()
                                       kiosk.Button70.PerformClick()
                                       Assert.True(kiosk.panelLuggage.Visible)
                                       ' Once a suburb is chosen, the luggage panel shows the
                                       ' typed address and the chosen suburb.
                                       Assert.Equal("12 King Street", kiosk.labNotificationAddress.Text)
                                       Assert.Equal("Kenmore", kiosk.labNotificationSuburb.Text)
                                   End Sub)
               End Sub)
    End Sub

    <Fact>
    Public Sub AccommodationIsChosenByLetter()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' Three Gold Coast contacts with a street and the suburb Southport, so the
                   ' letter B matches exactly two of them.
                   For Each house In {"Bay Motel", "Beach Hotel", "Coral Inn"}
                       UI.Send("Contacts", "&ContactAction=Add&ContactName=" & house & "&BA1=5 Bay Street&BASuburb=Southport&GoldCoast=1")
                   Next
                   SaveBooking(0, "Reed Party", "10:00")
                   WithKiosk(main, Sub(kiosk)
                                       kiosk.cmdStartPB1.PerformClick()
                                       kiosk.Button51.PerformClick()
                                       UI.Dialogs(GetType(frmTouchScreenSeats)) = Sub(f)
                                                                                       CType(f, frmTouchScreenSeats).cmdChildrenOld1.PerformClick()
                                                                                       CType(f, frmTouchScreenSeats).cmdOK.PerformClick()
                                                                                   End Sub
                                       kiosk.Button8.PerformClick()
                                       ' cmdAccomB lists the two names starting with B, and the
                                       ' third label is hidden.
                                       kiosk.cmdAccomB.PerformClick()
                                       Assert.Equal({"Bay Motel", "Beach Hotel"}, {kiosk.labAccom0.Text, kiosk.labAccom1.Text})
                                       Assert.False(kiosk.labAccom2.Visible)
                                       kiosk.cmdAccom1.PerformClick()
                                       ' Choosing the second fills the notification with its name
                                       ' and its suburb, Southport.
                                       Assert.Equal("Beach Hotel", kiosk.labNotificationAccommodation.Text)
                                       Assert.Equal("Southport", kiosk.labNotificationSuburb.Text)
                                       kiosk.cmdAccomNext.PerformClick()
                                       Assert.True(kiosk.panelLuggage.Visible)
                                   End Sub)
               End Sub)
    End Sub

    <Fact>
    Public Sub TerminalTransfersAreTakenUpLegByLeg()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' Ward takes service 15 at 11:30. Young takes service 16 at 10:00, returning in
                   ' three days. Zane takes service 16, having left two days ago and returning
                   ' today.
                   SaveBooking(15, "Ward Party", "11:30")
                   Dim young = SaveBooking(16, "Young Family", "10:00", Today.AddDays(3).ToString("dd/MM/yyyy"))
                   SaveBooking(16, "Zane Party", returnDate:=Today.ToString("dd/MM/yyyy"), firstDate:=Today.AddDays(-2).ToString("dd/MM/yyyy"))
                   WithKiosk(main, Sub(kiosk)
                                       ' Zane's return leg has no time and comes first, then Young
                                       ' at 10:00, then Ward at 11:30, matching the three labels.
                                       Assert.Equal({"Return Terminal Transfer", "Return Terminal Transfer", "Single Terminal Transfer"},
                                                    {kiosk.cmdStartPB1.Text, kiosk.cmdStartPB2.Text, kiosk.cmdStartPB3.Text})
                                       kiosk.cmdStartPB3.PerformClick()
                                       Assert.Equal("Ward Party", kiosk.labTTPartyName.Text)
                                       ' Button25 with no OC number is refused; after 321 is
                                       ' keyed, it processes Ward's transfer.
                                       kiosk.Button25.PerformClick()
                                       Assert.Contains("An OC ticket number for this booking has not been entered!", UI.Messages)
                                       Keypad(kiosk, "cmdOCTT", "321")
                                       kiosk.Button25.PerformClick()
                                       ' The outward leg takes the return flight time; the return leg, with no time, comes first.
                                       kiosk.cmdStartPB2.PerformClick()
                                       ' Slot 2 is Young's outward leg.
                                       Assert.Equal("Young Family", kiosk.labTTRPartyName.Text)
                                       ' 1915 is keyed as the return flight time, then OC 654, and
                                       ' Button36 processes the trip.
                                       Keypad(kiosk, "cmdTT", "1915")
                                       Keypad(kiosk, "cmdOCTTR", "654")
                                       kiosk.Button36.PerformClick()
                                       ' The time keyed at the kiosk comes back as field 10 of the
                                       ' TTRConfirm reply.
                                       Assert.Equal("19:15", UI.Send("Prebook", "&SubAction=TTRConfirm&BookingNumber=" & young).Split(vbLf)(10))
                                       kiosk.cmdStartPB1.PerformClick()
                                       ' Zane's return leg uses its own panel and OC keypad, and
                                       ' Button33 processes it.
                                       Assert.True(kiosk.panelTTReturn2.Visible)
                                       Assert.Equal("Zane Party", kiosk.labTTR2PartyName.Text)
                                       Keypad(kiosk, "cmdOCRTTR", "789")
                                       kiosk.Button33.PerformClick()
                                       ' All three transfers are processed, so slot 1 is hidden.
                                       Assert.False(kiosk.cmdStartPB1.Visible)
                                   End Sub)
               End Sub)
    End Sub
End Class
