' Action=GreenTickets, the data warehouse's listing of the green tickets (Data Warehouse > Green
' Tickets): each ticket of the groups finance added, as the sale points processed it.
Partial Public Class GreenTickets

    ' Sale point|ticket type|ticket|OC number|staff|sale date|time|broken journey|book of 10|missing|comments.
    Public Shared Function Listing(ByVal req As Request) As String
        Dim criteria As New Criteria
        criteria.Equal(req, "SalePoint", "g.salepoint")
        criteria.Equal(req, "TicketType", "g.tickettype")
        criteria.Equal(req, "Staff", "u.fullname")
        criteria.Equal(req, "BrokenJourney", "t.brokenjourney")
        criteria.Equal(req, "BookOf10", "t.bookof10")
        criteria.Equal(req, "Missing", "t.missing")
        ' Active=N: only the tickets no longer open, those a sale point processed.
        If req("Active") = "N" Then criteria.Add("t.processed = 'Y'")
        criteria.Dates(req, "StartDate", "EndDate", "t.saledate")
        If req("StartTicket") <> "" Then criteria.Add("t.ticketnumber >= ?", CLng(req("StartTicket")))
        If req("EndTicket") <> "" Then criteria.Add("t.ticketnumber <= ?", CLng(req("EndTicket")))
        Return Request.Ok(DWTExport.Lines(req.Query("SELECT " &
            DWTExport.Names("g.salepoint", "DM TL", "DA TL", "DM CSO", "DA CSO", "BDM", "BDA", "QDM", "QDA", "VDM", "VDA", "IM TL", "IA TL", "IM CSO", "IA CSO", "IDM") & ", " &
            DWTExport.Names("g.tickettype", "CBD", "Gold Coast", "Suburban", "City Blanks", "City Returns") & ", t.ticketnumber, t.ocnumber, IFNULL(u.fullname, ''), " &
            DWTExport.ShownDate("t.saledate") & ", IFNULL(t.saletime, ''), " & DWTExport.YesNo("t.brokenjourney = 'Y'") & ", " & DWTExport.YesNo("t.bookof10 = 'Y'") & ", " &
            DWTExport.YesNo("t.missing = 'Y'") & ", t.comments FROM green_tickets t JOIN green_ticket_groups g ON g.id = t.groupid " &
            "LEFT JOIN users u ON u.id = t.userid WHERE " & criteria.Text & " ORDER BY g.salepoint, g.tickettype, t.ticketnumber", criteria.Args.ToArray())))
    End Function
End Class
