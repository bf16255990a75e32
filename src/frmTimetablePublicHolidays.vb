''' <summary>
''' Keeps the public holiday dates and the trackwork dates (each with its Translink notice
''' address). Each row's Tag holds its server id.
''' </summary>
Public Class frmTimetablePublicHolidays

    ' The list that File > Save to Spreadsheet writes: the one last used.
    Private saveList As ListView

    ''' <summary>
    ''' Closing the window is all this does; nothing unsaved is held, because every add and delete
    ''' is sent to the server at once.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub Me_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' While this window is active the main window's Save item is enabled, and Deactivate turns
        ' it off again, so the item is only on while this window has focus.
        frmMain.mnuSave.Enabled = True
    End Sub

    Private Sub Me_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        frmMain.mnuSave.Enabled = False
    End Sub

    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set before either list is entered, so a save made straight after opening writes the
        ' public holidays.
        saveList = lv
        ' The two loads are independent: each clears its own list and reports its own failure, so
        ' a failed holiday request still lets the trackwork dates load.
        loadHolidays()
        loadTrackwork()
    End Sub

    Private Sub lv_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.Enter
        saveList = lv
    End Sub

    Private Sub lvTrackwork_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvTrackwork.Enter
        saveList = lvTrackwork
    End Sub

#Region "Public Holidays"

    Private Sub loadHolidays()
        Dim w As New Web
        Dim rows() As String
        Dim fields() As String
        Dim lvItem As ListViewItem

        ' Cleared before the request, so a failed request leaves an empty list rather than old
        ' rows.
        lv.Items.Clear()
        Me.Cursor = Cursors.WaitCursor

        w.Action = "Timetable"
        w.ExtraArgs = "&SubAction=ListPublicHolidays"
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' An empty reply means no holidays. Otherwise one per line: id|dd/MM/yyyy
        If w.serverMessage <> "" Then
            rows = w.serverMessage.Split(vbLf)
            For i As Integer = 0 To rows.GetUpperBound(0)
                fields = rows(i).Split("|"c)
                ' The row shows the date text and keeps the server id in Tag, which deleteHoliday
                ' later sends back.
                lvItem = lv.Items.Add(fields(1))
                lvItem.Tag = fields(0)
            Next
        End If

        w = Nothing
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdNewHoliday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewHoliday.Click
        Dim holidayDate As String
        Dim lvItem As ListViewItem

        If frmDate.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' The duplicate check below compares this text exactly, so it only catches a date written
        ' in the same dd/MM/yyyy form as the listed rows.
        holidayDate = remoteName

        ' Checking the rows already loaded stops a repeated date before any server call is made.
        For Each lvItem In lv.Items
            If lvItem.Text = holidayDate Then
                MsgBox(holidayDate & " is already a public holiday!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Next

        Me.Cursor = Cursors.WaitCursor

        Dim w As New Web
        w.Action = "Timetable"
        w.ExtraArgs = "&SubAction=AddPublicHoliday&HolidayDate=" & holidayDate
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The reply is the new holiday's id.
        lvItem = lv.Items.Add(holidayDate)
        lvItem.Tag = w.serverMessage
        ' The new row is added at the end and selected, so the user sees what was added.
        lvItem.Selected = True
        lvItem.EnsureVisible()

        w = Nothing
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub deleteHoliday()
        ' The Delete key and the button both end here; with nothing selected nothing happens, and
        ' only the first selected row is deleted.
        If lv.SelectedItems.Count = 0 Then Exit Sub

        If MsgBox("Are you sure you wish to delete this public holiday?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        Dim w As New Web
        w.Action = "Timetable"
        ' The Tag holds the id that was set when the row was loaded or added.
        w.ExtraArgs = "&SubAction=DeletePublicHoliday&HolidayID=" & CStr(lv.SelectedItems(0).Tag)
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
        Else
            ' The row is removed only after the server confirms, so after a failure the list still
            ' matches the server.
            lv.SelectedItems(0).Remove()
        End If

        w = Nothing
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdDeleteHoliday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteHoliday.Click
        deleteHoliday()
    End Sub

    Private Sub lv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lv.KeyDown
        If e.KeyCode = Keys.Delete Then deleteHoliday()
    End Sub

#End Region

#Region "Trackwork"

    Private Sub loadTrackwork()
        Dim w As New Web
        Dim rows() As String
        Dim fields() As String
        Dim lvItem As ListViewItem

        lvTrackwork.Items.Clear()
        Me.Cursor = Cursors.WaitCursor

        w.Action = "Timetable"
        w.ExtraArgs = "&SubAction=ListTrackwork"
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' An empty reply means no trackwork dates. Otherwise one per line: id|dd/MM/yyyy|url; the
        ' address comes last so that a "|" inside it stays part of it.
        If w.serverMessage <> "" Then
            rows = w.serverMessage.Split(vbLf)
            For i As Integer = 0 To rows.GetUpperBound(0)
                ' With a limit of 3 the split stops after two bars; for example "5|01/02/2024|a|b"
                ' gives "5", "01/02/2024" and "a|b".
                fields = rows(i).Split(New Char() {"|"c}, 3)
                lvItem = lvTrackwork.Items.Add(fields(1))
                lvItem.SubItems.Add(fields(2))
                lvItem.Tag = fields(0)
            Next
        End If

        w = Nothing
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdNewTrackwork_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNewTrackwork.Click
        Dim travelDate As String
        Dim url As String
        Dim lvItem As ListViewItem

        ' Any result other than Cancel goes on, and the dialog's text boxes are read after it has
        ' closed.
        If frmReservationsTrackworkAdd.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

        travelDate = frmReservationsTrackworkAdd.txtTravelDate.Text
        ' The trimmed address is both sent and shown, so the new row matches what the server
        ' stored.
        url = frmReservationsTrackworkAdd.txtURL.Text.Trim

        Me.Cursor = Cursors.WaitCursor

        ' The address holds "&", "=" and "?", so it is sent URL-encoded.
        Dim w As New Web
        w.Action = "Timetable"
        ' UrlEncode turns "?" into %3F, "=" into %3D and "&" into %26, so "a?b=c&d" travels as one
        ' value. The date is sent as typed.
        w.ExtraArgs = "&SubAction=AddTrackwork&TrackworkDate=" & travelDate & "&URL=" & System.Net.WebUtility.UrlEncode(url)
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The reply is the new trackwork date's id.
        lvItem = lvTrackwork.Items.Add(travelDate)
        ' The plain address is shown, not the encoded one that was sent.
        lvItem.SubItems.Add(url)
        lvItem.Tag = w.serverMessage
        lvItem.Selected = True
        lvItem.EnsureVisible()

        w = Nothing
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub deleteTrackwork()
        If lvTrackwork.SelectedItems.Count = 0 Then Exit Sub

        If MsgBox("Are you sure you wish to delete this trackwork date?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        Dim w As New Web
        w.Action = "Timetable"
        ' The Tag holds the trackwork id that was set when the row was loaded or added.
        w.ExtraArgs = "&SubAction=DeleteTrackwork&TrackworkID=" & CStr(lvTrackwork.SelectedItems(0).Tag)
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
        Else
            lvTrackwork.SelectedItems(0).Remove()
        End If

        w = Nothing
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdDeleteTrackwork_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteTrackwork.Click
        deleteTrackwork()
    End Sub

    Private Sub lvTrackwork_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lvTrackwork.KeyDown
        If e.KeyCode = Keys.Delete Then deleteTrackwork()
    End Sub

#End Region

    Public Sub saveListView(ByVal fileName As String)
        Me.Cursor = Cursors.WaitCursor
        ' Any list other than lvTrackwork, lv included, writes the public holidays, and each list
        ' is saved under its own title.
        If saveList Is lvTrackwork Then
            General.saveListViewContents(lvTrackwork, fileName, "Trackwork Dates")
        Else
            General.saveListViewContents(lv, fileName, "Public Holidays")
        End If
        Me.Cursor = Cursors.Default
    End Sub

End Class
