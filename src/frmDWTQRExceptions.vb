''' <summary>
''' Collects report filters and a sale date range, fetches matching sales rows from the web server,
''' and writes them to a spreadsheet file the user picks. On load, resetGUI puts the "Select One"
''' placeholder into each server-filled combo, then Me_Load appends the server's lists and selects
''' that placeholder. cmdOK_Click checks the dates, builds an "&amp;Name=Value" argument string from
''' every combo not left on "Select One", and picks the action and column headings. It then hands a
''' four-element string array to the background worker. thread_DoWork writes the spreadsheet, and
''' thread_RunWorkerCompleted restores the form and reports any exception raised while writing.
''' </summary>
Public Class frmDWTQRExceptions
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Close()
    End Sub

    ''' <summary>
    ''' Must run before the server lists are appended, so that "Select One" stays at index 0 and
    ''' Me_Load's SelectedIndex = 0 selects it. The fixed-list combos are not rebuilt here; only
    ''' their selection is reset to their first item.
    ''' </summary>
    Private Sub resetGUI()
        ' Date today
        txtTravelDate1.Text = Today.ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")

        ' Populate the form combos with default values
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

        ' Set default
        comTicketType.SelectedIndex = 0
        comTravelDirection.SelectedIndex = 0
        comMachineType.SelectedIndex = 0
        comSalePoint.SelectedIndex = 0
        comPassengerType.SelectedIndex = 0
    End Sub

    Private Sub Me_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Reset the GUI
        resetGUI()

        ' Update the form
        Dim objWeb As New Web
        objWeb.Action = "DWTQR"
        objWeb.ExtraArgs = "&SubAction=LoadDWT"
        objWeb.ConnectToWebServer()

        ' Check for errors
        If objWeb.result = False Then
            MsgBox(objWeb.serverMessage, MsgBoxStyle.Exclamation)
            objWeb = Nothing
            Exit Sub
        End If

        ' Split the values
        Dim arrData() As String = objWeb.serverMessage.Split(ControlChars.Lf)
        Dim arrItems() As String

        ' Origin stations
        If arrData(0) <> "" Then
            ' One station list feeds the origin, destination and selling combos alike.
            arrItems = Split(arrData(0), "|")

            ' Populate the combo
            comOriginStation.Items.AddRange(arrItems)
            comDestinationStation.Items.AddRange(arrItems)
            comSellingStation.Items.AddRange(arrItems)

            ' Populate AutoCompleteStrings
            Dim autoList As New AutoCompleteStringCollection
            autoList.AddRange(arrItems)
            ' The placeholder is added to the autocomplete source so typing it back still matches
            ' a listed value.
            autoList.Add("Select One")
            comOriginStation.AutoCompleteCustomSource = autoList
            comDestinationStation.AutoCompleteCustomSource = autoList
            comSellingStation.AutoCompleteCustomSource = autoList

            autoList = Nothing
        End If

        ' Suburban lines
        If arrData(1) <> "" Then
            ' An empty line leaves the combo holding only "Select One", so the SelectedIndex = 0
            ' below still has an item to select.
            arrItems = Split(arrData(1), "|")

            ' Populate the combo
            comSuburbanLine.Items.AddRange(arrItems)
        End If

        ' Ticket Class
        If arrData(2) <> "" Then
            arrItems = Split(arrData(2), "|")

            ' Populate the combo
            comTicketClass.Items.AddRange(arrItems)
        End If

        ' Populate Jalnonia staff names
        If arrData(3) <> "" Then
            arrItems = Split(arrData(3), "|")

            ' Populate the combo
            comStaff.Items.AddRange(arrItems)

            ' Populate AutoCompleteStrings
            Dim autoList As New AutoCompleteStringCollection
            autoList.AddRange(arrItems)
            autoList.Add("Select One")
            comStaff.AutoCompleteCustomSource = autoList

            autoList = Nothing
        End If

        objWeb = Nothing

        ' Set defaults
        comSuburbanLine.SelectedIndex = 0
        comTicketClass.SelectedIndex = 0
        comOriginStation.SelectedIndex = 0
        comDestinationStation.SelectedIndex = 0
        comSellingStation.SelectedIndex = 0
        comStaff.SelectedIndex = 0
    End Sub

    Private Sub cmdDate1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate1.Click
        ' On OK the shared remoteName value is copied into the start date box; Button1_Click does
        ' the same for the end date.
        If frmDate.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtTravelDate1.Text = remoteName
        End If
    End Sub

    Private Sub Date_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTravelDate1.KeyPress, txtTravelDate2.KeyPress
        ' To allow numbers, forward slash, vbBac, vbDel characters only
        If Char.IsControl(e.KeyChar) Then
            Exit Sub
        ElseIf e.KeyChar = "/" Or e.KeyChar = "0" Or e.KeyChar = "1" Or e.KeyChar = "2" Or e.KeyChar = "3" Or e.KeyChar = "4" Or e.KeyChar = "5" Or e.KeyChar = "6" Or e.KeyChar = "7" Or e.KeyChar = "8" Or e.KeyChar = "9" Then
            Exit Sub
        Else
            e.Handled = True
        End If
    End Sub

    Private Sub Date1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTravelDate1.LostFocus, txtTravelDate2.LostFocus
        formatDate(sender)
    End Sub

    Private Sub linkToday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkToday.LinkClicked
        txtTravelDate1.Text = Today.ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")
    End Sub

    Private Sub linkYesterday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkYesterday.LinkClicked
        txtTravelDate1.Text = Today.AddDays(-1).ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.AddDays(-1).ToString("dd/MM/yyyy")
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Validate
        formatDate(txtTravelDate1)
        formatDate(txtTravelDate2)
        If txtTravelDate1.Text = "" Then
            MsgBox("A sale start date has not been entered!", MsgBoxStyle.Exclamation)
            txtTravelDate1.Focus() : Exit Sub
        End If

        If txtTravelDate1.Text.Length <> 10 Then
            MsgBox("Invalid sale start date entered!", MsgBoxStyle.Exclamation)
            txtTravelDate1.Focus() : Exit Sub
        End If

        If IsDate(txtTravelDate1.Text) = False Then
            MsgBox("Invalid sale start date entered!", MsgBoxStyle.Exclamation)
            txtTravelDate1.Focus() : Exit Sub
        End If

        If txtTravelDate2.Text = "" Then
            MsgBox("A sale end date has not been entered!", MsgBoxStyle.Exclamation)
            txtTravelDate2.Focus() : Exit Sub
        End If

        If txtTravelDate2.Text.Length <> 10 Then
            MsgBox("Invalid sale end date entered!", MsgBoxStyle.Exclamation)
            txtTravelDate2.Focus() : Exit Sub
        End If

        If IsDate(txtTravelDate2.Text) = False Then
            MsgBox("Invalid sale end date entered!", MsgBoxStyle.Exclamation)
            txtTravelDate2.Focus() : Exit Sub
        End If

        If CDate(txtTravelDate1.Text) > CDate(txtTravelDate2.Text) Then
            MsgBox("The start date is after the end date!", MsgBoxStyle.Exclamation)
            txtTravelDate2.Focus() : Exit Sub
        End If

        ' Compares the characters from index 6 onward, which is the year in dd/MM/yyyy; for
        ' example "28/12/2011" and "03/01/2012" compare "2011" with "2012" and are rejected.
        If txtTravelDate1.Text.Substring(6) <> txtTravelDate2.Text.Substring(6) Then
            MsgBox("Daily listing for multiple days, can only occur in the same calendar year!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Set file name
        sd.DefaultExt = "*.xls"
        sd.FileName = ""
        sd.Filter = "Microsoft Excel Spreadsheet (*.xls)|*.xls"

        ' Check
        If sd.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        ' Update GUI
        cmdOK.Enabled = False
        cmdCancel.Enabled = False
        Cursor = Cursors.WaitCursor
        Refresh()

        ' Update statusbar
        frmMain.startProgressBar("Saving Data Warehouse results to spreadsheet ...")

        ' Set the web server action
        Dim retMessage As String = "&SubAction=QRExceptions"

        ' SuburbanLine
        If comSuburbanLine.Text <> "Select One" Then
            ' "&" separates the arguments in this string, so any "&" inside a name is sent as "|"
            ' to keep the value from being split.
            retMessage = retMessage & "&SuburbanLine=" & comSuburbanLine.Text.Replace("&", "|")
        End If

        ' TicketClass
        If comTicketClass.Text <> "Select One" Then
            retMessage = retMessage & "&TicketClass=" & comTicketClass.Text.Replace("&", "|")
        End If

        ' TicketType
        If comTicketType.Text <> "Select One" Then
            retMessage = retMessage & "&TicketType=" & comTicketType.Text
        End If

        ' PassengerType
        If comPassengerType.Text <> "Select One" Then
            retMessage = retMessage & "&PassengerType=" & comPassengerType.Text
        End If

        ' OriginStation
        If comOriginStation.Text <> "Select One" Then
            retMessage = retMessage & "&OriginStation=" & comOriginStation.Text.Replace("&", "|")
        End If

        ' DestinationStation
        If comDestinationStation.Text <> "Select One" Then
            retMessage = retMessage & "&DestinationStation=" & comDestinationStation.Text.Replace("&", "|")
        End If

        ' SellingStation
        If comSellingStation.Text <> "Select One" Then
            retMessage = retMessage & "&SellingStation=" & comSellingStation.Text.Replace("&", "|")
        End If

        ' TravelDirection
        If comTravelDirection.Text <> "Select One" Then
            ' Only the first character of the chosen direction is sent; for example "Inbound"
            ' becomes "I".
            retMessage = retMessage & "&TravelDirection=" & comTravelDirection.Text.Substring(0, 1)
        End If

        ' MachineType
        If comMachineType.Text <> "Select One" Then
            retMessage = retMessage & "&MachineType=" & comMachineType.Text
        End If

        ' SalePoint
        If comSalePoint.Text <> "Select One" Then
            retMessage = retMessage & "&SalePoint=" & comSalePoint.Text
        End If

        ' Staff
        If comStaff.Text <> "Select One" Then
            retMessage = retMessage & "&Staff=" & comStaff.Text
        End If

        ' TravelDate1
        retMessage = retMessage & "&SaleDate=" & txtTravelDate1.Text

        ' TravelDate2
        retMessage = retMessage & "&EndDate=" & txtTravelDate2.Text

        ' Dispatch the thread
        Dim retSheetHeader As String = ""
        ' DWTQR is used only when the start date is before a fixed cut-off and no staff member is
        ' chosen; otherwise DWTTL is used, and the action also decides which header set follows.
        Dim retValue As String = "DWTQR"
        Dim dtDateMark As Date = #11/1/2011#

        If CDate(txtTravelDate1.Text) >= dtDateMark Then
            retValue = "DWTTL"
        End If

        ' If the search criteria is for a staff member, then it has to be the TLP
        If comStaff.Text <> "Select One" Then
            retValue = "DWTTL"
        End If

        If retValue = "DWTQR" Then
            ' 16 headings for DWTQR and 29 for DWTTL; the data lines from the server are written
            ' in this column order.
            retSheetHeader = "Origin Station|Destination Station|Machine Type|Machine Number"
            retSheetHeader = retSheetHeader & "|Selling Station|Sale Date|Sale Time|Ticket Number|Ticket Type"
            retSheetHeader = retSheetHeader & "|Passenger Type|Passenger Count|Paid Fare|Calculated Fare"
            retSheetHeader = retSheetHeader & "|QR Fare Component|Jalnonia Fare Component|Trip Count"
        Else
            retSheetHeader = "Sale Date|Sale Time|Facility ID|Selling Station"
            retSheetHeader = retSheetHeader & "|Machine Type|Machine Number|Origin Stop ID|Origin Station|Destination Stop ID"
            retSheetHeader = retSheetHeader & "|Destination Station|Employee ID|Ticket Number|Ticket Type|Passenger Type|Passenger Count|Product Name"
            retSheetHeader = retSheetHeader & "|Paid Fare|Calculated Fare|QR Fare Component|Jalnonia Fare Component|Trip Count"
            retSheetHeader = retSheetHeader & "|Payment 1 Description|Payment 1 Amount"
            retSheetHeader = retSheetHeader & "|Payment 2 Description|Payment 2 Amount"
            retSheetHeader = retSheetHeader & "|Payment 3 Description|Payment 3 Amount"
            retSheetHeader = retSheetHeader & "|Payment 4 Description|Payment 4 Amount"
        End If

        ' Positions matter: thread_DoWork reads 0 as the argument string, 1 as the headings, 2 as
        ' the file path and 3 as the server action.
        Dim arrArgs() As String = {retMessage, retSheetHeader, sd.FileName, retValue}
        thread.RunWorkerAsync(arrArgs)
    End Sub

    Private Sub thread_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork
        ' Runs on the worker thread, so it reads only the values passed in arrArgs and the shared
        ' settings.
        Dim arrArgs() As String = DirectCast(e.Argument, Array)

        ' Update the form
        Dim objWeb As New Web
        objWeb.Action = arrArgs(3)
        objWeb.ExtraArgs = arrArgs(0)
        objWeb.ConnectToWebServer()

        ' Check for errors
        If objWeb.result = False Then
            MsgBox(objWeb.serverMessage, MsgBoxStyle.Exclamation)
            objWeb = Nothing
            Exit Sub
        End If

        ' An empty reply means no rows, so nothing is written and no file is created.
        If objWeb.serverMessage = "" Then
            MsgBox("There are no matching rows in the database!", MsgBoxStyle.Exclamation)
            objWeb = Nothing
            Exit Sub
        End If

        ' Split the data rows
        Dim arrData() As String = objWeb.serverMessage.Split(ControlChars.Lf)
        Dim arrItems() As String
        Dim i, j As Integer
        i = 0 : j = 0

        objWeb = Nothing

        ' Split the sheet headings
        arrItems = arrArgs(1).Split("|"c)

        ' Create the spreadsheet
        Dim excel As New Excel
        ' If the file cannot be opened, nothing is written and the completed handler shows the
        ' error.
        If excel.OpenSpreadsheet(arrArgs(2)) = False Then
            Throw New IO.IOException("The spreadsheet file could not be opened!")
        Else
            ' Hide gridlines
            excel.PrintGridLines(False)

            ' Page margins : top, left, right, bottom
            excel.SetMargin(Excel.MarginTypes.xlsTopMargin, 1.5)
            excel.SetMargin(Excel.MarginTypes.xlsLeftMargin, 1.5)
            excel.SetMargin(Excel.MarginTypes.xlsRightMargin, 1.5)
            excel.SetMargin(Excel.MarginTypes.xlsBottomMargin, 1.5)

            ' Font size and face
            excel.SetFont("Arial", 9, Excel.FontFormatting.xlsNoFormat)

            ' Header style is an override
            excel.SetFont("Arial", 9, Excel.FontFormatting.xlsBold)

            ' Column widths
            excel.SetColumnWidth(1, 11, 18)

            ' Set the footer
            excel.SetFooter("Created using TABS")

            ' Column headers
            For i = 0 To arrItems.GetUpperBound(0)
                ' Headings go in row 1, with heading i in column i + 1; for example "Sale Date" at
                ' i = 0 lands in column 1.
                excel.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont1, Excel.CellAlignment.xlsCentreAlign, Excel.CellHiddenLocked.xlsNormal, 1, (i + 1), arrItems(i))
            Next

            ' Data
            For i = 0 To arrData.GetUpperBound(0)
                arrItems = arrData(i).Split("|"c)

                For j = 0 To arrItems.GetUpperBound(0)
                    ' The cell type is chosen per field: a value like "12.50" is stored as a
                    ' number and "Central" as text, both left aligned.
                    If IsNumeric(arrItems(j)) = True Then
                        ' Numeric
                        excel.WriteValue(Excel.ValueTypes.xlsNumber, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, (i + 3), (j + 1), arrItems(j))
                    Else
                        ' String value
                        excel.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, (i + 3), (j + 1), arrItems(j))
                    End If
                Next
            Next
        End If

        ' Close the spreadsheet
        excel.CloseSpreadsheet()
        excel = Nothing

        ' Open the file
        If My.Settings.openExcelFile = True Then
            ' Opens the saved file with whatever program the system associates with it, if the
            ' user setting asks for this.
            Process.Start(arrArgs(2))
        End If
    End Sub

    ''' <summary>
    ''' Runs after DoWork finishes, whether it succeeded or threw, so the form is always restored
    ''' here.
    ''' </summary>
    Private Sub thread_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted
        ' Reset the GUI
        cmdOK.Enabled = True
        cmdCancel.Enabled = True

        ' Reset the statusbar
        frmMain.stopProgressBar()

        ' Enable form controls
        Cursor = Cursors.Default

        ' Report any error raised while saving
        If e.Error IsNot Nothing Then
            ' e.Error holds any exception thrown in DoWork, such as the IOException from a failed
            ' spreadsheet open.
            MsgBox(e.Error.Message, MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Same date picker as cmdDate1_Click, but the result fills the end date box.
        If frmDate.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtTravelDate2.Text = remoteName
        End If
    End Sub
End Class
