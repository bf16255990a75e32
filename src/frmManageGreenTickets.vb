''' <summary>
''' A form for listing, adding, completing and deleting ticket groups held on a web server, filtered
''' by a sale point and a ticket type combo box. Every server call builds a Web object with Action
''' "GreenTickets" and a SubAction in ExtraArgs, then calls ConnectToWebServer. A false result means
''' failure, with serverMessage holding the error text; otherwise serverMessage holds the reply. The
''' ListView lv is the shared state: each item's Tag carries the group ID that the delete and
''' complete actions send back. Those two actions drop the item locally on success, while adding a
''' group reloads the whole list.
''' </summary>
Public Class frmManageGreenTickets

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rebuilds lv from the server's ListGroups reply for the current combo selections. The combo
    ''' indexes are sent as numbers, not their text; sale point index 2 with ticket type index 0
    ''' sends "&amp;SubAction=ListGroups&amp;SalePoint=2&amp;TicketType=0".
    ''' </summary>
    Private Sub loadTickets()

        ' Both guards matter during Load. Setting comSalePoint fires a reload while comTicketType
        ' may still be at -1, so that call returns early. The later comTicketType assignment then
        ' performs the real load.
        If (comSalePoint.SelectedIndex < 0) Then Exit Sub
        If (comTicketType.SelectedIndex < 0) Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        ' The list is cleared before the request, so a failed request leaves it empty rather than
        ' stale.
        lv.Items.Clear()

        Dim w As New Web
        With w
            .Action = "GreenTickets"
            .ExtraArgs = "&SubAction=ListGroups" & _
                "&SalePoint=" & comSalePoint.SelectedIndex.ToString & _
                "&TicketType=" & comTicketType.SelectedIndex.ToString
            .ConnectToWebServer()

            If (.result = False) Then
                MsgBox(.serverMessage, MsgBoxStyle.Exclamation)
                w = Nothing
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            If (Not .serverMessage = "") Then
                ' The reply holds one group per line. Each line is pipe-separated as
                ' ID|start|end|date and must have at least four fields. An empty reply skips the
                ' loop and leaves the list empty.
                Dim lines() As String = .serverMessage.Split(vbLf)

                ' loop through all lines
                Dim l As Integer = 0
                For l = 0 To lines.GetUpperBound(0)
                    Dim parts() As String = lines(l).Split("|")

                    Dim lvItem As ListViewItem
                    lvItem = lv.Items.Add(parts(1))     ' start ticket
                    lvItem.SubItems.Add(parts(2))       ' end ticket
                    lvItem.SubItems.Add(parts(3))       ' date
                    ' This stored ID is the only link between a row and its server-side group.
                    lvItem.Tag = parts(0)               ' group ID
                Next
            End If

            w = Nothing
            Me.Cursor = Cursors.Default
        End With

    End Sub


    Private Sub frmManageGreenTickets_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Each assignment fires its SelectedIndexChanged handler, so the initial list loads from
        ' here.
        comSalePoint.SelectedIndex = 0
        comTicketType.SelectedIndex = 0
    End Sub


    Private Sub comSalePoint_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comSalePoint.SelectedIndexChanged
        loadTickets()
    End Sub

    Private Sub comTicketType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comTicketType.SelectedIndexChanged
        loadTickets()
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        deleteGroup()
    End Sub

    ''' <summary>
    ''' Shared by the Delete button and the Delete key in lv. It acts on the first selected row
    ''' only.
    ''' </summary>
    Private Sub deleteGroup()

        If (lv.SelectedItems.Count = 0) Then Exit Sub

        Dim ans As DialogResult = DialogResult.None
        ans = MsgBox("Are you sure you want to delete this ticket group?" & vbCr & _
                     "This will also delete any linked ticket entries in the group.", _
                     MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        ' Only an explicit No aborts; the dialog offers just Yes and No.
        If (ans = DialogResult.No) Then Exit Sub

        Dim groupID As String = lv.SelectedItems(0).Tag

        Me.Cursor = Cursors.WaitCursor

        Dim w As New Web
        With w
            .Action = "GreenTickets"
            .ExtraArgs = "&SubAction=DeleteGroup" & _
                "&GroupID=" & groupID
            .ConnectToWebServer()

            If (.result = False) Then
                MsgBox(.serverMessage, MsgBoxStyle.Exclamation)
                w = Nothing
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            ' The row is removed locally instead of reloading, which saves a second request.
            lv.SelectedItems(0).Remove()
            w = Nothing
            Me.Cursor = Cursors.Default
        End With

    End Sub


    Private Sub lv_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lv.KeyDown
        ' The same confirmation path as the button, so a keypress cannot skip the prompt.
        If (e.KeyCode = Keys.Delete) Then deleteGroup()
    End Sub


    Private Sub cmdFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFinish.Click

        ' Mirrors deleteGroup but sends CompleteGroup. On success the row is removed from lv in
        ' the same way.
        If (lv.SelectedItems.Count = 0) Then Exit Sub

        Dim ans As DialogResult = DialogResult.None
        ans = MsgBox("Are you sure you want to mark this ticket group as complete?" & vbCr & _
                     "This will mark any unprocessed tickets in the group as 'Missing'.", _
                     MsgBoxStyle.YesNo + MsgBoxStyle.Question)
        If (ans = DialogResult.No) Then Exit Sub

        Dim groupID As String = lv.SelectedItems(0).Tag

        Me.Cursor = Cursors.WaitCursor

        Dim w As New Web
        With w
            .Action = "GreenTickets"
            .ExtraArgs = "&SubAction=CompleteGroup" & _
                "&GroupID=" & groupID
            .ConnectToWebServer()

            If (.result = False) Then
                MsgBox(.serverMessage, MsgBoxStyle.Exclamation)
                w = Nothing
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            lv.SelectedItems(0).Remove()
            w = Nothing
            Me.Cursor = Cursors.Default
        End With

    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ' This uses the default instance of the add dialog, so its text boxes still hold the
        ' entered values after it closes. Any result other than Cancel proceeds.
        Dim r As DialogResult = frmManageGreenTicketsAdd.ShowDialog()
        If (r = DialogResult.Cancel) Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        Dim w As New Web
        With w
            .Action = "GreenTickets"
            ' The new group takes the sale point and ticket type currently selected on this form.
            .ExtraArgs = "&SubAction=AddGroup" & _
                "&SalePoint=" & comSalePoint.SelectedIndex.ToString & _
                "&TicketType=" & comTicketType.SelectedIndex.ToString & _
                "&StartTicket=" & frmManageGreenTicketsAdd.txtStartTicket.Text & _
                "&EndTicket=" & frmManageGreenTicketsAdd.txtEndTicket.Text
            .ConnectToWebServer()

            If (.result = False) Then
                MsgBox(.serverMessage, MsgBoxStyle.Exclamation)
                w = Nothing
                Me.Cursor = Cursors.Default
                Exit Sub
            End If

            w = Nothing

            ' The AddGroup reply is not parsed, so a reload is needed to show the new row with its
            ' server-assigned ID in Tag.
            loadTickets()

            Me.Cursor = Cursors.Default
        End With

    End Sub

End Class
