' Action=QRSpecials: the fares part's Action. Until it lands, this holds only the specials table
' with Add, as frmQRSpecialsAdd sends it; the kiosk's own sub-actions are in QRSpecials.touch.vb.
Partial Public Class QRSpecials
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS qrspecials (id INTEGER PRIMARY KEY, name TEXT NOT NULL, startdate TEXT DEFAULT '', enddate TEXT DEFAULT '');"

    Public Shared Function Handle(ByVal req As Request) As String
        Select Case req("SubAction")
            Case "Add"
                req.Execute("INSERT INTO qrspecials (name, startdate, enddate) VALUES (@p0, @p1, @p2)", req("Name").Replace("|", "&"),
                    Prebook.Stored(req("StartDate")), Prebook.Stored(req("EndDate")))
                Return Request.Ok(req.Query("SELECT last_insert_rowid()")(0)(0).ToString())
            Case "Touch" : Return Touch(req)
            Case "TouchSale" : Return TouchSale(req)
        End Select
        Return Request.Failed("Unknown QRSpecials sub-action " & req("SubAction"))
    End Function
End Class
