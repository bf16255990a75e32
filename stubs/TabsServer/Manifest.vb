' Action=Manifest: the resv part's Action. Until it lands, this holds only Load, the day's bookings
' as the manifest and the kiosk read them.
Public Class Manifest
    Public Shared Function Handle(ByVal req As Request) As String
        Select Case req("SubAction")
            Case "Load"
                ' Booking|date|terminal|service|party|voucher|flight|pax|time|transfer|processed, one line
                ' for each trip on the day: the first trip, or the return.
                Dim day = Prebook.Stored(req("ManifestDate"))
                Dim rows = req.Query("SELECT b.bookingnumber, t.trip, b.servicetype, b.partyname, b.voucher, b.adults, b.children, b.infants, " &
                    "CASE t.trip WHEN 1 THEN b.terminal1 ELSE b.terminal2 END, CASE t.trip WHEN 1 THEN b.flightnumber1 ELSE b.flightnumber2 END, " &
                    "CASE t.trip WHEN 1 THEN b.flighttime1 ELSE b.flighttime2 END, IFNULL(p.processed, '') " &
                    "FROM bookings b JOIN (SELECT 1 AS trip UNION SELECT 2) t ON (t.trip = 1 AND b.traveldate1 = @p0) OR (t.trip = 2 AND b.traveldate2 = @p0) " &
                    "LEFT JOIN prebook_trips p ON p.bookingnumber = b.bookingnumber AND p.trip = t.trip WHERE b.paymentstatus <> '5' ORDER BY b.bookingnumber", day)
                Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) String.Join("|", r(0), req("ManifestDate"), r(8), r(2), r(3), If(r(4).ToString() = "", "None", r(4)),
                    r(9), Val(r(5).ToString()) + Val(r(6).ToString()) + Val(r(7).ToString()), r(10), "N", If(r(11).ToString() = "", "No", "Yes")))))
        End Select
        Return Request.Failed("Unknown Manifest sub-action " & req("SubAction"))
    End Function
End Class
