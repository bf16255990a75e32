' Action=ReservationUtils: the resv part's Action. Until it lands, this holds the stop-sell check
' and the postcode captures that the kiosk makes.
Public Class ReservationUtils
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS stopsell (id INTEGER PRIMARY KEY, stopselldate TEXT NOT NULL, comments TEXT DEFAULT '');" &
        "CREATE TABLE IF NOT EXISTS postcodes (id INTEGER PRIMARY KEY, capturedate TEXT NOT NULL, capturetime TEXT NOT NULL, " &
        "postcode TEXT DEFAULT '', country TEXT DEFAULT '', service TEXT NOT NULL);"

    Public Shared Function Handle(ByVal req As Request) As String
        Select Case req("SubAction")
            Case "CheckStopSell"
                Dim rows = req.Query("SELECT comments FROM stopsell WHERE stopselldate = @p0", Prebook.Stored(req("StopSellDate")))
                If rows.Count > 0 Then Return Request.Failed("Sales are stopped on " & req("StopSellDate") & "! " & rows(0)(0).ToString())
                Return Request.Ok("")
            Case "SavePostcode"
                If req("Postcode") = "" And req("Country") = "" Then Return Request.Failed("A postcode or a country has not been given!")
                req.Execute("INSERT INTO postcodes (capturedate, capturetime, postcode, country, service) VALUES (@p0, @p1, @p2, @p3, @p4)",
                    DateTime.Today.ToString("yyyy-MM-dd"), DateTime.Now.ToString("HH:mm"), req("Postcode"), req("Country"), req("Service"))
                Return Request.Ok("")
            Case "ListPostcodes"
                Dim rows = req.Query("SELECT capturetime, postcode, country, service FROM postcodes WHERE capturedate = @p0 ORDER BY id", Prebook.Stored(req("CaptureDate")))
                Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) String.Join("|", r))))
        End Select
        Return Request.Failed("Unknown ReservationUtils sub-action " & req("SubAction"))
    End Function
End Class
