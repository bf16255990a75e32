' Opens the application's MDI child forms from paired toolbar buttons and menu items, sends the
' Print command to whichever supported child form is active, and runs server requests on the
' thread BackgroundWorker. Each open handler attaches the form's VB default instance to this
' window as its MDI parent, shows it and brings it forward, so repeated clicks reuse one instance
' per form. Callers start work by passing an action string to thread.RunWorkerAsync. thread_DoWork
' turns that string into a Web object's Action and ExtraArgs, connects, and hands the Web object
' back through e.Result. Many report cases also read remoteName on the worker thread, so it must
' be set before the worker starts.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Open Modules"

    ''' <summary>
    ''' The toolbar button and the menu item run identical code. A change to how conferences open
    ''' must be made in both handlers, or the two entry points will behave differently.
    ''' </summary>
    Private Sub ToolStripButton11_Click(sender As System.Object, e As System.EventArgs) Handles tsConferences.Click
        ' MdiParent is set before Show so the form opens inside this window's client area rather
        ' than as a separate top-level window.
        frmConferences.MdiParent = Me
        frmConferences.Show()
        ' If the form is already visible, Show does nothing more. BringToFront is what raises it
        ' above the other MDI children when it was hidden behind them.
        frmConferences.BringToFront()
    End Sub

    Private Sub ConferencesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles mnuConferences.Click
        frmConferences.MdiParent = Me
        frmConferences.Show()
        frmConferences.BringToFront()
    End Sub

#End Region

#Region "Open Custom Search Forms"
    ''' <summary>
    ''' The search forms below follow the same toolbar-plus-menu pairing. Name, number, travel-date
    ''' and conference searches each have two handlers that open the same default instance. Agent,
    ''' voucher and booking-date searches are reachable only from the menu.
    ''' </summary>
    Private Sub ToolStripButton8_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton8.Click
        frmReservationSearchNumber.MdiParent = Me
        frmReservationSearchNumber.Show()
        frmReservationSearchNumber.BringToFront()
    End Sub

    Private Sub ReservationNumberToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ReservationNumberToolStripMenuItem.Click
        frmReservationSearchNumber.MdiParent = Me
        frmReservationSearchNumber.Show()
        frmReservationSearchNumber.BringToFront()
    End Sub

    Private Sub PassengerNameToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PassengerNameToolStripMenuItem.Click
        frmReservationSearchName.MdiParent = Me
        frmReservationSearchName.Show()
        frmReservationSearchName.BringToFront()
    End Sub

    Private Sub ToolStripButton9_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton9.Click
        frmReservationSearchName.MdiParent = Me
        frmReservationSearchName.Show()
        frmReservationSearchName.BringToFront()
    End Sub

    Private Sub TravelAgentToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles TravelAgentToolStripMenuItem.Click
        frmReservationSearchAgent.MdiParent = Me
        frmReservationSearchAgent.Show()
        frmReservationSearchAgent.BringToFront()
    End Sub

    Private Sub VoucherNumberToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles VoucherNumberToolStripMenuItem.Click
        frmReservationSearchVoucher.MdiParent = Me
        frmReservationSearchVoucher.Show()
        frmReservationSearchVoucher.BringToFront()
    End Sub

    Private Sub ToolStripButton10_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton10.Click
        frmReservationSearchTravelDate.MdiParent = Me
        frmReservationSearchTravelDate.Show()
        frmReservationSearchTravelDate.BringToFront()
    End Sub

    Private Sub ForwardDateToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ForwardDateToolStripMenuItem.Click
        frmReservationSearchTravelDate.MdiParent = Me
        frmReservationSearchTravelDate.Show()
        frmReservationSearchTravelDate.BringToFront()
    End Sub

    Private Sub BookingDateToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles BookingDateToolStripMenuItem.Click
        frmReservationSearchBookingDate.MdiParent = Me
        frmReservationSearchBookingDate.Show()
        frmReservationSearchBookingDate.BringToFront()
    End Sub

    Private Sub ToolStripButton12_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton12.Click
        frmReservationSearchConference.MdiParent = Me
        frmReservationSearchConference.Show()
        frmReservationSearchConference.BringToFront()
    End Sub

    Private Sub ConferenceToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ConferenceToolStripMenuItem.Click
        frmReservationSearchConference.MdiParent = Me
        frmReservationSearchConference.Show()
        frmReservationSearchConference.BringToFront()
    End Sub
#End Region

#Region "Manifest Functions"
    ''' <summary>
    ''' The manifest form opened here is the default instance, which is the same object mnuPrint
    ''' later calls printManifest on.
    ''' </summary>
    Private Sub ToolStripButton7_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton7.Click
        frmReservationManifest.MdiParent = Me
        frmReservationManifest.Show()
        frmReservationManifest.BringToFront()
    End Sub


    Private Sub ManifestToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ManifestToolStripMenuItem.Click
        frmReservationManifest.MdiParent = Me
        frmReservationManifest.Show()
        frmReservationManifest.BringToFront()
    End Sub

    ''' <summary>
    ''' Print dispatches on the type of the active MDI child. When no child is active,
    ''' ActiveMdiChild is Nothing, every TypeOf test is False, and the click does nothing. It also
    ''' does nothing for any child type not listed.
    ''' </summary>
    Private Sub mnuPrint_Click(sender As Object, e As EventArgs) Handles mnuPrint.Click
        If TypeOf (ActiveMdiChild) Is frmReservationManifest Then
            ' This branch calls the default frmReservationManifest instance rather than casting
            ' ActiveMdiChild. That works because the manifest handlers above only ever open the
            ' default instance.
            frmReservationManifest.printManifest()
        ElseIf TypeOf (ActiveMdiChild) Is frmReports Then
            ' The assignment narrows Form to frmReports without an explicit cast. The TypeOf check
            ' just above guarantees it cannot fail at run time.
            Dim reports As frmReports = ActiveMdiChild
            ' Printing for reports goes through the print dialog of the form's browser member, so
            ' the user picks the printer and settings there.
            reports.browser.ShowPrintDialog()
        ElseIf TypeOf (ActiveMdiChild) Is frmReservation Then
            ' Same pattern as reports: the TypeOf check makes this implicit narrowing safe, and
            ' the booking form prints itself.
            Dim bookingForm As frmReservation = ActiveMdiChild
            bookingForm.printBooking()
        End If

    End Sub
