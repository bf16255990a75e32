' Action=Suburbs: the fares part's Action. Until it lands, this holds only the suburbs table with
' Add and Load.
Public Class Suburbs
    Public Const Tables As String = "CREATE TABLE IF NOT EXISTS suburbs (id INTEGER PRIMARY KEY, name TEXT NOT NULL, zone TEXT DEFAULT '');"

    Public Shared Function Handle(ByVal req As Request) As String
        Select Case req("SuburbAction")
            Case "Add"
                req.Execute("INSERT INTO suburbs (name, zone) VALUES (@p0, @p1)", req("Suburb").Replace("|", "&"), req("Zone"))
                Return Request.Ok("")
            Case "Load"
                Return Request.Ok(String.Join(vbLf, req.Query("SELECT id, name, zone FROM suburbs ORDER BY name").Select(Function(r) String.Join("|", r))))
        End Select
        Return Request.Failed("Unknown Suburbs action " & req("SuburbAction"))
    End Function
End Class
