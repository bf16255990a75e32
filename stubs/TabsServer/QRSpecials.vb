' Action=QRSpecials: the suburban station walk-up specials, which the kiosk offers while in force.
Partial Public Class QRSpecials
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS qr_specials (id INTEGER PRIMARY KEY, Name TEXT NOT NULL, StartDate TEXT, EndDate TEXT);"

End Class
