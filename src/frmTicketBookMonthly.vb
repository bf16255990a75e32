''' <summary>
''' The ticket book sales of one month, with an invoice for a selected sale. frmTicketBookInvoice
''' reads the selected row: SubItems 5 (ticket type) and 6 (tickets). Each row's Tag holds its
''' sale number. While a sale is selected, the main window's Delete Transaction and Change Sale
''' Number act on it.
''' </summary>
Public Class frmTicketBookMonthly

    ''' <summary>
    ''' Offset in months from the current month, as the manifests count days from Today.
    ''' </summary>
    Private monthsMoved As Integer

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmTicketBookMonthly_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        frmMain.mnuSave.Enabled = True
        lv_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub frmTicketBookMonthly_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        frmMain.mnuSave.Enabled = False
        frmMain.mnuDeleteTicketbook.Enabled = False
        frmMain.mnuChangeTicketBook.Enabled = False
    End Sub

    Private Sub lv_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.SelectedIndexChanged
        frmMain.mnuDeleteTicketbook.Enabled = (lv.SelectedItems.Count > 0)
        frmMain.mnuChangeTicketBook.Enabled = (lv.SelectedItems.Count > 0)
    End Sub

    Private Sub frmTicketBookMonthly_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        monthsMoved = 0
        loadSales()
    End Sub

    Private Sub cmdPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrevious.Click
        monthsMoved -= 1
        loadSales()
    End Sub

    Private Sub cmdThisMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdThisMonth.Click
        monthsMoved = 0
        loadSales()
    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        monthsMoved += 1
        loadSales()
    End Sub

    Private Sub loadSales()

        Dim m As Date = Today.AddMonths(monthsMoved)
        labMonth.Text = m.ToString("MMMM yyyy")

        lv.Items.Clear()
        Me.Cursor = Cursors.WaitCursor

        Dim w As New Web
        w.Action = "TicketBooks"
        w.ExtraArgs = "&SubAction=ListMonthly&Month=" & m.Month.ToString & "&Year=" & m.Year.ToString
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Each line is saleID|saleDate|customer|saleMethod|seller|ticketType|tickets|amount|
        ' paymentStatus, the ticket type as the code that frmTicketBooks saves (0 CBD, 1 Gold
        ' Coast, 2 Zone 1).
        If w.serverMessage <> "" Then
            Dim lines() As String = w.serverMessage.Split(ControlChars.Lf)
            lv.BeginUpdate()
            For n As Integer = 0 To lines.GetUpperBound(0)
                Dim f() As String = lines(n).Split("|"c)
                Dim li As ListViewItem = lv.Items.Add(f(0))
                li.Tag = f(0)
                li.SubItems.Add(f(1))
                li.SubItems.Add(f(2))
                li.SubItems.Add(f(3))
                li.SubItems.Add(f(4))
                li.SubItems.Add(getTicketType(f(5)))
                li.SubItems.Add(f(6))
                li.SubItems.Add(f(7))
                li.SubItems.Add(f(8))
            Next
            lv.EndUpdate()
        End If

        w = Nothing
        Me.Cursor = Cursors.Default

    End Sub

    Private Function getTicketType(ByVal code As String) As String
        Select Case code
            Case "0" : Return "CBD"
            Case "1" : Return "Gold Coast"
            Case "2" : Return "Zone 1"
        End Select
        Return ""
    End Function

    Private Sub cmdInvoice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInvoice.Click

        ' frmTicketBookInvoice reads the selected row, so one must be chosen first.
        If lv.SelectedItems.Count = 0 Then
            MsgBox("Select a sale in the list to invoice!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim li As ListViewItem = lv.SelectedItems(0)
        If Not IsNumeric(li.SubItems(7).Text) Then
            MsgBox("This sale has no amount to invoice!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' frmTicketBookInvoice looks up the customer's address by the name in remoteID.
        remoteID = li.SubItems(2).Text
        If frmTicketBookInvoice.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

        frmTicketBookInvoice.generateInvoice("T" & CStr(li.Tag), CDbl(li.SubItems(7).Text))

    End Sub

    ''' <summary>
    ''' Delete Transaction: the selected sale drops out of the sales.
    ''' </summary>
    Public Sub deleteSale()

        If lv.SelectedItems.Count = 0 Then Exit Sub
        Dim li As ListViewItem = lv.SelectedItems(0)
        If MsgBox("Are you sure you wish to delete sale " & li.Text & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo) = MsgBoxResult.No Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        Dim w As New Web
        w.Action = "TicketBooks"
        w.ExtraArgs = "&SubAction=DeleteSale&SaleID=" & CStr(li.Tag)
        w.ConnectToWebServer()
        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
        Else
            li.Remove()
        End If
        w = Nothing
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' Change Sale Number: the selected sale takes the number given in frmTicketBookChangeSale.
    ''' </summary>
    Public Sub changeSaleNumber()

        If lv.SelectedItems.Count = 0 Then Exit Sub
        If frmTicketBookChangeSale.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        Dim w As New Web
        w.Action = "TicketBooks"
        w.ExtraArgs = "&SubAction=ChangeSaleNumber&SaleID=" & CStr(lv.SelectedItems(0).Tag) & "&NewSaleID=" & frmTicketBookChangeSale.txtSaleNumber.Text
        w.ConnectToWebServer()
        Me.Cursor = Cursors.Default
        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        loadSales()

    End Sub

    Public Sub saveListView(ByVal fileName As String)
        Me.Cursor = Cursors.WaitCursor
        General.saveListViewContents(lv, fileName, "Ticket Book Sales - " & labMonth.Text)
        Me.Cursor = Cursors.Default
    End Sub

End Class
