' Action=DRADETO: the kiosk's questions about a booking's DRADETO (door-to-door) service.
Public Class DRADETO
    Public Shared Function Handle(ByVal req As Request) As String
        Select Case req("SubAction")
            Case "CheckGCStation"
                ' A QR booking from a station the fares part keeps in a Gold Coast suburb zone (zone 4).
                Dim b = Prebook.Booking(req, req("BookingNumber"))
                If b Is Nothing Then Return Request.Failed("Booking " & req("BookingNumber") & " was not found!")
                Dim found = Prebook.Row(req, "SELECT id FROM suburbs WHERE name = @p0 AND zone = '4'", b("station"))
                Return Request.Ok(If(found Is Nothing, "No", "Yes"))
        End Select
        Return Request.Failed("Unknown DRADETO sub-action " & req("SubAction"))
    End Function
End Class
