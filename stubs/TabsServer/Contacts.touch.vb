' The kiosk's accommodation page: the houses whose names start with one of the letters given.
Partial Public Class Contacts
    ' name|address 1|address 2|suburb, by name.
    Public Shared Function AccomLetters(ByVal req As Request) As String
        Dim letters = req("Letters").Split("|"c).Where(Function(l) l <> "").ToList()
        If letters.Count = 0 Then Return Request.Failed("No letters were given!")
        Dim where = String.Join(" OR ", letters.Select(Function(l, i) "UPPER(SUBSTR(organisation, 1, 1)) = @p" & i))
        Dim rows = req.Query("SELECT organisation, ba1, ba2, basuburb FROM contacts WHERE organisation <> '' AND (" & where & ") ORDER BY organisation",
            letters.Select(Function(l) CObj(l.ToUpper())).ToArray())
        Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) String.Join("|", r))))
    End Function
End Class
