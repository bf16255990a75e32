' Action=CheckConnectivity: a signed-in call that only answers OK.
Public Module Connectivity
    Public Function Handle(ByVal req As Request) As String
        Return Request.Ok("")
    End Function
End Module
