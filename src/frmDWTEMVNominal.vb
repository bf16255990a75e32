''' <summary>
''' Exports nominal EMV trip rows for a chosen date range from a web server into an Excel
''' spreadsheet. The user fills two dd/MM/yyyy date boxes by typing, by a date picker or by the
''' Today/Yesterday links, and cmdOK_Click checks both dates, asks for a file name and hands the
''' request to the background worker. thread_DoWork sends cardAction and the query string to the
''' server, splits the reply into lines and pipe-separated cells, and writes them under a header
''' row. thread_RunWorkerCompleted then restores the buttons, cursor and progress bar. The three
''' overridable properties let a derived form reuse the whole flow with another action, sub-action
''' and earliest date.
''' </summary>
Public Class frmDWTEMVNominal

    ' frmDWTGoNominal lists the Go Card trips the same way; they have no first day.
    Protected Overridable ReadOnly Property cardAction As String = "DWTEMV"
    Protected Overridable ReadOnly Property cardSubAction As String = "EMVNominal"
    ''' <summary>
    ''' Earliest allowed start date; cmdOK_Click rejects any start date before it after the save
    ''' dialog has closed.
    ''' </summary>
    Protected Overridable ReadOnly Property firstDay As Date = New Date(2023, 1, 1)


    Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both boxes start on today, so running the form unchanged exports a single day.
    ''' </summary>
    Private Sub resetGUI()
        ' reset all values
        txtTravelDate1.Text = Today.ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")
    End Sub

    Private Sub Me_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        resetGUI()
    End Sub

    Private Sub cmdDate1_Click(sender As System.Object, e As System.EventArgs) Handles cmdDate1.Click

        ' The picker hands its chosen date back through General.remoteName, which is read only
        ' when the dialog returns OK.
        If frmDate.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtTravelDate1.Text = Global.TABS.General.remoteName
        End If

    End Sub
    Private Sub Date_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtTravelDate1.KeyPress, txtTravelDate2.KeyPress


        ' Control keys such as Backspace pass through, so the user can still edit the box.
        If Char.IsControl(e.KeyChar) Then
            Exit Sub
        End If

        Select Case e.KeyChar
            ' Digits and the slash are the only printable characters kept; the empty Case lets
            ' them through, while every other key is swallowed.
            Case "/", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
            Case Else
                e.Handled = True
        End Select

    End Sub

    Private Sub Date1_LostFocus(sender As System.Object, e As System.EventArgs) Handles txtTravelDate1.LostFocus, txtTravelDate2.LostFocus
        ' Normalises whatever was typed in the box that lost focus, so the checks in cmdOK_Click
        ' see the formatted text.
        General.formatDate(CType(sender, TextBox))
    End Sub

    Private Sub linkToday_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkToday.LinkClicked

        txtTravelDate1.Text = Today.ToString("dd/MM/yyyy")
        txtTravelDate2.Text = txtTravelDate1.Text

    End Sub

    Private Sub linkYesterday_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkYesterday.LinkClicked

        txtTravelDate1.Text = (Today.AddDays(-1)).ToString("dd/MM/yyyy")
        txtTravelDate2.Text = txtTravelDate1.Text

    End Sub

    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click

        ' Formatting both boxes first means the checks below apply to the normalised text even if
        ' focus never left a box.
        General.formatDate(txtTravelDate1)
        General.formatDate(txtTravelDate2)

        If txtTravelDate1.Text = "" Then
            MsgBox("A sale start date has not been entered!", MsgBoxStyle.Exclamation)
            txtTravelDate1.Focus()
            Exit Sub
        End If

        ' A full dd/MM/yyyy date is exactly ten characters, for example 01/02/2023, so any other
        ' length is rejected before parsing.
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

        If CType(txtTravelDate1.Text, Date) > CType(txtTravelDate2.Text, Date) Then
            MsgBox("The start date is after the end date!", MsgBoxStyle.Exclamation)
            txtTravelDate2.Focus()
            Exit Sub
        End If

        sd.DefaultExt = "*.xls"
        sd.FileName = ""
        sd.Filter = "Microsoft Excel Spreadsheet (*.xls)|*.xls"

        If sd.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        'EMV Results will start from 1st January 2023
        Dim sdate As Date = firstDay
        Dim startdate As Date = CDate(txtTravelDate1.Text)
        If startdate < sdate Then
            MsgBox("EMV results start from 01/01/2023", vbExclamation)
            Exit Sub
        End If

        ' The buttons stay disabled until thread_RunWorkerCompleted, which stops a second export
        ' from starting while the worker is busy.
        cmdOK.Enabled = False
        cmdCancel.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()

        ' Return transaction data into the selected spreadsheet
        frmMain.startProgressBar("Saving Data Warehouse results to spreadsheet ...")
        ' For a range of 01/02/2023 to 05/02/2023 this builds
        ' "&SubAction=EMVNominal&StartDate=01/02/2023&EndDate=05/02/2023".
        Dim ExtraArguments As String = "&SubAction=" & cardSubAction
        Dim ColumnNames As String = "Tap Date|Tap Time|Passenger Type|Fare Instrument ID|Jalnonia Revenue|Trip Count"

        ExtraArguments = ExtraArguments & "&StartDate=" & txtTravelDate1.Text
        ExtraArguments = ExtraArguments & "&EndDate=" & txtTravelDate2.Text

        ' The argument array order matters to thread_DoWork: query string, column names, file
        ' name, then action.
        thread.RunWorkerAsync(New String() {ExtraArguments, ColumnNames, sd.FileName, cardAction})
    End Sub

    Private Sub thread_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork

        ' Work to be done in the background thread
        Dim args() As String
        args = e.Argument

        Dim webConn As New TABS.Web

        webConn.Action = args(3)
        webConn.ExtraArgs = args(0)
        webConn.ConnectToWebServer()

        ' Returning early here still raises RunWorkerCompleted, so the buttons and cursor are
        ' restored.
        If webConn.result = False Then
            MsgBox(webConn.serverMessage, MsgBoxStyle.Exclamation)
            webConn = Nothing
            Exit Sub
        End If

        If webConn.serverMessage = "" Then
            MsgBox("There are no matching rows in the database!", MsgBoxStyle.Exclamation)
            webConn = Nothing
            Exit Sub
        End If

        ' Each line feed in the reply ends one spreadsheet row.
        Dim lines() As String = webConn.serverMessage.Split(CType(vbLf, Char))

        Dim RowNumber As Integer = 0
        Dim ColumnNumber As Integer = 0

        webConn = Nothing
        Dim tmp() As String = args(1).Split(CType("|", Char))
        Dim excelFile As New TABS.Excel
        If excelFile.OpenSpreadsheet(args(2)) = False Then Exit Sub

        excelFile.PrintGridLines(False)
        excelFile.SetMargin(TABS.Excel.MarginTypes.xlsTopMargin, 1.5)
        excelFile.SetMargin(TABS.Excel.MarginTypes.xlsLeftMargin, 1.5)
        excelFile.SetMargin(TABS.Excel.MarginTypes.xlsRightMargin, 1.5)
        excelFile.SetMargin(TABS.Excel.MarginTypes.xlsBottomMargin, 1.5)
        excelFile.SetFont("Arial", 9, TABS.Excel.FontFormatting.xlsNoFormat)
        excelFile.SetFont("Arial", 9, Excel.FontFormatting.xlsBold)
        ' Columns 1 to 11 are widened so that date and ID values fit.
        excelFile.SetColumnWidth(1, 11, 18)
        excelFile.SetFooter("Created using TABS")

        For RowNumber = 0 To tmp.GetUpperBound(0)
            ' The headers go into row 1 with one column per name, and the data starts at row 3,
            ' leaving row 2 blank.
            excelFile.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont1,
                             Excel.CellAlignment.xlsCentreAlign, Excel.CellHiddenLocked.xlsNormal, 1, RowNumber + 1, tmp(RowNumber))
        Next

        For RowNumber = 0 To lines.GetUpperBound(0)

            tmp = lines(RowNumber).Split(CType("|", Char))

            For ColumnNumber = 0 To tmp.GetUpperBound(0)

                ' A row such as "01/02/2023|08:15|Adult|123|2.5|4" gives six cells; 123, 2.5 and 4
                ' are stored as numbers, the rest as text.
                If IsNumeric(tmp(ColumnNumber)) Then
                    excelFile.WriteValue(TABS.Excel.ValueTypes.xlsNumber, TABS.Excel.CellFont.xlsFont0,
                                     TABS.Excel.CellAlignment.xlsLeftAlign, TABS.Excel.CellHiddenLocked.xlsNormal, RowNumber + 3, ColumnNumber + 1, tmp(ColumnNumber))
                Else
                    excelFile.WriteValue(TABS.Excel.ValueTypes.xlsText, TABS.Excel.CellFont.xlsFont0,
                                     TABS.Excel.CellAlignment.xlsLeftAlign, TABS.Excel.CellHiddenLocked.xlsNormal, RowNumber + 3, ColumnNumber + 1, tmp(ColumnNumber))
                End If

            Next ColumnNumber
        Next RowNumber

        excelFile.CloseSpreadsheet()
        excelFile = Nothing

        ' The finished file is opened in its associated application only when the user setting
        ' asks for it.
        If My.Settings.openExcelFile = True Then System.Diagnostics.Process.Start(args(2))

    End Sub

    Private Sub thread_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted
        cmdOK.Enabled = True
        cmdCancel.Enabled = True
        frmMain.stopProgressBar()
        Cursor = Cursors.Default
        ' An exception thrown inside thread_DoWork arrives here rather than on the worker thread,
        ' and is shown once the controls are restored.
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message, MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        If frmDate.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' Same picker as cmdDate1, but it fills the end date box instead.
            txtTravelDate2.Text = Global.TABS.General.remoteName
        End If

    End Sub
End Class
