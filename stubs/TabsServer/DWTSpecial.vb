' Action=DWTSpecial: patronage during the special fare, by origin station: paper tickets and Go Card
' and EMV trips, each kind of fare with its average fare, its trips and its revenue.
Public Module DWTSpecial
    ' The kinds of fare, in the screen's column order.
    Private ReadOnly kinds As String() = {
        "medium = 'Paper' AND passengertype = 'Adult'",
        "medium = 'Paper' AND passengertype = 'Concession'",
        "medium <> 'Paper' AND passengertype = 'Adult' AND " & DWT.Peak,
        "medium <> 'Paper' AND passengertype = 'Adult' AND NOT " & DWT.Peak,
        "medium = 'GO' AND passengertype = 'Concession' AND " & DWT.Peak,
        "medium = 'GO' AND passengertype = 'Concession' AND NOT " & DWT.Peak,
        "passengertype = 'Child'",
        "1 = 1"}

    Public Function Handle(ByVal req As Request) As String
        If req("SubAction") <> "SpecialPatronage" Then Return Request.Failed("Unknown DWTSpecial sub-action " & req("SubAction"))
        Dim sums = String.Join(", ", kinds.Select(Function(k) "SUM(CASE WHEN " & k & " THEN trips ELSE 0 END), SUM(CASE WHEN " & k & " THEN revenue ELSE 0 END)"))
        Dim rows = req.Query(
            "SELECT origin, COALESCE(s.zone, 0), " & sums & " FROM (" &
            "SELECT saledate, saletime, origin, passengertype, 'Paper' AS medium, trips, paidfare AS revenue FROM dwt_tickets " &
            "UNION ALL SELECT saledate, saletime, origin, passengertype, system, trips, basefare FROM dwt_cardtrips) " &
            "LEFT JOIN dwt_stations s ON s.name = origin WHERE saledate BETWEEN @p0 AND @p1 GROUP BY origin ORDER BY origin",
            DWT.Stored(req("StartDate")), DWT.Stored(req("EndDate")))
        Return Request.Ok(String.Join(vbLf, rows.Select(
            Function(r)
                Dim line = r(0) & "|" & r(1)
                For k = 0 To kinds.Length - 1
                    Dim trips = CDbl(r(2 + 2 * k)), revenue = CDbl(r(3 + 2 * k))
                    If k < kinds.Length - 1 Then line &= "|" & DWT.Money(If(trips = 0, 0, revenue / trips))
                    line &= "|" & trips & "|" & DWT.Money(revenue)
                Next
                Return line
            End Function)))
    End Function
End Module
