''' <summary>
''' Data Warehouse > CBD vs. Suburban and Singles vs. Returns: each ticket class's (or ticket
''' type's) share of the passengers in each hour, day or month of a range, saved to a spreadsheet.
''' </summary>
Module DWTPercentages

    ' The server call and the spreadsheet run on a worker, as on the other data warehouse screens.
    Friend WithEvents worker As New System.ComponentModel.BackgroundWorker

    ' group is TicketClass or TicketType; period is Hourly, Daily or Monthly.
    Sub savePercentages(ByVal title As String, ByVal group As String, ByVal period As String)
        If worker.IsBusy Then Exit Sub
        Dim dateRange As String = ""
        Dim startDate As Date

        ' Months come as "Month Year,first day,last day", days as dd/MM/yyyy, joined by "|".
        If period = "Monthly" Then
            frmMonthRangeSelect.Text = title
            If frmMonthRangeSelect.ShowDialog() = DialogResult.Cancel Then Exit Sub
            With frmMonthRangeSelect
                startDate = New Date(CInt(.udStartYear.Value), .comStartMonth.SelectedIndex + 1, 1)
                Dim lastMonth As New Date(CInt(.udEndYear.Value), .comEndMonth.SelectedIndex + 1, 1)
                Dim thisMonth As Date = startDate
                Do While thisMonth <= lastMonth
                    If dateRange <> "" Then dateRange &= "|"
                    dateRange &= .comStartMonth.Items(thisMonth.Month - 1).ToString & " " & thisMonth.Year & "," &
                        thisMonth.ToString("dd/MM/yyyy") & "," & thisMonth.AddMonths(1).AddDays(-1).ToString("dd/MM/yyyy")
                    thisMonth = thisMonth.AddMonths(1)
                Loop
            End With
        Else
            frmDateRange.Text = title
            If frmDateRange.ShowDialog() = DialogResult.Cancel Then Exit Sub
            startDate = CDate(frmDateRange.txtTravelDate1.Text)
            Dim thisDay As Date = startDate
            dateRange = thisDay.ToString("dd/MM/yyyy")
            Do While thisDay < CDate(frmDateRange.txtTravelDate2.Text)
                thisDay = thisDay.AddDays(1)
                dateRange &= "|" & thisDay.ToString("dd/MM/yyyy")
            Loop
        End If

        With frmMain.sd
            .DefaultExt = "*.xls"
            .FileName = ""
            .Filter = "Microsoft Excel Spreadsheet (*.xls)|*.xls"
            If .ShowDialog = DialogResult.Cancel Then Exit Sub
        End With

        frmMain.startProgressBar("Saving Data Warehouse results to spreadsheet ...")
        ' As on the other ticket screens, sales from 1 November 2011 are asked of DWTTL.
        Dim action As String = If(startDate < New Date(2011, 11, 1), "DWTQR", "DWTTL")
        Dim headings As String = If(period = "Hourly", "Time", "Date") & "|" & If(group = "TicketClass", "Ticket Class", "Ticket Type") & "|Number of Passengers|Percentage"
        worker.RunWorkerAsync(New String() {action, "&SubAction=QRPercentages&Period=" & period & "&Group=" & group & "&DateRange=" & dateRange, headings, frmMain.sd.FileName})
    End Sub

    ' The arguments are the action, the query, the headings and the file.
    Private Sub worker_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles worker.DoWork
        Dim args() As String = CType(e.Argument, String())
        Dim myWeb As New Web
        myWeb.Action = args(0)
        myWeb.ExtraArgs = args(1)
        myWeb.ConnectToWebServer()
        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If myWeb.serverMessage = "" Then
            MsgBox("There are no matching rows in the database!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' A line a period and group: the period, the class or type, its passengers, its percentage.
        Dim headings() As String = args(2).Split("|"c)
        Dim rows() As String = myWeb.serverMessage.Split(CChar(vbLf))
        Dim xls As New Excel
        If xls.OpenSpreadsheet(args(3)) = False Then Exit Sub
        xls.PrintGridLines(False)
        xls.SetMargin(Excel.MarginTypes.xlsTopMargin, 1.5)
        xls.SetMargin(Excel.MarginTypes.xlsLeftMargin, 1.5)
        xls.SetMargin(Excel.MarginTypes.xlsRightMargin, 1.5)
        xls.SetMargin(Excel.MarginTypes.xlsBottomMargin, 1.5)
        xls.SetFont("Arial", 9, Excel.FontFormatting.xlsNoFormat)
        xls.SetFont("Arial", 9, Excel.FontFormatting.xlsBold)
        xls.SetColumnWidth(1, 11, 18)
        xls.SetFooter("Created using TABS")
        For col As Integer = 0 To headings.GetUpperBound(0)
            xls.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont1, Excel.CellAlignment.xlsCentreAlign, Excel.CellHiddenLocked.xlsNormal, 1, col + 1, headings(col))
        Next
        For row As Integer = 0 To rows.GetUpperBound(0)
            Dim fields() As String = rows(row).Split("|"c)
            For col As Integer = 0 To fields.GetUpperBound(0)
                xls.WriteValue(If(IsNumeric(fields(col)), Excel.ValueTypes.xlsNumber, Excel.ValueTypes.xlsText), Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, row + 3, col + 1, fields(col))
            Next
        Next
        xls.CloseSpreadsheet()

        If My.Settings.openExcelFile = True Then Process.Start(args(3))
    End Sub

    Private Sub worker_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles worker.RunWorkerCompleted
        frmMain.stopProgressBar()
    End Sub

End Module
