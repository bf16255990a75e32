''' <summary>
''' Records the sale of a range of tickets to a limousine company, as frmTicketBooks records a
''' ticket book sale.
''' </summary>
Public Class frmLimousineTickets

    ''' <summary>
    ''' The sale shown; empty until it is saved.
    ''' </summary>
    Private saleID As String

    ''' <summary>
    ''' Contact IDs in the same order as the names in comContact.
    ''' </summary>
    Private contactIDs As New List(Of String)

    ''' <summary>
    ''' "Limousine Company" in the Contacts SearchClass list (the list in frmUserSearchClass).
    ''' </summary>
    Private Const LIMOUSINE_COMPANY_CLASS As Integer = 4

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Contacts are loaded first. clearSale then puts the form in its new-sale state with no
    ''' company selected, so the form opens on an unsaved sale.
    ''' </summary>
    Private Sub frmLimousineTickets_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadContacts()
        clearSale()
    End Sub

    ''' <summary>
    ''' Returns every input to the new-sale state. In this form it is also the only place that
    ''' re-enables GroupBox1 and cmdSave after a successful save has locked them.
    ''' </summary>
    Private Sub clearSale()
        saleID = ""
        labSaleNumber.Text = "New Sale"
        comContact.SelectedIndex = -1
        txtStartTicket.Text = ""
        txtEndTicket.Text = ""
        labTotal.Text = "0"
        txtAmount.Text = ""
        txtComments.Text = ""
        GroupBox1.Enabled = True
        cmdSave.Enabled = True
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ' After a save, this is how the user starts another sale. The saved sale's number is
        ' dropped from saleID and from the label.
        clearSale()
        comContact.Focus()
    End Sub

    ''' <summary>
    ''' Fills comContact and contactIDs from one server reply, so the same index means the same
    ''' company in both.
    ''' </summary>
    Private Sub loadContacts()

        ' Both lists are cleared together. Clearing only one would shift every later name away
        ' from its ID.
        comContact.Items.Clear()
        contactIDs.Clear()

        Me.Cursor = Cursors.WaitCursor

        Dim w As New Web
        w.Action = "Contacts"
        w.ExtraArgs = "&ContactAction=SearchClass&Class=" & LIMOUSINE_COMPANY_CLASS.ToString
        w.ConnectToWebServer()

        ' On failure both lists stay empty, so no company can be picked and cmdSave_Click stops at
        ' its first check.
        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Each line is "ID|name".
        If w.serverMessage <> "" Then
            Dim lines() As String = w.serverMessage.Split(ControlChars.Lf)
            For n As Integer = 0 To lines.GetUpperBound(0)
                ' Field 0 goes to contactIDs and field 1 to comContact at the same position, which
                ' lets cmdSave_Click look up the ID by SelectedIndex. Any fields after the second
                ' are ignored.
                Dim f() As String = lines(n).Split("|"c)
                contactIDs.Add(f(0))
                comContact.Items.Add(f(1))
            Next
        End If

        w = Nothing
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub Ticket_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStartTicket.KeyPress, txtEndTicket.KeyPress
        ' Control characters such as Backspace pass through. Every key other than 0 to 9 is
        ' swallowed by setting Handled.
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
                ' A point is refused once the text already contains one, so "12.5" can be typed
                ' but a second point is ignored.
                If txtAmount.Text.Contains(".") Then e.Handled = True
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txtAmount_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAmount.LostFocus
        ' Non-numeric text is left as it is here, and cmdSave_Click rejects it.
        If IsNumeric(txtAmount.Text) Then formatMoney(txtAmount)
    End Sub

    Private Sub Ticket_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStartTicket.TextChanged, txtEndTicket.TextChanged
        ' Both ends are counted, so tickets 101 to 110 make 10.
        If IsNumeric(txtStartTicket.Text) AndAlso IsNumeric(txtEndTicket.Text) AndAlso CLng(txtEndTicket.Text) >= CLng(txtStartTicket.Text) Then
            labTotal.Text = (CLng(txtEndTicket.Text) - CLng(txtStartTicket.Text) + 1).ToString
        Else
            ' Empty, non-numeric or reversed ranges show 0. For example, start 110 with end 101
            ' shows 0.
            labTotal.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' The checks run in screen order. Each failure focuses the field at fault and exits, so
    ''' nothing is sent until every check passes.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        If comContact.SelectedIndex < 0 Then
            MsgBox("A limousine company has not been selected!", MsgBoxStyle.Exclamation)
            comContact.Focus()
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

        ' Both boxes are non-empty at this point, and Ticket_KeyPress limits typed input to
        ' digits.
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
        ' Formatting before the call makes the amount sent the same text that txtAmount shows.
        formatMoney(txtAmount)

        Me.Cursor = Cursors.WaitCursor

        Dim w As New Web
        w.Action = "TicketBooks"
        ' TotalTickets is the figure Ticket_TextChanged left in labTotal. Only the comments are
        ' escaped, so an & or = in them cannot split the argument string.
        w.ExtraArgs = "&SubAction=SaveLimousineSale" & _
            "&ContactID=" & contactIDs(comContact.SelectedIndex) & _
            "&StartTicket=" & txtStartTicket.Text & _
            "&EndTicket=" & txtEndTicket.Text & _
            "&TotalTickets=" & labTotal.Text & _
            "&Amount=" & txtAmount.Text & _
            "&Comments=" & Uri.EscapeDataString(txtComments.Text.Trim)
        w.ConnectToWebServer()

        ' A failed save leaves saleID empty and the form editable, so the user can try again.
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
        ' Locking the inputs and cmdSave keeps the shown sale from being saved a second time.
        ' cmdNew unlocks them through clearSale.
        GroupBox1.Enabled = False
        cmdSave.Enabled = False

        Me.Cursor = Cursors.Default

    End Sub

End Class
