' Action=Prebook: the touch-screen kiosk takes up the day's pre-booked parties. It reads and updates
' Reservations.vb's bookings and trips (a trip taken up is taken = 'Y', an upgrade paid a type 1
' transaction) and keeps what the kiosk adds to each trip (OC ticket, luggage, child seats, train,
' scans) in prebook_trips, one row a booking and trip (1 out, 2 back).
Public Class Prebook
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS prebook_trips (id INTEGER PRIMARY KEY, bookingnumber TEXT NOT NULL, trip INTEGER NOT NULL, " &
        "servicetype TEXT, traveldate TEXT, processed TEXT, octicket TEXT, upgradecost REAL DEFAULT 0, luggage TEXT DEFAULT '', " &
        "infant06seat INTEGER DEFAULT 0, infant64seat INTEGER DEFAULT 0, children47seat INTEGER DEFAULT 0, " &
        "train TEXT DEFAULT '', comments TEXT DEFAULT '', driverinstructions TEXT DEFAULT '', scanned TEXT DEFAULT '', UNIQUE (bookingnumber, trip));"

    Public Shared Function Handle(ByVal req As Request) As String
        Dim b = Booking(req, req("BookingNumber"))
        If b Is Nothing AndAlso req("SubAction") <> "TouchSale" Then Return Request.Failed("Booking " & req("BookingNumber") & " was not found!")
        Select Case req("SubAction")
            Case "TTSegment"
                ' 1 when today is the booking's first trip, 2 when it is the return.
                Return Request.Ok(If(b("traveldate1") = Stored(req("TravelDate")), "1", "2"))
            Case "DRADETOConfirm"
                Return Request.Ok(String.Join(vbLf, b("bookingnumber"), b("servicetype"), Shown(b("traveldate1")), PaymentText(b),
                    b("servicetype"), "1", "2", b("partyname"), b("adults"), b("children"), b("infants"), b("concession"), b("mobile"),
                    b("passengercomments"), b("voucher"), "$ " & Money(b("fare")), Money(Owing(b)), Shown(b("traveldate2")), b("terminal2"),
                    b("flightnumber2"), b("flighttime2"), b("accommodation1"), b("address1"), b("address2"), b("suburb1"),
                    b("accommodation2"), b("address3"), b("address4"), b("suburb2"), Money(b("amount"))))
            Case "ATCGCConfirm"
                Dim out = Trip(req, b("bookingnumber"), 1)
                Dim luggage() = If(out Is Nothing OrElse out("luggage") = "", "||||N|N|N|N|N|N", out("luggage")).Split("|"c)
                Return Request.Ok(String.Join(vbLf, b("bookingnumber"), Shown(b("traveldate2")), b("servicetype"), "2", b("partyname"),
                    b("adults"), b("children"), b("infants"), b("accommodation2"), b("address3"), b("address4"), b("suburb2"),
                    String.Join(vbLf, luggage), b("terminal2")))
            Case "QRSConfirm"
                Return Request.Ok(String.Join(vbLf, b("bookingnumber"), "1", b("station"), b("partyname"), Voucher(b), b("adults"),
                    b("concession"), b("children"), b("passengercomments"), PaymentText(b)))
            Case "QRRConfirm"
                Return Request.Ok(String.Join(vbLf, b("bookingnumber"), b("servicetype"), "1", "2", b("station"), b("station"), b("partyname"),
                    Voucher(b), b("adults"), b("concession"), b("children"), b("passengercomments"), PaymentText(b), Money(Owing(b))))
            Case "TTConfirm"
                Return Request.Ok(String.Join(vbLf, b("bookingnumber"), "1", b("partyname"), Voucher(b), b("adults"), b("children"),
                    b("passengercomments"), PaymentText(b)))
            Case "TTRConfirm"
                ' A transfer ticket is one leg of one passenger, so the price of a ticket is the fare over the legs booked.
                Dim tickets = (Number(b("adults")) + Number(b("children"))) * 2
                Return Request.Ok(String.Join(vbLf, b("bookingnumber"), b("servicetype"), "1", "2", b("partyname"), b("adults"), b("children"),
                    Shown(b("traveldate2")), b("terminal2"), b("flightnumber2"), b("flighttime2"), b("passengercomments"), PaymentText(b),
                    Voucher(b), Money(b("amount")), Money(Owing(b)), Money(If(tickets = 0, 0, Number(b("fare")) / tickets))))
            Case "TTR2Confirm"
                Return Request.Ok(String.Join(vbLf, b("bookingnumber"), "2", b("partyname"), b("adults"), b("children"), b("passengercomments")))
            Case "ConfirmBooking"
                Return Process(req, b, Number(req("Trip1ID")), 0, "")
            Case "QRRProcess"
                Return Process(req, b, 1, Number(req("UpgradeCost")), "")
            Case "TTRProcess"
                req.Execute("UPDATE bookings SET partyname = @p0, adults = @p1, children = @p2, passengercomments = @p3 WHERE id = @p4",
                    req("PartyName").Replace("|", "&"), Val(req("Adults")), Val(req("Children")), req("Comments").Replace("|", "&"), b("bookingnumber"))
                req.Execute("UPDATE trips SET traveldate = @p0, terminal = @p1, flightnumber = @p2, flighttime = @p3 WHERE bookingid = @p4 AND leg = 2",
                    Stored(req("TravelDate2")), req("Terminal2"), req("FlightNumber2"), req("FlightTime2"), b("bookingnumber"))
                Return Process(req, b, 1, Number(req("UpgradeCost")), "")
            Case "DRADETOProcess"
                ' A sale converted to a single drops its return; one converted to a return gets it.
                req.Execute("UPDATE bookings SET servicetype = @p0, partyname = @p1, mobile = @p2, adults = @p3, children = @p4, infants = @p5, " &
                    "passengercomments = @p6 WHERE id = @p7", Val(req("ServiceType")), req("PartyName").Replace("|", "&"), req("Mobile"),
                    Val(req("Adults")), Val(req("Children")), Val(req("Infants")), req("Comments").Replace("|", "&"), b("bookingnumber"))
                req.Execute("UPDATE trips SET accommodation = @p0, address1 = @p1, address2 = '', suburb = @p2 WHERE bookingid = @p3 AND leg = 1",
                    req("Accommodation").Replace("|", "&"), req("Address").Replace("|", "&"), req("Suburb").Replace("|", "&"), b("bookingnumber"))
                If Reservations.ReturnServices.Contains(CInt(Val(req("ServiceType")))) AndAlso Stored(req("ReturnDate")) <> "" Then
                    req.Execute("INSERT OR IGNORE INTO trips (bookingid, leg) VALUES (@p0, 2)", b("bookingnumber"))
                    req.Execute("UPDATE trips SET traveldate = @p0, terminal = @p1, flighttime = @p2, accommodation = @p3, address1 = @p4, address2 = '', " &
                        "suburb = @p5 WHERE bookingid = @p6 AND leg = 2 AND taken = 'N'", Stored(req("ReturnDate")), If(req("Terminal2") = "I", "I", "D"),
                        req("FlightTime2"), req("Accommodation").Replace("|", "&"), req("Address").Replace("|", "&"), req("Suburb").Replace("|", "&"), b("bookingnumber"))
                Else
                    req.Execute("DELETE FROM trips WHERE bookingid = @p0 AND leg = 2 AND taken = 'N'", b("bookingnumber"))
                End If
                Return Process(req, b, 1, Number(req("UpgradeCost")), LuggageOf(req))
            Case "ATCGCProcess"
                Return Process(req, b, 2, 0, LuggageOf(req))
            Case "ScanLoad"
                ' Booking|party|adults|children, then date|travel|scanned of each trip.
                Dim lines As New List(Of String) From {b("bookingnumber") & "|" & b("partyname") & "|" & b("adults") & "|" & b("children")}
                For t = 1 To If(b("traveldate2") = "", 1, 2)
                    Dim row = Trip(req, b("bookingnumber"), t)
                    lines.Add(Shown(b("traveldate" & t)) & "|" & If(t = 1, b("flightnumber1"), b("flightnumber2")) & "|" & If(row Is Nothing, "", row("scanned")))
                Next
                Return Request.Ok(String.Join(vbLf, lines))
            Case "ScanTrip"
                Dim t = Number(req("Trip"))
                If b("traveldate" & t) = "" Then Return Request.Failed("Booking " & b("bookingnumber") & " has no trip " & t & "!")
                Dim row = Trip(req, b("bookingnumber"), t)
                If row IsNot Nothing AndAlso row("scanned") <> "" Then Return Request.Failed("Trip " & t & " of booking " & b("bookingnumber") & " was scanned at " & row("scanned") & "!")
                req.Execute("INSERT OR IGNORE INTO prebook_trips (bookingnumber, trip, servicetype, traveldate) VALUES (@p0, @p1, @p2, @p3)", b("bookingnumber"), t, b("servicetype"), b("traveldate" & t))
                req.Execute("UPDATE prebook_trips SET scanned = @p0 WHERE bookingnumber = @p1 AND trip = @p2", DateTime.Now.ToString("dd/MM/yyyy HH:mm"), b("bookingnumber"), t)
                Return Request.Ok(DateTime.Now.ToString("dd/MM/yyyy HH:mm"))
        End Select
        Return Request.Failed("Unknown Prebook sub-action " & req("SubAction"))
    End Function

    ' Marks one trip taken up at the kiosk; a trip is processed once.
    Private Shared Function Process(ByVal req As Request, ByVal b As Dictionary(Of String, String), ByVal tripNumber As Integer, ByVal upgrade As Double, ByVal luggage As String) As String
        If req("OC") = "" Then Return Request.Failed("An OC ticket number for this booking has not been entered!")
        If b("taken" & tripNumber) <> "N" Then Return Request.Failed("Trip " & tripNumber & " of booking " & b("bookingnumber") & " has been taken already!")
        req.Execute("INSERT OR IGNORE INTO prebook_trips (bookingnumber, trip) VALUES (@p0, @p1)", b("bookingnumber"), tripNumber)
        req.Execute("UPDATE prebook_trips SET servicetype = @p0, traveldate = @p1, processed = @p2, octicket = @p3, upgradecost = @p4, luggage = @p5, " &
            "infant06seat = @p10, infant64seat = @p11, children47seat = @p12, " &
            "train = @p6, driverinstructions = @p7 WHERE bookingnumber = @p8 AND trip = @p9", If(req("ServiceType") = "", b("servicetype"), req("ServiceType")),
            DateTime.Today.ToString("yyyy-MM-dd"), DateTime.Now.ToString("dd/MM/yyyy HH:mm"), req("OC"), upgrade, luggage, req("TrainID"),
            req("DriverInstructions").Replace("|", "&"), b("bookingnumber"), tripNumber, Val(req("Infant06Seat")), Val(req("Infant64Seat")), Val(req("Children47Seat")))
        req.Execute("UPDATE trips SET taken = 'Y' WHERE bookingid = @p0 AND leg = @p1", b("bookingnumber"), tripNumber)
        ' What the kiosk collects is an upgrade transaction on the booking.
        If upgrade > 0 Then req.Execute("INSERT INTO transactions (bookingid, transdate, transtime, type, amount, userid) VALUES (@p0, @p1, @p2, 1, @p3, @p4)",
            b("bookingnumber"), DateTime.Today.ToString("yyyy-MM-dd"), DateTime.Now.ToString("HH:mm"), upgrade, Login.UserID(req))
        Reservations.AddHistory(req, b("bookingnumber"), "Trip " & tripNumber & " taken up at the touch screen, OC ticket " & req("OC"))
        Return Request.Ok(b("bookingnumber"))
    End Function

    ' Oversize|large|medium|small|surfboards|golf clubs|fishing rods|push bikes|prams|wheelchairs, as ATCGCConfirm gives it back.
    Private Shared Function LuggageOf(ByVal req As Request) As String
        Return String.Join("|", {"LuggageOversize", "LuggageLarge", "LuggageMedium", "LuggageSmall"}.Select(Function(n) req(n)).Concat(
            {"Surfboards", "GolfClubs", "FishingRods", "Pushbikes", "Prams", "Wheelchairs"}.Select(Function(n) If(req(n) = "" Or req(n) = "0", "N", req(n)))))
    End Function

    ' The active booking with its trips, by the names frmReservation sends them under: traveldate1,
    ' suburb2, address3 (the return's first address line), taken1 ... Nothing when there is none.
    Public Shared Function Booking(ByVal req As Request, ByVal number As String) As Dictionary(Of String, String)
        Dim b = Row(req, "SELECT id AS bookingnumber, * FROM bookings WHERE id = @p0 AND active = 'Y'", number)
        If b Is Nothing Then Return Nothing
        For leg = 1 To 2
            Dim t = Row(req, "SELECT * FROM trips WHERE bookingid = @p0 AND leg = @p1", number, leg)
            For Each name In {"traveldate", "terminal", "flightnumber", "flighttime", "accommodation", "suburb", "taken"}
                b(name & leg) = If(t Is Nothing, "", t(name))
            Next
            b("address" & (leg * 2 - 1)) = If(t Is Nothing, "", t("address1"))
            b("address" & (leg * 2)) = If(t Is Nothing, "", t("address2"))
            If leg = 1 Then b("station") = If(t Is Nothing, "", t("station"))
        Next
        Return b
    End Function

    Private Shared Function Trip(ByVal req As Request, ByVal number As String, ByVal tripNumber As Integer) As Dictionary(Of String, String)
        Return Row(req, "SELECT * FROM prebook_trips WHERE bookingnumber = @p0 AND trip = @p1", number, tripNumber)
    End Function

    ' One row by column name, every value as text; Nothing when no row matches.
    Public Shared Function Row(ByVal req As Request, ByVal sql As String, ByVal ParamArray args() As Object) As Dictionary(Of String, String)
        Using cmd = req.Db.CreateCommand()
            cmd.CommandText = sql
            For i = 0 To args.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, args(i))
            Next
            Using reader = cmd.ExecuteReader()
                If Not reader.Read() Then Return Nothing
                Dim values As New Dictionary(Of String, String)
                For i = 0 To reader.FieldCount - 1
                    values(reader.GetName(i)) = If(reader.IsDBNull(i), "", reader.GetValue(i).ToString())
                Next
                Return values
            End Using
        End Using
    End Function

    Private Shared Function Owing(ByVal b As Dictionary(Of String, String)) As Double
        Return Math.Max(0, Number(b("fare")) - Number(b("amount")))
    End Function

    ' Status 0 is paid, 1 unpaid (reservation form's payment buttons in order).
    Private Shared Function PaymentText(ByVal b As Dictionary(Of String, String)) As String
        If b("paymentstatus") = "1" Then Return "Unpaid - Please collect $ " & Money(Owing(b))
        Return "Paid $ " & Money(b("amount"))
    End Function

    Private Shared Function Voucher(ByVal b As Dictionary(Of String, String)) As String
        Return If(b("voucher") = "", "None", b("voucher"))
    End Function

    Private Shared Function Number(ByVal text As String) As Double
        Dim value As Double
        Double.TryParse(text, Globalization.NumberStyles.Any, Globalization.CultureInfo.InvariantCulture, value)
        Return value
    End Function

    Private Shared Function Money(ByVal value As Object) As String
        Return Number(value.ToString()).ToString("0.00", Globalization.CultureInfo.InvariantCulture)
    End Function

    ' Dates come as dd/MM/yyyy and are kept as yyyy-MM-dd.
    Public Shared Function Stored(ByVal shownDate As String) As String
        Dim d As DateTime
        If DateTime.TryParseExact(shownDate, "dd/MM/yyyy", Nothing, Globalization.DateTimeStyles.None, d) Then Return d.ToString("yyyy-MM-dd")
        Return ""
    End Function

    Public Shared Function Shown(ByVal storedDate As String) As String
        Dim d As DateTime
        If DateTime.TryParseExact(storedDate, "yyyy-MM-dd", Nothing, Globalization.DateTimeStyles.None, d) Then Return d.ToString("dd/MM/yyyy")
        Return ""
    End Function
End Class
