' Action=Contacts: contact cards and their classes, market segments, aliases, keywords,
' attachments, journal and bulk email. Text fields come with "&" sent as "|" (frmUserAdd) and are
' kept with their "&".
Partial Public Class Contacts
    ' The column names are those the data-warehouse contact export sorts by (frmDWTContacts).
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS contacts (contact_id INTEGER PRIMARY KEY, contact_name TEXT NOT NULL, " &
        "individual_contact TEXT NOT NULL DEFAULT '', organisation TEXT NOT NULL DEFAULT '', department TEXT NOT NULL DEFAULT '', " &
        "abn TEXT NOT NULL DEFAULT '', phone_number TEXT NOT NULL DEFAULT '', mobile_number TEXT NOT NULL DEFAULT '', " &
        "fax_number TEXT NOT NULL DEFAULT '', email_address TEXT NOT NULL DEFAULT '', web_site TEXT NOT NULL DEFAULT '', " &
        "location_streetaddress1 TEXT NOT NULL DEFAULT '', location_streetaddress2 TEXT NOT NULL DEFAULT '', " &
        "location_suburb TEXT NOT NULL DEFAULT '', location_state TEXT NOT NULL DEFAULT '', " &
        "location_postcode TEXT NOT NULL DEFAULT '', location_country TEXT NOT NULL DEFAULT '', " &
        "postal_streetaddress1 TEXT NOT NULL DEFAULT '', postal_streetaddress2 TEXT NOT NULL DEFAULT '', " &
        "postal_suburb TEXT NOT NULL DEFAULT '', postal_state TEXT NOT NULL DEFAULT '', " &
        "postal_postcode TEXT NOT NULL DEFAULT '', postal_country TEXT NOT NULL DEFAULT '', " &
        "ap_contact TEXT NOT NULL DEFAULT '', ap_streetaddress1 TEXT NOT NULL DEFAULT '', ap_streetaddress2 TEXT NOT NULL DEFAULT '', " &
        "ap_suburb TEXT NOT NULL DEFAULT '', ap_state TEXT NOT NULL DEFAULT '', ap_postcode TEXT NOT NULL DEFAULT '', " &
        "ap_country TEXT NOT NULL DEFAULT '', ap_email TEXT NOT NULL DEFAULT '', " &
        "accommodation_goldcoast1 INTEGER NOT NULL DEFAULT 0, accommodation_goldcoast2 INTEGER NOT NULL DEFAULT 0, " &
        "ticketbooks_brisbane INTEGER NOT NULL DEFAULT 0, ticketbooks_southbank INTEGER NOT NULL DEFAULT 0, " &
        "ticketbooks_ipswich INTEGER NOT NULL DEFAULT 0, ticketbooks_goldcoast INTEGER NOT NULL DEFAULT 0, " &
        "ticketbooks_transfer INTEGER NOT NULL DEFAULT 0, limousine_company INTEGER NOT NULL DEFAULT 0, " &
        "limousine_driver INTEGER NOT NULL DEFAULT 0, travel_agent INTEGER NOT NULL DEFAULT 0, " &
        "external_product INTEGER NOT NULL DEFAULT 0, corporate INTEGER NOT NULL DEFAULT 0, " &
        "workers_weekly INTEGER NOT NULL DEFAULT 0, afiliate_program INTEGER NOT NULL DEFAULT 0, " &
        "parent_company INTEGER NOT NULL DEFAULT 0, category_id INTEGER NOT NULL DEFAULT 0, segment_id INTEGER NOT NULL DEFAULT 0, " &
        "myob_name TEXT NOT NULL DEFAULT '', tabs_user_id INTEGER NOT NULL DEFAULT 0, active INTEGER NOT NULL DEFAULT 1, " &
        "creation_timestamp TEXT NOT NULL, inactive_timestamp TEXT);" & vbLf &
        "CREATE TABLE IF NOT EXISTS market_categories (category_id INTEGER PRIMARY KEY, category_name TEXT NOT NULL);" & vbLf &
        "CREATE TABLE IF NOT EXISTS market_segments (segment_id INTEGER PRIMARY KEY, category_id INTEGER NOT NULL, segment_name TEXT NOT NULL);" & vbLf &
        "CREATE TABLE IF NOT EXISTS contact_aliases (contact_id INTEGER NOT NULL, alias TEXT NOT NULL);" & vbLf &
        "CREATE TABLE IF NOT EXISTS contact_keywords (contact_id INTEGER NOT NULL, keyword TEXT NOT NULL);" & vbLf &
        "CREATE TABLE IF NOT EXISTS contact_attachments (attachment_id INTEGER PRIMARY KEY, contact_id INTEGER NOT NULL, " &
        "description TEXT NOT NULL, file_name TEXT NOT NULL);" & vbLf &
        "CREATE TABLE IF NOT EXISTS contact_journal (journal_id INTEGER PRIMARY KEY, contact_id INTEGER NOT NULL, user_id INTEGER NOT NULL, " &
        "entry_timestamp TEXT NOT NULL, private INTEGER NOT NULL, title TEXT NOT NULL, journal TEXT NOT NULL);" & vbLf &
        "CREATE TABLE IF NOT EXISTS contact_mail (mail_id INTEGER PRIMARY KEY, sent_timestamp TEXT NOT NULL, user_id INTEGER NOT NULL, " &
        "contact_id INTEGER NOT NULL, email_address TEXT NOT NULL, title TEXT NOT NULL, message TEXT NOT NULL);"

    Public Shared Function Handle(ByVal req As Request) As String
        Select Case req("ContactAction")
        End Select
        Return Request.Failed("Unknown Contacts action " & req("ContactAction"))
    End Function
End Class
