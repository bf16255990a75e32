' Action=Timetable: the airport line's stations, its timetable and public holidays, and each day's
' trains. The stations and the timetable reach the real server from the rail operator; here they
' come from the seed file timetable.sql, which a run loads when it asks for it.
Public Module Timetable
    ' timetable: direction 0 leaves the airport (domestic, then international terminal) for the
    ' station, 1 comes from the station to the airport (international, then domestic); days marks
    ' the days it runs with Y or N, Monday first, and a public holiday runs Sunday's trains; times
    ' are HH:mm. trains: one day's trains (ReloadTrains builds them from the timetable), after that
    ' day's trainchanges; dates are yyyy-MM-dd. trainchanges: the operator's delays (minutes) and
    ' cancellations for a day, as their alerts point to them.
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS stations (id INTEGER PRIMARY KEY, name TEXT UNIQUE NOT NULL);" &
        "CREATE TABLE IF NOT EXISTS timetable (id INTEGER PRIMARY KEY, trainnumber TEXT NOT NULL, direction INTEGER NOT NULL, " &
        "stationid INTEGER NOT NULL, days TEXT NOT NULL, domestictime TEXT NOT NULL, internationaltime TEXT NOT NULL);" &
        "CREATE TABLE IF NOT EXISTS publicholidays (id INTEGER PRIMARY KEY, holidaydate TEXT UNIQUE NOT NULL);" &
        "CREATE TABLE IF NOT EXISTS trains (id INTEGER PRIMARY KEY, traindate TEXT NOT NULL, trainnumber TEXT NOT NULL, " &
        "direction INTEGER NOT NULL, stationid INTEGER NOT NULL, domestictime TEXT NOT NULL, internationaltime TEXT NOT NULL);" &
        "CREATE TABLE IF NOT EXISTS trainchanges (id INTEGER PRIMARY KEY, traindate TEXT NOT NULL, trainnumber TEXT NOT NULL, " &
        "minutes INTEGER NOT NULL DEFAULT 0, cancelled INTEGER NOT NULL DEFAULT 0);"

    Public Function Handle(ByVal req As Request) As String
        Select Case req("SubAction")
            Case "Full"
                Dim rows = req.Query("SELECT t.trainnumber, t.days, t.direction, s.name, t.domestictime, t.internationaltime " &
                                     "FROM timetable t JOIN stations s ON s.id = t.stationid ORDER BY t.direction, t.domestictime")
                Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) r(0) & "|" & DaysShown(r(1).ToString()) & "|" &
                    If(CInt(r(2)) = 0, "Airport|" & r(3), r(3) & "|Airport") & "|" & Shown(r(4), req) & "|" & Shown(r(5), req))))
            Case "TodaysDepartures"
                Dim rows = DayTrains(req, 0, "domestictime")
                Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) r(0) & "|" & Shown(r(1), req) & "|" & Shown(r(2), req) & "|" & r(3))))
            Case "TodaysArrivals"
                Dim rows = DayTrains(req, 1, "internationaltime")
                Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) r(0) & "|" & r(3) & "|" & Shown(r(2), req) & "|" & Shown(r(1), req))))
            Case "ListStations"
                Dim rows = req.Query("SELECT id, name FROM stations ORDER BY name")
                Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) r(0) & "|" & r(1))))
            Case "ListPublicHolidays"
                Dim rows = req.Query("SELECT id, holidaydate FROM publicholidays ORDER BY holidaydate")
                Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) r(0) & "|" & DateShown(r(1)))))
            Case "AddPublicHoliday"
                Dim holiday = DateStored(req("HolidayDate"))
                If req.Query("SELECT id FROM publicholidays WHERE holidaydate = @p0", holiday).Count > 0 Then
                    Return Request.Failed(req("HolidayDate") & " is already a public holiday!")
                End If
                req.Execute("INSERT INTO publicholidays (holidaydate) VALUES (@p0)", holiday)
                Return Request.Ok(req.Query("SELECT last_insert_rowid()")(0)(0).ToString())
            Case "ListTrackwork", "AddTrackwork", "DeleteTrackwork" : Return ReservationUtils.Trackwork(req)
            Case "DeletePublicHoliday"
                req.Execute("DELETE FROM publicholidays WHERE id = @p0", req("HolidayID"))
                Return Request.Ok("")
        End Select
        Return Request.Failed("Unknown Timetable sub-action " & req("SubAction"))
    End Function

    ' The trains of TravelDate in one direction (built first if that day has none yet): number,
    ' domestic time, international time, station.
    Private Function DayTrains(ByVal req As Request, ByVal direction As Integer, ByVal order As String) As List(Of Object())
        Dim day = DateStored(req("TravelDate"))
        If req.Query("SELECT id FROM trains WHERE traindate = @p0", day).Count = 0 Then LoadDay(req, DateTime.ParseExact(day, "yyyy-MM-dd", Nothing))
        Return req.Query("SELECT t.trainnumber, t.domestictime, t.internationaltime, s.name FROM trains t JOIN stations s ON s.id = t.stationid " &
                         "WHERE t.traindate = @p0 AND t.direction = @p1 ORDER BY t." & order, day, direction)
    End Function

    ' Builds a day's trains again from the timetable rows that run that day, moved by that day's
    ' delays, without the cancelled ones; returns how many there are.
    Public Function LoadDay(ByVal req As Request, ByVal day As Date) As Integer
        Dim stored = day.ToString("yyyy-MM-dd")
        Dim dayIndex = RunningDay(req, stored)
        req.Execute("DELETE FROM trains WHERE traindate = @p0", stored)
        Dim count = 0
        For Each r In req.Query("SELECT trainnumber, direction, stationid, days, domestictime, internationaltime FROM timetable")
            If r(3).ToString()(dayIndex) <> "Y"c Then Continue For
            Dim change = req.Query("SELECT minutes, cancelled FROM trainchanges WHERE traindate = @p0 AND trainnumber = @p1", stored, r(0))
            Dim delay = If(change.Count > 0, CInt(change(0)(0)), 0)
            If change.Count > 0 AndAlso CInt(change(0)(1)) = 1 Then Continue For
            req.Execute("INSERT INTO trains (traindate, trainnumber, direction, stationid, domestictime, internationaltime) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)",
                        stored, r(0), r(1), r(2), Later(r(4), delay), Later(r(5), delay))
            count += 1
        Next
        Return count
    End Function

    ' The timetable row of a train on a day: trainnumber, days, domestictime, internationaltime.
    Public Function TimetableRow(ByVal req As Request, ByVal trainNumber As String, ByVal storedDay As String) As Object()
        Dim dayIndex = RunningDay(req, storedDay)
        Return req.Query("SELECT trainnumber, days, domestictime, internationaltime FROM timetable WHERE trainnumber = @p0", trainNumber).
            FirstOrDefault(Function(r) r(1).ToString()(dayIndex) = "Y"c)
    End Function

    ' Which of a timetable row's days a date is, 0 for Monday to 6 for Sunday; a public holiday
    ' runs Sunday's trains.
    Private Function RunningDay(ByVal req As Request, ByVal storedDay As String) As Integer
        If req.Query("SELECT id FROM publicholidays WHERE holidaydate = @p0", storedDay).Count > 0 Then Return 6
        Return (CInt(DateTime.ParseExact(storedDay, "yyyy-MM-dd", Nothing).DayOfWeek) + 6) Mod 7
    End Function

    Public Function Later(ByVal time As Object, ByVal minutes As Integer) As String
        Return DateTime.ParseExact(time.ToString(), "HH:mm", Nothing).AddMinutes(minutes).ToString("HH:mm")
    End Function

    ' A time as the client's DisplayMode asks: 24 gives 14:05, 12 gives 2:05 PM.
    Public Function Shown(ByVal time As Object, ByVal req As Request) As String
        Dim t = DateTime.ParseExact(time.ToString(), "HH:mm", Nothing)
        Return If(req("DisplayMode") = "12", t.ToString("h:mm tt", Globalization.CultureInfo.InvariantCulture), t.ToString("HH:mm"))
    End Function

    ' YYYYYNN gives Mon-Fri, NNNNNYY gives Sat, Sun, YYYYYYY gives Daily.
    Private Function DaysShown(ByVal days As String) As String
        If days = "YYYYYYY" Then Return "Daily"
        Dim names() = {"Mon", "Tue", "Wed", "Thu", "Fri", "Sat", "Sun"}
        Dim parts As New List(Of String)
        Dim i = 0
        While i < 7
            If days(i) <> "Y"c Then i += 1 : Continue While
            Dim last = i
            While last < 6 AndAlso days(last + 1) = "Y"c
                last += 1
            End While
            parts.Add(If(last - i >= 2, names(i) & "-" & names(last), String.Join(", ", names.Skip(i).Take(last - i + 1))))
            i = last + 1
        End While
        Return String.Join(", ", parts)
    End Function

    ' Dates come and go as dd/MM/yyyy and are kept as yyyy-MM-dd, so that they compare as text.
    Public Function DateStored(ByVal shownDate As String) As String
        Return DateTime.ParseExact(shownDate, "dd/MM/yyyy", Nothing).ToString("yyyy-MM-dd")
    End Function

    Public Function DateShown(ByVal storedDate As Object) As String
        Return DateTime.ParseExact(storedDate.ToString(), "yyyy-MM-dd", Nothing).ToString("dd/MM/yyyy")
    End Function
End Module
