Imports TABS.Utility.Constants

''' <summary>
''' Sells a QR special at the touch screen: the special comes in General.remoteID (its ID) and
''' remoteName (its name); the number of passengers is picked here and the sale is saved on OK.
''' </summary>
Public Class frmTouchScreenSpecials
    Dim paxButtons As New ButtonArray
    Dim paxCount As Integer

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Close()
    End Sub

    Private Sub frmTouchScreenSpecials_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Load runs again each time the dialog is shown, so the buttons are added only once.
        If paxButtons.Count = 0 Then
            ' Item(i) is the button for i + 1 passengers.
            paxButtons.Add(cmdPax1, pax_Button)
            paxButtons.Add(cmdPax2, pax_Button)
            paxButtons.Add(cmdPax3, pax_Button)
            paxButtons.Add(cmdPax4, pax_Button)
            paxButtons.Add(cmdPax5, pax_Button)
            paxButtons.Add(cmdPax6, pax_Button)
            paxButtons.Add(cmdPax7, pax_Button)
            paxButtons.Add(cmdPax8, pax_Button)
            paxButtons.Add(cmdPax9, pax_Button)
            paxButtons.Add(cmdPax10, pax_Button)
        End If

        GroupPax.Text = remoteName.Replace("&", "&&") & " - Passengers"

        ' Every sale starts with no passengers chosen.
        paxCount = 0
        For i As Integer = 0 To 9
            paxButtons.Item(i).BackColor = Color.Navy
        Next

    End Sub

    Public Sub PaxButton(ByVal sender As System.Object, ByVal e As System.EventArgs)

        paxCount = CInt(sender.tag)

        For i As Integer = 0 To 9
            paxButtons.Item(i).BackColor = Color.Navy
        Next
        paxButtons.Item(paxCount - 1).BackColor = Color.DodgerBlue

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        If paxCount = 0 Then
            MsgBox("The number of passengers has not been selected!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Dim myWeb As New Web
        myWeb.Action = "QRSpecials"
        myWeb.ExtraArgs = "&SubAction=TouchSale&SpecialID=" & remoteID & "&Passengers=" & paxCount.ToString & "&TravelDate=" & DateAndTime.Today.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
        myWeb.ConnectToWebServer()
        Me.Cursor = Cursors.Default

        ' On failure the dialog stays open with its choice, so the sale can be tried again.
        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
            myWeb = Nothing
            Exit Sub
        End If
        myWeb = Nothing

        DialogResult = DialogResult.OK
        Close()

    End Sub
End Class
