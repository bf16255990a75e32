''' <summary>
''' Asks for a commission percentage. remoteID holds the current one ("" for none) when the dialog
''' opens; the caller reads txtPercent after OK, where a blank box means no commission.
''' </summary>
Public Class frmFaresCommissionsAdd

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' The money formatting runs first so the limit check sees the same text the caller reads;
        ' a blank box skips the check and means no commission.
        formatMoney(txtPercent)
        If txtPercent.Text <> "" Then
            ' Exactly 100 passes; a larger value keeps the dialog open with the box focused.
            If CDbl(txtPercent.Text) > 100 Then
                MsgBox("The commission cannot be more than 100%!", MsgBoxStyle.Exclamation)
                txtPercent.Focus()
                Exit Sub
            End If
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub txtPercent_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPercent.KeyPress
        ' Control keys such as Backspace always pass, so editing still works.
        If Char.IsControl(e.KeyChar) Then Exit Sub
        Select Case e.KeyChar.ToString
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
            Case "."
                ' At most one decimal point: a second "." typed after "12.5" is dropped.
                If InStr(txtPercent.Text, ".") > 0 Then e.Handled = True
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txtPercent_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPercent.LostFocus
        formatMoney(txtPercent)
    End Sub

    Private Sub frmFaresCommissionsAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The caller passes the current commission without its " %" suffix, or "" for none.
        txtPercent.Text = remoteID
    End Sub

    Private Sub frmFaresCommissionsAdd_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        txtPercent.Focus()
        ' Selecting all lets a typed value replace the current one.
        txtPercent.SelectAll()
    End Sub

End Class
