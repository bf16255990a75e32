' Action=ReservationUtils: the stop-sell travel dates, on which no booking or walk-up sale is
' made, and the check that the reservation form, the walk-up sale and the kiosk make against them
' and against the trackwork dates, which Timetable's trackwork sub-actions keep here (Trackwork).
Partial Public Class ReservationUtils
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS stopsell (id INTEGER PRIMARY KEY, stopdate TEXT NOT NULL, reason TEXT NOT NULL);" &
        "CREATE TABLE IF NOT EXISTS trackwork (id INTEGER PRIMARY KEY, trackdate TEXT NOT NULL, url TEXT NOT NULL);"

    Public Shared Function Handle(ByVal req As Request) As String
        Select Case req("SubAction")
            Case "ListStopSell"
                Dim rows = req.Query("SELECT id, stopdate, reason FROM stopsell ORDER BY stopdate, id")
                Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) r(0) & "|" & Shown(r(1)) & "|" & r(2))))
            Case "AddStopSell"
                req.Execute("INSERT INTO stopsell (stopdate, reason) VALUES (@p0, @p1)", Stored(req("StopSellDate")), req("Reason").Replace("|", "&"))
                Return Request.Ok(req.Query("SELECT last_insert_rowid()")(0)(0).ToString())
            Case "DeleteStopSell"
                If req.Execute("DELETE FROM stopsell WHERE id = @p0", req("DateID")) = 0 Then Return Request.Failed("This stop-sell date no longer exists!")
                Return Request.Ok("")
            Case "BookingsStopSell"
                ' The active bookings with a trip that day (Reservations.vb): number|service|party name.
                Dim rows = req.Query("SELECT DISTINCT b.id, b.servicetype, b.partyname FROM bookings b JOIN trips t ON t.bookingid = b.id " &
                    "WHERE b.active = 'Y' AND t.traveldate = @p0 ORDER BY b.id", Stored(req("StopSellDate")))
                Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) String.Join("|", r))))
            Case "PayTransaction" : Return PayTransaction(req)
            Case "SavePostcode" : Return SavePostcode(req)
            Case "ListPostcodes" : Return ListPostcodes(req)
            Case "QueryTBTickets", "QueryETickets", "ListETickets", "CancelETicket" : Return Tickets(req)
            Case "CheckStopSell"
                Return Request.Ok(StopReason(req, Stored(req("StopSellDate")), req("CheckTrackWork") = "Yes"))
        End Select
        Return Request.Failed("Unknown ReservationUtils sub-action " & req("SubAction"))
    End Function

    ' Timetable ListTrackwork, AddTrackwork and DeleteTrackwork (frmTimetablePublicHolidays): the
    ' trackwork dates, each with the address of its Translink notice.
    Public Shared Function Trackwork(ByVal req As Request) As String
        Select Case req("SubAction")
            Case "ListTrackwork"
                Dim rows = req.Query("SELECT id, trackdate, url FROM trackwork ORDER BY trackdate, id")
                Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) r(0) & "|" & Shown(r(1)) & "|" & r(2))))
            Case "AddTrackwork"
                req.Execute("INSERT INTO trackwork (trackdate, url) VALUES (@p0, @p1)", Stored(req("TrackworkDate")), req("URL"))
                Return Request.Ok(req.Query("SELECT last_insert_rowid()")(0)(0).ToString())
            Case "DeleteTrackwork"
                If req.Execute("DELETE FROM trackwork WHERE id = @p0", req("TrackworkID")) = 0 Then Return Request.Failed("This trackwork date no longer exists!")
                Return Request.Ok("")
        End Select
        Return Request.Failed("Unknown Timetable sub-action " & req("SubAction"))
    End Function

    ' "No" for a clear date, else the reasons it is stopped, with trackwork when asked.
    Private Shared Function StopReason(ByVal req As Request, ByVal day As String, ByVal trackwork As Boolean) As String
        Dim reasons = req.Query("SELECT reason FROM stopsell WHERE stopdate = @p0", day).Select(Function(r) r(0).ToString()).ToList()
        If trackwork Then reasons.AddRange(req.Query("SELECT 'Trackwork: ' || url FROM trackwork WHERE trackdate = @p0", day).Select(Function(r) r(0).ToString()))
        Return If(reasons.Count = 0, "No", String.Join("; ", reasons))
    End Function

    ' Dates come and go as dd/MM/yyyy and are kept as yyyy-MM-dd, so that they compare as text; no
    ' date stays "".
    Public Shared Function Stored(ByVal shownDate As String) As String
        If shownDate = "" Then Return ""
        Return DateTime.ParseExact(shownDate, "dd/MM/yyyy", Nothing).ToString("yyyy-MM-dd")
    End Function

    Public Shared Function Shown(ByVal storedDate As Object) As String
        If storedDate.ToString() = "" Then Return ""
        Return DateTime.ParseExact(storedDate.ToString(), "yyyy-MM-dd", Nothing).ToString("dd/MM/yyyy")
    End Function
End Class
