''' <summary>
''' Lets the user pick filters and a sale date range, asks the web server for matching rows, and
''' writes them to a spreadsheet file. On load, resetGUI puts a "Select One" placeholder in each
''' server-filled combo, then a LoadDWT request fills stations, suburban lines, ticket classes and
''' staff. cmdOK checks the two dates and builds a query string from every combo not left on its
''' placeholder. It then picks the server action and header list and hands four strings to the
''' background worker. thread_DoWork fetches the rows and writes the headers and rows to the file,
''' and thread_RunWorkerCompleted re-enables the controls that cmdOK disabled.
''' </summary>
Public Class frmDWTQRListing

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Clears each combo that Me_Load fills from the server and adds "Select One" as its first
    ''' item; cmdOK treats that exact text as no filter, so the placeholder and those comparisons
    ''' must stay identical.
    ''' </summary>
    Private Sub resetGUI()

        ' The dd/MM/yyyy format gives a two-digit day and month and a four-digit year, so the text
        ' is always 10 characters as cmdOK requires, with the year at positions 6 to 9.
        Me.txtTravelDate1.Text = Today.ToString("dd/MM/yyyy")
        Me.txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")

        'The database will provide these combos
        Me.comSuburbanLine.Items.Clear()
        Me.comSuburbanLine.Items.Add("Select One")
        Me.comTicketClass.Items.Clear()
        Me.comTicketClass.Items.Add("Select One")
        Me.comOriginStation.Items.Clear()
        Me.comOriginStation.Items.Add("Select One")
        Me.comDestinationStation.Items.Clear()
        Me.comDestinationStation.Items.Add("Select One")
        Me.comSellingStation.Items.Clear()
        Me.comSellingStation.Items.Add("Select One")
        Me.comStaff.Items.Clear()
        Me.comStaff.Items.Add("Select One")

        'The rest are hardcoded
        Me.comTicketType.SelectedIndex = 0
        Me.comTravelDirection.SelectedIndex = 0
        Me.comMachineType.SelectedIndex = 0
        Me.comSalePoint.SelectedIndex = 0
        Me.comPassengerType.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' resetGUI must run first: the server lists are appended after the placeholder, so index 0 is
    ''' still "Select One" in both the failure and success branches.
    ''' </summary>
    Private Sub Me_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        resetGUI()

        Dim web As New Web
        web.Action = "DWTQR"
        web.ExtraArgs = "&SubAction=LoadDWT"
        web.ConnectToWebServer()

        ' On failure the server message is shown as the error, and the server-filled combos keep
        ' only their placeholder.
        If web.result = False Then

            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            web = Nothing
            Me.comSuburbanLine.SelectedIndex = 0
            Me.comTicketClass.SelectedIndex = 0
            Me.comOriginStation.SelectedIndex = 0
            Me.comDestinationStation.SelectedIndex = 0
            Me.comSellingStation.SelectedIndex = 0
            Me.comTicketPrice.SelectedIndex = 0
            Me.comStaff.SelectedIndex = 0

        Else

            'Four strings of pipe delimited data:
            'stations, suburban lines, ticket classes, staff
            Dim data() As String = web.serverMessage.Split(Chr(10))
            Dim values() As String

            ' An empty section adds nothing, leaving the combo with just its placeholder. The
            ' station list feeds origin, destination and selling station alike, and one shared
            ' AutoCompleteStringCollection serves all three.
            If data(0) <> "" Then

                values = Split(data(0), "|")
                Me.comOriginStation.Items.AddRange(values)
                Me.comDestinationStation.Items.AddRange(values)
                Me.comSellingStation.Items.AddRange(values)

                Dim customSource As New AutoCompleteStringCollection()
                customSource.AddRange(values)
                ' The placeholder is added to the autocomplete list too, so typing it back still
                ' matches the text cmdOK treats as no filter.
                customSource.Add("Select One")
                Me.comOriginStation.AutoCompleteCustomSource = customSource
                Me.comDestinationStation.AutoCompleteCustomSource = customSource
                Me.comSellingStation.AutoCompleteCustomSource = customSource
                customSource = Nothing

            End If

            If data(1) <> "" Then

                values = Split(data(1), "|")
                Me.comSuburbanLine.Items.AddRange(values)

            End If

            If data(2) <> "" Then

                values = Split(data(2), "|")
                Me.comTicketClass.Items.AddRange(values)

            End If

            ' Staff get their own autocomplete list, built the same way as the station one.
            If data(3) <> "" Then

                values = Split(data(3), "|")
                Me.comStaff.Items.AddRange(values)

                Dim customSource As New AutoCompleteStringCollection()
                customSource.AddRange(values)
                customSource.Add("Select One")
                Me.comStaff.AutoCompleteCustomSource = customSource
                customSource = Nothing

            End If

            web = Nothing

            ' Index 0 is the placeholder added by resetGUI, so every server-filled filter starts
            ' unset.
            Me.comSuburbanLine.SelectedIndex = 0
            Me.comTicketClass.SelectedIndex = 0
            Me.comOriginStation.SelectedIndex = 0
            Me.comDestinationStation.SelectedIndex = 0
            Me.comSellingStation.SelectedIndex = 0
            Me.comTicketPrice.SelectedIndex = 0
            Me.comStaff.SelectedIndex = 0

        End If

    End Sub

    ''' <summary>
    ''' Copies remoteName into the start-date box only when the date dialog closes with OK; any
    ''' other result leaves the box unchanged.
    ''' </summary>
    Private Sub cmdDate1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate1.Click

        If frmDate.ShowDialog = Windows.Forms.DialogResult.OK Then

            Me.txtTravelDate1.Text = remoteName

        End If

    End Sub

    ''' <summary>
    ''' Shared by both date boxes. Setting e.Handled suppresses the key, so only digits, '/' and
    ''' control keys such as Backspace reach the box.
    ''' </summary>
    Private Sub Date_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTravelDate1.KeyPress, txtTravelDate2.KeyPress

        If Char.IsControl(e.KeyChar) Then

            ' Allow all control characters.

        Else

            ' Allow the digits 0 through 9 and '/'
            Select Case e.KeyChar
                Case "/"c, "0"c, "1"c, "2"c, "3"c, "4"c, "5"c, _
                     "6"c, "7"c, "8"c, "9"c

                    ' Allow these characters.
                Case Else
                    e.Handled = True
            End Select

        End If

    End Sub

    Private Sub Date1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTravelDate1.LostFocus, txtTravelDate2.LostFocus

        ' sender is whichever of the two handled boxes lost focus, so the cast to TextBox holds.
        formatDate(CType(sender, TextBox))

    End Sub

    Private Sub linkToday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkToday.LinkClicked

        Me.txtTravelDate1.Text = Today.ToString("dd/MM/yyyy")
        Me.txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")

    End Sub

    Private Sub linkYesterday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkYesterday.LinkClicked

        ' AddDays(-1) crosses month and year boundaries, so on the first day of a month both boxes
        ' get the last day of the previous month.
        Me.txtTravelDate1.Text = Today.AddDays(-1).ToString("dd/MM/yyyy")
        Me.txtTravelDate2.Text = Today.AddDays(-1).ToString("dd/MM/yyyy")

    End Sub

    ''' <summary>
    ''' The checks run in a fixed order and stop at the first failure, which shows a message and
    ''' usually focuses the box at fault. Only when all of them pass does it build the request and
    ''' start the worker.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' Both boxes are passed through formatDate before validation, so the checks see its output
        ' for both, including a box that never lost focus.
        formatDate(txtTravelDate1)
        formatDate(txtTravelDate2)

        If Me.txtTravelDate1.Text = "" Then

            MsgBox("A sale start date has not been entered!", MsgBoxStyle.Exclamation)
            Me.txtTravelDate1.Focus()

        ElseIf Me.txtTravelDate1.Text.Length <> 10 Then

            ' Any length other than the 10 of dd/MM/yyyy fails here, before IsDate is tried.
            MsgBox("Invalid sale start date entered!", MsgBoxStyle.Exclamation)
            Me.txtTravelDate1.Focus()

        ElseIf IsDate(Me.txtTravelDate1.Text) = False Then

            ' IsDate then rejects 10-character text that is not a real date, such as day 31 in a
            ' 30-day month.
            MsgBox("Invalid sale start date entered!", MsgBoxStyle.Exclamation)
            Me.txtTravelDate1.Focus()

        ElseIf Me.txtTravelDate2.Text = "" Then

            MsgBox("A sale end date has not been entered!", MsgBoxStyle.Exclamation)
            Me.txtTravelDate2.Focus()

        ElseIf Me.txtTravelDate2.Text.Length <> 10 Then

            MsgBox("Invalid sale end date entered!", MsgBoxStyle.Exclamation)
            Me.txtTravelDate2.Focus()

        ElseIf IsDate(Me.txtTravelDate2.Text) = False Then

            MsgBox("Invalid sale end date entered!", MsgBoxStyle.Exclamation)
            Me.txtTravelDate2.Focus()

        ElseIf CDate(Me.txtTravelDate1.Text) > CDate(Me.txtTravelDate2.Text) Then

            ' This is reached only when both dates passed IsDate, so CDate can parse them here;
            ' equal dates pass and give a one-day listing.
            MsgBox("The start date is after the end date!", MsgBoxStyle.Exclamation)
            Me.txtTravelDate2.Focus()

        ElseIf Me.txtTravelDate1.Text.Substring(6) <> Me.txtTravelDate2.Text.Substring(6) Then

            ' Substring(6) is the four-character year in dd/MM/yyyy, so both years must match.
            ' Unlike the other failures, this one sets no focus.
            MsgBox("Daily listing for multiple days, can only occur in the same calendar year!", MsgBoxStyle.Exclamation)

        Else

            sd.DefaultExt = "*.xls"
            sd.FileName = ""
            sd.Filter = "Microsoft Excel Spreadsheet (*.xls)|*.xls"

            ' Cancel returns before any control is disabled, so nothing needs restoring.
            If sd.ShowDialog = Windows.Forms.DialogResult.Cancel Then

                Exit Sub

            End If

            ' These are restored only in thread_RunWorkerCompleted; Refresh repaints the disabled
            ' state and the wait cursor before the worker starts.
            Me.cmdOK.Enabled = False
            Me.cmdCancel.Enabled = False
            Me.Cursor = Cursors.WaitCursor
            Me.Refresh()
            frmMain.startProgressBar("Saving Data Warehouse results to spreadsheet ...")

            ' Each combo still showing "Select One" sends nothing, and every other combo appends
            ' one name=value pair. Ampersands in server-supplied names become '|' so they cannot
            ' start a new query-string argument.
            Dim urlArgs As String = "&SubAction=QRListing"
            If Me.comSuburbanLine.Text <> "Select One" Then urlArgs = urlArgs & "&SuburbanLine=" & Me.comSuburbanLine.Text.Replace("&", "|")
            If Me.comTicketClass.Text <> "Select One" Then urlArgs = urlArgs & "&TicketClass=" & Me.comTicketClass.Text.Replace("&", "|")
            If Me.comTicketType.Text <> "Select One" Then urlArgs = urlArgs & "&TicketType=" & Me.comTicketType.Text
            If Me.comPassengerType.Text <> "Select One" Then urlArgs = urlArgs & "&PassengerType=" & Me.comPassengerType.Text
            If Me.comOriginStation.Text <> "Select One" Then urlArgs = urlArgs & "&OriginStation=" & Me.comOriginStation.Text.Replace("&", "|")
            If Me.comDestinationStation.Text <> "Select One" Then urlArgs = urlArgs & "&DestinationStation=" & Me.comDestinationStation.Text.Replace("&", "|")
            If Me.comSellingStation.Text <> "Select One" Then urlArgs = urlArgs & "&SellingStation=" & Me.comSellingStation.Text.Replace("&", "|")
            ' Only the first character of the direction text is sent.
            If Me.comTravelDirection.Text <> "Select One" Then urlArgs = urlArgs & "&TravelDirection=" & Me.comTravelDirection.Text.Substring(0, 1)
            If Me.comMachineType.Text <> "Select One" Then urlArgs = urlArgs & "&MachineType=" & Me.comMachineType.Text
            If Me.comSalePoint.Text <> "Select One" Then urlArgs = urlArgs & "&SalePoint=" & Me.comSalePoint.Text
            If Me.comStaff.Text <> "Select One" Then urlArgs = urlArgs & "&Staff=" & Me.comStaff.Text
            ' comTicketPrice is read by index, not by text: index 0 sends nothing and 1 to 6 map
            ' to the keywords below, e.g. index 4 sends TicketPrice=LessThan.
            If Me.comTicketPrice.SelectedIndex <> 0 Then

                Select Case Me.comTicketPrice.SelectedIndex
                    Case 1 : urlArgs = urlArgs & "&TicketPrice=Zero"
                    Case 2 : urlArgs = urlArgs & "&TicketPrice=NotZero"
                    Case 3 : urlArgs = urlArgs & "&TicketPrice=Equals"
                    Case 4 : urlArgs = urlArgs & "&TicketPrice=LessThan"
                    Case 5 : urlArgs = urlArgs & "&TicketPrice=GreaterThan"
                    Case 6 : urlArgs = urlArgs & "&TicketPrice=NotEquals"
                End Select

            End If
            ' Both dates go out as the dd/MM/yyyy text that passed the checks.
            urlArgs = urlArgs & "&SaleDate=" & Me.txtTravelDate1.Text
            urlArgs = urlArgs & "&EndDate=" & Me.txtTravelDate2.Text

            'Unlike the Txn Category, each listing here can be from different tables/views
            Dim cols As String = ""
            ' DWTTL is chosen when the start date is on or after the date literal or a staff
            ' member is selected; otherwise DWTQR is used. The header list differs with it: 16
            ' names for DWTQR and 29 for DWTTL, written in this order across row 1.
            Dim webAction As String = "DWTQR"
            If CDate(Me.txtTravelDate1.Text) >= #11/1/2011# Then webAction = "DWTTL"
            If Me.comStaff.Text <> "Select One" Then webAction = "DWTTL"
            If webAction = "DWTQR" Then

                cols = "Origin Station|Destination Station|Machine Type|Machine Number"
                cols = cols & "|Selling Station|Sale Date|Sale Time|Ticket Number|Ticket Type"
                cols = cols & "|Passenger Type|Passenger Count|Paid Fare|Calculated Fare"
                cols = cols & "|QR Fare Component|Jalnonia Fare Component|Trip Count"

            Else

                cols = "Sale Date|Sale Time|Facility ID|Selling Station"
                cols = cols & "|Machine Type|Machine Number|Origin Stop ID|Origin Station|Destination Stop ID"
                cols = cols & "|Destination Station|Employee ID|Ticket Number|Ticket Type|Passenger Type|Passenger Count|Product Name"
                cols = cols & "|Paid Fare|Calculated Fare|QR Fare Component|Jalnonia Fare Component|Trip Count"
                cols = cols & "|Payment 1 Description|Payment 1 Amount"
                cols = cols & "|Payment 2 Description|Payment 2 Amount"
                cols = cols & "|Payment 3 Description|Payment 3 Amount"
                cols = cols & "|Payment 4 Description|Payment 4 Amount"

            End If

            ' The array order is fixed: thread_DoWork reads args(0) as the query arguments,
            ' args(1) as the headers, args(2) as the path opened as the spreadsheet and args(3) as
            ' the action.
            Dim args() As String = {urlArgs, cols, sd.FileName, webAction}
            thread.RunWorkerAsync(args)

        End If

    End Sub

    ''' <summary>
    ''' Runs on the worker thread. Any exception thrown here reaches thread_RunWorkerCompleted
    ''' through e.Error.
    ''' </summary>
    Private Sub thread_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork

        Dim args() As String = CType(e.Argument, String())

        Dim web As New Web
        web.Action = args(3)
        web.ExtraArgs = args(0)
        web.ConnectToWebServer()

        If web.result = False Then

            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            web = Nothing

        Else

            'Did we get anything back from the Data Warehouse?
            If web.serverMessage = "" Then

                MsgBox("There are no matching rows in the database!", MsgBoxStyle.Exclamation)
                web = Nothing

            Else

                ' Each line-feed-separated line is one row whose fields are split on '|'. xx and
                ' yy are reused as the row and column counters.
                Dim printMe() As String = web.serverMessage.Split(Chr(10))
                Dim xx As Integer = 0
                Dim yy As Integer = 0
                web = Nothing

                Dim cols() As String = args(1).Split("|"c)

                Dim xls As New Excel

                ' If the file cannot be opened, nothing is written. RunWorkerCompleted still runs,
                ' re-enables the buttons and shows the error.
                If xls.OpenSpreadsheet(args(2)) = False Then Throw New IO.IOException("The spreadsheet file could not be opened!")
                xls.PrintGridLines(False)
                xls.SetMargin(Excel.MarginTypes.xlsTopMargin, 1.5)
                xls.SetMargin(Excel.MarginTypes.xlsLeftMargin, 1.5)
                xls.SetMargin(Excel.MarginTypes.xlsRightMargin, 1.5)
                xls.SetMargin(Excel.MarginTypes.xlsBottomMargin, 1.5)
                ' Headers below are written with xlsFont1 and centred; data cells use xlsFont0 and
                ' are left-aligned.
                xls.SetFont("Arial", 9, Excel.FontFormatting.xlsNoFormat)
                xls.SetFont("Arial", 9, Excel.FontFormatting.xlsBold)
                xls.SetColumnWidth(1, 11, 18)
                xls.SetFooter("Created using TABS")

                ' Headers go on row 1 and columns count from 1, so header xx lands in column xx +
                ' 1.
                For xx = 0 To cols.GetUpperBound(0)

                    xls.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont1, Excel.CellAlignment.xlsCentreAlign, Excel.CellHiddenLocked.xlsNormal, 1L, xx + 1, cols(xx))

                Next

                ' Data starts at row 3 (xx + 3), leaving row 2 blank; the fifth line, xx = 4, goes
                ' to row 7. cols is reused for each row's fields because the headers are already
                ' written.
                For xx = 0 To printMe.GetUpperBound(0)

                    cols = printMe(xx).Split("|"c)

                    For yy = 0 To cols.GetUpperBound(0)

                        ' Fields that pass IsNumeric, such as "12.50", are written as numbers;
                        ' anything else, including an empty field, is written as text.
                        If IsNumeric(cols(yy)) = True Then

                            xls.WriteValue(Excel.ValueTypes.xlsNumber, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, xx + 3, yy + 1, cols(yy))

                        Else

                            xls.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, xx + 3, yy + 1, cols(yy))

                        End If

                    Next

                Next

                ' The file is closed before Process.Start opens it through its file association,
                ' so the file is complete when it is launched.
                xls.CloseSpreadsheet()
                xls = Nothing

                If My.Settings.openExcelFile = True Then Process.Start(args(2))

            End If

        End If

    End Sub

    ''' <summary>
    ''' Raised after DoWork ends, whether it finished, returned early or threw. It undoes cmdOK's
    ''' disabling and stops the progress bar started there.
    ''' </summary>
    Private Sub thread_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted

        Me.cmdOK.Enabled = True
        Me.cmdCancel.Enabled = True
        frmMain.stopProgressBar()
        Me.Cursor = Cursors.Default
        If e.Error IsNot Nothing Then MsgBox(e.Error.Message, MsgBoxStyle.Exclamation)

    End Sub

    ''' <summary>
    ''' Works like cmdDate1_Click but fills the end-date box.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        If frmDate.ShowDialog = Windows.Forms.DialogResult.OK Then

            Me.txtTravelDate2.Text = remoteName

        End If

    End Sub

End Class
