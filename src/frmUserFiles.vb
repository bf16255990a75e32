''' <summary>
''' Shows and manages the file attachments of one contact. setContact must run first: it stores the
''' contact ID and loads the attachment rows from the web server. Each row goes both into the
''' private attachFiles list and, by display name, into lbAttachments. Viewing, path display and
''' deletion find an entry by matching the selected list text against attachName, taking the first
''' match. Adding (button or drag-drop) goes through the frmUserFilesAdd dialog, and adds and
''' deletes end with updateCard, which refreshes the attachment count on any open frmUserCard for
''' the same contact.
''' </summary>
Public Class frmUserFiles
    Public contactID As String
    ''' <summary>
    ''' Holds attachMents values, appended in the same order as their names go into lbAttachments;
    ''' entries are read back through late binding by field name.
    ''' </summary>
    Private attachFiles As New ArrayList
    Structure attachMents
        Dim attachmentID As String
        Dim filePath As String
        Dim attachName As String
    End Structure

    ''' <summary>
    ''' Asks the server for this contact's attachments; on failure the server message is shown and
    ''' the lists stay as they were. The reply is split on line feeds into rows of the form
    ''' id|name|path, so "7|Invoice|C:\a.pdf" yields ID 7, name Invoice and that path. Rows are
    ''' appended without clearing earlier entries.
    ''' </summary>
    Public Sub setContact(ByVal contactName As String, ByVal id As String)
        contactID = id
        labContact.Text = contactName
        Dim s As New Web
        s.Action = "Contacts"
        s.ExtraArgs = "&ContactAction=Attachments&ContactID=" & id
        s.ConnectToWebServer()
        If s.result = False Then
            MsgBox(s.serverMessage, vbExclamation)
        Else
            Dim xmlTicket As String = s.serverMessage
            s = Nothing
            Dim rows() As String = xmlTicket.Split(vbLf)
            ' A first row of exactly "None" means the contact has no attachments, so nothing is
            ' added.
            If rows(0) = "None" Then Return
            For count = 0 To rows.GetUpperBound(0)
                Dim details() As String = rows(count).Split("|")
                Dim a As New attachMents
                a.attachmentID = details(0)
                a.attachName = details(1)
                a.filePath = details(2)
                attachFiles.Add(a)
                lbAttachments.Items.Add(details(1))
            Next
        End If

    End Sub

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub


    Private Sub cmdView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdView.Click
        viewFile()
    End Sub
    
    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        deleteAttachment()
    End Sub

    Private Sub updateCard()
        ' Updates only the first open frmUserCard whose contactID matches, using the current list
        ' box count as the number of attachments.
        For count = 0 To My.Application.OpenForms.Count - 1

            If TypeOf My.Application.OpenForms.Item(count) Is frmUserCard Then
                Dim f As frmUserCard = My.Application.OpenForms.Item(count)
                If f.contactID = contactID Then
                    f.labAttachments.Text = "This contact has " & lbAttachments.Items.Count.ToString & " attachments"
                    Exit For
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Checks that the stored path exists on this machine before passing it to Process.Start, which
    ''' opens it with the shell's default handler. A missing file only produces a warning.
    ''' </summary>
    Private Sub viewFile()
        If lbAttachments.SelectedItems.Count = 0 Then Return
        Dim s As String = lbAttachments.SelectedItem.ToString
        For count = 0 To attachFiles.Count - 1
            If attachFiles(count).attachName = s Then
                Dim f As Boolean = My.Computer.FileSystem.FileExists(attachFiles(count).filePath)
                If f = False Then
                    MsgBox("The attachment can not be found at the specified location!" & vbCr & _
                         "This may be because it was linked from another computer, network or path", vbExclamation)
                    Exit For
                End If
                Process.Start(attachFiles(count).filepath)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Shows the selected entry's stored path, in red when no file exists there and in black
    ''' otherwise.
    ''' </summary>
    Private Sub lbAttachments_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbAttachments.Click
        If lbAttachments.SelectedItems.Count = 0 Then Return
        Dim s As String = lbAttachments.SelectedItem.ToString
        For count = 0 To attachFiles.Count - 1
            If attachFiles(count).attachName = s Then
                Dim result As Boolean = My.Computer.FileSystem.FileExists(attachFiles(count).filePath)
                If result = True Then
                    txtPath.ForeColor = Color.Black
                Else
                    txtPath.ForeColor = Color.Red
                End If
                txtPath.Text = attachFiles(count).filePath
                Exit For
            End If
        Next
    End Sub

    Private Sub lbAttachments_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lbAttachments.DoubleClick
        viewFile()
    End Sub
    Private Sub cmdAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        ' These values are set just before frmUserFilesAdd opens; an empty file name means no file
        ' is preset, unlike the drag-drop path.
        remoteID = contactID
        remoteFileName = ""
        frmUserFilesAdd.ShowDialog()
        ' Only an OK result adds an entry, built from the dialog's attachmentID, txtFile and
        ' txtDescription, so cancelling leaves both lists unchanged.
        If frmUserFilesAdd.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim a As New attachMents
            a.attachmentID = frmUserFilesAdd.attachmentID
            a.filePath = frmUserFilesAdd.txtFile.Text
            a.attachName = frmUserFilesAdd.txtDescription.Text
            attachFiles.Add(a)
            lbAttachments.Items.Add(a.attachName)
            'record has been added..
            updateCard()
        End If
    End Sub

    Private Sub lbAttachments_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lbAttachments.DragDrop
        Dim filePath As String()
        filePath = e.Data.GetData(DataFormats.FileDrop)
        ' UBound is the highest index, so two dropped files give 1 and are rejected, while a
        ' single file gives 0.
        If UBound(filePath) > 0 Then
            MsgBox("Only one file at a time can be dragged onto the attachments window!", MsgBoxStyle.Exclamation)
            Return
        End If
        remoteID = contactID
        remoteFileName = filePath(0)
        frmUserFilesAdd.ShowDialog()
        If frmUserFilesAdd.DialogResult = Windows.Forms.DialogResult.OK Then
            Dim a As New attachMents
            a.attachmentID = frmUserFilesAdd.attachmentID
            a.filePath = frmUserFilesAdd.txtFile.Text
            a.attachName = frmUserFilesAdd.txtDescription.Text
            attachFiles.Add(a)
            lbAttachments.Items.Add(a.attachName)
            'record has been added..
            updateCard()
        End If

    End Sub

    ''' <summary>
    ''' Drops are offered as a copy only when the data carries file paths; anything else gets no
    ''' drop effect.
    ''' </summary>
    Private Sub lbAttachments_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lbAttachments.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    ''' <summary>
    ''' Deletion needs a selection and a Yes answer. The server deletes by attachment ID, and a
    ''' failure exits before either list is touched. On success the matching attachFiles entry and
    ''' the selected list item are removed, the path box is cleared and the contact card count is
    ''' refreshed.
    ''' </summary>
    Private Sub deleteAttachment()
        If lbAttachments.SelectedItems.Count = 0 Then Exit Sub
        Dim result As DialogResult = MsgBox("Are you sure you wish to delete this attachment?" & vbCr & _
                                            "Only the bookmark is deleted, not the file itself.", vbQuestion + vbYesNo)
        If result = Windows.Forms.DialogResult.No Then Return
        Dim s As String = lbAttachments.SelectedItem.ToString
        For count = 0 To attachFiles.Count - 1
            If attachFiles(count).attachName = s Then
                Dim Browser As New Web
                Browser.Action = "Contacts"
                Browser.ExtraArgs = "&ContactAction=DeleteAttachment&AttachmentID=" & attachFiles(count).attachmentID
                Browser.ConnectToWebServer()
                If Browser.result = False Then
                    MsgBox(Browser.serverMessage, MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
                Browser = Nothing
                attachFiles.RemoveAt(count)
                Exit For
            End If
        Next
        ' Removes by the list box's selected index, while attachFiles was matched by name above.
        lbAttachments.Items.RemoveAt(lbAttachments.SelectedIndex)
        txtPath.Text = ""
        updateCard()
    End Sub

    Private Sub lbAttachments_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lbAttachments.KeyDown
        ' The Delete key runs the same confirmed removal as the delete button.
        If e.KeyCode = Keys.Delete Then
            deleteAttachment()
        End If
    End Sub

End Class
