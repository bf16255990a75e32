''' <summary>
''' A dialog whose OK button simply closes it.
''' </summary>
Public Class frmAbout

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Close()
    End Sub

End Class
