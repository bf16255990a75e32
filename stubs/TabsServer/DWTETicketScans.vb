' Action=DWTETicket, the e-ticket listings of Data Warehouse > Reservations: the gates' scans of
' e-tickets (dwt_ticket_scans) in a scan date range, and the e-tickets never scanned nor cancelled,
' by the travel date of their booking's first leg.
Public Module DWTETicketScans
    Public Function Handle(ByVal req As Request) As String
        Dim criteria As New Criteria
        If req("SubAction") = "ScanEvents" Then
            ' Booking|ticket|travel date|origin station and time|destination station and time.
            criteria.Dates(req, "StartDate", "EndDate", "x.traveldate")
            Return Request.Ok(DWTExport.Lines(req.Query("SELECT e.bookingid, e.ticketnumber, " & DWTExport.ShownDate("x.traveldate") & ", x.origstation, " &
                "x.origtime, x.deststation, x.desttime FROM dwt_ticket_scans x JOIN dwt_etickets e ON e.ticketnumber = x.ticketnumber WHERE " &
                criteria.Text & " ORDER BY x.traveldate, x.origtime, e.ticketnumber", criteria.Args.ToArray())))
        End If
        ' Booking|ticket|travel date|origin|destination|passenger type.
        criteria.Dates(req, "StartDate", "EndDate", "t.traveldate")
        Return Request.Ok(DWTExport.Lines(req.Query("SELECT e.bookingid, e.ticketnumber, " & DWTExport.ShownDate("t.traveldate") & ", e.origin, e.destination, " &
            "e.passengertype FROM dwt_etickets e LEFT JOIN trips t ON t.bookingid = CAST(e.bookingid AS INTEGER) AND t.leg = 1 " &
            "WHERE NOT EXISTS (SELECT 1 FROM dwt_ticket_scans x WHERE x.ticketnumber = e.ticketnumber) " &
            "AND NOT EXISTS (SELECT 1 FROM eticket_cancellations c WHERE c.ticketnumber = e.ticketnumber) AND " & criteria.Text &
            " ORDER BY e.bookingid, e.ticketnumber", criteria.Args.ToArray())))
    End Function
End Module
