Public Class frmUserJournal
    ''' <summary>
    ''' Set by setContact. Every request sends it, and open windows are matched on it when the
    ''' contact is renamed, deleted or its card closed.
    ''' </summary>
    Public contactID As String

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Public Sub setContact(ByVal contactName As String, ByVal id As String)
        contactID = id
        labContact.Text = contactName
        loadJournal()
    End Sub

    Private Sub loadJournal()
        lv.Items.Clear()
        txtEntry.Text = ""

        Dim webCall As New Web
        webCall.Action = "Contacts"
        webCall.ExtraArgs = "&ContactAction=Journal&ContactID=" & contactID
        webCall.ConnectToWebServer()
        If webCall.result = False Then
            MsgBox(webCall.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim retVal As String = webCall.serverMessage
        webCall = Nothing

        ' An empty reply means the contact has no journal entries.
        If retVal = "" Then Exit Sub

        ' One entry per line: JournalID|Date|User|Private|Title, Private being 1 or 0. The title
        ' is last, so a | inside it stays part of it.
        Dim rows() As String = retVal.Split(ControlChars.Lf)
        Dim x As Integer
        lv.BeginUpdate()
        For x = 0 To rows.GetUpperBound(0)
            Dim f() As String = rows(x).Split(New Char() {"|"c}, 5)
            Dim item As ListViewItem = lv.Items.Add(f(1))
            item.SubItems.Add(f(4))
            item.SubItems.Add(f(2))
            If f(3) = "1" Then
                item.SubItems.Add("Yes")
            Else
                item.SubItems.Add("")
            End If
            item.Tag = f(0)
        Next
        lv.EndUpdate()
    End Sub

    Private Sub lv_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.SelectedIndexChanged
        txtEntry.Text = ""
        If lv.SelectedItems.Count = 0 Then Exit Sub

        ' The entry's text can run over several lines, so it is fetched on its own.
        Dim webCall As New Web
        webCall.Action = "Contacts"
        webCall.ExtraArgs = "&ContactAction=JournalEntry&ContactID=" & contactID & "&JournalID=" & lv.SelectedItems(0).Tag
        webCall.ConnectToWebServer()
        If webCall.result = False Then
            MsgBox(webCall.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        txtEntry.Text = webCall.serverMessage.Replace(vbCrLf, vbLf).Replace(vbLf, vbCrLf)
        webCall = Nothing
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        If frmUserJournalAdd.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        ' An & would split the arguments, so it goes as | as frmUserAdd sends its text.
        Dim webCall As New Web
        webCall.Action = "Contacts"
        webCall.ExtraArgs = "&ContactAction=AddJournal&ContactID=" & contactID & _
                            "&Title=" & frmUserJournalAdd.txtTitle.Text.Trim.Replace("&", "|") & _
                            "&Journal=" & frmUserJournalAdd.txtJournal.Text.Replace("&", "|") & _
                            "&Private=" & (Math.Abs(CInt(frmUserJournalAdd.chkPrivate.Checked))).ToString
        webCall.ConnectToWebServer()
        If webCall.result = False Then
            Me.Cursor = Cursors.Default
            MsgBox(webCall.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        webCall = Nothing

        ' Reloaded so the new entry shows the server's date and author.
        loadJournal()
        updateCard()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub updateCard()
        For count = 0 To My.Application.OpenForms.Count - 1
            If TypeOf My.Application.OpenForms.Item(count) Is frmUserCard Then
                Dim f As frmUserCard = My.Application.OpenForms.Item(count)
                If f.contactID = contactID Then
                    f.labJournal.Text = "This contact has " & lv.Items.Count.ToString & " journal entries"
                    Exit For
                End If
            End If
        Next
    End Sub

End Class
