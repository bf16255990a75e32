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
End Class
