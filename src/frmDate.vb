''' <summary>
''' Lets the user pick a date from the calendar and hands it back through General.remoteName.
''' </summary>
Public Class frmDate

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Stores the selection start as day/month/year text.
        General.remoteName = cal.SelectionStart.ToString("dd/MM/yyyy")
        Me.Close()
    End Sub
End Class
