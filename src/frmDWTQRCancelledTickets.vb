''' <summary>
''' Lets the user choose filters and a date range for cancelled-ticket records, fetches the matching
''' rows from the web server and writes them to a spreadsheet file. On load, one server call fills
''' the station, line, class and staff lists, and each of these lists keeps "Select One" as its
''' first entry to mean no filter. OK validates the dates and asks for a file name. It then builds a
''' query string from only the chosen filters and hands it to the background worker, together with
''' the headings, the file path and an action. The worker makes the second server call and writes
''' the spreadsheet. RunWorkerCompleted then re-enables the form, including after a failure.
''' </summary>
Public Class frmDWTQRCancelledTickets

    ''' <summary>
    ''' Closes the form without running a query.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ' Reset the GUI.
    Private Sub resetGUI()
        txtTravelDate1.Text = Today.ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")

        ' Each server-filled list gets "Select One" as item 0 before the server values are
        ' appended. Me_Load can then select index 0 as the no-filter choice, and cmdOK_Click skips
        ' a filter by comparing Text with that entry.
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

        ' These fixed lists are only moved back to their first entry; their items are not cleared.
        comTicketType.SelectedIndex = 0
        comTravelDirection.SelectedIndex = 0
        comMachineType.SelectedIndex = 0
        comSalePoint.SelectedIndex = 0
        comPassengerType.SelectedIndex = 0
    End Sub

    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Reset components
        resetGUI()

        ' On failure the message is shown and the lists keep only their placeholder, with no item
        ' selected.
        Dim web As New Web
        web.Action = "DWTQR"
        web.ExtraArgs = "&SubAction=LoadDWT"
        web.ConnectToWebServer()
        If web.result = False Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            web = Nothing
            Exit Sub
        End If

        ' The reply is split on line feeds into rows 0 to 3, each a pipe-separated list; an empty
        ' row leaves its list holding just the placeholder.
        Dim rows() As String = web.serverMessage.Split(vbLf)
        Dim items() As String

        ' First line contains the origin and destination station
        If rows(0) <> "" Then
            items = Split(rows(0), "|")
            ' One station list feeds origin, destination and selling station, and AddRange appends
            ' after the placeholder, so a row "A|B" gives the items Select One, A, B.
            comOriginStation.Items.AddRange(items)
            comDestinationStation.Items.AddRange(items)
            comSellingStation.Items.AddRange(items)

            Dim source As New AutoCompleteStringCollection()
            source.AddRange(items)
            ' The placeholder goes into the autocomplete source too, so typing it completes to the
            ' no-filter value.
            source.Add("Select One")
            comOriginStation.AutoCompleteCustomSource = source
            comDestinationStation.AutoCompleteCustomSource = source
            comSellingStation.AutoCompleteCustomSource = source
            source = Nothing
        End If

        ' Second line contains the suburban lines
        If rows(1) <> "" Then
            items = Split(rows(1), "|")
            comSuburbanLine.Items.AddRange(items)
        End If

        ' Third line contains the ticket classes
        If rows(2) <> "" Then
            items = Split(rows(2), "|")
            comTicketClass.Items.AddRange(items)
        End If

        ' Fourth line contains the jalnonia staff
        If rows(3) <> "" Then
            items = Split(rows(3), "|")
            comStaff.Items.AddRange(items)

            Dim source As New AutoCompleteStringCollection()
            source.AddRange(items)
            source.Add("Select One")
            comStaff.AutoCompleteCustomSource = source
            source = Nothing
        End If

        web = Nothing

        ' Index 0 is the placeholder in every list, whether or not its row was filled.
        comSuburbanLine.SelectedIndex = 0
        comTicketClass.SelectedIndex = 0
        comOriginStation.SelectedIndex = 0
        comDestinationStation.SelectedIndex = 0
        comSellingStation.SelectedIndex = 0
        comStaff.SelectedIndex = 0
    End Sub

    Private Sub cmdDate1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate1.Click
        ' Shows the date form and, on OK, copies remoteName into the start date box.
        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtTravelDate1.Text = remoteName
        End If
    End Sub

    ' Ensure that only valid characters are entered in the date field
    Private Sub Date_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTravelDate1.KeyPress, txtTravelDate2.KeyPress
        ' Control keys such as Backspace pass through so the box can still be edited.
        If Char.IsControl(e.KeyChar) Then
            Exit Sub
        End If

        ' Digits and slash fall through with Handled left False, so they are typed; any other key
        ' is swallowed.
        Select Case e.KeyChar
            Case "0"c To "9"c
            Case "/"c
            Case Else
                e.Handled = True
        End Select
    End Sub

    ' Format the date for the date field
    Private Sub Date1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTravelDate1.LostFocus, txtTravelDate2.LostFocus
        ' Both date boxes share this handler, and sender tells which box to format.
        formatDate(CType(sender, TextBox))
    End Sub

    Private Sub linkToday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkToday.LinkClicked
        ' Sets both boxes to today, giving a one-day range.
        txtTravelDate1.Text = Today.ToString("dd/MM/yyyy")
        txtTravelDate2.Text = txtTravelDate1.Text
    End Sub

    Private Sub linkYesterday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkYesterday.LinkClicked
        ' Same as the Today link, but one day earlier.
        txtTravelDate1.Text = Today.AddDays(-1).ToString("dd/MM/yyyy")
        txtTravelDate2.Text = txtTravelDate1.Text
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Format the sales dates
        formatDate(txtTravelDate1)
        formatDate(txtTravelDate2)

        ' Check if the inputs are all OK
        If txtTravelDate1.Text = "" Then
            ' Checks run in order: empty, length, IsDate, then start not after end. Each failure
            ' focuses the offending box and stops before the file prompt appears.
            MsgBox("A sale start date has not been entered!", MsgBoxStyle.Exclamation)
            txtTravelDate1.Focus()
            Exit Sub
        End If

        ' Exactly ten characters is required, the length of the dd/MM/yyyy text the Today and
        ' Yesterday links produce.
        If txtTravelDate1.Text.Length <> 10 Then
            MsgBox("Invalid sale start date entered!", MsgBoxStyle.Exclamation)
            txtTravelDate1.Focus()
            Exit Sub
        End If

        If Not IsDate(txtTravelDate1.Text) Then
            MsgBox("Invalid sale start date entered!", MsgBoxStyle.Exclamation)
            txtTravelDate1.Focus()
            Exit Sub
        End If

        If txtTravelDate2.Text = "" Then
            MsgBox("A sale end date has not been entered!", MsgBoxStyle.Exclamation)
            txtTravelDate2.Focus()
            Exit Sub
        End If

        If txtTravelDate2.Text.Length <> 10 Then
            MsgBox("Invalid sale end date entered!", MsgBoxStyle.Exclamation)
            txtTravelDate2.Focus()
            Exit Sub
        End If

        If Not IsDate(txtTravelDate2.Text) Then
            MsgBox("Invalid sale end date entered!", MsgBoxStyle.Exclamation)
            txtTravelDate2.Focus()
            Exit Sub
        End If

        ' CDate parses both texts, so dates are compared rather than strings; equal dates pass.
        If CDate(txtTravelDate1.Text) > CDate(txtTravelDate2.Text) Then
            MsgBox("The start date is after the end date!", MsgBoxStyle.Exclamation)
            txtTravelDate2.Focus()
            Exit Sub
        End If

        ' Get the file name to be used
        sd.DefaultExt = "*.xls"
        sd.FileName = ""
        sd.Filter = "Microsoft Excel Spreadsheet (*.xls)|*.xls"
        ' Cancelling here returns before any control is disabled, so nothing needs restoring.
        If sd.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        ' These are re-enabled only in thread_RunWorkerCompleted, which runs however DoWork ends.
        cmdOK.Enabled = False
        cmdCancel.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        ' Repaints at once so the disabled buttons and wait cursor show before the worker starts.
        Me.Refresh()

        frmMain.startProgressBar("Saving Data Warehouse results to spreadsheet ...")


        ' Build the string to go into the web
        Dim str As String = "&SubAction=QRCancelled"
        If comSuburbanLine.Text <> "Select One" Then
            ' Each chosen filter is appended as &Name=value. An ampersand inside a name would
            ' start a new argument, so it becomes a pipe; a station "X & Y" is sent as "X | Y".
            str += "&SuburbanLine=" + comSuburbanLine.Text.Replace("&", "|")
        End If
        If comTicketClass.Text <> "Select One" Then
            str += "&TicketClass=" + comTicketClass.Text.Replace("&", "|")
        End If
        If comTicketType.Text <> "Select One" Then
            str += "&TicketType=" + comTicketType.Text
        End If
        If comPassengerType.Text <> "Select One" Then
            str += "&PassengerType=" + comPassengerType.Text
        End If
        If comOriginStation.Text <> "Select One" Then
            str += "&OriginStation=" + comOriginStation.Text.Replace("&", "|")
        End If
        If comDestinationStation.Text <> "Select One" Then
            str += "&DestinationStation=" + comDestinationStation.Text.Replace("&", "|")
        End If
        If comSellingStation.Text <> "Select One" Then
            str += "&SellingStation=" + comSellingStation.Text.Replace("&", "|")
        End If
        If comTravelDirection.Text <> "Select One" Then
            ' Only the first character of the direction text is sent.
            str += "&TravelDirection=" + comTravelDirection.Text.Substring(0, 1)
        End If
        If comMachineType.Text <> "Select One" Then
            str += "&MachineType=" + comMachineType.Text
        End If
        If comSalePoint.Text <> "Select One" Then
            str += "&SalePoint=" + comSalePoint.Text
        End If
        If comStaff.Text <> "Select One" Then
            str += "&Staff=" + comStaff.Text
        End If
        ' Both dates are always sent, as they stand after formatting and validation.
        str += "&StartDate=" + txtTravelDate1.Text
        str += "&EndDate=" + txtTravelDate2.Text

        ' Build the headings for the excel spreadsheet
        Dim headings As String = ""
        ' The action selects the server query and the heading layout, with DWTQR as the default.
        Dim action As String = "DWTQR"
        ' Retrieve from QR Data Server for Nov 2011 onwards
        Dim cutOffDate As Date = #11/1/2011#
        ' Only the start date is compared with the cut-off. A range that starts before it stays on
        ' DWTQR even if it ends after it, unless a staff member is chosen.
        Dim selectedDate As Date = CDate(txtTravelDate1.Text)
        If selectedDate >= cutOffDate Then
            action = "DWTTL"
        End If

        ' Choosing a staff member forces DWTTL whatever the dates.
        If comStaff.Text <> "Select One" Then
            action = "DWTTL"
        End If

        ' DWTQR gets 16 pipe-separated headings and DWTTL gets 29; the worker splits this string
        ' on pipes, one column per heading.
        If action = "DWTQR" Then
            headings = "Origin Station|Destination Station|Machine Type|Machine Number"
            headings += "|Selling Station|Sale Date|Sale Time|Ticket Number|Ticket Type"
            headings += "|Passenger Type|Passenger Count|Paid Fare|Calculated Fare"
            headings += "|QR Fare Component|Jalnonia Fare Component|Trip Count"
        Else
            headings = "Sale Date|Sale Time|Facility ID|Selling Station"
            headings += "|Machine Type|Machine Number|Origin Stop ID|Origin Station|Destination Stop ID"
            headings += "|Destination Station|Employee ID|Ticket Number|Ticket Type|Passenger Type|Passenger Count|Product Name"
            headings += "|Paid Fare|Calculated Fare|QR Fare Component|Jalnonia Fare Component|Trip Count"
            headings += "|Payment 1 Description|Payment 1 Amount"
            headings += "|Payment 2 Description|Payment 2 Amount"
            headings += "|Payment 3 Description|Payment 3 Amount"
            headings += "|Payment 4 Description|Payment 4 Amount"
        End If

        ' The worker reads this array by position: 0 is the query arguments, 1 the headings, 2 the
        ' file path and 3 the action.
        Dim params(3) As String
        params(0) = str
        params(1) = headings
        params(2) = sd.FileName
        params(3) = action
        thread.RunWorkerAsync(params)
    End Sub

    Private Sub thread_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork
        ' Works only from the array passed by cmdOK_Click and reads no form controls.
        Dim params() As String = e.Argument

        Dim web As New Web
        web.Action = params(3)
        web.ExtraArgs = params(0)
        web.ConnectToWebServer()
        ' A server failure or an empty reply returns normally without creating a file, and
        ' RunWorkerCompleted still restores the form.
        If web.result = False Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            web = Nothing
            Exit Sub
        End If

        If web.serverMessage = "" Then
            MsgBox("There are no matching rows in the database!", MsgBoxStyle.Exclamation)
            web = Nothing
            Exit Sub
        End If

        ' Each line of the reply becomes one spreadsheet row.
        Dim rows() As String = web.serverMessage.Split(vbLf)

        Dim r As Integer = 0
        Dim c As Integer = 0
        web = Nothing

        Dim headings() As String = params(1).Split("|")

        Dim ex As New Excel
        ' A file that cannot be opened raises IOException, which the user sees through e.Error in
        ' thread_RunWorkerCompleted.
        If ex.OpenSpreadsheet(params(2)) = False Then
            Throw New IO.IOException("The spreadsheet file could not be opened!")
        End If

        ex.PrintGridLines(False)
        ex.SetMargin(Excel.MarginTypes.xlsTopMargin, 1.5)
        ex.SetMargin(Excel.MarginTypes.xlsLeftMargin, 1.5)
        ex.SetMargin(Excel.MarginTypes.xlsRightMargin, 1.5)
        ex.SetMargin(Excel.MarginTypes.xlsBottomMargin, 1.5)
        ex.SetFont("Arial", 9, Excel.FontFormatting.xlsNoFormat)
        ex.SetFont("Arial", 9, Excel.FontFormatting.xlsBold)
        ex.SetColumnWidth(1, 11, 18)
        ex.SetFooter("Created using TABS")

        ' Write the headings first
        For c = 0 To headings.GetUpperBound(0)
            ' Headings go in row 1, and heading c lands in column c + 1.
            ex.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont1, Excel.CellAlignment.xlsCentreAlign, Excel.CellHiddenLocked.xlsNormal, 1, c + 1, headings(c))
        Next

        ' Now start writing the data
        For r = 0 To rows.GetUpperBound(0)
            ' The headings array is reused to hold the fields of each data row.
            headings = rows(r).Split("|")

            For c = 0 To headings.GetUpperBound(0)
                If IsNumeric(headings(c)) Then
                    ex.WriteValue(Excel.ValueTypes.xlsNumber, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, r + 3, c + 1, headings(c))
                Else
                    ex.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, r + 3, c + 1, headings(c))
                End If
            Next
        Next

        ex.CloseSpreadsheet()
        ex = Nothing

        ' This will open the spreadsheet just created in Excel.
        If My.Settings.openExcelFile = True Then
            ' The file is handed to Process.Start only after it is closed, and only when the
            ' openExcelFile setting is True.
            Process.Start(params(2))
        End If
    End Sub

    Private Sub thread_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted
        ' Undoes the disabled buttons and wait cursor set in cmdOK_Click, whether the worker
        ' finished, returned early or threw.
        cmdOK.Enabled = True
        cmdCancel.Enabled = True
        frmMain.stopProgressBar()
        Me.Cursor = Cursors.Default
        ' Exceptions thrown in DoWork, such as the IOException for an unopenable file, are shown
        ' here.
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message, MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Counterpart of cmdDate1_Click that copies remoteName into the end date box.
        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtTravelDate2.Text = remoteName
        End If
    End Sub

End Class
