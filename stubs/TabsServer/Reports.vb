Imports System.Net

' Action=Reports: the reports of Tools > Reports, each a web page (frmReports shows it) computed from
' the stored rows: the bookings (Reservations.vb), ticket book sales (TicketBooks.vb) and the data
' warehouse's ticket, card and e-ticket rows. A report of a month range gets Month as "label,first
' day,last day"; the daily takings Dates as the days joined by "|". Sales before November 2011 came
' from QR ticket files, later ones from the Translink system (the TL reports); the TLT2 reports, from
' 2013, add the Go Card and EMV trips.
Public Module Reports

    ' A trip as the travel reports count it: paper tickets, and where asked the card trips, with the
    ' airport station at one end and the line, class and station at the other.
    Private Function Travel(ByVal cards As Boolean) As String
        Dim ends = "CASE direction WHEN 'A' THEN origin WHEN 'S' THEN destination ELSE '' END AS airport, " &
                   "CASE direction WHEN 'A' THEN destination ELSE origin END AS station"
        Dim sql = "SELECT saledate, saletime, tickettype, passengertype, passengers, trips, paidfare AS revenue, line, class, salepoint, " &
                  "direction, " & ends & " FROM (" & DWTQR.TicketSource() & ")"
        If cards Then
            For Each cardSystem In {"GO", "EMV"}
                Dim name = If(cardSystem = "GO", "Go Card", "EMV")
                sql &= " UNION ALL SELECT saledate, saletime, '" & name & "', passengertype, 1, trips, basefare, line, class, '" & name & "', " &
                       "direction, " & ends & " FROM (" & DWTGoCard.CardSource(cardSystem) & ")"
            Next
        End If
        Return sql
    End Function

    Public Function Handle(ByVal req As Request) As String
        Dim subAction = req("SubAction")
        Dim month = req("Month").Split(","c)
        Dim first = If(month.Length = 3, DWT.Stored(month(1)), "")
        Dim last = If(month.Length = 3, DWT.Stored(month(2)), "")
        Dim inMonth = "saledate BETWEEN @p0 AND @p1"
        Dim travelSums = {"SUM(passengers)", "SUM(trips)", Money("SUM(revenue)")}
        Dim travelHeadings = {"Passengers", "Trips", "Revenue (inc GST)"}
        Dim kind = subAction.Replace("TLT2", "").Replace("TL", "")
        Dim source = Travel(subAction.EndsWith("TLT2"))
        Select Case kind
            Case "TravelByLine"
                Return Grouped(req, "Travel By Line - " & month(0), {"Line"}.Concat(travelHeadings), {"line"}, travelSums, source, inMonth, first, last)
            Case "TravelByStation"
                Return Grouped(req, "Travel By All Stations - " & month(0), {"Station"}.Concat(travelHeadings), {"station"}, travelSums, source, inMonth, first, last)
            Case "TravelByAirport"
                Return Grouped(req, "Travel By Airport Stations - " & month(0), {"Airport Station"}.Concat(travelHeadings), {"airport"}, travelSums,
                               source, inMonth & " AND airport <> ''", first, last)
            Case "TravelByHour"
                Return Grouped(req, "Travel By Hour - " & month(0), {"Hour"}.Concat(travelHeadings), {"substr(saletime, 1, 2) || ':00'"}, travelSums, source, inMonth, first, last)
            Case "TravelBySalesPoint"
                Return Grouped(req, "Travel By SalesPoint - " & month(0), {"Sale Point"}.Concat(travelHeadings), {"salepoint"}, travelSums, source, inMonth, first, last)
            Case "TravelByTicketType"
                Return Grouped(req, "Travel By Ticket Type - " & month(0), {"Ticket Type", "Passenger Type"}.Concat(travelHeadings),
                               {"tickettype", "passengertype"}, travelSums, Travel(True), inMonth, first, last)
            Case "CBDvsSuburbanByStation", "SinglesvsReturnsByStation", "CBDvsSuburbanMonthly", "SinglesvsReturnsMonthly"
                ' Each station's (or month's) passengers of the two kinds and their shares.
                Dim cbd = kind.StartsWith("CBD")
                Dim one = If(cbd, "class = 'CBD'", "tickettype = 'Single'"), other = If(cbd, "class = 'Suburban'", "tickettype = 'Return'")
                Dim names = If(cbd, {"CBD", "Suburban"}, {"Singles", "Returns"})
                Dim a = "SUM(CASE WHEN " & one & " THEN passengers ELSE 0 END)", b = "SUM(CASE WHEN " & other & " THEN passengers ELSE 0 END)"
                Dim sums = {a, b, Share(a, a & " + " & b), Share(b, a & " + " & b)}
                Dim headings = {names(0) & " Passengers", names(1) & " Passengers", names(0) & " %", names(1) & " %"}
                Dim title = If(cbd, "CBD vs Suburban", "Singles vs Returns")
                If kind.EndsWith("Monthly") Then
                    Dim monthName = DWTExport.Names("CAST(strftime('%m', saledate) AS INTEGER) - 1", "January", "February", "March", "April", "May", "June",
                                                    "July", "August", "September", "October", "November", "December") & " || ' ' || strftime('%Y', saledate)"
                    Return Grouped(req, title & " Monthly", {"Month"}.Concat(headings), {monthName}, sums, source, "1 = 1", order:="MIN(saledate)")
                End If
                Return Grouped(req, title & " by Station - " & month(0), {"Station"}.Concat(headings), {"station"}, sums, source, inMonth, first, last)
            Case "MultiplePassengers"
                Return Grouped(req, "Multiple Passengers - " & month(0), {"Passengers on Ticket", "Tickets", "Passengers", "Share of Tickets %"}, {"passengers"},
                               {"COUNT(*)", "SUM(passengers)", Share("COUNT(*)", "SUM(COUNT(*)) OVER ()")}, source, inMonth & " AND passengers > 0", first, last)
            Case "MultiplePassengersWeb"
                Return Grouped(req, "Multiple Passengers (Web Bookings) - " & month(0), {"Passengers on Booking", "Bookings", "Passengers", "Share of Bookings %"},
                               {"passengers"}, {"COUNT(*)", "SUM(passengers)", Share("COUNT(*)", "SUM(COUNT(*)) OVER ()")},
                               "SELECT bookingdate AS saledate, " & DWTReservations.PartySize & " AS passengers FROM bookings b WHERE active = 'Y' AND method = 2",
                               inMonth, first, last)
            Case "QRInvoice"
                ' What the QR share of each kind of ticket sold comes to.
                Return Grouped(req, "QR Invoice - " & month(0), {"Ticket Type", "Passenger Type", "Tickets", "Passengers"}.Concat({"QR Fare (no GST)", "GST", "QR Fare (inc GST)"}),
                               {"tickettype", "passengertype"}, {"SUM(CASE WHEN passengers < 0 THEN -1 ELSE 1 END)", "SUM(passengers)"}.Concat(DWTExport.Gst("SUM(qrfare)")),
                               DWTQR.TicketSource(), inMonth, first, last)
            Case "BalanceSheet" : Return NettRevenue(req, month(0), first, last, subAction.EndsWith("TLT2"))
            Case "DailyTakings"
                Dim days = req("Dates").Split("|"c).Select(AddressOf DWT.Stored).ToList()
                Return Grouped(req, "Daily Takings: " & req("Dates").Split("|"c).First() & " - " & req("Dates").Split("|"c).Last(),
                               {"Date", "Sale Point", "Sales", "Takings (no GST)", "GST", "Takings (inc GST)"}, {DWTExport.ShownDate("saledate"), "salepoint"},
                               {"SUM(CASE WHEN passengers < 0 THEN -1 ELSE 1 END)"}.Concat(DWTExport.Gst("SUM(paidfare)")), DWTQR.TicketSource(), inMonth, days.Min(), days.Max(),
                               "saledate, salepoint")
            Case "PaperTicketYield"
                Dim dates = req("Dates").Split("|"c)
                Return Grouped(req, "Paper Ticket Yield: " & dates(0) & " - " & dates(1), {"Ticket Type", "Passenger Type", "Tickets", "Trips", "Revenue (inc GST)", "Yield per Trip"},
                               {"tickettype", "passengertype"}, {"SUM(CASE WHEN passengers < 0 THEN -1 ELSE 1 END)", "SUM(trips)", Money("SUM(paidfare)"),
                               Money("IFNULL(SUM(paidfare) / NULLIF(SUM(trips), 0), 0)")}, DWTQR.TicketSource(), inMonth, DWT.Stored(dates(0)), DWT.Stored(dates(1)))
            Case "MarketShareAnalysis" : Return MarketShare(req)
            Case "OfflineSales"
                ' The bookings not made on the web, by their market segment.
                Return Grouped(req, "Offline Sales", {"Market Category", "Market Segment", "Bookings", "Passenger Trips", "Revenue (inc GST)"},
                               {"category", "segment"}, {"COUNT(*)", "SUM(trips)", Money("SUM(revenue)")},
                               "SELECT " & DWTReservations.BookingCategory & " AS category, IFNULL(ms.segment_name, 'None') AS segment, " & DWTReservations.PartySize &
                               " * (SELECT COUNT(*) FROM trips t WHERE t.bookingid = b.id) AS trips, b.amount AS revenue FROM bookings b " & DWTReservations.AgentJoin &
                               " WHERE b.active = 'Y' AND b.method <> 2", "1 = 1")
            Case "CustomerSalesCBD"
                Return Grouped(req, "Customer Sales History - CBD Ticket Books", {"Customer", "Sales", "Tickets", "Invoiced (inc GST)", "First Sale", "Last Sale"},
                               {"c.contact_name"}, {"COUNT(*)", "SUM(s.total_tickets)", Money("SUM(s.invoiced_amount)"), DWTExport.ShownDate("MIN(s.sale_date_full)"),
                               DWTExport.ShownDate("MAX(s.sale_date_full)")}, "SELECT * FROM ticket_book_sales", "s.tb_active = 'Y' AND s.book_type = 0",
                               from:="ticket_book_sales s JOIN contacts c ON c.contact_id = s.contact_id")
            Case "CustomerSalesCBDCount"
                ' Each customer's CBD tickets sold and those the gates have scanned.
                Dim used = "(SELECT COUNT(DISTINCT x.ticketnumber) FROM dwt_ticket_scans x WHERE CAST(x.ticketnumber AS INTEGER) BETWEEN s.start_ticket AND s.end_ticket)"
                Return Grouped(req, "Customer Sales History - CBD Ticket Books Trip Count", {"Customer", "Tickets Sold", "Tickets Travelled", "Tickets Unused"},
                               {"c.contact_name"}, {"SUM(s.total_tickets)", "SUM(" & used & ")", "SUM(s.total_tickets - " & used & ")"}, "", "s.tb_active = 'Y' AND s.book_type = 0",
                               from:="ticket_book_sales s JOIN contacts c ON c.contact_id = s.contact_id")
            Case "CustomerSalesAC", "CustomerSalesSP", "CustomerSalesBP"
                ' Each travel agent's bookings of the product; those without one are direct.
                Dim products = If(kind = "CustomerSalesAC", "0 AND 3", If(kind = "CustomerSalesSP", "10 AND 14", "22 AND 22"))
                Dim name = If(kind = "CustomerSalesAC", "Jalnonia Connect", If(kind = "CustomerSalesSP", "SmartPass", "BrisbanePass"))
                Return Grouped(req, "Customer Sales History - " & name, {"Customer", "Bookings", "Passengers", "Revenue (inc GST)"},
                               {"CASE b.travelagent WHEN 'None' THEN 'Direct' ELSE b.travelagent END"}, {"COUNT(*)", "SUM(" & DWTReservations.PartySize & ")", Money("SUM(b.amount)")},
                               "", "b.active = 'Y' AND b.servicetype BETWEEN " & products, from:="bookings b")
        End Select
        Return Request.Failed("Unknown Reports sub-action " & subAction)
    End Function

    Private Function Money(ByVal amount As String) As String
        Return "printf('%.2f', " & amount & ")"
    End Function

    Private Function Share(ByVal part As String, ByVal whole As String) As String
        Return "printf('%.2f', IFNULL(100.0 * (" & part & ") / NULLIF(" & whole & ", 0), 0))"
    End Function

    ' A report of the sums by group of the rows (of a source, or the tables in from) that meet the
    ' condition, in group order, with their total.
    Private Function Grouped(ByVal req As Request, ByVal title As String, ByVal headings As IEnumerable(Of String), ByVal groups As String(),
                             ByVal sums As IEnumerable(Of String), ByVal source As String, ByVal condition As String, ByVal first As String,
                             ByVal last As String, Optional ByVal order As String = "", Optional ByVal from As String = "") As String
        Return Grouped(req, title, headings, groups, sums, source, condition, {first, last}, order, from)
    End Function

    Private Function Grouped(ByVal req As Request, ByVal title As String, ByVal headings As IEnumerable(Of String), ByVal groups As String(),
                             ByVal sums As IEnumerable(Of String), ByVal source As String, ByVal condition As String, Optional ByVal args As Object() = Nothing,
                             Optional ByVal order As String = "", Optional ByVal from As String = "") As String
        If args Is Nothing Then args = {}
        Dim table = If(from <> "", from, "(" & source & ")")
        Dim byGroup = String.Join(", ", Enumerable.Range(1, groups.Length))
        Dim rows = req.Query("SELECT " & String.Join(", ", groups.Concat(sums)) & " FROM " & table & " WHERE " & condition &
                             " GROUP BY " & byGroup & " ORDER BY " & If(order <> "", order, byGroup), args)
        If rows.Count > 0 Then
            rows.Add(req.Query("SELECT 'Total'" & String.Concat(groups.Skip(1).Select(Function(g) ", ''")) & ", " & String.Join(", ", sums) &
                               " FROM " & table & " WHERE " & condition, args)(0))
        End If
        Return Request.Ok(Page(title, headings, rows))
    End Function

    ' The page frmReports shows and File > Save Report writes.
    Private Function Page(ByVal title As String, ByVal headings As IEnumerable(Of String), ByVal rows As List(Of Object())) As String
        Dim html As New Text.StringBuilder
        html.Append("<html><head><title>" & WebUtility.HtmlEncode(title) & "</title></head><body><h2>" & WebUtility.HtmlEncode(title) & "</h2>")
        If rows.Count = 0 Then Return html.Append("<p>There are no matching rows in the database!</p></body></html>").ToString()
        html.Append("<table border=""1"" cellpadding=""3""><tr>" & String.Concat(headings.Select(Function(h) "<th>" & WebUtility.HtmlEncode(h) & "</th>")) & "</tr>")
        For Each row In rows
            html.Append("<tr>" & String.Concat(row.Select(Function(v) "<td>" & WebUtility.HtmlEncode(If(IsDBNull(v), "", v.ToString())) & "</td>")) & "</tr>")
        Next
        Return html.Append("</table></body></html>").ToString()
    End Function

    ' What each source brought in over the month: the gross amount, what went to others (QR's share
    ' of a ticket, Translink's of a card trip, an agent's commission) and the nett.
    Private Function NettRevenue(ByVal req As Request, ByVal label As String, ByVal first As String, ByVal last As String, ByVal cards As Boolean) As String
        Dim sources As New List(Of String) From {
            "SELECT 1 AS n, 'Paper Tickets' AS source, paidfare AS gross, qrfare AS deducted FROM dwt_tickets WHERE saledate BETWEEN @p0 AND @p1",
            "SELECT 4, 'Reservations', amount, amount - nett FROM bookings WHERE active = 'Y' AND bookingdate BETWEEN @p0 AND @p1",
            "SELECT 5, 'Ticket Books', invoiced_amount, 0 FROM ticket_book_sales WHERE tb_active = 'Y' AND substr(sale_date_full, 1, 10) BETWEEN @p0 AND @p1"}
        If cards Then
            sources.Add("SELECT CASE system WHEN 'GO' THEN 2 ELSE 3 END, CASE system WHEN 'GO' THEN 'Go Card Trips' ELSE 'EMV Trips' END, basefare, " &
                        "basefare - jalnoniarevenue FROM dwt_cardtrips WHERE saledate BETWEEN @p0 AND @p1")
        End If
        Return Grouped(req, "Nett Revenue - " & label, {"Source", "Gross (inc GST)", "Deductions (inc GST)", "Nett (inc GST)", "Nett (no GST)"},
                       {"source"}, {Money("SUM(gross)"), Money("SUM(deducted)"), Money("SUM(gross - deducted)"), Money("round(SUM(gross - deducted) / 1.1, 2)")},
                       String.Join(" UNION ALL ", sources), "1 = 1", first, last, "MIN(n)")
    End Function

    ' The airport trips of the month up to ThisDate, by how they were paid.
    Private Function MarketShare(ByVal req As Request) As String
        Dim last = DWT.Stored(req("ThisDate"))
        Dim first = last.Substring(0, 8) & "01"
        Dim trips = "SELECT 1 AS n, 'Paper Tickets' AS medium, trips FROM dwt_tickets WHERE saledate BETWEEN @p0 AND @p1 " &
            "UNION ALL SELECT CASE system WHEN 'GO' THEN 2 ELSE 3 END, CASE system WHEN 'GO' THEN 'Go Card' ELSE 'EMV' END, trips FROM dwt_cardtrips " &
            "WHERE saledate BETWEEN @p0 AND @p1 UNION ALL SELECT 4, 'E-Tickets', COUNT(*) FROM dwt_ticket_scans x JOIN dwt_etickets e " &
            "ON e.ticketnumber = x.ticketnumber WHERE x.traveldate BETWEEN @p0 AND @p1 UNION ALL SELECT 5, 'Reservations', " & DWTReservations.PartySize &
            " FROM trips t JOIN bookings b ON b.id = t.bookingid WHERE b.active = 'Y' AND b.servicetype NOT BETWEEN 31 AND 34 AND t.traveldate BETWEEN @p0 AND @p1"
        Return Grouped(req, "Market Share Analysis: " & DWT.Shown(first) & " - " & req("ThisDate"), {"Medium", "Trips", "Share %"}, {"medium"},
                       {"SUM(trips)", Share("SUM(trips)", "SUM(SUM(trips)) OVER ()")}, trips, "trips <> 0", first, last, "MIN(n)")
    End Function
End Module
