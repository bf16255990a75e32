' Action=Email: the mail the real server sends for TABS. This stand-in sends nothing: it keeps each
' message in the emails table, as it would have gone out, and marks what it was sent for.
Public Class Email
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS emails (id INTEGER PRIMARY KEY, sentdate TEXT NOT NULL, senttime TEXT NOT NULL, userid INTEGER NOT NULL, " &
        "address TEXT NOT NULL, subject TEXT NOT NULL, body TEXT NOT NULL);"

    Public Shared Function Handle(ByVal req As Request) As String
        If req("SubAction") = "ResConfirmation" Then Return ResConfirmation(req)
        Return Request.Failed("Unknown Email sub-action " & req("SubAction"))
    End Function

    ' A booking's confirmation, from what the reservation window shows; the booking records the day
    ' it went and its history the address.
    Private Shared Function ResConfirmation(ByVal req As Request) As String
        Dim number = req("BookingNumber")
        Dim address = req("Email").Trim()
        If Not address Like "?*@?*.?*" Then Return Request.Failed("Invalid email address " & address & "!")
        If req.Query("SELECT id FROM bookings WHERE id = @p0", number).Count = 0 Then Return Request.Failed("Reservation " & number & " has not been saved!")
        Dim party = req("PartyName").Replace("|", "&")
        Dim body As New List(Of String) From {
            "Dear " & party & ",", "",
            "Thank you for your booking. Reservation number: " & number,
            "Service: " & req("JourneyType"),
            "Passengers: " & String.Join(", ", {"Adults", "Children", "Concession", "Infants"}.Where(Function(n) req(n) <> "").Select(Function(n) req(n) & " " & n.ToLower())),
            "Travel date: " & req("TravelDate1") & " " & req("Terminal1") & " " & req("FlightNumber1") & " " & req("FlightTime1")}
        If req("TravelDate2") <> "" Then body.Add("Return date: " & req("TravelDate2") & " " & req("Terminal2") & " " & req("FlightNumber2") & " " & req("FlightTime2"))
        ' Rail products go to a station, the Jalnonia ones to an address.
        If req("JourneyType").StartsWith("QR") Or req("JourneyType").StartsWith("ETicket") Then body.Add("Station: " & req("Station"))
        If req("JourneyType").StartsWith("Jalnonia") Then body.Add("Accommodation: " & req("Accommodation1").Replace("|", "&") & ", " & req("Address1").Replace("|", "&") & " " & req("Suburb1"))
        body.Add("Fare: $" & req("Fare"))
        req.Execute("INSERT INTO emails (sentdate, senttime, userid, address, subject, body) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)",
            Now.ToString("yyyy-MM-dd"), Now.ToString("HH:mm"), Login.UserID(req), address, "Reservation Confirmation " & number, String.Join(vbLf, body))
        req.Execute("UPDATE bookings SET emailsent = @p1 WHERE id = @p0", number, Now.ToString("yyyy-MM-dd"))
        Reservations.AddHistory(req, number, "Confirmation emailed to " & address)
        Return Request.Ok("")
    End Function
End Class
