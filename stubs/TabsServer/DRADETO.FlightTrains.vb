Imports System.Globalization

' Action=DRADETO, the timetabler's sub-action (frmDRADETOTimetabler, from the reservation window):
' Timetable lists the trains of Timetable.vb's timetable that suit a flight on a day.
Partial Public Class DRADETO
    ' Direction A: the trains that leave the airport from the flight's time on, from either
    ' terminal (train|domestic|international|station). D: the trains that reach the flight's
    ' terminal (D or I) by its time, the latest first (train|station|international|domestic).
    ' A day runs the trains its weekday marks, a public holiday Sunday's.
    Public Shared Function FlightTrains(ByVal req As Request) As String
        Dim day = Reservations.StoredDate(req("TravelDate"))
        If String.IsNullOrEmpty(day) Then Return Request.Failed("Invalid travel date " & req("TravelDate") & "!")
        Dim weekday = (CInt(Date.ParseExact(day, "yyyy-MM-dd", CultureInfo.InvariantCulture).DayOfWeek) + 6) Mod 7
        If req.Query("SELECT id FROM publicholidays WHERE holidaydate = @p0", day).Count > 0 Then weekday = 6
        Dim time = req("FlightTime")
        Dim trains As String = "FROM timetable t JOIN stations s ON s.id = t.stationid WHERE substr(t.days, @p0, 1) = 'Y' AND "
        Dim rows As List(Of Object())
        If req("Direction") = "A" Then
            rows = req.Query("SELECT t.trainnumber, t.domestictime, t.internationaltime, s.name " & trains &
                "t.direction = 0 AND (t.domestictime >= @p1 OR t.internationaltime >= @p1) ORDER BY t.domestictime", weekday + 1, time)
        Else
            Dim terminal = If(req("Terminal") = "I", "t.internationaltime", "t.domestictime")
            rows = req.Query("SELECT t.trainnumber, s.name, t.internationaltime, t.domestictime " & trains &
                "t.direction = 1 AND " & terminal & " <= @p1 ORDER BY " & terminal & " DESC", weekday + 1, time)
        End If
        Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) String.Join("|", r))))
    End Function
End Class
