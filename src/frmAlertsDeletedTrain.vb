' Fetches one deleted-train alert from the web server as the form loads and shows it in three
' labels, using the same request and reply handling as the delayed-train form with SubAction
' DeletedTrain.
Imports System.Windows.Forms

Public Class frmAlertsDeletedTrain

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmAlertsDeletedTrain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim iNetwork As Web

        ' Labels are blanked first so that a failed request leaves nothing shown.
        labTrain.Text = ""
        labDomestic.Text = ""
        labInternational.Text = ""

        iNetwork = New Web

        iNetwork.Action = "Alerts"
        Dim iDisplayMode As String = ""
        If My.Settings.timetable24Hours = True Then
            iDisplayMode = "24"
        Else
            iDisplayMode = "12"
        End If
        ' With the 12-hour setting, this string ends in "&DisplayMode=12".
        iNetwork.ExtraArgs = "&SubAction=DeletedTrain&AlertID=" & General.remoteID & "&DisplayMode=" & iDisplayMode
        iNetwork.ConnectToWebServer()

        If iNetwork.result = False Then
            MsgBox(iNetwork.serverMessage, MsgBoxStyle.Exclamation)
        Else
            Dim split() As String = Nothing
            ' Reply lines map in order to train, domestic and international.
            split = iNetwork.serverMessage.Split(vbLf)
            labTrain.Text = split(0)
            labDomestic.Text = split(1)
            labInternational.Text = split(2)
        End If

        iNetwork = Nothing

    End Sub

End Class
