' Action=GreenTickets: the green ticket stock of each sale point. Finance adds a group (a run of
' ticket numbers of one ticket type), completes it (what was not processed goes missing) or deletes
' it; the sale points process its tickets (ListTickets, ProcessTicket in GreenTickets.Processing.vb).
Partial Public Class GreenTickets
    ' Sale points and ticket types are the positions of the client's lists. A group is active ('Y')
    ' until completed. Each ticket of a group has a row: processed 'Y' once a sale point used it
    ' (with the other carrier's ticket number, comments, broken journey or book of 10, who and when,
    ' yyyy-MM-dd and HH:mm), missing 'Y' when its group was completed without it.
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS green_ticket_groups (id INTEGER PRIMARY KEY, salepoint INTEGER NOT NULL, " &
        "tickettype INTEGER NOT NULL, startticket INTEGER NOT NULL, endticket INTEGER NOT NULL, created TEXT NOT NULL, " &
        "active TEXT NOT NULL DEFAULT 'Y');" &
        "CREATE TABLE IF NOT EXISTS green_tickets (id INTEGER PRIMARY KEY, groupid INTEGER NOT NULL, ticketnumber INTEGER NOT NULL, " &
        "processed TEXT NOT NULL DEFAULT 'N', missing TEXT NOT NULL DEFAULT 'N', ocnumber TEXT NOT NULL DEFAULT '', " &
        "comments TEXT NOT NULL DEFAULT '', brokenjourney TEXT NOT NULL DEFAULT 'N', bookof10 TEXT NOT NULL DEFAULT 'N', " &
        "userid INTEGER, saledate TEXT, saletime TEXT);"

    Public Shared Function Handle(ByVal req As Request) As String
        Select Case req("SubAction")
            Case "ListGroups"
                ' One active group a line: id|first ticket|last ticket|date added (dd/MM/yyyy).
                Dim rows = req.Query("SELECT id, startticket, endticket, created FROM green_ticket_groups " &
                                     "WHERE salepoint = @p0 AND tickettype = @p1 AND active = 'Y' ORDER BY startticket", req("SalePoint"), req("TicketType"))
                Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) r(0) & "|" & r(1) & "|" & r(2) & "|" & Finance.Shown(r(3)))))
            Case "AddGroup"
                req.Execute("INSERT INTO green_ticket_groups (salepoint, tickettype, startticket, endticket, created) VALUES (@p0, @p1, @p2, @p3, @p4)",
                            req("SalePoint"), req("TicketType"), CLng(req("StartTicket")), CLng(req("EndTicket")), Date.Today.ToString("yyyy-MM-dd"))
                Dim id = req.Query("SELECT last_insert_rowid()")(0)(0)
                req.Execute("WITH RECURSIVE n(t) AS (SELECT @p1 UNION ALL SELECT t + 1 FROM n WHERE t < @p2) " &
                            "INSERT INTO green_tickets (groupid, ticketnumber) SELECT @p0, t FROM n", id, CLng(req("StartTicket")), CLng(req("EndTicket")))
                Return Request.Ok(id.ToString())
            Case "DeleteGroup"
                req.Execute("DELETE FROM green_tickets WHERE groupid = @p0", req("GroupID"))
                req.Execute("DELETE FROM green_ticket_groups WHERE id = @p0", req("GroupID"))
                Return Request.Ok("")
            Case "CompleteGroup"
                req.Execute("UPDATE green_tickets SET missing = 'Y' WHERE groupid = @p0 AND processed = 'N'", req("GroupID"))
                req.Execute("UPDATE green_ticket_groups SET active = 'N' WHERE id = @p0", req("GroupID"))
                Return Request.Ok("")
            Case "LoadTicket"
                ' id|sale point|group's first ticket|its last|processed|missing|OC number|comments.
                Dim rows = req.Query("SELECT t.id, g.salepoint, g.startticket, g.endticket, t.processed, t.missing, t.ocnumber, t.comments " &
                                     "FROM green_tickets t JOIN green_ticket_groups g ON g.id = t.groupid " &
                                     "WHERE g.tickettype = @p0 AND t.ticketnumber = @p1 ORDER BY t.id DESC", req("TicketType"), CLng(req("TicketNumber")))
                If rows.Count = 0 Then Return Request.Failed("Green ticket " & req("TicketNumber") & " of this type has not been issued!")
                Return Request.Ok(String.Join("|", rows(0)))
            Case "ListTickets" : Return ListTickets(req)
            Case "ProcessTicket" : Return ProcessTicket(req)
            Case "DWT" : Return Listing(req)
            Case "SaveTicket"
                ' A ticket given the other carrier's number has been used.
                req.Execute("UPDATE green_tickets SET ocnumber = @p1, comments = @p2, missing = @p3, " &
                            "processed = CASE WHEN @p1 <> '' THEN 'Y' ELSE processed END WHERE id = @p0",
                            req("TicketID"), req("OCNumber"), req("Comments").Replace("|", "&"), req("Missing"))
                Return Request.Ok("")
        End Select
        Return Request.Failed("Unknown GreenTickets sub-action " & req("SubAction"))
    End Function
End Class
