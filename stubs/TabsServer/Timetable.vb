' Action=Timetable: the shell part's Action. Until it lands, this holds only the trains table and
' TodaysDepartures, which the kiosk reads for its next trains.
Public Class Timetable
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS trains (id INTEGER PRIMARY KEY, trainnumber TEXT NOT NULL, domestictime TEXT DEFAULT '', " &
        "internationaltime TEXT DEFAULT '', destination TEXT DEFAULT '');"

    Public Shared Function Handle(ByVal req As Request) As String
        Select Case req("SubAction")
            Case "TodaysDepartures"
                ' train|domestic time|international time|destination, by domestic time (HH:mm).
                Dim rows = req.Query("SELECT trainnumber, domestictime, internationaltime, destination FROM trains ORDER BY domestictime")
                Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) String.Join("|", r))))
        End Select
        Return Request.Failed("Unknown Timetable sub-action " & req("SubAction"))
    End Function
End Class
