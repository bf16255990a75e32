' Action=Reservations, the sub-actions of the reservation searches, conferences and end of month
' screens: they find and total the bookings of Reservations.vb (bookings, trips, passengers) and
' keep the conferences that a booking carries by name.
Partial Public Class Reservations
    Public Const ResvTables As String =
        "CREATE TABLE IF NOT EXISTS conferences (id INTEGER PRIMARY KEY, name TEXT NOT NULL UNIQUE COLLATE NOCASE);"

    ' A booking as the search screens list it: number|service|party name|first travel date|active.
    Private Const Match As String = "SELECT b.id, b.servicetype, b.partyname, ifnull(t.traveldate, ''), b.active FROM bookings b " &
        "LEFT JOIN trips t ON t.bookingid = b.id AND t.leg = 1 WHERE "

    Public Shared Function Resv(ByVal req As Request) As String
        ' Dates and names come as the screens send them: dd/MM/yyyy, "&" as "|".
        Select Case req("ResAction")
            Case "SearchNumber"
                Return Request.Ok(If(req.Query("SELECT id FROM bookings WHERE id = @p0", req("BookingNumber")).Count = 0, "0", req("BookingNumber")))
            Case "SearchETicket"
                ' E-tickets reach the server from the web booking site (DWTETicket.vb's dwt_etickets).
                Dim ticket = req.Query("SELECT bookingid FROM dwt_etickets WHERE ticketnumber = @p0 AND bookingid <> ''", req("TicketNumber"))
                If ticket.Count = 0 Then Return Request.Failed("This e-ticket number does not exist!")
                Return Request.Ok(ticket(0)(0).ToString())
            Case "SearchName"
                Return Matches(req, "(b.partyname LIKE '%' || @p0 || '%' OR EXISTS (SELECT 1 FROM passengers p WHERE p.bookingid = b.id " &
                    "AND p.name LIKE '%' || @p0 || '%'))" & Between(req), req("Name"))
            Case "ListAgents"
                Return Request.Ok(String.Join(vbLf, req.Query("SELECT DISTINCT travelagent FROM bookings WHERE travelagent <> 'None' " &
                    "ORDER BY travelagent").Select(Function(r) r(0).ToString())))
            Case "SearchAgent"
                Return Matches(req, "b.travelagent = @p0" & Between(req), req("TravelAgent").Replace("|", "&"))
            Case "SearchVoucher"
                Return Matches(req, "b.voucher = @p0 AND b.voucher <> ''", req("Voucher"))
            Case "SearchTravelDate"
                Return Matches(req, "EXISTS (SELECT 1 FROM trips x WHERE x.bookingid = b.id AND x.traveldate = @p0)", ReservationUtils.Stored(req("TravelDate")))
            Case "SearchBookingDate"
                Return Matches(req, "b.bookingdate = @p0", ReservationUtils.Stored(req("BookingDate")))
            Case "SearchConference"
                Return Matches(req, "b.conference = @p0", req("Conference").Replace("|", "&"))
            Case "ListConferences"
                Return Request.Ok(String.Join(vbLf, req.Query("SELECT name FROM conferences ORDER BY name").Select(Function(r) r(0).ToString())))
            Case "LoadConferences"
                Return Request.Ok(String.Join(vbLf, req.Query("SELECT c.id, c.name, (SELECT count(*) FROM bookings b WHERE b.active = 'Y' AND " &
                    "b.conference = c.name) FROM conferences c ORDER BY c.name").Select(Function(r) String.Join("|", r))))
            Case "AddConference", "ChangeConference"
                Return SaveConference(req, req("Conference").Trim())
            Case "DeleteConference"
                req.Execute("DELETE FROM conferences WHERE id = @p0", req("ConferenceID"))
                Return Request.Ok("")
            Case "EndOfMonth"
                Return MonthBookings(req, "travel_agent", "b.nett")
            Case "AffiliateEOM"
                Return MonthBookings(req, "afiliate_program", "b.amount - b.nett")
        End Select
        Return Request.Failed("Unknown Reservations action " & req("ResAction"))
    End Function

    ' The matches ordered by first travel date; @p0 is the value, @p1 and @p2 the optional StartDate and EndDate.
    Private Shared Function Matches(ByVal req As Request, ByVal where As String, ByVal value As String) As String
        Dim rows = req.Query(Match & where & " ORDER BY t.traveldate, b.id", value, ReservationUtils.Stored(req("StartDate")), ReservationUtils.Stored(req("EndDate")))
        Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) r(0) & "|" & r(1) & "|" & r(2) & "|" & ReservationUtils.Shown(r(3)) & "|" & r(4))))
    End Function

    Private Shared Function Between(ByVal req As Request) As String
        Return If(req("StartDate") = "", "", " AND t.traveldate >= @p1") & If(req("EndDate") = "", "", " AND t.traveldate <= @p2")
    End Function

    ' A new conference (its id back) or a new name for ConferenceID, which the bookings carrying the
    ' old name take too. Names are unique whatever their case.
    Private Shared Function SaveConference(ByVal req As Request, ByVal name As String) As String
        If name = "" Then Return Request.Failed("A conference name has not been entered!")
        If req.Query("SELECT id FROM conferences WHERE name = @p0 AND id IS NOT @p1", name, req("ConferenceID")).Count > 0 Then Return Request.Failed("This conference is already listed!")
        If req("ResAction") = "AddConference" Then
            req.Execute("INSERT INTO conferences (name) VALUES (@p0)", name)
            Return Request.Ok(req.Query("SELECT last_insert_rowid()")(0)(0).ToString())
        End If
        Dim old = req.Query("SELECT name FROM conferences WHERE id = @p0", req("ConferenceID"))
        If old.Count = 0 Then Return Request.Failed("This conference no longer exists!")
        req.Execute("UPDATE bookings SET conference = @p0 WHERE conference = @p1", name, old(0)(0))
        req.Execute("UPDATE conferences SET name = @p0 WHERE id = @p1", name, req("ConferenceID"))
        Return Request.Ok("")
    End Function

    ' The active bookings of Month/Year (first travel date) made through a contact of the given
    ' class: number|contact|travel date|party name|service|amount|nett or commission.
    Private Shared Function MonthBookings(ByVal req As Request, ByVal contactClass As String, ByVal lastColumn As String) As String
        Dim month = New Date(CInt(req("Year")), CInt(req("Month")), 1).ToString("yyyy-MM")
        Dim rows = req.Query("SELECT b.id, b.travelagent, t.traveldate, b.partyname, b.servicetype, printf('%.2f', b.amount), " &
            "printf('%.2f', " & lastColumn & ") FROM bookings b " &
            "JOIN trips t ON t.bookingid = b.id AND t.leg = 1 WHERE b.active = 'Y' AND substr(t.traveldate, 1, 7) = @p0 AND b.travelagent IN " &
            "(SELECT contact_name FROM contacts WHERE " & contactClass & " = 1) ORDER BY b.travelagent, t.traveldate, b.id", month)
        Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) r(0) & "|" & r(1) & "|" & ReservationUtils.Shown(r(2)) & "|" & r(3) & "|" & r(4) & "|" & r(5) & "|" & r(6))))
    End Function
End Class
