' Action=Suburbs: the suburbs that pick-ups and the kiosk offer, each in a suburban zone (1 to 4).
' The screen that keeps them (frmManageSuburbs) has no place in this version's main window, so the
' rows come from a seed; Load lists them.
Partial Public Class Suburbs
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS suburbs (id INTEGER PRIMARY KEY, Suburb TEXT NOT NULL, Zone INTEGER);"

End Class
