' The contact jobs: new and edited contacts, searches, the card, journal, aliases, attachments,
' keywords, market segments, buckets, bulk email and reactivation.
Public Class ContactsTests

    ' Enters a contact through Contacts > New Contact as a user does, once frmUserAdd has loaded
    ' its lists, and returns the card that opens.
    Private Shared Function NewContact(ByVal main As frmMain, ByVal name As String, Optional ByVal fill As Action(Of frmUserAdd) = Nothing) As frmUserCard
        UI.Dialogs(GetType(frmUserAdd)) =
            Sub(f)
                Dim dialog = CType(f, frmUserAdd)
                UI.WaitFor(Function() dialog.comTABSUser.Items.Count > 0)
                dialog.txtContact.Text = name
                If fill IsNot Nothing Then fill(dialog)
                dialog.cmdOK.PerformClick()
                ' A refused entry leaves the dialog open: the test's own check follows.
                If dialog.Visible Then dialog.cmdCancel.PerformClick()
            End Sub
        main.mnuNewContact.PerformClick()
        Return Application.OpenForms.OfType(Of frmUserCard)().LastOrDefault()
    End Function

    ' Picks a market segment in frmContactsSelectMarket from frmUserAdd's Classes page.
    Private Shared Sub ChooseSegment(ByVal dialog As frmUserAdd, ByVal category As String, ByVal segment As String)
        UI.Dialogs(GetType(frmContactsSelectMarket)) =
            Sub(f)
                Dim picker = CType(f, frmContactsSelectMarket)
                picker.tv.SelectedNode = picker.tv.Nodes(0).Nodes(category).Nodes(segment)
                picker.cmdOK.PerformClick()
            End Sub
        dialog.tc.SelectedIndex = 2
        dialog.cmdMarket.PerformClick()
    End Sub

    ' The server's reply to a Contacts call, as the screens make it.
    Private Shared Function Contacts(ByVal args As String) As String
        Dim myWeb As New Web
        myWeb.Action = "Contacts"
        myWeb.ExtraArgs = "&ContactAction=" & args
        myWeb.ConnectToWebServer()
        Assert.True(myWeb.result, myWeb.serverMessage)
        Return myWeb.serverMessage
    End Function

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
                   Assert.Equal("Sunset Travel && Tours", card.labContact.Text)
                   Assert.Equal("Sunset Pty Ltd", card.labOrganisation.Text)
                   Assert.Equal("Travel Agent", card.labClasses.Text)
                   Assert.Contains("Sunset Travel & Tours", reservation.comTravelAgent.Items.Cast(Of String)())
               End Sub)
    End Sub

    ' Refused by frmUserAdd before anything is sent: no card opens and nothing is kept.
    <Theory>
    <InlineData("", "", "A unique contact name has not been entered!")>
    <InlineData("Bob", "LimousineDriver LimousineCompany", "A limousine driver can not also belong to the limousine company class!")>
    <InlineData("Bob", "LimousineDriver", "You cannot add a contact to the Limousine Driver class without selecting a company!")>
    <InlineData("Bob", "TravelAgent AffiliateProgram", "A contact cannot be both a travel agent and in the affiliate program!")>
    Public Sub NewContactRefusesConflictingEntries(ByVal name As String, ByVal classes As String, ByVal message As String)
        UI.Run(Sub()
                   Dim card = NewContact(UI.LogIn(), name,
                                         Sub(f)
                                             For Each box In classes.Split({" "c}, StringSplitOptions.RemoveEmptyEntries)
                                                 CType(f.Controls.Find("chk" & box, True)(0), CheckBox).Checked = True
                                             Next
                                         End Sub)
                   Assert.Null(card)
                   Assert.Equal({message}, UI.Messages.ToArray())
                   Assert.Equal("", Contacts("SearchName&Contact="))
               End Sub)
    End Sub

    <Fact>
    Public Sub NewContactWithATakenNameIsRefusedByTheServer()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   NewContact(main, "Acme Tours").Close()
                   Assert.Null(NewContact(main, "ACME TOURS"))
                   Assert.Equal({"The contact name ACME TOURS is already in use!"}, UI.Messages.ToArray())
                   Assert.Equal(1, Contacts("SearchName&Contact=acme").Split(ControlChars.Lf).Length)
               End Sub)
    End Sub

    ' Contacts > Market Segments keeps the categories and segments that a new contact is given.
    <Fact>
    Public Sub MarketSegmentsAreKeptAndGivenToANewContact()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.mnuMarketSegments.PerformClick()
                   Dim segments = Global.TABS.My.MyProject.Forms.frmContactsMarketSegments
                   segments.txtName.Text = "Leisure & Travel"
                   segments.cmdAddCategory.PerformClick()
                   segments.tv.SelectedNode = segments.tv.Nodes(0).Nodes(0)
                   segments.txtName.Text = "Backpackers"
                   segments.cmdAddSegment.PerformClick()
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
                   segments.cmdAddSegment.PerformClick()
                   segments.txtName.Text = "Corporate"
                   segments.cmdAddCategory.PerformClick()
                   segments.tv.SelectedNode = segments.tv.Nodes(0).Nodes(0)
                   segments.txtName.Text = "Mining"
                   segments.cmdAddSegment.PerformClick()
                   NewContact(main, "Pit Crew", Sub(f) ChooseSegment(f, "Corporate", "Mining"))
                   segments.tv.SelectedNode = segments.tv.Nodes(0).Nodes(0).Nodes(0)
                   segments.cmdDelete.PerformClick()
                   segments.tv.SelectedNode = segments.tv.Nodes(0).Nodes(0)
                   segments.cmdDelete.PerformClick()
                   Assert.Equal({"Select a market category or segment first!", "Are you sure you wish to delete Mining?", "This market segment is given to contacts!",
                                 "Are you sure you wish to delete Corporate?", "This market category still holds segments!"}, UI.Messages.ToArray())
                   Assert.Equal("1|Corporate|1|Mining", Contacts("ListSegments"))
               End Sub)
    End Sub

    ' Edits the contact of a card through its Edit button, once frmUserAdd has loaded it.
    Private Shared Sub EditContact(ByVal card As frmUserCard, ByVal change As Action(Of frmUserAdd))
        UI.Dialogs(GetType(frmUserAdd)) =
            Sub(f)
                Dim dialog = CType(f, frmUserAdd)
                UI.WaitFor(Function() dialog.comTABSUser.Items.Count > 0)
                change(dialog)
                dialog.cmdOK.PerformClick()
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
                   main.NameSearchToolStripMenuItem.PerformClick()
                   Dim search = Global.TABS.My.MyProject.Forms.frmUserSearchName
                   search.txtContact.Text = "sunset"
                   search.cmdOK.PerformClick()
                   EditContact(card, Sub(f)
                                         Assert.Equal("Sunset Travel", f.txtContact.Text)
                                         Assert.True(f.chkTravelAgent.Checked)
                                         f.chkTravelAgent.Checked = False
                                         f.chkAffiliateProgram.Checked = True
                                     End Sub)
                   Assert.Equal("Affiliate Program", card.labClasses.Text)
                   Assert.Empty(reservation.comTravelAgent.Items)
                   Assert.Equal({"Sunset Travel"}, reservation.comAffiliate.Items.Cast(Of String)())
                   EditContact(card, Sub(f) f.txtContact.Text = "Sunrise Travel")
                   Assert.Equal("Sunrise Travel", card.labContact.Text)
                   Assert.Equal("Sunrise Travel", search.lv.Items(0).Text)
                   Assert.Equal({"Sunrise Travel"}, reservation.comAffiliate.Items.Cast(Of String)())
               End Sub)
    End Sub

    ' A name that another contact holds is refused by the server, and the card keeps its name.
    <Fact>
    Public Sub EditToATakenNameIsRefused()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   NewContact(main, "Coral Motel").Close()
                   Dim card = NewContact(main, "Reef Motel")
                   EditContact(card, Sub(f) f.txtContact.Text = "Coral Motel")
                   Assert.Equal({"The contact name Coral Motel is already in use!"}, UI.Messages.ToArray())
                   Assert.Equal("Reef Motel", card.labContact.Text)
               End Sub)
    End Sub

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
                   card.cmdKeywords.PerformClick()
                   Dim keywords = Application.OpenForms.OfType(Of frmUserKeywords)().Single()
                   keywords.txtKeyword.Text = "Backpackers"
                   keywords.cmdOK.PerformClick()
                   card.Close()
                   NewContact(main, "Coral Motel", Sub(f)
                                                      f.chkGoldCoast.Checked = True
                                                      f.txtBASuburb.Text = "Surfers Paradise"
                                                      f.txtBAPostcode.Text = "4217"
                                                  End Sub).Close()

                   main.ByNameToolStripMenuItem.PerformClick()
                   Dim byName = Global.TABS.My.MyProject.Forms.frmUserSearchName
                   byName.txtContact.Text = "motel"
                   byName.cmdOK.PerformClick()
                   Assert.Equal({"Coral Motel"}, Listed(byName.lv))

                   main.ClassSearchToolStripMenuItem1.PerformClick()
                   Dim byClass = Global.TABS.My.MyProject.Forms.frmUserSearchClass
                   byClass.comClass.Text = "Travel Agent"
                   Assert.Equal({"Sunset Travel"}, Listed(byClass.lv))
                   byClass.comClass.Text = "Gold Coast Accommodation"
                   Assert.Equal({"Coral Motel"}, Listed(byClass.lv))

                   main.KeywordSearchToolStripMenuItem.PerformClick()
                   Dim byKeyword = Global.TABS.My.MyProject.Forms.frmUserSearchKeyword
                   Assert.Contains("Backpackers", byKeyword.txtContact.AutoCompleteCustomSource.Cast(Of String)())
                   byKeyword.txtContact.Text = "backpackers"
                   byKeyword.cmdOK.PerformClick()
                   Assert.Equal({"Sunset Travel"}, Listed(byKeyword.lv))

                   main.AnySearchToolStripMenuItem1.PerformClick()
                   Dim byLocality = Global.TABS.My.MyProject.Forms.frmUserSearchLocality
                   byLocality.txtLocality.Text = "surfers paradise"
                   byLocality.cmdOK.PerformClick()
                   Assert.Equal({"Coral Motel"}, Listed(byLocality.lv))
                   byLocality.txtLocality.Text = "4000"
                   byLocality.cmdOK.PerformClick()
                   Assert.Equal({"Sunset Travel"}, Listed(byLocality.lv))
                   byLocality.lv.Items(0).Selected = True
                   byLocality.ViewCardToolStripMenuItem.PerformClick()
                   Assert.Equal("Sunset Travel", Application.OpenForms.OfType(Of frmUserCard)().Single().labContact.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub SearchesRefuseNoTextAndSayWhenNothingMatches()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.NameSearchToolStripMenuItem.PerformClick()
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
End Class
