' Action=ReservationUtils, the ticket queries: the gates' scans of a ticket book ticket
' (frmQueryTicketBookTickets) or an e-ticket (frmQueryETickets), and a booking's e-tickets, which
' may be cancelled (frmManageETickets). E-tickets reach the real server from the web booking site and
' scans from the station gates; here both come from etickets.sql.
Partial Public Class ReservationUtils
    ' The e-tickets themselves are DWTETicket.vb's dwt_etickets. A scan's travel date is yyyy-MM-dd, its
    ' times HH:mm.
    Public Const TicketTables As String =
        "CREATE TABLE IF NOT EXISTS dwt_ticket_scans (id INTEGER PRIMARY KEY, ticketnumber TEXT NOT NULL, traveldate TEXT NOT NULL, " &
        "origstation TEXT NOT NULL DEFAULT '', origtime TEXT NOT NULL DEFAULT '', deststation TEXT NOT NULL DEFAULT '', desttime TEXT NOT NULL DEFAULT '');" &
        "CREATE TABLE IF NOT EXISTS eticket_cancellations (ticketnumber TEXT PRIMARY KEY, canceldate TEXT NOT NULL, userid INTEGER NOT NULL);"

    Public Shared Function Tickets(ByVal req As Request) As String
        Dim ticket = req("TicketID")
        Select Case req("SubAction")
            Case "QueryTBTickets"
                If req.Query("SELECT 1 FROM ticket_book_sales WHERE tb_active = 'Y' AND start_ticket <= @p0 AND end_ticket >= @p0", Val(ticket)).Count = 0 Then
                    Return Request.Failed("Ticket book ticket " & ticket & " has not been sold!")
                End If
            Case "QueryETickets"
                If Not IsETicket(req, ticket) Then Return Request.Failed("E-ticket " & ticket & " does not exist!")
            Case "ListETickets"
                ' Each e-ticket with each of its scans, or once unscanned, and Y or N for active.
                Dim rows = req.Query("SELECT e.ticketnumber, IFNULL(s.traveldate, ''), IFNULL(s.origstation, ''), IFNULL(s.origtime, ''), " &
                    "IFNULL(s.deststation, ''), IFNULL(s.desttime, ''), CASE WHEN c.ticketnumber IS NULL THEN 'Y' ELSE 'N' END FROM dwt_etickets e " &
                    "LEFT JOIN dwt_ticket_scans s ON s.ticketnumber = e.ticketnumber LEFT JOIN eticket_cancellations c ON c.ticketnumber = e.ticketnumber " &
                    "WHERE e.bookingid = @p0 ORDER BY e.ticketnumber, s.traveldate, s.origtime", req("BookingID"))
                Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) r(0) & "|" & Shown(r(1)) & "|" & String.Join("|", r.Skip(2)))))
            Case "CancelETicket"
                If Not IsETicket(req, ticket) Then Return Request.Failed("E-ticket " & ticket & " does not exist!")
                If req.Execute("INSERT OR IGNORE INTO eticket_cancellations (ticketnumber, canceldate, userid) VALUES (@p0, @p1, @p2)",
                    ticket, Today.ToString("yyyy-MM-dd"), Login.UserID(req)) = 0 Then Return Request.Failed("E-ticket " & ticket & " has already been cancelled!")
                Return Request.Ok("")
        End Select
        ' ticket|travel date|origin station and time|destination station and time of each scan.
        Dim found = req.Query("SELECT ticketnumber, traveldate, origstation, origtime, deststation, desttime FROM dwt_ticket_scans " &
            "WHERE ticketnumber = @p0 ORDER BY traveldate, origtime", ticket)
        Return Request.Ok(String.Join(vbLf, found.Select(Function(r) r(0) & "|" & Shown(r(1)) & "|" & String.Join("|", r.Skip(2)))))
    End Function

    Private Shared Function IsETicket(ByVal req As Request, ByVal ticket As String) As Boolean
        Return req.Query("SELECT 1 FROM dwt_etickets WHERE ticketnumber = @p0", ticket).Count > 0
    End Function
End Class
