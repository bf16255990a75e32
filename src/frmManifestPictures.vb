' Manages a server-side list of pictures, where each picture is a description paired with an image
' path. Every handler creates a new Web object, sets Action to "Manifest" and a SubAction in
' ExtraArgs, and calls ConnectToWebServer. If result is False, it shows serverMessage and stops.
' The list box holds the descriptions. Selecting one asks the server for its path and previews
' that file from the local file system.
Imports System.IO

Public Class frmManifestPictures

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        Me.Close()

    End Sub

    Private Sub frmManifestPictures_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        Dim lPosition As Integer
        Dim temp() As String

        lbPictures.Items.Clear()
        labNotFound.Visible = False
        pbSample.Image = Nothing
        labPath.Text = ""

        Dim Web1 As New Web

        Web1.Action = "Manifest"
        Web1.ExtraArgs = "&SubAction=ListPictures"
        Web1.ConnectToWebServer()

        If Web1.result = False Then

            MsgBox(Web1.serverMessage, MsgBoxStyle.Exclamation)
            Web1 = Nothing
            Exit Sub

        End If

        ' The server sends one description per line, so "a\nb" becomes two items. An empty message
        ' leaves the list empty.
        If Web1.serverMessage <> "" Then

            temp = Web1.serverMessage.Split(ControlChars.Lf)
            For lPosition = 0 To temp.GetUpperBound(0)
                lbPictures.Items.Add(temp(lPosition))
            Next

        End If

        Web1 = Nothing

    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click

        Dim result As DialogResult

        ' With nothing selected, no request is sent.
        If lbPictures.SelectedItem = Nothing Then Exit Sub

        result = MsgBox("Are you sure you wish to delete this picture from the rotation?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If result = DialogResult.No Then Exit Sub

        Dim Web1 As New Web

        Web1.Action = "Manifest"
        ' "&" would begin a new argument inside ExtraArgs, so it is swapped for "|" before
        ' sending.
        Web1.ExtraArgs = "&SubAction=DeletePicture&Picture=" & lbPictures.SelectedItem.ToString.Replace("&", "|")
        Web1.ConnectToWebServer()

        If Web1.result = False Then

            MsgBox(Web1.serverMessage, MsgBoxStyle.Exclamation)
            Web1 = Nothing
            Exit Sub

        End If

        Web1 = Nothing
        ' The item is removed only after the server reports success.
        lbPictures.Items.RemoveAt(lbPictures.SelectedIndex)
        pbSample.Image = Nothing
        labPath.Text = ""
        labNotFound.Visible = False

    End Sub


    Private Sub lbPictures_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbPictures.SelectedIndexChanged

        Dim pic As String
        Dim Found As Boolean

        ' Also guards the event that fires when a selection is cleared, for example after
        ' RemoveAt.
        If lbPictures.SelectedItem = Nothing Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        Dim Web1 As New Web

        Web1.Action = "Manifest"
        Web1.ExtraArgs = "&SubAction=ShowPicture&Picture=" & lbPictures.SelectedItem.ToString.Replace("&", "|")
        Web1.ConnectToWebServer()

        If Web1.result = False Then

            MsgBox(Web1.serverMessage, MsgBoxStyle.Exclamation)
            Web1 = Nothing
            pbSample.Image = Nothing
            labPath.Text = ""
            labNotFound.Visible = False
            Me.Cursor = Cursors.Default
            Exit Sub

        End If

        ' The path comes back with "|" in place of "\", matching the encoding in cmdNew_Click, so
        ' "C:|pics|a.jpg" becomes "C:\pics\a.jpg".
        pic = Web1.serverMessage.Replace("|", "\")
        Web1 = Nothing
        Found = False

        Try

            ' The path is checked on this machine. If the check throws, Found stays False and the
            ' not-found label is shown.
            Found = My.Computer.FileSystem.FileExists(pic)

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Exclamation)

        End Try

        If Found = True Then

            labPath.Text = pic
            labNotFound.Visible = False
            ' Setting ImageLocation makes the PictureBox load the image from the path.
            pbSample.ImageLocation = pic

        Else

            labPath.Text = ""
            labNotFound.Visible = True
            pbSample.Image = Nothing

        End If

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click

        If frmManifestPictureAdd.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub

        Dim file As String
        Dim pic As String

        ' The path is sent with both "&" and "\" replaced by "|".
        file = frmManifestPictureAdd.txtPicture.Text.Replace("&", "|").Replace("\", "|")
        pic = frmManifestPictureAdd.txtDescription.Text.Trim.Replace("&", "|")

        Dim Web1 As New Web

        Web1.Action = "Manifest"
        Web1.ExtraArgs = "&SubAction=AddPicture&Picture=" & pic & "&ImagePath=" & file
        Web1.ConnectToWebServer()

        If Web1.result = False Then

            MsgBox(Web1.serverMessage, MsgBoxStyle.Exclamation)
            Web1 = Nothing
            Exit Sub

        End If

        ' The list shows the trimmed description without the "|" substitution.
        lbPictures.Items.Add(frmManifestPictureAdd.txtDescription.Text.Trim)

    End Sub
End Class
