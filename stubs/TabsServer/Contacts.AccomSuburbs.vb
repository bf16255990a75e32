' Action=Contacts, the timetabler's sub-action (frmDRADETOTimetablerAccommodation): AccomSuburbs
' lists the Gold Coast accommodation houses with their suburbs, a "name|suburb" line each.
Partial Public Class Contacts
    Public Shared Function AccomSuburbs(ByVal req As Request) As String
        Dim rows = req.Query("SELECT contact_name, location_suburb FROM contacts WHERE active = 1 AND " &
            "(accommodation_goldcoast1 = 1 OR accommodation_goldcoast2 = 1) ORDER BY contact_name")
        Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) r(0) & "|" & r(1))))
    End Function
End Class
