' Completes work started elsewhere on frmMain and handles several main-window commands. When the
' `thread` worker finishes, its completion handler reads the `Web` result. On success it either
' refreshes the open timetable views or turns the server's reply into a named report through
' `General.loadReport`. It picks the report by rebuilding each query string from the shared
' `remoteName` field. Other handlers export the active MDI child to a file, open forms as MDI
' children, and poll for alerts on `timerAlert`. Before opening a reservation or walk-up form,
' they set the shared `remoteID`.
Imports System.ComponentModel
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Runs on the UI thread when the worker finishes. It stops the progress bar, restores the
    ''' cursor and then reads the `Web` object from `e.Result`. A failed request only shows the
    ''' server's message. A successful one is routed by its `Action` string, and for reports also by
    ''' its `ExtraArgs` string.
    ''' </summary>
    Private Sub thread_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted
        stopProgressBar()

        Cursor = Cursors.Default
        Dim result As Web = e.Result

        ' When `result` is `False`, `serverMessage` holds the error text to show, and no refresh
        ' or report happens.
        If result.result = False Then
            MsgBox(result.serverMessage, vbExclamation)
        Else
            ' "ReloadTrains" refreshes only the timetable views that are open. It checks every
            ' open form, so if both arrivals and departures are open, both reload.
            If result.Action = "ReloadTrains" Then
                For i As Integer = 0 To My.Application.OpenForms.Count - 1
                    If TypeOf My.Application.OpenForms(i) Is frmTimetableTodaysArrivals Then
                        frmTimetableTodaysArrivals.loadTimetable()
                    ElseIf TypeOf My.Application.OpenForms(i) Is frmTimetableTodaysDepartures Then
                        frmTimetableTodaysDepartures.loadTimetable()
                    End If
                Next
            ElseIf result.Action = "Reports" Then
                Cursor = Cursors.WaitCursor
                Refresh()

                ' Each branch matches `ExtraArgs` exactly. For reports without a parameter, the
                ' string is a fixed `SubAction` value, and `serverMessage` is passed on as the
                ' report body with a title chosen here.
                If result.ExtraArgs = "&SubAction=OfflineSales" Then
                    General.loadReport("Offline Sales", result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=CustomerSalesCBD" Then
                    General.loadReport("Customer Sales History - CBD Ticket Books", result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=CustomerSalesCBDCount" Then
                    General.loadReport("Customer Sales History - CBD Ticket Books Trip Count", result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=CustomerSalesAC" Then
                    General.loadReport("Customer Sales History - Jalnonia Connect", result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=CustomerSalesSP" Then
                    General.loadReport("Customer Sales History - SmartPass", result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=CustomerSalesBP" Then
                    General.loadReport("Customer Sales History - BrisbanePass", result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=JalnoniaConnectAnalysis" Then
                    General.loadReport("Jalnonia Connect Analysis", result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=QRInvoice&Month=" & remoteName Then
                    ' Only the first comma-separated part of `remoteName` goes into the title. For
                    ' "A,B" the title becomes "QR Invoice - A". A value without a comma is used
                    ' whole.
                    Dim ar() As String = remoteName.Split(",")
                    General.loadReport("QR Invoice - " & ar(0), result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=BalanceSheet&Month=" & remoteName Then
                    Dim ar() As String = remoteName.Split(",")
                    General.loadReport("Nett Revenue - " & ar(0), result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=BalanceSheetTL&Month=" & remoteName Then
                    Dim ar() As String = remoteName.Split(",")
                    General.loadReport("Nett Revenue - " & ar(0), result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=JalnoniaConnectTrips&Month=" & remoteName Then
                    Dim ar() As String = remoteName.Split(",")
                    General.loadReport("Jalnonia Connect Trips - " & ar(0), result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=BalanceSheetTLT2&Month=" & remoteName Then
                    Dim ar() As String = remoteName.Split(",")
                    General.loadReport("Nett Revenue - " & ar(0), result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=TravelByLine&Month=" & remoteName Then
                    Dim ar() As String = remoteName.Split(",")
                    General.loadReport("Travel By Line - " & ar(0), result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=TravelByLineTL&Month=" & remoteName Then
                    Dim ar() As String = remoteName.Split(",")
                    General.loadReport("Travel By Line - " & ar(0), result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=TravelByTicketType&Month=" & remoteName Then
                    Dim ar() As String = remoteName.Split(",")
                    General.loadReport("Travel By Ticket Type - " & ar(0), result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=TravelByLineTLT2&Month=" & remoteName Then
                    Dim ar() As String = remoteName.Split(",")
                    General.loadReport("Travel By Line - " & ar(0), result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=TravelByStation&Month=" & remoteName Then
                    Dim ar() As String = remoteName.Split(",")
                    General.loadReport("Travel By All Stations - " & ar(0), result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=TravelByStationTL&Month=" & remoteName Then
                    Dim ar() As String = remoteName.Split(",")
                    General.loadReport("Travel By All Stations - " & ar(0), result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=TravelByStationTLT2&Month=" & remoteName Then
                    Dim ar() As String = remoteName.Split(",")
                    General.loadReport("Travel By All Stations - " & ar(0), result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=TravelByAirport&Month=" & remoteName Then
                    Dim ar() As String = remoteName.Split(",")
                    General.loadReport("Travel By Airport Stations - " & ar(0), result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=TravelByAirportTL&Month=" & remoteName Then
                    Dim ar() As String = remoteName.Split(",")
                    General.loadReport("Travel By Airport Stations - " & ar(0), result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=TravelByAirportTLT2&Month=" & remoteName Then
                    Dim ar() As String = remoteName.Split(",")
                    General.loadReport("Travel By Airport Stations - " & ar(0), result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=TravelByHour&Month=" & remoteName Then
                    Dim ar() As String = remoteName.Split(",")
                    General.loadReport("Travel By Hour - " & ar(0), result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=TravelByHourTL&Month=" & remoteName Then
                    Dim ar() As String = remoteName.Split(",")
                    General.loadReport("Travel By Hour - " & ar(0), result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=TravelByHourTLT2&Month=" & remoteName Then
                    Dim ar() As String = remoteName.Split(",")
                    General.loadReport("Travel By Hour - " & ar(0), result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=TravelBySalesPoint&Month=" & remoteName Then
                    Dim ar() As String = remoteName.Split(",")
                    General.loadReport("Travel By SalesPoint - " & ar(0), result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=TravelBySalesPointTL&Month=" & remoteName Then
                    Dim ar() As String = remoteName.Split(",")
                    General.loadReport("Travel By SalesPoint - " & ar(0), result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=TravelBySalesPointTLT2&Month=" & remoteName Then
                    Dim ar() As String = remoteName.Split(",")
                    General.loadReport("Travel By SalesPoint - " & ar(0), result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=DailyTakings&Dates=" & remoteName Then
                    Dim ar() As String = remoteName.Split("|")
                    Dim Dup As Integer = ar.GetUpperBound(0)
                    General.loadReport("Daily Takings: " & ar(0) & " - " & ar(Dup), result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=DailyTakingsTL&Dates=" & remoteName Then
                    Dim ar() As String = remoteName.Split("|")
                    Dim Dup As Integer = ar.GetUpperBound(0)
                    General.loadReport("Daily Takings: " & ar(0) & " - " & ar(Dup), result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=PaperTicketYield&Dates=" & remoteName Then
                    Dim ar() As String = remoteName.Split("|")
                    Dim Dup1 As String = ar(0)
                    Dim Dup2 As String = ar(1)
                    General.loadReport("Paper Ticket Yield: " & Dup1 & " - " & Dup2, result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=CBDvsSuburbanByStation&Month=" & remoteName Then
                    Dim ar() As String = remoteName.Split(",")
                    General.loadReport("CBD vs Suburban by Station - " & ar(0), result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=CBDvsSuburbanByStationTL&Month=" & remoteName Then
                    Dim ar() As String = remoteName.Split(",")
                    General.loadReport("CBD vs Suburban by Station - " & ar(0), result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=CBDvsSuburbanMonthly" Then
                    General.loadReport("CBD vs Suburban Monthly", result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=SinglesvsReturnsByStation&Month=" & remoteName Then
                    Dim ar() As String = remoteName.Split(",")
                    General.loadReport("Singles vs Returns by Station - " & ar(0), result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=SinglesvsReturnsByStationTL&Month=" & remoteName Then
                    Dim ar() As String = remoteName.Split(",")
                    General.loadReport("Singles vs Returns by Station - " & ar(0), result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=MultiplePassengers&Month=" & remoteName Then
                    Dim ar() As String = remoteName.Split(",")
                    General.loadReport("Multiple Passengers - " & ar(0), result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=MultiplePassengersTL&Month=" & remoteName Then
                    Dim ar() As String = remoteName.Split(",")
                    General.loadReport("Multiple Passengers - " & ar(0), result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=SinglesvsReturnsMonthly" Then
                    General.loadReport("Singles vs Returns Monthly", result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=MultiplePassengersWeb&Month=" & remoteName Then
                    Dim ar() As String = remoteName.Split(",")
                    General.loadReport("Multiple Passengers (Web Bookings) - " & ar(0), result.serverMessage)
                ElseIf result.ExtraArgs = "&SubAction=MarketShareAnalysis&ThisDate=" & remoteName Then
                    General.loadReport("Market Share Analysis - " & remoteName, result.serverMessage)
                End If

                Cursor = Cursors.Default

            End If
        End If

        ' Clears the local reference to the finished result. The worker's `e.Result` is left as it
        ' is.
        result = Nothing

    End Sub


    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        frmOptions.ShowDialog()
    End Sub

    ''' <summary>
    ''' Exports the active MDI child to the path the user picks. Each known form type is sent to
    ''' that form's own save routine. Forms that show timetables or manifests use their dedicated
    ''' save methods, and the rest use `saveListView`.
    ''' </summary>
    Private Sub mnuSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSave.Click
        ' `DefaultExt`, `FileName` and `Filter` are reset before every `ShowDialog`.
        ' `mnuSaveReport_Click` uses the same `sd` object with html settings, so stale values
        ' would otherwise carry over.
        sd.DefaultExt = "*.xls"
        sd.FileName = ""
        sd.Filter = "Microsoft Excel Spreadsheet (*.xls)|*.xls"
        ' Cancelling leaves without writing anything or opening a file.
        If sd.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        Else
            ' The order of the `TypeOf` tests matters only where one form type derives from
            ' another. The first match wins, and at most one save routine runs.
            If TypeOf Me.ActiveMdiChild Is frmReservationManifest Then
                frmReservationManifest.saveManifest(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmReservationMatches Then
                frmReservationMatches.saveListView(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmReservationEOM Then
                frmReservationEOM.saveEOM(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmAffiliateEOM Then
                frmAffiliateEOM.saveEOM(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmReservationsBlackListedTravel Then
                frmReservationsBlackListedTravel.saveListView(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmPrebookedTravel Then
                frmPrebookedTravel.saveListView(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmPreGCTravel Then
                frmPreGCTravel.saveListView(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmConferences Then
                frmConferences.saveListView(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmFaresCommissions Then
                frmFaresCommissions.saveListView(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmFaresCommissionSpecials Then
                frmFaresCommissionSpecials.saveListView(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmExternalCommissions Then
                frmExternalCommissions.saveListView(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmFaresConnectBase Then
                frmFaresConnectBase.saveListView(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmFaresConnectCustom Then
                frmFaresConnectCustom.saveListView(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmFaresConnectSliding Then
                frmFaresConnectSliding.saveListView(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmFaresWalkupSpecials Then
                frmFaresWalkupSpecials.saveListView(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmFaresIncentives Then
                frmFaresIncentives.saveListView(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmFaresTicketBooks Then
                frmFaresTicketBooks.saveListView(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmFaresZonesBase Then
                frmFaresZonesBase.saveListView(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmFaresZonesSliding Then
                frmFaresZonesSliding.saveListView(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmFaresTramGap Then
                frmFaresTramGap.saveListView(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmFaresTerminalTransfers Then
                frmFaresTerminalTransfers.saveListView(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmFaresCBDGroup Then
                frmFaresCBDGroup.saveListView(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmTravelAgentWebCBD Then
                frmTravelAgentWebCBD.saveListView(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmTravelAgentWebSuburban Then
                frmTravelAgentWebSuburban.saveListView(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmTravelAgentWebJalnoniaConnect Then
                frmTravelAgentWebJalnoniaConnect.saveListView(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmOperatorConnect Then
                frmOperatorConnect.saveListView(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmTimetablePublicHolidays Then
                frmTimetablePublicHolidays.saveListView(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmUserReactivate Then
                frmUserReactivate.saveListView(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmTicketBookMonthly Then
                frmTicketBookMonthly.saveListView(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmTimetableFull Then
                frmTimetableFull.saveTimetable(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmTimetableTodaysDepartures Then
                frmTimetableTodaysDepartures.saveTimetable(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmTimetableTodaysArrivals Then
                frmTimetableTodaysArrivals.saveTimetable(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmDRADETOJobs Then
                frmDRADETOJobs.saveListView(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmPickupTimes Then
                frmPickupTimes.saveListView(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmExternalProductMonthly Then
                frmExternalProductMonthly.saveListView(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmRefundMonthly Then
                frmRefundMonthly.saveListView(sd.FileName)
            ElseIf TypeOf Me.ActiveMdiChild Is frmMonthlySummary Then
                frmMonthlySummary.saveListView(sd.FileName)
            End If

            ' After saving, the file is opened with the shell's associated program when the
            ' `openExcelFile` setting is on. Any failure of `Process.Start`, such as no associated
            ' program, is swallowed, so the save still completes quietly.
            Try
                If My.Settings.openExcelFile = True Then Process.Start(sd.FileName)
            Catch ex As Exception

            End Try

        End If
    End Sub

    ''' <summary>
    ''' File > Save Report: the active report's page, as frmReports holds it, written to a file.
    ''' </summary>
    Private Sub mnuSaveReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSaveReport.Click
        ' Does nothing unless the active MDI child is a `frmReports`. The cast on the next line
        ' relies on this check.
        If Not TypeOf ActiveMdiChild Is frmReports Then Exit Sub
        Dim report As frmReports = ActiveMdiChild
        sd.DefaultExt = "*.html"
        sd.FileName = ""
        sd.Filter = "Web Page (*.html)|*.html"
        If sd.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        ' The final `False` means an existing file at the chosen path is overwritten rather than
        ' appended to.
        My.Computer.FileSystem.WriteAllText(sd.FileName, report.myHTML, False)
    End Sub

    ''' <summary>
    ''' Menu and toolbar entries for the same view share one body. Setting `MdiParent` and calling
    ''' `Show` on the default instance either opens the form inside this window or keeps the one
    ''' already open. `BringToFront` then raises it above the other children.
    ''' </summary>
    Private Sub FullTimetableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FullTimetableToolStripMenuItem.Click
        frmTimetableFull.MdiParent = Me
        frmTimetableFull.Show()
        frmTimetableFull.BringToFront()
    End Sub

    Private Sub ToolStripButton13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton13.Click
        frmTimetableFull.MdiParent = Me
        frmTimetableFull.Show()
        frmTimetableFull.BringToFront()
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        frmTimetableTodaysArrivals.MdiParent = Me
        frmTimetableTodaysArrivals.Show()
        frmTimetableTodaysArrivals.BringToFront()
    End Sub

    Private Sub TodaysArrivalsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TodaysArrivalsToolStripMenuItem.Click
        frmTimetableTodaysArrivals.MdiParent = Me
        frmTimetableTodaysArrivals.Show()
        frmTimetableTodaysArrivals.BringToFront()
    End Sub

    Private Sub ToolStripButton2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        frmTimetableTodaysDepartures.MdiParent = Me
        frmTimetableTodaysDepartures.Show()
        frmTimetableTodaysDepartures.BringToFront()
    End Sub

    Private Sub TodaysScheduleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TodaysScheduleToolStripMenuItem.Click
        frmTimetableTodaysDepartures.MdiParent = Me
        frmTimetableTodaysDepartures.Show()
        frmTimetableTodaysDepartures.BringToFront()
    End Sub

    ''' <summary>
    ''' Counts timer ticks and does real work only on every 300th tick, resetting the counter to 0
    ''' at that point. The time between checks is therefore 300 times the timer's interval.
    ''' </summary>
    Private Sub timerAlert_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timerAlert.Tick
        alertSecond += 1
        If alertSecond >= 300 Then

            alertSecond = 0

            Cursor = Cursors.WaitCursor
            Dim bool As Boolean = False
            bool = tabsAlerts.CheckForUpdates

            If bool = True Then
                tray.BalloonTipTitle = "TABS Alerts"
                tray.BalloonTipText = tabsAlerts.AlertMessage

                ' A sound plays only when a file path is configured. `Background` mode returns at
                ' once, so the UI is not blocked. A missing or unreadable file throws, and the
                ' catch swallows it so the balloon still appears.
                If My.Settings.alertWAVFile <> "" Then
                    Try
                        My.Computer.Audio.Play(My.Settings.alertWAVFile, AudioPlayMode.Background)
                    Catch ex As Exception

                    End Try
                End If
                ' The balloon is shown only after the title and text are set above. The argument
                ' is the timeout passed to `ShowBalloonTip`.
                tray.ShowBalloonTip(5)
            End If
            If tabsAlerts.Count > 0 Then
                mnuViewAlerts.Enabled = True
            Else
                mnuViewAlerts.Enabled = False
            End If

            ' If an alerts window is open, it reloads so it matches the alerts just fetched. `Exit
            ' For` stops after the first match.
            For i As Integer = 0 To My.Application.OpenForms.Count - 1
                If TypeOf My.Application.OpenForms(i) Is frmAlerts Then
                    frmAlerts.loadAlerts()
                    Exit For
                End If
            Next

            Cursor = Cursors.Default

        End If
    End Sub

    Private Sub CheckConnectivityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckConnectivityToolStripMenuItem.Click
        checkConnectivity()
    End Sub

    ''' <summary>
    ''' Clicking the balloon restores a minimized main window and activates it by its caption
    ''' through `AppActivate`. It then opens or raises the alerts list inside this window.
    ''' </summary>
    Private Sub tray_BalloonTipClicked(ByVal sender As Object, ByVal e As System.EventArgs) Handles tray.BalloonTipClicked
        If WindowState = FormWindowState.Minimized Then WindowState = FormWindowState.Normal
        AppActivate(Text)

        frmAlerts.MdiParent = Me
        frmAlerts.Show()
        frmAlerts.BringToFront()
    End Sub

    Private Sub mnuViewAlerts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewAlerts.Click
        If WindowState = FormWindowState.Minimized Then WindowState = FormWindowState.Normal
        AppActivate(Text)

        frmAlerts.MdiParent = Me
        frmAlerts.Show()
        frmAlerts.BringToFront()
    End Sub


    ''' <summary>
    ''' Reopens the most recently used reservation. An empty `lastReservation` means there is
    ''' nothing to reopen.
    ''' </summary>
    Private Sub mnuReloadReservation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReloadReservation.Click
        If lastReservation = "" Then Exit Sub
        ' If a `frmReservation` already showing that ID is open, it is raised, so the same
        ' reservation never gets a second window.
        For i As Integer = 0 To My.Application.OpenForms.Count - 1
            If TypeOf My.Application.OpenForms(i) Is frmReservation Then
                Dim reservationForm As frmReservation = My.Application.OpenForms(i)
                If reservationForm.reservationID = lastReservation Then
                    reservationForm.BringToFront()
                    Exit Sub
                End If
            End If
        Next

        ' `remoteID` is set before the new form is created and shown. Any read of it during
        ' construction or loading then sees the reservation to open.
        remoteID = lastReservation
        Dim reservation As New frmReservation
        reservation.MdiParent = Me
        reservation.Show()
        reservation.BringToFront()

    End Sub

    ''' <summary>
    ''' The month picker is modal, and Cancel stops here. Otherwise the end-of-month view is shown
    ''' and given the month's display text, the year text and a 1-based month number.
    ''' </summary>
    Private Sub EndOfMonthInvoicingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEndOfMonth.Click
        frmMonthSelect.Text = "Reservations - End of Month"
        If frmMonthSelect.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        Else
            frmReservationEOM.MdiParent = Me
            frmReservationEOM.Show()
            frmReservationEOM.BringToFront()
            ' `SelectedIndex + 1` turns the picker's 0-based position into a month number, so the
            ' first entry becomes 1 and the twelfth becomes 12. `setMonth` is called after `Show`,
            ' so the form is already open when it receives the month.
            frmReservationEOM.setMonth(frmMonthSelect.comMonth.Text, frmMonthSelect.txtYear.Text, frmMonthSelect.comMonth.SelectedIndex + 1)
        End If
    End Sub

    Private Sub mnuAffiliateProgram_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAffiliateProgram.Click
        frmAffiliateEOM.MdiParent = Me
        frmAffiliateEOM.Show()
        frmAffiliateEOM.BringToFront()
    End Sub

    Private Sub LaunchTouchscreenToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmTouchScreen.Show()
        frmTouchScreen.BringToFront()
    End Sub

    Private Sub WalkUpSaleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        newWalkUpSale()
    End Sub

    Private Sub VoucherArrivalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmPrebookedTravel.MdiParent = Me
        frmPrebookedTravel.Show()
        frmPrebookedTravel.BringToFront()
    End Sub

    Private Sub TravelManifestToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmDRADETOJobs.MdiParent = Me
        frmDRADETOJobs.Show()
        frmDRADETOJobs.BringToFront()
    End Sub

    Private Sub ToolStripButton20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmTouchScreen.Show()
        frmTouchScreen.BringToFront()
    End Sub

    Private Sub ToolStripButton14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        newWalkUpSale()
    End Sub

    ''' <summary>
    ''' Checks with the server whether today is a stop-sell date and opens a walk-up sale form only
    ''' when it is not. The call runs on the UI thread, so the wait cursor stays visible until the
    ''' reply arrives. Every branch restores the default cursor.
    ''' </summary>
    Private Sub newWalkUpSale()
        Cursor = Cursors.WaitCursor

        Dim result As New Web
        result.Action = "ReservationUtils"
        ' Today's date is sent as day/month/year with two-digit day and month and a four-digit
        ' year, matching the `ToString` format pattern.
        result.ExtraArgs = "&SubAction=CheckStopSell&StopSellDate=" & Today.ToString("dd/MM/yyyy")
        result.ConnectToWebServer()

        ' A failed connection shows the server's message, and no sale form opens.
        If result.result = False Then
            MsgBox(result.serverMessage, vbExclamation)
            Cursor = Cursors.Default
        Else
            ' The server answers exactly "No" when selling is allowed. Any other reply is treated
            ' as the stop-sell reason and shown to the user.
            If result.serverMessage <> "No" Then
                MsgBox("Walk up sales are not permitted on a stop-sell date!" & vbNewLine & "Reason: " & result.serverMessage, vbExclamation)
                Cursor = Cursors.Default
            Else
                ' `remoteID` is cleared before the form is created, so the new walk-up form does
                ' not pick up a reservation ID left over from an earlier open.
                remoteID = ""
                Dim reservation As New frmDRADETOWalkUp
                reservation.MdiParent = Me
                reservation.Show()
                reservation.BringToFront()
                Cursor = Cursors.Default
            End If
        End If

    End Sub

    ''' <summary>
    ''' Opens the prebooked travel list as a child of this window, or raises it if it is already
    ''' open. `VoucherArrivalToolStripMenuItem_Click` does the same.
    ''' </summary>
    Private Sub ToolStripButton15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        frmPrebookedTravel.MdiParent = Me
        frmPrebookedTravel.Show()
        frmPrebookedTravel.BringToFront()
    End Sub

End Class
