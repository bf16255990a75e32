''' <summary>
''' Dialog that opens with the QR return option selected and the other options cleared, and reports
''' OK to its caller only through the OK button.
''' </summary>
Public Class frmUpgradeQRSingleGC

    Private Sub frmUpgradeQRReturn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' set initial radio button checks
        rbQRReturn.Checked = True
        rbACSingle.Checked = False
        rbACReturn.Checked = False
        rbSP3.Checked = False
        rbSP5.Checked = False
        rbSP7.Checked = False
        rbSP10.Checked = False
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Closing without setting DialogResult makes a modal ShowDialog return Cancel.
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Set before Close so the caller sees OK once ShowDialog returns.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
