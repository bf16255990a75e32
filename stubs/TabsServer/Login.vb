' Action=Login (a GET query): a known user and password answer OK and the user's id.
Public Module Login
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS users (id INTEGER PRIMARY KEY, username TEXT UNIQUE NOT NULL, " &
        "password TEXT NOT NULL, fullname TEXT NOT NULL, role INTEGER NOT NULL);"

    Public Function Handle(ByVal req As Request) As String
        Dim id = UserID(req)
        If id Is Nothing Then Return Request.Failed("Invalid TABS user name or password!")
        Return Request.Ok(id)
    End Function

    ' The id of the user that UserName and Password name, or Nothing.
    Public Function UserID(ByVal req As Request) As String
        Dim rows = req.Query("SELECT id FROM users WHERE username = @p0 AND password = @p1", req("UserName"), req("Password"))
        If rows.Count = 0 Then Return Nothing
        Return rows(0)(0).ToString()
    End Function
End Module
