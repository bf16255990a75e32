''' <summary>
''' Maintains the Jalnonia Connect walk-up specials that the DRADETO walk-up and touch screens
''' offer: a named fare for a party of at least the given adults and children. Each row's Tag
''' holds the special's fare ID.
''' </summary>
Public Class frmFaresWalkupSpecials

#Region "Control Events"

    ''' <summary>
    ''' Both the Delete button and the Delete key in the list lead to deleteSpecial, which acts only
    ''' on the first selected row and asks before it sends anything.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        deleteSpecial()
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

    ''' <summary>
    ''' No selection is needed here, so the whole list of specials is fetched as soon as the form
    ''' loads.
    ''' </summary>
    Private Sub Me_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadSpecials()
    End Sub

    Private Sub lv_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.DoubleClick
        updateSpecial()
    End Sub

    Private Sub lv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lv.KeyDown
        If e.KeyCode = Keys.Delete Then deleteSpecial()
    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        updateSpecial()
    End Sub

    ''' <summary>
    ''' A new special needs no selected row, since specials are not grouped under anything in this
    ''' form.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ' An empty remoteID tells the dialog this is a new special.
        General.remoteID = ""
        If frmFaresWalkupSpecialsAdd.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        saveSpecial("")
    End Sub

#End Region

#Region "Save Special"

    ''' <summary>
    ''' The selected row's fare ID goes into General.remoteID before the dialog opens, because the
    ''' dialog's Load reads it to fetch the stored fields. The same ID then selects the update
    ''' request. With no row selected nothing happens.
    ''' </summary>
    Private Sub updateSpecial()
        If lv.SelectedItems.Count = 0 Then Exit Sub
        General.remoteID = lv.SelectedItems(0).Tag
        ' Closing the dialog without pressing OK also returns Cancel, because a modal form closed
        ' with no DialogResult set reports Cancel.
        If frmFaresWalkupSpecialsAdd.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        saveSpecial(lv.SelectedItems(0).Tag)
    End Sub

    ''' <summary>
    ''' Sends the dialog's special to the server, as a new one when fareID is empty, then reloads
    ''' the list.
    ''' </summary>
    Private Sub saveSpecial(ByVal fareID As String)
        ' The dialog's text boxes are read after ShowDialog has returned. A form shown modally is
        ' hidden on Close rather than disposed, so its boxes still hold what the user accepted.
        Me.Cursor = Cursors.WaitCursor
        Dim objWeb As New Web
        With objWeb
            .Action = "JalnoniaConnectFares"
            If fareID = "" Then
                ' A new special sends no ID. Its ID reaches this form only through the reload that
                ' follows, as the row Tag.
                .ExtraArgs = "&ACAction=SpecialAddFare"
            Else
                .ExtraArgs = "&ACAction=SpecialUpdateFare&Fare=" & fareID
            End If
            ' An & in the name is sent as | so it does not split the request.
            .ExtraArgs &= "&FareName=" & frmFaresWalkupSpecialsAdd.txtName.Text.Trim.Replace("&", "|") & _
                          "&MinAdults=" & frmFaresWalkupSpecialsAdd.txtMinAdults.Text & _
                          "&MinChildren=" & frmFaresWalkupSpecialsAdd.txtMinChildren.Text & _
                          "&StartDate=" & frmFaresWalkupSpecialsAdd.txtStartDate.Text & _
                          "&EndDate=" & frmFaresWalkupSpecialsAdd.txtEndDate.Text & _
                          "&AdultSingle=" & frmFaresWalkupSpecialsAdd.txtAdultSingle.Text & _
                          "&AdultReturn=" & frmFaresWalkupSpecialsAdd.txtAdultReturn.Text & _
                          "&ChildSingle=" & frmFaresWalkupSpecialsAdd.txtChildSingle.Text & _
                          "&ChildReturn=" & frmFaresWalkupSpecialsAdd.txtChildReturn.Text
            ' On failure the server's message is shown and the list is left as it was, with no
            ' reload and no faresHaveChanged call.
            .ConnectToWebServer()
            If Not .result Then
                MsgBox(.serverMessage, MsgBoxStyle.Exclamation)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End With
        objWeb = Nothing
        ' The whole list is reloaded rather than one row patched, so the row order and the current
        ' or not-current colour come from the server. faresHaveChanged runs only after a
        ' successful save or delete.
        loadSpecials()
        faresHaveChanged()
        Me.Cursor = Cursors.Default
    End Sub

#End Region

#Region "Delete Special"

    Private Sub deleteSpecial()
        If lv.SelectedItems.Count = 0 Then Exit Sub
        ' loadSpecials puts a leading space before each name, so the text is trimmed before it
        ' goes into the question.
        Dim dlgRes As DialogResult = MsgBox("Are you sure you wish to delete the special: " & lv.SelectedItems(0).Text.Trim & "?", vbQuestion + vbYesNo)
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
        ' Only the deleted row is removed locally, without a reload, since a delete changes no
        ' other row.
        lv.SelectedItems(0).Remove()
        faresHaveChanged()
        Me.Cursor = Cursors.Default
    End Sub

#End Region

#Region "Load Specials"

    Private Sub loadSpecials()
        ' The list is cleared first, so a failed request or an empty reply leaves it empty rather
        ' than showing rows from before.
        lv.Items.Clear()
        Me.Cursor = Cursors.WaitCursor
        Dim objWeb As New Web
        objWeb.Action = "JalnoniaConnectFares"
        objWeb.ExtraArgs = "&ACAction=SpecialListFares"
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

        ' One special a line: id|name|least adults|least children|start|end, adult single and
        ' return, child single and return, and a flag that is "Y" for a current special.
        Dim theData() As String = webData.Split(Chr(10))
        lv.BeginUpdate()
        ' Each line must hold at least eleven |-separated fields, indexes 0 to 10, or the indexing
        ' below fails.
        For a As Integer = 0 To theData.GetUpperBound(0)
            Dim rowData() As String = theData(a).Split("|")
            Dim itm As ListViewItem = lv.Items.Add(" " & rowData(1))
            ' Fields 2 to 5 (the least adults, the least children and the two dates) are shown as
            ' sent. Fields 6 to 9 are the four fares, each prefixed with "$ ". For example, an
            ' adult single of 5.00 shows as "$ 5.00".
            For p As Integer = 2 To 5
                itm.SubItems.Add(rowData(p))
            Next
            For p As Integer = 6 To 9
                itm.SubItems.Add("$ " & rowData(p))
            Next
            itm.Tag = rowData(0)
            ' Current specials are shaded Azure and all others BlanchedAlmond.
            If rowData(10) = "Y" Then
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

    ''' <summary>
    ''' Writes the list's rows to fileName under a fixed title through General.saveListViewContents.
    ''' </summary>
    Public Sub saveListView(ByVal fileName As String)
        Me.Cursor = Cursors.WaitCursor
        General.saveListViewContents(lv, fileName, "Jalnonia Connect Walk-Up Specials")
        Me.Cursor = Cursors.Default
    End Sub

#End Region

End Class
