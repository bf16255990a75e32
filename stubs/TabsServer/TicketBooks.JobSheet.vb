' Action=TicketBooks, the main window's part: each ticket book sale raises an OC Ticket Entry alert
' (class 2, its remote ID the sale), whose job sheet (frmAlertsOCTicketEntry) JobSheet answers.
Partial Public Class TicketBooks
    Public Const AlertTables As String =
        "CREATE TRIGGER IF NOT EXISTS ticket_book_sale_alert AFTER INSERT ON ticket_book_sales BEGIN " &
        "INSERT INTO alerts (class, alertdate, alerttime, remoteid) VALUES (2, date('now', 'localtime'), " &
        "strftime('%H:%M', 'now', 'localtime'), NEW.sale_id); END;"

    ' Customer, book type code, tickets, the seller, and the user who rings them up, a line each.
    Private Shared Function JobSheet(ByVal req As Request) As String
        Dim rows = req.Query("SELECT c.contact_name, s.book_type, s.total_tickets, u.fullname FROM ticket_book_sales s " &
                             "JOIN contacts c ON c.contact_id = s.contact_id JOIN users u ON u.id = s.user_id WHERE s.sale_id = @p0", req("TBID"))
        If rows.Count = 0 Then Return Request.Failed("Ticket book sale " & req("TBID") & " no longer exists!")
        Dim ticketer = req.Query("SELECT fullname FROM users WHERE id = @p0", Login.UserID(req))(0)(0)
        Return Request.Ok(String.Join(vbLf, rows(0)) & vbLf & ticketer.ToString())
    End Function
End Class
