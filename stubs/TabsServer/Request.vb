Imports Mono.Data.Sqlite

' One call from the client: its form values and the database it works on, with the helpers that
' every Action file uses to query and to reply.
Public Class Request
    Public ReadOnly Values As Dictionary(Of String, String)
    Public Db As SqliteConnection

    Public Sub New(ByVal values As Dictionary(Of String, String))
        Me.Values = values
    End Sub

    Default Public ReadOnly Property Item(ByVal name As String) As String
        Get
            Dim value As String = ""
            If Values.TryGetValue(name, value) Then Return value
            Return ""
        End Get
    End Property

    ' Runs SQL with @p0, @p1 ... bound to args; returns the rows.
    Public Function Query(ByVal sql As String, ByVal ParamArray args() As Object) As List(Of Object())
        Dim rows As New List(Of Object())
        Using cmd = Command(sql, args), reader = cmd.ExecuteReader()
            While reader.Read()
                Dim row(reader.FieldCount - 1) As Object
                reader.GetValues(row)
                rows.Add(row)
            End While
        End Using
        Return rows
    End Function

    Public Function Execute(ByVal sql As String, ByVal ParamArray args() As Object) As Integer
        Using cmd = Command(sql, args)
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Private Function Command(ByVal sql As String, ByVal args() As Object) As SqliteCommand
        Dim cmd = Db.CreateCommand()
        cmd.CommandText = sql
        For i = 0 To args.Length - 1
            cmd.Parameters.AddWithValue("@p" & i, args(i))
        Next
        Return cmd
    End Function

    Public Shared Function Ok(ByVal message As String) As String
        Return "OK" & vbLf & message
    End Function

    Public Shared Function Failed(ByVal message As String) As String
        Return "Error" & vbLf & message
    End Function

    ' name=value&... as the client sends it (values URL-encoded or plain).
    Public Shared Function ParseForm(ByVal body As String) As Dictionary(Of String, String)
        Dim values As New Dictionary(Of String, String)
        For Each pair In body.Split("&"c)
            If pair = "" Then Continue For
            Dim at = pair.IndexOf("="c)
            Dim name = If(at < 0, pair, pair.Substring(0, at))
            Dim value = If(at < 0, "", pair.Substring(at + 1))
            values(Uri.UnescapeDataString(name.Replace("+", " "))) = Uri.UnescapeDataString(value.Replace("+", " "))
        Next
        Return values
    End Function
End Class
