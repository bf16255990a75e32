' Action=ReservationUtils, the reservation window's sub-action: PayTransaction records a payment
' (type 0), upgrade (1) or refund (2) of a booking in Reservations.vb's transactions and history.
Partial Public Class ReservationUtils
    Public Shared Function PayTransaction(ByVal req As Request) As String
        Dim number = req("BookingNumber")
        Dim amount = Reservations.Money(req("PaymentAmount"))
        Dim kinds = {"Payment", "Upgrade", "Refund"}
        Dim kind As Integer
        If Not Integer.TryParse(req("PaymentType"), kind) OrElse kind < 0 OrElse kind > 2 Then Return Request.Failed("Unknown payment type " & req("PaymentType") & "!")
        If amount <= 0 Then Return Request.Failed("Invalid payment amount " & req("PaymentAmount") & "!")
        If req.Query("SELECT id FROM bookings WHERE id = @p0", number).Count = 0 Then Return Request.Failed("Reservation " & number & " has not been saved!")
        req.Execute("INSERT INTO transactions (bookingid, transdate, transtime, type, amount, userid) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)",
            number, Now.ToString("yyyy-MM-dd"), Now.ToString("HH:mm"), kind, amount, Login.UserID(req))
        Reservations.AddHistory(req, number, kinds(kind) & " of $" & Reservations.Shown(amount))
        Return Request.Ok("")
    End Function
End Class
