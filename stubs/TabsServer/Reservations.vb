Imports System.Globalization

' Action=Reservations: the bookings of the reservation window (frmReservation). NewBooking issues a
' number, SaveBooking keeps the booking under it, LoadBooking gives it back, Cancel ends it. Other
' parts add their sub-actions (searches, conferences, end of month) in Reservations.<part>.vb.
Partial Public Class Reservations
    ' A booking: its service type is frmReservation's service code (JourneyType), its travel agent
    ' or affiliate the contact's name ('None' when neither), its method and payment status the codes
    ' that LoadBooking's caller reads. Its one or two trips (leg 1 forward, leg 2 return) hold the
    ' travel date (yyyy-MM-dd), terminal ('D' or 'I'), flight, address or station of each leg; taken
    ' is 'Y' once the passengers have travelled it. Its transactions' types are 0 payment,
    ' 1 upgrade, 2 refund, 3 end of month. Booking numbers have seven digits (frmBookingSMS takes no
    ' other), so the first is 1000001.
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS bookingnumbers (id INTEGER PRIMARY KEY AUTOINCREMENT, issued TEXT NOT NULL, userid INTEGER NOT NULL);" &
        "INSERT INTO sqlite_sequence (name, seq) SELECT 'bookingnumbers', 1000000 WHERE NOT EXISTS (SELECT 1 FROM sqlite_sequence WHERE name = 'bookingnumbers');" &
        "CREATE TABLE IF NOT EXISTS bookings (id INTEGER PRIMARY KEY, active TEXT NOT NULL DEFAULT 'Y', bookingdate TEXT NOT NULL, " &
        "userid INTEGER NOT NULL, servicetype INTEGER NOT NULL, travelagent TEXT NOT NULL DEFAULT 'None', method INTEGER, " &
        "conference TEXT NOT NULL DEFAULT 'None', voucher TEXT NOT NULL DEFAULT '', partyname TEXT NOT NULL DEFAULT '', " &
        "adults INTEGER, children INTEGER, concession INTEGER, infants INTEGER, phone TEXT NOT NULL DEFAULT '', " &
        "mobile TEXT NOT NULL DEFAULT '', email TEXT NOT NULL DEFAULT '', passengercomments TEXT NOT NULL DEFAULT '', " &
        "paymentstatus INTEGER, paymentcomments TEXT NOT NULL DEFAULT '', cancelcomments TEXT NOT NULL DEFAULT '', " &
        "amount REAL NOT NULL DEFAULT 0, nett REAL NOT NULL DEFAULT 0, fare REAL NOT NULL DEFAULT 0, emailsent TEXT NOT NULL DEFAULT '');" &
        "CREATE TABLE IF NOT EXISTS trips (id INTEGER PRIMARY KEY, bookingid INTEGER NOT NULL, leg INTEGER NOT NULL, " &
        "traveldate TEXT NOT NULL DEFAULT '', terminal TEXT NOT NULL DEFAULT 'D', flightnumber TEXT NOT NULL DEFAULT '', " &
        "flighttime TEXT NOT NULL DEFAULT '', accommodation TEXT NOT NULL DEFAULT '', address1 TEXT NOT NULL DEFAULT '', " &
        "address2 TEXT NOT NULL DEFAULT '', suburb TEXT NOT NULL DEFAULT '', station TEXT NOT NULL DEFAULT '', " &
        "taken TEXT NOT NULL DEFAULT 'N', UNIQUE (bookingid, leg));" &
        "CREATE TABLE IF NOT EXISTS passengers (id INTEGER PRIMARY KEY, bookingid INTEGER NOT NULL, name TEXT NOT NULL, type TEXT NOT NULL);" &
        "CREATE TABLE IF NOT EXISTS transactions (id INTEGER PRIMARY KEY, bookingid INTEGER NOT NULL, transdate TEXT NOT NULL, " &
        "transtime TEXT NOT NULL, type INTEGER NOT NULL, amount REAL NOT NULL, userid INTEGER NOT NULL);" &
        "CREATE TABLE IF NOT EXISTS history (id INTEGER PRIMARY KEY, bookingid INTEGER NOT NULL, histdate TEXT NOT NULL, " &
        "histtime TEXT NOT NULL, userid INTEGER NOT NULL, action TEXT NOT NULL);"

    ' Service types with a return leg.
    Public Shared ReadOnly ReturnServices As Integer() = {2, 3, 6, 7, 9, 10, 11, 12, 13, 14, 16, 17, 18, 19, 20, 21, 22, 33, 34}

    Public Shared Function Handle(ByVal req As Request) As String
        Select Case req("ResAction")
            Case "NewBooking" : Return NewBooking(req)
            Case "SaveBooking" : Return SaveBooking(req)
            Case "LoadBooking" : Return LoadBooking(req)
            Case "Cancel" : Return Cancel(req)
            Case "ListFares" : Return ListFares(req)
            Case "AccommodationAddress" : Return AccommodationAddress(req)
            Case "TravelAgentInvoice" : Return TravelAgentInvoice(req)
        End Select
        Return Resv(req)
    End Function

    ' A new number, the day and the user, then the lists the window chooses from.
    Private Shared Function NewBooking(ByVal req As Request) As String
        Dim userID = Login.UserID(req)
        req.Execute("INSERT INTO bookingnumbers (issued, userid) VALUES (@p0, @p1)", Now.ToString("yyyy-MM-dd"), userID)
        Dim number = req.Query("SELECT last_insert_rowid()")(0)(0).ToString()
        Return Request.Ok(String.Join(vbLf, {number, Today.ToString("dd/MM/yyyy"), UserName(req, userID),
            TravelAgents(req), Conferences(req), Stations(req), Accommodation(req), Suburbs(req), Affiliates(req)}))
    End Function

    Private Shared Function SaveBooking(ByVal req As Request) As String
        Dim number = req("BookingNumber")
        Dim issued = req.Query("SELECT issued, userid FROM bookingnumbers WHERE id = @p0", number)
        If issued.Count = 0 Then Return Request.Failed("Reservation " & number & " has not been issued!")
        Dim service As Integer
        If Not Integer.TryParse(req("ServiceType"), service) Then Return Request.Failed("A travel service has not been selected!")
        Dim legs = If(ReturnServices.Contains(service), 2, 1)
        Dim dates(legs - 1) As String
        For leg = 1 To legs
            dates(leg - 1) = StoredDate(req("TravelDate" & leg))
            If dates(leg - 1) Is Nothing Then Return Request.Failed("Invalid travel date " & req("TravelDate" & leg) & "! Dates must be in dd/mm/yyyy format.")
        Next
        Dim isNew = req.Query("SELECT id FROM bookings WHERE id = @p0", number).Count = 0
        If isNew Then req.Execute("INSERT INTO bookings (id, bookingdate, userid, servicetype) VALUES (@p0, @p1, @p2, @p3)", number, issued(0)(0), issued(0)(1), service)
        req.Execute("UPDATE bookings SET servicetype = @p1, travelagent = @p2, method = @p3, conference = @p4, voucher = @p5, " &
            "partyname = @p6, adults = @p7, children = @p8, concession = @p9, infants = @p10, phone = @p11, mobile = @p12, email = @p13, " &
            "passengercomments = @p14, paymentstatus = @p15, paymentcomments = @p16, cancelcomments = @p17, amount = @p18, nett = @p19, " &
            "fare = @p20 WHERE id = @p0", number, service, Text(req, "TravelAgent", "None"), Whole(req("Method")), Text(req, "Conference", "None"),
            Text(req, "Voucher"), Text(req, "PartyName"), Whole(req("Adults")), Whole(req("Children")), Whole(req("Concession")),
            Whole(req("Infants")), req("Phone"), req("Mobile"), req("Email"), Text(req, "PassengerComments"), Whole(req("PaymentStatus")),
            Text(req, "PaymentComments"), Text(req, "CancelComments"), Money(req("Amount")), Money(req("Nett")), Money(req("Fare")))
        ' A leg already travelled keeps its details.
        req.Execute("DELETE FROM trips WHERE bookingid = @p0 AND leg > @p1", number, legs)
        For leg = 1 To legs
            Dim address = If(leg = 1, {"Address1", "Address2"}, {"Address3", "Address4"})
            req.Execute("INSERT OR IGNORE INTO trips (bookingid, leg) VALUES (@p0, @p1)", number, leg)
            req.Execute("UPDATE trips SET traveldate = @p2, terminal = @p3, flightnumber = @p4, flighttime = @p5, accommodation = @p6, " &
                "address1 = @p7, address2 = @p8, suburb = @p9, station = @p10 WHERE bookingid = @p0 AND leg = @p1 AND taken = 'N'",
                number, leg, dates(leg - 1), If(req("Terminal" & leg) = "I", "I", "D"), req("FlightNumber" & leg), req("FlightTime" & leg),
                Text(req, "Accommodation" & leg), Text(req, address(0)), Text(req, address(1)), Text(req, "Suburb" & leg), Text(req, "Station"))
        Next
        req.Execute("DELETE FROM passengers WHERE bookingid = @p0", number)
        Dim names = req("Passengers").Split("|"c)
        For i = 0 To names.Length - 2 Step 2
            req.Execute("INSERT INTO passengers (bookingid, name, type) VALUES (@p0, @p1, @p2)", number, names(i), names(i + 1))
        Next
        AddHistory(req, number, If(isNew, "Booking made", "Booking changed"))
        Return Request.Ok(number)
    End Function

    Private Shared Function LoadBooking(ByVal req As Request) As String
        Dim number = req("BookingNumber")
        Dim rows = req.Query("SELECT active, bookingdate, userid, conference, cancelcomments, emailsent, travelagent, method, servicetype, " &
            "voucher, partyname, adults, children, concession, infants, phone, mobile, email, passengercomments, paymentstatus, " &
            "paymentcomments, amount, fare, nett FROM bookings WHERE id = @p0", number)
        If rows.Count = 0 Then Return Request.Failed("Reservation " & number & " does not exist!")
        Dim b = rows(0)
        Dim trips = req.Query("SELECT id, taken, traveldate, terminal, flightnumber, flighttime, accommodation, address1, address2, suburb, " &
            "station FROM trips WHERE bookingid = @p0 ORDER BY leg", number)
        Dim names = req.Query("SELECT name, type FROM passengers WHERE bookingid = @p0 ORDER BY id", number)
        Dim lines As New List(Of String) From {
            b(0).ToString(), ShownDate(b(1)), UserName(req, b(2)), TravelAgents(req), Conferences(req), Accommodation(req), Stations(req),
            Suburbs(req), Affiliates(req), b(3).ToString(), b(4).ToString(), ShownDate(b(5)), "", b(6).ToString(), b(7).ToString(),
            b(8).ToString(), b(9).ToString(), b(10).ToString(), b(11).ToString(), b(12).ToString(), b(13).ToString(), b(14).ToString(),
            b(15).ToString(), b(16).ToString(), b(17).ToString(), b(18).ToString(), number}
        For leg = 0 To 1
            lines.Add(If(leg < trips.Count, trips(leg)(0).ToString(), ""))
        Next
        For leg = 0 To 1
            lines.Add(If(leg < trips.Count, trips(leg)(1).ToString(), ""))
        Next
        lines.Add(String.Join("|", names.Select(Function(n) n(0) & "|" & n(1))))
        lines.Add(b(19).ToString())
        lines.Add(b(20).ToString())
        lines.Add(Shown(b(21)))
        lines.Add(Shown(b(22)))
        lines.Add(Shown(CDbl(b(21)) - CDbl(b(23))))
        ' Each leg's fields as the window reads them for this service type.
        Dim service = CInt(b(8))
        For Each trip In trips
            lines.Add(ShownDate(trip(2)))
            Select Case service
                Case 31, 32, 33, 34
                    lines.Add(trip(10).ToString())
                    Continue For
            End Select
            lines.AddRange({trip(3).ToString(), trip(4).ToString(), trip(5).ToString()})
            Select Case service
                Case 0 To 7, 10 To 14, 17 To 21
                    lines.AddRange({trip(6).ToString(), trip(7).ToString(), trip(8).ToString(), trip(9).ToString()})
            End Select
            Select Case service
                Case 4 To 9
                    lines.Add(trip(10).ToString())
            End Select
        Next
        lines.Add(String.Join("|", req.Query("SELECT u.fullname, h.histdate, h.histtime, h.action FROM history h JOIN users u ON u.id = h.userid " &
            "WHERE h.bookingid = @p0 ORDER BY h.id", number).Select(Function(h) h(0) & "|" & ShownDate(h(1)) & "|" & h(2) & "|" & h(3))))
        lines.Add(String.Join("|", req.Query("SELECT t.transdate, t.transtime, t.type, t.amount, u.fullname FROM transactions t JOIN users u " &
            "ON u.id = t.userid WHERE t.bookingid = @p0 ORDER BY t.id", number).Select(Function(t) ShownDate(t(0)) & "|" & t(1) & "|" & t(2) & "|" & Shown(t(3)) & "|" & t(4))))
        Return Request.Ok(String.Join(vbLf, lines))
    End Function

    ' Status 5 cancelled, 4 refunded, 6 not applicable.
    Private Shared Function Cancel(ByVal req As Request) As String
        Dim number = req("BookingNumber")
        Dim changed = req.Execute("UPDATE bookings SET active = 'N', paymentstatus = @p1, cancelcomments = @p2 WHERE id = @p0 AND active = 'Y'",
            number, Whole(req("PaymentStatus")), Text(req, "CancelComments"))
        If changed = 0 Then Return Request.Failed("Reservation " & number & " does not exist or has already been cancelled!")
        Dim status = req("PaymentStatus")
        AddHistory(req, number, "Booking cancelled (" & If(status = "4", "Refunded", If(status = "6", "Not Applicable", "Cancelled")) & ")")
        Return Request.Ok("")
    End Function

    Public Shared Sub AddHistory(ByVal req As Request, ByVal number As String, ByVal action As String)
        req.Execute("INSERT INTO history (bookingid, histdate, histtime, userid, action) VALUES (@p0, @p1, @p2, @p3, @p4)",
            number, Now.ToString("yyyy-MM-dd"), Now.ToString("HH:mm"), Login.UserID(req), action)
    End Sub

