' Action=SMS: text messages to the passengers of a booking (Reservations.vb's bookings and trips),
' one booking at a time or to every booking travelling through chosen stations on a day. No
' message leaves this machine: each one asked for is kept in smsmessages. The nightly welcome
' messages (Files ListSMSWelcome and SaveSMSWelcome) are kept here too.
Partial Public Class SMS
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS smsmessages (id INTEGER PRIMARY KEY, sentdate TEXT NOT NULL, senttime TEXT NOT NULL, " &
        "userid INTEGER NOT NULL, kind TEXT NOT NULL, bookingid INTEGER NOT NULL, mobile TEXT NOT NULL, message TEXT NOT NULL);" &
        "CREATE TABLE IF NOT EXISTS smswelcome (id INTEGER PRIMARY KEY CHECK (id = 1), cbd TEXT NOT NULL, airport TEXT NOT NULL, " &
        "jalnoniaconnect TEXT NOT NULL, messagestatus TEXT NOT NULL);"

    ' The services of the Gold Coast connection, the train only services to and from a station, and
    ' those of these whose first trip leaves the airport.
    Private Const ConnectServices As String = "(0, 1, 2, 3)"
    Private Const TrainServices As String = "(4, 5, 6, 7, 8, 9, 31, 32, 33, 34)"
    Private Const FromAirport As String = "(4, 6, 8, 9, 31, 33)"

    Public Shared Function Handle(ByVal req As Request) As String
        Select Case req("SubAction")
            Case "ListIndividual"
                Return Request.Ok(String.Join(vbLf, Bookings(req, "b.id = @p0", req("BookingID"))))
            Case "ListBookings"
                ' The trips of TravelDate through the checked stations (Timetable.vb's stations), in
                ' TravelDirection (1 from the airport, 2 to it, 0 either way).
                Dim direction = "CASE WHEN (b.servicetype IN " & FromAirport & ") = (t.leg = 1) THEN 1 ELSE 2 END"
                Return Request.Ok(String.Join(vbLf, Bookings(req, "b.servicetype IN " & If(req("ProductType") = "1", TrainServices, ConnectServices) &
                    " AND t.traveldate = @p0 AND instr('|' || @p1 || '|', '|' || (SELECT id FROM stations WHERE name = t.station) || '|') > 0" &
                    If(req("TravelDirection") = "1" Or req("TravelDirection") = "2", " AND " & direction & " = " & req("TravelDirection"), "") &
                    If(req("CompletedTravel") = "1", " AND t.taken = 'N'", "") & If(req("RemoveBlanks") = "1", " AND b.mobile <> ''", ""),
                    ReservationUtils.Stored(req("TravelDate")), req("StationIDs"))))
            Case "ListLine"
                ' The stations of a QR suburban line (QRStations.vb), as the timetable numbers them.
                Return Request.Ok(String.Join("|", req.Query("SELECT s.id FROM stations s JOIN qr_stations q ON q.StationName = s.name " &
                    "JOIN qr_lines l ON l.id = q.LineID WHERE l.LineName = @p0 ORDER BY s.id", req("SuburbanLine")).Select(Function(r) r(0).ToString())))
            Case "IndividualSMS"
                ' 0 sent; 1 and the reason on the next line; 2 not sent from the training database.
                If req("Training") = "Yes" Then Return Request.Ok("2")
                Dim failure = Send(req, "Individual")
                Return Request.Ok(If(failure = "", "0", "1" & vbLf & failure))
            Case "BroadcastSMS"
                Dim failure = Send(req, "Broadcast")
                Return If(failure = "", Request.Ok(""), Request.Failed(failure))
        End Select
        Return Request.Failed("Unknown SMS sub-action " & req("SubAction"))
    End Function

    ' Active bookings that match: number|product type|party name|mobile, a trip's booking once.
    Private Shared Function Bookings(ByVal req As Request, ByVal where As String, ByVal ParamArray args() As Object) As IEnumerable(Of String)
        Return req.Query("SELECT DISTINCT b.id, CASE WHEN b.servicetype IN " & ConnectServices & " THEN 'JalnoniaConnect' ELSE 'Train Only' END, " &
            "b.partyname, b.mobile FROM bookings b LEFT JOIN trips t ON t.bookingid = b.id WHERE b.active = 'Y' AND " & where & " ORDER BY b.id",
            args).Select(Function(r) String.Join("|", r))
    End Function

    ' Keeps the message for the booking; the reason it can't be sent, or "".
    Private Shared Function Send(ByVal req As Request, ByVal kind As String) As String
        Dim mobile = req("Mobile").Replace(" ", "")
        If mobile.Length < 8 OrElse Not mobile.TrimStart("+"c).All(AddressOf Char.IsDigit) Then Return "Invalid mobile number: " & req("Mobile")
        If req.Query("SELECT id FROM bookings WHERE id = @p0", req("BookingID")).Count = 0 Then Return "Reservation " & req("BookingID") & " does not exist!"
        req.Execute("INSERT INTO smsmessages (sentdate, senttime, userid, kind, bookingid, mobile, message) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6)",
            Now.ToString("yyyy-MM-dd"), Now.ToString("HH:mm"), Login.UserID(req), kind, req("BookingID"), mobile, req("SMSText"))
        Return ""
    End Function

    ' Files ListSMSWelcome: the three messages ("^^^^^" for a new line) and 1 when the nightly
    ' messages are turned off.
    Public Shared Function ListWelcome(ByVal req As Request) As String
        Dim rows = req.Query("SELECT cbd, airport, jalnoniaconnect, messagestatus FROM smswelcome")
        If rows.Count = 0 Then Return Request.Ok(vbLf & vbLf & vbLf & "0")
        Return Request.Ok(String.Join(vbLf, rows(0)))
    End Function

    Public Shared Function SaveWelcome(ByVal req As Request) As String
        req.Execute("INSERT OR REPLACE INTO smswelcome (id, cbd, airport, jalnoniaconnect, messagestatus) VALUES (1, @p0, @p1, @p2, @p3)",
            req("CBD"), req("Airport"), req("JalnoniaConnect"), If(req("MessageStatus") = "1", "1", "0"))
        Return Request.Ok("")
    End Function
End Class
