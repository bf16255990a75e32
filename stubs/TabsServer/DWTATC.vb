' Action=DWTATC: the limousine companies and drivers among the contacts, which the limousine ticket
' listing (and the limousine job screens, which this version's window does not open) offer.
Public Module DWTATC
    Public Function Handle(ByVal req As Request) As String
        If req("SubAction") <> "LoadItemised" Then Return Request.Failed("Unknown DWTATC sub-action " & req("SubAction"))
        ' Companies, then drivers, a line each.
        Return Request.Ok(String.Join(vbLf, {"limousine_company", "limousine_driver"}.Select(
            Function(c) String.Join("|", req.Query("SELECT contact_name FROM contacts WHERE " & c & " = 1 AND active = 1 ORDER BY 1").Select(Function(r) r(0).ToString())))))
    End Function
End Module