#Region "Lists"

    ' Each list is one line, its items joined with "|": the contacts of a class (Contacts.vb), the
    ' conferences (Reservations.Searches.vb), the stations and suburbs (QRStations.vb, Suburbs.vb).
    Private Shared Function TravelAgents(ByVal req As Request) As String
        Return "None" & ContactNames(req, "travel_agent = 1")
    End Function

    Private Shared Function Affiliates(ByVal req As Request) As String
        Return "None" & ContactNames(req, "afiliate_program = 1")
    End Function

    Private Shared Function Accommodation(ByVal req As Request) As String
        Return "Unknown|Private Address" & ContactNames(req, "(accommodation_goldcoast1 = 1 OR accommodation_goldcoast2 = 1)")
    End Function

    Private Shared Function ContactNames(ByVal req As Request, ByVal inClass As String) As String
        Return String.Concat(req.Query("SELECT contact_name FROM contacts WHERE active = 1 AND " & inClass & " ORDER BY contact_name").Select(Function(r) "|" & r(0).ToString()))
    End Function

    Private Shared Function Conferences(ByVal req As Request) As String
        Return "None" & String.Concat(req.Query("SELECT name FROM conferences ORDER BY name").Select(Function(r) "|" & r(0).ToString()))
    End Function

    Private Shared Function Stations(ByVal req As Request) As String
        Return String.Join("|", req.Query("SELECT StationName FROM qr_stations ORDER BY StationName").Select(Function(r) r(0).ToString()))
    End Function

    Private Shared Function Suburbs(ByVal req As Request) As String
        Return String.Join("|", req.Query("SELECT Suburb FROM suburbs ORDER BY Suburb").Select(Function(r) r(0).ToString()))
    End Function

    ' An accommodation house's address: line 1, line 2 and suburb; empty for a house that is no contact.
    Private Shared Function AccommodationAddress(ByVal req As Request) As String
        Dim rows = req.Query("SELECT location_streetaddress1, location_streetaddress2, location_suburb FROM contacts " &
            "WHERE contact_name = @p0", Text(req, "Accommodation"))
        If rows.Count = 0 Then Return Request.Ok(vbLf & vbLf)
        Return Request.Ok(String.Join(vbLf, rows(0)))
    End Function

    ' Who an invoice goes to: address, suburb, state, postcode and MYOB name of the contact (its
    ' accounts address where it has one), then the suburbs and states known, for the boxes to offer.
    Private Shared Function TravelAgentInvoice(ByVal req As Request) As String
        Dim known = req.Query("SELECT CASE WHEN ap_streetaddress1 <> '' THEN ap_streetaddress1 || ' ' || ap_streetaddress2 " &
            "ELSE location_streetaddress1 || ' ' || location_streetaddress2 END, CASE WHEN ap_streetaddress1 <> '' THEN ap_suburb ELSE location_suburb END, " &
            "CASE WHEN ap_streetaddress1 <> '' THEN ap_state ELSE location_state END, CASE WHEN ap_streetaddress1 <> '' THEN ap_postcode ELSE location_postcode END, " &
            "myob_name FROM contacts WHERE contact_name = @p0", Text(req, "ContactName"))
        Dim lines = If(known.Count = 0, {"", "", "", "", ""}, known(0).Select(Function(v) v.ToString().Trim()).ToArray())
        Dim suburbs = String.Join("|", req.Query("SELECT DISTINCT location_suburb FROM contacts WHERE location_suburb <> '' ORDER BY 1").Select(Function(r) r(0).ToString()))
        Dim states = String.Join("|", req.Query("SELECT DISTINCT location_state FROM contacts WHERE location_state <> '' ORDER BY 1").Select(Function(r) r(0).ToString()))
        Return Request.Ok(String.Join(vbLf, lines) & vbLf & suburbs & vbLf & states)
    End Function

