''' <summary>
''' Lists the e-tickets issued for one booking with their scans, and cancels a ticket that must
''' no longer pass the gates. Each row's Tag holds its ticket number.
''' </summary>
Public Class frmManageETickets

    Private Sub cmdClose_Click(sender As System.Object, e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmManageETickets_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.txtBookingID.Text = ""
        Me.lvETickets.Items.Clear()
    End Sub

    Private Sub frmManageETickets_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        Me.txtBookingID.Focus()
    End Sub

    Private Sub searchBooking()

        ' With an empty box, no request is sent and the previous results stay listed.
        If Me.txtBookingID.Text = "" Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        Me.lvETickets.Items.Clear()

        Dim objWeb As New Web
        objWeb.Action = "ReservationUtils"
        objWeb.ExtraArgs = "&SubAction=ListETickets&BookingID=" & Uri.EscapeDataString(Me.txtBookingID.Text)
        objWeb.ConnectToWebServer()

        If Not objWeb.result Then
            MsgBox(objWeb.serverMessage, MsgBoxStyle.Exclamation)
            objWeb = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Each line is one scan of an e-ticket, or the e-ticket once when unscanned:
        ' ticketNumber|travelDate|origStation|origTime|destStation|destTime|active (Y or N).
        If objWeb.serverMessage <> "" Then
            Dim lines() As String = objWeb.serverMessage.Split(Chr(10))
            For n As Integer = 0 To lines.GetUpperBound(0)
                Dim f() As String = lines(n).Split("|"c)
                Dim li As ListViewItem = Me.lvETickets.Items.Add(f(0))
                li.Tag = f(0)
                li.SubItems.Add(f(1))
                li.SubItems.Add(f(2))
                li.SubItems.Add(f(3))
                li.SubItems.Add(f(4))
                li.SubItems.Add(f(5))
                li.SubItems.Add(If(f(6) = "N", "No", "Yes"))
                If f(6) = "N" Then showCancelled(li)
            Next
        Else
            MsgBox("There are no e-tickets for this booking!", MsgBoxStyle.Information)
        End If

        objWeb = Nothing
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' A cancelled ticket is struck through, as frmReservationMatches shows a cancelled booking.
    ''' </summary>
    Private Sub showCancelled(ByVal li As ListViewItem)
        li.Font = New Font(lvETickets.Font, FontStyle.Strikeout)
        li.BackColor = Color.BurlyWood
        li.SubItems(6).Text = "No"
    End Sub

    Private Sub cmdCancelTicket_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancelTicket.Click

        If Me.lvETickets.SelectedItems.Count = 0 Then
            MsgBox("Select an e-ticket in the list to cancel!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim li As ListViewItem = Me.lvETickets.SelectedItems(0)
        If li.SubItems(6).Text = "No" Then
            MsgBox("This e-ticket has already been cancelled!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If MsgBox("Are you sure you wish to cancel e-ticket " & li.Text & "?" & vbNewLine & _
                  "It will no longer be accepted at the gates.", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        Dim objWeb As New Web
        objWeb.Action = "ReservationUtils"
        objWeb.ExtraArgs = "&SubAction=CancelETicket&TicketID=" & Uri.EscapeDataString(CStr(li.Tag))
        objWeb.ConnectToWebServer()

        If Not objWeb.result Then
            MsgBox(objWeb.serverMessage, MsgBoxStyle.Exclamation)
            objWeb = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        objWeb = Nothing
        For Each row As ListViewItem In Me.lvETickets.Items
            If CStr(row.Tag) = CStr(li.Tag) Then showCancelled(row)
        Next
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub cmdSearch_Click(sender As System.Object, e As System.EventArgs) Handles cmdSearch.Click
        searchBooking()
    End Sub

    Private Sub txtBookingID_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtBookingID.KeyDown
        If e.KeyCode = Keys.Enter Then searchBooking()
    End Sub

    Private Sub txtBookingID_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtBookingID.KeyPress
        ' Booking numbers are digits only; control keys pass so Backspace and Enter still work.
        If Char.IsControl(e.KeyChar) Then Exit Sub
        Select Case e.KeyChar
            Case "0"c To "9"c
            Case Else
                e.Handled = True
        End Select
    End Sub

End Class
