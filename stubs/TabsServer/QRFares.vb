Imports System.Globalization

' Action=QRFares: the suburban station fares. Base and sliding scale fares share one table, since
' the client deletes either kind with one DeleteFare call by its ID; a sliding fare applies to the
' travel agents linked to it. Column names are the client's field names.
' Dates are kept as yyyy-MM-dd (NULL when open), prices as numbers (NULL when not given).
Partial Public Class QRFares
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS qr_fares (id INTEGER PRIMARY KEY, ZoneID INTEGER NOT NULL, Kind TEXT NOT NULL, " &
        "FareName TEXT, StartDate TEXT, EndDate TEXT, " &
        "AdultSingle REAL, SeniorSingle REAL, ChildSingle REAL, AdultReturn REAL, SeniorReturn REAL, ChildReturn REAL, " &
        "AdultGoCard REAL, SeniorGoCard REAL, ChildGoCard REAL, AdultOffPeak REAL, SeniorOffPeak REAL, ChildOffPeak REAL, " &
        "Adult1Single REAL, Adult1Return REAL, Adult2Single REAL, Adult2Return REAL, Adult3Single REAL, Adult3Return REAL, " &
        "Adult4Single REAL, Adult4Return REAL, Child1Single REAL, Child1Return REAL, Child2Single REAL, Child2Return REAL, " &
        "Child3Single REAL, Child3Return REAL, Child4Single REAL, Child4Return REAL);" & vbLf &
        "CREATE TABLE IF NOT EXISTS qr_fare_contacts (FareID INTEGER NOT NULL, ContactID INTEGER NOT NULL, PRIMARY KEY (FareID, ContactID));" & vbLf &
        "CREATE TABLE IF NOT EXISTS qr_cbd_group_fares (id INTEGER PRIMARY KEY, StartDate TEXT, EndDate TEXT, " &
        "Adult1Single REAL, Adult2Single REAL, Adult3Single REAL, Adult4Single REAL, ExtraAdultSingle REAL, " &
        "Adult1Return REAL, Adult2Return REAL, Adult3Return REAL, Adult4Return REAL, ExtraAdultReturn REAL);" & vbLf &
        "CREATE TABLE IF NOT EXISTS qr_tram_gap_fares (id INTEGER PRIMARY KEY, StartDate TEXT, EndDate TEXT, " &
        "AdultSingle REAL, SeniorSingle REAL, ChildSingle REAL, AdultGoCard REAL, SeniorGoCard REAL, ChildGoCard REAL, " &
        "AdultOffPeak REAL, SeniorOffPeak REAL, ChildOffPeak REAL);"

    ' The columns of each kind of fare, in the order the client lists them and reads their details.
    Private Shared ReadOnly BaseColumns() As String = {"StartDate", "EndDate", "AdultSingle", "SeniorSingle", "ChildSingle",
        "AdultReturn", "SeniorReturn", "ChildReturn", "AdultGoCard", "SeniorGoCard", "ChildGoCard", "AdultOffPeak", "SeniorOffPeak", "ChildOffPeak"}
    Private Shared ReadOnly SlidingColumns() As String = {"FareName", "StartDate", "EndDate", "Adult1Single", "Adult1Return",
        "Adult2Single", "Adult2Return", "Adult3Single", "Adult3Return", "Adult4Single", "Adult4Return", "Child1Single", "Child1Return",
        "Child2Single", "Child2Return", "Child3Single", "Child3Return", "Child4Single", "Child4Return"}
    Private Shared ReadOnly GroupCBDColumns() As String = {"StartDate", "EndDate", "Adult1Single", "Adult2Single", "Adult3Single",
        "Adult4Single", "ExtraAdultSingle", "Adult1Return", "Adult2Return", "Adult3Return", "Adult4Return", "ExtraAdultReturn"}
    Private Shared ReadOnly TramGapColumns() As String = {"StartDate", "EndDate", "AdultSingle", "SeniorSingle", "ChildSingle",
        "AdultGoCard", "SeniorGoCard", "ChildGoCard", "AdultOffPeak", "SeniorOffPeak", "ChildOffPeak"}

    Public Shared Function Handle(ByVal req As Request) As String
        Select Case req("QRAction")
            Case "BaseListZones" : Return ListZones(req, "Base")
            Case "BaseListFares" : Return ListRows(req, "qr_fares", BaseColumns, "ZoneID = @p0 AND Kind = 'Base'", req("Zone"))
            Case "BaseAddFare" : Return AddRow(req, "qr_fares", BaseColumns, "ZoneID", req("Zone"), "Kind", "Base")
            Case "BaseUpdateFare" : Return UpdateRow(req, "qr_fares", BaseColumns)
            Case "BaseFareDetails" : Return RowDetails(req, "qr_fares", BaseColumns)
            Case "SlidingListZones" : Return ListZones(req, "Sliding")
            Case "SlidingListFares" : Return ListRows(req, "qr_fares", SlidingColumns, "ZoneID = @p0 AND Kind = 'Sliding'", req("Zone"))
            Case "SlidingAddFare" : Return AddRow(req, "qr_fares", SlidingColumns, "ZoneID", req("Zone"), "Kind", "Sliding")
            Case "SlidingUpdateFare" : Return UpdateRow(req, "qr_fares", SlidingColumns)
            Case "SlidingFareDetails" : Return RowDetails(req, "qr_fares", SlidingColumns)
            Case "DeleteFare"
                req.Execute("DELETE FROM qr_fare_contacts WHERE FareID = @p0", req("Fare"))
                Return DeleteRow(req, "qr_fares")
            Case "ListContacts"
                Return Request.Ok(Pairs(req.Query("SELECT c.contact_id, c.contact_name FROM qr_fare_contacts l " &
                    "JOIN contacts c ON c.contact_id = l.ContactID WHERE l.FareID = @p0 ORDER BY c.contact_name", req("Fare"))))
            Case "LinkContacts" : Return LinkContacts(req)
            Case "UnlinkContacts"
                For Each contact In req("Contacts").Split(","c)
                    req.Execute("DELETE FROM qr_fare_contacts WHERE FareID = @p0 AND ContactID = @p1", req("Fare"), contact)
                Next
                Return Request.Ok("")
            Case "GroupCBDListFares" : Return ListRows(req, "qr_cbd_group_fares", GroupCBDColumns, "1")
            Case "GroupCBDAddFare" : Return AddRow(req, "qr_cbd_group_fares", GroupCBDColumns)
            Case "GroupCBDUpdateFare" : Return UpdateRow(req, "qr_cbd_group_fares", GroupCBDColumns)
            Case "GroupCBDFareDetails" : Return RowDetails(req, "qr_cbd_group_fares", GroupCBDColumns)
            Case "DeleteGroupCBD" : Return DeleteRow(req, "qr_cbd_group_fares")
            Case "FareGapListFares" : Return ListRows(req, "qr_tram_gap_fares", TramGapColumns, "1")
            Case "TramGapAddFare" : Return AddRow(req, "qr_tram_gap_fares", TramGapColumns)
            Case "TramGapUpdateFare" : Return UpdateRow(req, "qr_tram_gap_fares", TramGapColumns)
            Case "TramGapFareDetails" : Return RowDetails(req, "qr_tram_gap_fares", TramGapColumns)
            Case "DeleteTramGap" : Return DeleteRow(req, "qr_tram_gap_fares")
        End Select
        Return Request.Failed("Unknown QRFares action " & req("QRAction"))
    End Function

    ' Each zone as flag|id|name, the flag 1 when the zone has fares of the kind, else 0.
    Private Shared Function ListZones(ByVal req As Request, ByVal kind As String) As String
        Dim rows = req.Query("SELECT EXISTS (SELECT 1 FROM qr_fares f WHERE f.ZoneID = z.id AND f.Kind = @p0), id, ZoneName " &
                             "FROM qr_zones z ORDER BY ZoneName", kind)
        Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) r(0) & "|" & r(1) & "|" & r(2))))
    End Function

    ' Links the contacts (IDs split by commas) to the sliding fare, and answers those newly linked
    ' as id|name pairs.
    Private Shared Function LinkContacts(ByVal req As Request) As String
        Dim linked As New List(Of Object())
        For Each contact In req("Contacts").Split(","c)
            If req.Execute("INSERT OR IGNORE INTO qr_fare_contacts (FareID, ContactID) VALUES (@p0, @p1)", req("Fare"), contact) > 0 Then
                linked.AddRange(req.Query("SELECT contact_id, contact_name FROM contacts WHERE contact_id = @p0", contact))
            End If
        Next
        Return Request.Ok(Pairs(linked))
    End Function

    ' Rows of id and name as id|name|id|name...
    Friend Shared Function Pairs(ByVal rows As List(Of Object())) As String
        Return String.Join("|", rows.Select(Function(r) r(0) & "|" & r(1)))
    End Function

    ' The helpers below serve every fare table of this part; a row's ID comes as the request's
    ' Fare field unless another is named.

    ' Lists the rows that match by start date: id, then each column, then Y when the row is in force today,
    ' else N.
    Friend Shared Function ListRows(ByVal req As Request, ByVal table As String, ByVal columns() As String,
                                    ByVal where As String, ParamArray ByVal args() As Object) As String
        Dim rows = req.Query("SELECT id, " & String.Join(", ", columns) & ", " & InForce & " FROM " & table &
                             " WHERE " & where & " ORDER BY StartDate, id", args)
        Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) r(0) & "|" & String.Join("|", columns.Select(Function(c, i) Shown(r(i + 1), c))) & "|" & r(columns.Length + 1))))
    End Function

    ' SQL that is Y for a row in force today: a blank start or end leaves that side open.
    Friend Const InForce As String = "CASE WHEN IFNULL(StartDate, '') <= date('now', 'localtime') AND " &
        "IFNULL(EndDate, '9999') >= date('now', 'localtime') THEN 'Y' ELSE 'N' END"

    ' Adds a row of the request's columns, with the fixed column and value pairs given; answers its ID.
    Friend Shared Function AddRow(ByVal req As Request, ByVal table As String, ByVal columns() As String, ParamArray ByVal fixedPairs() As Object) As String
        Dim names = columns.ToList()
        Dim values = columns.Select(Function(c) Field(req, c)).ToList()
        For i = 0 To fixedPairs.Length - 1 Step 2
            names.Add(CStr(fixedPairs(i)))
            values.Add(fixedPairs(i + 1))
        Next
        req.Execute("INSERT INTO " & table & " (" & String.Join(", ", names) & ") VALUES (" &
                    String.Join(", ", names.Select(Function(n, i) "@p" & i)) & ")", values.ToArray())
        Return Request.Ok(req.Query("SELECT last_insert_rowid()")(0)(0).ToString())
    End Function

    Friend Shared Function UpdateRow(ByVal req As Request, ByVal table As String, ByVal columns() As String, Optional ByVal idField As String = "Fare") As String
        Dim values = columns.Select(Function(c) Field(req, c)).ToList()
        values.Add(req(idField))
        If req.Execute("UPDATE " & table & " SET " & String.Join(", ", columns.Select(Function(c, i) c & " = @p" & i)) &
                       " WHERE id = @p" & columns.Length, values.ToArray()) = 0 Then Return Missing()
        Return Request.Ok("")
    End Function

    ' The row's columns, one a line.
    Friend Shared Function RowDetails(ByVal req As Request, ByVal table As String, ByVal columns() As String, Optional ByVal idField As String = "Fare") As String
        Dim rows = req.Query("SELECT " & String.Join(", ", columns) & " FROM " & table & " WHERE id = @p0", req(idField))
        If rows.Count = 0 Then Return Missing()
        Return Request.Ok(String.Join(vbLf, columns.Select(Function(c, i) Shown(rows(0)(i), c))))
    End Function

    Friend Shared Function DeleteRow(ByVal req As Request, ByVal table As String, Optional ByVal idField As String = "Fare") As String
        If req.Execute("DELETE FROM " & table & " WHERE id = @p0", req(idField)) = 0 Then Return Missing()
        Return Request.Ok("")
    End Function

    Private Shared Function Missing() As String
        Return Request.Failed("This record no longer exists in TABS!")
    End Function

    ' A request field as it is kept: a date (dd/MM/yyyy) as yyyy-MM-dd, a name or code as text with
    ' the client's "|" back to "&", anything else as a number; blank as NULL.
    Friend Shared Function Field(ByVal req As Request, ByVal column As String) As Object
        Dim text As String = req(column)
        If text = "" Then Return DBNull.Value
        If column.EndsWith("Date") Then Return DateTime.ParseExact(text, "dd/MM/yyyy", CultureInfo.InvariantCulture).ToString("yyyy-MM-dd")
        If column.EndsWith("Name") OrElse column.EndsWith("Code") OrElse column.EndsWith("Type") Then Return text.Replace("|", "&")
        Return Double.Parse(text, CultureInfo.InvariantCulture)
    End Function

    ' A kept value as the client shows it: a date as dd/MM/yyyy, a number with two decimals.
    Friend Shared Function Shown(ByVal value As Object, ByVal column As String) As String
        If IsDBNull(value) Then Return ""
        If column.EndsWith("Date") Then Return DateTime.ParseExact(value.ToString(), "yyyy-MM-dd", CultureInfo.InvariantCulture).ToString("dd/MM/yyyy")
        If TypeOf value Is String Then Return CStr(value)
        Return CDbl(value).ToString("0.00", CultureInfo.InvariantCulture)
    End Function

End Class
