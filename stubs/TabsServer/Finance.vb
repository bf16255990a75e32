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

End Class
