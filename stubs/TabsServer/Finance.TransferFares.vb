' Action=Finance, the sub-actions of the fares screens: airline (terminal) transfer fares and
' external product commissions (kept in Finance.vb's external_commissions). The travel agents'
' monthly rebates are Finance.vb's monthly figures of the kind "Rebate".
Partial Public Class Finance
    Public Const FaresTables As String =
        "CREATE TABLE IF NOT EXISTS airline_transfer_fares (id INTEGER PRIMARY KEY, StartDate TEXT, EndDate TEXT, Amount REAL);"

    Private Shared ReadOnly TransferColumns() As String = {"StartDate", "EndDate", "Amount"}

    Private Shared Function Fares(ByVal req As Request) As String
        Select Case req("SubAction")
            Case "TTListFares" : Return QRFares.ListRows(req, "airline_transfer_fares", TransferColumns, "1")
            Case "TTAddFare" : Return QRFares.AddRow(req, "airline_transfer_fares", TransferColumns)
            Case "TTUpdateFare" : Return QRFares.UpdateRow(req, "airline_transfer_fares", TransferColumns)
            Case "TTDetails" : Return QRFares.RowDetails(req, "airline_transfer_fares", TransferColumns)
            Case "TTDeleteFare" : Return QRFares.DeleteRow(req, "airline_transfer_fares")
            Case "ListExternalCommissions"
                ' Each external product as id|name|commission, empty when none is set.
                Dim rows = req.Query("SELECT c.contact_id, c.contact_name, e.commission FROM contacts c LEFT JOIN external_commissions e " &
                                     "ON e.contact_id = c.contact_id WHERE c.external_product = 1 AND c.active = 1 ORDER BY c.contact_name")
                Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) r(0) & "|" & r(1) & "|" & QRFares.Shown(r(2), "Commission"))))
        End Select
        ' UpdateExternalCommission: "Clear" takes the commission away.
        req.Execute("DELETE FROM external_commissions WHERE contact_id = @p0", req("ExternalProduct"))
        If req("Commission") <> "Clear" Then
            req.Execute("INSERT INTO external_commissions (contact_id, commission) VALUES (@p0, @p1)", req("ExternalProduct"), QRFares.Field(req, "Commission"))
        End If
        Return Request.Ok("")
    End Function

End Class
