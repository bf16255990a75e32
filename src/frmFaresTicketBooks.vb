''' <summary>
''' Maintains the ticket book fares: for each ticket type, the price of a ticket over date ranges
''' that may not overlap. The tree lists the ticket types, each node's Tag holding the type as the
''' server names it; each fare row's Tag holds its fare ID.
''' </summary>
Public Class frmFaresTicketBooks

#Region "Control Events"

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        deleteFare()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmFaresTicketBooks_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The main Save menu saves this list only while this form is active.
        frmMain.mnuSave.Enabled = True
    End Sub

    Private Sub frmFaresTicketBooks_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        frmMain.mnuSave.Enabled = False
    End Sub

    Private Sub frmFaresTicketBooks_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tv.Nodes.Clear()
        lv.Items.Clear()
        ' The ticket types that frmTicketBooks sells.
        tv.Nodes.Add("Ticket Types", "Ticket Types")
        For Each ticketType As String In New String() {"CBD", "Gold Coast", "Zone 1"}
            tv.Nodes(0).Nodes.Add(ticketType, ticketType).Tag = ticketType
        Next
        tv.Nodes(0).Expand()
    End Sub

    Private Sub tv_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tv.AfterSelect
        loadFares()
    End Sub

    Private Sub lv_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.DoubleClick
        updateFare()
    End Sub

    Private Sub lv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lv.KeyDown
        If e.KeyCode = Keys.Delete Then deleteFare()
    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        updateFare()
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        If tv.SelectedNode Is Nothing OrElse tv.SelectedNode.Equals(tv.Nodes(0)) Then
            MsgBox("Select a ticket type to add fares to!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' An empty remoteID tells the dialog this is a new fare.
        General.remoteID = ""
        If frmFaresTicketBooksAdd.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        saveFare("")
    End Sub

#End Region

#Region "Save Fare"

    Private Sub updateFare()
        If lv.SelectedItems.Count = 0 Then Exit Sub
        General.remoteID = lv.SelectedItems(0).Tag
        If frmFaresTicketBooksAdd.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        saveFare(lv.SelectedItems(0).Tag)
    End Sub

    ''' <summary>
    ''' Sends the dialog's fare to the server, as a new fare of the selected ticket type when fareID
    ''' is empty, then reloads the list.
    ''' </summary>
    Private Sub saveFare(ByVal fareID As String)
        Dim sDate As String = frmFaresTicketBooksAdd.txtStartDate.Text
        Dim eDate As String = frmFaresTicketBooksAdd.txtEndDate.Text

        If overlapsFare(sDate, eDate, fareID) Then
            MsgBox("The date range entered for this fare overlaps with an existing fare!" & Chr(13) & _
                   "This fare will not be added!", vbExclamation)
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Dim objWeb As New Web
        With objWeb
            .Action = "TicketBooks"
            If fareID = "" Then
                .ExtraArgs = "&SubAction=AddFare&TicketType=" & tv.SelectedNode.Tag
            Else
                .ExtraArgs = "&SubAction=UpdateFare&Fare=" & fareID
            End If
            .ExtraArgs &= "&StartDate=" & sDate & _
                          "&EndDate=" & eDate & _
                          "&Amount=" & frmFaresTicketBooksAdd.txtFareAmount.Text
            .ConnectToWebServer()
            If Not .result Then
                MsgBox(.serverMessage, MsgBoxStyle.Exclamation)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End With
        objWeb = Nothing
        loadFares()
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' True when the range sDate to eDate meets a listed fare other than skipID. A blank date
    ''' leaves that side of a range open, and both ends of a range count.
    ''' </summary>
    Private Function overlapsFare(ByVal sDate As String, ByVal eDate As String, ByVal skipID As String) As Boolean
        Dim newStart As Date = If(sDate = "", Date.MinValue, CDate(sDate))
        Dim newEnd As Date = If(eDate = "", Date.MaxValue, CDate(eDate))
        For Each item As ListViewItem In lv.Items
            If item.Tag <> skipID Then
                ' The start date is shown with a leading space.
                Dim stDate As String = item.SubItems(0).Text.Trim
                Dim enDate As String = item.SubItems(1).Text.Trim
                Dim oldStart As Date = If(stDate = "", Date.MinValue, CDate(stDate))
                Dim oldEnd As Date = If(enDate = "", Date.MaxValue, CDate(enDate))
                If newStart <= oldEnd And newEnd >= oldStart Then Return True
            End If
        Next
        Return False
    End Function

#End Region

#Region "Delete Fare"

    Private Sub deleteFare()
        If lv.SelectedItems.Count = 0 Then Exit Sub
        Dim dlgRes As DialogResult = MsgBox("Are you sure you wish to delete this fare?", vbQuestion + vbYesNo)
        If dlgRes = Windows.Forms.DialogResult.No Then Exit Sub
        Me.Cursor = Cursors.WaitCursor
        Dim objWeb As New Web
        objWeb.Action = "TicketBooks"
        objWeb.ExtraArgs = "&SubAction=DeleteFare&Fare=" & lv.SelectedItems(0).Tag
        objWeb.ConnectToWebServer()
        If Not objWeb.result Then
            MsgBox(objWeb.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        objWeb = Nothing
        lv.SelectedItems(0).Remove()
        Me.Cursor = Cursors.Default
    End Sub

#End Region

#Region "Load Fares"

    Private Sub loadFares()
        lv.Items.Clear()
        If tv.SelectedNode Is Nothing Then Exit Sub
        ' The root is not a ticket type, so it shows no fares.
        If tv.SelectedNode.Equals(tv.Nodes(0)) Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        Dim objWeb As New Web
        objWeb.Action = "TicketBooks"
        objWeb.ExtraArgs = "&SubAction=ListFares&TicketType=" & tv.SelectedNode.Tag
        objWeb.ConnectToWebServer()
        If Not objWeb.result Then
            MsgBox(objWeb.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Dim webData As String = objWeb.serverMessage
        objWeb = Nothing
        If webData = "" Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' One fare a line: id|start|end|fare|flag, where the flag is "Y" for a current fare.
        Dim theData() As String = webData.Split(Chr(10))
        lv.BeginUpdate()
        For a As Integer = 0 To theData.GetUpperBound(0)
            Dim rowData() As String = theData(a).Split("|")
            Dim itm As ListViewItem = lv.Items.Add(" " & rowData(1))
            itm.SubItems.Add(rowData(2))
            itm.SubItems.Add("$ " & rowData(3))
            itm.Tag = rowData(0)
            If rowData(4) = "Y" Then
                itm.BackColor = Color.Azure
            Else
                itm.BackColor = Color.BlanchedAlmond
            End If
        Next
        lv.EndUpdate()
        Me.Cursor = Cursors.Default
    End Sub

#End Region

#Region "Save List View"

    Public Sub saveListView(ByVal fileName As String)
        Me.Cursor = Cursors.WaitCursor
        ' The rows shown are those of the selected ticket type.
        Dim title As String = "Ticket Book Fares"
        If Not tv.SelectedNode Is Nothing AndAlso Not tv.SelectedNode.Equals(tv.Nodes(0)) Then title &= " - " & tv.SelectedNode.Text
        General.saveListViewContents(lv, fileName, title)
        Me.Cursor = Cursors.Default
    End Sub

#End Region

End Class
