' Action=QRSpecials: the suburban station walk-up specials, which the kiosk offers while in force.
Partial Public Class QRSpecials
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS qr_specials (id INTEGER PRIMARY KEY, Name TEXT NOT NULL, StartDate TEXT, EndDate TEXT);"

    Private Shared ReadOnly Columns() As String = {"Name", "StartDate", "EndDate"}

    Public Shared Function Handle(ByVal req As Request) As String
        Select Case req("SubAction")
            Case "List" : Return QRFares.ListRows(req, "qr_specials", Columns, "1")
            Case "Add" : Return QRFares.AddRow(req, "qr_specials", Columns)
            Case "Delete" : Return QRFares.DeleteRow(req, "qr_specials", "Special")
            Case "TouchSale" : Return TouchSale(req)
            Case "Touch"
                ' The kiosk's list: id|name of each special in force today.
                Return Request.Ok(String.Join(vbLf, req.Query("SELECT id, Name FROM qr_specials WHERE " & QRFares.InForce & " = 'Y' " &
                    "ORDER BY StartDate, id").Select(Function(r) r(0) & "|" & r(1))))
        End Select
        Return Request.Failed("Unknown QRSpecials sub-action " & req("SubAction"))
    End Function

End Class
