' Action=DWTGoCard and DWTGoCardT2: Go Card trips, as the card system's first data warehouse
' (before 2013) and its second (from 2013) list them. Card trips reach the real server from the card
' systems; here they come from the seed file. DWTEMV answers the same sub-actions for EMV trips.
Public Module DWTGoCard
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS dwt_cardtrips (id INTEGER PRIMARY KEY, system TEXT NOT NULL, saledate TEXT NOT NULL, " &
        "saletime TEXT NOT NULL, origin TEXT NOT NULL, destination TEXT NOT NULL DEFAULT '', cardnumber TEXT NOT NULL DEFAULT '', " &
        "fareinstrument TEXT NOT NULL DEFAULT '', passengertype TEXT NOT NULL, tokentype TEXT NOT NULL DEFAULT '', " &
        "fullfare REAL NOT NULL DEFAULT 0, basefare REAL NOT NULL DEFAULT 0, loyalty REAL NOT NULL DEFAULT 0, " &
        "jalnoniarevenue REAL NOT NULL DEFAULT 0, translinkrevenue REAL NOT NULL DEFAULT 0, trips INTEGER NOT NULL DEFAULT 1);"

    ' Jalnonia's 88 of the full fare and QR's 12, as the first system split them.
    Private Const goColumns As String =
        "origin, destination, cardnumber, strftime('%d/%m/%Y', saledate), saletime, passengertype, printf('%.2f', fullfare), " &
        "printf('%.2f', loyalty), printf('%.2f', jalnoniarevenue), printf('%.2f', fullfare - round(fullfare * 0.88, 2)), " &
        "printf('%.2f', round(fullfare * 0.88, 2)), trips"

    ' A trip before 3 am belongs to the day before's transit day.
    Private Const t2Columns As String =
        "strftime('%d/%m/%Y', saledate), saletime, strftime('%d/%m/%Y', CASE WHEN saletime < '03:00' THEN date(saledate, '-1 day') ELSE saledate END), " &
        "origin, destination, cardnumber, fareinstrument, passengertype, printf('%.2f', fullfare), printf('%.2f', jalnoniarevenue), " &
        "printf('%.2f', translinkrevenue), printf('%.2f', loyalty), trips"

    Public Function Handle(ByVal req As Request) As String
        Return Cards(req, "GO", "Go", goColumns)
    End Function

    Public Function HandleT2(ByVal req As Request) As String
        Return Cards(req, "GO", "Go", t2Columns)
    End Function

    ' The sub-actions the card screens share, named prefix & Hourly, Daily, Monthly, Listing, Nominal.
    Public Function Cards(ByVal req As Request, ByVal system As String, ByVal prefix As String, ByVal columns As String) As String
        Dim source = CardSource(system)
        Const amounts As String = "basefare, loyalty, jalnoniarevenue, translinkrevenue"
        Select Case req("SubAction")
            Case prefix & "Hourly" : Return Request.Ok(DWT.Totals(req, source, "Hourly", "trips", amounts, False))
            Case prefix & "Daily" : Return Request.Ok(DWT.Totals(req, source, "Daily", "trips", amounts, False))
            Case prefix & "Monthly" : Return Request.Ok(DWT.Totals(req, source, "Monthly", "trips", amounts, False))
            Case prefix & "Listing" : Return Request.Ok(DWT.Listing(req, source, columns, "1 = 1"))
            Case prefix & "Nominal"
                ' A trip with no tap off: the card system charged it a nominal fare.
                Return Request.Ok(DWT.Listing(req, source, "strftime('%d/%m/%Y', saledate), saletime, passengertype, fareinstrument, " &
                                                         "printf('%.2f', jalnoniarevenue), trips", "destination = ''"))
        End Select
        Return Request.Failed("Unknown " & req("Action") & " sub-action " & req("SubAction"))
    End Function

    ' One card system's trips with the columns the criteria name.
    Public Function CardSource(ByVal system As String) As String
        Return "SELECT c.*, " & DWT.Direction("o", "d") & " AS direction, " & DWTQR.LineAndClass(DWT.OtherEnd("o", "c.origin", "c.destination")) & " " &
               "FROM dwt_cardtrips c LEFT JOIN dwt_stations o ON o.name = c.origin LEFT JOIN dwt_stations d ON d.name = c.destination " &
               "WHERE c.system = '" & system & "'"
    End Function
End Module
