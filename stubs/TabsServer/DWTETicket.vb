' Action=DWTETicket: e-tickets sold through the web booking site, which reach the real server from
' that site and here come from the seed file. The e-ticket screens code the direction to the
' airport as C.
Public Module DWTETicket
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS dwt_etickets (id INTEGER PRIMARY KEY, saledate TEXT NOT NULL, saletime TEXT NOT NULL, " &
        "ticketnumber TEXT NOT NULL, bookingid TEXT NOT NULL DEFAULT '', tickettype TEXT NOT NULL, passengertype TEXT NOT NULL, " &
        "passengers INTEGER NOT NULL, trips INTEGER NOT NULL, origin TEXT NOT NULL, destination TEXT NOT NULL, paidfare REAL NOT NULL);"

    Public Function Handle(ByVal req As Request) As String
        Dim source = "SELECT e.*, REPLACE(" & DWT.Direction("o", "d") & ", 'S', 'C') AS direction, " &
                     DWTQR.LineAndClass(DWT.OtherEnd("o", "e.origin", "e.destination")) & " " &
                     "FROM dwt_etickets e LEFT JOIN dwt_stations o ON o.name = e.origin LEFT JOIN dwt_stations d ON d.name = e.destination"
        Select Case req("SubAction")
            Case "ETicketDaily" : Return Request.Ok(DWT.Totals(req, source, "Daily", "passengers, trips", "paidfare", True))
            Case "ETicketMonthly" : Return Request.Ok(DWT.Totals(req, source, "Monthly", "passengers, trips", "paidfare", True))
            Case "ScanEvents", "UnusedTickets" : Return DWTETicketScans.Handle(req)
        End Select
        Return Request.Failed("Unknown DWTETicket sub-action " & req("SubAction"))
    End Function
End Module
