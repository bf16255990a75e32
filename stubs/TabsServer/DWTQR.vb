' Action=DWTQR: the data warehouse's ticket sales. QR ticket files add rows through Action=QRFile;
' the Translink ticket system's sales (with their staff, facility and payments) reach the real
' server from that system, and here come from the seed file. DWTTL answers the same sub-actions
' with the Translink system's columns in its listings.
Public Module DWTQR
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS dwt_tickets (id INTEGER PRIMARY KEY, saledate TEXT NOT NULL, saletime TEXT NOT NULL, " &
        "origin TEXT NOT NULL, destination TEXT NOT NULL, machinetype TEXT NOT NULL DEFAULT '', machinenumber TEXT NOT NULL DEFAULT '', " &
        "sellingstation TEXT NOT NULL DEFAULT '', facilityid TEXT NOT NULL DEFAULT '', salepointname TEXT, " &
        "employeeid TEXT NOT NULL DEFAULT '', staff TEXT NOT NULL DEFAULT '', ticketnumber TEXT NOT NULL DEFAULT '', " &
        "tickettype TEXT NOT NULL DEFAULT '', passengertype TEXT NOT NULL DEFAULT '', passengers INTEGER NOT NULL DEFAULT 0, " &
        "productname TEXT NOT NULL DEFAULT '', paidfare REAL NOT NULL DEFAULT 0, calculatedfare REAL NOT NULL DEFAULT 0, " &
        "qrfare REAL NOT NULL DEFAULT 0, jalnoniafare REAL NOT NULL DEFAULT 0, trips INTEGER NOT NULL DEFAULT 0, " &
        "pay1desc TEXT, pay1amount REAL, pay2desc TEXT, pay2amount REAL, pay3desc TEXT, pay3amount REAL, pay4desc TEXT, pay4amount REAL);"

    ' The counts and the amounts that the totals add up: a cancelled sale (a negative passenger
    ' count) takes its ticket off again.
    Private Const counts As String = "CASE WHEN passengers < 0 THEN -1 ELSE 1 END, passengers, trips"
    Private Const amounts As String = "paidfare, calculatedfare, qrfare, jalnoniafare"

    Private Const qrColumns As String =
        "origin, destination, machinetype, machinenumber, sellingstation, strftime('%d/%m/%Y', saledate), saletime, " &
        "ticketnumber, tickettype, passengertype, passengers, printf('%.2f', paidfare), printf('%.2f', calculatedfare), " &
        "printf('%.2f', qrfare), printf('%.2f', jalnoniafare), trips"

    Public Function Handle(ByVal req As Request) As String
        Return Tickets(req, qrColumns)
    End Function

    ' The sub-actions DWTQR and DWTTL share; columns are what a listing shows.
    Public Function Tickets(ByVal req As Request, ByVal columns As String) As String
        Dim source = TicketSource()
        Select Case req("SubAction")
            Case "LoadDWT" : Return LoadDWT(req)
            Case "QRHourly" : Return Request.Ok(DWT.Totals(req, source, "Hourly", counts, amounts, True))
            Case "QRDaily" : Return Request.Ok(DWT.Totals(req, source, "Daily", counts, amounts, True))
            Case "QRMonthly" : Return Request.Ok(DWT.Totals(req, source, "Monthly", counts, amounts, True))
            Case "QRPercentages" : Return Request.Ok(DWT.Percentages(req, source, req("Period"), "passengers"))
            Case "QRListing" : Return Request.Ok(DWT.Listing(req, source, columns, "1 = 1"))
            Case "QRExceptions" : Return Request.Ok(DWT.Listing(req, source, columns, "paidfare <> calculatedfare"))
            Case "QRNonJalnonia" : Return Request.Ok(DWT.Listing(req, source, columns, "jalnoniafare = 0"))
            Case "QRCancelled" : Return Request.Ok(DWT.Listing(req, source, columns, "passengers < 0"))
            Case "QRNonTicketed" : Return Request.Ok(DWT.Listing(req, source, columns, "ticketnumber IN ('', '0')"))
        End Select
        Return Request.Failed("Unknown " & req("Action") & " sub-action " & req("SubAction"))
    End Function

    ' A ticket sale with the columns the criteria name: its direction, the line and class of its
    ' station, and its sale point (the selling station's terminal office or machines, where the
    ' ticket system does not name it).
    Public Function TicketSource() As String
        Return "SELECT t.*, " & DWT.Direction("o", "d") & " AS direction, o.stopid AS originstop, d.stopid AS destinationstop, " &
               LineAndClass(DWT.OtherEnd("o", "t.origin", "t.destination")) & ", " &
               "COALESCE(t.salepointname, CASE WHEN s.terminal IS NULL THEN 'Queensland Rail' WHEN t.machinetype = 'AVVM' " &
               "THEN s.terminal || ' TVMs' ELSE s.terminal || ' Ticket Office' END) AS salepoint " &
               "FROM dwt_tickets t LEFT JOIN dwt_stations o ON o.name = t.origin LEFT JOIN dwt_stations d ON d.name = t.destination " &
               "LEFT JOIN dwt_stations s ON s.name = t.sellingstation"
    End Function

    ' The QR suburban line and station class of a station, as the QR Stations screens keep them
    ' (Action QRStations).
    Public Function LineAndClass(ByVal station As String) As String
        Return "COALESCE((SELECT l.LineName FROM qr_stations q JOIN qr_lines l ON l.id = q.LineID WHERE q.StationName = " & station & "), '') AS line, " &
               "COALESCE((SELECT c.ClassName FROM qr_stations q JOIN qr_classes c ON c.id = q.ClassID WHERE q.StationName = " & station & "), '') AS class"
    End Function

    ' Four lines: the stations, the QR suburban lines, the ticket classes and the staff names that
    ' the screens' criteria offer, each separated by "|".
    Private Function LoadDWT(ByVal req As Request) As String
        Dim stations = req.Query("SELECT name FROM dwt_stations UNION SELECT origin FROM dwt_tickets UNION SELECT destination FROM dwt_tickets " &
                                 "UNION SELECT origin FROM dwt_cardtrips UNION SELECT destination FROM dwt_cardtrips WHERE destination <> '' ORDER BY 1")
        Dim names As New List(Of String) From {String.Join("|", stations.Select(Function(r) r(0).ToString()))}
        For Each query In {"SELECT LineName FROM qr_lines ORDER BY LineName", "SELECT ClassName FROM qr_classes ORDER BY ClassName"}
            names.Add(String.Join("|", req.Query(query).Select(Function(r) r(0).ToString())))
        Next
        Dim staff = req.Query("SELECT staff FROM dwt_tickets WHERE staff <> '' UNION SELECT staff FROM dwt_tl_transactions WHERE staff <> '' ORDER BY 1")
        names.Add(String.Join("|", staff.Select(Function(r) r(0).ToString())))
        Return Request.Ok(String.Join(vbLf, names))
    End Function
End Module
