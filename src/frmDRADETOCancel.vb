' Collects a free-text comment in a dialog that starts blank, and the caller reads the result from
' the shared General.remoteName once the dialog closes.
Imports System.Data.SqlClient
Public Class frmDRADETOCancel


    Private Sub frmReservationCancel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtComments.Text = ""
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Closing here skips the write, so General.remoteName keeps whatever value it held before.
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        General.remoteName = txtComments.Text
        Me.Close()
    End Sub
End Class
