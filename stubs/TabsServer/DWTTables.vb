' Action=DWTTables: Data Warehouse > Table Export, the data warehouse's tables (those named dwt_)
' and each one's rows whole.
Public Module DWTTables
    Public Function Handle(ByVal req As Request) As String
        Dim names = req.Query("SELECT name FROM sqlite_master WHERE type = 'table' AND name LIKE 'dwt\_%' ESCAPE '\' ORDER BY name").Select(Function(r) r(0).ToString()).ToList()
        Select Case req("SubAction")
            Case "ListTables" : Return Request.Ok(String.Join("|", names))
            Case "Export"
                ' The column names, then a line a row.
                If Not names.Contains(req("Table")) Then Return Request.Failed("There is no data warehouse table " & req("Table") & "!")
                Dim columns = req.Query("SELECT name FROM pragma_table_info(@p0) ORDER BY cid", req("Table")).Select(Function(r) r(0).ToString())
                Dim rows = req.Query("SELECT * FROM " & req("Table") & " ORDER BY 1")
                Return Request.Ok(String.Join("|", columns) & If(rows.Count > 0, vbLf & DWTExport.Lines(rows), ""))
        End Select
        Return Request.Failed("Unknown DWTTables sub-action " & req("SubAction"))
    End Function
End Module
