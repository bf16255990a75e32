' Builds a monthly Data Warehouse spreadsheet from a chosen month range, an optional grouping, up
' to nine trip and revenue columns and optional filters. On load it asks the web server for the
' station, suburban line and ticket class lists and fills the filter combos. cmdOK_Click checks
' the range, builds the query string and a pipe-delimited header line, and passes both with the
' save path and cardAction to the BackgroundWorker. thread_DoWork fetches the rows and writes them
' to an .xls file, and thread_RunWorkerCompleted restores the buttons. The grouping radio buttons
' switch filter combos on and off, and cmdOK_Click sends a filter only for an enabled combo that
' isn't showing "Select One".
Imports System.ComponentModel

Public Class frmDWTEMVMonthly

    ' frmDWTGoMonthly totals the Go Card trips the same way.
    Protected Overridable ReadOnly Property cardAction As String = "DWTEMV"
    Protected Overridable ReadOnly Property cardSubAction As String = "EMVMonthly"

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Must run before Me_Load adds the server lists, because it clears the four server-filled
    ''' combos back to the single "Select One" item that later code treats as index 0.
    ''' </summary>
    Private Sub resetGUI()

        ' Items 0 to 4 (sent as T1 to T5, the no-GST figures) start checked, and items 5 to 8 (T6
        ' to T9, inc GST) start unchecked.
        lbGo.SetItemChecked(0, True)
        lbGo.SetItemChecked(1, True)
        lbGo.SetItemChecked(2, True)
        lbGo.SetItemChecked(3, True)
        lbGo.SetItemChecked(4, True)
        lbGo.SetItemChecked(5, False)
        lbGo.SetItemChecked(6, False)
        lbGo.SetItemChecked(7, False)
        lbGo.SetItemChecked(8, False)

        ' SelectedIndex is zero-based while Month runs 1 to 12, so March (3) selects index 2.
        comStartMonth.SelectedIndex = Today.Month - 1
        comEndMonth.SelectedIndex = Today.Month - 1
        udStartYear.Value = Today.Year
        udEndYear.Value = Today.Year

        ' Checking rbNone raises rbNone_CheckedChanged, which enables every filter combo; the
        ' lines below do the same explicitly in case rbNone was already checked and no event
        ' fires.
        rbNone.Checked = True

        rbSuburbanLine.Checked = False
        rbTicketClass.Checked = False
        rbTravelDirection.Checked = False
        rbPassengerType.Checked = False
        rbOriginStation.Checked = False
        rbDestinationStation.Checked = False

        comSuburbanLine.Items.Clear()
        comSuburbanLine.Items.Add("Select One")

        comTicketClass.Items.Clear()
        comTicketClass.Items.Add("Select One")

        comOriginStation.Items.Clear()
        comOriginStation.Items.Add("Select One")

        comDestinationStation.Items.Clear()
        comDestinationStation.Items.Add("Select One")

        ' These two combos are not cleared or refilled here; index 0 is simply selected.
        comTravelDirection.SelectedIndex = 0

        comPassengerType.SelectedIndex = 0

        comSuburbanLine.Enabled = True
        comTicketClass.Enabled = True
        comOriginStation.Enabled = True
        comDestinationStation.Enabled = True
        comTravelDirection.Enabled = True
        comPassengerType.Enabled = True

    End Sub


    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        resetGUI()

        ' get list of stations

        Dim w As New Web
        w.Action = "DWTQR"
        w.ExtraArgs = "&SubAction=LoadDWT"
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            ' On failure the combos hold only "Select One", so selecting index 0 makes cmdOK_Click
            ' send no filter for them.
            comSuburbanLine.SelectedIndex = 0
            comTicketClass.SelectedIndex = 0
            comOriginStation.SelectedIndex = 0
            comDestinationStation.SelectedIndex = 0
            Exit Sub

        Else

            ' msg(1) and msg(2) are indexed with no length check, so the reply is expected to have
            ' at least three lines.
            Dim msg() As String = w.serverMessage.Split(ControlChars.Lf)

            ' stations list
            Dim s() As String
            ' An empty line adds nothing, leaving only the placeholder.
            If msg(0) <> "" Then
                s = Split(msg(0), "|")
                Me.comOriginStation.Items.AddRange(s)
                Me.comDestinationStation.Items.AddRange(s)

                ' to enable auto-complete
                Dim AutoSource As New AutoCompleteStringCollection()
                AutoSource.AddRange(s)
                ' The placeholder goes into the auto-complete source too, so typing it back still
                ' matches; both station combos share this one collection.
                AutoSource.Add("Select One")
                Me.comOriginStation.AutoCompleteCustomSource = AutoSource
                Me.comDestinationStation.AutoCompleteCustomSource = AutoSource
                AutoSource = Nothing

            End If

            ' suburban line
            If msg(1) <> "" Then s = Split(msg(1), "|") : Me.comSuburbanLine.Items.AddRange(s)

            ' ticket class
            If msg(2) <> "" Then s = Split(msg(2), "|") : Me.comTicketClass.Items.AddRange(s)

            w = Nothing


            ' Server items were appended after "Select One", so index 0 is always the placeholder
            ' here.
            comSuburbanLine.SelectedIndex = 0
            comTicketClass.SelectedIndex = 0
            comOriginStation.SelectedIndex = 0
            comDestinationStation.SelectedIndex = 0

        End If

    End Sub

    Private Sub linkCurrentMonth_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkCurrentMonth.LinkClicked
        comStartMonth.SelectedIndex = Today.Month - 1
        comEndMonth.SelectedIndex = comStartMonth.SelectedIndex
        udStartYear.Value = Today.Year
        udEndYear.Value = udStartYear.Value
    End Sub

    ''' <summary>
    ''' January wraps to December (index 11) of the previous year; otherwise Month - 2 gives the
    ''' previous month, e.g. May (5) gives index 3, April.
    ''' </summary>
    Private Sub linkLastMonth_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLastMonth.LinkClicked
        If Today.Month = 1 Then
            comStartMonth.SelectedIndex = 11
            udStartYear.Value = Today.Year - 1
        Else
            comStartMonth.SelectedIndex = Today.Month - 2
            udStartYear.Value = Today.Year
        End If
        comEndMonth.SelectedIndex = comStartMonth.SelectedIndex
        udEndYear.Value = udStartYear.Value
    End Sub

    ''' <summary>
    ''' Covers January of this year through the current month.
    ''' </summary>
    Private Sub linkThisYear_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkThisYear.LinkClicked
        comStartMonth.SelectedIndex = 0
        udStartYear.Value = Today.Year
        comEndMonth.SelectedIndex = Today.Month - 1
        udEndYear.Value = Today.Year
    End Sub

    Private Sub linkLastYear_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLastYear.LinkClicked
        comStartMonth.SelectedIndex = 0
        comEndMonth.SelectedIndex = 11
        udStartYear.Value = Today.Year - 1
        udEndYear.Value = Today.Year - 1
    End Sub

    ''' <summary>
    ''' Ends at the current month and starts at the following month one year back, giving 12 months
    ''' inclusive: in May that is June of last year to May. In December index + 1 would be 12, past
    ''' the last month, so it uses January to December of this year.
    ''' </summary>
    Private Sub linkLast12_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLast12.LinkClicked
        comEndMonth.SelectedIndex = Today.Month - 1
        udEndYear.Value = Today.Year
        If Today.Month = 12 Then
            comStartMonth.SelectedIndex = 0
            udStartYear.Value = Today.Year
        Else
            comStartMonth.SelectedIndex = comEndMonth.SelectedIndex + 1
            udStartYear.Value = udEndYear.Value - 1
        End If
    End Sub

    ''' <summary>
    ''' Starts at the same month a year earlier, so the range has 13 months inclusive; no December
    ''' case is needed because the index isn't incremented.
    ''' </summary>
    Private Sub linkLast13_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLast13.LinkClicked
        comEndMonth.SelectedIndex = Today.Month - 1
        udEndYear.Value = Today.Year
        comStartMonth.SelectedIndex = comEndMonth.SelectedIndex
        udStartYear.Value = udEndYear.Value - 1
    End Sub
    ''' <summary>
    ''' In December, January of last year through December is 24 months. Otherwise the range starts
    ''' the month after the current one, two years back: May gives June two years ago through May,
    ''' 24 months.
    ''' </summary>
    Private Sub linkLast24_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLast24.LinkClicked
        comEndMonth.SelectedIndex = Today.Month - 1
        udEndYear.Value = Today.Year
        If Today.Month = 12 Then
            comStartMonth.SelectedIndex = 0
            udStartYear.Value = Today.Year - 1
        Else
            comStartMonth.SelectedIndex = comEndMonth.SelectedIndex + 1
            udStartYear.Value = udEndYear.Value - 2
        End If
    End Sub

    ''' <summary>
    ''' year * 12 + index turns each month into one ordinal, so December of last year (12(Y-1)+11)
    ''' sorts before January of this year (12Y+0).
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' check order of dates
        If (udStartYear.Value * 12) + comStartMonth.SelectedIndex > (udEndYear.Value * 12) + comEndMonth.SelectedIndex Then
            MsgBox("The start month is after the end month!", MsgBoxStyle.Exclamation)
            TabControl1.SelectedIndex = 0
            comStartMonth.Focus()
            Exit Sub
        End If

        ' get user to specify a save file
        sd.DefaultExt = "*.xls"
        sd.FileName = ""
        sd.Filter = "Microsoft Excel Spreadsheet (*.xls)|*.xls"
        ' Cancel returns before any controls are disabled, so nothing needs restoring.
        If sd.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub

        ' disable go button, menu & activate progress bar
        cmdOK.Enabled = False
        ' These stay disabled until thread_RunWorkerCompleted turns them back on; that also stops
        ' a second RunWorkerAsync while the worker is busy, which would throw.
        cmdCancel.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        ' Refresh repaints the disabled buttons and wait cursor before the rest of the handler
        ' runs.
        Me.Refresh()
        frmMain.startProgressBar("Saving Data Warehouse results to spreadsheet ...")

        ' build command for web server and spreadsheet column header (not sent)
        Dim cmd As String = "&SubAction=" & cardSubAction
        ' h is never sent; it goes to the worker as p(1) and is split on "|" into the header cells
        ' of row 1.
        Dim h As Object = "Date"

        ' grouping
        If rbNone.Checked = True Then
            cmd += "&Group=None"
        End If
        ' Each checked grouping other than None adds one Group parameter and one header column
        ' right after Date, in the order these checks run.
        If rbSuburbanLine.Checked = True Then
            cmd += "&Group=SuburbanLine"
            h &= "|QR Suburban Line"
        End If
        If rbTicketClass.Checked = True Then
            cmd += "&Group=TicketClass"
            h &= "|Ticket Class"
        End If
        If rbTravelDirection.Checked = True Then
            cmd += "&Group=TravelDirection"
            h &= "|Travel Direction"
        End If
        If rbPassengerType.Checked = True Then
            cmd += "&Group=PassengerType"
            h &= "|Passenger Type"
        End If
        If rbOriginStation.Checked = True Then
            cmd += "&Group=OriginStation"
            h &= "|Origin Station"
        End If
        If rbDestinationStation.Checked = True Then
            cmd += "&Group=DestinationStation"
            h &= "|Destination Station"
        End If

        ' fields
        If lbGo.GetItemChecked(0) = True Then
            ' List item k maps to parameter T(k+1), and header names are appended in the same
            ' order; with nothing checked the header is just Date plus any grouping column.
            cmd += "&T1=Y"
            h &= "|Number of Trips"
        End If
        If lbGo.GetItemChecked(1) = True Then
            cmd += "&T2=Y"
            h &= "|Base Fare (no GST)"
        End If
        If lbGo.GetItemChecked(2) = True Then
            cmd += "&T3=Y"
            h &= "|Loyalty (no GST)"
        End If
        If lbGo.GetItemChecked(3) = True Then
            cmd += "&T4=Y"
            h &= "|Jalnonia Revenue (no GST)"
        End If
        If lbGo.GetItemChecked(4) = True Then
            cmd += "&T5=Y"
            h &= "|Translink Revenue (no GST)"
        End If
        If lbGo.GetItemChecked(5) = True Then
            cmd += "&T6=Y"
            h &= "|Base Fare (inc GST)"
        End If
        If lbGo.GetItemChecked(6) = True Then
            cmd += "&T7=Y"
            h &= "|Loyalty (inc GST)"
        End If
        If lbGo.GetItemChecked(7) = True Then
            cmd += "&T8=Y"
            h &= "|Jalnonia Revenue (inc GST)"
        End If
        If lbGo.GetItemChecked(8) = True Then
            cmd += "&T9=Y"
            h &= "|Translink Revenue (inc GST)"
        End If


        ' fields to search on
        If comSuburbanLine.Enabled AndAlso comSuburbanLine.Text <> "Select One" Then cmd += "&SuburbanLine=" + comSuburbanLine.Text.Replace("&", "|")
        ' "&" is swapped for "|" so a value containing "&" doesn't start a new parameter in the
        ' query string; PassengerType is sent unchanged.
        If comTicketClass.Enabled AndAlso comTicketClass.Text <> "Select One" Then cmd += "&TicketClass=" + comTicketClass.Text.Replace("&", "|")
        If comPassengerType.Enabled AndAlso comPassengerType.Text <> "Select One" Then cmd += "&PassengerType=" + comPassengerType.Text
        If comOriginStation.Enabled AndAlso comOriginStation.Text <> "Select One" Then cmd += "&OriginStation=" + comOriginStation.Text.Replace("&", "|")
        If comDestinationStation.Enabled AndAlso comDestinationStation.Text <> "Select One" Then cmd += "&DestinationStation=" + comDestinationStation.Text.Replace("&", "|")
        ' Only the first character of the direction text is sent.
        If comTravelDirection.Enabled AndAlso comTravelDirection.Text <> "Select One" Then cmd += "&TravelDirection=" + comTravelDirection.Text.Substring(0, 1)

        ' current month as a continuous number that can be incremented, by dropping any years in between start and end dates
        Dim thisMonth As Integer = (udStartYear.Value * 12) + comStartMonth.SelectedIndex
        ' These ordinals count the loop: it runs lastMonth - thisMonth times after the first
        ' month. November of year Y to February of Y+1 gives (12(Y+1)+1) - (12Y+10) = 3 more
        ' months.
        Dim lastMonth As Integer = (udEndYear.Value * 12) + comEndMonth.SelectedIndex

        ' note start year & month are not incremented so need to be grabbed before the loop starts
        Dim Dimension As String = comStartMonth.Text + " " + udStartYear.Value.ToString
        ' m is the one-based month and y its year; these, not thisMonth, drive the labels and
        ' dates. The first label uses the combo text, and later labels come from the Select Case
        ' below.
        Dim y As Integer = udStartYear.Value
        Dim m As Integer = comStartMonth.SelectedIndex + 1

        Dim startString As String = ""
        Dim endString As String = ""
        Dim lastDayOfMonth As Integer = 0

        ' Dates are day/month/year with the month zero-padded to two digits, so March of year Y
        ' starts "01/03/Y".
        If m.ToString.Length = 1 Then startString = "01/0" + m.ToString + "/" + y.ToString Else startString = "01/" + m.ToString + "/" + y.ToString
        ' DaysInMonth accounts for leap years, so February of a leap year ends on day 29.
        lastDayOfMonth = Date.DaysInMonth(y, m)
        If m.ToString.Length = 1 Then endString = lastDayOfMonth.ToString + "/0" + m.ToString + "/" + y.ToString Else endString = lastDayOfMonth.ToString + "/" + m.ToString + "/" + y.ToString
        ' Each month entry is "Name Year,start,end", and entries are joined by "|", e.g. "March
        ' Y,01/03/Y,31/03/Y|April Y,01/04/Y,30/04/Y".
        Dimension += "," + startString + "," + endString


        ' to let user select a range
        Do While thisMonth < lastMonth
            m += 1
            ' In a single-line If both colon-separated statements are conditional, so the year
            ' goes up only when December wraps to January.
            If m = 13 Then m = 1 : y += 1
            Select Case m
                Case 1
                    Dimension += "|January " + y.ToString
                Case 2
                    Dimension += "|February " + y.ToString
                Case 3
                    Dimension += "|March " + y.ToString
                Case 4
                    Dimension += "|April " + y.ToString
                Case 5
                    Dimension += "|May " + y.ToString
                Case 6
                    Dimension += "|June " + y.ToString
                Case 7
                    Dimension += "|July " + y.ToString
                Case 8
                    Dimension += "|August " + y.ToString
                Case 9
                    Dimension += "|September " + y.ToString
                Case 10
                    Dimension += "|October " + y.ToString
                Case 11
                    Dimension += "|November " + y.ToString
                Case 12
                    Dimension += "|December " + y.ToString
            End Select
            If m.ToString.Length = 1 Then startString = "01/0" + m.ToString + "/" + y.ToString Else startString = "01/" + m.ToString + "/" + y.ToString
            lastDayOfMonth = Date.DaysInMonth(y, m)
            If m.ToString.Length = 1 Then endString = lastDayOfMonth.ToString + "/0" + m.ToString + "/" + y.ToString Else endString = lastDayOfMonth.ToString + "/" + m.ToString + "/" + y.ToString
            Dimension += "," + startString + "," + endString
            ' thisMonth is only the loop counter; y and m already hold the month just added.
            thisMonth += 1
        Loop

        ' send the range
        cmd += "&DateRange=" + Dimension

        ' start new thread for the worker
        Dim p(3) As String
        p(0) = cmd
        p(1) = h
        p(2) = sd.FileName
        p(3) = cardAction
        ' The worker gets command, header, file path and action in p(0) to p(3), in the order
        ' thread_DoWork reads them.
        thread.RunWorkerAsync(p)

    End Sub

    ''' <summary>
    ''' Runs on a background thread; every Exit Sub here still ends in thread_RunWorkerCompleted, so
    ''' the form is restored on every return path.
    ''' </summary>
    Private Sub thread_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork

        ' breaks out parameters
        Dim p() As String = CType(e.Argument, String())

        ' get data
        Dim w As New Web
        w.Action = p(3)
        w.ExtraArgs = p(0)
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Exit Sub

        Else
            ' A successful but empty reply is treated as no matching rows, and no file is written.
            If w.serverMessage = "" Then
                MsgBox("There are no matching rows in the database!", MsgBoxStyle.Exclamation)
                w = Nothing
                Exit Sub
            Else

                ' breaks rows out into string arrays
                Dim s() As String = w.serverMessage.Split(ControlChars.Lf)
                Dim n As Integer = 0 ' row counter
                Dim i As Integer = 0 ' col counter
                w = Nothing

                ' open spreadsheet
                Dim h() As String = p(1).Split("|")
                Dim oXL As New Excel
                ' If the file can't be opened the worker returns with no message of its own.
                If Not oXL.OpenSpreadsheet(p(2)) Then Exit Sub

                ' set margins and print options
                oXL.PrintGridLines(False)
                oXL.SetMargin(Excel.MarginTypes.xlsTopMargin, 1.5)
                oXL.SetMargin(Excel.MarginTypes.xlsLeftMargin, 1.5)
                oXL.SetMargin(Excel.MarginTypes.xlsRightMargin, 1.5)
                oXL.SetMargin(Excel.MarginTypes.xlsBottomMargin, 1.5)

                ' set font options & column widths
                oXL.SetFont("Arial", 9, Excel.FontFormatting.xlsNoFormat)
                oXL.SetFont("Arial", 9, Excel.FontFormatting.xlsBold Or Excel.FontFormatting.xlsUnderline)
                oXL.SetColumnWidth(1, 11, 18)
                oXL.SetFooter("Created using TABS")

                ' print header
                For i = 0 To h.GetUpperBound(0)
                    ' The header goes in row 1 with xlsFont1; columns are one-based, so field i
                    ' lands in column i + 1.
                    oXL.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont1, Excel.CellAlignment.xlsCentreAlign, Excel.CellHiddenLocked.xlsNormal, 1, i + 1, h(i))
                Next

                ' rows
                For n = 0 To s.GetUpperBound(0)

                    ' break row out into array
                    h = s(n).Split("|")

                    ' columns
                    For i = 0 To h.GetUpperBound(0)
                        ' The type is chosen cell by cell: text that IsNumeric accepts is written
                        ' as a number, anything else as text.
                        If IsNumeric(h(i)) Then
                            oXL.WriteValue(Excel.ValueTypes.xlsNumber, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, n + 3, i + 1, h(i))
                        Else
                            oXL.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, n + 3, i + 1, h(i))
                        End If
                    Next

                Next

                ' close spreadsheet
                oXL.CloseSpreadsheet()
                ' The file is closed before the optional Process.Start, which opens it with
                ' whatever program the system has for that file type.
                oXL = Nothing

                ' open the spreadsheet (maybe)
                If My.Settings.openExcelFile = True Then Process.Start(p(2))

            End If

        End If

    End Sub

    ''' <summary>
    ''' BackgroundWorker raises this after DoWork ends; e.Error is set only when DoWork threw an
    ''' unhandled exception.
    ''' </summary>
    Private Sub thread_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted

        cmdOK.Enabled = True
        cmdCancel.Enabled = True
        frmMain.stopProgressBar()
        Me.Cursor = Cursors.Default
        If e.Error IsNot Nothing Then MsgBox(e.Error.Message, MsgBoxStyle.Exclamation)

    End Sub

    Private Sub rbNone_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbNone.CheckedChanged
        ' CheckedChanged fires on both checking and unchecking, so only the newly checked button
        ' sets the combo states; each handler sets all six combos, so the result doesn't depend on
        ' the previous choice.
        If rbNone.Checked Then
            comSuburbanLine.Enabled = True
            comTicketClass.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comTravelDirection.Enabled = True
            comPassengerType.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Disabling a combo doesn't reset it; cmdOK_Click skips the filter of any disabled combo.
    ''' </summary>
    Private Sub rbSuburbanLine_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSuburbanLine.CheckedChanged
        ' Grouping by suburban line turns off the line and ticket class filters; station,
        ' direction and passenger type stay usable.
        If rbSuburbanLine.Checked Then
            comSuburbanLine.Enabled = False
            comTicketClass.Enabled = False
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comTravelDirection.Enabled = True
            comPassengerType.Enabled = True
        End If
    End Sub

    Private Sub rbTicketClass_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTicketClass.CheckedChanged
        ' Grouping by ticket class turns off the line, class and both station filters.
        If rbTicketClass.Checked Then
            comSuburbanLine.Enabled = False
            comTicketClass.Enabled = False
            comOriginStation.Enabled = False
            comDestinationStation.Enabled = False
            comTravelDirection.Enabled = True
            comPassengerType.Enabled = True
        End If
    End Sub

    Private Sub rbTravelDirection_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTravelDirection.CheckedChanged
        ' Only the direction filter is turned off.
        If rbTravelDirection.Checked Then
            comSuburbanLine.Enabled = True
            comTicketClass.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comTravelDirection.Enabled = False
            comPassengerType.Enabled = True
        End If
    End Sub

    Private Sub rbPassengerType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPassengerType.CheckedChanged
        ' Only the passenger type filter is turned off.
        If rbPassengerType.Checked Then
            comSuburbanLine.Enabled = True
            comTicketClass.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comTravelDirection.Enabled = True
            comPassengerType.Enabled = False
        End If
    End Sub

    Private Sub rbOriginStation_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbOriginStation.CheckedChanged
        ' Grouping by origin turns off the line, class, origin and direction filters; destination
        ' and passenger type stay on.
        If rbOriginStation.Checked Then
            comSuburbanLine.Enabled = False
            comTicketClass.Enabled = False
            comOriginStation.Enabled = False
            comDestinationStation.Enabled = True
            comTravelDirection.Enabled = False
            comPassengerType.Enabled = True
        End If
    End Sub

    Private Sub rbDestinationStation_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbDestinationStation.CheckedChanged
        ' Mirrors the origin case: destination is off and origin stays on.
        If rbDestinationStation.Checked Then
            comSuburbanLine.Enabled = False
            comTicketClass.Enabled = False
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = False
            comTravelDirection.Enabled = False
            comPassengerType.Enabled = True
        End If
    End Sub

End Class
