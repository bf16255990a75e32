' Action=Contacts, the kiosk's accommodation page (frmTouchScreen): the Gold Coast accommodation
' houses whose names start with one of the letters given, as AccomSuburbs lists them.
Partial Public Class Contacts
    ' name|address line 1|address line 2|suburb, by name.
    Public Shared Function AccomLetters(ByVal req As Request) As String
        Dim letters = req("Letters").Split("|"c).Where(Function(l) l <> "").ToList()
        If letters.Count = 0 Then Return Request.Failed("No letters were given!")
        Dim initial = String.Join(" OR ", letters.Select(Function(l, i) "upper(substr(contact_name, 1, 1)) = @p" & i))
        Dim rows = req.Query("SELECT contact_name, location_streetaddress1, location_streetaddress2, location_suburb FROM contacts WHERE active = 1 AND " &
            "(accommodation_goldcoast1 = 1 OR accommodation_goldcoast2 = 1) AND (" & initial & ") ORDER BY contact_name",
            letters.Select(Function(l) CObj(l.ToUpper())).ToArray())
        Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) String.Join("|", r))))
    End Function
End Class
