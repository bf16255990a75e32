''' <summary>
''' The shuttle pick-up times: for each date range, how many minutes before travel the listed
''' suburbs are picked up. frmPickupAdd edits one; this form saves it. Each row's Tag holds the
''' pick-up time's ID.
''' </summary>
Public Class frmPickupTimes

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmPickupTimes_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Save on the main menu is enabled only while this form is the active window, and
        ' Deactivate turns it off again, so it does not stay on after focus moves elsewhere.
        frmMain.mnuSave.Enabled = True
    End Sub

    Private Sub frmPickupTimes_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        frmMain.mnuSave.Enabled = False
    End Sub

    Private Sub frmPickupTimes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadTimes()
    End Sub

    Private Sub loadTimes()

        ' The list is cleared before the request, so a failed fetch leaves it empty rather than
        ' showing old rows.
        lv.Items.Clear()
        Me.Cursor = Cursors.WaitCursor

        Dim w As New Web
        w.Action = "PickupTimes"
        w.ExtraArgs = "&SubAction=List"
        w.ConnectToWebServer()

        ' Every exit path sets the cursor back to Default, and any new early return here must do
        ' the same.
        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Each line is timeID|description|startDate|endDate|minutes.
        If w.serverMessage <> "" Then
            ' Field 0 is never shown: it goes to the Tag, which editTime and deleteTime send back
            ' as TimeID. Fields 2 to 4 fill the sub-item columns in order, so the ListView's
            ' columns must stay start, end and minutes.
            Dim lines() As String = w.serverMessage.Split(ControlChars.Lf)
            lv.BeginUpdate()
            For n As Integer = 0 To lines.GetUpperBound(0)
                Dim f() As String = lines(n).Split("|"c)
                Dim li As ListViewItem = lv.Items.Add(f(1))
                li.Tag = f(0)
                li.SubItems.Add(f(2))
                li.SubItems.Add(f(3))
                li.SubItems.Add(f(4))
            Next
            lv.EndUpdate()
        End If

        w = Nothing
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Opens frmPickupAdd on a new pick-up time (timeID "") or an existing one, and saves it when
    ''' the dialog returns OK.
    ''' </summary>
    Private Sub editTime(ByVal timeID As String)

        ' frmPickupAdd loads the pick-up time named by remoteID, or starts empty when it is "".
        General.remoteID = timeID
        ' Anything but OK leaves the server untouched. A form shown with ShowDialog is hidden
        ' rather than disposed when it closes, so its controls can still be read below.
        If frmPickupAdd.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        Dim suburbs As String = ""
        ' Joins the Tag of each chosen suburb with pipes, so Tags 12, 40 and 7 give "12|40|7".
        ' With no suburbs selected the value is empty.
        For i As Integer = 0 To frmPickupAdd.lvSelected.Items.Count - 1
            If i > 0 Then suburbs &= "|"
            suburbs &= CStr(frmPickupAdd.lvSelected.Items(i).Tag)
        Next

        Me.Cursor = Cursors.WaitCursor

        Dim w As New Web
        w.Action = "PickupTimes"
        ' Description and Minutes go through Uri.EscapeDataString, so an & or a space in them is
        ' sent as %26 or %20 instead of starting a new argument. An empty TimeID saves a new
        ' pick-up time.
        w.ExtraArgs = "&SubAction=Save&TimeID=" & timeID & _
            "&Description=" & Uri.EscapeDataString(frmPickupAdd.txtDescription.Text.Trim) & _
            "&StartDate=" & frmPickupAdd.txtStartDate.Text & _
            "&EndDate=" & frmPickupAdd.txtEndDate.Text & _
            "&Minutes=" & Uri.EscapeDataString(frmPickupAdd.comTime.Text.Trim) & _
            "&Suburbs=" & suburbs
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        w = Nothing
        Me.Cursor = Cursors.Default
        ' The list is reloaded rather than patched, so a new pick-up time shows up with the ID
        ' that the server lists for it in its Tag.
        loadTimes()

    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        editTime("")
    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        If lv.SelectedItems.Count = 0 Then Exit Sub
        editTime(CStr(lv.SelectedItems(0).Tag))
    End Sub

    Private Sub lv_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.DoubleClick
        If lv.SelectedItems.Count = 0 Then Exit Sub
        editTime(CStr(lv.SelectedItems(0).Tag))
    End Sub

    Private Sub deleteTime()

        If lv.SelectedItems.Count = 0 Then Exit Sub

        If MsgBox("Are you sure you wish to delete the pick-up time: " & lv.SelectedItems(0).Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        Dim w As New Web
        w.Action = "PickupTimes"
        ' The selected row's Tag is the ID sent. That row is removed only after the server reports
        ' success, so a failed delete leaves the list as it was.
        w.ExtraArgs = "&SubAction=Delete&TimeID=" & CStr(lv.SelectedItems(0).Tag)
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        w = Nothing
        lv.SelectedItems(0).Remove()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        deleteTime()
    End Sub

    Private Sub lv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lv.KeyDown
        ' The Delete key in the list does the same as the Delete button, including the
        ' confirmation.
        If e.KeyCode = Keys.Delete Then deleteTime()
    End Sub

    Public Sub saveListView(ByVal fileName As String)
        Me.Cursor = Cursors.WaitCursor
        ' Writes the list's rows to fileName through General.saveListViewContents, with "Pick-Up
        ' Times" as its title argument.
        General.saveListViewContents(lv, fileName, "Pick-Up Times")
        Me.Cursor = Cursors.Default
    End Sub

End Class
