' Action=TicketBooks: ticket book sales, the Workers Book of 20 books, and (TicketBooks.fares.vb) the
' ticket book fares.
Partial Public Class TicketBooks
    ' A sale: its ticket type is frmTicketBooks' code (0 CBD, 1 Gold Coast, 2 Zone 1), its date
    ' yyyy-MM-dd, its seller the user who recorded it; a deleted sale stays with active 'N'. A Workers
    ' Book of 20 range (finance) holds a row a book; a book is sold once it has a customer.
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS ticket_book_sales (id INTEGER PRIMARY KEY, saledate TEXT NOT NULL, userid INTEGER NOT NULL, " &
        "tickettype INTEGER NOT NULL, contactid INTEGER NOT NULL, method TEXT NOT NULL, startticket INTEGER NOT NULL, " &
        "endticket INTEGER NOT NULL, totaltickets INTEGER NOT NULL, amount REAL NOT NULL, paymentstatus TEXT NOT NULL, " &
        "comments TEXT NOT NULL DEFAULT '', active TEXT NOT NULL DEFAULT 'Y');" &
        "CREATE TABLE IF NOT EXISTS workers_book_groups (id INTEGER PRIMARY KEY, startbook INTEGER NOT NULL, endbook INTEGER NOT NULL, " &
        "created TEXT NOT NULL);" &
        "CREATE TABLE IF NOT EXISTS workers_books (id INTEGER PRIMARY KEY, groupid INTEGER NOT NULL, booknumber INTEGER NOT NULL, " &
        "contactid INTEGER, userid INTEGER, saledate TEXT);"

    Public Shared Function Handle(ByVal req As Request) As String
        Select Case req("SubAction")
            Case "SaveSale" : Return SaveSale(req)
            Case "ListMonthly"
                ' sale|date|customer|method|seller|type|tickets|amount|payment status.
                Dim rows = req.Query("SELECT s.id, s.saledate, IFNULL(c.contact_name, ''), s.method, IFNULL(u.fullname, ''), s.tickettype, " &
                    "s.totaltickets, s.amount, s.paymentstatus FROM ticket_book_sales s LEFT JOIN contacts c ON c.contact_id = s.contactid " &
                    "LEFT JOIN users u ON u.id = s.userid WHERE s.active = 'Y' AND s.saledate LIKE @p0 ORDER BY s.id",
                    CInt(Val(req("Year"))).ToString("0000") & "-" & CInt(Val(req("Month"))).ToString("00") & "-%")
                Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) r(0) & "|" & ReservationUtils.Shown(r(1)) & "|" & r(2) & "|" & r(3) & "|" &
                    r(4) & "|" & r(5) & "|" & r(6) & "|" & Reservations.Shown(r(7)) & "|" & r(8))))
            Case "DeleteSale"
                If req.Execute("UPDATE ticket_book_sales SET active = 'N' WHERE id = @p0 AND active = 'Y'", req("SaleID")) = 0 Then Return Request.Failed("Sale " & req("SaleID") & " no longer exists!")
                Return Request.Ok("")
            Case "ChangeSaleNumber"
                Dim number = CLng(req("NewSaleID"))
                If req.Query("SELECT 1 FROM ticket_book_sales WHERE id = @p0", number).Count > 0 Then Return Request.Failed("Sale number " & number & " is already in use!")
                If req.Execute("UPDATE ticket_book_sales SET id = @p0 WHERE id = @p1 AND active = 'Y'", number, req("SaleID")) = 0 Then Return Request.Failed("Sale " & req("SaleID") & " no longer exists!")
                Return Request.Ok("")
            Case "ListWorkersGroups"
                ' group|first book|last book|date assigned.
                Dim rows = req.Query("SELECT id, startbook, endbook, created FROM workers_book_groups ORDER BY startbook")
                Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) r(0) & "|" & r(1) & "|" & r(2) & "|" & ReservationUtils.Shown(r(3)))))
            Case "AddWorkersGroup" : Return AddWorkersGroup(req)
            Case "DeleteWorkersGroup"
                ' Books already sold stay as sales.
                req.Execute("DELETE FROM workers_books WHERE groupid = @p0 AND contactid IS NULL", req("GroupID"))
                req.Execute("DELETE FROM workers_book_groups WHERE id = @p0", req("GroupID"))
                Return Request.Ok("")
            Case "ListWorkersBooks"
                ' group|book of each book not yet sold.
                Dim rows = req.Query("SELECT groupid, booknumber FROM workers_books WHERE contactid IS NULL ORDER BY booknumber")
                Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) r(0) & "|" & r(1))))
            Case "SellWorkersBook"
                If req.Execute("UPDATE workers_books SET contactid = @p0, userid = @p1, saledate = @p2 WHERE groupid = @p3 AND booknumber = @p4 AND contactid IS NULL",
                    req("ContactID"), Login.UserID(req), Today.ToString("yyyy-MM-dd"), req("GroupID"), req("BookNumber")) = 0 Then
                    Return Request.Failed("Book " & req("BookNumber") & " has already been sold!")
                End If
                Return Request.Ok("")
        End Select
        Return Request.Failed("Unknown TicketBooks sub-action " & req("SubAction"))
    End Function

    ' A ticket of a type is sold once; answers the new sale's number.
    Private Shared Function SaveSale(ByVal req As Request) As String
        Dim first = CLng(req("StartTicket")), last = CLng(req("EndTicket"))
        If first > last Then Return Request.Failed("The start ticket number is higher than the end ticket number!")
        If req.Query("SELECT 1 FROM contacts WHERE contact_id = @p0", req("ContactID")).Count = 0 Then Return Request.Failed("This customer no longer exists!")
        Dim sold = req.Query("SELECT id FROM ticket_book_sales WHERE active = 'Y' AND tickettype = @p0 AND startticket <= @p2 AND endticket >= @p1",
            req("TicketType"), first, last)
        If sold.Count > 0 Then Return Request.Failed("Some of tickets " & first & " to " & last & " were sold in sale " & sold(0)(0).ToString() & "!")
        req.Execute("INSERT INTO ticket_book_sales (saledate, userid, tickettype, contactid, method, startticket, endticket, totaltickets, amount, " &
            "paymentstatus, comments) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10)", Today.ToString("yyyy-MM-dd"), Login.UserID(req),
            req("TicketType"), req("ContactID"), req("Method"), first, last, last - first + 1, Reservations.Money(req("Amount")), req("PaymentStatus"), req("Comments"))
        Return Request.Ok(req.Query("SELECT last_insert_rowid()")(0)(0).ToString())
    End Function

    ' A range of books, none of them already held in another range.
    Private Shared Function AddWorkersGroup(ByVal req As Request) As String
        Dim first = CLng(req("StartBook")), last = CLng(req("EndBook"))
        If first > last Then Return Request.Failed("The start book number is higher than the end book number!")
        If req.Query("SELECT 1 FROM workers_books WHERE booknumber BETWEEN @p0 AND @p1", first, last).Count > 0 Then
            Return Request.Failed("Some of books " & first & " to " & last & " are already held!")
        End If
        req.Execute("INSERT INTO workers_book_groups (startbook, endbook, created) VALUES (@p0, @p1, @p2)", first, last, Today.ToString("yyyy-MM-dd"))
        Dim id = req.Query("SELECT last_insert_rowid()")(0)(0)
        req.Execute("WITH RECURSIVE n(b) AS (SELECT @p1 UNION ALL SELECT b + 1 FROM n WHERE b < @p2) " &
            "INSERT INTO workers_books (groupid, booknumber) SELECT @p0, b FROM n", id, first, last)
        Return Request.Ok(id.ToString())
    End Function

End Class