#End Region

#Region "Fares"

    ' The fares of a product (frmReservation's JourneyType name) for a travel agent, travel date and
    ' station, one value a line: 0 fare ID, 1 fare name, 2 the agent's commission (%), 3 to 8 adult,
    ' child and concession fares (single, return), 9 and 10 family fares, 11 and 12 the first and
    ' return segment extras, 23 to 25 the adult, concession and child go card fares, 26 to 28 the
    ' off-peak ones. A rail product's fare is its station's zone fare (QRFares.vb) in force that day,
    ' the agent's sliding scale fare where it has one; a terminal transfer's is the airline transfer
    ' fare. Products with no fare kept answer zeros under the name "None".
    Private Shared Function ListFares(ByVal req As Request) As String
        Dim day = StoredDate(req("TravelDate"))
        If day Is Nothing Then Return Request.Failed("Invalid travel date " & req("TravelDate") & "!")
        If day = "" Then day = Today.ToString("yyyy-MM-dd")
        Dim agent = Text(req, "TravelAgent", "None")
        Dim fares(28) As String
        For i = 0 To 28
            fares(i) = If(i >= 3 And i <= 12, "0.00", "")
        Next
        fares(1) = "None"
        fares(2) = "0"
        Dim inForce = "IFNULL(f.StartDate, '') <= @p1 AND IFNULL(f.EndDate, '9999') >= @p1"
        Select Case req("Product")
            Case "QRSingle", "QRReturn", "ETicketSingleAirport", "ETicketSingleCity", "ETicketReturnAirport", "ETicketReturnCity"
                Dim station = Text(req, "Station")
                Dim base = req.Query("SELECT f.id, 'Base Fare', f.AdultSingle, f.AdultReturn, f.ChildSingle, f.ChildReturn, f.SeniorSingle, f.SeniorReturn, " &
                    "f.AdultGoCard, f.SeniorGoCard, f.ChildGoCard, f.AdultOffPeak, f.SeniorOffPeak, f.ChildOffPeak FROM qr_fares f JOIN qr_stations s " &
                    "ON s.ZoneID = f.ZoneID WHERE s.StationName = @p0 AND f.Kind = 'Base' AND " & inForce & " ORDER BY f.StartDate DESC", station, day)
                Dim sliding = req.Query("SELECT f.id, f.FareName, f.Adult1Single, f.Adult1Return, f.Child1Single, f.Child1Return FROM qr_fares f " &
                    "JOIN qr_stations s ON s.ZoneID = f.ZoneID JOIN qr_fare_contacts fc ON fc.FareID = f.id JOIN contacts c ON c.contact_id = fc.ContactID " &
                    "WHERE s.StationName = @p0 AND f.Kind = 'Sliding' AND c.contact_name = @p2 AND " & inForce & " ORDER BY f.StartDate DESC", station, day, agent)
                If base.Count > 0 Then
                    fares(0) = base(0)(0).ToString()
                    fares(1) = base(0)(1).ToString()
                    For i = 2 To 7
                        fares(i + 1) = Price(base(0)(i))
                    Next
                    For i = 8 To 13
                        If Not IsDBNull(base(0)(i)) Then fares(i + 15) = Price(base(0)(i))
                    Next
                End If
                If sliding.Count > 0 Then
                    fares(0) = sliding(0)(0).ToString()
                    fares(1) = sliding(0)(1).ToString()
                    For i = 2 To 5
                        fares(i + 1) = Price(sliding(0)(i))
                    Next
                End If
            Case "TerminalTransferSingle", "TerminalTransferReturn"
                Dim transfer = req.Query("SELECT f.id, f.Amount FROM airline_transfer_fares f WHERE " & inForce & " ORDER BY f.StartDate DESC", "", day)
                If transfer.Count > 0 Then
                    fares(0) = transfer(0)(0).ToString()
                    fares(1) = "Terminal Transfer"
                    ' Each way is one transfer, for every passenger alike.
                    For i = 3 To 8
                        fares(i) = Price(CDbl(transfer(0)(1)) * If(i Mod 2 = 0, 2, 1))
                    Next
                End If
        End Select
        Dim commission = req.Query("SELECT a.Commission FROM agent_commissions a JOIN contacts c ON c.contact_id = a.ContactID " &
            "WHERE c.contact_name = @p0 AND a.Commission IS NOT NULL", agent)
        If commission.Count > 0 Then fares(2) = CDbl(commission(0)(0)).ToString(CultureInfo.InvariantCulture)
        Return Request.Ok(String.Join(vbLf, fares))
    End Function

    Private Shared Function Price(ByVal value As Object) As String
        If IsDBNull(value) Then Return "0.00"
        Return Shown(value)
    End Function

