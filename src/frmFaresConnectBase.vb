''' <summary>
''' Maintains the Jalnonia Connect base fares of each DRADETO zone, over date ranges that may not
''' overlap. The zones are those a suburb is placed in (frmManageSuburbs), each node's Tag holding
''' the zone code 1 to 4; each fare row's Tag holds its fare ID.
''' </summary>
Public Class frmFaresConnectBase

#Region "Control Events"

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        deleteFare()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub Me_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The main Save menu saves this list only while this form is active.
        frmMain.mnuSave.Enabled = True
    End Sub

    Private Sub Me_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        frmMain.mnuSave.Enabled = False
    End Sub

    Private Sub Me_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tv.Nodes.Clear()
        lv.Items.Clear()
        tv.Nodes.Add("DRADETO Zones", "DRADETO Zones")
        Dim zoneNames() As String = {"Zone 1", "Zone 2", "Zone 1 Extra", "Zone 2 Extra"}
        For i As Integer = 0 To zoneNames.GetUpperBound(0)
            tv.Nodes(0).Nodes.Add(zoneNames(i), zoneNames(i)).Tag = (i + 1).ToString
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
            MsgBox("Select a zone to add fares to!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' An empty remoteID tells the dialog this is a new fare.
        General.remoteID = ""
        If frmFaresConnectAdd.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        saveFare("")
    End Sub

#End Region

#Region "Save Fare"

    Private Sub updateFare()
        If lv.SelectedItems.Count = 0 Then Exit Sub
        General.remoteID = lv.SelectedItems(0).Tag
        If frmFaresConnectAdd.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        saveFare(lv.SelectedItems(0).Tag)
    End Sub

    ''' <summary>
    ''' Sends the dialog's fare to the server, as a new fare of the selected zone when fareID is
    ''' empty, then reloads the list.
    ''' </summary>
    Private Sub saveFare(ByVal fareID As String)
        Dim sDate As String = frmFaresConnectAdd.txtStartDate.Text
        Dim eDate As String = frmFaresConnectAdd.txtEndDate.Text

        If overlapsFare(sDate, eDate, fareID) Then
            MsgBox("The date range entered for this fare overlaps with an existing fare!" & Chr(13) & _
                   "This fare will not be added!", vbExclamation)
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        Dim objWeb As New Web
        With objWeb
            .Action = "JalnoniaConnectFares"
            If fareID = "" Then
                .ExtraArgs = "&ACAction=BaseAddFare&Zone=" & tv.SelectedNode.Tag
            Else
                .ExtraArgs = "&ACAction=BaseUpdateFare&Fare=" & fareID
            End If
            .ExtraArgs &= fareArguments(sDate, eDate)
            .ConnectToWebServer()
            If Not .result Then
                MsgBox(.serverMessage, MsgBoxStyle.Exclamation)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End With
        objWeb = Nothing
        loadFares()
        faresHaveChanged()
        Me.Cursor = Cursors.Default
    End Sub

    Private Function fareArguments(ByVal sDate As String, ByVal eDate As String) As String
        With frmFaresConnectAdd
            Return "&StartDate=" & sDate & _
                   "&EndDate=" & eDate & _
                   "&AdultSingle=" & .txtAdultSingle.Text & _
                   "&AdultReturn=" & .txtAdultReturn.Text & _
                   "&ChildSingle=" & .txtChildSingle.Text & _
                   "&ChildReturn=" & .txtChildReturn.Text & _
                   "&FamilySingle=" & .txtFamilySingle.Text & _
                   "&FamilyReturn=" & .txtFamilyReturn.Text & _
                   "&ConcessionSingle=" & .txtConcessionSingle.Text & _
                   "&ConcessionReturn=" & .txtConcessionReturn.Text
        End With
    End Function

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
        objWeb.Action = "JalnoniaConnectFares"
        objWeb.ExtraArgs = "&ACAction=DeleteFare&Fare=" & lv.SelectedItems(0).Tag
        objWeb.ConnectToWebServer()
        If Not objWeb.result Then
            MsgBox(objWeb.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        objWeb = Nothing
        lv.SelectedItems(0).Remove()
        faresHaveChanged()
        Me.Cursor = Cursors.Default
    End Sub

#End Region

#Region "Load Fares"

    Private Sub loadFares()
        lv.Items.Clear()
        If tv.SelectedNode Is Nothing Then Exit Sub
        ' The root is not a zone, so it shows no fares.
        If tv.SelectedNode.Equals(tv.Nodes(0)) Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        Dim objWeb As New Web
        objWeb.Action = "JalnoniaConnectFares"
        objWeb.ExtraArgs = "&ACAction=BaseListFares&Zone=" & tv.SelectedNode.Tag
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
        showFares(webData)
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' One fare a line: id|start|end, adult, child, family and concession single and return, and
    ''' a flag that is "Y" for a current fare. Family and concession fares may be blank.
    ''' </summary>
    Private Sub showFares(ByVal webData As String)
        Dim theData() As String = webData.Split(Chr(10))
        lv.BeginUpdate()
        For a As Integer = 0 To theData.GetUpperBound(0)
            Dim rowData() As String = theData(a).Split("|")
            Dim itm As ListViewItem = lv.Items.Add(" " & rowData(1))
            itm.SubItems.Add(rowData(2))
            For p As Integer = 3 To 10
                ' A blank fare shows as a space, so it is not taken for a zero one.
                If rowData(p) = "" Then
                    itm.SubItems.Add(" ")
                Else
                    itm.SubItems.Add("$ " & rowData(p))
                End If
            Next
            itm.Tag = rowData(0)
            If rowData(11) = "Y" Then
                itm.BackColor = Color.Azure
            Else
                itm.BackColor = Color.BlanchedAlmond
            End If
        Next
        lv.EndUpdate()
    End Sub

#End Region

#Region "Save List View"

    Public Sub saveListView(ByVal fileName As String)
        Me.Cursor = Cursors.WaitCursor
        ' The rows shown are those of the selected zone.
        Dim title As String = "Jalnonia Connect Base Fares"
        If Not tv.SelectedNode Is Nothing AndAlso Not tv.SelectedNode.Equals(tv.Nodes(0)) Then title &= " - " & tv.SelectedNode.Text
        General.saveListViewContents(lv, fileName, title)
        Me.Cursor = Cursors.Default
    End Sub

#End Region

End Class
