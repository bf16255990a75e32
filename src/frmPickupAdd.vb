''' <summary>
''' Collects a pickup time: a description, start and end dates, a time value and a set of suburbs
''' moved from an available list into a selected list. On load, every suburb is fetched from the web
''' server into lvAvailable. When remoteID is non-empty, that record is also fetched and its suburbs
''' are moved into lvSelected, so each suburb sits in only one list. Suburbs move across by dragging
''' and come back with the Delete key, and each item keeps its ID in Tag, which every lookup matches
''' on. OK only validates the inputs, sets DialogResult.OK and closes; nothing is saved here.
''' </summary>
Public Class frmPickupAdd
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
    Private Sub cmdDate1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate1.Click
        ' The picked date is read from remoteName once frmDate returns OK; cancelling leaves the
        ' box as it was.
        If frmDate.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtStartDate.Text = remoteName
        End If
    End Sub

    ''' <summary>
    ''' Same as cmdDate1_Click but fills the end date.
    ''' </summary>
    Private Sub cmdDate2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate2.Click
        If frmDate.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtEndDate.Text = remoteName
        End If
    End Sub

    ''' <summary>
    ''' The empty branches let a key through, so only control keys, the slash and digits are
    ''' accepted and every other key is swallowed by setting Handled. Ctrl+V passes as a control
    ''' key, so pasted text is not filtered here.
    ''' </summary>
    Private Sub Date_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStartDate.KeyPress, txtEndDate.KeyPress
        If Char.IsControl(e.KeyChar) Then
        ElseIf e.KeyChar = "/" Then
        ElseIf e.KeyChar = "0" Then
        ElseIf e.KeyChar = "1" Then
        ElseIf e.KeyChar = "2" Then
        ElseIf e.KeyChar = "3" Then
        ElseIf e.KeyChar = "4" Then
        ElseIf e.KeyChar = "5" Then
        ElseIf e.KeyChar = "6" Then
        ElseIf e.KeyChar = "7" Then
        ElseIf e.KeyChar = "8" Then
        ElseIf e.KeyChar = "9" Then
        Else
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' cmdOK_Click calls formatDate on both boxes again before it checks their length.
    ''' </summary>
    Private Sub txtCreationDate1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStartDate.LostFocus, txtEndDate.LostFocus
        formatDate(sender)
    End Sub

    Private Sub frmPickupAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim result As String
        Dim rec As String()
        Dim i As Integer
        Dim j As Integer
        Dim item As ListViewItem

        txtDescription.Text = ""
        txtStartDate.Text = ""
        txtEndDate.Text = ""
        ' 45 is the default for a new record; an edited record overwrites it from rec(3).
        comTime.Text = "45"
        lvAvailable.Items.Clear()
        lvSelected.Items.Clear()

        Dim objWeb As Web = New Web()
        objWeb.Action = "Suburbs"
        objWeb.ExtraArgs = "&SuburbAction=Load"
        objWeb.ConnectToWebServer()
        ' On failure the lists stay empty but the form still opens.
        If Not objWeb.result Then
            MsgBox(objWeb.serverMessage, MsgBoxStyle.Exclamation)
            objWeb = Nothing
        Else
            result = objWeb.serverMessage
            ' Each line is expected to hold "id|name": field(0) goes to Tag and field(1) becomes
            ' the visible text.
            rec = result.Split(vbLf)
            ' Both lists must get a matching EndUpdate, which is why the early exit below ends
            ' both updates before leaving.
            lvAvailable.BeginUpdate()
            lvSelected.BeginUpdate()
            Dim field As String()
            For i = 0 To rec.GetUpperBound(0)
                field = rec(i).Split("|")
                item = lvAvailable.Items.Add(field(1), 0)
                item.Tag = field(0)
            Next

            ' A non-empty remoteID means an existing pickup time is being edited.
            If remoteID <> "" Then
                objWeb.Action = "PickupTimes"
                objWeb.ExtraArgs = "&SubAction=Load&TimeID=" & remoteID
                objWeb.ConnectToWebServer()
                If Not objWeb.result Then
                    MsgBox(objWeb.serverMessage, MsgBoxStyle.Exclamation)
                    lvAvailable.EndUpdate()
                    lvSelected.EndUpdate()
                    objWeb = Nothing
                    Exit Sub
                End If

                result = objWeb.serverMessage
                rec = result.Split(vbLf)
                ' The response lines come in a fixed order: description, start date, end date,
                ' time, then the pipe-separated suburb IDs.
                txtDescription.Text = rec(0)
                txtStartDate.Text = rec(1)
                txtEndDate.Text = rec(2)
                comTime.Text = rec(3)
                Dim suburbID As String

                Dim fields As String() = rec(4).Split("|")
                For i = 0 To fields.GetUpperBound(0)
                    ' The name is looked up before removeAvailableSuburb deletes the item that
                    ' holds it. An ID not found in lvAvailable gives an item with empty text.
                    suburbID = getAvailableSuburbName(fields(i))
                    item = lvSelected.Items.Add(suburbID, 0)
                    item.Tag = fields(i)
                    removeAvailableSuburb(fields(i))
                Next
            End If
            objWeb = Nothing
            lvAvailable.EndUpdate()
            lvSelected.EndUpdate()

        End If
    End Sub

    ''' <summary>
    ''' A linear scan that compares Tag with id and returns the first match's text, or "" when
    ''' nothing matches.
    ''' </summary>
    Function getAvailableSuburbName(ByVal id As String) As String
        Dim i As Integer
        getAvailableSuburbName = ""
        For i = 0 To lvAvailable.Items.Count - 1
            If lvAvailable.Items.Item(i).Tag = id Then
                getAvailableSuburbName = lvAvailable.Items.Item(i).Text
                Exit For
            End If
        Next
    End Function

    ''' <summary>
    ''' Removes only the first item whose Tag matches and does nothing when none does. Exit For also
    ''' stops the loop from running on indexes that shifted after RemoveAt.
    ''' </summary>
    Sub removeAvailableSuburb(ByVal id As String)
        Dim i As Integer
        For i = 0 To lvAvailable.Items.Count - 1
            If lvAvailable.Items.Item(i).Tag = id Then
                lvAvailable.Items.RemoveAt(i)
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' Accepts whatever effect the source allows, which lv_MouseDown sets to Move.
    ''' </summary>
    Private Sub lvStation_DragEnter(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles lvSelected.DragEnter
        e.Effect = e.AllowedEffect
    End Sub

    ''' <summary>
    ''' Shared by both lists. The clicked item becomes the only selection and its drag payload is
    ''' "listname|id|text", for example "lvAvailable|12|Name". A click on empty space starts no
    ''' drag.
    ''' </summary>
    Private Sub lv_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lvAvailable.MouseDown, lvSelected.MouseDown
        Dim lv As ListViewItem
        lv = sender.GetItemAt(e.X, e.Y)
        If lv Is Nothing Then Return
        sender.SelectedItems.Clear()
        lv.Selected = True
        sender.Refresh()
        sender.DoDragDrop(sender.name & "|" & sender.SelectedItems(0).Tag & "|" & sender.selectedItems(0).Text, DragDropEffects.Move)
    End Sub

    Private Sub lvStation_DragDrop(sender As Object, e As System.Windows.Forms.DragEventArgs) Handles lvSelected.DragDrop
        ' A focused lvSelected is treated as a drop onto itself and refused.
        If sender.focused Then
            e.Effect = DragDropEffects.None
            Exit Sub
        End If
        ' arr holds the three parts of the payload built in lv_MouseDown: source list name, ID and
        ' text.
        Dim arr As String() = e.Data.GetData(DataFormats.Text).Split("|")
        ' Check to see whether the items came from the lvAvailable listview. If they didn't, then cancel the drag and drop action
        If arr(0) <> "lvAvailable" Then
            e.Effect = DragDropEffects.None
            Exit Sub
        End If

        ' The item is taken out of lvAvailable and rebuilt here with the same ID and text, so the
        ' suburb ends up in exactly one list.
        removeAvailableSuburb(arr(1))
        ' If the items came from the lvAvailable listview, then create a new listview item in this listview with the same
        ' details as the lvAvailable listview item from which they were dragged - can't drag them directly 

        'Start by creating the new listview item
        Dim item As ListViewItem
        item = sender.Items.Add(arr(2), 0)

        item.Tag = arr(1)

        ' Ensure that the item is visible and selected
        item.EnsureVisible()

        ' Clear the selected items in the listview and give the listview focus
        sender.SelectedItems.Clear()
        sender.Focus()
        item.Selected = True
    End Sub

    Private Sub lvKeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles lvSelected.KeyDown
        Dim id, detail As String
        Dim item As ListViewItem
        Dim result As DialogResult

        ' With nothing selected there is nothing to delete.
        If sender.SelectedItems.Count = 0 Then Exit Sub

        If e.KeyCode = Keys.Delete Then
            item = sender.selecteditems(0)
            id = item.Tag
            detail = item.Text
            result = MsgBox("Are you sure you wish to delete the suburb: " & detail & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
            If result = vbYes Then
                Me.Cursor = Cursors.WaitCursor
                ' A confirmed delete hands the suburb back to lvAvailable with the same ID and
                ' text, appended at the end rather than at its old position.
                sender.Items.Remove(item)
                item = lvAvailable.Items.Add(detail, 0)
                item.Tag = id
                Me.Cursor = Cursors.Default
            End If
        End If
    End Sub

    ''' <summary>
    ''' The checks run in order: description, start date, end date, date order and at least one
    ''' suburb. The first failure shows a message, usually moves focus to the offending box, and
    ''' leaves the dialog open.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        formatDate(txtStartDate)
        formatDate(txtEndDate)
        If txtDescription.Text.Trim = "" Then
            MsgBox("A description for this pickup time has not been entered!", MsgBoxStyle.Exclamation)
            txtDescription.Focus()
            Exit Sub
        End If

        ' Two-digit day and month, a four-digit year and two slashes make exactly ten characters.
        ' IsDate then tests whether the text parses as a date under the current culture.
        If txtStartDate.Text.Length <> 10 Then
            MsgBox("Invalid start date entered!", MsgBoxStyle.Exclamation)
            txtStartDate.Focus()
            Exit Sub
        End If

        If Not IsDate(txtStartDate.Text) Then
            MsgBox("Invalid start date entered!", MsgBoxStyle.Exclamation)
            txtStartDate.Focus()
            Exit Sub
        End If

        If txtEndDate.Text.Length <> 10 Then
            MsgBox("Invalid end date entered!", MsgBoxStyle.Exclamation)
            txtEndDate.Focus()
            Exit Sub
        End If

        If Not IsDate(txtEndDate.Text) Then
            MsgBox("Invalid end date entered!", MsgBoxStyle.Exclamation)
            txtEndDate.Focus()
            Exit Sub
        End If

        ' The dates are compared as dates rather than strings, so equal start and end dates pass.
        If CDate(txtStartDate.Text) > CDate(txtEndDate.Text) Then
            MsgBox("The start date is after the end date!", MsgBoxStyle.Exclamation)
            txtEndDate.Focus()
            Exit Sub
        End If

        If lvSelected.Items.Count = 0 Then
            MsgBox("There are no suburbs specified!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub
End Class
