Imports System.Globalization

' Action=Finance: the monthly figures finance enters (revenue actuals, targets, refunds, limousine
' surcharges, Tour East sales), the non-ticketed airline transfers of each day, external product
' sales, and the monthly summary worked out from them and from the other parts' stored rows.
' Other parts add their sub-actions (airline transfer fares, external commissions) in
' Finance.<part>.vb.
Partial Public Class Finance
    ' finance_months: one figure of a kind ('Actuals', 'Refund', 'LimoSurcharge', 'TourEast',
    ' 'Targets') for a month (yyyy-MM), item numbering the figures a month of that kind holds, kept as
    ' the client typed it. finance_transfers: each day's (yyyy-MM-dd) non-ticketed airline trips.
    ' external_commissions: an external product contact's commission percentage. external_sales: a
    ' sale recorded for an external product contact.
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS finance_months (kind TEXT NOT NULL, month TEXT NOT NULL, item INTEGER NOT NULL, " &
        "amount TEXT NOT NULL, PRIMARY KEY (kind, month, item));" &
        "CREATE TABLE IF NOT EXISTS finance_transfers (traveldate TEXT PRIMARY KEY, qantas INTEGER NOT NULL, virgin INTEGER NOT NULL);" &
        "CREATE TABLE IF NOT EXISTS external_commissions (contact_id INTEGER PRIMARY KEY, commission REAL NOT NULL);" &
        "CREATE TABLE IF NOT EXISTS external_sales (id INTEGER PRIMARY KEY, contact_id INTEGER NOT NULL, saledate TEXT NOT NULL, " &
        "amount REAL NOT NULL, commission REAL NOT NULL, userid INTEGER NOT NULL);"

    Public Shared Function Handle(ByVal req As Request) As String
        Select Case req("SubAction")
            Case "ListActuals" : Return ListMonths(req, "Actuals")
            Case "SaveActuals" : Return SaveMonths(req, "Actuals", "ActualMonths", "ActualCosts")
            Case "ListRefund" : Return ListMonths(req, "Refund")
            Case "SaveRefund" : Return SaveMonths(req, "Refund", "RefundMonths", "RefundCosts")
            Case "ListLimoSurcharge" : Return ListMonths(req, "LimoSurcharge")
            Case "SaveLimoSurcharge" : Return SaveMonths(req, "LimoSurcharge", "LimoMonths", "LimoCosts")
            Case "ListTourEast" : Return ListMonths(req, "TourEast")
            Case "SaveTourEast" : Return SaveMonths(req, "TourEast", "TourEastMonths", "TourEastCBD", "TourEastCBDTrips", "TourEastGoldCoast", "TourEastGoldCoastTrips")
            Case "ListTargets" : Return ListMonths(req, "Targets")
            Case "SaveTargets" : Return SaveMonths(req, "Targets", "TargetMonths", Enumerable.Range(0, TargetCount).Select(Function(i) "Target" & i).ToArray())
            Case "ListRebate" : Return ListMonths(req, "Rebate")
            Case "SaveRebate" : Return SaveMonths(req, "Rebate", "RebateMonths", "RebateAmounts")
            Case "TTListFares", "TTAddFare", "TTUpdateFare", "TTDetails", "TTDeleteFare", "ListExternalCommissions", "UpdateExternalCommission" : Return Fares(req)
            Case "ListTransfers"
                ' One day a line: date|QANTAS trips|Virgin Blue trips.
                Dim rows = req.Query("SELECT traveldate, qantas, virgin FROM finance_transfers ORDER BY traveldate")
                Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) Shown(r(0)) & "|" & r(1) & "|" & r(2))))
            Case "SaveTransfers"
                ' Every day with trips comes back; a blank count is none.
                Dim days = If(req("TransferDates") = "", New String() {}, req("TransferDates").Split("|"c))
                Dim qantas = req("QantasTrips").Split("|"c), virgin = req("VirginTrips").Split("|"c)
                req.Execute("DELETE FROM finance_transfers")
                For d = 0 To days.Length - 1
                    req.Execute("INSERT INTO finance_transfers (traveldate, qantas, virgin) VALUES (@p0, @p1, @p2)",
                                Day(days(d)).ToString("yyyy-MM-dd"), CInt(Amount(qantas(d))), CInt(Amount(virgin(d))))
                Next
                Return Request.Ok("")
            Case "ListExternalProducts"
                ' The names of the external product contacts, split by "|".
                Dim rows = req.Query("SELECT contact_name FROM contacts WHERE external_product = 1 AND active = 1 ORDER BY contact_name")
                Return Request.Ok(String.Join("|", rows.Select(Function(r) r(0))))
            Case "ExternalProductFares"
                ' The product's commission percentage, empty when none is set.
                Dim rows = req.Query("SELECT e.commission FROM contacts c JOIN external_commissions e ON e.contact_id = c.contact_id " &
                                     "WHERE c.contact_name = @p0 AND c.external_product = 1", Text(req, "ExternalProduct"))
                Return Request.Ok(If(rows.Count = 0, "", CDbl(rows(0)(0)).ToString(CultureInfo.InvariantCulture)))
            Case "RecordExternalSale"
                Dim product = req.Query("SELECT contact_id FROM contacts WHERE contact_name = @p0 AND external_product = 1", Text(req, "ExternalProduct"))
                If product.Count = 0 Then Return Request.Failed("This external product could not be found!")
                req.Execute("INSERT INTO external_sales (contact_id, saledate, amount, commission, userid) VALUES (@p0, @p1, @p2, @p3, @p4)",
                            product(0)(0), Day(req("SaleDate")).ToString("yyyy-MM-dd"), Amount(req("Amount")), Amount(req("Commission")), Login.UserID(req))
                Return Request.Ok(req.Query("SELECT last_insert_rowid()")(0)(0).ToString())
            Case "ListExternalSales"
                ' One product a line: name|number of sales|sales total|commission total.
                Dim month = New Date(CInt(req("Year")), CInt(req("Month")), 1).ToString("yyyy-MM")
                Dim rows = req.Query("SELECT c.contact_name, COUNT(*), SUM(s.amount), SUM(s.commission) FROM external_sales s " &
                                     "JOIN contacts c ON c.contact_id = s.contact_id WHERE substr(s.saledate, 1, 7) = @p0 " &
                                     "GROUP BY c.contact_id ORDER BY c.contact_name", month)
                Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) r(0) & "|" & r(1) & "|" & Money(r(2)) & "|" & Money(r(3)))))
            Case "MonthlySummaryQR", "MonthlySummaryTL", "MonthlySummaryTLT2"
                ' The ticket system of the month's era: the data warehouse holds each era's sales alike.
                Return MonthlySummary(req)
            Case "ListReservationRefunds"
                ' The refunds paid on bookings in the month (the booking tables' transactions of type
                ' 2), one a line: reservation number|date refunded|party name|amount.
                Dim month = New Date(CInt(req("Year")), CInt(req("Month")), 1).ToString("yyyy-MM")
                Dim rows = req.Query("SELECT b.id, t.transdate, b.partyname, t.amount FROM transactions t JOIN bookings b ON b.id = t.bookingid " &
                                     "WHERE t.type = 2 AND substr(t.transdate, 1, 7) = @p0 ORDER BY t.transdate, t.id", month)
                Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) r(0) & "|" & Shown(r(1)) & "|" & r(2) & "|" & Money(r(3)))))
        End Select
        Return Request.Failed("Unknown Finance sub-action " & req("SubAction"))
    End Function

    ' The monthly summary's targets, in the order its reply carries them.
    Public Const TargetCount As Integer = 20

    ' One line a month: month (1 to 12)|year|each figure of the month.
    Private Shared Function ListMonths(ByVal req As Request, ByVal kind As String) As String
        Dim rows = req.Query("SELECT month, item, amount FROM finance_months WHERE kind = @p0 ORDER BY month, item", kind)
        Dim lines = rows.GroupBy(Function(r) r(0).ToString()).Select(
            Function(g) CInt(g.Key.Substring(5, 2)) & "|" & g.Key.Substring(0, 4) & "|" & String.Join("|", g.Select(Function(r) r(2))))
        Return Request.Ok(String.Join(vbLf, lines))
    End Function

    ' The client sends every month that holds figures: the months as dd/MM/yyyy and each figure as
    ' a list in the same order, all split on "|". What it leaves out has been cleared.
    Private Shared Function SaveMonths(ByVal req As Request, ByVal kind As String, ByVal monthsName As String, ByVal ParamArray amountNames() As String) As String
        Dim months = If(req(monthsName) = "", New String() {}, req(monthsName).Split("|"c))
        Dim amounts = amountNames.Select(Function(n) req(n).Split("|"c)).ToArray()
        If months.Length > 0 AndAlso amounts.Any(Function(a) a.Length <> months.Length) Then Return Request.Failed("Every month needs its figures!")
        req.Execute("DELETE FROM finance_months WHERE kind = @p0", kind)
        For m = 0 To months.Length - 1
            Dim month = Day(months(m)).ToString("yyyy-MM")
            For i = 0 To amounts.Length - 1
                req.Execute("INSERT INTO finance_months (kind, month, item, amount) VALUES (@p0, @p1, @p2, @p3)", kind, month, i, amounts(i)(m))
            Next
        Next
        Return Request.Ok("")
    End Function

    ' Text comes with "&" sent as "|".
    Private Shared Function Text(ByVal req As Request, ByVal name As String) As String
        Return req(name).Replace("|", "&")
    End Function

    Public Shared Function Money(ByVal amount As Object) As String
        Return CDbl(amount).ToString("0.00", CultureInfo.InvariantCulture)
    End Function

    ' An amount as the client sends it (empty for none).
    Public Shared Function Amount(ByVal shown As String) As Double
        Return If(shown.Trim() = "", 0, Double.Parse(shown, CultureInfo.InvariantCulture))
    End Function

    ' A yyyy-MM-dd date as kept, shown dd/MM/yyyy.
    Public Shared Function Shown(ByVal stored As Object) As String
        Return Date.ParseExact(stored.ToString(), "yyyy-MM-dd", CultureInfo.InvariantCulture).ToString("dd/MM/yyyy", CultureInfo.InvariantCulture)
    End Function

    ' A dd/MM/yyyy date as the client sends it.
    Public Shared Function Day(ByVal shown As String) As Date
        Return Date.ParseExact(shown, "dd/MM/yyyy", CultureInfo.InvariantCulture)
    End Function


    ' The monthly summary (frmMonthlySummary) from the stored rows. Walk-up sales are the ticket
    ' offices' (the data warehouse's tickets, with the Go Card and EMV trips as nominals and the Go
    ' Explore cards as tourist cards) and the bookings made at the counter (method 4, Walk Up);
    ' offline sales are the other bookings. A ticket into the city (from an airport station) is
    ' inbound, one to the airport outbound, one between the terminals a terminal transfer; its other
    ' station places it: on the QR line named Gold Coast, in the city's fare zone (1), or suburban.
    ' Money is ex GST. Each daily line holds one figure a day of the dates sent, blank for a day
    ' without sales.
    Private Shared Function MonthlySummary(ByVal req As Request) As String
        Dim days = Dates(req("ThisMonth"))
        Dim month = days(0).Substring(0, 7)
        Dim surcharge = MonthFigure(req, "LimoSurcharge", month, 0)
        Dim transferFare = req.Query("SELECT Amount FROM airline_transfer_fares WHERE (StartDate IS NULL OR StartDate <= @p0) " &
                                     "AND (EndDate IS NULL OR EndDate >= @p0) ORDER BY StartDate DESC", days(0))
        Dim fare = If(transferFare.Count = 0, "0", Number(transferFare(0)(0)))
        Dim lines As New List(Of String)

        lines.Add(String.Join("|", req.Query("SELECT holidaydate FROM publicholidays WHERE substr(holidaydate, 1, 7) = @p0 ORDER BY holidaydate", month).Select(Function(r) Shown(r(0)))))
        lines.Add(Daily(req, Dates(req("LastMonth")), WalkupTotal, "fare"))
        lines.Add(Daily(req, Dates(req("LastYear")), WalkupTotal, "fare"))
        lines.Add(String.Join("|", Dates(req("YearOnYear")).Select(Function(d) MonthFigure(req, "Actuals", d.Substring(0, 7), 0, Nothing)).Select(Function(a) If(a Is Nothing, "", Number(a)))))
        ' The Gold Coast pass, sold until January 2011: none is held here.
        lines.Add("0")
        lines.Add("0")
        lines.Add(Number(MonthFigure(req, "Refund", month, 0) + MonthFigure(req, "Rebate", month, 0)))
        For Each kind In {"InCBD", "OutCBD", "InGC", "OutGC", "InSub", "OutSub", "Weekly", "Transfers"}
            lines.Add(Daily(req, days, Tickets, "fare", "kind = '" & kind & "'"))
            lines.Add(Daily(req, days, Tickets, "trips", "kind = '" & kind & "'"))
        Next
        lines.Add(Daily(req, days, Bookings, "fare", WalkUp & " AND service IN (" & Connect & ")"))
        lines.Add(Daily(req, days, Bookings, "trips", WalkUp & " AND service IN (" & Connect & ")"))
        For Each services In {CBD, GoldCoast, Suburban, Transfers, Connect}
            lines.Add(Daily(req, days, Bookings, "fare", Offline & " AND service IN (" & services & ")"))
            lines.Add(Daily(req, days, Bookings, "trips", Offline & " AND service IN (" & services & ")"))
        Next
        lines.Add(fare)
        lines.Add(fare)
        lines.Add(Daily(req, days, "(SELECT traveldate AS day, qantas FROM finance_transfers)", "qantas"))
        lines.Add(Daily(req, days, "(SELECT traveldate AS day, virgin FROM finance_transfers)", "virgin"))
        ' The limousines carry the Jalnonia Connect trips, at the month's surcharge a trip.
        lines.Add(Daily(req, days, Bookings, "trips * " & Number(surcharge), WalkUp & " AND service IN (" & Connect & ")"))
        lines.Add(Daily(req, days, Bookings, "trips * " & Number(surcharge), Offline & " AND service IN (" & Connect & ")"))
        ' The passes are charged by their operators; Con-X-ion carries Jalnonia Connect to the Gold Coast.
        For Each pass In {"SmartPass|10,11,12,13,14", "FunPass|17,18,19,20,21", "Brisbane Pass|22"}
            Dim p = pass.Split("|"c)
            lines.Add(Daily(req, days, Tickets, "fare", "product LIKE '%" & p(0) & "%'"))
            lines.Add(Daily(req, days, Bookings, "fare", Offline & " AND service IN (" & p(1) & ")"))
        Next
        lines.Add(Daily(req, days, Bookings, "nett", WalkUp & " AND service IN (1, 3)"))
        lines.Add(Daily(req, days, Bookings, "nett", Offline & " AND service IN (1, 3)"))
        ' Southern Queensland sells tickets at a discount that the summary takes off; it sells no
        ' Jalnonia Connect.
        For Each kinds In {"'InCBD', 'OutCBD'", "'InGC', 'OutGC'", "'InSub', 'OutSub'", "'Transfers'"}
            lines.Add(Daily(req, days, Tickets, "fare", "salepoint = 'Southern Queensland' AND kind IN (" & kinds & ")"))
        Next
        lines.Add(String.Join("|", days.Select(Function(d) "")))
        ' The travel agents' commission on the offline bookings they made.
        For Each services In {CBD, GoldCoast, Suburban, Transfers, Connect}
            lines.Add(Daily(req, days, Bookings, "fare - nett", Offline & " AND agent <> 'None' AND service IN (" & services & ")"))
        Next
        For item = 0 To TargetCount - 1
            lines.Add(Number(MonthFigure(req, "Targets", month, item)))
        Next
        For Each salePoint In {"Domestic Ticket Office", "QANTAS Counter", "Virgin Blue Counter", "International Ticket Office", "International Desk", "JetStar Counter"}
            lines.Add(Daily(req, days, Tickets, "fare", "salepoint = '" & salePoint & "'"))
        Next
        lines.Add(Daily(req, days, Cards, "fare"))
        lines.Add(Daily(req, days, Cards, "trips"))
        ' Children travel free on tickets and on cards.
        lines.Add(Daily(req, days, Tickets, "trips", "passengertype = 'Child' AND paidfare = 0"))
        lines.Add(Daily(req, days, Cards, "trips", "passengertype = 'Child' AND basefare = 0"))
        lines.Add(Daily(req, days, Tourist, "fare"))
        For Each item In {0, 2, 1, 3}
            lines.Add(Number(MonthFigure(req, "TourEast", month, item)))
        Next
        Return Request.Ok(String.Join(vbLf, lines))
    End Function

    ' The booking services (frmReservation's service codes) of each segment.
    Private Const Connect As String = "0, 1, 2, 3"
    Private Const CBD As String = "4, 6, 31, 32, 33, 34"
    Private Const GoldCoast As String = "5, 7"
    Private Const Suburban As String = "8, 9"
    Private Const Transfers As String = "15, 16"
    Private Const WalkUp As String = "method = 4"
    Private Const Offline As String = "IFNULL(method, -1) <> 4"

    Private Shared ReadOnly Bookings As String =
        "(SELECT bookingdate AS day, servicetype AS service, method, travelagent AS agent, amount / 1.1 AS fare, nett / 1.1 AS nett, " &
        "(IFNULL(adults, 0) + IFNULL(children, 0) + IFNULL(concession, 0)) * CASE WHEN servicetype IN (" &
        String.Join(", ", Reservations.ReturnServices) & ") THEN 2 ELSE 1 END AS trips FROM bookings WHERE active = 'Y')"

    Private Shared ReadOnly Tickets As String =
        "(SELECT t.saledate AS day, t.jalnoniafare / 1.1 AS fare, t.trips, t.salepointname AS salepoint, t.productname AS product, " &
        "t.passengertype, t.paidfare, CASE WHEN t.tickettype = 'Weekly' THEN 'Weekly' " &
        "WHEN o.terminal IS NOT NULL AND d.terminal IS NOT NULL THEN 'Transfers' " &
        "WHEN o.terminal IS NOT NULL THEN 'In' || " & Segment("t.destination") & " " &
        "WHEN d.terminal IS NOT NULL THEN 'Out' || " & Segment("t.origin") & " ELSE '' END AS kind " &
        "FROM dwt_tickets t LEFT JOIN dwt_stations o ON o.name = t.origin LEFT JOIN dwt_stations d ON d.name = t.destination)"

    Private Const Cards As String = "(SELECT saledate AS day, jalnoniarevenue / 1.1 AS fare, trips, passengertype, basefare FROM dwt_cardtrips)"
    Private Const Tourist As String = "(SELECT saledate AS day, amount / 1.1 AS fare FROM dwt_tl_transactions WHERE kind = 'Go Explore')"

    ' A day's walk-up total: the tickets into and out of the city, weeklies, terminal transfers and
    ' tourist cards.
    Private Shared ReadOnly WalkupTotal As String =
        "(SELECT day, fare FROM " & Tickets & " WHERE kind <> '' UNION ALL SELECT day, fare FROM " & Tourist & ")"

    Private Shared Function Segment(ByVal station As String) As String
        Return "CASE WHEN EXISTS (SELECT 1 FROM qr_stations s JOIN qr_lines l ON l.id = s.LineID WHERE s.StationName = " & station & " AND l.LineName = 'Gold Coast') THEN 'GC' " &
               "WHEN EXISTS (SELECT 1 FROM dwt_stations z WHERE z.name = " & station & " AND z.zone = 1) THEN 'CBD' ELSE 'Sub' END"
    End Function

    ' The dates sent as dd/MM/yyyy|..., as kept (yyyy-MM-dd).
    Private Shared Function Dates(ByVal list As String) As String()
        Return list.Split("|"c).Select(Function(d) Day(d).ToString("yyyy-MM-dd")).ToArray()
    End Function

    ' The sum of value over the source's rows on each of the days that pass the filter.
    Private Shared Function Daily(ByVal req As Request, ByVal days() As String, ByVal source As String, ByVal value As String, Optional ByVal filter As String = "1") As String
        Dim sums = req.Query("SELECT day, SUM(" & value & ") FROM " & source & " WHERE " & filter & " AND day BETWEEN @p0 AND @p1 GROUP BY day",
                             days.Min(), days.Max()).ToDictionary(Function(r) r(0).ToString(), Function(r) r(1))
        Return String.Join("|", days.Select(Function(d) If(sums.ContainsKey(d), Number(sums(d)), "")))
    End Function

    ' A figure of a month as entered, or the default when there is none.
    Private Shared Function MonthFigure(ByVal req As Request, ByVal kind As String, ByVal month As String, ByVal item As Integer, Optional ByVal none As Object = 0) As Object
        Dim rows = req.Query("SELECT amount FROM finance_months WHERE kind = @p0 AND month = @p1 AND item = @p2 AND amount <> ''", kind, month, item)
        Return If(rows.Count = 0, none, Amount(rows(0)(0).ToString()))
    End Function

    Private Shared Function Number(ByVal value As Object) As String
        Return Math.Round(CDbl(value), 2).ToString(CultureInfo.InvariantCulture)
    End Function

End Class
