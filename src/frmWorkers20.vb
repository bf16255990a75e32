''' <summary>
''' Sells a Workers Book of 20 to a Workers Weekly customer, from the books that
''' frmManageWorkers20's ranges still hold, as frmGreenTickets processes green tickets. Each row's
''' Tag holds the group ID of the book's range.
''' </summary>
Public Class frmWorkers20

    ''' <summary>
    ''' Contact IDs in the same order as the names in comContact.
    ''' </summary>
    Private contactIDs As New List(Of String)

    ''' <summary>
    ''' "Workers Weekly" in the Contacts SearchClass list (the list in frmUserSearchClass).
    ''' </summary>
    Private Const WORKERS_WEEKLY_CLASS As Integer = 10

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmWorkers20_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        loadContacts()
        loadBooks()
    End Sub

    Private Sub loadContacts()

        comContact.Items.Clear()
        contactIDs.Clear()

        Dim w As New Web
        w.Action = "Contacts"
        w.ExtraArgs = "&ContactAction=SearchClass&Class=" & WORKERS_WEEKLY_CLASS.ToString
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Exit Sub
        End If

        ' Each line is "ID|name".
        If w.serverMessage <> "" Then
            Dim lines() As String = w.serverMessage.Split(ControlChars.Lf)
            For n As Integer = 0 To lines.GetUpperBound(0)
                Dim f() As String = lines(n).Split("|"c)
                contactIDs.Add(f(0))
                comContact.Items.Add(f(1))
            Next
        End If

        w = Nothing

    End Sub

    Private Sub loadBooks()

        Me.Cursor = Cursors.WaitCursor
        lv.Items.Clear()

        Dim w As New Web
        w.Action = "TicketBooks"
        w.ExtraArgs = "&SubAction=ListWorkersBooks"
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Each line is "groupID|bookNumber", one for each book not yet sold.
        If w.serverMessage <> "" Then
            Dim lines() As String = w.serverMessage.Split(ControlChars.Lf)
            For n As Integer = 0 To lines.GetUpperBound(0)
                Dim f() As String = lines(n).Split("|"c)
                Dim li As ListViewItem = lv.Items.Add(f(1))
                li.Tag = f(0)
            Next
        End If

        w = Nothing
        Me.Cursor = Cursors.Default

    End Sub

    Private Sub sellBook()

        If comContact.SelectedIndex < 0 Then
            MsgBox("A customer has not been selected!", MsgBoxStyle.Exclamation)
            comContact.Focus()
            Exit Sub
        End If

        If lv.SelectedItems.Count = 0 Then
            MsgBox("Select a book number in the list to sell!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim bookNumber As String = lv.SelectedItems(0).Text

        If MsgBox("Sell book " & bookNumber & " to " & comContact.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        Dim w As New Web
        w.Action = "TicketBooks"
        w.ExtraArgs = "&SubAction=SellWorkersBook" & _
            "&GroupID=" & CStr(lv.SelectedItems(0).Tag) & _
            "&BookNumber=" & bookNumber & _
            "&ContactID=" & contactIDs(comContact.SelectedIndex)
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        w = Nothing
        Me.Cursor = Cursors.Default

        ' Reloaded so that a book sold meanwhile at another point also drops out.
        loadBooks()

    End Sub

    Private Sub cmdSell_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdSell.Click
        sellBook()
    End Sub

    Private Sub lv_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles lv.DoubleClick
        If lv.SelectedItems.Count = 0 Then Exit Sub
        sellBook()
    End Sub

End Class
