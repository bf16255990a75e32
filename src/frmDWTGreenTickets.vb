''' <summary>
''' Collects filters for a green ticket export, checks them, asks for an .xls path, then fetches and
''' writes the rows on a BackgroundWorker so the form stays responsive. Load sets defaults and fills
''' the staff list from the server. cmdOK builds a query string, a pipe-separated header and the
''' file name into one array passed to thread.RunWorkerAsync. DoWork requests the GreenTickets
''' action and writes the spreadsheet, and RunWorkerCompleted undoes the busy state that cmdOK set
''' up before starting the worker.
''' </summary>
Public Class frmDWTGreenTickets

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub frmDWTGreenTickets_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'load all the combo with their default values
        comSalePoint.SelectedIndex = 0
        comTicketType.SelectedIndex = 0
        comBrokenJourney.SelectedIndex = 0
        comBookOf10.SelectedIndex = 0
        comMissing.SelectedIndex = 0

        'set checkboxes
        chkProcessed.Checked = True

        'set default values for the text boxes
        txtStartDate.Text = ""
        txtEndDate.Text = ""
        txtStartTicket.Text = ""
        txtEndTicket.Text = ""

        'load staff combo box
        comStaff.Items.Clear()
        ' The placeholder goes in first so it stays at index 0 whether or not the server returns
        ' any staff.
        comStaff.Items.Add("Select One")

        Dim web As New Web

        web.Action = "DWTReservations"
        web.ExtraArgs = "&SubAction=LoadArrivals"
        ' This request runs on the UI thread during Load, so the form waits for the reply.
        web.ConnectToWebServer()

        If web.result = False Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            web = Nothing
            ' On failure only the placeholder is present and selected, so comStaff.Text is "Select
            ' One" and cmdOK sends no staff filter.
            comStaff.SelectedIndex = 0

            Exit Sub
        End If
        'split server response into lines
        Dim lineSplit() As String = web.serverMessage.Split(Chr(10))

        'check that we did in fact get at least one row
        If lineSplit(0) <> "" Then
            ' An empty reply splits into a single empty element, so this test skips adding
            ' anything.
            Dim dataSplit() As String = Split(lineSplit(0), "|")

            'add data to combo box
            comStaff.Items.AddRange(dataSplit)

            '////////////////////////////////////
            'code to perform the autosuggesting
            '////////////////////////////////////

            Dim allStaff As New AutoCompleteStringCollection

            allStaff.AddRange(dataSplit)
            ' The placeholder is also offered as a suggestion so it can be typed back to clear the
            ' staff filter.
            allStaff.Add("Select One")

            'assign custom auto complete source
            comStaff.AutoCompleteCustomSource = allStaff

            allStaff = Nothing
            '////////////////////////////////////
        End If

        web = Nothing

        ' The placeholder was added first, so this selects it at index 0 even after the names are
        ' added.
        comStaff.SelectedIndex = comStaff.Items.IndexOf("Select One")
    End Sub

    ''' <summary>
    ''' Both date buttons depend on frmDate leaving its chosen value in remoteName before returning
    ''' OK; on Cancel the box keeps its text.
    ''' </summary>
    Private Sub cmdDate1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate1.Click
        'show the date picker
        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'set the value based on what is given in the remoteName variable
            txtStartDate.Text = remoteName
        End If
    End Sub

    Private Sub cmdDate2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate2.Click
        'show the date picker
        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'set the value based on what is given in the remoteName variable
            txtEndDate.Text = remoteName
        End If
    End Sub

    ''' <summary>
    ''' Only digits and slashes can be typed; control keys such as backspace and paste still pass,
    ''' so cmdOK checks the text again.
    ''' </summary>
    Private Sub Date_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStartDate.KeyPress, txtEndDate.KeyPress
        If Char.IsControl(e.KeyChar) Then
            Exit Sub
        End If

        Select Case e.KeyChar
            Case "/"c, "0"c To "9"c
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Ticket boxes accept digits only, with control keys passed through unchanged.
    ''' </summary>
    Private Sub Number_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStartTicket.KeyPress, txtEndTicket.KeyPress
        If Char.IsControl(e.KeyChar) Then
            Exit Sub
        End If

        Select Case e.KeyChar
            Case "0"c To "9"c
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txtCreationDate1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStartDate.LostFocus, txtEndDate.LostFocus
        ' Each date box is passed to formatDate when it loses focus; cmdOK calls it again in case
        ' focus never left.
        formatDate(CType(sender, TextBox))
    End Sub

    Private Sub linkToday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkToday.LinkClicked
        'enter the values
        txtStartDate.Text = Today.ToString("dd/MM/yyyy")
        txtEndDate.Text = Today.ToString("dd/MM/yyyy")
    End Sub

    Private Sub linkYesterday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkYesterday.LinkClicked
        'enter the values
        txtStartDate.Text = Today.AddDays(-1).ToString("dd/MM/yyyy")
        txtEndDate.Text = Today.AddDays(-1).ToString("dd/MM/yyyy")
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        'check to make sure the fields are ok
        formatDate(txtStartDate)
        formatDate(txtEndDate)

        ' An empty date leaves that end of the range open; otherwise it must be exactly ten
        ' characters and accepted by IsDate.
        If txtStartDate.Text <> "" Then
            If txtStartDate.Text.Length <> 10 Then
                MsgBox("Invalid sale start date entered!", MsgBoxStyle.Exclamation)
                txtStartDate.Focus()
                Exit Sub
            End If

            If IsDate(txtStartDate.Text) = False Then
                MsgBox("Invalid sale start date entered!", MsgBoxStyle.Exclamation)
                txtStartDate.Focus()
                Exit Sub
            End If
        End If

        If txtEndDate.Text <> "" Then
            If txtEndDate.Text.Length <> 10 Then
                MsgBox("Invalid sale end date entered!", MsgBoxStyle.Exclamation)
                txtEndDate.Focus()
                Exit Sub
            End If

            If IsDate(txtEndDate.Text) = False Then
                MsgBox("Invalid sale end date entered!", MsgBoxStyle.Exclamation)
                txtEndDate.Focus()
                Exit Sub
            End If

            ' The order of the dates is only checked when both are given; CDate parses them by the
            ' current culture.
            If txtStartDate.Text <> "" Then
                If CDate(txtStartDate.Text) > CDate(txtEndDate.Text) Then
                    MsgBox("The start date is after the end date!", MsgBoxStyle.Exclamation)
                    txtEndDate.Focus()
                    Exit Sub
                End If
            End If
        End If

        If txtStartTicket.Text <> "" And txtEndTicket.Text <> "" Then
            ' Tickets are only compared when both are given. Either one alone is sent as an
            ' open-ended bound. CDec is used because ten digits can exceed the Integer range.
            If CDec(txtStartTicket.Text) > CDec(txtEndTicket.Text) Then
                MsgBox("The start ticket number is higher than the end ticket number!", MsgBoxStyle.Exclamation)
                txtStartTicket.Focus()
                Exit Sub
            End If
        End If

        sd.DefaultExt = "*.xls"
        sd.FileName = ""
        sd.Filter = "Microsoft Excel Spreadsheet (*.xls)|*.xls"

        ' Cancelling here leaves the form untouched because nothing has been disabled yet.
        If sd.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        ' Disabling OK stops a second click calling RunWorkerAsync while the worker is busy, which
        ' the BackgroundWorker would reject; RunWorkerCompleted enables both buttons again.
        cmdOK.Enabled = False
        cmdCancel.Enabled = False
        Cursor = Cursors.WaitCursor

        Refresh()

        frmMain.startProgressBar("Saving Data Warehouse results to spreadsheet ...")

        ' Each chosen filter is appended as a name=value pair; for example, sale point index 2 and
        ' a Missing item starting with Y give "&SubAction=DWT&SalePoint=1&Missing=Y".
        Dim sFilter As String = "&SubAction=DWT"
        ' The eleven pipe-separated headings become row 1 of the sheet and match the eleven
        ' columns sized in DoWork.
        Dim sHeader As Object = "Sale Point|Ticket Type|Ticket Number|OC Number"

        sHeader &= "|Staff Member|Sale Date|Sale Time|Broken Journey|Book of 10"
        sHeader &= "|Missing|Comments"

        If comSalePoint.Text <> "Select One" Then
            sFilter &= "&SalePoint=" & (comSalePoint.SelectedIndex - 1).ToString()
        End If

        If comTicketType.Text <> "Select One" Then
            sFilter &= "&TicketType=" & (comTicketType.SelectedIndex - 1).ToString()
        End If

        If comStaff.Text <> "Select One" Then
            ' An ampersand would start a new argument in the request, so it is sent as a pipe
            ' instead.
            sFilter &= "&Staff=" & comStaff.Text.Replace("&", "|")
        End If

        If comBrokenJourney.Text <> "Select One" Then
            ' Only the first character of the chosen item is sent, here and for the next two
            ' filters.
            sFilter &= "&BrokenJourney=" & comBrokenJourney.Text.Substring(0, 1)
        End If

        If comBookOf10.Text <> "Select One" Then
            sFilter &= "&BookOf10=" & comBookOf10.Text.Substring(0, 1)
        End If

        If comMissing.Text <> "Select One" Then
            sFilter &= "&Missing=" & comMissing.Text.Substring(0, 1)
        End If

        If chkProcessed.Checked = True Then
            sFilter &= "&Active=N"
        End If

        If txtStartDate.Text <> "" Then
            sFilter &= "&StartDate=" & txtStartDate.Text
        End If

        If txtEndDate.Text <> "" Then
            sFilter &= "&EndDate=" & txtEndDate.Text
        End If

        If txtStartTicket.Text <> "" Then
            sFilter &= "&StartTicket=" & txtStartTicket.Text
        End If

        If txtEndTicket.Text <> "" Then
            sFilter &= "&EndTicket=" & txtEndTicket.Text
        End If

        ' DoWork reads this array by position: 0 holds the filter, 1 the header and 2 the file
        ' path.
        Dim data(2) As String

        data(0) = sFilter
        data(1) = CStr(sHeader)
        data(2) = sd.FileName

        ' RunWorkerAsync returns at once; the controls stay disabled until RunWorkerCompleted
        ' runs.
        thread.RunWorkerAsync(data)
    End Sub

    ''' <summary>
    ''' Runs on a worker thread; each early Exit Sub still ends in RunWorkerCompleted, which
    ''' restores the form.
    ''' </summary>
    Private Sub thread_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork
        Dim data() As String = CType(e.Argument, String())
        Dim web As New Web

        web.Action = "GreenTickets"
        web.ExtraArgs = data(0)
        web.ConnectToWebServer()

        If web.result = False Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            web = Nothing

            Exit Sub
        End If

        ' An empty reply means the filters matched nothing, so no file is created.
        If web.serverMessage = "" Then
            MsgBox("There are no matching rows in the database!", MsgBoxStyle.Exclamation)
            web = Nothing

            Exit Sub
        End If

        'split server response into lines
        Dim lineSplit() As String = web.serverMessage.Split(Chr(10))
        Dim a As Integer
        Dim b As Integer

        web = Nothing

        'extract data
        Dim headerSplit() As String = data(1).Split("|"c)
        'open spreadsheet
        Dim xlsWrite As New Excel

        ' If the file cannot be opened the worker just ends and the form is restored.
        If xlsWrite.OpenSpreadsheet(data(2)) = False Then
            Exit Sub
        End If

        'print gridlines?
        xlsWrite.PrintGridLines(False)

        'set page margins
        xlsWrite.SetMargin(Excel.MarginTypes.xlsTopMargin, 1.5)
        xlsWrite.SetMargin(Excel.MarginTypes.xlsLeftMargin, 1.5)
        xlsWrite.SetMargin(Excel.MarginTypes.xlsRightMargin, 1.5)
        xlsWrite.SetMargin(Excel.MarginTypes.xlsBottomMargin, 1.5)

        'set fonts
        xlsWrite.SetFont("Arial", 9, Excel.FontFormatting.xlsNoFormat)
        ' Data cells use xlsFont0 and header cells xlsFont1, which are set up by these two calls
        ' in that order.
        xlsWrite.SetFont("Arial", 9, Excel.FontFormatting.xlsBold Or Excel.FontFormatting.xlsUnderline)

        'set column widths
        xlsWrite.SetColumnWidth(1, 11, 18)

        'set page footer
        xlsWrite.SetFooter("Created using TABS")

        'write the header
        For a = 0 To headerSplit.GetUpperBound(0)
            'write header cell
            xlsWrite.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont1, Excel.CellAlignment.xlsCentreAlign, Excel.CellHiddenLocked.xlsNormal, 1L, a + 1, headerSplit(a))
        Next

        'process all the rows
        For a = 0 To lineSplit.GetUpperBound(0)
            'extract the data in this row
            headerSplit = lineSplit(a).Split("|"c)

            'write row to spreadsheet
            For b = 0 To headerSplit.GetUpperBound(0)
                'write cell to spreadsheet
                'check if the data is numeric - if it is, write it as a number
                If IsNumeric(headerSplit(b)) = True Then
                    xlsWrite.WriteValue(Excel.ValueTypes.xlsNumber, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, a + 3, b + 1, headerSplit(b))
                Else
                    xlsWrite.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, a + 3, b + 1, headerSplit(b))
                End If
            Next
        Next

        ' The file is closed before it is opened below so the viewer sees the finished sheet.
        xlsWrite.CloseSpreadsheet()
        xlsWrite = Nothing

        'open the new spreadsheet using the default handler, which should be excel
        If My.Settings.openExcelFile = True Then
            Process.Start(data(2))
        End If
    End Sub

    ''' <summary>
    ''' Runs after DoWork ends, whether normally, by an early exit or by an exception, which arrives
    ''' in e.Error and is shown here.
    ''' </summary>
    Private Sub thread_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted
        cmdOK.Enabled = True
        cmdCancel.Enabled = True
        frmMain.stopProgressBar()
        Cursor = Cursors.Default
        If e.Error IsNot Nothing Then MsgBox(e.Error.Message, MsgBoxStyle.Exclamation)
    End Sub
End Class
