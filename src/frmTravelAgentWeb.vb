''' <summary>
''' The promo codes that travel agents' customers enter for a web product's fares, with the discount
''' each gives: the CBD, suburban and Jalnonia Connect screens differ only in their product. Each
''' row's Tag holds the agent's contact ID.
''' </summary>
Public MustInherit Class frmTravelAgentWeb

    ''' <summary>
    ''' The web product these promo codes apply to, as the server names it.
    ''' </summary>
    Protected MustOverride ReadOnly Property product As String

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

    Private Sub Me_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        lv.Items.Clear()
        Dim web As New Web
        web.Action = "TravelAgentFares"
        web.ExtraArgs = "&TAAction=ListWebPromos&Product=" & product
        web.ConnectToWebServer()
        If web.result = False Then
            MsgBox(web.serverMessage, vbExclamation)
            Exit Sub
        End If
        Dim results As String = web.serverMessage
        web = Nothing
        If results = "" Then Exit Sub

        ' One travel agent a line: ID|name|promo code|discount, the last two blank when the agent
        ' has no code.
        Dim x() As String = results.Split(Chr(10))
        lv.BeginUpdate()
        For i As Integer = 0 To x.GetUpperBound(0)
            Dim y() As String = x(i).Split(Chr(124))
            Dim l As ListViewItem = lv.Items.Add(y(1))
            l.SubItems.Add(y(2))
            If y(3).Trim <> "" Then
                l.SubItems.Add(y(3) & " %")
            Else
                l.SubItems.Add("")
            End If
            l.Tag = y(0)
            l.BackColor = System.Drawing.Color.Azure
        Next
        lv.EndUpdate()
    End Sub

    Private Sub updatePromo()
        If lv.SelectedItems.Count = 0 Then Exit Sub

        ' The dialog starts from the current code and the bare number of the "10.00 %" cell.
        remoteName = lv.SelectedItems(0).SubItems(1).Text
        remoteID = lv.SelectedItems(0).SubItems(2).Text.Split(Chr(32))(0)
        If frmTravelAgentWebAdd.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

        Me.Cursor = Cursors.WaitCursor
        Dim promoCode As String = frmTravelAgentWebAdd.txtPromoCode.Text
        Dim discount As String = frmTravelAgentWebAdd.txtDiscount.Text

        Dim web As New Web
        web.Action = "TravelAgentFares"
        web.ExtraArgs = "&TAAction=UpdateWebPromo&Product=" & product & _
                        "&TravelAgent=" & lv.SelectedItems(0).Tag & _
                        "&PromoCode=" & promoCode & _
                        "&Discount=" & discount
        web.ConnectToWebServer()
        If web.result = False Then
            MsgBox(web.serverMessage, vbExclamation)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        web = Nothing

        lv.SelectedItems(0).SubItems(1).Text = promoCode
        If discount <> "" Then
            lv.SelectedItems(0).SubItems(2).Text = discount & " %"
        Else
            lv.SelectedItems(0).SubItems(2).Text = ""
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub lv_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.DoubleClick
        updatePromo()
    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        updatePromo()
    End Sub

    Public Sub saveListView(ByVal fileName As String)
        Me.Cursor = Cursors.WaitCursor
        saveListViewContents(lv, fileName, Me.Text)
        Me.Cursor = Cursors.Default
    End Sub

End Class
