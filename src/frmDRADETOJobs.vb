''' <summary>
''' Shows one day's job manifest, fetched from a web server, in a sortable list view, and lets the
''' user move between days, refresh, edit or delete jobs. The shared daysMoved offset from today is
''' changed by the navigation handlers, and then both setDateLabel and loadManifest derive the date
''' from it, so the label and the list stay in step. secondCount counts timer ticks and is reset on
''' every load, so an automatic reload comes 300 ticks after the last load of any kind. Edit and
''' delete first check the open schedule-job form to avoid working on the same job twice, and a
''' delete also refreshes the unscheduled transfers form if it is open.
''' </summary>
Public Class frmDRADETOJobs
    ''' <summary>
    ''' Signed offset in days from today for the shown manifest, so -1 is yesterday and 0 is today.
    ''' </summary>
    Dim daysMoved As Integer
    ''' <summary>
    ''' Timer ticks since the last load. loadManifest resets it.
    ''' </summary>
    Dim secondCount As Integer
    Dim lvwColumnSorter As ListViewColumnSorter
    ' Sets/replaces listview contents with manifest information
    Public Sub loadManifest()

        ' The sorter is detached while items are added so the list is not re-sorted on every add.
        ' It is put back at the end, which sorts once by the current column.
        lv.Items.Clear()
        lv.ListViewItemSorter = Nothing

        ' Calculate the date from today
        Dim stringDate As String
        Dim aDate As Date = Today
        aDate = aDate.AddDays(daysMoved)
        ' A fixed day/month/year pattern with invariant culture keeps the separators and digits
        ' the same whatever the user's regional settings are.
        stringDate = aDate.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture) ' Always pass to web server require style

        Me.Cursor = Cursors.WaitCursor
        Dim oWeb As New Web
        oWeb.Action = "DRADETOJobs"
        oWeb.ExtraArgs = "&SubAction=ListJobs&ManifestDate=" + stringDate
        oWeb.ConnectToWebServer()
        ' On failure the list stays cleared and the server's message is shown.
        If Not oWeb.result Then
            MsgBox(oWeb.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' An empty reply means no jobs for that day, so the cleared list is left as it is.
        If oWeb.serverMessage = "" Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' The reply has one job per line-feed-separated line, with fields separated by pipes.
        ' Field 15 is always read, and field 17 is read unless field 12 is "A".
        Dim cArray() As String = oWeb.serverMessage.Split(Chr(10))
        lv.BeginUpdate()
        Dim c As Integer
        For c = 0 To cArray.GetUpperBound(0)
            Dim lvItem As ListViewItem
            Dim v() As String = cArray(c).Split("|"c) ' Each item holds an array of extracted values

            ' The visible text gets a leading space, but Tag keeps the bare job id that deleteJob
            ' and editJob send on.
            lvItem = lv.Items.Add(" " & v(0))
            lvItem.Tag = v(0) ' job id
            lvItem.SubItems.Add(v(9)) ' pickup time
            lvItem.SubItems.Add(v(10)) ' completion time
            lvItem.SubItems.Add(v(5)) ' station
            lvItem.SubItems.Add(v(14)) ' suburb
            lvItem.SubItems.Add(v(13)) ' party name
            lvItem.SubItems.Add(v(6)) ' zone
            lvItem.SubItems.Add(v(7)) ' stops
            lvItem.SubItems.Add(v(8)) ' pax
            lvItem.SubItems.Add(v(3)) ' car type
            lvItem.SubItems.Add("$ " & v(11)) ' charge
            ' Picks the status icon. Field 12 "A" gives image 1. Otherwise field 17 decides: empty
            ' gives red, "1" amber and "2" green, and any other value leaves the default image.
            If v(12) = "A" Then
                lvItem.ImageIndex = 1
            Else
                If v(17) = "" Then
                    lvItem.ImageIndex = 2 ' Red
                Else
                    If v(17) = "1" Then
                        lvItem.ImageIndex = 3 ' Amber
                    Else
                        If v(17) = "2" Then
                            lvItem.ImageIndex = 4 ' Green
                        End If
                    End If

                End If
            End If
            ' The yellow check comes after the taxi check, so a taxi row flagged "Y" in field 15
            ' ends up yellow.
            If v(2) = "Taxi" Then
                lvItem.BackColor = Color.Wheat
            End If
            If v(15) = "Y" Then
                lvItem.BackColor = Color.Yellow
            End If

        Next
        ' Reset here so that manual loads also restart the wait before the timer's next reload.
        secondCount = 0
        lv.ListViewItemSorter = lvwColumnSorter
        lv.EndUpdate()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clicking the same column again flips the order. Clicking a new column sorts it ascending.
    ''' </summary>
    Private Sub lv_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lv.ColumnClick
        ' Determine whether the column is the same as the last column clicked.
        If e.Column = lvwColumnSorter.SortColumn Then
            ' Reverse the current sort direction for this column.
            If lvwColumnSorter.Order = SortOrder.Ascending Then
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
        lv.Sort()

    End Sub


    Private Sub frmDRADETOJobs_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The main form's Save menu is enabled only while this form is the active one.
        frmMain.mnuSave.Enabled = True
    End Sub

    Private Sub frmDRADETOJobs_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        frmMain.mnuSave.Enabled = False
    End Sub

    Private Sub frmDRADETOJobs_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Create an instance of "Sort" for the listview column header sorting.
        lvwColumnSorter = New ListViewColumnSorter
        lv.ListViewItemSorter = lvwColumnSorter

        daysMoved = 0
        setDateLabel()
        loadManifest()
        secondCount = 0
    End Sub
    Private Sub setDateLabel()
        Dim d As Date
        d = Today
        d = d.AddDays(daysMoved)
        ' Uses the current culture's long date format, unlike the invariant string sent to the
        ' server.
        labDate.Text = d.ToLongDateString

    End Sub
    Private Sub cmdThisWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdThisWeek.Click
        Me.Cursor = Cursors.WaitCursor
        daysMoved = 0
        setDateLabel()
        loadManifest()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub cmdLastWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLastWeek.Click
        Me.Cursor = Cursors.WaitCursor
        ' Moves one day, not one week: for example, 0 becomes -1 and the manifest shows yesterday.
        daysMoved -= 1
        setDateLabel()
        loadManifest()
        Me.Cursor = Cursors.Default


    End Sub

    Private Sub cmdNextWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNextWeek.Click
        Me.Cursor = Cursors.WaitCursor
        daysMoved += 1
        setDateLabel()
        loadManifest()
        Me.Cursor = Cursors.Default


    End Sub

    Private Sub cmdDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate.Click
        ' Pick a new date
        Dim stringDate As String
        If frmReservationManifestDate.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        stringDate = frmReservationManifestDate.txtDate.Text
        Me.Cursor = Cursors.WaitCursor
        ' Turns the picked date into an offset, so a date three days ahead gives daysMoved = 3.
        ' CDate parses the text with the current culture.
        daysMoved = DateDiff(DateInterval.Day, Today.Date, CDate(stringDate))
        setDateLabel()
        loadManifest()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Refresh the list periodically to report the current status throughout the day.
        secondCount += 1
        ' Each tick adds one, and the reload happens on the 300th tick since the last load.
        If secondCount < 300 Then
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        loadManifest()
        Me.Cursor = Cursors.Default
        secondCount = 0
    End Sub
    Public Sub saveListView(ByVal fileName As String)
        Me.Cursor = Cursors.WaitCursor
        ' The saved title is built from the long date shown in the label.
        General.saveListViewContents(lv, fileName, "Jalnonia Connect Jobs for " + labDate.Text)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        deleteJob()

    End Sub

    Private Sub deleteJob()
        If lv.SelectedItems.Count = 0 Then Exit Sub
        Dim c As Integer = 0
        Dim i As Integer
        Dim result As DialogResult

        'is same job open in schedule?
        c = 0
        ' Looks for an open schedule-job form by type, then asks its default instance whether it
        ' holds the selected job. If it does, the delete is refused.
        For i = 0 To My.Application.OpenForms.Count - 1
            If TypeOf My.Application.OpenForms.Item(i) Is frmDRADETOScheduleJob Then
                If frmDRADETOScheduleJob.checkExists(lv.SelectedItems(0).Tag) Then
                    MsgBox("This job can not be deleted whilst it is open on the schedule window!", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
            End If
        Next


        ' Only an explicit No stops here.
        result = MsgBox("Are you sure you wish to delete this job?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If result = Windows.Forms.DialogResult.No Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        Dim oWeb As New Web
        oWeb.Action = "DRADETOJobs"
        ' The job id stored in the item's Tag is sent to the server as ATCID.
        oWeb.ExtraArgs = "&SubAction=DeleteJob&ATCID=" & lv.SelectedItems(0).Tag
        oWeb.ConnectToWebServer()

        If Not oWeb.result Then
            MsgBox(oWeb.serverMessage, MsgBoxStyle.Exclamation)
            oWeb = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' The row is removed locally only after the server reports success, without reloading the
        ' whole manifest.
        lv.SelectedItems(0).Remove()
        Me.Cursor = Cursors.Default

        ' Reloads the unscheduled transfers form, if it is open, so it reflects the deletion.
        For i = 0 To My.Application.OpenForms.Count - 1
            If TypeOf My.Application.OpenForms.Item(i) Is frmDRADETOUnscheduledTransfers Then
                frmDRADETOUnscheduledTransfers.loadManifest()
                Exit For
            End If
        Next
    End Sub

    Private Sub lv_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.DoubleClick
        editJob()
    End Sub

    Private Sub lv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lv.KeyDown
        ' Only the Delete key acts; every other key is ignored.
        If e.KeyCode <> Keys.Delete Then
            Exit Sub
        End If
        deleteJob()

    End Sub
    Private Sub editJob()
        If lv.SelectedItems.Count = 0 Then Exit Sub

        Dim c As Integer = 0


        ' Check to see if frmDRADETOScheduleJob is open already

        For c = 0 To My.Application.OpenForms.Count - 1
            ' If the schedule form is already open, the same job is brought to the front and a
            ' different job is refused. In both cases the method stops so the open form is not
            ' reloaded.
            If TypeOf My.Application.OpenForms.Item(c) Is frmDRADETOScheduleJob Then
                If frmDRADETOScheduleJob.checkExists(lv.SelectedItems(0).Tag) Then
                    frmDRADETOScheduleJob.BringToFront()
                Else
                    MsgBox("This job can not be edited whilst the schedule window is open!", MsgBoxStyle.Exclamation)
                End If
                Exit Sub
            End If
        Next

        ' Otherwise the default instance opens as a child of the main window, and then loads the
        ' selected job by its id.
        frmDRADETOScheduleJob.MdiParent = frmMain

        frmDRADETOScheduleJob.Show()
        frmDRADETOScheduleJob.BringToFront()
        frmDRADETOScheduleJob.loadJob(lv.SelectedItems(0).Tag)
    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        editJob()

    End Sub

End Class
