' Action=Notifications: messages shown to every user between two dates.
Public Module Notifications
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS notifications (id INTEGER PRIMARY KEY, startdate TEXT NOT NULL, " &
        "enddate TEXT NOT NULL, message TEXT NOT NULL);"

    Public Function Handle(ByVal req As Request) As String
        Select Case req("SubAction")
            Case "Check"
                Dim today = DateTime.Today.ToString("yyyy-MM-dd")
                Dim rows = req.Query("SELECT message FROM notifications WHERE startdate <= @p0 AND enddate >= @p0 ORDER BY startdate", today)
                Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) r(0).ToString())))
            Case "List"
                Dim rows = req.Query("SELECT id, startdate, enddate, message FROM notifications ORDER BY startdate")
                Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) r(0) & "|" & Shown(r(1)) & "|" & Shown(r(2)) & "|" & r(3))))
            Case "Save"
                Dim startDate = Stored(req("StartDate")), endDate = Stored(req("EndDate"))
                If req("NotificationID") = "" Then
                    req.Execute("INSERT INTO notifications (startdate, enddate, message) VALUES (@p0, @p1, @p2)", startDate, endDate, req("Message"))
                    Return Request.Ok(req.Query("SELECT last_insert_rowid()")(0)(0).ToString())
                End If
                req.Execute("UPDATE notifications SET startdate = @p0, enddate = @p1, message = @p2 WHERE id = @p3", startDate, endDate, req("Message"), req("NotificationID"))
                Return Request.Ok(req("NotificationID"))
            Case "Delete"
                req.Execute("DELETE FROM notifications WHERE id = @p0", req("NotificationID"))
                Return Request.Ok("")
        End Select
        Return Request.Failed("Unknown Notifications sub-action " & req("SubAction"))
    End Function

    ' Dates come and go as dd/MM/yyyy and are kept as yyyy-MM-dd, so that they compare as text.
    Private Function Stored(ByVal shownDate As String) As String
        Return DateTime.ParseExact(shownDate, "dd/MM/yyyy", Nothing).ToString("yyyy-MM-dd")
    End Function

    Private Function Shown(ByVal storedDate As Object) As String
        Return DateTime.ParseExact(storedDate.ToString(), "yyyy-MM-dd", Nothing).ToString("dd/MM/yyyy")
    End Function
End Module
