''' <summary>
''' Data Warehouse > Table Export: one of the data warehouse's tables, every row of it, saved to a
''' spreadsheet under its column names on a background worker.
''' </summary>
Public Class frmDWTTableExport

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        comTable.Items.Clear()
        comTable.Items.Add("Select One")
        ' Selecting "Select One" before the web call keeps it selected even when loading fails.
        ' Table names are added after it.
        comTable.SelectedIndex = 0

        ' The table names, separated by "|".
        Dim web As New Web
        web.Action = "DWTTables"
        web.ExtraArgs = "&SubAction=ListTables"
        web.ConnectToWebServer()
        ' On failure the list keeps only "Select One", and cmdOK_Click refuses it.
        If web.result = False Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' An empty reply adds no tables.
        If web.serverMessage <> "" Then comTable.Items.AddRange(Split(web.serverMessage, "|"))
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If comTable.Text = "Select One" Then
            MsgBox("A table has not been selected!", MsgBoxStyle.Exclamation)
            comTable.Focus()
            Exit Sub
        End If

        sd.DefaultExt = "*.xls"
        sd.FileName = ""
        sd.Filter = "Microsoft Excel Spreadsheet (*.xls)|*.xls"
        If sd.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

        ' These stay disabled until RunWorkerCompleted, so the worker is never started twice.
        cmdOK.Enabled = False
        cmdCancel.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()
        frmMain.startProgressBar("Saving Data Warehouse results to spreadsheet ...")

        ' DoWork reads this array by position: 0 the table, 1 the file path.
        thread.RunWorkerAsync(New String() {comTable.Text, sd.FileName})
    End Sub

    ''' <summary>
    ''' Runs on the worker thread: the reply's first line is the column names, written as the header
    ''' row; its rows follow from row 3.
    ''' </summary>
    Private Sub thread_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork
        Dim args() As String = CType(e.Argument, String())

        Dim web As New Web
        web.Action = "DWTTables"
        ' The selected table name goes into the query as it is shown in the list.
        web.ExtraArgs = "&SubAction=Export&Table=" & args(0)
        web.ConnectToWebServer()
        If web.result = False Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim lines() As String = web.serverMessage.Split(vbLf)
        ' An upper bound of 0 means a single line, only the column names or an empty reply. For
        ' example, "A|B" plus a line feed and "x|y" gives bound 1 and is written.
        If lines.GetUpperBound(0) = 0 Then
            MsgBox("There are no matching rows in the database!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim xls As New Excel
        If xls.OpenSpreadsheet(args(1)) = False Then Exit Sub
        xls.PrintGridLines(False)
        xls.SetMargin(Excel.MarginTypes.xlsTopMargin, 1.5)
        xls.SetMargin(Excel.MarginTypes.xlsLeftMargin, 1.5)
        xls.SetMargin(Excel.MarginTypes.xlsRightMargin, 1.5)
        xls.SetMargin(Excel.MarginTypes.xlsBottomMargin, 1.5)
        xls.SetFont("Arial", 9, Excel.FontFormatting.xlsNoFormat)
        ' Unlike the other listings, the header font here is bold only.
        xls.SetFont("Arial", 9, Excel.FontFormatting.xlsBold)
        ' Widths are set for as many columns as the first line names. Four names set columns 1 to
        ' 4.
        xls.SetColumnWidth(1, lines(0).Split("|"c).Length, 18)
        xls.SetFooter("Created using TABS")

        For row As Integer = 0 To lines.GetUpperBound(0)
            Dim fields() As String = lines(row).Split("|"c)
            For col As Integer = 0 To fields.GetUpperBound(0)
                If row = 0 Then
                    xls.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont1, Excel.CellAlignment.xlsCentreAlign, Excel.CellHiddenLocked.xlsNormal, 1, col + 1, fields(col))
                Else
                    xls.WriteValue(If(IsNumeric(fields(col)), Excel.ValueTypes.xlsNumber, Excel.ValueTypes.xlsText), Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, row + 2, col + 1, fields(col))
                End If
            Next
        Next
        ' Closed before the optional Process.Start below, so the opened file is complete.
        xls.CloseSpreadsheet()

        If My.Settings.openExcelFile = True Then Process.Start(args(1))
    End Sub

    Private Sub thread_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted
        ' Restores what cmdOK_Click disabled, after any exit from DoWork.
        cmdOK.Enabled = True
        cmdCancel.Enabled = True
        frmMain.stopProgressBar()
        Me.Cursor = Cursors.Default
        If e.Error IsNot Nothing Then MsgBox(e.Error.Message, MsgBoxStyle.Exclamation)
    End Sub

End Class
