' The kiosk's QR specials: those in force today, and a sale of one.
Partial Public Class QRSpecials
    ' id|name, one special a line.
    Public Shared Function Touch(ByVal req As Request) As String
        Dim rows = req.Query("SELECT id, name FROM qrspecials WHERE (startdate = '' OR startdate <= @p0) AND (enddate = '' OR enddate >= @p0) ORDER BY id",
            DateTime.Today.ToString("yyyy-MM-dd"))
        Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) r(0) & "|" & r(1))))
    End Function

    ' A walk-up booking of the special for the day, paid at the kiosk; the reply is its number.
    Public Shared Function TouchSale(ByVal req As Request) As String
        Dim special = Prebook.Row(req, "SELECT name FROM qrspecials WHERE id = @p0", req("SpecialID"))
        If special Is Nothing Then Return Request.Failed("The special was not found!")
        If Val(req("Passengers")) < 1 Then Return Request.Failed("The number of passengers has not been selected!")
        Dim number = Reservations.NextNumber(req)
        req.Execute("INSERT INTO bookings (bookingnumber, bookingdate, servicetype, method, partyname, adults, paymentstatus, traveldate1, station) " &
            "VALUES (@p0, @p1, '8', '4', 'Walk Up', @p2, '0', @p3, @p4)", number, DateTime.Today.ToString("yyyy-MM-dd"), req("Passengers"),
            Prebook.Stored(req("TravelDate")), special("name"))
        ' Sold and handed over at the kiosk, so the trip is taken up already.
        req.Execute("INSERT INTO prebook_trips (bookingnumber, trip, servicetype, traveldate, processed) VALUES (@p0, 1, '8', @p1, @p2)", number,
            DateTime.Today.ToString("yyyy-MM-dd"), DateTime.Now.ToString("dd/MM/yyyy HH:mm"))
        Return Request.Ok(number)
    End Function
End Class
