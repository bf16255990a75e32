Imports System.ComponentModel

''' <summary>
''' EMV trips totalled by day over a date range, written to an .xls file on a background worker.
''' </summary>
Public Class frmDWTEMVDaily

    ' frmDWTGoDaily totals the Go Card trips the same way; they have no first day.
    Protected Overridable ReadOnly Property cardAction As String = "DWTEMV"
    ''' <summary>
    ''' The web request sends cardSubAction as its SubAction argument, while cardAction travels to
    ''' thread_DoWork in p(3) and becomes the web Action there. Both are Overridable, so a derived
    ''' form can send its own values through the same code.
    ''' </summary>
    Protected Overridable ReadOnly Property cardSubAction As String = "EMVDaily"
    ''' <summary>
    ''' cmdOK_Click rejects any start date earlier than this and does not start the worker.
    ''' </summary>
    Protected Overridable ReadOnly Property firstDay As Date = New Date(2023, 1, 1)

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Restores the form's defaults and is called from Me_Load before the server lists arrive. Each
    ''' station, line and class box is cleared and given "Select One" again, so that entry stays at
    ''' index 0 and the server items are appended after it.
    ''' </summary>
    Private Sub resetGUI()

        ' Item indexes 0 to 8 map to T1 to T9 in cmdOK_Click. By default the trip count and the
        ' four figures without GST are checked.
        lbGo.SetItemChecked(0, True)
        lbGo.SetItemChecked(1, True)
        lbGo.SetItemChecked(2, True)
        lbGo.SetItemChecked(3, True)
        lbGo.SetItemChecked(4, True)
        ' Items 5 to 8 are the GST-inclusive figures, so by default only those columns are left
        ' out of the request and the header.
        lbGo.SetItemChecked(5, False)
        lbGo.SetItemChecked(6, False)
        lbGo.SetItemChecked(7, False)
        lbGo.SetItemChecked(8, False)

        ' The dd/MM/yyyy format always gives 10 characters, for example "05/03/2024", which is the
        ' length cmdOK_Click requires.
        txtTravelDate1.Text = Today.ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")

        ' None is the default grouping, so no group column is added and every filter box starts
        ' enabled.
        rbNone.Checked = True
        rbSuburbanLine.Checked = False
        rbTicketClass.Checked = False
        rbTravelDirection.Checked = False
        rbPassengerType.Checked = False
        rbOriginStation.Checked = False
        rbDestinationStation.Checked = False

        ' Index 0 of each list is "Select One", which means no filter. Server items are added
        ' after it on load.
        comSuburbanLine.Items.Clear()
        comSuburbanLine.Items.Add("Select One")
        comTicketClass.Items.Clear()
        comTicketClass.Items.Add("Select One")
        comOriginStation.Items.Clear()
        comOriginStation.Items.Add("Select One")
        comDestinationStation.Items.Clear()
        comDestinationStation.Items.Add("Select One")
        ' These two boxes are not cleared or reloaded from the server; they keep their existing
        ' items and are only moved back to the first one.
        comTravelDirection.SelectedIndex = 0
        comPassengerType.SelectedIndex = 0

        ' These mirror the state that rbNone_CheckedChanged sets, so the boxes are enabled even if
        ' that handler does not run here.
        comSuburbanLine.Enabled = True
        comTicketClass.Enabled = True
        comOriginStation.Enabled = True
        comDestinationStation.Enabled = True
        comTravelDirection.Enabled = True
        comPassengerType.Enabled = True

    End Sub

    ''' <summary>
    ''' Loads the filter lists from the server. If the request fails, each box is still set to index
    ''' 0, so it shows only "Select One" and cmdOK_Click sends no filter for it.
    ''' </summary>
    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        resetGUI()

        ' Every Web call in this file follows the same order: set Action and ExtraArgs, call
        ' ConnectToWebServer, then read result and serverMessage.
        Dim w As New Web
        w.Action = "DWTQR"
        w.ExtraArgs = "&SubAction=LoadDWT"
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            comSuburbanLine.SelectedIndex = 0
            comTicketClass.SelectedIndex = 0
            comOriginStation.SelectedIndex = 0
            comDestinationStation.SelectedIndex = 0
            Exit Sub
        End If

        ' The reply has at least three lines: stations, suburban lines and ticket classes, each
        ' separated by "|".
        Dim msg() As String = w.serverMessage.Split(ControlChars.Lf)
        Dim s() As String

        ' If the first line is empty, the station boxes keep only "Select One" and get no
        ' autocomplete list.
        If msg(0) <> "" Then
            s = Split(msg(0), "|")
            ' The same array goes to both boxes, so origin and destination offer the same stations
            ' in the same order.
            comOriginStation.Items.AddRange(s)
            comDestinationStation.Items.AddRange(s)

            ' One collection is shared by both station boxes, so whatever can be completed in one
            ' can also be completed in the other.
            Dim autoSource As New AutoCompleteStringCollection()
            autoSource.AddRange(s)
            ' "Select One" lets the no-filter value be typed back into the station boxes.
            autoSource.Add("Select One")
            comOriginStation.AutoCompleteCustomSource = autoSource
            comDestinationStation.AutoCompleteCustomSource = autoSource
            autoSource = Nothing
        End If

        ' Both statements after Then belong to the single-line If, so an empty line adds nothing
        ' to the box.
        If msg(1) <> "" Then s = Split(msg(1), "|") : comSuburbanLine.Items.AddRange(s)
        If msg(2) <> "" Then s = Split(msg(2), "|") : comTicketClass.Items.AddRange(s)

        w = Nothing

        ' Selecting index 0 after the items are added shows "Select One", so no filter is sent
        ' until the user picks a value.
        comSuburbanLine.SelectedIndex = 0
        comTicketClass.SelectedIndex = 0
        comOriginStation.SelectedIndex = 0
        comDestinationStation.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' The Today and Yesterday links set both ends to the same day, so cmdOK_Click sends a
    ''' DateRange of one date.
    ''' </summary>
    Private Sub linkToday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkToday.LinkClicked
        txtTravelDate1.Text = Today.ToString("dd/MM/yyyy")
        txtTravelDate2.Text = txtTravelDate1.Text
    End Sub

    Private Sub linkYesterday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkYesterday.LinkClicked
        txtTravelDate1.Text = Today.AddDays(-1).ToString("dd/MM/yyyy")
        txtTravelDate2.Text = txtTravelDate1.Text
    End Sub

    ' The Last links include both ends, so "Last 30 Days" sends 31 days.
    Private Sub linkLast30_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLast30.LinkClicked
        ' For example, on 31/03/2024 the start is 01/03/2024, which gives 31 dates from 01/03 to
        ' 31/03.
        txtTravelDate1.Text = Today.AddDays(-30).ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")
    End Sub

    Private Sub linkLast60_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLast60.LinkClicked
        txtTravelDate1.Text = Today.AddDays(-60).ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")
    End Sub

    Private Sub linkLast90_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLast90.LinkClicked
        txtTravelDate1.Text = Today.AddDays(-90).ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")
    End Sub

    Private Sub linkLast120_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLast120.LinkClicked
        txtTravelDate1.Text = Today.AddDays(-120).ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")
    End Sub

    ''' <summary>
    ''' On the first of the month both ends are the same day.
    ''' </summary>
    Private Sub linkThisMonth_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkThisMonth.LinkClicked
        txtTravelDate1.Text = "01/" & Today.ToString("MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")
    End Sub

    Private Sub linkLastMonth_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLastMonth.LinkClicked
        ' AddMonths keeps the day within the shorter month; from 31/03/2024 it gives 29/02/2024.
        ' Only the month and year are used after that, so the result is 01/02/2024 to 29/02/2024.
        ' In January it rolls back to December of the year before.
        Dim previousMonth As Date = Today.AddMonths(-1)
        txtTravelDate1.Text = "01/" & previousMonth.ToString("MM/yyyy")
        ' DaysInMonth is always between 28 and 31, so the end date also has the 10 characters that
        ' cmdOK_Click checks for.
        txtTravelDate2.Text = Date.DaysInMonth(previousMonth.Year, previousMonth.Month).ToString & "/" & previousMonth.ToString("MM/yyyy")
    End Sub

    ''' <summary>
    ''' The date picked in frmDate comes back in remoteName.
    ''' </summary>
    Private Sub cmdDate1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate1.Click
        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtTravelDate1.Text = remoteName
        End If
    End Sub

    Private Sub cmdDate2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate2.Click
        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtTravelDate2.Text = remoteName
        End If
    End Sub

    ''' <summary>
    ''' Only digits and "/" can be typed. Control characters such as backspace pass through.
    ''' </summary>
    Private Sub Date_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTravelDate1.KeyPress, txtTravelDate2.KeyPress
        If Char.IsControl(e.KeyChar) Then Exit Sub

        Select Case e.KeyChar
            ' Digits and "/" match this empty branch and keep Handled False, so they are typed;
            ' any other key is dropped.
            Case "0"c To "9"c, "/"c
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' One handler serves both boxes; the cast gives the box that lost focus, which is then passed
    ''' to formatDate.
    ''' </summary>
    Private Sub Date1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTravelDate1.LostFocus, txtTravelDate2.LostFocus
        formatDate(CType(sender, TextBox))
    End Sub

    ''' <summary>
    ''' Validates the dates, asks where to save, builds the request and header, and hands them to
    ''' the worker. Each failed check shows a message, switches to the first tab, focuses the box
    ''' and exits before anything is disabled.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' Both boxes go through formatDate before any check, so the checks see its output and not
        ' the raw typing.
        formatDate(txtTravelDate1)
        formatDate(txtTravelDate2)

        If txtTravelDate1.Text = "" Then
            MsgBox("A travel start date has not been entered!", MsgBoxStyle.Exclamation)
            TabControl1.SelectedIndex = 0
            txtTravelDate1.Focus()
            Exit Sub
        End If
        ' Text must be exactly 10 characters as well as a valid date, so "5/3/2024" is rejected
        ' even though IsDate accepts it.
        If txtTravelDate1.Text.Length <> 10 Or IsDate(txtTravelDate1.Text) = False Then
            MsgBox("Invalid travel start date entered!", MsgBoxStyle.Exclamation)
            TabControl1.SelectedIndex = 0
            txtTravelDate1.Focus()
            Exit Sub
        End If
        If txtTravelDate2.Text = "" Then
            MsgBox("A travel end date has not been entered!", MsgBoxStyle.Exclamation)
            TabControl1.SelectedIndex = 0
            txtTravelDate2.Focus()
            Exit Sub
        End If
        If txtTravelDate2.Text.Length <> 10 Or IsDate(txtTravelDate2.Text) = False Then
            MsgBox("Invalid travel end date entered!", MsgBoxStyle.Exclamation)
            TabControl1.SelectedIndex = 0
            txtTravelDate2.Focus()
            Exit Sub
        End If
        ' Equal dates pass this check and give a one-day range.
        If CDate(txtTravelDate1.Text) > CDate(txtTravelDate2.Text) Then
            MsgBox("The start date is after the end date!", MsgBoxStyle.Exclamation)
            TabControl1.SelectedIndex = 0
            txtTravelDate2.Focus()
            Exit Sub
        End If

        ' As in the hourly totals, EMV results start on 1 January 2023.
        If CDate(txtTravelDate1.Text) < firstDay Then
            MsgBox("EMV results start from 01/01/2023", MsgBoxStyle.Exclamation)
            TabControl1.SelectedIndex = 0
            txtTravelDate1.Focus()
            Exit Sub
        End If

        ' The name is cleared so an earlier path is not offered again. Cancelling leaves here
        ' before the buttons are disabled, so the form stays usable.
        sd.DefaultExt = "*.xls"
        sd.FileName = ""
        sd.Filter = "Microsoft Excel Spreadsheet (*.xls)|*.xls"
        If sd.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub

        ' These stay disabled until RunWorkerCompleted re-enables them.
        cmdOK.Enabled = False
        cmdCancel.Enabled = False
        ' The repaint shows the wait cursor and the disabled buttons straight away.
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()
        ' RunWorkerCompleted calls stopProgressBar to end this.
        frmMain.startProgressBar("Saving Data Warehouse results to spreadsheet ...")

        ' h is the column header row: Date, then the group column if any, then the fields in T1 to
        ' T9 order, as the server returns them.
        Dim cmd As String = "&SubAction=" & cardSubAction
        Dim h As String = "Date"

        ' For example, with Ticket Class grouping and only items 0 and 1 checked, cmd becomes
        ' "&SubAction=EMVDaily&Group=TicketClass&T1=Y&T2=Y" and h becomes "Date|Ticket
        ' Class|Number of Trips|Base Fare (no GST)".
        If rbNone.Checked = True Then
            cmd &= "&Group=None"
        End If
        If rbSuburbanLine.Checked = True Then
            cmd &= "&Group=SuburbanLine"
            h &= "|QR Suburban Line"
        End If
        If rbTicketClass.Checked = True Then
            cmd &= "&Group=TicketClass"
            h &= "|Ticket Class"
        End If
        If rbTravelDirection.Checked = True Then
            cmd &= "&Group=TravelDirection"
            h &= "|Travel Direction"
        End If
        If rbPassengerType.Checked = True Then
            cmd &= "&Group=PassengerType"
            h &= "|Passenger Type"
        End If
        If rbOriginStation.Checked = True Then
            cmd &= "&Group=OriginStation"
            h &= "|Origin Station"
        End If
        If rbDestinationStation.Checked = True Then
            cmd &= "&Group=DestinationStation"
            h &= "|Destination Station"
        End If

        ' If no item is checked, no T argument is sent and the header holds only Date plus any
        ' group column.
        If lbGo.GetItemChecked(0) = True Then
            cmd &= "&T1=Y"
            h &= "|Number of Trips"
        End If
        If lbGo.GetItemChecked(1) = True Then
            cmd &= "&T2=Y"
            h &= "|Base Fare (no GST)"
        End If
        If lbGo.GetItemChecked(2) = True Then
            cmd &= "&T3=Y"
            h &= "|Loyalty (no GST)"
        End If
        If lbGo.GetItemChecked(3) = True Then
            cmd &= "&T4=Y"
            h &= "|Jalnonia Revenue (no GST)"
        End If
        If lbGo.GetItemChecked(4) = True Then
            cmd &= "&T5=Y"
            h &= "|Translink Revenue (no GST)"
        End If
        If lbGo.GetItemChecked(5) = True Then
            cmd &= "&T6=Y"
            h &= "|Base Fare (inc GST)"
        End If
        If lbGo.GetItemChecked(6) = True Then
            cmd &= "&T7=Y"
            h &= "|Loyalty (inc GST)"
        End If
        If lbGo.GetItemChecked(7) = True Then
            cmd &= "&T8=Y"
            h &= "|Jalnonia Revenue (inc GST)"
        End If
        If lbGo.GetItemChecked(8) = True Then
            cmd &= "&T9=Y"
            h &= "|Translink Revenue (inc GST)"
        End If

        ' Any "&" in a value is sent as "|" because "&" separates the arguments.
        If comSuburbanLine.Enabled AndAlso comSuburbanLine.Text <> "Select One" Then cmd &= "&SuburbanLine=" & comSuburbanLine.Text.Replace("&", "|")
        If comTicketClass.Enabled AndAlso comTicketClass.Text <> "Select One" Then cmd &= "&TicketClass=" & comTicketClass.Text.Replace("&", "|")
        If comPassengerType.Enabled AndAlso comPassengerType.Text <> "Select One" Then cmd &= "&PassengerType=" & comPassengerType.Text
        If comOriginStation.Enabled AndAlso comOriginStation.Text <> "Select One" Then cmd &= "&OriginStation=" & comOriginStation.Text.Replace("&", "|")
        If comDestinationStation.Enabled AndAlso comDestinationStation.Text <> "Select One" Then cmd &= "&DestinationStation=" & comDestinationStation.Text.Replace("&", "|")
        ' Only the first letter is sent, "A" or "S".
        If comTravelDirection.Enabled AndAlso comTravelDirection.Text <> "Select One" Then cmd &= "&TravelDirection=" & comTravelDirection.Text.Substring(0, 1)

        ' Every day from start to end inclusive, joined by "|".
        Dim day As Date = CDate(txtTravelDate1.Text)
        ' The checks above have already ensured that lastDay is not before the start, so the loop
        ' always ends.
        Dim lastDay As Date = CDate(txtTravelDate2.Text)
        ' For example, 30/12/2023 to 02/01/2024 gives
        ' "30/12/2023|31/12/2023|01/01/2024|02/01/2024". With equal dates the loop does not run
        ' and one date is sent.
        Dim dateRange As String = day.ToString("dd/MM/yyyy")
        ' The test is "<", so lastDay is added exactly once, on the last pass.
        Do While day < lastDay
            day = day.AddDays(1)
            dateRange &= "|" & day.ToString("dd/MM/yyyy")
        Loop
        cmd &= "&DateRange=" & dateRange

        ' The worker reads these by index: 0 query arguments, 1 header, 2 file path, 3 web action.
        Dim p(3) As String
        p(0) = cmd
        p(1) = h
        p(2) = sd.FileName
        p(3) = cardAction
        ' cmdOK is disabled above, so this is not called again while the worker is busy; a
        ' BackgroundWorker raises an error if it is started while still running.
        thread.RunWorkerAsync(p)

    End Sub

    ''' <summary>
    ''' This runs on a worker thread. Every exit path still reaches RunWorkerCompleted.
    ''' </summary>
    Private Sub thread_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork

        Dim p() As String = CType(e.Argument, String())

        Dim w As New Web
        ' Taking the action from p(3) lets an overridden cardAction reach the server without
        ' changes here.
        w.Action = p(3)
        w.ExtraArgs = p(0)
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Exit Sub
        End If

        ' An empty reply means no rows matched.
        If w.serverMessage = "" Then
            MsgBox("There are no matching rows in the database!", MsgBoxStyle.Exclamation)
            w = Nothing
            Exit Sub
        End If

        ' One line a row, its fields separated by "|" in header order.
        Dim s() As String = w.serverMessage.Split(ControlChars.Lf)
        ' n walks the reply lines and i the fields within a line.
        Dim n As Integer = 0
        Dim i As Integer = 0
        ' The reply has already been split into s, so the Web object is no longer needed.
        w = Nothing

        ' h holds the header names first; the data loop below reuses it for each row's fields.
        Dim h() As String = p(1).Split("|"c)
        Dim oXL As New Excel
        ' If the file cannot be opened, the sub ends with no message of its own, and
        ' RunWorkerCompleted still restores the form.
        If Not oXL.OpenSpreadsheet(p(2)) Then Exit Sub

        oXL.PrintGridLines(False)
        oXL.SetMargin(Excel.MarginTypes.xlsTopMargin, 1.5)
        oXL.SetMargin(Excel.MarginTypes.xlsLeftMargin, 1.5)
        oXL.SetMargin(Excel.MarginTypes.xlsRightMargin, 1.5)
        oXL.SetMargin(Excel.MarginTypes.xlsBottomMargin, 1.5)
        oXL.SetFont("Arial", 9, Excel.FontFormatting.xlsNoFormat)
        oXL.SetFont("Arial", 9, Excel.FontFormatting.xlsBold Or Excel.FontFormatting.xlsUnderline)
        oXL.SetColumnWidth(1, 11, 18)
        oXL.SetFooter("Created using TABS")

        ' The header goes in row 1 and the data from row 3.
        For i = 0 To h.GetUpperBound(0)
            ' Columns are 1-based, so field i goes to column i + 1. Row 2 is left empty between
            ' the header and the data.
            oXL.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont1, Excel.CellAlignment.xlsCentreAlign, Excel.CellHiddenLocked.xlsNormal, 1, i + 1, h(i))
        Next

        ' Reply line n goes to sheet row n + 3; for example, the third line (n = 2) is written to
        ' row 5.
        For n = 0 To s.GetUpperBound(0)
            ' The number of cells per row follows each line's own field count, not the header's.
            ' An empty line still yields one empty field, which is written as a text cell.
            h = s(n).Split("|"c)
            For i = 0 To h.GetUpperBound(0)
                ' IsNumeric picks the cell type: "12.50" becomes a number, while "05/03/2024" or a
                ' station name becomes text.
                If IsNumeric(h(i)) Then
                    oXL.WriteValue(Excel.ValueTypes.xlsNumber, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, n + 3, i + 1, h(i))
                Else
                    oXL.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, n + 3, i + 1, h(i))
                End If
            Next
        Next

        oXL.CloseSpreadsheet()
        oXL = Nothing

        ' When the setting is on, the saved file is opened with the program the system associates
        ' with .xls.
        If My.Settings.openExcelFile = True Then Process.Start(p(2))

    End Sub

    ''' <summary>
    ''' This runs after DoWork returns or throws. e.Error holds any exception that DoWork did not
    ''' handle, and it is shown only after the controls are restored.
    ''' </summary>
    Private Sub thread_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted

        cmdOK.Enabled = True
        cmdCancel.Enabled = True
        frmMain.stopProgressBar()
        Me.Cursor = Cursors.Default
        If e.Error IsNot Nothing Then MsgBox(e.Error.Message, MsgBoxStyle.Exclamation)

    End Sub

    ''' <summary>
    ''' CheckedChanged fires for the button being unchecked too, so each grouping handler acts only
    ''' when its own button becomes checked. Grouping by a field turns off the filters it covers.
    ''' </summary>
    Private Sub rbNone_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbNone.CheckedChanged
        If rbNone.Checked Then
            comSuburbanLine.Enabled = True
            comTicketClass.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comTravelDirection.Enabled = True
            comPassengerType.Enabled = True
        End If
    End Sub

    Private Sub rbSuburbanLine_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSuburbanLine.CheckedChanged
        ' Grouping by line also turns off the ticket class filter.
        If rbSuburbanLine.Checked Then
            comSuburbanLine.Enabled = False
            comTicketClass.Enabled = False
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comTravelDirection.Enabled = True
            comPassengerType.Enabled = True
        End If
    End Sub

    Private Sub rbTicketClass_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTicketClass.CheckedChanged
        ' Grouping by ticket class leaves only the direction and passenger type filters usable.
        If rbTicketClass.Checked Then
            comSuburbanLine.Enabled = False
            comTicketClass.Enabled = False
            comOriginStation.Enabled = False
            comDestinationStation.Enabled = False
            comTravelDirection.Enabled = True
            comPassengerType.Enabled = True
        End If
    End Sub

    Private Sub rbTravelDirection_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTravelDirection.CheckedChanged
        ' The direction and passenger type groupings each turn off only their own filter.
        If rbTravelDirection.Checked Then
            comSuburbanLine.Enabled = True
            comTicketClass.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comTravelDirection.Enabled = False
            comPassengerType.Enabled = True
        End If
    End Sub

    Private Sub rbPassengerType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPassengerType.CheckedChanged
        If rbPassengerType.Checked Then
            comSuburbanLine.Enabled = True
            comTicketClass.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comTravelDirection.Enabled = True
            comPassengerType.Enabled = False
        End If
    End Sub

    Private Sub rbOriginStation_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbOriginStation.CheckedChanged
        ' Grouping by origin leaves only the destination and passenger type filters usable.
        If rbOriginStation.Checked Then
            comSuburbanLine.Enabled = False
            comTicketClass.Enabled = False
            comOriginStation.Enabled = False
            comDestinationStation.Enabled = True
            comTravelDirection.Enabled = False
            comPassengerType.Enabled = True
        End If
    End Sub

    Private Sub rbDestinationStation_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbDestinationStation.CheckedChanged
        ' This mirrors the origin case, leaving the origin and passenger type filters usable.
        If rbDestinationStation.Checked Then
            comSuburbanLine.Enabled = False
            comTicketClass.Enabled = False
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = False
            comTravelDirection.Enabled = False
            comPassengerType.Enabled = True
        End If
    End Sub

End Class
