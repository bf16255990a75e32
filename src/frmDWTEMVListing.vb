''' <summary>
''' Builds a spreadsheet listing of EMV tap records from a web server query, filtered by a travel
''' date range and optional criteria. On load, one server call returns the station, suburban line
''' and ticket class lists, and these are added after the "Select One" placeholder that resetGUI
''' puts in each combo. When OK is pressed, the dates are checked and a save path is chosen. The
''' filter string, header names, path and action are then passed as a four-element array to the
''' background worker, which runs the query and writes the rows to the file. The completion handler
''' re-enables the buttons and stops the progress bar that the OK handler started.
''' </summary>
Public Class frmDWTEMVListing

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Leaves only the "Select One" placeholder at index 0 of each lookup combo; the OK handler
    ''' compares against that text to skip unselected filters. Direction and passenger type keep
    ''' their design-time items and are only reset to index 0.
    ''' </summary>
    Private Sub resetGUI()

        txtTravelDate1.Text = Today.ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")

        comSuburbanLine.Items.Clear()
        comSuburbanLine.Items.Add("Select One")
        comTicketClass.Items.Clear()
        comTicketClass.Items.Add("Select One")
        comOriginStation.Items.Clear()
        comOriginStation.Items.Add("Select One")
        comDestinationStation.Items.Clear()
        comDestinationStation.Items.Add("Select One")

        comTravelDirection.SelectedIndex = 0
        comPassengerType.SelectedIndex = 0

    End Sub

    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Must run before the server lists are added, so the placeholder stays at index 0 and the
        ' server entries follow it.
        resetGUI()

        '--------------------------------------------------------------------------
        ' Load Go Card suburban lines, ticket classes and station names
        '--------------------------------------------------------------------------
        Dim oWeb As New Web
        Dim oData As String()
        Dim oResults As String()
        Dim oAutoFill As System.Windows.Forms.AutoCompleteStringCollection


        oWeb.Action = "DWTQR"
        oWeb.ExtraArgs = "&SubAction=LoadDWT"
        oWeb.ConnectToWebServer()

        ' Even on failure each combo is set to index 0, so it shows the placeholder and that
        ' filter is left out of the query.
        If oWeb.result = False Then
            MsgBox(oWeb.serverMessage, MsgBoxStyle.Exclamation)
            oWeb = Nothing
            comSuburbanLine.SelectedIndex = 0
            comTicketClass.SelectedIndex = 0
            comOriginStation.SelectedIndex = 0
            comDestinationStation.SelectedIndex = 0
            Exit Sub
        End If

        oData = oWeb.serverMessage.Split(vbLf)

        If oData(0) <> "" Then

            oResults = Split(oData(0), "|")
            ' The same station list fills both origin and destination.
            comOriginStation.Items.AddRange(oResults)
            comDestinationStation.Items.AddRange(oResults)

            oAutoFill = New System.Windows.Forms.AutoCompleteStringCollection
            oAutoFill.AddRange(oResults)
            ' The placeholder is added to the autocomplete source as well, so typing it back still
            ' matches.
            oAutoFill.Add("Select One")
            comOriginStation.AutoCompleteCustomSource = oAutoFill
            comDestinationStation.AutoCompleteCustomSource = oAutoFill
            oAutoFill = Nothing

        End If

        If oData(1) <> "" Then

            oResults = Split(oData(1), "|")
            comSuburbanLine.Items.AddRange(oResults)

        End If

        If oData(2) <> "" Then

            oResults = Split(oData(2), "|")
            comTicketClass.Items.AddRange(oResults)

        End If

        oWeb = Nothing

        comSuburbanLine.SelectedIndex = 0
        comTicketClass.SelectedIndex = 0
        comOriginStation.SelectedIndex = 0
        comDestinationStation.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' On OK the start date takes the value of remoteName; any other dialog result leaves the text
    ''' as it was.
    ''' </summary>
    Private Sub cmdDate1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate1.Click

        Select Case frmDate.ShowDialog()

            Case Windows.Forms.DialogResult.OK
                txtTravelDate1.Text = remoteName
            Case Else

        End Select

    End Sub

    Private Sub Date_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTravelDate1.KeyPress, txtTravelDate2.KeyPress
        '--------------------------------------------------------------------------
        ' only allow keys 0 to 9, the forward slash "/" character and backspace
        ' to be entered into the from and to date text fields
        '--------------------------------------------------------------------------
        If Char.IsControl(e.KeyChar) = True Then Exit Sub

        ' Control characters passed above; here digits and "/" fall through unchanged, and every
        ' other key is swallowed by setting Handled.
        Select Case e.KeyChar

            Case "0"c To "9"c, "/"c

            Case Else
                e.Handled = True

        End Select

    End Sub

    Private Sub Date1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTravelDate1.LostFocus, txtTravelDate2.LostFocus

        ' Both date boxes share this handler; cmdOK_Click calls the same formatter again before
        ' validating, so the dates are also formatted when focus never left a box.
        General.formatDate(sender)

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

        General.formatDate(txtTravelDate1)
        General.formatDate(txtTravelDate2)

        If txtTravelDate1.Text = "" Then
            MsgBox("A sale start date has not been entered!", MsgBoxStyle.Exclamation)
            txtTravelDate1.Focus()
            Exit Sub
        End If
        ' Ten characters matches the dd/MM/yyyy form used throughout, e.g. "05/03/2024"; IsDate
        ' then checks that the text parses.
        If txtTravelDate1.Text.Length <> 10 Then
            MsgBox("Invalid sale start date entered!", MsgBoxStyle.Exclamation)
            txtTravelDate1.Focus()
            Exit Sub
        End If
        If IsDate(txtTravelDate1.Text) = False Then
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
        If IsDate(txtTravelDate2.Text) = False Then
            MsgBox("Invalid sale end date entered!", MsgBoxStyle.Exclamation)
            txtTravelDate2.Focus()
            Exit Sub
        End If

        If CDate(txtTravelDate1.Text) > CDate(txtTravelDate2.Text) Then
            MsgBox("The start date is after the end date!", MsgBoxStyle.Exclamation)
            txtTravelDate2.Focus()
            Exit Sub
        End If

        ' Substring(6) is the year part of a ten-character dd/MM/yyyy string, e.g. "31/12/2023"
        ' gives "2023", so a range from 31/12/2023 to 01/01/2024 is rejected.
        If txtTravelDate1.Text.Substring(6) <> txtTravelDate2.Text.Substring(6) Then
            MsgBox("Daily listing for multiple days, can only occur in the same calendar year!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        sd.DefaultExt = "*.xls"
        sd.FileName = ""
        sd.Filter = "Microsoft Excel Spreadsheet (*.xls)|*.xls"

        ' Cancelling the save dialog ends the handler before any controls are disabled.
        If sd.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

        '--------------------------------------------------------------------------
        ' EMV does not exist before 01/01/2023
        '--------------------------------------------------------------------------
        Dim oStartDate As New Date(2023, 1, 1)

        ' Only the start date is tested; the end date was already checked to be no earlier than
        ' the start, so the whole range falls on or after the cutoff.
        If CDate(txtTravelDate1.Text) < oStartDate Then
            MsgBox("EMV results start from 01/01/2023", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The buttons and cursor stay in this state until thread_RunWorkerCompleted restores them;
        ' Refresh repaints the form before the work starts.
        cmdOK.Enabled = False
        cmdCancel.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()

        frmMain.startProgressBar("Saving Data Warehouse results to spreadsheet ...")

        Dim sAction As String = "DWTEMV"
        Dim sExtraArgs As String = "&SubAction=EMVListing"
        Dim sExcelFields As String
        ' Twelve header names, written in this order across row 1 by the worker.
        sExcelFields = "Tap Date|Tap Time|Origin Station|Destination Station|Fare Instrument ID"
        sExcelFields &= "|Passenger Type|Token Type|Base Fare|Jalnonia Revenue|Translink Revenue|Loyalty|Trip Count"

        '--------------------------------------------------------------------------
        ' Optional criteria
        '--------------------------------------------------------------------------
        If comSuburbanLine.Text <> "Select One" Then
            ' "&" separates arguments in this string, so any "&" inside a value is sent as "|"
            ' instead, e.g. "A & B" becomes "A | B".
            sExtraArgs &= "&SuburbanLine=" & comSuburbanLine.Text.Replace("&", "|")
        End If
        If comTicketClass.Text <> "Select One" Then
            sExtraArgs &= "&TicketClass=" & comTicketClass.Text.Replace("&", "|")
        End If
        If comPassengerType.Text <> "Select One" Then
            sExtraArgs &= "&PassengerType=" & comPassengerType.Text
        End If
        If comOriginStation.Text <> "Select One" Then
            sExtraArgs &= "&OriginStation=" & comOriginStation.Text.Replace("&", "|")
        End If
        If comDestinationStation.Text <> "Select One" Then
            sExtraArgs &= "&DestinationStation=" & comDestinationStation.Text.Replace("&", "|")
        End If
        If comTravelDirection.Text <> "Select One" Then
            ' Only the first character of the chosen direction text is sent.
            sExtraArgs &= "&TravelDirection=" & comTravelDirection.Text.Substring(0, 1)
        End If

        sExtraArgs &= "&SaleDate=" & txtTravelDate1.Text
        sExtraArgs &= "&EndDate=" & txtTravelDate2.Text

        ' The worker reads this array by position: 0 is the argument string, 1 the pipe-delimited
        ' headers, 2 the output path and 3 the server action.
        Dim data(3) As String
        data(0) = sExtraArgs
        data(1) = sExcelFields
        data(2) = sd.FileName
        data(3) = sAction
        thread.RunWorkerAsync(data)


    End Sub

    ''' <summary>
    ''' Runs on the worker thread. Each early exit still ends in thread_RunWorkerCompleted, which
    ''' restores the form.
    ''' </summary>
    Private Sub thread_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork

        Dim data() As String = CType(e.Argument, String())
        Dim sFields() As String
        Dim oWeb As New Web
        Dim sData() As String
        Dim sExcelFields() As String
        Dim a As Integer
        Dim b As Integer

        oWeb.Action = data(3)
        oWeb.ExtraArgs = data(0)
        oWeb.ConnectToWebServer()

        If oWeb.result = False Then
            MsgBox(oWeb.serverMessage, MsgBoxStyle.Exclamation)
            oWeb = Nothing
            Exit Sub
        End If

        ' An empty reply means the query matched nothing, so no file is written.
        If oWeb.serverMessage = "" Then
            MsgBox("There are no matching rows in the database!", MsgBoxStyle.Exclamation)
            oWeb = Nothing
            Exit Sub
        End If

        sData = oWeb.serverMessage.Split(vbLf)

        a = 0
        b = 0
        oWeb = Nothing

        sFields = data(1).Split("|")

        Dim oExcel As New Excel

        ' If the file cannot be opened, the handler returns without writing and leaves the file
        ' unopened.
        If oExcel.OpenSpreadsheet(data(2)) = False Then Exit Sub
        Try
        oExcel.PrintGridLines(False)

        oExcel.SetMargin(Excel.MarginTypes.xlsTopMargin, 1.5)
        oExcel.SetMargin(Excel.MarginTypes.xlsLeftMargin, 1.5)
        oExcel.SetMargin(Excel.MarginTypes.xlsRightMargin, 1.5)
        oExcel.SetMargin(Excel.MarginTypes.xlsBottomMargin, 1.5)

        oExcel.SetFont("Arial", 9, Excel.FontFormatting.xlsNoFormat)
        oExcel.SetFont("Arial", 9, CType(5, Excel.FontFormatting))

        oExcel.SetColumnWidth(1, 11, 18)
        oExcel.SetFooter("Created using TABS")

        '-----------------------------------------------------
        ' write the column headers first
        '-----------------------------------------------------
        For a = 0 To sFields.GetUpperBound(0)
            ' Headers go in row 1, with column a + 1, because the writer's rows and columns start
            ' at 1.
            oExcel.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont1, Excel.CellAlignment.xlsCentreAlign, _
                        Excel.CellHiddenLocked.xlsNormal, 1, (a + 1), sFields(a))
        Next

        '-----------------------------------------------------
        ' put the returned results into the spreadsheet
        '-----------------------------------------------------
        For a = 0 To sData.GetUpperBound(0)

            ' Each reply line is one row split on pipes. Result line a is written to row a + 3,
            ' leaving row 2 empty, so the first result line lands in row 3.
            sExcelFields = sData(a).Split("|")

            For b = 0 To sExcelFields.GetUpperBound(0)

                ' Values that IsNumeric accepts are written as number cells, and everything else
                ' as text, all left-aligned.
                If IsNumeric(sExcelFields(b)) = True Then
                    oExcel.WriteValue(Excel.ValueTypes.xlsNumber, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, _
                                      (a + 3), (b + 1), sExcelFields(b))
                Else
                    oExcel.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, _
                                      (a + 3), (b + 1), sExcelFields(b))
                End If

            Next

        Next

        Finally
            ' Finally closes the file even if a write throws. The exception then reaches
            ' thread_RunWorkerCompleted through e.Error.
            oExcel.CloseSpreadsheet()
        End Try
        oExcel = Nothing

        ' When the setting is on, the saved file is started through the shell, which opens it with
        ' its associated program.
        If My.Settings.openExcelFile = True Then System.Diagnostics.Process.Start(data(2))

    End Sub

    ''' <summary>
    ''' Runs after DoWork ends, whether it returned early, finished or threw, so the UI is always
    ''' restored.
    ''' </summary>
    Private Sub thread_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted

        cmdOK.Enabled = True
        cmdCancel.Enabled = True
        frmMain.stopProgressBar()
        Me.Cursor = Cursors.Default

        If e.Error IsNot Nothing Then MsgBox(e.Error.Message, MsgBoxStyle.Exclamation)

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        Select Case frmDate.ShowDialog()

            Case Windows.Forms.DialogResult.OK
                ' Same as cmdDate1_Click, but the chosen value goes to the end date.
                txtTravelDate2.Text = remoteName
            Case Else

        End Select

    End Sub

End Class
