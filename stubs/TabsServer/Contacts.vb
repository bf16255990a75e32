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

    ' The client's field names and the columns that keep them, for Add and Edit.
    Private Shared ReadOnly fields(,) As String = {
        {"ContactName", "contact_name"}, {"Organisation", "organisation"}, {"Department", "department"},
        {"Individual", "individual_contact"}, {"ABN", "abn"}, {"Phone", "phone_number"}, {"Mobile", "mobile_number"},
        {"Fax", "fax_number"}, {"Email", "email_address"}, {"Web", "web_site"},
        {"BA1", "location_streetaddress1"}, {"BA2", "location_streetaddress2"}, {"BASuburb", "location_suburb"},
        {"BAState", "location_state"}, {"BAPostcode", "location_postcode"}, {"BACountry", "location_country"},
        {"PA1", "postal_streetaddress1"}, {"PA2", "postal_streetaddress2"}, {"PASuburb", "postal_suburb"},
        {"PAState", "postal_state"}, {"PAPostcode", "postal_postcode"}, {"PACountry", "postal_country"},
        {"APContact", "ap_contact"}, {"AP1", "ap_streetaddress1"}, {"AP2", "ap_streetaddress2"}, {"APSuburb", "ap_suburb"},
        {"APState", "ap_state"}, {"APPostcode", "ap_postcode"}, {"APCountry", "ap_country"}, {"APEmail", "ap_email"},
        {"GoldCoast", "accommodation_goldcoast1"}, {"LimousineCompany", "limousine_company"},
        {"LimousineDriver", "limousine_driver"}, {"TBCBD", "ticketbooks_brisbane"}, {"TBGoldCoast", "ticketbooks_goldcoast"},
        {"TBIpswich", "ticketbooks_ipswich"}, {"TBSouthbank", "ticketbooks_southbank"}, {"TBTransfer", "ticketbooks_transfer"},
        {"TravelAgent", "travel_agent"}, {"ExternalProduct", "external_product"}, {"Corporate", "corporate"},
        {"WorkersWeekly", "workers_weekly"}, {"AffiliateProgram", "afiliate_program"}, {"MarketCategory", "category_id"},
        {"MarketSegment", "segment_id"}, {"MyobName", "myob_name"}, {"TabsUserID", "tabs_user_id"}, {"ParentCompany", "parent_company"}}

    ' The classes in the order of frmUserSearchClass's sorted list, whose index SearchClass sends.
    Private Shared ReadOnly classes() As String = {
        "afiliate_program", "corporate", "external_product", "accommodation_goldcoast1 + accommodation_goldcoast2",
        "limousine_company", "limousine_driver", "ticketbooks_brisbane", "ticketbooks_goldcoast", "ticketbooks_southbank",
        "travel_agent", "workers_weekly"}

    ' The card's reply (frmUserCard.setContact, frmUserAdd.loadContactDetails), one value a line.
    Private Const ShowColumns As String =
        "c.contact_id, contact_name, individual_contact, organisation, department, " &
        "location_streetaddress1, location_streetaddress2, location_suburb, location_state, location_country, location_postcode, " &
        "postal_streetaddress1, postal_streetaddress2, postal_suburb, postal_state, postal_country, postal_postcode, " &
        "phone_number, mobile_number, fax_number, web_site, email_address, abn, myob_name, " &
        "accommodation_goldcoast1, accommodation_goldcoast2, ticketbooks_brisbane, ticketbooks_southbank, ticketbooks_ipswich, " &
        "ticketbooks_goldcoast, ticketbooks_transfer, limousine_company, limousine_driver, travel_agent, external_product, " &
        "corporate, workers_weekly, afiliate_program, parent_company, " &
        "(SELECT COUNT(*) FROM contact_journal j WHERE j.contact_id = c.contact_id AND (j.private = 0 OR j.user_id = @p1)), " &
        "(SELECT COUNT(*) FROM contact_attachments a WHERE a.contact_id = c.contact_id), " &
        "IFNULL(mc.category_name, 'None'), IFNULL(ms.segment_name, 'None'), c.category_id, c.segment_id, IFNULL(u.fullname, ''), " &
        "ap_contact, ap_streetaddress1, ap_streetaddress2, ap_suburb, ap_state, ap_country, ap_postcode, ap_email, active, creation_timestamp"

    Public Shared Function Handle(ByVal req As Request) As String
        Dim id = req("ContactID")
        Select Case req("ContactAction")
            Case "Load"
                Return Request.Ok(Distinct(req, "suburb") & vbLf & Distinct(req, "state") & vbLf & Distinct(req, "country") & vbLf &
                    Pairs(req.Query("SELECT contact_id, contact_name FROM contacts WHERE limousine_company = 1 AND active = 1 ORDER BY contact_name"), "None") & vbLf &
                    Pairs(req.Query("SELECT id, fullname FROM users ORDER BY fullname"), ""))
            Case "Add", "Edit"
                Return Save(req)
            Case "Show"
                Dim rows = req.Query("SELECT " & ShowColumns & " FROM contacts c LEFT JOIN market_categories mc ON mc.category_id = c.category_id " &
                    "LEFT JOIN market_segments ms ON ms.segment_id = c.segment_id LEFT JOIN users u ON u.id = c.tabs_user_id WHERE c.contact_id = @p0",
                    id, Login.UserID(req))
                If rows.Count = 0 Then Return Request.Failed("This contact no longer exists!")
                rows(0)(55) = Shown(rows(0)(55))
                Return Request.Ok(String.Join(vbLf, rows(0).Select(Function(v) v.ToString())))
            Case "Delete"
                req.Execute("UPDATE contacts SET active = 0, inactive_timestamp = @p0 WHERE contact_id = @p1", Now(), id)
                Return Request.Ok("")
            Case "ListInactive"
                Return Request.Ok(Lines(req.Query("SELECT contact_id, contact_name FROM contacts WHERE active = 0 ORDER BY contact_name")))
            Case "Reactivate"
                req.Execute("UPDATE contacts SET active = 1, inactive_timestamp = NULL WHERE contact_id = @p0", id)
                Return Request.Ok("")
            Case "SearchName"
                Return Request.Ok(Lines(req.Query("SELECT contact_id, contact_name FROM contacts WHERE active = 1 AND (contact_name LIKE @p0 " &
                    "OR contact_id IN (SELECT contact_id FROM contact_aliases WHERE alias LIKE @p0)) ORDER BY contact_name", "%" & Text(req, "Contact") & "%")))
            Case "SearchClass"
                Dim index As Integer
                If Not Integer.TryParse(req("Class"), index) OrElse index < 0 OrElse index >= classes.Length Then Return Request.Failed("Unknown contact class " & req("Class"))
                Return Request.Ok(Lines(req.Query("SELECT contact_id, contact_name FROM contacts WHERE active = 1 AND " & classes(index) & " > 0 ORDER BY contact_name")))
            Case "SearchKeyword"
                Return Request.Ok(Lines(req.Query("SELECT contact_id, contact_name FROM contacts WHERE active = 1 AND contact_id IN " &
                    "(SELECT contact_id FROM contact_keywords WHERE keyword = @p0 COLLATE NOCASE) ORDER BY contact_name", req("Contact"))))
            Case "SearchLocality"
                Return Request.Ok(Lines(req.Query("SELECT contact_id, contact_name FROM contacts WHERE active = 1 AND @p0 COLLATE NOCASE IN " &
                    "(location_suburb, postal_suburb, location_postcode, postal_postcode) ORDER BY contact_name", Text(req, "Locality"))))
            Case "ListKeywords"
                Return Request.Ok(String.Join("|", req.Query("SELECT DISTINCT keyword FROM contact_keywords ORDER BY keyword").Select(Function(r) r(0).ToString())))
            Case "Keywords"
                Return Request.Ok(Lines(req.Query("SELECT keyword FROM contact_keywords WHERE contact_id = @p0 ORDER BY keyword", id)))
            Case "AddKeyword"
                Return AddTo(req, "contact_keywords", "keyword", req("Keyword"), "This key word is already attached to this contact!")
            Case "DeleteKeyword"
                req.Execute("DELETE FROM contact_keywords WHERE contact_id = @p0 AND keyword = @p1", id, req("Keyword"))
                Return Request.Ok("")
            Case "Aliases"
                Return Request.Ok(Lines(req.Query("SELECT alias FROM contact_aliases WHERE contact_id = @p0 ORDER BY alias", id)))
            Case "AddAlias"
                Return AddTo(req, "contact_aliases", "alias", req("Alias"), "This alias is already attached to this contact!")
            Case "DeleteAlias"
                req.Execute("DELETE FROM contact_aliases WHERE contact_id = @p0 AND alias = @p1", id, req("Alias"))
                Return Request.Ok("")
            Case "Attachments"
                Dim rows = req.Query("SELECT attachment_id, description, file_name FROM contact_attachments WHERE contact_id = @p0 ORDER BY description", id)
                Return Request.Ok(If(rows.Count = 0, "None", Lines(rows)))
            Case "AddAttachment"
                Return AddTo(req, "contact_attachments", "description", req("Description"), "An attachment with this description already exists for this contact!", req("FileName"))
            Case "DeleteAttachment"
                req.Execute("DELETE FROM contact_attachments WHERE attachment_id = @p0", req("AttachmentID"))
                Return Request.Ok("")
            Case "Journal"
                Dim rows = req.Query("SELECT journal_id, entry_timestamp, IFNULL(u.fullname, ''), private, title FROM contact_journal j " &
                    "LEFT JOIN users u ON u.id = j.user_id WHERE contact_id = @p0 AND (private = 0 OR user_id = @p1) ORDER BY entry_timestamp DESC, journal_id DESC",
                    id, Login.UserID(req))
                For Each row In rows
                    row(1) = Shown(row(1), " HH:mm")
                Next
                Return Request.Ok(Lines(rows))
            Case "JournalEntry"
                Dim rows = req.Query("SELECT journal FROM contact_journal WHERE journal_id = @p0 AND contact_id = @p1 AND (private = 0 OR user_id = @p2)",
                    req("JournalID"), id, Login.UserID(req))
                If rows.Count = 0 Then Return Request.Failed("This journal entry no longer exists!")
                Return Request.Ok(rows(0)(0).ToString())
            Case "AddJournal"
                If Text(req, "Title").Trim() = "" Then Return Request.Failed("A journal title is mandatory!")
                req.Execute("INSERT INTO contact_journal (contact_id, user_id, entry_timestamp, private, title, journal) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)",
                    id, Login.UserID(req), Now(), If(req("Private") = "1", 1, 0), Text(req, "Title"), Text(req, "Journal"))
                Return Request.Ok(req.Query("SELECT last_insert_rowid()")(0)(0).ToString())
            Case "ListSegments"
                Dim categories As New List(Of String)
                For Each category In req.Query("SELECT category_id, category_name FROM market_categories ORDER BY category_name")
                    categories.Add(category(0) & "|" & category(1) & String.Concat(req.Query(
                        "SELECT segment_id, segment_name FROM market_segments WHERE category_id = @p0 ORDER BY segment_name", category(0)).Select(Function(r) "|" & r(0) & "|" & r(1))))
                Next
                Return Request.Ok(String.Join(vbLf, categories))
            Case "AddCategory", "RenameCategory"
                Dim name = Text(req, "Category").Trim()
                If req.Query("SELECT 1 FROM market_categories WHERE category_name = @p0 COLLATE NOCASE AND category_id <> @p1", name, req("CategoryID")).Count > 0 Then
                    Return Request.Failed("The market category " & name & " already exists!")
                End If
                If req("ContactAction") = "RenameCategory" Then
                    req.Execute("UPDATE market_categories SET category_name = @p0 WHERE category_id = @p1", name, req("CategoryID"))
                    Return Request.Ok(req("CategoryID"))
                End If
                req.Execute("INSERT INTO market_categories (category_name) VALUES (@p0)", name)
                Return Request.Ok(req.Query("SELECT last_insert_rowid()")(0)(0).ToString())
            Case "AddSegment", "RenameSegment"
                Dim name = Text(req, "Segment").Trim()
                Dim category = If(req("ContactAction") = "AddSegment", req("CategoryID"),
                    req.Query("SELECT category_id FROM market_segments WHERE segment_id = @p0", req("SegmentID")).Select(Function(r) r(0).ToString()).FirstOrDefault())
                If req.Query("SELECT 1 FROM market_categories WHERE category_id = @p0", category).Count = 0 Then Return Request.Failed("This market category no longer exists!")
                If req.Query("SELECT 1 FROM market_segments WHERE category_id = @p0 AND segment_name = @p1 COLLATE NOCASE AND segment_id <> @p2", category, name, req("SegmentID")).Count > 0 Then
                    Return Request.Failed("The market segment " & name & " already exists in this category!")
                End If
                If req("ContactAction") = "RenameSegment" Then
                    req.Execute("UPDATE market_segments SET segment_name = @p0 WHERE segment_id = @p1", name, req("SegmentID"))
                    Return Request.Ok(req("SegmentID"))
                End If
                req.Execute("INSERT INTO market_segments (category_id, segment_name) VALUES (@p0, @p1)", category, name)
                Return Request.Ok(req.Query("SELECT last_insert_rowid()")(0)(0).ToString())
            Case "DeleteCategory"
                If req.Query("SELECT 1 FROM market_segments WHERE category_id = @p0", req("CategoryID")).Count > 0 Then
                    Return Request.Failed("This market category still holds segments!")
                End If
                req.Execute("DELETE FROM market_categories WHERE category_id = @p0", req("CategoryID"))
                Return Request.Ok("")
            Case "DeleteSegment"
                If req.Query("SELECT 1 FROM contacts WHERE segment_id = @p0", req("SegmentID")).Count > 0 Then
                    Return Request.Failed("This market segment is given to contacts!")
                End If
                req.Execute("DELETE FROM market_segments WHERE segment_id = @p0", req("SegmentID"))
                Return Request.Ok("")
            Case "ListEmail"
                Dim rows As New List(Of Object())
                For Each contact In req("ContactList").Split(","c)
                    rows.AddRange(req.Query("SELECT contact_id, contact_name FROM contacts WHERE contact_id = @p0 AND email_address <> ''", contact))
                Next
                Return Request.Ok(Lines(rows))
            Case "SendEmail"
                Return SendEmail(req)
            Case "AccomSuburbs" : Return AccomSuburbs(req)
            Case "AccomLetters" : Return AccomLetters(req)
            Case "CO2"
                Return CO2(req)
        End Select
        Return Request.Failed("Unknown Contacts action " & req("ContactAction"))
    End Function

    ' A new contact, or a change to one; either way the reply is the contact's id.
    Private Shared Function Save(ByVal req As Request) As String
        Dim name = Text(req, "ContactName").Trim()
        If name = "" Then Return Request.Failed("A unique contact name has not been entered!")
        Dim id = If(req("ContactAction") = "Edit", req("ContactID"), "")
        If req.Query("SELECT 1 FROM contacts WHERE contact_name = @p0 COLLATE NOCASE AND contact_id <> @p1", name, id).Count > 0 Then
            Return Request.Failed("The contact name " & name & " is already in use!")
        End If
        Dim columns As New List(Of String), values As New List(Of Object)
        For i = 0 To fields.GetUpperBound(0)
            Dim value As String = Text(req, fields(i, 0)).Trim()
            columns.Add(fields(i, 1))
            ' ParentCompany comes only for a limousine driver.
            values.Add(If(value = "" AndAlso fields(i, 1) = "parent_company", "0", value))
        Next
        If id = "" Then
            columns.Add("creation_timestamp")
            values.Add(Now())
            req.Execute("INSERT INTO contacts (" & String.Join(", ", columns) & ") VALUES (" &
                String.Join(", ", columns.Select(Function(c, i) "@p" & i)) & ")", values.ToArray())
            Return Request.Ok(req.Query("SELECT last_insert_rowid()")(0)(0).ToString())
        End If
        values.Add(id)
        If req.Execute("UPDATE contacts SET " & String.Join(", ", columns.Select(Function(c, i) c & " = @p" & i)) &
            " WHERE contact_id = @p" & columns.Count, values.ToArray()) = 0 Then Return Request.Failed("This contact no longer exists!")
        Return Request.Ok(id)
    End Function

    ' A keyword, alias or attachment description of a contact, once only.
    Private Shared Function AddTo(ByVal req As Request, ByVal table As String, ByVal column As String, ByVal value As String, ByVal taken As String, Optional ByVal fileName As String = Nothing) As String
        If req.Query("SELECT 1 FROM " & table & " WHERE contact_id = @p0 AND " & column & " = @p1 COLLATE NOCASE", req("ContactID"), value).Count > 0 Then
            Return Request.Failed(taken)
        End If
        If fileName Is Nothing Then
            req.Execute("INSERT INTO " & table & " (contact_id, " & column & ") VALUES (@p0, @p1)", req("ContactID"), value)
        Else
            req.Execute("INSERT INTO " & table & " (contact_id, " & column & ", file_name) VALUES (@p0, @p1, @p2)", req("ContactID"), value, fileName)
        End If
        Return Request.Ok(req.Query("SELECT last_insert_rowid()")(0)(0).ToString())
    End Function

    ' The stand-in sends no mail: it keeps one message a contact that has an email address.
    Private Shared Function SendEmail(ByVal req As Request) As String
        Dim sent = 0
        For Each contact In req("ContactList").Split(","c)
            sent += req.Execute("INSERT INTO contact_mail (sent_timestamp, user_id, contact_id, email_address, title, message) " &
                "SELECT @p0, @p1, contact_id, email_address, @p2, @p3 FROM contacts WHERE contact_id = @p4 AND email_address <> ''",
                Now(), Login.UserID(req), req("MailTitle"), req("MailMessage"), contact)
        Next
        If sent = 0 Then Return Request.Failed("None of these contacts has an email address!")
        Return Request.Ok(sent.ToString())
    End Function

    ' The CBD tickets of the ticket books sold to the contact between two dates (dd/MM/yyyy, both
    ' days counted), and their invoiced total: "tickets|total". The sales are the TicketBooks
    ' Action's (frmTicketBooks); none are kept until that Action keeps them.
    Private Shared Function CO2(ByVal req As Request) As String
        Dim first, last As DateTime
        If Not DateTime.TryParseExact(req("StartDate"), "dd/MM/yyyy", Nothing, Globalization.DateTimeStyles.None, first) OrElse
            Not DateTime.TryParseExact(req("EndDate"), "dd/MM/yyyy", Nothing, Globalization.DateTimeStyles.None, last) Then
            Return Request.Failed("Dates must be entered in dd/mm/yyyy format")
        End If
        If req.Query("SELECT 1 FROM sqlite_master WHERE name = 'ticket_book_sales'").Count = 0 Then Return Request.Ok("0|0")
        Dim row = req.Query("SELECT IFNULL(SUM(total_tickets), 0), IFNULL(SUM(invoiced_amount), 0) FROM ticket_book_sales " &
            "WHERE contact_id = @p0 AND book_type = 0 AND tb_active = 'Y' AND substr(sale_date_full, 1, 10) BETWEEN @p1 AND @p2",
            req("ContactID"), first.ToString("yyyy-MM-dd"), last.ToString("yyyy-MM-dd"))(0)
        Return Request.Ok(row(0) & "|" & CDbl(row(1)).ToString(Globalization.CultureInfo.InvariantCulture))
    End Function

    ' Every suburb, state or country that the contacts' addresses hold, or None.
    Private Shared Function Distinct(ByVal req As Request, ByVal part As String) As String
        Dim rows = req.Query("SELECT location_" & part & " FROM contacts UNION SELECT postal_" & part & " FROM contacts " &
            "UNION SELECT ap_" & part & " FROM contacts")
        Dim names = rows.Select(Function(r) r(0).ToString()).Where(Function(n) n <> "").ToList()
        Return If(names.Count = 0, "None", String.Join("|", names))
    End Function

    Private Shared Function Pairs(ByVal rows As List(Of Object()), ByVal none As String) As String
        Return If(rows.Count = 0, none, String.Join("|", rows.Select(Function(r) r(0) & "|" & r(1))))
    End Function

    Private Shared Function Lines(ByVal rows As List(Of Object())) As String
        Return String.Join(vbLf, rows.Select(Function(r) String.Join("|", r)))
    End Function

    Private Shared Function Text(ByVal req As Request, ByVal name As String) As String
        Return req(name).Replace("|", "&")
    End Function

    Private Shared Function Now() As String
        Return DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")
    End Function

    ' A kept timestamp as the screens show it.
    Private Shared Function Shown(ByVal stored As Object, Optional ByVal time As String = "") As String
        Return DateTime.ParseExact(stored.ToString(), "yyyy-MM-dd HH:mm:ss", Nothing).ToString("dd/MM/yyyy" & time)
    End Function
End Class
