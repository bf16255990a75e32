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

End Class
