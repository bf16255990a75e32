' Blank comment dialog: OK copies the typed text, even when empty, into the shared
' General.remoteName before closing.
Imports System.Data.SqlClient
Public Class frmDRADETOComments


    Private Sub frmMe_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtComments.Text = ""
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Cancel skips that write, so callers still see the previous General.remoteName value.
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        General.remoteName = txtComments.Text
        Me.Close()
    End Sub
End Class
