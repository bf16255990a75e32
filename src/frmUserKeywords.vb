''' <summary>
''' Shows and edits one contact's keyword list through the web server's "Contacts" action.
''' setContact must run before the OK or Delete handlers, because they send the contactID it stores.
''' Each add or delete goes to the server first, and the list box changes only when the call reports
''' success. On failure the server's message is shown and the list stays as it was.
''' </summary>
Public Class frmUserKeywords

    ''' <summary>
    ''' Set only by setContact and sent with every add and delete request.
    ''' </summary>
    Public contactID As String

    Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click

        Me.Close()

    End Sub

    Public Sub setContact(contactName As String, id As String)

        contactID = id
        labContact.Text = contactName

        Dim webCall As New Web

        webCall.Action = "Contacts"
        ' The id is appended as given, without escaping.
        webCall.ExtraArgs = "&ContactAction=Keywords&ContactID=" + id
        webCall.ConnectToWebServer()
        If webCall.result = False Then
            MsgBox(webCall.serverMessage, MsgBoxStyle.Exclamation)
            Return
        End If

        Dim retVal As String = webCall.serverMessage
        webCall = Nothing

        ' The reply is one keyword per line-feed-separated line, for example "a" & Lf & "b" gives
        ' two items. An empty reply splits into a single empty element, so checking element 0
        ' avoids adding one blank item.
        Dim commRec() As String = retVal.Split(ControlChars.Lf)
        If commRec(0) = "" Then Exit Sub

        Dim x As Integer
        For x = 0 To commRec.GetUpperBound(0)

            lbKeywords.Items.Add(commRec(x))

        Next

    End Sub

    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click

        Dim kw As String = txtKeyword.Text.Trim
        If kw = "" Then
            MsgBox("Enter in a key word to add before pressing the [Enter] key!", MsgBoxStyle.Exclamation)
            txtKeyword.Focus()
            Return
        End If

        Dim webCall As New Web
        webCall.Action = "Contacts"
        ' The keyword is escaped so characters such as & or spaces cannot break the query, for
        ' example "a&b" is sent as "a%26b".
        webCall.ExtraArgs = "&ContactAction=AddKeyword&ContactID=" + contactID + "&Keyword=" + Uri.EscapeDataString(kw)
        webCall.ConnectToWebServer()
        If webCall.result = False Then
            MsgBox(webCall.serverMessage, MsgBoxStyle.Exclamation)
            Return
        End If
        webCall = Nothing

        ' The list box is updated only after the server accepts the keyword, so it mirrors what
        ' the server stored.
        lbKeywords.Items.Add(kw)
        txtKeyword.Text = ""

    End Sub

    Private Sub lbKeywords_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles lbKeywords.KeyDown

        ' Only the Delete key with an item selected reaches the confirmation prompt.
        If e.KeyCode <> Keys.Delete Then Return
        If lbKeywords.SelectedItems.Count = 0 Then Return

        Dim ret As DialogResult = MsgBox("Are you sure you wish to delete this key word?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If ret = Windows.Forms.DialogResult.No Then Return

        Dim webCall As New Web
        webCall.Action = "Contacts"
        webCall.ExtraArgs = "&ContactAction=DeleteKeyword&ContactID=" + contactID + "&Keyword=" + Uri.EscapeDataString(lbKeywords.SelectedItem.ToString)
        webCall.ConnectToWebServer()
        If webCall.result = False Then
            MsgBox(webCall.serverMessage, MsgBoxStyle.Exclamation)
            Return
        End If
        webCall = Nothing

        ' Removes the selected entry, the same one whose text was sent to the server.
        lbKeywords.Items.RemoveAt(lbKeywords.SelectedIndex)
        txtKeyword.Focus()

    End Sub

    Private Sub frmUserKeywords_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown

        txtKeyword.Focus()

    End Sub

End Class
