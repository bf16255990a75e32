Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    Private Sub mnuLimousineTickets_Click(sender As Object, e As EventArgs)
        ' This is the project's default form instance. A second click brings the same window
        ' forward instead of opening another. After the user closes it, the next access creates a
        ' fresh instance. MdiParent must be set before Show so the form opens inside this window.
        frmLimousineTickets.MdiParent = Me
        frmLimousineTickets.Show()
        ' Show does not raise a child that is already visible, so this call puts an open window
        ' back on top when its item is clicked again. The same three steps open each MDI window in
        ' the handlers below.
        frmLimousineTickets.BringToFront()
    End Sub


    Private Sub LimousineTicketsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LimousineTicketsToolStripMenuItem.Click
        ' This item opens frmDWTLimousineTickets, a separate form from the frmLimousineTickets
        ' opened above, and the two share no instance.
        frmDWTLimousineTickets.MdiParent = Me
        frmDWTLimousineTickets.Show()
        frmDWTLimousineTickets.BringToFront()
    End Sub

    Private Sub WorkersWeeklyToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles WorkersWeeklyToolStripMenuItem2.Click
        ' The two Workers Weekly items open different forms: this one opens frmManageWorkers20,
        ' and the next opens frmWorkers20.
        frmManageWorkers20.MdiParent = Me
        frmManageWorkers20.Show()
        frmManageWorkers20.BringToFront()
    End Sub

    Private Sub WorkersWeeklyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WorkersWeeklyToolStripMenuItem.Click
        frmWorkers20.MdiParent = Me
        frmWorkers20.Show()
        frmWorkers20.BringToFront()
    End Sub

    Private Sub WorkersBookOf20ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WorkersBookOf20ToolStripMenuItem.Click
        ' frmDWTWorkers20 is a third form, separate from both weekly worker forms above.
        frmDWTWorkers20.MdiParent = Me
        frmDWTWorkers20.Show()
        frmDWTWorkers20.BringToFront()
    End Sub

    Private Sub DailyTakingsToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles DailyTakingsToolStripMenuItem1.Click
        ' This Daily Takings item opens the frmDWTDailyTakings window.
        ' DailyTakingsToolStripMenuItem_Click further down runs a date-range report instead.
        frmDWTDailyTakings.MdiParent = Me
        frmDWTDailyTakings.Show()
        frmDWTDailyTakings.BringToFront()
    End Sub

    Private Sub ItemisedListingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ItemisedListingToolStripMenuItem.Click, ToolStripButton5.Click
        ' The menu item and ToolStripButton5 are both listed in Handles, so either one raises the
        ' same default instance. Adding a control to a Handles list is all it takes to give it the
        ' same action.
        frmDWTReservationsItemised.MdiParent = Me
        frmDWTReservationsItemised.Show()
        frmDWTReservationsItemised.BringToFront()
    End Sub

    Private Sub MonthlyTotalsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MonthlyTotalsToolStripMenuItem.Click, ToolStripButton27.Click
        ' This menu item shares its handler with ToolStripButton27.
        frmDWTReservationsMonthly.MdiParent = Me
        frmDWTReservationsMonthly.Show()
        frmDWTReservationsMonthly.BringToFront()
    End Sub

    Private Sub ArrivalsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ArrivalsToolStripMenuItem.Click
        frmDWTReservationsArrivals.MdiParent = Me
        frmDWTReservationsArrivals.Show()
        frmDWTReservationsArrivals.BringToFront()
    End Sub

    Private Sub WebMailingListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WebMailingListToolStripMenuItem.Click
        frmDWTWebMailingList.MdiParent = Me
        frmDWTWebMailingList.Show()
        frmDWTWebMailingList.BringToFront()
    End Sub

    Private Sub ItemisedListingToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ItemisedListingToolStripMenuItem1.Click, ToolStripButton24.Click
        ' The ticket book itemised listing and its monthly totals below also answer toolbar
        ' buttons, ToolStripButton24 and ToolStripButton29.
        frmDWTTicketBooksItemised.MdiParent = Me
        frmDWTTicketBooksItemised.Show()
        frmDWTTicketBooksItemised.BringToFront()
    End Sub

    Private Sub MonthlyTotalsToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles MonthlyTotalsToolStripMenuItem1.Click, ToolStripButton29.Click
        frmDWTTicketBooksMonthly.MdiParent = Me
        frmDWTTicketBooksMonthly.Show()
        frmDWTTicketBooksMonthly.BringToFront()
    End Sub

    Private Sub GreenTicketsToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles GreenTicketsToolStripMenuItem2.Click
        ' frmDWTGreenTickets is distinct from frmGreenTickets, which
        ' GreenTicketsToolStripMenuItem1_Click opens further down.
        frmDWTGreenTickets.MdiParent = Me
        frmDWTGreenTickets.Show()
        frmDWTGreenTickets.BringToFront()
    End Sub

    Private Sub SmartPassToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles SmartPassToolStripMenuItem2.Click
        frmDWTVouchersSmartPass.MdiParent = Me
        frmDWTVouchersSmartPass.Show()
        frmDWTVouchersSmartPass.BringToFront()
    End Sub

    Private Sub ExternalProductsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExternalProductsToolStripMenuItem.Click
        ' External products here opens the DWT voucher window. Recording an external product sale
        ' uses frmExternalProduct, opened by its own item below.
        frmDWTVouchersExternal.MdiParent = Me
        frmDWTVouchersExternal.Show()
        frmDWTVouchersExternal.BringToFront()
    End Sub

    Private Sub ContactsToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ContactsToolStripMenuItem1.Click, ToolStripButton4.Click
        ' Contacts also opens from ToolStripButton4.
        frmDWTContacts.MdiParent = Me
        frmDWTContacts.Show()
        frmDWTContacts.BringToFront()
    End Sub

    Private Sub PostcodesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PostcodesToolStripMenuItem.Click, ToolStripButton37.Click
        frmDWTPostcodes.MdiParent = Me
        frmDWTPostcodes.Show()
        frmDWTPostcodes.BringToFront()
    End Sub

    Private Sub TableExportToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TableExportToolStripMenuItem.Click
        frmDWTTableExport.MdiParent = Me
        frmDWTTableExport.Show()
        frmDWTTableExport.BringToFront()
    End Sub

    Private Sub PostcodeCaptureToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PostcodeCaptureToolStripMenuItem.Click
        ' Postcode capture is a separate form from the frmDWTPostcodes window opened just above.
        frmPostcodeCapture.MdiParent = Me
        frmPostcodeCapture.Show()
        frmPostcodeCapture.BringToFront()
    End Sub

    Private Sub mnuTicketBookSale_Click(sender As Object, e As EventArgs) Handles mnuTicketBookSale.Click, tsTicketBookSale.Click
        ' The menu item and the tsTicketBookSale toolbar button share this handler and the one
        ' default instance of frmTicketBooks.
        frmTicketBooks.MdiParent = Me
        frmTicketBooks.Show()
        frmTicketBooks.BringToFront()
    End Sub

    Private Sub MonthlyProgressToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MonthlyProgressToolStripMenuItem.Click, tsTicketBookMonthlyProgress.Click
        ' This opens the default instance that the Delete Transaction and Change Sale Number items
        ' below call into.
        frmTicketBookMonthly.MdiParent = Me
        frmTicketBookMonthly.Show()
        frmTicketBookMonthly.BringToFront()
    End Sub

    ' Delete Transaction and Change Sale Number act on the sale selected in the monthly progress,
    ' which enables them.
    Private Sub mnuDeleteTicketbook_Click(sender As Object, e As EventArgs) Handles mnuDeleteTicketbook.Click
        ' The call goes to frmTicketBookMonthly's default instance. While the monthly progress
        ' window is open, that instance is the window on screen, with its current selection.
        frmTicketBookMonthly.deleteSale()
    End Sub

    Private Sub mnuChangeTicketBook_Click(sender As Object, e As EventArgs) Handles mnuChangeTicketBook.Click
        frmTicketBookMonthly.changeSaleNumber()
    End Sub

    Private Sub GreenTicketsToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles GreenTicketsToolStripMenuItem1.Click
        frmGreenTickets.MdiParent = Me
        frmGreenTickets.Show()
        frmGreenTickets.BringToFront()
    End Sub

    Private Sub QRFareCalculatorToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QRFareCalculatorToolStripMenuItem.Click, ToolStripButton26.Click
        frmFaresQRCalculator.MdiParent = Me
        frmFaresQRCalculator.Show()
        frmFaresQRCalculator.BringToFront()
    End Sub

    ''' <summary>
    ''' remoteName here lists every month of the range with its own bounds and name, where
    ''' monthReport sends only one first day and one last day.
    ''' </summary>
    Private Sub JalnoniaConnectTripsToolStripMenuItem_Click(sender As Object, e As EventArgs)
        frmMonthRangeSelect.Text = "Jalnonia Connect Trips"

        ' Only Cancel stops the report, and any other dialog result goes ahead. The shared dialog
        ' instance is hidden, not disposed, after ShowDialog. Its previous selections are
        ' therefore still shown the next time it opens. Its title is set just before it is shown
        ' so one dialog can serve every report.
        If frmMonthRangeSelect.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        ' sDate becomes the display label placed before the comma in remoteName.
        Dim sDate As String = ""

        Dim sStartDate As String = ""
        Dim sEndDate As String = ""
        Dim monthStartDates As String = ""
        Dim monthName As String = ""
        ' This report has a single name with no TL or TLT2 variant, whatever range is chosen.
        Dim reportName As String = "Reports_JalnoniaConnectTrips"
        Dim monthSeparator As String = ""

        ' These are filled from the dialog. The loop then advances startMonth and startYear, so
        ' after it they no longer hold the chosen start.
        Dim startMonth As Integer = 0
        Dim startYear As Integer = 0
        Dim endMonth As Integer = 0
        Dim endYear As Integer = 0

        With frmMonthRangeSelect
            ' Both operands of And are evaluated, which is harmless here. A single month gives a
            ' label like "March 2024". Any other choice gives "March 2024 - May 2024" from the
            ' combo texts.
            If .udStartYear.Value = .udEndYear.Value And .comStartMonth.SelectedIndex = .comEndMonth.SelectedIndex Then
                sDate = .comStartMonth.Text & " " & .udStartYear.Value.ToString
            Else
                sDate = .comStartMonth.Text & " " & .udStartYear.Value.ToString & " - " & .comEndMonth.Text & " " & .udEndYear.Value.ToString
            End If

            ' SelectedIndex runs from 0, so adding 1 gives the month number, with the combo's
            ' order taken as January to December. For example, index 2 gives month 3.
            startMonth = .comStartMonth.SelectedIndex + 1
            startYear = CInt(.udStartYear.Value)
            endMonth = .comEndMonth.SelectedIndex + 1
            endYear = CInt(.udEndYear.Value)
        End With

        Dim i As Integer
        Dim lastDayOfMonth As Integer

        i = 0
        ' Counting months from year zero makes a range across a year end one simple integer range.
        ' Example: Nov 2023 is 2023*12+11 = 24287 and Feb 2024 is 24290, so the loop makes 4
        ' passes (Nov, Dec, Jan, Feb).
        Dim TotalMonthsStart As Integer = startYear * 12 + startMonth
        Dim TotalMonthsEnd As Integer = endYear * 12 + endMonth

        ' The counter i only sets how many times the loop runs, and the body never reads it.
        ' startMonth and startYear move forward one month per pass instead. If the end month is
        ' before the start month, the loop runs zero times and monthStartDates stays empty.
        For i = TotalMonthsStart To TotalMonthsEnd
            ' Dates are built as dd/MM/yyyy text. Months 1 to 9 get a leading zero, so March 2024
            ' becomes "01/03/2024".
            If startMonth < 10 Then
                sStartDate = "01/0" & startMonth.ToString & "/" & startYear.ToString
            Else
                sStartDate = "01/" & startMonth.ToString & "/" & startYear.ToString
            End If

            ' DaysInMonth accounts for leap years. Feb 2024 gives 29, so sEndDate is "29/02/2024".
            ' The day is always 28 to 31, so it never needs a leading zero.
            lastDayOfMonth = DateTime.DaysInMonth(startYear, startMonth)

            ' This uses the same leading-zero rule as the first day, so November 2023 ends as
            ' "30/11/2023" and March 2024 as "31/03/2024".
            If startMonth < 10 Then
                sEndDate = lastDayOfMonth.ToString & "/0" & startMonth.ToString & "/" & startYear.ToString
            Else
                sEndDate = lastDayOfMonth.ToString & "/" & startMonth.ToString & "/" & startYear.ToString
            End If

            ' "MMMM" gives the month name in the current culture, so the label's language follows
            ' the machine's settings.
            Dim varDate As DateTime = New DateTime(startYear, startMonth, 1)
            monthName = varDate.ToString("MMMM") & " " & startYear.ToString

            ' Advance only after this month's fields are built, because the three values above
            ' must all describe the same month. Month 13 wraps to January of the next year.
            startMonth = startMonth + 1
            If startMonth = 13 Then
                startMonth = 1
                startYear = startYear + 1
            End If

            ' Each month adds three fields, first day|last day|month name, and months are joined
            ' with the same "|". The result is one flat list whose length is a multiple of three,
            ' for example "01/11/2023|30/11/2023|November 2023|01/12/2023|31/12/2023|December
            ' 2023".
            monthStartDates = monthStartDates & monthSeparator & sStartDate & "|" & sEndDate & "|" & monthName

            ' The separator is empty only before the first month, so the list never starts with
            ' "|".
            monthSeparator = "|"
        Next

        ' remoteName carries the display label, a comma, then the pipe list of months.
        remoteName = sDate & "," & monthStartDates

        ' remoteName is complete before the worker starts, and this handler does not touch it
        ' again.
        startProgressBar("Loading Jalnonia Connect Trips Report...")
        Cursor = Cursors.WaitCursor
        ' BackgroundWorker.RunWorkerAsync throws InvalidOperationException if the worker is still
        ' busy with an earlier report. The report name is passed as the work argument.
        thread.RunWorkerAsync(reportName)
    End Sub

    Private Sub CBDTicketBookTripCountToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CBDTicketBookTripCountToolStripMenuItem.Click
        ' This report takes no date range and does not assign remoteName.
        startProgressBar("Loading Customer Sales History Report...")
        Cursor = Cursors.WaitCursor
        ' remoteName keeps whatever value it held before this click.
        thread.RunWorkerAsync("Reports_CustomerSalesCBDCount")
    End Sub

    ' The reports that take no range, as the trip count above.
    Private Sub CustomerSalesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CBDTicketBooksToolStripMenuItem.Click, JalnoniaConnectToolStripMenuItem3.Click, SmartPassToolStripMenuItem1.Click, BrisbanePassToolStripMenuItem2.Click
        startProgressBar("Loading Customer Sales History Report...")
        Cursor = Cursors.WaitCursor
        ' Which of the four items raised the click decides the report. Is compares object
        ' references, so each branch matches only that exact item. The Else branch takes
        ' BrisbanePassToolStripMenuItem2, and would also take any control later added to Handles
        ' without its own branch. For example, JalnoniaConnectToolStripMenuItem3 runs
        ' Reports_CustomerSalesAC.
        If sender Is CBDTicketBooksToolStripMenuItem Then
            thread.RunWorkerAsync("Reports_CustomerSalesCBD")
        ElseIf sender Is JalnoniaConnectToolStripMenuItem3 Then
            thread.RunWorkerAsync("Reports_CustomerSalesAC")
        ElseIf sender Is SmartPassToolStripMenuItem1 Then
            thread.RunWorkerAsync("Reports_CustomerSalesSP")
        Else
            thread.RunWorkerAsync("Reports_CustomerSalesBP")
        End If
    End Sub

    ''' <summary>
    ''' Offline sales, CBD vs suburban monthly and singles vs returns monthly all start without a
    ''' dialog or range, and leave remoteName as it was.
    ''' </summary>
    Private Sub MarketSegmentTripsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MarketSegmentTripsToolStripMenuItem.Click
        startProgressBar("Loading Offline Sales Report...")
        Cursor = Cursors.WaitCursor
        thread.RunWorkerAsync("Reports_OfflineSales")
    End Sub

    Private Sub CBDVsSuburbanMonthylToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CBDVsSuburbanMonthylToolStripMenuItem.Click
        startProgressBar("Loading CBD vs Suburban Monthly Report...")
        Cursor = Cursors.WaitCursor
        ' This monthly report runs with no range. The by-station report of the same pair goes
        ' through monthReport with a month range.
        thread.RunWorkerAsync("Reports_CBDvsSuburbanMonthly")
    End Sub

    Private Sub SinglesVsReturnsMonthlyToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SinglesVsReturnsMonthlyToolStripMenuItem.Click
        startProgressBar("Loading Singles vs Returns Monthly Report...")
        Cursor = Cursors.WaitCursor
        thread.RunWorkerAsync("Reports_SinglesvsReturnsMonthly")
    End Sub

    ''' <summary>
    ''' Asks for a month range and runs the report on it, remoteName holding the range's label, its
    ''' first day and its last. As Travel By Hour chooses, a range from November 2011 runs the
    ''' report's Translink variant (TL) and one after 2012 its second (TLT2), where the report has
    ''' them.
    ''' </summary>
    Private Sub monthReport(ByVal title As String, ByVal reportName As String, ByVal variants() As String)
        ' The title is both the dialog caption and part of the progress text, so one string names
        ' the report in both places.
        frmMonthRangeSelect.Text = title
        ' Cancel leaves remoteName and the report name untouched and starts no worker.
        If frmMonthRangeSelect.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

        With frmMonthRangeSelect
            ' A start of March 2024 in the dialog gives 1 March 2024.
            Dim firstDay As New Date(CInt(.udStartYear.Value), .comStartMonth.SelectedIndex + 1, 1)
            ' Moving to the first of the next month and back one day gives the end month's last
            ' day, leap years included. An end of February 2024 gives 1 March 2024 and then 29
            ' February 2024.
            Dim lastDay As Date = New Date(CInt(.udEndYear.Value), .comEndMonth.SelectedIndex + 1, 1).AddMonths(1).AddDays(-1)
            Dim label As String = .comStartMonth.Text & " " & .udStartYear.Value.ToString
            ' The label stays a single month only when lastDay is the last day of the start month,
            ' which means the same month and year at both ends. A start of March 2024 with an end
            ' of May 2024 compares 31 March with 31 May, so the label becomes "March 2024 - May
            ' 2024".
            If firstDay.AddMonths(1).AddDays(-1) <> lastDay Then label &= " - " & .comEndMonth.Text & " " & .udEndYear.Value.ToString
            ' TLT2 is tested first, so a start from 2013 on takes TLT2 when the report offers it.
            ' A report that offers only TL fails this test for a January 2014 start and takes TL
            ' below. With an empty list the name stays unchanged. The end of the range plays no
            ' part in the choice.
            If firstDay.Year > 2012 And variants.Contains("TLT2") Then
                reportName &= "TLT2"
            ElseIf firstDay >= New Date(2011, 11, 1) And variants.Contains("TL") Then
                reportName &= "TL"
            End If
            ' March to May 2024 gives "March 2024 - May 2024,01/03/2024,31/05/2024": the label and
            ' two dates, separated by commas.
            remoteName = label & "," & firstDay.ToString("dd/MM/yyyy") & "," & lastDay.ToString("dd/MM/yyyy")
        End With

        startProgressBar("Loading " & title & " Report...")
        Cursor = Cursors.WaitCursor
        thread.RunWorkerAsync(reportName)
    End Sub

    Private Sub TravelByLineToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TravelByLineToolStripMenuItem.Click
        ' The line, airport, station and revenue reports all offer both variants, so their names
        ' follow monthReport's start-date rule in full.
        monthReport("Travel By Line", "Reports_TravelByLine", {"TL", "TLT2"})
    End Sub

    Private Sub TravelByAirportStationsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TravelByAirportStationsToolStripMenuItem.Click
        monthReport("Travel By Airport Stations", "Reports_TravelByAirport", {"TL", "TLT2"})
    End Sub

    Private Sub TravelByStationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TravelByStationToolStripMenuItem.Click
        monthReport("Travel By All Stations", "Reports_TravelByStation", {"TL", "TLT2"})
    End Sub

    Private Sub BalanceSheetToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BalanceSheetToolStripMenuItem.Click
        ' The menu and dialog say Nett Revenue, while the report sent is Reports_BalanceSheet or
        ' one of its variants.
        monthReport("Nett Revenue", "Reports_BalanceSheet", {"TL", "TLT2"})
    End Sub

    Private Sub QRReimbursementToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles QRReimbursementToolStripMenuItem.Click
        ' An empty variant list means the invoice report name is never suffixed, whatever start
        ' month is chosen.
        monthReport("QR-Translink Invoice", "Reports_QRInvoice", {})
    End Sub

    Private Sub CBDVsSuburbanByStationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CBDVsSuburbanByStationToolStripMenuItem.Click
        ' Only TL is offered, so any start from November 2011 on runs
        ' Reports_CBDvsSuburbanByStationTL, including years after 2012.
        monthReport("CBD vs Suburban by Station", "Reports_CBDvsSuburbanByStation", {"TL"})
    End Sub

    Private Sub SinglesVsReturnsByStationToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SinglesVsReturnsByStationToolStripMenuItem.Click
        ' This makes the same TL-only choice as the station report above.
        monthReport("Singles vs Returns by Station", "Reports_SinglesvsReturnsByStation", {"TL"})
    End Sub

    Private Sub DailyTakingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DailyTakingsToolStripMenuItem.Click
        ' This report uses the day-based frmDateRange dialog instead of the month range dialog.
        frmDateRange.Text = "Daily Takings"
        If frmDateRange.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

        ' Every day of the range, joined by "|"; from November 2011 the Translink variant.
        Dim firstDay As Date = CDate(frmDateRange.txtTravelDate1.Text)
        ' thisDay starts on the first day, so the list holds at least that date even when the
        ' second date is not later.
        Dim thisDay As Date = firstDay
        remoteName = thisDay.ToString("dd/MM/yyyy")
        ' The end text is parsed again on every pass, and the loop stops once thisDay reaches it,
        ' so both ends are included. With a first day of 1 March 2024 and an end of 3 March 2024,
        ' the list is "01/03/2024|02/03/2024|03/03/2024".
        Do While thisDay < CDate(frmDateRange.txtTravelDate2.Text)
            thisDay = thisDay.AddDays(1)
            remoteName &= "|" & thisDay.ToString("dd/MM/yyyy")
        Loop

        startProgressBar("Loading Daily Takings Report...")
        Cursor = Cursors.WaitCursor
        ' Only the first day picks the report, and there is no TLT2 choice. A range starting 31
        ' October 2011 gets the plain report even if it runs into November.
        thread.RunWorkerAsync(If(firstDay < New Date(2011, 11, 1), "Reports_DailyTakings", "Reports_DailyTakingsTL"))
    End Sub

    ''' <summary>
    ''' This handler builds the same label,first day,last day remoteName as monthReport and makes
    ''' the same variant choice as monthReport given both variants. It builds the dates from strings
    ''' instead of Date arithmetic.
    ''' </summary>
    Private Sub TravelByHourToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TravelByHourToolStripMenuItem.Click
        frmMonthRangeSelect.Text = "Travel By Hour"

        If frmMonthRangeSelect.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        Dim sDate As String = ""
        Dim monthLastDate As String = ""
        Dim monthFirstDate As String = ""
        Dim reportName As String = ""

        With frmMonthRangeSelect
            If .udStartYear.Value = .udEndYear.Value And .comStartMonth.SelectedIndex = .comEndMonth.SelectedIndex Then
                sDate = .comStartMonth.Text & " " & .udStartYear.Value.ToString
            Else
                sDate = .comStartMonth.Text & " " & .udStartYear.Value.ToString & " - " & .comEndMonth.Text & " " & .udEndYear.Value.ToString
            End If

            ' SelectedIndex starts at 0, so an index below 9 means months 1 to 9, which need the
            ' leading zero.
            If .comStartMonth.SelectedIndex < 9 Then
                ' A start index of 2 in 2024 gives "01/03/2024", and index 10 gives "01/11/2024".
                monthFirstDate = "01/0" & (.comStartMonth.SelectedIndex + 1).ToString & "/" & .udStartYear.Value.ToString
            Else
                monthFirstDate = "01/" & (.comStartMonth.SelectedIndex + 1).ToString & "/" & .udStartYear.Value.ToString
            End If

            Dim yr As Integer = CInt(.udEndYear.Value)
            Dim mth As Integer = .comEndMonth.SelectedIndex + 1
            ' numDays is the last day of the end month, such as 30 for November, and becomes the
            ' day part of monthLastDate.
            Dim numDays As Integer = System.DateTime.DaysInMonth(CInt(.udEndYear.Value), .comEndMonth.SelectedIndex + 1)

            ' The last date comes from the end month and the first date from the start month. The
            ' range therefore covers whole months at both ends, for example "01/03/2024" to
            ' "31/05/2024".
            If .comEndMonth.SelectedIndex < 9 Then
                monthLastDate = numDays.ToString & "/0" & (.comEndMonth.SelectedIndex + 1).ToString & "/" & .udEndYear.Value.ToString
            Else
                monthLastDate = numDays.ToString & "/" & (.comEndMonth.SelectedIndex + 1).ToString & "/" & .udEndYear.Value.ToString
            End If

            ' The plain name stays only for starts before November 2011.
            reportName = "Reports_TravelByHour"

            ' Only the start year and month choose the report variant, whatever the end date is.
            ' After 2012 the choice is TLT2, in 2012 it is TL, in 2011 from month 11 on it is TL,
            ' and earlier dates get the plain report.
            If .udStartYear.Value > 2012 Then
                ' A start of March 2013 gives TLT2 wherever the range ends. A start of December
                ' 2012 gives TL.
                reportName = "Reports_TravelByHourTLT2"
            ElseIf .udStartYear.Value > 2011 Then
                reportName = "Reports_TravelByHourTL"
            ElseIf .udStartYear.Value = 2011 Then
                ' Index 10 is month 11, so in 2011 only November and December pick the TL variant.
                If .comStartMonth.SelectedIndex >= 10 Then
                    reportName = "Reports_TravelByHourTL"
                End If
            End If
        End With

        ' A single November 2012 gives "November 2012,01/11/2012,30/11/2012".
        remoteName = sDate & "," & monthFirstDate & "," & monthLastDate

        startProgressBar("Loading Travel By Hour Report...")
        Cursor = Cursors.WaitCursor
        thread.RunWorkerAsync(reportName)
    End Sub

    ''' <summary>
    ''' The caption and progress text say Travel By Sales Point. Unlike Travel By Hour, this handler
    ''' refuses early start dates instead of falling back to a plain report.
    ''' </summary>
    Private Sub SalesByDistributionPointToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalesByDistributionPointToolStripMenuItem.Click
        frmMonthRangeSelect.Text = "Travel By Sales Point"

        If frmMonthRangeSelect.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        Dim sDate As String = ""
        Dim monthLastDate As String = ""
        Dim monthFirstDate As String = ""
        Dim reportName As String = ""

        With frmMonthRangeSelect
            If .udStartYear.Value = .udEndYear.Value And .comStartMonth.SelectedIndex = .comEndMonth.SelectedIndex Then
                sDate = .comStartMonth.Text & " " & .udStartYear.Value.ToString
            Else
                sDate = .comStartMonth.Text & " " & .udStartYear.Value.ToString & " - " & .comEndMonth.Text & " " & .udEndYear.Value.ToString
            End If

            If .comStartMonth.SelectedIndex < 9 Then
                monthFirstDate = "01/0" & (.comStartMonth.SelectedIndex + 1).ToString & "/" & .udStartYear.Value.ToString
            Else
                monthFirstDate = "01/" & (.comStartMonth.SelectedIndex + 1).ToString & "/" & .udStartYear.Value.ToString
            End If

            Dim yr As Integer = CInt(.udEndYear.Value)
            Dim mth As Integer = .comEndMonth.SelectedIndex + 1
            Dim numDays As Integer = System.DateTime.DaysInMonth(CInt(.udEndYear.Value), .comEndMonth.SelectedIndex + 1)

            If .comEndMonth.SelectedIndex < 9 Then
                monthLastDate = numDays.ToString & "/0" & (.comEndMonth.SelectedIndex + 1).ToString & "/" & .udEndYear.Value.ToString
            Else
                monthLastDate = numDays.ToString & "/" & (.comEndMonth.SelectedIndex + 1).ToString & "/" & .udEndYear.Value.ToString
            End If

            reportName = "Reports_TravelBySalesPoint"

            ' Start years before 2011 are rejected before any report name is used. In 2011 only
            ' months 11 and 12 are accepted. Exit Sub here leaves the With block, so remoteName is
            ' not changed and no worker starts.
            If .udStartYear.Value < 2011 Then
                MsgBox("This report can only be run for dates starting after 01/10/2011!", MsgBoxStyle.Exclamation)
                Exit Sub
            Else
                If .udStartYear.Value > 2012 Then
                    reportName = "Reports_TravelBySalesPointTLT2"
                ElseIf .udStartYear.Value > 2011 Then
                    reportName = "Reports_TravelBySalesPointTL"
                ElseIf .udStartYear.Value = 2011 Then
                    ' Same month-11 threshold as the travel-by-hour choice, but here earlier 2011
                    ' months are refused instead of falling back to another report.
                    If .comStartMonth.SelectedIndex >= 10 Then
                        reportName = "Reports_TravelBySalesPointTL"
                    Else
                        MsgBox("This report can only be run for dates starting after 01/10/2011!", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                End If
            End If
        End With

        ' This line is reached only after the start date has passed the checks above, so a refused
        ' start leaves the previous remoteName in place.
        remoteName = sDate & "," & monthFirstDate & "," & monthLastDate

        startProgressBar("Loading Travel By Sales Point Report...")
        Cursor = Cursors.WaitCursor
        thread.RunWorkerAsync(reportName)
    End Sub

    ''' <summary>
    ''' This handler uses the same dialog and string-built dates as Travel By Hour, with the sales
    ''' point report's refusal of early starts.
    ''' </summary>
    Private Sub MultiplePassengersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MultiplePassengersToolStripMenuItem.Click
        frmMonthRangeSelect.Text = "Multiple Passengers"

        If frmMonthRangeSelect.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        Dim sDate As String = ""
        Dim monthLastDate As String = ""
        Dim monthFirstDate As String = ""
        Dim reportName As String = ""

        With frmMonthRangeSelect
            If .udStartYear.Value = .udEndYear.Value And .comStartMonth.SelectedIndex = .comEndMonth.SelectedIndex Then
                sDate = .comStartMonth.Text & " " & .udStartYear.Value.ToString
            Else
                sDate = .comStartMonth.Text & " " & .udStartYear.Value.ToString & " - " & .comEndMonth.Text & " " & .udEndYear.Value.ToString
            End If

            If .comStartMonth.SelectedIndex < 9 Then
                monthFirstDate = "01/0" & (.comStartMonth.SelectedIndex + 1).ToString & "/" & .udStartYear.Value.ToString
            Else
                monthFirstDate = "01/" & (.comStartMonth.SelectedIndex + 1).ToString & "/" & .udStartYear.Value.ToString
            End If

            Dim yr As Integer = CInt(.udEndYear.Value)
            Dim mth As Integer = .comEndMonth.SelectedIndex + 1
            Dim numDays As Integer = System.DateTime.DaysInMonth(CInt(.udEndYear.Value), .comEndMonth.SelectedIndex + 1)

            If .comEndMonth.SelectedIndex < 9 Then
                monthLastDate = numDays.ToString & "/0" & (.comEndMonth.SelectedIndex + 1).ToString & "/" & .udEndYear.Value.ToString
            Else
                monthLastDate = numDays.ToString & "/" & (.comEndMonth.SelectedIndex + 1).ToString & "/" & .udEndYear.Value.ToString
            End If

            ' This report has no TLT2 variant. Any accepted start year after 2011 uses TL, and
            ' 2011 is accepted only from month 11.
            If .udStartYear.Value < 2011 Then
                MsgBox("This report can only be run for dates starting after 01/10/2011!", MsgBoxStyle.Exclamation)
                Exit Sub
            Else
                reportName = "Reports_MultiplePassengers"
                If .udStartYear.Value > 2011 Then
                    ' A start of January 2015 gives Reports_MultiplePassengersTL, where the sales
                    ' point report would take TLT2.
                    reportName = "Reports_MultiplePassengersTL"
                ElseIf .udStartYear.Value = 2011 Then
                    If .comStartMonth.SelectedIndex >= 10 Then
                        reportName = "Reports_MultiplePassengersTL"
                    Else
                        MsgBox("This report can only be run for dates starting after 01/10/2011!", MsgBoxStyle.Exclamation)
                        Exit Sub
                    End If
                End If
            End If
        End With

        ' December 2011 alone gives "December 2011,01/12/2011,31/12/2011".
        remoteName = sDate & "," & monthFirstDate & "," & monthLastDate

        startProgressBar("Loading Multiple Passengers Report...")
        Cursor = Cursors.WaitCursor
        thread.RunWorkerAsync(reportName)
    End Sub

    Private Sub ETicketScannedEventsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ETicketScannedEventsToolStripMenuItem.Click
        frmDWTETickets.MdiParent = Me
        frmDWTETickets.Show()
        frmDWTETickets.BringToFront()
    End Sub

    Private Sub mnuManageETickets_Click(sender As Object, e As EventArgs) Handles mnuManageETickets.Click
        frmManageETickets.MdiParent = Me
        frmManageETickets.Show()
        frmManageETickets.BringToFront()
    End Sub

    Private Sub MultiplePassengersWebBookingsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MultiplePassengersWebBookingsToolStripMenuItem.Click
        ' The web bookings report accepts any start, so this handler shows no refusal message.
        frmMonthRangeSelect.Text = "Multiple Passengers (Web Bookings)"

        If frmMonthRangeSelect.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        Dim sDate As String = ""
        Dim monthLastDate As String = ""
        Dim monthFirstDate As String = ""
        Dim reportName As String = ""

        With frmMonthRangeSelect
            If .udStartYear.Value = .udEndYear.Value And .comStartMonth.SelectedIndex = .comEndMonth.SelectedIndex Then
                sDate = .comStartMonth.Text & " " & .udStartYear.Value.ToString
            Else
                sDate = .comStartMonth.Text & " " & .udStartYear.Value.ToString & " - " & .comEndMonth.Text & " " & .udEndYear.Value.ToString
            End If

            If .comStartMonth.SelectedIndex < 9 Then
                monthFirstDate = "01/0" & (.comStartMonth.SelectedIndex + 1).ToString & "/" & .udStartYear.Value.ToString
            Else
                monthFirstDate = "01/" & (.comStartMonth.SelectedIndex + 1).ToString & "/" & .udStartYear.Value.ToString
            End If

            Dim yr As Integer = CInt(.udEndYear.Value)
            Dim mth As Integer = .comEndMonth.SelectedIndex + 1
            Dim numDays As Integer = System.DateTime.DaysInMonth(CInt(.udEndYear.Value), .comEndMonth.SelectedIndex + 1)

            If .comEndMonth.SelectedIndex < 9 Then
                monthLastDate = numDays.ToString & "/0" & (.comEndMonth.SelectedIndex + 1).ToString & "/" & .udEndYear.Value.ToString
            Else
                monthLastDate = numDays.ToString & "/" & (.comEndMonth.SelectedIndex + 1).ToString & "/" & .udEndYear.Value.ToString
            End If
        End With

        ' The web bookings report has a single variant and no start-date limit, so the name is set
        ' after the dialog values are read.
        reportName = "Reports_MultiplePassengersWeb"
        ' The three-part string matches the other month reports, and only the report name differs.
        remoteName = sDate & "," & monthFirstDate & "," & monthLastDate

        startProgressBar("Loading Multiple Passengers (Web Bookings) Report...")
        Cursor = Cursors.WaitCursor
        thread.RunWorkerAsync(reportName)
    End Sub

    Private Sub mnuTourEastSales_Click(sender As Object, e As EventArgs) Handles mnuTourEastSales.Click
        ' frmFinanceTourEast's Load hands its month and year controls, four figure boxes and
        ' buttons to loadFigures, along with the Tour East server action names.
        frmFinanceTourEast.MdiParent = Me
        frmFinanceTourEast.Show()
        frmFinanceTourEast.BringToFront()
    End Sub

    Private Sub Button1ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles Button1ToolStripMenuItem.Click, ToolStripButton36.Click
        ' The summary opens on this month: remoteID holds "year|month index".
        General.remoteID = Today.Year & "|" & (Today.Month - 1)
        frmMonthlySummary.MdiParent = Me
        frmMonthlySummary.Show()
        frmMonthlySummary.BringToFront()
    End Sub

    Private Sub mnuMonthlyActuals_Click(sender As Object, e As EventArgs) Handles mnuMonthlyActuals.Click
        frmFinanceMonthlyActuals.MdiParent = Me
        frmFinanceMonthlyActuals.Show()
        frmFinanceMonthlyActuals.BringToFront()
    End Sub

    Private Sub mnuMonthlyTargets_Click(sender As Object, e As EventArgs) Handles mnuMonthlyTargets.Click, tsMonthlyTargets.Click
        ' Monthly targets also opens from the tsMonthlyTargets toolbar button.
        frmFinanceMonthlyTargets.MdiParent = Me
        frmFinanceMonthlyTargets.Show()
        frmFinanceMonthlyTargets.BringToFront()
    End Sub

    Private Sub mnuNonTicketedTransfers_Click(sender As Object, e As EventArgs) Handles mnuNonTicketedTransfers.Click, tsNonTicketedTransfers.Click
        frmFinanceNonTicketedTransfers.MdiParent = Me
        frmFinanceNonTicketedTransfers.Show()
        frmFinanceNonTicketedTransfers.BringToFront()
    End Sub

    Private Sub LimousineSurchargesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles LimousineSurchargesToolStripMenuItem.Click
        ' Limousine surcharges is a finance window of its own, separate from both limousine ticket
        ' forms above.
        frmFinanceLimousineSurcharges.MdiParent = Me
        frmFinanceLimousineSurcharges.Show()
        frmFinanceLimousineSurcharges.BringToFront()
    End Sub

    Private Sub mnuRefundsSpecify_Click(sender As Object, e As EventArgs) Handles mnuRefundsSpecify.Click
        ' Specified refunds open frmFinanceRefunds, while the reservations refunds item below
        ' opens frmRefundMonthly.
        frmFinanceRefunds.MdiParent = Me
        frmFinanceRefunds.Show()
        frmFinanceRefunds.BringToFront()
    End Sub

    Private Sub mnuRefundsReservations_Click(sender As Object, e As EventArgs) Handles mnuRefundsReservations.Click
        frmRefundMonthly.MdiParent = Me
        frmRefundMonthly.Show()
        frmRefundMonthly.BringToFront()
    End Sub

    Private Sub mnuExternalProductRecordSale_Click(sender As Object, e As EventArgs) Handles mnuExternalProductRecordSale.Click, tsExternalProductRecordSale.Click
        ' The external product sale form and its monthly progress below each answer both a menu
        ' item and a toolbar button.
        frmExternalProduct.MdiParent = Me
        frmExternalProduct.Show()
        frmExternalProduct.BringToFront()
    End Sub

    Private Sub mnuExternalProductMonthlyProgress_Click(sender As Object, e As EventArgs) Handles mnuExternalProductMonthlyProgress.Click, tsExternalProductMonthlyProgress.Click
        frmExternalProductMonthly.MdiParent = Me
        frmExternalProductMonthly.Show()
        frmExternalProductMonthly.BringToFront()
    End Sub

    Private Sub mnuTicketEditor_Click(sender As Object, e As EventArgs) Handles mnuTicketEditor.Click
        frmTicketEditor.MdiParent = Me
        frmTicketEditor.Show()
        frmTicketEditor.BringToFront()
    End Sub

    ' Ticket maintenance is the green ticket groups' screen.
    Private Sub mnuGreenTickets_Click(sender As Object, e As EventArgs) Handles mnuGreenTickets.Click, mnuTicketMaintenance.Click
        frmManageGreenTickets.MdiParent = Me
        frmManageGreenTickets.Show()
        frmManageGreenTickets.BringToFront()
    End Sub

    Private Sub ETicketNumberToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ETicketNumberToolStripMenuItem.Click
        frmReservationSearchETicket.MdiParent = Me
        frmReservationSearchETicket.Show()
        frmReservationSearchETicket.BringToFront()
    End Sub

    Private Sub mnuUserNotifications_Click(sender As Object, e As EventArgs) Handles mnuUserNotifications.Click
        ' Only these five user IDs may edit notifications. The IDs are compared as strings, so
        ' they must match exactly.
        If tabsUserID <> "1" And tabsUserID <> "3" And tabsUserID <> "32" And tabsUserID <> "106" And tabsUserID <> "89" Then
            ' A refused user sees this message and returns before frmNotifications is created or
            ' shown.
            MsgBox("You do not have permissions to modify notifications!", MsgBoxStyle.Exclamation)

            Exit Sub
        End If

        frmNotifications.MdiParent = Me
        frmNotifications.Show()
        frmNotifications.BringToFront()
    End Sub

    Private Sub TimerNotification_Tick(sender As Object, e As EventArgs) Handles TimerNotification.Tick
        ' The count is kept outside this handler, so it carries over between ticks, and this
        ' handler never resets it.
        notificationSecond += 1

        ' notificationSecond counts ticks, so the check happens on the second tick, and the timer
        ' interval sets how long that takes.
        If notificationSecond >= 2 Then
            ' The timer is disabled before the server call and the modal dialog. Ticks raised
            ' while the dialog pumps messages therefore cannot start a second check. Nothing here
            ' turns the timer back on, so the check runs once.
            TimerNotification.Enabled = False

            Cursor = Cursors.WaitCursor

            ' The server call runs on the UI thread, hence the wait cursor around it.
            Dim webConn As New Web

            webConn.Action = "Notifications"
            webConn.ExtraArgs = "&SubAction=Check"
            webConn.ConnectToWebServer()

            ' On failure the server's message is shown, and the cursor is reset before the early
            ' exit so it does not stay busy.
            If Not webConn.result Then
                MsgBox(webConn.serverMessage, MsgBoxStyle.Exclamation)
                webConn = Nothing
                Cursor = Cursors.Default
                Exit Sub
            Else
                ' An empty server message means there is nothing to read, so the dialog opens only
                ' when the message is not empty.
                If webConn.serverMessage <> "" Then
                    ' ShowDialog blocks this handler until the user closes the dialog. The
                    ' server's text is not handed to the dialog here.
                    frmNotificationsShow.ShowDialog()
                End If
            End If

            webConn = Nothing
            ' The cursor is restored only after the dialog closes.
            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub WalkUpSpecialsToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles WalkUpSpecialsToolStripMenuItem.Click
        frmQRSpecials.MdiParent = Me
        frmQRSpecials.Show()
        frmQRSpecials.BringToFront()
    End Sub

    Private Sub UnscannedETicketsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UnscannedETicketsToolStripMenuItem.Click
        ' Unscanned eTickets opens frmDWTETicketsUnused. UnusedTicketsToolStripMenuItem_Click
        ' below opens the ticket book counterpart, frmDWTTBTicketsUnused.
        frmDWTETicketsUnused.MdiParent = Me
        frmDWTETicketsUnused.Show()
        frmDWTETicketsUnused.BringToFront()
    End Sub

    Private Sub mnuCBDGroupFare_Click(sender As Object, e As EventArgs) Handles mnuCBDGroupFare.Click
        frmFaresCBDGroup.MdiParent = Me
        frmFaresCBDGroup.Show()
        frmFaresCBDGroup.BringToFront()
    End Sub

    Private Sub mnuStopSell_Click(sender As Object, e As EventArgs) Handles mnuStopSell.Click
        ' Stop Sell opens frmReservationsBlackListedTravel, a form whose name does not match the
        ' menu text.
        frmReservationsBlackListedTravel.MdiParent = Me
        frmReservationsBlackListedTravel.Show()
        frmReservationsBlackListedTravel.BringToFront()
    End Sub

    Private Sub mnuTrackworkDates_Click(sender As Object, e As EventArgs) Handles mnuTrackworkDates.Click
        ' Trackwork Dates opens frmTimetablePublicHolidays, also a form whose name differs from
        ' its menu text.
        frmTimetablePublicHolidays.MdiParent = Me
        frmTimetablePublicHolidays.Show()
        frmTimetablePublicHolidays.BringToFront()
    End Sub

    Private Sub mnuQueryETickets_Click(sender As Object, e As EventArgs) Handles mnuQueryETickets.Click
        frmQueryETickets.MdiParent = Me
        frmQueryETickets.Show()
        frmQueryETickets.BringToFront()
    End Sub

    Private Sub DailyWebsiteRevenueAndTripsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DailyWebsiteRevenueAndTripsToolStripMenuItem.Click
        ' Website revenue and trips come in separate daily and monthly forms, this one and the
        ' next.
        frmDWTWebRTDaily.MdiParent = Me
        frmDWTWebRTDaily.Show()
        frmDWTWebRTDaily.BringToFront()
    End Sub

    Private Sub MonthlyWebsiteRevenueTripsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MonthlyWebsiteRevenueTripsToolStripMenuItem.Click
        frmDWTWebRTMonthly.MdiParent = Me
        frmDWTWebRTMonthly.Show()
        frmDWTWebRTMonthly.BringToFront()
    End Sub

    Private Sub mnuQueryTicketBookTicket_Click(sender As Object, e As EventArgs) Handles mnuQueryTicketBookTicket.Click
        ' The ticket book query, scan events and unused tickets items below each open a separate
        ' form.
        frmQueryTicketBookTickets.MdiParent = Me
        frmQueryTicketBookTickets.Show()
        frmQueryTicketBookTickets.BringToFront()
    End Sub

    Private Sub ScanEventsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ScanEventsToolStripMenuItem.Click
        frmDWTTBTickets.MdiParent = Me
        frmDWTTBTickets.Show()
        frmDWTTBTickets.BringToFront()
    End Sub

    Private Sub UnusedTicketsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UnusedTicketsToolStripMenuItem.Click
        frmDWTTBTicketsUnused.MdiParent = Me
        frmDWTTBTicketsUnused.Show()
        frmDWTTBTicketsUnused.BringToFront()
    End Sub

    Private Sub DailyTotalsToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles DailyTotalsToolStripMenuItem3.Click
        ' eTicket daily and monthly totals are likewise two separate forms.
        frmDWTETicketDaily.MdiParent = Me
        frmDWTETicketDaily.Show()
        frmDWTETicketDaily.BringToFront()
    End Sub

    Private Sub MonthlyTotalsToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles MonthlyTotalsToolStripMenuItem3.Click
        frmDWTETicketMonthly.MdiParent = Me
        frmDWTETicketMonthly.Show()
        frmDWTETicketMonthly.BringToFront()
    End Sub

    Private Sub mnuAgentCommissions_Click(sender As Object, e As EventArgs) Handles mnuAgentCommissions.Click
        frmFaresCommissions.MdiParent = Me
        frmFaresCommissions.Show()
        frmFaresCommissions.BringToFront()
    End Sub

    Private Sub mnuAgentCommissionSpecials_Click(sender As Object, e As EventArgs) Handles mnuAgentCommissionSpecials.Click
        frmFaresCommissionSpecials.MdiParent = Me
        frmFaresCommissionSpecials.Show()
        frmFaresCommissionSpecials.BringToFront()
    End Sub

    Private Sub mnuAgentIncentives_Click(sender As Object, e As EventArgs) Handles mnuAgentIncentives.Click
        frmFaresIncentives.MdiParent = Me
        frmFaresIncentives.Show()
        frmFaresIncentives.BringToFront()
    End Sub

    Private Sub CBDWebFaresToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles CBDWebFaresToolStripMenuItem.Click
        ' The three web fare items open one travel agent form per fare group: CBD, suburban and
        ' Jalnonia Connect.
        frmTravelAgentWebCBD.MdiParent = Me
        frmTravelAgentWebCBD.Show()
        frmTravelAgentWebCBD.BringToFront()
    End Sub

    Private Sub SuburbanFaresToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles SuburbanFaresToolStripMenuItem.Click
        frmTravelAgentWebSuburban.MdiParent = Me
        frmTravelAgentWebSuburban.Show()
        frmTravelAgentWebSuburban.BringToFront()
    End Sub

    Private Sub JalnoniaConnectWebFaresToolStripMenuItem_Click_1(sender As Object, e As EventArgs) Handles JalnoniaConnectWebFaresToolStripMenuItem.Click
        frmTravelAgentWebJalnoniaConnect.MdiParent = Me
        frmTravelAgentWebJalnoniaConnect.Show()
        frmTravelAgentWebJalnoniaConnect.BringToFront()
    End Sub

    Private Sub mnuSuburbanSlidingFare_Click(sender As Object, e As EventArgs) Handles mnuSuburbanSlidingFare.Click
        frmFaresZonesSliding.MdiParent = Me
        frmFaresZonesSliding.Show()
        frmFaresZonesSliding.BringToFront()
    End Sub

    Private Sub mnuACCustomFare_Click(sender As Object, e As EventArgs)
        frmFaresConnectCustom.MdiParent = Me
        frmFaresConnectCustom.Show()
        frmFaresConnectCustom.BringToFront()
    End Sub

    Private Sub mnuACSlidingFare_Click(sender As Object, e As EventArgs)
        frmFaresConnectSliding.MdiParent = Me
        frmFaresConnectSliding.Show()
        frmFaresConnectSliding.BringToFront()
    End Sub

    Private Sub mnuAgentMonthlyRebates_Click(sender As Object, e As EventArgs) Handles mnuAgentMonthlyRebates.Click
        frmFinanceRebates.MdiParent = Me
        frmFinanceRebates.Show()
        frmFinanceRebates.BringToFront()
    End Sub

    Private Sub FareGapToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FareGapToolStripMenuItem.Click
        ' Fare gap and off-peak gap are separate DWT forms, and the tram gap below is a fares
        ' form.
        frmDWTTranslinkFareGap.MdiParent = Me
        frmDWTTranslinkFareGap.Show()
        frmDWTTranslinkFareGap.BringToFront()
    End Sub

    Private Sub OffPeakGapToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles OffPeakGapToolStripMenuItem.Click
        frmDWTTranslinkOffpeakGap.MdiParent = Me
        frmDWTTranslinkOffpeakGap.Show()
        frmDWTTranslinkOffpeakGap.BringToFront()
    End Sub

    Private Sub mnuTramGap_Click(sender As Object, e As EventArgs) Handles mnuTramGap.Click
        frmFaresTramGap.MdiParent = Me
        frmFaresTramGap.Show()
        frmFaresTramGap.BringToFront()
    End Sub

    Private Sub mnuExternalProductCommissions_Click(sender As Object, e As EventArgs) Handles mnuExternalProductCommissions.Click
        frmExternalCommissions.MdiParent = Me
        frmExternalCommissions.Show()
        frmExternalCommissions.BringToFront()
    End Sub

    Private Sub mnuAirlineTransfers_Click(sender As Object, e As EventArgs) Handles mnuAirlineTransfers.Click
        ' Airline transfers opens frmFaresTerminalTransfers.
        frmFaresTerminalTransfers.MdiParent = Me
        frmFaresTerminalTransfers.Show()
        frmFaresTerminalTransfers.BringToFront()
    End Sub

    Private Sub mnuQRStationList_Click(sender As Object, e As EventArgs) Handles mnuQRStationList.Click
        ' The three QR items open the station list, suburban line and station class forms in turn.
        frmFaresStations.MdiParent = Me
        frmFaresStations.Show()
        frmFaresStations.BringToFront()
    End Sub

    Private Sub mnuQRSuburbanLines_Click(sender As Object, e As EventArgs) Handles mnuQRSuburbanLines.Click
        frmQRLines.MdiParent = Me
        frmQRLines.Show()
        frmQRLines.BringToFront()
    End Sub

    Private Sub mnuQRStationClasses_Click(sender As Object, e As EventArgs) Handles mnuQRStationClasses.Click
        frmQRClasses.MdiParent = Me
        frmQRClasses.Show()
        frmQRClasses.BringToFront()
    End Sub

    Private Sub GoExploreCardToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GoExploreCardToolStripMenuItem.Click
        frmDWTTranslinkGoExplore.MdiParent = Me
        frmDWTTranslinkGoExplore.Show()
        frmDWTTranslinkGoExplore.BringToFront()
    End Sub

    Private Sub WelcomeMessagesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WelcomeMessagesToolStripMenuItem.Click
        ' Welcome messages opens the SMS settings form.
        frmSMSSettings.MdiParent = Me
        frmSMSSettings.Show()
        frmSMSSettings.BringToFront()
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        ' ToolStripMenuItem1 opens the broadcast SMS form.
        frmBroadcastSMS.MdiParent = Me
        frmBroadcastSMS.Show()
        frmBroadcastSMS.BringToFront()
    End Sub

    Private Sub IndividualBookingSMSToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles IndividualBookingSMSToolStripMenuItem.Click
        ' Individual booking SMS opens frmBookingSMS, a separate form from the broadcast one.
        frmBookingSMS.MdiParent = Me
        frmBookingSMS.Show()
        frmBookingSMS.BringToFront()
    End Sub
End Class
