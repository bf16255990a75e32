' Action=Manifest: the day's trips of the active bookings (Reservations.vb's bookings and trips)
' for the online manifest and the voucher arrivals, and the pictures shown in rotation with it.
Partial Public Class Manifest
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS manifestpictures (description TEXT PRIMARY KEY, path TEXT NOT NULL);"

    Public Shared Function Handle(ByVal req As Request) As String
        ' Descriptions come with "&" sent as "|"; the path as the client sends it, "\" as "|".
        Dim picture = req("Picture").Replace("|", "&")
        Select Case req("SubAction")
            Case "Load"
                Return Request.Ok(String.Join(vbLf, Trips(req).Select(Function(r) String.Join("|", r))))
            Case "ListPictures"
                Return Request.Ok(String.Join(vbLf, req.Query("SELECT description FROM manifestpictures ORDER BY description").Select(Function(r) r(0).ToString())))
            Case "AddPicture"
                If req.Query("SELECT 1 FROM manifestpictures WHERE description = @p0", picture).Count > 0 Then Return Request.Failed("A picture with this description already exists!")
                req.Execute("INSERT INTO manifestpictures (description, path) VALUES (@p0, @p1)", picture, req("ImagePath"))
                Return Request.Ok("")
            Case "DeletePicture"
                req.Execute("DELETE FROM manifestpictures WHERE description = @p0", picture)
                Return Request.Ok("")
            Case "ShowPicture"
                Dim rows = req.Query("SELECT path FROM manifestpictures WHERE description = @p0", picture)
                If rows.Count = 0 Then Return Request.Failed("This picture is no longer in the rotation!")
                Return Request.Ok(rows(0)(0).ToString())
        End Select
        Return Request.Failed("Unknown Manifest sub-action " & req("SubAction"))
    End Function

    ' Each trip on ManifestDate: number|leg|travel agent|service|party name|voucher|flight|pax|
    ' flight time|Gold Coast shuttle transfer, services 4 to 7, which the kiosk leaves to the
    ' transfer drivers (Y/N)|taken (Yes/No). ManifestMode is frmReservationManifestDisplay's
    ' choice: 0 all, 1 domestic, 2 QANTAS, 3 Virgin Blue, 4 JetStar, 5 no flight given, 6 international.
    Private Shared Function Trips(ByVal req As Request) As List(Of Object())
        Dim filter = {"", "AND t.terminal = 'D'", "AND upper(t.flightnumber) LIKE 'QF%'",
            "AND (upper(t.flightnumber) LIKE 'DJ%' OR upper(t.flightnumber) LIKE 'VA%')", "AND upper(t.flightnumber) LIKE 'JQ%'",
            "AND t.flightnumber = ''", "AND t.terminal = 'I'"}
        Dim mode As Integer
        Integer.TryParse(req("ManifestMode"), mode)
        Return req.Query("SELECT b.id, t.leg, b.travelagent, b.servicetype, b.partyname, b.voucher, t.flightnumber, " &
            "ifnull(b.adults, 0) + ifnull(b.children, 0) + ifnull(b.concession, 0) + ifnull(b.infants, 0), t.flighttime, " &
            "CASE WHEN b.servicetype IN (4, 5, 6, 7) THEN 'Y' ELSE 'N' END, CASE t.taken WHEN 'Y' THEN 'Yes' ELSE 'No' END " &
            "FROM trips t JOIN bookings b ON b.id = t.bookingid WHERE b.active = 'Y' AND t.traveldate = @p0 " &
            If(mode > 0 AndAlso mode < filter.Length, filter(mode), "") & " ORDER BY t.flighttime, b.id", ReservationUtils.Stored(req("ManifestDate")))
    End Function
End Class
