' Action=DRADETO: the kiosk's question about a booking's station, and the timetabler's trains
' (DRADETO.FlightTrains.vb).
Partial Public Class DRADETO
    Public Shared Function Handle(ByVal req As Request) As String
        Select Case req("SubAction")
            Case "CheckGCStation"
                ' Yes when the booking's QR station is on a line of QR Stations whose name says Gold Coast.
                Dim b = Prebook.Booking(req, req("BookingNumber"))
                If b Is Nothing Then Return Request.Failed("Booking " & req("BookingNumber") & " was not found!")
                Dim found = req.Query("SELECT 1 FROM qr_stations s JOIN qr_lines l ON l.id = s.LineID WHERE s.StationName = @p0 AND l.LineName LIKE '%Gold Coast%'", b("station"))
                Return Request.Ok(If(found.Count = 0, "No", "Yes"))
            Case "Timetable" : Return FlightTrains(req)
        End Select
        Return Request.Failed("Unknown DRADETO sub-action " & req("SubAction"))
    End Function
End Class
