' Action=JalnoniaConnectFares: the Jalnonia Connect walk-up specials that the kiosk offers while
' in force. The screens that keep them have no place in this version's main window.
Partial Public Class JalnoniaConnectFares
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS connect_specials (id INTEGER PRIMARY KEY, FareName TEXT NOT NULL, MinAdults INTEGER, " &
        "MinChildren INTEGER, StartDate TEXT, EndDate TEXT, AdultSingle REAL, AdultReturn REAL, ChildSingle REAL, ChildReturn REAL);"

End Class
