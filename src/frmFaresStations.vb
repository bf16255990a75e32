''' <summary>
''' Places the suburban stations in fare zones. Stations in no zone are listed as available and
''' are dragged onto a zone's list to join it; Delete unlinks them again. Zones are added,
''' renamed (label edit) and deleted (Delete key) in the tree, whose node Tag holds the zone ID.
''' The fare forms that list the zones are told of each change.
''' </summary>
Public Class frmFaresStations

    ''' <summary>
    ''' Local copy of each zone's stations, keyed by zone name, mirroring what the server holds.
    ''' </summary>
    Dim qrZones As QRZones

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Load builds a fresh qrZones each time, so the copy is dropped when the form closes.
    ''' </summary>
    Private Sub Me_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing
        qrZones = Nothing
    End Sub

    ''' <summary>
    ''' The lists and tree are rebuilt from a single ListZones reply. Its first line is the unzoned
    ''' stations and each later line is one zone, so no further server call is needed to show a
    ''' zone's stations.
    ''' </summary>
    Private Sub frmFaresStations_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        qrZones = New QRZones()
        lvAvailable.Items.Clear()
        lvZone.Items.Clear()
        tv.Nodes.Clear()

        Dim objWeb As New Web
        objWeb.Action = "QRStations"
        objWeb.ExtraArgs = "&QRAction=ListZones"
        objWeb.ConnectToWebServer()
        If Not objWeb.result Then
            MsgBox(objWeb.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Blank lines, such as a trailing one, are skipped by the checks below.
        Dim arrData() As String = objWeb.serverMessage.Split(vbLf.ToCharArray)
        objWeb = Nothing
        Dim strLine() As String
        Dim i As Integer

        ' The first line holds the stations in no zone as ID|name pairs.
        If arrData(0) <> "" Then
            lvAvailable.BeginUpdate()
            strLine = arrData(0).Split("|")
            ' Step 2 walks ID/name pairs. For "12|North|15|South", i = 0 adds "North" tagged 12
            ' and i = 2 adds "South" tagged 15.
            For i = 0 To strLine.GetUpperBound(0) Step 2
                Dim lvItem As ListViewItem = lvAvailable.Items.Add(strLine(i + 1), 0)
                lvItem.Tag = strLine(i)
            Next
            lvAvailable.EndUpdate()
        End If

        ' Each later line is zoneID|zoneName followed by that zone's stationID|stationName pairs.
        tv.Nodes.Add("Suburban Zones", "Suburban Zones", 1, 1)
        ' Starts at 1 to skip the available-stations line handled above.
        For i = 1 To arrData.GetUpperBound(0)
            If arrData(i) <> "" Then
                strLine = arrData(i).Split("|")
                ' Both the node key and the text are the zone name, and qrZones is also keyed by
                ' name. A rename must therefore update the node text and qrZones together, as
                ' tv_AfterLabelEdit and remoteRenameZone do.
                Dim objNode As TreeNode = tv.Nodes(0).Nodes.Add(strLine(1), strLine(1), 0, 0)
                objNode.Tag = strLine(0)
                qrZones.Insert(strLine(1))
                ' x starts at 2 to pass the zone ID and name. For "3|Zone A|12|North", station 12
                ' "North" is added under "Zone A".
                For x As Integer = 2 To strLine.GetUpperBound(0) Step 2
                    qrZones.AddStation(strLine(1), strLine(x), strLine(x + 1))
                Next
            End If
        Next
        tv.Nodes(0).Expand()

    End Sub

    ''' <summary>
    ''' qrZones.Add supplies the new zone's name before the server is asked. If the request fails,
    ''' the name is taken back out with Remove so the local copy matches the server.
    ''' </summary>
    Private Sub cmdNewZone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewZone.Click

        Me.Cursor = Cursors.WaitCursor
        Dim name As String = qrZones.Add()
        Dim objWeb As New Web
        objWeb.Action = "QRStations"
        objWeb.ExtraArgs = "&QRAction=NewZone&ZoneName=" & name
        objWeb.ConnectToWebServer()
        If Not objWeb.result Then
            MsgBox(objWeb.serverMessage, MsgBoxStyle.Exclamation)
            qrZones.Remove(name)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The reply is the new zone's ID.
        Dim zoneID As String = objWeb.serverMessage
        objWeb = Nothing
        ' The node is added only once the server has returned an ID, so every zone node's Tag
        ' holds a server ID.
        Dim objNode As TreeNode = tv.Nodes(0).Nodes.Add(name, name, 0, 0)
        objNode.Tag = zoneID
        objNode.EnsureVisible()

        ' Each open zone fare form of either type is given the new zone's ID and name so its list
        ' includes it without a reload.
        For f As Integer = 0 To My.Application.OpenForms.Count - 1
            If TypeOf My.Application.OpenForms.Item(f) Is frmFaresZonesBase Then
                CType(My.Application.OpenForms.Item(f), frmFaresZonesBase).remoteAddZone(zoneID, name)
            ElseIf TypeOf My.Application.OpenForms.Item(f) Is frmFaresZonesSliding Then
                CType(My.Application.OpenForms.Item(f), frmFaresZonesSliding).remoteAddZone(zoneID, name)
            End If
        Next
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub lvZone_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvZone.DragDrop

        ' Stations dragged out of lvZone itself are not dropped back in.
        If CBool(sender.focused) Then
            e.Effect = DragDropEffects.None
            Exit Sub
        End If
        ' With no node or the root selected there is no zone ID to send, so the drop is refused.
        If tv.SelectedNode Is Nothing OrElse tv.SelectedNode.Equals(tv.Nodes(0)) Then
            e.Effect = DragDropEffects.None
            MsgBox("Select a zone to drop stations into!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Only stations dragged from lvAvailable: "StationsAvailable|id|name|id|name...".
        Dim strData As String() = CStr(e.Data.GetData(DataFormats.Text)).Split("|")
        If strData(0) <> "StationsAvailable" Then
            e.Effect = DragDropEffects.None
            Exit Sub
        End If

        ' The selected node's Tag is the zone ID used by the server. Its Text is the qrZones key
        ' used below.
        Me.Cursor = Cursors.WaitCursor
        Dim zoneID As String = tv.SelectedNode.Tag
        Dim stations As String = ""
        Dim p As String = ""
        Dim i As Integer
        ' Only the IDs at the odd indexes are sent. "StationsAvailable|12|North|15|South" gives
        ' "12|15".
        For i = 1 To strData.GetUpperBound(0) Step 2
            stations = stations & p & strData(i)
            p = "|"
        Next
        Dim objWeb As New Web
        objWeb.Action = "QRStations"
        objWeb.ExtraArgs = "&QRAction=ZoneXRef&Zone=" & zoneID & "&Stations=" & stations
        objWeb.ConnectToWebServer()
        ' On failure nothing local has changed yet, so the lists still match the server.
        If Not objWeb.result Then
            MsgBox(objWeb.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        objWeb = Nothing

        ' lvZone and qrZones are updated only after the server accepted the link, keeping the
        ' local copy in step.
        lvZone.BeginUpdate()
        For i = 1 To strData.GetUpperBound(0) Step 2
            Dim lvItem As ListViewItem = lvZone.Items.Add(strData(i + 1), 0)
            lvItem.Tag = strData(i)
            qrZones.AddStation(tv.SelectedNode.Text, strData(i), strData(i + 1))
        Next
        lvZone.EndUpdate()

        ' The selection is still the set that was dragged; each Remove shifts the next to index 0.
        ' No BeginUpdate here: Mono's ListView loses its focused item when items go while updates
        ' are held.
        For i = 0 To lvAvailable.SelectedItems.Count - 1
            lvAvailable.SelectedItems(0).Remove()
        Next
        ' Called after each change that reaches the server: links, unlinks and zone deletion.
        faresHaveChanged()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub lvZone_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvZone.DragEnter
        ' The drop target accepts whatever the source offers. Filtering by payload header happens
        ' in lvZone_DragDrop.
        e.Effect = e.AllowedEffect
    End Sub

    Private Sub lvAvailable_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvAvailable.KeyDown
        ' Ctrl+A selects every station. SuppressKeyPress keeps the keystroke from reaching the
        ' list's own handling.
        If e.KeyCode = Keys.A And e.Control Then
            e.Handled = True
            e.SuppressKeyPress = True
            For i As Integer = 0 To lvAvailable.Items.Count - 1
                lvAvailable.Items(i).Selected = True
            Next
        End If
    End Sub

    Private Sub lvAvailable_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvAvailable.MouseDown

        ' Ctrl and Shift clicks are left to the list's own multiple selection.
        If My.Computer.Keyboard.CtrlKeyDown Then Exit Sub
        If My.Computer.Keyboard.ShiftKeyDown Then Exit Sub

        ' Clicking an unselected station makes it the only selection. Clicking one already
        ' selected keeps the multiple selection, so the whole set is dragged. Refresh shows the
        ' new selection before the drag loop starts.
        Dim objItem As ListViewItem = lvAvailable.GetItemAt(e.X, e.Y)
        If objItem Is Nothing Then Exit Sub
        If objItem.Selected = False Then
            lvAvailable.SelectedItems.Clear()
            objItem.Selected = True
            lvAvailable.Refresh()
        End If

        ' The payload is a header followed by ID/name pairs, which lvZone_DragDrop splits on "|".
        Dim strData As String = "StationsAvailable"
        For i As Integer = 0 To lvAvailable.SelectedItems.Count - 1
            strData = strData & "|" & lvAvailable.SelectedItems(i).Tag & "|" & lvAvailable.SelectedItems(i).Text
        Next
        ' DoDragDrop does not return until the drop ends, so lvZone_DragDrop sees the same
        ' selection that built this payload.
        lvAvailable.DoDragDrop(strData, DragDropEffects.Move)

    End Sub

    Private Sub lvZone_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvZone.MouseDown

        If My.Computer.Keyboard.CtrlKeyDown Then Exit Sub
        If My.Computer.Keyboard.ShiftKeyDown Then Exit Sub

        Dim objItem As ListViewItem = lvZone.GetItemAt(e.X, e.Y)
        If objItem Is Nothing Then Exit Sub
        If objItem.Selected = False Then
            lvZone.SelectedItems.Clear()
            objItem.Selected = True
            lvZone.Refresh()
        End If

        ' lvZone_DragDrop refuses this header, so these stations are never relinked by a drop.
        Dim strData As String = "StationsSelected"
        For i As Integer = 0 To lvZone.SelectedItems.Count - 1
            strData = strData & "|" & lvZone.SelectedItems(i).Tag & "|" & lvZone.SelectedItems(i).Text
        Next
        lvZone.DoDragDrop(strData, DragDropEffects.Move)

    End Sub

    Private Sub tv_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles tv.AfterLabelEdit

        ' A cancelled edit gives a Nothing label, which equals "".
        If e.Label = "" Then Exit Sub

        ' The tree's Tag holds the zone ID, so the server is told by ID. The new name is escaped
        ' because it goes into the query string.
        Me.Cursor = Cursors.WaitCursor
        Dim zoneID As String = e.Node.Tag
        Dim objWeb As New Web
        objWeb.Action = "QRStations"
        objWeb.ExtraArgs = "&QRAction=RenameZone&Zone=" & zoneID & "&ZoneName=" & Uri.EscapeDataString(e.Label)
        objWeb.ConnectToWebServer()
        If Not objWeb.result Then
            MsgBox(objWeb.serverMessage, MsgBoxStyle.Exclamation)
            ' Cancelling the edit puts the old label back, so the tree still matches the server.
            e.CancelEdit = True
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        objWeb = Nothing

        ' e.Node.Text still holds the old name here.
        qrZones.RenameZone(e.Node.Text, e.Label)
        ' Other forms are given only the zone ID and the new name; they find the zone by ID.
        For f As Integer = 0 To My.Application.OpenForms.Count - 1
            If TypeOf My.Application.OpenForms.Item(f) Is frmFaresZonesBase Then
                CType(My.Application.OpenForms.Item(f), frmFaresZonesBase).remoteRenameZone(zoneID, e.Label)
            ElseIf TypeOf My.Application.OpenForms.Item(f) Is frmFaresZonesSliding Then
                CType(My.Application.OpenForms.Item(f), frmFaresZonesSliding).remoteRenameZone(zoneID, e.Label)
            End If
        Next
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Filling the list needs no server call, since qrZones already holds each zone's stations. The
    ''' root clears the list and shows nothing.
    ''' </summary>
    Private Sub tv_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tv.AfterSelect

        If tv.SelectedNode Is Nothing Then Exit Sub
        lvZone.Items.Clear()
        If tv.SelectedNode.Equals(tv.Nodes(0)) Then Exit Sub

        lvZone.BeginUpdate()
        Dim zoneName As String = tv.SelectedNode.Text
        For i As Integer = 0 To qrZones.StationCount(zoneName) - 1
            Dim lvItem As ListViewItem = lvZone.Items.Add(qrZones.GetStationName(zoneName, i), 0)
            lvItem.Tag = qrZones.GetStationID(zoneName, i)
        Next
        lvZone.EndUpdate()

    End Sub

    Private Sub tv_BeforeLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles tv.BeforeLabelEdit
        ' The root is a heading, not a zone.
        If e.Node.Equals(tv.Nodes(0)) Then e.CancelEdit = True
    End Sub

    ''' <summary>
    ''' Deleting a zone runs in order: confirm, ask the server, tell the other zone forms, then
    ''' remove it locally. The selected node is read again at the end, after the message boxes.
    ''' </summary>
    Private Sub tv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tv.KeyDown

        If tv.SelectedNode Is Nothing Then Exit Sub
        If e.KeyCode <> Keys.Delete Then Exit Sub
        If tv.SelectedNode.Equals(tv.Nodes(0)) Then Exit Sub

        Dim zoneID As String = tv.SelectedNode.Tag
        Dim zoneName As String = tv.SelectedNode.Text
        Dim ans As DialogResult = CType(MsgBox("Are you sure you wish to delete the zone: " & zoneName & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo), DialogResult)
        ' The cast works because MsgBoxResult and DialogResult give Yes and No the same values.
        If ans = Windows.Forms.DialogResult.No Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        Dim objWeb As New Web
        objWeb.Action = "QRStations"
        objWeb.ExtraArgs = "&QRAction=DeleteZone&Zone=" & zoneID
        objWeb.ConnectToWebServer()
        If Not objWeb.result Then
            MsgBox(objWeb.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        objWeb = Nothing

        For f As Integer = 0 To My.Application.OpenForms.Count - 1
            If TypeOf My.Application.OpenForms.Item(f) Is frmFaresZonesBase Then
                CType(My.Application.OpenForms.Item(f), frmFaresZonesBase).remoteDeleteZone(zoneID, zoneName)
            ElseIf TypeOf My.Application.OpenForms.Item(f) Is frmFaresZonesSliding Then
                CType(My.Application.OpenForms.Item(f), frmFaresZonesSliding).remoteDeleteZone(zoneID, zoneName)
            End If
        Next

        ' removeZone keys qrZones by the node's text and returns the zone's stations to the
        ' available list.
        removeZone(tv.SelectedNode)
        faresHaveChanged()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub lvZone_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvZone.KeyDown

        If e.KeyCode = Keys.A And e.Control Then
            e.Handled = True
            e.SuppressKeyPress = True
            For i As Integer = 0 To lvZone.Items.Count - 1
                lvZone.Items(i).Selected = True
            Next
            Exit Sub
        End If
        ' Anything other than Delete with at least one selected station ends here.
        If e.KeyCode <> Keys.Delete Then Exit Sub
        If lvZone.SelectedItems.Count = 0 Then Exit Sub

        Dim ans As DialogResult
        ' A single station is named in the prompt; a larger selection gets a general question.
        If lvZone.SelectedItems.Count = 1 Then
            ans = CType(MsgBox("Are you sure you wish to unlink the station: " & lvZone.SelectedItems(0).Text & "?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question), DialogResult)
        Else
            ans = CType(MsgBox("Are you sure you wish to unlink these stations?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question), DialogResult)
        End If
        If ans = Windows.Forms.DialogResult.No Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        Dim strData As String = ""
        Dim p As String = ""
        For i As Integer = 0 To lvZone.SelectedItems.Count - 1
            strData = strData & p & lvZone.SelectedItems(i).Tag
            p = "|"
        Next
        Dim objWeb As New Web
        objWeb.Action = "QRStations"
        ' A station belongs to one zone only, so its ID is enough.
        objWeb.ExtraArgs = "&QRAction=UnlinkZone&Stations=" & strData
        objWeb.ConnectToWebServer()
        If Not objWeb.result Then
            MsgBox(objWeb.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        objWeb = Nothing

        ' Backwards, because each Remove shrinks SelectedItems.
        lvZone.BeginUpdate()
        For i As Integer = lvZone.SelectedItems.Count - 1 To 0 Step -1
            ' Each unlinked station goes back to lvAvailable with its ID. It is dropped from the
            ' selected zone in qrZones, which is keyed by the node's text.
            Dim lvItem As ListViewItem = lvAvailable.Items.Add(lvZone.SelectedItems(i).Text, 0)
            lvItem.Tag = lvZone.SelectedItems(i).Tag
            qrZones.RemoveStation(tv.SelectedNode.Text, lvZone.SelectedItems(i).Tag)
            lvZone.SelectedItems(i).Remove()
        Next
        lvZone.EndUpdate()
        faresHaveChanged()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Puts a deleted zone's stations back among the available ones and drops the zone.
    ''' </summary>
    Private Sub removeZone(ByVal zoneNode As TreeNode)
        ' The stations are copied out before qrZones.Remove drops them. lvZone is cleared only
        ' when the deleted zone is the one on display.
        Dim zoneName As String = zoneNode.Text
        If zoneNode.IsSelected Then lvZone.Items.Clear()
        lvAvailable.BeginUpdate()
        For i As Integer = 0 To qrZones.StationCount(zoneName) - 1
            Dim lvItem As ListViewItem = lvAvailable.Items.Add(qrZones.GetStationName(zoneName, i), 0)
            lvItem.Tag = qrZones.GetStationID(zoneName, i)
        Next
        lvAvailable.EndUpdate()
        qrZones.Remove(zoneName)
        zoneNode.Remove()
    End Sub

    ''' <summary>
    ''' Called by the zone fare forms after they rename a zone. The old name is this form's key
    ''' for the zone's stations.
    ''' </summary>
    Public Sub remoteRenameZone(ByVal zoneID As String, ByVal oldName As String, ByVal newName As String)
        ' The zone is found by its ID in Tag, because the names may already differ. Only the first
        ' match is changed.
        For Each zoneNode As TreeNode In tv.Nodes(0).Nodes
            If zoneNode.Tag = zoneID Then
                qrZones.RenameZone(oldName, newName)
                zoneNode.Text = newName
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Called by the zone fare forms after they delete a zone; the server has freed its stations.
    ''' </summary>
    Public Sub remoteDeleteZone(ByVal zoneID As String, ByVal zoneName As String)
        ' The server has already made the change, so this only updates local state. It does not
        ' call faresHaveChanged.
        For Each zoneNode As TreeNode In tv.Nodes(0).Nodes
            If zoneNode.Tag = zoneID Then
                removeZone(zoneNode)
                Exit For
            End If
        Next
    End Sub

End Class
