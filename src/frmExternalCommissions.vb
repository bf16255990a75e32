Public Class frmExternalCommissions

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmExternalCommissions_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The main Save menu is enabled only while this window is active.
        frmMain.mnuSave.Enabled = True
    End Sub

    Private Sub frmExternalCommissions_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        frmMain.mnuSave.Enabled = False
    End Sub

    Private Sub frmExternalCommissions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lv.Items.Clear()
        Dim web As New Web
        Dim results As String

        web.Action = "Finance"
        web.ExtraArgs = "&SubAction=ListExternalCommissions"
        web.ConnectToWebServer()
        If web.result = False Then
            MsgBox(web.serverMessage, vbExclamation)
            Exit Sub
        End If
        results = web.serverMessage
        web = Nothing
        ' An empty reply means no contact is in the external product class.
        If results = "" Then Exit Sub

        ' One external product per line: ID|name|commission, the commission empty when none is
        ' set.
        Dim x() As String = results.Split(Chr(10))
        Dim i As Integer
        Dim y() As String
        Dim l As ListViewItem

        lv.BeginUpdate()
        For i = 0 To x.GetUpperBound(0)
            y = x(i).Split(Chr(124))
            l = lv.Items.Add(y(1))
            If y(2).Trim <> "" Then
                l.SubItems.Add(y(2) & " %")
            Else
                l.SubItems.Add("")
            End If
            l.Tag = y(0)
        Next
        lv.EndUpdate()
    End Sub

    Private Sub updateCommission()
        If lv.SelectedItems.Count = 0 Then Exit Sub
        Dim percent As String

        ' The same percentage dialog as the travel agent commissions; it takes the current figure
        ' through remoteID. The cell reads like "12.5 %".
        If lv.SelectedItems(0).SubItems(1).Text = "" Then
            remoteID = ""
        Else
            remoteID = lv.SelectedItems(0).SubItems(1).Text.Split(Chr(32))(0)
        End If

        If frmFaresCommissionsAdd.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        percent = frmFaresCommissionsAdd.txtPercent.Text
        ' An empty entry is sent as "Clear" so the server drops the commission.
        If percent = "" Then percent = "Clear"

        Dim web As New Web
        web.Action = "Finance"
        web.ExtraArgs = "&SubAction=UpdateExternalCommission" & _
                        "&ExternalProduct=" & lv.SelectedItems(0).Tag & _
                        "&Commission=" & percent
        web.ConnectToWebServer()
        If web.result = False Then
            MsgBox(web.serverMessage, vbExclamation)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        web = Nothing

        If percent <> "Clear" Then
            lv.SelectedItems(0).SubItems(1).Text = percent & " %"
        Else
            lv.SelectedItems(0).SubItems(1).Text = ""
        End If

        ' Open sale windows pick up the new commission.
        externalProductsHaveChanged()

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub lv_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.DoubleClick
        updateCommission()
    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        updateCommission()
    End Sub

    Public Sub remoteAddExternalProduct(ByVal pID As String, ByVal pName As String)
        Dim i As Integer
        Dim l As ListViewItem

        ' Tag holds the contact ID, so a repeated add for the same ID is ignored.
        For i = 0 To lv.Items.Count - 1
            If lv.Items(i).Tag = pID Then Exit Sub
        Next

        l = lv.Items.Add(pName)
        l.SubItems.Add("")
        l.Tag = pID
    End Sub

    Public Sub remoteRenameExternalProduct(ByVal pID As String, ByVal pName As String)
        Dim i As Integer

        For i = 0 To lv.Items.Count - 1
            If lv.Items(i).Tag = pID Then
                lv.Items(i).Text = pName
                Exit For
            End If
        Next
    End Sub

    Public Sub remoteDeleteExternalProduct(ByVal pID As String)
        Dim i As Integer

        For i = 0 To lv.Items.Count - 1
            If lv.Items(i).Tag = pID Then
                ' Exit right after Remove, because removing shifts the indexes under the loop.
                lv.Items(i).Remove()
                Exit For
            End If
        Next
    End Sub

    Public Sub saveListView(ByVal fileName As String)
        Me.Cursor = Cursors.WaitCursor
        saveListViewContents(lv, fileName, "External Product Commissions")
        Me.Cursor = Cursors.Default
    End Sub

End Class
