' The contact jobs: new and edited contacts, searches, the card, journal, aliases, attachments,
' keywords, market segments, buckets, bulk email and reactivation.
Public Class ContactsTests

    ' PDFsharp's fonts, as the program's start gives them (My.MyApplication).
    Shared Sub New()
        ' The font resolver is a process-wide PDFsharp setting, so it is set only when none is
        ' there yet and any resolver already installed is kept. The shared constructor runs once,
        ' before the first test of this class, so the CO2 statement test finds fonts ready when it
        ' writes its PDF.
        If PdfSharp.Fonts.GlobalFontSettings.FontResolver Is Nothing Then PdfSharp.Fonts.GlobalFontSettings.FontResolver = New FontResolver
    End Sub

    ' Enters a contact through Contacts > New Contact as a user does, once frmUserAdd has loaded
    ' its lists, and returns the card that opens.
    Private Shared Function NewContact(ByVal main As frmMain, ByVal name As String, Optional ByVal fill As Action(Of frmUserAdd) = Nothing) As frmUserCard
        ' Assigning by form type sets this call's name and fill for the next frmUserAdd that
        ' opens, in place of any earlier handler for that type. It must be set before the menu
        ' click below, which is what opens the dialog.
        UI.Dialogs(GetType(frmUserAdd)) =
            Sub(f)
                Dim dialog = CType(f, frmUserAdd)
                ' Fields are set only after the user list has items. That is the sign the method's
                ' comment takes for a loaded form, so the load cannot act on a half-filled entry.
                UI.WaitFor(Function() dialog.comTABSUser.Items.Count > 0)
                dialog.txtContact.Text = name
                ' The fill runs after the name is set, so it can check class boxes, fill other
                ' fields or read lists such as comLC while the dialog is still open.
                If fill IsNot Nothing Then fill(dialog)
                dialog.cmdOK.PerformClick()
                ' A refused entry leaves the dialog open: the test's own check follows.
                If dialog.Visible Then dialog.cmdCancel.PerformClick()
            End Sub
        ' The registered handler runs as part of this click, so by the next line the entry has
        ' been accepted or refused.
        main.mnuNewContact.PerformClick()
        ' LastOrDefault returns the newest card, or Nothing when no card is open. A refused entry
        ' gives Nothing only if no earlier card is still open, which is why the tests that check
        ' for Nothing close their earlier cards first.
        Return Application.OpenForms.OfType(Of frmUserCard)().LastOrDefault()
    End Function

    ' Picks a market segment in frmContactsSelectMarket from frmUserAdd's Classes page.
    Private Shared Sub ChooseSegment(ByVal dialog As frmUserAdd, ByVal category As String, ByVal segment As String)
        ' The string indexers of TreeNodeCollection look nodes up by key, so the picker's nodes
        ' must carry keys equal to the category and segment names. An unknown name yields Nothing
        ' and fails on the next lookup.
        UI.Dialogs(GetType(frmContactsSelectMarket)) =
            Sub(f)
                Dim picker = CType(f, frmContactsSelectMarket)
                picker.tv.SelectedNode = picker.tv.Nodes(0).Nodes(category).Nodes(segment)
                picker.cmdOK.PerformClick()
            End Sub
        ' Index 2 is the third tab, the Classes page named above, which is brought forward before
        ' its market button is pressed.
        dialog.tc.SelectedIndex = 2
        dialog.cmdMarket.PerformClick()
    End Sub

    ' The server's reply to a Contacts call, as the screens make it.
    Private Shared Function Contacts(ByVal args As String) As String
        ' Every call starts with "&ContactAction=", so the argument gives the action name first
        ' and any further fields each begin with "&". For example,
        ' Contacts("SearchName&Contact=acme") sends "&ContactAction=SearchName&Contact=acme".
        ' Replies seen in these tests hold one row per LF-separated line with "|" between fields,
        ' and are empty when nothing matches.
        Return UI.Send("Contacts", "&ContactAction=" & args)
    End Function

    ''' <summary>
    ''' The reservation is opened before the contacts exist, so the test shows its travel agent and
    ''' Gold Coast lists take in new contacts without being reopened.
    ''' </summary>
    <Fact>
    Public Sub NewTravelAgentOpensItsCardAndJoinsOpenReservations()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.NewReservationToolStripMenuItem.PerformClick()
                   Dim reservation = Application.OpenForms.OfType(Of frmReservation)().Single()
                   Dim card = NewContact(main, "Sunset Travel & Tours",
                                         Sub(f)
                                             f.txtOrganisation.Text = "Sunset Pty Ltd"
                                             f.txtEmail.Text = "bookings@sunset.example"
                                             f.chkTravelAgent.Checked = True
                                         End Sub)
                   ' A WinForms label treats a single "&" as a mnemonic marker, so the card
                   ' doubles it to show the name as typed. The reservation's combo item below
                   ' keeps the single "&".
                   Assert.Equal("Sunset Travel && Tours", card.labContact.Text)
                   Assert.Equal("Sunset Pty Ltd", card.labOrganisation.Text)
                   Assert.Equal("Travel Agent", card.labClasses.Text)
                   Assert.Contains("Sunset Travel & Tours", reservation.comTravelAgent.Items.Cast(Of String)())
                   ' Checking the Gold Coast box is what puts the second contact into
                   ' comAccommodation1.
                   NewContact(main, "Coral Motel", Sub(f) f.chkGoldCoast.Checked = True)
                   Assert.Contains("Coral Motel", reservation.comAccommodation1.Items.Cast(Of String)())
               End Sub)
    End Sub

    ' A limousine driver is saved with the company chosen from the companies kept so far.
    <Fact>
    Public Sub LimousineDriverBelongsToACompany()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' Two limousine companies are entered in the reverse of alphabetical order.
                   ' This shows that the driver's company list, read below, comes back sorted.
                   NewContact(main, "City Limos", Sub(f) f.chkLimousineCompany.Checked = True).Close()
                   NewContact(main, "Bay Limos", Sub(f) f.chkLimousineCompany.Checked = True).Close()
                   Dim companies As String() = Nothing, company As String = Nothing
                   Dim card = NewContact(main, "Dave Driver", Sub(f)
                                                                 f.chkLimousineDriver.Checked = True
                                                                 ' The company list is read inside the fill, after
                                                                 ' the driver box is checked. SelectedIndex 1 then
                                                                 ' picks the second of the two sorted names.
                                                                 companies = f.comLC.Items.Cast(Of String)().ToArray()
                                                                 f.comLC.SelectedIndex = 1
                                                             End Sub)
                   Assert.Equal({"Bay Limos", "City Limos"}, companies)
                   Assert.Equal("Limousine Driver", card.labClasses.Text)
                   ' Reopening the saved contact reads back the company it was stored with. If the
                   ' driver class were lost, the captured value would be the empty string instead.
                   EditContact(card, Sub(f) company = If(f.chkLimousineDriver.Checked, f.comLC.Text, ""))
                   Assert.Equal("City Limos", company)
               End Sub)
    End Sub

    ' Refused by frmUserAdd before anything is sent: no card opens and nothing is kept.
    <Theory>
    <InlineData("", "", "A unique contact name has not been entered!")>
    <InlineData("Bob", "LimousineDriver LimousineCompany", "A limousine driver can not also belong to the limousine company class!")>
    <InlineData("Bob", "LimousineDriver", "You cannot add a contact to the Limousine Driver class without selecting a company!")>
    <InlineData("Bob", "TravelAgent AffiliateProgram", "A contact cannot be both a travel agent and in the affiliate program!")>
    Public Sub NewContactRefusesConflictingEntries(ByVal name As String, ByVal classes As String, ByVal message As String)
        ' Each theory row gives space-separated class names. RemoveEmptyEntries turns an empty
        ' string into no boxes at all, so the first row tests an empty name with no class checked.
        UI.Run(Sub()
                   Dim card = NewContact(UI.LogIn(), name,
                                         Sub(f)
                                             For Each box In classes.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
                                                 ' Find searches child containers too (the True
                                                 ' argument), which is needed because the class boxes
                                                 ' sit inside tab pages. It takes the first control
                                                 ' named "chk" plus the class, for example
                                                 ' chkLimousineDriver.
                                                 CType(f.Controls.Find("chk" & box, True)(0), CheckBox).Checked = True
                                             Next
                                         End Sub)
                   ' No other card is open in this test, so Nothing here means the refused entry
                   ' opened no card.
                   Assert.Null(card)
                   ' Exactly one message is expected: the refusal itself, with no further message
                   ' or request after it.
                   Assert.Equal({message}, UI.Messages.ToArray())
                   ' An empty reply to a search with no name shows the refused entry was never
                   ' sent.
                   Assert.Equal("", Contacts("SearchName&Contact="))
               End Sub)
    End Sub

    <Fact>
    Public Sub NewContactWithATakenNameIsRefusedByTheServer()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   NewContact(main, "Acme Tours").Close()
                   ' The second name differs from the first only in case and is still refused. The
                   ' refusal message repeats the name as it was typed.
                   Assert.Null(NewContact(main, "ACME TOURS"))
                   Assert.Equal({"The contact name ACME TOURS is already in use!"}, UI.Messages.ToArray())
                   ' One line in the reply means a single contact was kept under either spelling.
                   Assert.Equal(1, Contacts("SearchName&Contact=acme").Split(ControlChars.Lf).Length)
               End Sub)
    End Sub

    ' Contacts > Market Segments keeps the categories and segments that a new contact is given.
    <Fact>
    Public Sub MarketSegmentsAreKeptAndGivenToANewContact()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.mnuMarketSegments.PerformClick()
                   ' The default form instance is used here; it is the one the menu click has
                   ' shown, so its controls can be driven directly.
                   Dim segments = Global.TABS.My.MyProject.Forms.frmContactsMarketSegments
                   segments.txtName.Text = "Leisure & Travel"
                   ' With no node selected, the new category goes under the root node, Nodes(0).
                   segments.cmdAddCategory.PerformClick()
                   ' A segment is added under the category that is selected, so the category must
                   ' be selected first.
                   segments.tv.SelectedNode = segments.tv.Nodes(0).Nodes(0)
                   segments.txtName.Text = "Backpackers"
                   segments.cmdAddSegment.PerformClick()
                   ' Here a segment, not the category, is selected before the add. The assertion
                   ' shows the new segment still lands beside it under the same category, in the
                   ' order added.
                   segments.tv.SelectedNode = segments.tv.Nodes(0).Nodes(0).Nodes(0)
                   segments.txtName.Text = "Students"
                   segments.cmdAddSegment.PerformClick()
                   Assert.Equal({"Backpackers", "Students"}, segments.tv.Nodes(0).Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                   Dim card = NewContact(main, "Hostel World", Sub(f) ChooseSegment(f, "Leisure & Travel", "Students"))
                   Assert.Equal("Leisure & Travel", card.labCategory.Text)
                   Assert.Equal("Students", card.labSegment.Text)
               End Sub)
    End Sub

    ' The server refuses to lose a segment that a contact has, or a category that holds segments.
    <Fact>
    Public Sub MarketSegmentsInUseAreNotDeleted()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.mnuMarketSegments.PerformClick()
                   Dim segments = Global.TABS.My.MyProject.Forms.frmContactsMarketSegments
                   ' Adding a segment with nothing selected is refused with the first expected
                   ' message and creates nothing.
                   segments.cmdAddSegment.PerformClick()
                   segments.txtName.Text = "Corporate"
                   segments.cmdAddCategory.PerformClick()
                   segments.tv.SelectedNode = segments.tv.Nodes(0).Nodes(0)
                   segments.txtName.Text = "Mining"
                   segments.cmdAddSegment.PerformClick()
                   ' Giving the segment to a contact is what makes the server refuse its deletion
                   ' below.
                   NewContact(main, "Pit Crew", Sub(f) ChooseSegment(f, "Corporate", "Mining"))
                   segments.tv.SelectedNode = segments.tv.Nodes(0).Nodes(0).Nodes(0)
                   ' Each delete shows a confirmation, recorded in UI.Messages, that is evidently
                   ' answered yes, because the server's refusal follows each one.
                   segments.cmdDelete.PerformClick()
                   ' The category is refused for holding a segment, not for any contact. Deleting
                   ' the segment first would therefore not by itself be enough while the contact
                   ' still has it.
                   segments.tv.SelectedNode = segments.tv.Nodes(0).Nodes(0)
                   segments.cmdDelete.PerformClick()
                   Assert.Equal({"Select a market category or segment first!", "Are you sure you wish to delete Mining?", "This market segment is given to contacts!",
                                 "Are you sure you wish to delete Corporate?", "This market category still holds segments!"}, UI.Messages.ToArray())
                   ' The server's list still holds both the category and the segment after both
                   ' deletes were tried.
                   Assert.Equal("1|Corporate|1|Mining", Contacts("ListSegments"))
               End Sub)
    End Sub

    ' Edits the contact of a card through its Edit button, once frmUserAdd has loaded it.
    Private Shared Sub EditContact(ByVal card As frmUserCard, ByVal change As Action(Of frmUserAdd))
        ' This is the same pattern as NewContact, but the dialog is opened by the card's Edit
        ' button, so it arrives loaded with that card's contact.
        UI.Dialogs(GetType(frmUserAdd)) =
            Sub(f)
                Dim dialog = CType(f, frmUserAdd)
                UI.WaitFor(Function() dialog.comTABSUser.Items.Count > 0)
                change(dialog)
                dialog.cmdOK.PerformClick()
                ' A refused edit leaves the dialog visible, and Cancel closes it. This is what
                ' lets the taken-name test go on to check the card.
                If dialog.Visible Then dialog.cmdCancel.PerformClick()
            End Sub
        card.cmdEdit.PerformClick()
    End Sub

    ' An edit from the card shows on the card, in open searches and in open reservations.
    <Fact>
    Public Sub EditedContactIsFollowedByOpenWindows()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.NewReservationToolStripMenuItem.PerformClick()
                   Dim reservation = Application.OpenForms.OfType(Of frmReservation)().Single()
                   Dim card = NewContact(main, "Sunset Travel", Sub(f) f.chkTravelAgent.Checked = True)
                   ' The search is run before the edit, so its list is already open when the
                   ' contact changes.
                   main.NameSearchToolStripMenuItem.PerformClick()
                   Dim search = Global.TABS.My.MyProject.Forms.frmUserSearchName
                   search.txtContact.Text = "sunset"
                   search.cmdOK.PerformClick()
                   Assert.Contains("Sunset Travel", reservation.comTravelAgent.Items.Cast(Of String)())
                   Dim loaded As String = Nothing
                   EditContact(card, Sub(f)
                                         ' This is captured before any change, to show the dialog
                                         ' loaded the saved name and Travel Agent class.
                                         loaded = f.txtContact.Text & "|" & f.chkTravelAgent.Checked
                                         f.chkTravelAgent.Checked = False
                                         f.chkAffiliateProgram.Checked = True
                                     End Sub)
                   Assert.Equal("Sunset Travel|True", loaded)
                   Assert.Equal("Affiliate Program", card.labClasses.Text)
                   ' Changing the class moves the contact between the open reservation's lists:
                   ' out of travel agents and into affiliates.
                   Assert.DoesNotContain("Sunset Travel", reservation.comTravelAgent.Items.Cast(Of String)())
                   Assert.Contains("Sunset Travel", reservation.comAffiliate.Items.Cast(Of String)())
                   ' A rename alone must reach the card label, the first row of the open search
                   ' and the reservation's affiliate list. The old name is dropped there rather
                   ' than kept beside the new one.
                   EditContact(card, Sub(f) f.txtContact.Text = "Sunrise Travel")
                   Assert.Equal("Sunrise Travel", card.labContact.Text)
                   Assert.Equal("Sunrise Travel", search.lv.Items(0).Text)
                   Assert.Contains("Sunrise Travel", reservation.comAffiliate.Items.Cast(Of String)())
                   Assert.DoesNotContain("Sunset Travel", reservation.comAffiliate.Items.Cast(Of String)())
               End Sub)
    End Sub

    ' A name that another contact holds is refused by the server, and the card keeps its name.
    <Fact>
    Public Sub EditToATakenNameIsRefused()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   NewContact(main, "Coral Motel").Close()
                   Dim card = NewContact(main, "Reef Motel")
                   ' The edit is refused by the server, and the card must not take on the refused
                   ' name.
                   EditContact(card, Sub(f) f.txtContact.Text = "Coral Motel")
                   Assert.Equal({"The contact name Coral Motel is already in use!"}, UI.Messages.ToArray())
                   Assert.Equal("Reef Motel", card.labContact.Text)
               End Sub)
    End Sub

    ''' <summary>
    ''' Item texts are returned in the order shown, so assertions on them also check the list's sort
    ''' order.
    ''' </summary>
    Private Shared Function Listed(ByVal lv As ListView) As String()
        Return lv.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray()
    End Function

    ' Name, class, keyword and locality searches, from the menu and the toolbar, list the active
    ' contacts that match; a match opens its card.
    <Fact>
    Public Sub SearchesListMatchesThatOpenTheirCards()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   Dim card = NewContact(main, "Sunset Travel", Sub(f)
                                                                   f.chkTravelAgent.Checked = True
                                                                   f.txtBASuburb.Text = "Brisbane"
                                                                   f.txtBAPostcode.Text = "4000"
                                                               End Sub)
                   ' A keyword is added through the card's Keywords form so that the keyword
                   ' search below has something to find.
                   card.cmdKeywords.PerformClick()
                   Dim keywords = Application.OpenForms.OfType(Of frmUserKeywords)().Single()
                   keywords.txtKeyword.Text = "Backpackers"
                   keywords.cmdOK.PerformClick()
                   ' Cards are closed so that, at the end, Single finds only the card opened from
                   ' the search.
                   card.Close()
                   NewContact(main, "Coral Motel", Sub(f)
                                                      f.chkGoldCoast.Checked = True
                                                      f.txtBASuburb.Text = "Surfers Paradise"
                                                      f.txtBAPostcode.Text = "4217"
                                                  End Sub).Close()

                   ' This toolbar entry opens the same default frmUserSearchName form as the
                   ' menu's name search.
                   main.ByNameToolStripMenuItem.PerformClick()
                   Dim byName = Global.TABS.My.MyProject.Forms.frmUserSearchName
                   ' The lower-case part of a name finds the contact, so the name search is
                   ' case-insensitive and matches inside names.
                   byName.txtContact.Text = "motel"
                   byName.cmdOK.PerformClick()
                   Assert.Equal({"Coral Motel"}, Listed(byName.lv))

                   main.ClassSearchToolStripMenuItem1.PerformClick()
                   Dim byClass = Global.TABS.My.MyProject.Forms.frmUserSearchClass
                   ' No button is pressed: setting the class text is enough for the list to fill.
                   byClass.comClass.Text = "Travel Agent"
                   Assert.Equal({"Sunset Travel"}, Listed(byClass.lv))
                   byClass.comClass.Text = "Gold Coast Accommodation"
                   Assert.Equal({"Coral Motel"}, Listed(byClass.lv))

                   main.KeywordSearchToolStripMenuItem.PerformClick()
                   Dim byKeyword = Global.TABS.My.MyProject.Forms.frmUserSearchKeyword
                   ' The keyword box offers kept keywords as autocomplete entries. The search
                   ' typed in lower case still matches the keyword kept with a capital.
                   Assert.Contains("Backpackers", byKeyword.txtContact.AutoCompleteCustomSource.Cast(Of String)())
                   byKeyword.txtContact.Text = "backpackers"
                   byKeyword.cmdOK.PerformClick()
                   Assert.Equal({"Sunset Travel"}, Listed(byKeyword.lv))

                   main.AnySearchToolStripMenuItem1.PerformClick()
                   Dim byLocality = Global.TABS.My.MyProject.Forms.frmUserSearchLocality
                   byLocality.txtLocality.Text = "surfers paradise"
                   byLocality.cmdOK.PerformClick()
                   Assert.Equal({"Coral Motel"}, Listed(byLocality.lv))
                   ' Each search replaces the list, and the locality search matches a postcode as
                   ' well as a suburb.
                   byLocality.txtLocality.Text = "4000"
                   byLocality.cmdOK.PerformClick()
                   Assert.Equal({"Sunset Travel"}, Listed(byLocality.lv))
                   byLocality.lv.Items(0).Selected = True
                   ' The card opens for the selected row, and it is the only card open at this
                   ' point.
                   byLocality.ViewCardToolStripMenuItem.PerformClick()
                   Assert.Equal("Sunset Travel", Application.OpenForms.OfType(Of frmUserCard)().Single().labContact.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub SearchesRefuseNoTextAndSayWhenNothingMatches()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.NameSearchToolStripMenuItem.PerformClick()
                   ' The name search is pressed with no text, then the keyword search looks for a
                   ' word no contact has, then the locality search is pressed empty. The three
                   ' messages are expected in that order.
                   Global.TABS.My.MyProject.Forms.frmUserSearchName.cmdOK.PerformClick()
                   main.KeywordSearchToolStripMenuItem1.PerformClick()
                   Global.TABS.My.MyProject.Forms.frmUserSearchKeyword.txtContact.Text = "golf"
                   Global.TABS.My.MyProject.Forms.frmUserSearchKeyword.cmdOK.PerformClick()
                   main.AnySearchToolStripMenuItem.PerformClick()
                   Global.TABS.My.MyProject.Forms.frmUserSearchLocality.cmdOK.PerformClick()
                   Assert.Equal({"A contact name to search for has not been entered!", "The search did not find any matches!",
                                 "A suburb or postcode to search for has not been entered!"}, UI.Messages.ToArray())
               End Sub)
    End Sub

    ' What a user enters in frmDateRange when the card asks for the statement's dates.
    Private Shared Sub AnswerDateRange(ByVal first As String, ByVal last As String)
        ' This only registers the answers. It must be called before the click that asks for dates,
        ' and it covers a single dialog, so each request needs its own call.
        UI.Dialogs(GetType(frmDateRange)) =
            Sub(f)
                Dim range = CType(f, frmDateRange)
                range.txtTravelDate1.Text = first
                range.txtTravelDate2.Text = last
                range.cmdOK.PerformClick()
                ' A range that frmDateRange refuses leaves the form open, and Cancel closes it so
                ' that the request ends.
                If range.Visible Then range.cmdCancel.PerformClick()
            End Sub
    End Sub

    ' The card's CO2 statement for a date range is written as a PDF, and mailed with that PDF.
    <Fact>
    Public Sub CO2StatementIsSavedAsPdfAndMailed()
        UI.Run(Sub()
                   Dim card = NewContact(UI.LogIn(), "Sunset Travel", Sub(f)
                                                                          f.txtEmail.Text = "bookings@sunset.example"
                                                                          f.chkTBCBD.Checked = True
                                                                      End Sub)
                   ' Checking chkTBCBD gives the contact the class the card shows here.
                   Assert.Equal("Ticket Books (CBD)", card.labClasses.Text)
                   ' Of two sales, the one deleted is left out.
                   For Each t In {"1", "2"}
                       ' Two sales are recorded straight through the TicketBooks action for
                       ' contact 1. That is the first contact in an empty store, as the SearchName
                       ' replies in other tests show.
                       UI.Send("TicketBooks", "&SubAction=SaveSale&TicketType=0&ContactID=1&StartTicket=" & t & "&EndTicket=" & t & "&Amount=9")
                   Next
                   UI.Send("TicketBooks", "&SubAction=DeleteSale&SaleID=2")
                   ' The CO2 reply is checked over a range wide enough to hold both sales, before
                   ' any statement is made, so it shows only the kept sale is counted.
                   Assert.Equal("1|9", Contacts("CO2&ContactID=1&StartDate=01/01/2000&EndDate=31/12/2099"))
                   Dim pdf = IO.Path.Combine(UI.DataFolder, "statement.pdf")
                   ' Both dialogs are answered before the click: first the date range, then the
                   ' file to save to.
                   AnswerDateRange("01/07/2026", "31/07/2026")
                   UI.AnswerFileDialog(pdf)
                   Try
                       card.PDFChecklistToolStripMenuItem.PerformClick()
                   Catch ex As ComponentModel.Win32Exception
                       ' Nothing on this machine opens a saved PDF.
                   End Try
                   ' A PDF file begins with the bytes "%PDF". Reading the first four of them shows
                   ' a real PDF was written at the chosen path, whatever happened after the save.
                   Assert.Equal("%PDF", Text.Encoding.ASCII.GetString(IO.File.ReadAllBytes(pdf), 0, 4))
                   Dim mail = IO.Path.Combine(UI.DataFolder, "mail")
                   ' With TABS_MAIL_DIR set, each mail is kept as a folder under it. Setting the
                   ' variable to Nothing afterwards removes it from the process, so later tests
                   ' are not affected.
                   Environment.SetEnvironmentVariable("TABS_MAIL_DIR", mail)
                   ' The second mail meets the first one's PDF, which it replaces.
                   For Each mm In {"06", "07"}
                       ' Each mail gets its own range, one month after the other, and
                       ' AnswerDateRange is registered anew before every click.
                       AnswerDateRange("01/" & mm & "/2026", "30/" & mm & "/2026")
                       card.EmailCarbonCertificateToolStripMenuItem.PerformClick()
                   Next
                   Environment.SetEnvironmentVariable("TABS_MAIL_DIR", Nothing)
                   Assert.Empty(UI.Messages)
                   ' Two folders, one per mail, show the second mail did not reuse or overwrite
                   ' the first mail's folder.
                   Assert.Equal(2, IO.Directory.GetDirectories(mail).Length)
                   ' The folder whose name sorts last is taken as the second mail. Its message.txt
                   ' must begin with the To, Subject and Attachments headers, each ending in LF.
                   Dim sent = IO.Directory.GetDirectories(mail).Max()
                   Assert.StartsWith("To: bookings@sunset.example" & vbLf & "Subject: Jalnonia CO2 Emissions Statement" & vbLf &
                                     "Attachments: CO2_Emissions_Statement.pdf", IO.File.ReadAllText(IO.Path.Combine(sent, "message.txt")))
                   Assert.True(IO.File.Exists(IO.Path.Combine(sent, "CO2_Emissions_Statement.pdf")))
               End Sub)
    End Sub

    ' Dates out of order are refused by frmDateRange, and a contact without an email address gets no mail.
    <Fact>
    Public Sub CO2StatementNeedsDatesInOrderAndAnEmailAddress()
        UI.Run(Sub()
                   Dim card = NewContact(UI.LogIn(), "Walk In")
                   ' The start date is after the end date, so frmDateRange refuses it and nothing
                   ' is mailed. The next request has dates in order but fails on the missing
                   ' address.
                   AnswerDateRange("31/07/2026", "01/07/2026")
                   card.EmailCarbonCertificateToolStripMenuItem.PerformClick()
                   AnswerDateRange("01/07/2026", "31/07/2026")
                   card.EmailCarbonCertificateToolStripMenuItem.PerformClick()
                   Assert.Equal({"The start date is after the end date!", "An email address for this contact has not been entered!"}, UI.Messages.ToArray())
               End Sub)
    End Sub

    ' Delete marks the contact inactive: its card closes, and open searches and reservations lose it.
    <Fact>
    Public Sub DeletedContactLeavesOpenWindows()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.NewReservationToolStripMenuItem.PerformClick()
                   Dim reservation = Application.OpenForms.OfType(Of frmReservation)().Single()
                   Dim card = NewContact(main, "Sunset Travel", Sub(f) f.chkTravelAgent.Checked = True)
                   ' A second contact that shares the search word stays behind, so the test can
                   ' tell removal from a list that was simply cleared.
                   NewContact(main, "Sunrise Travel").Close()
                   main.NameSearchToolStripMenuItem.PerformClick()
                   Dim search = Global.TABS.My.MyProject.Forms.frmUserSearchName
                   search.txtContact.Text = "travel"
                   search.cmdOK.PerformClick()
                   Assert.Equal({"Sunrise Travel", "Sunset Travel"}, Listed(search.lv))
                   Assert.Contains("Sunset Travel", reservation.comTravelAgent.Items.Cast(Of String)())
                   ' Delete closes and disposes the card itself. The open search and the
                   ' reservation drop the contact with no new search being run.
                   card.cmdDelete.PerformClick()
                   Assert.True(card.IsDisposed)
                   Assert.Equal({"Sunrise Travel"}, Listed(search.lv))
                   Assert.DoesNotContain("Sunset Travel", reservation.comTravelAgent.Items.Cast(Of String)())
                   ' The server's search leaves out the inactive contact, so only contact 2 is
                   ' returned.
                   Assert.Equal("2|Sunrise Travel", Contacts("SearchName&Contact=travel"))
               End Sub)
    End Sub

    ' Adds a journal entry through the journal's Add button and frmUserJournalAdd.
    Private Shared Sub AddJournal(ByVal journal As frmUserJournal, ByVal title As String, ByVal text As String, ByVal isPrivate As Boolean)
        ' Like the other dialog helpers, this closes a refused entry with Cancel, so the journal
        ' stays usable after a refused title.
        UI.Dialogs(GetType(frmUserJournalAdd)) =
            Sub(f)
                Dim entry = CType(f, frmUserJournalAdd)
                entry.txtTitle.Text = title
                entry.txtJournal.Text = text
                entry.chkPrivate.Checked = isPrivate
                entry.cmdOK.PerformClick()
                If entry.Visible Then entry.cmdCancel.PerformClick()
            End Sub
        journal.cmdAdd.PerformClick()
    End Sub

    ' The card's Notes button lists the journal; entries are added, and a private one is its author's.
    <Fact>
    Public Sub JournalEntriesAreAddedAndListed()
        UI.Run(Sub()
                   Dim card = NewContact(UI.LogIn(), "Sunset Travel")
                   card.cmdNotes.PerformClick()
                   Dim journal = Application.OpenForms.OfType(Of frmUserJournal)().Single()
                   Assert.Equal("Sunset Travel", journal.labContact.Text)
                   ' The text holds a CRLF line break and an "&", which must come back unchanged
                   ' when the entry is selected.
                   AddJournal(journal, "Rates agreed", "Net rates from July" & vbCrLf & "Confirmed by phone & email", False)
                   AddJournal(journal, "Credit check", "Pays late", True)
                   ' Each row shows the title, the author and "Yes" for a private entry (empty for
                   ' a public one), in SubItems 1 to 3. The later entry is listed first.
                   Assert.Equal({"Credit check|Alice Admin|Yes", "Rates agreed|Alice Admin|"},
                                journal.lv.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text & "|" & i.SubItems(2).Text & "|" & i.SubItems(3).Text))
                   ' The first ten characters of a row are the entry's date in dd/MM/yyyy form.
                   Assert.Equal(Today.ToString("dd/MM/yyyy"), journal.lv.Items(0).Text.Substring(0, 10))
                   journal.lv.Items(1).Selected = True
                   Assert.Equal("Net rates from July" & vbCrLf & "Confirmed by phone & email", journal.txtEntry.Text)
                   ' The card's journal count goes up with each entry added, without the card
                   ' being reopened.
                   Assert.Equal("This contact has 2 journal entries", card.labJournal.Text)
                   ' A title that is only a space counts as missing, and the list keeps its two
                   ' entries.
                   AddJournal(journal, " ", "No title", False)
                   Assert.Equal({"A journal title is mandatory!"}, UI.Messages.ToArray())
                   Assert.Equal(2, journal.lv.Items.Count)
                   ' Another user sees the public entry only.
                   journal.Close()
                   ' Logging in as a second user leaves the card open. The journal opened from it
                   ' now lists only the entry that is not private.
                   UI.LogIn("editor", "editor123")
                   card.cmdNotes.PerformClick()
                   Assert.Equal({"Rates agreed"}, Application.OpenForms.OfType(Of frmUserJournal)().Single().lv.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
               End Sub)
    End Sub

    ' Presses Delete in a list, as a user removes an alias, key word or attachment.
    Private Shared Sub PressDelete(ByVal form As Form, ByVal list As String)
        ' The private handler named after the list, such as lbAlias_KeyDown, is called through
        ' reflection with a Delete key press and no sender. The handler must not need its sender,
        ' and GetMethod returns Nothing if no handler has that name.
        form.GetType().GetMethod(list & "_KeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, {Nothing, New KeyEventArgs(Keys.Delete)})
    End Sub

    ' The card's Aliases and Key Words buttons keep a contact's other names and key words, which
    ' the name and keyword searches find; each is kept once.
    <Fact>
    Public Sub AliasesAndKeywordsAreKeptOnceAndDeleted()
        UI.Run(Sub()
                   Dim card = NewContact(UI.LogIn(), "Sunset Travel")
                   card.cmdAliases.PerformClick()
                   Dim aliases = Application.OpenForms.OfType(Of frmUserAlias)().Single()
                   ' The third alias and the third keyword differ from the first only in case.
                   ' Each is refused once, giving the two messages below.
                   For Each name In {"Sunset Tours", "Sunset Coaches", "sunset tours"}
                       aliases.txtAlias.Text = name
                       aliases.cmdOK.PerformClick()
                   Next
                   card.cmdKeywords.PerformClick()
                   Dim keywords = Application.OpenForms.OfType(Of frmUserKeywords)().Single()
                   For Each word In {"Golf", "Surf", "golf"}
                       keywords.txtKeyword.Text = word
                       keywords.cmdOK.PerformClick()
                   Next
                   Assert.Equal({"This alias is already attached to this contact!", "This key word is already attached to this contact!"}, UI.Messages.ToArray())
                   ' The name search finds the contact by its alias, and the keyword search finds
                   ' it by its key word, returning the owning contact's id and name.
                   Assert.Equal("1|Sunset Travel", Contacts("SearchName&Contact=coaches"))
                   Assert.Equal("1|Sunset Travel", Contacts("SearchKeyword&Contact=surf"))
                   ' The item is selected by its value, then deleted with the Delete key as a user
                   ' would.
                   aliases.lbAlias.SelectedItem = "Sunset Coaches"
                   PressDelete(aliases, "lbAlias")
                   keywords.lbKeywords.SelectedItem = "Surf"
                   PressDelete(keywords, "lbKeywords")
                   Assert.Equal({"Sunset Tours"}, aliases.lbAlias.Items.Cast(Of String)())
                   Assert.Equal({"Golf"}, keywords.lbKeywords.Items.Cast(Of String)())
                   ' The deleted alias no longer finds the contact. ListKeywords returns the key
                   ' words still kept, separated by "|".
                   Assert.Equal("", Contacts("SearchName&Contact=coaches"))
                   Assert.Equal("Golf", Contacts("ListKeywords"))

                   ' An alias or key word with "&" is kept and deleted whole.
                   aliases.txtAlias.Text = "Sun & Surf Tours"
                   aliases.cmdOK.PerformClick()
                   keywords.txtKeyword.Text = "Bed & Breakfast"
                   keywords.cmdOK.PerformClick()
                   ' The server returns the aliases sorted and separated by LF, with the "&" kept
                   ' inside the alias.
                   Assert.Equal("Sun & Surf Tours" & vbLf & "Sunset Tours", Contacts("Aliases&ContactID=1"))
                   Assert.Equal("Bed & Breakfast|Golf", Contacts("ListKeywords"))
                   aliases.lbAlias.SelectedItem = "Sun & Surf Tours"
                   PressDelete(aliases, "lbAlias")
                   keywords.lbKeywords.SelectedItem = "Bed & Breakfast"
                   PressDelete(keywords, "lbKeywords")
                   Assert.Equal("Sunset Tours", Contacts("Aliases&ContactID=1"))
                   Assert.Equal("Golf", Contacts("ListKeywords"))
               End Sub)
    End Sub

    ' The card's Files button keeps bookmarks to files: added through Browse, opened, and deleted.
    <Fact>
    Public Sub AttachmentsAreAddedOpenedAndDeleted()
        UI.Run(Sub()
                   Dim card = NewContact(UI.LogIn(), "Sunset Travel")
                   Dim file = IO.Path.Combine(UI.DataFolder, "agreement.txt")
                   IO.File.WriteAllText(file, "Agency agreement")
                   card.cmdFiles.PerformClick()
                   Dim files = Application.OpenForms.OfType(Of frmUserFiles)().Single()
                   ' The second description differs from the first only in case and is refused.
                   ' The third points at the store's own file so that it has a file that exists.
                   For Each description In {"Agency agreement", "agency AGREEMENT", "Price list"}
                       UI.Dialogs(GetType(frmUserFilesAdd)) =
                           Sub(f)
                               Dim add = CType(f, frmUserFilesAdd)
                               ' The file dialog's answer is queued before Browse is pressed
                               ' inside the handler, so Browse picks up that path.
                               UI.AnswerFileDialog(If(description = "Price list", IO.Path.Combine(UI.DataFolder, "tabs.db"), file))
                               add.cmdBrowse.PerformClick()
                               add.txtDescription.Text = description
                               add.cmdOK.PerformClick()
                               If add.Visible Then add.cmdCancel.PerformClick()
                           End Sub
                       files.cmdAdd.PerformClick()
                   Next
                   Assert.Equal({"An attachment with this description already exists for this contact!"}, UI.Messages.ToArray())
                   Assert.Equal({"Agency agreement", "Price list"}, files.lbAttachments.Items.Cast(Of String)())
                   ' The card's attachment count follows adds and deletes while the Files form is
                   ' open.
                   Assert.Equal("This contact has 2 attachments", card.labAttachments.Text)
                   files.lbAttachments.SelectedIndex = 0
                   ' Viewing an attachment whose file exists may try to start whatever program
                   ' opens it, which raises Win32Exception when the machine has none.
                   Try
                       files.cmdView.PerformClick()
                   Catch ex As ComponentModel.Win32Exception
                       ' Nothing on this machine opens a document.
                   End Try
                   ' Once the file is gone, View reports it instead. StartsWith allows for text
                   ' after the message's opening.
                   IO.File.Delete(file)
                   files.cmdView.PerformClick()
                   Assert.StartsWith("The attachment can not be found at the specified location!", UI.Messages.Last())
                   ' Delete removes the selected attachment at index 0, whose file is already
                   ' gone. The server keeps attachment 2 with its description and path.
                   files.cmdDelete.PerformClick()
                   Assert.Equal({"Price list"}, files.lbAttachments.Items.Cast(Of String)())
                   Assert.Equal("This contact has 1 attachments", card.labAttachments.Text)
                   Assert.Equal("2|Price list|" & IO.Path.Combine(UI.DataFolder, "tabs.db"), Contacts("Attachments&ContactID=1"))
               End Sub)
    End Sub

    ' Drops contacts on a list as a user drags them from a search ("ContactSearch|id|name|...")
    ' or from a bucket ("Buckets|id|name|...").
    Private Shared Sub Drop(ByVal form As Form, ByVal list As ListView, ByVal contacts As String)
        ' The private lv_DragDrop handler is called through reflection with the list as sender and
        ' the contacts as plain text, as a drag would deliver them. The DragEventArgs carry no key
        ' state, a position of 0,0, and Copy as both the allowed and the chosen effect.
        form.GetType().GetMethod("lv_DragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form,
            {list, New DragEventArgs(New DataObject(DataFormats.Text, contacts), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)})
    End Sub

    ' Contacts > Buckets: buckets hold contacts dropped from searches, and follow their edits.
    <Fact>
    Public Sub BucketsHoldDroppedContactsThatFollowEdits()
        UI.Run(Sub()
                   ' A program starts with no buckets.
                   buckets = New Bucket
                   Dim main = UI.LogIn()
                   Dim card = NewContact(main, "Sunset Travel")
                   NewContact(main, "Coral Motel").Close()
                   main.mnuBuckets.PerformClick()
                   Dim form = Global.TABS.My.MyProject.Forms.frmUserBuckets
                   form.cmdAdd.PerformClick()
                   ' A second add takes the same base name with " 2" after it, so bucket names
                   ' stay distinct.
                   form.cmdAdd.PerformClick()
                   Assert.Equal({"New Bucket", "New Bucket 2"}, form.tv.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                   ' The root node is not a bucket, so a drop while it is selected is refused.
                   form.tv.SelectedNode = form.tv.Nodes(0)
                   Drop(form, form.lv, "ContactSearch|1|Sunset Travel")
                   Assert.Equal({"Select a bucket to drop contacts into!"}, UI.Messages.ToArray())
                   ' A bucket renamed in the tree, as its label edit ends.
                   Dim agents = form.tv.Nodes(0).Nodes(0)
                   ' The label-edit handler is called with the new name. The node's Text is then
                   ' set by hand, because calling the handler does not change the node the way a
                   ' real edit does once the event ends.
                   form.GetType().GetMethod("tv_AfterLabelEdit", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form,
                       {form.tv, New NodeLabelEditEventArgs(agents, "Agents")})
                   agents.Text = "Agents"
                   form.tv.SelectedNode = agents
                   ' The second drop repeats a contact that is already held, and the list still
                   ' holds each contact once, sorted by name.
                   Drop(form, form.lv, "ContactSearch|1|Sunset Travel|2|Coral Motel")
                   Drop(form, form.lv, "ContactSearch|1|Sunset Travel")
                   Assert.Equal({"Coral Motel", "Sunset Travel"}, Listed(form.lv))
                   ' A rename made from the card is followed by the bucket's list while the form
                   ' is open.
                   EditContact(card, Sub(f) f.txtContact.Text = "Sunrise Travel")
                   Assert.Equal({"Coral Motel", "Sunrise Travel"}, Listed(form.lv))
                   ' Switching buckets shows each bucket's own contacts: the second bucket is
                   ' empty, and the first is unchanged when selected again.
                   form.tv.SelectedNode = form.tv.Nodes(0).Nodes(1)
                   Assert.Empty(form.lv.Items)
                   form.tv.SelectedNode = agents
                   Assert.Equal({"Coral Motel", "Sunrise Travel"}, Listed(form.lv))
                   ' Deleting the contact removes it from the bucket both on screen and in the
                   ' stored buckets, leaving one contact there.
                   card.cmdDelete.PerformClick()
                   Assert.Equal({"Coral Motel"}, Listed(form.lv))
                   Assert.Equal(1, buckets.ContactCount("Agents"))
                   form.tv.SelectedNode = form.tv.Nodes(0).Nodes(1)
                   ' The Delete key on the selected second bucket removes it through the private
                   ' tv_KeyDown handler. This leaves one bucket in the tree and in the store.
                   form.GetType().GetMethod("tv_KeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, {Nothing, New KeyEventArgs(Keys.Delete)})
                   Assert.Equal({"Agents"}, form.tv.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text))
                   Assert.Equal(1, buckets.Count)
               End Sub)
    End Sub

    ' What the stand-in server keeps, one row a line: the mail it was asked to send is seen nowhere else.
    Friend Shared Function Kept(ByVal sql As String) As String
        ' The SQLite connection type is found by name at run time. GetType returns Nothing if that
        ' assembly cannot be loaded, and CreateInstance then fails.
        Dim type = System.Type.GetType("Mono.Data.Sqlite.SqliteConnection, Mono.Data.Sqlite")
        ' The query runs against tabs.db in UI.DataFolder, the same file used as an attachment in
        ' another test.
        Using db = CType(Activator.CreateInstance(type, "Data Source=" & IO.Path.Combine(UI.DataFolder, "tabs.db")), Data.IDbConnection)
            db.Open()
            Using cmd = db.CreateCommand()
                cmd.CommandText = sql
                Dim rows As New List(Of String)
                Using reader = cmd.ExecuteReader()
                    While reader.Read()
                        ' Each row's fields are joined with "|", using ToString, so a database
                        ' NULL appears as an empty field.
                        rows.Add(String.Join("|", Enumerable.Range(0, reader.FieldCount).Select(Function(i) reader.GetValue(i).ToString())))
                    End While
                End Using
                ' Rows are joined with LF, so a query with no rows gives the empty string, as the
                ' refused bulk email test expects.
                Return String.Join(vbLf, rows)
            End Using
        End Using
    End Function

    ' Contacts > Bulk Email: contacts with an email address, dropped from a search or a bucket,
    ' are each sent the message; the stand-in server keeps what it was asked to send.
    <Fact>
    Public Sub BulkEmailGoesToTheDroppedContactsWithAnAddress()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   NewContact(main, "Sunset Travel", Sub(f) f.txtEmail.Text = "bookings@sunset.example").Close()
                   NewContact(main, "Coral Motel", Sub(f) f.txtEmail.Text = "stay@coral.example").Close()
                   NewContact(main, "Walk In").Close()
                   main.mnuBulkEmail.PerformClick()
                   Dim form = Global.TABS.My.MyProject.Forms.frmUserEmail
                   ' The contact without an email address is dropped but never listed. The bucket
                   ' drop then adds a new contact and repeats one already listed, which is not
                   ' added again.
                   Drop(form, form.lv, "ContactSearch|1|Sunset Travel|3|Walk In")
                   Drop(form, form.lv, "Buckets|2|Coral Motel|1|Sunset Travel")
                   ' The list keeps drop order, not name order, unlike the bucket list.
                   Assert.Equal({"Sunset Travel", "Coral Motel"}, Listed(form.lv))
                   form.txtTitle.Text = "Winter specials"
                   form.txtMessage.Text = "Half price in June"
                   form.cmdOK.PerformClick()
                   ' After OK the form is waited on until it is disposed, and only then are
                   ' messages and stored mail checked.
                   UI.WaitFor(Function() form.IsDisposed)
                   Assert.Empty(UI.Messages)
                   ' One row is kept per listed contact, each with its own address and the shared
                   ' title.
                   Assert.Equal("1|bookings@sunset.example|Winter specials" & vbLf & "2|stay@coral.example|Winter specials",
                                Kept("SELECT contact_id, email_address, title FROM contact_mail ORDER BY contact_id"))
                   Assert.Contains("Half price in June", Kept("SELECT message FROM contact_mail WHERE contact_id = 2"))

                   ' A title and message with "&" and "<" reach the server whole, the message as HTML.
                   main.mnuBulkEmail.PerformClick()
                   Dim mail = Global.TABS.My.MyProject.Forms.frmUserEmail
                   ' The earlier send kept two rows, so this single-contact send is kept as mail
                   ' 3.
                   Drop(mail, mail.lv, "ContactSearch|2|Coral Motel")
                   mail.txtTitle.Text = "Sun & surf"
                   mail.txtMessage.Text = "Rooms < $99 & breakfast"
                   mail.cmdOK.PerformClick()
                   UI.WaitFor(Function() mail.IsDisposed)
                   Assert.Equal("Sun & surf", Kept("SELECT title FROM contact_mail WHERE mail_id = 3"))
                   ' The title is stored exactly as typed, while the message is HTML-encoded: "<"
                   ' becomes "&lt;" and "&" becomes "&amp;".
                   Assert.Contains("Rooms &lt; $99 &amp; breakfast", Kept("SELECT message FROM contact_mail WHERE mail_id = 3"))
               End Sub)
    End Sub

    <Fact>
    Public Sub BulkEmailNeedsATitleAMessageAndContacts()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   NewContact(main, "Walk In").Close()
                   main.mnuBulkEmail.PerformClick()
                   Dim form = Global.TABS.My.MyProject.Forms.frmUserEmail
                   ' Each press fails on the first thing still missing: the title, then the
                   ' message, then any contact.
                   form.cmdOK.PerformClick()
                   form.txtTitle.Text = "Winter specials"
                   form.cmdOK.PerformClick()
                   form.txtMessage.Text = "Half price in June"
                   ' The only contact dropped has no email address, so the list stays empty and
                   ' the third refusal follows.
                   Drop(form, form.lv, "ContactSearch|1|Walk In")
                   form.cmdOK.PerformClick()
                   Assert.Equal({"No email title has been entered!", "No email message has been entered!",
                                 "There are no contacts selected to receive the email!"}, UI.Messages.ToArray())
                   Assert.Equal("", Kept("SELECT * FROM contact_mail"))
               End Sub)
    End Sub

    ' Contacts > Reactivate Contact lists the inactive contacts; one is made active again, and the
    ' list is saved with File > Save to Spreadsheet.
    <Fact>
    Public Sub InactiveContactsAreListedReactivatedAndSaved()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   For Each name In {"Sunset Travel", "Coral Motel", "Reef Motel"}
                       Dim card = NewContact(main, name)
                       ' The first two contacts are deleted, which makes them inactive, while the
                       ' third stays active to share the search below.
                       If name <> "Reef Motel" Then card.cmdDelete.PerformClick()
                   Next
                   ' Messages from creating and deleting the contacts are cleared, so the
                   ' assertions below see only the reactivation's messages.
                   UI.Messages.Clear()
                   main.mnuReactivateContact.PerformClick()
                   Dim form = Global.TABS.My.MyProject.Forms.frmUserReactivate
                   Assert.Equal({"Coral Motel", "Sunset Travel"}, Listed(form.lv))
                   ' With no row selected, Reactivate does nothing and shows no message.
                   form.cmdReactivate.PerformClick()
                   Assert.Empty(UI.Messages)
                   form.lv.Items(0).Selected = True
                   ' Once confirmed, the first row (the contacts are sorted by name) leaves the
                   ' list and is found again by the server's name search beside the active
                   ' contact.
                   form.cmdReactivate.PerformClick()
                   Assert.Equal({"Are you sure you wish to reactivate Coral Motel?"}, UI.Messages.ToArray())
                   Assert.Equal({"Sunset Travel"}, Listed(form.lv))
                   Assert.Equal("2|Coral Motel" & vbLf & "3|Reef Motel", Contacts("SearchName&Contact=motel"))
                   Dim file = IO.Path.Combine(UI.DataFolder, "inactive.xls")
                   ' openExcelFile is turned off only around the save, so the written file is not
                   ' opened afterwards, then turned back on for later tests.
                   Global.TABS.My.MySettings.Default.openExcelFile = False
                   UI.AnswerFileDialog(file)
                   ' File > Save writes the reactivation list, which now holds the one contact
                   ' still inactive, to the path the file dialog was given.
                   main.mnuSave.PerformClick()
                   Global.TABS.My.MySettings.Default.openExcelFile = True
                   ' The file is read as ASCII text, which is enough to find its heading and the
                   ' names it holds.
                   Dim saved = Text.Encoding.ASCII.GetString(IO.File.ReadAllBytes(file))
                   Assert.Contains("Inactive Contact", saved)
                   Assert.Contains("Sunset Travel", saved)
                   Assert.DoesNotContain("Coral Motel", saved)
               End Sub)
    End Sub
End Class
