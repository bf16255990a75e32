''' <summary>
''' Finds one green ticket by its type and number and corrects what the sale points recorded for
''' it: the other carrier's ticket number, the comments, and whether it is missing. A ticket given
''' an OC number counts as processed.
''' </summary>
Public Class frmTicketEditor
    ' The ticket shown, "" until one is found.
    Dim ticketID As String = ""

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmTicketEditor_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        comTicketType.SelectedIndex = 0
        txtTicketNumber.Text = ""
        showTicket(Nothing)
    End Sub

    Private Sub txtTicketNumber_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTicketNumber.KeyPress, txtOCNumber.KeyPress
        If Char.IsControl(e.KeyChar) Then Exit Sub
        ' Ticket numbers are digits only.
        If Not Char.IsDigit(e.KeyChar) Then e.Handled = True
    End Sub

    Private Sub cmdFind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFind.Click
        If txtTicketNumber.Text = "" Then
            MsgBox("A ticket number has not been entered!", MsgBoxStyle.Exclamation)
            txtTicketNumber.Focus()
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Dim web As New Web
        web.Action = "GreenTickets"
        ' The ticket type goes as its position in the list, as the green ticket screens send it.
        web.ExtraArgs = "&SubAction=LoadTicket&TicketType=" & comTicketType.SelectedIndex.ToString & "&TicketNumber=" & txtTicketNumber.Text
        web.ConnectToWebServer()
        Me.Cursor = Cursors.Default
        If web.result = False Then
            showTicket(Nothing)
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The reply is "id|sale point|first ticket|last ticket|processed|missing|OC number|comments",
        ' the sale point a position in frmManageGreenTickets' list.
        showTicket(web.serverMessage.Split("|"c))
    End Sub

    Private Sub showTicket(ByVal ticket() As String)
        groupDetails.Enabled = (ticket IsNot Nothing)
        cmdSave.Enabled = (ticket IsNot Nothing)
        If ticket Is Nothing Then
            ticketID = ""
            labSalePoint.Text = ""
            labGroup.Text = ""
            labStatus.Text = ""
            txtOCNumber.Text = ""
            txtComments.Text = ""
            chkMissing.Checked = False
            Exit Sub
        End If
        ticketID = ticket(0)
        labSalePoint.Text = frmManageGreenTickets.comSalePoint.Items(CInt(ticket(1))).ToString
        labGroup.Text = ticket(2) & " to " & ticket(3)
        labStatus.Text = If(ticket(5) = "Y", "Missing", If(ticket(4) = "Y", "Processed", "Not processed"))
        txtOCNumber.Text = ticket(6)
        txtComments.Text = ticket(7).Replace("|", "&")
        chkMissing.Checked = (ticket(5) = "Y")
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        If ticketID = "" Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        Dim web As New Web
        web.Action = "GreenTickets"
        ' A raw "&" would split the request.
        web.ExtraArgs = "&SubAction=SaveTicket&TicketID=" & ticketID & "&OCNumber=" & txtOCNumber.Text &
                        "&Comments=" & txtComments.Text.Trim.Replace("&", "|") & "&Missing=" & If(chkMissing.Checked, "Y", "N")
        web.ConnectToWebServer()
        Me.Cursor = Cursors.Default
        If web.result = False Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        labStatus.Text = If(chkMissing.Checked, "Missing", If(txtOCNumber.Text <> "", "Processed", labStatus.Text))
    End Sub
End Class
