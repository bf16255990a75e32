' Builds a monthly report request from the form's grouping, measure, filter and month-range
' choices, fetches the matching rows from the server through the Web class, and writes them to a
' spreadsheet file the user picks. On load, resetGUI sets the defaults and Me_Load fills the
' station, line, class and staff combos from one server reply. cmdOK_Click checks the range, asks
' for a file, and encodes every choice into a query string and a pipe-separated heading list. It
' passes these, with the file path and an action name, to the background worker. thread_DoWork
' downloads and writes the rows, thread_RunWorkerCompleted restores the UI, and the grouping radio
' handlers disable filter combos that cmdOK_Click then leaves out.
Imports System.ComponentModel

Public Class frmDWTQRMonthly

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Puts every control back to its starting state; Me_Load calls it before adding server data,
    ''' so the placeholder entries it seeds end up at index 0 of each server-filled combo.
    ''' </summary>
    Private Sub resetGUI()
        'Sets the items to their selected state
        lbQR.SetItemChecked(0, True)
        lbQR.SetItemChecked(1, True)
        lbQR.SetItemChecked(2, True)
        lbQR.SetItemChecked(3, True)
        lbQR.SetItemChecked(4, True)
        lbQR.SetItemChecked(5, True)
        lbQR.SetItemChecked(6, True)
        ' Measures 0 to 6 start ticked and 7 to 14 unticked. cmdOK_Click maps item index k to
        ' query flag T(k+1) and to a fixed heading, so the order of the lbQR items must not change
        ' without changing both.
        lbQR.SetItemChecked(7, False)
        lbQR.SetItemChecked(8, False)
        lbQR.SetItemChecked(9, False)
        lbQR.SetItemChecked(10, False)
        lbQR.SetItemChecked(11, False)
        lbQR.SetItemChecked(12, False)
        lbQR.SetItemChecked(13, False)
        lbQR.SetItemChecked(14, False)

        ' The month combos are zero-based, so index Month-1 is the current month; cmdOK_Click
        ' turns an index back into month number index+1 when it builds dates.
        comStartMonth.SelectedIndex = Today.Month - 1
        comEndMonth.SelectedIndex = Today.Month - 1
        udStartYear.Value = Today.Year
        udEndYear.Value = Today.Year

        ' No grouping is the default; its handler enables every filter combo, and the Enabled
        ' lines further down enable them again directly.
        rbNone.Checked = True

        rbSuburbanLine.Checked = False
        rbTicketClass.Checked = False
        rbTicketType.Checked = False
        rbTravelDirection.Checked = False
        rbMachineType.Checked = False
        rbPassengerType.Checked = False
        rbOriginStation.Checked = False
        rbDestinationStation.Checked = False

        ' Server-filled combos are emptied and given only the "Select One" placeholder, which
        ' cmdOK_Click treats as "no filter". Me_Load appends the server items after it.
        comSuburbanLine.Items.Clear()
        comSuburbanLine.Items.Add("Select One")
        comTicketClass.Items.Clear()
        comTicketClass.Items.Add("Select One")
        comOriginStation.Items.Clear()
        comOriginStation.Items.Add("Select One")
        comDestinationStation.Items.Clear()
        comDestinationStation.Items.Add("Select One")
        comSellingStation.Items.Clear()
        comSellingStation.Items.Add("Select One")
        comStaff.Items.Clear()
        comStaff.Items.Add("Select One")
        ' These combos keep their item lists between resets and only have their first entry
        ' reselected. For ticket price, cmdOK_Click sends no filter when index 0 is selected.
        comTicketType.SelectedIndex = 0
        comTravelDirection.SelectedIndex = 0
        comMachineType.SelectedIndex = 0
        comSalePoint.SelectedIndex = 0
        comPassengerType.SelectedIndex = 0
        comTicketPrice.SelectedIndex = 0

        ' All filter combos start enabled, matching the rbNone grouping selected above.
        comSuburbanLine.Enabled = True
        comTicketClass.Enabled = True
        comTicketType.Enabled = True
        comOriginStation.Enabled = True
        comDestinationStation.Enabled = True
        comSellingStation.Enabled = True
        comTravelDirection.Enabled = True
        comMachineType.Enabled = True
        comSalePoint.Enabled = True
        comPassengerType.Enabled = True
        comStaff.Enabled = True
    End Sub

    ''' <summary>
    ''' Makes one request with Action "DWTQR" and SubAction "LoadDWT". The reply is read as
    ''' newline-separated lines holding, in order, stations, suburban lines, ticket classes and
    ''' staff, each a pipe-separated list.
    ''' </summary>
    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim web As Web
        Dim results As String()
        Dim items As String()
        Dim strArray As Windows.Forms.AutoCompleteStringCollection

        resetGUI()

        'Get the details from the server
        web = New Web
        web.Action = "DWTQR"
        web.ExtraArgs = "&SubAction=LoadDWT"
        web.ConnectToWebServer()
        ' On failure the server message is shown and the combos keep only their placeholder.
        ' Selecting index 0 makes them show "Select One" instead of being blank.
        If Not web.result Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            web = Nothing
            ' The "Select One" entries that resetGUI added, as at the end of a successful load.
            comSuburbanLine.SelectedIndex = 0
            comTicketClass.SelectedIndex = 0
            comOriginStation.SelectedIndex = 0
            comDestinationStation.SelectedIndex = 0
            comSellingStation.SelectedIndex = 0
            comStaff.SelectedIndex = 0
            Exit Sub
        End If

        'Split the response into lines - each line contains a list of items for the labels
        results = web.serverMessage.Split(ControlChars.Lf)

        'Add stations
        If results(0) <> "" Then
            ' One station list feeds the origin, destination and selling combos. For example, a
            ' line "A|B" gives each of them the items Select One, A, B; an empty line leaves only
            ' the placeholder.
            items = Split(results(0), "|")
            comOriginStation.Items.AddRange(items)
            comDestinationStation.Items.AddRange(items)
            comSellingStation.Items.AddRange(items)
            ' One autocomplete collection object is given to all three station combos. The
            ' placeholder is added to it as well, so typing "Select One" back in still completes
            ' to a known entry.
            strArray = New Windows.Forms.AutoCompleteStringCollection
            strArray.AddRange(items)
            strArray.Add("Select One")
            comOriginStation.AutoCompleteCustomSource = strArray
            comDestinationStation.AutoCompleteCustomSource = strArray
            comSellingStation.AutoCompleteCustomSource = strArray
            strArray = Nothing
        End If

        'Add suburban line
        If results(1) <> "" Then
            items = Split(results(1), "|")
            comSuburbanLine.Items.AddRange(items)
        End If

        'Add ticket class
        If results(2) <> "" Then
            items = Split(results(2), "|")
            comTicketClass.Items.AddRange(items)
        End If

        'Add Jalnonia Staff Members
        If results(3) <> "" Then
            ' Staff names get their own autocomplete collection, built the same way as the station
            ' one, with the placeholder included.
            items = Split(results(3), "|")
            comStaff.Items.AddRange(items)
            strArray = New Windows.Forms.AutoCompleteStringCollection
            strArray.AddRange(items)
            strArray.Add("Select One")
            comStaff.AutoCompleteCustomSource = strArray
            strArray = Nothing
        End If

        web = Nothing

        'Load the data entries and select one
        comSuburbanLine.SelectedIndex = 0
        comTicketClass.SelectedIndex = 0
        comOriginStation.SelectedIndex = 0
        comDestinationStation.SelectedIndex = 0
        comSellingStation.SelectedIndex = 0
        comStaff.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' End month and year are copied from the start values, which keeps the range a single month.
    ''' </summary>
    Private Sub linkCurrentMonth_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkCurrentMonth.LinkClicked
        'Set date range to be from now till now
        comStartMonth.SelectedIndex = Today.Month - 1
        comEndMonth.SelectedIndex = comStartMonth.SelectedIndex
        udStartYear.Value = Today.Year
        udEndYear.Value = udStartYear.Value
    End Sub

    ''' <summary>
    ''' January has no earlier month in the same year, so it wraps to index 11 of the previous year.
    ''' Example: in January 2024 the range is December 2023 only; in May 2024 it is index 3, April
    ''' 2024.
    ''' </summary>
    Private Sub linkLastMonth_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLastMonth.LinkClicked
        'Set date range from the last month to last month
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

    Private Sub linkThisYear_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkThisYear.LinkClicked
        'Set date range from January up to this month
        comStartMonth.SelectedIndex = 0
        udStartYear.Value = Today.Year
        comEndMonth.SelectedIndex = Today.Month - 1
        udEndYear.Value = Today.Year
    End Sub

    Private Sub linkLastYear_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLastYear.LinkClicked
        'Set date range from January last year to December last year
        comStartMonth.SelectedIndex = 0
        comEndMonth.SelectedIndex = 11
        udStartYear.Value = Today.Year - 1
        udEndYear.Value = Today.Year - 1
    End Sub

    ''' <summary>
    ''' The range ends at the current month and starts on the month after it one year earlier, for
    ''' 12 months in all. Example: in March 2024 the end is index 2 of 2024 and the start is index 3
    ''' of 2023, so April 2023 to March 2024. December has no next index, so it uses January to
    ''' December of the same year.
    ''' </summary>
    Private Sub linkLast12_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLast12.LinkClicked
        'Set date range to be the last 12 months
        comEndMonth.SelectedIndex = Today.Month - 1
        udEndYear.Value = Today.Year
        If Today.Month = 12 Then
            comStartMonth.SelectedIndex = 0
            udStartYear.Value = Today.Year
        Else
            comStartMonth.SelectedIndex = comEndMonth.SelectedIndex + 1
            udStartYear.Value = udEndYear.Value - 1
        End If
    End Sub

    ''' <summary>
    ''' Same month in the previous year to the current month covers 13 months, both ends included.
    ''' Example: in March 2024 it gives March 2023 to March 2024.
    ''' </summary>
    Private Sub linkLast13_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLast13.LinkClicked
        'Set date range to be the last 13 months
        comEndMonth.SelectedIndex = Today.Month - 1
        udEndYear.Value = Today.Year
        comStartMonth.SelectedIndex = comEndMonth.SelectedIndex
        udStartYear.Value = udEndYear.Value - 1
    End Sub

    ''' <summary>
    ''' As for the 12-month link but two years back. Example: in March 2024 it gives April 2022 to
    ''' March 2024, which is 24 months. In December it gives January of last year to December of
    ''' this year.
    ''' </summary>
    Private Sub linkLast24_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLast24.LinkClicked
        'Set date range to be the last 24 months
        comEndMonth.SelectedIndex = Today.Month - 1
        udEndYear.Value = Today.Year
        If Today.Month = 12 Then
            comStartMonth.SelectedIndex = 0
            udStartYear.Value = Today.Year - 1
        Else
            comStartMonth.SelectedIndex = comEndMonth.SelectedIndex + 1
            udStartYear.Value = udEndYear.Value - 2
        End If
    End Sub

    ''' <summary>
    ''' Validates the range, gets a target file, and encodes the form into four strings for
    ''' thread_DoWork. Nothing reaches the server until the worker starts, and the worker gets plain
    ''' strings rather than the controls.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim url As String
        Dim monthStr As Object
        Dim dateRange As String
        Dim criteria As String()

        'Check that the start date is the same or is before the end date
        If (udStartYear.Value * 12 + comStartMonth.SelectedIndex) > (udEndYear.Value * 12 + comEndMonth.SelectedIndex) Then
            MsgBox("The start month is after the end month!", MsgBoxStyle.Exclamation)
            ' Switches to the first tab so that the start-month combo it focuses is visible.
            TabControl1.SelectedIndex = 0
            comStartMonth.Focus()

            Exit Sub
        End If

        'Show save dialog
        sd.DefaultExt = "*.xls"
        ' Clearing FileName stops the dialog from offering the previous export's name.
        sd.FileName = ""
        sd.Filter = "Microsoft Excel Spreadsheet (*.xls)|*.xls"
        If sd.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

        'Disable the cancel and OK button and change the cursor to a wait symbol
        cmdOK.Enabled = False
        cmdCancel.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()
        frmMain.startProgressBar("Saving Data Warehouse results to spreadsheet ...")

        'Build up URL for connection to server
        url = "&SubAction=QRMonthly"

        'Add the grouping fields
        monthStr = "Date"
        ' The None grouping adds only the Group parameter and no heading, so the sheet starts with
        ' just "Date" and the measures.
        If rbNone.Checked Then
            url = url & "&Group=None"
        End If
        If rbSuburbanLine.Checked Then
            url = url & "&Group=SuburbanLine"
            monthStr = monthStr & "|QR Suburban Line"
        End If
        If rbTicketClass.Checked Then
            url = url & "&Group=TicketClass"
            monthStr = monthStr & "|Ticket Class"
        End If
        If rbTicketType.Checked Then
            url = url & "&Group=TicketType"
            monthStr = monthStr & "|Ticket Type"
        End If
        If rbTravelDirection.Checked Then
            url = url & "&Group=TravelDirection"
            monthStr = monthStr & "|Travel Direction"
        End If
        If rbMachineType.Checked Then
            url = url & "&Group=MachineType"
            monthStr = monthStr & "|Machine Type"
        End If
        If rbPassengerType.Checked Then
            url = url & "&Group=PassengerType"
            monthStr = monthStr & "|Passenger Type"
        End If
        If rbSalePoint.Checked Then
            url = url & "&Group=SalePoint"
            monthStr = monthStr & "|Sale Point"
        End If
        If rbOriginStation.Checked Then
            url = url & "&Group=OriginStation"
            monthStr = monthStr & "|Origin Station"
        End If
        If rbDestinationStation.Checked Then
            url = url & "&Group=DestinationStation"
            monthStr = monthStr & "|Destination Station"
        End If
        If rbDaysOfWeek.Checked = True Then
            url = url & "&Group=DaysOfWeek"
            monthStr = monthStr & "|Day of Week"
        End If
        If rbWeekends.Checked Then
            url = url & "&Group=Weekends"
            monthStr = monthStr & "|Day Type"
        End If
        If rbJalnoniaStaff.Checked Then
            url = url & "&Group=Staff"
            monthStr = monthStr & "|Jalnonia Staff"
        End If

        'Add the item fields
        If lbQR.GetItemChecked(0) Then
            url = url & "&T1=Y"
            monthStr = monthStr & "|Number of Tickets"
        End If
        If lbQR.GetItemChecked(1) Then
            url = url & "&T2=Y"
            monthStr = monthStr & "|Number of Passengers"
        End If
        If lbQR.GetItemChecked(2) Then
            url = url & "&T3=Y"
            monthStr = monthStr & "|Number of Trips"
        End If
        If lbQR.GetItemChecked(3) Then
            url = url & "&T4=Y"
            monthStr = monthStr & "|Paid Fare (no GST)"
        End If
        If lbQR.GetItemChecked(4) Then
            url = url & "&T5=Y"
            monthStr = monthStr & "|Calculated Fare (no GST)"
        End If
        If lbQR.GetItemChecked(5) Then
            url = url & "&T6=Y"
            monthStr = monthStr & "|QR Fare Component (no GST)"
        End If
        If lbQR.GetItemChecked(6) Then
            url = url & "&T7=Y"
            monthStr = monthStr & "|Jalnonia Fare Component (no GST)"
        End If
        If lbQR.GetItemChecked(7) Then
            url = url & "&T8=Y"
            monthStr = monthStr & "|Paid Fare (inc GST)"
        End If
        If lbQR.GetItemChecked(8) Then
            url = url & "&T9=Y"
            monthStr = monthStr & "|Calculated Fare (inc GST)"
        End If
        If lbQR.GetItemChecked(9) Then
            url = url & "&T10=Y"
            monthStr = monthStr & "|QR Fare Component (inc GST)"
        End If
        If lbQR.GetItemChecked(10) Then
            url = url & "&T11=Y"
            monthStr = monthStr & "|Jalnonia Fare Component (inc GST)"
        End If
        If lbQR.GetItemChecked(11) Then
            url = url & "&T12=Y"
            monthStr = monthStr & "|GST on Paid Fare"
        End If
        If lbQR.GetItemChecked(12) Then
            url = url & "&T13=Y"
            monthStr = monthStr & "|GST on Calculated Fare"
        End If
        If lbQR.GetItemChecked(13) Then
            url = url & "&T14=Y"
            monthStr = monthStr & "|GST on QR Fare Component"
        End If
        If lbQR.GetItemChecked(14) Then
            url = url & "&T15=Y"
            monthStr = monthStr & "|GST on Jalnonia Fare Component"
        End If

        'Add the criteria fields; a combo that the grouping has disabled sends no filter
        If comSuburbanLine.Enabled AndAlso comSuburbanLine.Text <> "Select One" Then url = url & "&SuburbanLine=" & comSuburbanLine.Text.Replace("&", "|")
        If comTicketClass.Enabled AndAlso comTicketClass.Text <> "Select One" Then url = url & "&TicketClass=" & comTicketClass.Text.Replace("&", "|")
        If comTicketType.Enabled AndAlso comTicketType.Text <> "Select One" Then url = url & "&TicketType=" & comTicketType.Text
        If comPassengerType.Enabled AndAlso comPassengerType.Text <> "Select One" Then url = url & "&PassengerType=" & comPassengerType.Text
        If comOriginStation.Enabled AndAlso comOriginStation.Text <> "Select One" Then url = url & "&OriginStation=" & comOriginStation.Text.Replace("&", "|")
        If comDestinationStation.Enabled AndAlso comDestinationStation.Text <> "Select One" Then url = url & "&DestinationStation=" & comDestinationStation.Text.Replace("&", "|")
        If comSellingStation.Enabled AndAlso comSellingStation.Text <> "Select One" Then url = url & "&SellingStation=" & comSellingStation.Text.Replace("&", "|")
        ' Only the first character of the direction text is sent.
        If comTravelDirection.Enabled AndAlso comTravelDirection.Text <> "Select One" Then url = url & "&TravelDirection=" & comTravelDirection.Text.Substring(0, 1)
        If comMachineType.Enabled AndAlso comMachineType.Text <> "Select One" Then url = url & "&MachineType=" & comMachineType.Text
        If comSalePoint.Enabled AndAlso comSalePoint.Text <> "Select One" Then url = url & "&SalePoint=" & comSalePoint.Text
        ' Unlike the others, the staff filter ignores Enabled. The staff grouping handler
        ' therefore resets the combo to the placeholder before disabling it.
        If comStaff.Text <> "Select One" Then url = url & "&Staff=" & comStaff.Text.Replace("&", "|")
        ' Ticket price is read by index, not text. Index 0 means no filter, and indexes 1 to 6 map
        ' to the comparison names below; only that name is sent.
        If comTicketPrice.SelectedIndex <> 0 Then
            Select Case comTicketPrice.SelectedIndex
                Case 1
                    url = url & "&TicketPrice=Zero"
                Case 2
                    url = url & "&TicketPrice=NotZero"
                Case 3
                    url = url & "&TicketPrice=Equals"
                Case 4
                    url = url & "&TicketPrice=LessThan"
                Case 5
                    url = url & "&TicketPrice=GreaterThan"
                Case 6
                    url = url & "&TicketPrice=NotEquals"
            End Select
        End If

        'Add the date range - start off getting all the dates in an array
        Dim dStart As Integer = udStartYear.Value * 12 + comStartMonth.SelectedIndex
        Dim dEnd As Integer = udEndYear.Value * 12 + comEndMonth.SelectedIndex
        ' Each month becomes "label,first day,last day" in dd/MM/yyyy, and months are joined with
        ' "|". The first label is the start combo's own text.
        dateRange = comStartMonth.Text & " " & udStartYear.Value.ToString
        Dim y As Integer = udStartYear.Value
        Dim m As Integer = comStartMonth.SelectedIndex + 1
        Dim s As String = ""           'Start date parameter
        Dim f As String = ""           'End date parameter
        Dim days As Integer = 0    'Days in that month

        ' Single-digit months get a leading zero, so month 3 of 2024 gives "01/03/2024".
        If m.ToString.Length = 1 Then
            s = "01/0" & m.ToString & "/" & y.ToString
        Else
            s = "01/" & m.ToString & "/" & y.ToString
        End If
        ' DaysInMonth gives the last day and handles leap years. For February 2024 it returns 29,
        ' so the end date is "29/02/2024".
        days = DateTime.DaysInMonth(y, m)
        If m.ToString.Length = 1 Then
            f = days.ToString & "/0" & m.ToString & "/" & y.ToString
        Else
            f = days.ToString & "/" & m.ToString & "/" & y.ToString
        End If
        dateRange = dateRange & "," & s & "," & f

        ' The loop runs dEnd-dStart times and adds one month each pass, rolling 13 over to January
        ' of the next year. Example: November 2023 to January 2024 runs twice, giving "November
        ' 2023,01/11/2023,30/11/2023|December 2023,01/12/2023,31/12/2023|January
        ' 2024,01/01/2024,31/01/2024".
        While dStart < dEnd
            m = m + 1
            If m = 13 Then
                m = 1
                y = y + 1
            End If

            Select Case m
                Case 1
                    dateRange = dateRange & "|January " & y.ToString
                Case 2
                    dateRange = dateRange & "|February " & y.ToString
                Case 3
                    dateRange = dateRange & "|March " & y.ToString
                Case 4
                    dateRange = dateRange & "|April " & y.ToString
                Case 5
                    dateRange = dateRange & "|May " & y.ToString
                Case 6
                    dateRange = dateRange & "|June " & y.ToString
                Case 7
                    dateRange = dateRange & "|July " & y.ToString
                Case 8
                    dateRange = dateRange & "|August " & y.ToString
                Case 9
                    dateRange = dateRange & "|September " & y.ToString
                Case 10
                    dateRange = dateRange & "|October " & y.ToString
                Case 11
                    dateRange = dateRange & "|November " & y.ToString
                Case 12
                    dateRange = dateRange & "|December " & y.ToString
            End Select

            If m.ToString.Length = 1 Then
                s = "01/0" & m.ToString & "/" & y.ToString
            Else
                s = "01/" & m.ToString & "/" & y.ToString
            End If
            days = DateTime.DaysInMonth(y, m)
            If m.ToString.Length = 1 Then
                f = days.ToString & "/0" & m.ToString & "/" & y.ToString
            Else
                f = days.ToString & "/" & m.ToString & "/" & y.ToString
            End If
            dateRange = dateRange & "," & s & "," & f

            dStart = dStart + 1
        End While
        url = url & "&DateRange=" & dateRange

        'Add the option (DWTTL or DWTQR)
        Dim option1 As String = "DWTQR"
        If udStartYear.Value >= 2012 Then
            option1 = "DWTTL"
        ElseIf udStartYear.Value = 2011 Then
            If comStartMonth.SelectedIndex >= 10 Then option1 = "DWTTL"
        End If
        If comStaff.Text <> "Select One" Then option1 = "DWTTL"
        If rbJalnoniaStaff.Checked = True Then option1 = "DWTTL"

        'Send of the request to the thread
        criteria = New String(3) {url, monthStr, sd.FileName, option1}
        thread.RunWorkerAsync(criteria)
    End Sub

    ''' <summary>
    ''' Runs on a worker thread, so it reads only the strings in e.Argument and touches no controls.
    ''' Any exception it throws reaches thread_RunWorkerCompleted as e.Error.
    ''' </summary>
    Private Sub thread_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork
        Dim web As Web
        Dim results As String()
        Dim items As String()
        Dim x As Integer = 0
        Dim y As Integer = 0

        Dim arguments As String() = e.Argument

        'Open a connection to the server
        web = New Web
        web.Action = arguments(3)
        web.ExtraArgs = arguments(0)
        web.ConnectToWebServer()
        ' On a server failure or an empty reply it shows a message and returns normally. The
        ' completion handler then sees no error and just restores the UI; no file is written.
        If Not web.result Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            web = Nothing
            Exit Sub
        End If
        If web.serverMessage = "" Then
            MsgBox("There are no matching rows in the database!", MsgBoxStyle.Exclamation)
            web = Nothing
            Return
        End If

        'Split the response into lines - each line contains a list of items for the labels
        results = web.serverMessage.Split(ControlChars.Lf)
        web = Nothing

        'Create string for column headings
        items = arguments(1).Split("|")

        'Create spreadsheet
        Dim xls As New Excel

        'Open spreadsheet
        If xls.OpenSpreadsheet(arguments(2)) = False Then Throw New IO.IOException("The spreadsheet file could not be opened!")

        'Sets options
        xls.PrintGridLines(False)
        xls.SetMargin(Excel.MarginTypes.xlsTopMargin, 1.5)
        xls.SetMargin(Excel.MarginTypes.xlsLeftMargin, 1.5)
        xls.SetMargin(Excel.MarginTypes.xlsRightMargin, 1.5)
        xls.SetMargin(Excel.MarginTypes.xlsBottomMargin, 1.5)
        xls.SetFont("Arial", 9, Excel.FontFormatting.xlsNoFormat)
        xls.SetFont("Arial", 9, Excel.FontFormatting.xlsBold Or Excel.FontFormatting.xlsUnderline)
        xls.SetColumnWidth(1, 11, 18)
        xls.SetFooter("Created using TABS")

        'Places headings
        For x = 0 To items.GetUpperBound(0)
            xls.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont1, Excel.CellAlignment.xlsCentreAlign, Excel.CellHiddenLocked.xlsNormal, 1L, x + 1, items(x))
        Next

        'Places data from the array into the spreadsheet
        For x = 0 To results.GetUpperBound(0)
            items = results(x).Split("|")
            For y = 0 To items.GetUpperBound(0)
                ' Numeric-looking fields are written as numbers so the spreadsheet can calculate
                ' with them; everything else is written as text.
                If IsNumeric(items(y)) Then
                    xls.WriteValue(Excel.ValueTypes.xlsNumber, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, x + 3, y + 1, items(y))
                Else
                    xls.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, x + 3, y + 1, items(y))
                End If
            Next
        Next
        xls.CloseSpreadsheet()
        xls = Nothing

        'Open in excel if option is checked
        If My.Settings.openExcelFile Then Process.Start(arguments(2))
    End Sub

    ''' <summary>
    ''' Runs on the UI thread after DoWork ends by any path. It undoes what cmdOK_Click set before
    ''' starting the worker and reports an exception if DoWork threw one.
    ''' </summary>
    Private Sub thread_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted
        cmdOK.Enabled = True
        cmdCancel.Enabled = True
        frmMain.stopProgressBar()
        Me.Cursor = Cursors.Default
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message, MsgBoxStyle.Exclamation)
        End If
    End Sub
    ''' <summary>
    ''' CheckedChanged also fires on the button being unchecked, so each grouping handler acts only
    ''' when its own button becomes checked. The handler that runs last decides which filter combos
    ''' are enabled.
    ''' </summary>
    Private Sub rbNone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNone.CheckedChanged
        If rbNone.Checked Then
            comSuburbanLine.Enabled = True
            comTicketClass.Enabled = True
            comTicketType.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comSellingStation.Enabled = True
            comTravelDirection.Enabled = True
            comMachineType.Enabled = True
            comSalePoint.Enabled = True
            comPassengerType.Enabled = True
            comStaff.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Grouping by suburban line disables the line and class filters; cmdOK_Click skips disabled
    ''' combos, so neither is sent.
    ''' </summary>
    Private Sub rbSuburbanLine_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSuburbanLine.CheckedChanged
        If rbSuburbanLine.Checked Then
            comSuburbanLine.Enabled = False
            comTicketClass.Enabled = False
            comTicketType.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comSellingStation.Enabled = True
            comTravelDirection.Enabled = True
            comMachineType.Enabled = True
            comSalePoint.Enabled = True
            comPassengerType.Enabled = True
            comStaff.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Grouping by ticket class also disables the line and all three station filters.
    ''' </summary>
    Private Sub rbTicketClass_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTicketClass.CheckedChanged
        If rbTicketClass.Checked Then
            comSuburbanLine.Enabled = False
            comTicketClass.Enabled = False
            comTicketType.Enabled = True
            comOriginStation.Enabled = False
            comDestinationStation.Enabled = False
            comSellingStation.Enabled = False
            comTravelDirection.Enabled = True
            comMachineType.Enabled = True
            comSalePoint.Enabled = True
            comPassengerType.Enabled = True
            comStaff.Enabled = True
        End If
    End Sub

    Private Sub rbTicketType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTicketType.CheckedChanged
        If rbTicketType.Checked Then
            comSuburbanLine.Enabled = True
            comTicketClass.Enabled = True
            comTicketType.Enabled = False
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comSellingStation.Enabled = True
            comTravelDirection.Enabled = True
            comMachineType.Enabled = True
            comSalePoint.Enabled = True
            comPassengerType.Enabled = True
            comStaff.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Grouping by travel direction disables both the direction and the sale-point filters.
    ''' </summary>
    Private Sub rbTravelDirection_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTravelDirection.CheckedChanged
        If rbTravelDirection.Checked Then
            comSuburbanLine.Enabled = True
            comTicketClass.Enabled = True
            comTicketType.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comSellingStation.Enabled = True
            comTravelDirection.Enabled = False
            comMachineType.Enabled = True
            comSalePoint.Enabled = False
            comPassengerType.Enabled = True
            comStaff.Enabled = True
        End If
    End Sub
    Private Sub rbMachineType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMachineType.CheckedChanged
        If rbMachineType.Checked Then
            comSuburbanLine.Enabled = True
            comTicketClass.Enabled = True
            comTicketType.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comSellingStation.Enabled = True
            comTravelDirection.Enabled = True
            comMachineType.Enabled = False
            comSalePoint.Enabled = True
            comPassengerType.Enabled = True
            comStaff.Enabled = True
        End If
    End Sub
    Private Sub rbPassengerType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPassengerType.CheckedChanged
        If rbPassengerType.Checked Then
            comSuburbanLine.Enabled = True
            comTicketClass.Enabled = True
            comTicketType.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comSellingStation.Enabled = True
            comTravelDirection.Enabled = True
            comMachineType.Enabled = True
            comSalePoint.Enabled = True
            comPassengerType.Enabled = False
            comStaff.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Grouping by sale point disables the same two combos as grouping by direction.
    ''' </summary>
    Private Sub rbSalePoint_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSalePoint.CheckedChanged
        If rbSalePoint.Checked Then
            comSuburbanLine.Enabled = True
            comTicketClass.Enabled = True
            comTicketType.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comSellingStation.Enabled = True
            comTravelDirection.Enabled = False
            comMachineType.Enabled = True
            comSalePoint.Enabled = False
            comPassengerType.Enabled = True
            comStaff.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Grouping by origin disables the line, class, origin, selling-station and direction filters,
    ''' but leaves the destination filter usable.
    ''' </summary>
    Private Sub rbOriginStation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbOriginStation.CheckedChanged
        If rbOriginStation.Checked Then
            comSuburbanLine.Enabled = False
            comTicketClass.Enabled = False
            comTicketType.Enabled = True
            comOriginStation.Enabled = False
            comDestinationStation.Enabled = True
            comSellingStation.Enabled = False
            comTravelDirection.Enabled = False
            comMachineType.Enabled = True
            comSalePoint.Enabled = True
            comPassengerType.Enabled = True
            comStaff.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Grouping by destination mirrors the origin grouping, leaving the origin filter usable
    ''' instead.
    ''' </summary>
    Private Sub rbDestinationStation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDestinationStation.CheckedChanged
        If rbDestinationStation.Checked Then
            comSuburbanLine.Enabled = False
            comTicketClass.Enabled = False
            comTicketType.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = False
            comSellingStation.Enabled = False
            comTravelDirection.Enabled = False
            comMachineType.Enabled = True
            comSalePoint.Enabled = True
            comPassengerType.Enabled = True
            comStaff.Enabled = True
        End If
    End Sub
    ''' <summary>
    ''' Day-based groupings leave every filter enabled, the same as no grouping.
    ''' </summary>
    Private Sub rbDaysOfWeek_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDaysOfWeek.CheckedChanged
        If rbDaysOfWeek.Checked Then
            comSuburbanLine.Enabled = True
            comTicketClass.Enabled = True
            comTicketType.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comSellingStation.Enabled = True
            comTravelDirection.Enabled = True
            comMachineType.Enabled = True
            comSalePoint.Enabled = True
            comPassengerType.Enabled = True
            comStaff.Enabled = True
        End If
    End Sub
    Private Sub rbWeekends_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbWeekends.CheckedChanged
        If rbWeekends.Checked Then
            comSuburbanLine.Enabled = True
            comTicketClass.Enabled = True
            comTicketType.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comSellingStation.Enabled = True
            comTravelDirection.Enabled = True
            comMachineType.Enabled = True
            comSalePoint.Enabled = True
            comPassengerType.Enabled = True
            comStaff.Enabled = True
        End If
    End Sub
    Private Sub rbJalnoniaStaff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbJalnoniaStaff.CheckedChanged
        If rbJalnoniaStaff.Checked Then
            comSuburbanLine.Enabled = True
            comTicketClass.Enabled = True
            comTicketType.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comSellingStation.Enabled = True
            comTravelDirection.Enabled = True
            comMachineType.Enabled = True
            comSalePoint.Enabled = True
            comPassengerType.Enabled = True
            ' The combo is reset to the placeholder before it is disabled, because cmdOK sends any
            ' non-placeholder staff Text whether or not the combo is enabled.
            comStaff.SelectedIndex = 0
            comStaff.Enabled = False
        End If
    End Sub
End Class
