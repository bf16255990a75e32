' Action=Alerts: events that reach the real server from other systems (web bookings, train delays,
' invoices to enter), which a user locks while dealing with one and then acknowledges. Rows come
' only from the seed file alerts.sql here, which a run loads when it asks for it. Each user gets
' the classes of alert chosen in Tools > Options (alertsubscriptions), a delay only when it is at
' least the minutes chosen there.
Public Module Alerts
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS alerts (id INTEGER PRIMARY KEY, class INTEGER NOT NULL, alertdate TEXT NOT NULL, " &
        "alerttime TEXT NOT NULL, remoteid TEXT NOT NULL DEFAULT '', locked INTEGER NOT NULL DEFAULT 0, " &
        "acknowledged INTEGER NOT NULL DEFAULT 0, ackuserid INTEGER, ackdate TEXT);" &
        "CREATE TABLE IF NOT EXISTS alertsubscriptions (userid INTEGER NOT NULL, class INTEGER NOT NULL, " &
        "interval TEXT NOT NULL DEFAULT '', PRIMARY KEY (userid, class));"

    ' The classes that carry an interval: ticket book and reservation inactivity (days), train delay (minutes).
    Private ReadOnly intervalClasses() As Integer = {6, 7, 8}

    Public Function Handle(ByVal req As Request) As String
        Dim userID = Login.UserID(req)
        Select Case req("SubAction")
            Case "Check"
                Dim rows = req.Query("SELECT a.id, a.class, a.alertdate, a.alerttime FROM alerts a " &
                                     "JOIN alertsubscriptions s ON s.class = a.class AND s.userid = @p0 " &
                                     "LEFT JOIN trainchanges c ON a.class = 8 AND c.id = a.remoteid " &
                                     "WHERE a.acknowledged = 0 AND (a.class <> 8 OR c.minutes >= CAST(s.interval AS INTEGER)) ORDER BY a.id", userID)
                Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) r(0) & "|" & r(1) & "|" & Timetable.DateShown(r(2)) & "|" & r(3))))
            Case "List"
                Dim rows = req.Query("SELECT class, interval FROM alertsubscriptions WHERE userid = @p0 ORDER BY class", userID)
                Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) If(intervalClasses.Contains(CInt(r(0))), r(0) & "|" & r(1), r(0).ToString()))))
            Case "Save"
                ' Only the checked alerts come, as AlertN=true with IntervalN where it has one.
                req.Execute("DELETE FROM alertsubscriptions WHERE userid = @p0", userID)
                For alertClass = 1 To 11
                    If req("Alert" & alertClass) = "true" Then
                        req.Execute("INSERT INTO alertsubscriptions (userid, class, interval) VALUES (@p0, @p1, @p2)", userID, alertClass, req("Interval" & alertClass))
                    End If
                Next
                Return Request.Ok("")
            Case "Lock"
                ' Only one user deals with an alert at a time.
                Dim locked = req.Execute("UPDATE alerts SET locked = 1 WHERE id = @p0 AND locked = 0", req("AlertID"))
                Return Request.Ok(If(locked = 1, "true", "false"))
            Case "Unlock"
                req.Execute("UPDATE alerts SET locked = 0 WHERE id = @p0", req("AlertID"))
                Return Request.Ok("")
            Case "Acknowledge"
                req.Execute("UPDATE alerts SET acknowledged = 1, locked = 0, ackuserid = @p1, ackdate = date('now', 'localtime') WHERE id = @p0", req("AlertID"), userID)
                Return Request.Ok("")
            Case "RemoteID"
                Dim rows = req.Query("SELECT remoteid FROM alerts WHERE id = @p0", req("AlertID"))
                If rows.Count = 0 Then Return Request.Failed("No such alert")
                Return Request.Ok(rows(0)(0).ToString())
            Case "DelayedTrain", "DeletedTrain"
                ' A train alert points to the operator's change; the times are the timetable's.
                Dim change = req.Query("SELECT c.trainnumber, c.traindate, c.minutes FROM alerts a JOIN trainchanges c ON c.id = a.remoteid WHERE a.id = @p0", req("AlertID"))
                If change.Count = 0 Then Return Request.Failed("No such train alert")
                Dim train = Timetable.TimetableRow(req, change(0)(0).ToString(), change(0)(1).ToString())
                If train Is Nothing Then Return Request.Failed("Train " & change(0)(0).ToString() & " does not run on " & Timetable.DateShown(change(0)(1)))
                Dim domestic = Timetable.Shown(train(2), req), international = Timetable.Shown(train(3), req)
                If req("SubAction") = "DeletedTrain" Then Return Request.Ok(train(0) & vbLf & domestic & vbLf & international)
                Dim delay = CInt(change(0)(2))
                Return Request.Ok(train(0) & vbLf & Timetable.Shown(Timetable.Later(train(2), delay), req) & vbLf & domestic & vbLf &
                                  Timetable.Shown(Timetable.Later(train(3), delay), req) & vbLf & international)
        End Select
        Return Request.Failed("Unknown Alerts sub-action " & req("SubAction"))
    End Function
End Module
