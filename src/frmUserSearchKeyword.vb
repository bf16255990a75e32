''' <summary>
''' Searches contacts on the web server by keyword and lets the user work with the results in the
''' list view lv. On load, the known keywords are fetched to drive autocomplete on txtContact. OK
''' sends the trimmed keyword and fills lv with one item per returned line, with the name as text
''' and the contact id in Tag. Mouse handlers open a contact card on double-click or start a drag of
''' the selection, and the context menu items act on the first selected item. deleteIcon and
''' updateIcon let callers remove or rename the item whose Tag matches an id.
''' </summary>
Public Class frmUserSearchKeyword
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        'Close form
        Me.Close()
    End Sub
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim keyword As String
        keyword = txtContact.Text.Trim
        ' After Trim, a blank or all-space entry stops here and no request is sent.
        If keyword = "" Then
            MsgBox("A keyword to search for has not been entered!", MsgBoxStyle.Exclamation)
            txtContact.Focus()
            Exit Sub
        End If
        ' Do search here
        Me.Cursor = Cursors.WaitCursor
        ' The old results are cleared and the form is repainted before the blocking web call, so
        ' stale items vanish and the wait cursor shows while the call runs.
        lv.Items.Clear()
        Me.Refresh()
        ' Query web server for contacts
        Dim web As New Web
        web.Action = "Contacts"
        ' The keyword is escaped so that characters such as & or | cannot break the query string;
        ' for example "a&b" is sent as "a%26b".
        web.ExtraArgs = "&ContactAction=SearchKeyword&Contact=" & Uri.EscapeDataString(keyword)
        web.ConnectToWebServer()
        ' If any errors then display them
        If web.result = False Then
            Me.Cursor = Cursors.Default
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            txtContact.Focus()
        Else
            ' A successful call with an empty message means the search found no contacts.
            If web.serverMessage = "" Then
                Me.Cursor = Cursors.Default
                MsgBox("The search did not find any matches!", MsgBoxStyle.Information)
                txtContact.Focus()
            Else
                ' Collect data and add to list
                Dim lines() As String
                Dim tmp As String
                tmp = web.serverMessage
                web = Nothing
                lv.BeginUpdate()
                Dim i As Integer
                ' The reply holds one contact per LF-separated line as id|name, so "17|Smith" LF
                ' "22|Jones" gives two items tagged "17" and "22". Any line with fewer than two
                ' fields, such as a trailing empty line, is skipped.
                lines = tmp.Split(ControlChars.Lf)
                Dim newItem As ListViewItem
                For i = 0 To lines.GetUpperBound(0)
                    Dim fields() As String
                    fields = lines(i).Split("|"c)
                    If fields.Length > 1 Then
                        newItem = lv.Items.Add(fields(1), 0)
                        newItem.Tag = fields(0)
                    End If
                Next
                lv.EndUpdate()
                Me.Cursor = Cursors.Default
            End If
        End If
    End Sub

    ''' <summary>
    ''' Ctrl+A selects every result and moves focus to lv; SuppressKeyPress keeps the A from also
    ''' reaching the focused control.
    ''' </summary>
    Private Sub frmUserSearchName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.A Then
            If e.Control Then
                e.Handled = True
                e.SuppressKeyPress = True
                Dim x As Integer
                For x = 0 To lv.Items.Count - 1
                    lv.Items(x).Selected = True
                Next
                lv.Focus()
            End If
        End If
    End Sub

    Private Sub lv_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lv.MouseDown
        ' Ctrl or Shift clicks and right clicks fall through to the list view's own handling, so
        ' multi-selection and the context menu still work.
        If My.Computer.Keyboard.CtrlKeyDown Then Exit Sub
        If My.Computer.Keyboard.ShiftKeyDown Then Exit Sub
        If e.Button = Windows.Forms.MouseButtons.Right Then Exit Sub
        ' Exit if there is no item under the mouse
        Dim item As ListViewItem = sender.GetItemAt(e.X, e.Y)
        If item Is Nothing Then Exit Sub
        ' Else is this a double click?
        If e.Clicks > 1 Then
            Me.Cursor = Cursors.WaitCursor
            lv.SelectedItems.Clear()
            item.Selected = True
            Me.Refresh()
            Dim id As String = lv.SelectedItems(0).Tag
            ' Check if form is already open
            Dim i As Integer
            ' If a card for this contact id is already open, it is brought forward instead of
            ' opening a second one.
            For i = 0 To My.Application.OpenForms.Count - 1
                If TypeOf My.Application.OpenForms(i) Is frmUserCard Then
                    Dim setContact As frmUserCard = My.Application.OpenForms(i)
                    If setContact.contactID = id Then
                        setContact.BringToFront()
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                End If
            Next
            ' The new card becomes an MDI child of frmMain, and its contact is set after Show.
            Dim c As New frmUserCard
            c.MdiParent = frmMain
            c.Show()
            c.setContact(id)
            Me.Cursor = Cursors.Default
        Else
            ' Clicking an unselected item makes it the only selection. Clicking an already
            ' selected item keeps the current multi-selection so the drag carries all of it.
            If item.Selected = False Then
                lv.SelectedItems.Clear()
                item.Selected = True
                lv.Refresh()
            End If
            ' User wants to start a drag event
            Dim ddData As String = "ContactSearch"
            Dim i As Integer
            For i = 0 To lv.SelectedItems.Count - 1
                ddData = ddData & "|" & lv.SelectedItems(i).Tag & "|" & lv.SelectedItems(i).Text
            Next
            lv.DoDragDrop(ddData, DragDropEffects.Copy)
        End If
    End Sub


    ''' <summary>
    ''' Removes only the first item whose Tag equals id. Leaving right after RemoveAt matters,
    ''' because the loop bound was fixed before the removal shifted the indices.
    ''' </summary>
    Public Sub deleteIcon(ByVal id As String)
        Dim i As Integer
        For i = 0 To lv.Items.Count - 1
            If lv.Items(i).Tag = id Then
                lv.Items.RemoveAt(i)
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' Renames only the first item whose Tag equals id; if no item matches, nothing changes.
    ''' </summary>
    Public Sub updateIcon(ByVal id As String, ByVal cName As String)
        Dim i As Integer
        For i = 0 To lv.Items.Count - 1
            If lv.Items(i).Tag = id Then
                lv.Items(i).Text = cName
                Exit Sub
            End If
        Next
    End Sub

    ''' <summary>
    ''' The server returns keywords separated by "|". If the reply is empty, the text box keeps
    ''' whatever autocomplete source it already had.
    ''' </summary>
    Private Sub frmUserSearchKeyword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Query web server for keywords
        Dim web As New Web
        web.Action = "Contacts"
        web.ExtraArgs = "&ContactAction=ListKeywords"
        web.ConnectToWebServer()
        ' If any errors then display them
        If web.result = False Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
        Else
            Dim tmp As String = web.serverMessage
            web = Nothing
            If tmp = "" Then Exit Sub
            Dim keywords As String() = tmp.Split("|")
            Dim coll As New AutoCompleteStringCollection
            coll.AddRange(keywords)
            txtContact.AutoCompleteCustomSource = coll
            coll = Nothing
        End If

    End Sub

    Private Sub cm_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cm.Opening
        ' Cancelling the menu when nothing is selected lets every menu handler below index
        ' SelectedItems(0) without a check.
        If lv.SelectedItems.Count = 0 Then e.Cancel = True
    End Sub

    Private Sub ViewCardToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewCardToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        loadContactCard(lv.SelectedItems(0).Tag)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub EditDetailsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EditDetailsToolStripMenuItem.Click
        ' remoteID is set to the selected contact before frmUserAdd opens modally. On OK, only an
        ' open card showing that contact is reloaded.
        remoteID = lv.SelectedItems(0).Tag
        frmUserAdd.ShowDialog()
        If frmUserAdd.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim setContact As frmUserCard
            Dim c As Integer = 0
            For c = 0 To My.Application.OpenForms.Count - 1
                If TypeOf My.Application.OpenForms(c) Is frmUserCard Then
                    setContact = My.Application.OpenForms(c)
                    If setContact.contactID = lv.SelectedItems(0).Tag Then
                        setContact.setContact(lv.SelectedItems(0).Tag)
                        Exit For
                    End If
                End If
            Next
        End If
    End Sub

    Private Sub JournalEntriesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JournalEntriesToolStripMenuItem.Click
        ' The selected item's text and its Tag id are passed on; the three handlers below follow
        ' the same pattern.
        General.loadContactJournal(lv.SelectedItems(0).Text, lv.SelectedItems(0).Tag)
    End Sub

    Private Sub AttachmentsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AttachmentsToolStripMenuItem.Click
        General.loadContactAttachments(lv.SelectedItems(0).Text, lv.SelectedItems(0).Tag)
    End Sub

    Private Sub AliasesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AliasesToolStripMenuItem.Click
        General.loadContactAliases(lv.SelectedItems(0).Text, lv.SelectedItems(0).Tag)
    End Sub

    Private Sub KeywordsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles KeywordsToolStripMenuItem.Click
        General.loadContactKeywords(lv.SelectedItems(0).Text, lv.SelectedItems(0).Tag)
    End Sub
End Class
