' Fetches one delayed-train alert from the web server as the form loads and shows it in five
' labels. Load sends Action "Alerts" through Web, along with the sub-action, General.remoteID and
' the clock format. It then either shows the server's message as a warning or splits the reply
' across the labels.
Imports System.Windows.Forms

Public Class frmAlertsDelayedTrain

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub Me_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim iNetwork As Web

        ' Labels are blanked first so that a failed request leaves nothing shown.
        labTrain.Text = ""
        labDomesticNew.Text = ""
        labInternationalNew.Text = ""
        labDomesticOld.Text = ""
        labInternationalOld.Text = ""

        iNetwork = New Web

        iNetwork.Action = "Alerts"
        Dim iDisplayMode As String = ""
        If My.Settings.timetable24Hours = True Then
            iDisplayMode = "24"
        Else
            iDisplayMode = "12"
        End If
        iNetwork.ExtraArgs = "&SubAction=DelayedTrain&AlertID=" & General.remoteID & "&DisplayMode=" & iDisplayMode
        iNetwork.ConnectToWebServer()

        If iNetwork.result = False Then
            MsgBox(iNetwork.serverMessage, MsgBoxStyle.Exclamation)
        Else
            Dim split() As String = Nothing
            split = iNetwork.serverMessage.Split(vbLf)
            ' Reply lines map in this order: train, domestic new, domestic old, international new,
            ' international old.
            labTrain.Text = split(0)
            labDomesticNew.Text = split(1)
            labDomesticOld.Text = split(2)
            labInternationalNew.Text = split(3)
            labInternationalOld.Text = split(4)
        End If

        iNetwork = Nothing

    End Sub


End Class
