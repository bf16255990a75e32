''' <summary>
''' Shows charges grouped by type: each child node of the tree carries a type in its Tag, and each
''' list row carries a charge ID in its Tag. On load the server returns one flag per type, and the
''' form marks the nodes that have charges with image 1. Selecting a node fetches that type's
''' charges into the list. New and edit both collect values from the frmOperatorConnectAdd dialog,
''' and delete asks for confirmation first. After each server call succeeds, the list and node
''' images are updated locally rather than reloaded. The main menu's save item is enabled only while
''' this form is active, and saveListView writes the list to a file.
''' </summary>
Public Class frmOperatorConnect

    Private Sub cmdDelete_Click(sender As Object, e As EventArgs) Handles cmdDelete.Click
        deleteFare()
    End Sub

    Private Sub cmdClose_Click(sender As Object, e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Paired with Deactivate below, so the save item in the main menu is enabled only while this
    ''' form has focus.
    ''' </summary>
    Private Sub Me_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        frmMain.mnuSave.Enabled = True
    End Sub

    Private Sub Me_Deactivate(sender As Object, e As EventArgs) Handles Me.Deactivate
        frmMain.mnuSave.Enabled = False
    End Sub

    ''' <summary>
    ''' The reply is split on line feeds, and each value other than "0" marks the matching child
    ''' node with image 1. Only elements 0, 1 and 3 are read, for the first, second and third child
    ''' nodes, so the reply needs at least four lines. For example, a reply of "2", "0", "x", "5"
    ''' marks the first and third nodes.
    ''' </summary>
    Private Sub Me_Load(sender As Object, e As EventArgs) Handles Me.Load
        Dim _web As Web
        Dim postbackvalues() As String

        lv.Items.Clear()

        _web = New Web
        _web.Action = "OperatorCharges"
        _web.ExtraArgs = "&SubAction=ACListItems"
        _web.ConnectToWebServer()

        If Not _web.result Then
            MsgBox(_web.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' A trailing line feed in the reply would add an empty last element here.
        postbackvalues = _web.serverMessage.Split(vbLf)
        _web = Nothing

        If postbackvalues(0) <> "0" Then
            tv.Nodes(0).Nodes(0).ImageIndex = 1
            tv.Nodes(0).Nodes(0).SelectedImageIndex = 1
        End If

        If postbackvalues(1) <> "0" Then
            tv.Nodes(0).Nodes(1).ImageIndex = 1
            tv.Nodes(0).Nodes(1).SelectedImageIndex = 1
        End If

        If postbackvalues(3) <> "0" Then
            tv.Nodes(0).Nodes(2).ImageIndex = 1
            tv.Nodes(0).Nodes(2).SelectedImageIndex = 1
        End If

        ' Expands the root node so that its first child can be seen.
        tv.Nodes(0).Nodes(0).EnsureVisible()

    End Sub

    ''' <summary>
    ''' Loads the charges for the type held in the selected node's Tag, clearing the list first, so
    ''' a failed call leaves the list empty.
    ''' </summary>
    Private Sub tv_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tv.AfterSelect
        Dim _web As Web
        Dim postbackvalues() As String
        Dim _item() As String
        Dim listitem As ListViewItem

        Dim i As Integer

        If tv.SelectedNode Is Nothing Then
            Exit Sub
        End If

        lv.Items.Clear()

        ' The root node holds no charges, so selecting it only clears the list.
        If tv.SelectedNode.Equals(tv.Nodes(0)) Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        _web = New Web
        _web.Action = "OperatorCharges"
        _web.ExtraArgs = "&SubAction=ACListCharges" & "&Type=" & tv.SelectedNode.Tag
        _web.ConnectToWebServer()

        If Not _web.result Then
            MsgBox(_web.serverMessage, MsgBoxStyle.Exclamation)
            _web = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' An empty reply means there are no charges. Returning here matters, because splitting ""
        ' gives one empty element, and reading _item(1) from it would throw.
        If _web.serverMessage = "" Then
            _web = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        postbackvalues = _web.serverMessage.Split(vbLf)
        _web = Nothing

        ' Each line is pipe-delimited and needs at least 17 fields: 0 is the ID stored in Tag, 1
        ' and 2 are the dates, 3 is the amount, and 16 is the flag. For example,
        ' "42|a|b|10.00|...|Y" becomes the row " a", "b", "$ 10.00" with Tag 42 and an Azure
        ' background.
        For i = 0 To postbackvalues.GetUpperBound(0)
            _item = postbackvalues(i).Split("|")
            listitem = lv.Items.Add(" " & _item(1))
            listitem.SubItems.Add(_item(2))
            listitem.SubItems.Add("$ " & _item(3))
            listitem.Tag = _item(0)

            ' Only "Y" gives Azure, and any other value gives BlanchedAlmond. Rows added by cmdNew
            ' are always Azure.
            If _item(16) = "Y" Then
                listitem.BackColor = Color.Azure
            Else
                listitem.BackColor = Color.BlanchedAlmond
            End If

        Next


        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Deletes the first selected charge by its Tag ID. The row is removed only after the server
    ''' succeeds. When the list becomes empty, the node switches to image 2.
    ''' </summary>
    Private Sub deleteFare()
        Dim _web As Web
        Dim ret As DialogResult

        ' Without a selection this does nothing, which covers both the button and the Delete key.
        If lv.SelectedItems.Count = 0 Then Exit Sub
        ret = MsgBox("Are you sure you wish to delete this charge?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo)
        If ret = Windows.Forms.DialogResult.No Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        _web = New Web
        _web.Action = "OperatorCharges"
        _web.ExtraArgs = "&SubAction=DeleteCharge" & "&Charge=" & lv.SelectedItems(0).Tag
        _web.ConnectToWebServer()

        If Not _web.result Then
            MsgBox(_web.serverMessage, MsgBoxStyle.Exclamation)
        Else
            lv.SelectedItems(0).Remove()
            If lv.Items.Count = 0 Then
                tv.SelectedNode.ImageIndex = 2
                tv.SelectedNode.SelectedImageIndex = 2
            End If
        End If

        _web = Nothing

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Before opening the dialog, General.remoteID is set to the selected charge's ID, whereas
    ''' cmdNew sets it to "". On success the row is rewritten in place, using the same column layout
    ''' as AfterSelect.
    ''' </summary>
    Private Sub updateFare()
        Dim _web As Web
        Dim sDate As String
        Dim eDate As String
        Dim zone1 As String
        Dim zone2 As String
        Dim zone3 As String
        Dim zone4 As String
        Dim double1 As String
        Dim double3 As String
        Dim double2 As String
        Dim double4 As String
        Dim triple As String
        Dim driveThrough1 As String
        Dim driveThrough2 As String
        Dim driveThrough3 As String
        Dim driveThrough4 As String

        Dim ret As DialogResult

        If lv.SelectedItems.Count = 0 Then Exit Sub

        General.remoteID = lv.SelectedItems(0).Tag
        ret = frmOperatorConnectAdd.ShowDialog()
        If ret = Windows.Forms.DialogResult.Cancel Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        sDate = frmOperatorConnectAdd.txtStartDate.Text
        eDate = frmOperatorConnectAdd.txtEndDate.Text
        zone1 = frmOperatorConnectAdd.txtZone1.Text
        ' Only Zone1 is entered. The same value is sent for Zone2, Double1, Double2, Triple,
        ' DriveThrough1 and DriveThrough2, and every third and fourth variant is fixed at "0". For
        ' example, entering 25 sends Zone1=25 and Zone2=25, with Zone3=0.
        zone2 = zone1
        zone3 = "0"
        zone4 = "0"

        double1 = zone1
        double2 = zone1
        double3 = "0"
        double4 = "0"

        triple = zone1

        driveThrough1 = zone1
        driveThrough2 = zone1
        driveThrough3 = "0"
        driveThrough4 = "0"

        Me.Cursor = Cursors.WaitCursor

        _web = New Web
        _web.Action = "OperatorCharges"
        ' The dialog text is appended to the query exactly as typed.
        _web.ExtraArgs = "&SubAction=ACUpdateCharge&Charge=" & General.remoteID & "&StartDate=" & sDate & "&EndDate=" & eDate & "&Zone1=" & zone1 & "&Zone2=" & zone2 _
            & "&Double1=" & double1 & "&Double2=" & double2 & "&Triple=" & triple & "&DriveThrough1=" & driveThrough1 & "&DriveThrough2=" & driveThrough2 _
            & "&Zone3=" & zone3 & "&Zone4=" & zone4 & "&Double3=" & double3 & "&Double4=" & double4 & "&DriveThrough3=" & driveThrough3 & "&DriveThrough4=" & driveThrough4

        _web.ConnectToWebServer()

        If Not _web.result Then
            MsgBox(_web.serverMessage, MsgBoxStyle.Exclamation)
        Else
            ' The same three columns that AfterSelect fills: start date, end date and amount with
            ' a "$ " prefix.
            lv.SelectedItems(0).Text = " " & sDate
            lv.SelectedItems(0).SubItems(1).Text = eDate
            lv.SelectedItems(0).SubItems(2).Text = "$ " & zone1
        End If

        _web = Nothing
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub lv_DoubleClick(sender As Object, e As EventArgs) Handles lv.DoubleClick
        updateFare()
    End Sub

    Private Sub cmdEdit_Click(sender As Object, e As EventArgs) Handles cmdEdit.Click
        updateFare()
    End Sub

    ''' <summary>
    ''' Adds a charge to the selected type and rejects both no selection and the root node. On
    ''' success the server reply is the new charge's ID.
    ''' </summary>
    Private Sub cmdNew_Click(sender As Object, e As EventArgs) Handles cmdNew.Click
        Dim _web As Web
        Dim ret As DialogResult
        Dim sDate As String
        Dim eDate As String
        Dim zone1 As String
        Dim zone2 As String
        Dim zone3 As String
        Dim zone4 As String
        Dim double1 As String
        Dim double2 As String
        Dim double3 As String
        Dim double4 As String
        Dim triple As String
        Dim driveThrough1 As String
        Dim driveThrough2 As String
        Dim driveThrough3 As String
        Dim driveThrough4 As String

        General.remoteID = ""

        If tv.SelectedNode Is Nothing Then
            ' The same message is shown for no selection and for the root node.
            MsgBox("Select an Jalnonia Direct car type to add charges to!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If tv.SelectedNode.Equals(tv.Nodes(0)) Then
            MsgBox("Select an Jalnonia Direct car type to add charges to!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ret = frmOperatorConnectAdd.ShowDialog()
        If ret = Windows.Forms.DialogResult.Cancel Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        sDate = frmOperatorConnectAdd.txtStartDate.Text
        eDate = frmOperatorConnectAdd.txtEndDate.Text
        zone1 = frmOperatorConnectAdd.txtZone1.Text
        zone2 = zone1
        zone3 = "0"
        zone4 = "0"

        double1 = zone1
        double2 = zone1
        double3 = "0"
        double4 = "0"

        triple = zone1

        driveThrough1 = zone1
        driveThrough2 = zone1
        driveThrough3 = "0"
        driveThrough4 = "0"

        Me.Cursor = Cursors.WaitCursor

        _web = New Web
        _web.Action = "OperatorCharges"
        _web.ExtraArgs = "&SubAction=ACAddCharge&Type=" & tv.SelectedNode.Tag & "&StartDate=" & sDate & "&EndDate=" & eDate & "&Zone1=" & zone1 & "&Zone2=" & zone2 _
            & "&Double1=" & double1 & "&Double2=" & double2 & "&Triple=" & triple & "&DriveThrough1=" & driveThrough1 & "&DriveThrough2=" & driveThrough2 _
            & "&Zone3=" & zone3 & "&Zone4=" & zone4 & "&Double3=" & double3 & "&Double4=" & double4 & "&DriveThrough3=" & driveThrough3 & "&DriveThrough4=" & driveThrough4
        _web.ConnectToWebServer()

        If Not _web.result Then
            MsgBox(_web.serverMessage, MsgBoxStyle.Exclamation)
        Else
            Dim listitem As ListViewItem
            Dim id As String

            ' The returned ID goes into the row's Tag, so later edits and deletes target this
            ' charge without a reload.
            id = _web.serverMessage
            listitem = lv.Items.Add(" " & sDate)
            listitem.SubItems.Add(eDate)
            listitem.SubItems.Add("$ " & zone1)
            listitem.Tag = id
            listitem.BackColor = Color.Azure

            ' Marks the type as having charges, the reverse of the image 2 that deleteFare sets
            ' when the list empties.
            tv.SelectedNode.ImageIndex = 1
            tv.SelectedNode.SelectedImageIndex = 1
        End If

        _web = Nothing

        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' The Delete key and the delete button share deleteFare, including its confirmation prompt.
    ''' </summary>
    Private Sub lv_KeyDown(sender As Object, e As KeyEventArgs) Handles lv.KeyDown
        If e.KeyCode = Keys.Delete Then
            deleteFare()
        End If
    End Sub

    ''' <summary>
    ''' Passes the list to General.saveListViewContents with a fixed title, showing the wait cursor
    ''' for the duration.
    ''' </summary>
    Public Sub saveListView(ByVal fileName As String)
        Me.Cursor = Cursors.WaitCursor
        General.saveListViewContents(lv, fileName, "Jalnonia Connect Operator Charges")
        Me.Cursor = Cursors.Default
    End Sub


End Class
