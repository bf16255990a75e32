Imports System.Reflection

' The main window's own jobs: its settings and toolbars, File, Windows, Options, alerts,
' notifications, the timetable, user administration and the shared dialogs.
Public Class ShellTests

    Private Shared Function Forms() As Global.TABS.My.MyProject.MyForms
        Return Global.TABS.My.MyProject.Forms
    End Function

    Private Shared Function Settings() As Global.TABS.My.MySettings
        Return Global.TABS.My.MySettings.Default
    End Function

    Private Shared Function Rows(ByVal lv As ListView) As String()
        Return lv.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToArray()
    End Function

    ' The next frmDate that opens picks this day and presses OK.
    Private Shared Sub PickDate(ByVal day As Date)
        UI.Dialogs(GetType(frmDate)) = Sub(f)
                                           CType(f, frmDate).cal.SetDate(day)
                                           CType(f, frmDate).cmdOK.PerformClick()
                                       End Sub
    End Sub

    Private Shared Sub TimetableOpens(ByVal main As frmMain, ByVal item As ToolStripItem, ByVal lv As ListView)
        item.PerformClick()
        UI.WaitFor(Function() lv.Items.Count > 0)
    End Sub

    <Fact>
    Public Sub MainWindowTakesAndKeepsItsPlaceAndToolbars()
        UI.Run(Sub()
                   Settings.mainLeft = 120 : Settings.mainTop = 90 : Settings.mainWidth = 800 : Settings.mainHeight = 640
                   Settings.dwtToolbar = True : Settings.timetableToolbar = False
                   Try
                       Dim main = UI.LogIn()
                       Assert.Equal(New Drawing.Rectangle(120, 90, 800, 640), main.Bounds)
                       Assert.True(main.tbDWT.Visible And main.mnuTBDWT.Checked And main.tbMenuDWT.Checked)
                       Assert.False(main.tbTimetable.Visible Or main.mnuTBTimetable.Checked Or main.tbMenuTimetable.Checked)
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
                   main.mnuTBFinance.PerformClick()
                   Assert.True(main.tbFinance.Visible And main.tbMenuFinance.Checked And main.mnuTBFinance.Checked)
                   main.tbMenuContacts.PerformClick()
                   Assert.False(main.tbContacts.Visible Or main.mnuTBContacts.Checked)
                   main.tbMenuDWT.PerformClick()
                   main.mnuTBDWT.PerformClick()
                   Assert.False(main.tbDWT.Visible Or main.tbMenuDWT.Checked)
                   main.Close()
                   Assert.True(Settings.financeToolbar)
                   Assert.False(Settings.contactsToolbar)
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
                   Assert.Equal(11, Forms.frmTimetableFull.lv.Items.Count)
                   Assert.Equal("A107|Sat, Sun|Airport|Gold Coast|11:00|11:04", Rows(Forms.frmTimetableFull.lv)(3))
                   ' Today made a public holiday runs Sunday's trains once the day is reloaded, with
                   ' today's delay and without today's cancelled train.
                   Forms.frmTimetablePublicHolidays.MdiParent = main
                   Forms.frmTimetablePublicHolidays.Show()
                   PickDate(Today)
                   Forms.frmTimetablePublicHolidays.cmdNewHoliday.PerformClick()
                   Assert.Equal({Today.ToString("dd/MM/yyyy")}, Rows(Forms.frmTimetablePublicHolidays.lv))
                   PickDate(Today)
                   Forms.frmTimetablePublicHolidays.cmdNewHoliday.PerformClick()
                   Assert.Contains(Today.ToString("dd/MM/yyyy") & " is already a public holiday!", UI.Messages)
                   main.ToolStripButton2.PerformClick()
                   main.ReloadScheduleToolStripMenuItem.PerformClick()
                   Assert.Equal("Reloading daily train schedule...", main.labStatus.Text)
                   UI.WaitFor(Function() main.labStatus.Text = "Ready...")
                   Assert.Equal({"A103|07:35|07:39|Central", "A107|11:00|11:04|Gold Coast", "A111|18:55|18:59|Gold Coast"}, Rows(Forms.frmTimetableTodaysDepartures.lv))
                   TimetableOpens(main, main.ToolStripButton3, Forms.frmTimetableTodaysArrivals.lv)
                   Assert.Equal({"B204|Central|08:43|08:47", "B206|Ipswich|10:13|10:17", "B208|South Bank|12:58|13:02", "B210|Gold Coast|17:18|17:22"}, Rows(Forms.frmTimetableTodaysArrivals.lv))
                   ' Save to Spreadsheet writes the active timetable.
                   Dim file = IO.Path.Combine(UI.DataFolder, "arrivals.xls")
                   Settings.openExcelFile = False
                   UI.AnswerFileDialog(file)
                   main.mnuSave.PerformClick()
                   Settings.openExcelFile = True
                   Dim saved = Text.Encoding.ASCII.GetString(IO.File.ReadAllBytes(file))
                   Assert.Contains("B206", saved)
                   Assert.Contains("Ipswich", saved)
               End Sub)
    End Sub

End Class
