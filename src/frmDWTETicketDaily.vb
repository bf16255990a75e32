''' <summary>
''' A report form collects a travel date range, one optional grouping, up to five output columns and
''' a set of filters, then sends them to the web server and writes the returned rows to an Excel
''' file. When the form loads, resetGUI sets the defaults and a LoadDWT request fills the station,
''' suburban line and ticket class lists. The grouping radio handlers switch filter combos on or
''' off, and cmdOK_Click later reads those Enabled flags to decide which filters go into the query.
''' cmdOK_Click checks the dates, asks for a file name, builds the query string and header list, and
''' passes them to the background worker. The worker fetches the rows and writes the sheet, and
''' RunWorkerCompleted turns the buttons and cursor back on.
''' </summary>
Public Class frmDWTETicketDaily
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        'Close this form
        Me.Close()
    End Sub

    ''' <summary>
    ''' Puts every input back to its default: all five columns ticked, both dates set to today, no
    ''' grouping, the four server-filled combos cut down to their "Select One" placeholder, the
    ''' other three combos at their first item, and every filter combo enabled. Me_Load calls it
    ''' before the server lists are appended, so the placeholder stays at index 0.
    ''' </summary>
    Private Sub resetGUI()
        'Set the default value in each field
        'Tick box
        lbQR.SetItemChecked(0, True)
        lbQR.SetItemChecked(1, True)
        lbQR.SetItemChecked(2, True)
        lbQR.SetItemChecked(3, True)
        lbQR.SetItemChecked(4, True)

        'Textbox
        txtTravelDate1.Text = Today.ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")

        'Radio button
        rbNone.Checked = True
        ' Checking rbNone raises its CheckedChanged handler when the value changes, and that
        ' handler enables the combos. The explicit Enabled assignments below also cover the case
        ' where rbNone was already checked.
        rbSuburbanLine.Checked = False
        rbTicketClass.Checked = False
        rbTicketType.Checked = False
        rbTravelDirection.Checked = False
        rbPassengerType.Checked = False
        rbOriginStation.Checked = False
        rbDestinationStation.Checked = False

        'Comboboxes
        comSuburbanLine.Items.Clear()
        ' cmdOK_Click treats the text "Select One" as no filter, so this placeholder must stay the
        ' first item.
        comSuburbanLine.Items.Add("Select One")
        comTicketClass.Items.Clear()
        comTicketClass.Items.Add("Select One")
        comOriginStation.Items.Clear()
        comOriginStation.Items.Add("Select One")
        comDestinationStation.Items.Clear()
        comDestinationStation.Items.Add("Select One")
        ' These three combos are not cleared here, so their items come from the form design. For
        ' travel direction, cmdOK_Click maps index 1 to A and index 2 to C, so index 0 means no
        ' direction filter.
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

    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set the GUI to its default values
        Call resetGUI()

        'Load up the origin, destin and suburban line comboboxes

        Dim web As New Web
        ' The reply to this request is read as newline-separated lines, and each line is a
        ' pipe-separated list for one combo.
        web.Action = "DWTQR"
        web.ExtraArgs = "&SubAction=LoadDWT"
        web.ConnectToWebServer()
        ' On failure the combos still get index 0 selected, so each shows its placeholder and the
        ' form stays usable without the server lists.
        If web.result = False Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            web = Nothing
            comSuburbanLine.SelectedIndex = 0
            comTicketClass.SelectedIndex = 0
            comOriginStation.SelectedIndex = 0
            comDestinationStation.SelectedIndex = 0
            Exit Sub
        End If

        Dim data() As String = web.serverMessage.Split(Microsoft.VisualBasic.Chr(10))
        Dim record() As String

        ' An empty line leaves that combo with only its placeholder.
        If data(0) <> "" Then ' Origin | Destination
            record = Split(data(0), "|")
            comOriginStation.Items.AddRange(record)
            comDestinationStation.Items.AddRange(record)

            ' The origin and destination combos share one autocomplete collection. It holds every
            ' station plus the placeholder text.
            Dim MyCol As New AutoCompleteStringCollection()
            MyCol.AddRange(record)
            MyCol.Add("Select One")
            comOriginStation.AutoCompleteCustomSource = MyCol
            comDestinationStation.AutoCompleteCustomSource = MyCol
            MyCol = Nothing
        End If

        If data(1) <> "" Then ' WELRETEC Suburban Line
            record = Split(data(1), "|")
            comSuburbanLine.Items.AddRange(record)
        End If

        If data(2) <> "" Then ' Ticket Class
            record = Split(data(2), "|")
            comTicketClass.Items.AddRange(record)
        End If

        web = Nothing

        ' These are selected after the lists are filled, so index 0 is still the placeholder that
        ' resetGUI added.
        comSuburbanLine.SelectedIndex = 0
        comTicketClass.SelectedIndex = 0
        comOriginStation.SelectedIndex = 0
        comDestinationStation.SelectedIndex = 0

    End Sub

    Private Sub linkToday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkToday.LinkClicked
        'Caputre today's date
        txtTravelDate1.Text = Today.ToString("dd/MM/yyyy")
        ' Both boxes hold the same date, so cmdOK_Click expands this to a one-day range.
        txtTravelDate2.Text = txtTravelDate1.Text
    End Sub

    Private Sub linkYesterday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkYesterday.LinkClicked
        'Capture the previous date
        txtTravelDate1.Text = (Today.AddDays(-1)).ToString("dd/MM/yyyy")
        txtTravelDate2.Text = txtTravelDate1.Text
    End Sub

    Private Sub linkLast30_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLast30.LinkClicked
        'Capture the last 30 days
        txtTravelDate1.Text = (Today.AddDays(-30)).ToString("dd/MM/yyyy")
        ' Today minus 30 days through today gives 31 dates, because cmdOK_Click expands the range
        ' to include both ends.
        txtTravelDate2.Text = (Today).ToString("dd/MM/yyyy")
    End Sub

    Private Sub linkLast60_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLast60.LinkClicked
        'Capture the last 60 days
        txtTravelDate1.Text = (Today.AddDays(-60)).ToString("dd/MM/yyyy")
        txtTravelDate2.Text = (Today).ToString("dd/MM/yyyy")
    End Sub

    Private Sub linkLast90_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLast90.LinkClicked
        'Capture the last 90 days
        txtTravelDate1.Text = (Today.AddDays(-90)).ToString("dd/MM/yyyy")
        txtTravelDate2.Text = (Today).ToString("dd/MM/yyyy")
    End Sub

    Private Sub linkLast120_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLast120.LinkClicked
        'Capture the last 120 days
        txtTravelDate1.Text = (Today.AddDays(-120)).ToString("dd/MM/yyyy")
        txtTravelDate2.Text = (Today).ToString("dd/MM/yyyy")
    End Sub

    Private Sub linkThisMonth_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkThisMonth.LinkClicked
        'Capture this month as far as today
        txtTravelDate1.Text = "01/" & Today.ToString("MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")
    End Sub

    Private Sub linkLastMonth_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLastMonth.LinkClicked
        'Capture last month
        Dim previousMonth As Date

        ' AddMonths handles the year change, so in January this gives December of the previous
        ' year.
        previousMonth = Today.AddMonths(-1)
        txtTravelDate1.Text = "01/" & previousMonth.ToString("MM/yyyy")

        ' Get the correct number of days in a month
        Dim days As Integer
        ' DaysInMonth gives 28 to 31, for example 29 for February in a leap year. That value is
        ' always two digits, so the end text keeps the ten-character length that cmdOK_Click
        ' requires.
        days = System.DateTime.DaysInMonth(previousMonth.Year, previousMonth.Month)
        txtTravelDate2.Text = days.ToString & "/" & previousMonth.ToString("MM/yyyy")
    End Sub

    ''' <summary>
    ''' Only an OK result from the calendar dialog replaces the start date, and the value is taken
    ''' from remoteName.
    ''' </summary>
    Private Sub cmdDate1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate1.Click
        'Open up the calendar form and capture the date value
        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'Replace any previous content
            txtTravelDate1.Text = remoteName
        End If
    End Sub

    Private Sub cmdDate2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate2.Click
        'Open up the calendar form and capture the date value
        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'Replace any previous content
            txtTravelDate2.Text = remoteName
        End If
    End Sub

    ''' <summary>
    ''' Control keys such as Backspace pass through untouched. Any other key except a digit or a
    ''' slash is dropped by marking it handled.
    ''' </summary>
    Private Sub Date_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTravelDate1.KeyPress, txtTravelDate2.KeyPress
        'Only allow numeric and the "/" symbol
        If Char.IsControl(e.KeyChar) Then Exit Sub

        Select Case e.KeyChar
            Case "/", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
                'Do nothing, let valid character through
            Case Else
                e.Handled = True 'Reject the character
        End Select
    End Sub

    ''' <summary>
    ''' Both date boxes share this handler, and sender is whichever box lost focus.
    ''' </summary>
    Private Sub Date1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTravelDate1.LostFocus, txtTravelDate2.LostFocus
        'Validate the date entered
        formatDate(sender)
    End Sub

    ''' <summary>
    ''' The date checks run in order: empty, then length, then IsDate, then start against end. Each
    ''' failure shows a message, switches to the first tab, focuses the box and stops. Only after
    ''' all checks pass are the request and file name prepared.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim sdate1 As Date
        Dim sdate2 As Date

        'Generate the daily totals to spreadsheet
        'First check the dates
        formatDate(txtTravelDate1)
        ' formatDate runs first, so the checks below see its output rather than the raw typed
        ' text.
        formatDate(txtTravelDate2)

        If txtTravelDate1.Text = "" Then
            MsgBox("A starting sale date has not been entered!", MsgBoxStyle.Exclamation)
            TabControl1.SelectedIndex = 0
            txtTravelDate1.Focus()
            Exit Sub
        End If

        ' The format dd/MM/yyyy is exactly ten characters long. A date typed with a one-digit day
        ' and month and a four-digit year is only eight characters, so it is refused here.
        If txtTravelDate1.Text.Length <> 10 Then
            MsgBox("Invalid sale start date entered!", MsgBoxStyle.Exclamation)
            TabControl1.SelectedIndex = 0
            txtTravelDate1.Focus()
            Exit Sub
        End If

        If IsDate(txtTravelDate1.Text) = False Then
            MsgBox("Invalid sale start date entered!", MsgBoxStyle.Exclamation)
            TabControl1.SelectedIndex = 0
            txtTravelDate1.Focus()
            Exit Sub
        End If

        If txtTravelDate2.Text = "" Then
            MsgBox("An end sale date has not been entered!", MsgBoxStyle.Exclamation)
            TabControl1.SelectedIndex = 0
            txtTravelDate2.Focus()
            Exit Sub
        End If

        If txtTravelDate2.Text.Length <> 10 Then
            MsgBox("Invalid sale end date entered!", MsgBoxStyle.Exclamation)
            TabControl1.SelectedIndex = 0
            txtTravelDate2.Focus()
            Exit Sub
        End If

        If IsDate(txtTravelDate2.Text) = False Then
            MsgBox("Invalid sale end date entered!", MsgBoxStyle.Exclamation)
            TabControl1.SelectedIndex = 0
            txtTravelDate2.Focus()
            Exit Sub
        End If

        ' The parsed dates are compared rather than the strings, because dd/MM text compared as a
        ' string would order by day first.
        If CDate(txtTravelDate1.Text) > CDate(txtTravelDate2.Text) Then
            MsgBox("The start date is after the end date!", MsgBoxStyle.Exclamation)
            TabControl1.SelectedIndex = 0
            txtTravelDate2.Focus()
            Exit Sub
        End If

        'Get the filename to save the data under
        sd.DefaultExt = "*.xls"
        sd.FileName = ""
        sd.Filter = "Microsoft Excel Spreadsheet (*.xls)|*.xls"

        ' Cancelling here leaves the form untouched, because nothing has been disabled yet.
        If sd.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        'Disable Cancel button
        cmdOK.Enabled = False
        cmdCancel.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()
        frmMain.startProgressBar("Saving Data Warehouse results to spreadsheet ...")

        ' extraArgs becomes the query string sent to the server. columnNames is a pipe-separated
        ' list of headers that thread_DoWork writes into row 1.
        Dim extraArgs, columnNames As String
        'Setup the webserver arguments

        extraArgs = "&SubAction=ETicketDaily"
        columnNames = "Date"

        'Grouping
        If rbNone.Checked = True Then
            extraArgs = extraArgs & "&Group=None"
        End If
        If rbSuburbanLine.Checked = True Then
            extraArgs = extraArgs & "&Group=SuburbanLine"
            columnNames = columnNames & "|WELRETEC Suburban Line"
        End If
        If rbTicketClass.Checked = True Then
            extraArgs = extraArgs & "&Group=TicketClass"
            columnNames = columnNames & "|Ticket Class"
        End If
        If rbTicketType.Checked = True Then
            extraArgs = extraArgs & "&Group=TicketType"
            columnNames = columnNames & "|Ticket Type"
        End If
        If rbTravelDirection.Checked = True Then
            extraArgs = extraArgs & "&Group=TravelDirection"
            columnNames = columnNames & "|Travel Direction"
        End If
        If rbPassengerType.Checked = True Then
            extraArgs = extraArgs & "&Group=PassengerType"
            columnNames = columnNames & "|Passenger Type"
        End If
        If rbOriginStation.Checked = True Then
            extraArgs = extraArgs & "&Group=OriginStation"
            columnNames = columnNames & "|Origin Station"
        End If
        If rbDestinationStation.Checked = True Then
            extraArgs = extraArgs & "&Group=DestinationStation"
            columnNames = columnNames & "|Destination Station"
        End If

        'Columns
        If lbQR.GetItemChecked(0) = True Then
            extraArgs = extraArgs & "&T1=Y"
            columnNames = columnNames & "|Number of Passengers"
        End If
        If lbQR.GetItemChecked(1) = True Then
            extraArgs = extraArgs & "&T2=Y"
            columnNames = columnNames & "|Number of Trips"
        End If
        If lbQR.GetItemChecked(2) = True Then
            extraArgs = extraArgs & "&T3=Y"
            columnNames = columnNames & "|Paid Fare (no GST)"
        End If
        If lbQR.GetItemChecked(3) = True Then
            extraArgs = extraArgs & "&T4=Y"
            columnNames = columnNames & "|Paid Fare (inc GST)"
        End If
        If lbQR.GetItemChecked(4) = True Then
            extraArgs = extraArgs & "&T5=Y"
            columnNames = columnNames & "|GST on Paid Fare"
        End If

        'Criteria
        If comSuburbanLine.Enabled AndAlso comSuburbanLine.Text <> "Select One" Then extraArgs = extraArgs & "&SuburbanLine=" & comSuburbanLine.Text.Replace("&", "|")
        If comTicketClass.Enabled AndAlso comTicketClass.Text <> "Select One" Then extraArgs = extraArgs & "&TicketClass=" & comTicketClass.Text.Replace("&", "|")
        If comTicketType.Enabled AndAlso comTicketType.Text <> "Select One" Then extraArgs = extraArgs & "&TicketType=" & comTicketType.Text
        If comPassengerType.Enabled AndAlso comPassengerType.Text <> "Select One" Then extraArgs = extraArgs & "&PassengerType=" & comPassengerType.Text
        If comOriginStation.Enabled AndAlso comOriginStation.Text <> "Select One" Then extraArgs = extraArgs & "&OriginStation=" & comOriginStation.Text.Replace("&", "|")
        If comDestinationStation.Enabled AndAlso comDestinationStation.Text <> "Select One" Then extraArgs = extraArgs & "&DestinationStation=" & comDestinationStation.Text.Replace("&", "|")

        ' A disabled travel direction combo is treated as index 0, so no direction parameter is
        ' added.
        Select Case If(comTravelDirection.Enabled, comTravelDirection.SelectedIndex, 0)
            Case 1
                extraArgs = extraArgs & "&TravelDirection=A"
            Case 2
                extraArgs = extraArgs & "&TravelDirection=C"
        End Select

        'Create the list of dates
        sdate1 = CDate(txtTravelDate1.Text)
        sdate2 = CDate(txtTravelDate2.Text)

        Dim dateRange As String

        ' The range starts with the start box text as it stands. Each later day is formatted as
        ' dd/MM/yyyy.
        dateRange = txtTravelDate1.Text

        ' The loop adds one day at a time until it reaches the end date. For example, a start of
        ' 30/01 and an end of 02/02 give "30/01|31/01|01/02|02/02" with the year appended to each.
        ' Equal dates leave a single entry.
        Do While sdate1 < sdate2
            sdate1 = sdate1.AddDays(1)
            dateRange = dateRange & "|" & sdate1.ToString("dd/MM/yyyy")
        Loop

        extraArgs = extraArgs & "&DateRange=" & dateRange

        ' The four slots are the query arguments, the header list, the target file path and the
        ' server Action. thread_DoWork reads them by these positions.
        thread.RunWorkerAsync(New String(3) {extraArgs, columnNames, sd.FileName, "DWTETicket"})
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. Every early Exit Sub still leads to thread_RunWorkerCompleted,
    ''' which puts the form back.
    ''' </summary>
    Private Sub thread_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork
        'Get the passed variables
        Dim myStrings() As String = CType(e.Argument, String())
        Dim data, record, rowData As String()
        Dim row, col As Integer
        Dim web As New Web

        'Get the web data
        web.Action = myStrings(3)
        web.ExtraArgs = myStrings(0)
        web.ConnectToWebServer()
        If web.result = False Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            web = Nothing
            Exit Sub
        End If

        ' An empty reply means no rows matched, so no spreadsheet file is opened.
        If web.serverMessage = "" Then
            MsgBox("There are no matching rows in the database!", MsgBoxStyle.Exclamation)
            web = Nothing
            Exit Sub
        End If

        'Split the returned data and put into the array
        data = web.serverMessage.Split(Microsoft.VisualBasic.Chr(10))
        row = 0
        col = 0
        web = Nothing

        'Bust up the column names
        record = myStrings(1).Split("|")

        'Open up an Excel spreadsheet and save the data to it
        Dim spreadsheet As New Excel
        ' If the file cannot be opened, nothing is written.
        If spreadsheet.OpenSpreadsheet(myStrings(2)) = False Then Exit Sub
        spreadsheet.PrintGridLines(False)
        spreadsheet.SetMargin(Excel.MarginTypes.xlsTopMargin, 1.5)
        spreadsheet.SetMargin(Excel.MarginTypes.xlsLeftMargin, 1.5)
        spreadsheet.SetMargin(Excel.MarginTypes.xlsRightMargin, 1.5)
        spreadsheet.SetMargin(Excel.MarginTypes.xlsBottomMargin, 1.5)
        spreadsheet.SetFont("Arial", 9, Excel.FontFormatting.xlsNoFormat)
        spreadsheet.SetFont("Arial", 9, 5)
        spreadsheet.SetColumnWidth(1, 11, 18)
        spreadsheet.SetFooter("Created using TABS")

        'Write the column names
        For col = 0 To record.GetUpperBound(0)
            spreadsheet.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont1, Excel.CellAlignment.xlsCentreAlign, Excel.CellHiddenLocked.xlsNormal, 1, col + 1, record(col))
        Next

        'Write out the data rows
        For row = 0 To data.GetUpperBound(0)
            rowData = data(row).Split("|")

            For col = 0 To rowData.GetUpperBound(0)
                ' Values that IsNumeric accepts are written as number cells, and all other values
                ' as text cells.
                If IsNumeric(rowData(col)) = True Then
                    spreadsheet.WriteValue(Excel.ValueTypes.xlsNumber, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, row + 3, col + 1, rowData(col))
                Else
                    spreadsheet.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, row + 3, col + 1, rowData(col))
                End If
            Next
        Next

        spreadsheet.CloseSpreadsheet()
        spreadsheet = Nothing

        ' The file is opened only after CloseSpreadsheet, and only when the openExcelFile setting
        ' is on.
        If My.Settings.openExcelFile Then Process.Start(myStrings(2))

    End Sub

    ''' <summary>
    ''' Runs after DoWork ends by any path, including an exception, which arrives in e.Error and is
    ''' shown before the controls are restored.
    ''' </summary>
    Private Sub thread_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted
        'Reset the form
        If e.Error IsNot Nothing Then MsgBox(e.Error.Message, MsgBoxStyle.Exclamation)
        cmdOK.Enabled = True
        cmdCancel.Enabled = True
        frmMain.stopProgressBar()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub rbNone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNone.CheckedChanged
        'Set the controls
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
    ''' Grouping by a field disables the filter on that field and on some related ones. These
    ''' enabled states are reflected in cmdOK_Click, which skips the filter of any disabled
    ''' combo.
    ''' </summary>
    Private Sub rbSuburbanLine_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSuburbanLine.CheckedChanged
        'Set the controls
        If rbSuburbanLine.Checked = True Then
            ' Grouping by suburban line also turns off the ticket class filter, and every other
            ' filter stays on.
            comSuburbanLine.Enabled = False
            comTicketClass.Enabled = False
            comTicketType.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comTravelDirection.Enabled = True
            comPassengerType.Enabled = True
        End If
    End Sub

    Private Sub rbTicketClass_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTicketClass.CheckedChanged
        'Set the controls
        If rbTicketClass.Checked = True Then
            ' Grouping by ticket class turns off the suburban line, ticket class and both station
            ' filters.
            comSuburbanLine.Enabled = False
            comTicketClass.Enabled = False
            comTicketType.Enabled = True
            comOriginStation.Enabled = False
            comDestinationStation.Enabled = False
            comTravelDirection.Enabled = True
            comPassengerType.Enabled = True
        End If
    End Sub

    Private Sub rbTicketType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTicketType.CheckedChanged
        'Set the controls
        If rbTicketType.Checked = True Then
            comSuburbanLine.Enabled = True
            comTicketClass.Enabled = True
            ' Only the grouped field's own filter is turned off.
            comTicketType.Enabled = False
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comTravelDirection.Enabled = True
            comPassengerType.Enabled = True
        End If
    End Sub

    Private Sub rbTravelDirection_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTravelDirection.CheckedChanged
        'Set the controls
        If rbTravelDirection.Checked = True Then
            comSuburbanLine.Enabled = True
            comTicketClass.Enabled = True
            comTicketType.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            ' Only the travel direction filter is turned off, so cmdOK_Click sends no
            ' TravelDirection parameter.
            comTravelDirection.Enabled = False
            comPassengerType.Enabled = True
        End If
    End Sub

    Private Sub rbPassengerType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPassengerType.CheckedChanged
        'Set the controls
        If rbPassengerType.Checked = True Then
            comSuburbanLine.Enabled = True
            comTicketClass.Enabled = True
            comTicketType.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comTravelDirection.Enabled = True
            ' Only the passenger type filter is turned off.
            comPassengerType.Enabled = False
        End If
    End Sub

    Private Sub rbOriginStation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbOriginStation.CheckedChanged
        'Set the controls
        If rbOriginStation.Checked = True Then
            ' Grouping by origin turns off the origin, suburban line, ticket class and travel
            ' direction filters. The destination filter stays available.
            comSuburbanLine.Enabled = False
            comTicketClass.Enabled = False
            comTicketType.Enabled = True
            comOriginStation.Enabled = False
            comDestinationStation.Enabled = True
            comTravelDirection.Enabled = False
            comPassengerType.Enabled = True
        End If
    End Sub

    Private Sub rbDestinationStation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDestinationStation.CheckedChanged
        'Set the controls
        If rbDestinationStation.Checked = True Then
            ' This mirrors origin grouping: the destination, suburban line, ticket class and
            ' travel direction filters are turned off, and the origin filter stays available.
            comSuburbanLine.Enabled = False
            comTicketClass.Enabled = False
            comTicketType.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = False
            comTravelDirection.Enabled = False
            comPassengerType.Enabled = True
        End If
    End Sub

End Class
