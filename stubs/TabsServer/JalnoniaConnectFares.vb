' Action=JalnoniaConnectFares: the Jalnonia Connect walk-up specials that the kiosk offers while
' in force. The screens that keep them have no place in this version's main window.
Partial Public Class JalnoniaConnectFares
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS connect_specials (id INTEGER PRIMARY KEY, FareName TEXT NOT NULL, MinAdults INTEGER, " &
        "MinChildren INTEGER, StartDate TEXT, EndDate TEXT, AdultSingle REAL, AdultReturn REAL, ChildSingle REAL, ChildReturn REAL);"

    Public Shared Function Handle(ByVal req As Request) As String
        If req("ACAction") = "SpecialFareDetails" Then Return SpecialFareDetails(req)
        If req("ACAction") = "CurrentSpecials" Then
            ' id|name|least adults|least children|last day, for each special in force today.
            Dim rows = req.Query("SELECT id, FareName, IFNULL(MinAdults, 0), IFNULL(MinChildren, 0), EndDate FROM connect_specials WHERE " &
                                 QRFares.InForce & " = 'Y' ORDER BY StartDate, id")
            Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) r(0) & "|" & r(1) & "|" & r(2) & "|" & r(3) & "|" & QRFares.Shown(r(4), "EndDate"))))
        End If
        Return Request.Failed("Unknown JalnoniaConnectFares action " & req("ACAction"))
    End Function

End Class
