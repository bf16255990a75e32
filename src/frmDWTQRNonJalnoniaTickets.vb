' Exports data warehouse sale records that match the chosen filters to a spreadsheet file. On load
' the form asks the web server for station, suburban line, ticket class and staff lists and adds
' them to combo boxes behind a leading "Select One" entry. The OK handler checks both dates, asks
' for a save path, builds a query string from each filter not left at "Select One", picks one of
' two server actions with a matching heading row, and hands all four values to the background
' worker. The worker fetches pipe-delimited rows and writes them to the sheet. The completed
' handler then restores the buttons, cursor and progress bar and reports any error.
Option Explicit On

Imports System.Math

Public Class frmDWTQRNonJalnoniaTickets

    ' frmDWTQRNonTicketedTravel lists the travel that has no ticket number the same way.
    Protected Overridable ReadOnly Property listingSubAction As String = "QRNonJalnonia"

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Empties every server-filled combo down to a single "Select One" entry, so the load handler's
    ''' AddRange appends after it and index 0 always means no filter; the fixed-list combos keep
    ''' their items and only return to their first entry.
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
        comSellingStation.Items.Clear()
        comSellingStation.Items.Add("Select One")
        comStaff.Items.Clear()
        comStaff.Items.Add("Select One")

        comTicketType.SelectedIndex = 0
        comTravelDirection.SelectedIndex = 0
        comMachineType.SelectedIndex = 0
        comSalePoint.SelectedIndex = 0
        comPassengerType.SelectedIndex = 0

    End Sub

    Private Sub Me_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Clear all fields
        resetGUI()

        ' Load all non-criteria control values into each control
        Dim QRConnect As New Web
        ' The lookup lists always come from the DWTQR action with the LoadDWT subaction, whatever
        ' listingSubAction is.
        QRConnect.Action = "DWTQR"
        QRConnect.ExtraArgs = "&SubAction=LoadDWT"
        QRConnect.ConnectToWebServer()
        If Not QRConnect.result Then
            MsgBox(QRConnect.serverMessage, MsgBoxStyle.Exclamation)
            QRConnect = Nothing
            Return
        End If
        ' The reply is read as four line-feed separated lines, each pipe-delimited: stations,
        ' suburban lines, ticket classes, then staff.
        Dim lines() As String = QRConnect.serverMessage.Split(vbLf)
        Dim parts() As String

        ' An empty line adds nothing, so that combo keeps only "Select One".
        If lines(0) <> "" Then
            parts = Split(lines(0), "|")
            comOriginStation.Items.AddRange(parts)
            comDestinationStation.Items.AddRange(parts)
            comSellingStation.Items.AddRange(parts)

            ' Load custom auto complete list
            Dim acsc As New AutoCompleteStringCollection
            ' One collection is shared by all three station combos; "Select One" is added so
            ' typing can get back to the no-filter value.
            acsc.AddRange(parts)
            acsc.Add("Select One")
            comOriginStation.AutoCompleteCustomSource = acsc
            comDestinationStation.AutoCompleteCustomSource = acsc
            comSellingStation.AutoCompleteCustomSource = acsc
            acsc = Nothing

        End If

        If lines(1) <> "" Then
            parts = Split(lines(1), "|")
            comSuburbanLine.Items.AddRange(parts)
        End If

        If lines(2) <> "" Then
            parts = Split(lines(2), "|")
            comTicketClass.Items.AddRange(parts)
        End If

        If lines(3) <> "" Then
            parts = Split(lines(3), "|")
            comStaff.Items.AddRange(parts)

            ' Load custom auto complete list
            Dim acsc As New AutoCompleteStringCollection
            acsc.AddRange(parts)
            acsc.Add("Select One")
            comStaff.AutoCompleteCustomSource = acsc
            acsc = Nothing

        End If

        QRConnect = Nothing

        ' Index 0 is the "Select One" entry that cmdOK_Click treats as no filter.
        comSuburbanLine.SelectedIndex = 0
        comTicketClass.SelectedIndex = 0
        comOriginStation.SelectedIndex = 0
        comDestinationStation.SelectedIndex = 0
        comSellingStation.SelectedIndex = 0
        comStaff.SelectedIndex = 0

    End Sub

    Private Sub cmdDate1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate1.Click
        ' Display default date
        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The chosen date is read from remoteName once the dialog returns OK.
            txtTravelDate1.Text = remoteName
        End If
    End Sub

    ''' <summary>
    ''' Control keys such as Backspace pass straight through; digits and '/' are accepted, and any
    ''' other key is swallowed by setting Handled.
    ''' </summary>
    Private Sub Date_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTravelDate1.KeyPress, txtTravelDate2.KeyPress

        ' Only accept numbers and forward slash
        If Char.IsControl(e.KeyChar) Then
            Exit Sub
        End If

        Select Case e.KeyChar
            Case "0"c To "9"c, "/"c
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Handles both date boxes, so sender is whichever box lost focus.
    ''' </summary>
    Private Sub Date1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTravelDate1.LostFocus, txtTravelDate2.LostFocus
        ' Format dates
        formatDate(sender)
    End Sub

    Private Sub linkToday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkToday.LinkClicked

        ' Both dates get the same value, giving a one-day range.
        txtTravelDate1.Text = Today.ToString("dd/MM/yyyy")
        txtTravelDate2.Text = txtTravelDate1.Text

    End Sub

    Private Sub linkYesterday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkYesterday.LinkClicked

        txtTravelDate1.Text = (Today.AddDays(-1)).ToString("dd/MM/yyyy")
        txtTravelDate2.Text = txtTravelDate1.Text

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' Format as necessary
        formatDate(txtTravelDate1)
        ' formatDate runs on both boxes first, so the checks below see the text it leaves rather
        ' than what was typed.
        formatDate(txtTravelDate2)

        If txtTravelDate1.Text = "" Then
            MsgBox("A sale start date has not been entered!", MsgBoxStyle.Exclamation)
            txtTravelDate1.Focus()
            Exit Sub
        End If
        ' Exactly ten characters is the length of the dd/MM/yyyy pattern the form itself writes;
        ' anything shorter or longer is refused before IsDate runs.
        If Not txtTravelDate1.Text.Length = 10 Then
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
        If Not txtTravelDate2.Text.Length = 10 Then
            MsgBox("Invalid sale end date entered!", MsgBoxStyle.Exclamation)
            txtTravelDate2.Focus()
            Exit Sub
        End If
        If Not IsDate(txtTravelDate2.Text) Then
            MsgBox("Invalid sale end date entered!", MsgBoxStyle.Exclamation)
            txtTravelDate2.Focus()
            Exit Sub
        End If

        ' CDate parses using the current culture; equal start and end dates pass.
        If CDate(txtTravelDate1.Text) > CDate(txtTravelDate2.Text) Then
            MsgBox("The start date is after the end date!", MsgBoxStyle.Exclamation)
            txtTravelDate2.Focus()
            Exit Sub
        End If

        ' Get path to save file
        sd.DefaultExt = "*.xls"
        sd.FileName = ""
        sd.Filter = "Microsoft Excel Spreadsheet (*.xls)|*.xls"
        ' Cancelling here returns before the buttons are disabled or any work starts.
        If sd.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        ' Disable OK and Cancel buttons
        cmdOK.Enabled = False
        cmdCancel.Enabled = False

        ' Show hourglass
        Cursor = Cursors.WaitCursor
        Me.Refresh()

        ' Start progress bar
        frmMain.startProgressBar("Saving Data Warehouse results to spreadsheet ...")

        ' Prepare query string for server side script
        Dim pass As String = "&SubAction=" & listingSubAction

        If comSuburbanLine.Text <> "Select One" Then
            ' Ampersands are swapped for pipes so a value cannot split into extra query
            ' parameters; for example "A & B" is sent as "A | B". Only these free-text lists get
            ' the swap.
            pass &= "&SuburbanLine=" & comSuburbanLine.Text.Replace("&", "|")
        End If
        If comTicketClass.Text <> "Select One" Then
            pass &= "&TicketClass=" & comTicketClass.Text.Replace("&", "|")
        End If
        If comTicketType.Text <> "Select One" Then
            pass &= "&TicketType=" & comTicketType.Text
        End If
        If comPassengerType.Text <> "Select One" Then
            pass &= "&PassengerType=" & comPassengerType.Text
        End If
        If comOriginStation.Text <> "Select One" Then
            pass &= "&OriginStation=" & comOriginStation.Text.Replace("&", "|")
        End If
        If comDestinationStation.Text <> "Select One" Then
            pass &= "&DestinationStation=" & comDestinationStation.Text.Replace("&", "|")
        End If
        If comSellingStation.Text <> "Select One" Then
            pass &= "&SellingStation=" & comSellingStation.Text.Replace("&", "|")
        End If
        If comTravelDirection.Text <> "Select One" Then
            ' Only the first character of the direction is sent; for example, a value of "Inbound"
            ' would be sent as "I".
            pass &= "&TravelDirection=" & comTravelDirection.Text.Substring(0, 1)
        End If
        If comMachineType.Text <> "Select One" Then
            pass &= "&MachineType=" & comMachineType.Text
        End If
        If comSalePoint.Text <> "Select One" Then
            pass &= "&SalePoint=" & comSalePoint.Text
        End If
        If comStaff.Text <> "Select One" Then
            pass &= "&Staff=" & comStaff.Text
        End If

        ' The dates are always sent, as the validated text.
        pass &= "&StartDate=" & txtTravelDate1.Text
        pass &= "&EndDate=" & txtTravelDate2.Text

        Dim heading As String = ""
        Dim sub_action As String = "DWTQR"

        ' Sale Date + Staff => DWTTL
        Dim myValidRecordStart As New DateTime(2011, 11, 1)
        Dim myQueryStartDate As Date = CDate(txtTravelDate1.Text)
        ' The action switches to DWTTL when the start date is on or after the fixed cutoff, or
        ' (below) when a staff member is chosen; only queries starting before the cutoff with no
        ' staff filter stay on DWTQR.
        If Not myQueryStartDate < myValidRecordStart Then

            sub_action = "DWTTL"

        End If

        If comStaff.Text <> "Select One" Then

            sub_action = "DWTTL"

        End If

        ' The heading becomes row 1 of the sheet: 16 columns for DWTQR and 29 for DWTTL.
        If sub_action = "DWTQR" Then

            heading = "Origin Station|Destination Station|Machine Type|Machine Number"
            heading &= "|Selling Station|Sale Date|Sale Time|Ticket Number|Ticket Type"
            heading &= "|Passenger Type|Passenger Count|Paid Fare|Calculated Fare"
            heading &= "|QR Fare Component|Jalnonia Fare Component|Trip Count"

        Else

            heading = "Sale Date|Sale Time|Facility ID|Selling Station"
            heading &= "|Machine Type|Machine Number|Origin Stop ID|Origin Station|Destination Stop ID"
            heading &= "|Destination Station|Employee ID|Ticket Number|Ticket Type|Passenger Type|Passenger Count|Product Name"
            heading &= "|Paid Fare|Calculated Fare|QR Fare Component|Jalnonia Fare Component|Trip Count"
            heading &= "|Payment 1 Description|Payment 1 Amount"
            heading &= "|Payment 2 Description|Payment 2 Amount"
            heading &= "|Payment 3 Description|Payment 3 Amount"
            heading &= "|Payment 4 Description|Payment 4 Amount"

        End If

        ' Start thread
        Dim mySettings(3) As String
        ' The slot order is fixed, because thread_DoWork reads by index: 0 query string, 1
        ' heading, 2 file path, 3 action.
        mySettings(0) = pass
        mySettings(1) = heading
        mySettings(2) = sd.FileName
        mySettings(3) = sub_action
        thread.RunWorkerAsync(mySettings)

    End Sub

    Private Sub thread_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork

        ' Connect to server and get results
        Dim lines() As String, columns() As String
        ' e.Argument is the four-slot array from cmdOK_Click; slot 3 picks the server action and
        ' slot 0 carries the filters.
        Dim settings() As String = e.Argument
        Dim TABSConnect As New Web
        TABSConnect.Action = settings(3)
        TABSConnect.ExtraArgs = settings(0)
        TABSConnect.ConnectToWebServer()
        ' Leaving early here still counts as normal completion, so the completed handler restores
        ' the form and shows no second message.
        If Not TABSConnect.result Then
            MsgBox(TABSConnect.serverMessage, MsgBoxStyle.Exclamation)
            TABSConnect = Nothing
            Exit Sub
        End If

        ' An empty reply means no rows, and no spreadsheet file is created.
        If TABSConnect.serverMessage = "" Then
            MsgBox("There are no matching rows in the database!", MsgBoxStyle.Exclamation)
            TABSConnect = Nothing
            Exit Sub
        End If
        lines = TABSConnect.serverMessage.Split(vbLf)

        ' No longer need this object
        TABSConnect = Nothing

        ' Big loop coming up!
        Dim i As Integer, k As Integer
        Dim heading() As String = settings(1).Split("|")
        Dim myExcel As New Excel
        ' If the file cannot be opened, the worker ends with this error, which the completed
        ' handler shows after it resets the form.
        If Not myExcel.OpenSpreadsheet(settings(2)) Then
            Throw New IO.IOException("The spreadsheet file could not be opened!")
        End If

        myExcel.PrintGridLines(False)
        myExcel.SetMargin(Excel.MarginTypes.xlsTopMargin, 1.5)
        myExcel.SetMargin(Excel.MarginTypes.xlsLeftMargin, 1.5)
        myExcel.SetMargin(Excel.MarginTypes.xlsRightMargin, 1.5)
        myExcel.SetMargin(Excel.MarginTypes.xlsBottomMargin, 1.5)
        myExcel.SetFont("Arial", 9, Excel.FontFormatting.xlsNoFormat)
        myExcel.SetFont("Arial", 9, Excel.FontFormatting.xlsBold Or Excel.FontFormatting.xlsUnderline)
        myExcel.SetColumnWidth(1, 11, 18)
        myExcel.SetFooter("Created using TABS")

        For i = 0 To heading.GetUpperBound(0)
            ' Headings go in row 1, with heading i in column i + 1, using font 1 rather than the
            ' data rows' font 0.
            myExcel.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont1, Excel.CellAlignment.xlsCentreAlign, Excel.CellHiddenLocked.xlsNormal, 1, i + 1, heading(i))
        Next

        ' Data starts at row 3, leaving row 2 blank: line i, field k goes to row i + 3, column k +
        ' 1, so the sixth line's third field lands in row 8, column 3.
        For i = 0 To lines.GetUpperBound(0)
            columns = lines(i).Split("|")
            For k = 0 To columns.GetUpperBound(0)
                ' IsNumeric decides each cell's type, so a numeric-looking field such as a ticket
                ' number is stored as a number cell and any other field as text.
                If IsNumeric(columns(k)) Then
                    myExcel.WriteValue(Excel.ValueTypes.xlsNumber, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, i + 3, k + 1, columns(k))
                Else
                    myExcel.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, i + 3, k + 1, columns(k))
                End If
            Next
        Next

        myExcel.CloseSpreadsheet()
        myExcel = Nothing

        ' The file is opened with its default program only after CloseSpreadsheet has finished
        ' writing it.
        If My.Settings.openExcelFile = True Then
            System.Diagnostics.Process.Start(settings(2))
        End If

    End Sub

    ''' <summary>
    ''' Runs once the worker ends, whether it finished, returned early or threw, so the form is
    ''' always unlocked.
    ''' </summary>
    Private Sub thread_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted
        ' Enable OK and Cancel buttons
        cmdOK.Enabled = True
        cmdCancel.Enabled = True

        ' Stop progress bar
        frmMain.stopProgressBar()

        ' Show default cursor
        Cursor = Cursors.Default

        ' e.Error is set only when thread_DoWork threw, for example the IOException raised when
        ' the spreadsheet cannot be opened.
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message, MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Display default date
        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Fills the end date the same way cmdDate1_Click fills the start date.
            txtTravelDate2.Text = remoteName
        End If
    End Sub

End Class
