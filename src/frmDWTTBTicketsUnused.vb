''' <summary>
''' Exports unused tickets to a spreadsheet. On load it fills a customer combo box from the web
''' server, with "Select One" as the entry that means all customers. cmdOK_Click asks for a save
''' path and builds a three-element argument array: the query filter, the pipe-separated column
''' titles and the file path. It hands this array to the background worker, and thread_DoWork reads
''' the elements by the same indices, fetches the rows and writes the sheet.
''' thread_RunWorkerCompleted undoes the UI changes made in cmdOK_Click and reports any exception
''' thrown during the export.
''' </summary>
Public Class frmDWTTBTicketsUnused

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub Me_Load(sender As Object, e As EventArgs) Handles Me.Load


        comCustomer.Items.Clear()
        comCustomer.Items.Add("Select One")

        Dim wC As Web = New Web
        wC.Action = "DWTTicketBooks"
        wC.ExtraArgs = "&SubAction=LoadItemised"
        wC.ConnectToWebServer()

        If Not wC.result Then
            MsgBox(wC.serverMessage, MsgBoxStyle.Exclamation)
            wC = Nothing
            Exit Sub
        End If

        ' The reply is split into lines on line feeds; the customer list is taken from the second
        ' line (index 1), with names separated by pipes.
        Dim vS() As String = wC.serverMessage.Split(vbLf)

        If vS(1) <> "" Then

            Dim arrCustomers() As String = Split(vS(1), "|")
            comCustomer.Items.AddRange(arrCustomers)

            Dim theseCustomers As AutoCompleteStringCollection = New AutoCompleteStringCollection()
            theseCustomers.AddRange(arrCustomers)
            ' The placeholder is added to the autocomplete source too, so typing it back still
            ' matches an entry.
            theseCustomers.Add("Select One")
            comCustomer.AutoCompleteCustomSource = theseCustomers
            theseCustomers = Nothing

        End If

        wC = Nothing

        ' The placeholder was added first, so this selects index 0 whether or not any customers
        ' were loaded.
        comCustomer.SelectedIndex = comCustomer.Items.IndexOf("Select One")

    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click

        sd.DefaultExt = "*.xls"
        sd.FileName = ""
        sd.Filter = "Microsoft Excel Spreadsheet (*.xls)|*.xls"
        If sd.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

        ' The buttons stay disabled until RunWorkerCompleted, so RunWorkerAsync cannot be called
        ' again while the worker is still busy.
        cmdOK.Enabled = False
        cmdCancel.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()
        frmMain.startProgressBar("Saving Data Warehouse results to spreadsheet ...")

        Dim filterText As String = "&SubAction=UnusedTickets"
        ' Ampersands in the name are sent as pipes, and then the value is percent-escaped so it
        ' stays a single query argument, e.g. "A&B" becomes "A|B" and then "A%7CB".
        If comCustomer.Text <> "Select One" Then filterText &= "&Customer=" & Uri.EscapeDataString(comCustomer.Text.Replace("&", "|"))

        Dim titles As String = "Customer|Sale ID|Ticket ID"

        Dim argument(2) As String

        argument(0) = filterText
        argument(1) = titles
        argument(2) = sd.FileName

        thread.RunWorkerAsync(argument)

    End Sub

    Private Sub thread_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork

        Dim argument() As String = e.Argument

        Dim w As Web = New Web
        w.Action = "DWTTBTicket"
        w.ExtraArgs = argument(0)

        w.ConnectToWebServer()

        If Not w.result Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            ' Jumping to the end still lets the worker finish normally, so RunWorkerCompleted
            ' restores the form.
            GoTo thread_DoWorkEnd
        End If

        If w.serverMessage = "" Then
            MsgBox("There are no matching rows in the database!", MsgBoxStyle.Exclamation)
            GoTo thread_DoWorkEnd
        End If

        ' Each line of the reply is one spreadsheet row, and its fields are separated by pipes.
        Dim vData() As String = w.serverMessage.Split(vbLf)
        Dim i As Integer = 0
        Dim ii As Integer = 0

        w = Nothing

        Dim vTitles() As String = argument(1).Split("|")
        Dim vValues() As String

        Dim ex As Excel = New Excel

        ' This error still raises RunWorkerCompleted, which restores the buttons and cursor and
        ' shows it.
        If Not ex.OpenSpreadsheet(argument(2)) Then Throw New IO.IOException("The spreadsheet file could not be opened!")

        ex.PrintGridLines(False)

        ex.SetMargin(Excel.MarginTypes.xlsTopMargin, 1.5)
        ex.SetMargin(Excel.MarginTypes.xlsLeftMargin, 1.5)
        ex.SetMargin(Excel.MarginTypes.xlsRightMargin, 1.5)
        ex.SetMargin(Excel.MarginTypes.xlsBottomMargin, 1.5)
        ex.SetFont("Arial", 9, Excel.FontFormatting.xlsNoFormat)
        ex.SetFont("Arial", 9, CType(5, Excel.FontFormatting))
        ex.SetColumnWidth(1, 11, 18)
        ex.SetFooter("Created using TABS")

        ' The titles go in row 1, with 1-based columns (title i goes in column i + 1).
        For i = 0 To vTitles.GetUpperBound(0)
            ex.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont1, Excel.CellAlignment.xlsCentreAlign, Excel.CellHiddenLocked.xlsNormal, 1L, i + 1, vTitles(i))
        Next

        ' Data starts at row 3 and row 2 stays blank: vData(0) goes to row 3, vData(1) to row 4.
        For i = 0 To vData.GetUpperBound(0)
            vValues = vData(i).Split("|")
            For ii = 0 To vValues.GetUpperBound(0)
                ' Fields that look numeric, such as a sale ID "1042", are written as numbers; all
                ' other fields are written as text.
                If IsNumeric(vValues(ii)) Then
                    ex.WriteValue(Excel.ValueTypes.xlsNumber, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, i + 3, ii + 1, vValues(ii))
                Else
                    ex.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, i + 3, ii + 1, vValues(ii))
                End If
            Next
        Next

        ex.CloseSpreadsheet()
        ex = Nothing
        ' When the setting is on, the saved file is opened in whatever application is associated
        ' with it.
        If My.Settings.openExcelFile Then System.Diagnostics.Process.Start(argument(2))

thread_DoWorkEnd:

    End Sub

    Private Sub thread_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted

        cmdOK.Enabled = True
        cmdCancel.Enabled = True
        frmMain.stopProgressBar()
        Me.Cursor = Cursors.Default
        ' e.Error holds any exception thrown in DoWork, such as the IOException raised when the
        ' spreadsheet cannot be opened.
        If e.Error IsNot Nothing Then MsgBox(e.Error.Message, MsgBoxStyle.Exclamation)

    End Sub

End Class
