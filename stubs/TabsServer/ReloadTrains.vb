' Action=ReloadTrains (Timetable > Reload Daily Schedule): today's trains built again from the
' timetable, with today's delays and cancellations.
Public Module ReloadTrains
    Public Function Handle(ByVal req As Request) As String
        Return Request.Ok(Timetable.LoadDay(req, DateTime.Today).ToString())
    End Function
End Module
