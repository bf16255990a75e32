Public Class frmUpgradeQRReturn

    Private Sub frmUpgradeQRReturn_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' All options share GroupBox1, so one choice is always selected when the dialog opens.
        rbACReturn.Checked = True
        rbSP3.Checked = False
        rbSP5.Checked = False
        rbSP7.Checked = False
        rbSP10.Checked = False
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
End Class
