''' <summary>
''' Lists inactive contacts fetched from the server, keeping each one's id in its item's Tag. A
''' button click or double-click reactivates the selected contact after a Yes confirmation, and the
''' item is removed once the server accepts. The main Save menu is enabled while this window is
''' active and disabled when it loses activation. saveListView writes the list under the title
''' "Inactive Contacts".
''' </summary>
Public Class frmUserReactivate

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmUserReactivate_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The main Save menu writes this list while the window is active.
        frmMain.mnuSave.Enabled = True
    End Sub

    ''' <summary>
    ''' Paired with Activated, so the menu turns off as soon as this window stops being the active
    ''' one.
    ''' </summary>
    Private Sub frmUserReactivate_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        frmMain.mnuSave.Enabled = False
    End Sub

    Private Sub frmUserReactivate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lv.Items.Clear()

        ' Contacts marked inactive from their card (ContactAction=Delete).
        Dim web As New Web
        web.Action = "Contacts"
        web.ExtraArgs = "&ContactAction=ListInactive"
        web.ConnectToWebServer()
        ' On failure the list stays empty because it was cleared first.
        If web.result = False Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim results As String = web.serverMessage
        web = Nothing
        ' An empty reply means no inactive contacts.
        If results = "" Then Exit Sub

        ' One contact per line, in the form ID|Name.
        Dim lines() As String = results.Split(ControlChars.Lf)
        Dim i As Integer
        lv.BeginUpdate()
        For i = 0 To lines.GetUpperBound(0)
            ' For a line "7|Smith", the item shows Smith and its Tag holds "7", the id sent when
            ' it is reactivated.
            Dim fields() As String = lines(i).Split("|"c)
            Dim l As ListViewItem = lv.Items.Add(fields(1))
            l.Tag = fields(0)
        Next
        lv.EndUpdate()
    End Sub

    Private Sub reactivateContact()
        If lv.SelectedItems.Count = 0 Then Exit Sub

        ' Only a No answer stops here; a Yes goes on to the server request.
        Dim response As DialogResult = MsgBox("Are you sure you wish to reactivate " & lv.SelectedItems(0).Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If response = Windows.Forms.DialogResult.No Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        Dim web As New Web
        web.Action = "Contacts"
        web.ExtraArgs = "&ContactAction=Reactivate&ContactID=" & lv.SelectedItems(0).Tag
        web.ConnectToWebServer()
        ' The cursor is restored before the message, and the item stays listed because the server
        ' did not reactivate it.
        If web.result = False Then
            Me.Cursor = Cursors.Default
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        web = Nothing

        ' The contact is active again, so it leaves this list.
        lv.SelectedItems(0).Remove()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdReactivate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdReactivate.Click
        reactivateContact()
    End Sub

    Private Sub lv_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.DoubleClick
        reactivateContact()
    End Sub

    Public Sub saveListView(ByVal fileName As String)
        ' The wait cursor covers the whole write and is reset once saveListViewContents returns.
        Me.Cursor = Cursors.WaitCursor
        saveListViewContents(lv, fileName, "Inactive Contacts")
        Me.Cursor = Cursors.Default
    End Sub

End Class
