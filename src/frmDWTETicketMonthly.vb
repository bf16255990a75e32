''' <summary>
''' Builds a monthly report request from the form's choices, fetches the matching rows from a web
''' server on a background worker and writes them to a spreadsheet file. Loading the form resets
''' every control, then fills the line, class and station lists from one server reply. The date
''' links only set the start and end month and year controls; the radio buttons pick one grouping
''' column and enable or disable the filter lists that can be used with it. cmdOK_Click checks the
''' range and builds a query string, a pipe-separated header list and a month list, then passes them
''' with the output path to thread_DoWork. thread_RunWorkerCompleted re-enables the buttons once
''' that work ends.
''' </summary>
Public Class frmDWTETicketMonthly

    ''' <summary>
    ''' Closing the form does not stop a running worker; the buttons are disabled while one runs, so
    ''' this is only reachable when idle.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Puts the form back to its defaults: all five measures ticked, a one-month range on the
    ''' current month, no grouping, and every filter list enabled with its first entry selected.
    ''' </summary>
    Private Sub resetGUI()

        ' This subroutine resets/initializes all the components on the Interface

        ' Tab 1

        lbQR.SetItemChecked(0, True)
        lbQR.SetItemChecked(1, True)
        lbQR.SetItemChecked(2, True)
        lbQR.SetItemChecked(3, True)
        lbQR.SetItemChecked(4, True)

        ' SelectedIndex is zero-based and Month is 1 to 12, so March gives index 2.
        comStartMonth.SelectedIndex = Today.Month - 1
        comEndMonth.SelectedIndex = Today.Month - 1
        udStartYear.Value = Today.Year
        udEndYear.Value = Today.Year

        ' rbDaysOfWeek and rbWeekends are not touched here; checking rbNone clears them anyway if
        ' they share its group.
        rbNone.Checked = True
        rbSuburbanLine.Checked = False
        rbTicketClass.Checked = False
        rbTicketType.Checked = False
        rbTravelDirection.Checked = False
        rbPassengerType.Checked = False
        rbOriginStation.Checked = False
        rbDestinationStation.Checked = False

        ' end of tab 1
        ' tab 2

        comSuburbanLine.Items.Clear()
        ' Each server-filled list is cleared and given "Select One" first, so after Me_Load
        ' appends the server values the placeholder stays at index 0; cmdOK_Click treats that text
        ' as "no filter".
        comSuburbanLine.Items.Add("Select One")

        comTicketClass.Items.Clear()
        comTicketClass.Items.Add("Select One")

        comOriginStation.Items.Clear()
        comOriginStation.Items.Add("Select One")

        comDestinationStation.Items.Clear()
        comDestinationStation.Items.Add("Select One")

        ' These three lists are not refilled here, so they keep whatever items they already hold;
        ' index 0 is their unfiltered choice.
        comTicketType.SelectedIndex = 0
        comTravelDirection.SelectedIndex = 0
        comPassengerType.SelectedIndex = 0

        comSuburbanLine.Enabled = True
        comTicketClass.Enabled = True
        comTicketType.Enabled = True
        comOriginStation.Enabled = True
        comDestinationStation.Enabled = True
        comTravelDirection.Enabled = True
        comPassengerType.Enabled = True

    End Sub

    ''' <summary>
    ''' resetGUI must run before the lists are filled, because it clears them; calling it afterwards
    ''' would wipe the server values.
    ''' </summary>
    Private Sub Me_Load(sender As Object, e As System.EventArgs) Handles Me.Load

        resetGUI()

        Dim data As String()
        Dim columns As String()
        Dim myWeb As New Web

        myWeb.Action = "DWTQR"
        myWeb.ExtraArgs = "&SubAction=LoadDWT"

        myWeb.ConnectToWebServer()

        ' On failure the lists hold only "Select One", and index 0 is still selected so the combos
        ' do not show blank text.
        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, vbExclamation)
            myWeb = Nothing
            comSuburbanLine.SelectedIndex = 0
            comTicketClass.SelectedIndex = 0
            comOriginStation.SelectedIndex = 0
            comDestinationStation.SelectedIndex = 0
            Exit Sub
        End If

        data = myWeb.serverMessage.Split(vbLf)

        ' An empty line leaves that list with only the placeholder.
        If data(0) <> "" Then

            columns = Split(data(0), "|")

            comOriginStation.Items.AddRange(columns)
            comDestinationStation.Items.AddRange(columns)

            ' Origin and destination share one auto-complete source built from the same station
            ' list.
            Dim cmbCollection As System.Windows.Forms.AutoCompleteStringCollection = New AutoCompleteStringCollection()
            cmbCollection.AddRange(columns)
            ' The placeholder is added so typing it back in still matches a suggestion.
            cmbCollection.Add("Select One")

            comOriginStation.AutoCompleteCustomSource = cmbCollection
            comDestinationStation.AutoCompleteCustomSource = cmbCollection

            cmbCollection = Nothing

        End If

        ' Suburban lines come from the second reply line and ticket classes from the third.
        If data(1) <> "" Then
            columns = Split(data(1), "|")
            comSuburbanLine.Items.AddRange(columns)
        End If

        If data(2) <> "" Then
            columns = Split(data(2), "|")
            comTicketClass.Items.AddRange(columns)
        End If

        myWeb = Nothing

        ' Selecting index 0 shows "Select One" rather than the first server value.
        comSuburbanLine.SelectedIndex = 0
        comTicketClass.SelectedIndex = 0
        comOriginStation.SelectedIndex = 0
        comDestinationStation.SelectedIndex = 0

    End Sub

    Private Sub linkCurrentMonth_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkCurrentMonth.LinkClicked

        ' Start and end become the same month, so the report covers just the current month.
        comStartMonth.SelectedIndex = Today.Month - 1
        comEndMonth.SelectedIndex = comStartMonth.SelectedIndex

        udStartYear.Value = Today.Year
        udEndYear.Value = udStartYear.Value

    End Sub

    Private Sub linkLastMonth_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLastMonth.LinkClicked

        ' January has no earlier month in the same year, so it wraps: in January 2024 this selects
        ' December 2023; in May 2024, index 3 (April 2024).
        If Today.Month = 1 Then
            comStartMonth.SelectedIndex = 11
            udStartYear.Value = Today.Year - 1
        Else
            comStartMonth.SelectedIndex = Today.Month - 2
            udStartYear.Value = Today.Year
        End If

        comEndMonth.SelectedIndex = comStartMonth.SelectedIndex
        udEndYear.Value = udStartYear.Value

    End Sub

    Private Sub linkThisYear_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkThisYear.LinkClicked

        ' From January of this year up to the current month, e.g. January to June 2024 when today
        ' is in June 2024.
        comStartMonth.SelectedIndex = 0
        udStartYear.Value = Today.Year

        comEndMonth.SelectedIndex = Today.Month - 1
        udEndYear.Value = Today.Year

    End Sub

    ''' <summary>
    ''' The whole of last calendar year, January to December.
    ''' </summary>
    Private Sub linkLastYear_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLastYear.LinkClicked

        comStartMonth.SelectedIndex = 0
        comEndMonth.SelectedIndex = 11
        udStartYear.Value = Today.Year - 1
        udEndYear.Value = Today.Year - 1

    End Sub

    ''' <summary>
    ''' Twelve months ending with the current one. In March 2024 the end is index 2 and the start is
    ''' index 3 of 2023, giving April 2023 to March 2024.
    ''' </summary>
    Private Sub linkLast12_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLast12.LinkClicked

        comEndMonth.SelectedIndex = Today.Month - 1
        udEndYear.Value = Today.Year

        ' In December the next index would be 12, past the last month, so the range becomes
        ' January to December of this year, which is still twelve months.
        If Today.Month = 12 Then
            comStartMonth.SelectedIndex = 0
            udStartYear.Value = Today.Year
        Else
            comStartMonth.SelectedIndex = comEndMonth.SelectedIndex + 1
            udStartYear.Value = udEndYear.Value - 1
        End If

    End Sub

    ''' <summary>
    ''' Thirteen months: the current month of last year through the current month, e.g. March 2023
    ''' to March 2024.
    ''' </summary>
    Private Sub linkLast13_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLast13.LinkClicked

        comEndMonth.SelectedIndex = Today.Month - 1
        udEndYear.Value = Today.Year

        comStartMonth.SelectedIndex = comEndMonth.SelectedIndex
        udStartYear.Value = udEndYear.Value - 1

    End Sub

    ''' <summary>
    ''' Twenty-four months ending with the current one: in March 2024 this gives April 2022 to March
    ''' 2024.
    ''' </summary>
    Private Sub linkLast24_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLast24.LinkClicked

        comEndMonth.SelectedIndex = Today.Month - 1
        udEndYear.Value = Today.Year

        ' December wraps like linkLast12_LinkClicked, giving January of last year to December of
        ' this year.
        If Today.Month = 12 Then
            comStartMonth.SelectedIndex = 0
            udStartYear.Value = Today.Year - 1
        Else
            comStartMonth.SelectedIndex = comEndMonth.SelectedIndex + 1
            udStartYear.Value = udEndYear.Value - 2
        End If

    End Sub

    ''' <summary>
    ''' Collects every choice into one request and starts the background export; the form stays
    ''' usable but its buttons are off until the worker completes.
    ''' </summary>
    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click

        ' Each month is turned into a single count, year times 12 plus month index, so ranges
        ' across years compare correctly: December 2023 gives 24287 and January 2024 gives 24288.
        If udStartYear.Value * 12 + comStartMonth.SelectedIndex > udEndYear.Value * 12 + comEndMonth.SelectedIndex Then
            MsgBox("The start month is after the end month!", vbExclamation)
            TabControl1.SelectedIndex = 0
            comStartMonth.Focus()
            Exit Sub
        End If

        Dim strSQLCriteria As String
        Dim strColumn

        sd.DefaultExt = "*.xls"
        sd.FileName = ""
        sd.Filter = "Microsoft Excel Spreadsheet (*.xls)|*.xls"

        ' Nothing has been changed yet, so cancelling here needs no cleanup.
        If sd.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        ' These are turned back on only in thread_RunWorkerCompleted, which blocks a second export
        ' while one is running.
        cmdOK.Enabled = False
        cmdCancel.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()

        frmMain.startProgressBar("Saving Data Warehouse results to spreadsheet ...")

        ' strSQLCriteria gathers "&name=value" arguments for the server, and strColumn gathers the
        ' spreadsheet header names separated by "|", always starting with "Date".
        strSQLCriteria = "&SubAction=ETicketMonthly"
        strColumn = "Date"

        ' Radio buttons in one group allow only one to be checked, so at most one Group argument
        ' and one extra header are added.
        If rbNone.Checked Then
            strSQLCriteria = strSQLCriteria & "&Group=None"
        End If

        If rbSuburbanLine.Checked Then
            strSQLCriteria = strSQLCriteria & "&Group=SuburbanLine"
            strColumn = strColumn & "|QR Suburban Line"
        End If

        If rbTicketClass.Checked Then
            strSQLCriteria = strSQLCriteria & "&Group=TicketClass"
            strColumn = strColumn & "|Ticket Class"
        End If

        If rbTicketType.Checked Then
            strSQLCriteria = strSQLCriteria & "&Group=TicketType"
            strColumn = strColumn & "|Ticket Type"
        End If

        If rbTravelDirection.Checked Then
            strSQLCriteria = strSQLCriteria & "&Group=TravelDirection"
            strColumn = strColumn & "|Travel Direction"
        End If

        If rbPassengerType.Checked Then
            strSQLCriteria = strSQLCriteria & "&Group=PassengerType"
            strColumn = strColumn & "|Passenger Type"
        End If

        If rbOriginStation.Checked Then
            strSQLCriteria = strSQLCriteria & "&Group=OriginStation"
            strColumn = strColumn & "|Origin Station"
        End If

        If rbDestinationStation.Checked Then
            strSQLCriteria = strSQLCriteria & "&Group=DestinationStation"
            strColumn = strColumn & "|Destination Station"
        End If

        If rbDaysOfWeek.Checked Then
            strSQLCriteria = strSQLCriteria & "&Group=DaysOfWeek"
            strColumn = strColumn & "|Day of Week"
        End If

        If rbWeekends.Checked Then
            strSQLCriteria = strSQLCriteria & "&Group=Weekends"
            strColumn = strColumn & "|Day Type"
        End If

        ' Each ticked measure adds a flag T1 to T5 and a header, in list order, so the headers
        ' follow the same order as the flags.
        If lbQR.GetItemChecked(0) = True Then
            strSQLCriteria = strSQLCriteria & "&T1=Y"
            strColumn = strColumn & "|Number of Passengers"
        End If

        If lbQR.GetItemChecked(1) = True Then
            strSQLCriteria = strSQLCriteria & "&T2=Y"
            strColumn = strColumn & "|Number of Trips"
        End If

        If lbQR.GetItemChecked(2) = True Then
            strSQLCriteria = strSQLCriteria & "&T3=Y"
            strColumn = strColumn & "|Paid Fare (no GST)"
        End If

        If lbQR.GetItemChecked(3) = True Then
            strSQLCriteria = strSQLCriteria & "&T4=Y"
            strColumn = strColumn & "|Paid Fare (inc GST)"
        End If

        If lbQR.GetItemChecked(4) = True Then
            strSQLCriteria = strSQLCriteria & "&T5=Y"
            strColumn = strColumn & "|GST on Paid Fare"
        End If


        ' A filter is sent only if its combo is enabled and not on the placeholder; the grouping
        ' handlers disable the combos that must not be filtered with the chosen grouping.
        If comSuburbanLine.Enabled AndAlso comSuburbanLine.Text <> "Select One" Then
            ' "&" separates the arguments in this string, so an "&" inside a name is sent as "|"
            ' to keep it from starting a new argument.
            strSQLCriteria = strSQLCriteria & "&SuburbanLine=" & comSuburbanLine.Text.Replace("&", "|")
        End If

        If comTicketClass.Enabled AndAlso comTicketClass.Text <> "Select One" Then
            strSQLCriteria = strSQLCriteria & "&TicketClass=" & comTicketClass.Text.Replace("&", "|")
        End If

        ' Ticket type and passenger type values are sent as they are, with no "&" replacement.
        If comTicketType.Enabled AndAlso comTicketType.Text <> "Select One" Then
            strSQLCriteria = strSQLCriteria & "&TicketType=" & comTicketType.Text
        End If

        If comPassengerType.Enabled AndAlso comPassengerType.Text <> "Select One" Then
            strSQLCriteria = strSQLCriteria & "&PassengerType=" & comPassengerType.Text
        End If

        If comOriginStation.Enabled AndAlso comOriginStation.Text <> "Select One" Then
            strSQLCriteria = strSQLCriteria & "&OriginStation=" & comOriginStation.Text.Replace("&", "|")
        End If

        If comDestinationStation.Enabled AndAlso comDestinationStation.Text <> "Select One" Then
            strSQLCriteria = strSQLCriteria & "&DestinationStation=" & comDestinationStation.Text.Replace("&", "|")
        End If

        ' A disabled direction list counts as index 0, which adds no argument; indexes 1 and 2
        ' send the codes A and C.
        Select Case If(comTravelDirection.Enabled, comTravelDirection.SelectedIndex, 0)
            Case 1
                strSQLCriteria = strSQLCriteria & "&TravelDirection=A"
            Case 2
                strSQLCriteria = strSQLCriteria & "&TravelDirection=C"
        End Select

        Dim startPeriod As Integer
        Dim endPeriod As Integer
        Dim startYear As Integer
        Dim startMonth As Integer
        Dim strDateRange As String
        Dim strPeriodStart As String
        Dim strPeriodEnd As String
        Dim dayCount As Integer

        ' 1. Get the start period
        startPeriod = udStartYear.Value * 12 + comStartMonth.SelectedIndex

        ' 2. Get the end period
        endPeriod = udEndYear.Value * 12 + comEndMonth.SelectedIndex

        ' 3. Get the first month
        strDateRange = comStartMonth.Text & " " & udStartYear.Value.ToString

        ' The first month's label takes the combo text; the months added in the loop use the
        ' English names in the Select Case below.
        startYear = udStartYear.Value
        startMonth = comStartMonth.SelectedIndex + 1

        ' 4. Get first period range Start dt and End dt
        strPeriodStart = ""
        strPeriodEnd = ""

        dayCount = 0

        ' Months below 10 get a leading zero so dates are always in dd/MM/yyyy form, e.g. month 3
        ' of 2024 gives "01/03/2024".
        If startMonth.ToString.Length = 1 Then
            strPeriodStart = "01" & "/" & "0" & startMonth.ToString & "/" & startYear.ToString
        Else
            strPeriodStart = "01" & "/" & startMonth.ToString & "/" & startYear.ToString
        End If

        ' DaysInMonth gives the last day, including leap years: February 2024 gives 29, so the
        ' period ends "29/02/2024".
        dayCount = Date.DaysInMonth(startYear, startMonth)

        If startMonth.ToString.Length = 1 Then
            strPeriodEnd = dayCount.ToString & "/" & "0" & startMonth.ToString & "/" & startYear.ToString
        Else
            strPeriodEnd = dayCount.ToString & "/" & startMonth.ToString & "/" & startYear.ToString
        End If

        ' Each month becomes "label,first day,last day", and months are joined with "|". Nov 2023
        ' to Feb 2024 yields "November 2023,01/11/2023,30/11/2023|December
        ' 2023,01/12/2023,31/12/2023|January 2024,...|February 2024,01/02/2024,29/02/2024".
        strDateRange = strDateRange & "," & strPeriodStart & "," & strPeriodEnd

        ' startPeriod is used only as a counter here: the loop adds one month per pass until it
        ' reaches endPeriod, so a one-month range runs no passes and a span of n months runs n −
        ' 1.
        Do While startPeriod < endPeriod

            startMonth = startMonth + 1

            If startMonth = 13 Then
                startMonth = 1
                startYear = startYear + 1
            End If

            Select Case startMonth
                Case 1
                    strDateRange = strDateRange & "|" & "January " & startYear.ToString
                Case 2
                    strDateRange = strDateRange & "|" & "February " & startYear.ToString
                Case 3
                    strDateRange = strDateRange & "|" & "March " & startYear.ToString
                Case 4
                    strDateRange = strDateRange & "|" & "April " & startYear.ToString
                Case 5
                    strDateRange = strDateRange & "|" & "May " & startYear.ToString
                Case 6
                    strDateRange = strDateRange & "|" & "June " & startYear.ToString
                Case 7
                    strDateRange = strDateRange & "|" & "July " & startYear.ToString
                Case 8
                    strDateRange = strDateRange & "|" & "August " & startYear.ToString
                Case 9
                    strDateRange = strDateRange & "|" & "September " & startYear.ToString
                Case 10
                    strDateRange = strDateRange & "|" & "October " & startYear.ToString
                Case 11
                    strDateRange = strDateRange & "|" & "November " & startYear.ToString
                Case 12
                    strDateRange = strDateRange & "|" & "December " & startYear.ToString
            End Select

            If startMonth.ToString.Length = 1 Then
                strPeriodStart = "01" & "/" & "0" & startMonth.ToString & "/" & startYear.ToString
            Else
                strPeriodStart = "01" & "/" & startMonth.ToString & "/" & startYear.ToString
            End If

            dayCount = Date.DaysInMonth(startYear, startMonth)

            If startMonth.ToString.Length = 1 Then
                strPeriodEnd = dayCount.ToString & "/" & "0" & startMonth.ToString & "/" & startYear.ToString
            Else
                strPeriodEnd = dayCount.ToString & "/" & startMonth.ToString & "/" & startYear.ToString
            End If

            strDateRange = strDateRange & "," & strPeriodStart & "," & strPeriodEnd

            ' Counting by period instead of comparing startMonth and startYear keeps the loop
            ' right across year boundaries.
            startPeriod = startPeriod + 1

        Loop

        ' The date list goes last.
        strSQLCriteria = strSQLCriteria & "&DateRange=" & strDateRange

        ' Start the thread to extract the data

        Dim args() As String = {strSQLCriteria, strColumn, sd.FileName, "DWTETicket"}
        ' Order matters to thread_DoWork: query arguments, header names, output path, then the
        ' action name.
        thread.RunWorkerAsync(args)

    End Sub

    ''' <summary>
    ''' Runs off the UI thread: sends the request, splits the reply into lines and cells on "|", and
    ''' writes a spreadsheet with the headers in row 1 and data from row 3. Exceptions thrown here
    ''' reach thread_RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub thread_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork

        Dim args As String() = e.Argument
        Dim myWeb As New Web
        Dim data As String()
        ' The fourth argument becomes the action and the first the extra arguments, matching the
        ' order built in cmdOK_Click.
        myWeb.Action = args(3)
        myWeb.ExtraArgs = args(0)

        myWeb.ConnectToWebServer()

        ' Returning early still ends the worker normally, so thread_RunWorkerCompleted re-enables
        ' the buttons.
        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, vbExclamation)
            myWeb = Nothing
            Exit Sub
        End If

        ' An empty reply means no rows, and no file is created.
        If myWeb.serverMessage = "" Then
            MsgBox("There are no matching rows in the database!", vbExclamation)
            myWeb = Nothing
            Exit Sub
        Else
            data = myWeb.serverMessage.Split(vbLf)
        End If

        Dim row As Integer = 0
        Dim col As Integer = 0
        Dim columns As String()

        ' columns is reused: first for the header names, then for the cells of each data row.
        myWeb = Nothing

        ' obtain a list of the column names separated by a pipe character
        columns = args(1).Split("|")

        Dim fQR As New Excel

        ' Opens spreadsheet for output (the SaveFileDialog component automatically prompts for a 
        ' replace file if it exists).
        If fQR.OpenSpreadsheet(args(2)) = False Then
            ' If the file cannot be opened, nothing is written and the worker ends.
            Exit Sub
        End If

        ' Spreadsheet settings
        fQR.PrintGridLines(False)
        fQR.SetMargin(Excel.MarginTypes.xlsTopMargin, 1.5)
        fQR.SetMargin(Excel.MarginTypes.xlsLeftMargin, 1.5)
        fQR.SetMargin(Excel.MarginTypes.xlsRightMargin, 1.5)
        fQR.SetMargin(Excel.MarginTypes.xlsBottomMargin, 1.5)
        ' Two fonts are set: plain for data and bold underlined for headers; WriteValue chooses
        ' between them with xlsFont0 and xlsFont1.
        fQR.SetFont("Arial", 9, Excel.FontFormatting.xlsNoFormat)
        fQR.SetFont("Arial", 9, Excel.FontFormatting.xlsBold Or Excel.FontFormatting.xlsUnderline)
        ' Width 18 is given to columns 1 to 11, which covers Date, one group column and all five
        ' measures.
        fQR.SetColumnWidth(1, 11, 18)
        fQR.SetFooter("Created using TABS")

        ' Writes column names
        For row = 0 To columns.GetUpperBound(0)
            ' Headers go in row 1, in the column numbered by the header's position plus one.
            fQR.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont1, Excel.CellAlignment.xlsCentreAlign, Excel.CellHiddenLocked.xlsNormal, 1, row + 1, columns(row))
        Next

        ' Writes the query results
        For row = 0 To data.GetUpperBound(0)

            ' Each reply line is one spreadsheet row, written from row 3 so row 2 stays empty
            ' below the headers.
            columns = data(row).Split("|")

            For col = 0 To columns.GetUpperBound(0)
                ' Cells that pass IsNumeric are written as numbers so the spreadsheet can total
                ' them; the rest, such as dates or names, go in as text.
                If IsNumeric(columns(col)) Then
                    fQR.WriteValue(Excel.ValueTypes.xlsNumber, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, row + 3, col + 1, columns(col))
                Else
                    fQR.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, row + 3, col + 1, columns(col))
                End If
            Next

        Next

        fQR.CloseSpreadsheet()
        fQR = Nothing

        ' The finished file is opened with its default program only when this setting is on.
        If My.Settings.openExcelFile = True Then
            Process.Start(args(2))
        End If

    End Sub

    ''' <summary>
    ''' Runs when the worker ends, whether it finished, returned early or threw, so the buttons,
    ''' cursor and progress bar are always restored.
    ''' </summary>
    Private Sub thread_RunWorkerCompleted(sender As System.Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted

        cmdOK.Enabled = True
        cmdCancel.Enabled = True
        frmMain.stopProgressBar()
        Me.Cursor = Cursors.Default

        ' Any exception from thread_DoWork is reported here instead of being lost.
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message, vbExclamation)
        End If

    End Sub

    ''' <summary>
    ''' CheckedChanged fires on the button losing its check too, so each of these handlers acts only
    ''' for the button becoming checked. With no grouping, every filter is allowed.
    ''' </summary>
    Private Sub rbNone_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbNone.CheckedChanged

        If rbNone.Checked = True Then
            comSuburbanLine.Enabled = True
            comTicketClass.Enabled = True
            comTicketType.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comTravelDirection.Enabled = True
            comPassengerType.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Grouping by suburban line turns off the line and class filters; the other filters stay on.
    ''' </summary>
    Private Sub rbSuburbanLine_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbSuburbanLine.CheckedChanged

        If rbSuburbanLine.Checked = True Then
            comSuburbanLine.Enabled = False
            comTicketClass.Enabled = False
            comTicketType.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comTravelDirection.Enabled = True
            comPassengerType.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Grouping by ticket class turns off the line, class and both station filters.
    ''' </summary>
    Private Sub rbTicketClass_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbTicketClass.CheckedChanged

        If rbTicketClass.Checked = True Then
            comSuburbanLine.Enabled = False
            comTicketClass.Enabled = False
            comTicketType.Enabled = True
            comOriginStation.Enabled = False
            comDestinationStation.Enabled = False
            comTravelDirection.Enabled = True
            comPassengerType.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Grouping by ticket type turns off only the ticket type filter.
    ''' </summary>
    Private Sub rbTicketType_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbTicketType.CheckedChanged

        If rbTicketType.Checked = True Then
            comSuburbanLine.Enabled = True
            comTicketClass.Enabled = True
            comTicketType.Enabled = False
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comTravelDirection.Enabled = True
            comPassengerType.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Grouping by direction turns off only the direction filter, so cmdOK_Click sends no
    ''' TravelDirection.
    ''' </summary>
    Private Sub rbTravelDirection_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbTravelDirection.CheckedChanged

        If rbTravelDirection.Checked = True Then
            comSuburbanLine.Enabled = True
            comTicketClass.Enabled = True
            comTicketType.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comTravelDirection.Enabled = False
            comPassengerType.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Grouping by passenger type turns off only the passenger type filter.
    ''' </summary>
    Private Sub rbPassengerType_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles rbPassengerType.CheckedChanged

        If rbPassengerType.Checked = True Then
            comSuburbanLine.Enabled = True
            comTicketClass.Enabled = True
            comTicketType.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comTravelDirection.Enabled = True
            comPassengerType.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Grouping by origin station turns off the line, class, origin and direction filters, leaving
    ''' destination, ticket type and passenger type.
    ''' </summary>
    Private Sub rbOriginStation_CheckedChanged(sender As Object, e As EventArgs) Handles rbOriginStation.CheckedChanged

        If rbOriginStation.Checked = True Then
            comSuburbanLine.Enabled = False
            comTicketClass.Enabled = False
            comTicketType.Enabled = True
            comOriginStation.Enabled = False
            comDestinationStation.Enabled = True
            comTravelDirection.Enabled = False
            comPassengerType.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Grouping by destination station mirrors the origin case: line, class, destination and
    ''' direction filters are off.
    ''' </summary>
    Private Sub rbDestinationStation_CheckedChanged(sender As Object, e As EventArgs) Handles rbDestinationStation.CheckedChanged

        If rbDestinationStation.Checked = True Then
            comSuburbanLine.Enabled = False
            comTicketClass.Enabled = False
            comTicketType.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = False
            comTravelDirection.Enabled = False
            comPassengerType.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Grouping by day of week leaves every filter enabled.
    ''' </summary>
    Private Sub rbDaysOfWeek_CheckedChanged(sender As Object, e As EventArgs) Handles rbDaysOfWeek.CheckedChanged

        If rbDaysOfWeek.Checked = True Then
            comSuburbanLine.Enabled = True
            comTicketClass.Enabled = True
            comTicketType.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comTravelDirection.Enabled = True
            comPassengerType.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Grouping by day type leaves every filter enabled, as with day of week.
    ''' </summary>
    Private Sub rbWeekends_CheckedChanged(sender As Object, e As EventArgs) Handles rbWeekends.CheckedChanged

        If rbWeekends.Checked = True Then
            comSuburbanLine.Enabled = True
            comTicketClass.Enabled = True
            comTicketType.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comTravelDirection.Enabled = True
            comPassengerType.Enabled = True
        End If

    End Sub

End Class
