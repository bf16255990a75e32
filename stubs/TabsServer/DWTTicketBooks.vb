' Action=DWTTicketBooks: the data warehouse's listings of the ticket book sales that Reservations >
' Ticket Books records (TicketBooks.vb) with their customers, their monthly totals, and the Workers
' Book of 20 books sold.
Public Module DWTTicketBooks
    Public Const TypeName As String = "CASE s.book_type WHEN 0 THEN 'CBD' WHEN 1 THEN 'Gold Coast' WHEN 2 THEN 'Zone 1' ELSE '' END"

    ' A sale with its seller, customer and who acknowledged its OC ticket entry alert, under the names
    ' the listing sorts by. Its calculated amount is its tickets at the ticket book fare in force on the
    ' day of the sale.
    Private ReadOnly source As String =
        "SELECT *, round(invoiced_amount / 1.1, 2) AS invoiced_amount_nogst, invoiced_amount - round(invoiced_amount / 1.1, 2) AS invoiced_amount_gst, " &
        "round(calculated_amount / 1.1, 2) AS calculated_amount_nogst, calculated_amount - round(calculated_amount / 1.1, 2) AS calculated_amount_gst FROM (" &
        "SELECT s.sale_id, s.sale_date_full, s.book_type, " & TypeName & " AS book_type_name, s.sale_method, s.total_tickets, s.start_ticket, " &
        "s.end_ticket, s.invoiced_amount, s.total_tickets * IFNULL((SELECT f.Amount FROM ticket_book_fares f WHERE f.TicketType = " & TypeName &
        " AND IFNULL(f.StartDate, '') <= substr(s.sale_date_full, 1, 10) AND IFNULL(f.EndDate, '9999') >= substr(s.sale_date_full, 1, 10) " &
        "ORDER BY f.StartDate DESC LIMIT 1), 0) AS calculated_amount, s.payment_status, s.comments, '' AS payment_comments, " &
        "IFNULL(u.fullname, '') AS seller_name, CASE s.tb_active WHEN 'Y' THEN 'Yes' ELSE 'No' END AS tb_active, IFNULL(au.fullname, '') AS confirmer_name, " &
        "al.ackdate AS confirmer_date, k.* FROM ticket_book_sales s LEFT JOIN users u ON u.id = s.user_id " &
        "LEFT JOIN alerts al ON al.class = 2 AND al.remoteid = s.sale_id LEFT JOIN users au ON au.id = al.ackuserid " &
        "LEFT JOIN (" & DWTExport.ContactSource & ") k ON k.contact_id = s.contact_id)"

    Public Function Handle(ByVal req As Request) As String
        Select Case req("SubAction")
            Case "LoadItemised"
                ' Sellers, customers, suburbs, states, countries and market categories, a line each.
                Return Request.Ok(String.Join(vbLf, {
                    "SELECT DISTINCT u.fullname FROM ticket_book_sales s JOIN users u ON u.id = s.user_id ORDER BY 1",
                    "SELECT contact_name FROM contacts WHERE ticketbooks_brisbane + ticketbooks_goldcoast + ticketbooks_southbank > 0 " &
                    "OR contact_id IN (SELECT contact_id FROM ticket_book_sales) ORDER BY 1",
                    "SELECT DISTINCT location_suburb FROM contacts WHERE location_suburb <> '' ORDER BY 1",
                    "SELECT DISTINCT location_state FROM contacts WHERE location_state <> '' ORDER BY 1",
                    "SELECT DISTINCT location_country FROM contacts WHERE location_country <> '' ORDER BY 1",
                    "SELECT category_name FROM market_categories ORDER BY 1"}.Select(
                    Function(sql) String.Join("|", req.Query(sql).Select(Function(r) r(0).ToString())))))
            Case "TicketBooksItemised" : Return Itemised(req)
            Case "TicketBooksMonthly"
                ' Each month's sales, tickets and invoiced amount of each book type.
                Return Request.Ok(DWTExport.Periods(req, req.Query("SELECT substr(s.sale_date_full, 1, 10), " & TypeName & ", 1, s.total_tickets, " &
                    "s.invoiced_amount FROM ticket_book_sales s WHERE s.tb_active = 'Y' ORDER BY s.book_type"), 2))
            Case "Workers20Itemised"
                Dim criteria As New Criteria
                criteria.Dates(req, "StartDate", "EndDate", "w.saledate")
                Return Request.Ok(DWTExport.Lines(req.Query("SELECT " & DWTExport.ShownDate("w.saledate") & ", w.booknumber, c.contact_name, IFNULL(u.fullname, '') " &
                    "FROM workers_books w JOIN contacts c ON c.contact_id = w.contactid LEFT JOIN users u ON u.id = w.userid WHERE " & criteria.Text &
                    " ORDER BY w.saledate, w.booknumber", criteria.Args.ToArray())))
        End Select
        Return Request.Failed("Unknown DWTTicketBooks sub-action " & req("SubAction"))
    End Function

    ' The itemised listing: the sale's T flags, then the customer's F flags, in the screen's heading
    ' order.
    Private Function Itemised(ByVal req As Request) As String
        Dim flags As New List(Of String) From {"T1", "T2", "T3", "T4", "T5", "T6", "T7", "T8", "T9", "T10", "T11", "T12", "T13", "T14", "T17", "T18", "T15", "T16", "T20", "T21"}
        Dim columns As New List(Of String) From {"a.sale_id", DWTExport.ShownDate("a.sale_date_full"), "a.book_type_name", "a.sale_method", "a.total_tickets",
            "a.start_ticket", "a.end_ticket"}
        columns.AddRange(DWTExport.Gst("a.invoiced_amount"))
        columns.AddRange(DWTExport.Gst("a.calculated_amount"))
        columns.AddRange({"a.payment_status", "a.comments", "a.payment_comments", "a.seller_name", "a.tb_active", "a.confirmer_name", DWTExport.ShownDate("a.confirmer_date")})
        flags.AddRange(Enumerable.Range(1, 28).Concat({30, 31, 32, 33, 34, 35, 36, 38}).Select(Function(i) "F" & i))
        columns.AddRange(DWTExport.ContactColumns)
        columns.AddRange({DWTExport.ShownDate("a.creation_timestamp"), DWTExport.ShownDate("a.inactive_timestamp"), DWTExport.YesNo("a.active = 1"),
            "a.category_name", "a.segment_name"})
        columns.AddRange({"accommodation_goldcoast1", "accommodation_goldcoast2", "limousine_company", "limousine_driver", "travel_agent",
            "ticketbooks_brisbane", "ticketbooks_goldcoast", "ticketbooks_southbank"}.Select(Function(c) DWTExport.YesNo("a." & c & " = 1")))

        Dim criteria As New Criteria
        criteria.Equal(req, "BookType", "a.book_type_name")
        criteria.Equal(req, "SaleMethod", "a.sale_method")
        criteria.Equal(req, "PaymentStatus", "a.payment_status")
        criteria.Equal(req, "SellerName", "a.seller_name")
        criteria.Equal(req, "TBActive", "a.tb_active")
        If req("TicketNumber") <> "" Then criteria.Add("a.start_ticket <= ? AND a.end_ticket >= ?", CLng(req("TicketNumber")), CLng(req("TicketNumber")))
        criteria.Equal(req, "ContactName", "a.contact_name")
        DWTExport.ContactCriteria(req, criteria)
        criteria.Dates(req, "SaleDate1", "SaleDate2", "a.sale_date_full")
        Return DWTExport.Export(req, source, flags, columns, criteria, "a.sale_id")
    End Function
End Module
