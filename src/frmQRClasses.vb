''' <summary>
''' Lets the user sort stations into QR ticket classes by dragging them between two list views, with
''' the classes shown in a tree. On load, one server reply fills the available list, the tree and
''' the in-memory model `qrClasses`. After that, each edit (new class, rename, delete, link or
''' unlink stations) goes to the server first. The tree and lists change only if the server reply
''' reports success. Tree nodes store the class id in `Tag` and the class name in `Text`, and the
''' model is looked up by that name. For this reason every rename or removal must update the node
''' text and the model together.
''' </summary>
Public Class frmQRClasses
    ''' <summary>
    ''' Holds each class's station id/name pairs, keyed by class name. It is built on load and
    ''' released on closing, and it is the only source `tv_AfterSelect` uses to refill `lvClass`.
    ''' </summary>
    Dim qrClasses As QRZones

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click

        Me.Close()

    End Sub

    Private Sub Me_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        qrClasses = Nothing

    End Sub

    Private Sub frmFaresStations_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        qrClasses = New QRZones()

        'INITIALIZE
        lvAvailable.Items.Clear()
        lvClass.Items.Clear()
        tv.Nodes.Clear()

        'RUN QUERY
        Dim objWeb As New Web
        ' The reply's `serverMessage` is read as lines split on line feeds. The first line holds
        ' the unassigned stations as alternating `id|name` fields. Each later line holds one class
        ' as `classId|className` followed by that class's `stationId|stationName` pairs.
        objWeb.Action = "QRStations"
        objWeb.ExtraArgs = "&QRAction=ListClasses"
        objWeb.ConnectToWebServer()
        If Not objWeb.result Then
            MsgBox(objWeb.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        'POPULATE
        Dim strData As String = objWeb.serverMessage
        objWeb = Nothing
        Dim arrData() As String = strData.Split(vbLf.ToCharArray)
        Dim strLine() As String
        Dim i As Integer

        'Load Available
        If arrData(0) <> "" Then
            lvAvailable.BeginUpdate()
            ' For example, `"12|Central|15|Roma St"` adds the items Central (tag 12) and Roma St
            ' (tag 15), so the line needs an even number of fields.
            strLine = arrData(0).Split("|")
            For i = 0 To strLine.GetUpperBound(0) Step 2
                Dim lvItem As ListViewItem = lvAvailable.Items.Add(strLine(i + 1), 0)
                lvItem.Tag = strLine(i)
            Next
            lvAvailable.EndUpdate()
        End If

        'Load Zones
        tv.Nodes.Add("QR Ticket Classes", "QR Ticket Classes", 1, 1)
        ' An empty second line means no classes. Otherwise every line from index 1 to the end is
        ' taken as one class.
        If arrData(1) = "" Then
            'No Zones
        Else
            For i = 1 To arrData.GetUpperBound(0)
                strLine = arrData(i).Split("|")
                ' A line such as `"7|Class 1|12|Central"` makes node "Class 1" with tag 7. It also
                ' gives the model class "Class 1" the single station 12/Central, since `x` walks
                ' the fields from index 2 in pairs.
                Dim objNode As TreeNode = tv.Nodes(0).Nodes.Add(strLine(1), strLine(1), 0, 0)
                objNode.Tag = strLine(0)
                objNode.EnsureVisible()
                qrClasses.Insert(strLine(1))
                Dim x As Integer
                For x = 2 To strLine.GetUpperBound(0) Step 2
                    qrClasses.AddStation(strLine(1), strLine(x), strLine(x + 1))
                Next
            Next
        End If
        tv.Nodes(0).EnsureVisible()


    End Sub

    Private Sub cmdNewClass_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewClass.Click

        'REGISTER IT
        Me.Cursor = Cursors.WaitCursor
        ' The name comes from the model's `Add` and has "Zone" swapped for "Class" in both the
        ' model and the local copy. This keeps the model key equal to the node text created below.
        ' A failed server call undoes the model entry under that same swapped name.
        Dim name As String = qrClasses.Add
        qrClasses.RenameZone(name, name.Replace("Zone", "Class"))
        name = name.Replace("Zone", "Class")
        Dim objWeb As New Web
        objWeb.Action = "QRStations"
        objWeb.ExtraArgs = "&QRAction=NewClass&Class=" + name
        objWeb.ConnectToWebServer()
        If Not objWeb.result Then
            MsgBox(objWeb.serverMessage, MsgBoxStyle.Exclamation)
            qrClasses.Remove(name)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        'UPDATE FORM
        Dim classID As String = objWeb.serverMessage
        objWeb = Nothing
        Dim objNode As TreeNode = tv.Nodes(0).Nodes.Add(name, name, 0, 0)
        objNode.Tag = classID
        objNode.EnsureVisible()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' A drop is refused if the list itself has focus or if no real class node is selected. It is
    ''' also refused unless the payload starts with "StationsAvailable", the prefix that
    ''' `lvAvailable_MouseDown` writes. If accepted, the server is updated first, then `lvClass`,
    ''' the model and `lvAvailable`.
    ''' </summary>
    Private Sub lvClass_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvClass.DragDrop

        'CHECK: CAN I DROP HERE?
        If CBool(sender.focused) Then
            e.Effect = DragDropEffects.None
            Exit Sub
        End If

        'CHECK: CLASS SELECTED?
        If tv.SelectedNode Is Nothing Then
            e.Effect = DragDropEffects.None
            MsgBox("Select a ticket class to drop stations into!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If tv.SelectedNode.Equals(tv.Nodes(0)) Then
            e.Effect = DragDropEffects.None
            MsgBox("Select a ticket class to drop stations into!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        'SORT THROUGH DATA
        Dim strData As String() = CStr(e.Data.GetData(DataFormats.Text)).Split("|")
        If strData(0) <> "StationsAvailable" Then
            e.Effect = DragDropEffects.None
            Exit Sub
        End If

        'REGISTER IN DATABASE
        Me.Cursor = Cursors.WaitCursor
        Dim classID As String = tv.SelectedNode.Tag
        Dim stations As String = ""
        Dim p As String = ""
        Dim i As Integer
        ' For the example above, this joins the ids into `"12|15"` for the server request.
        For i = 1 To strData.GetUpperBound(0) Step 2
            stations = stations + p + strData(i)
            p = "|"
        Next
        Dim objWeb As New Web
        objWeb.Action = "QRStations"
        objWeb.ExtraArgs = "&QRAction=ClassXRef&Class=" + classID + "&Stations=" + stations
        objWeb.ConnectToWebServer()
        If Not objWeb.result Then
            MsgBox(objWeb.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        'UPDATE HERE
        lvClass.BeginUpdate()
        Dim lvItem As ListViewItem
        For i = 1 To strData.GetUpperBound(0) Step 2
            lvItem = lvClass.Items.Add(strData(i + 1), 0)
            lvItem.Tag = strData(i)
            ' The model is keyed by the node's text, so this relies on that text matching the name
            ' the class was inserted or renamed under.
            qrClasses.AddStation(tv.SelectedNode.Text, strData(i), strData(i + 1))
        Next
        lvClass.EndUpdate()

        'Update Available
        ' The count is fixed when the loop starts and each Remove shrinks SelectedItems, so index
        ' 0 is always the next one to remove. This relies on the selection still being the set
        ' that was dragged. No BeginUpdate here: Mono's ListView loses its focused item when items
        ' go while updates are held.
        For i = 0 To lvAvailable.SelectedItems.Count - 1
            lvAvailable.SelectedItems(0).Remove()
        Next

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub lvClass_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles lvClass.DragEnter

        ' Any allowed effect is accepted on entry, and all filtering is left to `DragDrop`.
        e.Effect = e.AllowedEffect

    End Sub

    Private Sub lvAvailable_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvAvailable.KeyDown

        ' Ctrl+A selects every item. Suppressing the key press stops the "A" from reaching the
        ' list's own key handling.
        If e.KeyCode = Keys.A Then
            If e.Control = True Then
                e.Handled = True
                e.SuppressKeyPress = True
                Dim selected As Integer
                For selected = 0 To lvAvailable.Items.Count - 1
                    lvAvailable.Items.Item(selected).Selected = True
                Next
            End If
        End If

    End Sub

    ''' <summary>
    ''' In VB, a Nothing label compares equal to "", so an edit that is cancelled or left unchanged
    ''' also exits before the server is contacted.
    ''' </summary>
    Private Sub tv_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles tv.AfterLabelEdit

        'Verify
        If e.Label = "" Then Exit Sub

        'UPDATE DATABASE
        Me.Cursor = Cursors.WaitCursor
        Dim classID As String = tv.SelectedNode.Tag
        Dim objWeb As New Web
        objWeb.Action = "QRStations"
        objWeb.ExtraArgs = "&QRAction=RenameClass&Class=" + classID + "&ClassName=" + Uri.EscapeDataString(e.Label)
        objWeb.ConnectToWebServer()
        If Not objWeb.result Then
            MsgBox(objWeb.serverMessage, MsgBoxStyle.Exclamation)
            objWeb = Nothing
            ' Cancelling the edit keeps the old text on the node, so the tree still matches the
            ' model and the server.
            e.CancelEdit = True
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        'UPDATE FORM
        objWeb = Nothing
        ' `AfterLabelEdit` runs before the tree applies `e.Label`, so `e.Node.Text` is still the
        ' old name. This moves the model entry to the new name the node is about to show.
        qrClasses.RenameZone(e.Node.Text, e.Label)
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Refills `lvClass` from the model for the chosen class. Selecting the root node leaves the
    ''' list empty.
    ''' </summary>
    Private Sub tv_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tv.AfterSelect

        'VERIFY
        If tv.SelectedNode Is Nothing Then Exit Sub

        'POPULATE
        lvClass.Items.Clear()
        If tv.SelectedNode.Equals(tv.Nodes(0)) Then Exit Sub

        lvClass.BeginUpdate()
        Dim i As Integer
        Dim lvItem As ListViewItem
        For i = 0 To qrClasses.StationCount(tv.SelectedNode.Text) - 1
            lvItem = lvClass.Items.Add(qrClasses.GetStationName(tv.SelectedNode.Text, i), 0)
            lvItem.Tag = qrClasses.GetStationID(tv.SelectedNode.Text, i)
        Next
        lvClass.EndUpdate()

    End Sub

    Private Sub tv_BeforeLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles tv.BeforeLabelEdit

        ' The root node is only a container, so renaming it is blocked.
        If e.Node.Equals(tv.Nodes(0)) Then e.CancelEdit = True

    End Sub

    ''' <summary>
    ''' Any plain left-side click starts a drag. Ctrl and Shift clicks exit first so that they still
    ''' extend the selection.
    ''' </summary>
    Private Sub lvAvailable_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvAvailable.MouseDown

        'LEAVE CTRL/SHIFT CLICKS TO NORMAL SELECTION
        If My.Computer.Keyboard.CtrlKeyDown Then Exit Sub
        If My.Computer.Keyboard.ShiftKeyDown Then Exit Sub

        'CAPTURE THE ITEM WHICH INITIATED THIS CLICK
        Dim objItem As ListViewItem = lvAvailable.GetItemAt(e.X, e.Y)
        If objItem Is Nothing Then Exit Sub

        'FORCE SELECT
        If objItem.Selected = False Then
            lvAvailable.SelectedItems.Clear()
            objItem.Selected = True
            lvAvailable.Refresh()
        End If

        'CAPTURE ALL SELECTED STATIONS
        Dim strData As String = "StationsAvailable"
        Dim i As Integer
        For i = 0 To lvAvailable.SelectedItems.Count - 1
            ' Builds `"StationsAvailable|id|name|id|name..."` from the current selection, which is
            ' the format `lvClass_DragDrop` parses.
            strData = strData & "|" & lvAvailable.SelectedItems(i).Tag & "|" & lvAvailable.SelectedItems(i).Text
        Next

        'DRAG+DROP
        lvAvailable.DoDragDrop(strData, DragDropEffects.Move)

    End Sub

    ''' <summary>
    ''' Same drag start as `lvAvailable_MouseDown`, but with the prefix "StationsSelected", which
    ''' `lvClass_DragDrop` refuses.
    ''' </summary>
    Private Sub lvZone_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvClass.MouseDown

        'LEAVE CTRL/SHIFT CLICKS TO NORMAL SELECTION
        If My.Computer.Keyboard.CtrlKeyDown Then Exit Sub
        If My.Computer.Keyboard.ShiftKeyDown Then Exit Sub

        'CAPTURE THE ITEM WHICH INITATED THIS CLICK
        Dim objItem As ListViewItem = lvClass.GetItemAt(e.X, e.Y)
        If objItem Is Nothing Then Exit Sub

        'FORCE SELECT
        If objItem.Selected = False Then
            lvClass.SelectedItems.Clear()
            objItem.Selected = True
            lvClass.Refresh()
        End If

        'CAPTURE ALL SELECTED STATIONS
        Dim strData As String = "StationsSelected"
        Dim i As Integer
        For i = 0 To lvClass.SelectedItems.Count - 1
            strData = strData & "|" & lvClass.SelectedItems(i).Tag & "|" & lvClass.SelectedItems(i).Text
        Next

        'DRAG+DROP
        lvClass.DoDragDrop(strData, DragDropEffects.Move)

    End Sub

    ''' <summary>
    ''' Delete on a class node asks for confirmation, then deletes the class on the server. Next it
    ''' copies the class's stations from the model back into `lvAvailable`. Only after that copy
    ''' does it drop the class from the model and the tree, because `Remove(name)` would leave
    ''' nothing to copy.
    ''' </summary>
    Private Sub tv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tv.KeyDown

        If tv.SelectedNode Is Nothing Then Exit Sub
        If e.KeyCode <> Keys.Delete Then Exit Sub
        If tv.SelectedNode.Equals(tv.Nodes(0)) Then Exit Sub

        'DELETE QR CLASS
        Dim classID As String = tv.SelectedNode.Tag
        Dim name As String = tv.SelectedNode.Text
        Dim strAns As String = ""
        ' `MsgBox` returns a `MsgBoxResult`, whose Yes/No values equal those of `DialogResult`, so
        ' the cast compares correctly.
        Dim Ans As DialogResult = CType(MsgBox("Are you sure you wish to delete the ticket class: " + name + "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo), DialogResult)
        If Ans = Windows.Forms.DialogResult.No Then Exit Sub

        'DATABASE CHANGE
        Me.Cursor = Cursors.WaitCursor
        Dim objWeb As New Web
        objWeb.Action = "QRStations"
        objWeb.ExtraArgs = "&QRAction=DeleteClass&Class=" + classID
        objWeb.ConnectToWebServer()
        If Not objWeb.result Then
            MsgBox(objWeb.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        'UPDATE FORM
        objWeb = Nothing
        lvClass.Items.Clear()
        lvAvailable.BeginUpdate()
        Dim i As Integer
        Dim lvItem As ListViewItem
        For i = 0 To qrClasses.StationCount(name) - 1
            lvItem = lvAvailable.Items.Add(qrClasses.GetStationName(name, i), 0)
            lvItem.Tag = qrClasses.GetStationID(name, i)
        Next
        lvAvailable.EndUpdate()
        qrClasses.Remove(name)
        tv.SelectedNode.Remove()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Ctrl+A selects all items and returns before the selection check. Delete unlinks the selected
    ''' stations after a confirmation whose wording depends on whether one or several are selected.
    ''' </summary>
    Private Sub lvZone_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvClass.KeyDown

        'INITIALIZE
        Dim i As Integer
        Dim strData As String
        Dim strClass As String
        Dim Ans As DialogResult
        Dim X As Integer

        'HANDLE DIFFERENT KEYS SELECT
        If e.KeyCode = Keys.A Then
            If e.Control = True Then
                e.Handled = True
                e.SuppressKeyPress = True
                X = lvClass.Items.Count - 1
                For i = 0 To X
                    lvClass.Items(i).Selected = True
                Next
                Exit Sub
            End If
        End If

        'HANDLE ITEMS SELECTED
        If lvClass.SelectedItems.Count = 0 Then Exit Sub

        'HANDLE DIFFERENT KEYS
        If e.KeyCode = Keys.Delete Then

            strData = ""
            strClass = ""
            Dim p As String = ""

            If lvClass.SelectedItems.Count = 1 Then
                strClass = lvClass.SelectedItems(0).Text
                Ans = CType(MsgBox("Are you sure you wish to unlink the station: " + strClass + "?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question), DialogResult)
            Else
                Ans = CType(MsgBox("Are you sure you wish to unlink these stations?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question), DialogResult)
            End If
            If Ans = Windows.Forms.DialogResult.No Then Exit Sub

            'DATABASE CHANGE
            Me.Cursor = Cursors.WaitCursor
            ' Only station ids are sent, joined by "|", for example `"12|15"`. No class id is part
            ' of the request.
            For i = 0 To lvClass.SelectedItems.Count - 1
                strData = strData & p & lvClass.SelectedItems(i).Tag
                p = "|"
            Next
            Dim objWeb As New Web
            objWeb.Action = "QRStations"
            objWeb.ExtraArgs = "&QRAction=UnlinkClass&Stations=" & strData
            objWeb.ConnectToWebServer()
            If Not objWeb.result Then
                MsgBox(objWeb.serverMessage, MsgBoxStyle.Exclamation)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            'UPDATE FORM
            objWeb = Nothing
            lvClass.BeginUpdate()
            ' The loop runs from the last selected index down to 0. Each `Remove` shrinks
            ' `SelectedItems`, so the indices still to visit stay valid. Each station goes back to
            ' `lvAvailable` and leaves the model entry of the selected class.
            For i = lvClass.SelectedItems.Count - 1 To 0 Step -1
                Dim lvItem As ListViewItem = lvAvailable.Items.Add(lvClass.SelectedItems(i).Text, 0)
                lvItem.Tag = lvClass.SelectedItems(i).Tag
                qrClasses.RemoveStation(tv.SelectedNode.Text, lvClass.SelectedItems(i).Tag)
                lvClass.SelectedItems(i).Remove()
            Next
            lvClass.EndUpdate()
            Me.Cursor = Cursors.Default

        End If

    End Sub

End Class
