Imports System.Reflection

' The finance part: monthly figures, refunds, Tour East, external products, green tickets, MYOB
' and the monthly summary, each opened from the main window's Finance menu.
Public Class FinanceTests

    ' What a user does in a box: types the text (each key raises KeyUp) and leaves it (LostFocus).
    Private Shared Sub Type(ByVal box As TextBox, ByVal text As String)
        ' Setting Text only fills the box, so KeyUp (once, with Keys.None) and LostFocus are
        ' raised by hand so that handlers which react to typing or to leaving the box run as they
        ' would for a user.
        box.Text = text
        Raise(box, "OnKeyUp", New KeyEventArgs(Keys.None))
        Raise(box, "OnLostFocus", EventArgs.Empty)
    End Sub

    ' Whether the box takes a key the user presses.
    Private Shared Function Takes(ByVal box As TextBox, ByVal key As Char) As Boolean
        ' Key handlers refuse a key by setting Handled, so a fresh KeyPressEventArgs left
        ' unhandled means the box accepts the key.
        Dim e As New KeyPressEventArgs(key)
        Raise(box, "OnKeyPress", e)
        Return Not e.Handled
    End Function

    ''' <summary>
    ''' The protected On* methods of Control raise the real events, so handlers run just as they
    ''' would for user input; a misspelt method name makes GetMethod return Nothing and the Invoke
    ''' fails.
    ''' </summary>
    Private Shared Sub Raise(ByVal box As Control, ByVal method As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {e})
    End Sub

    ' The program's forms as its own code names them (one set a thread: the UI thread's).
    Private Shared ReadOnly Property Forms As Global.TABS.My.MyProject.MyForms
        Get
            ' Each form here is the default instance, the same one the menus open, so the test
            ' reads and drives the window the user would see.
            Return Global.TABS.My.MyProject.Forms
        End Get
    End Property


    <Fact>
    Public Sub MonthlyFiguresAreSavedAndShownAgain()
        ' Everything below runs inside UI.Run, from a logged-in main window.
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' Gives the zero-based month index of last month. In March it is 3-2=1
                   ' (February). In January it is 1-2+12=11 (December), and that pairs with udYear
                   ' being set to last month's year.
                   Dim lastMonth = Today.Month - 2 + If(Today.Month = 1, 12, 0)

                   main.mnuMonthlyActuals.PerformClick()
                   Type(Forms.frmFinanceMonthlyActuals.txtCost, "1500")

                   ' The year is set before the month, so the month index picks last month within
                   ' the right year.
                   Forms.frmFinanceMonthlyActuals.udYear.Value = Today.AddMonths(-1).Year
                   Forms.frmFinanceMonthlyActuals.comMonth.SelectedIndex = lastMonth
                   Type(Forms.frmFinanceMonthlyActuals.txtCost, "1200.5")
                   Forms.frmFinanceMonthlyActuals.cmdOK.PerformClick()

                   main.LimousineSurchargesToolStripMenuItem.PerformClick()
                   Type(Forms.frmFinanceLimousineSurcharges.txtCost, "75")
                   Forms.frmFinanceLimousineSurcharges.cmdOK.PerformClick()

                   main.tsMonthlyTargets.PerformClick()
                   Type(Forms.frmFinanceMonthlyTargets.txtWalkupCBD, "20000")
                   Type(Forms.frmFinanceMonthlyTargets.txtOfflineTrips, "900")
                   Forms.frmFinanceMonthlyTargets.cmdOK.PerformClick()

                   main.mnuNonTicketedTransfers.PerformClick()
                   ' Row 1 is the second day of the month, which is checked when the screen is
                   ' reopened.
                   Forms.frmFinanceNonTicketedTransfers.lv.Items(1).Selected = True
                   Type(Forms.frmFinanceNonTicketedTransfers.txtQantasTrips, "12")
                   Type(Forms.frmFinanceNonTicketedTransfers.txtVirginTrips, "3")
                   Forms.frmFinanceNonTicketedTransfers.cmdOK.PerformClick()
                   ' No message box may have appeared, so none of the four saves was refused.
                   Assert.Empty(UI.Messages)

                   ' Each screen opens again on what was saved.
                   main.mnuMonthlyActuals.PerformClick()
                   ' Figures come back with two decimals, so "1500" is shown as "1500.00" and
                   ' "1200.5" as "1200.50".
                   Assert.Equal("1500.00", Forms.frmFinanceMonthlyActuals.txtCost.Text)
                   Forms.frmFinanceMonthlyActuals.udYear.Value = Today.AddMonths(-1).Year
                   Forms.frmFinanceMonthlyActuals.comMonth.SelectedIndex = lastMonth
                   Assert.Equal("1200.50", Forms.frmFinanceMonthlyActuals.txtCost.Text)
                   main.LimousineSurchargesToolStripMenuItem.PerformClick()
                   ' The surcharge screen opens on the current year without being told.
                   Assert.Equal(Today.Year, Forms.frmFinanceLimousineSurcharges.udYear.Value)
                   Assert.Equal("75.00", Forms.frmFinanceLimousineSurcharges.txtCost.Text)
                   main.mnuMonthlyTargets.PerformClick()
                   Assert.Equal("20000.00", Forms.frmFinanceMonthlyTargets.txtWalkupCBD.Text)
                   ' Trip counts come back as whole numbers, with no decimals added.
                   Assert.Equal("900", Forms.frmFinanceMonthlyTargets.txtOfflineTrips.Text)
                   ' A target box that was never filled stays empty rather than showing zero.
                   Assert.Equal("", Forms.frmFinanceMonthlyTargets.txtQantas.Text)
                   main.tsNonTicketedTransfers.PerformClick()
                   Dim day = Forms.frmFinanceNonTicketedTransfers.lv.Items(1)
                   ' The row's text is its date in day/month/year form, so row 1 is the 2nd.
                   Assert.Equal(New Date(Today.Year, Today.Month, 2).ToString("dd/MM/yyyy"), day.Text)
                   Assert.Equal({"12", "3"}, {day.SubItems(1).Text, day.SubItems(2).Text})
               End Sub)
    End Sub

    <Fact>
    Public Sub RefundAmountsOfThisYearAreKept()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.mnuRefundsSpecify.PerformClick()
                   Assert.Equal(Today.Year, Forms.frmFinanceRefunds.udYear.Value)
                   Type(Forms.frmFinanceRefunds.txtCost, "310.4")
                   ' Selects next month, since the index is zero-based: in May, 5 Mod 12 = 5 is
                   ' June. In December, 12 Mod 12 = 0 is January of the year shown.
                   Forms.frmFinanceRefunds.comMonth.SelectedIndex = (Today.Month Mod 12)
                   Type(Forms.frmFinanceRefunds.txtCost, "95")
                   Forms.frmFinanceRefunds.cmdOK.PerformClick()
                   main.mnuRefundsSpecify.PerformClick()
                   ' The screen reopens on this month, so the first amount, typed before the month
                   ' change, is shown again.
                   Assert.Equal("310.40", Forms.frmFinanceRefunds.txtCost.Text)
                   Forms.frmFinanceRefunds.comMonth.SelectedIndex = (Today.Month Mod 12)
                   Assert.Equal("95.00", Forms.frmFinanceRefunds.txtCost.Text)
               End Sub)
    End Sub

    ' A booking as the reservation window saves it (method 2 phone, or 4 walk up); returns its number.
    Private Shared Function Book(ByVal party As String, ByVal service As Integer, ByVal adults As Integer, ByVal amount As Double, Optional ByVal nett As Double = 0,
                                 Optional ByVal method As Integer = 2, Optional ByVal agent As String = "None") As String
        ' The reply to NewBooking is split on line feeds, and its first line is taken as the new
        ' booking number.
        Dim number = UI.Send("Reservations", "&ResAction=NewBooking").Split(ControlChars.Lf)(0)
        Dim travel = Today.ToString("dd/MM/yyyy")
        ' Values are joined into the request without escaping, so no argument may contain "&" or
        ' "=". Both travel dates are today, so every booking falls in the current month.
        UI.Send("Reservations", "&ResAction=SaveBooking&BookingNumber=" & number & "&ServiceType=" & service & "&Method=" & method &
               "&TravelAgent=" & agent & "&PartyName=" & party & "&Adults=" & adults & "&Amount=" & amount & "&Nett=" & nett &
               "&TravelDate1=" & travel & "&TravelDate2=" & travel)
        Return number
    End Function

    ' Opens Finance > Monthly Summary on this month, or another month chosen as a user does, and
    ' waits for its figures.
    Private Shared Function Summary(ByVal main As frmMain, Optional ByVal year As Integer = 0, Optional ByVal month As Integer = 0) As frmMonthlySummary
        ' After each step the screen loads its figures, and groupMonth is enabled again only when
        ' a load is done. So the test waits after opening, after the year change and after the
        ' month change.
        main.Button1ToolStripMenuItem.PerformClick()
        Dim screen = Forms.frmMonthlySummary
        UI.WaitFor(Function() screen.groupMonth.Enabled)
        If year <> 0 Then
            screen.udYear.Value = year
            UI.WaitFor(Function() screen.groupMonth.Enabled)
            ' The month argument is 1-based, while the combo index is zero-based.
            screen.comMonth.SelectedIndex = month - 1
            UI.WaitFor(Function() screen.groupMonth.Enabled)
        End If
        Return screen
    End Function

    <Fact>
    Public Sub MonthlySummaryTotalsTheMonthAgainstItsTargets()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' Three bookings are made today. Only the second is sent with method 4, and
                   ' only the third is sent with a travel agent.
                   Book("Smith", 6, 2, 110)
                   Book("Reef", 0, 1, 55, 40, method:=4)
                   Book("Lee", 8, 1, 33, 30, agent:="Sunset Travel")
                   ' The saved figures are keyed by the first of the current month.
                   Dim month = Today.ToString("01/MM/yyyy")
                   ' The request carries all twenty target slots, 0 to 19. Only slots 0 and 5 get
                   ' values; the Concat adds "&TargetN=" with an empty value for each of the other
                   ' eighteen.
                   UI.Send("Finance", "&SubAction=SaveTargets&TargetMonths=" & month & "&Target0=20000&Target5=8000" &
                          String.Concat({1, 2, 3, 4, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 17, 18, 19}.Select(Function(i) "&Target" & i & "=")))
                   UI.Send("Finance", "&SubAction=SaveTourEast&TourEastMonths=" & month & "&TourEastCBD=1000&TourEastCBDTrips=50&TourEastGoldCoast=500&TourEastGoldCoastTrips=10")
                   UI.Send("Finance", "&SubAction=SaveLimoSurcharge&LimoMonths=" & month & "&LimoCosts=10")
                   ' Actual costs are saved for the same month one year back, and they appear
                   ' below as the revenue figure "2,000".
                   UI.Send("Finance", "&SubAction=SaveActuals&ActualMonths=" & Today.AddYears(-1).ToString("01/MM/yyyy") & "&ActualCosts=2000")
                   ' Airline staff transfers at the airline transfer fare in force.
                   UI.Send("Finance", "&SubAction=TTAddFare&StartDate=" & Today.AddMonths(-1).ToString("dd/MM/yyyy") & "&EndDate=&Amount=5")
                   UI.Send("Finance", "&SubAction=SaveTransfers&TransferDates=" & Today.ToString("dd/MM/yyyy") & "&QantasTrips=10&VirginTrips=4")

                   Dim screen = Summary(main)
                   ' The expected figures follow from the bookings and from the targets, Tour
                   ' East, surcharge, actuals and transfers saved above.
                   Assert.Equal({"50", "50"}, {screen.labJalnoniaConnect.Text, screen.labWalkUpTotal.Text})
                   Assert.Equal({"100", "30", "1,700 **"}, {screen.labOfflineCBD.Text, screen.labOfflineSuburban.Text, screen.labOfflineTotal.Text})
                   ' The surcharge of 10 is shown as a cost, so it appears negative.
                   Assert.Equal({"-10", "-303"}, {screen.labCostLimousine.Text, screen.labCostAgentCommissions.Text})
                   ' The grand target is the sum of the two targets entered: 20000 + 8000 =
                   ' 28,000.
                   Assert.Equal({"28,000", "2,000"}, {screen.labGrandTarget.Text, screen.labRevenue2.Text})
                   Assert.Equal("80", screen.labTotalTrips.Text)
                   ' The transfer list has one row per day of the month, so today's row is at
                   ' index Today.Day - 1.
                   Dim transfers = screen.lvTransfers.Items(Today.Day - 1)
                   ' From the third column onwards the row reads 10+4=14 trips at 14×5=70, then 10
                   ' trips at 10×5=50, then 4 trips at 4×5=20.
                   Assert.Equal({"14", "70", "10", "50", "4", "20"}, transfers.SubItems.Cast(Of ListViewItem.ListViewSubItem).Skip(2).Select(Function(s) s.Text))

                   ' The ticket offices' sales reach the data warehouse from the ticket system.
                   UI.Server.Seed("dwt-seed.sql")
                   ' Tour East sold on the Gold Coast only that month.
                   UI.Send("Finance", "&SubAction=SaveTourEast&TourEastMonths=01/05/2024&TourEastCBD=&TourEastCBDTrips=&TourEastGoldCoast=500&TourEastGoldCoastTrips=10")
                   ' Choosing the year and the month reloads the summary for that month, and then
                   ' the seeded warehouse sales count.
                   screen = Summary(main, 2024, 5)
                   Assert.Equal({"7", "49", "0"}, {screen.labInboundCBD.Text, screen.labOutboundCBD.Text, screen.labOfflineCBD.Text})
                   ' The last row of the transfer list holds the totals. Its figures repeat the 10
                   ' trips and the 500 saved for that month.
                   Dim total = screen.lvTransfers.Items(screen.lvTransfers.Items.Count - 1)
                   Assert.Equal({"10", "500", "10", "500"}, {total.SubItems(2).Text, total.SubItems(3).Text, total.SubItems(4).Text, total.SubItems(5).Text})
                   ' No target entered for the month.
                   Assert.Equal({"0.00 %", "0.00 %", "0.00 %"}, {screen.labGrandPercentage.Text, screen.labCBDPercentage.Text, screen.labTotalPercentage.Text})
                   ' The daily sales list is zero-based by day, so index 12 is the 13th.
                   Dim day = screen.lvDailySales.Items(12)
                   Assert.Equal({"Monday", "13/05/2024", "7", "49"}, {day.Text, day.SubItems(1).Text, day.SubItems(3).Text, day.SubItems(4).Text})

                   ' File > Save writes the tab's list.
                   Dim file = IO.Path.Combine(UI.DataFolder, "walkup.xls")
                   ' Tab 3 is the walk-up list, and File > Save writes the list of the selected
                   ' tab.
                   screen.tc.SelectedIndex = 3
                   ' Turning openExcelFile off stops the written file from being opened after
                   ' saving. It is turned back on so that later tests see the setting as before.
                   Global.TABS.My.MySettings.Default.openExcelFile = False
                   ' The next save-file dialog gets this path as its answer, so the save goes to
                   ' the test's data folder.
                   UI.AnswerFileDialog(file)
                   main.mnuSave.PerformClick()
                   Global.TABS.My.MySettings.Default.openExcelFile = True
                   ' The file is read as raw ASCII bytes, so the check only needs the date text to
                   ' appear somewhere in it.
                   Assert.Contains("13/05/2024", Text.Encoding.ASCII.GetString(IO.File.ReadAllBytes(file)))
               End Sub)
    End Sub

    ' A ticket sale is placed by the station at its other end: on the QR line named Gold Coast, in
    ' the city's fare zone, or suburban; weeklies and terminal transfers go apart.
    <Fact>
    Public Sub MonthlySummaryPlacesEachTicketSale()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' The warehouse seed is loaded before the sales are sent.
                   UI.Server.Seed("dwt-seed.sql")
                   ' NewLine returns the new line's id, and LineXRef links station 8 to that line,
                   ' so sales to or from that station count as Gold Coast.
                   Dim line = UI.Send("QRStations", "&QRAction=NewLine&Line=Gold Coast")
                   UI.Send("QRStations", "&QRAction=LineXRef&Line=" & line & "&Stations=8")
                   Dim sold = Today.ToString("dd/MM/yyyy")
                   ' Each sale is one record of "|"-separated fields. They cover a single ticket,
                   ' a weekly, a transfer between the two airports, a two-passenger sale and a
                   ' zero-fare child ticket.
                   Dim sales = {"Domestic Airport|Sandgate|TOT|D01|Domestic Airport|" & sold & "|09:00|T1|Single|Adult|1|22|22|5.5|16.5|1",
                                "Central|Domestic Airport|TOT|D01|Central|" & sold & "|09:10|T2|Weekly|Adult|1|44|44|0|44|10",
                                "Domestic Airport|International Airport|TOT|D01|Domestic Airport|" & sold & "|09:20|T3|Single|Adult|1|5.5|5.5|0|5.5|1",
                                "International Airport|Roma Street|TOT|I01|International Airport|" & sold & "|09:30|T4|Single|Adult|2|33|33|0|33|2",
                                "Nundah|Domestic Airport|TOT|D01|Nundah|" & sold & "|09:40|T5|Single|Child|1|0|0|0|0|1"}
                   ' In the ticket cache, records are separated by a carriage return followed by
                   ' "!".
                   UI.Send("QRFile", "&TicketCache=" & String.Join(vbCr & "!", sales))

                   Dim screen = Summary(main)
                   Assert.Equal({"15", "30", "0", "40", "5", "90"}, {screen.labInboundGoldCoast.Text, screen.labInboundCBD.Text, screen.labOutboundSuburban.Text,
                                                                   screen.labWeeklyTickets.Text, screen.labTerminalTransfers.Text, screen.labWalkUpTotal.Text})
                   ' The trips list also has one row per day, so today's row is at index Today.Day
                   ' - 1.
                   Dim day = screen.lvTrips.Items(Today.Day - 1)
                   Assert.Equal({"15", "2", "1", "1", "10", "1"}, {day.SubItems(2).Text, day.SubItems(3).Text, day.SubItems(5).Text, day.SubItems(8).Text,
                                                                 day.SubItems(9).Text, day.SubItems(10).Text})
                   ' A machine that writes dates with a dash gets the same figures.
                   screen.Close()
                   ' The figure must not change when the date separator is a dash, so dates must
                   ' be read and compared without relying on the separator.
                   UI.WithDateSeparator("-", Sub() Assert.Equal("15", Summary(main).labInboundGoldCoast.Text))
               End Sub)
    End Sub

    <Fact>
    Public Sub ReservationRefundsOfTheMonthAreListed()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' Brown's booking gets no payment at all, and it must not appear in the list.
                   Dim smith = Book("Smith", 6, 2, 110)
                   Dim jones = Book("Jones", 8, 1, 33)
                   Book("Brown", 8, 1, 33)
                   ' Three payments of type 2 are made, two against Smith and one against Jones.
                   ' The list keeps them in the order they were made: 40 + 33 + 15.50 = 88.50.
                   For Each refund In {smith & "&PaymentAmount=40", jones & "&PaymentAmount=33", smith & "&PaymentAmount=15.5"}
                       UI.Send("ReservationUtils", "&SubAction=PayTransaction&PaymentType=2&BookingNumber=" & refund)
                   Next
                   ' A type 0 payment against Jones is left out of the refund list, so only type 2
                   ' payments count as refunds here.
                   UI.Send("ReservationUtils", "&SubAction=PayTransaction&PaymentType=0&PaymentAmount=33&BookingNumber=" & jones)

                   main.mnuRefundsReservations.PerformClick()
                   Dim refunds = Forms.frmRefundMonthly
                   Dim shown = Date.Today.ToString("dd/MM/yyyy")
                   Assert.Equal({smith & "|" & shown & "|Smith|40.00", jones & "|" & shown & "|Jones|33.00", smith & "|" & shown & "|Smith|15.50"},
                                refunds.lv.Items.Cast(Of ListViewItem).Select(Function(l) String.Join("|", l.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))))
                   Assert.Equal("Refunded: $ 88.50", refunds.labTotal.Text)
                   refunds.comMonth.SelectedIndex = Today.Month Mod 12
                   refunds.cmdShow.PerformClick()
                   Assert.Empty(refunds.lv.Items)
                   Assert.Equal("", refunds.labTotal.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub TourEastSalesAreKeptForEachMonth()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.mnuTourEastSales.PerformClick()
                   Dim screen = Forms.frmFinanceTourEast
                   Type(screen.txtCBD, "5000")
                   Type(screen.txtCBDTrips, "250")
                   Type(screen.txtGoldCoast, "1200.5")
                   ' The year is changed after three boxes are typed but before the last one. So
                   ' the three figures belong to this year and the Gold Coast trips to last year.
                   screen.udYear.Value = Today.Year - 1
                   Type(screen.txtGoldCoastTrips, "40")
                   screen.cmdOK.PerformClick()
                   ' A successful OK hides the screen.
                   Assert.False(screen.Visible)

                   main.mnuTourEastSales.PerformClick()
                   screen = Forms.frmFinanceTourEast
                   ' Reopened on this year, the screen shows the three figures typed first, and
                   ' the trips box is empty.
                   Assert.Equal({"5000.00", "250", "1200.50", ""}, {screen.txtCBD.Text, screen.txtCBDTrips.Text, screen.txtGoldCoast.Text, screen.txtGoldCoastTrips.Text})
                   screen.udYear.Value = Today.Year - 1
                   ' Changing the year reloads the boxes with that year's record, where only the
                   ' trip count was saved.
                   Assert.Equal({"", "", "", "40"}, {screen.txtCBD.Text, screen.txtCBDTrips.Text, screen.txtGoldCoast.Text, screen.txtGoldCoastTrips.Text})
               End Sub)
    End Sub

    ' Enters an external product contact through Contacts > New Contact, as a user does.
    Private Shared Sub NewExternalProduct(ByVal main As frmMain, ByVal name As String)
        ' The handler runs when frmUserAdd is shown. It waits until the user combo has items, so
        ' the dialog has finished loading before the fields are filled and OK is pressed.
        UI.Dialogs(GetType(frmUserAdd)) =
            Sub(f)
                Dim dialog = CType(f, frmUserAdd)
                UI.WaitFor(Function() dialog.comTABSUser.Items.Count > 0)
                dialog.txtContact.Text = name
                dialog.chkExternalProduct.Checked = True
                dialog.cmdOK.PerformClick()
            End Sub
        ' The click shows the dialog, and the handler registered above fills it in.
        main.mnuNewContact.PerformClick()
    End Sub

    <Fact>
    Public Sub ExternalProductSalesAreRecordedAndTotalledForTheMonth()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.tsExternalProductRecordSale.PerformClick()
                   Dim sale = Forms.frmExternalProduct
                   ' No external product exists yet, so the product combo starts empty.
                   Assert.Empty(sale.comProduct.Items)
                   ' New external products join the open sale window.
                   NewExternalProduct(main, "Reef Tours & Co")
                   NewExternalProduct(main, "Koala Park")
                   ' The products already appear in the open sale window without reopening it, and
                   ' the product entered second is listed first.
                   Assert.Equal({"Koala Park", "Reef Tours & Co"}, sale.comProduct.Items.Cast(Of String))
                   ' Reef's commission, as Fares > External Product Commissions keeps it.
                   Dim reef = UI.Send("Finance", "&SubAction=ListExternalCommissions").Split(ControlChars.Lf).Single(Function(l) l.Contains("Reef")).Split("|"c)(0)
                   UI.Send("Finance", "&SubAction=UpdateExternalCommission&ExternalProduct=" & reef & "&Commission=10")

                   sale.comProduct.SelectedIndex = 1
                   Assert.Equal("10 %", sale.labRate.Text)
                   sale.txtAmount.Text = "150"
                   sale.cmdOK.PerformClick()
                   ' After a sale is saved the amount box is cleared for the next one.
                   Assert.Equal("", sale.txtAmount.Text)
                   sale.comProduct.SelectedIndex = 0
                   ' Koala Park has no commission set, so the rate reads "None" and its sales earn
                   ' 0.00.
                   Assert.Equal("None", sale.labRate.Text)
                   sale.txtAmount.Text = "80.5"
                   sale.cmdOK.PerformClick()
                   sale.txtAmount.Text = "20"
                   sale.cmdOK.PerformClick()
                   ' Refused before anything is sent.
                   sale.txtAmount.Text = ""
                   sale.cmdOK.PerformClick()
                   sale.txtAmount.Text = "5"
                   ' A day that does not exist in February is refused as an invalid date.
                   sale.txtDate.Text = "31/02/2026"
                   sale.cmdOK.PerformClick()
                   ' Only these two messages appear, so the three earlier sales went through
                   ' without a message.
                   Assert.Equal({"A sale amount has not been entered!", "A valid sale date (dd/mm/yyyy) has not been entered!"}, UI.Messages.Select(Function(m) m.Trim()))

                   main.mnuExternalProductMonthlyProgress.PerformClick()
                   Dim progress = Forms.frmExternalProductMonthly
                   ' Koala Park has two sales, 80.50 + 20 = 100.50. Reef has one sale of 150 at 10
                   ' %, which is 15.00.
                   Assert.Equal({"Koala Park|2|100.50|0.00", "Reef Tours & Co|1|150.00|15.00"},
                                progress.lv.Items.Cast(Of ListViewItem).Select(Function(l) String.Join("|", l.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))))
                   ' The total sales are 100.50 + 150 = 250.50, and the only commission is Reef's
                   ' 15.00.
                   Assert.Equal("Sales: $ 250.50    Commission: $ 15.00", progress.labTotal.Text)
                   progress.udYear.Value = Today.Year - 1
                   progress.cmdShow.PerformClick()
                   ' All the sales fall in this year, so last year's list is empty.
                   Assert.Empty(progress.lv.Items)
               End Sub)
    End Sub

    ' Adds a group of green tickets through the screen's New button and its dialog.
    Private Shared Sub AddGreenTickets(ByVal first As String, ByVal last As String)
        ' The handler fills the range and presses OK.
        UI.Dialogs(GetType(frmManageGreenTicketsAdd)) =
            Sub(f)
                Dim dialog = CType(f, frmManageGreenTicketsAdd)
                dialog.txtStartTicket.Text = first
                dialog.txtEndTicket.Text = last
                dialog.cmdOK.PerformClick()
                ' When OK refuses the range the dialog stays open. Cancel then closes it, so the
                ' modal call behind cmdNew returns.
                If dialog.Visible Then dialog.cmdCancel.PerformClick()
            End Sub
        Forms.frmManageGreenTickets.cmdNew.PerformClick()
    End Sub

    <Fact>
    Public Sub GreenTicketGroupsAreAddedCompletedAndDeleted()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.mnuGreenTickets.PerformClick()
                   Dim screen = Forms.frmManageGreenTickets
                   AddGreenTickets("1000", "1009")
                   AddGreenTickets("2000", "2004")
                   ' Each group is listed with its first number, last number and today's date.
                   Assert.Equal({"1000|1009|" & Today.ToString("dd/MM/yyyy"), "2000|2004|" & Today.ToString("dd/MM/yyyy")},
                                screen.lv.Items.Cast(Of ListViewItem).Select(Function(l) l.Text & "|" & l.SubItems(1).Text & "|" & l.SubItems(2).Text))
                   ' Another ticket type has groups of its own.
                   screen.comTicketType.SelectedIndex = 1
                   ' Changing the ticket type reloads the list with that type's groups only.
                   Assert.Empty(screen.lv.Items)
                   screen.comTicketType.SelectedIndex = 0

                   ' There are two groups. Finish takes the first out of the list, and Delete
                   ' removes the one that then sits at index 0.
                   screen.lv.Items(0).Selected = True
                   screen.cmdFinish.PerformClick()
                   screen.lv.Items(0).Selected = True
                   screen.cmdDelete.PerformClick()
                   Assert.Empty(screen.lv.Items)
                   screen.Close()
                   main.mnuGreenTickets.PerformClick()
                   ' Reopening the screen shows the empty list, so both changes were stored and
                   ' not only shown on screen.
                   Assert.Empty(Forms.frmManageGreenTickets.lv.Items)
               End Sub)
    End Sub

    <Fact>
    Public Sub FigureBoxesRefuseWhatIsNotAFigure()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.mnuMonthlyActuals.PerformClick()
                   Dim cost = Forms.frmFinanceMonthlyActuals.txtCost
                   ' The cost already holds a decimal point, so another "." is refused along with
                   ' letters, while digits are still taken.
                   cost.Text = "12.5"
                   Assert.False(Takes(cost, "a"c))
                   Assert.False(Takes(cost, "."c))
                   Assert.True(Takes(cost, "7"c))
                   main.mnuMonthlyTargets.PerformClick()
                   Forms.frmFinanceMonthlyTargets.txtWalkupCBD.Text = ""
                   ' An empty money box takes a decimal point, but the trip-count boxes refuse
                   ' one, since trips are whole numbers.
                   Assert.True(Takes(Forms.frmFinanceMonthlyTargets.txtWalkupCBD, "."c))
                   Assert.False(Takes(Forms.frmFinanceMonthlyTargets.txtWalkupTrips, "."c))
                   main.mnuNonTicketedTransfers.PerformClick()
                   Assert.False(Takes(Forms.frmFinanceNonTicketedTransfers.txtVirginTrips, "."c))
                   Assert.True(Takes(Forms.frmFinanceNonTicketedTransfers.txtVirginTrips, "4"c))
               End Sub)
    End Sub

    <Fact>
    Public Sub TicketEditorCorrectsAMissingGreenTicket()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' This menu item opens the same green-ticket screen that AddGreenTickets
                   ' drives.
                   main.mnuTicketMaintenance.PerformClick()
                   AddGreenTickets("1000", "1009")
                   Forms.frmManageGreenTickets.lv.Items(0).Selected = True
                   Forms.frmManageGreenTickets.cmdFinish.PerformClick()

                   main.mnuTicketEditor.PerformClick()
                   Dim editor = Forms.frmTicketEditor
                   editor.txtTicketNumber.Text = "1003"
                   editor.cmdFind.PerformClick()
                   ' Once its group is finished, a ticket that was never processed is found with
                   ' its group's range and the status Missing.
                   Assert.Equal({"DM TL", "1000 to 1009", "Missing"}, {editor.labSalePoint.Text, editor.labGroup.Text, editor.labStatus.Text})
                   editor.txtOCNumber.Text = "5551234"
                   editor.txtComments.Text = "Found & used"
                   editor.chkMissing.Checked = False
                   ' Saving with Missing unticked records the ticket as processed, along with the
                   ' order number and comments.
                   editor.cmdSave.PerformClick()

                   editor.txtTicketNumber.Text = "1004"
                   editor.cmdFind.PerformClick()
                   ' Only the edited ticket changes; 1004 stays missing and has no order number.
                   Assert.Equal({"Missing", ""}, {editor.labStatus.Text, editor.txtOCNumber.Text})
                   editor.txtTicketNumber.Text = "1003"
                   editor.cmdFind.PerformClick()
                   Assert.Equal({"Processed", "5551234", "Found & used"}, {editor.labStatus.Text, editor.txtOCNumber.Text, editor.txtComments.Text})
                   Assert.False(editor.chkMissing.Checked)

                   ' Another type's ticket of that number was never issued; a number is needed.
                   editor.comTicketType.SelectedIndex = 1
                   editor.cmdFind.PerformClick()
                   editor.txtTicketNumber.Text = ""
                   editor.cmdFind.PerformClick()
                   ' Skip(1) passes over the message raised earlier in the test, leaving the two
                   ' messages from these searches.
                   Assert.Equal({"Green ticket 1003 of this type has not been issued!", "A ticket number has not been entered!"}, UI.Messages.Skip(1).Select(Function(m) m.Trim()))
                   ' After a failed search Save is disabled, so nothing can be saved against a
                   ' ticket that was not found.
                   Assert.False(editor.cmdSave.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub GreenTicketRangeMustRunUpwards()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.mnuGreenTickets.PerformClick()
                   AddGreenTickets("1009", "1000")
                   ' A range that runs downwards is refused with this message, and nothing is
                   ' added.
                   Assert.Equal({"The start ticket number is higher than the end ticket number!"}, UI.Messages.Select(Function(m) m.Trim()))
                   Assert.Empty(Forms.frmManageGreenTickets.lv.Items)
                   ' The add dialog's start box accepts digits only.
                   Assert.False(Takes(Forms.frmManageGreenTicketsAdd.txtStartTicket, "x"c))
                   ' Ten-digit ticket numbers are taken.
                   AddGreenTickets("3000000000", "3000000009")
                   Assert.Equal(1, Forms.frmManageGreenTickets.lv.Items.Count)
               End Sub)
    End Sub

    ' A MYOB company file as stubs/MYOB/myob.sql makes it, through the stand-in's ODBC driver.
    Friend Shared Function CompanyFile() As String
        Dim file = IO.Path.Combine(UI.DataFolder, "company.myo")
        ' The path climbs five folders from the test's output folder to reach the schema file.
        Dim schema = IO.File.ReadAllText(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "..", "..", "..", "..", "..", "stubs", "MYOB", "myob.sql"))
        Using myob As New Data.Odbc.OdbcConnection("DRIVER=MYOAU1001;Database=" & file)
            myob.Open()
            ' The schema is split into statements on ";", and blank pieces are skipped.
            For Each statement In schema.Split(";"c).Where(Function(s) s.Trim() <> "")
                Using command = myob.CreateCommand()
                    ' Lines that begin with "--" are dropped before each statement runs.
                    command.CommandText = String.Join(vbLf, statement.Split(ControlChars.Lf).Where(Function(l) Not l.StartsWith("--")))
                    command.ExecuteNonQuery()
                End Using
            Next
        End Using
        Return file
    End Function

    ' Tools > Options with the MYOB settings, tested; returns whether the MYOB invoice alert could
    ' then be chosen.
    Friend Shared Function SetMYOB(ByVal main As frmMain, ByVal dataFile As String) As Boolean
        Dim canChoose = False
        UI.Dialogs(GetType(frmOptions)) =
            Sub(f)
                Dim options = CType(f, frmOptions)
                ' Tab 1 holds the connection settings, and the connection is tested from there.
                options.ts.SelectedIndex = 1
                options.txtMYOBDataFile.Text = dataFile
                options.txtMYOBExecutable.Text = "/opt/myob/myobp.exe"
                options.txtMYOBUserName.Text = "Administrator"
                options.cmdTestConnection.PerformClick()
                ' The test runs before OK is enabled again, so the alert box's state is only read
                ' after the test has finished.
                UI.WaitFor(Function() options.cmdOK.Enabled)
                ' The alert box is enabled only after a successful connection test, and that is
                ' what SetMYOB returns.
                canChoose = options.chkAlertMYOBInvoices.Enabled
                options.ts.SelectedIndex = 2

                ' The alert is switched on only when it could be chosen.
                options.chkAlertMYOBInvoices.Checked = canChoose
                options.cmdOK.PerformClick()
                ' If OK leaves the dialog open, it is closed so that the modal call returns.
                If options.Visible Then options.Close()
            End Sub
        main.OptionsToolStripMenuItem.PerformClick()
        Return canChoose
    End Function

    ' The invoice the reservation window keeps when it could not put it into MYOB itself.
    Private Shared Sub KeepInvoice(ByVal name As String, ByVal number As String, ByVal nett As Double)
        ' The name has "&" swapped for "|" because "&" separates the request's fields; the alert
        ' later shows "Smith & Co" again. For a nett of 44 the subtotal is 44/1.1 = 40, the GST is
        ' 44/11 = 4 and the full total is 55.
        UI.Send("MYOB", "&SubAction=NewInvoice&Name=" & name.Replace("&", "|") & "&Address=1 Queen St&Suburb=Brisbane&State=QLD&Postcode=4000" &
            "&Order=PO7&Description=Terminal transfers&Number=" & number & "&Date=" & Today.ToString("dd/MM/yyyy") &
            "&FullTotal=" & nett + 11 & "&FullTotalLessGST=" & nett & "&Commission=11&Subtotal=" & nett / 1.1 & "&GST=" & nett / 11 &
            "&InvoiceTotal=" & nett & "&Uploaded=False")
    End Sub

    <Fact>
    Public Sub MYOBInvoiceAlertIsEnteredIntoMYOB()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   Assert.True(SetMYOB(main, CompanyFile()), String.Join("|", UI.Messages))
                   Assert.Contains("Successfully connected to the MYOB data file!", UI.Messages)
                   KeepInvoice("Smith & Co", "R1001", 44)
                   KeepInvoice("Jones Travel", "R1002", 55)
                   ' The main window asks for alerts every 300 ticks of its alert timer: this is the 300th.
                   GetType(frmMain).GetField("alertSecond", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(main, 299)
                   GetType(Timer).GetMethod("OnTick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main.timerAlert, {EventArgs.Empty})
                   ' Both kept invoices become alerts.
                   Assert.Equal(2, tabsAlerts.Count)


                   main.mnuViewAlerts.PerformClick()
                   Dim shown As String = ""
                   ' The handler records what the invoice dialog shows and presses OK. It is
                   ' registered before View is clicked so that it catches the dialog.
                   UI.Dialogs(GetType(frmAlertsMYOBInvoice)) =
                       Sub(f)
                           Dim invoice = CType(f, frmAlertsMYOBInvoice)
                           shown = invoice.txtName.Text & "|" & invoice.txtInvoiceNumber.Text & "|" & invoice.txtNettAmount.Text & "|" & invoice.txtGST.Text & "|" & invoice.txtTotalAmount.Text
                           invoice.cmdOK.PerformClick()
                       End Sub
                   Forms.frmAlerts.lv.Items(0).Selected = True

                   Forms.frmAlerts.cmdView.PerformClick()
                   ' The dialog shows the name with "&" restored and the invoice of 44 split into
                   ' 40.00 nett and 4.00 GST.
                   Assert.Equal("Smith & Co|R1001|40.00|4.00|44.00", shown)
                   ' Entering the invoice removes its alert, leaving only Jones's.
                   Assert.Equal(1, Forms.frmAlerts.lv.Items.Count)

                   ' MYOB holds the card and the invoice; the alert is gone for good.
                   Dim myob As New MYOB
                   myob.CustomerName = "Smith & Co"
                   myob.ReservationNumber = "R1001"
                   ' The customer card and invoice R1001 now exist in the company file, while
                   ' R1002 has not been entered.
                   Assert.True(myob.customerExists())
                   Assert.True(myob.invoiceExists())
                   myob.ReservationNumber = "R1002"
                   Assert.False(myob.invoiceExists())
                   myob.CloseConnection()
                   tabsAlerts = New Alerts
                   ' A fresh Alerts that reloads its list still counts one, so the entered alert
                   ' was removed where the alerts are stored, not only from the list in memory.
                   tabsAlerts.CheckForUpdates()
                   Assert.Equal(1, tabsAlerts.Count)
               End Sub)
    End Sub

    <Fact>
    Public Sub MYOBFileThatCannotBeOpenedIsRefused()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' The folder "missing" is never created here, so the file cannot be opened and
                   ' the alert box stays disabled.
                   Assert.False(SetMYOB(main, IO.Path.Combine(UI.DataFolder, "missing", "company.myo")))
                   ' A failed connection test leaves canUseMYOB off.
                   Assert.False(Global.TABS.My.MySettings.Default.canUseMYOB)
               End Sub)
    End Sub

End Class



