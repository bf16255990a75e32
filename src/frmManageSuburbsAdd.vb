' Adds a suburb to a zone by sending it to the web server on a background worker, then mirrors the
' addition in the suburb-management lists. The OK handler validates the input, packs the trimmed
' name and zone number into a two-element array and starts the worker. The worker's completion
' handler restores the UI and, on success, adds the suburb to the chosen zone list and the
' available list before closing.
Imports System.ComponentModel
Imports System.Windows.Forms

Public Class frmManageSuburbsAdd

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Element 0 holds the trimmed suburb name and element 1 holds the zone number as text,
        ' matching the layout thread_DoWork reads back.
        Dim strArgs(1) As String

        strArgs(0) = txtSuburb.Text.Trim
        If strArgs(0) = "" Then
            MsgBox("A suburb name has not been entered!", MsgBoxStyle.Exclamation)
            txtSuburb.Focus()
            Exit Sub
        End If
        If rbZone1.Checked Then
            strArgs(1) = "1"
        ElseIf rbZone2.Checked Then
            strArgs(1) = "2"
        ElseIf rbZone3.Checked Then
            strArgs(1) = "3"
        ElseIf rbZone4.Checked Then
            strArgs(1) = "4"
        End If
        ' The progress bar and wait cursor are cleared again in thread_RunWorkerCompleted.
        frmMain.startProgressBar()
        Me.Cursor = Cursors.WaitCursor
        thread.WorkerReportsProgress = False
        thread.WorkerSupportsCancellation = False
        thread.RunWorkerAsync(strArgs)
    End Sub

    Private Sub thread_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork
        ' BkGnrd WOrkr
        Dim args() As String

        args = e.Argument

        Dim web As New Web
        web.Action = "Suburbs"
        ' The name is percent-encoded so spaces and symbols survive the query string, e.g. "St
        ' Kilda" in zone 2 gives "&SuburbAction=Add&Suburb=St%20Kilda&Zone=2".
        web.ExtraArgs = "&SuburbAction=Add&Suburb=" & Uri.EscapeDataString(args(0)) & "&Zone=" & args(1)
        web.ConnectToWebServer()

        e.Result = web
    End Sub

    Private Sub thread_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted
        Me.Cursor = Cursors.Default
        frmMain.stopProgressBar()

        Dim web As Web
        Dim lvItem As ListViewItem = Nothing

        web = e.Result

        ' On failure the form stays open, so the user can correct the entry and retry.
        If web.result = False Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The zone and name are read again from the controls at completion time, not from the
        ' worker's arguments.
        If rbZone1.Checked Then
            lvItem = frmManageSuburbs.lvZone1.Items.Add(txtSuburb.Text.Trim, 0)
        ElseIf rbZone2.Checked Then
            lvItem = frmManageSuburbs.lvZone2.Items.Add(txtSuburb.Text.Trim, 0)
        ElseIf rbZone3.Checked Then
            lvItem = frmManageSuburbs.lvZone3.Items.Add(txtSuburb.Text.Trim, 0)
        ElseIf rbZone4.Checked Then
            lvItem = frmManageSuburbs.lvZone4.Items.Add(txtSuburb.Text.Trim, 0)
        End If
        lvItem.Tag = web.serverMessage
        lvItem.EnsureVisible()

        ' This overload uses the server message as the item's key as well as its tag.
        lvItem = frmManageSuburbs.lvAvailable.Items.Add(web.serverMessage, txtSuburb.Text.Trim, 0)
        lvItem.Tag = web.serverMessage
        lvItem.EnsureVisible()

        web = Nothing
        Me.Close()
    End Sub

    Private Sub frmManageSuburbsAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        txtSuburb.Text = ""
        rbZone1.Checked = True
        rbZone2.Checked = False
    End Sub
End Class
