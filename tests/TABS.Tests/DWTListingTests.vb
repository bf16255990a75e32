Imports System.Globalization
Imports System.IO

' The data warehouse's reservation, ticket book, green ticket, takings, voucher, contact, postcode
' and table listings, each saved as a spreadsheet, and the Tools > Reports pages. Bookings, sales
' and contacts are made with the calls the program's screens send; the card, ticket, e-ticket and
' web booking site rows are the stand-in server's seed files.
Public Class DWTListingTests

    ' Logs in with the e-ticket and web booking seed rows loaded too.
    Private Shared Sub Run(ByVal body As Action(Of frmMain))
        ' Adds the two seed files to the ones DWTTests.Run already loads, so the e-ticket,
        ' donation and promo code rows that several tests expect exist before the body runs.
        DWTTests.Run(body, "etickets.sql", "webbookings.sql")
    End Sub

    ' A booking as the reservation window saves it; returns its number.
    Private Shared Function Book(ByVal args As String) As String
        ' NewBooking replies with lines separated by line feeds, and only the first line (index 0)
        ' is the new booking number. Every later call here needs that number.
        Dim number = UI.Send("Reservations", "&ResAction=NewBooking").Split(CChar(vbLf))(0)
        ' The number from the first call is sent back with SaveBooking. Because args is appended
        ' as is, each argument string passed to Book must start with its own "&".
        UI.Send("Reservations", "&ResAction=SaveBooking&BookingNumber=" & number & args)
        Return number
    End Function

    ' The month range dialog answered with a range of 2024.
    Private Shared Sub Months(ByVal first As Integer, ByVal last As Integer, Optional ByVal year As Integer = 2024)
        ' Sets the handler the test harness runs when the month range dialog opens. It must be in
        ' place before the menu item is clicked, and it stays until something replaces it.
        UI.Dialogs(GetType(frmMonthRangeSelect)) = Sub(f)
                                                       Dim range = CType(f, frmMonthRangeSelect)
                                                       ' The month combo boxes are zero based, so month 5
                                                       ' becomes SelectedIndex 4 and month 9 becomes 8. The
                                                       ' year is set on both ends, which keeps any range
                                                       ' built here inside one year.
                                                       range.comStartMonth.SelectedIndex = first - 1 : range.udStartYear.Value = year
                                                       range.comEndMonth.SelectedIndex = last - 1 : range.udEndYear.Value = year
                                                       range.cmdOK.PerformClick()
                                                   End Sub
    End Sub

    ' The report window a menu item opens once the report worker is done, and its table's cells,
    ' a line a row.
    Private Shared Function Report(ByVal main As frmMain, ByVal item As ToolStripMenuItem) As frmReports
        ' Clicking the item starts the report worker on main.thread, so the report window is not
        ' ready when PerformClick returns.
        item.PerformClick()
        ' Waits until the worker has stopped and main's cursor is back to the default. Only after
        ' both does the code go on to look for the report window.
        UI.WaitFor(Function() Not main.thread.IsBusy AndAlso main.Cursor Is Cursors.Default)
        ' Takes the last open report window. When a report is reused, this is the window that was
        ' already open, which ReportsAreShownReusedAndSaved checks with Assert.Same.
        Return Application.OpenForms.OfType(Of frmReports)().Last()
    End Function

    Private Shared Function Cells(ByVal report As frmReports) As String()
        ' Each non-greedy <tr>...</tr> match becomes one string. Joins between cells become "|",
        ' then every remaining tag is stripped, so "<tr><td>Central</td><td>8</td></tr>" gives
        ' "Central|8". Because "." does not match a line feed, a row only counts if it sits on one
        ' line of the HTML.
        Return Text.RegularExpressions.Regex.Matches(report.myHTML, "<tr>(.*?)</tr>").Cast(Of Text.RegularExpressions.Match)().Select(
            Function(m) Text.RegularExpressions.Regex.Replace(m.Groups(1).Value.Replace("</td><td>", "|").Replace("</th><th>", "|"), "<[^>]+>", "")).ToArray()
    End Function

    ' A report of a month range from 2013 counts the card trips too; the same report of the same
    ' range is shown in the window already open.
    <Fact>
    Public Sub ReportsAreShownReusedAndSaved()
        Run(Sub(main)
                ' One month, index 4 in the dialog. The Total row sums the station rows:
                ' passengers 8 - 1 + 1 + 3 = 11, trips 10 - 1 + 1 + 3 = 13, revenue 160.25 - 20.00
                ' + 0.00 + 47.50 = 187.75. The negative row counts as a deduction.
                Months(5, 5)
                Dim page = Report(main, main.TravelByStationToolStripMenuItem)
                Assert.Equal("TABS Reports: Travel By All Stations - May 2024", page.Text)
                Assert.Equal({"Station|Passengers|Trips|Revenue (inc GST)", "Central|8|10|160.25", "Fortitude Valley|-1|-1|-20.00", "Nundah|1|1|0.00",
                              "Roma Street|3|3|47.50", "Total|11|13|187.75"}, Cells(page))
                ' Arms the save file dialog with a new .html path and returns that path. It has to
                ' run before mnuSaveReport is clicked, or the dialog would have no answer.
                Dim saved = DWTTests.SaveAs(".html")
                main.mnuSaveReport.PerformClick()
                ' The saved file must hold exactly the HTML the report window shows, with nothing
                ' added or rewritten on save.
                Assert.Equal(page.myHTML, File.ReadAllText(saved))

                Months(5, 5)
                ' Asking again for the same report over the same range returns the very same
                ' window object, not a new one.
                Assert.Same(page, Report(main, main.TravelByStationToolStripMenuItem))
                Months(9, 9)
                ' A different range of the same report opens a second window. Its totals are 4 + 2
                ' = 6 passengers and 2.00 + 1.00 = 3.00 revenue.
                Assert.Equal({"Station|Passengers|Trips|Revenue (inc GST)", "Central|4|4|2.00", "Nundah|2|2|1.00", "Total|6|6|3.00"},
                             Cells(Report(main, main.TravelByStationToolStripMenuItem)))
                ' Two report windows are open: the first range, reused once, and the second range.
                Assert.Equal(2, Application.OpenForms.OfType(Of frmReports)().Count())

                ' The month range dialog takes its default, this month.
                UI.Dialogs(GetType(frmMonthRangeSelect)) = Sub(f)
                                                               Dim range = CType(f, frmMonthRangeSelect)
                                                               range.cmdOK.PerformClick()
                                                               ' If OK leaves the dialog open, Cancel closes it.
                                                               ' Either way the modal dialog returns, and the
                                                               ' report title below is checked against the current
                                                               ' month.
                                                               If range.Visible Then range.cmdCancel.PerformClick()
                                                           End Sub
                ' The title's month name is formatted with the invariant culture, so the expected
                ' text does not depend on the machine's language settings.
                Assert.Equal("TABS Reports: Travel By Line - " & Today.ToString("MMMM yyyy", CultureInfo.InvariantCulture),
                             Report(main, main.TravelByLineToolStripMenuItem).Text)
                ' Report already waited for the worker. This checks that it is also idle after the
                ' default range report, with nothing left queued.
                Assert.False(main.thread.IsBusy)
            End Sub)
    End Sub

    ' The reports of the bookings and ticket book sales the program keeps.
    <Fact>
    Public Sub ReportsOfBookingsAndTicketBooks()
        Run(Sub(main)
                ' The contact names given here are what Book passes as TravelAgent later, so the
                ' contact must be added before the booking that names it.
                UI.Send("Contacts", "&ContactAction=Add&ContactName=Sunny Tours&TravelAgent=1")
                UI.Send("Contacts", "&ContactAction=Add&ContactName=Acme Limos&TBCBD=1")
                Book("&ServiceType=2&Method=0&TravelAgent=Sunny Tours&PartyName=Smith&Adults=2&Amount=110&Nett=99&TravelDate1=20/05/2024&TravelDate2=24/05/2024")
                Book("&ServiceType=11&Method=4&PartyName=Lee&Adults=1&Amount=250&Nett=250&TravelDate1=20/05/2024&TravelDate2=24/05/2024")
                Book("&ServiceType=0&Method=2&PartyName=Kim&Adults=1&Children=1&Amount=40&Nett=40&TravelDate1=20/05/2024")
                UI.Send("TicketBooks", "&SubAction=SaveSale&TicketType=0&ContactID=2&Method=Phone&StartTicket=100001&EndTicket=100005&Amount=45.00&PaymentStatus=Paid")

                ' The phone booking is a return for 2 adults, so 2 passengers times 2 legs gives 4
                ' passenger trips. The walk-up booking is 1 adult over two travel dates, giving 2.
                ' The total is 4 + 2 = 6 trips and 110.00 + 250.00 = 360.00.
                Assert.Equal({"Market Category|Market Segment|Bookings|Passenger Trips|Revenue (inc GST)", "Phone|None|1|4|110.00", "Walk-Up|None|1|2|250.00",
                              "Total||2|6|360.00"}, Cells(Report(main, main.MarketSegmentTripsToolStripMenuItem)))
                ' The customer report shows the booking with no agent as Direct and uses Amount,
                ' not Nett. The Direct booking has 1 adult and 1 child, so 2 passengers. Totals
                ' are 2 + 2 = 4 passengers and 40.00 + 110.00 = 150.00.
                Assert.Equal({"Customer|Bookings|Passengers|Revenue (inc GST)", "Direct|1|2|40.00", "Sunny Tours|1|2|110.00", "Total|2|4|150.00"},
                             Cells(Report(main, main.JalnoniaConnectToolStripMenuItem3)))
                Dim today = Date.Today.ToString("dd/MM/yyyy")
                ' The ticket book sale was made today, so both the first and last sale dates are
                ' today's date in day/month/year order.
                Assert.Equal({"Customer|Sales|Tickets|Invoiced (inc GST)|First Sale|Last Sale", "Acme Limos|1|5|45.00|" & today & "|" & today,
                              "Total|1|5|45.00|" & today & "|" & today}, Cells(Report(main, main.CBDTicketBooksToolStripMenuItem)))
                Dim count = Report(main, main.CBDTicketBookTripCountToolStripMenuItem)
                Assert.Equal("TABS Reports: Customer Sales History - CBD Ticket Books Trip Count", count.Text)
                ' Of the 5 tickets sold (100001 to 100005), the seed scans cover 2, leaving 5 - 2
                ' = 3 unused.
                Assert.Equal({"Customer|Tickets Sold|Tickets Travelled|Tickets Unused", "Acme Limos|5|2|3", "Total|5|2|3"}, Cells(count))
                ' When a report has no rows, the message is written into the report HTML instead
                ' of being shown in a message box, so the test checks myHTML.
                Assert.Contains("There are no matching rows in the database!", Report(main, main.BrisbanePassToolStripMenuItem2).myHTML)

                ' This month's web bookings, which the month range dialog cannot reach, through the report worker.
                remoteName = Date.Today.ToString("MMMM yyyy") & "," & New Date(Date.Today.Year, Date.Today.Month, 1).ToString("dd/MM/yyyy") & "," & today
                ' The worker takes the report key as its argument and reads the range from
                ' remoteName, which was set just above. That assignment must come before
                ' RunWorkerAsync. The single web booking in range has 2 passengers, so it is 1 of
                ' 1 bookings, or 100.00%.
                main.thread.RunWorkerAsync("Reports_MultiplePassengersWeb")
                ' Same wait as in Report. There is no menu item here, so the report window is then
                ' looked up directly.
                UI.WaitFor(Function() Not main.thread.IsBusy AndAlso main.Cursor Is Cursors.Default)
                Assert.Equal({"Passengers on Booking|Bookings|Passengers|Share of Bookings %", "2|1|2|100.00", "Total|1|2|100.00"},
                             Cells(Application.OpenForms.OfType(Of frmReports)().Last()))
            End Sub)
    End Sub

    ' The reports of the ticket and card rows of the seed file; Central, Roma Street and Fortitude
    ' Valley are CBD stations and Nundah a suburban one, as the QR Stations screens place them.
    <Fact>
    Public Sub ReportsOfTicketSales()
        Run(Sub(main)
                ' The inner Send runs first and returns the new class's id, which the outer
                ' ClassXRef uses to attach stations 1, 2 and 3. Those station ids must match the
                ' seed rows.
                UI.Send("QRStations", "&QRAction=ClassXRef&Class=" & UI.Send("QRStations", "&QRAction=NewClass&Class=CBD") & "&Stations=1|2|3")
                ' Same pattern for a second class holding station 6 alone. The later CBD/suburban
                ' split depends on both classes existing.
                UI.Send("QRStations", "&QRAction=ClassXRef&Class=" & UI.Send("QRStations", "&QRAction=NewClass&Class=Suburban") & "&Stations=6")
                Months(5, 5)
                ' Fares with GST are split by dividing by 1.1. For example, 18.00 gives 16.36
                ' without GST and 1.64 GST, and 3.50 gives 3.18 and 0.32. The Total row sums each
                ' column: 5 passengers and 24.00.
                Assert.Equal({"Ticket Type|Passenger Type|Tickets|Passengers|QR Fare (no GST)|GST|QR Fare (inc GST)", "Return|Adult|1|2|16.36|1.64|18.00",
                              "Single|Adult|1|1|0.00|0.00|0.00", "Single|Child|1|1|3.18|0.32|3.50", "Single|Concession|1|1|2.27|0.23|2.50",
                              "Total||4|5|21.82|2.18|24.00"}, Cells(Report(main, main.QRReimbursementToolStripMenuItem)))
                ' Each report click uses up the month range dialog, so it is armed again before
                ' the next report that asks for one.
                Months(5, 5)
                ' Nett is gross minus deductions, for example paper tickets 81.50 - 24.00 = 57.50,
                ' and Nett without GST is that divided by 1.1, giving 52.27. The total row is
                ' 187.75 - 39.75 = 148.00, and 148.00 / 1.1 = 134.55.
                Assert.Equal({"Source|Gross (inc GST)|Deductions (inc GST)|Nett (inc GST)|Nett (no GST)", "Paper Tickets|81.50|24.00|57.50|52.27",
                              "Go Card Trips|46.25|6.75|39.50|35.91", "EMV Trips|60.00|9.00|51.00|46.36", "Total|187.75|39.75|148.00|134.55"},
                             Cells(Report(main, main.BalanceSheetToolStripMenuItem)))
                ' No dialog is armed for this report, and it lists every month that has trips.
                ' Each share is that class's passengers over the month's total, for example 4 / (4
                ' + 1) = 80.00%. The total row gives 5 / 7 = 71.43%.
                Assert.Equal({"Month|CBD Passengers|Suburban Passengers|CBD %|Suburban %", "May 2024|4|1|80.00|20.00", "September 2024|1|1|50.00|50.00",
                              "Total|5|2|71.43|28.57"}, Cells(Report(main, main.CBDVsSuburbanMonthylToolStripMenuItem)))
                Months(5, 5)
                ' The shares are taken from each row's own passengers. A row with a negative
                ' singles count and no returns still shows 100.00% singles. The total is 3 / (3 +
                ' 2) = 60.00%.
                Assert.Equal({"Station|Singles Passengers|Returns Passengers|Singles %|Returns %", "Central|2|2|50.00|50.00", "Fortitude Valley|-1|0|100.00|0.00",
                              "Nundah|1|0|100.00|0.00", "Roma Street|1|0|100.00|0.00", "Total|3|2|60.00|40.00"},
                             Cells(Report(main, main.SinglesVsReturnsByStationToolStripMenuItem)))

                ' A local helper that arms the date range dialog with two typed dates and OK. It
                ' is called before each report that opens that dialog.
                Dim range = Sub(first As String, last As String)
                                UI.Dialogs(GetType(frmDateRange)) = Sub(f)
                                                                        Dim dates = CType(f, frmDateRange)
                                                                        dates.txtTravelDate1.Text = first
                                                                        dates.txtTravelDate2.Text = last
                                                                        dates.cmdOK.PerformClick()
                                                                    End Sub
                            End Sub
                range("13/05/2024", "14/05/2024")
                Dim takings = Report(main, main.DailyTakingsToolStripMenuItem)
                Assert.Equal("TABS Reports: Daily Takings: 13/05/2024 - 14/05/2024", takings.Text)
                ' Rows are per day and sale point. A sale point with no sales still gets a zeroed
                ' row. The without-GST amount is the inc-GST amount divided by 1.1, for example
                ' 68.00 gives 61.82 plus 6.18 GST.
                Assert.Equal({"Date|Sale Point|Sales|Takings (no GST)|GST|Takings (inc GST)", "13/05/2024|Domestic Ticket Office|0|0.00|0.00|0.00",
                              "13/05/2024|International Ticket Office|1|9.09|0.91|10.00", "13/05/2024|Queensland Rail|1|61.82|6.18|68.00",
                              "14/05/2024|Queensland Rail|2|3.18|0.32|3.50", "Total||4|74.09|7.41|81.50"}, Cells(takings))
                range("13/05/2024", "14/05/2024")
                ' Yield per trip is revenue over trips. The return ticket gives 68.00 / 4 = 17.00,
                ' and the total gives 81.50 / 7 = 11.64.
                Assert.Equal({"Ticket Type|Passenger Type|Tickets|Trips|Revenue (inc GST)|Yield per Trip", "Return|Adult|1|4|68.00|17.00",
                              "Single|Adult|1|1|0.00|0.00", "Single|Child|1|1|3.50|3.50", "Single|Concession|1|1|10.00|10.00", "Total||4|7|81.50|11.64"},
                             Cells(Report(main, main.PaperTicketYieldToolStripMenuItem)))
                ' The end date is a year later than the start date.
                range("13/05/2024", "14/05/2025")
                ' Clicked directly rather than through Report, because the range is refused with a
                ' message and no new report window should be waited for.
                main.PaperTicketYieldToolStripMenuItem.PerformClick()
                Assert.Equal("The start and end dates must be in the same year!", UI.Messages.Last())

                ' This report asks for one date through a calendar, so the handler sets the
                ' calendar's date before pressing OK.
                UI.Dialogs(GetType(frmDate)) = Sub(f)
                                                   CType(f, frmDate).cal.SetDate(New Date(2024, 5, 20))
                                                   CType(f, frmDate).cmdOK.PerformClick()
                                               End Sub
                ' Each share is that medium's trips over 14, for example 7 / 14 = 50.00% and 3 /
                ' 14 = 21.43%. The e-ticket trips come from the e-ticket seed file.
                Assert.Equal({"Medium|Trips|Share %", "Paper Tickets|7|50.00", "Go Card|3|21.43", "EMV|3|21.43", "E-Tickets|1|7.14", "Total|14|100.00"},
                             Cells(Report(main, main.MarketShareAnalysisToolStripMenuItem)))
            End Sub)
    End Sub

    ' Two bookings in May 2024, the first through a travel agent and with the web booking site's
    ' promo code, and one in June; the listing shows the columns ticked, sorted by party name.
    <Fact>
    Public Sub ReservationsItemisedListsTheTickedColumnsOfTheBookingsInRange()
        Run(Sub(main)
                UI.Send("Contacts", "&ContactAction=Add&ContactName=Sunny Tours&TravelAgent=1")
                ' This booking is saved with an agent, so its commission is Amount minus Nett, 110
                ' - 99 = 11. The seed web booking row for booking 1000001 is where its promo code
                ' comes from.
                Book("&ServiceType=2&Method=0&TravelAgent=Sunny Tours&PartyName=Smith&Adults=2&Amount=110&Nett=99&PaymentStatus=0" &
                     "&TravelDate1=20/05/2024&TravelDate2=24/05/2024")
                Book("&ServiceType=31&Method=2&PartyName=Jones&Adults=1&Amount=20&Nett=20&PaymentStatus=0&TravelDate1=21/05/2024")
                Book("&ServiceType=8&Method=2&PartyName=Brown&Adults=1&Amount=10&Nett=10&TravelDate1=10/06/2024")

                ' The toolbar button opens the default instance of the itemised form, and the
                ' lines below fill that same instance in.
                main.ToolStripButton5.PerformClick()
                Dim form = Global.TABS.My.MyProject.Forms.frmDWTReservationsItemised
                form.txtTravelDate1.Text = "01/05/2024"
                form.txtTravelDate2.Text = "31/05/2024"
                ' Ticks one more column in the reservation column list. Together with the default
                ' ticks, this gives the ten columns of the expected header.
                form.lbRes1.SetItemChecked(22, True)
                form.comSort1.Text = "Party Name"
                ' The rows sort by party name, so the later booking comes first. The booking in
                ' the next month is outside the date range and is left out.
                Assert.Equal({"Reservation Number|Travel Agent / Affiliate|Product Type|Voucher Number|Party Name|Promo Code|Travel Date|" &
                              "Total Charge (inc GST)|Travel Agent Commission (inc GST)|Invoiced Amount (inc GST)",
                              "1000002|None|Single E-Ticket Airport to Station||Jones||21/05/2024|20|0|20",
                              "1000001|Sunny Tours|Return Jalnonia Connect - Airport||Smith|WINTER24|20/05/2024|110|11|99"}, DWTTests.Save(form.cmdOK))

                form.comTravelAgent.Text = "No Travel Agent"
                ' Skip(1) drops the header row. Filtering on bookings with no agent keeps only the
                ' direct booking.
                Assert.Equal({"1000002|None|Single E-Ticket Airport to Station||Jones||21/05/2024|20|0|20"}, DWTTests.Save(form.cmdOK).Skip(1))
                UI.Send("Contacts", "&ContactAction=Add&ContactName=Alpha Tours&TravelAgent=1")
                Book("&ServiceType=31&Method=0&TravelAgent=Alpha Tours&PartyName=Zed&Adults=1&Amount=20&Nett=18&TravelDate1=22/05/2024")
                ' "Select One" clears the agent filter again, so all three in-range bookings come
                ' back.
                form.comTravelAgent.Text = "Select One"
                form.comSort1.Text = "Travel Agent / Affiliate"
                ' Field 4 of each row is the party name. Sorting by agent name puts the newly
                ' added agent's booking first, then "None", then the first agent's booking.
                Assert.Equal({"Zed", "Jones", "Smith"}, DWTTests.Save(form.cmdOK).Skip(1).Select(Function(r) r.Split("|"c)(4)))
                form.txtTravelDate1.Text = "32/05/2024"
                ' With an impossible day the save produces no rows, and the form reports the bad
                ' start date instead.
                Assert.Empty(DWTTests.Save(form.cmdOK))
                Assert.Equal("Invalid travel start date entered!", UI.Messages.Last())
            End Sub)
    End Sub

    ' A booking made today on the web through an agent of a market segment, one by phone: the
    ' month's totals count both, the website's revenue only the first.
    <Fact>
    Public Sub ReservationTotalsByMonthAndDayAndSegment()
        Run(Sub(main)
                ' AddCategory returns the new category's id, which the segment must be created
                ' under. The segment's id is then set on the contact.
                Dim category = UI.Send("Contacts", "&ContactAction=AddCategory&Category=Agents")
                Dim segment = UI.Send("Contacts", "&ContactAction=AddSegment&CategoryID=" & category & "&Segment=Online")
                UI.Send("Contacts", "&ContactAction=Add&ContactName=Web Deals&TravelAgent=1&MarketCategory=" & category & "&MarketSegment=" & segment)
                ' Amount is 90 for 2 adults and 1 child on a return, so 3 passengers times 2 legs
                ' gives the 6 trips reported for the segment.
                Book("&ServiceType=2&Method=2&TravelAgent=Web Deals&PartyName=Smith&Adults=2&Children=1&Amount=90&Nett=80&TravelDate1=20/05/2024&TravelDate2=24/05/2024")
                Book("&ServiceType=8&Method=0&PartyName=Jones&Adults=1&Amount=15&Nett=15&TravelDate1=21/05/2024")
                ' The monthly listings label rows by month name and year in the invariant culture,
                ' matching how they are formatted here.
                Dim month = Today.ToString("MMMM yyyy", CultureInfo.InvariantCulture)

                main.ToolStripButton27.PerformClick()
                Dim monthly = Global.TABS.My.MyProject.Forms.frmDWTReservationsMonthly
                ' A booking with no agent falls under segment "None" with 1 trip and 15 revenue.
                ' The listing uses Amount, not Nett, which is why 90 is shown and not 80.
                Assert.Equal({"Date|Market Segment|Trips|Revenue", month & "|None|1|15", month & "|Online|6|90"}, DWTTests.Save(monthly.cmdOK))

                main.MonthlyWebsiteRevenueTripsToolStripMenuItem.PerformClick()
                Assert.Equal({"Date|Market Segment|Trips|Revenue", month & "|Online|6|90"}, DWTTests.Save(Global.TABS.My.MyProject.Forms.frmDWTWebRTMonthly.cmdOK))
                main.DailyWebsiteRevenueAndTripsToolStripMenuItem.PerformClick()
                Dim daily = Global.TABS.My.MyProject.Forms.frmDWTWebRTDaily
                ' The range runs from yesterday to today, so it includes today's booking date.
                daily.txtTravelDate1.Text = Today.AddDays(-1).ToString("dd/MM/yyyy")
                daily.txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")
                Assert.Equal({"Date|Market Segment|Trips|Revenue", Today.ToString("dd/MM/yyyy") & "|Online|6|90"}, DWTTests.Save(daily.cmdOK))
                daily.txtTravelDate1.Text = Today.AddDays(1).ToString("dd/MM/yyyy")
                ' With the start moved to tomorrow, the start is after the end, so no rows are
                ' saved and a message is shown.
                Assert.Empty(DWTTests.Save(daily.cmdOK))
                Assert.Equal("The start date is after the end date!", UI.Messages.Last())
            End Sub)
    End Sub

    ' Arrivals are the legs that leave the airport; the mailing list the web bookings' addresses;
    ' the donations those the web booking site recorded for bookings 1 and 2.
    <Fact>
    Public Sub ArrivalsWebMailingListAndDonations()
        Run(Sub(main)
                ' This booking carries a flight on its first leg. The booking with no flight
                ' number is left out of the arrivals below.
                Book("&ServiceType=2&Method=2&PartyName=Smith&Adults=2&Email=smith@mail.au&FlightNumber1=QF500&FlightTime1=09:30" &
                     "&Station=Central&TravelDate1=20/05/2024&TravelDate2=24/05/2024")
                Book("&ServiceType=32&Method=2&PartyName=Jones&Adults=1&Email=jones@mail.au&Station=Central&TravelDate1=20/05/2024")
                Book("&ServiceType=31&Method=0&PartyName=Brown&Adults=3&Email=brown@mail.au&FlightNumber1=VA12&FlightTime1=08:15" &
                     "&Station=Roma Street&TravelDate1=20/05/2024")

                main.ArrivalsToolStripMenuItem.PerformClick()
                Dim arrivals = Global.TABS.My.MyProject.Forms.frmDWTReservationsArrivals
                arrivals.txtTravelDate1.Text = "20/05/2024"
                arrivals.txtTravelDate2.Text = "24/05/2024"
                ' Arrivals are ordered by flight time, so the 08:15 flight comes before the 09:30
                ' one even though its booking number is higher.
                Assert.Equal({"Travel Date|Flight Number|Flight Time|Reservation Number|Party Name|Passengers|Station / Accommodation|Suburb",
                              "20/05/2024|VA12|08:15|1000003|Brown|3|Roma Street", "20/05/2024|QF500|09:30|1000001|Smith|2|Central"}, DWTTests.Save(arrivals.cmdOK))

                main.WebMailingListToolStripMenuItem.PerformClick()
                Dim today = Date.Today.ToString("dd/MM/yyyy")
                ' Only the bookings made with Method=2 appear, one row per email and sorted by
                ' email. Last booking date is today because the bookings were just made.
                Assert.Equal({"Email|Party Name|Last Booking Date|Bookings", "jones@mail.au|Jones|" & today & "|1", "smith@mail.au|Smith|" & today & "|1"},
                             DWTTests.Save(Global.TABS.My.MyProject.Forms.frmDWTWebMailingList.cmdOK))

                main.DonationsToolStripMenuItem.PerformClick()
                Dim donations = Global.TABS.My.MyProject.Forms.frmDWTReservationsDonations
                ' The donation amounts and payment methods come from the web booking seed rows for
                ' bookings 1000001 and 1000002, not from the Book calls.
                Assert.Equal({"Booking Number|Booking Date|Payment Method|Donation Amount", "1000001|" & today & "|Visa|5", "1000002|" & today & "|Mastercard|2.5"},
                             DWTTests.Save(donations.cmdOK))
                ' In day/month order this text has month 13, so the booking start date is rejected
                ' and nothing is saved.
                donations.txtBookingDate1.Text = "1/13/2024"
                Assert.Empty(DWTTests.Save(donations.cmdOK))
                Assert.Equal("Invalid booking start date entered!", UI.Messages.Last())
            End Sub)
    End Sub

    ' The e-tickets of bookings 1000001 and 1000002 (etickets.sql): the gates' scans, and those never
    ' scanned until one is cancelled.
    <Fact>
    Public Sub ETicketScanEventsAndUnusedETickets()
        Run(Sub(main)
                ' One adult and one child on this booking match seed e-tickets 7000001 and
                ' 7000002.
                Book("&ServiceType=33&Method=2&PartyName=Smith&Adults=1&Children=1&TravelDate1=20/05/2024&TravelDate2=24/05/2024")
                Book("&ServiceType=32&Method=2&PartyName=Jones&Adults=1&TravelDate1=22/05/2024")

                main.ETicketScannedEventsToolStripMenuItem.PerformClick()
                Dim scans = Global.TABS.My.MyProject.Forms.frmDWTETickets
                scans.txtTravelDate1.Text = "20/05/2024"
                scans.txtTravelDate2.Text = "31/05/2024"
                ' Only ticket 7000001 has scans, one row per leg with the origin and destination
                ' scan times.
                Assert.Equal({"Booking ID|Ticket Number|Travel Date|Origin Scan Station|Origin Scan Time|Destination Scan Station|Destination Scan Time",
                              "1000001|7000001|20/05/2024|Domestic Airport|09:05|Central|09:29", "1000001|7000001|24/05/2024|Central|15:40|Domestic Airport|16:02"},
                             DWTTests.Save(scans.cmdOK))
                scans.txtTravelDate1.Text = ""
                ' With an empty start date nothing is saved. The required date check runs before
                ' any query.
                Assert.Empty(DWTTests.Save(scans.cmdOK))
                Assert.Equal("A scan start date has not been entered!", UI.Messages.Last())

                main.UnscannedETicketsToolStripMenuItem.PerformClick()
                Dim unused = Global.TABS.My.MyProject.Forms.frmDWTETicketsUnused
                unused.txtTravelDate1.Text = "20/05/2024"
                unused.txtTravelDate2.Text = "31/05/2024"
                Dim header = "Booking ID|Ticket Number|Travel Date|Origin Station|Destination Station|Passenger Type"
                ' Tickets with no scan rows are listed: the child ticket of the first booking and
                ' the only ticket of the second.
                Assert.Equal({header, "1000001|7000002|20/05/2024|Domestic Airport|Central|Child", "1000002|7000003|22/05/2024|Roma Street|International Airport|Adult"},
                             DWTTests.Save(unused.cmdOK))
                UI.Send("ReservationUtils", "&SubAction=CancelETicket&TicketID=7000002")
                ' After cancellation, ticket 7000002 no longer counts as unused, so only the
                ' second booking's ticket is left.
                Assert.Equal({header, "1000002|7000003|22/05/2024|Roma Street|International Airport|Adult"}, DWTTests.Save(unused.cmdOK))
            End Sub)
    End Sub

    ' A Gold Coast book sold to a company and a CBD book to a limousine company, whose ticket book
    ' fare gives the calculated amount.
    Private Shared Sub SellBooks()
        UI.Send("Contacts", "&ContactAction=Add&ContactName=Acme Limos&LimousineCompany=1&TBCBD=1&BASuburb=Brisbane&Phone=3211 1111")
        UI.Send("Contacts", "&ContactAction=Add&ContactName=Zed Corp&Corporate=1&BASuburb=Ascot&Phone=3222 2222")
        ' The CBD fare of 10 a ticket is in effect from a start date before today's sales. It
        ' drives the calculated amount, 5 tickets times 10 = 50.
        UI.Send("TicketBooks", "&SubAction=AddFare&TicketType=CBD&StartDate=01/01/2020&Amount=10")
        ' ContactID 1 is the first contact added above, so this contact list order must not
        ' change.
        UI.Send("TicketBooks", "&SubAction=SaveSale&TicketType=0&ContactID=1&Method=Phone&StartTicket=100001&EndTicket=100005&Amount=45.00&PaymentStatus=Paid")
        UI.Send("TicketBooks", "&SubAction=SaveSale&TicketType=1&ContactID=2&Method=Email&StartTicket=200001&EndTicket=200010&Amount=110.00&PaymentStatus=Invoiced")
    End Sub

    ''' <summary>
    ''' Covers the itemised ticket book listing with its column, contact and other-field choices,
    ''' and the monthly totals by book type.
    ''' </summary>
    <Fact>
    Public Sub TicketBookSalesItemisedAndMonthly()
        Run(Sub(main)
                SellBooks()
                main.ToolStripButton24.PerformClick()
                Dim form = Global.TABS.My.MyProject.Forms.frmDWTTicketBooksItemised
                For i = 0 To form.lbContacts.Items.Count - 1
                    ' Ticks only indexes 1 and 4 of the contact column list and unticks all
                    ' others, which gives the two trailing contact columns in the expected header.
                    form.lbContacts.SetItemChecked(i, i = 1 Or i = 4)
                Next
                form.lbTicketBooks.SetItemChecked(12, True)
                form.comSort1.Text = "Contact Name"
                Dim today = Date.Today.ToString("dd/MM/yyyy")
                ' The invoiced 45 with GST splits into 40.91 plus 4.09 (45 / 1.1). The Gold Coast
                ' sale has no fare added, so its calculated amount is 0.
                Assert.Equal({"Sale ID|Sale Date|Ticket Book Type|Number of Tickets|Start Ticket Number|End Ticket Number|Invoiced Amount (no GST)|" &
                              "GST on Invoiced Amount|Invoiced Amount (inc GST)|Calculated Amount (inc GST)|Name|Location - Suburb",
                              "1|" & today & "|CBD|5|100001|100005|40.91|4.09|45|50|Acme Limos|Brisbane",
                              "2|" & today & "|Gold Coast|10|200001|200010|100|10|110|0|Zed Corp|Ascot"}, DWTTests.Save(form.cmdOK))
                ' Acknowledging the alert is what fills the two extra columns ticked next, which
                ' show the acknowledging user and today's date.
                UI.Send("Alerts", "&SubAction=Acknowledge&AlertID=2")
                form.lbOther.SetItemChecked(0, True) : form.lbOther.SetItemChecked(1, True)
                ' Ticket 200004 lies inside the range 200001 to 200010, so only the second sale
                ' matches.
                form.txtTicketNumber.Text = "200004"
                Assert.Equal({"2|" & today & "|Gold Coast|10|200001|200010|100|10|110|0|Alice Admin|" & today & "|Zed Corp|Ascot"}, DWTTests.Save(form.cmdOK).Skip(1))
                ' The 31st of February is not a real date, so the sale start date is rejected and
                ' nothing is saved.
                form.txtSaleDate1.Text = "31/02/2024"
                Assert.Empty(DWTTests.Save(form.cmdOK))
                Assert.Equal("Invalid sale start date entered!", UI.Messages.Last())

                main.ToolStripButton29.PerformClick()
                Dim month = Date.Today.ToString("MMMM yyyy", CultureInfo.InvariantCulture)
                ' One sale of each type this month, each row holding its own ticket count and
                ' invoiced amount.
                Assert.Equal({"Date|Ticket Book Type|Number of Sales|Number of Tickets|Invoiced Amount (inc GST)", month & "|CBD|1|5|45", month & "|Gold Coast|1|10|110"},
                             DWTTests.Save(Global.TABS.My.MyProject.Forms.frmDWTTicketBooksMonthly.cmdOK))
            End Sub)
    End Sub

    ' The gates scanned tickets 100003 and 100004 of the limousine company's book (etickets.sql).
    <Fact>
    Public Sub TicketBookScansUnusedAndLimousineTickets()
        ' The limousine contact holds the CBD book 100001 to 100005, and the seed scans cover
        ' 100003 and 100004.
        Run(Sub(main)
                SellBooks()
                main.ScanEventsToolStripMenuItem.PerformClick()
                Dim scans = Global.TABS.My.MyProject.Forms.frmDWTTBTickets
                scans.txtTravelDate1.Text = "20/05/2024"
                scans.txtTravelDate2.Text = "31/05/2024"
                ' The second ticket has only an origin scan, so its destination fields are empty
                ' and trimmed off the line. The same two rows are expected again from the
                ' limousine listing below.
                Dim scanned = {"Acme Limos|1|100003|Roma Street|07:55|Domestic Airport|08:20", "Acme Limos|1|100004|Roma Street|07:55"}
                Assert.Equal(scanned, DWTTests.Save(scans.cmdOK).Skip(1))
                scans.comCustomer.Text = "Zed Corp"
                ' The other customer's book has no scans, so nothing is saved and the no-rows
                ' message is shown.
                Assert.Empty(DWTTests.Save(scans.cmdOK))
                Assert.Equal("There are no matching rows in the database!", UI.Messages.Last())

                UI.Send("Contacts", "&ContactAction=Add&ContactName=Jack%2BJill Cars&Corporate=1")
                UI.Send("TicketBooks", "&SubAction=SaveSale&TicketType=0&ContactID=3&Method=Phone&StartTicket=300001&EndTicket=300002&Amount=18.00&PaymentStatus=Paid")
                main.UnusedTicketsToolStripMenuItem.PerformClick()
                Dim unused = Global.TABS.My.MyProject.Forms.frmDWTTBTicketsUnused
                unused.comCustomer.Text = "Acme Limos"
                ' Of the limousine contact's 5 tickets, the 3 without scans are listed: 100001,
                ' 100002 and 100005.
                Assert.Equal({"Customer|Sale ID|Ticket ID", "Acme Limos|1|100001", "Acme Limos|1|100002", "Acme Limos|1|100005"}, DWTTests.Save(unused.cmdOK))
                unused.comCustomer.Text = "Jack+Jill Cars"
                Assert.Equal({"Jack+Jill Cars|3|300001", "Jack+Jill Cars|3|300002"}, DWTTests.Save(unused.cmdOK).Skip(1))

                main.LimousineTicketsToolStripMenuItem.PerformClick()
                Dim limousines = Global.TABS.My.MyProject.Forms.frmDWTLimousineTickets
                ' Only contacts flagged as limousine companies are offered, followed by the
                ' "Select One" entry. The corporate contacts are not in the list.
                Assert.Equal({"Acme Limos", "Select One"}, limousines.comCompany.Items.Cast(Of String)())
                limousines.txtTravelDate1.Text = "20/05/2024"
                limousines.txtTravelDate2.Text = "31/05/2024"
                Assert.Equal(scanned, DWTTests.Save(limousines.cmdOK).Skip(1))
                ' An end date before the start date is refused before any rows are read.
                limousines.txtTravelDate2.Text = "19/05/2024"
                Assert.Empty(DWTTests.Save(limousines.cmdOK))
                Assert.Equal("The start date is after the end date!", UI.Messages.Last())
            End Sub)
    End Sub

    ''' <summary>
    ''' Covers the workers' book sales, green ticket groups with processed and unprocessed tickets,
    ''' and the daily takings listing with its staff filter.
    ''' </summary>
    <Fact>
    Public Sub WorkersBooksGreenTicketsAndDailyTakings()
        Run(Sub(main)
                UI.Send("Contacts", "&ContactAction=Add&ContactName=Zed Corp&WorkersWeekly=1")
                ' AddWorkersGroup returns the new group's id. Book 11 lies within books 10 to 12
                ' of that group.
                Dim group = UI.Send("TicketBooks", "&SubAction=AddWorkersGroup&StartBook=10&EndBook=12")
                UI.Send("TicketBooks", "&SubAction=SellWorkersBook&GroupID=" & group & "&BookNumber=11&ContactID=1")
                main.WorkersBookOf20ToolStripMenuItem.PerformClick()
                Dim today = Date.Today.ToString("dd/MM/yyyy")
                Assert.Equal({"Sale Date|Book Number|Customer|Seller Name", today & "|11|Zed Corp|Alice Admin"},
                             DWTTests.Save(Global.TABS.My.MyProject.Forms.frmDWTWorkers20.cmdOK))

                ' Sale point 2 (DM CSO), Gold Coast tickets 500 to 505: two processed.
                group = UI.Send("GreenTickets", "&SubAction=AddGroup&SalePoint=2&TicketType=1&StartTicket=500&EndTicket=505")
                ' Processing from ticket 501 with NoTickets=2 marks 501 and 502, which is why two
                ' processed rows follow with the same details.
                UI.Send("GreenTickets", "&SubAction=ProcessTicket&GroupID=" & group & "&TicketNumber=501&NoTickets=2&OCNumber=OC9&Comments=Late&BrokenJourney=Y")
                main.GreenTicketsToolStripMenuItem2.PerformClick()
                Dim green = Global.TABS.My.MyProject.Forms.frmDWTGreenTickets
                ' The seventh field of the DWT reply is the recorded sale time. The expected rows
                ' use it instead of reading the clock, which could have moved on.
                Dim time = UI.Send("GreenTickets", "&SubAction=DWT&Active=N").Split("|"c)(6)
                Assert.Equal({"Sale Point|Ticket Type|Ticket Number|OC Number|Staff Member|Sale Date|Sale Time|Broken Journey|Book of 10|Missing|Comments",
                              "DM CSO|Gold Coast|501|OC9|Alice Admin|" & today & "|" & time & "|Yes|No|No|Late",
                              "DM CSO|Gold Coast|502|OC9|Alice Admin|" & today & "|" & time & "|Yes|No|No|Late"}, DWTTests.Save(green.cmdOK))
                green.chkProcessed.Checked = False
                green.txtStartTicket.Text = "504"
                ' Unprocessed tickets have no OC number, staff or sale details. From start ticket
                ' 504 within the group 500 to 505, that leaves 504 and 505.
                Assert.Equal({"DM CSO|Gold Coast|504|||||No|No|No", "DM CSO|Gold Coast|505|||||No|No|No"}, DWTTests.Save(green.cmdOK).Skip(1))
                green.txtEndTicket.Text = "503"
                Assert.Empty(DWTTests.Save(green.cmdOK))
                Assert.Equal("The start ticket number is higher than the end ticket number!", UI.Messages.Last())
                ' Both numbers are above the largest 32-bit integer, and the start is still
                ' correctly found to be higher than the end.
                green.txtStartTicket.Text = "3000000001"
                green.txtEndTicket.Text = "3000000000"
                Assert.Empty(DWTTests.Save(green.cmdOK))
                Assert.Equal("The start ticket number is higher than the end ticket number!", UI.Messages.Last())

                main.DailyTakingsToolStripMenuItem1.PerformClick()
                Dim takings = Global.TABS.My.MyProject.Forms.frmDWTDailyTakings
                takings.txtTravelDate1.Text = "13/05/2024"
                takings.txtTravelDate2.Text = "14/05/2024"
                ' Unlike the takings report under Tools > Reports, rows are split by staff member.
                ' The second day's two sales therefore appear as two rows, and a row with no staff
                ' shows an empty staff field.
                Assert.Equal({"Date|Sale Point|Jalnonia Staff|Number of Sales|Takings (no GST)|GST on Takings|Takings (inc GST)",
                              "13/05/2024|Domestic Ticket Office|Jane Smith|0|0|0|0", "13/05/2024|International Ticket Office|Tom Brown|1|9.09|0.91|10",
                              "13/05/2024|Queensland Rail||1|61.82|6.18|68", "14/05/2024|Queensland Rail||1|3.18|0.32|3.5",
                              "14/05/2024|Queensland Rail|Ann Lee|1|0|0|0"}, DWTTests.Save(takings.cmdOK))
                takings.comStaff.Text = "Tom Brown"
                ' The staff filter keeps only that staff member's row.
                Assert.Equal({"13/05/2024|International Ticket Office|Tom Brown|1|9.09|0.91|10"}, DWTTests.Save(takings.cmdOK).Skip(1))
            End Sub)
    End Sub

    ''' <summary>
    ''' Covers the voucher listings, postcode capture counts and the raw table export.
    ''' </summary>
    <Fact>
    Public Sub VouchersPostcodesAndTableExport()
        Run(Sub(main)
                ' Only the booking with a voucher number is listed in the voucher listing below.
                ' The second booking has none.
                Book("&ServiceType=11&Method=0&PartyName=Lee&Adults=1&Voucher=SP-123&Amount=250&Nett=250&TravelDate1=20/05/2024&TravelDate2=24/05/2024")
                Book("&ServiceType=8&Method=0&PartyName=Kim&Adults=1&Amount=10&Nett=10&TravelDate1=20/05/2024")
                main.SmartPassToolStripMenuItem2.PerformClick()
                Dim today = Date.Today.ToString("dd/MM/yyyy")
                Assert.Equal({"Booking Number|Booking Date|Product Type|Voucher Number|Party Name|Total Charge (inc GST)", "1000001|" & today & "|5 Day SmartPass|SP-123|Lee|250"},
                             DWTTests.Save(Global.TABS.My.MyProject.Forms.frmDWTVouchersSmartPass.cmdOK))

                UI.Send("Contacts", "&ContactAction=Add&ContactName=Dreamworld&ExternalProduct=1")
                UI.Send("Finance", "&SubAction=RecordExternalSale&ExternalProduct=Dreamworld&SaleDate=14/05/2024&Amount=99.00&Commission=9.90")
                main.ExternalProductsToolStripMenuItem.PerformClick()
                Dim external = Global.TABS.My.MyProject.Forms.frmDWTVouchersExternal
                ' The external sale is recorded with its own sale date, and the listing filters on
                ' that date. Moving the start date one day later leaves nothing.
                Assert.Equal({"Sale Date|External Product|Amount (inc GST)|Commission|Seller Name", "14/05/2024|Dreamworld|99|9.9|Alice Admin"}, DWTTests.Save(external.cmdOK))
                external.txtBookingDate1.Text = "15/05/2024"
                Assert.Empty(DWTTests.Save(external.cmdOK))
                Assert.Equal("There are no matching rows in the database!", UI.Messages.Last())

                ' The same postcode is captured twice and a country once, so the listing counts 2
                ' and 1 for this month.
                For Each capture In {"&Postcode=4000", "&Postcode=4000", "&Country=Japan"}
                    UI.Send("ReservationUtils", "&SubAction=SavePostcode&Service=0" & capture)
                Next
                main.ToolStripButton37.PerformClick()
                Dim month = Date.Today.ToString("MMMM yyyy", CultureInfo.InvariantCulture)
                Assert.Equal({"Date|Postcode / Country|Number of Captures", month & "|4000|2", month & "|Japan|1"}, DWTTests.Save(Global.TABS.My.MyProject.Forms.frmDWTPostcodes.cmdOK))

                main.TableExportToolStripMenuItem.PerformClick()
                Dim export = Global.TABS.My.MyProject.Forms.frmDWTTableExport
                ' Saving before a table is chosen produces no file rows and a message instead.
                Assert.Empty(DWTTests.Save(export.cmdOK))
                Assert.Equal("A table has not been selected!", UI.Messages.Last())
                export.comTable.Text = "dwt_web_bookings"
                ' The table export uses the table's own column names as the header. The empty
                ' promo code of the second seed row stays as an empty field.
                Assert.Equal({"bookingid|promocode|donation|paymentmethod", "1000001|WINTER24|5|Visa", "1000002||2.5|Mastercard"}, DWTTests.Save(export.cmdOK))
            End Sub)
    End Sub

    ''' <summary>
    ''' Covers the contacts listing: chosen columns, class and active filters, sort order and the
    ''' creation date check.
    ''' </summary>
    <Fact>
    Public Sub ContactsExportInChosenColumnsAndOrder()
        Run(Sub(main)
                UI.Send("Contacts", "&ContactAction=Add&ContactName=Acme Limos&LimousineCompany=1&BASuburb=Zillmere&Phone=3211 1111")
                UI.Send("Contacts", "&ContactAction=Add&ContactName=Zed Corp&Corporate=1&BASuburb=Ascot&Phone=3222 2222")
                ' Add returns the new contact's id, which Delete then uses. The deleted contact is
                ' kept as inactive, which the "No" active filter shows.
                Dim gone = UI.Send("Contacts", "&ContactAction=Add&ContactName=Old Co&Corporate=1&BASuburb=Bardon")
                UI.Send("Contacts", "&ContactAction=Delete&ContactID=" & gone)

                main.ToolStripButton4.PerformClick()
                Dim form = Global.TABS.My.MyProject.Forms.frmDWTContacts
                For i = 0 To form.lbContacts.Items.Count - 1
                    ' Ticks only indexes 1, 4 and 8 of the column list, giving the four columns of
                    ' the expected header together with the class column ticked next.
                    form.lbContacts.SetItemChecked(i, i = 1 Or i = 4 Or i = 8)
                Next
                form.lbClasses.SetItemChecked(2, True)
                form.comSort1.Text = "Location - Suburb"
                ' Sorting by suburb puts the corporate contact before the limousine company. The
                ' deleted contact is left out while the active filter is unset.
                Assert.Equal({"Name|Location - Suburb|Phone Number|Limousine Company", "Zed Corp|Ascot|3222 2222|No", "Acme Limos|Zillmere|3211 1111|Yes"},
                             DWTTests.Save(form.cmdOK))
                form.comActive.Text = "No"
                Assert.Equal({"Old Co|Bardon||No"}, DWTTests.Save(form.cmdOK).Skip(1))
                form.comActive.Text = "Select One"
                form.comClass.Text = "Limousine Company"
                ' The class filter keeps only contacts flagged as limousine companies.
                Assert.Equal({"Acme Limos|Zillmere|3211 1111|Yes"}, DWTTests.Save(form.cmdOK).Skip(1))
                form.txtCreationDate1.Text = "31/02/2024"
                Assert.Empty(DWTTests.Save(form.cmdOK))
                Assert.Equal("Invalid creation start date entered!", UI.Messages.Last())
                ' A phone number's leading zero is kept.
                UI.Send("Contacts", "&ContactAction=Add&ContactName=Bay Co&LimousineCompany=1&BASuburb=Ascot&Phone=0732223333")
                ' Clearing the creation date removes that filter, so the new contact is listed. It
                ' sorts first by suburb, and its phone number keeps the leading zero as text.
                form.txtCreationDate1.Text = ""
                Assert.Equal({"Bay Co|Ascot|0732223333|Yes", "Acme Limos|Zillmere|3211 1111|Yes"}, DWTTests.Save(form.cmdOK).Skip(1))
            End Sub)
    End Sub
End Class
