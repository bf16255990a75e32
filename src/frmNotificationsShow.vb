''' <summary>
''' Shows the notifications in force today. The main window opens it only when its own check
''' found some, so the same check is asked again here for the text.
''' </summary>
Public Class frmNotificationsShow

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub

    Private Sub frmNotificationsShow_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtNotifications.Text = ""

        Dim webConn As New Web
        webConn.Action = "Notifications"
        webConn.ExtraArgs = "&SubAction=Check"
        webConn.ConnectToWebServer()

        If Not webConn.result Then
            MsgBox(webConn.serverMessage, MsgBoxStyle.Exclamation)
            webConn = Nothing
            Exit Sub
        End If

        ' One notification message per line; each is shown as its own paragraph.
        Dim messages() As String = webConn.serverMessage.Split(vbLf)
        txtNotifications.Text = String.Join(vbCrLf & vbCrLf, messages)
        txtNotifications.SelectionStart = 0
        txtNotifications.SelectionLength = 0

        webConn = Nothing
    End Sub

End Class
