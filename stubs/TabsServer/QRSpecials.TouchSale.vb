' Action=QRSpecials, the kiosk's sale (frmTouchScreenSpecials): a walk-up booking (Reservations.vb)
' of a special in force, its one trip taken there and then.
Partial Public Class QRSpecials
    Public Shared Function TouchSale(ByVal req As Request) As String
        Dim special = req.Query("SELECT Name FROM qr_specials WHERE id = @p0 AND " & QRFares.InForce & " = 'Y'", req("SpecialID"))
        If special.Count = 0 Then Return Request.Failed("This special is no longer offered!")
        If Val(req("Passengers")) < 1 Then Return Request.Failed("The number of passengers has not been selected!")
        Dim travelDate = Prebook.Stored(req("TravelDate"))
        If travelDate = "" Then Return Request.Failed("Invalid travel date " & req("TravelDate") & "!")
        Dim userID = Login.UserID(req)
        req.Execute("INSERT INTO bookingnumbers (issued, userid) VALUES (@p0, @p1)", DateTime.Today.ToString("yyyy-MM-dd"), userID)
        Dim number = req.Query("SELECT last_insert_rowid()")(0)(0).ToString()
        ' Method 4 is a walk-up, payment status 0 paid.
        req.Execute("INSERT INTO bookings (id, bookingdate, userid, servicetype, method, partyname, adults, children, concession, infants, " &
            "passengercomments, paymentstatus) VALUES (@p0, @p1, @p2, 8, 4, 'Walk Up', @p3, 0, 0, 0, @p4, 0)", number,
            DateTime.Today.ToString("yyyy-MM-dd"), userID, CInt(Val(req("Passengers"))), special(0)(0).ToString())
        req.Execute("INSERT INTO trips (bookingid, leg, traveldate, taken) VALUES (@p0, 1, @p1, 'Y')", number, travelDate)
        Reservations.AddHistory(req, number, "Sold at the touch screen")
        Return Request.Ok(number)
    End Function
End Class