#End Region

#Region "Values"

    Private Shared Function UserName(ByVal req As Request, ByVal userID As Object) As String
        Return req.Query("SELECT fullname FROM users WHERE id = @p0", userID)(0)(0).ToString()
    End Function

    ' Free text comes with "&" sent as "|"; it is kept on one line, as the replies are read a line a field.
    Private Shared Function Text(ByVal req As Request, ByVal name As String, Optional ByVal empty As String = "") As String
        Dim value = req(name).Replace("|", "&").Replace(vbCr, "").Replace(vbLf, " ").Trim()
        Return If(value = "", empty, value)
    End Function

    ' A count or code; an empty box is kept as NULL.
    Private Shared Function Whole(ByVal value As String) As Object
        Dim number As Integer
        If Integer.TryParse(value, number) Then Return number
        Return DBNull.Value
    End Function

    Public Shared Function Money(ByVal value As String) As Double
        Dim amount As Double
        Double.TryParse(value.Replace("$", "").Trim(), NumberStyles.Any, CultureInfo.InvariantCulture, amount)
        Return amount
    End Function

    Public Shared Function Shown(ByVal amount As Object) As String
        Return CDbl(amount).ToString("0.00", CultureInfo.InvariantCulture)
    End Function

    ' dd/MM/yyyy to yyyy-MM-dd; "" stays ""; Nothing when it is no date.
    Public Shared Function StoredDate(ByVal value As String) As String
        If value = "" Then Return ""
        Dim day As Date
        If Not Date.TryParseExact(value, "dd/MM/yyyy", CultureInfo.InvariantCulture, DateTimeStyles.None, day) Then Return Nothing
        Return day.ToString("yyyy-MM-dd")
    End Function

    Public Shared Function ShownDate(ByVal value As Object) As String
        If value.ToString() = "" Then Return ""
        Return Date.ParseExact(value.ToString(), "yyyy-MM-dd", CultureInfo.InvariantCulture).ToString("dd/MM/yyyy")
    End Function

#End Region

End Class
