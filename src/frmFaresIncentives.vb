''' <summary>
''' Manages travel agent incentives against a web server. A tree lists agents under one root node,
''' and a list view shows the selected agent's incentives. Every server exchange builds a new Web
''' object with the action "TravelAgentFares" plus a TAAction query fragment. Replies arrive in
''' serverMessage as rows split by Chr(10), with fields split by "|". Loading fills the tree and
''' selecting an agent fills the list; add, edit and delete each send one request and then update
''' the list locally instead of reloading it. Public callbacks let other code keep the agent tree in
''' step.
''' </summary>
Public Class frmFaresIncentives

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        deleteIncentive()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click

        Me.Close()

    End Sub

    Private Sub frmFaresIncentives_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Paired with Deactivate below, so the main form's Save item is enabled only while this
        ' form is the active one.
        frmMain.mnuSave.Enabled = True

    End Sub

    Private Sub frmFaresIncentives_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        frmMain.mnuSave.Enabled = False

    End Sub

    Private Sub Me_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim webT As Web
        Dim result As String
        Dim resultSet() As String
        Dim rowSet() As String
        Dim i As Integer

        lv.Items.Clear()
        tv.Nodes.Clear()
        ' The root's key and text are both "Travel Agents". Handlers recognise it by comparing
        ' against tv.Nodes.Item(0), and every agent node is a direct child of it.
        tv.Nodes.Add("Travel Agents", "Travel Agents", 0, 0)

        webT = New Web()
        webT.Action = "TravelAgentFares"
        webT.ExtraArgs = "&TAAction=AgentIncentives"
        webT.ConnectToWebServer()
        If webT.result = False Then
            MsgBox(webT.serverMessage, vbExclamation)
        Else
            result = webT.serverMessage
            webT = Nothing
            ' An empty reply means there are no agents, so only the root is left.
            If result = "" Then Exit Sub

            ' Each row is ID|name|flag. Field 0 becomes the node Tag, field 1 is both the key and
            ' the text, and a flag of "0" gives icon 0 while anything else gives icon 1.
            resultSet = result.Split(Chr(10))
            For i = 0 To resultSet.GetUpperBound(0)
                rowSet = resultSet(i).Split("|")
                With tv.Nodes
                    Dim t As TreeNode
                    If rowSet(2) = "0" Then
                        t = .Item(0).Nodes.Add(rowSet(1), rowSet(1), 0, 0)
                    Else
                        t = .Item(0).Nodes.Add(rowSet(1), rowSet(1), 1, 1)
                    End If
                    t.Tag = rowSet(0)
                End With
            Next
            ' Scrolls to the first agent, which also expands the root. A non-empty reply means at
            ' least one child exists here.
            tv.Nodes(0).Nodes(0).EnsureVisible()
        End If


    End Sub


    Private Sub tv_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tv.AfterSelect
        Dim webT As Web
        Dim result As String
        Dim resultSet() As String
        Dim rowSet() As String
        Dim li As ListViewItem
        Dim i As Integer

        If tv.SelectedNode Is Nothing Then Exit Sub

        lv.Items.Clear()
        ' Selecting the root leaves the list empty, because incentives belong to individual
        ' agents.
        If tv.SelectedNode.Equals(tv.Nodes.Item(0)) Then Exit Sub

        Cursor = Cursors.WaitCursor

        webT = New Web()
        webT.Action = "TravelAgentFares"
        ' The agent ID held in the node Tag, set by Me_Load or remoteAddAgent, selects which
        ' incentives come back.
        webT.ExtraArgs = "&TAAction=ListIncentives&TravelAgent=" & tv.SelectedNode.Tag
        webT.ConnectToWebServer()
        If webT.result = False Then
            MsgBox(webT.serverMessage, vbExclamation)
            webT = Nothing
            Cursor = Cursors.Default
            Exit Sub
        Else
            result = webT.serverMessage
            webT = Nothing
            If result = "" Then
                Cursor = Cursors.Default
                Exit Sub
            End If
            ' Rows are ID|start|end|target|rebate|flag. The start date gets a leading space in the
            ' first column. The overlap checks read SubItems(0) and SubItems(1) as the start and
            ' end dates, so this column order must be kept.
            resultSet = result.Split(Chr(10))

            For i = 0 To resultSet.GetUpperBound(0)
                rowSet = resultSet(i).Split("|")
                li = lv.Items.Add(" " & rowSet(1))
                li.SubItems.Add(rowSet(2))
                li.SubItems.Add("$ " & rowSet(3))
                li.SubItems.Add(rowSet(4) & " %")
                li.Tag = rowSet(0)
                ' Flag "Y" gives Azure and anything else gives BlanchedAlmond. Rows added by
                ' cmdNew are always Azure.
                If rowSet(5) = "Y" Then
                    li.BackColor = Color.Azure
                Else
                    li.BackColor = Color.BlanchedAlmond
                End If

            Next
        End If

        Cursor = Cursors.Default
    End Sub

    Private Sub deleteIncentive()
        Dim resp As DialogResult
        Dim webT As Web

        ' Acts only on the first selected row, and asks for confirmation before any request is
        ' sent.
        If lv.SelectedItems.Count = 0 Then Exit Sub
        resp = MsgBox("Are you sure you wish to delete this incentive?", vbQuestion Or vbYesNo)
        If resp = Windows.Forms.DialogResult.No Then Exit Sub
        Cursor = Cursors.WaitCursor
        webT = New Web
        webT.Action = "TravelAgentFares"
        ' The row Tag holds the incentive ID, taken from field 0 or from the ID returned by the
        ' add request.
        webT.ExtraArgs = "&TAAction=DeleteIncentive&Incentive=" & lv.SelectedItems(0).Tag
        webT.ConnectToWebServer()
        If webT.result = False Then
            MsgBox(webT.serverMessage, vbExclamation)
            Cursor = Cursors.Default
            Exit Sub
        End If
        webT = Nothing
        ' The row is removed only after the server reports success.
        lv.SelectedItems(0).Remove()
        ' When the agent has no rows left, its node goes back to icon 0. This matches the icon
        ' Me_Load gives for a "0" flag and undoes the icon 1 set by cmdNew.
        If lv.Items.Count = 0 Then
            tv.SelectedNode.ImageIndex = 0
            tv.SelectedNode.SelectedImageIndex = 0
        End If
        Cursor = Cursors.Default
    End Sub

    Private Sub updateIncentive()
        Dim startD As String
        Dim endD As String
        Dim target As String
        Dim rebate As String
        Dim webT As Web

        If lv.SelectedItems.Count = 0 Then Exit Sub
        ' The selected incentive ID goes into General.remoteID before the shared dialog opens. The
        ' overlap loop compares against it to skip this row.
        General.remoteID = lv.SelectedItems(0).Tag
        If frmFaresIncentivesAdd.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor

        startD = frmFaresIncentivesAdd.txtStartDate.Text
        endD = frmFaresIncentivesAdd.txtEndDate.Text
        target = frmFaresIncentivesAdd.txtTarget.Text
        rebate = frmFaresIncentivesAdd.txtRebate.Text

        'Check to see if this incentive is not overlapping other Incentives
        Dim i As Integer
        Dim exitP As Boolean = False
        ' Two ranges overlap when each one starts on or before the other ends. Example: an
        ' existing row from day 10 to 20 blocks a new range from 15 to 25, since 15<=20 and
        ' 25>=10. A range from 21 to 25 passes, because 21<=20 is false. CDate accepts the leading
        ' space in the first column but throws on text it cannot parse, and And evaluates all four
        ' conversions.
        For i = 0 To lv.Items.Count - 1
            ' Skipping the row being edited lets an incentive keep or shift its own dates without
            ' colliding with its old range.
            If lv.Items(i).Tag <> General.remoteID Then
                Dim sdate As String = lv.Items(i).SubItems(0).Text
                Dim edate As String = lv.Items(i).SubItems(1).Text
                If CDate(startD) <= CDate(edate) And CDate(endD) >= CDate(sdate) Then
                    exitP = True
                End If
            End If
            If exitP = True Then
                MsgBox("The date range entered for this incentive overlaps with an existing incentive!" & vbCr & "This incentive will not be added!", MsgBoxStyle.Exclamation)
                Cursor = Cursors.Default
                Exit Sub
            End If
        Next

        Cursor = Cursors.WaitCursor
        webT = New Web
        webT.Action = "TravelAgentFares"
        ' The dialog's text values go into the query string exactly as typed.
        webT.ExtraArgs = "&TAAction=UpdateIncentive&Incentive=" & remoteID & "&StartDate=" & startD & "&EndDate=" & endD & "&Target=" & target & "&Rebate=" & rebate
        webT.ConnectToWebServer()
        If webT.result = False Then
            MsgBox(webT.serverMessage, vbExclamation)
            Cursor = Cursors.Default
            Exit Sub
        End If
        webT = Nothing
        ' Updates the visible row in place to match what was sent, keeping its Tag and background
        ' colour.
        lv.SelectedItems(0).Text = " " & startD
        lv.SelectedItems(0).SubItems(1).Text = endD
        lv.SelectedItems(0).SubItems(2).Text = "$ " & target
        lv.SelectedItems(0).SubItems(3).Text = rebate & " %"
        Cursor = Cursors.Default

    End Sub

    Private Sub lv_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.DoubleClick
        ' Double-clicking a row and the Edit button both lead to the same update path.
        updateIncentive()
    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        updateIncentive()
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        Dim startD As String
        Dim endD As String
        Dim target As String
        Dim rebate As String
        Dim webT As Web
        Dim newID As String
        Dim li As ListViewItem

        ' Clears remoteID before opening the dialog that updateIncentive also uses, so no earlier
        ' incentive ID is left in it.
        remoteID = ""
        If tv.SelectedNode Is Nothing Then
            MsgBox("Select a travel agent to add incentives to!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If tv.SelectedNode.Equals(tv.Nodes.Item(0)) Then
            MsgBox("Select a travel agent to add incentives to!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If frmFaresIncentivesAdd.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If
        Cursor = Cursors.WaitCursor

        startD = frmFaresIncentivesAdd.txtStartDate.Text
        endD = frmFaresIncentivesAdd.txtEndDate.Text
        target = frmFaresIncentivesAdd.txtTarget.Text
        rebate = frmFaresIncentivesAdd.txtRebate.Text


        'Check to see if this incentive is not overlapping other Incentives
        Dim i As Integer
        Dim exitP As Boolean = False
        ' Uses the same overlap test as updateIncentive, but checks every row, because the new
        ' incentive has no row yet.
        For i = 0 To lv.Items.Count - 1
            Dim sdate As String = lv.Items(i).SubItems(0).Text
            Dim edate As String = lv.Items(i).SubItems(1).Text
            If CDate(startD) <= CDate(edate) And CDate(endD) >= CDate(sdate) Then
                exitP = True
            End If
            If exitP = True Then
                MsgBox("The date range entered for this incentive overlaps with an existing incentive!" & vbCr & "This incentive will not be added!", MsgBoxStyle.Exclamation)
                Cursor = Cursors.Default
                Exit Sub
            End If
        Next


        Cursor = Cursors.WaitCursor
        webT = New Web
        webT.Action = "TravelAgentFares"
        webT.ExtraArgs = "&TAAction=AddIncentive&TravelAgent=" & tv.SelectedNode.Tag & "&StartDate=" & startD & "&EndDate=" & endD & "&Target=" & target & "&Rebate=" & rebate
        webT.ConnectToWebServer()
        If webT.result = False Then
            MsgBox(webT.serverMessage, vbExclamation)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' On success the reply is the new incentive's ID. It is kept as the row Tag so later edits
        ' and deletes can address this row.
        newID = webT.serverMessage
        webT = Nothing


        li = lv.Items.Add(" " & startD)
        li.SubItems.Add(endD)
        li.SubItems.Add("$ " & target)
        li.SubItems.Add(rebate & " %")
        li.Tag = newID
        li.BackColor = Color.Azure
        ' The agent now has at least one incentive, so its node switches to icon 1.
        tv.SelectedNode.ImageIndex = 1
        tv.SelectedNode.SelectedImageIndex = 1
        Cursor = Cursors.Default

    End Sub

    Private Sub lv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lv.KeyDown
        ' The Delete key gives the same confirm-and-delete path as the Delete button.
        If e.KeyCode = Keys.Delete Then
            deleteIncentive()
        End If
    End Sub

    'Public Callback functions

    Public Sub remoteAddAgent(ByVal aID As String, ByVal aName As String)
        Dim i As Integer
        ' An ID already in the tree is ignored, so repeated calls add only one node. New agents
        ' start with icon 0.
        For i = 0 To tv.Nodes(0).Nodes.Count - 1
            If tv.Nodes(0).Nodes(i).Tag = aID Then Exit Sub
        Next
        Dim t As TreeNode
        t = tv.Nodes(0).Nodes.Add(aName, aName, 0, 0)
        t.Tag = aID

    End Sub

    Public Sub remoteRenameAgent(ByVal aID As String, ByVal aName As String)
        Dim i As Integer
        ' Renames only the first node whose Tag matches. An unknown ID changes nothing.
        For i = 0 To tv.Nodes(0).Nodes.Count - 1
            If tv.Nodes(0).Nodes(i).Tag = aID Then
                tv.Nodes(0).Nodes(i).Text = aName
                Exit For
            End If
        Next
    End Sub

    Public Sub remoteDeleteAgent(ByVal aID As String)
        Dim i As Integer
        For i = 0 To tv.Nodes(0).Nodes.Count - 1
            If tv.Nodes(0).Nodes(i).Tag = aID Then
                ' If the removed agent is the selected one, the list is cleared first so its
                ' incentives do not stay on screen.
                If tv.Nodes(0).Nodes(i).IsSelected = True Then lv.Items.Clear()
                tv.Nodes(0).Nodes(i).Remove()
                Exit For
            End If
        Next

    End Sub

    'saveListView

    Public Sub saveListView(ByVal fileName As String)
        Cursor = Cursors.WaitCursor
        ' Writes the list view's current rows to fileName through General.saveListViewContents,
        ' with a title that includes the selected agent's name.
        General.saveListViewContents(lv, fileName, "Travel Agent Incentives - " & tv.SelectedNode.Text)
        Cursor = Cursors.Default
    End Sub

End Class
