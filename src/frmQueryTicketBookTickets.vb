''' <summary>
''' Looks up tickets by the ID typed into the text box and lists them in the list view. A search
''' runs from the button or the Enter key, and both call searchBooking. searchBooking sends the
''' escaped ID to the web server under the ReservationUtils action and parses the reply into rows.
''' The key filter admits only typed digits and control keys.
''' </summary>
Public Class frmQueryTicketBookTickets

    Private Sub frmManageETickets_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Me.txtBookingID.Text = ""
        Me.lvETickets.Items.Clear()

    End Sub

    Private Sub frmManageETickets_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        Me.txtBookingID.Focus()

    End Sub

    Private Sub searchBooking()
        Dim strResults() As String
        Dim intPos As Integer
        Dim strValues() As String
        Dim lviewitem As ListViewItem

        ' An empty ID returns before any request is made, so the rows from an earlier search stay
        ' shown.
        If Me.txtBookingID.Text = "" Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        ' The list is cleared before the request, so a failed search leaves it empty.
        Me.lvETickets.Items.Clear()
        Dim objWeb As Web
        objWeb = New Web
        objWeb.Action = "ReservationUtils"
        objWeb.ExtraArgs = "&SubAction=QueryTBTickets&TicketID=" & Uri.EscapeDataString(Me.txtBookingID.Text)
        objWeb.ConnectToWebServer()

        ' On failure serverMessage holds the error text, and the wait cursor is reset before
        ' leaving.
        If Not objWeb.result Then
            MsgBox(objWeb.serverMessage, MsgBoxStyle.Exclamation)
            objWeb = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        Else
            ' An empty reply on success means no match, and the list stays empty.
            If objWeb.serverMessage <> "" Then
                strResults = objWeb.serverMessage.Split(Chr(10))
                For intPos = 0 To strResults.GetUpperBound(0)
                    ' Each reply line must carry at least six fields: "a|b|c|d|e|f" gives row a
                    ' with sub-items b to f, and any further fields are ignored.
                    strValues = strResults(intPos).Split("|"c)
                    lviewitem = Me.lvETickets.Items.Add(strValues(0))
                    lviewitem.SubItems.Add(strValues(1))
                    lviewitem.SubItems.Add(strValues(2))
                    lviewitem.SubItems.Add(strValues(3))
                    lviewitem.SubItems.Add(strValues(4))
                    lviewitem.SubItems.Add(strValues(5))

                Next

            End If

            objWeb = Nothing
            Me.Cursor = Cursors.Default

        End If


    End Sub

    Private Sub cmdSearch_Click(sender As System.Object, e As System.EventArgs) Handles cmdSearch.Click
        searchBooking()

    End Sub

    Private Sub txtBookingID_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtBookingID.KeyDown

        If e.KeyCode = Keys.Enter Then
            searchBooking()

        End If

    End Sub

    Private Sub txtBookingID_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtBookingID.KeyPress
        ' Control characters such as Backspace pass through, while any other non-digit is marked
        ' handled so it is never inserted.
        If Char.IsControl(e.KeyChar) Then

        ElseIf e.KeyChar.ToString = "0" Then

        ElseIf e.KeyChar.ToString = "1" Then

        ElseIf e.KeyChar.ToString = "2" Then

        ElseIf e.KeyChar.ToString = "3" Then

        ElseIf e.KeyChar.ToString = "4" Then

        ElseIf e.KeyChar.ToString = "5" Then

        ElseIf e.KeyChar.ToString = "6" Then

        ElseIf e.KeyChar.ToString = "7" Then

        ElseIf e.KeyChar.ToString = "8" Then

        ElseIf e.KeyChar.ToString = "9" Then

        Else
            e.Handled = True
        End If

    End Sub

End Class
