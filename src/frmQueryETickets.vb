''' <summary>
''' Shows the scan history of one e-ticket, as frmQueryTicketBookTickets does for ticket book
''' tickets.
''' </summary>
Public Class frmQueryETickets

    Private Sub frmQueryETickets_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.txtTicketNumber.Text = ""
        Me.lvETickets.Items.Clear()
    End Sub

    Private Sub frmQueryETickets_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        Me.txtTicketNumber.Focus()
    End Sub

    Private Sub searchTicket()

        ' With an empty box, no request is sent and the previous results stay listed.
        If Me.txtTicketNumber.Text = "" Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        Me.lvETickets.Items.Clear()

        Dim objWeb As New Web
        objWeb.Action = "ReservationUtils"
        objWeb.ExtraArgs = "&SubAction=QueryETickets&TicketID=" & Uri.EscapeDataString(Me.txtTicketNumber.Text)
        objWeb.ConnectToWebServer()

        If Not objWeb.result Then
            MsgBox(objWeb.serverMessage, MsgBoxStyle.Exclamation)
            objWeb = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Each line is one scan: ticketNumber|travelDate|origStation|origTime|destStation|destTime.
        ' An empty reply means the ticket has not been scanned.
        If objWeb.serverMessage <> "" Then
            Dim lines() As String = objWeb.serverMessage.Split(Chr(10))
            For n As Integer = 0 To lines.GetUpperBound(0)
                Dim f() As String = lines(n).Split("|"c)
                Dim li As ListViewItem = Me.lvETickets.Items.Add(f(0))
                li.SubItems.Add(f(1))
                li.SubItems.Add(f(2))
                li.SubItems.Add(f(3))
                li.SubItems.Add(f(4))
                li.SubItems.Add(f(5))
            Next
        End If

        objWeb = Nothing
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub cmdSearch_Click(sender As System.Object, e As System.EventArgs) Handles cmdSearch.Click
        searchTicket()
    End Sub

    Private Sub txtTicketNumber_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtTicketNumber.KeyDown
        If e.KeyCode = Keys.Enter Then searchTicket()
    End Sub

    Private Sub txtTicketNumber_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtTicketNumber.KeyPress
        ' E-ticket numbers are digits only; control keys pass so Backspace and Enter still work.
        If Char.IsControl(e.KeyChar) Then Exit Sub
        Select Case e.KeyChar
            Case "0"c To "9"c
            Case Else
                e.Handled = True
        End Select
    End Sub

End Class
