''' <summary>
''' Asks for a travel agent's web promo code and the discount it gives. remoteName holds the
''' current code and remoteID the current discount when the dialog opens; the caller reads
''' txtPromoCode and txtDiscount after OK. A blank code means the agent has none.
''' </summary>
Public Class frmTravelAgentWebAdd

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        txtPromoCode.Text = txtPromoCode.Text.Trim
        formatMoney(txtDiscount)
        If txtPromoCode.Text <> "" Then
            If txtDiscount.Text = "" Then
                MsgBox("A discount has not been entered!", MsgBoxStyle.Exclamation)
                txtDiscount.Focus()
                Exit Sub
            End If
            If CDbl(txtDiscount.Text) > 100 Then
                MsgBox("The discount cannot be more than 100%!", MsgBoxStyle.Exclamation)
                txtDiscount.Focus()
                Exit Sub
            End If
        Else
            txtDiscount.Text = ""
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub txtPromoCode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPromoCode.KeyPress
        ' Letters and digits only, so the code passes through the web request unchanged.
        If Char.IsControl(e.KeyChar) Then Exit Sub
        If Not Char.IsLetterOrDigit(e.KeyChar) Then e.Handled = True
    End Sub

    Private Sub txtDiscount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDiscount.KeyPress
        If Char.IsControl(e.KeyChar) Then Exit Sub
        Select Case e.KeyChar.ToString
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
            Case "."
                If InStr(txtDiscount.Text, ".") > 0 Then e.Handled = True
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txtDiscount_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDiscount.LostFocus
        formatMoney(txtDiscount)
    End Sub

    Private Sub frmTravelAgentWebAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtPromoCode.Text = remoteName
        txtDiscount.Text = remoteID
    End Sub

    Private Sub frmTravelAgentWebAdd_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        txtPromoCode.Focus()
    End Sub

End Class
