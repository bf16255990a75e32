''' <summary>
''' Dialog that records a file attachment against a contact on the web server. Load fills the path
''' from remoteFileName and clears the description and attachmentID. Browse puts a picked path into
''' txtFile. OK checks the inputs, then sends the path and description to the server. On success it
''' stores the server's reply in attachmentID and closes with DialogResult OK.
''' </summary>
Public Class frmUserFilesAdd

    ''' <summary>
    ''' Stays empty unless the server accepts the attachment; callers should read it only after an
    ''' OK result.
    ''' </summary>
    Public attachmentID As String

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Close()
    End Sub

    Private Sub cmdBrowse_Click(sender As Object, e As EventArgs) Handles cmdBrowse.Click

        od.Filter = "All Files|*.*"
        ' Set only when empty, so later browses open wherever the dialog was last left.
        If od.InitialDirectory = "" Then od.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        If od.ShowDialog = DialogResult.OK Then

            txtFile.Text = od.FileName

        End If

    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click

        Dim f As String, d As String, s As DialogResult
        Dim w As Web

        'validation
        f = txtFile.Text
        d = txtDescription.Text.Trim
        If f = "" Then

            MsgBox("A file to attach has not been selected!", MsgBoxStyle.Exclamation)
            Exit Sub

        ElseIf d = "" Then

            MsgBox("A unique description for this attachment has not been entered!", MsgBoxStyle.Exclamation)
            txtDescription.Focus()
            Exit Sub

        ElseIf f.Substring(0, 1) = "C" Then

            ' This check runs only when f is non-empty and a description exists; a path like
            ' C:\Docs\a.pdf asks for confirmation.
            s = MsgBox("This attachment is located on your C:\ drive and can only be accessed by yourself!" & Chr(13) & "Are you sure you wish to continue?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
            If s = DialogResult.No Then Exit Sub

        End If

        'save the record
        w = New Web

        w.Action = "Contacts"
        ' Both values are percent-encoded, so an & or = in a path or description cannot split the
        ' query string.
        w.ExtraArgs = "&ContactAction=AddAttachment&ContactID=" & remoteID &
            "&Description=" & Uri.EscapeDataString(d) &
            "&FileName=" & Uri.EscapeDataString(f)
        w.ConnectToWebServer

        ' On failure the form stays open with its inputs kept, so the user can retry.
        If Not w.result Then

            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub

        End If

        'return
        attachmentID = w.serverMessage
        w = Nothing
        DialogResult = Windows.Forms.DialogResult.OK
        Close()

    End Sub

    Private Sub frmUserFilesAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        attachmentID = ""
        txtFile.Text = remoteFileName
        txtDescription.Text = ""

    End Sub

End Class
