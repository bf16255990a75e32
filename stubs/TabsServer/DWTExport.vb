' What the data warehouse's listings share (DWTReservations, DWTTicketBooks, DWTContacts, DWTTBTicket,
' DWTWebRT, Reports): the criteria a screen sends as SQL, the columns it ticks, its sort, and the
' totals of each day or month of its range. A reply is a line a row, its fields separated by "|".
Public Module DWTExport

    ' The rows of a source (named "a") that meet the criteria, in the columns whose flags (T1, F2 ...,
    ' a flag a column) the request carries, in the order given, which is the screen's heading order.
    ' Sort1 and Sort2 name a column of the source ("a.column" or "column"); key orders what they leave.
    Public Function Export(ByVal req As Request, ByVal source As String, ByVal flags As List(Of String), ByVal columns As List(Of String),
                           ByVal criteria As Criteria, ByVal key As String) As String
        Dim chosen = columns.Where(Function(c, i) req(flags(i)) = "Y").ToList()
        If chosen.Count = 0 Then Return Request.Failed("No fields have been selected!")
        Dim names As New List(Of String)
        Using cmd = req.Db.CreateCommand()
            cmd.CommandText = "SELECT * FROM (" & source & ") LIMIT 0"
            Using reader = cmd.ExecuteReader()
                For i = 0 To reader.FieldCount - 1
                    names.Add("a." & reader.GetName(i))
                Next
            End Using
        End Using
        Dim order = {req("Sort1"), req("Sort2")}.Select(Function(s) If(s.StartsWith("a."), s, "a." & s)).Where(Function(s) names.Contains(s)).Concat({key})
        Return Request.Ok(Lines(req.Query("SELECT " & String.Join(", ", chosen) & " FROM (" & source & ") a WHERE " & criteria.Text &
                                          " ORDER BY " & String.Join(", ", order), criteria.Args.ToArray())))
    End Function

    ' A field keeps to its line and its place: a line break or "|" in free text becomes a space.
    Public Function Lines(ByVal rows As List(Of Object())) As String
        Return String.Join(vbLf, rows.Select(Function(r) String.Join("|", r.Select(
            Function(v) If(IsDBNull(v), "", v.ToString().Replace(vbCr, "").Replace(vbLf, " ").Replace("|", " "))))))
    End Function

    ' An amount that includes GST as the three columns the screens offer: without GST, the GST, and
    ' with it.
    Public Function Gst(ByVal amount As String) As String()
        Return {"printf('%.2f', round(" & amount & " / 1.1, 2))", "printf('%.2f', " & amount & " - round(" & amount & " / 1.1, 2))",
                "printf('%.2f', " & amount & ")"}
    End Function

    ' A code's name, the names in code order from 0.
    Public Function Names(ByVal column As String, ByVal ParamArray items() As String) As String
        Return "CASE " & column & String.Concat(items.Select(Function(n, i) " WHEN " & i & " THEN '" & n & "'")) & " ELSE '' END"
    End Function

    Public Function YesNo(ByVal condition As String) As String
        Return "CASE WHEN " & condition & " THEN 'Yes' ELSE 'No' END"
    End Function

    Public Function ShownDate(ByVal column As String) As String
        Return "IFNULL(strftime('%d/%m/%Y', substr(" & column & ", 1, 10)), '')"
    End Function

    ' The contact columns that the contact and ticket book exports offer, F1 to F23.
    Public ReadOnly ContactColumns As String() = {
        "a.contact_id", "a.contact_name", "a.location_streetaddress1", "a.location_streetaddress2", "a.location_suburb",
        "a.location_state", "a.location_country", "a.location_postcode", "a.phone_number", "a.mobile_number", "a.fax_number",
        "a.individual_contact", "a.organisation", "a.department", "a.abn", "a.postal_streetaddress1", "a.postal_streetaddress2",
        "a.postal_suburb", "a.postal_state", "a.postal_country", "a.postal_postcode", "a.web_site", "a.email_address"}

    ' A contact with its market category and segment names.
    Public Const ContactSource As String =
        "SELECT c.*, IFNULL(mc.category_name, 'None') AS category_name, IFNULL(ms.segment_name, 'None') AS segment_name, " &
        "IFNULL(u.fullname, '') AS tabs_user_name FROM contacts c LEFT JOIN market_categories mc ON mc.category_id = c.category_id " &
        "LEFT JOIN market_segments ms ON ms.segment_id = c.segment_id LEFT JOIN users u ON u.id = c.tabs_user_id"

    ' The contact classes in the order of the screens' Class lists (index 1 on).
    Private ReadOnly classes As String() = {"",
        "a.accommodation_goldcoast1 = 1", "a.accommodation_goldcoast2 = 1", "(a.accommodation_goldcoast1 = 1 OR a.accommodation_goldcoast2 = 1)",
        "a.travel_agent = 1", "a.limousine_company = 1", "a.limousine_driver = 1", "a.ticketbooks_brisbane = 1",
        "a.ticketbooks_goldcoast = 1", "a.ticketbooks_southbank = 1",
        "(a.ticketbooks_brisbane = 1 OR a.ticketbooks_goldcoast = 1 OR a.ticketbooks_southbank = 1)",
        "a.external_product = 1", "a.corporate = 1", "a.workers_weekly = 1", "a.afiliate_program = 1"}

    ' The contact criteria both exports take.
    Public Sub ContactCriteria(ByVal req As Request, ByVal criteria As Criteria)
        criteria.Equal(req, "Suburb", "a.location_suburb")
        criteria.Equal(req, "State", "a.location_state")
        criteria.Equal(req, "Country", "a.location_country")
        criteria.Equal(req, "Category", "a.category_name")
        Dim classIndex As Integer
        If Integer.TryParse(req("Class"), classIndex) AndAlso classIndex > 0 AndAlso classIndex < classes.Length Then criteria.Add(classes(classIndex))
        If req("Active") <> "" Then criteria.Add("a.active = ?", If(req("Active") = "Yes", 1, 0))
    End Sub

    ' The periods of DateRange (days as dd/MM/yyyy, or months as "Month Year,first day,last day",
    ' joined by "|"), each with its rows' sums by group. A row is its date (yyyy-MM-dd), its group and
    ' the values to add up; the sums of counts are whole numbers, of amounts two places.
    Public Function Periods(ByVal req As Request, ByVal rows As List(Of Object()), ByVal counts As Integer) As String
        Dim ranges = req("DateRange").Split("|"c).Select(
            Function(p)
                Dim parts = p.Split(","c)
                Return If(parts.Length = 3, {parts(0), DWT.Stored(parts(1)), DWT.Stored(parts(2))}, {p, DWT.Stored(p), DWT.Stored(p)})
            End Function).ToList()
        Dim totals As New SortedDictionary(Of String, Double())
        For Each row In rows
            Dim day = row(0).ToString()
            Dim at = ranges.FindIndex(Function(r) String.CompareOrdinal(day, r(1)) >= 0 AndAlso String.CompareOrdinal(day, r(2)) <= 0)
            If at < 0 Then Continue For
            Dim key = at.ToString("00000") & "|" & row(1).ToString()
            If Not totals.ContainsKey(key) Then totals(key) = New Double(row.Length - 3) {}
            For i = 2 To row.Length - 1
                totals(key)(i - 2) += If(IsDBNull(row(i)), 0, CDbl(row(i)))
            Next
        Next
        Return String.Join(vbLf, totals.Select(Function(t) ranges(CInt(t.Key.Substring(0, 5)))(0) & t.Key.Substring(5) & String.Concat(
            t.Value.Select(Function(v, i) "|" & If(i < counts, v.ToString(Globalization.CultureInfo.InvariantCulture), DWT.Money(v))))))
    End Function

    ' The first and last day of DateRange, for a query's range.
    Public Function RangeDays(ByVal req As Request) As String()
        Dim days = req("DateRange").Split("|"c).SelectMany(Function(p) p.Split(","c).Where(Function(d) d.Contains("/")))
        Return {DWT.Stored(days.First()), DWT.Stored(days.Last())}
    End Function
End Module

' The WHERE clause of a request's criteria, and its values.
Public Class Criteria
    Public ReadOnly Args As New List(Of Object)
    Private ReadOnly parts As New List(Of String) From {"1 = 1"}

    ' A condition, with a value for each "?" in it.
    Public Sub Add(ByVal condition As String, ByVal ParamArray values() As Object)
        For Each value In values
            Dim at = condition.IndexOf("?"c)
            condition = condition.Substring(0, at) & "@p" & Args.Count & condition.Substring(at + 1)
            Args.Add(value)
        Next
        parts.Add(condition)
    End Sub

    ' A value the request carries ("&" sent as "|") that the column must equal.
    Public Sub Equal(ByVal req As Request, ByVal name As String, ByVal column As String)
        If req(name) <> "" Then Add(column & " = ?", req(name).Replace("|", "&"))
    End Sub

    ' A range of dd/MM/yyyy dates, either end open; the last day is the day after the range where
    ' the screen sends it so.
    Public Sub Dates(ByVal req As Request, ByVal first As String, ByVal last As String, ByVal column As String, Optional ByVal lastExcluded As Boolean = False)
        If req(first) <> "" Then Add("substr(" & column & ", 1, 10) >= ?", DWT.Stored(req(first)))
        If req(last) <> "" Then Add("substr(" & column & ", 1, 10) " & If(lastExcluded, "<", "<=") & " ?", DWT.Stored(req(last)))
    End Sub

    Public ReadOnly Property Text As String
        Get
            Return String.Join(" AND ", parts)
        End Get
    End Property
End Class
