Imports System.Reflection

' The main window's own jobs: its settings and toolbars, File, Windows, Options, alerts,
' notifications, the timetable, user administration and the shared dialogs.
Public Class ShellTests

    ''' <summary>
    ''' Returns the project's My.Forms collection, so each Forms.frmX used below is the same default
    ''' instance that the application's own code opens and fills, not a separate copy made by the
    ''' test.
    ''' </summary>
    Private Shared Function Forms() As Global.TABS.My.MyProject.MyForms
        Return Global.TABS.My.MyProject.Forms
    End Function

    ''' <summary>
    ''' Returns the shared My.Settings default. The main window reads these values when it opens and
    ''' writes them back when it closes, so each test that changes a setting puts it back afterwards
    ''' and the next test starts from the same values.
    ''' </summary>
    Private Shared Function Settings() As Global.TABS.My.MySettings
        Return Global.TABS.My.MySettings.Default
    End Function

    ''' <summary>
    ''' Turns each ListView item into one string: the item's subitem texts, first column included,
    ''' joined by "|". A whole row can then be compared at once, for example
    ''' "B206|Ipswich|10:13|10:17". A list with no items gives an empty array.
    ''' </summary>
    Private Shared Function Rows(ByVal lv As ListView) As String()
        Return lv.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToArray()
    End Function

    ' The next frmDate that opens picks this day and presses OK.
    Private Shared Sub PickDate(ByVal day As Date)
        ' The handler is stored under the frmDate type, so it answers whichever frmDate opens
        ' next. That is why the holiday test calls PickDate again before each cmdNewHoliday click.
        ' The calendar is set before OK is pressed so that OK reads the chosen day.
        UI.Dialogs(GetType(frmDate)) = Sub(f)
                                           CType(f, frmDate).cal.SetDate(day)
                                           CType(f, frmDate).cmdOK.PerformClick()
                                       End Sub
    End Sub

    ''' <summary>
    ''' Clicks the menu or toolbar item, then waits until the given list has at least one row. The
    ''' assertions that follow therefore never read a list that has not been filled yet. A timetable
    ''' with no rows would keep this wait going.
    ''' </summary>
    Private Shared Sub TimetableOpens(ByVal main As frmMain, ByVal item As ToolStripItem, ByVal lv As ListView)
        item.PerformClick()
        UI.WaitFor(Function() lv.Items.Count > 0)
    End Sub

    <Fact>
    Public Sub MainWindowTakesAndKeepsItsPlaceAndToolbars()
        UI.Run(Sub()
                   ' The placement and toolbar flags are written before LogIn, so the window has
                   ' to restore them while it opens. The Finally sets DWT back off and the
                   ' timetable toolbar back on even when an assertion fails, because later tests
                   ' rely on those two values.
                   Settings.mainLeft = 120 : Settings.mainTop = 90 : Settings.mainWidth = 800 : Settings.mainHeight = 640
                   Settings.dwtToolbar = True : Settings.timetableToolbar = False
                   Try
                       Dim main = UI.LogIn()
                       Assert.Equal(New Drawing.Rectangle(120, 90, 800, 640), main.Bounds)
                       ' Each toolbar has three views of one state that must agree: the strip's
                       ' Visible, the mnuTB item's check and the tbMenu item's check. Because And
                       ' and Or are not short-circuit, all three are evaluated.
                       Assert.True(main.tbDWT.Visible And main.mnuTBDWT.Checked And main.tbMenuDWT.Checked)
                       Assert.False(main.tbTimetable.Visible Or main.mnuTBTimetable.Checked Or main.tbMenuTimetable.Checked)
                       ' The window is moved and resized after it has loaded. Close must then save
                       ' the current bounds, 60/40/900/700, rather than keep 120/90/800/640, and
                       ' it must save the toolbar flags unchanged.
                       main.Bounds = New Drawing.Rectangle(60, 40, 900, 700)
                       main.Close()
                       Assert.Equal({60, 40, 900, 700}, {Settings.mainLeft, Settings.mainTop, Settings.mainWidth, Settings.mainHeight})
                       Assert.True(Settings.dwtToolbar)
                       Assert.False(Settings.timetableToolbar)
                   Finally
                       Settings.dwtToolbar = False : Settings.timetableToolbar = True
                   End Try
               End Sub)
    End Sub

    <Fact>
    Public Sub ToolbarsShowAndHideFromBothMenus()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' Clicking the mnuTB item must also check its tbMenu twin. Clicking
                   ' tbMenuContacts must hide contacts and clear mnuTBContacts. Together these
                   ' show that either menu drives the same toolbar state.
                   main.mnuTBFinance.PerformClick()
                   Assert.True(main.tbFinance.Visible And main.tbMenuFinance.Checked And main.mnuTBFinance.Checked)
                   main.tbMenuContacts.PerformClick()
                   Assert.False(main.tbContacts.Visible Or main.mnuTBContacts.Checked)
                   ' DWT starts hidden, so the first click, from tbMenuDWT, shows it and the
                   ' second, from mnuTBDWT, hides it again. Ending hidden proves the two menus
                   ' toggle one shared state rather than each keeping its own.
                   main.tbMenuDWT.PerformClick()
                   main.mnuTBDWT.PerformClick()
                   Assert.False(main.tbDWT.Visible Or main.tbMenuDWT.Checked)
                   main.Close()
                   Assert.True(Settings.financeToolbar)
                   Assert.False(Settings.contactsToolbar)
                   ' Finance and contacts are put back to their usual values here, at the end, not
                   ' in a Finally. So an earlier assertion failure would leave them changed.
                   Settings.financeToolbar = False : Settings.contactsToolbar = True
               End Sub)
    End Sub

    <Fact>
    Public Sub TimetableShowsTodaysTrainsAfterTheDayBecomesAHoliday()
        UI.Run(Sub()
                   UI.Server.Seed("timetable.sql")
                   UI.Server.Seed("alerts.sql")
                   Dim main = UI.LogIn()
                   TimetableOpens(main, main.FullTimetableToolStripMenuItem, Forms.frmTimetableFull.lv)
                   ' The seeded timetable gives 11 rows. Row index 3 is the weekend-only A107
                   ' service, which matters below because a holiday day runs the Sunday trains.
                   Assert.Equal(11, Forms.frmTimetableFull.lv.Items.Count)
                   Assert.Equal("A107|Sat, Sun|Airport|Gold Coast|11:00|11:04", Rows(Forms.frmTimetableFull.lv)(3))
                   ' Today made a public holiday runs Sunday's trains once the day is reloaded, with
                   ' today's delay and without today's cancelled train.
                   Forms.frmTimetablePublicHolidays.MdiParent = main
                   ' The holidays form is made an MDI child of main before it is shown, so it
                   ' opens inside the main window like the other screens.
                   Forms.frmTimetablePublicHolidays.Show()
                   ' PickDate is registered before the click because cmdNewHoliday asks for the
                   ' day through frmDate. Without a handler the dialog would wait for a person.
                   PickDate(Today)
                   Forms.frmTimetablePublicHolidays.cmdNewHoliday.PerformClick()
                   ' The holiday list is expected to show just the one date, written as
                   ' dd/MM/yyyy.
                   Assert.Equal({Today.ToString("dd/MM/yyyy")}, Rows(Forms.frmTimetablePublicHolidays.lv))
                   ' Adding the same day a second time must be refused with the message below. The
                   ' list is not re-checked here.
                   PickDate(Today)
                   Forms.frmTimetablePublicHolidays.cmdNewHoliday.PerformClick()
                   Assert.Contains(Today.ToString("dd/MM/yyyy") & " is already a public holiday!", UI.Messages)
                   ' ToolStripButton2 is clicked before the reload, and the departures form's rows
                   ' are read once the reload has finished.
                   main.ToolStripButton2.PerformClick()
                   main.ReloadScheduleToolStripMenuItem.PerformClick()
                   ' The status text is already set when the click returns. The reload's end is
                   ' marked by the status changing back to "Ready...", which the next line waits
                   ' for.
                   Assert.Equal("Reloading daily train schedule...", main.labStatus.Text)
                   UI.WaitFor(Function() main.labStatus.Text = "Ready...")
                   ' Three departures remain, and A107, a Saturday and Sunday train, is among
                   ' them. This shows that today is now being treated as a Sunday.
                   Assert.Equal({"A103|07:35|07:39|Central", "A107|11:00|11:04|Gold Coast", "A111|18:55|18:59|Gold Coast"}, Rows(Forms.frmTimetableTodaysDepartures.lv))
                   ' Opening arrivals last makes it the active window, which is the one the Save
                   ' command below must write.
                   TimetableOpens(main, main.ToolStripButton3, Forms.frmTimetableTodaysArrivals.lv)
                   Assert.Equal({"B204|Central|08:43|08:47", "B206|Ipswich|10:13|10:17", "B208|South Bank|12:58|13:02", "B210|Gold Coast|17:18|17:22"}, Rows(Forms.frmTimetableTodaysArrivals.lv))
                   ' Save to Spreadsheet writes the active timetable.
                   Dim file = IO.Path.Combine(UI.DataFolder, "arrivals.xls")
                   ' Spreadsheet opening is turned off only around the save, so the test does not
                   ' start an outside program. It is then set back on for later tests.
                   Settings.openExcelFile = False
                   ' The save dialog's answer is given before mnuSave is clicked, so the file is
                   ' written to the test data folder.
                   UI.AnswerFileDialog(file)
                   main.mnuSave.PerformClick()
                   Settings.openExcelFile = True
                   ' The file is read as ASCII and searched for a train number and station that
                   ' appear only in the arrivals list. This shows that the arrivals window, not
                   ' departures, was saved.
                   Dim saved = Text.Encoding.ASCII.GetString(IO.File.ReadAllBytes(file))
                   Assert.Contains("B206", saved)
                   Assert.Contains("Ipswich", saved)
                   ' Without the holiday the day runs its own trains again.
                   Forms.frmTimetablePublicHolidays.lv.Items(0).Selected = True
                   Forms.frmTimetablePublicHolidays.cmdDeleteHoliday.PerformClick()
                   Assert.Empty(Forms.frmTimetablePublicHolidays.lv.Items)
                   main.ReloadScheduleToolStripMenuItem.PerformClick()
                   UI.WaitFor(Function() main.labStatus.Text = "Ready...")
                   ' Once the holiday is gone the first arrival depends on the weekday. On a
                   ' Saturday or Sunday it is B206; on, for example, a Wednesday it is B202.
                   Assert.Equal(If(Today.DayOfWeek = DayOfWeek.Saturday Or Today.DayOfWeek = DayOfWeek.Sunday, "B206", "B202"), Forms.frmTimetableTodaysArrivals.lv.Items(0).Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub SwapUserSignsInAgainWithTheChangedPassword()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' The handler fills in all three password boxes and presses OK once. With valid
                   ' input the change succeeds and the dialog closes, so no Cancel is needed.
                   UI.Dialogs(GetType(frmChangePassword)) =
                       Sub(f)
                           Dim dialog = CType(f, frmChangePassword)
                           dialog.txtCurrentPassword.Text = "admin123"
                           dialog.txtNewPassword.Text = "secret99"
                           dialog.txtConfirmPassword.Text = "secret99"
                           dialog.cmdOK.PerformClick()
                       End Sub
                   main.ChangePasswordToolStripMenuItem.PerformClick()
                   ' Swap User must dispose the main window and stop both the alert timer and the
                   ' notification timer, so no background check runs for the user who left.
                   main.SwapUserToolStripMenuItem.PerformClick()
                   Assert.True(main.IsDisposed)
                   Assert.False(main.timerAlert.Enabled Or main.TimerNotification.Enabled)
                   Dim login = Forms.frmLogin
                   Assert.True(login.Visible)
                   login.txtUserName.Text = "admin"
                   login.txtPassword.Text = "admin123"
                   login.OK.PerformClick()
                   ' The old password is tried first. The test waits until OK is enabled again,
                   ' which marks the end of the sign-in attempt, before it reads the messages. The
                   ' message is trimmed because the assertion compares it without surrounding
                   ' whitespace.
                   UI.WaitFor(Function() login.OK.Enabled)
                   Assert.Contains("Invalid TABS user name or password!", UI.Messages.Select(Function(m) m.Trim()))
                   ' Signing in as the editor shows that the window title greets whoever signed
                   ' in, by full name.
                   Assert.Equal("TABS 9.0.3 - Hello Eddie Editor", UI.LogIn("editor", "editor123").Text)
                   ' The test goes through Forms.frmMain because main was disposed, and it swaps
                   ' back so that the changed password can be tried.
                   Forms.frmMain.SwapUserToolStripMenuItem.PerformClick()
                   ' The admin user now signs in only with the new password, so the change was
                   ' stored on the server side.
                   Assert.Equal("TABS 9.0.3 - Hello Alice Admin", UI.LogIn("admin", "secret99").Text)
               End Sub)
    End Sub

    ' frmChangePassword refuses these before it asks the server.
    <Theory>
    <InlineData("wrong123", "newpass1", "newpass1", "The current password entered is incorrect!")>
    <InlineData("admin123", "short", "short", "The new password must be at least 6 characters long!")>
    <InlineData("admin123", "new&pass", "new&pass", "The new password cannot contain spaces or any of the characters & + % = #")>
    <InlineData("admin123", "newpass1", "newpass2", "The new password and its confirmation do not match!")>
    <InlineData("admin123", "admin123", "admin123", "The new password is the same as the current password!")>
    Public Sub ChangePasswordRefuses(ByVal current As String, ByVal newPassword As String, ByVal confirm As String, ByVal message As String)
        ' Each InlineData row breaks exactly one rule.
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   UI.Dialogs(GetType(frmChangePassword)) =
                       Sub(f)
                           Dim dialog = CType(f, frmChangePassword)
                           dialog.txtCurrentPassword.Text = current
                           dialog.txtNewPassword.Text = newPassword
                           dialog.txtConfirmPassword.Text = confirm
                           ' OK is pressed and refused, then Cancel closes the dialog so that the
                           ' menu click can return.
                           dialog.cmdOK.PerformClick()
                           dialog.cmdCancel.PerformClick()
                       End Sub
                   main.ChangePasswordToolStripMenuItem.PerformClick()
                   ' Exactly one message is expected, so the first rule that fails stops the
                   ' dialog before any later check runs.
                   Assert.Equal({message}, UI.Messages.ToArray())
                   ' The password kept in tabsPassword must still be the one used to sign in,
                   ' showing that nothing was changed.
                   Assert.Equal("admin123", tabsPassword)
               End Sub)
    End Sub

    <Fact>
    Public Sub WindowsMenuArrangesAndClosesTheScreens()
        UI.Run(Sub()
                   UI.Server.Seed("timetable.sql")
                   Dim main = UI.LogIn()
                   ' The main window is given a fixed size so that the two child windows have room
                   ' to be placed differently by each arrangement.
                   main.Bounds = New Drawing.Rectangle(0, 0, 1000, 700)
                   TimetableOpens(main, main.ToolStripButton13, Forms.frmTimetableFull.lv)
                   TimetableOpens(main, main.TodaysScheduleToolStripMenuItem, Forms.frmTimetableTodaysDepartures.lv)
                   Dim full = Forms.frmTimetableFull, departures = Forms.frmTimetableTodaysDepartures
                   ' Tile Vertical puts the children side by side, giving the same Top and
                   ' different Left. Tile Horizontal, below, stacks them, giving the same Left and
                   ' different Top.
                   main.TileVerticalToolStripMenuItem.PerformClick()
                   Assert.True(full.Top = departures.Top And full.Left <> departures.Left)
                   main.TileHorizontalToolStripMenuItem.PerformClick()
                   Assert.True(full.Left = departures.Left And full.Top <> departures.Top)
                   ' Cascade offsets each window from the last, so both Left and Top must differ.
                   main.CascadeToolStripMenuItem.PerformClick()
                   Assert.True(full.Left <> departures.Left And full.Top <> departures.Top)
                   ' Close All must close every MDI child, not just the active one.
                   main.CloseAllToolStripMenuItem.PerformClick()
                   Assert.Empty(main.MdiChildren)
               End Sub)
    End Sub

    <Fact>
    Public Sub OptionsAreSavedAndUsed()
        UI.Run(Sub()
                   UI.Server.Seed("timetable.sql")
                   Dim main = UI.LogIn()
                   TimetableOpens(main, main.FullTimetableToolStripMenuItem, Forms.frmTimetableFull.lv)
                   ' The first OK has the delayed-departure alert ticked but no minutes entered,
                   ' so it is refused and the dialog stays open. The minutes are then entered and
                   ' OK is pressed again, and this time the options are saved.
                   UI.Dialogs(GetType(frmOptions)) =
                       Sub(f)
                           Dim options = CType(f, frmOptions)
                           options.chkExcel.Checked = False
                           options.chkTimetable24Hour.Checked = False
                           options.txtMYOBUserName.Text = "clerk"
                           options.txtWavFile.Text = "/tmp/alert.wav"
                           options.chkAlertDelayedTrainDeparture.Checked = True
                           options.cmdOK.PerformClick()
                           options.txtAlertDelayedTrain.Text = "10"
                           options.chkAlertDeletedTrainDeparture.Checked = True
                           options.cmdOK.PerformClick()
                       End Sub
                   Try
                       main.OptionsToolStripMenuItem.PerformClick()
                       ' Only the missing delay is reported. The other values were already filled
                       ' in when that first OK was pressed.
                       Assert.Equal({"A train delay time length has not been entered!"}, UI.Messages.ToArray())
                       Assert.False(Settings.openExcelFile Or Settings.timetable24Hours)
                       Assert.Equal({"clerk", "/tmp/alert.wav"}, {Settings.myobUserName, Settings.alertWAVFile})
                       ' The open timetable turns to the 12-hour clock.
                       Assert.Equal("A101|Mon-Fri|Airport|Gold Coast|5:40 AM|5:44 AM", Rows(Forms.frmTimetableFull.lv)(0))
                       Dim reopened As frmOptions = Nothing
                       ' A second handler reopens Options and cancels, so the test can read what
                       ' the dialog loads from the saved options. A Cancel must not change them.
                       UI.Dialogs(GetType(frmOptions)) = Sub(f)
                                                             reopened = CType(f, frmOptions)
                                                             reopened.cmdCancel.PerformClick()
                                                         End Sub
                       main.OptionsToolStripMenuItem.PerformClick()
                       Assert.True(reopened.chkAlertDelayedTrainDeparture.Checked And reopened.chkAlertDeletedTrainDeparture.Checked)
                       ' The website reservations box was never ticked, and the 24-hour box was
                       ' cleared, so both must load unchecked.
                       Assert.False(reopened.chkAlertWebSiteReservations.Checked Or reopened.chkTimetable24Hour.Checked)
                       Assert.Equal("10", reopened.txtAlertDelayedTrain.Text)
                   Finally
                       ' The Finally puts back all four settings changed above, even when an
                       ' assertion fails.
                       Settings.openExcelFile = True : Settings.timetable24Hours = True
                       Settings.myobUserName = "" : Settings.alertWAVFile = ""
                   End Try
               End Sub)
    End Sub

    ' Subscribes the signed-in user to these alerts the way Tools > Options saves them.
    Private Shared Sub Subscribe(ByVal args As String)
        ' The given argument string is appended after SubAction=Save and sent to the server's
        ' Alerts action.
        UI.Send("Alerts", "&SubAction=Save" & args)
    End Sub

    ''' <summary>
    ''' Asks the server directly for the current alerts and returns its raw reply. Callers split the
    ''' reply on line feeds and take the field before the first "|" as an alert ID, and an empty
    ''' reply means no alerts are left.
    ''' </summary>
    Private Shared Function AlertCheck() As String
        Dim myWeb As New Web
        myWeb.Action = "Alerts"
        myWeb.ExtraArgs = "&SubAction=Check"
        myWeb.ConnectToWebServer()
        Return myWeb.serverMessage
    End Function

    ' The alert timer's next tick asks the server.
    Private Shared Sub CheckAlertsNow(ByVal main As frmMain)
        ' The private field alertSecond is set by reflection because it is not public. The test
        ' then waits until mnuViewAlerts is enabled, which it takes as the sign that alerts were
        ' found. If no alert is raised the wait does not succeed.
        GetType(frmMain).GetField("alertSecond", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(main, 299)
        UI.WaitFor(Function() main.mnuViewAlerts.Enabled)
    End Sub

    <Fact>
    Public Sub AlertsAreCheckedViewedAndAcknowledged()
        UI.Run(Sub()
                   UI.Server.Seed("timetable.sql")
                   UI.Server.Seed("alerts.sql")
                   ' tabsAlerts is replaced with a new Alerts before sign-in, so this test does
                   ' not share alert state with a test that ran before it.
                   tabsAlerts = New Alerts
                   Dim main = UI.LogIn()
                   ' A delay under the chosen minutes, and classes not chosen, raise no alert.
                   Subscribe("&Alert8=true&Interval8=10&Alert9=true&Alert6=true&Interval6=30")
                   CheckAlertsNow(main)
                   ' Several alert types are found, so the tray balloon shows the general text
                   ' rather than one specific to a type.
                   Assert.Equal("There are new TABS alerts that require your attention. Click here for details", main.tray.BalloonTipText)
                   main.mnuViewAlerts.PerformClick()
                   Dim alerts = Forms.frmAlerts
                   Dim day = Today.ToString("dd/MM/yyyy")
                   Assert.Equal({"Delayed Train Departure|" & day & "|06:40", "Cancelled Train Departure|" & day & "|06:45", "Ticket Book Inactivity|" & day & "|08:00"}, Rows(alerts.lv))
                   ' Another user is dealing with the cancelled train.
                   Dim myWeb As New Web
                   myWeb.Action = "Alerts"
                   myWeb.ExtraArgs = "&SubAction=Lock&AlertID=2"
                   myWeb.ConnectToWebServer()
                   alerts.lv.Items(1).Selected = True
                   alerts.cmdView.PerformClick()
                   ' Viewing a locked alert is refused with a message, and the dialog for that
                   ' alert is not shown.
                   Assert.Equal({"This alert is being attended to by another user!"}, UI.Messages.ToArray())
                   Dim shown As String = ""
                   UI.Dialogs(GetType(frmAlertsDelayedTrain)) =
                       Sub(f)
                           Dim train = CType(f, frmAlertsDelayedTrain)
                           ' The labels are read in this order: the train, then new and old
                           ' domestic times, then new and old international times.
                           shown = String.Join("|", {train.labTrain.Text, train.labDomesticNew.Text, train.labDomesticOld.Text, train.labInternationalNew.Text, train.labInternationalOld.Text})
                           train.cmdClose.PerformClick()
                       End Sub
                   alerts.lv.Items(1).Selected = False
                   alerts.lv.Items(0).Selected = True
                   alerts.cmdView.PerformClick()
                   ' The departure moved from 07:10 to 07:35. That is a 25-minute delay, over the
                   ' 10 minutes subscribed, so it was alerted.
                   Assert.Equal("A103|07:35|07:10|07:39|07:14", shown)
                   ' Viewing and closing the delay alert acknowledges it, so it leaves the list
                   ' and only two rows remain.
                   Assert.Equal(2, alerts.lv.Items.Count)
                   ' The server agrees: only IDs 2 and 4 are still open.
                   Assert.Equal({"2", "4"}, AlertCheck().Split(vbLf).Select(Function(a) a.Split("|"c)(0)).ToArray())
                   ' Left unanswered, an alert stays and is free for the next user.
                   alerts.lv.Items(1).Selected = True
                   ' The second row is now the inactivity alert. Viewing it with no handler
                   ' registered leaves it unanswered.
                   alerts.cmdView.PerformClick()
                   Assert.Equal(2, alerts.lv.Items.Count)
                   ' LockAlert succeeding shows that viewing released the lock it had taken, so
                   ' the next user can take the alert.
                   Assert.True(tabsAlerts.LockAlert(4))
               End Sub)
    End Sub

    <Fact>
    Public Sub CancelledTrainAlertShowsItsTimes()
        UI.Run(Sub()
                   UI.Server.Seed("timetable.sql")
                   UI.Server.Seed("alerts.sql")
                   tabsAlerts = New Alerts
                   Dim main = UI.LogIn()
                   Subscribe("&Alert9=true")
                   CheckAlertsNow(main)
                   ' With only the cancelled-train alert subscribed, the balloon shows the text
                   ' for that one type.
                   Assert.Equal("A train departure has been cancelled. Click here for details", main.tray.BalloonTipText)
                   main.mnuViewAlerts.PerformClick()
                   Dim shown As String = ""
                   UI.Dialogs(GetType(frmAlertsDeletedTrain)) =
                       Sub(f)
                           Dim train = CType(f, frmAlertsDeletedTrain)
                           shown = String.Join("|", {train.labTrain.Text, train.labDomestic.Text, train.labInternational.Text})
                           train.cmdClose.PerformClick()
                       End Sub
                   Forms.frmAlerts.lv.Items(0).Selected = True
                   Forms.frmAlerts.cmdView.PerformClick()
                   ' The dialog shows the cancelled train and its two departure times.
                   Assert.Equal("A109|14:35|14:39", shown)
                   ' An empty reply means closing the dialog acknowledged the alert on the server.
                   Assert.Equal("", AlertCheck())
               End Sub)
    End Sub

    ' A website reservation alert is acknowledged once its booking opens, not before it exists.
    <Fact>
    Public Sub WebsiteReservationAlertOpensItsBooking()
        UI.Run(Sub()
                   UI.Server.Seed("alerts.sql")
                   tabsAlerts = New Alerts
                   Dim main = UI.LogIn()
                   Subscribe("&Alert3=true")
                   CheckAlertsNow(main)
                   main.mnuViewAlerts.PerformClick()
                   Forms.frmAlerts.lv.Items(0).Selected = True
                   Forms.frmAlerts.cmdView.PerformClick()
                   ' The booking does not exist yet, so viewing reports it as missing and the
                   ' alert is not acknowledged.
                   Assert.Equal({"Reservation 1000001 does not exist!"}, UI.Messages.ToArray())
                   Assert.Equal(1, Forms.frmAlerts.lv.Items.Count)
                   ' The alert is still in the list, and it can be locked again, so the failed
                   ' view released its lock. The test then unlocks it itself so the next view can
                   ' take it.
                   Assert.True(tabsAlerts.LockAlert(5))
                   tabsAlerts.UnlockAlert(5)
                   ' A reservation window was opened anyway, and it is closed so that the Single
                   ' below finds only the newly opened one.
                   Application.OpenForms.OfType(Of frmReservation)().Single().Close()
                   UI.Send("Reservations", "&ResAction=NewBooking")
                   ' The booking is created through the server under the same number the alert
                   ' refers to.
                   UI.Send("Reservations", "&ResAction=SaveBooking&BookingNumber=1000001&ServiceType=4&PartyName=Web&Adults=1&TravelDate1=" & Today.ToString("dd/MM/yyyy"))
                   ' Row 0 is still selected, so the same alert is viewed again.
                   Forms.frmAlerts.cmdView.PerformClick()
                   ' This time the alert opens the booking with that number.
                   Assert.Equal("1000001", Application.OpenForms.OfType(Of frmReservation)().Single().labNumber.Text)
                   Assert.Equal("", AlertCheck())
               End Sub)
    End Sub

    ' A ticket book sale asks for its tickets to be rung up on the OC machine; the job sheet prints.
    <Fact>
    Public Sub TicketBookSaleRaisesAnOCTicketEntryJobSheet()
        UI.Run(Sub()
                   tabsAlerts = New Alerts
                   Dim main = UI.LogIn()
                   UI.Dialogs(GetType(frmUserAdd)) = Sub(f)
                                                         Dim contact = CType(f, frmUserAdd)
                                                         ' The contact dialog fills its user list after it
                                                         ' opens, so the handler waits for that list before
                                                         ' pressing OK. Otherwise OK could run with no user
                                                         ' chosen.
                                                         UI.WaitFor(Function() contact.comTABSUser.Items.Count > 0)
                                                         contact.txtContact.Text = "Harbour Hotel"
                                                         contact.chkTBGoldCoast.Checked = True
                                                         contact.cmdOK.PerformClick()
                                                     End Sub
                   main.mnuNewContact.PerformClick()
                   main.tsTicketBookSale.PerformClick()
                   Dim sale = Forms.frmTicketBooks
                   sale.cmdNew.PerformClick()
                   sale.comTicketType.SelectedIndex = 1
                   sale.comContact.SelectedItem = "Harbour Hotel"
                   sale.comMethod.SelectedIndex = 0
                   sale.txtStartTicket.Text = "200001"
                   ' Tickets 200001 to 200020 inclusive make 20 tickets, which is the count the
                   ' job sheet must show.
                   sale.txtEndTicket.Text = "200020"
                   sale.txtAmount.Text = "300"
                   sale.rbPaid.Checked = True
                   sale.cmdSave.PerformClick()
                   Subscribe("&Alert2=true")
                   CheckAlertsNow(main)
                   Assert.Equal("Ticket Books need to be entered into the OC machine. Click here for details", main.tray.BalloonTipText)
                   main.mnuViewAlerts.PerformClick()
                   Dim shown As String = ""
                   UI.Dialogs(GetType(frmAlertsOCTicketEntry)) =
                       Sub(f)
                           Dim sheet = CType(f, frmAlertsOCTicketEntry)
                           shown = sheet.labNumber.Text & "|" & sheet.labType.Text & "|" & sheet.labOriginator.Text
                           ' A handler is registered by reflection for CommonDialog's non-public
                           ' nested type DialogForm. It presses that form's AcceptButton, so the
                           ' dialog that cmdOK raises is answered without a person.
                           UI.Dialogs(GetType(CommonDialog).GetNestedType("DialogForm", BindingFlags.NonPublic)) = Sub(d) d.AcceptButton.PerformClick()
                           sheet.cmdOK.PerformClick()
                       End Sub
                   Forms.frmAlerts.lv.Items(0).Selected = True
                   Forms.frmAlerts.cmdView.PerformClick()
                   ' The sheet shows the ticket count from the sale, the Gold Coast type chosen
                   ' for the contact, and the full name of the signed-in user.
                   Assert.Equal("20|Gold Coast|Alice Admin", shown)
                   ' Printing the sheet acknowledges the alert, so the server reports no alerts
                   ' left.
                   Assert.Equal("", AlertCheck())
               End Sub)
    End Sub

    <Fact>
    Public Sub CheckConnectivityReportsTheServer()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.CheckConnectivityToolStripMenuItem.PerformClick()
                   UI.Server.Stop()
                   ' The first check runs while the server is up and the second after it has
                   ' stopped. The messages must appear in that order.
                   main.CheckConnectivityToolStripMenuItem.PerformClick()
                   Assert.Equal({"Successfully connected with the TABS web server!", "Unable to connect to TABS web server!"}, UI.Messages.ToArray())
               End Sub)
    End Sub

    <Fact>
    Public Sub NotificationsAreKeptAndShownAtSignIn()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.mnuUserNotifications.PerformClick()
                   Dim notes = Forms.frmNotifications
                   notes.txtStartDate.Text = Today.AddDays(1).ToString("dd/MM/yyyy")
                   notes.txtEndDate.Text = Today.ToString("dd/MM/yyyy")
                   notes.txtMessage.Text = "Trackwork on Sunday"
                   notes.cmdSave.PerformClick()
                   ' A start date later than the end date is refused, and the notification is not
                   ' saved.
                   Assert.Equal({"The start date is after the end date!"}, UI.Messages.ToArray())
                   notes.txtStartDate.Text = Today.ToString("dd/MM/yyyy")
                   notes.txtEndDate.Text = Today.AddDays(7).ToString("dd/MM/yyyy")
                   notes.cmdSave.PerformClick()
                   notes.cmdNew.PerformClick()
                   ' The day/month short form without a year is accepted for the second
                   ' notification.
                   notes.txtStartDate.Text = "1/1"
                   notes.txtEndDate.Text = "2/1"
                   notes.txtMessage.Text = "Happy new year"
                   notes.cmdSave.PerformClick()
                   ' Both notifications are kept: the corrected one and the short-form one.
                   Assert.Equal(2, notes.lv.Items.Count)
                   Dim shown As String = Nothing
                   UI.Dialogs(GetType(frmNotificationsShow)) = Sub(f)
                                                                   shown = CType(f, frmNotificationsShow).txtNotifications.Text
                                                                   f.Close()
                                                               End Sub
                   ' Turning on the notification timer makes it show the notifications, and the
                   ' handler records the text and closes the dialog.
                   main.TimerNotification.Enabled = True
                   UI.WaitFor(Function() shown IsNot Nothing)
                   ' The shown text holds only the note whose date range covers today.
                   Assert.Equal("Trackwork on Sunday", shown)
               End Sub)
    End Sub

    <Fact>
    Public Sub EditorMayNotChangeNotifications()
        UI.Run(Sub()
                   UI.LogIn("editor", "editor123").mnuUserNotifications.PerformClick()
                   Assert.Equal({"You do not have permissions to modify notifications!"}, UI.Messages.ToArray())
                   ' After the refusal the notifications form is not shown.
                   Assert.False(Forms.frmNotifications.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub UserAdministrationKeepsTheUsersWhoSignIn()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.mnuUserAdmin.PerformClick()
                   Dim users = Forms.frmUserAdmin
                   Assert.Equal({"admin|Alice Admin|Administrator", "editor|Eddie Editor|Editor"}, Rows(users.lv))
                   users.cmdNew.PerformClick()
                   users.txtUserName.Text = "carol"
                   users.txtFullName.Text = "Carol Clerk"
                   users.txtPassword.Text = "carol"
                   ' A five-letter password is refused. The longer one entered next is saved.
                   users.cmdSave.PerformClick()
                   users.txtPassword.Text = "carol123"
                   users.cmdSave.PerformClick()
                   users.cmdNew.PerformClick()
                   users.txtUserName.Text = "editor"
                   users.txtFullName.Text = "Another Editor"
                   users.txtPassword.Text = "editor456"
                   ' A user name that is already taken is refused, so the existing editor is not
                   ' overwritten.
                   users.cmdSave.PerformClick()
                   users.lv.Items(0).Selected = True
                   ' Row 0 is the signed-in admin, and deleting your own user is refused.
                   users.cmdDelete.PerformClick()
                   Assert.Equal({"The password must be at least 6 characters long!", "The user name editor is already in use!", "You cannot delete your own TABS user!"},
                                UI.Messages.Where(Function(m) Not m.StartsWith("Are you sure")).Select(Function(m) m.Trim()).ToArray())
                   ' The new user appears between admin and editor, and the new user's role is
                   ' Editor.
                   Assert.Equal({"admin|Alice Admin|Administrator", "carol|Carol Clerk|Editor", "editor|Eddie Editor|Editor"}, Rows(users.lv))
                   main.SwapUserToolStripMenuItem.PerformClick()
                   main = UI.LogIn("carol", "carol123")
                   Assert.Equal("TABS 9.0.3 - Hello Carol Clerk", main.Text)
                   ' The new user is an Editor, so the user administration menu is not available
                   ' to them.
                   Assert.False(main.mnuUserAdmin.Available)
               End Sub)
    End Sub

    ' Each shared dialog refuses these and stays open.
    <Fact>
    Public Sub SharedDialogsRefuseWhatTheirCodeRefuses()
        UI.Run(Sub()
                   ' The handler presses OK three times. The first is refused because the start is
                   ' after the end, and the second because the end date does not exist. The third
                   ' is valid and closes the dialog.
                   UI.Dialogs(GetType(frmDateRange)) = Sub(f)
                                                           Dim range = CType(f, frmDateRange)
                                                           range.txtTravelDate1.Text = "10/05/2026"
                                                           range.txtTravelDate2.Text = "1/5"
                                                           range.cmdOK.PerformClick()
                                                           range.txtTravelDate2.Text = "31/02/2026"
                                                           range.cmdOK.PerformClick()
                                                           range.txtTravelDate2.Text = "31/05/2026"
                                                           range.cmdOK.PerformClick()
                                                       End Sub
                   ' ShowDialog returns OK only because the third press was accepted, and the end
                   ' date keeps the last text entered.
                   Assert.Equal(DialogResult.OK, Forms.frmDateRange.ShowDialog())
                   Assert.Equal("31/05/2026", Forms.frmDateRange.txtTravelDate2.Text)
                   ' "1/05/26" is written out in full.
                   UI.Dialogs(GetType(frmDateRange)) = Sub(f)
                                                           Dim range = CType(f, frmDateRange)
                                                           range.txtTravelDate1.Text = "1/05/26"
                                                           range.txtTravelDate2.Text = "31/05/2026"
                                                           range.cmdOK.PerformClick()
                                                           ' Cancel is pressed only if the dialog is still
                                                           ' open. A returned OK therefore shows that the short
                                                           ' year was accepted and written out in full.
                                                           If range.Visible Then range.cmdCancel.PerformClick()
                                                       End Sub
                   Assert.Equal(DialogResult.OK, Forms.frmDateRange.ShowDialog())
                   Assert.Equal("01/05/2026", Forms.frmDateRange.txtTravelDate1.Text)
                   UI.Dialogs(GetType(frmMonthSelect)) = Sub(f)
                                                             Dim month = CType(f, frmMonthSelect)
                                                             month.txtYear.Text = "26"
                                                             month.cmdOK.PerformClick()
                                                             ' A two-digit year is refused, so OK leaves the
                                                             ' dialog open and Cancel closes it, which gives the
                                                             ' Cancel result.
                                                             month.cmdCancel.PerformClick()
                                                         End Sub
                   Assert.Equal(DialogResult.Cancel, Forms.frmMonthSelect.ShowDialog())
                   UI.Dialogs(GetType(frmMonthRangeSelect)) = Sub(f)
                                                                  Dim range = CType(f, frmMonthRangeSelect)
                                                                  range.udStartYear.Value = 2024
                                                                  range.udEndYear.Value = 2024
                                                                  range.comStartMonth.SelectedIndex = 5
                                                                  ' Index 5 for the start month is after index 2 for
                                                                  ' the end month in the same year, so the first OK is
                                                                  ' refused. Moving the end year later lets the second
                                                                  ' OK succeed.
                                                                  range.comEndMonth.SelectedIndex = 2
                                                                  range.cmdOK.PerformClick()
                                                                  range.udEndYear.Value = 2026
                                                                  range.cmdOK.PerformClick()
                                                                  If range.Visible Then range.cmdCancel.PerformClick()
                                                              End Sub
                   Assert.Equal(DialogResult.OK, Forms.frmMonthRangeSelect.ShowDialog())
                   ' The messages come from all four dialogs in the order the handlers caused
                   ' them. The year message includes the current year as its example.
                   Assert.Equal({"The start date is after the end date!", "Invalid end date entered!" & vbCrLf & "Dates must be entered in dd/mm/yyyy format",
                                 "Invalid year entered!" & vbCrLf & "Years must be entered as four digits, e.g. " & Today.Year,
                                 "The start month is after the end month!"}, UI.Messages.ToArray())
                   ' The Date is built as year, month, day, so day 4 of month 3 is written day
                   ' first, as 04/03.
                   PickDate(New Date(2026, 3, 4))
                   Assert.Equal(DialogResult.OK, Forms.frmDate.ShowDialog())
                   ' The date chosen in frmDate ends up in remoteName, written as dd/MM/yyyy.
                   Assert.Equal("04/03/2026", remoteName)
               End Sub)
    End Sub

End Class
