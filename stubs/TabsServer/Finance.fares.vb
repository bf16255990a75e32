' Action=Finance, the sub-actions of the fares screens: airline (terminal) transfer fares and
' external product commissions (kept in Finance.vb's external_commissions). The travel agents'
' monthly rebates are Finance.vb's monthly figures of the kind "Rebate".
Partial Public Class Finance
    Public Const FaresTables As String =
        "CREATE TABLE IF NOT EXISTS airline_transfer_fares (id INTEGER PRIMARY KEY, StartDate TEXT, EndDate TEXT, Amount REAL);"

End Class
