' Action=TravelAgentFares: what each travel agent (a contact marked as one) earns and offers: its
' commission, its commission on specials, its sales incentives and its web promo codes.
Partial Public Class TravelAgentFares
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS agent_commissions (ContactID INTEGER PRIMARY KEY, Commission REAL, SpecialCommission REAL);" & vbLf &
        "CREATE TABLE IF NOT EXISTS agent_incentives (id INTEGER PRIMARY KEY, ContactID INTEGER NOT NULL, " &
        "StartDate TEXT, EndDate TEXT, Target REAL, Rebate REAL);" & vbLf &
        "CREATE TABLE IF NOT EXISTS agent_web_promos (ContactID INTEGER NOT NULL, Product TEXT NOT NULL, " &
        "PromoCode TEXT, Discount REAL, PRIMARY KEY (ContactID, Product));"

End Class
