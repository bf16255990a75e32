' Lets the user pick which trip columns, filters, date ranges and up to two sort fields to request
' from the web server, then saves the returned rows as a spreadsheet. On load, resetGUI sets the
' default ticked columns and empty filter lists, and a LoadTrips request fills the company, driver
' and travel agent lists. The ItemCheck handler keeps both sort lists in step with the ticked
' column names. cmdOK_Click checks the input and asks for a file name. It then builds a request
' string and a pipe-joined header list and hands both, with the file name, to the background
' worker. The worker fetches and writes the rows, and RunWorkerCompleted re-enables the buttons
' and stops the progress bar that cmdOK_Click started.
Imports System.ComponentModel

Public Class frmDWTATCTrips

    ' *********************************************************************************************
    '  Data Warehouse - Jalnonia Connect Trips
    ' *********************************************************************************************


    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        ' Closes the form without sending any request.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Puts every control back to its default state. Only the first nine Main columns (lbDRADETO1 items
    ''' 0-8) start checked, and the sort lists below are filled with exactly those nine names to
    ''' match. If you change which boxes start checked, change the sort items added below the same
    ''' way.
    ''' </summary>
    Private Sub resetGUI()

        ' Set the default columns in the lists
        lbDRADETO1.SetItemChecked(0, True)
        lbDRADETO1.SetItemChecked(1, True)
        lbDRADETO1.SetItemChecked(2, True)
        lbDRADETO1.SetItemChecked(3, True)
        lbDRADETO1.SetItemChecked(4, True)
        lbDRADETO1.SetItemChecked(5, True)
        lbDRADETO1.SetItemChecked(6, True)
        lbDRADETO1.SetItemChecked(7, True)
        lbDRADETO1.SetItemChecked(8, True)
        ' Items 9 to 11 (the prorata charge columns) start unticked, so they are not among the
        ' nine default sort names added further down.
        lbDRADETO1.SetItemChecked(9, False)
        lbDRADETO1.SetItemChecked(10, False)
        lbDRADETO1.SetItemChecked(11, False)

        ' Each SetItemChecked call here raises ItemCheck, which can add names to the sort lists;
        ' the sort lists are cleared after all of these calls so those additions do not survive.
        lbDRADETO2.SetItemChecked(0, False)
        lbDRADETO2.SetItemChecked(1, False)
        lbDRADETO2.SetItemChecked(2, False)
        lbDRADETO2.SetItemChecked(3, False)
        lbDRADETO2.SetItemChecked(4, False)
        lbDRADETO2.SetItemChecked(5, False)
        lbDRADETO2.SetItemChecked(6, False)
        lbDRADETO2.SetItemChecked(7, False)
        lbDRADETO2.SetItemChecked(8, False)
        lbDRADETO2.SetItemChecked(9, False)
        lbDRADETO2.SetItemChecked(10, False)
        lbDRADETO2.SetItemChecked(11, False)
        lbDRADETO2.SetItemChecked(12, False)

        lbDRADETO3.SetItemChecked(0, False)
        lbDRADETO3.SetItemChecked(1, False)
        lbDRADETO3.SetItemChecked(2, False)
        lbDRADETO3.SetItemChecked(3, False)
        lbDRADETO3.SetItemChecked(4, False)
        lbDRADETO3.SetItemChecked(5, False)
        lbDRADETO3.SetItemChecked(6, False)
        lbDRADETO3.SetItemChecked(7, False)
        lbDRADETO3.SetItemChecked(8, False)
        lbDRADETO3.SetItemChecked(9, False)
        lbDRADETO3.SetItemChecked(10, False)
        lbDRADETO3.SetItemChecked(11, False)
        lbDRADETO3.SetItemChecked(12, False)
        lbDRADETO3.SetItemChecked(13, False)

        lbDRADETO4.SetItemChecked(0, False)
        lbDRADETO4.SetItemChecked(1, False)
        lbDRADETO4.SetItemChecked(2, False)
        lbDRADETO4.SetItemChecked(3, False)
        lbDRADETO4.SetItemChecked(4, False)
        lbDRADETO4.SetItemChecked(5, False)
        lbDRADETO4.SetItemChecked(6, False)
        lbDRADETO4.SetItemChecked(7, False)
        lbDRADETO4.SetItemChecked(8, False)
        lbDRADETO4.SetItemChecked(9, False)

        ' Criteria
        comCompany.Items.Clear()
        ' These three lists are filled from the server in the Load handler, so here they keep only
        ' "Select One", which cmdOK_Click reads as "no filter".
        comCompany.Items.Add("Select One")
        comDriver.Items.Clear()
        comDriver.Items.Add("Select One")
        comTravelAgent.Items.Clear()
        comTravelAgent.Items.Add("Select One")

        ' cmdOK_Click treats the text "Select One" as no filter, so item 0 of each of these fixed
        ' lists is expected to be that text; selecting index 0 clears the filter.
        comCarType.SelectedIndex = 0
        comStation.SelectedIndex = 0
        comDirection.SelectedIndex = 0
        comDRADETOZone.SelectedIndex = 0
        comProduct.SelectedIndex = 0
        comMethod.SelectedIndex = 0

        ' Sort lists
        comSort1.Items.Clear()
        ' Clearing here, after the SetItemChecked calls above, discards any names the ItemCheck
        ' handler added while the boxes were being set, so the sort lists are rebuilt from nothing
        ' below.
        comSort2.Items.Clear()

        ' Date Criteria
        txtTravelDate1.Text = Today.ToString("dd/MM/yyyy")
        ' The travel range defaults to today for both ends, in the same dd/MM/yyyy form (2+1+2+1+4
        ' = 10 characters) that cmdOK_Click checks for; the other four dates start empty, which
        ' means no filter on them.
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")
        txtConfirmationDate1.Text = ""
        txtConfirmationDate2.Text = ""
        txtBookingDate1.Text = ""
        txtBookingDate2.Text = ""

        ' Sort list
        comSort1.Items.Add("Select One")
        ' "Select One" is added first so it sits at index 0, and it is the only entry that is not
        ' a field name; cmdOK_Click relies on this when it treats a count of 1 as "nothing
        ' ticked".
        comSort2.Items.Add("Select One")
        comSort1.Items.Add("Job Number")
        comSort2.Items.Add("Job Number")
        comSort1.Items.Add("Reservation Number")
        comSort2.Items.Add("Reservation Number")
        comSort1.Items.Add("Party Name")
        comSort2.Items.Add("Party Name")
        comSort1.Items.Add("Product Type")
        comSort2.Items.Add("Product Type")
        comSort1.Items.Add("Travel Date")
        comSort2.Items.Add("Travel Date")
        comSort1.Items.Add("Adults")
        comSort2.Items.Add("Adults")
        comSort1.Items.Add("Children")
        comSort2.Items.Add("Children")
        comSort1.Items.Add("Infants")
        comSort2.Items.Add("Infants")
        comSort1.Items.Add("Travel Direction")
        comSort2.Items.Add("Travel Direction")

        ' Set to the first item in the list
        comSort1.SelectedIndex = comSort1.Items.IndexOf("Select One")
        ' IndexOf returns 0 here, because "Select One" was the first item added.
        comSort2.SelectedIndex = comSort2.Items.IndexOf("Select One")

    End Sub

    Private Sub frmDWTATCTrips_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' reply holds one server line per list, and data holds the pipe-separated items of one
        ' line.
        Dim data(), reply() As String

        ' The reset must run first so the three server-filled lists hold only "Select One" before
        ' the server items are appended after it.
        resetGUI()

        Dim webServer As New Web

        ' Load the criteria combo box items
        With webServer
            ' The LoadTrips request returns the values used to fill the company, driver and travel
            ' agent lists.
            .Action = "DWTATC"
            .ExtraArgs = "&SubAction=LoadTrips"
            .ConnectToWebServer()
            ' On failure the server message is shown and the handler returns early, so the three
            ' lists keep only "Select One" and their SelectedIndex lines below are not reached.
            If .result = False Then
                MsgBox(.serverMessage, vbExclamation + vbOKOnly)
                webServer = Nothing
                Exit Sub
            End If

            reply = .serverMessage.Split(ControlChars.Lf)
            If reply(0) <> "" Then
                data = Split(reply(0), "|")
                comCompany.Items.AddRange(data)
            End If

            ' An empty line leaves that list with only "Select One".
            If reply(1) <> "" Then
                data = Split(reply(1), "|")
                comDriver.Items.AddRange(data)
            End If

            If reply(2) <> "" Then
                data = Split(reply(2), "|")
                comTravelAgent.Items.AddRange(data)

                ' Bind the combobox with the autocomplete strings
                Dim source As New AutoCompleteStringCollection
                ' "Select One" is added to the autocomplete source as well, so typing it back into
                ' the travel agent box still matches.
                source.AddRange(data)
                source.Add("Select One")
                comTravelAgent.AutoCompleteCustomSource = source
            End If

            webServer = Nothing
        End With

        ' Index 0 is the "Select One" entry added by resetGUI, so each list starts with no filter.
        comCompany.SelectedIndex = 0
        comDriver.SelectedIndex = 0
        comTravelAgent.SelectedIndex = 0

    End Sub

    Private Sub cmdDate1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDate1.Click

        ' The six date buttons all follow this pattern: frmDate is shown modally, and only on OK
        ' is the chosen text read from remoteName into the paired box; Cancel leaves the box
        ' unchanged.
        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then txtTravelDate1.Text = remoteName

    End Sub

    Private Sub cmdDate2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDate2.Click

        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then txtTravelDate2.Text = remoteName

    End Sub

    Private Sub cmdDate3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDate3.Click

        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then txtConfirmationDate1.Text = remoteName

    End Sub

    Private Sub cmdDate4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDate4.Click

        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then txtConfirmationDate2.Text = remoteName

    End Sub

    Private Sub cmdDate5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDate5.Click

        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then txtBookingDate1.Text = remoteName

    End Sub

    Private Sub cmdDate6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDate6.Click

        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then txtBookingDate2.Text = remoteName

    End Sub

    Private Sub Date_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBookingDate2.KeyPress, txtBookingDate1.KeyPress, txtConfirmationDate2.KeyPress, txtConfirmationDate1.KeyPress, txtTravelDate2.KeyPress, txtTravelDate1.KeyPress

        ' Only allow keys, date separators and numbers for date fields
        If Char.IsControl(e.KeyChar) = True Then Exit Sub
        ' Control keys such as Backspace have already passed through above. The empty Case lets
        ' digits and '/' through, and any other key, such as a letter, is swallowed by setting
        ' Handled.
        Select Case e.KeyChar

            Case "/"c, "0"c To "9"c

            Case Else
                ' Not a number or a date separator
                e.Handled = True

        End Select

    End Sub

    Private Sub txtCreationDate1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBookingDate2.LostFocus, txtBookingDate1.LostFocus, txtConfirmationDate2.LostFocus, txtConfirmationDate1.LostFocus, txtTravelDate2.LostFocus, txtTravelDate1.LostFocus

        ' The six date boxes share this handler; the sender is cast to TextBox so formatDate gets
        ' whichever box lost focus.
        formatDate(CType(sender, TextBox))

    End Sub

    Private Sub lbClasses_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lbDRADETO1.ItemCheck, lbDRADETO2.ItemCheck, lbDRADETO3.ItemCheck, lbDRADETO4.ItemCheck

        ' Something has been checked / unchecked
        ' Maintain the sort ordering
        Dim name As String

        ' Get the text
        If sender.selecteditem Is Nothing Then Exit Sub
        ' sender is used late-bound, and the name comes from the list's SelectedItem rather than
        ' e.Index, so the name added or removed is that of the selected row. When no row is
        ' selected, as can happen during resetGUI's SetItemChecked calls, the sort lists are left
        ' alone.
        name = sender.SelectedItem.ToString

        ' Add or remove item
        If e.NewValue = CheckState.Checked Then

            ' Add text to lists
            comSort1.Items.Add(name)
            ' New names go at the end, so after the defaults the sort lists follow the order in
            ' which boxes were ticked, not list order.
            comSort2.Items.Add(name)

        Else

            ' Remove text to lists
            comSort1.Items.Remove(name)
            ' Remove drops the first matching entry and does nothing if the name is absent.
            comSort2.Items.Remove(name)

        End If


    End Sub

    ''' <summary>
    ''' Checks the input, asks for a file name, then builds three strings: the request (field flags,
    ''' filters, date ranges, sorts), the header names in flag order and the file path. It passes
    ''' all three to the background worker; any early return happens before the buttons are
    ''' disabled.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Dim data() As String
        Dim body As String
        Dim headers As String
        Dim delimit As String

        ' Make sure that the dates are formatted
        formatDate(txtTravelDate1)
        ' All six boxes go through formatDate here, as they do on LostFocus, so text still being
        ' edited is formatted before the length and date checks below.
        formatDate(txtTravelDate2)
        formatDate(txtConfirmationDate1)
        formatDate(txtConfirmationDate2)
        formatDate(txtBookingDate1)
        formatDate(txtBookingDate2)

        ' Do some basic validation first
        If comSort1.Items.Count = 1 Then
            ' Because the ItemCheck handler keeps the sort lists in step with the ticks, a count
            ' of 1 (only "Select One") means no column is ticked; tab 0 is shown so the user can
            ' tick one.
            MsgBox("No fields have been selected!", MsgBoxStyle.Exclamation + vbOKOnly)
            tc.SelectedIndex = 0
            Exit Sub
        End If

        If txtTravelDate1.Text <> "" Then
            ' A non-empty date must be exactly 10 characters and parse with IsDate, which uses the
            ' current culture; a single-digit day such as d/MM/yyyy, at 9 characters, fails the
            ' first test. Tab 1 holds the date boxes.
            If txtTravelDate1.Text.Length <> 10 Then
                MsgBox("Invalid travel start date entered!", vbExclamation + vbOKOnly)
                tc.SelectedIndex = 1
                txtTravelDate1.Focus()
                Exit Sub
            ElseIf IsDate(txtTravelDate1.Text) = False Then
                MsgBox("Invalid travel start date entered!", vbExclamation + vbOKOnly)
                tc.SelectedIndex = 1
                txtTravelDate1.Focus()
                Exit Sub
            End If
        End If
        If txtTravelDate2.Text <> "" Then
            ' The same two checks are repeated for each of the six boxes; an empty box is skipped
            ' and later adds no date filter.
            If txtTravelDate2.Text.Length <> 10 Then
                MsgBox("Invalid travel end date entered!", vbExclamation + vbOKOnly)
                tc.SelectedIndex = 1
                txtTravelDate2.Focus()
                Exit Sub
            ElseIf IsDate(txtTravelDate2.Text) = False Then
                MsgBox("Invalid travel end date entered!", vbExclamation + vbOKOnly)
                tc.SelectedIndex = 1
                txtTravelDate2.Focus()
                Exit Sub
            End If
        End If

        If txtConfirmationDate1.Text <> "" Then
            If txtConfirmationDate1.Text.Length <> 10 Then
                MsgBox("Invalid confirmation start date entered!", vbExclamation + vbOKOnly)
                tc.SelectedIndex = 1
                txtConfirmationDate1.Focus()
                Exit Sub
            ElseIf IsDate(txtConfirmationDate1.Text) = False Then
                MsgBox("Invalid confirmation start date entered!", vbExclamation + vbOKOnly)
                tc.SelectedIndex = 1
                txtConfirmationDate1.Focus()
                Exit Sub
            End If
        End If
        If txtConfirmationDate2.Text <> "" Then
            If txtConfirmationDate2.Text.Length <> 10 Then
                MsgBox("Invalid confirmation end date entered!", vbExclamation + vbOKOnly)
                tc.SelectedIndex = 1
                txtConfirmationDate2.Focus()
                Exit Sub
            ElseIf IsDate(txtConfirmationDate2.Text) = False Then
                MsgBox("Invalid confirmation end date entered!", vbExclamation + vbOKOnly)
                tc.SelectedIndex = 1
                txtConfirmationDate2.Focus()
                Exit Sub
            End If
        End If

        If txtBookingDate1.Text <> "" Then
            If txtBookingDate1.Text.Length <> 10 Then
                MsgBox("Invalid booking start date entered!", vbExclamation + vbOKOnly)
                tc.SelectedIndex = 1
                txtBookingDate1.Focus()
                Exit Sub
            ElseIf IsDate(txtBookingDate1.Text) = False Then
                MsgBox("Invalid booking start date entered!", vbExclamation + vbOKOnly)
                tc.SelectedIndex = 1
                txtBookingDate1.Focus()
                Exit Sub
            End If
        End If
        If txtBookingDate2.Text <> "" Then
            If txtBookingDate2.Text.Length <> 10 Then
                MsgBox("Invalid booking end date entered!", vbExclamation + vbOKOnly)
                tc.SelectedIndex = 1
                txtBookingDate2.Focus()
                Exit Sub
            ElseIf IsDate(txtBookingDate2.Text) = False Then
                MsgBox("Invalid booking end date entered!", vbExclamation + vbOKOnly)
                tc.SelectedIndex = 1
                txtBookingDate2.Focus()
                Exit Sub
            End If
        End If

        ' Validate that the correct objects have been selected
        ' First object first - you must have one object
        If comSort1.Text = "Select One" Then
            ' A second sort without a first one is rejected, because the second sort is only meant
            ' to break ties in the first.
            If comSort2.Text <> "Select One" Then
                MsgBox("Invalid first sort field selected!", vbExclamation + vbOKOnly)
                comSort1.Focus()
                Exit Sub
            End If
        Else
            ' both objects are the same
            If comSort1.Text = comSort2.Text Then
                ' Choosing the same field twice clears both, so no sort is sent at all rather than
                ' one.
                comSort1.Text = "Select One"
                comSort2.Text = "Select One"
            End If
        End If

        ' Show the Save As dialog
        sd.DefaultExt = "*.xls"
        ' The file name is cleared so the dialog does not suggest the previous export.
        sd.FileName = ""
        sd.Filter = "Microsoft Excel Spreadsheet (*.xls)|*.xls"

        ' Cancelling returns before the buttons are disabled, so there is nothing to undo.
        If sd.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

        ' The buttons stay disabled until thread_RunWorkerCompleted; this also prevents a second
        ' RunWorkerAsync call, which a BackgroundWorker rejects while it is busy.
        cmdOK.Enabled = False
        cmdCancel.Enabled = False
        Cursor = Cursors.WaitCursor
        ' Refresh repaints the disabled buttons and wait cursor straight away, before the request
        ' starts.
        Refresh()
        ' The progress bar started here is stopped in thread_RunWorkerCompleted.
        frmMain.startProgressBar("Saving Data Warehouse results to spreadsheet ...")

        ' Build the body field list, based on their selection
        body = "&SubAction=DRADETOJobs"

        ' Headers
        headers = ""
        ' delimit stays empty until the first header is written, so no leading pipe appears; with
        ' only the first two boxes ticked, headers becomes "Job Number|Reservation Number".
        delimit = ""

        ' Set the various fields that are required
        If lbDRADETO1.GetItemChecked(0) = True Then
            ' Each checked box adds an F flag to the request and a header name, in the same order,
            ' so the nth header belongs to the nth flag sent. Flag numbers do not follow list
            ' position: lbDRADETO1 items 9-11 send F46-F48, and the F10 onward range starts with
            ' lbDRADETO2.
            body &= "&F1=Y"
            ' The first header is assigned rather than appended, because nothing can come before
            ' it.
            headers = "Job Number"
            delimit = "|"
        End If
        If lbDRADETO1.GetItemChecked(1) = True Then
            body &= "&F2=Y"
            headers &= delimit & "Reservation Number"
            delimit = "|"
        End If
        If lbDRADETO1.GetItemChecked(2) = True Then
            body &= "&F3=Y"
            headers &= delimit & "Party Name"
            delimit = "|"
        End If
        If lbDRADETO1.GetItemChecked(3) = True Then
            body &= "&F4=Y"
            headers &= delimit & "Product Type"
            delimit = "|"
        End If
        If lbDRADETO1.GetItemChecked(4) = True Then
            body &= "&F5=Y"
            headers &= delimit & "Travel Date"
            delimit = "|"
        End If
        If lbDRADETO1.GetItemChecked(5) = True Then
            body &= "&F6=Y"
            headers &= delimit & "Adults"
            delimit = "|"
        End If
        If lbDRADETO1.GetItemChecked(6) = True Then
            body &= "&F7=Y"
            headers &= delimit & "Children"
            delimit = "|"
        End If
        If lbDRADETO1.GetItemChecked(7) = True Then
            body &= "&F8=Y"
            headers &= delimit & "Infants"
            delimit = "|"
        End If
        If lbDRADETO1.GetItemChecked(8) = True Then
            body &= "&F9=Y"
            headers &= delimit & "Travel Direction"
            delimit = "|"
        End If
        If lbDRADETO1.GetItemChecked(9) = True Then
            body &= "&F46=Y"
            headers &= delimit & "Prorata Operator Charge (no GST)"
            delimit = "|"
        End If
        If lbDRADETO1.GetItemChecked(10) = True Then
            body &= "&F47=Y"
            headers &= delimit & "GST on Prorata Operator Charge"
            delimit = "|"
        End If
        If lbDRADETO1.GetItemChecked(11) = True Then
            body &= "&F48=Y"
            headers &= delimit & "Proprata Operator Charge (inc GST)"
            delimit = "|"
        End If
        If lbDRADETO2.GetItemChecked(0) = True Then
            ' The Extra columns list starts at F10 and runs on in list order to F22.
            body &= "&F10=Y"
            headers &= delimit & "Limousine Company"
            delimit = "|"
        End If
        If lbDRADETO2.GetItemChecked(1) = True Then
            body &= "&F11=Y"
            headers &= delimit & "Limousine Driver"
            delimit = "|"
        End If
        If lbDRADETO2.GetItemChecked(2) = True Then
            body &= "&F12=Y"
            headers &= delimit & "Car Type"
            delimit = "|"
        End If
        If lbDRADETO2.GetItemChecked(3) = True Then
            body &= "&F13=Y"
            headers &= delimit & "Jalnonia Connect Zone"
            delimit = "|"
        End If
        If lbDRADETO2.GetItemChecked(4) = True Then
            body &= "&F14=Y"
            headers &= delimit & "Train Station"
            delimit = "|"
        End If
        If lbDRADETO2.GetItemChecked(5) = True Then
            body &= "&F15=Y"
            headers &= delimit & "Pickup Time"
            delimit = "|"
        End If
        If lbDRADETO2.GetItemChecked(6) = True Then
            body &= "&F16=Y"
            headers &= delimit & "Collect Voucher"
            delimit = "|"
        End If
        If lbDRADETO2.GetItemChecked(7) = True Then
            body &= "&F17=Y"
            headers &= delimit & "Issue Tickets"
            delimit = "|"
        End If
        If lbDRADETO2.GetItemChecked(8) = True Then
            body &= "&F18=Y"
            headers &= delimit & "Driver Instructions"
            delimit = "|"
        End If
        If lbDRADETO2.GetItemChecked(9) = True Then
            body &= "&F19=Y"
            headers &= delimit & "Accommodation Name"
            delimit = "|"
        End If
        If lbDRADETO2.GetItemChecked(10) = True Then
            body &= "&F20=Y"
            headers &= delimit & "Accommodation Address 1"
            delimit = "|"
        End If
        If lbDRADETO2.GetItemChecked(11) = True Then
            body &= "&F21=Y"
            headers &= delimit & "Accommodation Address 2"
            delimit = "|"
        End If
        If lbDRADETO2.GetItemChecked(12) = True Then
            body &= "&F22=Y"
            headers &= delimit & "Accommodation Suburb"
            delimit = "|"
        End If
        If lbDRADETO3.GetItemChecked(0) = True Then
            ' This list's fourteen items send F23 to F36 in list order.
            body &= "&F23=Y"
            headers &= delimit & "Train Number"
            delimit = "|"
        End If
        If lbDRADETO3.GetItemChecked(1) = True Then
            body &= "&F24=Y"
            headers &= delimit & "Broken Journey"
            delimit = "|"
        End If
        If lbDRADETO3.GetItemChecked(2) = True Then
            body &= "&F25=Y"
            headers &= delimit & "Luggage Oversize"
            delimit = "|"
        End If
        If lbDRADETO3.GetItemChecked(3) = True Then
            body &= "&F26=Y"
            headers &= delimit & "Luggage Large"
            delimit = "|"
        End If
        If lbDRADETO3.GetItemChecked(4) = True Then
            body &= "&F27=Y"
            headers &= delimit & "Luggage Medium"
            delimit = "|"
        End If
        If lbDRADETO3.GetItemChecked(5) = True Then
            body &= "&F28=Y"
            headers &= delimit & "Luggage Small"
            delimit = "|"
        End If
        If lbDRADETO3.GetItemChecked(6) = True Then
            body &= "&F29=Y"
            headers &= delimit & "Luggage Comments"
            delimit = "|"
        End If
        If lbDRADETO3.GetItemChecked(7) = True Then
            body &= "&F30=Y"
            headers &= delimit & "Surfboards"
            delimit = "|"
        End If
        If lbDRADETO3.GetItemChecked(8) = True Then
            body &= "&F31=Y"
            headers &= delimit & "Golf Clubs"
            delimit = "|"
        End If
        If lbDRADETO3.GetItemChecked(9) = True Then
            body &= "&F32=Y"
            headers &= delimit & "Fishing Rods"
            delimit = "|"
        End If
        If lbDRADETO3.GetItemChecked(10) = True Then
            body &= "&F33=Y"
            headers &= delimit & "Push Bikes"
            delimit = "|"
        End If
        If lbDRADETO3.GetItemChecked(11) = True Then
            body &= "&F34=Y"
            headers &= delimit & "Prams"
            delimit = "|"
        End If
        If lbDRADETO3.GetItemChecked(12) = True Then
            body &= "&F35=Y"
            headers &= delimit & "Wheelchairs"
            delimit = "|"
        End If
        If lbDRADETO3.GetItemChecked(13) = True Then
            body &= "&F36=Y"
            headers &= delimit & "Confirmation Date"
            delimit = "|"
        End If
        If lbDRADETO4.GetItemChecked(0) = True Then
            ' This list sends F37 to F45 for items 0 to 8, and item 9 sends F49.
            body &= "&F37=Y"
            headers &= delimit & "Trip ID"
            delimit = "|"
        End If
        If lbDRADETO4.GetItemChecked(1) = True Then
            body &= "&F38=Y"
            headers &= delimit & "Travel Agent"
            delimit = "|"
        End If
        If lbDRADETO4.GetItemChecked(2) = True Then
            body &= "&F39=Y"
            headers &= delimit & "Sale Method"
            delimit = "|"
        End If
        If lbDRADETO4.GetItemChecked(3) = True Then
            body &= "&F40=Y"
            headers &= delimit & "Conference"
            delimit = "|"
        End If
        If lbDRADETO4.GetItemChecked(4) = True Then
            body &= "&F41=Y"
            headers &= delimit & "Voucher Number"
            delimit = "|"
        End If
        If lbDRADETO4.GetItemChecked(5) = True Then
            body &= "&F42=Y"
            headers &= delimit & "Booking Date"
            delimit = "|"
        End If
        If lbDRADETO4.GetItemChecked(6) = True Then
            body &= "&F43=Y"
            headers &= delimit & "Phone Number"
            delimit = "|"
        End If
        If lbDRADETO4.GetItemChecked(7) = True Then
            body &= "&F44=Y"
            headers &= delimit & "Mobile Number"
            delimit = "|"
        End If
        If lbDRADETO4.GetItemChecked(8) = True Then
            body &= "&F45=Y"
            headers &= delimit & "Email Address"
            delimit = "|"
        End If
        If lbDRADETO4.GetItemChecked(9) = True Then
            body &= "&F49=Y"
            headers &= delimit & "Passenger Comments"
            delimit = "|"
        End If

        ' Check what filters need to be applied
        If comCompany.Text <> "Select One" Then body &= "&CompanyName=" & comCompany.Text.Replace("&", "|")
        ' '&' separates arguments in body, so in the three free-text names it is swapped for '|';
        ' for example "A & B" goes out as "A | B". The values from fixed lists are sent unchanged.
        If comDriver.Text <> "Select One" Then body &= "&DriverName=" & comDriver.Text.Replace("&", "|")
        If comCarType.Text <> "Select One" Then body &= "&CarType=" & comCarType.Text
        If comStation.Text <> "Select One" Then body &= "&Station=" & comStation.Text
        If comDirection.Text <> "Select One" Then body &= "&Direction=" & comDirection.Text
        If comDRADETOZone.Text <> "Select One" Then body &= "&DRADETOZone=" & comDRADETOZone.Text
        If comTravelAgent.Text <> "Select One" Then body &= "&TravelAgent=" & comTravelAgent.Text.Replace("&", "|")
        If comProduct.Text <> "Select One" Then body &= "&Product=" & comProduct.Text
        If comMethod.Text <> "Select One" Then body &= "&Method=" & comMethod.Text

        ' The start dates and the travel end date are sent as typed, already checked to be 10
        ' characters long.
        If txtTravelDate1.Text <> "" Then body &= "&TravelDate1=" & txtTravelDate1.Text
        If txtTravelDate2.Text <> "" Then body &= "&TravelDate2=" & txtTravelDate2.Text
        If txtConfirmationDate1.Text <> "" Then body &= "&ConfirmationDate1=" & txtConfirmationDate1.Text
        ' The confirmation and booking end dates are sent one day later than entered; for example,
        ' an end date of 30/06 goes out as 01/07. CDate parses with the current culture, as IsDate
        ' did during the checks.
        If txtConfirmationDate2.Text <> "" Then body &= "&ConfirmationDate2=" & CDate(txtConfirmationDate2.Text).AddDays(1).ToString("dd/MM/yyyy")
        If txtBookingDate1.Text <> "" Then body &= "&BookingDate1=" & txtBookingDate1.Text
        If txtBookingDate2.Text <> "" Then body &= "&BookingDate2=" & CDate(txtBookingDate2.Text).AddDays(1).ToString("dd/MM/yyyy")

        ' Check what sorting order is applied
        If comSort1.Text <> "Select One" Then
            ' Each sort name shown in the list is mapped to a server column name; a name with no
            ' matching Case adds no Sort1 argument.
            Select Case comSort1.Text
                Case "Job Number" : body &= "&Sort1=dradeto_id"
                Case "Reservation Number" : body &= "&Sort1=booking_number"
                Case "Party Name" : body &= "&Sort1=party_name"
                Case "Product Type" : body &= "&Sort1=product_name"
                Case "Travel Date" : body &= "&Sort1=travel_date_full"
                Case "Adults" : body &= "&Sort1=adults"
                Case "Children" : body &= "&Sort1=children"
                Case "Infants" : body &= "&Sort1=infants"
                Case "Travel Direction" : body &= "&Sort1=travel_direction"
                Case "Prorata Operator Charge (no GST)" : body &= "&Sort1=prorata_nogst"
                Case "GST on Prorata Operator Charge" : body &= "&Sort1=prorata_gst"
                Case "Prorata Operator Charge (inc GST)" : body &= "&Sort1=prorata_amount"
                Case "Limousine Company" : body &= "&Sort1=limousine_company"
                Case "Limousine Driver" : body &= "&Sort1=limousine_driver"
                Case "Car Type" : body &= "&Sort1=car_type"
                Case "Jalnonia Connect Zone" : body &= "&Sort1=dradeto_zone"
                Case "Train Station" : body &= "&Sort1=train_station"
                Case "Pickup Time" : body &= "&Sort1=pickup_time"
                Case "Collect Voucher" : body &= "&Sort1=collect_voucher"
                Case "Issue Tickets" : body &= "&Sort1=issue_tickets"
                Case "Driver Instructions" : body &= "&Sort1=driver_instructions"
                Case "Accommodation Name" : body &= "&Sort1=accommodation_name"
                Case "Accommodation Address 1" : body &= "&Sort1=accommodation_address1"
                Case "Accommodation Address 2" : body &= "&Sort1=accommodation_address2"
                Case "Accommodation Suburb" : body &= "&Sort1=accommodation_suburb"
                Case "Train Number" : body &= "&Sort1=train_number"
                Case "Broken Journey" : body &= "&Sort1=broken_journey"
                Case "Luggage Oversize" : body &= "&Sort1=luggage_oversize"
                Case "Luggage Large" : body &= "&Sort1=luggage_large"
                Case "Luggage Medium" : body &= "&Sort1=luggage_medium"
                Case "Luggage Small" : body &= "&Sort1=luggage_small"
                Case "Luggage Comments" : body &= "&Sort1=luggage_comments"
                Case "Surfboards" : body &= "&Sort1=surfboards"
                Case "Golf Clubs" : body &= "&Sort1=golfclubs"
                Case "Fishing Rods" : body &= "&Sort1=fishingrods"
                Case "Pushbikes" : body &= "&Sort1=pushbikes"
                Case "Prams" : body &= "&Sort1=prams"
                Case "Wheelchairs" : body &= "&Sort1=wheelchairs"
                Case "Confirmation Date" : body &= "&Sort1=confirmation_date_full"
                Case "Trip ID" : body &= "&Sort1=trip_id"
                Case "Travel Agent" : body &= "&Sort1=travel_agent"
                Case "Sale Method" : body &= "&Sort1=sale_method"
                Case "Conference" : body &= "&Sort1=conference"
                Case "Voucher Number" : body &= "&Sort1=voucher_number"
                Case "Booking Date" : body &= "&Sort1=booking_date_full"
                Case "Phone Number" : body &= "&Sort1=phone_number"
                Case "Mobile Number" : body &= "&Sort1=mobile_number"
                Case "Email Address" : body &= "&Sort1=email"
                Case "Passenger Comments" : body &= "&Sort1=passenger_comments"
            End Select
        End If
        If comSort2.Text <> "Select One" Then
            ' The same mapping is used for the second sort key, sent as Sort2.
            Select Case comSort2.Text
                Case "Job Number" : body &= "&Sort2=dradeto_id"
                Case "Reservation Number" : body &= "&Sort2=booking_number"
                Case "Party Name" : body &= "&Sort2=party_name"
                Case "Product Type" : body &= "&Sort2=product_name"
                Case "Travel Date" : body &= "&Sort2=travel_date_full"
                Case "Adults" : body &= "&Sort2=adults"
                Case "Children" : body &= "&Sort2=children"
                Case "Infants" : body &= "&Sort2=infants"
                Case "Travel Direction" : body &= "&Sort2=travel_direction"
                Case "Prorata Operator Charge (no GST)" : body &= "&Sort2=prorata_nogst"
                Case "GST on Prorata Operator Charge" : body &= "&Sort2=prorata_gst"
                Case "Prorata Operator Charge (inc GST)" : body &= "&Sort2=prorata_amount"
                Case "Limousine Company" : body &= "&Sort2=limousine_company"
                Case "Limousine Driver" : body &= "&Sort2=limousine_driver"
                Case "Car Type" : body &= "&Sort2=car_type"
                Case "Jalnonia Connect Zone" : body &= "&Sort2=dradeto_zone"
                Case "Train Station" : body &= "&Sort2=train_station"
                Case "Pickup Time" : body &= "&Sort2=pickup_time"
                Case "Collect Voucher" : body &= "&Sort2=collect_voucher"
                Case "Issue Tickets" : body &= "&Sort2=issue_tickets"
                Case "Driver Instructions" : body &= "&Sort2=driver_instructions"
                Case "Accommodation Name" : body &= "&Sort2=accommodation_name"
                Case "Accommodation Address 1" : body &= "&Sort2=accommodation_address1"
                Case "Accommodation Address 2" : body &= "&Sort2=accommodation_address2"
                Case "Accommodation Suburb" : body &= "&Sort2=accommodation_suburb"
                Case "Train Number" : body &= "&Sort2=train_number"
                Case "Broken Journey" : body &= "&Sort2=broken_journey"
                Case "Luggage Oversize" : body &= "&Sort2=luggage_oversize"
                Case "Luggage Large" : body &= "&Sort2=luggage_large"
                Case "Luggage Medium" : body &= "&Sort2=luggage_medium"
                Case "Luggage Small" : body &= "&Sort2=luggage_small"
                Case "Luggage Comments" : body &= "&Sort2=luggage_comments"
                Case "Surfboards" : body &= "&Sort2=surfboards"
                Case "Golf Clubs" : body &= "&Sort2=golfclubs"
                Case "Fishing Rods" : body &= "&Sort2=fishingrods"
                Case "Pushbikes" : body &= "&Sort2=pushbikes"
                Case "Prams" : body &= "&Sort2=prams"
                Case "Wheelchairs" : body &= "&Sort2=wheelchairs"
                Case "Confirmation Date" : body &= "&Sort2=confirmation_date_full"
                Case "Trip ID" : body &= "&Sort2=trip_id"
                Case "Travel Agent" : body &= "&Sort2=travel_agent"
                Case "Sale Method" : body &= "&Sort2=sale_method"
                Case "Conference" : body &= "&Sort2=conference"
                Case "Voucher Number" : body &= "&Sort2=voucher_number"
                Case "Booking Date" : body &= "&Sort2=booking_date_full"
                Case "Phone Number" : body &= "&Sort2=phone_number"
                Case "Mobile Number" : body &= "&Sort2=mobile_number"
                Case "Email Address" : body &= "&Sort2=email"
                Case "Passenger Comments" : body &= "&Sort2=passenger_comments"
            End Select
        End If

        ' Create a web request and the arguments
        data = New String(2) {}
        ' The order matters: thread_DoWork reads args(0) as the request, args(1) as the headers
        ' and args(2) as the file path.
        data(0) = body
        data(1) = headers
        data(2) = sd.FileName

        ' Call the background worker
        thread.RunWorkerAsync(data)

    End Sub

    ''' <summary>
    ''' Runs on the worker thread. It sends the request, splits the reply into rows of
    ''' pipe-separated values and writes the headers and rows into the chosen file. It opens the
    ''' file afterwards if the openExcelFile setting is on.
    ''' </summary>
    Private Sub thread_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork

        Dim args() As String = CType(e.Argument, String())
        Dim webServer As New Web
        Dim items() As String
        Dim reply() As String
        Dim row As Integer = 0
        Dim col As Integer = 0
        Dim bFile As String

        ' Make the remote request
        With webServer
            .Action = "DWTATC"
            ' The body built in cmdOK_Click, flags, filters and sorts, goes out as the extra
            ' arguments of a DWTATC request.
            .ExtraArgs = args(0)
            .ConnectToWebServer()

            ' These early returns end DoWork normally, so thread_RunWorkerCompleted still runs,
            ' with no error, and re-enables the form.
            If .result = False Then
                MsgBox(.serverMessage, vbExclamation + vbOKOnly)
                webServer = Nothing
                Exit Sub
            ' A successful but empty reply means no rows matched, so no file is written.
            ElseIf .serverMessage = "" Then
                MsgBox("There are no matching rows in the database!", vbExclamation + vbOKOnly)
                webServer = Nothing
                Exit Sub
            End If

            ' Put the results into a string array
            reply = .serverMessage.Split(ControlChars.Lf)

            webServer = Nothing
        End With

        ' Get the header
        items = args(1).Split("|"c)

        'Open the spreadsheet using the new spreadsheet class
        Dim oOffice As New Excel
        bFile = args(2)

        ' Open the spreadsheet
        If oOffice.OpenSpreadsheet(bFile) = False Then Exit Sub
        ' If the file cannot be opened, the method returns before the Try, so CloseSpreadsheet is
        ' not called for it.
        Try

        ' Set the margins, turn off print gridlines and set the width of the columns
        oOffice.PrintGridLines(False)
        ' All four margins are set to the same value of 1.5.
        oOffice.SetMargin(Excel.MarginTypes.xlsTopMargin, 1.5)
        oOffice.SetMargin(Excel.MarginTypes.xlsLeftMargin, 1.5)
        oOffice.SetMargin(Excel.MarginTypes.xlsRightMargin, 1.5)
        oOffice.SetMargin(Excel.MarginTypes.xlsBottomMargin, 1.5)

        ' Set Font
        oOffice.SetFont("Arial", 9, Excel.FontFormatting.xlsNoFormat)
        ' Two fonts are set up, first plain and then bold underlined; the header writes below ask
        ' for xlsFont1 and the data writes ask for xlsFont0.
        oOffice.SetFont("Arial", 9, Excel.FontFormatting.xlsBold Or Excel.FontFormatting.xlsUnderline)
        ' Columns 1 to n get width 18, where n is the header count; with nine default fields that
        ' is columns 1 to 9. CByte limits n to 255, and this form sends at most 49 fields.
        oOffice.SetColumnWidth(1, CByte(items.GetUpperBound(0) + 1), 18)
        oOffice.SetFooter("Created using TABS")

        ' Write out the column headers
        For row = 0 To items.GetUpperBound(0)
            ' Here the row variable counts columns, so header i goes into row 1, column i+1.
            oOffice.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont1, Excel.CellAlignment.xlsCentreAlign, Excel.CellHiddenLocked.xlsNormal, 1, row + 1, items(row))
        Next row

        ' Write out the data into the spreadsheet
        For row = 0 To reply.GetUpperBound(0)
            items = reply(row).Split("|"c)
            For col = 0 To items.GetUpperBound(0)

                ' Check if the data is a number or string
                ' Write the details to the spreadsheet
                If IsNumeric(items(col)) = True Then
                    ' IsNumeric decides the cell type, so "3" is written as a number and "Smith"
                    ' as text; any value that parses as a number is written as a number.
                    oOffice.WriteValue(Excel.ValueTypes.xlsNumber, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, row + 3, col + 1, items(col))
                Else
                    oOffice.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, row + 3, col + 1, items(col))
                End If

            Next col
        Next row

        Finally
            ' Close the spreadsheet
            oOffice.CloseSpreadsheet()
        End Try
        oOffice = Nothing

        ' Open the file if option set
        If My.Settings.openExcelFile = True Then Process.Start(bFile)

    End Sub

    ''' <summary>
    ''' The BackgroundWorker raises this on the form's thread, so it can touch the controls
    ''' directly. It runs after every DoWork, including the early returns, and undoes what
    ''' cmdOK_Click set before starting the worker.
    ''' </summary>
    Private Sub thread_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted

        ' Thread has finished
        cmdOK.Enabled = True
        cmdCancel.Enabled = True
        frmMain.stopProgressBar()
        Cursor = Cursors.Default
        ' e.Error is set only when DoWork threw, for example from a spreadsheet write; the early
        ' returns in DoWork leave it empty.
        If e.Error IsNot Nothing Then MsgBox(e.Error.Message, vbExclamation + vbOKOnly)

    End Sub

End Class
