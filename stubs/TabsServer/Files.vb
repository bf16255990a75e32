' Action=Files: the signed-in user's own details.
Public Module Files
    Public Function Handle(ByVal req As Request) As String
        Dim id = Login.UserID(req)
        Select Case req("SubAction")
            Case "GetUserName"
                Return Request.Ok(req.Query("SELECT fullname FROM users WHERE id = @p0", id)(0)(0).ToString())
            Case "GetUserRole"
                Return Request.Ok(req.Query("SELECT role FROM users WHERE id = @p0", id)(0)(0).ToString())
            Case "ChangePassword"
                req.Execute("UPDATE users SET password = @p0 WHERE id = @p1", req("NewPassword"), id)
                Return Request.Ok("")
            Case "ListSMSWelcome" : Return SMS.ListWelcome(req)
            Case "SaveSMSWelcome" : Return SMS.SaveWelcome(req)
        End Select
        Return Request.Failed("Unknown Files sub-action " & req("SubAction"))
    End Function
End Module
