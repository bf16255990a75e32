''' <summary>
''' Lets the user pick columns, filters and up to two sort keys for an itemised ticket book sales
''' export, then writes the server's matching rows to an .xls file. On load, resetGUI restores the
''' default check boxes and combo entries, and a "LoadItemised" request then fills the seller,
''' contact, location and category pick lists from a reply made of line-feed-separated,
''' pipe-delimited sections. The four check lists and the two sort combos are linked through one
''' shared ItemCheck handler, which adds or removes an item's text in both combos. cmdOK validates
''' the input and builds a query string plus a matching pipe-delimited header. It hands both, with
''' the chosen file name, to the BackgroundWorker. DoWork fetches the rows and writes the
''' spreadsheet, and RunWorkerCompleted restores the form.
''' </summary>
Public Class frmDWTTicketBooksItemised

    ''' <summary>
    ''' cmdOK disables this button while an export runs and thread_RunWorkerCompleted re-enables it,
    ''' so the form cannot be closed this way in the middle of an export.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Restores every column choice, filter and sort list to its default. The Load handler calls it
    ''' before it appends the server lists, so any seller, contact or location entries left from
    ''' before are discarded first.
    ''' </summary>
    Private Sub resetGUI()
        ' Each SetItemChecked call raises ItemCheck, but the handler returns when the list has no
        ' selected item, and the sort combos are cleared and rebuilt further down anyway. Every
        ' index used here must exist in the designer-defined list, or SetItemChecked throws
        ' ArgumentOutOfRangeException.
        Me.lbTicketBooks.SetItemChecked(0, True)
        Me.lbTicketBooks.SetItemChecked(1, True)
        Me.lbTicketBooks.SetItemChecked(2, True)
        Me.lbTicketBooks.SetItemChecked(3, False)
        Me.lbTicketBooks.SetItemChecked(4, True)
        Me.lbTicketBooks.SetItemChecked(5, True)
        Me.lbTicketBooks.SetItemChecked(6, True)
        Me.lbTicketBooks.SetItemChecked(7, True)
        Me.lbTicketBooks.SetItemChecked(8, True)
        Me.lbTicketBooks.SetItemChecked(9, True)
        Me.lbTicketBooks.SetItemChecked(10, False)
        Me.lbTicketBooks.SetItemChecked(11, False)
        Me.lbTicketBooks.SetItemChecked(12, False)
        Me.lbTicketBooks.SetItemChecked(13, False)
        Me.lbTicketBooks.SetItemChecked(14, False)
        Me.lbTicketBooks.SetItemChecked(15, False)
        Me.lbTicketBooks.SetItemChecked(16, False)
        Me.lbTicketBooks.SetItemChecked(17, False)

        Me.lbOther.SetItemChecked(0, False)
        Me.lbOther.SetItemChecked(1, False)

        Me.lbContacts.SetItemChecked(0, False)
        Me.lbContacts.SetItemChecked(1, True)
        Me.lbContacts.SetItemChecked(2, True)
        Me.lbContacts.SetItemChecked(3, True)
        Me.lbContacts.SetItemChecked(4, True)
        Me.lbContacts.SetItemChecked(5, True)
        Me.lbContacts.SetItemChecked(6, True)
        Me.lbContacts.SetItemChecked(7, True)
        Me.lbContacts.SetItemChecked(8, True)
        Me.lbContacts.SetItemChecked(9, True)
        Me.lbContacts.SetItemChecked(10, True)
        Me.lbContacts.SetItemChecked(11, False)
        Me.lbContacts.SetItemChecked(12, False)
        Me.lbContacts.SetItemChecked(13, False)
        Me.lbContacts.SetItemChecked(14, False)
        Me.lbContacts.SetItemChecked(15, False)
        Me.lbContacts.SetItemChecked(16, False)
        Me.lbContacts.SetItemChecked(17, False)
        Me.lbContacts.SetItemChecked(18, False)
        Me.lbContacts.SetItemChecked(19, False)
        Me.lbContacts.SetItemChecked(20, False)
        Me.lbContacts.SetItemChecked(21, False)
        Me.lbContacts.SetItemChecked(22, False)
        Me.lbContacts.SetItemChecked(23, False)
        Me.lbContacts.SetItemChecked(24, False)
        Me.lbContacts.SetItemChecked(25, False)
        Me.lbContacts.SetItemChecked(26, True)
        Me.lbContacts.SetItemChecked(27, True)

        Me.lbClasses.SetItemChecked(0, False)
        Me.lbClasses.SetItemChecked(1, False)
        Me.lbClasses.SetItemChecked(2, False)
        Me.lbClasses.SetItemChecked(3, False)
        Me.lbClasses.SetItemChecked(4, False)
        Me.lbClasses.SetItemChecked(5, False)
        Me.lbClasses.SetItemChecked(6, False)
        Me.lbClasses.SetItemChecked(7, False)

        ' IndexOf returns -1 when "Select One" is not an entry, which leaves the combo with no
        ' selection. Its empty Text would then pass cmdOK's "not Select One" test and send an
        ' empty filter such as "&BookType=".
        Me.comBookType.SelectedIndex = Me.comBookType.Items.IndexOf("Select One")
        Me.comPaymentStatus.SelectedIndex = Me.comPaymentStatus.Items.IndexOf("Select One")
        ' The seller, contact, suburb, state and country lists start with only "Select One", and
        ' Load appends the server entries after it, so "Select One" stays at index 0.
        Me.comSellerName.Items.Clear()
        Me.comSellerName.Items.Add("Select One")
        ' Picks the second designer-defined entry by position, so reordering that combo's items
        ' changes the default TBActive value that cmdOK sends.
        Me.comTBActive.SelectedIndex = 1

        Me.txtTicketNumber.Text = ""

        ' Both sale dates default to today in dd/MM/yyyy form, which is ten characters and so
        ' passes cmdOK's length check. Unless the user changes them, both SaleDate1 and SaleDate2
        ' are sent with today's date.
        Me.txtSaleDate1.Text = Today.ToString("dd/MM/yyyy")
        Me.txtSaleDate2.Text = Today.ToString("dd/MM/yyyy")

        ' Both sort combos are rebuilt with the same fixed names in the same order. cmdOK turns
        ' each name into a column through its Select Case blocks, so a name added here needs a
        ' matching Case there, or choosing it sends no sort argument.
        Me.comSort1.Items.Clear()
        Me.comSort2.Items.Clear()

        Me.comSort1.Items.Add("Select One")
        Me.comSort2.Items.Add("Select One")
        Me.comSort1.Items.Add("Sale ID")
        Me.comSort2.Items.Add("Sale ID")
        Me.comSort1.Items.Add("Sale Date")
        Me.comSort2.Items.Add("Sale Date")
        Me.comSort1.Items.Add("Ticket Book Type")
        Me.comSort2.Items.Add("Ticket Book Type")
        Me.comSort1.Items.Add("Number of Tickets")
        Me.comSort2.Items.Add("Number of Tickets")
        Me.comSort1.Items.Add("Start Ticket Number")
        Me.comSort2.Items.Add("Start Ticket Number")
        Me.comSort1.Items.Add("End Ticket Number")
        Me.comSort2.Items.Add("End Ticket Number")
        Me.comSort1.Items.Add("Invoiced Amount (no GST)")
        Me.comSort2.Items.Add("Invoiced Amount (no GST)")
        Me.comSort1.Items.Add("GST on Invoiced Amount")
        Me.comSort2.Items.Add("GST on Invoiced Amount")
        Me.comSort1.Items.Add("Invoiced Amount (including GST)")
        Me.comSort2.Items.Add("Invoiced Amount (including GST)")
        Me.comSort1.Items.Add("Contact Name")
        Me.comSort2.Items.Add("Contact Name")
        Me.comSort1.Items.Add("Location - Address 1")
        Me.comSort2.Items.Add("Location - Address 1")
        Me.comSort1.Items.Add("Location - Address 2")
        Me.comSort2.Items.Add("Location - Address 2")
        Me.comSort1.Items.Add("Location - Suburb")
        Me.comSort2.Items.Add("Location - Suburb")
        Me.comSort1.Items.Add("Location - State")
        Me.comSort2.Items.Add("Location - State")
        Me.comSort1.Items.Add("Location - Country")
        Me.comSort2.Items.Add("Location - Country")
        Me.comSort1.Items.Add("Location - Postcode")
        Me.comSort2.Items.Add("Location - Postcode")
        Me.comSort1.Items.Add("Phone Number")
        Me.comSort2.Items.Add("Phone Number")
        Me.comSort1.Items.Add("Mobile Number")
        Me.comSort2.Items.Add("Mobile Number")
        Me.comSort1.Items.Add("Fax Number")
        Me.comSort2.Items.Add("Fax Number")
        ' Selecting "Select One" here is what cmdOK reads as "no sort key chosen".
        Me.comSort1.SelectedIndex = Me.comSort1.Items.IndexOf("Select One")
        Me.comSort2.SelectedIndex = Me.comSort2.Items.IndexOf("Select One")

        Me.comContactName.Items.Clear()
        Me.comSuburb.Items.Clear()
        Me.comState.Items.Clear()
        Me.comCountry.Items.Clear()
        Me.comCategory.Items.Clear()

        Me.comContactName.Items.Add("Select One")
        Me.comSuburb.Items.Add("Select One")
        Me.comState.Items.Add("Select One")
        Me.comCountry.Items.Add("Select One")
        ' The category list keeps "Phone" and "Website" as fixed choices ahead of any categories
        ' the server returns on load.
        Me.comCategory.Items.Add("Select One")
        Me.comCategory.Items.Add("Phone")
        Me.comCategory.Items.Add("Website")

        ' comActive, comClass and comMethod are set by position from their designer items, not by
        ' text, so their defaults move if those items are reordered.
        Me.comActive.SelectedIndex = 1

        Me.comClass.SelectedIndex = 0

        Me.comMethod.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' The server reply is split on line feeds into six sections, each a pipe-separated list.
    ''' Sections 0 to 4 feed the seller, contact, suburb, state and country combos (items and
    ''' autocomplete source), and section 5 feeds the category items only. A reply with fewer than
    ''' six lines makes the codes(n) reads throw IndexOutOfRangeException.
    ''' </summary>
    Private Sub frmDWTTicketBooksItemised_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim webConnection As Web
        Dim tempList() As String
        Dim codes() As String

        Me.resetGUI()

        webConnection = New Web
        webConnection.Action = "DWTTicketBooks"
        webConnection.ExtraArgs = "&SubAction=LoadItemised"
        webConnection.ConnectToWebServer()

        ' On failure the server message is shown, and each combo is still moved to "Select One",
        ' so the form stays usable with just its reset entries.
        If webConnection.result = False Then
            MsgBox(webConnection.serverMessage, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            webConnection = Nothing
            Me.comSellerName.SelectedIndex = Me.comSellerName.Items.IndexOf("Select One")
            Me.comContactName.SelectedIndex = Me.comContactName.Items.IndexOf("Select One")
            Me.comSuburb.SelectedIndex = Me.comSuburb.Items.IndexOf("Select One")
            Me.comState.SelectedIndex = Me.comState.Items.IndexOf("Select One")
            Me.comCountry.SelectedIndex = Me.comCountry.Items.IndexOf("Select One")
            Me.comCategory.SelectedIndex = Me.comCategory.Items.IndexOf("Select One")
            Return
        End If

        ' Example: a reply whose first line is "seller1|seller2" and whose third line is empty
        ' adds two seller entries after "Select One" and skips the suburb list, which keeps only
        ' "Select One".
        codes = webConnection.serverMessage.Split(vbLf)

        If codes(0) <> "" Then
            tempList = Split(codes(0), "|")
            Me.comSellerName.Items.AddRange(tempList)

            ' The autocomplete source also gets "Select One", so typing can return to the
            ' no-filter choice. The category combo is never given a custom autocomplete source.
            Dim sellerList As New AutoCompleteStringCollection
            sellerList.AddRange(tempList)
            sellerList.Add("Select One")
            Me.comSellerName.AutoCompleteCustomSource = sellerList
            sellerList = Nothing
        End If
        If codes(1) <> "" Then
            tempList = Split(codes(1), "|")
            Me.comContactName.Items.AddRange(tempList)

            Dim contactList As New AutoCompleteStringCollection
            contactList.AddRange(tempList)
            contactList.Add("Select One")
            Me.comContactName.AutoCompleteCustomSource = contactList
            contactList = Nothing
        End If
        If codes(2) <> "" Then
            tempList = Split(codes(2), "|")
            Me.comSuburb.Items.AddRange(tempList)

            Dim suburbList As New AutoCompleteStringCollection
            suburbList.AddRange(tempList)
            suburbList.Add("Select One")
            Me.comSuburb.AutoCompleteCustomSource = suburbList
            suburbList = Nothing
        End If
        If codes(3) <> "" Then
            tempList = Split(codes(3), "|")
            Me.comState.Items.AddRange(tempList)

            Dim stateList As New AutoCompleteStringCollection
            stateList.AddRange(tempList)
            stateList.Add("Select One")
            Me.comState.AutoCompleteCustomSource = stateList
            stateList = Nothing
        End If
        If codes(4) <> "" Then
            tempList = Split(codes(4), "|")
            Me.comCountry.Items.AddRange(tempList)

            Dim countryList As New AutoCompleteStringCollection
            countryList.AddRange(tempList)
            countryList.Add("Select One")
            Me.comCountry.AutoCompleteCustomSource = countryList
            countryList = Nothing
        End If
        If codes(5) <> "" Then
            tempList = Split(codes(5), "|")
            Me.comCategory.Items.AddRange(tempList)
        End If
        ' webConnection is dropped once the six sections have been consumed.
        webConnection = Nothing

        ' "Select One" was added first in resetGUI, so each of these calls selects index 0 after
        ' the server entries have been appended.
        Me.comSellerName.SelectedIndex = Me.comSellerName.Items.IndexOf("Select One")
        Me.comContactName.SelectedIndex = Me.comContactName.Items.IndexOf("Select One")
        Me.comSuburb.SelectedIndex = Me.comSuburb.Items.IndexOf("Select One")
        Me.comState.SelectedIndex = Me.comState.Items.IndexOf("Select One")
        Me.comCountry.SelectedIndex = Me.comCountry.Items.IndexOf("Select One")
        Me.comCategory.SelectedIndex = Me.comCategory.Items.IndexOf("Select One")
    End Sub

    ''' <summary>
    ''' Opens frmDate modally and, on OK, copies General.remoteName into the start date box. Cancel
    ''' leaves the current text as it was.
    ''' </summary>
    Private Sub cmdDate1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate1.Click
        If frmDate.ShowDialog = Windows.Forms.DialogResult.OK Then Me.txtSaleDate1.Text = General.remoteName
    End Sub

    ''' <summary>
    ''' Same as cmdDate1_Click, but for the end date box.
    ''' </summary>
    Private Sub cmdDate2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate2.Click
        If frmDate.ShowDialog = Windows.Forms.DialogResult.OK Then Me.txtSaleDate2.Text = General.remoteName
    End Sub

    ''' <summary>
    ''' Shared by both sale date boxes. Control keys such as Backspace pass through, digits and "/"
    ''' are accepted, and any other typed character is swallowed. Pasted text does not go through
    ''' this filter, so cmdOK's length and IsDate checks are what catch other input.
    ''' </summary>
    Private Sub Date_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSaleDate2.KeyPress, txtSaleDate1.KeyPress
        If Char.IsControl(e.KeyChar) Then Return

        Select Case e.KeyChar
            Case "0" To "9", "/"
                '// accept numeric key press, and allow editing once in the control...
            Case Else
                '// invalid characters...
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Reformats whichever date box lost focus through General.formatDate; cmdOK also calls the
    ''' same routine on both boxes before it validates them.
    ''' </summary>
    Private Sub txtCreationDate1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSaleDate1.LostFocus, txtSaleDate2.LostFocus
        General.formatDate(sender)
    End Sub

    ''' <summary>
    ''' Typed input is limited to digits; the value is later appended to the query string without
    ''' any escaping.
    ''' </summary>
    Private Sub txtTicketNumber_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTicketNumber.KeyPress
        If Char.IsControl(e.KeyChar) Then Return

        Select Case e.KeyChar
            Case "0" To "9"
                '// accept numeric key press, and allow editing once in the control...
            Case Else
                '// invalid characters...
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Validates the form, asks for a target file, then builds three strings for the worker: the
    ''' query arguments, the pipe-delimited header and the file path. Every early Return happens
    ''' before the buttons are disabled, so a rejected or cancelled attempt leaves the form fully
    ''' usable.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim parameters(2) As String
        Dim params As String
        Dim header As String
        Dim add As String

        'first check to see that field data is valid
        General.formatDate(Me.txtSaleDate1)
        ' Both date boxes are normalised before the length and IsDate checks below.
        General.formatDate(Me.txtSaleDate2)

        '//check to see that at least one field has been selected
        If Me.comSort1.Items.Count = 1 Then
            ' comSort1 holds "Select One" plus the names from the fixed list and any added by
            ' ItemCheck. A count of 1 means every name has been removed by unchecking; the test
            ' reads the sort list, not the check boxes themselves.
            MsgBox("No fields have been selected!", _
                    MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            Return
        End If

        ' An empty date is allowed and just sends no SaleDate argument. A non-empty date must be
        ' exactly ten characters and must also parse with IsDate under the current culture.
        If Me.txtSaleDate1.Text <> "" Then
            If Me.txtSaleDate1.Text.Length <> 10 Then
                MsgBox("Invalid sale start date entered!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                ' Index 2 of TabControl1 is the tab shown for date and sort errors, so focus lands
                ' on a visible control.
                Me.TabControl1.SelectedIndex = 2
                Me.txtSaleDate1.Focus()
                Return
            Else
                If Not IsDate(Me.txtSaleDate1.Text) Then
                    MsgBox("Invalid sale start date entered!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                    Me.TabControl1.SelectedIndex = 2
                    Me.txtSaleDate1.Focus()
                    Return
                End If
            End If
        End If
        If Me.txtSaleDate2.Text <> "" Then
            If Me.txtSaleDate2.Text.Length <> 10 Then
                MsgBox("Invalid sale end date entered!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                Me.TabControl1.SelectedIndex = 2
                Me.txtSaleDate2.Focus()
                Return
            Else
                If Not IsDate(Me.txtSaleDate2.Text) Then
                    MsgBox("Invalid sale end date entered!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                    Me.TabControl1.SelectedIndex = 2
                    Me.txtSaleDate2.Focus()
                    Return
                End If
            End If
        End If
        ' A second sort key without a first one is rejected. If both keys name the same field,
        ' both are reset to "Select One", so neither Sort1 nor Sort2 is sent.
        If Me.comSort1.Text = "Select One" Then
            If Me.comSort2.Text <> "Select One" Then
                MsgBox("Invalid first sort field selected!", _
                       MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
                Me.TabControl1.SelectedIndex = 2
                Me.comSort1.Focus()
                Return
            End If
        Else
            If Me.comSort1.Text = Me.comSort2.Text Then
                Me.comSort1.Text = "Select One"
                Me.comSort2.Text = "Select One"
            End If
        End If

        ' A cancelled save dialog returns before any form state has changed.
        Me.sd.DefaultExt = "*.xls"
        Me.sd.FileName = ""
        Me.sd.Filter = "Microsoft Excel Spreadsheet (*.xls)|*.xls"
        If Me.sd.ShowDialog = Windows.Forms.DialogResult.Cancel Then Return
        '*********************************************************************************
        Me.cmdOK.Enabled = False
        ' The buttons stay disabled, with the wait cursor shown, until thread_RunWorkerCompleted
        ' restores them; that handler also stops the progress bar started below.
        Me.cmdCancel.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()

        frmMain.startProgressBar("Saving Data Warehouse results to spreadsheet ...")

        ' params and header are built in step. Each checked item appends a flag such as "&T1=Y"
        ' and its column title, and add supplies a "|" only once a title is already present.
        ' Example: with only the first two ticket book items checked, params ends in "&T1=Y&T2=Y"
        ' and header is "Sale ID|Sale Date".
        params = "&SubAction=TicketBooksItemised"
        add = ""
        header = ""
        ' Ticket book items 0 to 13 send T1 to T14 in order, while items 14 to 17 send T17, T18,
        ' T15 and T16. So the flag numbers there do not follow list order, but the header titles
        ' do.
        If Me.lbTicketBooks.GetItemChecked(0) = True Then
            params &= "&T1=Y"
            header = "Sale ID"
            add = "|"
        End If
        If Me.lbTicketBooks.GetItemChecked(1) = True Then
            params &= "&T2=Y"
            header &= add & "Sale Date"
            add = "|"
        End If
        If Me.lbTicketBooks.GetItemChecked(2) = True Then
            params &= "&T3=Y"
            header &= add & "Ticket Book Type"
            add = "|"
        End If
        If Me.lbTicketBooks.GetItemChecked(3) = True Then
            params &= "&T4=Y"
            header &= add & "Sale Method"
            add = "|"
        End If
        If Me.lbTicketBooks.GetItemChecked(4) = True Then
            params &= "&T5=Y"
            header &= add & "Number of Tickets"
            add = "|"
        End If
        If Me.lbTicketBooks.GetItemChecked(5) = True Then
            params &= "&T6=Y"
            header &= add & "Start Ticket Number"
            add = "|"
        End If
        If Me.lbTicketBooks.GetItemChecked(6) = True Then
            params &= "&T7=Y"
            header &= add & "End Ticket Number"
            add = "|"
        End If
        If Me.lbTicketBooks.GetItemChecked(7) = True Then
            params &= "&T8=Y"
            header &= add & "Invoiced Amount (no GST)"
            add = "|"
        End If
        If Me.lbTicketBooks.GetItemChecked(8) = True Then
            params &= "&T9=Y"
            header &= add & "GST on Invoiced Amount"
            add = "|"
        End If
        If Me.lbTicketBooks.GetItemChecked(9) = True Then
            params &= "&T10=Y"
            header &= add & "Invoiced Amount (inc GST)"
            add = "|"
        End If
        If Me.lbTicketBooks.GetItemChecked(10) = True Then
            params &= "&T11=Y"
            header &= add & "Calculated Amount (no GST)"
            add = "|"
        End If
        If Me.lbTicketBooks.GetItemChecked(11) = True Then
            params &= "&T12=Y"
            header &= add & "GST on Calculated Amount"
            add = "|"
        End If
        If Me.lbTicketBooks.GetItemChecked(12) = True Then
            params &= "&T13=Y"
            header &= add & "Calculated Amount (inc GST)"
            add = "|"
        End If
        If Me.lbTicketBooks.GetItemChecked(13) = True Then
            params &= "&T14=Y"
            header &= add & "Payment Status"
            add = "|"
        End If
        If Me.lbTicketBooks.GetItemChecked(14) = True Then
            params &= "&T17=Y"
            header &= add & "Comments"
            add = "|"
        End If
        If Me.lbTicketBooks.GetItemChecked(15) = True Then
            params &= "&T18=Y"
            header &= add & "Payment Comments"
            add = "|"
        End If
        If Me.lbTicketBooks.GetItemChecked(16) = True Then
            params &= "&T15=Y"
            header &= add & "Seller Name"
            add = "|"
        End If
        If Me.lbTicketBooks.GetItemChecked(17) = True Then
            params &= "&T16=Y"
            header &= add & "Active"
            add = "|"
        End If

        ' The two lbOther items send T20 and T21.
        If Me.lbOther.GetItemChecked(0) = True Then
            params &= "&T20=Y"
            header &= add & "OC Entry Name"
            add = "|"
        End If
        If Me.lbOther.GetItemChecked(1) = True Then
            params &= "&T21=Y"
            header &= add & "OC Entry Date"
            add = "|"
        End If

        ' Contact items 0 to 27 send F1 to F28 in list order.
        If Me.lbContacts.GetItemChecked(0) = True Then
            params &= "&F1=Y"
            header &= add & "Contact ID"
            add = "|"
        End If
        If Me.lbContacts.GetItemChecked(1) = True Then
            params &= "&F2=Y"
            header &= add & "Name"
            add = "|"
        End If
        If Me.lbContacts.GetItemChecked(2) = True Then
            params &= "&F3=Y"
            header &= add & "Location - Address 1"
            add = "|"
        End If
        If Me.lbContacts.GetItemChecked(3) = True Then
            params &= "&F4=Y"
            header &= add & "Location - Address 2"
            add = "|"
        End If
        If Me.lbContacts.GetItemChecked(4) = True Then
            params &= "&F5=Y"
            header &= add & "Location - Suburb"
            add = "|"
        End If
        If Me.lbContacts.GetItemChecked(5) = True Then
            params &= "&F6=Y"
            header &= add & "Location - State"
            add = "|"
        End If
        If Me.lbContacts.GetItemChecked(6) = True Then
            params &= "&F7=Y"
            header &= add & "Location - Country"
            add = "|"
        End If
        If Me.lbContacts.GetItemChecked(7) = True Then
            params &= "&F8=Y"
            header &= add & "Location - Postcode"
            add = "|"
        End If
        If Me.lbContacts.GetItemChecked(8) = True Then
            params &= "&F9=Y"
            header &= add & "Phone Number"
            add = "|"
        End If
        If Me.lbContacts.GetItemChecked(9) = True Then
            params &= "&F10=Y"
            header &= add & "Mobile Number"
            add = "|"
        End If
        If Me.lbContacts.GetItemChecked(10) = True Then
            params &= "&F11=Y"
            header &= add & "Fax Number"
            add = "|"
        End If
        If Me.lbContacts.GetItemChecked(11) = True Then
            params &= "&F12=Y"
            header &= add & "Individual Contact"
            add = "|"
        End If
        If Me.lbContacts.GetItemChecked(12) = True Then
            params &= "&F13=Y"
            header &= add & "Organisation"
            add = "|"
        End If
        If Me.lbContacts.GetItemChecked(13) = True Then
            params &= "&F14=Y"
            header &= add & "Department"
            add = "|"
        End If
        If Me.lbContacts.GetItemChecked(14) = True Then
            params &= "&F15=Y"
            header &= add & "ABN"
            add = "|"
        End If
        If Me.lbContacts.GetItemChecked(15) = True Then
            params &= "&F16=Y"
            header &= add & "Postal - Address 1"
            add = "|"
        End If
        If Me.lbContacts.GetItemChecked(16) = True Then
            params &= "&F17=Y"
            header &= add & "Postal Address 2"
            add = "|"
        End If
        If Me.lbContacts.GetItemChecked(17) = True Then
            params &= "&F18=Y"
            header &= add & "Postal - Suburb"
            add = "|"
        End If
        If Me.lbContacts.GetItemChecked(18) = True Then
            params &= "&F19=Y"
            header &= add & "Postal - State"
            add = "|"
        End If
        If Me.lbContacts.GetItemChecked(19) = True Then
            params &= "&F20=Y"
            header &= add & "Postal - Country"
            add = "|"
        End If
        If Me.lbContacts.GetItemChecked(20) = True Then
            params &= "&F21=Y"
            header &= add & "Postal - Postcode"
            add = "|"
        End If
        If Me.lbContacts.GetItemChecked(21) = True Then
            params &= "&F22=Y"
            header &= add & "Web Site"
            add = "|"
        End If
        If Me.lbContacts.GetItemChecked(22) = True Then
            params &= "&F23=Y"
            header &= add & "Email Address"
            add = "|"
        End If
        If Me.lbContacts.GetItemChecked(23) = True Then
            params &= "&F24=Y"
            header &= add & "Creation Date"
            add = "|"
        End If
        If Me.lbContacts.GetItemChecked(24) = True Then
            params &= "&F25=Y"
            header &= add & "Inactive Date"
            add = "|"
        End If
        If Me.lbContacts.GetItemChecked(25) = True Then
            params &= "&F26=Y"
            header &= add & "Active"
            add = "|"
        End If
        If Me.lbContacts.GetItemChecked(26) = True Then
            params &= "&F27=Y"
            header &= add & "Market Category"
            add = "|"
        End If
        If Me.lbContacts.GetItemChecked(27) = True Then
            params &= "&F28=Y"
            header &= add & "Market Segment"
            add = "|"
        End If

        ' Class items 0 to 6 send F30 to F36, and item 7 sends F38.
        If Me.lbClasses.GetItemChecked(0) = True Then
            params &= "&F30=Y"
            header &= add & "Accommodation - Gold Coast (Zone 1)"
            add = "|"
        End If
        If Me.lbClasses.GetItemChecked(1) = True Then
            params &= "&F31=Y"
            header &= add & "Accommodation - Gold Coast (Zone 2)"
            add = "|"
        End If
        If Me.lbClasses.GetItemChecked(2) = True Then
            params &= "&F32=Y"
            header &= add & "Limousine Company"
            add = "|"
        End If
        If Me.lbClasses.GetItemChecked(3) = True Then
            params &= "&F33=Y"
            header &= add & "Limousine Driver"
            add = "|"
        End If
        If Me.lbClasses.GetItemChecked(4) = True Then
            params &= "&F34=Y"
            header &= add & "Travel Agent"
            add = "|"
        End If
        If Me.lbClasses.GetItemChecked(5) = True Then
            params &= "&F35=Y"
            header &= add & "Ticket Books - CBD"
            add = "|"
        End If
        If Me.lbClasses.GetItemChecked(6) = True Then
            params &= "&F36=Y"
            header &= add & "Ticket Books - Gold Coast"
            add = "|"
        End If
        If Me.lbClasses.GetItemChecked(7) = True Then
            params &= "&F38=Y"
            header &= add & "Ticket Books - Zone 1"
            add = "|"
        End If

        ' A filter is sent only when its combo is off "Select One". Book type, sale method,
        ' payment status and both Active values are appended as shown, without replacement or
        ' escaping.
        If Me.comBookType.Text <> "Select One" Then
            params &= "&BookType=" & Me.comBookType.Text
        End If
        If Me.comMethod.Text <> "Select One" Then
            params &= "&SaleMethod=" & Me.comMethod.Text
        End If
        If Me.comPaymentStatus.Text <> "Select One" Then
            params &= "&PaymentStatus=" & Me.comPaymentStatus.Text
        End If
        If Me.comSellerName.Text <> "Select One" Then
            ' An "&" inside a free-text value would start a new query argument, so it is swapped
            ' for "|" before appending. Only the contact name is also percent-encoded with
            ' Uri.EscapeDataString, which turns that "|" into "%7C" and encodes spaces as well.
            params &= "&SellerName=" & Me.comSellerName.Text.Replace("&", "|")
        End If
        If Me.comTBActive.Text <> "Select One" Then
            params &= "&TBActive=" & Me.comTBActive.Text
        End If
        If Me.txtTicketNumber.Text <> "" Then
            params &= "&TicketNumber=" & Me.txtTicketNumber.Text
        End If

        If Me.comContactName.Text <> "Select One" Then
            params &= "&ContactName=" & Uri.EscapeDataString(Me.comContactName.Text.Replace("&", "|"))
        End If
        If Me.comSuburb.Text <> "Select One" Then
            params &= "&Suburb=" & Me.comSuburb.Text.Replace("&", "|")
        End If
        If Me.comState.Text <> "Select One" Then
            params &= "&State=" & Me.comState.Text.Replace("&", "|")
        End If
        If Me.comCountry.Text <> "Select One" Then
            params &= "&Country=" & Me.comCountry.Text.Replace("&", "|")
        End If
        If Me.comClass.Text <> "Select One" Then
            ' Class is sent as the combo's position, not its text, so the designer order of
            ' comClass items defines the numbers the server receives.
            params &= "&Class=" & Me.comClass.SelectedIndex.ToString()
        End If
        If Me.comCategory.Text <> "Select One" Then
            params &= "&Category=" & Me.comCategory.Text.Replace("&", "|")
        End If
        If Me.comActive.Text <> "Select One" Then
            params &= "&Active=" & Me.comActive.Text
        End If

        ' The dates are sent as the box text, after formatDate and the checks above.
        If Me.txtSaleDate1.Text <> "" Then
            params &= "&SaleDate1=" & Me.txtSaleDate1.Text
        End If
        If Me.txtSaleDate2.Text <> "" Then
            params &= "&SaleDate2=" & Me.txtSaleDate2.Text
        End If
        ' Maps the sort display name to a column name prefixed "a.". Text that matches no Case
        ' adds no Sort1 argument. Both "Name" and the fixed list's "Contact Name" map to
        ' a.contact_name.
        If Me.comSort1.Text <> "Select One" Then
            Select Case Me.comSort1.Text
                Case "Sale ID" : params &= "&Sort1=a.sale_id"
                Case "Sale Date" : params &= "&Sort1=a.sale_date_full"
                Case "Ticket Book Type" : params &= "&Sort1=a.book_type"
                Case "Sale Method" : params &= "&Sort1=a.sale_method"
                Case "Number of Tickets" : params &= "&Sort1=a.total_tickets"
                Case "Start Ticket Number" : params &= "&Sort1=a.start_ticket"
                Case "End Ticket Number" : params &= "&Sort1=a.end_ticket"
                Case "Invoiced Amount (no GST)" : params &= "&Sort1=a.invoiced_amount_nogst"
                Case "GST on Invoiced Amount" : params &= "&Sort1=a.invoiced_amount_gst"
                Case "Invoiced Amount (including GST)" : params &= "&Sort1=a.invoiced_amount"
                Case "Calculated Amount (no GST)" : params &= "&Sort1=a.calculated_amount_nogst"
                Case "GST on Calculated Amount" : params &= "&Sort1=a.calculated_amount_gst"
                Case "Calculated Amount (including GST)" : params &= "&Sort1=a.calculated_amount"
                Case "Payment Status" : params &= "&Sort1=a.payment_status"
                Case "Seller Name" : params &= "&Sort1=a.seller_name"
                Case "Active" : params &= "&Sort1=a.tb_active"
                Case "OC Entry Name" : params &= "&Sort1=a.confirmer_name"
                Case "OC Entry Date" : params &= "&Sort1=a.confirmer_date"
                Case "Contact ID" : params &= "&Sort1=a.contact_id"
                Case "Name", "Contact Name" : params &= "&Sort1=a.contact_name"
                Case "Location - Address 1" : params &= "&Sort1=a.location_streetaddress1"
                Case "Location - Address 2" : params &= "&Sort1=a.location_streetaddress2"
                Case "Location - Suburb" : params &= "&Sort1=a.location_suburb"
                Case "Location - State" : params &= "&Sort1=a.location_state"
                Case "Location - Country" : params &= "&Sort1=a.location_country"
                Case "Location - Postcode" : params &= "&Sort1=a.location_postcode"
                Case "Phone Number" : params &= "&Sort1=a.phone_number"
                Case "Mobile Number" : params &= "&Sort1=a.mobile_number"
                Case "Fax Number" : params &= "&Sort1=a.fax_number"
                Case "Individual Contact" : params &= "&Sort1=a.individual_contact"
                Case "Organisation" : params &= "&Sort1=a.organisation"
                Case "Department" : params &= "&Sort1=a.department"
                Case "ABN" : params &= "&Sort1=a.abn"
                Case "Postal - Address 1" : params &= "&Sort1=a.postal_streetaddress1"
                Case "Postal - Address 2" : params &= "&Sort1=a.postal_streetaddress2"
                Case "Postal - Suburb" : params &= "&Sort1=a.postal_suburb"
                Case "Postal - State" : params &= "&Sort1=a.postal_state"
                Case "Postal - Country" : params &= "&Sort1=a.postal_country"
                Case "Postal - Postcode" : params &= "&Sort1=a.postal_postcode"
                Case "Web Site" : params &= "&Sort1=a.web_site"
                Case "Email Address" : params &= "&Sort1=a.email_address"
                Case "Creation Date" : params &= "&Sort1=a.creation_timestamp"
                Case "Inactive Date" : params &= "&Sort1=a.inactive_timestamp"
                Case "Market Category" : params &= "&Sort1=a.category_name"
                Case "Market Segment" : params &= "&Sort1=a.segment_name"
                Case "Accommodation - Gold Coast (Zone 1)" : params &= "&Sort1=a.accommodation_goldcoast1"
                Case "Accommodation - Gold Coast (Zone 2)" : params &= "&Sort1=a.accommodation_goldcoast2"
                Case "Limousine - Company" : params &= "&Sort1=a.limousine_company"
                Case "Limousine - Driver" : params &= "&Sort1=a.limousine_driver"
                Case "Travel Agent" : params &= "&Sort1=a.travel_agent"
                Case "Ticket Books - CBD" : params &= "&Sort1=a.ticketbooks_brisbane"
                Case "Ticket Books - Gold Coast" : params &= "&Sort1=a.ticketbooks_goldcoast"
                Case "Ticket Books - Ipswich" : params &= "&Sort1=a.ticketbooks_ipswich"
                Case "Ticket Books - Southbank" : params &= "&Sort1=a.ticketbooks_southbank"
                Case "Ticket Books - Terminal Transfers" : params &= "&Sort1=a.ticketbooks_transfer"
            End Select

        End If
        ' Same mapping as for Sort1 but emitted as Sort2; the two Select Case blocks have to be
        ' changed together when a sortable field is added.
        If Me.comSort2.Text <> "Select One" Then
            Select Case Me.comSort2.Text
                Case "Sale ID" : params &= "&Sort2=a.sale_id"
                Case "Sale Date" : params &= "&Sort2=a.sale_date_full"
                Case "Ticket Book Type" : params &= "&Sort2=a.book_type"
                Case "Sale Method" : params &= "&Sort2=a.sale_method"
                Case "Number of Tickets" : params &= "&Sort2=a.total_tickets"
                Case "Start Ticket Number" : params &= "&Sort2=a.start_ticket"
                Case "End Ticket Number" : params &= "&Sort2=a.end_ticket"
                Case "Invoiced Amount (no GST)" : params &= "&Sort2=a.invoiced_amount_nogst"
                Case "GST on Invoiced Amount" : params &= "&Sort2=a.invoiced_amount_gst"
                Case "Invoiced Amount (including GST)" : params &= "&Sort2=a.invoiced_amount"
                Case "Calculated Amount (no GST)" : params &= "&Sort2=a.calculated_amount_nogst"
                Case "GST on Calculated Amount" : params &= "&Sort2=a.calculated_amount_gst"
                Case "Calculated Amount (including GST)" : params &= "&Sort2=a.calculated_amount"
                Case "Payment Status" : params &= "&Sort2=a.payment_status"
                Case "Seller Name" : params &= "&Sort2=a.seller_name"
                Case "Active" : params &= "&Sort2=a.tb_active"
                Case "OC Entry Name" : params &= "&Sort2=a.confirmer_name"
                Case "OC Entry Date" : params &= "&Sort2=a.confirmer_date"
                Case "Contact ID" : params &= "&Sort2=a.contact_id"
                Case "Name", "Contact Name" : params &= "&Sort2=a.contact_name"
                Case "Location - Address 1" : params &= "&Sort2=a.location_streetaddress1"
                Case "Location - Address 2" : params &= "&Sort2=a.location_streetaddress2"
                Case "Location - Suburb" : params &= "&Sort2=a.location_suburb"
                Case "Location - State" : params &= "&Sort2=a.location_state"
                Case "Location - Country" : params &= "&Sort2=a.location_country"
                Case "Location - Postcode" : params &= "&Sort2=a.location_postcode"
                Case "Phone Number" : params &= "&Sort2=a.phone_number"
                Case "Mobile Number" : params &= "&Sort2=a.mobile_number"
                Case "Fax Number" : params &= "&Sort2=a.fax_number"
                Case "Individual Contact" : params &= "&Sort2=a.individual_contact"
                Case "Organisation" : params &= "&Sort2=a.organisation"
                Case "Department" : params &= "&Sort2=a.department"
                Case "ABN" : params &= "&Sort2=a.abn"
                Case "Postal - Address 1" : params &= "&Sort2=a.postal_streetaddress1"
                Case "Postal - Address 2" : params &= "&Sort2=a.postal_streetaddress2"
                Case "Postal - Suburb" : params &= "&Sort2=a.postal_suburb"
                Case "Postal - State" : params &= "&Sort2=a.postal_state"
                Case "Postal - Country" : params &= "&Sort2=a.postal_country"
                Case "Postal - Postcode" : params &= "&Sort2=a.postal_postcode"
                Case "Web Site" : params &= "&Sort2=a.web_site"
                Case "Email Address" : params &= "&Sort2=a.email_address"
                Case "Creation Date" : params &= "&Sort2=a.creation_timestamp"
                Case "Inactive Date" : params &= "&Sort2=a.inactive_timestamp"
                Case "Market Category" : params &= "&Sort2=a.category_name"
                Case "Market Segment" : params &= "&Sort2=a.segment_name"
                Case "Accommodation - Gold Coast (Zone 1)" : params &= "&Sort2=a.accommodation_goldcoast1"
                Case "Accommodation - Gold Coast (Zone 2)" : params &= "&Sort2=a.accommodation_goldcoast2"
                Case "Limousine - Company" : params &= "&Sort2=a.limousine_company"
                Case "Limousine - Driver" : params &= "&Sort2=a.limousine_driver"
                Case "Travel Agent" : params &= "&Sort2=a.travel_agent"
                Case "Ticket Books - CBD" : params &= "&Sort2=a.ticketbooks_brisbane"
                Case "Ticket Books - Gold Coast" : params &= "&Sort2=a.ticketbooks_goldcoast"
                Case "Ticket Books - Ipswich" : params &= "&Sort2=a.ticketbooks_ipswich"
                Case "Ticket Books - Southbank" : params &= "&Sort2=a.ticketbooks_southbank"
                Case "Ticket Books - Terminal Transfers" : params &= "&Sort2=a.ticketbooks_transfer"
            End Select
        End If

        ' thread_DoWork reads these by position: 0 is the query arguments, 1 the header, 2 the
        ' path. RunWorkerAsync throws InvalidOperationException if the worker is still busy; the
        ' disabled OK button prevents a second start.
        parameters(0) = params
        parameters(1) = header
        parameters(2) = sd.FileName
        thread.RunWorkerAsync(parameters)
    End Sub

    ''' <summary>
    ''' Runs on the worker thread. It fetches the rows with the built arguments, writes the header
    ''' titles to row 1 and writes each reply line to its own row from row 3 on, one pipe-separated
    ''' field per column. Early returns after a message leave e.Error empty, so the completion
    ''' handler only resets the form; a thrown exception reaches it as e.Error instead.
    ''' </summary>
    Private Sub thread_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork
        Dim webConnection As Web
        Dim spreadSheet As Excel
        Dim parameters() As String
        Dim codes() As String
        Dim fields() As String
        Dim i As Integer
        Dim j As Integer
        Dim columnCount As Integer

        parameters = e.Argument

        webConnection = New Web
        webConnection.Action = "DWTTicketBooks"
        webConnection.ExtraArgs = parameters(0)
        webConnection.ConnectToWebServer()

        If webConnection.result = False Then
            MsgBox(webConnection.serverMessage, _
                   MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            webConnection = Nothing
            Return
        End If

        ' An empty reply means no rows; the spreadsheet is never opened, so nothing is written to
        ' the chosen path.
        If webConnection.serverMessage = "" Then
            MsgBox("There are no matching rows in the database!", _
                   MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            webConnection = Nothing
            Return
        End If

        ' Example: the reply "1|x" followed by "2|y" gives two row strings, which are written to
        ' rows 3 and 4.
        codes = webConnection.serverMessage.Split(vbLf)

        i = 0
        j = 0
        webConnection = Nothing
        ' fields holds the header titles first and is reused further down for each data row.
        fields = parameters(1).Split("|")

        '//Create excel spreadsheet, fill in header & specs
        spreadSheet = New Excel
        ' If the file cannot be opened, the worker ends with this error and nothing written.
        If spreadSheet.OpenSpreadsheet(parameters(2)) = False Then Throw New IO.IOException("The spreadsheet file could not be opened!")

        ' Page setup and fonts are set before any cell is written. The header cells use xlsFont1
        ' and the data cells xlsFont0, and the two SetFont calls are made in that order: plain
        ' first, then bold underlined.
        spreadSheet.PrintGridLines(False)
        spreadSheet.SetMargin(Excel.MarginTypes.xlsTopMargin, 1.5)
        spreadSheet.SetMargin(Excel.MarginTypes.xlsLeftMargin, 1.5)
        spreadSheet.SetMargin(Excel.MarginTypes.xlsRightMargin, 1.5)
        spreadSheet.SetMargin(Excel.MarginTypes.xlsBottomMargin, 1.5)
        spreadSheet.SetFont("Arial", 9, Excel.FontFormatting.xlsNoFormat)
        spreadSheet.SetFont("Arial", 9, Excel.FontFormatting.xlsBold + Excel.FontFormatting.xlsUnderline)
        ' Width 18 is applied to columns 1 through the header count. CByte throws
        ' OverflowException if that count is above 255.
        spreadSheet.SetColumnWidth(1, CByte(fields.GetUpperBound(0) + 1), 18)
        spreadSheet.SetFooter("Created using TABS")

        columnCount = fields.GetUpperBound(0)
        ' The header titles go in row 1 with 1-based columns, so fields(0) lands in column 1.
        For i = 0 To columnCount
            spreadSheet.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont1, Excel.CellAlignment.xlsCentreAlign,
                                    Excel.CellHiddenLocked.xlsNormal, 1, i + 1, fields(i))
        Next

        ' columnCount is reused here as the last row index rather than a column count.
        columnCount = codes.GetUpperBound(0)
        For i = 0 To columnCount
            ' Each line is split on its own, so a line with more or fewer fields than the header
            ' fills a different number of columns. An empty line, such as one after a trailing
            ' line feed, becomes a single empty text cell.
            fields = codes(i).Split("|")

            For j = 0 To fields.GetUpperBound(0)
                ' IsNumeric decides the cell type value by value, so a digits-only value such as a
                ' phone number or postcode is written as a number rather than as text.
                If IsNumeric(fields(j)) = True Then
                    ' Data rows start at i + 3, leaving row 2 empty between the header and the
                    ' first record.
                    spreadSheet.WriteValue(Excel.ValueTypes.xlsNumber, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign,
                                           Excel.CellHiddenLocked.xlsNormal, i + 3, j + 1, fields(j))
                Else
                    spreadSheet.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign,
                                           Excel.CellHiddenLocked.xlsNormal, i + 3, j + 1, fields(j))
                End If
            Next
        Next

        ' The file is closed before it can be opened below.
        spreadSheet.CloseSpreadsheet()
        spreadSheet = Nothing

        ' When the openExcelFile setting is on, the finished file is opened through the shell's
        ' default program for .xls.
        If My.Settings.openExcelFile = True Then Process.Start(parameters(2))
    End Sub

    ''' <summary>
    ''' Runs after DoWork ends, whether it returned early, finished or threw. It undoes the disabled
    ''' state set in cmdOK and reports only an exception thrown by the worker.
    ''' </summary>
    Private Sub thread_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted
        Me.cmdOK.Enabled = True
        Me.cmdCancel.Enabled = True
        frmMain.stopProgressBar()
        Me.Cursor = Cursors.Default
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
        End If
    End Sub

    ''' <summary>
    ''' Shared by all four check lists. It uses the list's SelectedItem, not the item at e.Index,
    ''' adding that text to both sort combos when the new state is Checked and removing it
    ''' otherwise. ItemCheck fires before the state changes, hence e.NewValue. Add does not look for
    ''' an existing entry, and Remove deletes only the first match.
    ''' </summary>
    Private Sub lbClasses_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles lbOther.ItemCheck, lbClasses.ItemCheck, lbTicketBooks.ItemCheck, lbContacts.ItemCheck
        Dim temp As String

        ' sender is late-bound; when the list has no selected item, the sort combos are left
        ' unchanged.
        If sender.selecteditem Is Nothing Then Return
        temp = sender.SelectedItem.ToString

        If e.NewValue = CheckState.Checked Then
            Me.comSort1.Items.Add(temp)
            Me.comSort2.Items.Add(temp)
        Else
            Me.comSort1.Items.Remove(temp)
            Me.comSort2.Items.Remove(temp)
        End If
    End Sub

End Class
