''' <summary>
''' Asks for the new number of the sale selected in frmTicketBookMonthly, which sends it.
''' </summary>
Public Class frmTicketBookChangeSale

    Private Sub frmTicketBookChangeSale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        labSale.Text = frmTicketBookMonthly.lv.SelectedItems(0).Text
        txtSaleNumber.Text = ""
    End Sub

    Private Sub frmTicketBookChangeSale_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        txtSaleNumber.Focus()
    End Sub

    Private Sub txtSaleNumber_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSaleNumber.KeyPress
        If Char.IsControl(e.KeyChar) Then Exit Sub
        Select Case e.KeyChar
            Case "0"c To "9"c
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If txtSaleNumber.Text = "" Then
            MsgBox("A new sale number has not been entered!", MsgBoxStyle.Exclamation)
            txtSaleNumber.Focus()
            Exit Sub
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

End Class
