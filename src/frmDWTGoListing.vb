Imports System.ComponentModel
Imports System.Threading
Imports System.Text.RegularExpressions

Public Class frmDWTGoListing

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        'close the form
        Me.Close()

    End Sub

    Private Sub resetGUI()
        '=======================
        'resets the user interface

        txtTravelDate1.Text = Today().ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today().ToString("dd/MM/yyyy")

        ' Clearing first keeps "Select One" at index 0 when the form is loaded again.
        comSuburbanLine.Items.Clear()
        comSuburbanLine.Items.Add("Select One")

        comTicketClass.Items.Clear()
        comTicketClass.Items.Add("Select One")

        comOriginStation.Items.Clear()
        comOriginStation.Items.Add("Select One")

        comDestinationStation.Items.Clear()
        comDestinationStation.Items.Add("Select One")

        ' These two lists are filled in the designer with "Select One" at index 0.
        comTravelDirection.SelectedIndex = 0
        comPassengerType.SelectedIndex = 0

    End Sub

    Private Sub Me_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'resets the GUI
        resetGUI()

        'initiate a web object
        Dim web As New Web

        'set the action
        web.Action = "DWTQR"
        web.ExtraArgs = "&SubAction=LoadDWT"
        web.ConnectToWebServer()

        'was there an error?
        If web.result = False Then
            'dont destroy the object so that we can report the error
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            web = Nothing
            comSuburbanLine.SelectedIndex = 0
            comTicketClass.SelectedIndex = 0
            comOriginStation.SelectedIndex = 0
            comDestinationStation.SelectedIndex = 0
        Else

            Dim rows() As String = web.serverMessage.Split(ControlChars.Lf)

            If rows(0) <> "" Then
                'get the lines back
                Dim lines() As String = Split(rows(0), "|")

                'add the lines to the combobox
                comOriginStation.Items.AddRange(lines)
                comDestinationStation.Items.AddRange(lines)

                ' clear our array list to be filled with the custom strings
                Dim auto As AutoCompleteStringCollection = New AutoCompleteStringCollection()

                ' add elements here
                auto.AddRange(lines)
                ' "Select One" is kept in the autocomplete list so a typed placeholder still
                ' completes, and the filter code treats that text as no filter.
                auto.Add("Select One")

                ' set your AutoCompleteItem's AutoCompleteCustomSource
                comOriginStation.AutoCompleteCustomSource = auto
                comDestinationStation.AutoCompleteCustomSource = auto

                auto = Nothing
            End If

            If rows(1) <> "" Then
                'get the lines back
                Dim lines() As String = Split(rows(1), "|")

                'add the lines to the combobox
                comSuburbanLine.Items.AddRange(lines)
            End If

            If rows(2) <> "" Then
                'get the lines back
                Dim lines() As String = Split(rows(2), "|")

                'add the lines to the combobox
                comTicketClass.Items.AddRange(lines)
            End If

            'destroy the web object
            web = Nothing

            'set the first items as the default
            comSuburbanLine.SelectedIndex = 0
            ' Index 0 is the "Select One" entry added in resetGUI, so by default no filter is sent
            ' for these fields.
            comTicketClass.SelectedIndex = 0
            comOriginStation.SelectedIndex = 0
            comDestinationStation.SelectedIndex = 0

        End If

    End Sub


    Private Sub cmdDate1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate1.Click

        'display the date form
        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then

            'get the year, month and day from the form
            txtTravelDate1.Text = General.remoteName

        End If

    End Sub


    Private Sub Date_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTravelDate1.KeyPress, txtTravelDate2.KeyPress

        'only allow numbers and "/"
        If Char.IsControl(e.KeyChar) = True Then

        Else
            ' Control keys such as Backspace pass through, and only digits and "/" are typed,
            ' though pasted text is not filtered here.
            Select Case e.KeyChar

                Case "/", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"

                Case Else
                    e.Handled = True

            End Select
        End If

    End Sub

    Private Sub Date1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTravelDate1.LostFocus, txtTravelDate2.LostFocus

        Call General.formatDate(CType(sender, TextBox))

    End Sub

    Private Sub linkToday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkToday.LinkClicked

        txtTravelDate1.Text = Today().ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today().ToString("dd/MM/yyyy")

    End Sub

    Private Sub linkYesterday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkYesterday.LinkClicked

        txtTravelDate1.Text = Today().AddDays(-1).ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today().AddDays(-1).ToString("dd/MM/yyyy")

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        'format the dates
        Call General.formatDate(txtTravelDate1)
        Call General.formatDate(txtTravelDate2)

        'check the dates
        If txtTravelDate1.Text = "" Then
            MsgBox("A sale start date has not been entered!", MsgBoxStyle.Exclamation)
            txtTravelDate1.Focus()
            Exit Sub
        Else
            ' The length check guarantees the dd/MM/yyyy shape that the year comparison's
            ' Substring(6) relies on.
            If txtTravelDate1.Text.Length <> 10 Then
                MsgBox("Invalid sale start date entered!", MsgBoxStyle.Exclamation)
                txtTravelDate1.Focus()
                Exit Sub
            Else
                If Not IsDate(txtTravelDate1.Text) Then
                    MsgBox("Invalid sale start date entered!", MsgBoxStyle.Exclamation)
                    txtTravelDate1.Focus()
                    Exit Sub
                End If
            End If
        End If

        If txtTravelDate2.Text = "" Then
            MsgBox("A sale end date has not been entered!", MsgBoxStyle.Exclamation)
            txtTravelDate2.Focus()
            Exit Sub
        Else
            If txtTravelDate2.Text.Length <> 10 Then
                MsgBox("Invalid sale end date entered!", MsgBoxStyle.Exclamation)
                txtTravelDate2.Focus()
                Exit Sub
            Else
                If Not IsDate(txtTravelDate2.Text) Then
                    MsgBox("Invalid sale end date entered!", MsgBoxStyle.Exclamation)
                    txtTravelDate2.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' The texts are compared as dates, because as text "10/12/2012" would sort after
        ' "02/01/2013".
        If CDate(txtTravelDate1.Text) > CDate(txtTravelDate2.Text) Then
            MsgBox("The start date is after the end date!", MsgBoxStyle.Exclamation)
            txtTravelDate2.Focus()
            Exit Sub
        End If

        ' Both texts are exactly 10 characters here, so Substring(6) is the "yyyy" part;
        ' "31/12/2012" and "01/01/2013" give "2012" and "2013" and are refused.
        If txtTravelDate1.Text.Substring(6) <> txtTravelDate2.Text.Substring(6) Then
            MsgBox("Daily listing for multiple days, can only occur in the same calendar year!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        'ask for the spreadsheet file name
        sd.DefaultExt = "*.xls"
        ' Clears the name from any earlier save so it is not offered again.
        sd.FileName = ""
        sd.Filter = "Microsoft Excel Spreadsheet (*.xls)|*.xls"
        If sd.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

        ' OK stays disabled while the worker runs, because RunWorkerAsync throws if the worker is
        ' already busy.
        cmdOK.Enabled = False
        cmdCancel.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        ' Repaints now so the disabled buttons and wait cursor show before the save dialog work
        ' starts.
        Me.Refresh()

        'start the progress bar
        frmMain.startProgressBar("Saving Data Warehouse results to spreadsheet ...")

        'initialise variables
        Dim action As String = "&SubAction=GoListing"
        Dim headings As String = "Origin Station|Destination Station|Card Number"
        headings &= "|Start Date|Start Time"
        headings &= "|Passenger Type|Full Fare|Loyalty|Jalnonia Revenue"
        headings &= "|QR 88/12 Fare|Jalnonia 88/12 Fare|Trip Count"

        'construct the query arguments to send to the server
        'based on above user selections
        If comSuburbanLine.Text <> "Select One" Then action &= "&SuburbanLine=" & comSuburbanLine.Text.Replace("&", "|")
        If comTicketClass.Text <> "Select One" Then action &= "&TicketClass=" & comTicketClass.Text.Replace("&", "|")
        ' Passenger types come from the fixed designer list, which has no "&".
        If comPassengerType.Text <> "Select One" Then action &= "&PassengerType=" & comPassengerType.Text
        If comOriginStation.Text <> "Select One" Then action &= "&OriginStation=" & comOriginStation.Text.Replace("&", "|")
        If comDestinationStation.Text <> "Select One" Then action &= "&DestinationStation=" & comDestinationStation.Text.Replace("&", "|")
        ' Only the first letter is sent, "A" or "S", so the direction items in the designer must
        ' keep distinct first letters.
        If comTravelDirection.Text <> "Select One" Then action &= "&TravelDirection=" & comTravelDirection.Text.Substring(0, 1)

        action &= "&SaleDate=" & txtTravelDate1.Text
        action &= "&EndDate=" & txtTravelDate2.Text

        'Is the date between the old and the new date format
        Dim cutOffDate As Date = #1/1/2013#
        Dim tranDate As Date = CDate(txtTravelDate1.Text)
        Dim actionType As String = "DWTGoCard"

        ' The start date alone picks the data source and column layout, which works because the
        ' year check above keeps a range wholly before or wholly on and after 1 January 2013.
        If tranDate >= cutOffDate Then
            'this is the switching date, use the new Go Card database for all dates on and after 2013
            actionType = "DWTGoCardT2"
            'set the column headings
            headings = "Start Date|Start Time|Transit Day|Origin Station|Destination Station|Serial Number|Fare Instrument ID"
            headings &= "|Passenger Type|Full Fare|Jalnonia Revenue|Translink Revenue|Loyalty|Trip Count"
        End If

        'run the thread with (0=action, 1=column headings, 2=file name, 3=action type)
        Dim arr(3) As String
        arr(0) = action
        arr(1) = headings
        arr(2) = sd.FileName
        arr(3) = actionType
        thread.RunWorkerAsync(arr)

    End Sub

    Private Sub thread_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork

        'get the passing variables
        Dim arr() As String = e.Argument

        'initiate a web object
        Dim web As New Web

        'set the action
        web.Action = arr(3)
        web.ExtraArgs = arr(0)
        web.ConnectToWebServer()

        'was there an error?
        If web.result = False Then
            'dont destroy the object so that we can report the error
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            web = Nothing
            Exit Sub
        ElseIf web.serverMessage = "" Then
            'no records
            MsgBox("There are no matching rows in the database!", MsgBoxStyle.Exclamation)
            web = Nothing
            Exit Sub
        End If

        'split the return string into an array of strings
        Dim rows() As String = web.serverMessage.Split(ControlChars.Lf)
        Dim x As Integer = 0
        Dim y As Integer = 0

        'destroy the web object
        web = Nothing

        ' This array is reused below to hold each row's fields.
        Dim headers() As String = arr(1).Split("|")

        '---------------------------------------------------
        'SET UP THE SPREADSHEET
        '---------------------------------------------------

        'open the Excel workbook
        Dim excel As New Excel
        If excel.OpenSpreadsheet(arr(2)) = False Then
            Exit Sub
        End If

        'configure the page setup
        excel.PrintGridLines(False)
        excel.SetMargin(Excel.MarginTypes.xlsTopMargin, 1.5)
        excel.SetMargin(Excel.MarginTypes.xlsLeftMargin, 1.5)
        excel.SetMargin(Excel.MarginTypes.xlsRightMargin, 1.5)
        excel.SetMargin(Excel.MarginTypes.xlsBottomMargin, 1.5)
        excel.SetFont("Arial", 9, Excel.FontFormatting.xlsNoFormat)
        excel.SetFont("Arial", 9, Excel.FontFormatting.xlsBold Or Excel.FontFormatting.xlsUnderline)
        excel.SetColumnWidth(1, 11, 18)
        excel.SetFooter("Created using TABS")

        'insert the headings into the spreadsheet
        For x = 0 To headers.GetUpperBound(0) Step 1
            ' Headings go in row 1 with xlsFont1, and data starts at row 3, leaving row 2 blank;
            ' columns are 1-based.
            excel.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont1, Excel.CellAlignment.xlsCentreAlign, Excel.CellHiddenLocked.xlsNormal, 1, x + 1, headers(x))
        Next x
        For x = 0 To rows.GetUpperBound(0) Step 1

            'split the cols by pipes
            headers = rows(x).Split("|")
            For y = 0 To headers.GetUpperBound(0) Step 1

                'if the col is numeric than add it to the spreadsheet in a numeric format
                If IsNumeric(headers(y)) = True AndAlso Not Regex.IsMatch(headers(y), "^\d{16,}$") Then
                    ' Fields IsNumeric accepts are written as numbers, except digit-only
                    ' identifiers of 16 or more digits, which are kept as text.
                    excel.WriteValue(Excel.ValueTypes.xlsNumber, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, x + 3, y + 1, headers(y))
                Else
                    'just add the text
                    excel.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, x + 3, y + 1, headers(y))
                End If
            Next y
        Next x

        'close & clean up
        excel.CloseSpreadsheet()
        excel = Nothing

        'open workbook
        If My.Settings.openExcelFile Then
            ' Process.Start on a file path opens it with the program associated with its
            ' extension.
            System.Diagnostics.Process.Start(arr(2))
        End If

    End Sub

    Private Sub thread_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted

        ' This runs on the UI thread even when DoWork exits early on an error or an empty result,
        ' so controls are always re-enabled here.
        cmdOK.Enabled = True
        cmdCancel.Enabled = True
        frmMain.stopProgressBar()
        Me.Cursor = Cursors.Default
        If e.Error IsNot Nothing Then MsgBox(e.Error.Message, MsgBoxStyle.Exclamation)


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        'display the date form
        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then

            'get the year, month and day from the form
            txtTravelDate2.Text = General.remoteName

        End If
    End Sub
End Class
