' Collects a start and end date, checks them against each other and against a fixed accepted
' window, asks for an .xls path, then fetches rows from the web server on a background worker and
' writes them into that spreadsheet. Date text comes from typing, filtered by the key-press
' handler, or from the date dialog through remoteName. formatDate normalizes it when a box loses
' focus and again before validation. cmdOK_Click packs the query fragment, column headings and
' file path into a string array for the worker. thread_DoWork does the server call and spreadsheet
' writing, and thread_RunWorkerCompleted restores the controls and reports any exception.
Option Explicit On

Imports System.ComponentModel

Public Class frmDWTSpecial
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        ' *****************************************************************************
        'CALLED BY:  cmdCancel_Click EVENT
        '
        'PURPOSE:    UNLOADS THE FORM
        ' *****************************************************************************

        Me.Close()

    End Sub

    ''' <summary>
    ''' Both date boxes start at today in the same 10-character dd/MM/yyyy shape that cmdOK_Click
    ''' checks, so OK can be pressed without editing them.
    ''' </summary>
    Private Sub resetGUI()

        ' Set to default value

        txtTravelDate1.Text = Today.ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")

    End Sub

    Private Sub Me_Load(sender As Object, e As EventArgs) Handles Me.Load
        resetGUI()
    End Sub

    Private Sub cmdDate1_Click(sender As Object, e As EventArgs) Handles cmdDate1.Click
        ' remoteName is read only when the dialog returns OK; on cancel the box keeps its text.
        If frmDate.ShowDialog() = DialogResult.OK Then
            txtTravelDate1.Text = remoteName
        End If

    End Sub

    Private Sub cmdDate2_Click(sender As Object, e As EventArgs) Handles cmdDate2.Click

        ' Same pattern as cmdDate1_Click, for the end date box.
        If frmDate.ShowDialog() = DialogResult.OK Then
            txtTravelDate2.Text = remoteName
        End If

    End Sub

    Private Sub Date_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtTravelDate2.KeyPress, txtTravelDate1.KeyPress
        ' *****************************************************************************
        'CALLED BY:  MASKED EDIT BOX KEY PRESS EVENTS
        '
        'PURPOSE:    ALLOWS USER TO ENTER ONLY NUMERIC DATA AND FORWARD SLASHES
        ' *****************************************************************************

        If Char.IsControl(e.KeyChar) Then Exit Sub ' Control keys such as backspace.

        ' Digits and slash pass through untouched. Setting Handled on anything else drops the
        ' character, so letters and spaces are never typed into the box.
        Select Case e.KeyChar  ' Which key was pressed ?
            Case "/"c, "0"c To "9"c  ' Numbers and forward slash.
                Exit Sub
            Case Else  ' Ignore all other keystrokes.
                e.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' One handler serves both boxes; sender tells formatDate which box to reformat.
    ''' </summary>
    Private Sub Date1_LostFocus(sender As Object, e As EventArgs) Handles txtTravelDate1.LostFocus, txtTravelDate2.LostFocus
        ' *****************************************************************************
        'CALLED BY:  MASKED EDIT BOX LOST FOCUS EVENTS
        '
        'PURPOSE:    IF A DATE HAS BEEN ENTERED, THEN PAD IT OUT WITH 0 OR /
        ' *****************************************************************************

        formatDate(CType(sender, TextBox))

    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' *****************************************************************************
        'CALLED BY:  cmdOK_Click EVENT
        '
        'PURPOSE:    COMMAND TO START CONVERSION TO AN MS EXCEL SPREADSHEET
        ' *****************************************************************************
        Dim firstRow As Date
        Dim lastRow As Date

        ' Formatting both boxes first means the checks below see normalized text even if focus
        ' never left a box.
        formatDate(txtTravelDate1)
        formatDate(txtTravelDate2)

        ' Each date gets three checks in order: empty, not exactly 10 characters (the length of
        ' dd/MM/yyyy), then not parseable. The first failure shows a message, focuses that box and
        ' stops.
        If txtTravelDate1.Text = "" Then
            MsgBox("A starting sale date has not been entered!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            txtTravelDate1.Focus()
            Exit Sub
        ElseIf txtTravelDate1.Text.Length <> 10 Then
            MsgBox("Invalid sale start date entered!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            txtTravelDate1.Focus()
            Exit Sub
        ElseIf IsDate(txtTravelDate1.Text) = False Then
            MsgBox("Invalid sale start date entered!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            txtTravelDate1.Focus()
            Exit Sub
        End If

        If txtTravelDate2.Text = "" Then
            MsgBox("An end sale date has not been entered!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            txtTravelDate2.Focus()
            Exit Sub
        ElseIf txtTravelDate2.Text.Length <> 10 Then
            MsgBox("Invalid sale end date entered!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            txtTravelDate2.Focus()
            Exit Sub
        ElseIf IsDate(txtTravelDate2.Text) = False Then
            MsgBox("Invalid sale end date entered!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            txtTravelDate2.Focus()
            Exit Sub
        End If

        ' Equal dates pass, so a single-day range is allowed.
        If CDate(txtTravelDate1.Text) > CDate(txtTravelDate2.Text) Then
            MsgBox("The start date is after the end date!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            txtTravelDate2.Focus()
            Exit Sub
        End If

        ' Both bounds are exclusive. A start equal to firstRow fails the <= test and an end equal
        ' to lastRow fails the >= test, so the accepted window runs from the day after firstRow to
        ' the day before lastRow, matching the dates named in the messages.
        firstRow = New Date(2024, 8, 4)
        lastRow = New Date(2025, 2, 3)

        If CDate(txtTravelDate1.Text) <= firstRow Then
            MsgBox("The start date is before 05/08/2024!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            txtTravelDate1.Focus()
            Exit Sub
        End If
        If CDate(txtTravelDate2.Text) >= lastRow Then
            MsgBox("The end date is after the 02/02/2025!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            txtTravelDate2.Focus()
            Exit Sub
        End If

        sd.DefaultExt = "*.xls"
        sd.FileName = ""
        sd.Filter = "Microsoft Excel Spreadsheet (*.xls)|*.xls"
        ' Cancelling the save dialog leaves the form enabled and starts nothing.
        If sd.ShowDialog = DialogResult.Cancel Then Exit Sub

        ' Controls stay disabled until thread_RunWorkerCompleted, so a second OK click cannot
        ' start the worker while it is busy.
        cmdOK.Enabled = False
        cmdCancel.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()
        frmMain.startProgressBar("Saving Data Warehouse results to spreadsheet ...")

        Dim ExtraArguement As String = "&SubAction=SpecialPatronage"
        Dim ColumnHeadings As Object
        ' The 25 pipe-separated headings become row 1 in thread_DoWork, one per column.
        ColumnHeadings = "Origin Station|Zone|" & _
            "Adult Paper Fare|Adult Paper Trips|Adult Paper Revenue|" & _
            "Concession Paper Fare|Concession Paper Trips|Concession Paper Revenue|" & _
            "Adult Go Card/EMV Peak Fare|Adult Go Card/EMV Peak Trips|Adult Go Card/EMV Peak Revenue|" & _
            "Adult Go Card/EMV Off Peak Fare|Adult Go Card/EMV Off Peak Trips|Adult Go Card/EMV Off Peak Revenue|" & _
            "Concession Go Card Peak Fare|Concession Go Card Peak Trips|Concession Go Card Peak Revenue|" & _
            "Concession Go Card Off Peak Fare|Concession Go Card Off Peak Trips|Concession Go Card Off Peak Revenue|" & _
            "Child Fare|Child Trips|Child Revenue|" & _
            "Total Trips|Total Revenue"

        ' The fragment ends up as "&SubAction=SpecialPatronage&StartDate=<start text>&EndDate=<end
        ' text>", using the validated box text unchanged.
        ExtraArguement = ExtraArguement & "&StartDate=" & txtTravelDate1.Text
        ExtraArguement = ExtraArguement & "&EndDate=" & txtTravelDate2.Text
        ' args(2) declares three elements, indexes 0 to 2, and thread_DoWork reads them by these
        ' same positions: query fragment, headings, file path.
        Dim args(2) As String
        args(0) = ExtraArguement
        args(1) = CStr(ColumnHeadings)
        args(2) = sd.FileName
        thread.RunWorkerAsync(args)
    End Sub

    Private Sub thread_DoWork(sender As Object, e As DoWorkEventArgs) Handles thread.DoWork
        ' *****************************************************************************
        'CALLED BY:  thread.DoWork EVENT
        '
        'PURPOSE:    CALLS THE SERVER IN A SEPARATE THREAD
        ' *****************************************************************************

        Dim args() As String = CType(e.Argument, String())
        Dim web As New Web

        ' The server call runs off the UI thread. A failed result shows the server's message, and
        ' an empty reply means no rows. Both end the work before the spreadsheet is opened.
        web.Action = "DWTSpecial"
        web.ExtraArgs = args(0)
        web.ConnectToWebServer()
        If web.result = False Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            web = Nothing
            Exit Sub
        ElseIf web.serverMessage = "" Then
            MsgBox("There are no matching rows in the database!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            web = Nothing
            Exit Sub
        End If

        ' The reply holds one record per line-feed-separated line, with fields separated by pipes.
        Dim records() As String = web.serverMessage.Split(CType(vbLf, Char))
        Dim counter1 As Integer = 0
        Dim counter2 As Integer = 0
        Dim cells() As String
        web = Nothing

        cells = args(1).Split(CType("|", Char))

        Dim xls As New Excel

        ' Throwing here, rather than showing a message, hands the error to
        ' thread_RunWorkerCompleted through e.Error.
        If xls.OpenSpreadsheet(args(2)) = False Then
            Throw New IO.IOException("The spreadsheet file could not be opened!")
        End If

        xls.PrintGridLines(False)

        xls.SetMargin(Excel.MarginTypes.xlsTopMargin, 1.5)
        xls.SetMargin(Excel.MarginTypes.xlsLeftMargin, 1.5)
        xls.SetMargin(Excel.MarginTypes.xlsRightMargin, 1.5)
        xls.SetMargin(Excel.MarginTypes.xlsBottomMargin, 1.5)
        ' Order matters here: the data cells below use xlsFont0 and the headings use xlsFont1,
        ' which the second call defines.
        xls.SetFont("Arial", 9, Excel.FontFormatting.xlsNoFormat)
        xls.SetFont("Arial", 9, Excel.FontFormatting.xlsBold Or Excel.FontFormatting.xlsUnderline)   'Font 1 - Column Titles
        xls.SetColumnWidth(1, 11, 18)
        xls.SetFooter("Created using TABS")

        ' Headings go in row 1, with array index 0 in column 1.
        For counter1 = 0 To cells.GetUpperBound(0)
            xls.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont1, Excel.CellAlignment.xlsCentreAlign, Excel.CellHiddenLocked.xlsNormal, 1, counter1 + 1, cells(counter1))
        Next counter1

        ' Data starts at row 3, leaving row 2 blank. Record 0 lands in row 3, and its field at
        ' index 4 lands in column 5. Fields that pass IsNumeric are written as numbers, and
        ' everything else as text.
        For counter1 = 0 To records.GetUpperBound(0)
            cells = records(counter1).Split(CType("|", Char))
            For counter2 = 0 To cells.GetUpperBound(0)
                If IsNumeric(cells(counter2)) = True Then
                    xls.WriteValue(Excel.ValueTypes.xlsNumber, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, counter1 + 3, counter2 + 1, cells(counter2))
                Else
                    xls.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, counter1 + 3, counter2 + 1, cells(counter2))
                End If
            Next counter2
        Next counter1

        xls.CloseSpreadsheet()
        xls = Nothing

        ' The finished file is started with Process.Start only when the openExcelFile setting is
        ' on.
        If My.Settings.openExcelFile = True Then Process.Start(args(2))

    End Sub

    Private Sub thread_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted
        ' *****************************************************************************
        'CALLED BY:  thread.RunWorkerComplete EVENT
        '
        'PURPOSE:    ENABLE FORM (RUN IN MAIN FORMS THREAD)
        ' *****************************************************************************

        cmdOK.Enabled = True
        cmdCancel.Enabled = True
        frmMain.stopProgressBar()
        Me.Cursor = Cursors.Default
        ' Exceptions thrown in thread_DoWork, such as the spreadsheet failing to open, arrive here
        ' as e.Error and are shown after the form is re-enabled.
        If e.Error IsNot Nothing Then MsgBox(e.Error.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)

    End Sub
End Class
