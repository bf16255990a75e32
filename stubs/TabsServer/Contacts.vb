' Action=Contacts: the contacts part's Action. Until it lands, this holds only the columns of the
' contacts table that the kiosk reads, as frmUserAdd sends them; the kiosk's sub-action is in
' Contacts.touch.vb.
Partial Public Class Contacts
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS contacts (id INTEGER PRIMARY KEY, contactname TEXT DEFAULT '', organisation TEXT DEFAULT '', " &
        "ba1 TEXT DEFAULT '', ba2 TEXT DEFAULT '', basuburb TEXT DEFAULT '');"

    Public Shared Function Handle(ByVal req As Request) As String
        Select Case req("ContactAction")
            Case "AccomLetters" : Return AccomLetters(req)
        End Select
        Return Request.Failed("Unknown Contacts action " & req("ContactAction"))
    End Function
End Class
