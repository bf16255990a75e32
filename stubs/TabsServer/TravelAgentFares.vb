' Action=TravelAgentFares: what each travel agent (a contact marked as one) earns and offers: its
' commission, its commission on specials, its sales incentives and its web promo codes.
Partial Public Class TravelAgentFares
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS agent_commissions (ContactID INTEGER PRIMARY KEY, Commission REAL, SpecialCommission REAL);" & vbLf &
        "CREATE TABLE IF NOT EXISTS agent_incentives (id INTEGER PRIMARY KEY, ContactID INTEGER NOT NULL, " &
        "StartDate TEXT, EndDate TEXT, Target REAL, Rebate REAL);" & vbLf &
        "CREATE TABLE IF NOT EXISTS agent_web_promos (ContactID INTEGER NOT NULL, Product TEXT NOT NULL, " &
        "PromoCode TEXT, Discount REAL, PRIMARY KEY (ContactID, Product));"

    Private Shared ReadOnly IncentiveColumns() As String = {"StartDate", "EndDate", "Target", "Rebate"}

    ' The travel agents: Contacts.vb's active contacts marked as one.
    Private Const Agents As String = "FROM contacts c WHERE c.travel_agent = 1 AND c.active = 1 ORDER BY c.contact_name"

    Public Shared Function Handle(ByVal req As Request) As String
        Select Case req("TAAction")
            Case "ListCommissions" : Return ListAgents(req, "(SELECT Commission FROM agent_commissions WHERE ContactID = c.contact_id)")
            Case "UpdateCommission" : Return SaveCommission(req, "Commission")
            Case "ListSpecialCommissions" : Return ListAgents(req, "(SELECT SpecialCommission FROM agent_commissions WHERE ContactID = c.contact_id)")
            Case "UpdateSpecialCommission" : Return SaveCommission(req, "SpecialCommission")
            Case "AgentIncentives"
                ' The flag is 1 for an agent with incentives, else 0.
                Return ListAgents(req, "CAST(EXISTS (SELECT 1 FROM agent_incentives WHERE ContactID = c.contact_id) AS TEXT)")
            Case "ListIncentives" : Return QRFares.ListRows(req, "agent_incentives", IncentiveColumns, "ContactID = @p0", req("TravelAgent"))
            Case "AddIncentive" : Return QRFares.AddRow(req, "agent_incentives", IncentiveColumns, "ContactID", req("TravelAgent"))
            Case "UpdateIncentive" : Return QRFares.UpdateRow(req, "agent_incentives", IncentiveColumns, "Incentive")
            Case "IncentiveDetails" : Return QRFares.RowDetails(req, "agent_incentives", IncentiveColumns, "Incentive")
            Case "DeleteIncentive" : Return QRFares.DeleteRow(req, "agent_incentives", "Incentive")
            Case "ListWebPromos"
                Dim rows = req.Query("SELECT c.contact_id, c.contact_name, p.PromoCode, p.Discount FROM contacts c LEFT JOIN agent_web_promos p " &
                    "ON p.ContactID = c.contact_id AND p.Product = @p0 WHERE c.travel_agent = 1 AND c.active = 1 ORDER BY c.contact_name", req("Product"))
                Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) r(0) & "|" & r(1) & "|" & QRFares.Shown(r(2), "PromoCode") & "|" & QRFares.Shown(r(3), "Discount"))))
            Case "UpdateWebPromo"
                req.Execute("INSERT OR REPLACE INTO agent_web_promos (ContactID, Product, PromoCode, Discount) VALUES (@p0, @p1, @p2, @p3)",
                            req("TravelAgent"), req("Product"), QRFares.Field(req, "PromoCode"), QRFares.Field(req, "Discount"))
                Return Request.Ok("")
        End Select
        Return Request.Failed("Unknown TravelAgentFares action " & req("TAAction"))
    End Function

    ' Each travel agent as id|name|the SQL value given.
    Private Shared Function ListAgents(ByVal req As Request, ByVal value As String) As String
        Dim rows = req.Query("SELECT c.contact_id, c.contact_name, " & value & " " & Agents)
        Return Request.Ok(String.Join(vbLf, rows.Select(Function(r) r(0) & "|" & r(1) & "|" & QRFares.Shown(r(2), "Value"))))
    End Function

    ' "Clear" takes the agent's commission of the kind away.
    Private Shared Function SaveCommission(ByVal req As Request, ByVal column As String) As String
        Dim percent As Object = If(req("Commission") = "Clear", DBNull.Value, QRFares.Field(req, "Commission"))
        req.Execute("INSERT OR IGNORE INTO agent_commissions (ContactID) VALUES (@p0)", req("TravelAgent"))
        req.Execute("UPDATE agent_commissions SET " & column & " = @p0 WHERE ContactID = @p1", percent, req("TravelAgent"))
        Return Request.Ok("")
    End Function

End Class
