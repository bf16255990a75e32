' Action=Alerts: events that reach the real server from other systems (web bookings, train delays,
' invoices to enter), which a user locks while dealing with one and then acknowledges. Rows come
' only from the seed file here.
Public Module Alerts
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS alerts (id INTEGER PRIMARY KEY, class INTEGER NOT NULL, alertdate TEXT NOT NULL, " &
        "alerttime TEXT NOT NULL, remoteid TEXT NOT NULL DEFAULT '', locked INTEGER NOT NULL DEFAULT 0, " &
        "acknowledged INTEGER NOT NULL DEFAULT 0);"

    Public Function Handle(ByVal req As Request) As String
        Select Case req("SubAction")
            Case "Check"
                Dim rows = req.Query("SELECT id, class, alertdate, alerttime FROM alerts WHERE acknowledged = 0 ORDER BY id")
                Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) String.Join("|", r))))
            Case "Lock"
                ' Only one user deals with an alert at a time.
                Dim locked = req.Execute("UPDATE alerts SET locked = 1 WHERE id = @p0 AND locked = 0", req("AlertID"))
                Return Request.Ok(If(locked = 1, "true", "false"))
            Case "Unlock"
                req.Execute("UPDATE alerts SET locked = 0 WHERE id = @p0", req("AlertID"))
                Return Request.Ok("")
            Case "Acknowledge"
                req.Execute("UPDATE alerts SET acknowledged = 1, locked = 0 WHERE id = @p0", req("AlertID"))
                Return Request.Ok("")
            Case "RemoteID"
                Dim rows = req.Query("SELECT remoteid FROM alerts WHERE id = @p0", req("AlertID"))
                If rows.Count = 0 Then Return Request.Failed("No such alert")
                Return Request.Ok(rows(0)(0).ToString())
        End Select
        Return Request.Failed("Unknown Alerts sub-action " & req("SubAction"))
    End Function
End Module
