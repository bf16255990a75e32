Imports System.ComponentModel

Public Class frmDWTQRDaily

    ' frmDWTQRHourly totals the same sales by the hour of the day.
    Protected Overridable ReadOnly Property totalsSubAction As String = "QRDaily"
    Protected Overridable ReadOnly Property periodColumn As String = "Date"

    ''' <summary>
    ''' While a save is running, this button is disabled, so the form cannot be closed through it
    ''' mid-save.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ' resetGUI(): resets the user interface to the default criteria
    Private Sub resetGUI()
        ' The indices follow the designer order of lbQR. The counts and the fares without GST are
        ' on by default.
        lbQR.SetItemChecked(0, True)    ' Number of Tickets
        lbQR.SetItemChecked(1, True)    ' Number of Passengers
        lbQR.SetItemChecked(2, True)    ' Number of Trips
        lbQR.SetItemChecked(3, True)    ' Paid Fare (no GST)
        lbQR.SetItemChecked(4, True)    ' Calculated Fare (no GST)
        lbQR.SetItemChecked(5, True)    ' QR Fare Component (no GST)
        lbQR.SetItemChecked(6, True)    ' Jalnonia Fare Component (no GST)
        lbQR.SetItemChecked(7, False)   ' Paid Fare (inc GST)
        lbQR.SetItemChecked(8, False)   ' Calculated Fare (inc GST)
        lbQR.SetItemChecked(9, False)   ' QR Fare Component (inc GST)
        lbQR.SetItemChecked(10, False)   ' Jalnonia Fare Component (inc GST)
        lbQR.SetItemChecked(11, False)  ' GST on Paid Fare
        lbQR.SetItemChecked(12, False)  ' GST on Calculated Fare
        lbQR.SetItemChecked(13, False)  ' GST on QR Fare Component
        lbQR.SetItemChecked(14, False)  ' GST on Jalnonia Fare Component

        ' This is the same dd/MM/yyyy shape that cmdOK checks for length 10.
        txtTravelDate1.Text = Today.ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")

        ' Checking rbNone already clears the other buttons in GroupBox1. rbSalePoint and
        ' rbJalnoniaStaff rely on that, since they are not listed here.
        rbNone.Checked = True
        rbSuburbanLine.Checked = False
        rbTicketClass.Checked = False
        rbTicketType.Checked = False
        rbTravelDirection.Checked = False
        rbMachineType.Checked = False
        rbPassengerType.Checked = False
        rbOriginStation.Checked = False
        rbDestinationStation.Checked = False

        ' The lists are cleared and given their "Select One" sentinel before Me_Load appends the
        ' server values, so the sentinel is always index 0.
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

        ' These fixed lists have "Select One" at index 0 from the designer.
        comTicketType.SelectedIndex = 0
        comTravelDirection.SelectedIndex = 0
        comMachineType.SelectedIndex = 0
        comSalePoint.SelectedIndex = 0
        comPassengerType.SelectedIndex = 0
        comTicketPrice.SelectedIndex = 0

        ' This matches the state set by rbNone_CheckedChanged.
        comSuburbanLine.Enabled = True
        comTicketClass.Enabled = True
        comTicketType.Enabled = True
        comOriginStation.Enabled = True
        comDestinationStation.Enabled = True
        comSellingStation.Enabled = True
        comTravelDirection.Enabled = True
        comMachineType.Enabled = True
        comSalePoint.Enabled = True
        comPassengerType.Enabled = True
        comStaff.Enabled = True

    End Sub

    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim server As Web
        Dim output As String()
        Dim tmp As String()

        resetGUI()

        ' Load content of combo boxes
        server = New Web
        server.Action = "DWTQR"
        server.ExtraArgs = "&SubAction=LoadDWT"
        server.ConnectToWebServer()
        ' On failure, this returns before the SelectedIndex lines at the end, so the six
        ' server-filled boxes are given their "Select One" selection here first.
        If server.result = False Then
            ' A problem occurred (server or connection problem)
            MsgBox(server.serverMessage, MsgBoxStyle.Exclamation)
            server = Nothing
            comSuburbanLine.SelectedIndex = 0
            comTicketClass.SelectedIndex = 0
            comOriginStation.SelectedIndex = 0
            comDestinationStation.SelectedIndex = 0
            comSellingStation.SelectedIndex = 0
            comStaff.SelectedIndex = 0
            Exit Sub
        End If
        ' The response must hold at least four lines. output(1) to output(3) are read without a
        ' length check.
        output = server.serverMessage.Split(CChar(vbLf))

        ' output(0) will contain a vertical bar delimited list of unique origin stations
        If Not output(0) = "" Then
            ' The same array fills all three station boxes, so they offer identical lists.
            tmp = Split(output(0), "|")
            comOriginStation.Items.AddRange(tmp)
            comDestinationStation.Items.AddRange(tmp)
            comSellingStation.Items.AddRange(tmp)
            ' Enable the auto complete source for the three station combo boxes but add the words 'Select One' to the list
            Dim allStation As AutoCompleteStringCollection = New AutoCompleteStringCollection()
            allStation.AddRange(tmp)
            ' These boxes are editable, and their Text, typed or picked, goes straight into the
            ' query. Including "Select One" lets the user type back to the no-filter value.
            allStation.Add("Select One")
            comOriginStation.AutoCompleteCustomSource = allStation
            comDestinationStation.AutoCompleteCustomSource = allStation
            comSellingStation.AutoCompleteCustomSource = allStation
            allStation = Nothing
        End If

        ' output(1) will contain a vertical bar delimited list of unique QR suburban line names
        If Not output(1) = "" Then
            tmp = Split(output(1), "|")
            comSuburbanLine.Items.AddRange(tmp)
        End If

        ' output(2) will contain a unique list of ticket classes
        If Not output(2) = "" Then
            tmp = Split(output(2), "|")
            comTicketClass.Items.AddRange(tmp)
        End If

        ' output(3) will contain a vertical bar delimited list of unique staff names
        If Not output(3) = "" Then
            tmp = Split(output(3), "|")
            comStaff.Items.AddRange(tmp)
            ' Enable the auto complete source for the staff names but add the words 'Select One' to the list
            Dim allStaff As AutoCompleteStringCollection = New AutoCompleteStringCollection()
            allStaff.AddRange(tmp)
            allStaff.Add("Select One")
            comStaff.AutoCompleteCustomSource = allStaff
            allStaff = Nothing
        End If

        server = Nothing
        ' Index 0 is the "Select One" added by resetGUI. Every server item comes after it.
        comSuburbanLine.SelectedIndex = 0
        comTicketClass.SelectedIndex = 0
        comOriginStation.SelectedIndex = 0
        comDestinationStation.SelectedIndex = 0
        comSellingStation.SelectedIndex = 0
        comStaff.SelectedIndex = 0
    End Sub

    Private Sub linkToday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkToday.LinkClicked
        ' This sub sets the sale dates to today's date
        txtTravelDate1.Text = Today.ToString("dd/MM/yyyy")
        ' Copying the start text makes a one-day range.
        txtTravelDate2.Text = txtTravelDate1.Text
    End Sub

    Private Sub linkYesterday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkYesterday.LinkClicked
        ' This sub sets the sale dates to yesterday's date
        txtTravelDate1.Text = Today.AddDays(-1).ToString("dd/MM/yyyy")
        txtTravelDate2.Text = txtTravelDate1.Text
    End Sub

    Private Sub linkLast30_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLast30.LinkClicked
        ' This sub sets the sale dates to the last 30 days
        txtTravelDate1.Text = Today.AddDays(-30).ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")
    End Sub

    Private Sub linkLast60_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLast60.LinkClicked
        ' This sub sets the sale dates to the last 60 days
        txtTravelDate1.Text = Today.AddDays(-60).ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")
    End Sub

    Private Sub linkLast90_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLast90.LinkClicked
        ' This sub sets the sale dates to the last 90 days
        txtTravelDate1.Text = Today.AddDays(-90).ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")
    End Sub
    Private Sub linkLast120_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLast120.LinkClicked
        ' This sub sets the sale dates to the last 120 days
        txtTravelDate1.Text = Today.AddDays(-120).ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")
    End Sub

    Private Sub linkThisMonth_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkThisMonth.LinkClicked
        ' This sub sets the sale dates to this month so far
        txtTravelDate1.Text = "01/" & Today.ToString("MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")
    End Sub

    Private Sub linkLastMonth_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLastMonth.LinkClicked
        Dim tmp As Date
        Dim tmp2 As Integer

        ' This sub sets the sale dates to all of last month
        tmp = Today.AddMonths(-1)
        txtTravelDate1.Text = "01/" & tmp.ToString("MM/yyyy")
        ' This is the last day of that month, for example 29 when the month is February of a leap
        ' year.
        tmp2 = Date.DaysInMonth(tmp.Year, tmp.Month)
        ' tmp2 is always at least 28, so the day has two digits and the text stays 10 characters
        ' long.
        txtTravelDate2.Text = tmp2.ToString & "/" & tmp.ToString("MM/yyyy")
    End Sub

    Private Sub cmdDate1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate1.Click
        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The text is changed only when frmDate returns OK, so Cancel keeps the old value.
            txtTravelDate1.Text = remoteName
        End If
    End Sub

    Private Sub cmdDate2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate2.Click
        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtTravelDate2.Text = remoteName
        End If
    End Sub

    Private Sub Date_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTravelDate1.KeyPress, txtTravelDate2.KeyPress
        ' Control characters pass through, so Backspace and Ctrl+V work. Pasted text is not
        ' filtered here, which is one reason cmdOK validates again.
        If Char.IsControl(e.KeyChar) = True Then
            ' Character is a control character
            Exit Sub
        Else
            If e.KeyChar = "/" Or (e.KeyChar >= "0" And e.KeyChar <= "9") Then
                ' Character is a digit or a slash
                Exit Sub
            Else
                e.Handled = True
            End If
        End If
    End Sub
    Private Sub Date1_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtTravelDate1.LostFocus, txtTravelDate2.LostFocus
        ' sender is whichever of the two date boxes lost focus.
        formatDate(sender)
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim dt As Date
        Dim dt2 As Date
        Dim daRange As String
        Dim url As String
        Dim columns As String
        Dim Action As String

        ' This sub saves the data warehouse totals to a spreadsheet
        ' First, we do checks for valid data

        ' Check to see if a travel start date has been entered
        formatDate(txtTravelDate1)
        formatDate(txtTravelDate2)

        If txtTravelDate1.Text = "" Then
            MsgBox("A starting sale date has not been entered!", MsgBoxStyle.Exclamation)
            TabControl1.SelectedIndex = 0
            txtTravelDate1.Focus()
            Exit Sub
        End If
        ' A date is accepted only in the full 10-character form, such as dd/MM/yyyy with leading
        ' zeros.
        If Not (txtTravelDate1.Text.Length = 10) Then
            MsgBox("Invalid sale start date entered!", MsgBoxStyle.Exclamation)
            TabControl1.SelectedIndex = 0
            txtTravelDate1.Focus()
            Exit Sub
        End If
        ' IsDate and CDate parse with the current culture. The dd/MM/yyyy text is read as intended
        ' only where that culture puts the day before the month.
        If Not IsDate(txtTravelDate1.Text) Then
            MsgBox("Invalid sale start date entered!", MsgBoxStyle.Exclamation)
            TabControl1.SelectedIndex = 0
            txtTravelDate1.Focus()
            Exit Sub
        End If
        If txtTravelDate2.Text = "" Then
            MsgBox("An end sale date has not been entered!", MsgBoxStyle.Exclamation)
            TabControl1.SelectedIndex = 0
            txtTravelDate2.Focus()
            Exit Sub
        End If
        If Not (txtTravelDate2.Text.Length = 10) Then
            MsgBox("Invalid sale end date entered!", MsgBoxStyle.Exclamation)
            TabControl1.SelectedIndex = 0
            txtTravelDate2.Focus()
            Exit Sub
        End If
        If Not IsDate(txtTravelDate2.Text) Then
            MsgBox("Invalid sale end date entered!", MsgBoxStyle.Exclamation)
            TabControl1.SelectedIndex = 0
            txtTravelDate2.Focus()
            Exit Sub
        End If
        ' This check runs only after both dates have passed IsDate, so the two CDate calls cannot
        ' fail here.
        If CDate(txtTravelDate1.Text) > CDate(txtTravelDate2.Text) Then
            MsgBox("The start date is after the end date!", MsgBoxStyle.Exclamation)
            TabControl1.SelectedIndex = 0
            txtTravelDate2.Focus()
            Exit Sub
        End If

        ' Ask the user for the file name to save the spreadsheet as
        With sd
            .DefaultExt = "*.xls"
            .FileName = ""
            .Filter = "Microsoft Excel Spreadsheet (*.xls)|*.xls"

            ' Cancelling here returns before anything is disabled, so the form needs no restoring.
            If .ShowDialog = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
        End With
        ' These stay disabled until thread_RunWorkerCompleted, which runs on every exit path of
        ' DoWork, including the early Exit Subs.
        cmdOK.Enabled = False
        cmdCancel.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()
        frmMain.startProgressBar("Saving Data Warehouse results to spreadsheet ...")

        url = "&SubAction=" & totalsSubAction
        ' Header names are built in the same order as the query flags: Date, then the group column
        ' if any, then the checked totals in list order. DoWork writes headers and row values by
        ' position, so the server's column order must match this.
        columns = periodColumn
        ' All grouping buttons share GroupBox1, so at most one Group argument is added. Only
        ' "None" sends no extra column name.
        If rbNone.Checked = True Then
            url &= "&Group=None"
        End If
        If rbSuburbanLine.Checked = True Then
            url &= "&Group=SuburbanLine"
            columns &= "|QR Suburban Line"
        End If
        If rbTicketClass.Checked = True Then
            url &= "&Group=TicketClass"
            columns &= "|Ticket Class"
        End If
        If rbTicketType.Checked = True Then
            url &= "&Group=TicketType"
            columns &= "|Ticket Type"
        End If
        If rbTravelDirection.Checked = True Then
            url &= "&Group=TravelDirection"
            columns &= "|Travel Direction"
        End If
        If rbMachineType.Checked = True Then
            url &= "&Group=MachineType"
            columns &= "|Machine Type"
        End If
        If rbPassengerType.Checked = True Then
            url &= "&Group=PassengerType"
            columns &= "|Passenger Type"
        End If
        If rbSalePoint.Checked = True Then
            url &= "&Group=SalePoint"
            columns &= "|Sale Point"
        End If
        If rbOriginStation.Checked = True Then
            url &= "&Group=OriginStation"
            columns &= "|Origin Station"
        End If
        If rbDestinationStation.Checked = True Then
            url &= "&Group=DestinationStation"
            columns &= "|Destination Station"
        End If
        If rbJalnoniaStaff.Checked = True Then
            url &= "&Group=Staff"
            columns &= "|Jalnonia Staff"
        End If

        ' Item index i is sent as T(i+1). The indices follow the designer's item order for lbQR,
        ' so reordering that list changes which totals are requested.
        If lbQR.GetItemChecked(0) = True Then
            ' Number of Tickets
            url &= "&T1=Y"
            columns &= "|Number of Tickets"
        End If
        If lbQR.GetItemChecked(1) = True Then
            ' Number of Passengers
            url &= "&T2=Y"
            columns &= "|Number of Passengers"
        End If
        If lbQR.GetItemChecked(2) = True Then
            ' Number of Trips
            url &= "&T3=Y"
            columns &= "|Number of Trips"
        End If
        If lbQR.GetItemChecked(3) = True Then
            ' Paid Fare (no GST)
            url &= "&T4=Y"
            columns &= "|Paid Fare (no GST)"
        End If
        If lbQR.GetItemChecked(4) = True Then
            ' Calculated Fare (no GST)
            url &= "&T5=Y"
            columns &= "|Calculated Fare (no GST)"
        End If
        If lbQR.GetItemChecked(5) = True Then
            ' QR Fare Component (no GST)
            url &= "&T6=Y"
            columns &= "|QR Fare Component (no GST)"
        End If
        If lbQR.GetItemChecked(6) = True Then
            ' Jalnonia Fare Component (no GST)
            url &= "&T7=Y"
            columns &= "|Jalnonia Fare Component (no GST)"
        End If
        If lbQR.GetItemChecked(7) = True Then
            ' Paid Fare (inc GST)
            url &= "&T8=Y"
            columns &= "|Paid Fare (inc GST)"
        End If
        If lbQR.GetItemChecked(8) = True Then
            ' Calculated Fare (inc GST)
            url &= "&T9=Y"
            columns &= "|Calculated Fare (inc GST)"
        End If
        If lbQR.GetItemChecked(9) = True Then
            ' QR Fare Component (inc GST)
            url &= "&T10=Y"
            columns &= "|QR Fare Component (inc GST)"
        End If
        If lbQR.GetItemChecked(10) = True Then
            ' Jalnonia Fare Component (inc GST)
            url &= "&T11=Y"
            columns &= "|Jalnonia Fare Component (inc GST)"
        End If
        If lbQR.GetItemChecked(11) = True Then
            ' GST on Paid Fare
            url &= "&T12=Y"
            columns &= "|GST on Paid Fare"
        End If
        If lbQR.GetItemChecked(12) = True Then
            ' GST on Calculated Fare
            url &= "&T13=Y"
            columns &= "|GST on Calculated Fare"
        End If
        If lbQR.GetItemChecked(13) = True Then
            ' GST on QR Fare Component
            url &= "&T14=Y"
            columns &= "|GST on QR Fare Component"
        End If
        If lbQR.GetItemChecked(14) = True Then
            ' GST on Jalnonia Fare Component
            url &= "&T15=Y"
            columns &= "|GST on Jalnonia Fare Component"
        End If

        ' Add the selected criteria to the URL. A box that the grouping has disabled sends no filter.
        If comSuburbanLine.Enabled AndAlso Not comSuburbanLine.Text = "Select One" Then
            ' An & inside a name would start a new query argument, so it is sent as |. The same
            ' applies to the other free-text station, line, class and staff values.
            url &= "&SuburbanLine=" & comSuburbanLine.Text.Replace("&", "|")
        End If
        If comTicketClass.Enabled AndAlso Not comTicketClass.Text = "Select One" Then
            url &= "&TicketClass=" & comTicketClass.Text.Replace("&", "|")
        End If
        If comTicketType.Enabled AndAlso Not comTicketType.Text = "Select One" Then
            url &= "&TicketType=" & comTicketType.Text
        End If
        If comPassengerType.Enabled AndAlso Not comPassengerType.Text = "Select One" Then
            url &= "&PassengerType=" & comPassengerType.Text
        End If
        If comOriginStation.Enabled AndAlso Not comOriginStation.Text = "Select One" Then
            url &= "&OriginStation=" & comOriginStation.Text.Replace("&", "|")
        End If
        If comDestinationStation.Enabled AndAlso Not comDestinationStation.Text = "Select One" Then
            url &= "&DestinationStation=" & comDestinationStation.Text.Replace("&", "|")
        End If
        If comSellingStation.Enabled AndAlso Not comSellingStation.Text = "Select One" Then
            url &= "&SellingStation=" & comSellingStation.Text.Replace("&", "|")
        End If
        If comTravelDirection.Enabled AndAlso Not comTravelDirection.Text = "Select One" Then
            ' Only the first letter of the direction is sent, "A" or "S" for the two fixed items.
            url &= "&TravelDirection=" & comTravelDirection.Text.Substring(0, 1)
        End If
        If comMachineType.Enabled AndAlso Not comMachineType.Text = "Select One" Then
            url &= "&MachineType=" & comMachineType.Text
        End If
        If comSalePoint.Enabled AndAlso Not comSalePoint.Text = "Select One" Then
            url &= "&SalePoint=" & comSalePoint.Text
        End If
        If Not comStaff.Text = "Select One" Then
            url &= "&Staff=" & comStaff.Text.Replace("&", "|")
        End If

        ' The cases follow the item order of comTicketPrice in the designer. Index 0 is "Select
        ' One" and sends nothing.
        If Not comTicketPrice.SelectedIndex = 0 Then
            ' A non-default selection has been made
            Select Case comTicketPrice.SelectedIndex
                Case 1
                    ' To select all $0 Tickets
                    url &= "&TicketPrice=Zero"
                Case 2
                    ' To select all non $0 Tickets 
                    url &= "&TicketPrice=NotZero"
                Case 3
                    ' To select all tickets having Paid Fare equals Calculated Fare
                    url &= "&TicketPrice=Equals"
                Case 4
                    ' To select all tickets having Paid Fare less than Calculated Fare
                    url &= "&TicketPrice=LessThan"
                Case 5
                    ' To select all tickets having Paid Fare greater than Calculated Fare
                    url &= "&TicketPrice=GreaterThan"
                Case 6
                    ' To select all tickets having Paid Fare not equal Calculated Fare
                    url &= "&TicketPrice=NotEquals"
            End Select
        End If

        dt = CDate(txtTravelDate1.Text)
        dt2 = CDate(txtTravelDate2.Text)
        ' The first entry is the text box value, not dt formatted. The length-10 and IsDate checks
        ' above keep it in the same dd/MM/yyyy shape as the dates the loop appends.
        daRange = txtTravelDate1.Text
        ' Every day from start to end inclusive is listed. If the start equals the end, the loop
        ' does not run and one date is sent. The "Last 120 Days" link gives 121 dates joined by
        ' 120 bars.
        Do While dt < dt2
            dt = dt.AddDays(1)
            daRange &= "|" & dt.ToString("dd/MM/yyyy")
        Loop
        url &= "&DateRange=" & daRange

        ' Only the start date is compared with this break date. A range that starts before it
        ' still uses DWTQR even if it ends after it, unless a staff filter or staff grouping
        ' forces DWTTL below.
        Dim tabBreak As New Date(2011, 11, 1)   ' 1st November 2011
        Dim sdate As Date = CDate(txtTravelDate1.Text)
        ' DWTQR is the default. The three checks that follow can only switch to DWTTL and never
        ' switch back, so their order does not matter.
        Action = "DWTQR"
        If Not sdate < tabBreak Then
            ' The sale date is on or after the break date so switch to the DWTTL query
            Action = "DWTTL"
        End If
        ' Any staff filter also forces DWTTL, even for sale dates before the break date.
        If Not (comStaff.Text = "Select One") Then
            ' A staff is selected so switch to the DWTTL query
            Action = "DWTTL"
        End If
        If rbJalnoniaStaff.Checked = True Then
            ' Grouping by staff always uses DWTTL, whatever the dates.
            Action = "DWTTL"
        End If
        Dim parameters(3) As String
        parameters(0) = url
        parameters(1) = columns
        parameters(2) = sd.FileName
        parameters(3) = Action
        ' DoWork reads these by position: 0 is the query string, 1 the header names, 2 the file
        ' path and 3 the server action. Keep both sides in step. OK stays disabled until
        ' RunWorkerCompleted, so the worker is never started while it is already busy.
        thread.RunWorkerAsync(parameters)

    End Sub

    Private Sub thread_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork
        Dim parameters(), tmp(), tmp2() As String
        Dim server As Web
        Dim A, B As Integer
        Dim xlsApp As Excel

        ' The array built in cmdOK_Click arrives here as an Object and is assigned back to a
        ' String array.
        parameters = e.Argument
        server = New Web
        server.Action = parameters(3)
        server.ExtraArgs = parameters(0)

        server.ConnectToWebServer()
        ' Returning here still raises RunWorkerCompleted, so the buttons, cursor and progress bar
        ' are restored. This MsgBox is shown from the worker thread.
        If server.result = False Then
            ' A problem occurred (server or connection problem)
            MsgBox(server.serverMessage, MsgBoxStyle.Exclamation)
            server = Nothing
            Exit Sub
        End If

        ' An empty response means no rows. The method returns before OpenSpreadsheet, so no file
        ' is created.
        If Len(server.serverMessage) = 0 Then
            ' No matching rows
            MsgBox("There are no matching rows in the database!", MsgBoxStyle.Exclamation)
            server = Nothing
            Exit Sub
        End If

        ' Load the server response into a temporary array
        ' Server response is a line feed (vbLf) delimited list of rows
        ' Each row will contain a vertical bar delimited list of columns
        tmp = server.serverMessage.Split(CChar(vbLf))
        A = 0
        B = 0

        ' The rows are already split into tmp, so the Web object is no longer needed.
        server = Nothing

        ' Split out the column names into an array
        tmp2 = parameters(1).Split("|"c)

        ' Open a new Excel spreadsheet
        xlsApp = New Excel
        ' If the file cannot be opened, the method ends with this error, which the completed
        ' handler shows after it re-enables the form.
        If Not xlsApp.OpenSpreadsheet(parameters(2)) Then
            Throw New IO.IOException("The spreadsheet file could not be opened!")
        End If

        ' Set print options
        xlsApp.PrintGridLines(False)
        xlsApp.SetMargin(Excel.MarginTypes.xlsTopMargin, 1.5)
        xlsApp.SetMargin(Excel.MarginTypes.xlsLeftMargin, 1.5)
        xlsApp.SetMargin(Excel.MarginTypes.xlsRightMargin, 1.5)
        xlsApp.SetMargin(Excel.MarginTypes.xlsBottomMargin, 1.5)

        ' Set Fonts
        xlsApp.SetFont("Arial", 9, Excel.FontFormatting.xlsNoFormat)
        ' The header cells use xlsFont1 and the data cells use xlsFont0, so these two calls stay
        ' in this order.
        xlsApp.SetFont("Arial", 9, Excel.FontFormatting.xlsBold)

        ' Set Column Widths
        xlsApp.SetColumnWidth(1, 11, 18)

        ' Set Footer
        xlsApp.SetFooter("Created using TABS")

        ' Write column names in row 1 using font format 1 (bold)
        For A = 0 To tmp2.GetUpperBound(0)
            xlsApp.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont1, Excel.CellAlignment.xlsCentreAlign, Excel.CellHiddenLocked.xlsNormal, 1, A + 1, tmp2(A))
        Next
        ' Response row A goes to sheet row A + 3, leaving row 2 blank under the row 1 headers.
        ' Response row 0 lands in row 3.
        For A = 0 To tmp.GetUpperBound(0)
            tmp2 = tmp(A).Split("|"c)
            For B = 0 To tmp2.GetUpperBound(0)
                ' The cell type is decided per value. A text group value that looks like a number
                ' is also written as a number.
                If IsNumeric(tmp2(B)) = True Then
                    ' A number
                    xlsApp.WriteValue(Excel.ValueTypes.xlsNumber, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, A + 3, B + 1, tmp2(B))
                Else
                    xlsApp.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, A + 3, B + 1, tmp2(B))
                End If
            Next B
        Next A

        xlsApp.CloseSpreadsheet()

        xlsApp = Nothing

        ' Process.Start opens the saved file with whatever program is associated with .xls.
        If My.Settings.openExcelFile = True Then
            ' Open the spreadsheet
            Process.Start(parameters(2))
        End If
    End Sub

    ''' <summary>
    ''' This runs on the UI thread after DoWork ends, however it ended, and undoes the setup done in
    ''' cmdOK_Click.
    ''' </summary>
    Private Sub thread_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted
        cmdOK.Enabled = True
        cmdCancel.Enabled = True
        frmMain.stopProgressBar()
        Me.Cursor = Cursors.Default
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message, MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub rbNone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbNone.CheckedChanged
        ' All criteria can be selected
        If rbNone.Checked = True Then
            comSuburbanLine.Enabled = True
            comTicketClass.Enabled = True
            comTicketType.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comSellingStation.Enabled = True
            comTravelDirection.Enabled = True
            comMachineType.Enabled = True
            comSalePoint.Enabled = True
            comPassengerType.Enabled = True
            comStaff.Enabled = True
        End If
    End Sub
    
    Private Sub rbSuburbanLine_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSuburbanLine.CheckedChanged
        ' SuburbanLine, Ticket Class criteria cannot be selected
        If rbSuburbanLine.Checked = True Then
            ' Each grouping handler sets all eleven boxes, so the result never depends on which
            ' grouping was chosen before.
            comSuburbanLine.Enabled = False
            comTicketClass.Enabled = False
            comTicketType.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comSellingStation.Enabled = True
            comTravelDirection.Enabled = True
            comMachineType.Enabled = True
            comSalePoint.Enabled = True
            comPassengerType.Enabled = True
            comStaff.Enabled = True
        End If
    End Sub

    Private Sub rbTicketClass_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTicketClass.CheckedChanged
        ' SuburbanLine, Ticket Class, Origin, Destination and Selling Station criteria cannot be selected
        If rbTicketClass.Checked = True Then
            comSuburbanLine.Enabled = False
            comTicketClass.Enabled = False
            comTicketType.Enabled = True
            comOriginStation.Enabled = False
            comDestinationStation.Enabled = False
            comSellingStation.Enabled = False
            comTravelDirection.Enabled = True
            comMachineType.Enabled = True
            comSalePoint.Enabled = True
            comPassengerType.Enabled = True
            comStaff.Enabled = True
        End If
    End Sub

    Private Sub rbTicketType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTicketType.CheckedChanged
        ' Ticket Type criteria cannot be selected
        If rbTicketType.Checked = True Then
            comSuburbanLine.Enabled = True
            comTicketClass.Enabled = True
            comTicketType.Enabled = False
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comSellingStation.Enabled = True
            comTravelDirection.Enabled = True
            comMachineType.Enabled = True
            comSalePoint.Enabled = True
            comPassengerType.Enabled = True
            comStaff.Enabled = True
        End If
    End Sub

    Private Sub rbTravelDirection_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbTravelDirection.CheckedChanged
        ' Travel Direction and Sale Point criteria cannot be selected
        If rbTravelDirection.Checked = True Then
            comSuburbanLine.Enabled = True
            comTicketClass.Enabled = True
            comTicketType.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comSellingStation.Enabled = True
            comTravelDirection.Enabled = False
            comMachineType.Enabled = True
            comSalePoint.Enabled = False
            comPassengerType.Enabled = True
            comStaff.Enabled = True
        End If
    End Sub

    Private Sub rbMachineType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMachineType.CheckedChanged
        ' Machine Type criteria cannot be selected
        If rbMachineType.Checked = True Then
            comSuburbanLine.Enabled = True
            comTicketClass.Enabled = True
            comTicketType.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comSellingStation.Enabled = True
            comTravelDirection.Enabled = True
            comMachineType.Enabled = False
            comSalePoint.Enabled = True
            comPassengerType.Enabled = True
            comStaff.Enabled = True
        End If
    End Sub

    Private Sub rbPassengerType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPassengerType.CheckedChanged
        ' Passenger Type criteria cannot be selected
        If rbPassengerType.Checked = True Then
            comSuburbanLine.Enabled = True
            comTicketClass.Enabled = True
            comTicketType.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comSellingStation.Enabled = True
            comTravelDirection.Enabled = True
            comMachineType.Enabled = True
            comSalePoint.Enabled = True
            comPassengerType.Enabled = False
            comStaff.Enabled = True
        End If
    End Sub

    Private Sub rbSalePoint_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSalePoint.CheckedChanged
        ' Sale Point and Travel Direction criteria cannot be selected
        If rbSalePoint.Checked = True Then
            comSuburbanLine.Enabled = True
            comTicketClass.Enabled = True
            comTicketType.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comSellingStation.Enabled = True
            comTravelDirection.Enabled = False
            comMachineType.Enabled = True
            comSalePoint.Enabled = False
            comPassengerType.Enabled = True
            comStaff.Enabled = True
        End If
    End Sub

    Private Sub rbOriginStation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbOriginStation.CheckedChanged
        ' SuburbanLine, Ticket Class, Origin Station, Travel Direction and Selling Station criteria cannot be selected
        If rbOriginStation.Checked = True Then
            comSuburbanLine.Enabled = False
            comTicketClass.Enabled = False
            comTicketType.Enabled = True
            comOriginStation.Enabled = False
            comDestinationStation.Enabled = True
            comSellingStation.Enabled = False
            comTravelDirection.Enabled = False
            comMachineType.Enabled = True
            comSalePoint.Enabled = True
            comPassengerType.Enabled = True
            comStaff.Enabled = True
        End If
    End Sub

    Private Sub rbDestinationStation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDestinationStation.CheckedChanged
        ' SuburbanLine, Ticket Class, Destination Station, Travel Direction and Selling Station criteria cannot be selected
        If rbDestinationStation.Checked = True Then
            comSuburbanLine.Enabled = False
            comTicketClass.Enabled = False
            comTicketType.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = False
            comSellingStation.Enabled = False
            comTravelDirection.Enabled = False
            comMachineType.Enabled = True
            comSalePoint.Enabled = True
            comPassengerType.Enabled = True
            comStaff.Enabled = True
        End If
    End Sub

    Private Sub rbJalnoniaStaff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbJalnoniaStaff.CheckedChanged
        ' A staff selection cannot be made while grouping by staff
        If rbJalnoniaStaff.Checked = True Then
            comSuburbanLine.Enabled = True
            comTicketClass.Enabled = True
            comTicketType.Enabled = True
            comOriginStation.Enabled = True
            comDestinationStation.Enabled = True
            comSellingStation.Enabled = True
            comTravelDirection.Enabled = True
            comMachineType.Enabled = True
            comSalePoint.Enabled = True
            comPassengerType.Enabled = True
            ' The box is reset to "Select One" before it is disabled. cmdOK reads the staff box's
            ' Text even when it is disabled, so this keeps a staff filter from being sent while
            ' grouping by staff.
            comStaff.SelectedIndex = 0
            comStaff.Enabled = False
        End If
    End Sub
End Class
