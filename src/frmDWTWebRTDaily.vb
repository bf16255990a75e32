Public Class frmDWTWebRTDaily

    ' The arrivals listing is this form with another action, sub-action and headings.
    Protected Overridable ReadOnly Property dailyAction As String = "DWTWebRT"
    Protected Overridable ReadOnly Property dailySubAction As String = "WebDaily"
    Protected Overridable ReadOnly Property dailyHeadings As String = "Date|Market Segment|Trips|Revenue"


    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        'close this form
        Me.Close()
    End Sub

    Private Sub resetGUI()
        'default the dates
        txtTravelDate1.Text = Today.ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")
    End Sub

    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'reset everything
        resetGUI()
    End Sub

    Private Sub linkToday_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkToday.LinkClicked
        'default the dates
        txtTravelDate1.Text = Today.ToString("dd/MM/yyyy")
        ' Start and end are the same, which makes a single-day range.
        txtTravelDate2.Text = txtTravelDate1.Text
    End Sub

    Private Sub linkYesterday_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkYesterday.LinkClicked
        'default the dates
        txtTravelDate1.Text = Today.AddDays(-1).ToString("dd/MM/yyyy")
        txtTravelDate2.Text = txtTravelDate1.Text
    End Sub

    Private Sub linkLast30_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLast30.LinkClicked
        'default the dates
        txtTravelDate1.Text = Today.AddDays(-30).ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")
    End Sub

    Private Sub linkLast60_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLast60.LinkClicked
        'default the dates
        txtTravelDate1.Text = Today.AddDays(-60).ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")
    End Sub

    Private Sub linkLast90_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLast90.LinkClicked
        'default the dates
        txtTravelDate1.Text = Today.AddDays(-90).ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")
    End Sub

    Private Sub linkLast120_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLast120.LinkClicked
        'default the dates
        txtTravelDate1.Text = Today.AddDays(-120).ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")
    End Sub

    Private Sub linkThisMonth_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkThisMonth.LinkClicked
        'default the dates
        txtTravelDate1.Text = "01/" & Today.ToString("MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")
    End Sub

    Private Sub linkLastMonth_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLastMonth.LinkClicked
        'default the dates
        Dim dtLastMonth As Date = Today.AddMonths(-1)
        txtTravelDate1.Text = "01/" & dtLastMonth.ToString("MM/yyyy")
        ' DaysInMonth covers 28 to 31 day months and leap years, so a leap February ends on 29.
        ' AddMonths clamps the day when this month is longer, and only its month and year are used
        ' here.
        Dim LastDay As Integer = DateTime.DaysInMonth(dtLastMonth.Year, dtLastMonth.Month)
        txtTravelDate2.Text = LastDay.ToString() & "/" & dtLastMonth.ToString("MM/yyyy")
    End Sub

    Private Sub cmdDate1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate1.Click
        'show the date form
        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'set the date
            txtTravelDate1.Text = remoteName
        End If
    End Sub

    Private Sub cmdDate2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate2.Click
        'show the date form
        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'set the date
            txtTravelDate2.Text = remoteName
        End If
    End Sub

    Private Sub Date_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTravelDate1.KeyPress, txtTravelDate2.KeyPress
        'make sure the input is valid for a number - only allow 0-9, / and the Backspace key
        If Char.IsControl(e.KeyChar) Then Exit Sub
        Select Case e.KeyChar
            Case "/"c, "0"c To "9"c
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub Date1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTravelDate1.LostFocus, txtTravelDate2.LostFocus
        'format the date
        formatDate(sender)
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        'Add a report
        Dim ExtraArgs As String
        Dim titles As Object
        Dim dtStartDate, dtEndDate As Date
        Dim dtTemp As Date
        Dim sDateRange As String

        'format the dates
        formatDate(txtTravelDate1)
        formatDate(txtTravelDate2)

        'make sure the user has entered something
        If txtTravelDate1.Text = "" Then
            MsgBox("A starting sale date has not been entered!", MsgBoxStyle.Exclamation)
            txtTravelDate1.Focus()
            Exit Sub
        End If

        'make sure it is a valid date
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

        'make sure the user has entered something
        If txtTravelDate2.Text = "" Then
            MsgBox("An end sale date has not been entered!", MsgBoxStyle.Exclamation)
            txtTravelDate2.Focus()
            Exit Sub
        End If

        'make sure it is a valid date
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

        'make sure that the end date is not before the start date
        If CDate(txtTravelDate1.Text) > CDate(txtTravelDate2.Text) Then
            MsgBox("The start date is after the end date!", MsgBoxStyle.Exclamation)
            txtTravelDate2.Focus()
            Exit Sub
        End If

        'get the folder and filename
        sd.DefaultExt = "*.xls"
        sd.FileName = ""
        sd.Filter = "Microsoft Excel Spreadsheet (*.xls)|*.xls"
        ' Cancelling here exits before anything is disabled, so there is nothing to restore.
        If sd.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

        'disable the OK and Cancel buttons whilst the report runs
        cmdOK.Enabled = False
        cmdCancel.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()

        'show the progress bar
        frmMain.startProgressBar("Saving Data Warehouse results to spreadsheet ...")

        'add the action type and sub
        ExtraArgs = _
            "&SubAction=" & dailySubAction

        'set the titles
        titles = dailyHeadings

        'create the date range
        dtStartDate = CDate(txtTravelDate1.Text)
        dtEndDate = CDate(txtTravelDate2.Text)
        ' The first entry is the start box text as it stands after formatDate. Later entries are
        ' built with dd/MM/yyyy.
        sDateRange = txtTravelDate1.Text
        dtTemp = dtStartDate
        ' Lists every day from start to end inclusive, joined with "|". A start on the 1st and an
        ' end on the 3rd gives three entries. Equal dates give just the start text.
        Do While dtTemp < dtEndDate
            'increment counter by 1 day
            dtTemp = dtTemp.AddDays(1)
            sDateRange = sDateRange & "|" & dtTemp.ToString("dd/MM/yyyy")
        Loop

        'add the date range
        ExtraArgs = ExtraArgs & "&DateRange=" & sDateRange

        'initialise the array
        Dim params(2) As String
        params(0) = ExtraArgs
        params(1) = titles
        params(2) = sd.FileName

        'run the report
        thread.RunWorkerAsync(params)
    End Sub

    Private Sub thread_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork
        ' The order is set in cmdOK_Click: 0 is the query arguments, 1 is the pipe-separated
        ' titles, 2 is the target file path.
        Dim params() As String = CType(e.Argument, String())
        'run the report
        Dim web As New Web
        web.Action = dailyAction
        web.ExtraArgs = params(0)
        Call web.ConnectToWebServer()

        'if an error occured then display the error message
        If web.result = False Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            web = Nothing
            Exit Sub
        End If

        'make sure some data is returned
        If web.serverMessage = "" Then
            MsgBox("There are no matching rows in the database!", MsgBoxStyle.Exclamation)
            web = Nothing
            Exit Sub
        End If

        'declare local variables
        Dim iLoop1, iLoop2 As Integer
        Dim aryRows() As String
        Dim aryFields() As String

        'split the return into lines - each row in the table is a line
        aryRows = web.serverMessage.Split(vbLf)

        'loop thru each line
        iLoop1 = 0
        iLoop2 = 0
        web = Nothing

        'split the header into fields
        aryFields = (params(1).Split("|"c))

        'create a new instance of the excel class
        Dim excel As New Excel
        ' If the file cannot be opened, nothing is written and the sheet is not launched.
        If excel.OpenSpreadsheet(params(2)) = False Then Throw New IO.IOException("The spreadsheet file could not be opened!")

        'set the page properties
        excel.PrintGridLines(False)
        excel.SetMargin(Excel.MarginTypes.xlsTopMargin, 1.5)
        excel.SetMargin(Excel.MarginTypes.xlsLeftMargin, 1.5)
        excel.SetMargin(Excel.MarginTypes.xlsRightMargin, 1.5)
        excel.SetMargin(Excel.MarginTypes.xlsBottomMargin, 1.5)
        ' The order matters. The first font is the body font (xlsFont0) and the second is the bold
        ' underlined header font (xlsFont1).
        excel.SetFont("Arial", 9, Excel.FontFormatting.xlsNoFormat)
        excel.SetFont("Arial", 9, Excel.FontFormatting.xlsBold Or Excel.FontFormatting.xlsUnderline)
        excel.SetColumnWidth(1, 11, 18)
        excel.SetFooter("Created using TABS")

        'write out the header
        For iLoop1 = 0 To aryFields.GetUpperBound(0)
            ' Titles go in row 1. Data starts at row 3, so row 2 stays blank.
            excel.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont1, Excel.CellAlignment.xlsCentreAlign, Excel.CellHiddenLocked.xlsNormal, 1, iLoop1 + 1, aryFields(iLoop1))
        Next

        'loop thru the returned data
        For iLoop1 = 0 To aryRows.GetUpperBound(0)
            aryFields = (aryRows(iLoop1).Split("|"c))
            'loop thru the fields in the output
            For iLoop2 = 0 To aryFields.GetUpperBound(0)
                ' Numeric fields are written as numbers so Trips and Revenue can be summed in the
                ' sheet. Dates in dd/MM/yyyy are not numeric, so they are written as text.
                If IsNumeric(aryFields(iLoop2)) = True Then
                    excel.WriteValue(Excel.ValueTypes.xlsNumber, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, iLoop1 + 3, iLoop2 + 1, aryFields(iLoop2))
                Else
                    excel.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, iLoop1 + 3, iLoop2 + 1, aryFields(iLoop2))
                End If
            Next
        Next

        'close the spreadsheet
        excel.CloseSpreadsheet()
        excel = Nothing

        'open the spreadsheet
        If My.Settings.openExcelFile = True Then System.Diagnostics.Process.Start(params(2))

    End Sub

    Private Sub thread_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted
        'enable the OK and Cancel buttons
        cmdOK.Enabled = True
        cmdCancel.Enabled = True

        'update progress bar
        frmMain.stopProgressBar()

        'reset the cursor
        Me.Cursor = Cursors.Default

        'show any error raised whilst the report ran
        If e.Error IsNot Nothing Then MsgBox(e.Error.Message, MsgBoxStyle.Exclamation)
    End Sub

End Class
