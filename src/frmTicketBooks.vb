''' <summary>
''' Records the sale of a range of ticket book tickets to a ticket book customer, and invoices
''' the saved sale through frmTicketBookInvoice, which reads labTotal, comTicketType and
''' invoiceGenerated from this form.
''' </summary>
Public Class frmTicketBooks

    ''' <summary>
    ''' True once an invoice has been printed for the sale shown, so that frmTicketBookInvoice
    ''' offers not to send it to MYOB a second time.
    ''' </summary>
    Public invoiceGenerated As Boolean

    ''' <summary>
    ''' The sale shown; empty until it is saved.
    ''' </summary>
    Private saleID As String

    ''' <summary>
    ''' Contact IDs in the same order as the names in comContact.
    ''' </summary>
    Private contactIDs As New List(Of String)

    ''' <summary>
    ''' The contact class of the first ticket type in the Contacts SearchClass list (the list in
    ''' frmUserSearchClass): 6 to 8 are Ticket Books (CBD), (Gold Coast) and (Zone 1), in the
    ''' order of comTicketType.
    ''' </summary>
    Private Const TICKETBOOK_CLASS As Integer = 6

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmTicketBooks_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        clearSale()
        ' Raises SelectedIndexChanged, which loads the customers of this type.
        comTicketType.SelectedIndex = 0
    End Sub

    Private Sub clearSale()
        saleID = ""
        invoiceGenerated = False
        labSaleNumber.Text = "New Sale"
        comContact.SelectedIndex = -1
        comMethod.SelectedIndex = -1
        txtStartTicket.Text = ""
        txtEndTicket.Text = ""
        labTotal.Text = "0"
        txtAmount.Text = ""
        rbPaid.Checked = False
        rbInvoiced.Checked = False
        rbNotApplicable.Checked = False
        txtComments.Text = ""
        ' A saved sale is locked, so that its invoice shows what was saved.
        GroupBox1.Enabled = True
        GroupBox2.Enabled = True
        cmdSave.Enabled = True
        cmdInvoice.Enabled = False
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        clearSale()
        comContact.Focus()
    End Sub

    Private Sub comTicketType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comTicketType.SelectedIndexChanged
        loadContacts("")
    End Sub

    ''' <summary>
    ''' Fills comContact with the customers of the selected ticket type, then selects keepID if
    ''' it is still among them.
    ''' </summary>
    Private Sub loadContacts(ByVal keepID As String)

        comContact.Items.Clear()
        contactIDs.Clear()
        If comTicketType.SelectedIndex < 0 Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        Dim w As New Web
        w.Action = "Contacts"
        w.ExtraArgs = "&ContactAction=SearchClass&Class=" & (TICKETBOOK_CLASS + comTicketType.SelectedIndex).ToString
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Each line is "ID|name", as frmUserSearchClass reads it.
        If w.serverMessage <> "" Then
            Dim lines() As String = w.serverMessage.Split(ControlChars.Lf)
            For n As Integer = 0 To lines.GetUpperBound(0)
                Dim f() As String = lines(n).Split("|"c)
                contactIDs.Add(f(0))
                comContact.Items.Add(f(1))
            Next
        End If

        If keepID <> "" Then comContact.SelectedIndex = contactIDs.IndexOf(keepID)

        w = Nothing
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Called by the contact windows when a contact is added, renamed or deleted. Any of them may
    ''' be a customer of this type, so the list is reloaded; the chosen customer stays chosen, by
    ''' ID, while it still exists.
    ''' </summary>
    Public Sub remoteUpdate(ByVal contactName As String)
        Dim keepID As String = ""
        If comContact.SelectedIndex >= 0 Then keepID = contactIDs(comContact.SelectedIndex)
        loadContacts(keepID)
    End Sub

    Private Sub Ticket_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStartTicket.KeyPress, txtEndTicket.KeyPress
        If Char.IsControl(e.KeyChar) Then Exit Sub
        Select Case e.KeyChar
            Case "0"c To "9"c
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txtAmount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAmount.KeyPress
        If Char.IsControl(e.KeyChar) Then Exit Sub
        Select Case e.KeyChar
            Case "0"c To "9"c
            Case "."c
                If txtAmount.Text.Contains(".") Then e.Handled = True
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txtAmount_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAmount.LostFocus
        If IsNumeric(txtAmount.Text) Then formatMoney(txtAmount)
    End Sub

    Private Sub Ticket_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStartTicket.TextChanged, txtEndTicket.TextChanged
        ' Both ends are counted, so tickets 101 to 110 make 10.
        If IsNumeric(txtStartTicket.Text) AndAlso IsNumeric(txtEndTicket.Text) AndAlso CLng(txtEndTicket.Text) >= CLng(txtStartTicket.Text) Then
            labTotal.Text = (CLng(txtEndTicket.Text) - CLng(txtStartTicket.Text) + 1).ToString
        Else
            labTotal.Text = "0"
        End If
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        If comContact.SelectedIndex < 0 Then
            MsgBox("A customer has not been selected!", MsgBoxStyle.Exclamation)
            comContact.Focus()
            Exit Sub
        End If

        If comMethod.SelectedIndex < 0 Then
            MsgBox("A sale method has not been selected!", MsgBoxStyle.Exclamation)
            comMethod.Focus()
            Exit Sub
        End If

        If txtStartTicket.Text = "" Then
            MsgBox("A start ticket number has not been entered!", MsgBoxStyle.Exclamation)
            txtStartTicket.Focus()
            Exit Sub
        End If

        If txtEndTicket.Text = "" Then
            MsgBox("An end ticket number has not been entered!", MsgBoxStyle.Exclamation)
            txtEndTicket.Focus()
            Exit Sub
        End If

        If CLng(txtStartTicket.Text) > CLng(txtEndTicket.Text) Then
            MsgBox("The start ticket number is higher than the end ticket number!", MsgBoxStyle.Exclamation)
            txtStartTicket.Focus()
            Exit Sub
        End If

        If Not IsNumeric(txtAmount.Text) Then
            MsgBox("The sale amount has not been entered!", MsgBoxStyle.Exclamation)
            txtAmount.Focus()
            Exit Sub
        End If
        formatMoney(txtAmount)

        Dim paymentStatus As String
        If rbPaid.Checked Then
            paymentStatus = "Paid"
        ElseIf rbInvoiced.Checked Then
            paymentStatus = "Invoiced"
        ElseIf rbNotApplicable.Checked Then
            paymentStatus = "Not Applicable"
        Else
            MsgBox("A payment status has not been selected!", MsgBoxStyle.Exclamation)
            rbPaid.Focus()
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        Dim w As New Web
        w.Action = "TicketBooks"
        w.ExtraArgs = "&SubAction=SaveSale" & _
            "&TicketType=" & comTicketType.SelectedIndex.ToString & _
            "&ContactID=" & contactIDs(comContact.SelectedIndex) & _
            "&Method=" & comMethod.Text & _
            "&StartTicket=" & txtStartTicket.Text & _
            "&EndTicket=" & txtEndTicket.Text & _
            "&TotalTickets=" & labTotal.Text & _
            "&Amount=" & txtAmount.Text & _
            "&PaymentStatus=" & Uri.EscapeDataString(paymentStatus) & _
            "&Comments=" & Uri.EscapeDataString(txtComments.Text.Trim)
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The reply is the new sale's number.
        saleID = w.serverMessage
        w = Nothing

        labSaleNumber.Text = saleID
        GroupBox1.Enabled = False
        GroupBox2.Enabled = False
        cmdSave.Enabled = False
        cmdInvoice.Enabled = True

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub cmdInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInvoice.Click

        If saleID = "" Then Exit Sub

        ' frmTicketBookInvoice looks up the customer's address by the name in remoteID.
        remoteID = comContact.Text
        If frmTicketBookInvoice.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

        If frmTicketBookInvoice.generateInvoice("T" & saleID, CDbl(txtAmount.Text)) Then
            invoiceGenerated = True
        End If

    End Sub

End Class
