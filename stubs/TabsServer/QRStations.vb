' Action=QRStations: the QR suburban stations and the fare zones, suburban lines and ticket classes
' they are placed in; a station is in at most one of each. The stations reach the real server from
' the railway's own list, so here they come from seed.sql.
Partial Public Class QRStations
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS qr_zones (id INTEGER PRIMARY KEY, ZoneName TEXT NOT NULL);" & vbLf &
        "CREATE TABLE IF NOT EXISTS qr_lines (id INTEGER PRIMARY KEY, LineName TEXT NOT NULL);" & vbLf &
        "CREATE TABLE IF NOT EXISTS qr_classes (id INTEGER PRIMARY KEY, ClassName TEXT NOT NULL);" & vbLf &
        "CREATE TABLE IF NOT EXISTS qr_stations (id INTEGER PRIMARY KEY, StationName TEXT UNIQUE NOT NULL, " &
        "ZoneID INTEGER, LineID INTEGER, ClassID INTEGER);"

    ' Zones, lines and classes are kept alike: table qr_<kind>s (qr_classes) with <Kind>Name, and
    ' each station's <Kind>ID.
    Public Shared Function Handle(ByVal req As Request) As String
        Select Case req("QRAction")
            Case "ListStations"
                Return Request.Ok(String.Join("|", req.Query("SELECT StationName FROM qr_stations ORDER BY StationName").Select(Function(r) r(0))))
            Case "ListZones" : Return ListGroups(req, "qr_zones", "Zone")
            Case "NewZone" : Return NewGroup(req, "qr_zones", "Zone", req("ZoneName"))
            Case "RenameZone" : Return RenameGroup(req, "qr_zones", "Zone", req("Zone"), req("ZoneName"))
            Case "DeleteZone"
                ' A zone's fares go with it.
                req.Execute("DELETE FROM qr_fare_contacts WHERE FareID IN (SELECT id FROM qr_fares WHERE ZoneID = @p0)", req("Zone"))
                req.Execute("DELETE FROM qr_fares WHERE ZoneID = @p0", req("Zone"))
                Return DeleteGroup(req, "qr_zones", "Zone", req("Zone"))
            Case "ZoneXRef" : Return Place(req, "Zone", req("Zone"))
            Case "UnlinkZone" : Return Place(req, "Zone", DBNull.Value)
            Case "ListLines" : Return ListGroups(req, "qr_lines", "Line")
            Case "NewLine" : Return NewGroup(req, "qr_lines", "Line", req("Line"))
            Case "RenameLine" : Return RenameGroup(req, "qr_lines", "Line", req("Line"), req("LineName"))
            Case "DeleteLine" : Return DeleteGroup(req, "qr_lines", "Line", req("Line"))
            Case "LineXRef" : Return Place(req, "Line", req("Line"))
            Case "UnlinkLine" : Return Place(req, "Line", DBNull.Value)
            Case "ListClasses" : Return ListGroups(req, "qr_classes", "Class")
            Case "NewClass" : Return NewGroup(req, "qr_classes", "Class", req("Class"))
            Case "RenameClass" : Return RenameGroup(req, "qr_classes", "Class", req("Class"), req("ClassName"))
            Case "DeleteClass" : Return DeleteGroup(req, "qr_classes", "Class", req("Class"))
            Case "ClassXRef" : Return Place(req, "Class", req("Class"))
            Case "UnlinkClass" : Return Place(req, "Class", DBNull.Value)
        End Select
        Return Request.Failed("Unknown QRStations action " & req("QRAction"))
    End Function

    ' First line: the stations in no group of the kind, as id|name pairs; then a line a group:
    ' id|name and its stations' id|name pairs.
    Private Shared Function ListGroups(ByVal req As Request, ByVal table As String, ByVal kind As String) As String
        Dim lines As New List(Of String) From {QRFares.Pairs(req.Query("SELECT id, StationName FROM qr_stations WHERE " & kind & "ID IS NULL ORDER BY StationName"))}
        For Each group In req.Query("SELECT id, " & kind & "Name FROM " & table & " ORDER BY " & kind & "Name")
            Dim stations = req.Query("SELECT id, StationName FROM qr_stations WHERE " & kind & "ID = @p0 ORDER BY StationName", group(0))
            lines.Add(group(0) & "|" & group(1) & If(stations.Count > 0, "|" & QRFares.Pairs(stations), ""))
        Next
        ' With no group, the second line is still there, empty.
        If lines.Count = 1 Then lines.Add("")
        Return Request.Ok(String.Join(vbLf, lines))
    End Function

    ' The forms keep each group's stations by its name, so two groups of a kind never share one.
    Private Shared Function NewGroup(ByVal req As Request, ByVal table As String, ByVal kind As String, ByVal name As String) As String
        If NameTaken(req, table, kind, name, "") Then Return Taken(kind, name)
        req.Execute("INSERT INTO " & table & " (" & kind & "Name) VALUES (@p0)", name)
        Return Request.Ok(req.Query("SELECT last_insert_rowid()")(0)(0).ToString())
    End Function

    Private Shared Function RenameGroup(ByVal req As Request, ByVal table As String, ByVal kind As String, ByVal id As String, ByVal name As String) As String
        If NameTaken(req, table, kind, name, id) Then Return Taken(kind, name)
        req.Execute("UPDATE " & table & " SET " & kind & "Name = @p0 WHERE id = @p1", name, id)
        Return Request.Ok("")
    End Function

    Private Shared Function NameTaken(ByVal req As Request, ByVal table As String, ByVal kind As String, ByVal name As String, ByVal id As String) As Boolean
        Return req.Query("SELECT 1 FROM " & table & " WHERE " & kind & "Name = @p0 AND id <> @p1", name, id).Count > 0
    End Function

    Private Shared Function Taken(ByVal kind As String, ByVal name As String) As String
        Return Request.Failed("There is already a " & kind.ToLower() & " named " & name & "!")
    End Function

    ' The group goes, and its stations are free again.
    Private Shared Function DeleteGroup(ByVal req As Request, ByVal table As String, ByVal kind As String, ByVal id As String) As String
        req.Execute("UPDATE qr_stations SET " & kind & "ID = NULL WHERE " & kind & "ID = @p0", id)
        req.Execute("DELETE FROM " & table & " WHERE id = @p0", id)
        Return Request.Ok("")
    End Function

    ' Puts the stations (IDs split by "|") in the group, or in none.
    Private Shared Function Place(ByVal req As Request, ByVal kind As String, ByVal group As Object) As String
        For Each station In req("Stations").Split("|"c)
            req.Execute("UPDATE qr_stations SET " & kind & "ID = @p0 WHERE id = @p1", group, station)
        Next
        Return Request.Ok("")
    End Function

End Class
