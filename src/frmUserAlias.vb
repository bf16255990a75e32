' Lets the user view, add and delete the aliases of one contact, each change going to the web
' server as a Web request with Action "Contacts" and a ContactAction argument. setContact must run
' first: it stores the id in contactID, which the add and delete handlers send, and fills the list
' from the server's reply. The list changes locally only after the server reports success.
Imports System.Windows.Forms

Public Class frmUserAlias
    ''' <summary>
    ''' Empty until setContact runs; the add and delete requests send whatever it holds.
    ''' </summary>
    Public contactID As String

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Public Sub setContact(ByVal contactName As String, ByVal id As String)
        Dim webConn As Web
        Dim aliasList As String
        Dim aliases() As String
        Dim x As Integer

        contactID = id

        labContact.Text = contactName
        webConn = New Web
        webConn.Action = "Contacts"
        webConn.ExtraArgs = "&ContactAction=Aliases&ContactID=" & id
        webConn.ConnectToWebServer()
        If webConn.result = False Then
            MsgBox(webConn.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        aliasList = webConn.serverMessage
        webConn = Nothing
        ' The reply holds one alias per line, so "a" & vbLf & "b" gives two items, while an empty
        ' reply gives a single empty element, which the next line treats as no aliases.
        aliases = aliasList.Split(CChar(vbLf))
        If aliases(0) = "" Then Exit Sub

        For x = 0 To aliases.GetUpperBound(0)
            lbAlias.Items.Add(aliases(x))
        Next
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim theAlias As String
        Dim webConn As Web

        ' Trimmed so an entry of only spaces is rejected.
        theAlias = txtAlias.Text.Trim
        If theAlias = "" Then
            MsgBox("Enter in an alias to add before pressing the [Enter] key!", MsgBoxStyle.Exclamation)
            txtAlias.Focus()
            Exit Sub
        End If
        webConn = New Web
        webConn.Action = "Contacts"
        ' EscapeDataString percent-encodes characters such as "&" and spaces so the alias stays
        ' one query value.
        webConn.ExtraArgs = "&ContactAction=AddAlias&ContactID=" & contactID & "&Alias=" & System.Uri.EscapeDataString(theAlias)
        webConn.ConnectToWebServer()
        If webConn.result = False Then
            MsgBox(webConn.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        webConn = Nothing
        lbAlias.Items.Add(theAlias)
        txtAlias.Text = ""
    End Sub

    Private Sub lbAlias_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lbAlias.KeyDown
        Dim response As DialogResult
        Dim webConn As Web

        If e.KeyCode <> Keys.Delete Then Exit Sub
        ' Stops before SelectedItem below is read when nothing is selected.
        If lbAlias.SelectedItems.Count = 0 Then Exit Sub
        response = CType(MsgBox("Are you sure you wish to delete this alias?", MsgBoxStyle.Question + MsgBoxStyle.YesNo), DialogResult)
        If response = DialogResult.No Then Exit Sub

        webConn = New Web
        webConn.Action = "Contacts"
        webConn.ExtraArgs = "&ContactAction=DeleteAlias&ContactID=" & contactID & "&Alias=" & System.Uri.EscapeDataString(lbAlias.SelectedItem.ToString)
        webConn.ConnectToWebServer()
        If webConn.result = False Then
            MsgBox(webConn.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        webConn = Nothing
        lbAlias.Items.RemoveAt(lbAlias.SelectedIndex)
        txtAlias.Focus()
    End Sub
End Class
