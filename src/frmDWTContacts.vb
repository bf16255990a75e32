''' <summary>
''' Builds a contact export: the user picks columns in lbContacts and lbClasses, filters and up to
''' two sort fields, and the matching rows are saved as an .xls file. On load, resetGUI sets the
''' default choices, then two server requests fill the suburb, state, country and category lists.
''' cmdOK_Click checks the input, asks for a file name, locks the buttons and turns the choices into
''' a query string and a pipe-separated heading list. It hands both, with the file name, to the
''' thread worker, which fetches the rows and writes the spreadsheet. thread_RunWorkerCompleted
''' unlocks the form, and the ItemCheck handler keeps both sort lists in step with the checked
''' columns.
''' </summary>
Public Class frmDWTContacts

    ''' <summary>
    ''' Puts every control back to its default state; Load calls it before anything is fetched from
    ''' the server.
    ''' </summary>
    Private Sub resetGUI()
        ' Only items 1 to 10 start checked. The ItemCheck handler ignores these calls because
        ' nothing is selected yet, so the same ten columns are added to both sort lists by hand
        ' further down.
        lbContacts.SetItemChecked(0, False)
        lbContacts.SetItemChecked(1, True)
        lbContacts.SetItemChecked(2, True)
        lbContacts.SetItemChecked(3, True)
        lbContacts.SetItemChecked(4, True)
        lbContacts.SetItemChecked(5, True)
        lbContacts.SetItemChecked(6, True)
        lbContacts.SetItemChecked(7, True)
        lbContacts.SetItemChecked(8, True)
        lbContacts.SetItemChecked(9, True)
        lbContacts.SetItemChecked(10, True)
        lbContacts.SetItemChecked(11, False)
        lbContacts.SetItemChecked(12, False)
        lbContacts.SetItemChecked(13, False)
        lbContacts.SetItemChecked(14, False)
        lbContacts.SetItemChecked(15, False)
        lbContacts.SetItemChecked(16, False)
        lbContacts.SetItemChecked(17, False)
        lbContacts.SetItemChecked(18, False)
        lbContacts.SetItemChecked(19, False)
        lbContacts.SetItemChecked(20, False)
        lbContacts.SetItemChecked(21, False)
        lbContacts.SetItemChecked(22, False)
        lbContacts.SetItemChecked(23, False)
        lbContacts.SetItemChecked(24, False)
        lbContacts.SetItemChecked(25, False)
        lbContacts.SetItemChecked(26, False)
        lbContacts.SetItemChecked(27, False)
        lbContacts.SetItemChecked(28, False)
        lbContacts.SetItemChecked(29, False)
        lbContacts.SetItemChecked(30, False)
        lbContacts.SetItemChecked(31, False)
        lbContacts.SetItemChecked(32, False)
        lbContacts.SetItemChecked(33, False)
        lbContacts.SetItemChecked(34, False)
        lbContacts.SetItemChecked(35, False)
        lbContacts.SetItemChecked(36, False)
        lbContacts.SetItemChecked(37, False)

        ' No class column is included by default.
        lbClasses.SetItemChecked(0, False)
        lbClasses.SetItemChecked(1, False)
        lbClasses.SetItemChecked(2, False)
        lbClasses.SetItemChecked(3, False)
        lbClasses.SetItemChecked(4, False)
        lbClasses.SetItemChecked(5, False)
        lbClasses.SetItemChecked(6, False)
        lbClasses.SetItemChecked(7, False)
        lbClasses.SetItemChecked(8, False)
        lbClasses.SetItemChecked(9, False)
        lbClasses.SetItemChecked(10, False)
        lbClasses.SetItemChecked(11, False)

        ' Clearing first means the lists never carry over entries from an earlier fill. Load then
        ' appends the server values after the "Select One" added below.
        comSuburb.Items.Clear()
        comState.Items.Clear()
        comCountry.Items.Clear()
        comCategory.Items.Clear()
        comSort1.Items.Clear()
        comSort2.Items.Clear()

        txtCreationDate1.Text = ""
        txtCreationDate2.Text = ""
        txtInactiveDate1.Text = ""
        txtInactiveDate2.Text = ""

        ' "Select One" is the placeholder that cmdOK_Click compares against to mean "no filter" or
        ' "no sort". It goes in first, so it sits at index 0 ahead of the server values.
        comSuburb.Items.Add("Select One")
        comState.Items.Add("Select One")
        comCountry.Items.Add("Select One")
        comCategory.Items.Add("Select One")
        comSort1.Items.Add("Select One")
        comSort2.Items.Add("Select One")

        ' These ten entries match the ten contact columns checked by default above, in the same
        ' order.
        comSort1.Items.Add("Name")
        comSort2.Items.Add("Name")
        comSort1.Items.Add("Location - Address 1")
        comSort2.Items.Add("Location - Address 1")
        comSort1.Items.Add("Location - Address 2")
        comSort2.Items.Add("Location - Address 2")
        comSort1.Items.Add("Location - Suburb")
        comSort2.Items.Add("Location - Suburb")
        comSort1.Items.Add("Location - State")
        comSort2.Items.Add("Location - State")
        comSort1.Items.Add("Location - Country")
        comSort2.Items.Add("Location - Country")
        comSort1.Items.Add("Location - Postcode")
        comSort2.Items.Add("Location - Postcode")
        comSort1.Items.Add("Phone Number")
        comSort2.Items.Add("Phone Number")
        comSort1.Items.Add("Mobile Number")
        comSort2.Items.Add("Mobile Number")
        comSort1.Items.Add("Fax Number")
        comSort2.Items.Add("Fax Number")

        ' Each sort list gets "Select One" selected, and that is the only state in which
        ' cmdOK_Click sends no sort argument.
        comSort1.SelectedIndex = comSort1.Items.IndexOf("Select One")
        comSort2.SelectedIndex = comSort2.Items.IndexOf("Select One")
        ' comActive starts on its second entry and comClass on its first. cmdOK_Click sends
        ' comActive's text but comClass's index.
        comActive.SelectedIndex = 1
        comClass.SelectedIndex = 0
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Makes two requests in order through one Web object: "Load" for the suburb, state and country
    ''' lists, then "ListSegments" for the categories. If either fails, a message is shown, the
    ''' lists are left as filled so far and the form stays open.
    ''' </summary>
    Private Sub frmDWTContacts_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        resetGUI()

        ' Load the suburbs, states, and countries
        Dim web As New Web
        web.Action = "Contacts"
        web.ExtraArgs = "&ContactAction=Load"
        web.ConnectToWebServer()
        ' On failure, serverMessage holds the error text. Each combo still gets "Select One"
        ' selected so the filters read as unset.
        If web.result = False Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            web = Nothing
            comSuburb.SelectedIndex = comSuburb.Items.IndexOf("Select One")
            comState.SelectedIndex = comState.Items.IndexOf("Select One")
            comCountry.SelectedIndex = comCountry.Items.IndexOf("Select One")
            comCategory.SelectedIndex = comCategory.Items.IndexOf("Select One")
            Exit Sub
        End If

        ' The complete list of suburbs, states, and countries are returned
        Dim bits() As String = web.serverMessage.Split(Chr(10))
        Dim bits2() As String
        If bits(0) <> "None" Then
            bits2 = Split(bits(0), "|")
            comSuburb.Items.AddRange(bits2)
        End If
        If bits(1) <> "None" Then
            bits2 = Split(bits(1), "|")
            comState.Items.AddRange(bits2)
        End If
        If bits(2) <> "None" Then
            bits2 = Split(bits(2), "|")
            comCountry.Items.AddRange(bits2)
        End If

        ' Setting Action and ExtraArgs again before the second ConnectToWebServer call replaces
        ' the arguments of the first request.
        web.Action = "Contacts"
        web.ExtraArgs = "&ContactAction=ListSegments"
        web.ConnectToWebServer()
        If web.result = False Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            web = Nothing
            comSuburb.SelectedIndex = comSuburb.Items.IndexOf("Select One")
            comState.SelectedIndex = comState.Items.IndexOf("Select One")
            comCountry.SelectedIndex = comCountry.Items.IndexOf("Select One")
            comCategory.SelectedIndex = comCategory.Items.IndexOf("Select One")
            Exit Sub
        End If

        ' An empty reply leaves the category list with only "Select One". Otherwise each line is
        ' split on pipes and only its second field becomes the category text, so every line needs
        ' at least two fields.
        If web.serverMessage <> "" Then
            bits = web.serverMessage.Split(Chr(10))
            For i As Integer = 0 To bits.GetUpperBound(0)
                bits2 = bits(i).Split("|")
                comCategory.Items.Add(bits2(1))
            Next
        End If
        web = Nothing

        ' The selection is made only after all items are added, so "Select One" shows even though
        ' server values follow it.
        comSuburb.SelectedIndex = comSuburb.Items.IndexOf("Select One")
        comState.SelectedIndex = comState.Items.IndexOf("Select One")
        comCountry.SelectedIndex = comCountry.Items.IndexOf("Select One")
        comCategory.SelectedIndex = comCategory.Items.IndexOf("Select One")
    End Sub

    ''' <summary>
    ''' Each of the four date buttons shows frmDate modally. Only on OK does it copy remoteName into
    ''' its own text box; cancelling leaves the box unchanged.
    ''' </summary>
    Private Sub cmdDate1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate1.Click
        If frmDate.ShowDialog = Windows.Forms.DialogResult.OK Then _
            txtCreationDate1.Text = remoteName
    End Sub

    Private Sub cmdDate2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate2.Click
        If frmDate.ShowDialog = Windows.Forms.DialogResult.OK Then _
            txtCreationDate2.Text = remoteName
    End Sub

    Private Sub cmdDate3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate3.Click
        If frmDate.ShowDialog = Windows.Forms.DialogResult.OK Then _
            txtInactiveDate1.Text = remoteName
    End Sub

    Private Sub cmdDate4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate4.Click
        If frmDate.ShowDialog = Windows.Forms.DialogResult.OK Then _
            txtInactiveDate2.Text = remoteName
    End Sub

    ''' <summary>
    ''' Shared by all four date boxes. It blocks typed keys other than digits and "/", so a date can
    ''' only be keyed in a numeric, slash-separated form.
    ''' </summary>
    Private Sub txtCreationDate1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtInactiveDate2.KeyPress, txtInactiveDate1.KeyPress, txtCreationDate2.KeyPress, txtCreationDate1.KeyPress
        ' Control characters such as backspace go through untouched, so editing keys still work.
        If Char.IsControl(e.KeyChar) Then Exit Sub
        Select Case e.KeyChar
            Case "/", "0" To "9"
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' All four date boxes pass themselves to General.formatDate when they lose focus, so their
    ''' text is normalised before cmdOK_Click reads it.
    ''' </summary>
    Private Sub txtCreationDate1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInactiveDate2.LostFocus, txtInactiveDate1.LostFocus, txtCreationDate2.LostFocus, txtCreationDate1.LostFocus
        General.formatDate(sender)
    End Sub

    ''' <summary>
    ''' Validates the form, gets a target file, builds the server arguments and column headings, and
    ''' starts the background export. Each failed check shows a message and returns before anything
    ''' is locked or sent.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' These run again so the checks below see the formatted text even for a box whose
        ' LostFocus has not run yet.
        General.formatDate(txtCreationDate1)
        General.formatDate(txtCreationDate2)
        General.formatDate(txtInactiveDate1)
        General.formatDate(txtInactiveDate2)

        ' Verify no fields have been selected
        If comSort1.Items.Count = 1 Then
            ' comSort1 always holds "Select One" plus one entry per checked column, as kept up by
            ' the ItemCheck handler. A count of 1 therefore means no column is checked.
            MsgBox("No fields have been selected!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Verify dates
        If txtCreationDate1.Text <> "" Then
            ' A non-empty date must be exactly 10 characters and also pass IsDate. A value 8
            ' characters long is rejected here even if IsDate would accept it.
            If txtCreationDate1.Text.Length <> 10 Then
                MsgBox("Invalid creation start date entered!", MsgBoxStyle.Exclamation)
                ' Switches TabControl1 to its second page before focusing the field that failed.
                TabControl1.SelectedIndex = 1
                txtCreationDate1.Focus()
                Exit Sub
            End If
            If IsDate(txtCreationDate1.Text) = False Then
                MsgBox("Invalid creation start date entered!", MsgBoxStyle.Exclamation)
                TabControl1.SelectedIndex = 1
                txtCreationDate1.Focus()
                Exit Sub
            End If
        End If
        If txtCreationDate2.Text <> "" Then
            If txtCreationDate2.Text.Length <> 10 Then
                MsgBox("Invalid creation end date entered!", MsgBoxStyle.Exclamation)
                TabControl1.SelectedIndex = 1
                txtCreationDate2.Focus()
                Exit Sub
            End If
            If IsDate(txtCreationDate2.Text) = False Then
                MsgBox("Invalid creation end date entered!", MsgBoxStyle.Exclamation)
                TabControl1.SelectedIndex = 1
                txtCreationDate2.Focus()
                Exit Sub
            End If
        End If
        If txtInactiveDate1.Text <> "" Then
            If txtInactiveDate1.Text.Length <> 10 Then
                MsgBox("Invalid inactive start date entered!", MsgBoxStyle.Exclamation)
                TabControl1.SelectedIndex = 1
                txtInactiveDate1.Focus()
                Exit Sub
            End If
            If IsDate(txtInactiveDate1.Text) = False Then
                MsgBox("Invalid inactive start date entered!", MsgBoxStyle.Exclamation)
                TabControl1.SelectedIndex = 1
                txtInactiveDate1.Focus()
                Exit Sub
            End If
        End If
        If txtInactiveDate2.Text <> "" Then
            If txtInactiveDate2.Text.Length <> 10 Then
                MsgBox("Invalid inactive end date entered!", MsgBoxStyle.Exclamation)
                TabControl1.SelectedIndex = 1
                txtInactiveDate2.Focus()
                Exit Sub
            End If
            If IsDate(txtInactiveDate2.Text) = False Then
                MsgBox("Invalid inactive end date entered!", MsgBoxStyle.Exclamation)
                TabControl1.SelectedIndex = 1
                txtInactiveDate2.Focus()
                Exit Sub
            End If
        End If
        ' A second sort without a first is refused. If both sorts name the same field, both are
        ' set back to "Select One", so no sort is sent at all.
        If comSort1.Text = "Select One" Then
            If comSort2.Text <> "Select One" Then
                MsgBox("Invalid first sort field selected!", MsgBoxStyle.Exclamation)
                TabControl1.SelectedIndex = 1
                comSort1.Focus()
                Exit Sub
            End If
        Else
            If comSort1.Text = comSort2.Text Then
                comSort1.Text = "Select One"
                comSort2.Text = "Select One"
            End If
        End If

        ' File save criteria gui
        sd.DefaultExt = "*.xls"
        ' The file name is cleared each time so the dialog never offers the previous export's
        ' name.
        sd.FileName = ""
        sd.Filter = "Microsoft Excel Spreadsheet (*.xls)|*.xls"
        ' Cancelling returns before the buttons are disabled, so the form stays usable.
        If sd.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub
        ' Locking OK and Cancel keeps the worker from being started a second time while it is
        ' busy; RunWorkerAsync throws if called on a busy BackgroundWorker.
        Me.cmdOK.Enabled = False
        Me.cmdCancel.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()
        ' The progress bar stays running until thread_RunWorkerCompleted stops it.
        frmMain.startProgressBar("Saving Data Warehouse results to spreadsheet ...")

        ' Build a string of what fields to query
        Dim args As String = "&SubAction=Contacts"
        ' seperator starts empty and becomes "|" after the first checked column, so headings never
        ' begins with a pipe. For example, checking only Name and Phone Number gives args
        ' "&SubAction=Contacts&F2=Y&F9=Y" and headings "Name|Phone Number".
        Dim headings As String = ""
        Dim seperator As String = ""
        ' The order of these blocks fixes the column order of the heading row, which must line up
        ' with the data columns the server returns.
        If lbContacts.GetItemChecked(0) = True Then
            args &= "&F1=Y"
            headings = "Contact ID"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(1) = True Then
            args &= "&F2=Y"
            headings &= seperator & "Name"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(2) = True Then
            args &= "&F3=Y"
            headings &= seperator & "Location - Address 1"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(3) = True Then
            args &= "&F4=Y"
            headings &= seperator & "Location - Address 2"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(4) = True Then
            args &= "&F5=Y"
            headings &= seperator & "Location - Suburb"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(5) = True Then
            args &= "&F6=Y"
            headings &= seperator & "Location - State"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(6) = True Then
            args &= "&F7=Y"
            headings &= seperator & "Location - Country"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(7) = True Then
            args &= "&F8=Y"
            headings &= seperator & "Location - Postcode"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(8) = True Then
            args &= "&F9=Y"
            headings &= seperator & "Phone Number"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(9) = True Then
            args &= "&F10=Y"
            headings &= seperator & "Mobile Number"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(10) = True Then
            args &= "&F11=Y"
            headings &= seperator & "Fax Number"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(11) = True Then
            args &= "&F12=Y"
            headings &= seperator & "Individual Contact"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(12) = True Then
            args &= "&F13=Y"
            headings &= seperator & "Organisation"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(13) = True Then
            args &= "&F14=Y"
            headings &= seperator & "Department"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(14) = True Then
            args &= "&F15=Y"
            headings &= seperator & "ABN"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(15) = True Then
            args &= "&F16=Y"
            headings &= seperator & "Postal - Address 1"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(16) = True Then
            args &= "&F17=Y"
            headings &= seperator & "Postal Address 2"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(17) = True Then
            args &= "&F18=Y"
            headings &= seperator & "Postal - Suburb"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(18) = True Then
            args &= "&F19=Y"
            headings &= seperator & "Postal - State"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(19) = True Then
            args &= "&F20=Y"
            headings &= seperator & "Postal - Country"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(20) = True Then
            args &= "&F21=Y"
            headings &= seperator & "Postal - Postcode"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(21) = True Then
            args &= "&F22=Y"
            headings &= seperator & "Web Site"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(22) = True Then
            args &= "&F23=Y"
            headings &= seperator & "Email Address"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(23) = True Then
            args &= "&F24=Y"
            headings &= seperator & "MYOB Name"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(24) = True Then
            args &= "&F25=Y"
            headings &= seperator & "TABS User Name"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(25) = True Then
            args &= "&F26=Y"
            headings &= seperator & "Accounts - Contact"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(26) = True Then
            args &= "&F27=Y"
            headings &= seperator & "Accounts - Address 1"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(27) = True Then
            args &= "&F28=Y"
            headings &= seperator & "Accounts - Address 2"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(28) = True Then
            args &= "&F29=Y"
            headings &= seperator & "Accounts - Suburb"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(29) = True Then
            args &= "&F30=Y"
            headings &= seperator & "Accounts - State"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(30) = True Then
            args &= "&F31=Y"
            headings &= seperator & "Accounts - Country"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(31) = True Then
            args &= "&F32=Y"
            headings &= seperator & "Accounts - Postcode"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(32) = True Then
            args &= "&F33=Y"
            headings &= seperator & "Accounts - Email"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(33) = True Then
            args &= "&F34=Y"
            headings &= seperator & "Creation Date"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(34) = True Then
            args &= "&F35=Y"
            headings &= seperator & "Inactive Date"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(35) = True Then
            args &= "&F36=Y"
            headings &= seperator & "Active"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(36) = True Then
            args &= "&F37=Y"
            headings &= seperator & "Market Category"
            seperator = "|"
        End If
        If lbContacts.GetItemChecked(37) = True Then
            args &= "&F38=Y"
            headings &= seperator & "Market Segment"
            seperator = "|"
        End If
        ' The class columns continue the F numbering after F38, but the codes are not consecutive:
        ' no F46 or F48 is sent, so index 7 maps to F47 and index 8 to F49.
        If lbClasses.GetItemChecked(0) = True Then
            args &= "&F39=Y"
            headings &= seperator & "Accommodation - Gold Coast (Zone 1)"
            seperator = "|"
        End If
        If lbClasses.GetItemChecked(1) = True Then
            args &= "&F40=Y"
            headings &= seperator & "Accommodation - Gold Coast (Zone 2)"
            seperator = "|"
        End If
        If lbClasses.GetItemChecked(2) = True Then
            args &= "&F41=Y"
            headings &= seperator & "Limousine Company"
            seperator = "|"
        End If
        If lbClasses.GetItemChecked(3) = True Then
            args &= "&F42=Y"
            headings &= seperator & "Limousine Driver"
            seperator = "|"
        End If
        If lbClasses.GetItemChecked(4) = True Then
            args &= "&F43=Y"
            headings &= seperator & "Travel Agent"
            seperator = "|"
        End If
        If lbClasses.GetItemChecked(5) = True Then
            args &= "&F44=Y"
            headings &= seperator & "Ticket Books - CBD"
            seperator = "|"
        End If
        If lbClasses.GetItemChecked(6) = True Then
            args &= "&F45=Y"
            headings &= seperator & "Ticket Books - Gold Coast"
            seperator = "|"
        End If
        If lbClasses.GetItemChecked(7) = True Then
            ' This item sends F47, not F46; changing a code here changes which column the server
            ' returns.
            args &= "&F47=Y"
            headings &= seperator & "Ticket Books - Zone 1"
            seperator = "|"
        End If
        If lbClasses.GetItemChecked(8) = True Then
            args &= "&F49=Y"
            headings &= seperator & "External Product"
            seperator = "|"
        End If
        If lbClasses.GetItemChecked(9) = True Then
            args &= "&F50=Y"
            headings &= seperator & "Corporate"
            seperator = "|"
        End If
        If lbClasses.GetItemChecked(10) = True Then
            args &= "&F51=Y"
            headings &= seperator & "Workers Weekly"
            seperator = "|"
        End If
        If lbClasses.GetItemChecked(11) = True Then
            args &= "&F52=Y"
            headings &= seperator & "Affiliate Program"
            seperator = "|"
        End If

        ' Contact criteria
        If comSuburb.Text <> "Select One" Then _
            args &= "&Suburb=" & comSuburb.Text.Replace("&", "|")
        ' Every & in a text filter is turned into |, because a raw & would start a new argument
        ' inside args. A filter is added only when its combo is not on "Select One".
        If comState.Text <> "Select One" Then _
            args &= "&State=" & comState.Text.Replace("&", "|")
        If comCountry.Text <> "Select One" Then _
            args &= "&Country=" & comCountry.Text.Replace("&", "|")
        ' Class is sent as the list position, not the text, so the server works with comClass's
        ' item order.
        If comClass.Text <> "Select One" Then _
            args &= "&Class=" & comClass.SelectedIndex.ToString
        If comCategory.Text <> "Select One" Then _
            args &= "&Category=" & comCategory.Text.Replace("&", "|")
        If comActive.Text <> "Select One" Then _
            args &= "&Active=" & comActive.Text

        ' Date Criteria
        If txtCreationDate1.Text <> "" Then _
            args &= "&CreationDate1=" & txtCreationDate1.Text
        ' Start dates are sent exactly as typed and formatted.
        If txtInactiveDate1.Text <> "" Then _
            args &= "&InactiveDate1=" & txtInactiveDate1.Text
        ' End dates are moved one day later before they are sent, so an upper bound on the
        ' timestamp still takes in the whole of the chosen end day. For example, an end date on
        ' the last day of a month is sent as the first day of the next month.
        If txtCreationDate2.Text <> "" Then
            ' Near roll over for next day
            Dim tmpDate As Date = CDate(txtCreationDate2.Text)
            tmpDate = tmpDate.AddDays(1)
            ' The shifted date is always rebuilt as day, month and four-digit year.
            args &= "&CreationDate2=" & tmpDate.ToString("dd/MM/yyyy")
        End If
        If txtInactiveDate2.Text <> "" Then
            ' Near roll over for next day
            Dim tmpDate As Date = CDate(txtInactiveDate2.Text)
            tmpDate = tmpDate.AddDays(1)
            args &= "&InactiveDate2=" & tmpDate.ToString("dd/MM/yyyy")
        End If

        ' Sort criteria
        If comSort1.Text <> "Select One" Then
            ' Maps the sort text shown to the column name the server sorts on. Text with no
            ' matching Case adds no Sort1 argument.
            Select Case comSort1.Text
                Case "Contact ID" : args &= "&Sort1=a.contact_id"
                Case "Name" : args &= "&Sort1=a.contact_name"
                Case "Location - Address 1" : args &= "&Sort1=a.location_streetaddress1"
                Case "Location - Address 2" : args &= "&Sort1=a.location_streetaddress2"
                Case "Location - Suburb" : args &= "&Sort1=a.location_suburb"
                Case "Location - State" : args &= "&Sort1=a.location_state"
                Case "Location - Country" : args &= "&Sort1=a.location_country"
                Case "Location - Postcode" : args &= "&Sort1=a.location_postcode"
                Case "Phone Number" : args &= "&Sort1=a.phone_number"
                Case "Mobile Number" : args &= "&Sort1=a.mobile_number"
                Case "Fax Number" : args &= "&Sort1=a.fax_number"
                Case "Individual Contact" : args &= "&Sort1=a.individual_contact"
                Case "Organisation" : args &= "&Sort1=a.organisation"
                Case "Department" : args &= "&Sort1=a.department"
                Case "ABN" : args &= "&Sort1=a.abn"
                Case "Postal - Address 1" : args &= "&Sort1=a.postal_streetaddress1"
                Case "Postal - Address 2" : args &= "&Sort1=a.postal_streetaddress2"
                Case "Postal - Suburb" : args &= "&Sort1=a.postal_suburb"
                Case "Postal - State" : args &= "&Sort1=a.postal_state"
                Case "Postal - Country" : args &= "&Sort1=a.postal_country"
                Case "Postal - Postcode" : args &= "&Sort1=a.postal_postcode"
                Case "Web Site" : args &= "&Sort1=a.web_site"
                Case "Email Address" : args &= "&Sort1=a.email_address"
                Case "Creation Date" : args &= "&Sort1=a.creation_timestamp"
                Case "Inactive Date" : args &= "&Sort1=a.inactive_timestamp"
                Case "Active" : args &= "&Sort1=a.active"
                Case "Market Category" : args &= "&Sort1=a.category_name"
                Case "Market Segment" : args &= "&Sort1=a.segment_name"
                Case "MYOB Name" : args &= "&Sort1=a.myob_name"
                Case "Accommodation - Gold Coast (Zone 1)" : args &= "&Sort1=a.accommodation_goldcoast1"
                Case "Accommodation - Gold Coast (Zone 2)" : args &= "&Sort1=a.accommodation_goldcoast2"
                Case "Limousine - Company" : args &= "&Sort1=a.limousine_company"
                Case "Limousine - Driver" : args &= "&Sort1=a.limousine_driver"
                Case "Travel Agent" : args &= "&Sort1=a.travel_agent"
                Case "Ticket Books - CBD" : args &= "&Sort1=a.ticketbooks_brisbane"
                Case "Ticket Books - Gold Coast" : args &= "&Sort1=a.ticketbooks_goldcoast"
                Case "Ticket Books - Zone 1" : args &= "&Sort1=a.ticketbooks_southbank"
                Case "External Product" : args &= "&Sort1=a.external_product"
                Case "Corporate" : args &= "&Sort1=a.corporate"
                Case "Workers Weekly" : args &= "&Sort1=a.workers_weekly"
                Case "Affiliate Program" : args &= "&Sort1=a.afiliate_program"
            End Select
        End If
        ' Sort2 uses the same mapping as Sort1; the two lists must be changed together.
        If comSort2.Text <> "Select One" Then
            Select Case comSort2.Text
                Case "Contact ID" : args &= "&Sort2=a.contact_id"
                Case "Name" : args &= "&Sort2=a.contact_name"
                Case "Location - Address 1" : args &= "&Sort2=a.location_streetaddress1"
                Case "Location - Address 2" : args &= "&Sort2=a.location_streetaddress2"
                Case "Location - Suburb" : args &= "&Sort2=a.location_suburb"
                Case "Location - State" : args &= "&Sort2=a.location_state"
                Case "Location - Country" : args &= "&Sort2=a.location_country"
                Case "Location - Postcode" : args &= "&Sort2=a.location_postcode"
                Case "Phone Number" : args &= "&Sort2=a.phone_number"
                Case "Mobile Number" : args &= "&Sort2=a.mobile_number"
                Case "Fax Number" : args &= "&Sort2=a.fax_number"
                Case "Individual Contact" : args &= "&Sort2=a.individual_contact"
                Case "Organisation" : args &= "&Sort2=a.organisation"
                Case "Department" : args &= "&Sort2=a.department"
                Case "ABN" : args &= "&Sort2=a.abn"
                Case "Postal - Address 1" : args &= "&Sort2=a.postal_streetaddress1"
                Case "Postal - Address 2" : args &= "&Sort2=a.postal_streetaddress2"
                Case "Postal - Suburb" : args &= "&Sort2=a.postal_suburb"
                Case "Postal - State" : args &= "&Sort2=a.postal_state"
                Case "Postal - Country" : args &= "&Sort2=a.postal_country"
                Case "Postal - Postcode" : args &= "&Sort2=a.postal_postcode"
                Case "Web Site" : args &= "&Sort2=a.web_site"
                Case "Email Address" : args &= "&Sort2=a.email_address"
                Case "Creation Date" : args &= "&Sort2=a.creation_timestamp"
                Case "Inactive Date" : args &= "&Sort2=a.inactive_timestamp"
                Case "Active" : args &= "&Sort2=a.active"
                Case "Market Category" : args &= "&Sort2=a.category_name"
                Case "Market Segment" : args &= "&Sort2=a.segment_name"
                Case "MYOB Name" : args &= "&Sort2=a.myob_name"
                Case "Accommodation - Gold Coast (Zone 1)" : args &= "&Sort2=a.accommodation_goldcoast1"
                Case "Accommodation - Gold Coast (Zone 2)" : args &= "&Sort2=a.accommodation_goldcoast2"
                Case "Limousine - Company" : args &= "&Sort2=a.limousine_company"
                Case "Limousine - Driver" : args &= "&Sort2=a.limousine_driver"
                Case "Travel Agent" : args &= "&Sort2=a.travel_agent"
                Case "Ticket Books - CBD" : args &= "&Sort2=a.ticketbooks_brisbane"
                Case "Ticket Books - Gold Coast" : args &= "&Sort2=a.ticketbooks_goldcoast"
                Case "Ticket Books - Zone 1" : args &= "&Sort2=a.ticketbooks_southbank"
                Case "External Product" : args &= "&Sort2=a.external_product"
                Case "Corporate" : args &= "&Sort2=a.corporate"
                Case "Workers Weekly" : args &= "&Sort2=a.workers_weekly"
                Case "Affiliate Program" : args &= "&Sort2=a.afiliate_program"
            End Select
        End If

        ' The worker gets a three-element array: the query arguments, the pipe-separated headings
        ' and the chosen file path, in that order.
        thread.RunWorkerAsync(New String() {args, headings, sd.FileName})
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. It fetches the rows, then writes the heading text in row 1 and
    ''' the data from row 3 onwards into the chosen file. Each early exit still ends in
    ''' thread_RunWorkerCompleted, which unlocks the form.
    ''' </summary>
    Private Sub thread_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork
        ' Enumerate the passed arguments
        Dim args() As String = e.Argument

        ' Fetch the data from the server
        Dim web As New Web
        ' The field, filter and sort arguments built in cmdOK_Click are sent under the
        ' "DWTContacts" action.
        web.Action = "DWTContacts"
        web.ExtraArgs = args(0)
        web.ConnectToWebServer()
        ' A failed request or an empty reply shows a message and stops without creating the file.
        If web.result = False Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            web = Nothing
            Exit Sub
        End If

        If web.serverMessage = "" Then
            MsgBox("There are no matching rows in the database!", MsgBoxStyle.Exclamation)
            web = Nothing
            Exit Sub
        End If

        ' Each line of the reply is one data row, with its cells separated by pipes.
        Dim bits() As String = web.serverMessage.Split(Chr(10))
        Dim column As Integer = 0
        Dim row As Integer = 0
        web = Nothing

        ' Write header
        Dim headings() As String = args(1).Split("|")
        ' If the spreadsheet cannot be opened, the method returns without a message.
        Dim xl As New Excel
        If xl.OpenSpreadsheet(args(2)) = False Then Exit Sub
        xl.PrintGridLines(False)
        xl.SetMargin(Excel.MarginTypes.xlsTopMargin, 1.5)
        xl.SetMargin(Excel.MarginTypes.xlsLeftMargin, 1.5)
        xl.SetMargin(Excel.MarginTypes.xlsRightMargin, 1.5)
        xl.SetMargin(Excel.MarginTypes.xlsBottomMargin, 1.5)
        ' Make the columns default width
        xl.SetFont("Arial", 9, Excel.FontFormatting.xlsNoFormat)
        xl.SetFont("Arial", 9, Excel.FontFormatting.xlsBold Or Excel.FontFormatting.xlsUnderline)
        ' Columns 1 up to the heading count are all set to width 18. For example, three headings
        ' give columns 1 to 3.
        xl.SetColumnWidth(1, headings.GetUpperBound(0) + 1, 18)
        xl.SetFooter("Created using TABS")

        ' Headings go in row 1, centred, one per column, in the order cmdOK_Click built them.
        For column = 0 To headings.GetUpperBound(0)
            xl.WriteValue(Excel.ValueTypes.xlsText, _
                    Excel.CellFont.xlsFont1, _
                    Excel.CellAlignment.xlsCentreAlign, _
                    Excel.CellHiddenLocked.xlsNormal, _
                    1, _
                    column + 1, _
                    headings(column))
        Next

        ' write data lines
        For row = 0 To bits.GetUpperBound(0)
            ' headings is reused here to hold the cells of the current row. Data row 0 is written
            ' to spreadsheet row 3, which leaves row 2 empty between the headings and the data.
            headings = bits(row).Split("|")
            For column = 0 To headings.GetUpperBound(0)
                ' Cells that IsNumeric accepts are written as numbers, except those with a leading
                ' zero, which are written as text like all others.
                If IsNumeric(headings(column)) AndAlso Not (headings(column).Length > 1 AndAlso headings(column).StartsWith("0") AndAlso Not headings(column).StartsWith("0.")) Then
                    ' For example, "1234", "0" and "0.5" are written as numbers. "0412" is written
                    ' as text, so its leading zero is kept.
                    xl.WriteValue(Excel.ValueTypes.xlsNumber, _
                                Excel.CellFont.xlsFont0, _
                                Excel.CellAlignment.xlsLeftAlign, _
                                Excel.CellHiddenLocked.xlsNormal, _
                                row + 3, _
                                column + 1, _
                                headings(column))
                Else
                    xl.WriteValue(Excel.ValueTypes.xlsText, _
                                    Excel.CellFont.xlsFont0, _
                                    Excel.CellAlignment.xlsLeftAlign, _
                                    Excel.CellHiddenLocked.xlsNormal, _
                                    row + 3, _
                                    column + 1, _
                                    headings(column))
                End If
            Next
        Next

        ' Clean up
        xl.CloseSpreadsheet()
        xl = Nothing
        ' When the openExcelFile setting is on, the finished file is opened with whatever program
        ' the system links to its extension.
        If My.Settings.openExcelFile = True Then _
            System.Diagnostics.Process.Start(args(2))
    End Sub

    ''' <summary>
    ''' Runs after the worker finishes, whichever way it ended. It undoes what cmdOK_Click did
    ''' before starting it: the buttons, progress bar and cursor.
    ''' </summary>
    Private Sub thread_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted
        Me.cmdOK.Enabled = True
        Me.cmdCancel.Enabled = True
        frmMain.stopProgressBar()
        Me.Cursor = Cursors.Default
        ' An exception thrown inside thread_DoWork is caught by the BackgroundWorker and shown
        ' here instead.
        If e.Error IsNot Nothing Then MsgBox(e.Error.Message, MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' Shared by both checked lists. It adds a column to both sort lists when it is checked and
    ''' removes it when it is unchecked, which is what makes the count check in cmdOK_Click hold.
    ''' </summary>
    Private Sub lbClasses_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lbClasses.ItemCheck, lbContacts.ItemCheck
        ' It works from the list's selected item rather than e.Index. With nothing selected, as
        ' during resetGUI, it does nothing.
        If sender.selecteditem Is Nothing Then Exit Sub
        Dim x As String = sender.SelectedItem.ToString
        ' NewValue is the state the item is about to take, since ItemCheck fires before the change
        ' is applied.
        If e.NewValue = CheckState.Checked Then
            comSort1.Items.Add(x)
            comSort2.Items.Add(x)
        Else
            ' Remove takes out the matching text if it is present and does nothing otherwise.
            comSort1.Items.Remove(x)
            comSort2.Items.Remove(x)
        End If
    End Sub
End Class
