''' <summary>
''' Manages contact buckets through a tree and a list. The tree has a root node "Buckets" and one
''' child for each bucket name read from the shared buckets object. The list shows the selected
''' bucket's contacts, and each list item's Tag holds the contact ID. Renaming a node, deleting a
''' node or list items, and dropping contacts all write straight through to buckets, always
''' identifying the bucket by its node text. Dragging out of the list sends a pipe-joined string
''' that starts with "Buckets", but drops are accepted only when the string starts with
''' "ContactSearch". deleteIcon and updateIcon let other code keep list items in step with a contact
''' ID.
''' </summary>
Public Class frmUserBuckets
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
    Private Sub frmUserBuckets_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown
        ' Ctrl+A selects every list item; SuppressKeyPress stops the A from also reaching the
        ' focused control.
        If e.KeyCode = Keys.A Then
            If e.Control Then
                e.Handled = True
                e.SuppressKeyPress = True
                Dim x As Integer
                For x = 0 To lv.Items.Count - 1
                    lv.Items(x).Selected = True
                Next
                lv.Focus()
            End If
        End If
    End Sub
    Private Sub frmUserBuckets_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        tv.Nodes.Clear()
        lv.Items.Clear()
        ' The root node uses image 0 and bucket nodes use image 1; bucket nodes are keyed by their
        ' name.
        tv.Nodes.Add("Buckets", "Buckets", 0, 0)
        Dim x As Integer
        Dim Bucket As String
        For x = 0 To buckets.Count - 1
            Bucket = buckets.GetBucketName(x)
            tv.Nodes(0).Nodes.Add(Bucket, Bucket, 1, 1)
        Next
        If buckets.Count > 0 Then
            tv.Nodes(0).Nodes(0).EnsureVisible()
        End If
    End Sub

    Private Sub tv_AfterLabelEdit(sender As Object, e As NodeLabelEditEventArgs) Handles tv.AfterLabelEdit
        ' When the edit is cancelled, Label is Nothing, which VB treats as equal to "", so nothing
        ' is renamed. e.Node.Text still holds the old name at this point.
        If e.Label = "" Then Exit Sub
        buckets.RenameBucket(e.Node.Text, e.Label)
    End Sub

    Private Sub tv_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles tv.AfterSelect
        If tv.SelectedNode Is Nothing Then Exit Sub
        lv.Items.Clear()
        Dim x As Integer
        Dim lvItem As ListViewItem
        ' Index x pairs each contact's name with its ID inside the bucket named by the selected
        ' node's text.
        For x = 0 To buckets.ContactCount(tv.SelectedNode.Text) - 1
            lvItem = lv.Items.Add(buckets.GetContactName(tv.SelectedNode.Text, x), 0)
            lvItem.Tag = buckets.GetContactID(tv.SelectedNode.Text, x)
        Next
    End Sub

    Private Sub tv_BeforeLabelEdit(sender As Object, e As NodeLabelEditEventArgs) Handles tv.BeforeLabelEdit
        ' The root node cannot be renamed.
        If e.Node.Equals(tv.Nodes(0)) Then e.CancelEdit = True
    End Sub


    Public Sub deleteIcon(ByVal id As String)
        Dim x As Integer
        For x = 0 To lv.Items.Count - 1
            ' Only the first list item whose Tag matches is removed; Exit For also avoids indexing
            ' past the end of the list after RemoveAt shrinks it.
            If lv.Items(x).Tag = id Then
                lv.Items.RemoveAt(x)
                Exit For
            End If
        Next
    End Sub

    Public Sub updateIcon(ByVal id As String, ByVal cName As String)
        Dim x As Integer
        For x = 0 To lv.Items.Count - 1
            If lv.Items(x).Tag = id Then
                lv.Items(x).Text = cName
                Exit For
            End If
        Next
    End Sub

    Private Sub cmdAdd_Click(sender As Object, e As EventArgs) Handles cmdAdd.Click
        Dim b As String = buckets.Add
        Dim tn As TreeNode = tv.Nodes(0).Nodes.Add(b, b, 1, 1)
        tn.EnsureVisible()
    End Sub

    Private Sub lv_DragDrop(sender As Object, e As DragEventArgs) Handles lv.DragDrop
        ' If the list itself has focus, the drop is refused, which blocks items dragged out of
        ' this list from being dropped back into it.
        If sender.focused Then
            e.Effect = DragDropEffects.None
        Else
            If tv.SelectedNode.Equals(tv.Nodes(0)) Then
                e.Effect = DragDropEffects.None
                MsgBox("Select a bucket to drop contacts into!", MsgBoxStyle.Exclamation)
            Else
                Dim msg As String = e.Data.GetData(DataFormats.Text)
                If msg Is Nothing Then msg = ""
                ' Expected payload is "ContactSearch|id|name|id|name...". For example,
                ' "ContactSearch|7|Ann|9|Bob" splits into 5 parts, and the loop reads x=1 and x=3,
                ' giving the pairs (7,Ann) and (9,Bob).
                Dim c() As String = msg.Split("|")
                If c(0) <> "ContactSearch" Then
                    e.Effect = DragDropEffects.None
                Else
                    Dim x As Integer
                    Dim b As Boolean = False
                    For x = 1 To c.GetUpperBound(0) Step 2
                        b = False
                        Dim y As Integer
                        Dim lvItem As ListViewItem
                        ' Any ID already shown in the list is skipped, so the bucket never gets a
                        ' duplicate contact from a drop.
                        For y = 0 To lv.Items.Count - 1
                            If lv.Items(y).Tag = c(x) Then
                                b = True
                                Exit For
                            End If
                        Next
                        If b = False Then
                            lvItem = lv.Items.Add(c(x + 1), 0)
                            lvItem.Tag = c(x)
                            buckets.AddContact(tv.SelectedNode.Text, c(x), c(x + 1))
                        End If
                    Next
                End If
            End If
        End If
    End Sub

    Private Sub lv_DragEnter(sender As Object, e As DragEventArgs) Handles lv.DragEnter
        e.Effect = e.AllowedEffect
    End Sub

    Private Sub lv_KeyDown(sender As Object, e As KeyEventArgs) Handles lv.KeyDown
        If lv.SelectedItems.Count = 0 Then Exit Sub
        If e.KeyCode <> Keys.Delete Then Exit Sub
        Dim msg As DialogResult = MsgBox("Are you sure you wish to remove these contact(s) from the bucket?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
        If msg = DialogResult.No Then Exit Sub
        Dim x As Integer
        ' The loop walks backwards because removing an item shrinks SelectedItems. Each contact is
        ' removed from buckets by its Tag before its list item is removed.
        For x = lv.SelectedItems.Count - 1 To 0 Step -1
            buckets.RemoveContact(tv.SelectedNode.Text, lv.SelectedItems(x).Tag)
            lv.SelectedItems(x).Remove()
        Next
    End Sub

    Private Sub lv_MouseDown(sender As Object, e As MouseEventArgs) Handles lv.MouseDown
        ' Ctrl and Shift clicks are left to the ListView's own multi-select handling and never
        ' start a drag.
        If My.Computer.Keyboard.CtrlKeyDown Then Exit Sub
        If My.Computer.Keyboard.ShiftKeyDown Then Exit Sub
        Dim lvItem As ListViewItem = sender.GetItemAt(e.X, e.Y)
        If lvItem Is Nothing Then Exit Sub
        If e.Clicks > 1 Then
            Me.Cursor = Cursors.WaitCursor
            lv.SelectedItems.Clear()
            lvItem.Selected = True
            Me.Refresh()
            Dim id As String
            id = lv.SelectedItems(0).Tag
            Dim ucfrm As frmUserCard
            Dim x As Integer
            ' If a frmUserCard for this contact ID is already open, it is brought forward instead
            ' of opening a second one.
            For x = 0 To My.Application.OpenForms.Count - 1
                If TypeOf (My.Application.OpenForms(x)) Is frmUserCard Then
                    ucfrm = My.Application.OpenForms(x)
                    If ucfrm.contactID = id Then
                        ucfrm.BringToFront()
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                End If
            Next
            ucfrm = New frmUserCard
            ucfrm.MdiParent = My.Forms.frmMain
            ucfrm.Show()
            ucfrm.setContact(id)
            Me.Cursor = Cursors.Default
        Else
            ' Clicking an unselected item makes it the only selection, while clicking an already
            ' selected item keeps the multi-selection so all of it is dragged.
            If Not lvItem.Selected Then
                lv.SelectedItems.Clear()
                lvItem.Selected = True
                lv.Refresh()
            End If
            ' The payload starts with "Buckets", not "ContactSearch", so lv_DragDrop rejects it if
            ' it is dropped on this form.
            Dim msg As String = "Buckets"
            Dim x As Integer
            For x = 0 To lv.SelectedItems.Count - 1
                msg &= "|" & lv.SelectedItems(x).Tag & "|" & lv.SelectedItems(x).Text
            Next
            lv.DoDragDrop(msg, DragDropEffects.Copy)
        End If
    End Sub

    Private Sub tv_KeyDown(sender As Object, e As KeyEventArgs) Handles tv.KeyDown
        If e.KeyCode <> Keys.Delete Then Exit Sub
        If tv.SelectedNode Is Nothing Then Exit Sub
        ' The root node cannot be deleted.
        If tv.SelectedNode.Equals(tv.Nodes(0)) Then Exit Sub
        Dim msg As DialogResult = MsgBox("Are you sure you wish to delete this bucket: " & tv.SelectedNode.Text & "?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question)
        If msg = DialogResult.No Then Exit Sub
        ' The bucket is removed from buckets while the node text still exists; the list is cleared
        ' because it was showing that bucket's contacts.
        buckets.Remove(tv.SelectedNode.Text)
        lv.Items.Clear()
        tv.SelectedNode.Remove()
    End Sub

End Class
