' Action=Finance, the sub-actions of the fares screens: external product commissions, airline
' (terminal) transfer fares and the travel agents' monthly rebate amounts.
Partial Public Class Finance
    Public Const FaresTables As String =
        "CREATE TABLE IF NOT EXISTS external_product_commissions (ContactID INTEGER PRIMARY KEY, Commission REAL);" & vbLf &
        "CREATE TABLE IF NOT EXISTS airline_transfer_fares (id INTEGER PRIMARY KEY, StartDate TEXT, EndDate TEXT, Amount REAL);" & vbLf &
        "CREATE TABLE IF NOT EXISTS agent_rebates (RebateMonth TEXT PRIMARY KEY, Amount REAL NOT NULL);"

End Class
