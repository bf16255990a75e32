' Action=GreenTickets, the sale points' sub-actions (frmGreenTickets): the tickets still to be
' processed, and processing them with the other carrier's ticket number.
Partial Public Class GreenTickets

    ' group|ticket of each unprocessed ticket of the sale point's active groups of a type, in order.
    Public Shared Function ListTickets(ByVal req As Request) As String
        Dim rows = req.Query("SELECT t.groupid, t.ticketnumber FROM green_tickets t JOIN green_ticket_groups g ON g.id = t.groupid " &
            "WHERE g.salepoint = @p0 AND g.tickettype = @p1 AND g.active = 'Y' AND t.processed = 'N' AND t.missing = 'N' ORDER BY t.ticketnumber",
            req("SalePoint"), req("TicketType"))
        Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) r(0) & "|" & r(1))))
    End Function

    ' A book of 10 takes ten tickets from the one chosen, otherwise the number of tickets given; each
    ' must still be unprocessed in the group.
    Public Shared Function ProcessTicket(ByVal req As Request) As String
        Dim first = CLng(req("TicketNumber"))
        Dim count = If(req("BookOf10") = "Y", 10, CInt(Val(req("NoTickets"))))
        Dim open = req.Query("SELECT COUNT(*) FROM green_tickets t JOIN green_ticket_groups g ON g.id = t.groupid WHERE t.groupid = @p0 " &
            "AND g.active = 'Y' AND t.processed = 'N' AND t.missing = 'N' AND t.ticketnumber BETWEEN @p1 AND @p2", req("GroupID"), first, first + count - 1)
        If CLng(open(0)(0)) < count Then Return Request.Failed("Green tickets " & first & " to " & (first + count - 1) & " are not all available to process!")
        req.Execute("UPDATE green_tickets SET processed = 'Y', ocnumber = @p3, comments = @p4, brokenjourney = @p5, bookof10 = @p6, userid = @p7, " &
            "saledate = @p8, saletime = @p9 WHERE groupid = @p0 AND ticketnumber BETWEEN @p1 AND @p2", req("GroupID"), first, first + count - 1,
            req("OCNumber"), req("Comments").Replace("|", "&"), If(req("BrokenJourney") = "Y", "Y", "N"), If(req("BookOf10") = "Y", "Y", "N"),
            Login.UserID(req), Now.ToString("yyyy-MM-dd"), Now.ToString("HH:mm"))
        Return Request.Ok("")
    End Function
End Class
