Public Class frmManageGreenTicketsAdd

    '------------------------------------------------------------------------------------------------------------
    ' Procedure:	cmdCancel_Click
    ' Description:	Allows the screen to be closed.
    '------------------------------------------------------------------------------------------------------------

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        Me.Close()

    End Sub

    '------------------------------------------------------------------------------------------------------------
    ' Procedure:	frmManageGreenTicketsAdd_Load
    ' Description:	Handles form load event.
    '------------------------------------------------------------------------------------------------------------

    Private Sub frmManageGreenTicketsAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load

        'Get the sale point name and ticket type
        labSalePoint.Text = frmManageGreenTickets.comSalePoint.Text
        ' Read from the parent screen when this dialog loads, so its selections must be made
        ' first.
        labTicketType.Text = frmManageGreenTickets.comTicketType.Text
        'Blank the start and end tickets
        txtStartTicket.Text = ""
        ' Cleared on each load so a reused instance starts empty.
        txtEndTicket.Text = ""

    End Sub

    '------------------------------------------------------------------------------------------------------------
    ' Procedure:	frmManageGreenTicketsAdd_Shown
    ' Description:	Send focus to the start tickey box
    '------------------------------------------------------------------------------------------------------------

    Private Sub frmManageGreenTicketsAdd_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' Focus is set here rather than in Load, as a control cannot take focus before the form is
        ' visible.
        txtStartTicket.Focus()

    End Sub

    '------------------------------------------------------------------------------------------------------------
    ' Procedure:	cmdOK_Click
    ' Description:	Handles the click event on the OK button.
    '------------------------------------------------------------------------------------------------------------

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Dim startTicket As Long
        Dim endTicket As Long

        ' Both blank checks run before the number checks below, so an empty box gets its own
        ' message.
        If txtStartTicket.Text = "" Then
            MsgBox("A start ticket number has not been entered!", MsgBoxStyle.Exclamation)
            txtStartTicket.Focus()
        ElseIf txtEndTicket.Text = "" Then
            MsgBox("An end ticket number has not been entered!", MsgBoxStyle.Exclamation)
            txtEndTicket.Focus()
        ElseIf Not Long.TryParse(txtStartTicket.Text, startTicket) Then
            MsgBox("The start ticket number is not valid!", MsgBoxStyle.Exclamation)
            txtStartTicket.Focus()
        ElseIf Not Long.TryParse(txtEndTicket.Text, endTicket) Then
            MsgBox("The end ticket number is not valid!", MsgBoxStyle.Exclamation)
            txtEndTicket.Focus()
        ElseIf startTicket >= endTicket Then
            ' Equal numbers also land here, so an accepted range always spans at least two
            ' tickets.
            MsgBox("The start ticket number is higher than the end ticket number!", MsgBoxStyle.Exclamation)
            txtStartTicket.Focus()
        Else
            ' This is the only path that returns OK; the Cancel button, Escape and the close box
            ' all leave Cancel.
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    '------------------------------------------------------------------------------------------------------------
    ' Procedure:	Ticket_KeyPress
    ' Description:	Allows only numbers to be entered into the ticket entry fields.
    '------------------------------------------------------------------------------------------------------------

    Private Sub Ticket_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStartTicket.KeyPress, txtEndTicket.KeyPress

        'Handle only digits and non-control chars
        If Char.IsControl(e.KeyChar) Then Return 'control chars ok
        ' Control characters such as backspace have already returned; of the rest only 0 to 9
        ' pass, so signs and spaces are dropped.
        Select Case e.KeyChar
            Case "0"c To "9"c
                'ok, let go thru
            Case Else
                'handle it
                e.Handled = True
        End Select

    End Sub
End Class
