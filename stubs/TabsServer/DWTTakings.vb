' Action=DWTTL, the daily takings (Data Warehouse > Daily Takings): each day's ticket sales of each
' sale point and staff member (a cancelled sale takes one off), and what they took.
Public Module DWTTakings
    ' Date|sale point|staff|sales|takings without GST|GST|with GST, for the days of DateRange.
    Public Function Handle(ByVal req As Request) As String
        Dim days = DWTExport.RangeDays(req)
        Dim criteria As New Criteria
        criteria.Add("saledate BETWEEN ? AND ?", days(0), days(1))
        criteria.Equal(req, "SalePoint", "salepoint")
        criteria.Equal(req, "Staff", "staff")
        Return Request.Ok(DWTExport.Lines(req.Query("SELECT " & DWTExport.ShownDate("saledate") & ", salepoint, staff, SUM(CASE WHEN passengers < 0 THEN -1 ELSE 1 END), " &
            String.Join(", ", DWTExport.Gst("SUM(paidfare)")) & " FROM (" & DWTQR.TicketSource() & ") WHERE " & criteria.Text &
            " GROUP BY saledate, salepoint, staff ORDER BY saledate, salepoint, staff", criteria.Args.ToArray())))
    End Function
End Module
