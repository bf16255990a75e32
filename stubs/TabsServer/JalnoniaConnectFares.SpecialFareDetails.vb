' Action=JalnoniaConnectFares, a special's fares for the kiosk's confirmation page.
Partial Public Class JalnoniaConnectFares
    ' One field a line: name, least adults and children, start and end, adult single and return,
    ' child single and return.
    Public Shared Function SpecialFareDetails(ByVal req As Request) As String
        Dim r = Prebook.Row(req, "SELECT * FROM connect_specials WHERE id = @p0", req("Fare"))
        If r Is Nothing Then Return Request.Failed("The fare was not found!")
        Return Request.Ok(String.Join(vbLf, r("FareName"), r("MinAdults"), r("MinChildren"), Prebook.Shown(r("StartDate")), Prebook.Shown(r("EndDate")),
            r("AdultSingle"), r("AdultReturn"), r("ChildSingle"), r("ChildReturn")))
    End Function
End Class
