''' <summary>
''' Touch-screen upgrade dialog. General.remoteName brings the booking's service code ("8G" is a
''' single QR Suburban trip from a Gold Coast station) and, on OK, takes back the code chosen.
''' </summary>
Public Class frmTouchUpgrade
    Dim newType As String

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Close()
    End Sub

    Private Sub frmTouchUpgrade_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        newType = ""
        For Each option1 As Control In GroupUpgrade.Controls
            option1.Visible = False
            option1.BackColor = Color.Navy
        Next

        ' The choices are those of frmPrebookedTravel's upgrade dialogs for the same service.
        Select Case remoteName
            Case "0"
                offerUpgrade(cmdACReturn)
            Case "2"
                offerUpgrade(cmdSP3)
                offerUpgrade(cmdSP5)
                offerUpgrade(cmdSP7)
                offerUpgrade(cmdSP10)
            Case "8"
                offerUpgrade(cmdQRReturn)
            Case "8G"
                offerUpgrade(cmdQRReturn)
                offerUpgrade(cmdACSingle)
                offerUpgrade(cmdACReturn)
                offerUpgrade(cmdSP3)
                offerUpgrade(cmdSP5)
                offerUpgrade(cmdSP7)
                offerUpgrade(cmdSP10)
            Case "9"
                offerUpgrade(cmdACReturn)
                offerUpgrade(cmdSP3)
                offerUpgrade(cmdSP5)
                offerUpgrade(cmdSP7)
                offerUpgrade(cmdSP10)
            Case "15"
                offerUpgrade(cmdTTReturn)
        End Select

        ' With nothing to offer only Cancel is left.
        labNoUpgrade.Visible = (newType = "")
        cmdOK.Enabled = (newType <> "")

    End Sub

    ''' <summary>
    ''' Shows a choice; the first one offered starts selected, as on the desk dialogs.
    ''' </summary>
    Private Sub offerUpgrade(ByVal option1 As Button)
        option1.Visible = True
        If newType = "" Then
            newType = option1.Tag
            option1.BackColor = Color.DodgerBlue
        End If
    End Sub

    Private Sub upgradeOption_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdQRReturn.Click, cmdACSingle.Click, cmdACReturn.Click, cmdTTReturn.Click, cmdSP3.Click, cmdSP5.Click, cmdSP7.Click, cmdSP10.Click

        ' The tag holds the service code of the choice.
        newType = sender.Tag
        For Each option1 As Control In GroupUpgrade.Controls
            option1.BackColor = Color.Navy
        Next
        sender.BackColor = Color.DodgerBlue

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        remoteName = newType
        DialogResult = DialogResult.OK
        Close()
    End Sub
End Class
