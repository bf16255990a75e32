' Code for the main MDI window: it restores the window's position, size and toolbar visibility
' from My.Settings on load and writes them back on closing, and it hides administrative menus for
' user level 1. It also arranges and closes child windows, swaps the signed-in user, and keeps
' each toolbar's two menu check marks in step. Other code calls its status-bar progress helpers,
' and each start or show call needs a later stopProgressBar call. Most menu items open the single
' default instance from My.Forms, so a second click brings back the same window, while
' reservations and contact cards get a new window on each click.
Imports System.Windows.Forms
Imports System.Windows
Imports System.Net.Mail
Imports System.Security.Permissions
Imports System.Timers

Partial Public Class frmMain

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Application.Exit raises FormClosing on the open forms, so frmMain_FormClosing still stores
    ''' the layout when the program ends this way.
    ''' </summary>
    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ExitToolStripMenuItem.Click
        Application.Exit()
    End Sub

    Private Sub CascadeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CascadeToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.Cascade)
    End Sub

    Private Sub TileVerticleToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TileVerticalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileVertical)
    End Sub

    Private Sub TileHorizontalToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles TileHorizontalToolStripMenuItem.Click
        Me.LayoutMdi(MdiLayout.TileHorizontal)
    End Sub

    ''' <summary>
    ''' MdiChildren returns a fresh array, so closing children inside the loop does not disturb it;
    ''' a child that cancels its own close stays open.
    ''' </summary>
    Private Sub CloseAllToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles CloseAllToolStripMenuItem.Click
        For Each childForm As Form In Me.MdiChildren
            childForm.Close()
        Next
    End Sub

    ''' <summary>
    ''' Each setting written here is read back by frmMain_Load, so a new persisted toolbar or
    ''' dimension must be added in both places. For a level 1 user, Load has already hidden
    ''' tbFinance, so False is saved and the next user starts with that toolbar off.
    ''' </summary>
    Private Sub frmMain_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles Me.FormClosing
        My.Settings.mainLeft = Me.Left
        My.Settings.mainTop = Me.Top
        My.Settings.mainWidth = Me.Width
        My.Settings.mainHeight = Me.Height
        My.Settings.contactsToolbar = tbContacts.Visible
        My.Settings.timetableToolbar = tbTimetable.Visible
        My.Settings.reservationsToolbar = tbReservations.Visible
        My.Settings.dwtToolbar = tbDWT.Visible
        My.Settings.financeToolbar = tbFinance.Visible
    End Sub

    ''' <summary>
    ''' Restores the saved geometry first, then the toolbars, then sets both menus' check marks from
    ''' the restored toolbars, and only after that applies the level 1 limits, so those limits
    ''' override whatever was saved.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Load
        Me.Left = My.Settings.mainLeft
        Me.Top = My.Settings.mainTop
        Me.Width = My.Settings.mainWidth
        Me.Height = My.Settings.mainHeight
        If General.tabsTrainingDatabase Then
            Me.Text = "TABS 9.0.3 - Hello " & General.tabsFullName & " (Training Database)"
            ' Setting Text through My.Forms creates the touch-screen form's default instance if it
            ' does not exist yet, so the greeting is in place before that window is first shown.
            My.Forms.frmTouchScreen.Text = "TABS Touch Screen - Hello " & General.tabsFullName & " (Training Database)"
        Else
            Me.Text = "TABS 9.0.3 - Hello " & General.tabsFullName
            My.Forms.frmTouchScreen.Text = "TABS Touch Screen - Hello " & General.tabsFullName
        End If
        tbContacts.Visible = My.Settings.contactsToolbar
        tbTimetable.Visible = My.Settings.timetableToolbar
        tbReservations.Visible = My.Settings.reservationsToolbar
        tbDWT.Visible = My.Settings.dwtToolbar
        tbFinance.Visible = My.Settings.financeToolbar
        tbMenuContacts.Checked = tbContacts.Visible
        tbMenuTimetable.Checked = tbTimetable.Visible
        tbMenuReservations.Checked = tbReservations.Visible
        tbMenuDWT.Checked = tbDWT.Visible
        tbMenuFinance.Checked = tbFinance.Visible
        mnuTBContacts.Checked = tbContacts.Visible
        mnuTBTimetable.Checked = tbTimetable.Visible
        mnuTBReservations.Checked = tbReservations.Visible
        mnuTBDWT.Checked = tbDWT.Visible
        mnuTBFinance.Checked = tbFinance.Visible
        ' These lines run after the toolbar restore above, so for level 1 the finance toolbar
        ' stays hidden whatever was saved, and both of its check marks are cleared to match.
        If General.tabsUserLevel = 1 Then
            mnuConferences.Visible = False
            mnuConferencesSep.Visible = False
            mnuStopSell.Visible = False
            mnuTrackworkDates.Visible = False
            mnuTrackworkSep.Visible = False
            mnuTicketBooks.Visible = False
            mnuEndOfMonth.Visible = False
            mnuAffiliateProgram.Visible = False
            mnuEndOfMonthSep.Visible = False
            tsConferences.Visible = False
            tsTicketBookSale.Visible = False
            tsTicketBookMonthlyProgress.Visible = False
            tsTicketBookSep.Visible = False
            mnuFares.Visible = False
            mnuTravelAgents.Visible = False
            mnuFinance.Visible = False
            mnuTBFinance.Checked = False
            tbMenuFinance.Checked = False
            mnuTBFinance.Visible = False
            tbFinance.Visible = False
            mnuQRStations.Visible = False
            mnuQRStationsSep.Visible = False
            mnuPlasmaManifestSep.Visible = False
            mnuUserAdmin.Visible = False
            mnuSMS.Visible = False
            mnuSMSSep.Visible = False
        End If
        ' Both counters are set before TimerNotification is enabled, so its first tick starts from
        ' these values rather than from whatever an earlier session left.
        alertSecond = 290
        notificationSecond = 0
        TimerNotification.Enabled = True
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AboutToolStripMenuItem.Click
        My.Forms.frmAbout.ShowDialog()
    End Sub

    Private Sub ObtanixITHomePageToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ObtanixITHomePageToolStripMenuItem.Click
        Process.Start("http://www.vendor-home.example")
    End Sub

    Private Sub JalnoniaHomePageToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles JalnoniaHomePageToolStripMenuItem.Click
        Process.Start("http://www.operator-home.example")
    End Sub

    ''' <summary>
    ''' Another user signs in: the login window opens first, so that the program goes on when this
    ''' window closes, and a good login opens a new main window for that user. A child window that
    ''' refuses to close keeps this user signed in.
    ''' </summary>
    Private Sub SwapUserToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles SwapUserToolStripMenuItem.Click
        My.Forms.frmLogin.Show()
        Me.Close()
        ' Close returns nothing, so IsDisposed shows whether the close went through; it is True
        ' only when this window and its children actually closed, and otherwise the login window
        ' opened above is closed again.
        If Not Me.IsDisposed Then
            My.Forms.frmLogin.Close()
        Else
            ' This window's timers and tray icon go with it, and the alerts held belong to the user
            ' who left.
            components.Dispose()
            General.tabsAlerts = New Alerts
        End If
    End Sub

    Private Sub mnuUserAdmin_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuUserAdmin.Click
        ' The default instance is shared, so MdiParent is set on every click; this keeps the
        ' window inside this main window even after a user swap has opened a new main window.
        My.Forms.frmUserAdmin.MdiParent = Me
        My.Forms.frmUserAdmin.Show()
        My.Forms.frmUserAdmin.BringToFront()
    End Sub

    Private Sub ChangePasswordToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ChangePasswordToolStripMenuItem.Click
        My.Forms.frmChangePassword.ShowDialog()
    End Sub

    ''' <summary>
    ''' Each toolbar has two menu items, mnuTB* and tbMenu*. A click flips the toolbar and copies
    ''' its new state to the other item's check mark, so both menus agree.
    ''' </summary>
    Private Sub mnuTBContacts_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTBContacts.Click
        tbContacts.Visible = Not tbContacts.Visible
        tbMenuContacts.Checked = tbContacts.Visible
    End Sub

    Private Sub mnuTBReservations_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTBReservations.Click
        tbReservations.Visible = Not tbReservations.Visible
        tbMenuReservations.Checked = tbReservations.Visible
    End Sub

    Private Sub mnuTBTimetable_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTBTimetable.Click
        tbTimetable.Visible = Not tbTimetable.Visible
        tbMenuTimetable.Checked = tbTimetable.Visible
    End Sub

    Private Sub mnuTBDWT_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTBDWT.Click
        tbDWT.Visible = Not tbDWT.Visible
        tbMenuDWT.Checked = tbDWT.Visible
    End Sub

    Private Sub mnuTBFinance_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTBFinance.Click
        tbFinance.Visible = Not tbFinance.Visible
        tbMenuFinance.Checked = tbFinance.Visible
    End Sub

    ''' <summary>
    ''' This is the other half of the pairs above: it flips the same toolbar and updates the
    ''' matching mnuTB* check mark.
    ''' </summary>
    Private Sub tbMenuContacts_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tbMenuContacts.Click
        tbContacts.Visible = Not tbContacts.Visible
        mnuTBContacts.Checked = tbContacts.Visible
    End Sub

    Private Sub tbMenuReservations_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tbMenuReservations.Click
        tbReservations.Visible = Not tbReservations.Visible
        mnuTBReservations.Checked = tbReservations.Visible
    End Sub

    Private Sub tbMenuTimetable_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tbMenuTimetable.Click
        tbTimetable.Visible = Not tbTimetable.Visible
        mnuTBTimetable.Checked = tbTimetable.Visible
    End Sub

    Private Sub tbMenuDWT_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tbMenuDWT.Click
        tbDWT.Visible = Not tbDWT.Visible
        mnuTBDWT.Checked = tbDWT.Visible
    End Sub

    Private Sub tbMenuFinance_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tbMenuFinance.Click
        tbFinance.Visible = Not tbFinance.Visible
        mnuTBFinance.Checked = tbFinance.Visible
    End Sub

    ''' <summary>
    ''' The bar moves one step per tick and wraps after 100, for example 99 to 100 and then 100 to
    ''' 101 to 0, so Value stays within 0 to 100, the ProgressBar default range; a larger step or a
    ''' smaller Maximum would make the assignment throw.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick
        Dim progress As Integer = sbpg.Value
        progress = progress + 1
        If progress = 101 Then progress = 0
        sbpg.Value = progress
    End Sub

    ''' <summary>
    ''' Shows the message and starts Timer1, so the bar cycles on its own until stopProgressBar
    ''' runs; without that call the wait cursor and the moving bar stay.
    ''' </summary>
    Public Sub startProgressBar(ByVal statusMessage As String)
        labStatus.Text = statusMessage
        sbpg.Value = 0
        sbpg.Visible = True
        Timer1.Enabled = True
        Me.Cursor = Cursors.WaitCursor
    End Sub

    ''' <summary>
    ''' Like startProgressBar, but Timer1 stays off, so the bar sits at 0 unless the caller sets
    ''' sbpg.Value itself.
    ''' </summary>
    Public Sub showProgressBar(ByVal statusMessage As String)
        labStatus.Text = statusMessage
        sbpg.Value = 0
        sbpg.Visible = True
        Me.Cursor = Cursors.WaitCursor
    End Sub

    ''' <summary>
    ''' The overload without a message shows a default text built from General.tabsWebServer;
    ''' otherwise it behaves like the one that takes a message.
    ''' </summary>
    Public Sub startProgressBar()
        labStatus.Text = "Connecting to " & General.tabsWebServer & "..."
        sbpg.Value = 0
        sbpg.Visible = True
        Timer1.Enabled = True
        Me.Cursor = Cursors.WaitCursor
    End Sub

    ''' <summary>
    ''' Ends both progress modes: it hides the bar, stops Timer1 and restores the cursor, whichever
    ''' start method was used.
    ''' </summary>
    Public Sub stopProgressBar()
        labStatus.Text = "Ready..."
        sbpg.Visible = False
        Timer1.Enabled = False
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' TopMost is set after Show, so the suburbs window is kept above other windows once it
    ''' appears.
    ''' </summary>
    Private Sub ManageSuburbsToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs)
        My.Forms.frmManageSuburbs.MdiParent = Me
        My.Forms.frmManageSuburbs.Show()
        My.Forms.frmManageSuburbs.TopMost = True
    End Sub

    Private Sub mnuNewContact_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuNewContact.Click
        newContact()
    End Sub

    Private Sub tbNewContact_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tbNewContact.Click
        newContact()
    End Sub

    ''' <summary>
    ''' Clears the shared General.remoteID before the dialog, as the reservation handlers do. A form
    ''' shown with ShowDialog is hidden rather than disposed when it closes, so DialogResult and
    ''' contactID can still be read from the default instance afterwards.
    ''' </summary>
    Private Sub newContact()
        General.remoteID = ""
        My.Forms.frmUserAdd.ShowDialog()
        If My.Forms.frmUserAdd.DialogResult = DialogResult.OK Then
            ' A new card is created for each added contact, so several cards can be open at once.
            ' setContact is called after Show, on a card that is already visible.
            Dim contactCard As New frmUserCard()
            contactCard.MdiParent = Me
            contactCard.Show()
            contactCard.setContact(My.Forms.frmUserAdd.contactID)
        End If
    End Sub

    ''' <summary>
    ''' The wait cursor is set and Refresh repaints it before the search window is loaded, which can
    ''' take a while on first use; ButtonClick fires only for the button part, not the drop-down
    ''' arrow.
    ''' </summary>
    Private Sub ToolStripDropDownButton1_ButtonClick(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripDropDownButton1.ButtonClick
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()
        My.Forms.frmUserSearchName.MdiParent = Me
        My.Forms.frmUserSearchName.Show()
        My.Forms.frmUserSearchName.BringToFront()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The toolbar button and mnuBuckets open the same default window, so whichever is clicked
    ''' second only brings it forward.
    ''' </summary>
    Private Sub ToolStripButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton1.Click
        My.Forms.frmUserBuckets.MdiParent = Me
        My.Forms.frmUserBuckets.Show()
        My.Forms.frmUserBuckets.BringToFront()
    End Sub

    Private Sub mnuBuckets_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuBuckets.Click
        My.Forms.frmUserBuckets.MdiParent = Me
        My.Forms.frmUserBuckets.Show()
        My.Forms.frmUserBuckets.BringToFront()
    End Sub

    ''' <summary>
    ''' This and ByNameToolStripMenuItem_Click do the same as the toolbar name search: they share
    ''' one default instance and show a wait cursor while it opens.
    ''' </summary>
    Private Sub NameSearchToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NameSearchToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()
        My.Forms.frmUserSearchName.MdiParent = Me
        My.Forms.frmUserSearchName.Show()
        My.Forms.frmUserSearchName.BringToFront()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ByNameToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ByNameToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()
        My.Forms.frmUserSearchName.MdiParent = Me
        My.Forms.frmUserSearchName.Show()
        My.Forms.frmUserSearchName.BringToFront()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Both class-search items open the one default frmUserSearchClass instance.
    ''' </summary>
    Private Sub ClassSearchToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClassSearchToolStripMenuItem1.Click
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()
        My.Forms.frmUserSearchClass.MdiParent = Me
        My.Forms.frmUserSearchClass.Show()
        My.Forms.frmUserSearchClass.BringToFront()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub ClassSearchToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ClassSearchToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()
        My.Forms.frmUserSearchClass.MdiParent = Me
        My.Forms.frmUserSearchClass.Show()
        My.Forms.frmUserSearchClass.BringToFront()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Unlike its twin below, this handler opens the keyword search without the wait cursor and
    ''' repaint.
    ''' </summary>
    Private Sub KeywordSearchToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeywordSearchToolStripMenuItem1.Click
        My.Forms.frmUserSearchKeyword.MdiParent = Me
        My.Forms.frmUserSearchKeyword.Show()
        My.Forms.frmUserSearchKeyword.BringToFront()
    End Sub

    Private Sub KeywordSearchToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles KeywordSearchToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()
        My.Forms.frmUserSearchKeyword.MdiParent = Me
        My.Forms.frmUserSearchKeyword.Show()
        My.Forms.frmUserSearchKeyword.BringToFront()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Both locality-search items share the default frmUserSearchLocality instance, so a second
    ''' click brings the open search forward.
    ''' </summary>
    Private Sub AnySearchToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AnySearchToolStripMenuItem1.Click
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()
        My.Forms.frmUserSearchLocality.MdiParent = Me
        My.Forms.frmUserSearchLocality.Show()
        My.Forms.frmUserSearchLocality.BringToFront()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub AnySearchToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles AnySearchToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()
        My.Forms.frmUserSearchLocality.MdiParent = Me
        My.Forms.frmUserSearchLocality.Show()
        My.Forms.frmUserSearchLocality.BringToFront()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Like the other single-instance windows, MdiParent is set again before Show so that reopening
    ''' keeps it docked in this window.
    ''' </summary>
    Private Sub mnuReactivateContact_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuReactivateContact.Click
        My.Forms.frmUserReactivate.MdiParent = Me
        My.Forms.frmUserReactivate.Show()
        My.Forms.frmUserReactivate.BringToFront()
    End Sub

    Private Sub BulkEmailToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuBulkEmail.Click
        My.Forms.frmUserEmail.MdiParent = Me
        My.Forms.frmUserEmail.Show()
        My.Forms.frmUserEmail.BringToFront()
    End Sub

    Private Sub mnuMarketSegments_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuMarketSegments.Click
        My.Forms.frmContactsMarketSegments.MdiParent = Me
        My.Forms.frmContactsMarketSegments.Show()
        My.Forms.frmContactsMarketSegments.BringToFront()
    End Sub

    ''' <summary>
    ''' Opens the default base-fare window as a child of this window and brings it forward.
    ''' </summary>
    Private Sub BaseFareToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As EventArgs)
        My.Forms.frmFaresConnectBase.MdiParent = Me
        My.Forms.frmFaresConnectBase.Show()
        My.Forms.frmFaresConnectBase.BringToFront()
    End Sub

    Private Sub TicketBooksToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuTicketBookFare.Click
        My.Forms.frmFaresTicketBooks.MdiParent = Me
        My.Forms.frmFaresTicketBooks.Show()
        My.Forms.frmFaresTicketBooks.BringToFront()
    End Sub

    ''' <summary>
    ''' A new frmReservation is created on every click, so several reservations can be open at once;
    ''' General.remoteID is cleared first, as newContact does.
    ''' </summary>
    Private Sub NewReservationToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles NewReservationToolStripMenuItem.Click
        Me.Cursor = Cursors.WaitCursor
        General.remoteID = ""
        Dim reservation As New frmReservation()
        reservation.MdiParent = Me
        reservation.Show()
        reservation.BringToFront()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The toolbar button repeats the New Reservation steps exactly, so a change to one should be
    ''' made to both.
    ''' </summary>
    Private Sub ToolStripButton6_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton6.Click
        Me.Cursor = Cursors.WaitCursor
        General.remoteID = ""
        Dim reservation As New frmReservation()
        reservation.MdiParent = Me
        reservation.Show()
        reservation.BringToFront()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Suburban base fares use the single default frmFaresZonesBase window, unlike reservations.
    ''' </summary>
    Private Sub BaseFareToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuSuburbanBaseFare.Click
        My.Forms.frmFaresZonesBase.MdiParent = Me
        My.Forms.frmFaresZonesBase.Show()
        My.Forms.frmFaresZonesBase.BringToFront()
    End Sub
End Class
