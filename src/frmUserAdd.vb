''' <summary>
''' Lets the user add a new contact or edit an existing one, then saves it to the server through a
''' Web request with Action "Contacts". On load the form is reset and takes its contact ID from
''' remoteID; an empty ID means add mode. A BackgroundWorker then fetches lookup lists, and its
''' completion handler fills the autocomplete sources and the limousine company and TABS user
''' combos, keeping ID arrays in step with the combo items. Only after that does loadContactDetails
''' fetch and fill the fields of an existing contact. The two "same" boxes make the postal and
''' accounts payable blocks copy the business address. OK validates the input, sends an Add or Edit
''' request, pushes the name and class changes to other open forms, and closes with DialogResult OK.
''' </summary>
Public Class frmUserAdd
    ''' <summary>
    ''' Company IDs kept in step with comLC's items: entry n is the ID of item n, so the selected
    ''' index maps straight to an ID. It is filled only when the load reply lists companies;
    ''' otherwise it stays Nothing.
    ''' </summary>
    Private limoIDs As String()
    ''' <summary>
    ''' User IDs kept in step with comTABSUser's items. Slot 0 holds "0" for the "None" entry, so
    ''' once loading has finished, any selected index of comTABSUser is also a valid index here.
    ''' </summary>
    Private userIDs As String()
    ''' <summary>
    ''' An empty string means a new contact is being added; any other value is the ID of the contact
    ''' being shown and edited. After a successful OK it holds the server's reply, and because the
    ''' field is public the caller can read it.
    ''' </summary>
    Public contactID As String
    ''' <summary>
    ''' Market category and segment IDs sent on OK. Both are "0" until a contact is loaded or the
    ''' user picks a market in cmdMarket_Click.
    ''' </summary>
    Private categoryID As String
    Private segmentID As String

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Closes without contacting the server, and DialogResult is not set to OK.
        Me.Close()
    End Sub

    Private Sub chkSame_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSame.CheckedChanged
        ' Checking the box copies the current business address into the postal boxes and locks
        ' them. Later edits to business fields reach the postal boxes through the LostFocus
        ' handlers below. Unchecking only unlocks the boxes and keeps whatever was copied.
        If chkSame.Checked = True Then
            enablePostalAddress(False)
            txtPA1.Text = txtBA1.Text
            txtPA2.Text = txtBA2.Text
            txtPASuburb.Text = txtBASuburb.Text
            txtPAState.Text = txtBAState.Text
            txtPAPostcode.Text = txtBAPostcode.Text
            txtPACountry.Text = txtBACountry.Text
        Else
            enablePostalAddress(True)
        End If
    End Sub

    ''' <summary>
    ''' Turns the postal text boxes and their labels on or off together. It is called with False
    ''' while the postal block copies the business address.
    ''' </summary>
    Private Sub enablePostalAddress(ByVal state As Boolean)
        txtPA1.Enabled = state
        txtPA2.Enabled = state
        txtPASuburb.Enabled = state
        txtPAState.Enabled = state
        txtPAPostcode.Enabled = state
        txtPACountry.Enabled = state
        labPA1.Enabled = state
        labPASuburb.Enabled = state
        labPAState.Enabled = state
        labPAPostcode.Enabled = state
        labPACountry.Enabled = state
    End Sub

    Private Sub chkSameAP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkSameAP.CheckedChanged
        ' Works like chkSame, but the accounts payable block also takes the individual's name and
        ' the main email along with the business address.
        If chkSameAP.Checked = True Then
            enableAPAddress(False)
            txtAPContact.Text = txtIndividual.Text
            txtAP1.Text = txtBA1.Text
            txtAP2.Text = txtBA2.Text
            txtAPSuburb.Text = txtBASuburb.Text
            txtAPState.Text = txtBAState.Text
            txtAPPostcode.Text = txtBAPostcode.Text
            txtAPCountry.Text = txtBACountry.Text
            txtAPEmail.Text = txtEmail.Text
        Else
            enableAPAddress(True)
        End If
    End Sub

    ''' <summary>
    ''' Turns every accounts payable box and label on or off at once.
    ''' </summary>
    Private Sub enableAPAddress(ByVal state As Boolean)
        txtAPContact.Enabled = state
        txtAP1.Enabled = state
        txtAP2.Enabled = state
        txtAPSuburb.Enabled = state
        txtAPState.Enabled = state
        txtAPPostcode.Enabled = state
        txtAPCountry.Enabled = state
        txtAPEmail.Enabled = state

        labAPContact.Enabled = state
        labAP1.Enabled = state
        labAPSuburb.Enabled = state
        labAPState.Enabled = state
        labAPPostcode.Enabled = state
        labAPCountry.Enabled = state
        labAPEmail.Enabled = state
    End Sub

    Private Sub txtBA1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBA1.LostFocus
        ' When focus leaves a business address field, its value is pushed to the postal copy and
        ' the accounts payable copy, but only for the blocks whose "same" box is checked.
        If chkSame.Checked = True Then txtPA1.Text = txtBA1.Text
        If chkSameAP.Checked = True Then txtAP1.Text = txtBA1.Text
    End Sub
    Private Sub txtBA2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBA2.LostFocus
        If chkSame.Checked = True Then txtPA2.Text = txtBA2.Text
        If chkSameAP.Checked = True Then txtAP2.Text = txtBA2.Text
    End Sub
    Private Sub txtBASuburb_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBASuburb.LostFocus
        Dim i As Integer
        ' Matches the typed suburb against the autocomplete list without regard to case and, on
        ' the first match, changes it to the list's casing. For example, "north side" becomes
        ' "North Side" if that entry is in the list. With no match or an empty list, the text is
        ' kept as typed. The copies are updated after this step, so they get the corrected form.
        For i = 0 To txtBASuburb.AutoCompleteCustomSource.Count - 1
            If txtBASuburb.Text.ToUpper = txtBASuburb.AutoCompleteCustomSource.Item(i).ToUpper Then
                txtBASuburb.Text = txtBASuburb.AutoCompleteCustomSource.Item(i)
                Exit For
            End If
        Next
        If chkSame.Checked = True Then txtPASuburb.Text = txtBASuburb.Text
        If chkSameAP.Checked = True Then txtAPSuburb.Text = txtBASuburb.Text
    End Sub
    Private Sub txtBAState_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBAState.LostFocus
        Dim i As Integer
        ' Matches the typed state against the state list in the same case-insensitive way, before
        ' the value is copied to the other blocks.
        For i = 0 To txtBAState.AutoCompleteCustomSource.Count - 1
            If txtBAState.Text.ToUpper = txtBAState.AutoCompleteCustomSource.Item(i).ToUpper Then
                txtBAState.Text = txtBAState.AutoCompleteCustomSource.Item(i)
                Exit For
            End If
        Next
        If chkSame.Checked = True Then txtPAState.Text = txtBAState.Text
        If chkSameAP.Checked = True Then txtAPState.Text = txtBAState.Text
    End Sub
    Private Sub txtBAPostcode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBAPostcode.LostFocus
        ' Postcodes are not matched against a list; the value is copied as it stands.
        If chkSame.Checked = True Then txtPAPostcode.Text = txtBAPostcode.Text
        If chkSameAP.Checked = True Then txtAPPostcode.Text = txtBAPostcode.Text
    End Sub
    Private Sub txtBACountry_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBACountry.LostFocus
        Dim i As Integer
        ' Matches the typed country against the country list without regard to case, then copies
        ' the result to the other blocks.
        For i = 0 To txtBACountry.AutoCompleteCustomSource.Count - 1
            If txtBACountry.Text.ToUpper = txtBACountry.AutoCompleteCustomSource.Item(i).ToUpper Then
                txtBACountry.Text = txtBACountry.AutoCompleteCustomSource.Item(i)
                Exit For
            End If
        Next
        If chkSame.Checked = True Then txtPACountry.Text = txtBACountry.Text
        If chkSameAP.Checked = True Then txtAPCountry.Text = txtBACountry.Text
    End Sub
    Private Sub txtIndividual_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtIndividual.LostFocus
        ' Only the accounts payable block takes the individual and email fields; the postal block
        ' has no such fields.
        If chkSameAP.Checked = True Then txtAPContact.Text = txtIndividual.Text
    End Sub
    Private Sub txtEmail_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmail.LostFocus
        If chkSameAP.Checked = True Then txtAPEmail.Text = txtEmail.Text
    End Sub

    Private Sub chkLimousineDriver_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkLimousineDriver.CheckedChanged
        'check if user checked the limo driver tick box,
        'if so show the company combo box, otherwise hide it
        If chkLimousineDriver.Checked = True Then
            ' Setting chkLimousineDriver in code also raises this handler, so a loaded driver
            ' shows the company combo as well.
            labLC.Visible = True
            comLC.Visible = True
        Else
            labLC.Visible = False
            comLC.Visible = False
        End If
    End Sub

    Private Sub frmUserAdd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' resetWidgets clears contactID, so remoteID must be copied after it, not before. An empty
        ' remoteID leaves the form in add mode.
        resetWidgets()
        contactID = remoteID
        categoryID = "0"
        segmentID = "0"

        ' The progress bar and wait cursor stay on until thread_RunWorkerCompleted, which stops
        ' the bar on both success and failure and resets the cursor on both paths.
        frmMain.startProgressBar()
        Me.Cursor = Cursors.WaitCursor

        ' The lookup lists are fetched on a worker thread. The contact itself is loaded only after
        ' they arrive, because finding its company and TABS user depends on them.
        thread.RunWorkerAsync()
    End Sub
    ''' <summary>
    ''' Returns every field to a blank add-mode state, so the form can be reused for another
    ''' contact. The market labels show "None" and both market IDs go back to "0".
    ''' </summary>
    Private Sub resetWidgets()
        ' limoIDs is cleared here so it is rebuilt only from the current reply. userIDs is not
        ' cleared, but the completed handler shrinks it back to one slot before refilling it.
        limoIDs = Nothing
        contactID = ""
        comLC.Items.Clear()
        txtContact.Text = ""
        txtOrganisation.Text = ""
        txtDepartment.Text = ""
        txtIndividual.Text = ""
        txtABN.Text = ""
        txtPhone.Text = ""
        txtMobile.Text = ""
        txtFax.Text = ""
        txtEmail.Text = ""
        txtWeb.Text = ""
        txtBA1.Text = ""
        txtBA2.Text = ""
        txtBASuburb.Text = ""
        txtBAState.Text = ""
        txtBAPostcode.Text = ""
        txtBACountry.Text = ""
        ' Setting Checked to True raises CheckedChanged only if the box was unchecked. The postal
        ' boxes are therefore also disabled directly below, so they end up locked either way.
        chkSame.Checked = True
        txtPA1.Text = ""
        txtPA2.Text = ""
        txtPASuburb.Text = ""
        txtPAState.Text = ""
        txtPAPostcode.Text = ""
        txtPACountry.Text = ""
        txtPA1.Enabled = False
        txtPA2.Enabled = False
        txtPASuburb.Enabled = False
        txtPAState.Enabled = False
        txtPAPostcode.Enabled = False
        txtPACountry.Enabled = False
        ' As with chkSame, the accounts payable boxes are locked through the handler only when
        ' this box changes from unchecked.
        chkSameAP.Checked = True
        txtAPContact.Text = ""
        txtAP1.Text = ""
        txtAP2.Text = ""
        txtAPSuburb.Text = ""
        txtAPState.Text = ""
        txtAPPostcode.Text = ""
        txtAPCountry.Text = ""
        txtAPEmail.Text = ""
        chkGoldCoast.Checked = False
        chkLimousineCompany.Checked = False
        chkLimousineDriver.Checked = False
        chkTBCBD.Checked = False
        chkTBGoldCoast.Checked = False
        chkTBSouthbank.Checked = False
        chkTravelAgent.Checked = False
        chkExternalProduct.Checked = False
        chkCorporate.Checked = False
        chkWorkersWeekly.Checked = False
        chkAffiliateProgram.Checked = False
        labLC.Visible = False
        comLC.Visible = False
        txtMYOBName.Text = ""
        comTABSUser.Items.Clear()

        tc.SelectedIndex = 0
        labCategory.Text = "None"
        labSegment.Text = "None"
        categoryID = "0"
        segmentID = "0"
    End Sub
    Private Sub thread_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork
        ' This runs on the worker thread, so it touches no controls. It only makes the "Load"
        ' request and hands the whole Web object back through e.Result for the completed handler
        ' to read.
        Dim theTask As New Web

        theTask.Action = "Contacts"
        theTask.ExtraArgs = "&ContactAction=Load"

        theTask.ConnectToWebServer()
        e.Result = theTask
    End Sub
    Private Sub thread_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted
        Dim theTask As Web
        Dim tempStr, lines(), temp() As String
        Dim names, states, countries As New AutoCompleteStringCollection

        ' The bar is stopped before the result is checked, so it never keeps running after a
        ' failed load.
        frmMain.stopProgressBar()

        theTask = CType(e.Result, Web)

        If theTask.result = False Then
            Me.Cursor = Cursors.Default
            MsgBox(theTask.serverMessage, MsgBoxStyle.Exclamation)
        Else
            tempStr = theTask.serverMessage
            theTask = Nothing

            lines = tempStr.Split(vbLf)
            'first up load all the autocomplete strings
            If lines(0) <> "None" Then
                ' Each list is one collection shared by the business, postal and accounts payable
                ' boxes of that kind, so all three suggest the same values and the LostFocus
                ' handlers match against the same values.
                temp = Split(lines(0), "|", , CompareMethod.Binary)
                names.AddRange(temp)
                txtBASuburb.AutoCompleteCustomSource = names
                txtPASuburb.AutoCompleteCustomSource = names
                txtAPSuburb.AutoCompleteCustomSource = names
            End If
            If lines(1) <> "None" Then
                temp = Split(lines(1), "|", , CompareMethod.Binary)
                states.AddRange(temp)
                txtBAState.AutoCompleteCustomSource = states
                txtPAState.AutoCompleteCustomSource = states
                txtAPState.AutoCompleteCustomSource = states
            End If
            If lines(2) <> "None" Then
                temp = Split(lines(2), "|", , CompareMethod.Binary)
                countries.AddRange(temp)
                txtBACountry.AutoCompleteCustomSource = countries
                txtPACountry.AutoCompleteCustomSource = countries
                txtAPCountry.AutoCompleteCustomSource = countries
            End If

            'fill in the combo box with all the limo companies
            If lines(3) <> "None" Then
                temp = Split(lines(3), "|", , CompareMethod.Binary)

                Dim tempCount, tempIndex As Integer
                tempIndex = 0
                ' The pairs are read two at a time: the even index is the ID and the next index is
                ' the name. For example, "7|Alpha|9|Beta" gives the items Alpha and Beta and the
                ' limoIDs {"7","9"}, so SelectedIndex 1 maps to "9". The first company is then
                ' preselected.
                For tempCount = 0 To temp.GetUpperBound(0) Step 2
                    comLC.Items.Add(temp(tempCount + 1))
                    ReDim Preserve limoIDs(tempIndex)
                    limoIDs(tempIndex) = temp(tempCount)
                    tempIndex += 1
                Next
                comLC.SelectedIndex = 0
            End If

            'fill in the widget with all the tabs users
            Dim i, tempIndex2 As Integer
            ' "None" with ID "0" is added first, so the combo and the array stay in step. The
            ' users then start at slot 1; for example, "4|UserA" gives the items None and UserA
            ' and the userIDs {"0","4"}.
            comTABSUser.Items.Add("None")
            ReDim Preserve userIDs(0)
            userIDs(0) = "0"
            If lines(4) <> "" Then
                temp = Split(lines(4), "|", , CompareMethod.Binary)
                tempIndex2 = 1
                For i = 0 To temp.GetUpperBound(0) Step 2
                    comTABSUser.Items.Add(temp(i + 1))
                    ReDim Preserve userIDs(tempIndex2)
                    userIDs(tempIndex2) = temp(i)
                    tempIndex2 += 1
                Next
            End If
            ' The combo starts on "None"; loadContactDetails may change the selection for an
            ' existing contact.
            comTABSUser.SelectedIndex = 0

            names = Nothing
            states = Nothing
            countries = Nothing

            ' Called only after limoIDs and both combos are filled, because it selects the
            ' contact's company and user from them. It makes its own server call on the UI thread,
            ' so the wait cursor stays up until it returns.
            loadContactDetails()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    Private Sub frmUserAdd_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' A control can only take focus once the form is visible, so focus is set in Shown rather
        ' than in Load.
        txtContact.Focus()
    End Sub
    Private Sub number_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPhone.KeyPress, txtMobile.KeyPress, txtFax.KeyPress, txtABN.KeyPress, txtBAPostcode.KeyPress, txtPAPostcode.KeyPress, txtAPPostcode.KeyPress
        ' Shared by all the numeric boxes. Control keys such as Backspace pass through, as do
        ' spaces and digits; setting Handled to True throws away any other typed character.
        If Char.IsControl(e.KeyChar) Then Exit Sub
        Select Case e.KeyChar
            Case " "c, "0"c To "9"c
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        'add/edit contact
        Dim theData As String = ""
        ' The whole query string is built first and only then validated. Every early exit drops it
        ' and leaves the form open with its input intact.
        Dim theTask As Web

        'check if we are adding a new contact or editing an existing one
        If contactID = "" Then
            theData = "&ContactAction=Add"
        Else
            theData = "&ContactAction=Edit&ContactID=" & contactID
        End If

        'now add the arguments common to both add and edit
        'ampersands would break up the argument string,
        'so these will be replaced with |'s instead.
        theData = theData & "&ContactName=" & txtContact.Text.Trim.Replace("&", "|")
        theData = theData & "&Organisation=" & txtOrganisation.Text.Trim.Replace("&", "|")
        theData = theData & "&Department=" & txtDepartment.Text.Trim.Replace("&", "|")
        theData = theData & "&Individual=" & txtIndividual.Text.Trim.Replace("&", "|")
        ' The numeric fields skip the ampersand replacement, because number_KeyPress limits typed
        ' input to digits and spaces.
        theData = theData & "&ABN=" & txtABN.Text.Trim
        theData = theData & "&Phone=" & txtPhone.Text.Trim
        theData = theData & "&Mobile=" & txtMobile.Text.Trim
        theData = theData & "&Fax=" & txtFax.Text.Trim
        theData = theData & "&Email=" & txtEmail.Text.Trim.Replace("&", "|")
        theData = theData & "&Web=" & txtWeb.Text.Trim.Replace("&", "|")
        theData = theData & "&BA1=" & txtBA1.Text.Trim.Replace("&", "|")
        theData = theData & "&BA2=" & txtBA2.Text.Trim.Replace("&", "|")
        theData = theData & "&BASuburb=" & txtBASuburb.Text.Trim.Replace("&", "|")
        theData = theData & "&BAState=" & txtBAState.Text.Trim.Replace("&", "|")
        theData = theData & "&BAPostcode=" & txtBAPostcode.Text.Trim
        theData = theData & "&BACountry=" & txtBACountry.Text.Trim.Replace("&", "|")
        theData = theData & "&PA1=" & txtPA1.Text.Trim.Replace("&", "|")
        theData = theData & "&PA2=" & txtPA2.Text.Trim.Replace("&", "|")
        theData = theData & "&PASuburb=" & txtPASuburb.Text.Trim.Replace("&", "|")
        theData = theData & "&PAState=" & txtPAState.Text.Trim.Replace("&", "|")
        theData = theData & "&PAPostcode=" & txtPAPostcode.Text.Trim
        theData = theData & "&PACountry=" & txtPACountry.Text.Trim.Replace("&", "|")
        theData = theData & "&APContact=" & txtAPContact.Text.Trim.Replace("&", "|")
        theData = theData & "&AP1=" & txtAP1.Text.Trim.Replace("&", "|")
        theData = theData & "&AP2=" & txtAP2.Text.Trim.Replace("&", "|")
        theData = theData & "&APSuburb=" & txtAPSuburb.Text.Trim.Replace("&", "|")
        theData = theData & "&APState=" & txtAPState.Text.Trim.Replace("&", "|")
        theData = theData & "&APPostcode=" & txtAPPostcode.Text.Trim
        theData = theData & "&APCountry=" & txtAPCountry.Text.Trim.Replace("&", "|")
        theData = theData & "&APEmail=" & txtAPEmail.Text.Trim.Replace("&", "|")
        ' In VB, CInt(True) is -1, so Math.Abs gives 1 for a ticked box and 0 for an unticked one.
        ' For example, a ticked chkGoldCoast sends "&GoldCoast=1".
        theData = theData & "&GoldCoast=" & (Math.Abs(CInt(chkGoldCoast.Checked))).ToString
        theData = theData & "&LimousineCompany=" & (Math.Abs(CInt(chkLimousineCompany.Checked))).ToString
        theData = theData & "&LimousineDriver=" & (Math.Abs(CInt(chkLimousineDriver.Checked))).ToString
        theData = theData & "&TBCBD=" & (Math.Abs(CInt(chkTBCBD.Checked))).ToString
        theData = theData & "&TBGoldCoast=" & (Math.Abs(CInt(chkTBGoldCoast.Checked))).ToString
        theData = theData & "&TBIpswich=0"          'for now
        theData = theData & "&TBSouthbank=" & (Math.Abs(CInt(chkTBSouthbank.Checked))).ToString
        theData = theData & "&TBTransfer=0"         'for now
        theData = theData & "&TravelAgent=" & (Math.Abs(CInt(chkTravelAgent.Checked))).ToString
        theData = theData & "&ExternalProduct=" & (Math.Abs(CInt(chkExternalProduct.Checked))).ToString
        theData = theData & "&Corporate=" & (Math.Abs(CInt(chkCorporate.Checked))).ToString
        theData = theData & "&WorkersWeekly=" & (Math.Abs(CInt(chkWorkersWeekly.Checked))).ToString
        theData = theData & "&AffiliateProgram=" & (Math.Abs(CInt(chkAffiliateProgram.Checked))).ToString
        ' Both IDs are "0" unless loadContactDetails or cmdMarket_Click set them.
        theData = theData & "&MarketCategory=" & categoryID
        theData = theData & "&MarketSegment=" & segmentID
        theData = theData & "&MyobName=" & txtMYOBName.Text.Trim.Replace("&", "|")
        ' This works because userIDs and the comTABSUser items were filled in step, with
        ' "None"/"0" at index 0.
        theData = theData & "&TabsUserID=" & userIDs(comTABSUser.SelectedIndex)

        ' The checks run in this order: blank name, driver who is also a limousine company, driver
        ' with no company list, and travel agent who is also in the affiliate program. The first
        ' failure shows a message and exits.
        If txtContact.Text.Trim = "" Then
            MsgBox("A unique contact name has not been entered!", MsgBoxStyle.Exclamation)
            tc.SelectedIndex = 0
            txtContact.Focus()
            Exit Sub
        Else
            'contacts name can never be blank and must be unique
            If chkLimousineDriver.Checked = True And chkLimousineCompany.Checked = True Then
                MsgBox("A limousine driver can not also belong to the limousine company class!", MsgBoxStyle.Exclamation)
                tc.SelectedIndex = 2
                Exit Sub                'a contact cant be a driver AND a limo company
            Else
                'check to see if this contact has been tagged as a limo driver,
                'if so check if they have selected a company
                If chkLimousineDriver.Checked = True Then
                    If comLC.Items.Count = 0 Then
                        MsgBox("You cannot add a contact to the Limousine Driver class without selecting a company!", MsgBoxStyle.Exclamation)
                        tc.SelectedIndex = 2
                        Exit Sub
                    Else
                        ' The driver's company ID comes from the array kept in step with comLC. It
                        ' is appended only to driver requests, after the earlier checks pass.
                        theData = theData & "&ParentCompany=" & limoIDs(comLC.SelectedIndex)
                    End If
                End If

                'check to see if this contact can be a travel agent AND in the affiliate
                'program, if so deny the change since they can only belong to one program
                If chkTravelAgent.Checked = True And chkAffiliateProgram.Checked = True Then
                    MsgBox("A contact cannot be both a travel agent and in the affiliate program!", MsgBoxStyle.Exclamation)
                    tc.SelectedIndex = 2
                    Exit Sub
                Else
                    ' The save call runs on the UI thread, and the wait cursor shows while it
                    ' runs.
                    Me.Cursor = Cursors.WaitCursor

                    theTask = New Web

                    theTask.Action = "Contacts"
                    theTask.ExtraArgs = theData

                    theTask.ConnectToWebServer()

                    ' On failure the form stays open with the entered data unchanged, so the user
                    ' can correct it and press OK again.
                    If theTask.result = False Then
                        Me.Cursor = Cursors.Default

                        MsgBox(theTask.serverMessage, MsgBoxStyle.Exclamation)

                        tc.SelectedIndex = 0


                    Else
                        'update all other open windows that show this contact
                        If contactID <> "" Then
                            ' contactID still holds the edited contact's ID here; after an add,
                            ' the server reply is passed as the new ID. This must run before
                            ' contactID is overwritten below, because updateEditWindows also
                            ' compares open cards against contactID.
                            updateEditWindows(contactID, txtContact.Text.Trim)
                        Else
                            updateNewWindows(theTask.serverMessage, txtContact.Text.Trim)
                        End If

                        ' The reply replaces contactID in both add and edit mode, and the caller
                        ' can then read it once DialogResult is OK.
                        contactID = theTask.serverMessage
                        theTask = Nothing

                        Me.DialogResult = Windows.Forms.DialogResult.OK
                        Me.Cursor = Cursors.Default
                        Me.Close()
                    End If
                End If
            End If


        End If

    End Sub

    Private Sub loadContactDetails()
        ' Fills the form for an existing contact and returns at once in add mode. The reply is a
        ' list of fields split on line feeds and read by position. Element 0 and positions 28, 30,
        ' 39 and 40 are not read here.
        If contactID = "" Then Exit Sub

        Dim theTask As New Web

        theTask.Action = "Contacts"
        theTask.ExtraArgs = "&ContactAction=Show&ContactID=" & contactID

        theTask.ConnectToWebServer()

        If theTask.result = False Then
            MsgBox(theTask.serverMessage, MsgBoxStyle.Exclamation)
        Else
            Dim tempStr, temp() As String

            tempStr = theTask.serverMessage
            theTask = Nothing

            temp = tempStr.Split(vbLf)
            ' The text boxes are set directly, so no LostFocus handler runs: nothing is matched to
            ' a list and nothing is copied to the other blocks during loading.
            txtContact.Text = temp(1)
            txtIndividual.Text = temp(2)
            txtOrganisation.Text = temp(3)
            txtDepartment.Text = temp(4)
            txtBA1.Text = temp(5)
            txtBA2.Text = temp(6)
            txtBASuburb.Text = temp(7)
            txtBAState.Text = temp(8)
            txtBACountry.Text = temp(9)
            txtBAPostcode.Text = temp(10)
            txtPA1.Text = temp(11)
            txtPA2.Text = temp(12)
            txtPASuburb.Text = temp(13)
            txtPAState.Text = temp(14)
            txtPACountry.Text = temp(15)
            txtPAPostcode.Text = temp(16)

            'test if this postal address differs from the business address and if so
            'uncheck the "same as above" check box
            If txtBA1.Text <> txtPA1.Text Or _
                txtBA2.Text <> txtPA2.Text Or _
                txtBASuburb.Text <> txtPASuburb.Text Or _
                txtBAState.Text <> txtPAState.Text Or _
                txtBACountry.Text <> txtPACountry.Text Or _
                txtBAPostcode.Text <> txtPAPostcode.Text Then
                ' Unchecking raises chkSame_CheckedChanged, which unlocks the postal boxes and
                ' keeps the values just loaded in them.
                chkSame.Checked = False
            End If

            txtPhone.Text = temp(17)
            txtMobile.Text = temp(18)
            txtFax.Text = temp(19)
            txtWeb.Text = temp(20)
            txtEmail.Text = temp(21)
            txtABN.Text = temp(22)
            txtMYOBName.Text = temp(23)
            Dim TBCode As String = ""
            ' Either of the two flags ticks the Gold Coast box. These flags only ever tick boxes,
            ' relying on resetWidgets having cleared them all beforehand.
            If temp(24) = "1" Or temp(25) = "1" Then chkGoldCoast.Checked = True
            If temp(26) = "1" Then chkTBCBD.Checked = True
            If temp(27) = "1" Then chkTBSouthbank.Checked = True
            If temp(29) = "1" Then chkTBGoldCoast.Checked = True
            If temp(31) = "1" Then chkLimousineCompany.Checked = True
            If temp(32) = "1" Then chkLimousineDriver.Checked = True
            If temp(33) = "1" Then chkTravelAgent.Checked = True
            If temp(34) = "1" Then chkExternalProduct.Checked = True
            If temp(35) = "1" Then chkCorporate.Checked = True
            If temp(36) = "1" Then chkWorkersWeekly.Checked = True
            If temp(37) = "1" Then chkAffiliateProgram.Checked = True

            ' Field 38 is compared with "0", which means no company is set. Otherwise the ID is
            ' looked up in limoIDs and the matching index is selected; for example, "9" with
            ' limoIDs {"7","9"} selects index 1. If the ID is not found, the preselected first
            ' company stays.
            If temp(38) <> "0" Then
                Dim tempCount As Integer
                Dim tempStr2 As String

                For tempCount = 0 To limoIDs.GetUpperBound(0)
                    tempStr2 = limoIDs(tempCount)

                    If tempStr2 = temp(38) Then
                        comLC.SelectedIndex = tempCount
                        Exit For
                    End If
                Next
            End If

            ' The labels show the names, while the IDs are kept to be sent back on OK.
            labCategory.Text = temp(41)
            labSegment.Text = temp(42)
            categoryID = temp(43)
            segmentID = temp(44)

            ' An empty field selects "None"; otherwise the user is chosen by the displayed name
            ' rather than by ID.
            If temp(45) = "" Then
                comTABSUser.SelectedIndex = 0
            Else
                comTABSUser.Text = temp(45)
            End If

            txtAPContact.Text = temp(46)
            txtAP1.Text = temp(47)
            txtAP2.Text = temp(48)
            txtAPSuburb.Text = temp(49)
            txtAPState.Text = temp(50)
            txtAPCountry.Text = temp(51)
            txtAPPostcode.Text = temp(52)
            txtAPEmail.Text = temp(53)

            'test if these accounts payable details differ from the existing details and if so
            'uncheck the "use existing details" check box
            If txtBA1.Text <> txtAP1.Text Or _
                txtBA2.Text <> txtAP2.Text Or _
                txtBASuburb.Text <> txtAPSuburb.Text Or _
                txtBAState.Text <> txtAPState.Text Or _
                txtBACountry.Text <> txtAPCountry.Text Or _
                txtBAPostcode.Text <> txtAPPostcode.Text Or _
                txtIndividual.Text <> txtAPContact.Text Or _
                txtEmail.Text <> txtAPEmail.Text Then
                ' The box is unchecked if any accounts payable field differs from the business
                ' address, the individual or the email. This raises chkSameAP_CheckedChanged,
                ' which unlocks the accounts payable boxes.
                chkSameAP.Checked = False
            End If

        End If
    End Sub
    ''' <summary>
    ''' Passes an edited contact's new name and class flags to the other open forms.
    ''' buckets.UpdateContact is called first, then each open form is matched by its type, and at
    ''' most one branch applies to each form. The class changes are read from this form's boxes as
    ''' they were just saved.
    ''' </summary>
    Private Sub updateEditWindows(ByVal id As String, ByVal cName As String)
        Dim i As Integer

        buckets.UpdateContact(id, cName)

        For i = 0 To My.Application.OpenForms.Count - 1
            If TypeOf (My.Application.OpenForms.Item(i)) Is frmUserFiles Then
                Dim theWindow As frmUserFiles
                theWindow = My.Application.OpenForms.Item(i)
                ' Detail windows change their contact label only when they show this same contact
                ' ID.
                If theWindow.contactID = id Then
                    theWindow.labContact.Text = cName
                End If

            ElseIf TypeOf (My.Application.OpenForms.Item(i)) Is frmUserKeywords Then
                Dim theWindow As frmUserKeywords
                theWindow = My.Application.OpenForms.Item(i)
                If theWindow.contactID = id Then
                    theWindow.labContact.Text = cName
                End If

            ElseIf TypeOf (My.Application.OpenForms.Item(i)) Is frmUserJournal Then
                Dim theWindow As frmUserJournal
                theWindow = My.Application.OpenForms.Item(i)
                If theWindow.contactID = id Then
                    theWindow.labContact.Text = cName
                End If

            ElseIf TypeOf (My.Application.OpenForms.Item(i)) Is frmUserAlias Then
                Dim theWindow As frmUserAlias
                theWindow = My.Application.OpenForms.Item(i)
                If theWindow.contactID = id Then
                    theWindow.labContact.Text = cName
                End If

            ElseIf TypeOf (My.Application.OpenForms.Item(i)) Is frmUserSearchName Then
                Dim theWindow As frmUserSearchName
                theWindow = My.Application.OpenForms.Item(i)
                ' Search and bucket windows receive both the ID and the name and do their own
                ' matching.
                theWindow.updateIcon(id, cName)

            ElseIf TypeOf (My.Application.OpenForms.Item(i)) Is frmUserSearchKeyword Then
                Dim theWindow As frmUserSearchKeyword
                theWindow = My.Application.OpenForms.Item(i)
                theWindow.updateIcon(id, cName)

            ElseIf TypeOf (My.Application.OpenForms.Item(i)) Is frmUserSearchLocality Then
                Dim theWindow As frmUserSearchLocality
                theWindow = My.Application.OpenForms.Item(i)
                theWindow.updateIcon(id, cName)

            ElseIf TypeOf (My.Application.OpenForms.Item(i)) Is frmUserSearchClass Then
                Dim theWindow As frmUserSearchClass
                theWindow = My.Application.OpenForms.Item(i)
                theWindow.updateIcon(id, cName)

            ElseIf TypeOf (My.Application.OpenForms.Item(i)) Is frmUserBuckets Then
                Dim theWindow As frmUserBuckets
                theWindow = My.Application.OpenForms.Item(i)
                theWindow.updateIcon(id, cName)

            ElseIf TypeOf (My.Application.OpenForms.Item(i)) Is frmTicketBooks Then
                Dim theWindow As frmTicketBooks
                theWindow = My.Application.OpenForms.Item(i)
                ' Ticket book windows are refreshed with the name only, whatever the contact's
                ' classes.
                theWindow.remoteUpdate(cName)

            ElseIf TypeOf (My.Application.OpenForms.Item(i)) Is frmFaresCommissions Then
                Dim theWindow As frmFaresCommissions
                theWindow = My.Application.OpenForms.Item(i)
                If chkTravelAgent.Checked = False Then
                    'if this contact is no longer a travel agent just remove it
                    theWindow.remoteDeleteAgent(id)
                Else
                    'just rename it
                    theWindow.remoteRenameAgent(id, cName)
                End If

            ElseIf TypeOf (My.Application.OpenForms.Item(i)) Is frmFaresCommissionSpecials Then
                Dim theWindow As frmFaresCommissionSpecials
                theWindow = My.Application.OpenForms.Item(i)
                If chkTravelAgent.Checked = False Then
                    'if this contact is no longer a travel agent just remove it
                    theWindow.remoteDeleteAgent(id)
                Else
                    'just rename it
                    theWindow.remoteRenameAgent(id, cName)
                End If

            ElseIf TypeOf (My.Application.OpenForms.Item(i)) Is frmFaresIncentives Then
                Dim theWindow As frmFaresIncentives
                theWindow = My.Application.OpenForms.Item(i)
                If chkTravelAgent.Checked = False Then
                    'if this contact is no longer a travel agent just remove it
                    theWindow.remoteDeleteAgent(id)
                Else
                    'just rename it
                    theWindow.remoteRenameAgent(id, cName)
                End If

            ElseIf TypeOf (My.Application.OpenForms.Item(i)) Is frmExternalCommissions Then
                Dim theWindow As frmExternalCommissions
                theWindow = My.Application.OpenForms.Item(i)
                If chkExternalProduct.Checked = False Then
                    'if this contact is no longer linked to an external product just remove it
                    theWindow.remoteDeleteExternalProduct(id)
                Else
                    'just rename it
                    theWindow.remoteRenameExternalProduct(id, cName)
                End If

            ElseIf TypeOf (My.Application.OpenForms.Item(i)) Is frmExternalProduct Then
                Dim theWindow As frmExternalProduct
                theWindow = My.Application.OpenForms.Item(i)
                ' The external product entry is removed by name when the box is unticked. When it
                ' is ticked, an update is attempted in the block below instead.
                If chkExternalProduct.Checked = False Then theWindow.removeRemoteExternalProduct(cName)

                'if this contact is an external product holder, update the travel agent list
                'that is attached to it (if the agent in question is open)
                If chkExternalProduct.Checked = True Then
                    ' Searches for an open frmUserCard with this contactID. If one is found and
                    ' the contact is also a travel agent, that card's labContact text is passed
                    ' along with the new name. Exit For leaves only this inner loop; the outer
                    ' loop over forms carries on. If no card is open, nothing is updated.
                    Dim k As Integer
                    For k = 0 To My.Application.OpenForms.Count - 1
                        If TypeOf (My.Application.OpenForms.Item(k)) Is frmUserCard Then
                            Dim openFrmUserCard As frmUserCard
                            openFrmUserCard = My.Application.OpenForms.Item(k)
                            If openFrmUserCard.contactID = contactID Then
                                If chkTravelAgent.Checked = True Then
                                    theWindow.updateRemoteExternalProduct(openFrmUserCard.labContact.Text, cName)
                                End If
                                Exit For
                            End If
                        End If
                    Next
                End If

            ElseIf TypeOf (My.Application.OpenForms.Item(i)) Is frmReservation Then
                Dim theWindow As frmReservation
                ' The removals below are done by name, so each unticked class drops the entry
                ' carrying cName.
                theWindow = My.Application.OpenForms.Item(i)

                'check if this contact has been disabled as a Travel Agent,
                'if so remove it
                If chkTravelAgent.Checked = False Then theWindow.removeRemoteTravelAgent(cName)

                'check if this contact has been disabled as a affiliate,
                'if so remove it
                If chkAffiliateProgram.Checked = False Then theWindow.removeRemoteAffiliate(cName)

                'check if this contact has been disabled as Accommodation,
                'if so remove it
                If chkGoldCoast.Checked = False Then theWindow.removeRemoteAccommodation(cName)

                'if this contact is a travel agent, assign it to a bucket
                If chkTravelAgent.Checked = True Or chkAffiliateProgram.Checked = True Or chkGoldCoast.Checked = True Then
                    ' Uses the same search for an open frmUserCard. Each ticked class triggers its
                    ' own update, and the Gold Coast update also passes the trimmed first two
                    ' business address lines and the suburb. If no matching card is open, none of
                    ' these updates happen.
                    Dim k As Integer
                    For k = 0 To My.Application.OpenForms.Count - 1
                        If TypeOf (My.Application.OpenForms.Item(k)) Is frmUserCard Then
                            Dim openFrmUserCard As frmUserCard
                            openFrmUserCard = My.Application.OpenForms.Item(k)
                            If openFrmUserCard.contactID = contactID Then
                                If chkTravelAgent.Checked = True Then
                                    theWindow.updateRemoteTravelAgent(openFrmUserCard.labContact.Text, cName)
                                End If
                                If chkAffiliateProgram.Checked = True Then
                                    theWindow.updateRemoteAffiliate(openFrmUserCard.labContact.Text, cName)
                                End If
                                If chkGoldCoast.Checked = True Then
                                    theWindow.updateRemoteAccommodation(openFrmUserCard.labContact.Text, cName, txtBA1.Text.Trim, txtBA2.Text.Trim, txtBASuburb.Text.Trim)
                                End If
                                Exit For
                            End If
                        End If
                    Next
                End If

            End If
        Next i

    End Sub

    ''' <summary>
    ''' Adds a newly created contact to the open list windows, according to the ticked class boxes.
    ''' Unlike the edit path, it makes no buckets call and touches no detail or search windows.
    ''' </summary>
    Private Sub updateNewWindows(ByVal id As String, ByVal cName As String)
        Dim i As Integer

        For i = 0 To My.Application.OpenForms.Count - 1
            ' Agent lists receive the new ID and name only when the contact is ticked as a travel
            ' agent.
            If TypeOf (My.Application.OpenForms.Item(i)) Is frmFaresCommissions Then
                Dim theWindow As frmFaresCommissions
                theWindow = My.Application.OpenForms.Item(i)
                If chkTravelAgent.Checked = True Then
                    theWindow.remoteAddAgent(id, cName)
                End If

            ElseIf TypeOf (My.Application.OpenForms.Item(i)) Is frmFaresCommissionSpecials Then
                Dim theWindow As frmFaresCommissionSpecials
                theWindow = My.Application.OpenForms.Item(i)
                If chkTravelAgent.Checked = True Then
                    theWindow.remoteAddAgent(id, cName)
                End If

            ElseIf TypeOf (My.Application.OpenForms.Item(i)) Is frmFaresIncentives Then
                Dim theWindow As frmFaresIncentives
                theWindow = My.Application.OpenForms.Item(i)
                If chkTravelAgent.Checked = True Then
                    theWindow.remoteAddAgent(id, cName)
                End If

            ElseIf TypeOf (My.Application.OpenForms.Item(i)) Is frmExternalCommissions Then
                Dim theWindow As frmExternalCommissions
                theWindow = My.Application.OpenForms.Item(i)
                If chkExternalProduct.Checked = True Then
                    theWindow.remoteAddExternalProduct(id, cName)
                End If

            ElseIf TypeOf (My.Application.OpenForms.Item(i)) Is frmExternalProduct Then
                Dim theWindow As frmExternalProduct
                theWindow = My.Application.OpenForms.Item(i)
                If chkExternalProduct.Checked = True Then theWindow.addRemoteExternalProduct(cName)

            ElseIf TypeOf (My.Application.OpenForms.Item(i)) Is frmTicketBooks Then
                Dim theWindow As frmTicketBooks
                theWindow = My.Application.OpenForms.Item(i)
                ' Ticket book windows are refreshed with the name whatever the contact's classes,
                ' as in the edit path.
                theWindow.remoteUpdate(cName)

            ElseIf TypeOf (My.Application.OpenForms.Item(i)) Is frmReservation Then
                Dim theWindow As frmReservation
                theWindow = My.Application.OpenForms.Item(i)

                'if this contact is a travel agent, assign it to a bucket
                If chkTravelAgent.Checked = True Then
                    theWindow.addRemoteTravelAgent(cName)
                End If
                If chkAffiliateProgram.Checked = True Then
                    theWindow.addRemoteAffiliate(cName)
                End If
                If chkGoldCoast.Checked = True Then
                    ' The accommodation entry carries the trimmed first two business address lines
                    ' and the suburb, the same values the edit path sends.
                    theWindow.addRemoteAccommodation(cName, txtBA1.Text.Trim, txtBA2.Text.Trim, txtBASuburb.Text.Trim)
                End If

            End If
        Next i

    End Sub
    Private Sub txtPAState_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPAState.LostFocus
        ' The postal and accounts payable suburb, state and country boxes are matched to their
        ' lists without regard to case, like the business boxes, but copy their values nowhere.
        Dim i As Integer
        For i = 0 To txtPAState.AutoCompleteCustomSource.Count - 1
            If txtPAState.Text.ToUpper = txtPAState.AutoCompleteCustomSource.Item(i).ToUpper Then
                txtPAState.Text = txtPAState.AutoCompleteCustomSource.Item(i)
                Exit For
            End If
        Next
    End Sub
    Private Sub txtPASuburb_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPASuburb.LostFocus
        Dim i As Integer
        For i = 0 To txtPASuburb.AutoCompleteCustomSource.Count - 1
            If txtPASuburb.Text.ToUpper = txtPASuburb.AutoCompleteCustomSource.Item(i).ToUpper Then
                txtPASuburb.Text = txtPASuburb.AutoCompleteCustomSource.Item(i)
                Exit For
            End If
        Next
    End Sub
    Private Sub txtPACountry_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPACountry.LostFocus
        Dim i As Integer
        For i = 0 To txtPACountry.AutoCompleteCustomSource.Count - 1
            If txtPACountry.Text.ToUpper = txtPACountry.AutoCompleteCustomSource.Item(i).ToUpper Then
                txtPACountry.Text = txtPACountry.AutoCompleteCustomSource.Item(i)
                Exit For
            End If
        Next
    End Sub
    Private Sub txtAPState_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAPState.LostFocus
        Dim i As Integer
        For i = 0 To txtAPState.AutoCompleteCustomSource.Count - 1
            If txtAPState.Text.ToUpper = txtAPState.AutoCompleteCustomSource.Item(i).ToUpper Then
                txtAPState.Text = txtAPState.AutoCompleteCustomSource.Item(i)
                Exit For
            End If
        Next
    End Sub
    Private Sub txtAPSuburb_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAPSuburb.LostFocus
        Dim i As Integer
        For i = 0 To txtAPSuburb.AutoCompleteCustomSource.Count - 1
            If txtAPSuburb.Text.ToUpper = txtAPSuburb.AutoCompleteCustomSource.Item(i).ToUpper Then
                txtAPSuburb.Text = txtAPSuburb.AutoCompleteCustomSource.Item(i)
                Exit For
            End If
        Next
    End Sub
    Private Sub txtAPCountry_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAPCountry.LostFocus
        Dim i As Integer
        For i = 0 To txtAPCountry.AutoCompleteCustomSource.Count - 1
            If txtAPCountry.Text.ToUpper = txtAPCountry.AutoCompleteCustomSource.Item(i).ToUpper Then
                txtAPCountry.Text = txtAPCountry.AutoCompleteCustomSource.Item(i)
                Exit For
            End If
        Next
    End Sub

    Private Sub cmdMarket_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdMarket.Click
        ' Shows the default instance of frmContactsSelectMarket as a modal dialog. Cancel keeps
        ' the current category and segment. Otherwise both IDs and names are copied, and the IDs
        ' are sent on the next OK.
        If frmContactsSelectMarket.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

        categoryID = frmContactsSelectMarket.categoryID
        segmentID = frmContactsSelectMarket.segmentID
        labCategory.Text = frmContactsSelectMarket.categoryName
        labSegment.Text = frmContactsSelectMarket.segmentName
    End Sub
End Class
