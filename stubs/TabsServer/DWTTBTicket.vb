' Action=DWTTBTicket: the tickets of the ticket books sold (TicketBooks.vb) as the station gates scan
' them (dwt_ticket_scans, ReservationUtils.TicketQueries.vb): each customer's scans in a date range, the
' limousine companies' scans, and the tickets no gate has scanned yet.
Public Module DWTTBTicket
    ' A scan of a sold ticket, with the sale and its customer.
    Private Const scans As String =
        "SELECT c.contact_name, s.sale_id, x.ticketnumber, x.origstation, x.origtime, x.deststation, x.desttime, x.traveldate, c.limousine_company " &
        "FROM dwt_ticket_scans x JOIN ticket_book_sales s ON s.tb_active = 'Y' AND CAST(x.ticketnumber AS INTEGER) BETWEEN s.start_ticket AND s.end_ticket " &
        "JOIN contacts c ON c.contact_id = s.contact_id"

    Public Function Handle(ByVal req As Request) As String
        Dim criteria As New Criteria
        Select Case req("SubAction")
            Case "ScanEvents", "LimousineTickets"
                ' Customer|sale|ticket|origin station and time|destination station and time of each scan.
                criteria.Equal(req, If(req("SubAction") = "ScanEvents", "Customer", "Company"), "a.contact_name")
                If req("SubAction") = "LimousineTickets" Then criteria.Add("a.limousine_company = 1")
                criteria.Dates(req, "StartDate", "EndDate", "a.traveldate")
                Return Request.Ok(DWTExport.Lines(req.Query("SELECT contact_name, sale_id, ticketnumber, origstation, origtime, deststation, desttime " &
                    "FROM (" & scans & ") a WHERE " & criteria.Text & " ORDER BY a.traveldate, a.origtime, a.ticketnumber", criteria.Args.ToArray())))
            Case "UnusedTickets"
                ' Customer|sale|ticket of each ticket sold that no gate has scanned.
                criteria.Equal(req, "Customer", "a.contact_name")
                Return Request.Ok(DWTExport.Lines(req.Query("WITH RECURSIVE t(sale_id, ticket, last) AS (SELECT sale_id, start_ticket, end_ticket " &
                    "FROM ticket_book_sales WHERE tb_active = 'Y' UNION ALL SELECT sale_id, ticket + 1, last FROM t WHERE ticket < last) " &
                    "SELECT a.contact_name, a.sale_id, a.ticket FROM (SELECT c.contact_name, t.sale_id, t.ticket FROM t JOIN ticket_book_sales s ON s.sale_id = t.sale_id " &
                    "JOIN contacts c ON c.contact_id = s.contact_id) a WHERE NOT EXISTS (SELECT 1 FROM dwt_ticket_scans x WHERE CAST(x.ticketnumber AS INTEGER) = a.ticket) " &
                    "AND " & criteria.Text & " ORDER BY a.contact_name, a.sale_id, a.ticket", criteria.Args.ToArray())))
        End Select
        Return Request.Failed("Unknown DWTTBTicket sub-action " & req("SubAction"))
    End Function
End Module
