''' <summary>
''' Collects options for an itemised jobs export, sends them to the web server and writes the rows
''' it returns into a spreadsheet file the user chooses. On load, resetGUI sets the default field
''' ticks and combo lists, then a LoadItemised request fills the company and driver combos.
''' lbClasses_ItemCheck keeps both sort combos holding the names of the ticked fields. cmdOK_Click
''' checks the dates and sort choices, then builds a query string of field flags, filters and sort
''' columns. It passes that string, the pipe-joined header names and the file name to the
''' BackgroundWorker named thread, and OK and Cancel stay disabled until thread_RunWorkerCompleted
''' turns them back on.
''' </summary>
Public Class frmDWTATCJobs

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Puts the form back to its default state. The indexes follow the order of lbDRADETO's items, so
    ''' index N is sent as field F(N+1) in cmdOK_Click. The sort lists rebuilt below must hold
    ''' exactly the items checked here, because lbClasses_ItemCheck keeps them in step only from
    ''' then on.
    ''' </summary>
    Private Sub resetGUI()
        '//Reset list box and combo box selected values.
        lbDRADETO.SetItemChecked(0, True)
        lbDRADETO.SetItemChecked(1, True)
        lbDRADETO.SetItemChecked(2, True)
        lbDRADETO.SetItemChecked(3, True)
        lbDRADETO.SetItemChecked(4, True)
        lbDRADETO.SetItemChecked(5, False)
        lbDRADETO.SetItemChecked(6, True)
        lbDRADETO.SetItemChecked(7, True)
        lbDRADETO.SetItemChecked(8, False)
        lbDRADETO.SetItemChecked(9, False)
        lbDRADETO.SetItemChecked(10, False)
        lbDRADETO.SetItemChecked(11, False)
        lbDRADETO.SetItemChecked(12, False)
        lbDRADETO.SetItemChecked(13, False)
        lbDRADETO.SetItemChecked(14, False)
        lbDRADETO.SetItemChecked(15, False)
        lbDRADETO.SetItemChecked(16, True)
        lbDRADETO.SetItemChecked(17, True)
        lbDRADETO.SetItemChecked(18, True)
        lbDRADETO.SetItemChecked(19, True)
        lbDRADETO.SetItemChecked(20, True)

        '//Reset the "Limousine Company" combo.
        comCompany.Items.Clear()
        ' "Select One" goes in first so that index 0 selects it in frmDWTATCJobs_Load; cmdOK_Click
        ' treats this text as meaning no filter.
        comCompany.Items.Add("Select One")

        '//Reset the "Driver Name" combo.
        comDriver.Items.Clear()
        comDriver.Items.Add("Select One")

        ' cmdOK_Click skips each of these filters while its text is "Select One", so index 0 of
        ' each designer-filled list is expected to be that entry.
        comCarType.SelectedIndex = 0
        comStation.SelectedIndex = 0
        comDirection.SelectedIndex = 0
        comDRADETOZone.SelectedIndex = 0

        '//Reset the "Travel Date" text boxes.
        txtSaleDate1.Text = Today.ToString("dd/MM/yyyy")
        txtSaleDate2.Text = Today.ToString("dd/MM/yyyy")

        '//Reset the "Sort By" combos.
        comSort1.Items.Clear()
        comSort2.Items.Clear()
        comSort1.Items.Add("Select One")
        comSort2.Items.Add("Select One")
        comSort1.Items.Add("Job Number")
        comSort2.Items.Add("Job Number")
        comSort1.Items.Add("Limousine Company")
        comSort2.Items.Add("Limousine Company")
        comSort1.Items.Add("Limousine Driver")
        comSort2.Items.Add("Limousine Driver")
        comSort1.Items.Add("Travel Date")
        comSort2.Items.Add("Travel Date")
        comSort1.Items.Add("Car Type")
        comSort2.Items.Add("Car Type")
        comSort1.Items.Add("Number of Parties (Stops)")
        comSort2.Items.Add("Number of Parties (Stops)")
        comSort1.Items.Add("Total Passengers")
        comSort2.Items.Add("Total Passengers")
        comSort1.Items.Add("Operator Charge (no GST)")
        comSort2.Items.Add("Operator Charge (no GST)")
        comSort1.Items.Add("GST on Operator Charge")
        comSort2.Items.Add("GST on Operator Charge")
        comSort1.Items.Add("Operator Charge (inc GST)")
        comSort2.Items.Add("Operator Charge (inc GST)")
        comSort1.Items.Add("Booking ID")
        comSort2.Items.Add("Booking ID")
        comSort1.Items.Add("Party Name")
        comSort2.Items.Add("Party Name")
        ' With "Select One" selected in both combos, no sort is sent unless the user picks one.
        comSort1.SelectedIndex = comSort1.Items.IndexOf("Select One")
        comSort2.SelectedIndex = comSort2.Items.IndexOf("Select One")

    End Sub


    Private Sub frmDWTATCJobs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' resetGUI runs first so each combo already holds "Select One" before the server's names
        ' are appended after it.
        resetGUI()

        '//Load the company name and driver name combo box lists.
        Dim A As New Web
        A.Action = "DWTATC"
        A.ExtraArgs = "&SubAction=LoadItemised"
        A.ConnectToWebServer()
        ' On failure serverMessage holds the error text, and each combo keeps only its "Select
        ' One" entry.
        If A.result = False Then
            MsgBox(A.serverMessage, MsgBoxStyle.Exclamation)
            A = Nothing
            comCompany.SelectedIndex = 0
            comDriver.SelectedIndex = 0
        Else
            Dim lines() As String = A.serverMessage.Split(vbLf)
            Dim column() As String    '//Single row array.

            '//Company Name
            If lines(0) <> "" Then
                column = Split(lines(0), "|")
                comCompany.Items.AddRange(column)
            End If

            '//Driver Name
            If lines(1) <> "" Then
                column = Split(lines(1), "|")
                comDriver.Items.AddRange(column)
            End If

            A = Nothing

            ' Index 0 is the "Select One" added by resetGUI, so no company or driver filter is set
            ' by default.
            comCompany.SelectedIndex = 0
            comDriver.SelectedIndex = 0
        End If
    End Sub

    Private Sub cmdDate1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate1.Click
        ' The chosen date is read from the shared remoteName only when the dialog returns OK, so
        ' Cancel leaves the box unchanged.
        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtSaleDate1.Text = remoteName    '//Variable stores date string.
        End If
    End Sub

    Private Sub cmdDate2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate2.Click
        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtSaleDate2.Text = remoteName    '//Variable stores date string.
        End If
    End Sub

    Private Sub Date_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSaleDate2.KeyPress, txtSaleDate1.KeyPress
        '//Allow only numeric values.
        If Char.IsControl(e.KeyChar) Then
            '//Allow all control characters.
        Else
            ' Only digits and "/" are accepted as typed characters; control keys such as Backspace
            ' and Ctrl+V pass, and pasted text is not checked here, which is why cmdOK_Click still
            ' tests the boxes with IsDate.
            Select Case e.KeyChar
                Case "/", "0" To "9"
                    '//Allow digits.
                Case Else
                    ' Setting Handled discards the keystroke so it never reaches the text box.
                    e.Handled = True
            End Select
        End If
    End Sub

    Private Sub txtCreationDate1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtSaleDate2.LostFocus, txtSaleDate1.LostFocus
        ' Both date boxes share this handler, and sender is whichever box is losing focus.
        General.formatDate(sender)
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' The boxes are formatted again here so the length and IsDate checks below see formatted
        ' text whatever the focus order was.
        General.formatDate(txtSaleDate1)
        General.formatDate(txtSaleDate2)

        '//Check that at least one field has been selected.
        If comSort1.Items.Count = 1 Then
            MsgBox("No fields have been selected!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        '//Check the travel date entry.
        If txtSaleDate1.Text <> "" Then
            If txtSaleDate1.Text.Length <> 10 Then
                MsgBox("Invalid travel start date entered!", MsgBoxStyle.Exclamation)
                txtSaleDate1.Focus()
                Exit Sub
            End If
            If IsDate(txtSaleDate1.Text) = False Then
                MsgBox("Invalid travel start date entered!", MsgBoxStyle.Exclamation)
                txtSaleDate1.Focus()
                Exit Sub
            End If
        End If
        If txtSaleDate2.Text <> "" Then
            If txtSaleDate2.Text.Length <> 10 Then
                MsgBox("Invalid travel end date entered!", MsgBoxStyle.Exclamation)
                txtSaleDate2.Focus()
                Exit Sub
            End If
            If IsDate(txtSaleDate2.Text) = False Then
                MsgBox("Invalid travel end date entered!", MsgBoxStyle.Exclamation)
                txtSaleDate2.Focus()
                Exit Sub
            End If
        End If

        '//Check the first sort field.
        If comSort1.Text = "Select One" Then
            If comSort2.Text <> "Select One" Then
                MsgBox("Invalid first sort field selected!", MsgBoxStyle.Exclamation)
                comSort1.Focus()
                Exit Sub
            End If
        Else
            If comSort1.Text = comSort2.Text Then
                '//Clear the sort fields if the values are identical.
                comSort1.Text = "Select One"
                comSort2.Text = "Select One"
            End If
        End If

        sd.DefaultExt = "*.xls"
        sd.FileName = ""    '//Clear any previous filename.
        sd.Filter = "Microsoft Excel Spreadsheet (*.xls)|*.xls"    '//Limit the file types that can be saved.
        ' Cancelling here returns before any control is disabled, so there is nothing to restore.
        If sd.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        '//Disable the command buttons while searching is in progress.
        cmdOK.Enabled = False
        cmdCancel.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        ' Refresh repaints now so the disabled buttons and wait cursor show before the request
        ' starts.
        Me.Refresh()
        frmMain.startProgressBar("Saving Data Warehouse results to spreadsheet ...")

        '//Format the string to be passed to the Web page.
        Dim oString As String = "&SubAction=DRADETOItemised"
        ' column gathers the header names in the same order as the F flags. tempchr stays empty
        ' until the first name is added, so there is no leading pipe; for example, ticking only
        ' items 0 and 3 gives "&F1=Y&F4=Y" and "Job Number|Travel Date".
        Dim tempchr As String = "", column As String = ""

        '//Get the search fields criteria.
        If lbDRADETO.GetItemChecked(0) = True Then
            oString &= "&F1=Y"
            column &= "Job Number"
            tempchr = "|"
        End If
        If lbDRADETO.GetItemChecked(1) = True Then
            oString &= "&F2=Y"
            column &= tempchr & "Limousine Company"
            tempchr = "|"
        End If
        If lbDRADETO.GetItemChecked(2) = True Then
            oString &= "&F3=Y"
            column &= tempchr & "Limousine Driver"
            tempchr = "|"
        End If
        If lbDRADETO.GetItemChecked(3) = True Then
            oString &= "&F4=Y"
            column &= tempchr & "Travel Date"
            tempchr = "|"
        End If
        If lbDRADETO.GetItemChecked(4) = True Then
            oString &= "&F5=Y"
            column &= tempchr & "Car Type"
            tempchr = "|"
        End If
        If lbDRADETO.GetItemChecked(5) = True Then
            oString &= "&F6=Y"
            column &= tempchr & "Jalnonia Connect Zone"
            tempchr = "|"
        End If
        If lbDRADETO.GetItemChecked(6) = True Then
            oString &= "&F7=Y"
            column &= tempchr & "Number of Parties (Stops)"
            tempchr = "|"
        End If
        If lbDRADETO.GetItemChecked(7) = True Then
            oString &= "&F8=Y"
            column &= tempchr & "Total Passengers"
            tempchr = "|"
        End If
        If lbDRADETO.GetItemChecked(8) = True Then
            oString &= "&F9=Y"
            column &= tempchr & "Adults"
            tempchr = "|"
        End If
        If lbDRADETO.GetItemChecked(9) = True Then
            oString &= "&F10=Y"
            column &= tempchr & "Children"
            tempchr = "|"
        End If
        If lbDRADETO.GetItemChecked(10) = True Then
            oString &= "&F11=Y"
            column &= tempchr & "Infants"
            tempchr = "|"
        End If
        If lbDRADETO.GetItemChecked(11) = True Then
            oString &= "&F12=Y"
            column &= tempchr & "Train Station"
            tempchr = "|"
        End If
        If lbDRADETO.GetItemChecked(12) = True Then
            oString &= "&F13=Y"
            column &= tempchr & "Travel Direction"
            tempchr = "|"
        End If
        If lbDRADETO.GetItemChecked(13) = True Then
            oString &= "&F14=Y"
            column &= tempchr & "Pickup Time"
            tempchr = "|"
        End If
        If lbDRADETO.GetItemChecked(14) = True Then
            oString &= "&F15=Y"
            column &= tempchr & "Completion Time"
            tempchr = "|"
        End If

        If lbDRADETO.GetItemChecked(15) = True Then
            oString &= "&F16=Y"
            column &= tempchr & "Expected Job Time"
            tempchr = "|"
        End If
        If lbDRADETO.GetItemChecked(16) = True Then
            oString &= "&F17=Y"
            column &= tempchr & "Operator Charge (no GST)"
            tempchr = "|"
        End If
        If lbDRADETO.GetItemChecked(17) = True Then
            oString &= "&F18=Y"
            column &= tempchr & "GST on Operator Charge"
            tempchr = "|"
        End If
        If lbDRADETO.GetItemChecked(18) = True Then
            oString &= "&F19=Y"
            column &= tempchr & "Operator Charge (inc GST)"
            tempchr = "|"
        End If
        If lbDRADETO.GetItemChecked(19) = True Then
            oString &= "&F20=Y"
            column &= tempchr & "Booking ID"
            tempchr = "|"
        End If
        If lbDRADETO.GetItemChecked(20) = True Then
            oString &= "&F21=Y"
            column &= tempchr & "Party Name"
            tempchr = "|"
        End If
        
        ' Any "&" in a company or driver name is replaced by "|" so it cannot end the parameter
        ' early in the query string; the other filter values are sent as they stand.
        If comCompany.Text <> "Select One" Then
            oString &= "&CompanyName=" & comCompany.Text.Replace("&", "|")
        End If
        If comDriver.Text <> "Select One" Then
            oString &= "&DriverName=" & comDriver.Text.Replace("&", "|")
        End If
        If comCarType.Text <> "Select One" Then
            oString &= "&CarType=" & comCarType.Text
        End If
        If comStation.Text <> "Select One" Then
            oString &= "&Station=" & comStation.Text
        End If
        If comDirection.Text <> "Select One" Then
            oString &= "&Direction=" & comDirection.Text
        End If
        If comDRADETOZone.Text <> "Select One" Then
            oString &= "&DRADETOZone=" & comDRADETOZone.Text
        End If
        ' The dates go out as the dd/MM/yyyy text already checked above.
        If txtSaleDate1.Text <> "" Then
            oString &= "&SaleDate1=" & txtSaleDate1.Text
        End If
        If txtSaleDate2.Text <> "" Then
            oString &= "&SaleDate2=" & txtSaleDate2.Text
        End If

        If comSort1.Text <> "Select One" Then
            ' Each sort label maps to a column name sent as Sort1, and a label with no matching
            ' Case adds nothing. The cases also cover fields that are unticked by default, which
            ' reach the combo once the user ticks them.
            Select Case comSort1.Text
                Case "Job Number"
                    oString &= "&Sort1=a.dradeto_id"
                Case "Limousine Company"
                    oString &= "&Sort1=a.company_name"
                Case "Limousine Driver"
                    oString &= "&Sort1=a.driver_name"
                Case "Travel Date"
                    oString &= "&Sort1=a.travel_date_full"
                Case "Car Type"
                    oString &= "&Sort1=a.car_type"
                Case "Jalnonia Connect Zone"
                    oString &= "&Sort1=a.dradeto_zone"
                Case "Number of Parties (Stops)"
                    oString &= "&Sort1=a.number_parties"
                Case "Total Passengers"
                    oString &= "&Sort1=a.number_passengers"
                Case "Adults"
                    oString &= "&Sort1=a.adults"
                Case "Children"
                    oString &= "&Sort1=a.children"
                Case "Infants"
                    oString &= "&Sort1=a.infants"
                Case "Train Station"
                    oString &= "&Sort1=a.station_name"
                Case "Travel Direction"
                    oString &= "&Sort1=a.travel_direction"
                Case "Pickup Time"
                    oString &= "&Sort1=a.pickup_time_full"
                Case "Expected Job Time"
                    oString &= "&Sort1=a.expected_job_time"
                Case "Completion Time"
                    oString &= "&Sort1=a.completion_time_full"
                Case "Operator Charge (no GST)"
                    oString &= "&Sort1=a.limousine_charge_nogst"
                Case "GST on Operator Charge"
                    oString &= "&Sort1=a.limousine_charge_gst"
                Case "Operator Charge (inc GST)"
                    oString &= "&Sort1=a.limousine_charge"
                Case "Booking ID"
                    oString &= "&Sort1=c.booking_id"
                Case "Party Name"
                    oString &= "&Sort1=c.party_name"
            End Select
        End If

        If comSort2.Text <> "Select One" Then
            ' Sort2 uses the same label-to-column mapping as Sort1, so a change to one Select Case
            ' needs the same change to the other.
            Select Case comSort2.Text
                Case "Job Number"
                    oString &= "&Sort2=a.dradeto_id"
                Case "Limousine Company"
                    oString &= "&Sort2=a.company_name"
                Case "Limousine Driver"
                    oString &= "&Sort2=a.driver_name"
                Case "Travel Date"
                    oString &= "&Sort2=a.travel_date_full"
                Case "Car Type"
                    oString &= "&Sort2=a.car_type"
                Case "Jalnonia Connect Zone"
                    oString &= "&Sort2=a.dradeto_zone"
                Case "Number of Parties (Stops)"
                    oString &= "&Sort2=a.number_parties"
                Case "Total Passengers"
                    oString &= "&Sort2=a.number_passengers"
                Case "Adults"
                    oString &= "&Sort2=a.adults"
                Case "Children"
                    oString &= "&Sort2=a.children"
                Case "Infants"
                    oString &= "&Sort2=a.infants"
                Case "Train Station"
                    oString &= "&Sort2=a.station_name"
                Case "Travel Direction"
                    oString &= "&Sort2=a.travel_direction"
                Case "Pickup Time"
                    oString &= "&Sort2=a.pickup_time_full"
                Case "Expected Job Time"
                    oString &= "&Sort2=a.expected_job_time"
                Case "Completion Time"
                    oString &= "&Sort2=a.completion_time_full"
                Case "Operator Charge (no GST)"
                    oString &= "&Sort2=a.limousine_charge_nogst"
                Case "GST on Operator Charge"
                    oString &= "&Sort2=a.limousine_charge_gst"
                Case "Operator Charge (inc GST)"
                    oString &= "&Sort2=a.limousine_charge"
                Case "Booking ID"
                    oString &= "&Sort2=c.booking_id"
                Case "Party Name"
                    oString &= "&Sort2=c.party_name"
            End Select
        End If

        ' thread_DoWork reads this array by position: 0 is the query, 1 the pipe-joined headers
        ' and 2 the target file path.
        thread.RunWorkerAsync(New String() {oString, column, sd.FileName})
    End Sub

#Region "Print To Excel Spreadsheet"
    ''' <summary>
    ''' This runs on the worker thread. An exception here reaches thread_RunWorkerCompleted as
    ''' e.Error, and every early Exit Sub still raises that event, so the buttons come back.
    ''' </summary>
    Private Sub thread_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork
        Dim arguments() As String = e.Argument
        Dim A As New Web
        A.Action = "DWTATC"
        A.ExtraArgs = arguments(0)
        A.ConnectToWebServer()
        If A.result = False Then
            MsgBox(A.serverMessage, MsgBoxStyle.Exclamation)
            A = Nothing
            Exit Sub
        End If

        '//Check for rows returned.
        If A.serverMessage = "" Then
            MsgBox("There are no matching rows in the database!", MsgBoxStyle.Exclamation)
            A = Nothing
            Exit Sub
        End If

        '//Parse data into string array.
        Dim lines() As String = A.serverMessage.Split(vbLf)
        Dim row As Integer = 0
        Dim column As Integer = 0
        A = Nothing

        ' totals holds the header names here and is reused below for each data row's values.
        Dim totals() As String = arguments(1).Split("|")

        '//Create report heading.
        Dim xls As New Excel
        ' If the file cannot be opened, the method stops without writing any cells.
        If xls.OpenSpreadsheet(arguments(2)) = False Then
            Exit Sub
        End If

        xls.PrintGridLines(False)    '//Ensure gridlines are not printed.

        xls.SetMargin(Excel.MarginTypes.xlsTopMargin, 1.5)
        xls.SetMargin(Excel.MarginTypes.xlsLeftMargin, 1.5)
        xls.SetMargin(Excel.MarginTypes.xlsRightMargin, 1.5)
        xls.SetMargin(Excel.MarginTypes.xlsBottomMargin, 1.5)

        xls.SetFont("Arial", 9, Excel.FontFormatting.xlsNoFormat)
        ' The header cells below use xlsFont1 and the data cells use xlsFont0.
        xls.SetFont("Arial", 9, Excel.FontFormatting.xlsBold Or Excel.FontFormatting.xlsUnderline)

        ' Columns 1 up to the header count get width 18; for example, 11 headers cover columns 1
        ' to 11.
        xls.SetColumnWidth(1, totals.GetUpperBound(0) + 1, 18)

        '//Set a text footer.
        xls.SetFooter("Created using TABS")

        For row = 0 To totals.GetUpperBound(0)
            ' Headers go in sheet row 1; the loop variable row indexes the headers, so row + 1 is
            ' used as the column here.
            xls.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont1, Excel.CellAlignment.xlsCentreAlign, Excel.CellHiddenLocked.xlsNormal, 1, row + 1, totals(row))
        Next
        ' Data line i goes to sheet row i + 3, leaving row 2 blank under the headers, so lines(0)
        ' lands in row 3.
        For row = 0 To lines.GetUpperBound(0)
            '//Parse data into columns.
            totals = lines(row).Split("|")
            For column = 0 To totals.GetUpperBound(0)
                ' IsNumeric decides for each value whether it is written as a number cell or a
                ' text cell.
                If IsNumeric(totals(column)) = True Then
                    xls.WriteValue(Excel.ValueTypes.xlsNumber, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, row + 3, column + 1, totals(column))
                Else
                    xls.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, row + 3, column + 1, totals(column))
                End If
            Next
        Next

        ' The file is closed before Process.Start so it is complete when opened.
        xls.CloseSpreadsheet()
        xls = Nothing

        ' The openExcelFile user setting decides whether the saved file is opened with its
        ' associated application.
        If My.Settings.openExcelFile = True Then
            '//Open the report.
            Process.Start(arguments(2))
        End If
    End Sub

    Private Sub thread_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted
        ' This runs on the UI thread after DoWork returns or throws, so form controls can be
        ' updated here.
        cmdOK.Enabled = True
        cmdCancel.Enabled = True
        frmMain.stopProgressBar()
        Me.Cursor = Cursors.Default
        ' e.Error is set only when DoWork threw; messages from the early exits were already shown
        ' inside DoWork.
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message, MsgBoxStyle.Exclamation)
        End If
    End Sub
#End Region

    Private Sub lbClasses_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lbDRADETO.ItemCheck
        ' The item text comes from the list's current selection rather than e.Index. When nothing
        ' is selected, as can be the case when resetGUI sets the ticks, the sort combos are left
        ' as they are.
        If sender.selecteditem Is Nothing Then
            Exit Sub
        End If

        Dim A As String = sender.SelectedItem.ToString
        ' ItemCheck fires before the state changes, so e.NewValue is the coming state. Added names
        ' go to the end, so sort combo order follows the order of ticking rather than list order.
        If e.NewValue = CheckState.Checked Then
            comSort1.Items.Add(A)
            comSort2.Items.Add(A)
        Else
            comSort1.Items.Remove(A)
            comSort2.Items.Remove(A)
        End If
    End Sub
End Class
