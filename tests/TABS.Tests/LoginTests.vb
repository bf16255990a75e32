' The login job: frmLogin asks the server, then opens the main window for the user's level.
Public Class LoginTests

    ''' <summary>
    ''' Fills in and submits the shared frmLogin the way a user would, then returns it so the caller
    ''' can wait on it. The login goes on after the click, so the returned form may still be open
    ''' and busy. Leaving training at False keeps the test-database box unchecked.
    ''' </summary>
    Private Shared Function SubmitLogin(ByVal user As String, ByVal password As String, Optional ByVal training As Boolean = False) As frmLogin
        ' My.Forms gives the project's default instance, so the frmMain read later in each test is
        ' the same object the login opens.
        Dim form = Global.TABS.My.MyProject.Forms.frmLogin
        form.Show()
        form.txtUserName.Text = user
        form.txtPassword.Text = password
        ' Points the form at the test server held by UI, whatever address the form started with.
        form.txtWebServer.Text = UI.ServerAddress
        form.chkTestDatabase.Checked = training
        ' PerformClick raises OK's Click handler, so the same checks and request run as on a real
        ' click.
        form.OK.PerformClick()
        Return form
    End Function

    <Fact>
    Public Sub AdminOpensMainWindowWithAllMenus()
        UI.Run(Sub()
                   Dim login = SubmitLogin("admin", "admin123")
                   ' A successful login disposes frmLogin, so waiting for IsDisposed is the signal
                   ' that the main window is up.
                   UI.WaitFor(Function() login.IsDisposed)
                   Dim main = Global.TABS.My.MyProject.Forms.frmMain
                   Assert.True(main.Visible)
                   Assert.Equal("TABS 9.0.3 - Hello Alice Admin", main.Text)
                   ' The level comes from shared state that the login sets, not from anything on
                   ' the window.
                   Assert.Equal(TABS_ADMINUSER, tabsUserLevel)
                   Assert.True(main.mnuFares.Available)
                   Assert.True(main.mnuFinance.Available)
                   Assert.True(main.mnuUserAdmin.Available)
               End Sub)
    End Sub

    <Fact>
    Public Sub EditorLosesRestrictedMenus()
        UI.Run(Sub()
                   Dim login = SubmitLogin("editor", "editor123")
                   UI.WaitFor(Function() login.IsDisposed)
                   Dim main = Global.TABS.My.MyProject.Forms.frmMain
                   Assert.Equal("TABS 9.0.3 - Hello Eddie Editor", main.Text)
                   ' Available is False when an item is hidden from its strip, so the items can
                   ' still be checked here.
                   Assert.False(main.mnuFares.Available)
                   Assert.False(main.mnuFinance.Available)
                   ' The finance toolbar button is separate from the finance menu and has to be
                   ' hidden as well.
                   Assert.False(main.tbFinance.Visible)
                   Assert.False(main.mnuUserAdmin.Available)
                   Assert.True(main.mnuTBContacts.Available)
               End Sub)
    End Sub

    <Fact>
    Public Sub TrainingDatabaseIsMarkedAndUsed()
        UI.Run(Sub()
                   Dim login = SubmitLogin("admin", "admin123", training:=True)
                   UI.WaitFor(Function() login.IsDisposed)
                   Assert.Equal("TABS 9.0.3 - Hello Alice Admin (Training Database)", Global.TABS.My.MyProject.Forms.frmMain.Text)
                   ' With the training box ticked, data goes to training.db, and the normal
                   ' tabs.db must not appear alongside it.
                   Assert.True(IO.File.Exists(IO.Path.Combine(UI.DataFolder, "training.db")))
                   Assert.False(IO.File.Exists(IO.Path.Combine(UI.DataFolder, "tabs.db")))
               End Sub)
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefusedWithServerMessage()
        UI.Run(Sub()
                   Dim login = SubmitLogin("admin", "wrongpass")
                   ' A refused login leaves frmLogin open, so the test waits for a message
                   ' captured by UI instead of for disposal.
                   UI.WaitFor(Function() UI.Messages.Count > 0)
                   Assert.Equal("Invalid TABS user name or password!", UI.Messages(0).Trim())
                   ' OK coming back enabled marks the end of the failed attempt, so the visibility
                   ' checks see the final state.
                   UI.WaitFor(Function() login.OK.Enabled)
                   Assert.True(login.Visible)
                   Assert.False(Global.TABS.My.MyProject.Forms.frmMain.Visible)
               End Sub)
    End Sub

    ' These are refused by frmLogin itself: a request would answer with the server's message.
    <Theory>
    <InlineData("", "admin123", "Your TABS user name has not been entered!")>
    <InlineData("admin", "", "Your TABS password has not been entered!")>
    <InlineData("admin", "admin", "Invalid password entered!")>
    Public Sub IncompleteEntriesAreRefusedBeforeAnyRequest(ByVal user As String, ByVal password As String, ByVal message As String)
        ' The whole message list must be exactly the one local message, so any reply from the
        ' server would fail the test. An idle worker shows no request started. The third case
        ' passes both empty checks but is still refused locally.
        UI.Run(Sub()
                   Dim login = SubmitLogin(user, password)
                   UI.WaitFor(Function() UI.Messages.Count > 0)
                   Assert.Equal({message}, UI.Messages.ToArray())
                   Assert.True(login.OK.Enabled)
                   Assert.False(login.BackgroundWorker1.IsBusy)
               End Sub)
    End Sub
End Class

' The main window's own dialogs, opened from its menus after a login.
Public Class MainWindowTests

    <Fact>
    Public Sub ChangePasswordIsKeptByTheServer()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' UI calls this with the dialog once it is shown. The current password assumes
                   ' that UI.LogIn signed in with admin123.
                   UI.Dialogs(GetType(frmChangePassword)) =
                       Sub(f)
                           Dim dialog = CType(f, frmChangePassword)
                           dialog.txtCurrentPassword.Text = "admin123"
                           dialog.txtNewPassword.Text = "admin456"
                           dialog.txtConfirmPassword.Text = "admin456"
                           dialog.cmdOK.PerformClick()
                       End Sub
                   main.ChangePasswordToolStripMenuItem.PerformClick()
                   Assert.Contains("Your TABS password has been changed!", UI.Messages)
                   ' Every later call signs in with the new password.
                   Dim myWeb As New Web
                   ' Any server call would do here, since the point is only that it succeeds with
                   ' the changed password.
                   myWeb.Action = "Files"
                   myWeb.ExtraArgs = "&SubAction=GetUserName"
                   myWeb.ConnectToWebServer()
                   ' The server's message is the failure text, so a refusal explains itself.
                   Assert.True(myWeb.result, myWeb.serverMessage)
                   Assert.Equal("admin456", tabsPassword)
               End Sub)
    End Sub

    <Fact>
    Public Sub AboutOpensFromHelpMenu()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   Dim shown = False
                   ' Closing the dialog lets the menu click return, and the flag records that
                   ' frmAbout was really opened.
                   UI.Dialogs(GetType(frmAbout)) = Sub(f)
                                                       shown = True
                                                       f.Close()
                                                   End Sub
                   main.AboutToolStripMenuItem.PerformClick()
                   Assert.True(shown)
               End Sub)
    End Sub
End Class
