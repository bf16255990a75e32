' Action=DWTContacts: the contact cards (Contacts.vb) in the columns the data warehouse's contact
' export ticks, sorted as it asks.
Public Module DWTContacts
    Public Function Handle(ByVal req As Request) As String
        If req("SubAction") <> "Contacts" Then Return Request.Failed("Unknown DWTContacts sub-action " & req("SubAction"))
        ' F1 to F38 are the card's fields, F39 on its classes, in the screen's heading order.
        Dim flags = Enumerable.Range(1, 45).Concat({47, 49, 50, 51, 52}).Select(Function(i) "F" & i).ToList()
        Dim columns As New List(Of String)(DWTExport.ContactColumns)
        columns.AddRange({"a.myob_name", "a.tabs_user_name", "a.ap_contact", "a.ap_streetaddress1", "a.ap_streetaddress2", "a.ap_suburb",
            "a.ap_state", "a.ap_country", "a.ap_postcode", "a.ap_email", DWTExport.ShownDate("a.creation_timestamp"),
            DWTExport.ShownDate("a.inactive_timestamp"), DWTExport.YesNo("a.active = 1"), "a.category_name", "a.segment_name"})
        columns.AddRange({"accommodation_goldcoast1", "accommodation_goldcoast2", "limousine_company", "limousine_driver", "travel_agent",
            "ticketbooks_brisbane", "ticketbooks_goldcoast", "ticketbooks_southbank", "external_product", "corporate", "workers_weekly",
            "afiliate_program"}.Select(Function(c) DWTExport.YesNo("a." & c & " = 1")))
        Dim criteria As New Criteria
        DWTExport.ContactCriteria(req, criteria)
        ' The screen sends the day after each last date.
        criteria.Dates(req, "CreationDate1", "CreationDate2", "a.creation_timestamp", True)
        criteria.Dates(req, "InactiveDate1", "InactiveDate2", "a.inactive_timestamp", True)
        Return DWTExport.Export(req, DWTExport.ContactSource, flags, columns, criteria, "a.contact_id")
    End Function
End Module
