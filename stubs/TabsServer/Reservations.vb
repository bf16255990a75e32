' Action=Reservations: the booking part's Action. Until it lands, this holds only the bookings table
' and SaveBooking as frmReservation sends it, which the kiosk reads and writes.
Public Class Reservations
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS bookings (bookingnumber TEXT PRIMARY KEY, bookingdate TEXT, servicetype TEXT, travelagent TEXT DEFAULT '', " &
        "method TEXT DEFAULT '', conference TEXT DEFAULT '', voucher TEXT DEFAULT '', partyname TEXT DEFAULT '', adults TEXT DEFAULT '', " &
        "children TEXT DEFAULT '', concession TEXT DEFAULT '', infants TEXT DEFAULT '', phone TEXT DEFAULT '', mobile TEXT DEFAULT '', " &
        "email TEXT DEFAULT '', passengercomments TEXT DEFAULT '', passengers TEXT DEFAULT '', paymentstatus TEXT DEFAULT '', " &
        "paymentcomments TEXT DEFAULT '', cancelcomments TEXT DEFAULT '', amount REAL DEFAULT 0, nett REAL DEFAULT 0, fare REAL DEFAULT 0, " &
        "traveldate1 TEXT DEFAULT '', terminal1 TEXT DEFAULT '', flightnumber1 TEXT DEFAULT '', flighttime1 TEXT DEFAULT '', " &
        "accommodation1 TEXT DEFAULT '', address1 TEXT DEFAULT '', address2 TEXT DEFAULT '', suburb1 TEXT DEFAULT '', traveldate2 TEXT DEFAULT '', " &
        "terminal2 TEXT DEFAULT '', flightnumber2 TEXT DEFAULT '', flighttime2 TEXT DEFAULT '', accommodation2 TEXT DEFAULT '', " &
        "address3 TEXT DEFAULT '', address4 TEXT DEFAULT '', suburb2 TEXT DEFAULT '', station TEXT DEFAULT '');"

    ' The form's names, in the table's column order after bookingnumber and bookingdate.
    Private Shared ReadOnly Fields() As String = {"ServiceType", "TravelAgent", "Method", "Conference", "Voucher", "PartyName", "Adults", "Children",
        "Concession", "Infants", "Phone", "Mobile", "Email", "PassengerComments", "Passengers", "PaymentStatus", "PaymentComments",
        "CancelComments", "Amount", "Nett", "Fare", "TravelDate1", "Terminal1", "FlightNumber1", "FlightTime1", "Accommodation1", "Address1",
        "Address2", "Suburb1", "TravelDate2", "Terminal2", "FlightNumber2", "FlightTime2", "Accommodation2", "Address3", "Address4", "Suburb2", "Station"}

    Public Shared Function Handle(ByVal req As Request) As String
        Select Case req("ResAction")
            Case "SaveBooking"
                Dim values = Fields.Select(Function(f) CObj(If(f.StartsWith("TravelDate"), Prebook.Stored(req(f)), req(f).Replace("|", "&")))).ToList()
                If req("BookingNumber") = "" Then Return Request.Failed("A booking number is needed!")
                req.Execute("INSERT OR IGNORE INTO bookings (bookingnumber, bookingdate) VALUES (@p0, @p1)", req("BookingNumber"), DateTime.Today.ToString("yyyy-MM-dd"))
                values.Add(req("BookingNumber"))
                req.Execute("UPDATE bookings SET " & String.Join(", ", Fields.Select(Function(f, i) f.ToLower() & " = @p" & i)) &
                    " WHERE bookingnumber = @p" & Fields.Length, values.ToArray())
                Return Request.Ok(req("BookingNumber"))
        End Select
        Return Request.Failed("Unknown Reservations action " & req("ResAction"))
    End Function

    ' The next free booking number.
    Public Shared Function NextNumber(ByVal req As Request) As String
        Return (CLng(req.Query("SELECT IFNULL(MAX(CAST(bookingnumber AS INTEGER)), 100000) FROM bookings")(0)(0)) + 1).ToString()
    End Function
End Class
