''' <summary>
''' Lets the user pick a range of whole months, then exports per-month totals for that range from a
''' web request into an .xls file. The start and end month combos hold indices 0 to 11, and the year
''' spinners hold the years. The shortcut links only set those four controls. cmdOK_Click checks the
''' range, builds a DateRange argument with one entry per month, and packs it with the headings and
''' target path into a string array for the background worker. thread_DoWork fetches rows using
''' totalsAction and writes the spreadsheet, and thread_RunWorkerCompleted then restores the
''' controls. Derived forms change only the three overridable properties.
''' </summary>
Public Class frmDWTWebRTMonthly

    ' The monthly totals of reservations, ticket books and postcodes are this form with another
    ' action, sub-action and headings.
    Protected Overridable ReadOnly Property totalsAction As String = "DWTWebRT"
    Protected Overridable ReadOnly Property totalsSubAction As String = "WebMonthly"
    ''' <summary>
    ''' Pipe-separated column titles. thread_DoWork splits them on "|" and writes title i into row
    ''' 1, column i + 1.
    ''' </summary>
    Protected Overridable ReadOnly Property totalsHeadings As String = "Date|Market Segment|Trips|Revenue"

    Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' Combo index = month - 1, so index 0 is January and index 11 is December.
    ''' </summary>
    Private Sub resetGUI()

        comStartMonth.SelectedIndex = (Today.Month - 1)
        comEndMonth.SelectedIndex = (Today.Month - 1)
        udStartYear.Value = Today.Year
        udEndYear.Value = Today.Year

    End Sub

    Private Sub Me_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        resetGUI()

    End Sub

    Private Sub linkCurrentMonth_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkCurrentMonth.LinkClicked

        comStartMonth.SelectedIndex = (Today.Month - 1)
        comEndMonth.SelectedIndex = comStartMonth.SelectedIndex
        udStartYear.Value = Today.Year
        udEndYear.Value = udStartYear.Value

    End Sub

    ''' <summary>
    ''' In January the previous month is December of last year (index 11). Otherwise it is index
    ''' Month - 2, e.g. index 1 (February) in March.
    ''' </summary>
    Private Sub linkLastMonth_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLastMonth.LinkClicked

        If Today.Month = 1 Then

            comStartMonth.SelectedIndex = 11
            udStartYear.Value = (Today.Year - 1)

        Else

            comStartMonth.SelectedIndex = (Today.Month - 2)
            udStartYear.Value = Today.Year

        End If

        comEndMonth.SelectedIndex = comStartMonth.SelectedIndex
        udEndYear.Value = udStartYear.Value

    End Sub

    Private Sub linkThisYear_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkThisYear.LinkClicked

        comStartMonth.SelectedIndex = 0
        udStartYear.Value = Today.Year
        comEndMonth.SelectedIndex = (Today.Month - 1)
        udEndYear.Value = Today.Year

    End Sub

    Private Sub linkLastYear_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLastYear.LinkClicked

        comStartMonth.SelectedIndex = 0
        comEndMonth.SelectedIndex = 11
        udStartYear.Value = Today.Year - 1
        udEndYear.Value = Today.Year - 1

    End Sub

    ''' <summary>
    ''' Twelve months ending with the current one. For May 2024 (index 4) the start is index 5 of
    ''' 2023, so June 2023 to May 2024. In December, end index + 1 would be 12, which is past the
    ''' last index, so the range becomes January to December of the same year.
    ''' </summary>
    Private Sub linkLast12_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLast12.LinkClicked

        comEndMonth.SelectedIndex = (Today.Month - 1)
        udEndYear.Value = Today.Year

        If Today.Month = 12 Then

            comStartMonth.SelectedIndex = 0
            udStartYear.Value = Today.Year

        Else

            comStartMonth.SelectedIndex = (comEndMonth.SelectedIndex + 1)
            udStartYear.Value = (udEndYear.Value - 1)

        End If

    End Sub

    ''' <summary>
    ''' Thirteen months inclusive: the current month a year ago through the current month. Start and
    ''' end share one index, so no wrap is needed.
    ''' </summary>
    Private Sub linkLast13_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLast13.LinkClicked

        comEndMonth.SelectedIndex = (Today.Month - 1)
        udEndYear.Value = Today.Year
        comStartMonth.SelectedIndex = comEndMonth.SelectedIndex
        udStartYear.Value = (udEndYear.Value - 1)

    End Sub

    ''' <summary>
    ''' Twenty-four months ending with the current one, e.g. May 2024 gives June 2022 to May 2024.
    ''' In December the start is January of the previous year.
    ''' </summary>
    Private Sub linkLast24_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLast24.LinkClicked

        comEndMonth.SelectedIndex = (Today.Month - 1)
        udEndYear.Value = Today.Year
        If Today.Month = 12 Then

            comStartMonth.SelectedIndex = 0
            udStartYear.Value = (Today.Year - 1)

        Else

            comStartMonth.SelectedIndex = comEndMonth.SelectedIndex + 1
            udStartYear.Value = udEndYear.Value - 2

        End If

    End Sub

    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click

        Dim MyArgs(2) As String
        Dim sArgument As String
        Dim sHeadings As Object

        ' Each month is turned into the ordinal year * 12 + index so ranges that cross a year
        ' compare correctly. Nov 2023 = 24286 and Feb 2024 = 24289, so that range is accepted.
        ' Equal ordinals (one month) are allowed.
        If (udStartYear.Value * 12) + comStartMonth.SelectedIndex > (udEndYear.Value * 12) + comEndMonth.SelectedIndex Then

            MsgBox("The start month is after the end month!", MsgBoxStyle.Exclamation)
            comStartMonth.Focus()

            Exit Sub

        End If

        sd.DefaultExt = "*.xls"
        sd.FileName = ""
        sd.Filter = "Microsoft Excel Spreadsheet (*.xls)|*.xls"
        ' Cancelling here returns before any control is disabled, so nothing needs restoring.
        If sd.ShowDialog = DialogResult.Cancel Then Exit Sub

        ' The buttons stay disabled until thread_RunWorkerCompleted re-enables them. This stops a
        ' second RunWorkerAsync call while the worker is busy, which would throw.
        cmdOK.Enabled = False
        cmdCancel.Enabled = False
        Cursor = Cursors.WaitCursor
        Refresh()

        frmMain.startProgressBar("Saving Data Warehouse results to spreadsheet ...")

        sArgument = "&SubAction=" & totalsSubAction
        sHeadings = totalsHeadings

        ' The loop below runs iEnd - iIndex times, once for each month after the start month.
        Dim iIndex = CInt((udStartYear.Value * 12) + comStartMonth.SelectedIndex)
        Dim iEnd = CInt((udEndYear.Value * 12) + comEndMonth.SelectedIndex)
        Dim sTitle = comStartMonth.Text & " " & udStartYear.Value.ToString

        Dim sYear = CInt(udStartYear.Value)
        Dim iMonth = comStartMonth.SelectedIndex + 1
        Dim sFirstDay = ""
        Dim sLastDay = ""
        Dim iLastDay = 0
        ' Dates are day/month/year with the month padded to two digits. DaysInMonth handles leap
        ' years, so February 2024 gives "01/02/2024" and "29/02/2024".
        If iMonth.ToString.Length = 1 Then sFirstDay = "01/0" & iMonth.ToString & "/" & sYear.ToString Else sFirstDay = "01/" & iMonth.ToString & "/" & sYear.ToString
        iLastDay = DateTime.DaysInMonth(sYear, iMonth)
        If iMonth.ToString.Length = 1 Then sLastDay = iLastDay.ToString & "/0" & iMonth.ToString & "/" & sYear.ToString Else sLastDay = iLastDay.ToString & "/" & iMonth.ToString & "/" & sYear.ToString
        ' Each month adds "Name Year,first,last", and months are joined by "|". For November 2023
        ' to January 2024 the result is "<start combo text> 2023,01/11/2023,30/11/2023|December
        ' 2023,01/12/2023,31/12/2023|January 2024,01/01/2024,31/01/2024". Only the first name
        ' comes from the combo text; the others come from the Select Case below.
        sTitle = sTitle & "," & sFirstDay & "," & sLastDay

        While iIndex < iEnd

            iMonth += 1
            ' Moving past December wraps to January and advances the year before the name and
            ' dates are built.
            If iMonth = 13 Then iMonth = 1 : sYear += 1
            Select Case iMonth
            Case 1
                sTitle = sTitle & "|" & "January " & sYear.ToString
            Case 2
                sTitle = sTitle & "|" & "February " & sYear.ToString
            Case 3
                sTitle = sTitle & "|" & "March " & sYear.ToString
            Case 4
                sTitle = sTitle & "|" & "April " & sYear.ToString
            Case 5
                sTitle = sTitle & "|" & "May " & sYear.ToString
            Case 6
                sTitle = sTitle & "|" & "June " & sYear.ToString
            Case 7
                sTitle = sTitle & "|" & "July " & sYear.ToString
            Case 8
                sTitle = sTitle & "|" & "August " & sYear.ToString
            Case 9
                sTitle = sTitle & "|" & "September " & sYear.ToString
            Case 10
                sTitle = sTitle & "|" & "October " & sYear.ToString
            Case 11
                sTitle = sTitle & "|" & "November " & sYear.ToString
            Case 12
                sTitle = sTitle & "|" & "December " & sYear.ToString
            End Select
            If iMonth.ToString.Length = 1 Then sFirstDay = "01/0" & iMonth.ToString & "/" & sYear.ToString Else sFirstDay = "01/" & iMonth.ToString & "/" & sYear.ToString
            iLastDay = DateTime.DaysInMonth(sYear, iMonth)
            If iMonth.ToString.Length = 1 Then sLastDay = iLastDay.ToString & "/0" & iMonth.ToString & "/" & sYear.ToString Else sLastDay = iLastDay.ToString & "/" & iMonth.ToString & "/" & sYear.ToString
            sTitle = sTitle & "," & sFirstDay & "," & sLastDay

            iIndex += 1

        End While

        sArgument = sArgument & "&DateRange=" & sTitle

        ' thread_DoWork reads these by the same indices: 0 is the extra request arguments, 1 is
        ' the headings and 2 is the spreadsheet path.
        MyArgs(0) = sArgument
        MyArgs(1) = sHeadings
        MyArgs(2) = sd.FileName()

        thread.RunWorkerAsync(MyArgs)

    End Sub

    ''' <summary>
    ''' Runs on the worker thread. A failed request or an empty reply shows a message and returns
    ''' normally. Any exception, such as the IOException below, reaches thread_RunWorkerCompleted as
    ''' e.Error.
    ''' </summary>
    Private Sub thread_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork

        Dim MyArgs As String() = CType(e.Argument, System.Array)
        Dim aSched As Web
        Dim sRows() As String
        Dim sChars() As String
        Dim i, j As Integer
        Dim oSettings As String()
        Dim xlsApp As Excel

        aSched = New Web

        aSched.Action = totalsAction
        aSched.ExtraArgs = MyArgs(0)

        ' After the call, result = False means serverMessage holds the error text. A true result
        ' with an empty message means there were no rows.
        aSched.ConnectToWebServer()

        If aSched.result = False Then

            MsgBox(aSched.serverMessage, MsgBoxStyle.Exclamation)
            aSched = Nothing
            Exit Sub

        Else

            If aSched.serverMessage = "" Then

                MsgBox("There are no matching rows in the database!", MsgBoxStyle.Exclamation)
                aSched = Nothing
                Exit Sub

            End If

        End If

        ' The reply has one row per line feed and one field per "|".
        sRows = aSched.serverMessage.Split(vbLf)

        i = 0
        j = 0

        aSched = Nothing

        oSettings = MyArgs(1).Split("|")

        xlsApp = New Excel

        ' Throwing here ends DoWork, and the message is shown by the completion handler.
        If xlsApp.OpenSpreadsheet(MyArgs(2)) = False Then

            Throw New IO.IOException("The spreadsheet file could not be opened!")

        End If

        xlsApp.PrintGridLines(False)
        xlsApp.SetMargin(Excel.MarginTypes.xlsTopMargin, 1.5)
        xlsApp.SetMargin(Excel.MarginTypes.xlsLeftMargin, 1.5)
        xlsApp.SetMargin(Excel.MarginTypes.xlsRightMargin, 1.5)
        xlsApp.SetMargin(Excel.MarginTypes.xlsBottomMargin, 1.5)

        ' Headings below are written with xlsFont1 and data cells with xlsFont0.
        xlsApp.SetFont("Arial", 9, Excel.FontFormatting.xlsNoFormat)
        xlsApp.SetFont("Arial", 9, Excel.FontFormatting.xlsBold)
        xlsApp.SetColumnWidth(1, 11, 18)

        xlsApp.SetFooter("Created using TABS")

        For i = 0 To oSettings.GetUpperBound(0)

            xlsApp.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont1, Excel.CellAlignment.xlsCentreAlign, Excel.CellHiddenLocked.xlsNormal, 1, i + 1, oSettings(i))

        Next

        ' Data starts at row 3, so row 2 stays empty under the headings, and field j goes to
        ' column j + 1. Each cell is written as a number only if IsNumeric accepts it. An empty
        ' field, such as one from a trailing line feed, is written as text.
        For i = 0 To sRows.GetUpperBound(0)

            sChars = sRows(i).Split("|")

            For j = 0 To sChars.GetUpperBound(0)

                If IsNumeric(sChars(j)) = True Then

                    xlsApp.WriteValue(Excel.ValueTypes.xlsNumber, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, i + 3, j + 1, sChars(j))

                Else

                    xlsApp.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, i + 3, j + 1, sChars(j))

                End If

            Next

        Next

        xlsApp.CloseSpreadsheet()
        xlsApp = Nothing

        ' When the setting is on, the new file is opened with its associated program.
        If My.Settings.openExcelFile = True Then System.Diagnostics.Process.Start(MyArgs(2))

    End Sub

    ''' <summary>
    ''' Runs after DoWork ends, whether it returned or threw. It undoes the changes made in
    ''' cmdOK_Click and reports any exception message.
    ''' </summary>
    Private Sub thread_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted

        cmdOK.Enabled = True
        cmdCancel.Enabled = True

        frmMain.stopProgressBar()

        Cursor = Cursors.Default

        If e.Error IsNot Nothing Then MsgBox(e.Error.Message, MsgBoxStyle.Exclamation)

    End Sub

End Class
