' Action=Users (Tools > TABS User Administration): the users who may sign in, kept in Login's
' users table. Role 0 is an administrator, 1 an editor.
Public Module Users
    Public Function Handle(ByVal req As Request) As String
        Select Case req("SubAction")
            Case "List"
                Dim rows = req.Query("SELECT id, username, role, fullname FROM users ORDER BY username")
                Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) String.Join("|", r))))
            Case "Save"
                Dim id = req("TabsUserID")
                If req.Query("SELECT id FROM users WHERE username = @p0 AND id <> @p1", req("TabsUserName"), If(id = "", "0", id)).Count > 0 Then
                    Return Request.Failed("The user name " & req("TabsUserName") & " is already in use!")
                End If
                If id = "" Then
                    req.Execute("INSERT INTO users (username, password, fullname, role) VALUES (@p0, @p1, @p2, @p3)", req("TabsUserName"), req("NewPassword"), req("FullName"), req("Level"))
                    Return Request.Ok(req.Query("SELECT last_insert_rowid()")(0)(0).ToString())
                End If
                req.Execute("UPDATE users SET username = @p0, fullname = @p1, role = @p2 WHERE id = @p3", req("TabsUserName"), req("FullName"), req("Level"), id)
                ' A blank password keeps the current one.
                If req("NewPassword") <> "" Then req.Execute("UPDATE users SET password = @p0 WHERE id = @p1", req("NewPassword"), id)
                Return Request.Ok(id)
            Case "Delete"
                If req("TabsUserID") = Login.UserID(req) Then Return Request.Failed("You cannot delete your own TABS user!")
                req.Execute("DELETE FROM users WHERE id = @p0", req("TabsUserID"))
                Return Request.Ok("")
        End Select
        Return Request.Failed("Unknown Users sub-action " & req("SubAction"))
    End Function
End Module
