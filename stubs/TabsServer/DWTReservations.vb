' Action=DWTReservations: the data warehouse's listings of the bookings that the reservation window
' keeps (Reservations.vb): the itemised listing, the monthly totals, arrivals, the web mailing list,
' donations and SmartPass vouchers; also external product sales (Finance.vb), the postcode captures
' (ReservationUtils.Postcodes.vb) by month, and the staff names the green ticket listing offers. What the
' web booking site adds to a booking (its promo code, a donation and how it was paid) reaches the
' real server from that site, and here comes from webbookings.sql.
Public Module DWTReservations
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS dwt_web_bookings (bookingid INTEGER PRIMARY KEY, promocode TEXT NOT NULL DEFAULT '', " &
        "donation REAL NOT NULL DEFAULT 0, paymentmethod TEXT NOT NULL DEFAULT '');"

    ' The products by service code (frmReservation's JourneyType), as the itemised listing names them.
    Public ReadOnly Products As New Dictionary(Of Integer, String) From {
        {0, "Single Jalnonia Connect - Airport"}, {1, "Single Jalnonia Connect - Gold Coast"}, {2, "Return Jalnonia Connect - Airport"},
        {3, "Return Jalnonia Connect - Gold Coast"}, {8, "Single QR Suburban"}, {9, "Return QR Suburban"}, {10, "3 Day SmartPass"},
        {11, "5 Day SmartPass"}, {12, "7 Day SmartPass"}, {13, "10 Day SmartPass"}, {14, "14 Day SmartPass"},
        {15, "Single Terminal Transfer"}, {16, "Return Terminal Transfer"}, {17, "3 Day FunPass"}, {18, "5 Day FunPass"},
        {19, "7 Day FunPass"}, {20, "10 Day FunPass"}, {21, "14 Day FunPass"}, {22, "BrisbanePass"}, {30, "ToowoombaPass"},
        {31, "Single E-Ticket Airport to Station"}, {32, "Single E-Ticket Station to Airport"},
        {33, "Return E-Ticket Airport to Station"}, {34, "Return E-Ticket Station to Airport"}}

    Public ReadOnly ProductName As String = "CASE b.servicetype" & String.Concat(Products.Select(Function(p) " WHEN " & p.Key & " THEN '" & p.Value & "'")) & " ELSE 'Old Service' END"
    Public ReadOnly MethodName As String = DWTExport.Names("b.method", "Phone", "Email", "Web", "Fax", "Walk-Up", "Unannounced Voucher")
    Public ReadOnly StatusName As String = DWTExport.Names("b.paymentstatus", "Paid", "Unpaid", "Invoiced", "Reconciled", "Refunded", "Cancelled", "Not Applicable")

    ' A booking's travel agent or affiliate contact, with its market category and segment; a booking
    ' without one falls in the category of its sale method.
    Public Const AgentJoin As String =
        "LEFT JOIN contacts c ON c.contact_id = (SELECT MIN(contact_id) FROM contacts WHERE contact_name = b.travelagent) " &
        "LEFT JOIN market_categories mc ON mc.category_id = c.category_id LEFT JOIN market_segments ms ON ms.segment_id = c.segment_id"
    Public Const BookingCategory As String = "COALESCE(mc.category_name, CASE b.method WHEN 2 THEN 'Website' WHEN 4 THEN 'Walk-Up' ELSE 'Phone' END)"
    Public Const PartySize As String = "(IFNULL(b.adults, 0) + IFNULL(b.children, 0) + IFNULL(b.concession, 0) + IFNULL(b.infants, 0))"

    ' The amounts of a booking (GST included) under the names the listing sorts by; the operator
    ' charges are the amount of the operator's own products.
    Private ReadOnly amounts As String(,) = {
        {"total_charge", "b.amount"}, {"calculated_charge", "b.fare"}, {"commission", "b.amount - b.nett"}, {"invoiced_amount", "b.nett"},
        {"upgrade_amount", "IFNULL((SELECT SUM(x.amount) FROM transactions x WHERE x.bookingid = b.id AND x.type = 1), 0)"},
        {"conxion1_charge", "0"}, {"conxion2_charge", "0"},
        {"jalnoniadirect_charge", "CASE WHEN b.servicetype BETWEEN 4 AND 7 THEN b.amount ELSE 0 END"},
        {"smartpass_charge", "CASE WHEN b.servicetype BETWEEN 10 AND 14 THEN b.amount ELSE 0 END"},
        {"funpass_charge", "CASE WHEN b.servicetype BETWEEN 17 AND 21 THEN b.amount ELSE 0 END"},
        {"limo1_charge", "0"}, {"limo2_charge", "0"},
        {"brisbanepass_charge", "CASE WHEN b.servicetype = 22 THEN b.amount ELSE 0 END"},
        {"toowoombapass_charge", "CASE WHEN b.servicetype = 30 THEN b.amount ELSE 0 END"}}

    Public Function Handle(ByVal req As Request) As String
        Select Case req("SubAction")
            Case "LoadItemised"
                ' Travel agents, creators, market categories, affiliates and promo codes, a line each.
                Return Request.Ok(String.Join(vbLf, {
                    "SELECT contact_name FROM contacts WHERE travel_agent = 1 AND active = 1 ORDER BY 1",
                    "SELECT fullname FROM users ORDER BY 1", "SELECT category_name FROM market_categories ORDER BY 1",
                    "SELECT contact_name FROM contacts WHERE afiliate_program = 1 AND active = 1 ORDER BY 1",
                    "SELECT DISTINCT promocode FROM dwt_web_bookings WHERE promocode <> '' ORDER BY 1"}.Select(
                    Function(sql) String.Join("|", req.Query(sql).Select(Function(r) r(0).ToString())))))
            Case "LoadArrivals"
                ' The staff who may have processed green tickets.
                Return Request.Ok(String.Join("|", req.Query("SELECT fullname FROM users ORDER BY 1").Select(Function(r) r(0).ToString())))
            Case "ReservationsItemised" : Return Itemised(req)
            Case "ReservationsMonthly"
                ' Each month's passenger trips and revenue of the active bookings, by market segment.
                Return Request.Ok(DWTExport.Periods(req, req.Query("SELECT b.bookingdate, IFNULL(ms.segment_name, 'None'), " & PartySize &
                    " * (SELECT COUNT(*) FROM trips t WHERE t.bookingid = b.id), b.amount FROM bookings b " & AgentJoin & " WHERE b.active = 'Y'"), 1))
            Case "Arrivals" : Return Arrivals(req)
            Case "WebMailingList"
                ' Each address that web bookings in the range gave: its latest name and booking date, and its bookings.
                Dim criteria = Booked(req)
                Return Request.Ok(DWTExport.Lines(req.Query("SELECT a.email, (SELECT x.partyname FROM bookings x WHERE x.email = a.email ORDER BY x.id DESC LIMIT 1), " &
                    DWTExport.ShownDate("MAX(a.bookingdate)") & ", COUNT(*) FROM bookings a WHERE a.method = 2 AND a.email <> '' AND " & criteria.Text &
                    " GROUP BY a.email ORDER BY a.email", criteria.Args.ToArray())))
            Case "ReservationsDonations"
                Dim criteria = Booked(req)
                Return Request.Ok(DWTExport.Lines(req.Query("SELECT a.id, " & DWTExport.ShownDate("a.bookingdate") & ", w.paymentmethod, printf('%.2f', w.donation) " &
                    "FROM bookings a JOIN dwt_web_bookings w ON w.bookingid = a.id WHERE w.donation > 0 AND " & criteria.Text & " ORDER BY a.id", criteria.Args.ToArray())))
            Case "SmartPassVouchers"
                Dim criteria = Booked(req)
                Return Request.Ok(DWTExport.Lines(req.Query("SELECT a.id, " & DWTExport.ShownDate("a.bookingdate") & ", " & ProductName.Replace("b.", "a.") &
                    ", a.voucher, a.partyname, printf('%.2f', a.amount) FROM bookings a WHERE a.servicetype BETWEEN 10 AND 14 AND a.active = 'Y' AND " &
                    criteria.Text & " ORDER BY a.id", criteria.Args.ToArray())))
            Case "ExternalVouchers"
                Dim criteria As New Criteria
                criteria.Dates(req, "BookingDate1", "BookingDate2", "a.saledate")
                Return Request.Ok(DWTExport.Lines(req.Query("SELECT " & DWTExport.ShownDate("a.saledate") & ", c.contact_name, printf('%.2f', a.amount), " &
                    "printf('%.2f', a.commission), IFNULL(u.fullname, '') FROM external_sales a JOIN contacts c ON c.contact_id = a.contact_id " &
                    "LEFT JOIN users u ON u.id = a.userid WHERE " & criteria.Text & " ORDER BY a.saledate, a.id", criteria.Args.ToArray())))
            Case "PostcodesMonthly"
                ' Each month's captures of each postcode, or of each country a visitor gave.
                Return Request.Ok(DWTExport.Periods(req, req.Query("SELECT capturedate, CASE WHEN postcode <> '' THEN postcode ELSE country END, 1 FROM postcodes"), 1))
        End Select
        Return Request.Failed("Unknown DWTReservations sub-action " & req("SubAction"))
    End Function

    ' The bookings made in the BookingDate1 to BookingDate2 range.
    Private Function Booked(ByVal req As Request) As Criteria
        Dim criteria As New Criteria
        criteria.Dates(req, "BookingDate1", "BookingDate2", "a.bookingdate")
        Return criteria
    End Function

    ' The columns of a leg, named trip1_ or trip2_ as the listing sorts them. An airport product's
    ' first leg leaves the airport, a city or Gold Coast product's comes to it.
    Private Function Trip(ByVal leg As Integer) As String
        Dim t = "t" & leg, n = "trip" & leg & "_"
        Dim fromAirport = If(leg = 1, "(0, 2, 4, 6, 31, 33)", "(1, 3, 5, 7, 32, 34)")
        Dim toAirport = If(leg = 1, "(1, 3, 5, 7, 32, 34)", "(0, 2, 4, 6, 31, 33)")
        Return t & ".id AS " & n & "id, " & t & ".traveldate AS " & n & "travel_date_full, CASE " & t & ".terminal WHEN 'I' THEN 'International' " &
               "WHEN 'D' THEN 'Domestic' ELSE '' END AS " & n & "terminal, " & t & ".flightnumber AS " & n & "flight_number, " &
               t & ".flighttime AS " & n & "flight_time, " & t & ".station AS " & n & "station, '' AS " & n & "car_type, " &
               "CASE WHEN " & t & ".id IS NULL THEN '' WHEN b.servicetype IN " & fromAirport & " THEN 'From Airport' WHEN b.servicetype IN " & toAirport &
               " THEN 'To Airport' ELSE '' END AS " & n & "travel_direction, " & t & ".accommodation AS " & n & "accommodation_name, " &
               t & ".address1 AS " & n & "address1, " & t & ".address2 AS " & n & "address2, " & t & ".suburb AS " & n & "suburb, " &
               "CASE WHEN " & t & ".id IS NULL THEN '' ELSE 'No' END AS " & n & "conxion"
    End Function

    ' A booking with every column the listing offers, under the names it sorts by.
    Public Function BookingSource() As String
        Dim money As New List(Of String)
        For i = 0 To amounts.GetUpperBound(0)
            money.Add(amounts(i, 1) & " AS " & amounts(i, 0))
        Next
        Dim inner = "SELECT b.id AS booking_id, IFNULL(u.fullname, '') AS creator, b.bookingdate AS booking_date_full, " &
            "(SELECT MAX(h.histdate) FROM history h WHERE h.bookingid = b.id AND h.action LIKE 'Booking cancelled%') AS cancellation_date_full, " &
            "b.cancelcomments AS cancellationcomments, CASE b.active WHEN 'Y' THEN 'Yes' ELSE 'No' END AS active, b.travelagent AS travel_agent, " &
            "IFNULL(c.travel_agent, 0) AS is_agent, " & BookingCategory & " AS market_category, IFNULL(ms.segment_name, 'None') AS market_segment, " &
            MethodName & " AS sale_method, b.method, " & ProductName & " AS product_name, b.voucher, b.partyname AS party_name, " &
            "IFNULL(b.adults, 0) AS adults, IFNULL(b.concession, 0) AS concession, IFNULL(b.children, 0) AS children, IFNULL(b.infants, 0) AS infants, " &
            "b.conference, b.phone, b.mobile, b.email, b.passengercomments AS passenger_comments, IFNULL(w.promocode, '') AS promo_code, " &
            Trip(1) & ", " & Trip(2) & ", " & String.Join(", ", money) & ", " & StatusName & " AS payment_status, b.paymentcomments AS payment_comments " &
            "FROM bookings b LEFT JOIN users u ON u.id = b.userid " & AgentJoin & " LEFT JOIN trips t1 ON t1.bookingid = b.id AND t1.leg = 1 " &
            "LEFT JOIN trips t2 ON t2.bookingid = b.id AND t2.leg = 2 LEFT JOIN dwt_web_bookings w ON w.bookingid = b.id"
        Dim gst As New List(Of String)
        For i = 0 To amounts.GetUpperBound(0)
            Dim name = amounts(i, 0)
            gst.Add("round(" & name & " / 1.1, 2) AS " & name & "_nogst, " & name & " - round(" & name & " / 1.1, 2) AS " & name & "_gst")
        Next
        Return "SELECT *, " & String.Join(", ", gst) & " FROM (" & inner & ")"
    End Function

    ' The itemised listing: T1 to T22, T95 (promo code), T23 to T48 (the two legs), then T49 to T92
    ' (the amounts, each without GST, the GST and with it, with the payment status and comments
    ' after the invoiced amount), in the screen's heading order.
    Private Function Itemised(ByVal req As Request) As String
        Dim columns As New List(Of String) From {
            "a.booking_id", "a.creator", DWTExport.ShownDate("a.booking_date_full"), DWTExport.ShownDate("a.cancellation_date_full"),
            "a.cancellationcomments", "a.active", "a.travel_agent", "a.market_category", "a.market_segment", "a.sale_method", "a.product_name",
            "a.voucher", "a.party_name", "a.adults", "a.concession", "a.children", "a.infants", "a.conference", "a.phone", "a.mobile",
            "a.email", "a.passenger_comments"}
        Dim flags = Enumerable.Range(1, 22).Select(Function(i) "T" & i).ToList()
        flags.Add("T95")
        columns.Add("a.promo_code")
        For leg = 1 To 2
            Dim n = "a.trip" & leg & "_"
            columns.AddRange({n & "id", DWTExport.ShownDate(n & "travel_date_full"), n & "terminal", n & "flight_number", n & "flight_time",
                              n & "station", n & "car_type", n & "travel_direction", n & "accommodation_name", n & "address1",
                              n & "address2", n & "suburb", n & "conxion"})
        Next
        For i = 0 To amounts.GetUpperBound(0)
            columns.AddRange(DWTExport.Gst("a." & amounts(i, 0)))
            If amounts(i, 0) = "invoiced_amount" Then columns.AddRange({"a.payment_status", "a.payment_comments"})
        Next
        flags.AddRange(Enumerable.Range(23, 70).Select(Function(i) "T" & i))

        Dim criteria As New Criteria
        Select Case req("TravelAgent")
            Case ""
            Case "Any Travel Agent" : criteria.Add("a.is_agent = 1")
            Case "No Travel Agent" : criteria.Add("a.travel_agent = 'None'")
            Case Else : criteria.Equal(req, "TravelAgent", "a.travel_agent")
        End Select
        criteria.Equal(req, "Affiliate", "a.travel_agent")
        Dim product = req("Product")
        If product.StartsWith("Any ") Then
            criteria.Add("a.product_name LIKE ?", "%" & product.Substring(4).Replace(" Product", "") & "%")
        Else
            criteria.Equal(req, "Product", "a.product_name")
        End If
        If req("SaleMethod") = "Any Pre-Booked Method" Then
            criteria.Add("a.method <> 4")
        Else
            criteria.Equal(req, "SaleMethod", "a.sale_method")
        End If
        criteria.Equal(req, "PaymentStatus", "a.payment_status")
        criteria.Equal(req, "Creator", "a.creator")
        criteria.Equal(req, "Category", "a.market_category")
        criteria.Equal(req, "Active", "a.active")
        criteria.Equal(req, "PromoCode", "a.promo_code")
        criteria.Dates(req, "BookingDate1", "BookingDate2", "a.booking_date_full")
        ' A booking travels in the range when either leg does.
        Dim first = If(req("TravelDate1") = "", "0000-00-00", DWT.Stored(req("TravelDate1")))
        Dim last = If(req("TravelDate2") = "", "9999-99-99", DWT.Stored(req("TravelDate2")))
        criteria.Add("(a.trip1_travel_date_full BETWEEN ? AND ? OR a.trip2_travel_date_full BETWEEN ? AND ?)", first, last, first, last)
        Return DWTExport.Export(req, BookingSource(), flags, columns, criteria, "a.booking_id")
    End Function

    ' The legs that leave the airport in the TravelDate range, by flight time: the passengers to meet.
    Private Function Arrivals(ByVal req As Request) As String
        Dim days = DWTExport.RangeDays(req)
        Dim rows = req.Query("SELECT " & DWTExport.ShownDate("t.traveldate") & ", t.flightnumber, t.flighttime, b.id, b.partyname, " & PartySize & ", " &
            "CASE WHEN t.station <> '' THEN t.station ELSE t.accommodation END, t.suburb FROM trips t JOIN bookings b ON b.id = t.bookingid " &
            "WHERE b.active = 'Y' AND t.traveldate BETWEEN @p0 AND @p1 AND (t.leg = 1 AND b.servicetype IN (0, 2, 4, 6, 31, 33) " &
            "OR t.leg = 2 AND b.servicetype IN (1, 3, 5, 7, 32, 34)) ORDER BY t.traveldate, t.flighttime, b.id", days(0), days(1))
        Return Request.Ok(DWTExport.Lines(rows))
    End Function
End Module
