' Action=TicketBooks: ticket book sales, the Workers Book of 20 books, and (TicketBooks.BookFares.vb) the
' ticket book fares.
Partial Public Class TicketBooks
    ' A sale, under the column names the data warehouse's ticket book report sorts by: its book type
    ' is frmTicketBooks' code (0 CBD, 1 Gold Coast, 2 Zone 1), its date and time yyyy-MM-dd HH:mm,
    ' its seller the user who recorded it; a deleted sale stays with tb_active 'N'. A Workers Book of
    ' 20 range (finance) holds a row a book; a book is sold once it has a customer.
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS ticket_book_sales (sale_id INTEGER PRIMARY KEY, sale_date_full TEXT NOT NULL, user_id INTEGER NOT NULL, " &
        "book_type INTEGER NOT NULL, contact_id INTEGER NOT NULL, sale_method TEXT NOT NULL, start_ticket INTEGER NOT NULL, " &
        "end_ticket INTEGER NOT NULL, total_tickets INTEGER NOT NULL, invoiced_amount REAL NOT NULL, payment_status TEXT NOT NULL, " &
        "comments TEXT NOT NULL DEFAULT '', tb_active TEXT NOT NULL DEFAULT 'Y');" &
        "CREATE TABLE IF NOT EXISTS workers_book_groups (id INTEGER PRIMARY KEY, startbook INTEGER NOT NULL, endbook INTEGER NOT NULL, " &
        "created TEXT NOT NULL);" &
        "CREATE TABLE IF NOT EXISTS workers_books (id INTEGER PRIMARY KEY, groupid INTEGER NOT NULL, booknumber INTEGER NOT NULL, " &
        "contactid INTEGER, userid INTEGER, saledate TEXT);"

    Public Shared Function Handle(ByVal req As Request) As String
        Select Case req("SubAction")
            Case "ListFares", "AddFare", "UpdateFare", "FareDetails", "DeleteFare" : Return Fares(req)
            Case "SaveSale" : Return SaveSale(req)
            Case "JobSheet" : Return JobSheet(req)
            Case "ListMonthly"
                ' sale|date|customer|method|seller|type|tickets|amount|payment status.
                Dim rows = req.Query("SELECT s.sale_id, substr(s.sale_date_full, 1, 10), IFNULL(c.contact_name, ''), s.sale_method, IFNULL(u.fullname, ''), " &
                    "s.book_type, s.total_tickets, s.invoiced_amount, s.payment_status FROM ticket_book_sales s LEFT JOIN contacts c ON c.contact_id = s.contact_id " &
                    "LEFT JOIN users u ON u.id = s.user_id WHERE s.tb_active = 'Y' AND s.sale_date_full LIKE @p0 ORDER BY s.sale_id",
                    CInt(Val(req("Year"))).ToString("0000") & "-" & CInt(Val(req("Month"))).ToString("00") & "-%")
                Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) r(0) & "|" & ReservationUtils.Shown(r(1)) & "|" & r(2) & "|" & r(3) & "|" &
                    r(4) & "|" & r(5) & "|" & r(6) & "|" & Reservations.Shown(r(7)) & "|" & r(8))))
            Case "DeleteSale"
                If req.Execute("UPDATE ticket_book_sales SET tb_active = 'N' WHERE sale_id = @p0 AND tb_active = 'Y'", req("SaleID")) = 0 Then Return Request.Failed("Sale " & req("SaleID") & " no longer exists!")
                Return Request.Ok("")
            Case "ChangeSaleNumber"
                Dim number = CLng(req("NewSaleID"))
                If req.Query("SELECT 1 FROM ticket_book_sales WHERE sale_id = @p0", number).Count > 0 Then Return Request.Failed("Sale number " & number & " is already in use!")
                If req.Execute("UPDATE ticket_book_sales SET sale_id = @p0 WHERE sale_id = @p1 AND tb_active = 'Y'", number, req("SaleID")) = 0 Then Return Request.Failed("Sale " & req("SaleID") & " no longer exists!")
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
        Dim sold = req.Query("SELECT sale_id FROM ticket_book_sales WHERE tb_active = 'Y' AND book_type = @p0 AND start_ticket <= @p2 AND end_ticket >= @p1",
            req("TicketType"), first, last)
        If sold.Count > 0 Then Return Request.Failed("Some of tickets " & first & " to " & last & " were sold in sale " & sold(0)(0).ToString() & "!")
        req.Execute("INSERT INTO ticket_book_sales (sale_date_full, user_id, book_type, contact_id, sale_method, start_ticket, end_ticket, total_tickets, " &
            "invoiced_amount, payment_status, comments) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10)", Now.ToString("yyyy-MM-dd HH:mm"), Login.UserID(req),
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
