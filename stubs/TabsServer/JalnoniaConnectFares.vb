' Action=JalnoniaConnectFares: the fares part's Action. Until it lands, this holds only the walk-up
' specials table with SpecialAddFare and SpecialFareDetails, as frmFaresWalkupSpecials sends it, and the specials in force.
Public Class JalnoniaConnectFares
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS walkupspecials (id INTEGER PRIMARY KEY, farename TEXT NOT NULL, minadults INTEGER DEFAULT 0, " &
        "minchildren INTEGER DEFAULT 0, startdate TEXT DEFAULT '', enddate TEXT DEFAULT '', adultsingle REAL DEFAULT 0, " &
        "adultreturn REAL DEFAULT 0, childsingle REAL DEFAULT 0, childreturn REAL DEFAULT 0);"

    Public Shared Function Handle(ByVal req As Request) As String
        Select Case req("ACAction")
            Case "SpecialAddFare"
                req.Execute("INSERT INTO walkupspecials (farename, minadults, minchildren, startdate, enddate, adultsingle, adultreturn, childsingle, childreturn) " &
                    "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8)", req("FareName").Replace("|", "&"), Val(req("MinAdults")), Val(req("MinChildren")),
                    Prebook.Stored(req("StartDate")), Prebook.Stored(req("EndDate")), Val(req("AdultSingle")), Val(req("AdultReturn")), Val(req("ChildSingle")), Val(req("ChildReturn")))
                Return Request.Ok(req.Query("SELECT last_insert_rowid()")(0)(0).ToString())
            Case "SpecialFareDetails"
                ' One field a line: name, least adults and children, start and end, adult single and return, child single and return.
                Dim r = Prebook.Row(req, "SELECT * FROM walkupspecials WHERE id = @p0", req("Fare"))
                If r Is Nothing Then Return Request.Failed("The fare was not found!")
                Return Request.Ok(String.Join(vbLf, r("farename"), r("minadults"), r("minchildren"), Prebook.Shown(r("startdate")), Prebook.Shown(r("enddate")),
                    r("adultsingle"), r("adultreturn"), r("childsingle"), r("childreturn")))
            Case "CurrentSpecials"
                ' id|name|least adults|least children|dates, for the specials in force today.
                Dim rows = req.Query("SELECT id, farename, minadults, minchildren, startdate, enddate FROM walkupspecials " &
                    "WHERE (startdate = '' OR startdate <= @p0) AND (enddate = '' OR enddate >= @p0) ORDER BY id", DateTime.Today.ToString("yyyy-MM-dd"))
                Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) String.Join("|", r(0), r(1), r(2), r(3), Prebook.Shown(r(4).ToString()) & " - " & Prebook.Shown(r(5).ToString())))))
        End Select
        Return Request.Failed("Unknown JalnoniaConnectFares action " & req("ACAction"))
    End Function
End Class
