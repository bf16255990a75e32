Imports System.Globalization

' The data warehouse's engine, which the DWT* Action files share: the screens' criteria as SQL, and
' the stored rows totalled by hour, day or month (optionally by one more column) or listed.
Public Module DWT
    ' Stations as the ticket and card systems know them: the Translink stop id and zone, and for the
    ' two airport stations their terminal. Rows come from the seed file.
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS dwt_stations (name TEXT PRIMARY KEY, stopid TEXT NOT NULL DEFAULT '', " &
        "zone INTEGER NOT NULL DEFAULT 0, terminal TEXT);"

    ' Translink's peak: weekdays from 6 to 8.30 am and from 3.30 to 7 pm.
    Public Const Peak As String =
        "(strftime('%w', saledate) NOT IN ('0', '6') AND (saletime >= '06:00' AND saletime < '08:30' OR saletime >= '15:30' AND saletime < '19:00'))"

    Private ReadOnly invariant As CultureInfo = CultureInfo.InvariantCulture

    ' Dates come as dd/MM/yyyy and are kept as yyyy-MM-dd, so that they compare as text.
    Public Function Stored(ByVal shownDate As String) As String
        Return DateTime.ParseExact(shownDate.Trim(), "dd/MM/yyyy", invariant).ToString("yyyy-MM-dd")
    End Function

    Public Function Shown(ByVal storedDate As String) As String
        Return DateTime.ParseExact(storedDate, "yyyy-MM-dd", invariant).ToString("dd/MM/yyyy")
    End Function

    Public Function Money(ByVal amount As Double) As String
        Return Math.Round(amount, 2, MidpointRounding.AwayFromZero).ToString("0.00", invariant)
    End Function

    ' Columns that a source names the same way: the airport-side flag A or S, and the station at the
    ' other end of the trip, whose line and class the QR Stations screens keep.
    Public Function Direction(ByVal o As String, ByVal d As String) As String
        Return "CASE WHEN " & o & ".terminal IS NOT NULL THEN 'A' WHEN " & d & ".terminal IS NOT NULL THEN 'S' ELSE '' END"
    End Function

    Public Function OtherEnd(ByVal o As String, ByVal origin As String, ByVal destination As String) As String
        Return "CASE WHEN " & o & ".terminal IS NOT NULL THEN " & destination & " ELSE " & origin & " END"
    End Function

    ' A screen's criterion and the column it filters; "&" in a name comes as "|".
    Private ReadOnly filters As New Dictionary(Of String, String) From {
        {"SuburbanLine", "line"}, {"TicketClass", "class"}, {"TicketType", "tickettype"},
        {"PassengerType", "passengertype"}, {"OriginStation", "origin"}, {"DestinationStation", "destination"},
        {"SellingStation", "sellingstation"}, {"TravelDirection", "direction"}, {"MachineType", "machinetype"},
        {"SalePoint", "salepoint"}, {"Staff", "staff"}}

    ' The WHERE clause for the criteria a request carries, with its values added to args.
    Public Function Where(ByVal req As Request, ByVal args As List(Of Object)) As String
        Dim parts As New List(Of String) From {"1 = 1"}
        For Each criterion In filters
            Dim value As String = req(criterion.Key)
            If value = "" Then Continue For
            value = value.Replace("|", "&")
            If criterion.Key = "SalePoint" AndAlso value = "Any Jalnonia Sale Point" Then
                parts.Add("salepoint NOT IN ('Queensland Rail', 'Southern Queensland')")
                Continue For
            End If
            parts.Add(criterion.Value & " = @p" & args.Count)
            args.Add(value)
        Next
        Select Case req("TicketPrice")
            Case "Zero" : parts.Add("paidfare = 0")
            Case "NotZero" : parts.Add("paidfare <> 0")
            Case "Equals" : parts.Add("paidfare = calculatedfare")
            Case "LessThan" : parts.Add("paidfare < calculatedfare")
            Case "GreaterThan" : parts.Add("paidfare > calculatedfare")
            Case "NotEquals" : parts.Add("paidfare <> calculatedfare")
        End Select
        ' A listing's range: SaleDate or StartDate to EndDate.
        Dim first = If(req("SaleDate") <> "", req("SaleDate"), req("StartDate"))
        If first <> "" Then
            parts.Add("saledate BETWEEN @p" & args.Count & " AND @p" & (args.Count + 1))
            args.Add(Stored(first))
            args.Add(Stored(req("EndDate")))
        End If
        Return String.Join(" AND ", parts)
    End Function

    ' The rows of a source that meet the criteria and the condition, in the columns asked, one line
    ' a row with its fields separated by "|".
    Public Function Listing(ByVal req As Request, ByVal source As String, ByVal columns As String, ByVal condition As String) As String
        Dim args As New List(Of Object)
        Dim sql = "SELECT " & columns & " FROM (" & source & ") WHERE " & Where(req, args) & " AND " & condition &
                  " ORDER BY saledate, saletime"
        Return String.Join(vbLf, req.Query(sql, args.ToArray()).Select(Function(r) String.Join("|", r.Select(Function(v) If(IsDBNull(v), "", v.ToString())))))
    End Function

    ' What a Group criterion groups by.
    Private Function GroupColumn(ByVal group As String) As String
        Select Case group
            Case "", "None" : Return "''"
            Case "SuburbanLine" : Return "line"
            Case "TicketClass" : Return "class"
            Case "TicketType" : Return "tickettype"
            Case "TravelDirection" : Return "CASE direction WHEN 'A' THEN 'Airport to Station' WHEN '' THEN '' ELSE 'Station to Airport' END"
            Case "MachineType" : Return "machinetype"
            Case "PassengerType" : Return "passengertype"
            Case "SalePoint" : Return "salepoint"
            Case "OriginStation" : Return "origin"
            Case "DestinationStation" : Return "destination"
            Case "Staff" : Return "staff"
            Case "Date" : Return "strftime('%d/%m/%Y', saledate)"
            Case "DaysOfWeek"
                Return "CASE strftime('%w', saledate) WHEN '0' THEN 'Sunday' WHEN '1' THEN 'Monday' WHEN '2' THEN 'Tuesday' " &
                       "WHEN '3' THEN 'Wednesday' WHEN '4' THEN 'Thursday' WHEN '5' THEN 'Friday' ELSE 'Saturday' END"
            Case "Weekends" : Return "CASE WHEN strftime('%w', saledate) IN ('0', '6') THEN 'Weekend' ELSE 'Weekday' END"
        End Select
        Throw New ArgumentException("Unknown group " & group)
    End Function

    ' Sums of the fields, by period (the hour of the day, each day of DateRange, or each month of
    ' DateRange as "Month Year,first day,last day") and by the Group column, in period order.
    Public Function Sums(ByVal req As Request, ByVal source As String, ByVal period As String, ByVal fields As String) As List(Of KeyValuePair(Of String(), Double()))
        Dim args As New List(Of Object)
        Dim ranges As New List(Of String())
        Select Case period
            Case "Hourly"
                For h = 0 To 23
                    ranges.Add({h.ToString("00") & ":00"})
                Next
            Case "Daily"
                For Each d In req("DateRange").Split("|"c)
                    ranges.Add({d, Stored(d), Stored(d)})
                Next
            Case "Monthly"
                For Each m In req("DateRange").Split("|"c)
                    Dim parts = m.Split(","c)
                    ranges.Add({parts(0), Stored(parts(1)), Stored(parts(2))})
                Next
        End Select
        Dim sql = "SELECT saledate, substr(saletime, 1, 2), " & GroupColumn(req("Group")) & ", " & fields &
                  " FROM (" & source & ") WHERE " & Where(req, args)
        ' The hourly totals take their days as a DateRange, or as SaleDate to EndDate (in Where).
        Dim days = If(period <> "Hourly", ranges.Select(Function(r) r(1)).Concat(ranges.Select(Function(r) r(2))),
                      If(req("DateRange") = "", {}, req("DateRange").Split("|"c).Select(AddressOf Stored)))
        If days.Any() Then
            sql &= " AND saledate BETWEEN @p" & args.Count & " AND @p" & (args.Count + 1)
            args.Add(days.Min())
            args.Add(days.Max())
        End If
        Dim totals As New SortedDictionary(Of String, KeyValuePair(Of String(), Double()))
        For Each row In req.Query(sql, args.ToArray())
            Dim at As Integer
            If period = "Hourly" Then
                at = CInt(row(1))
            Else
                at = ranges.FindIndex(Function(r) String.CompareOrdinal(row(0).ToString(), r(1)) >= 0 AndAlso String.CompareOrdinal(row(0).ToString(), r(2)) <= 0)
                If at < 0 Then Continue For
            End If
            Dim group = If(IsDBNull(row(2)), "", row(2).ToString())
            Dim key = at.ToString("00000") & "|" & group
            If Not totals.ContainsKey(key) Then
                totals(key) = New KeyValuePair(Of String(), Double())({ranges(at)(0), group}, New Double(row.Length - 4) {})
            End If
            For i = 3 To row.Length - 1
                totals(key).Value(i - 3) += If(IsDBNull(row(i)), 0, CDbl(row(i)))
            Next
        Next
        Return totals.Values.ToList()
    End Function

    ' The Totals sub-actions: a line per period and group, with the measures T1, T2 ... that the
    ' request asks for. The sums hold the counts first, then the amounts (GST included); each amount
    ' is offered without GST, with it, and, where withGst, as the GST alone.
    Public Function Totals(ByVal req As Request, ByVal source As String, ByVal period As String, ByVal counts As String, ByVal amounts As String, ByVal withGst As Boolean) As String
        Dim countFields = counts.Split(","c).Length
        Dim lines As New List(Of String)
        For Each total In Sums(req, source, period, counts & ", " & amounts)
            Dim measures As New List(Of String)
            For i = 0 To countFields - 1
                measures.Add(total.Value(i).ToString(invariant))
            Next
            Dim amountValues = total.Value.Skip(countFields).ToArray()
            measures.AddRange(amountValues.Select(Function(a) Money(a / 1.1)))
            measures.AddRange(amountValues.Select(Function(a) Money(a)))
            If withGst Then measures.AddRange(amountValues.Select(Function(a) Money(a - Math.Round(a / 1.1, 2))))
            Dim line = total.Key(0)
            If req("Group") <> "" AndAlso req("Group") <> "None" Then line &= "|" & total.Key(1)
            For i = 0 To measures.Count - 1
                If req("T" & (i + 1)) = "Y" Then line &= "|" & measures(i)
            Next
            lines.Add(line)
        Next
        Return String.Join(vbLf, lines)
    End Function

    ' Each group's share of the passengers in each period, in percent.
    Public Function Percentages(ByVal req As Request, ByVal source As String, ByVal period As String, ByVal passengers As String) As String
        Dim sums As List(Of KeyValuePair(Of String(), Double())) = DWT.Sums(req, source, period, passengers)
        Return String.Join(vbLf, sums.Select(
            Function(s)
                Dim inPeriod = sums.Where(Function(o) o.Key(0) = s.Key(0)).Sum(Function(o) o.Value(0))
                Return s.Key(0) & "|" & s.Key(1) & "|" & s.Value(0).ToString(invariant) & "|" &
                       If(inPeriod = 0, "0.00", (100 * s.Value(0) / inPeriod).ToString("0.00", invariant))
            End Function))
    End Function
End Module
