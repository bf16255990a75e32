''' <summary>
''' Lists the scan events of e-tickets in a scan date range, written to an .xls file on a background
''' worker.
''' </summary>
Public Class frmDWTETickets

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both dates start at today; unlike the daily form, this form loads no filter lists from the
    ''' server.
    ''' </summary>
    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtTravelDate1.Text = Today.ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")
    End Sub

    ''' <summary>
    ''' The date picked in frmDate comes back in remoteName.
    ''' </summary>
    Private Sub cmdDate1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate1.Click
        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtTravelDate1.Text = remoteName
        End If
    End Sub

    Private Sub cmdDate2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate2.Click
        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtTravelDate2.Text = remoteName
        End If
    End Sub

    ''' <summary>
    ''' Only digits and "/" can be typed. Control characters such as backspace pass through.
    ''' </summary>
    Private Sub Date_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTravelDate1.KeyPress, txtTravelDate2.KeyPress
        If Char.IsControl(e.KeyChar) Then Exit Sub

        Select Case e.KeyChar
            Case "0"c To "9"c, "/"c
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' One handler serves both boxes and passes the box that lost focus to formatDate.
    ''' </summary>
    Private Sub Date1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTravelDate1.LostFocus, txtTravelDate2.LostFocus
        formatDate(CType(sender, TextBox))
    End Sub

    ''' <summary>
    ''' Both links set the two ends to the same day, so the request covers a single day of scans.
    ''' </summary>
    Private Sub linkToday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkToday.LinkClicked
        txtTravelDate1.Text = Today.ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")
    End Sub

    Private Sub linkYesterday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkYesterday.LinkClicked
        txtTravelDate1.Text = Today.AddDays(-1).ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.AddDays(-1).ToString("dd/MM/yyyy")
    End Sub

    ''' <summary>
    ''' Runs the same date checks as the daily form but without switching tabs or setting an
    ''' earliest date. It then sends the two dates as they stand rather than a list of every day
    ''' between them.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        formatDate(txtTravelDate1)
        formatDate(txtTravelDate2)

        If txtTravelDate1.Text = "" Then
            MsgBox("A scan start date has not been entered!", MsgBoxStyle.Exclamation)
            txtTravelDate1.Focus()
            Exit Sub
        End If
        ' Text must be exactly 10 characters as well as a valid date, so "5/3/2024" is rejected.
        If txtTravelDate1.Text.Length <> 10 Or Not IsDate(txtTravelDate1.Text) Then
            MsgBox("Invalid scan start date entered!", MsgBoxStyle.Exclamation)
            txtTravelDate1.Focus()
            Exit Sub
        End If
        If txtTravelDate2.Text = "" Then
            MsgBox("A scan end date has not been entered!", MsgBoxStyle.Exclamation)
            txtTravelDate2.Focus()
            Exit Sub
        End If
        If txtTravelDate2.Text.Length <> 10 Or Not IsDate(txtTravelDate2.Text) Then
            MsgBox("Invalid scan end date entered!", MsgBoxStyle.Exclamation)
            txtTravelDate2.Focus()
            Exit Sub
        End If
        ' Equal dates pass, giving a single-day range.
        If CDate(txtTravelDate1.Text) > CDate(txtTravelDate2.Text) Then
            MsgBox("The start date is after the end date!", MsgBoxStyle.Exclamation)
            txtTravelDate2.Focus()
            Exit Sub
        End If

        sd.DefaultExt = "*.xls"
        sd.FileName = ""
        sd.Filter = "Microsoft Excel Spreadsheet (*.xls)|*.xls"
        ' Cancelling exits before the buttons are disabled, so the form stays usable.
        If sd.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

        ' These stay disabled until RunWorkerCompleted, so the worker is never started twice.
        cmdOK.Enabled = False
        cmdCancel.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()
        ' RunWorkerCompleted calls stopProgressBar to end this.
        frmMain.startProgressBar("Saving Data Warehouse results to spreadsheet ...")

        ' For example, 01/03/2024 to 02/03/2024 gives
        ' "&SubAction=ScanEvents&StartDate=01/03/2024&EndDate=02/03/2024".
        Dim query As String = "&SubAction=ScanEvents"
        query &= "&StartDate=" & txtTravelDate1.Text
        query &= "&EndDate=" & txtTravelDate2.Text

        ' The seven header names are written in this order, and each reply line's fields are
        ' written in the same column order under them.
        Dim headers As String = "Booking ID|Ticket Number|Travel Date"
        headers &= "|Origin Scan Station|Origin Scan Time|Destination Scan Station|Destination Scan Time"

        ' DoWork reads this array by position: 0 the query, 1 the header, 2 the file path.
        Dim args(2) As String
        args(0) = query
        args(1) = headers
        args(2) = sd.FileName
        thread.RunWorkerAsync(args)

    End Sub

    ''' <summary>
    ''' Runs on the worker thread: fetches the rows and writes them under the header row. Every
    ''' early exit still raises RunWorkerCompleted, which restores the form.
    ''' </summary>
    Private Sub thread_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork

        ' 0 is the query arguments, 1 the "|"-separated headers, 2 the file path.
        Dim args() As String = CType(e.Argument, String())

        ' Unlike the daily form, the web action here is fixed rather than passed in the argument
        ' array.
        Dim web As New Web
        web.Action = "DWTETicket"
        web.ExtraArgs = args(0)
        web.ConnectToWebServer()

        If web.result = False Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            web = Nothing
            Exit Sub
        End If

        ' An empty reply means no scans matched, so no file is written.
        If web.serverMessage = "" Then
            MsgBox("There are no matching rows in the database!", MsgBoxStyle.Exclamation)
            web = Nothing
            Exit Sub
        End If

        ' One line a row, its fields separated by "|" in header order.
        Dim lines() As String = web.serverMessage.Split(vbLf)
        Dim row As Integer = 0
        Dim col As Integer = 0
        ' The reply has already been split into lines, so the Web object is no longer needed.
        web = Nothing

        ' fields holds the header names first; the row loop reuses it for each line's values.
        Dim fields() As String = args(1).Split("|"c)

        Dim xls As New Excel
        ' If the file cannot be opened, the sub ends silently, and RunWorkerCompleted still
        ' restores the form.
        If xls.OpenSpreadsheet(args(2)) = False Then Exit Sub

        xls.PrintGridLines(False)
        xls.SetMargin(Excel.MarginTypes.xlsTopMargin, 1.5)
        xls.SetMargin(Excel.MarginTypes.xlsLeftMargin, 1.5)
        xls.SetMargin(Excel.MarginTypes.xlsRightMargin, 1.5)
        xls.SetMargin(Excel.MarginTypes.xlsBottomMargin, 1.5)
        xls.SetFont("Arial", 9, Excel.FontFormatting.xlsNoFormat)
        xls.SetFont("Arial", 9, Excel.FontFormatting.xlsBold Or Excel.FontFormatting.xlsUnderline)
        xls.SetColumnWidth(1, 11, 18)
        xls.SetFooter("Created using TABS")

        ' The header goes in row 1 and the data from row 3.
        For col = 0 To fields.GetUpperBound(0)
            ' Columns are 1-based, so header field col goes to column col + 1 in row 1.
            xls.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont1, Excel.CellAlignment.xlsCentreAlign, Excel.CellHiddenLocked.xlsNormal, 1, col + 1, fields(col))
        Next

        ' Line row goes to sheet row row + 3; for example, the first line goes to row 3 and row 2
        ' stays empty.
        For row = 0 To lines.GetUpperBound(0)
            fields = lines(row).Split("|"c)
            For col = 0 To fields.GetUpperBound(0)
                ' A booking ID or ticket number made only of digits passes IsNumeric and is
                ' written as a number cell, while scan times and station names are written as
                ' text.
                If IsNumeric(fields(col)) Then
                    xls.WriteValue(Excel.ValueTypes.xlsNumber, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, row + 3, col + 1, fields(col))
                Else
                    xls.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, row + 3, col + 1, fields(col))
                End If
            Next
        Next

        xls.CloseSpreadsheet()
        xls = Nothing

        ' When the setting is on, the saved file is opened with the program the system associates
        ' with .xls.
        If My.Settings.openExcelFile = True Then Process.Start(args(2))

    End Sub

    ''' <summary>
    ''' This runs after DoWork returns or throws, re-enabling the buttons and ending the progress
    ''' bar before showing any exception that DoWork did not handle.
    ''' </summary>
    Private Sub thread_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted
        cmdOK.Enabled = True
        cmdCancel.Enabled = True
        frmMain.stopProgressBar()
        Me.Cursor = Cursors.Default
        If e.Error IsNot Nothing Then MsgBox(e.Error.Message, MsgBoxStyle.Exclamation)
    End Sub

End Class
