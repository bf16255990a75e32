''' <summary>
''' The conference list that bookings pick from (frmReservation's conference box and the
''' conference search). Each row's Tag holds the conference's ID.
''' </summary>
Public Class frmConferences

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Save is offered only while this form is active; Deactivate turns it off when focus moves
    ''' elsewhere.
    ''' </summary>
    Private Sub frmConferences_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        frmMain.mnuSave.Enabled = True
    End Sub

    Private Sub frmConferences_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        frmMain.mnuSave.Enabled = False
    End Sub

    Private Sub frmConferences_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtConference.Text = ""
        loadConferences()
    End Sub

    ''' <summary>
    ''' Clears the list before fetching, so a failed request leaves it empty; each row's Tag is set
    ''' to the conference ID from the reply.
    ''' </summary>
    Private Sub loadConferences()

        lv.Items.Clear()
        Me.Cursor = Cursors.WaitCursor

        Dim w As New Web
        w.Action = "Reservations"
        w.ExtraArgs = "&ResAction=LoadConferences"
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Each line is conferenceID|name|number of bookings.
        If w.serverMessage <> "" Then
            Dim lines() As String = w.serverMessage.Split(ControlChars.Lf)
            lv.BeginUpdate()
            For n As Integer = 0 To lines.GetUpperBound(0)
                ' Each line must hold all three fields, since f(2) is read without checking.
                Dim f() As String = lines(n).Split("|"c)
                Dim li As ListViewItem = lv.Items.Add(f(1))
                li.Tag = f(0)
                ' The booking count is shown as sent, as text.
                li.SubItems.Add(f(2))
            Next
            lv.EndUpdate()
        End If

        w = Nothing
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' The name is trimmed and checked against the rows already in the list before anything is
    ''' sent.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click

        Dim conference As String = txtConference.Text.Trim

        If conference = "" Then
            MsgBox("A conference name has not been entered!", MsgBoxStyle.Exclamation)
            txtConference.Focus()
            Exit Sub
        End If

        ' Bookings store the conference by name, so names must be unique.
        For i As Integer = 0 To lv.Items.Count - 1
            ' The comparison ignores case, so "Gold Show" and "gold show" count as the same
            ' conference.
            If String.Compare(lv.Items(i).Text, conference, True) = 0 Then
                MsgBox("This conference is already listed!", MsgBoxStyle.Exclamation)
                txtConference.Focus()
                Exit Sub
            End If
        Next

        Me.Cursor = Cursors.WaitCursor

        Dim w As New Web
        w.Action = "Reservations"
        ' EscapeDataString keeps characters such as & and = from breaking the query, e.g. "A & B"
        ' is sent as A%20%26%20B.
        w.ExtraArgs = "&ResAction=AddConference&Conference=" & Uri.EscapeDataString(conference)
        w.ConnectToWebServer()

        ' A failed add leaves the list and the typed name unchanged.
        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' The reply is the new conference's ID.
        Dim li As ListViewItem = lv.Items.Add(conference)
        li.Tag = w.serverMessage
        li.SubItems.Add("0")
        ' Selecting the row fires lv_SelectedIndexChanged, which copies the name back into the
        ' box, so the box is cleared only after this.
        li.Selected = True
        li.EnsureVisible()
        w = Nothing

        txtConference.Text = ""
        txtConference.Focus()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Renames the selected conference to the name in the box; its bookings take the new name.
    ''' </summary>
    Private Sub cmdChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdChange.Click

        If lv.SelectedItems.Count = 0 Then
            MsgBox("Select the conference to change in the list!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim conference As String = txtConference.Text.Trim

        If conference = "" Then
            MsgBox("A conference name has not been entered!", MsgBoxStyle.Exclamation)
            txtConference.Focus()
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        Dim w As New Web
        w.Action = "Reservations"
        ' The conference is identified by the ID in its Tag; the new name is escaped the same way
        ' as in Add.
        w.ExtraArgs = "&ResAction=ChangeConference&ConferenceID=" & CStr(lv.SelectedItems(0).Tag) & "&Conference=" & Uri.EscapeDataString(conference)
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        w = Nothing
        ' Only the shown name is updated locally; the booking count is left as it was.
        lv.SelectedItems(0).Text = conference
        txtConference.Text = ""
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub lv_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.SelectedIndexChanged
        ' Selecting a row copies its name into the box, ready to be edited and sent by Change.
        If lv.SelectedItems.Count > 0 Then txtConference.Text = lv.SelectedItems(0).Text
    End Sub

    ''' <summary>
    ''' Shared by the Delete button and the Delete key; it asks for confirmation and acts only on
    ''' the first selected row.
    ''' </summary>
    Private Sub deleteConference()

        If lv.SelectedItems.Count = 0 Then Exit Sub

        If MsgBox("Are you sure you wish to delete the conference: " & lv.SelectedItems(0).Text & "?" & vbNewLine & _
                  "Bookings already made for it keep the conference name.", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        Dim w As New Web
        w.Action = "Reservations"
        w.ExtraArgs = "&ResAction=DeleteConference&ConferenceID=" & CStr(lv.SelectedItems(0).Tag)
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        w = Nothing
        ' The row is removed only after the server accepts the deletion.
        lv.SelectedItems(0).Remove()
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        deleteConference()
    End Sub

    Private Sub lv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lv.KeyDown
        ' The Delete key on the list does the same as the Delete button.
        If e.KeyCode = Keys.Delete Then deleteConference()
    End Sub

    ''' <summary>
    ''' Writes the list to fileName under the title Conferences.
    ''' </summary>
    Public Sub saveListView(ByVal fileName As String)
        Me.Cursor = Cursors.WaitCursor
        General.saveListViewContents(lv, fileName, "Conferences")
        Me.Cursor = Cursors.Default
    End Sub

End Class
