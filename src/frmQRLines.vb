' Lets the user manage suburban lines and choose which stations belong to each. On load, the web
' server supplies the unassigned stations and the existing lines. These fill the available list, a
' tree with one child node per line under a fixed root, and the qrLines model, which holds each
' line's stations keyed by the line's displayed name. Stations move from the available list to the
' selected line by drag and drop, and return when the user presses Delete. Lines are added,
' renamed and deleted from the tree. Each change is sent to the server, and the lists change only
' after it reports success.
Imports System.Windows.Forms

Public Class frmQRLines

    ''' <summary>
    ''' Station model for every line, keyed by the node's text, while the node's Tag holds the
    ''' server ID. Node text and the key here must therefore stay in step through renames and
    ''' deletes.
    ''' </summary>
    Dim qrLines As QRZones

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub Me_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Drops the model; Load rebuilds it from the server.
        qrLines = Nothing
    End Sub

    ''' <summary>
    ''' Rebuilds the whole form from one ListLines reply split on LF. Row 0 is the available
    ''' stations as alternating ID|name pairs. Each later row is one line as ID|name followed by its
    ''' stations' ID|name pairs.
    ''' </summary>
    Private Sub frmFaresStations_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        qrLines = New QRZones
        lvAvailable.Items.Clear()
        lvLine.Items.Clear()
        tv.Nodes.Clear()

        Dim web As New Web
        web.Action = "QRStations"
        web.ExtraArgs = "&QRAction=ListLines"
        web.ConnectToWebServer()
        If web.result = False Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        Else
            Dim strData As String = web.serverMessage
            web = Nothing

            Dim strArray() As String = strData.Split(ControlChars.Lf)

            If strArray(0) <> "" Then
                lvAvailable.BeginUpdate()

                Dim available() As String = strArray(0).Split(CChar("|"))
                Dim index As Integer = 0
                ' Pairs are read two at a time, so available(index) is the ID kept in Tag and
                ' available(index + 1) is the shown name. For example, "12|A|15|B" gives item A
                ' tagged 12 and item B tagged 15.
                Do While index <= available.GetUpperBound(0)
                    Dim item As ListViewItem = lvAvailable.Items.Add(available(index + 1), 0)
                    item.Tag = available(index)
                    index += 2
                Loop

                lvAvailable.EndUpdate()
            End If

            ' The root uses image 1 and is a fixed parent, not a line; the handlers below check
            ' for it and skip it.
            tv.Nodes.Add("QR Suburban Lines", "QR Suburban Lines", 1, 1)

            If strArray(1) <> "" Then
                Dim x As Integer = 1
                Do While x <= strArray.GetUpperBound(0)
                    Dim zoneArray() As String = strArray(x).Split(CChar("|"))
                    ' A row "7|L1|12|A|15|B" gives node "L1" tagged 7 and registers "L1" in
                    ' qrLines. The inner loop, starting at index 2, then adds stations (12, A) and
                    ' (15, B).
                    Dim tvNode As TreeNode = tv.Nodes(0).Nodes.Add(zoneArray(1), zoneArray(1), 0, 0)
                    tvNode.Tag = zoneArray(0)
                    tvNode.EnsureVisible()
                    qrLines.Insert(zoneArray(1))
                    Dim y As Integer = 2
                    Do While y <= zoneArray.GetUpperBound(0)
                        qrLines.AddStation(zoneArray(1), zoneArray(y), zoneArray(y + 1))
                        y += 2
                    Loop
                    x += 1
                Loop
            End If

            tv.Nodes(0).EnsureVisible()
        End If

    End Sub

    ''' <summary>
    ''' Takes the name from qrLines.Add with "Zone" replaced by "Line", both in the model and in
    ''' what is sent. This makes the model key match the node text added below. The server's reply
    ''' is the new line's ID, stored in the node's Tag.
    ''' </summary>
    Private Sub cmdNewLine_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewLine.Click

        Me.Cursor = Cursors.WaitCursor

        Dim strName As String = qrLines.Add()
        qrLines.RenameZone(strName, strName.Replace("Zone", "Line"))
        strName = strName.Replace("Zone", "Line")
        Dim web As New Web
        web.Action = "QRStations"
        web.ExtraArgs = "&QRAction=NewLine&Line=" & strName
        web.ConnectToWebServer()
        If web.result = False Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            ' Takes back the entry added above so the model holds no line the server refused.
            qrLines.Remove(strName)
            Me.Cursor = Cursors.Default
            Exit Sub
        Else
            Dim strID As String = web.serverMessage
            web = Nothing
            Dim tvNode As TreeNode = tv.Nodes(0).Nodes.Add(strName, strName, 0, 0)
            tvNode.Tag = strID
            tvNode.EnsureVisible()
            Me.Cursor = Cursors.Default
        End If

    End Sub

    Private Sub lvLine_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvLine.DragDrop

        ' When lvLine itself has focus, as after a drag started inside it, the drop is ignored.
        If sender.focused Then
            e.Effect = DragDropEffects.None
            Exit Sub
        End If

        If tv.SelectedNode Is Nothing Then
            e.Effect = DragDropEffects.None
            MsgBox("Select a suburban line to drop stations into!", MsgBoxStyle.Exclamation)
            Exit Sub
        ElseIf tv.SelectedNode.Equals(tv.Nodes(0)) Then
            e.Effect = DragDropEffects.None
            MsgBox("Select a suburban line to drop stations into!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Expects "StationsAvailable|id|name|id|name...", as built in lvAvailable_MouseDown. Any
        ' other text, such as the "StationsSelected" text from lvLine, is refused.
        Dim strArray() As String = CStr(e.Data.GetData(DataFormats.Text)).Split(CChar("|"))

        If strArray(0) <> "StationsAvailable" Then
            e.Effect = DragDropEffects.None
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        Dim lineID As String = tv.SelectedNode.Tag
        Dim strData As String = ""
        Dim strDelimiter As String = ""

        ' IDs sit at odd indexes, so stepping by two from 1 collects them. For
        ' "StationsAvailable|12|A|15|B", strData becomes "12|15".
        Dim x As Integer = 1
        Do While x <= strArray.GetUpperBound(0)
            strData = strData & strDelimiter & strArray(x)
            strDelimiter = "|"
            x += 2
        Loop

        Dim web As New Web
        web.Action = "QRStations"
        web.ExtraArgs = "&QRAction=LineXRef&Line=" & lineID & "&Stations=" & strData
        web.ConnectToWebServer()
        If web.result = False Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Dim item As ListViewItem

        lvLine.BeginUpdate()

        x = 1
        Do While x <= strArray.GetUpperBound(0)
            ' The server was given the node's Tag ID, but the model is keyed by the node's text.
            item = lvLine.Items.Add(strArray(x + 1), 0)
            item.Tag = strArray(x)
            qrLines.AddStation(tv.SelectedNode.Text, strArray(x), strArray(x + 1))
            x += 2
        Loop

        lvLine.EndUpdate()

        'We now remove from the available view

        ' The count is fixed when the loop starts, and each removal shifts the next item to index
        ' 0. The selection is the same set that built the drag text. No BeginUpdate here: Mono's
        ' ListView loses its focused item when items go while updates are held.
        For y As Integer = 0 To lvAvailable.SelectedItems.Count - 1
            lvAvailable.SelectedItems(0).Remove()
        Next

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub lvLine_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvLine.DragEnter
        ' Accepts any offered effect so the drop reaches DragDrop, which does the filtering.
        e.Effect = e.AllowedEffect
    End Sub

    Private Sub lvAvailable_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvAvailable.KeyDown
        ' Ctrl+A selects every station, and SuppressKeyPress keeps the key from also reaching the
        ' list's own handling.
        If e.KeyCode = Keys.A Then
            If e.Control Then
                e.Handled = True
                e.SuppressKeyPress = True
                Dim i As Integer = 0
                Do While i <= lvAvailable.Items.Count - 1
                    lvAvailable.Items(i).Selected = True
                    i += 1
                Loop
            Else
                'no need for the window to close using the Escape key, since the Close button has it as the cancel button
            End If
        Else
            'no need for the window to close using the Escape key, since the Close button has it as the cancel button
        End If
    End Sub

    Private Sub tv_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles tv.AfterLabelEdit

        ' Label is Nothing when the edit ends with no change. VB's string comparison treats
        ' Nothing as equal to "", so this check covers that case and an emptied label.
        If e.Label = "" Then Return

        Me.Cursor = Cursors.WaitCursor

        ' Takes the line ID from the selected node's Tag, so the node being edited is expected to
        ' be the selected one.
        Dim lineID As String = tv.SelectedNode.Tag
        Dim web As New Web
        web.Action = "QRStations"
        web.ExtraArgs = "&QRAction=RenameLine&Line=" & lineID & "&LineName=" & Uri.EscapeDataString(e.Label)
        web.ConnectToWebServer()
        If web.result = False Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            web = Nothing
            ' Cancelling keeps the old text on the node, so it still matches the qrLines key.
            e.CancelEdit = True
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        web = Nothing

        ' During AfterLabelEdit the node still shows its old text, so that is the key renamed to
        ' the new label.
        qrLines.RenameZone(e.Node.Text, e.Label)
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub tv_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tv.AfterSelect

        If tv.SelectedNode Is Nothing Then Exit Sub

        ' Clearing happens before the root check, so selecting the root shows an empty list.
        lvLine.Items.Clear()

        If tv.SelectedNode.Equals(tv.Nodes(0)) Then Exit Sub

        lvLine.BeginUpdate()

        Dim item As ListViewItem
        Dim i As Integer = 0
        ' Fills the list from qrLines by the node's text; StationCount is read again on each pass.
        Do While i <= qrLines.StationCount(tv.SelectedNode.Text) - 1
            item = lvLine.Items.Add(qrLines.GetStationName(tv.SelectedNode.Text, i), 0)
            item.Tag = qrLines.GetStationID(tv.SelectedNode.Text, i)
            i += 1
        Loop

        lvLine.EndUpdate()

    End Sub

    Private Sub tv_BeforeLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles tv.BeforeLabelEdit
        ' The root is not a line and has no ID in its Tag, so it cannot be renamed.
        If e.Node.Equals(tv.Nodes(0)) Then e.CancelEdit = True
    End Sub

    Private Sub lvAvailable_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvAvailable.MouseDown

        ' With Ctrl or Shift held, the click is left to the list's normal multi-select and no drag
        ' starts.
        If My.Computer.Keyboard.CtrlKeyDown Then Exit Sub
        If My.Computer.Keyboard.ShiftKeyDown Then Exit Sub

        Dim item As ListViewItem = lvAvailable.GetItemAt(e.X, e.Y)
        If item Is Nothing Then Exit Sub
        ' Clicking an unselected item makes it the only selection. Refresh paints that before
        ' DoDragDrop, which does not return until the drag ends.
        If item.Selected = False Then
            lvAvailable.SelectedItems.Clear()
            item.Selected = True
            lvAvailable.Refresh()
        End If

        ' Builds "StationsAvailable" followed by one ID|name pair per selected item, the format
        ' lvLine_DragDrop parses.
        Dim lvDragData As String = "StationsAvailable"
        Dim x As Integer = 0
        Do While x <= lvAvailable.SelectedItems.Count - 1
            lvDragData = lvDragData & "|" & lvAvailable.SelectedItems(x).Tag & "|" & lvAvailable.SelectedItems(x).Text
            x += 1
        Loop

        lvAvailable.DoDragDrop(lvDragData, DragDropEffects.Move)

    End Sub

    Private Sub lvZone_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvLine.MouseDown

        If My.Computer.Keyboard.CtrlKeyDown Then Exit Sub
        If My.Computer.Keyboard.ShiftKeyDown Then Exit Sub

        Dim item As ListViewItem = lvLine.GetItemAt(e.X, e.Y)
        If item Is Nothing Then Exit Sub
        If item.Selected = False Then
            lvLine.SelectedItems.Clear()
            item.Selected = True
            lvLine.Refresh()
        End If

        ' Built like the available list's drag text but prefixed "StationsSelected", which
        ' lvLine_DragDrop refuses.
        Dim lvDragData As String = "StationsSelected"
        Dim x As Integer = 0
        Do While x <= lvLine.SelectedItems.Count - 1
            lvDragData = lvDragData & "|" & lvLine.SelectedItems(x).Tag & "|" & lvLine.SelectedItems(x).Text
            x += 1
        Loop

        lvLine.DoDragDrop(lvDragData, DragDropEffects.Move)

    End Sub

    Private Sub tv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tv.KeyDown

        ' Delete on a line node, after a Yes, removes the line on the server and returns its
        ' stations to the available list.
        If tv.SelectedNode Is Nothing Then Exit Sub
        If e.KeyCode <> Keys.Delete Then Exit Sub
        If tv.SelectedNode.Equals(tv.Nodes(0)) Then Exit Sub

        Dim lineID As String = tv.SelectedNode.Tag
        Dim strName As String = tv.SelectedNode.Text
        Dim strMessage As String = ""

        Dim ret As DialogResult = MsgBox("Are you sure you wish to delete the suburban line: " & strName & "?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo)
        If ret = Windows.Forms.DialogResult.No Then
            Exit Sub
        Else
            Me.Cursor = Cursors.WaitCursor

            Dim web As New Web
            web.Action = "QRStations"
            web.ExtraArgs = "&QRAction=DeleteLine&Line=" & lineID
            web.ConnectToWebServer()
            If web.result = False Then
                MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            web = Nothing

            lvLine.Items.Clear()

            'Now we put the stations back into the available box
            lvAvailable.BeginUpdate()

            ' Stations are read from qrLines by the line's name, so this must run before
            ' qrLines.Remove below.
            Dim i As Integer = 0
            Do While i <= qrLines.StationCount(strName) - 1
                Dim item As ListViewItem = lvAvailable.Items.Add(qrLines.GetStationName(strName, i), 0)
                item.Tag = qrLines.GetStationID(strName, i)
                i += 1
            Loop
            lvAvailable.EndUpdate()

            qrLines.Remove(strName)
            tv.SelectedNode.Remove()
            Me.Cursor = Cursors.Default
        End If

    End Sub

    Private Sub lvZone_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvLine.KeyDown
        If e.KeyCode = Keys.A Then
            If e.Control Then
                e.Handled = True
                e.SuppressKeyPress = True
                Dim i As Integer = 0
                Do While i <= lvLine.Items.Count - 1
                    lvLine.Items(i).Selected = True
                    i += 1
                Loop
            Else

            End If
        ElseIf lvLine.SelectedItems.Count = 0 Then
            ' Ctrl+A is handled before this check, so it works with nothing selected; Delete needs
            ' a selection.
            Exit Sub
        ElseIf e.KeyCode = Keys.Delete Then
            Dim i As Integer
            Dim strIDs As String = ""
            Dim strNames As String = ""
            Dim strDelimiter As String = ""
            Dim ret As DialogResult

            ' A single station is named in the prompt; several get a general question.
            If lvLine.SelectedItems.Count = 1 Then
                strNames = lvLine.SelectedItems(0).Text
                ret = MsgBox("Are you sure you wish to unlink the station: " & strNames & "?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo)
            Else
                ret = MsgBox("Are you sure you wish to unlink these stations?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo)
            End If

            If ret = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor

            i = 0
            ' Joins the selected IDs with "|". Only the stations are sent, not the line they
            ' leave.
            Do While i <= lvLine.SelectedItems.Count - 1
                strIDs = strIDs & strDelimiter & lvLine.SelectedItems(i).Tag
                strDelimiter = "|"
                i += 1
            Loop

            Dim web As New Web
            web.Action = "QRStations"
            web.ExtraArgs = "&QRAction=UnlinkLine&Stations=" & strIDs
            web.ConnectToWebServer()
            If web.result = False Then
                MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            web = Nothing

            'Now we put the stations back into the available box
            lvLine.BeginUpdate()

            ' Walks backwards because each Remove takes the item out of SelectedItems, which would
            ' shift later indexes in a forward loop. Each item is copied to the available list and
            ' dropped from the line's qrLines entry before it is removed.
            i = lvLine.SelectedItems.Count - 1
            Do While i >= 0
                Dim item As ListViewItem = lvAvailable.Items.Add(lvLine.SelectedItems(i).Text, 0)
                item.Tag = lvLine.SelectedItems(i).Tag
                qrLines.RemoveStation(tv.SelectedNode.Text, lvLine.SelectedItems(i).Tag)
                lvLine.SelectedItems(i).Remove()
                i -= 1
            Loop

            lvLine.EndUpdate()
            Me.Cursor = Cursors.Default

        End If

    End Sub

End Class
