' Action=ReservationUtils, the postcode captures (frmPostcodeCapture and the kiosk's postcode page):
' an Australian postcode or a visitor's country, with the service (frmPostcodeCapture's order).
Partial Public Class ReservationUtils
    Public Const PostcodeTables As String =
        "CREATE TABLE IF NOT EXISTS postcodes (id INTEGER PRIMARY KEY, capturedate TEXT NOT NULL, capturetime TEXT NOT NULL, " &
        "postcode TEXT NOT NULL DEFAULT '', country TEXT NOT NULL DEFAULT '', service INTEGER NOT NULL);"

    Public Shared Function SavePostcode(ByVal req As Request) As String
        If req("Postcode") = "" And req("Country") = "" Then Return Request.Failed("A postcode or a country has not been given!")
        req.Execute("INSERT INTO postcodes (capturedate, capturetime, postcode, country, service) VALUES (@p0, @p1, @p2, @p3, @p4)",
            DateTime.Today.ToString("yyyy-MM-dd"), DateTime.Now.ToString("HH:mm"), req("Postcode"), req("Country"), CInt(Val(req("Service"))))
        Return Request.Ok("")
    End Function

    ' time|postcode|country|service of the day's captures.
    Public Shared Function ListPostcodes(ByVal req As Request) As String
        Dim rows = req.Query("SELECT capturetime, postcode, country, service FROM postcodes WHERE capturedate = @p0 ORDER BY id", Stored(req("CaptureDate")))
        Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) String.Join("|", r))))
    End Function
End Class
