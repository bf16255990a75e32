' Composes a bulk email: the user builds a recipient list by dragging contact items onto the list
' view, formats the message in the rich text box with the font, size and style controls, then
' sends it. Dropped IDs that are not yet listed are joined with commas and sent to the web
' server's Contacts action, and each returned line becomes a list item whose Tag holds the contact
' ID. On OK, the title, the HTML form of the message and the comma-joined Tags go to the
' BackgroundWorker, which posts them to the server. Its completion handler stops the main form's
' progress bar and then either shows the server's message or closes the form.
Imports System.ComponentModel
Imports System.Drawing.Text

Public Class frmUserEmail

    ''' <summary>
    ''' Only closes the form; nothing is saved, and a send already running on the worker is not
    ''' stopped here.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        '---------------------------------------------------------------------
        'Close the form
        '---------------------------------------------------------------------
        Me.Close()

    End Sub

    ''' <summary>
    ''' Fills the font combo once, since the Count check keeps a form shown again from listing every
    ''' family twice. It then preselects Tahoma if installed, picks the third size entry and clears
    ''' the title, message and recipients. Setting SelectedIndex can fire the combo change handlers,
    ''' which apply the chosen font and size to the message box's selection.
    ''' </summary>
    Private Sub frmUserEmail_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        '---------------------------------------------------------------------
        'Populate the combos etc when the form loads
        '---------------------------------------------------------------------
        Dim i As Integer
        Dim ifc As InstalledFontCollection
        Dim ff As FontFamily

        '---------------------------------------------------------------------
        'Font families
        '---------------------------------------------------------------------
        If comFont.Items.Count = 0 Then
            '-----------------------------------------------------------------
            'Populate font box
            '-----------------------------------------------------------------
            ifc = New InstalledFontCollection
            ' Only the family names are kept, so the collection can be disposed straight after the
            ' loop.
            For Each ff In ifc.Families
                comFont.Items.Add(ff.Name)
            Next
            ifc.Dispose()

        End If
        '---------------------------------------------------------------------
        'Look for 'tahoma' in the list
        '---------------------------------------------------------------------
        For i = 0 To comFont.Items.Count - 1
            ' Exact, case-sensitive match. If no family is named Tahoma, the current selection is
            ' left as it is.
            If comFont.Items(i).ToString = "Tahoma" Then
                '-------------------------------------------------------------
                'Select this font and exit the loop
                '-------------------------------------------------------------
                comFont.SelectedIndex = i
                Exit For

            End If

        Next i
        '---------------------------------------------------------------------
        'Set up combo of size inside size box
        '---------------------------------------------------------------------
        comSize.SelectedIndex = 2
        '---------------------------------------------------------------------
        'Clear the email message/title/listview
        '---------------------------------------------------------------------
        txtMessage.Text = ""
        ' Clearing runs on every load, so a form instance that is shown again starts with an empty
        ' email and no recipients.
        txtTitle.Text = ""
        lv.Items.Clear()

    End Sub

    ''' <summary>
    ''' The payload alternates source name and contact ID, so the IDs sit at odd indexes. For
    ''' "ContactSearch|17|ContactSearch|42" with 17 already listed, only "42" is sent to the server
    ''' and one new row is added. The cursor is set to wait before the server call and reset on each
    ''' exit after that.
    ''' </summary>
    Private Sub lv_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lv.DragDrop
        '---------------------------------------------------------------------
        Dim obj As String = e.Data.GetData(DataFormats.Text)
        Dim o As String()
        Dim i As Integer
        Dim found As Boolean
        Dim list As String
        Dim err As Boolean
        Dim comma As String
        Dim w As Web
        Dim serverMessage As String
        Dim x As String()


        '---------------------------------------------------------------------
        'Drag-drop one or more items into this list box containing
        'item1 type|item1 id|item2 type|...
        '---------------------------------------------------------------------
        If obj Is Nothing Then GoTo reject
        o = obj.Split("|")
        ' Missing text data or any other source name jumps to reject. No cursor change has
        ' happened yet on this path.
        If o(0) <> "ContactSearch" And o(0) <> "Buckets" Then GoTo reject
        '---------------------------------------------------------------------
        'Set cursor to hourglass
        '---------------------------------------------------------------------
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()
        '---------------------------------------------------------------------
        'Thread through each object adding to the list box if not already
        'there
        '---------------------------------------------------------------------
        list = ""
        comma = ""
        err = False
        ' Step 2 visits only the odd indexes: 1, 3, 5 and so on.
        For i = 1 To o.GetUpperBound(0) Step 2
            '-----------------------------------------------------------------
            'See if this item is already in the list
            '-----------------------------------------------------------------
            found = False
            For j As Integer = 0 To lv.Items.Count - 1
                ' Tag holds the contact ID string set when a row is added, so this compares IDs,
                ' not display text.
                If lv.Items(j).Tag = o(i) Then
                    '-------------------------------------------------------------
                    'Yes, it's already present
                    '-------------------------------------------------------------
                    found = True
                    Exit For

                End If

            Next j
            '-----------------------------------------------------------------
            'If not present, add to the list for the drag/drop
            '-----------------------------------------------------------------
            If Not found Then
                ' Only IDs already in the list view are skipped. The same ID twice within one drop
                ' is not checked against the list being built, so it is sent as "42,42".
                list = list & comma & o(i)
                comma = ","

            End If

        Next i
        '---------------------------------------------------------------------
        'Anything at all to do?
        '---------------------------------------------------------------------
        If list = "" Then
            ' Every dropped contact is already listed, so the server is not called.
            Me.Cursor = Cursors.Default
            Exit Sub

        End If
        '---------------------------------------------------------------------
        'Get the contact information for these contacts
        '---------------------------------------------------------------------
        w = New Web
        w.Action = "Contacts"
        ' The comma list goes into the Contacts action query string with ContactAction=ListEmail.
        ' The outcome is then read from result and serverMessage.
        w.ExtraArgs = "&ContactAction=ListEmail&ContactList=" & list
        w.ConnectToWebServer()
        If Not w.result Then
            Me.Cursor = Cursors.Default
            ' On failure, serverMessage carries the error text shown here.
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub

        End If
        '---------------------------------------------------------------------
        'List format
        'ContactID|Contact Title|...|
        '---------------------------------------------------------------------
        If w.serverMessage = "" Then
            ' An empty reply means no rows to add.
            Me.Cursor = Cursors.Default
            Exit Sub

        End If
        '---------------------------------------------------------------------
        'Save and destroy
        '---------------------------------------------------------------------
        serverMessage = w.serverMessage
        ' Only the reply text is needed from here on.
        w = Nothing
        '---------------------------------------------------------------------
        'Add to list box
        '---------------------------------------------------------------------
        x = serverMessage.Split(vbLf)
        ' BeginUpdate and EndUpdate hold repainting until all rows are added.
        lv.BeginUpdate()
        For i = 0 To x.GetUpperBound(0)
            '-----------------------------------------------------------------
            'Handle each list view item. Allow duplicates
            '-----------------------------------------------------------------
            Dim y As String()
            Dim ite As ListViewItem


            '-----------------------------------------------------------------
            'Split for add
            '-----------------------------------------------------------------
            y = x(i).Split("|")
            ' Image index 0 comes from the list view's image list.
            ite = lv.Items.Add(y(1), 0)
            ' The Tag is read by the duplicate check in later drops and by cmdOK_Click when it
            ' builds the send list.
            ite.Tag = y(0)

        Next i
        lv.EndUpdate()
        '---------------------------------------------------------------------
        'Restore cursor
        '---------------------------------------------------------------------
        Me.Cursor = Cursors.Default
        Exit Sub

' Reached only through GoTo. Setting the effect to None tells the drag source that nothing was
' accepted.
reject:
        '---------------------------------------------------------------------
        'Send a rejection notice back to the caller
        '---------------------------------------------------------------------
        e.Effect = DragDropEffects.None

    End Sub

    ''' <summary>
    ''' Accepting whatever effects the source allows lets every drag reach DragDrop. The payload
    ''' itself is checked only there.
    ''' </summary>
    Private Sub lv_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lv.DragEnter
        '---------------------------------------------------------------------
        'We are demanding copy or move. Determine which one
        'the drop source wants.
        '---------------------------------------------------------------------

        e.Effect = e.AllowedEffect

    End Sub

    ''' <summary>
    ''' Ctrl+A selects every row, and Delete removes the selected rows after a Yes/No prompt.
    ''' </summary>
    Private Sub lv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lv.KeyDown
        '---------------------------------------------------------------------
        'Remove items from the list if 'Delete' key is pressed.
        '---------------------------------------------------------------------
        Dim i As Integer
        Dim msg As DialogResult


        ' With no rows there is nothing to select or remove.
        If lv.Items.Count = 0 Then Exit Sub
        '---------------------------------------------------------------------
        'Select all contacts
        '---------------------------------------------------------------------
        If e.KeyCode = Keys.A Then
            If e.Control Then
                ' Marking the key handled and suppressing it stops the A from being passed on as
                ' an ordinary key press.
                e.Handled = True
                e.SuppressKeyPress = True
                For i = 0 To lv.Items.Count - 1
                    lv.Items(i).Selected = True

                Next i
                lv.Focus()

            End If
        End If
        '---------------------------------------------------------------------
        'Anything selected?
        '---------------------------------------------------------------------
        If lv.SelectedItems.Count = 0 Then Exit Sub
        '---------------------------------------------------------------------
        'Delete?
        '---------------------------------------------------------------------
        If e.KeyCode = Keys.Delete Then
            ' Answering No leaves the selection and the list untouched.
            msg = MsgBox("Are you sure you wish to remove these contact(s) from the bulk email?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo)
            If msg = MsgBoxResult.No Then
                Exit Sub

            End If

            ' Removing an item also drops it from SelectedItems and shifts the later indexes, so
            ' the loop counts down. Counting up would skip items or run past the end.
            For i = lv.SelectedItems.Count - 1 To 0 Step -1
                lv.SelectedItems.Item(i).Remove()

            Next i
        End If

    End Sub

    ''' <summary>
    ''' Validates the input, builds the send arguments and starts the worker. The form stays open
    ''' until the worker reports back.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        '---------------------------------------------------------------------
        'Check what we have and send
        '---------------------------------------------------------------------
        Dim htmlMessage As String
        Dim contacts As String
        Dim i As Integer
        Dim comma As String
        Dim x As String()

        '---------------------------------------------------------------------
        'Check we have contacts and subject
        '---------------------------------------------------------------------
        If txtTitle.Text.Trim = "" Then
            MsgBox("No email title has been entered!", MsgBoxStyle.Exclamation)
            txtTitle.Focus()
            Exit Sub

        End If
        ' Unlike the title, the message is not trimmed, so text made only of spaces passes this
        ' check.
        If txtMessage.Text = "" Then
            MsgBox("No email message has been entered!", MsgBoxStyle.Exclamation)
            txtMessage.Focus()
            Exit Sub

        End If
        If lv.Items.Count = 0 Then
            MsgBox("There are no contacts selected to receive the email!", MsgBoxStyle.Exclamation)
            Exit Sub

        End If
        '---------------------------------------------------------------------
        'First we need to get the final HTML message, then kick off
        'a sub-thread to send it.
        '---------------------------------------------------------------------
        htmlMessage = General.ConvertToHTML(txtMessage)
        '---------------------------------------------------------------------
        'Contact ID list
        '---------------------------------------------------------------------
        contacts = ""
        comma = ""
        ' Tags are joined in list order, so rows tagged 17 and 42 give "17,42". Duplicates added
        ' by a drop are sent as they are.
        For i = 0 To lv.Items.Count - 1
            contacts = contacts & comma & lv.Items(i).Tag
            comma = ","

        Next i
        '---------------------------------------------------------------------
        'Kick off a thread to run the code since many can take a long time
        '---------------------------------------------------------------------
        ReDim x(2)
        ' The array order is title, HTML, contacts, and thread_DoWork reads the values by these
        ' indexes. The values are copied here because the worker runs off the UI thread and must
        ' not read the controls.
        x(0) = txtTitle.Text.Trim
        x(1) = htmlMessage
        x(2) = contacts
        ' While a send is still running, the click is ignored without any message.
        If thread.IsBusy Then Exit Sub
        thread.RunWorkerAsync(x)
        Me.Cursor = Cursors.WaitCursor
        ' The main form's progress bar is stopped again in thread_RunWorkerCompleted.
        frmMain.startProgressBar("Sending emails to contacts. Please wait...")

    End Sub

    ''' <summary>
    ''' Runs on a worker thread and posts the whole send as one request. It returns the outcome as a
    ''' two-element string array rather than touching any control.
    ''' </summary>
    Private Sub thread_DoWork(ByVal sender As Object, ByVal e As DoWorkEventArgs) Handles thread.DoWork
        '---------------------------------------------------------------------
        'Send the email to everyone
        '---------------------------------------------------------------------
        Dim x As String()
        Dim w As Web
        Dim y(1) As String


        x = CType(e.Argument, String())
        w = New Web
        w.Action = "Contacts"
        ' The title is escaped with Uri.EscapeDataString and the message with
        ' WebUtility.UrlEncode, so characters such as & and = cannot split the query string. The
        ' contact list holds only IDs and commas and is appended as it is.
        w.ExtraArgs = "&ContactAction=SendEmail" & "&ContactList=" & x(2) & "&MailTitle=" & Uri.EscapeDataString(x(0)) & "&MailMessage=" & System.Net.WebUtility.UrlEncode(x(1))
        w.ConnectToWebServer()
        ' The Boolean becomes "True" or "False", and the completion handler compares against the
        ' text "False".
        y(0) = w.result.ToString
        y(1) = w.serverMessage
        w = Nothing
        ' e.Result hands the array to RunWorkerCompleted on the UI thread.
        e.Result = y

    End Sub

    ''' <summary>
    ''' Runs on the UI thread, so it can reset the cursor and progress bar before checking the
    ''' outcome.
    ''' </summary>
    Private Sub thread_RunWorkerCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted
        '---------------------------------------------------------------------
        'The email has been sent
        '---------------------------------------------------------------------
        Dim x As String()


        Me.Cursor = Cursors.Default
        frmMain.stopProgressBar()
        '---------------------------------------------------------------------
        'Error?
        '---------------------------------------------------------------------
        x = CType(e.Result, String())
        ' On failure the form stays open with its title, message and recipients intact, so the
        ' user can try again.
        If x(0) = "False" Then
            MsgBox(x(1), MsgBoxStyle.Exclamation)
            Exit Sub

        End If
        '---------------------------------------------------------------------
        'All sent, finished
        '---------------------------------------------------------------------
        Me.Close()

    End Sub

    ''' <summary>
    ''' New Font(prototype, style) replaces the whole style, so bolding italic text drops the
    ''' italic. Repeated clicks keep the text bold rather than toggling it.
    ''' </summary>
    Private Sub cmdBold_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBold.Click
        '---------------------------------------------------------------------
        'Apply bold
        '---------------------------------------------------------------------
        Dim x As Font


        ' SelectionFont is Nothing when the selection mixes fonts, and then nothing is changed.
        If txtMessage.SelectionFont Is Nothing Then Exit Sub
        x = New Font(txtMessage.SelectionFont, FontStyle.Bold)
        txtMessage.SelectionFont = x
        x = Nothing

    End Sub

    Private Sub cmdItalic_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdItalic.Click
        '---------------------------------------------------------------------
        'Apply Italic
        '---------------------------------------------------------------------
        Dim x As Font


        If txtMessage.SelectionFont Is Nothing Then Exit Sub
        ' As with bold, this sets the style to italic alone, removing any bold or underline on the
        ' selection.
        x = New Font(txtMessage.SelectionFont, FontStyle.Italic)
        txtMessage.SelectionFont = x
        x = Nothing

    End Sub

    Private Sub cmdUnderline_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUnderline.Click
        '---------------------------------------------------------------------
        'Apply Underline
        '---------------------------------------------------------------------
        Dim x As Font


        If txtMessage.SelectionFont Is Nothing Then Exit Sub
        ' Sets the style to underline alone, dropping any bold or italic already applied.
        x = New Font(txtMessage.SelectionFont, FontStyle.Underline)
        txtMessage.SelectionFont = x
        x = Nothing

    End Sub

    ''' <summary>
    ''' Builds a regular font from both combos and applies it to the selection, which also clears
    ''' any bold, italic or underline there.
    ''' </summary>
    Private Sub comFont_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comFont.SelectedIndexChanged
        '---------------------------------------------------------------------
        'Font changed
        '---------------------------------------------------------------------
        Dim x As Font


        Try
            '-----------------------------------------------------------------
            'Change the font
            '-----------------------------------------------------------------
            x = New Font(comFont.Text, CSng(comSize.Text), FontStyle.Regular, GraphicsUnit.Point, 0)
            txtMessage.SelectionFont = x
            x = Nothing
        Catch ex As Exception
            Exit Sub

        End Try

    End Sub

    ''' <summary>
    ''' Uses the same pairing as comFont_SelectedIndexChanged, so changing either combo reapplies
    ''' both the family and the size.
    ''' </summary>
    Private Sub comSize_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comSize.SelectedIndexChanged
        '---------------------------------------------------------------------
        'Size changed
        '---------------------------------------------------------------------
        Dim x As Font


        Try
            '-----------------------------------------------------------------
            'Change the font
            '-----------------------------------------------------------------
            x = New Font(comFont.Text, CSng(comSize.Text), FontStyle.Regular, GraphicsUnit.Point, 0)
            txtMessage.SelectionFont = x
            x = Nothing
        Catch ex As Exception
            Exit Sub

        End Try

    End Sub

End Class
