''' <summary>
''' Records sales of external products and works out the commission on each. Load fills the product
''' list from the server. Choosing a product makes retrieveFares read that product's percentage into
''' commissionRate, and calculateCommission applies the rate to the typed amount after each key.
''' cmdOK checks the product, the date and the amount, then sends the sale with a commission it
''' computes from the same rate. Other windows keep the list in step through the public add, remove
''' and update methods, and can re-run retrieveFares from outside.
''' </summary>
Public Class frmExternalProduct
    ''' <summary>
    ''' Commission percentage of the selected product as retrieveFares last read it; 0 when the
    ''' product has none.
    ''' </summary>
    Dim commissionRate As Double

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmExternalProduct_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        comProduct.Items.Clear()
        txtDate.Text = Today.ToString("dd/MM/yyyy")
        txtAmount.Text = ""

        Dim web As New Web
        web.Action = "Finance"
        web.ExtraArgs = "&SubAction=ListExternalProducts"
        web.ConnectToWebServer()
        If web.result = False Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The reply is the names of the external product contacts, separated by "|". An empty
        ' reply means there are none.
        If web.serverMessage <> "" Then
            comProduct.Items.AddRange(web.serverMessage.Split("|"c))
        End If
        web = Nothing

        ' At load nothing is selected yet, so this shows "None" and a blank commission.
        retrieveFares()
    End Sub

    Private Sub comProduct_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comProduct.SelectedIndexChanged
        retrieveFares()
    End Sub

    ''' <summary>
    ''' Reads the commission of the selected product. General.externalProductsHaveChanged calls this
    ''' when a commission is edited.
    ''' </summary>
    Public Sub retrieveFares()
        ' The rate is reset first, so a failed reply, an empty reply or no selection never leaves
        ' the previous product's rate in use.
        commissionRate = 0
        labRate.Text = "None"

        If comProduct.SelectedIndex <> -1 Then
            Dim web As New Web
            web.Action = "Finance"
            ' Each "&" in the name becomes "|", because a raw "&" would start a new argument in
            ' ExtraArgs.
            web.ExtraArgs = "&SubAction=ExternalProductFares&ExternalProduct=" & comProduct.Text.Replace("&", "|")
            web.ConnectToWebServer()
            If web.result = False Then
                MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            ElseIf web.serverMessage <> "" Then
                ' The reply is the commission percentage, empty when none is set.
                commissionRate = CDbl(web.serverMessage)
                labRate.Text = web.serverMessage & " %"
            End If
            web = Nothing
        End If

        calculateCommission()
    End Sub

    Private Sub calculateCommission()
        If txtAmount.Text = "" Or Not IsNumeric(txtAmount.Text) Then
            labCommission.Text = ""
            Exit Sub
        End If
        ' For example, an amount of 250.00 at 12.5 % gives 250 × 12.5 / 100 = 31.25, shown as "$
        ' 31.25", and 12000 at 10 % shows "$ 1,200.00".
        labCommission.Text = "$ " & (CDbl(txtAmount.Text) * commissionRate / 100).ToString("#,##0.00")
    End Sub

    Private Sub txtAmount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAmount.KeyPress
        If Char.IsControl(e.KeyChar) Then Exit Sub

        Select Case e.KeyChar.ToString
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
            Case "."
                ' Only one decimal point is allowed.
                If InStr(sender.text, ".") > 0 Then e.Handled = True
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' KeyUp is used rather than KeyPress so that the text already holds the new key when the
    ''' commission is recomputed.
    ''' </summary>
    Private Sub txtAmount_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAmount.KeyUp
        calculateCommission()
    End Sub

    Private Sub txtAmount_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAmount.LostFocus
        If IsNumeric(txtAmount.Text) Then formatMoney(txtAmount)
        calculateCommission()
    End Sub

    Private Sub txtDate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate.LostFocus
        formatDate(txtDate)
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim saleDate As Date

        If comProduct.SelectedIndex = -1 Then
            MsgBox("An external product has not been selected!", MsgBoxStyle.Exclamation)
            comProduct.Focus()
            Exit Sub
        End If
        formatDate(txtDate)
        ' TryParseExact needs the exact dd/MM/yyyy shape, so 1/2/2024 is refused here.
        ' InvariantCulture keeps the reading independent of the machine's date settings.
        If Not Date.TryParseExact(txtDate.Text, "dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture, Globalization.DateTimeStyles.None, saleDate) Then
            MsgBox("A valid sale date (dd/mm/yyyy) has not been entered!", MsgBoxStyle.Exclamation)
            txtDate.Focus()
            Exit Sub
        End If
        ' OrElse keeps CDbl from running on text that is not numeric, and zero or negative amounts
        ' are refused.
        If Not IsNumeric(txtAmount.Text) OrElse CDbl(txtAmount.Text) <= 0 Then
            MsgBox("A sale amount has not been entered!", MsgBoxStyle.Exclamation)
            txtAmount.Focus()
            Exit Sub
        End If
        formatMoney(txtAmount)
        calculateCommission()

        Me.Cursor = Cursors.WaitCursor
        Dim web As New Web
        web.Action = "Finance"
        ' The commission is recomputed from commissionRate rather than read from the label, and it
        ' is sent as plain 0.00 text with no thousands separator, e.g. 31.25 for 250.00 at 12.5 %.
        web.ExtraArgs = "&SubAction=RecordExternalSale" & _
                        "&ExternalProduct=" & comProduct.Text.Replace("&", "|") & _
                        "&SaleDate=" & txtDate.Text & _
                        "&Amount=" & txtAmount.Text & _
                        "&Commission=" & (CDbl(txtAmount.Text) * commissionRate / 100).ToString("0.00")
        web.ConnectToWebServer()
        If web.result = False Then
            ' On failure the inputs are kept, so the same sale can be sent again.
            Me.Cursor = Cursors.Default
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        web = Nothing

        ' The product and date stay for the next sale.
        txtAmount.Text = ""
        calculateCommission()
        Me.Cursor = Cursors.Default
        txtAmount.Focus()
    End Sub

    Public Sub addRemoteExternalProduct(ByVal pName As String)
        ' Contains stops a second copy of a name that is already listed.
        If Not comProduct.Items.Contains(pName) Then comProduct.Items.Add(pName)
    End Sub

    Public Sub removeRemoteExternalProduct(ByVal pName As String)
        If Not comProduct.Items.Contains(pName) Then Exit Sub
        Dim wasSelected As Boolean = (comProduct.Text = pName)
        comProduct.Items.Remove(pName)
        ' The rate is re-read only when the removed name was the one shown, so the rate and label
        ' follow whatever the combo shows next, or reset when it shows nothing.
        If wasSelected Then retrieveFares()
    End Sub

    ''' <summary>
    ''' oldName comes from a contact card's label, where a single &amp; is shown doubled.
    ''' </summary>
    Public Sub updateRemoteExternalProduct(ByVal oldName As String, ByVal newName As String)
        ' For example, "Tea && Cake" is looked up as "Tea & Cake", and a name that is not found is
        ' ignored.
        Dim i As Integer = comProduct.Items.IndexOf(oldName.Replace("&&", "&"))
        If i = -1 Then Exit Sub
        comProduct.Items(i) = newName
    End Sub

End Class
