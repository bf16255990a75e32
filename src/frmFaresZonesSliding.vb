''' <summary>
''' Keeps the sliding fares of each suburban zone in step with a remote web server: Load fills the
''' tree with zones, selecting a zone lists its fares in lv, and selecting a fare lists its linked
''' contacts in lvTravelAgents. Every change (adding, editing or deleting a fare, renaming or
''' deleting a zone, linking or unlinking contacts) is sent to the server first, and the local
''' controls change only after the server reports success. Zone renames and deletions are pushed to
''' any open frmFaresStations and frmFaresZonesBase forms, and the public remote* methods let other
''' forms push zone changes into this tree. updateFare and cmdNew share the frmFaresZonesSlidingAdd
''' dialog and the remoteID value, and each successful fare or link change ends with
''' faresHaveChanged.
''' </summary>
Public Class frmFaresZonesSliding

    ''' <summary>
    ''' The button and the Delete key on lv both call deleteFare, so they share the same
    ''' confirmation and server call.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        deleteFare()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmFaresZonesSliding_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Save in the main form is enabled only while this form is active; Deactivate turns it off
        ' again so other forms do not inherit it.
        frmMain.mnuSave.Enabled = True
    End Sub

    Private Sub frmFaresZonesSliding_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        frmMain.mnuSave.Enabled = False
    End Sub

    ''' <summary>
    ''' Builds the tree from the server's zone list. The reply has one zone per line, with
    ''' pipe-separated fields: flag, zone ID, name. For example, the line "0|17|Inner" adds a child
    ''' node keyed and labelled "Inner", with Tag "17" and image 2.
    ''' </summary>
    Private Sub frmFaresZones_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim wb As Web
        Dim result As String
        ' Both controls are cleared first so that a reload does not duplicate nodes or leave stale
        ' fares.
        tv.Nodes.Clear()
        lv.Items.Clear()
        'Add the suburban zones fares root
        tv.Nodes.Add("Suburban Zones", "Suburban Zones", 0, 0)
        'Load zones
        wb = New Web
        ' Each request sets Action and ExtraArgs before ConnectToWebServer; ExtraArgs is a query
        ' fragment whose every pair begins with "&".
        wb.Action = "QRFares"
        wb.ExtraArgs = "&QRAction=SlidingListZones"
        wb.ConnectToWebServer()
        ' When result is False, serverMessage holds the error text to show; otherwise it holds the
        ' reply data.
        If wb.result = False Then
            MsgBox(wb.serverMessage, vbExclamation)
            Exit Sub
        Else
            result = wb.serverMessage
            wb = Nothing
            Dim zones() As String = result.Split(ControlChars.Lf)
            ' Splitting an empty reply still gives one empty element, so this test is how "no
            ' zones" is detected; going on would make z(2) fail on that empty line.
            If zones(0) = "" Then Exit Sub 'No zones
            For i As Integer = 0 To zones.GetUpperBound(0)
                Dim z() As String = zones(i).Split(Chr(124))
                Dim n As TreeNode
                ' Image 2 is the icon this form gives a zone with no fares (see deleteFare and
                ' remoteAddZone); any other flag gets image 1, which cmdNew also sets once a zone
                ' has a fare.
                If z(0) = "0" Then
                    n = tv.Nodes(0).Nodes.Add(z(2), z(2), 2, 2)
                Else
                    n = tv.Nodes(0).Nodes.Add(z(2), z(2), 1, 1)
                End If
                ' The zone ID is kept in Tag, and every later server call and remote* lookup
                ' matches zones by this Tag rather than by their text.
                n.Tag = z(1)
            Next
            ' This expands the root so the zones show; the line is reached only after at least one
            ' zone was added.
            tv.Nodes(0).Nodes(0).EnsureVisible()
        End If
    End Sub

    Private Sub tv_AfterLabelEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles tv.AfterLabelEdit
        ' When the edit ends with no change, e.Label is Nothing, which VB treats as equal to "",
        ' so both unchanged and blank names leave the label as it was.
        If e.Label = "" Then Exit Sub

        Cursor = Cursors.WaitCursor
        'Perform rename on internet server
        Dim zoneID As String = tv.SelectedNode.Tag
        Dim wb As Web = New Web()
        wb.Action = "QRStations"
        ' The new name is escaped with Uri.EscapeDataString so that spaces or "&" in it cannot
        ' break the query string; this request uses the QRStations action, like DeleteZone.
        wb.ExtraArgs = "&QRAction=RenameZone&Zone=" & zoneID & "&ZoneName=" & Uri.EscapeDataString(e.Label)
        wb.ConnectToWebServer()
        If wb.result = False Then
            MsgBox(wb.serverMessage, vbExclamation)
            wb = Nothing
            ' Cancelling the edit puts the old label back, so the tree keeps matching the server
            ' after a failed rename.
            e.CancelEdit = True
            Cursor = Cursors.Default
            Exit Sub
        End If
        wb = Nothing

        'Find and update open frmFaresStations or zonesBase form if in use (zoneID known)
        Dim i As Integer
        ' Inside AfterLabelEdit the node's Text still holds the old name, so frmFaresStations
        ' receives both the old name and the new one.
        For i = 0 To My.Application.OpenForms.Count - 1
            If TypeOf (My.Application.OpenForms.Item(i)) Is frmFaresStations Then
                Dim fs As frmFaresStations = My.Application.OpenForms.Item(i)
                fs.remoteRenameZone(zoneID, tv.SelectedNode.Text, e.Label)
            End If
            If TypeOf (My.Application.OpenForms.Item(i)) Is frmFaresZonesBase Then
                Dim fz As frmFaresZonesBase = My.Application.OpenForms.Item(i)
                fz.remoteRenameZone(zoneID, e.Label)
            End If
        Next

        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Selecting a zone loads its fares. lv is cleared first so fares from different zones never
    ''' mix, and the root has no fares of its own.
    ''' </summary>
    Private Sub tv_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tv.AfterSelect
        Dim wb As Web
        Dim result As String
        If tv.SelectedNode Is Nothing Then Exit Sub
        lv.Items.Clear()
        If tv.SelectedNode.Equals(tv.Nodes(0)) Then Exit Sub 'Root
        Cursor = Cursors.WaitCursor
        'Get the fares for the selected zone
        Dim zoneID As String = tv.SelectedNode.Tag

        wb = New Web
        wb.Action = "QRFares"
        ' The reply has one fare per line with 21 pipe-separated fields: 0 fare ID, 1 name, 2
        ' start date, 3 end date, 4 to 19 the sixteen prices (Adult 1 to 4 then Child 1 to 4, each
        ' Single then Return, the same order updateFare writes), and 20 a flag.
        wb.ExtraArgs = "&QRAction=SlidingListFares&Zone=" & zoneID
        wb.ConnectToWebServer()
        If wb.result = False Then
            MsgBox(wb.serverMessage, vbExclamation)
            wb = Nothing
            Cursor = Cursors.Default
            Exit Sub
        Else
            result = wb.serverMessage
            wb = Nothing
            ' An empty reply means the zone has no fares; the cursor is reset on this line because
            ' Exit Sub skips the reset at the end.
            If result = "" Then Cursor = Cursors.Default : Exit Sub
            Dim entries() As String = result.Split(ControlChars.Lf)
            For i As Integer = 0 To entries.GetUpperBound(0)
                Dim col() As String = entries(i).Split(Chr(124))
                ' The name gets a leading space; cmdNew and updateFare add the same prefix so the
                ' text looks the same in every row.
                Dim lvi As ListViewItem = lv.Items.Add(" " & col(1))
                lvi.SubItems.Add(col(2))
                lvi.SubItems.Add(col(3))
                lvi.SubItems.Add("$ " & col(4))
                lvi.SubItems.Add("$ " & col(5))
                lvi.SubItems.Add("$ " & col(6))
                lvi.SubItems.Add("$ " & col(7))
                lvi.SubItems.Add("$ " & col(8))
                lvi.SubItems.Add("$ " & col(9))
                lvi.SubItems.Add("$ " & col(10))
                lvi.SubItems.Add("$ " & col(11))
                lvi.SubItems.Add("$ " & col(12))
                lvi.SubItems.Add("$ " & col(13))
                lvi.SubItems.Add("$ " & col(14))
                lvi.SubItems.Add("$ " & col(15))
                lvi.SubItems.Add("$ " & col(16))
                lvi.SubItems.Add("$ " & col(17))
                lvi.SubItems.Add("$ " & col(18))
                lvi.SubItems.Add("$ " & col(19))
                ' The fare ID in Tag is what deleteFare, updateFare, the contact listing and
                ' drag-drop linking send to the server.
                lvi.Tag = col(0)
                ' Rows flagged "Y" are shown in Azure and all others in BlanchedAlmond; cmdNew
                ' always uses Azure for a new fare.
                If col(20) = "Y" Then
                    lvi.BackColor = Color.Azure
                Else
                    lvi.BackColor = Color.BlanchedAlmond
                End If
            Next
        End If
        Cursor = Cursors.Default
    End Sub

    Private Sub tv_BeforeLabelEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles tv.BeforeLabelEdit
        ' The root is the fixed container that other handlers compare against tv.Nodes(0), so it
        ' cannot be renamed.
        If e.Node.Equals(tv.Nodes(0)) Then e.CancelEdit = True
    End Sub

    Private Sub tv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tv.KeyDown
        If tv.SelectedNode Is Nothing Then Exit Sub
        'If Delete - Delete
        If e.KeyCode = Keys.Delete Then
            If tv.SelectedNode.Equals(tv.Nodes(0)) Then Exit Sub 'Do nothing
            ' ID and name are captured before the node is removed, because they are still needed
            ' for the server call and the notifications.
            Dim zoneID As String = tv.SelectedNode.Tag
            Dim zoneName As String = tv.SelectedNode.Text

            'Confirm deletion...
            Dim res As DialogResult
            res = MsgBox("Are you sure you wish to delete the zone: " & zoneName & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
            If res = DialogResult.No Then Exit Sub

            'Delete the zone and notify frmFaresStations if zone being used
            Cursor = Cursors.WaitCursor
            Dim wb As Web = New Web()
            wb.Action = "QRStations"
            ' DeleteZone goes through the QRStations action, like RenameZone.
            wb.ExtraArgs = "&QRAction=DeleteZone&Zone=" & zoneID
            wb.ConnectToWebServer()
            If wb.result = False Then
                MsgBox(wb.serverMessage, vbExclamation)
                Cursor = Cursors.Default
                Exit Sub
            End If
            wb = Nothing

            'Notify frmFaresStations or zonesBase if in use
            Dim i As Integer
            ' The other forms are told only after the server has deleted the zone, and they
            ' receive both ID and name.
            For i = 0 To My.Application.OpenForms.Count - 1
                If TypeOf (My.Application.OpenForms.Item(i)) Is frmFaresStations Then
                    Dim fs As frmFaresStations = My.Application.OpenForms.Item(i)
                    fs.remoteDeleteZone(zoneID, zoneName)
                End If
                If TypeOf (My.Application.OpenForms.Item(i)) Is frmFaresZonesBase Then
                    Dim fz As frmFaresZonesBase = My.Application.OpenForms.Item(i)
                    fz.remoteDeleteZone(zoneID, zoneName)
                End If
            Next

            'If the zone currently showing
            lv.Items.Clear()

            'Remove from tree
            tv.SelectedNode.Remove()
            Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Called by other forms after a rename. It scans the root's children for the first node whose
    ''' Tag matches the ID; if none matches, the tree stays as it is.
    ''' </summary>
    Public Sub remoteRenameZone(ByVal zoneID As String, ByVal newName As String)
        For i As Integer = 0 To tv.Nodes(0).Nodes.Count - 1
            If tv.Nodes(0).Nodes(i).Tag = zoneID Then
                tv.Nodes(0).Nodes(i).Text = newName
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Called by other forms after a delete. It finds the node's index first and returns if the ID
    ''' is unknown; lv is cleared only when the deleted zone is the one on show, so another zone's
    ''' fares stay.
    ''' </summary>
    Public Sub remoteDeleteZone(ByVal zoneID As String, ByVal zoneName As String)
        Dim rootNode As Integer = -1
        'Find the zone
        For i As Integer = 0 To tv.Nodes(0).Nodes.Count - 1
            If tv.Nodes(0).Nodes(i).Tag = zoneID Then
                rootNode = i
                Exit For
            End If
        Next
        If rootNode < 0 Then Exit Sub
        'If the zone currently showing
        If IsNothing(tv.SelectedNode) = False Then
            If tv.SelectedNode.Tag = zoneID Then
                lv.Items.Clear()
            End If
        End If

        'Remove from tree
        tv.Nodes(0).Nodes(rootNode).Remove()
    End Sub

    ''' <summary>
    ''' Called by other forms when a zone is created. The new zone is appended under the root with
    ''' image 2, the no-fares icon, and its ID in Tag. IDs are not checked against existing nodes.
    ''' </summary>
    Public Sub remoteAddZone(ByVal zoneID As String, ByVal zoneName As String)
        Dim newNode As TreeNode
        newNode = tv.Nodes(0).Nodes.Add(zoneName, zoneName, 2, 2)
        newNode.Tag = zoneID
    End Sub

    ''' <summary>
    ''' Deletes only the first selected fare. The row is removed only after the server confirms the
    ''' delete.
    ''' </summary>
    Private Sub deleteFare()
        Dim res As DialogResult
        If lv.SelectedItems.Count = 0 Then Exit Sub
        res = MsgBox("Are you sure you wish to delete this fare?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If res = DialogResult.No Then Exit Sub
        Cursor = Cursors.WaitCursor
        'Delete it from internet server
        Dim fareID As String = lv.SelectedItems(0).Tag
        Dim wb As Web
        wb = New Web
        wb.Action = "QRFares"
        wb.ExtraArgs = "&QRAction=DeleteFare&Fare=" & fareID
        wb.ConnectToWebServer()
        If wb.result = False Then
            MsgBox(wb.serverMessage, vbExclamation)
            Cursor = Cursors.Default
            Exit Sub
        End If
        wb = Nothing
        'Remove from lv
        lv.SelectedItems(0).Remove()
        'Remove list of linked TAs
        lvTravelAgents.Items.Clear()
        'If last fare deleted, need to show a closed folder icon (down to add new ones!)
        If lv.Items.Count = 0 Then
            ' The selected tree node is the zone whose fares lv shows, so when its last fare goes
            ' it gets the same no-fares icon that Load uses for flag "0".
            tv.SelectedNode.ImageIndex = 2
            tv.SelectedNode.SelectedImageIndex = 2
        End If
        faresHaveChanged()

        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Edits the first selected fare through frmFaresZonesSlidingAdd. remoteID holds that fare's ID
    ''' while the dialog is open (cmdNew sets it to "" instead), and the same value is sent as the
    ''' Fare parameter.
    ''' </summary>
    Private Sub updateFare()
        If lv.SelectedItems.Count = 0 Then Exit Sub
        remoteID = lv.SelectedItems(0).Tag
        ' Cancel ends the edit without contacting the server; otherwise the values are read from
        ' the dialog's text boxes after it closes.
        If frmFaresZonesSlidingAdd.ShowDialog() = DialogResult.Cancel Then
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor

        Dim strName As String = frmFaresZonesSlidingAdd.txtName.Text
        Dim strStartDate As String = frmFaresZonesSlidingAdd.txtStartDate.Text
        Dim strEndDate As String = frmFaresZonesSlidingAdd.txtEndDate.Text

        Dim strA1Single As String = frmFaresZonesSlidingAdd.txtA1Single.Text
        Dim strA1Return As String = frmFaresZonesSlidingAdd.txtA1Return.Text

        Dim strA2Single As String = frmFaresZonesSlidingAdd.txtA2Single.Text
        Dim strA2Return As String = frmFaresZonesSlidingAdd.txtA2Return.Text

        Dim strA3Single As String = frmFaresZonesSlidingAdd.txtA3Single.Text
        Dim strA3Return As String = frmFaresZonesSlidingAdd.txtA3Return.Text

        Dim strA4Single As String = frmFaresZonesSlidingAdd.txtA4Single.Text
        Dim strA4Return As String = frmFaresZonesSlidingAdd.txtA4Return.Text

        Dim strC1Single As String = frmFaresZonesSlidingAdd.txtC1Single.Text
        Dim strC1Return As String = frmFaresZonesSlidingAdd.txtC1Return.Text

        Dim strC2Single As String = frmFaresZonesSlidingAdd.txtC2Single.Text
        Dim strC2Return As String = frmFaresZonesSlidingAdd.txtC2Return.Text

        Dim strC3Single As String = frmFaresZonesSlidingAdd.txtC3Single.Text
        Dim strC3Return As String = frmFaresZonesSlidingAdd.txtC3Return.Text

        Dim strC4Single As String = frmFaresZonesSlidingAdd.txtC4Single.Text
        Dim strC4Return As String = frmFaresZonesSlidingAdd.txtC4Return.Text

        Cursor = Cursors.WaitCursor
        Dim wb As Web
        'Update database
        wb = New Web
        wb.Action = "QRFares"
        ' The name is trimmed, any "&" is changed to "|", and the result is escaped, so "Day &
        ' Night " is sent as "Day%20%7C%20Night". The dates and prices are sent as typed.
        wb.ExtraArgs = "&QRAction=SlidingUpdateFare&Fare=" & remoteID & "&FareName=" & Uri.EscapeDataString(strName.Trim.Replace("&", "|")) & _
        "&StartDate=" & strStartDate & "&EndDate=" & strEndDate & "&Adult1Single=" & strA1Single & "&Adult1Return=" & strA1Return & _
        "&Adult2Single=" & strA2Single & "&Adult2Return=" & strA2Return & "&Adult3Single=" & strA3Single & "&Adult3Return=" & strA3Return & _
        "&Adult4Single=" & strA4Single & "&Adult4Return=" & strA4Return & "&Child1Single=" & strC1Single & "&Child1Return=" & strC1Return & _
        "&Child2Single=" & strC2Single & "&Child2Return=" & strC2Return & "&Child3Single=" & strC3Single & "&Child3Return=" & strC3Return & _
        "&Child4Single=" & strC4Single & "&Child4Return=" & strC4Return
        wb.ConnectToWebServer()
        If wb.result = False Then
            MsgBox(wb.serverMessage, vbExclamation)
            Cursor = Cursors.Default
            Exit Sub
        End If
        wb = Nothing

        'Update lv
        lv.SelectedItems(0).Text = " " & strName
        ' SubItems(0) is the item text, so indexes 1 to 18 are start date, end date and the
        ' sixteen prices in the same order AfterSelect uses.
        lv.SelectedItems(0).SubItems(1).Text = strStartDate
        lv.SelectedItems(0).SubItems(2).Text = strEndDate
        lv.SelectedItems(0).SubItems(3).Text = "$ " & strA1Single
        lv.SelectedItems(0).SubItems(4).Text = "$ " & strA1Return
        lv.SelectedItems(0).SubItems(5).Text = "$ " & strA2Single
        lv.SelectedItems(0).SubItems(6).Text = "$ " & strA2Return
        lv.SelectedItems(0).SubItems(7).Text = "$ " & strA3Single
        lv.SelectedItems(0).SubItems(8).Text = "$ " & strA3Return
        lv.SelectedItems(0).SubItems(9).Text = "$ " & strA4Single
        lv.SelectedItems(0).SubItems(10).Text = "$ " & strA4Return
        lv.SelectedItems(0).SubItems(11).Text = "$ " & strC1Single
        lv.SelectedItems(0).SubItems(12).Text = "$ " & strC1Return
        lv.SelectedItems(0).SubItems(13).Text = "$ " & strC2Single
        lv.SelectedItems(0).SubItems(14).Text = "$ " & strC2Return
        lv.SelectedItems(0).SubItems(15).Text = "$ " & strC3Single
        lv.SelectedItems(0).SubItems(16).Text = "$ " & strC3Return
        lv.SelectedItems(0).SubItems(17).Text = "$ " & strC4Single
        lv.SelectedItems(0).SubItems(18).Text = "$ " & strC4Return

        ' Every successful change to fares or contact links ends with this call.
        faresHaveChanged()
        Cursor = Cursors.Default
    End Sub

    Private Sub lv_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.DoubleClick
        updateFare()
    End Sub

    Private Sub lv_ItemSelectionChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.ListViewItemSelectionChangedEventArgs) Handles lv.ItemSelectionChanged
        ' ItemSelectionChanged fires when items are deselected as well, so the list is refreshed
        ' only when a fare is still selected.
        If lv.Items.Count = 0 Then Exit Sub
        If lv.SelectedItems.Count = 0 Then Exit Sub
        lvTravelAgents.Items.Clear()
        Dim fareID As String = lv.SelectedItems(0).Tag
        Cursor = Cursors.WaitCursor
        Dim wb As Web
        Dim result As String
        wb = New Web
        wb.Action = "QRFares"
        wb.ExtraArgs = "&QRAction=ListContacts&Fare=" & fareID
        wb.ConnectToWebServer()
        If wb.result = False Then
            MsgBox(wb.serverMessage, vbExclamation)
            Cursor = Cursors.Default
            Exit Sub
        End If
        result = wb.serverMessage
        wb = Nothing
        If result = "" Then Cursor = Cursors.Default : Exit Sub
        ' The reply is a flat pipe list of ID and name pairs. For example, "5|Acme|9|Beta" adds
        ' "Acme" with Tag 5 and "Beta" with Tag 9, both with image 0.
        Dim contacts() As String = result.Split(Chr(124))
        lvTravelAgents.BeginUpdate()
        ' The loop steps by two and reads i + 1, so each ID must be followed by its name.
        For i As Integer = 0 To contacts.GetUpperBound(0) Step 2
            Dim lvi As ListViewItem = lvTravelAgents.Items.Add(contacts(i + 1), 0)
            lvi.Tag = contacts(i)
        Next
        lvTravelAgents.EndUpdate()
        Cursor = Cursors.Default
    End Sub

    Private Sub lv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lv.KeyDown
        If e.KeyCode = Keys.Delete Then
            deleteFare()
        End If
    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        updateFare()
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click

        ' An empty remoteID marks the shared dialog as opened for a new fare rather than an edit.
        remoteID = ""

        If tv.SelectedNode Is Nothing Then
            MsgBox("Select a zone to add fares to!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The root holds zones, not fares, so a real zone must be selected.
        If tv.SelectedNode.Equals(tv.Nodes(0)) Then
            MsgBox("Select a zone to add fares to!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        'Get the information using the add form into the database and then lv
        If frmFaresZonesSlidingAdd.ShowDialog() = DialogResult.Cancel Then
            Exit Sub
        End If

        Cursor = Cursors.WaitCursor

        Dim strName As String = frmFaresZonesSlidingAdd.txtName.Text
        Dim strStartDate As String = frmFaresZonesSlidingAdd.txtStartDate.Text
        Dim strEndDate As String = frmFaresZonesSlidingAdd.txtEndDate.Text

        Dim strA1Single As String = frmFaresZonesSlidingAdd.txtA1Single.Text
        Dim strA1Return As String = frmFaresZonesSlidingAdd.txtA1Return.Text

        Dim strA2Single As String = frmFaresZonesSlidingAdd.txtA2Single.Text
        Dim strA2Return As String = frmFaresZonesSlidingAdd.txtA2Return.Text

        Dim strA3Single As String = frmFaresZonesSlidingAdd.txtA3Single.Text
        Dim strA3Return As String = frmFaresZonesSlidingAdd.txtA3Return.Text

        Dim strA4Single As String = frmFaresZonesSlidingAdd.txtA4Single.Text
        Dim strA4Return As String = frmFaresZonesSlidingAdd.txtA4Return.Text

        Dim strC1Single As String = frmFaresZonesSlidingAdd.txtC1Single.Text
        Dim strC1Return As String = frmFaresZonesSlidingAdd.txtC1Return.Text

        Dim strC2Single As String = frmFaresZonesSlidingAdd.txtC2Single.Text
        Dim strC2Return As String = frmFaresZonesSlidingAdd.txtC2Return.Text

        Dim strC3Single As String = frmFaresZonesSlidingAdd.txtC3Single.Text
        Dim strC3Return As String = frmFaresZonesSlidingAdd.txtC3Return.Text

        Dim strC4Single As String = frmFaresZonesSlidingAdd.txtC4Single.Text
        Dim strC4Return As String = frmFaresZonesSlidingAdd.txtC4Return.Text

        Cursor = Cursors.WaitCursor
        Dim wb As Web
        'Create a new fare entry and assign it to the current zone
        wb = New Web
        wb.Action = "QRFares"
        ' The new fare is tied to the selected zone's ID, and the name is cleaned the same way as
        ' in updateFare.
        wb.ExtraArgs = "&QRAction=SlidingAddFare&Zone=" & tv.SelectedNode.Tag & "&FareName=" & Uri.EscapeDataString(strName.Trim.Replace("&", "|")) & "&StartDate=" & strStartDate & _
        "&EndDate=" & strEndDate & "&Adult1Single=" & strA1Single & "&Adult1Return=" & strA1Return & "&Adult2Single=" & strA2Single & "&Adult2Return=" & strA2Return & _
        "&Adult3Single=" & strA3Single & "&Adult3Return=" & strA3Return & "&Adult4Single=" & strA4Single & "&Adult4Return=" & strA4Return & "&Child1Single=" & strC1Single & _
        "&Child1Return=" & strC1Return & "&Child2Single=" & strC2Single & "&Child2Return=" & strC2Return & "&Child3Single=" & strC3Single & "&Child3Return=" & strC3Return & _
        "&Child4Single=" & strC4Single & "&Child4Return=" & strC4Return
        wb.ConnectToWebServer()
        If wb.result = False Then
            MsgBox(wb.serverMessage, vbExclamation)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' On success the server's message is the new fare's ID, which becomes the row's Tag.
        Dim fareID As String = wb.serverMessage
        wb = Nothing

        Dim lvi As ListViewItem = lv.Items.Add(" " & strName)
        lvi.SubItems.Add(strStartDate)
        lvi.SubItems.Add(strEndDate)
        lvi.SubItems.Add("$ " & strA1Single)
        lvi.SubItems.Add("$ " & strA1Return)
        lvi.SubItems.Add("$ " & strA2Single)
        lvi.SubItems.Add("$ " & strA2Return)
        lvi.SubItems.Add("$ " & strA3Single)
        lvi.SubItems.Add("$ " & strA3Return)
        lvi.SubItems.Add("$ " & strA4Single)
        lvi.SubItems.Add("$ " & strA4Return)
        lvi.SubItems.Add("$ " & strC1Single)
        lvi.SubItems.Add("$ " & strC1Return)
        lvi.SubItems.Add("$ " & strC2Single)
        lvi.SubItems.Add("$ " & strC2Return)
        lvi.SubItems.Add("$ " & strC3Single)
        lvi.SubItems.Add("$ " & strC3Return)
        lvi.SubItems.Add("$ " & strC4Single)
        lvi.SubItems.Add("$ " & strC4Return)
        lvi.Tag = fareID
        ' New rows are always shown in Azure, the same colour AfterSelect uses for flag "Y".
        lvi.BackColor = Color.Azure
        'In case of zero fares
        tv.SelectedNode.ImageIndex = 1
        tv.SelectedNode.SelectedImageIndex = 1
        faresHaveChanged()

        Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Links dropped contacts to the selected fare. The dropped text is pipe-separated: a header,
    ''' then pairs in which only the first item of each pair, taken as the contact ID, is read.
    ''' </summary>
    Private Sub lvTravelAgents_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvTravelAgents.DragDrop
        Dim cont() As String
        Dim contactsString As String = ""
        Dim prefix As String = ""
        Dim exists As Boolean
        Dim wb As Web
        Dim result As String
        Dim fareID As String

        If lv.SelectedItems.Count = 0 Then
            e.Effect = DragDropEffects.None
            MsgBox("Select a fare to drop contacts into!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim dropText As String = CType(e.Data.GetData(DataFormats.Text), String)
        If dropText Is Nothing Then
            e.Effect = DragDropEffects.None
            Exit Sub
        End If
        cont = dropText.Split(Chr(124))
        'Make sure the information came from frmContactSearch (header = ContactSearch)

        If cont(0) <> "ContactSearch" And cont(0) <> "Buckets" Then
            e.Effect = DragDropEffects.None
            Exit Sub
        Else
            Cursor = Cursors.WaitCursor
            ' IDs already shown in lvTravelAgents are skipped, and the rest are joined with
            ' commas. For example, "ContactSearch|12|Acme|15|Beta" with 12 already linked gives
            ' "15".
            For i As Integer = 1 To cont.GetUpperBound(0) Step 2
                exists = False
                For j As Integer = 0 To lvTravelAgents.Items.Count - 1
                    If lvTravelAgents.Items(j).Tag = cont(i) Then
                        exists = True : Exit For
                    End If
                Next
                If exists = False Then
                    contactsString = contactsString & prefix & cont(i)
                    prefix = ","
                End If
            Next
            ' If every dropped contact is already linked, nothing is sent to the server.
            If contactsString = "" Then Cursor = Cursors.Default : Exit Sub

            'Link on the web server
            fareID = lv.SelectedItems(0).Tag
            wb = New Web
            wb.Action = "QRFares"
            wb.ExtraArgs = "&QRAction=LinkContacts&Fare=" & fareID & "&Contacts=" & contactsString
            wb.ConnectToWebServer()
            If wb.result = False Then
                MsgBox(wb.serverMessage, vbExclamation)
                Cursor = Cursors.Default
                Exit Sub
            End If
            result = wb.serverMessage
            wb = Nothing
            ' The server replies with the newly linked contacts as ID and name pairs, which are
            ' appended in the same way as in lv_ItemSelectionChanged.
            If result <> "" Then
                lvTravelAgents.BeginUpdate()
                Dim contacts() As String = result.Split(Chr(124))
                For i As Integer = 0 To contacts.GetUpperBound(0) Step 2
                    Dim lvi As ListViewItem = lvTravelAgents.Items.Add(contacts(i + 1), 0)
                    lvi.Tag = contacts(i)
                Next
                lvTravelAgents.EndUpdate()
            End If
            'Update last activity date/time
            faresHaveChanged()

            Cursor = Cursors.Default
        End If
    End Sub

    Private Sub lvTravelAgents_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvTravelAgents.DragEnter
        ' Any drag is accepted while entering; DragDrop does the checking.
        e.Effect = e.AllowedEffect
    End Sub

    Private Sub lvTravelAgents_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvTravelAgents.KeyDown
        If lvTravelAgents.Items.Count = 0 Then Exit Sub
        ' Ctrl+A selects every contact and suppresses the key press; a plain A does nothing
        ' further.
        If e.KeyCode = Keys.A Then 'a
            If e.Control = True Then
                e.Handled = True
                e.SuppressKeyPress = True
                Dim i As Integer
                For i = 0 To lvTravelAgents.Items.Count - 1
                    lvTravelAgents.Items(i).Selected = True
                Next i
            End If
            Exit Sub
        End If

        If e.KeyCode <> Keys.Delete Then Exit Sub 'Delete Key
        If lvTravelAgents.SelectedItems.Count = 0 Then Exit Sub
        ' Unlinking needs both a fare and at least one contact selected, and the confirmation must
        ' be answered Yes.
        If lv.SelectedItems.Count = 0 Then Exit Sub
        Dim re As DialogResult = MsgBox("Are you sure you wish to unlink these travel agent(s)?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If re = DialogResult.No Then Exit Sub
        Cursor = Cursors.WaitCursor

        Dim contactsString As String = ""
        Dim prefix As String = ""
        For i As Integer = 0 To lvTravelAgents.SelectedItems.Count - 1
            ' The selected contact IDs from Tag are joined with commas, in the same format the
            ' link request uses.
            contactsString = contactsString & prefix & lvTravelAgents.SelectedItems(i).Tag
            prefix = ","
        Next
        'Unlink on the web server
        Dim wb As Web
        Dim fareID As String = lv.SelectedItems(0).Tag
        wb = New Web
        wb.Action = "QRFares"
        wb.ExtraArgs = "&QRAction=UnlinkContacts&Fare=" & fareID & "&Contacts=" & contactsString
        wb.ConnectToWebServer()
        If wb.result = False Then
            MsgBox(wb.serverMessage, vbExclamation)
            Cursor = Cursors.Default
            Exit Sub
        End If
        wb = Nothing
        'Eliminate the selected items from the list
        For i As Integer = 0 To lvTravelAgents.SelectedItems.Count - 1
            lvTravelAgents.SelectedItems(0).Remove()
        Next

        'Update last activity date/time
        faresHaveChanged()

        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Writes the current fare rows in lv to fileName through saveListViewContents, under the title
    ''' "Suburban Zones Sliding Fares".
    ''' </summary>
    Public Sub saveListView(ByVal fileName As String)
        Cursor = Cursors.WaitCursor
        saveListViewContents(lv, fileName, "Suburban Zones Sliding Fares")
        Cursor = Cursors.Default
    End Sub

End Class
