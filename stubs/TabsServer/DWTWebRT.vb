' Action=DWTWebRT: the revenue and passenger trips of the bookings made on the web booking site (sale
' method Web in the reservation window), by the day or month they were booked and the market
' segment of their travel agent or affiliate.
Public Module DWTWebRT
    Public Function Handle(ByVal req As Request) As String
        Select Case req("SubAction")
            Case "WebDaily", "WebMonthly"
                Dim days = DWTExport.RangeDays(req)
                Return Request.Ok(DWTExport.Periods(req, req.Query("SELECT b.bookingdate, IFNULL(ms.segment_name, 'None'), " & DWTReservations.PartySize &
                    " * (SELECT COUNT(*) FROM trips t WHERE t.bookingid = b.id), b.amount FROM bookings b " & DWTReservations.AgentJoin &
                    " WHERE b.active = 'Y' AND b.method = 2 AND b.bookingdate BETWEEN @p0 AND @p1", days(0), days(1)), 1))
        End Select
        Return Request.Failed("Unknown DWTWebRT sub-action " & req("SubAction"))
    End Function
End Module
