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

End Class