#End Region

#Region "Reload functions"
    ''' <summary>
    ''' The progress bar and wait cursor are set before the worker starts. This method does not
    ''' restore the cursor or stop the progress bar afterwards.
    ''' </summary>
    Private Sub ReloadScheduleToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ReloadScheduleToolStripMenuItem.Click
        startProgressBar("Reloading daily train schedule...")
        Cursor = Cursors.WaitCursor
        ' "ReloadTrains" matches none of the report cases in thread_DoWork, so it reaches Case
        ' Else and becomes the Web Action itself, with empty ExtraArgs.
        ' BackgroundWorker.RunWorkerAsync throws InvalidOperationException if the worker is still
        ' busy with an earlier request.
        thread.RunWorkerAsync("ReloadTrains")
    End Sub
#End Region

#Region "Threaded"


    ''' <summary>
    ''' Runs on a thread-pool thread, so it must not touch controls. The only shared state it reads
    ''' is remoteName. Whatever it produces reaches the completion handler only through e.Result.
    ''' </summary>
    Private Sub thread_DoWork(sender As System.Object, e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork
        ' e.Argument is an Object and is converted to String here. Every caller is expected to
        ' pass one of the action strings matched below.
        Dim TheAction As String = e.Argument
        ' A fresh Web object is built for each run. Action and ExtraArgs set by one request never
        ' leak into the next.
        Dim webConnection As New Web


        ' Every "Reports_" case sets Action to "Reports" and builds ExtraArgs as "&SubAction="
        ' plus the name after the prefix. Some append nothing more, some append Month=, Dates= or
        ' ThisDate= followed by remoteName. Adding a report means adding a case here with the
        ' right parameter shape.
        Select Case TheAction
            ' These customer-sales cases send only the SubAction. For them, remoteName is ignored
            ' even if it has been set.
            Case "Reports_OfflineSales"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=OfflineSales"

            Case "Reports_CustomerSalesCBD"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=CustomerSalesCBD"

            Case "Reports_CustomerSalesCBDCount"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=CustomerSalesCBDCount"

            Case "Reports_CustomerSalesAC"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=CustomerSalesAC"

            Case "Reports_CustomerSalesSP"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=CustomerSalesSP"

            Case "Reports_CustomerSalesBP"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=CustomerSalesBP"

            Case "Reports_QRInvoice"
                webConnection.Action = "Reports"
                ' Worked example: if remoteName holds M, this produces
                ' "&SubAction=QRInvoice&Month=M". remoteName is concatenated as-is, so its text
                ' must already be in the form the server expects.
                webConnection.ExtraArgs = "&SubAction=QRInvoice&Month=" + remoteName

            Case "Reports_BalanceSheet"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=BalanceSheet&Month=" + remoteName

            Case "Reports_BalanceSheetTL"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=BalanceSheetTL&Month=" + remoteName

            Case "Reports_BalanceSheetTLT2"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=BalanceSheetTLT2&Month=" + remoteName

            Case "Reports_TravelByLine"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=TravelByLine&Month=" + remoteName

            Case "Reports_TravelByLineTL"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=TravelByLineTL&Month=" + remoteName

            Case "Reports_TravelByLineTLT2"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=TravelByLineTLT2&Month=" + remoteName

            Case "Reports_TravelByStation"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=TravelByStation&Month=" + remoteName

            Case "Reports_TravelByStationTL"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=TravelByStationTL&Month=" + remoteName

            Case "Reports_TravelByStationTLT2"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=TravelByStationTLT2&Month=" + remoteName

            Case "Reports_TravelByAirport"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=TravelByAirport&Month=" + remoteName

            Case "Reports_TravelByAirportTL"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=TravelByAirportTL&Month=" + remoteName

            Case "Reports_TravelByAirportTLT2"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=TravelByAirportTLT2&Month=" + remoteName

            Case "Reports_TravelByHour"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=TravelByHour&Month=" + remoteName

            Case "Reports_TravelByHourTL"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=TravelByHourTL&Month=" + remoteName

            Case "Reports_TravelByHourTLT2"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=TravelByHourTLT2&Month=" + remoteName

            Case "Reports_TravelBySalesPoint"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=TravelBySalesPoint&Month=" + remoteName

            Case "Reports_TravelBySalesPointTL"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=TravelBySalesPointTL&Month=" + remoteName

            Case "Reports_TravelBySalesPointTLT2"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=TravelBySalesPointTLT2&Month=" + remoteName

            Case "Reports_TravelByTicketType"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=TravelByTicketType&Month=" + remoteName

            ' Unlike its sibling JalnoniaConnectTrips just below, this analysis sends no Month
            ' parameter.
            Case "Reports_JalnoniaConnectAnalysis"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=JalnoniaConnectAnalysis"

            Case "Reports_JalnoniaConnectTrips"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=JalnoniaConnectTrips&Month=" + remoteName

            ' Daily-takings and paper-ticket-yield reports use the Dates key instead of Month.
            ' remoteName carries the same raw text under that different parameter name.
            Case "Reports_DailyTakings"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=DailyTakings&Dates=" + remoteName

            Case "Reports_DailyTakingsTL"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=DailyTakingsTL&Dates=" + remoteName

            Case "Reports_PaperTicketYield"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=PaperTicketYield&Dates=" + remoteName

            Case "Reports_CBDvsSuburbanByStation"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=CBDvsSuburbanByStation&Month=" + remoteName

            Case "Reports_CBDvsSuburbanByStationTL"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=CBDvsSuburbanByStationTL&Month=" + remoteName

            ' The two monthly comparison reports send no period parameter, while their by-station
            ' counterparts above and below append Month.
            Case "Reports_CBDvsSuburbanMonthly"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=CBDvsSuburbanMonthly"

            Case "Reports_SinglesvsReturnsMonthly"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=SinglesvsReturnsMonthly"

            Case "Reports_SinglesvsReturnsByStation"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=SinglesvsReturnsByStation&Month=" + remoteName

            Case "Reports_SinglesvsReturnsByStationTL"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=SinglesvsReturnsByStationTL&Month=" + remoteName

            Case "Reports_MultiplePassengers"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=MultiplePassengers&Month=" + remoteName

            Case "Reports_MultiplePassengersTL"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=MultiplePassengersTL&Month=" + remoteName

            Case "Reports_MultiplePassengersWeb"
                webConnection.Action = "Reports"
                webConnection.ExtraArgs = "&SubAction=MultiplePassengersWeb&Month=" + remoteName

            Case "Reports_MarketShareAnalysis"
                webConnection.Action = "Reports"
                ' Market-share analysis is the only case keyed by ThisDate. It still takes its
                ' value from remoteName.
                webConnection.ExtraArgs = "&SubAction=MarketShareAnalysis&ThisDate=" + remoteName
            ' Any unmatched string, including "ReloadTrains", becomes the Web Action verbatim with
            ' no extra arguments. A misspelled report name therefore reaches the server as an
            ' unknown action instead of failing here.
            Case Else
                webConnection.Action = TheAction
                webConnection.ExtraArgs = ""

        End Select

        ' The connection call blocks, but only this worker thread, which keeps the UI responsive
        ' while the request runs.
        webConnection.ConnectToWebServer()

        ' The whole Web object is returned so the completion handler can read what the request
        ' produced. If ConnectToWebServer throws, BackgroundWorker reports the exception through
        ' e.Error of RunWorkerCompleted, and reading Result there rethrows it.
        e.Result = webConnection
    End Sub

#End Region

End Class
