Imports System.ComponentModel

''' <summary>
''' Lets staff choose a customer and a scan date range, then fetches the scan events and writes them
''' to a spreadsheet on a background worker.
''' </summary>
Public Class frmDWTTBTickets

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        'if the cancel button is clicked then close the form
        Me.Close()

    End Sub

    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'load default text
        txtTravelDate1.Text = Today.ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")

        'clear the combo boxes
        comCustomer.Items.Clear()
        comCustomer.Items.Add("Select One")

        'connect to the remote server and get the customers
        Dim response As New Web
        With response
            .Action = "DWTTicketBooks"
            .ExtraArgs = "&SubAction=LoadItemised"
            .ConnectToWebServer()
            If Not .result Then
                MsgBox(.serverMessage, vbExclamation)
                response = Nothing
                Exit Sub
            End If

            'read in the reply from the server
            Dim lines As String() = .serverMessage.Split(vbLf)

            'load the customers into the combo box
            If lines(1) <> "" Then
                ' The second line of the reply holds the customer names separated by "|". The
                ' first line is not used here.
                Dim customerlist() As String = Split(lines(1), "|")
                comCustomer.Items.AddRange(customerlist)

                'add to the autocompletion list
                Dim autoComp As AutoCompleteStringCollection
                autoComp = New AutoCompleteStringCollection
                autoComp.AddRange(customerlist)
                ' The placeholder is added to the autocompletion list as well, so typing it back
                ' still completes.
                autoComp.Add("Select One")
                Me.comCustomer.AutoCompleteCustomSource = autoComp
                autoComp = Nothing

            End If
            response = Nothing

            'preset selection
            comCustomer.SelectedIndex = comCustomer.Items.IndexOf("Select One")
        End With

    End Sub

    Private Sub cmdDate1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate1.Click

        'display a calender and save selection
        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then

            'return selected date
            txtTravelDate1.Text = remoteName

        End If

    End Sub

    Private Sub Date_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTravelDate1.KeyPress, txtTravelDate2.KeyPress

        Select Case e.KeyChar

            Case "0"c To "9"c, Chr(Keys.Back), "/"c
            Case Else
                ' Control characters are let through so backspace, copy and paste keep working.
                ' Pasted text is not checked here, which is why Save checks the dates again.
                If Not Char.IsControl(e.KeyChar) Then
                    e.Handled = True
                End If
        End Select

    End Sub

    Private Sub Date1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTravelDate1.LostFocus, txtTravelDate2.LostFocus
        Call formatDate(sender)
    End Sub

    Private Sub linkToday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkToday.LinkClicked

        'set date to todays date
        txtTravelDate1.Text = Today.ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")

    End Sub

    Private Sub linkYesterday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkYesterday.LinkClicked

        'set date to yesterdays date
        txtTravelDate1.Text = Today.AddDays(-1).ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.AddDays(-1).ToString("dd/MM/yyyy")

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        'reformate the dates
        Call formatDate(txtTravelDate1)
        Call formatDate(txtTravelDate2)

        'check to make sure we have dates selected
        If txtTravelDate1.Text = "" Then
            MsgBox("A sale start date has not been entered!", vbExclamation)
            txtTravelDate1.Focus()
            Exit Sub
        End If
        If txtTravelDate1.Text.Length <> 10 Then
            MsgBox("Invalid sale start date entered!", vbExclamation)
            txtTravelDate1.Focus()
            Exit Sub
        End If
        ' IsDate and CDate read the text by the current culture, so the dd/MM/yyyy text is only
        ' read day first where the culture orders it that way.
        If Not IsDate(txtTravelDate1.Text) Then
            MsgBox("Invalid sale start date entered!", vbExclamation)
            txtTravelDate1.Focus()
            Exit Sub
        End If

        'check to make sure we have dates selected
        If txtTravelDate2.Text = "" Then
            MsgBox("A sale end date has not been entered!", vbExclamation)
            txtTravelDate2.Focus()
            Exit Sub
        End If
        If txtTravelDate2.Text.Length <> 10 Then
            MsgBox("Invalid sale end date entered!", vbExclamation)
            txtTravelDate2.Focus()
            Exit Sub
        End If
        If Not IsDate(txtTravelDate2.Text) Then
            MsgBox("Invalid sale end date entered!", vbExclamation)
            txtTravelDate2.Focus()
            Exit Sub
        End If
        ' Equal dates pass, giving a single-day range.
        If CDate(txtTravelDate1.Text) > CDate(txtTravelDate2.Text) Then
            MsgBox("The start date is after the end date!", vbExclamation)
            txtTravelDate2.Focus()
            Exit Sub
        End If


        'show the save dialog
        With sd
            .DefaultExt = "*.xls"
            ' Clearing the name stops the last saved file from being offered again.
            .FileName = ""
            .Filter = "Microsoft Excel Spreadsheet (*.xls)|*.xls"
            If .ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        End With

        'disable the ok and cancel button until the report is completed from the thread
        cmdOK.Enabled = False
        cmdCancel.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()

        'turn on the main progress bar
        frmMain.startProgressBar("Saving Data Warehouse results to spreadsheet ...")

        Dim boxString As String = "&SubAction=ScanEvents"
        ' An "&" in the customer name would be read as the start of a new argument, so it is sent
        ' as "|" instead. While the placeholder is still shown, no Customer argument is sent at
        ' all.
        If comCustomer.Text <> "Select One" Then boxString += "&Customer=" + Uri.EscapeDataString(comCustomer.Text.Replace("&", "|"))
        boxString += "&StartDate=" + txtTravelDate1.Text
        boxString += "&EndDate=" + txtTravelDate2.Text

        Dim headerString As String = "Customer|Sale ID|Ticket Number"
        headerString += "|Origin Scan Station|Origin Scan Time|Destination Scan Station|Destination Scan Time"


        'this optional argument will save our event listing to an excel speadsheet
        Dim args(2) As String
        args(0) = boxString
        args(1) = headerString
        args(2) = sd.FileName
        ' DoWork reads this array by position: 0 is the query, 1 the header and 2 the file path.
        ' Keep the two in step.
        Me.thread.RunWorkerAsync(args)

    End Sub

    Private Sub thread_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork


        'get the parameters for the report
        Dim args() As String = e.Argument

        'connect to the remote server and get the result
        Dim response As New Web
        With response
            .Action = "DWTTBTicket"
            .ExtraArgs = args(0)
            .ConnectToWebServer()
            If Not .result Then
                MsgBox(.serverMessage, vbExclamation)
                response = Nothing
                Exit Sub
            End If

            'did we get any results back?
            If .serverMessage = "" Then
                MsgBox("There are no matching rows in the database!", vbExclamation)
                response = Nothing
                Exit Sub
            End If

            'read in the reply from the server
            Dim lines As String() = .serverMessage.Split(vbLf)

            'create counters
            Dim row As Integer = 0
            Dim col As Integer = 0

            response = Nothing

            'get the header columns
            Dim headerLine As String() = args(1).Split("|"c)

            'build the resulting spreadsheet
            Dim sp As New Excel
            Dim open As Boolean = sp.OpenSpreadsheet(args(2))
            ' If the file cannot be opened, the work ends with this error, and RunWorkerCompleted
            ' restores the form and shows it.
            If Not open Then Throw New IO.IOException("The spreadsheet file could not be opened!")

            'create the spreadsheet header
            sp.PrintGridLines(False)
            sp.SetMargin(Excel.MarginTypes.xlsTopMargin, 1.5)
            sp.SetMargin(Excel.MarginTypes.xlsLeftMargin, 1.5)
            sp.SetMargin(Excel.MarginTypes.xlsRightMargin, 1.5)
            sp.SetMargin(Excel.MarginTypes.xlsBottomMargin, 1.5)
            sp.SetFont("Arial", 9, Excel.FontFormatting.xlsNoFormat)
            sp.SetFont("Arial", 9, Excel.FontFormatting.xlsBold)
            sp.SetColumnWidth(1, 11, 18)
            sp.SetFooter("Created using TABS")

            'write in the table header
            For row = 0 To headerLine.GetUpperBound(0)
                ' The header goes in row 1 and data starts at row 3, leaving row 2 blank. For
                ' example, lines(0) lands in row 3 and lines(1) in row 4.
                sp.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont1, Excel.CellAlignment.xlsCentreAlign, Excel.CellHiddenLocked.xlsNormal, 1, row + 1, headerLine(row))
            Next

            'write in the data, line by line 
            For row = 0 To lines.GetUpperBound(0)

                'split the line
                headerLine = lines(row).Split("|"c)
                ' headerLine is reused here for the cells of the current data line, since the
                ' header is already written.
                For col = 0 To headerLine.GetUpperBound(0)

                    'add the value to the spreadsheet
                    If IsNumeric(headerLine(col)) Then
                        ' Numeric text is written as a number cell rather than as text.
                        sp.WriteValue(Excel.ValueTypes.xlsNumber, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, row + 3, col + 1, headerLine(col))
                    Else
                        sp.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, row + 3, col + 1, headerLine(col))
                    End If

                Next

            Next

            'close the spreadsheet
            sp.CloseSpreadsheet()
            sp = Nothing

            'open the spreadsheet
            If My.Settings.openExcelFile = True Then Process.Start(args(2))

        End With

    End Sub

    ''' <summary>
    ''' This runs on the form's thread after every DoWork, including its early exits, so the buttons
    ''' and cursor are always restored here.
    ''' </summary>
    Private Sub thread_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted

        'enable the form
        cmdOK.Enabled = True
        cmdCancel.Enabled = True

        'turn off the main progress bar
        frmMain.stopProgressBar()
        Me.Cursor = Cursors.Default

        'report any error raised while the report was being built
        If e.Error IsNot Nothing Then MsgBox(e.Error.Message, vbExclamation)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        'display a calender and save selection
        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then

            'return selected date
            txtTravelDate2.Text = remoteName

        End If

    End Sub
End Class
