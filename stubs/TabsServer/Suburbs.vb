' Action=Suburbs: the suburbs that pick-ups and the kiosk offer, each in a suburban zone (1 to 4).
' The screen that keeps them (frmManageSuburbs) has no place in this version's main window, so the
' rows come from a seed; Load lists them.
Partial Public Class Suburbs
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS suburbs (id INTEGER PRIMARY KEY, Suburb TEXT NOT NULL, Zone INTEGER);"

    Public Shared Function Handle(ByVal req As Request) As String
        If req("SuburbAction") = "Load" Then
            ' id|suburb|zone, by name.
            Return Request.Ok(String.Join(vbLf, req.Query("SELECT id, Suburb, IFNULL(Zone, '') FROM suburbs ORDER BY Suburb").Select(Function(r) String.Join("|", r))))
        End If
        Return Request.Failed("Unknown Suburbs action " & req("SuburbAction"))
    End Function

End Class
