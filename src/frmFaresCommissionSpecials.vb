''' <summary>
''' Each travel agent's commission on special fares, kept apart from its ordinary commission in
''' frmFaresCommissions. Each row's Tag holds the agent's contact ID.
''' </summary>
Public Class frmFaresCommissionSpecials

    Private lvwColumnSorter As ListViewColumnSorter

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The main Save menu is enabled only while this window is active and is turned off again when
    ''' it deactivates.
    ''' </summary>
    Private Sub frmFaresCommissionSpecials_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        frmMain.mnuSave.Enabled = True
    End Sub

    Private Sub frmFaresCommissionSpecials_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        frmMain.mnuSave.Enabled = False
    End Sub

    Private Sub frmFaresCommissionSpecials_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' A fresh sorter is made on each load and given to the list before any rows are added, so
        ' column clicks always have a sorter to change.
        lvwColumnSorter = New ListViewColumnSorter
        Me.lv.ListViewItemSorter = Me.lvwColumnSorter
        lv.Items.Clear()
        Dim web As New Web
        Dim results As String

        web.Action = "TravelAgentFares"
        web.ExtraArgs = "&TAAction=ListSpecialCommissions"
        web.ConnectToWebServer()
        ' On a failed request the list stays empty, because it was cleared above.
        If web.result = False Then
            MsgBox(web.serverMessage, vbExclamation)
            Exit Sub
        End If
        results = web.serverMessage
        web = Nothing
        ' An empty reply leaves the list empty; splitting it would give one blank line and no name
        ' or commission fields.
        If results = "" Then
            Exit Sub
        End If

        ' One agent per line: ID|name|commission, the commission blank when none is set; "12|Agent
        ' A|7.5" becomes the row "Agent A" with "7.5 %" and Tag "12".
        Dim x() As String = results.Split(Chr(10))
        Dim i As Integer
        Dim y() As String
        Dim l As ListViewItem

        lv.BeginUpdate()
        For i = 0 To x.GetUpperBound(0)
            y = x(i).Split(Chr(124))
            ' The name is used as both the item key and its text, with image 0.
            l = lv.Items.Add(y(1), y(1), 0)
            If y(2).Trim <> "" Then
                l.SubItems.Add(y(2) & " %")
            Else
                l.SubItems.Add("")
            End If
            l.Tag = y(0)
            l.BackColor = System.Drawing.Color.Azure
        Next
        lv.EndUpdate()
    End Sub

    ''' <summary>
    ''' Clicking the sorted column again flips its order; clicking another column sorts that one
    ''' ascending.
    ''' </summary>
    Private Sub lv_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lv.ColumnClick
        ' Determine if clicked column is already the column that is being sorted.
        If (e.Column = lvwColumnSorter.SortColumn) Then
            ' Reverse the current sort direction for this column.
            If (lvwColumnSorter.Order = SortOrder.Ascending) Then
                lvwColumnSorter.Order = SortOrder.Descending
            Else
                lvwColumnSorter.Order = SortOrder.Ascending
            End If
        Else
            ' Set the column number that is to be sorted; default to ascending.
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = SortOrder.Ascending
        End If

        ' Perform the sort with these new sort options.
        Me.lv.Sort()
    End Sub

    Private Sub updateFare()
        If lv.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Dim percent As String

        'pass the current commission to the edit dialog
        If lv.SelectedItems(0).SubItems(1).Text = "" Then
            remoteID = ""
        Else
            ' The cell reads like "7.5 %", so the text before the space, "7.5", is what the dialog
            ' gets through remoteID.
            Dim data() As String = lv.SelectedItems(0).SubItems(1).Text.Split(Chr(32))
            remoteID = data(0)
        End If

        ' Cancel leaves the row as it was and sends nothing to the server.
        If frmFaresCommissionsAdd.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        percent = frmFaresCommissionsAdd.txtPercent.Text
        ' An empty entry is sent as "Clear" so the server drops the special commission.
        If percent = "" Then
            percent = "Clear"
        End If

        Dim web As New Web

        web.Action = "TravelAgentFares"
        web.ExtraArgs = "&TAAction=UpdateSpecialCommission" & _
                        "&TravelAgent=" & lv.SelectedItems(0).Tag & _
                        "&Commission=" & percent
        web.ConnectToWebServer()
        ' If the server refuses, the cell keeps its old figure.
        If web.result = False Then
            MsgBox(web.serverMessage, vbExclamation)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        web = Nothing

        ' The cell is rewritten locally in the same "7.5 %" form the load uses, rather than
        ' reloading the whole list.
        If percent <> "Clear" Then
            lv.SelectedItems(0).SubItems(1).Text = percent & " %"
        Else
            lv.SelectedItems(0).SubItems(1).Text = ""
        End If

        ' Reached only after the server has accepted the change.
        faresHaveChanged()

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub lv_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.DoubleClick
        updateFare()
    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        updateFare()
    End Sub

    ''' <summary>
    ''' Tag holds the agent's contact ID, so a second add for the same ID is ignored; a new agent
    ''' starts with no commission.
    ''' </summary>
    Public Sub remoteAddAgent(ByVal aID As String, ByVal aName As String)
        Dim i As Integer
        Dim l As ListViewItem

        For i = 0 To lv.Items.Count - 1
            If lv.Items(i).Tag = aID Then
                ' agent already on the list
                Exit Sub
            End If
        Next

        'add to the listview
        l = lv.Items.Add(aName, aName, 0)
        l.SubItems.Add("")
        l.Tag = aID
        l.BackColor = System.Drawing.Color.Azure
    End Sub

    ''' <summary>
    ''' Only the first row with this ID is renamed, and nothing happens when the agent is not
    ''' listed.
    ''' </summary>
    Public Sub remoteRenameAgent(ByVal aID As String, ByVal aName As String)
        Dim i As Integer

        For i = 0 To lv.Items.Count - 1
            If lv.Items(i).Tag = aID Then
                lv.Items(i).Text = aName
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Removes the first row with this ID; an unknown ID changes nothing.
    ''' </summary>
    Public Sub remoteDeleteAgent(ByVal aID As String)
        Dim i As Integer

        For i = 0 To lv.Items.Count - 1
            If lv.Items(i).Tag = aID Then
                lv.Items(i).Remove()
                Exit For
            End If
        Next
    End Sub

    Public Sub saveListView(ByVal fileName As String)
        Me.Cursor = Cursors.WaitCursor

        ' The rows are written in their current display order, which follows any column sort.
        saveListViewContents(lv, fileName, "Travel Agents Commission Specials")

        Me.Cursor = Cursors.Default
    End Sub

End Class
