''' <summary>
''' Maintains the base fares of suburban zones against a remote server, with zones shown in a tree
''' under a single root node and the selected zone's fares in a list view. Every server call goes
''' through a Web object: set Action and ExtraArgs, call ConnectToWebServer, then read result and
''' serverMessage. Loading fills the tree, and selecting a zone fills the list. Zone renames and
''' deletes go to the server first, then to any open frmFaresStations and frmFaresZonesSliding forms
''' through their remote methods, and this form offers the same methods to them. Fare adds and edits
''' take values from the frmFaresZonesAdd dialog and are refused if their date range overlaps
''' another row, then the list is updated in place and faresHaveChanged is called.
''' </summary>
Public Class frmFaresZonesBase
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        deleteFare()
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub
    Private Sub frmFaresZonesBase_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The Save menu on frmMain is enabled while this form is active and disabled when it loses
        ' focus.
        frmMain.mnuSave.Enabled = True
    End Sub
    Private Sub frmFaresZonesBase_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        frmMain.mnuSave.Enabled = False
    End Sub
    Private Sub frmFaresZones_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Clearing both controls first means the tree and list start empty each time the form
        ' loads.
        tv.Nodes.Clear()
        lv.Items.Clear()
        ' The root node is always tv.Nodes(0), and every zone is added as its child. Other
        ' handlers compare against this node to ignore the root.
        tv.Nodes.Add("Suburban Zones", "Suburban Zones", 0, 0)
        Dim hWeb As New Web
        hWeb.Action = "QRFares"
        hWeb.ExtraArgs = "&QRAction=BaseListZones"
        hWeb.ConnectToWebServer()
        If hWeb.result = False Then
            MsgBox(hWeb.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim serverMessage As String = hWeb.serverMessage
        hWeb = Nothing
        ' Each zone arrives on its own line with "|"-separated fields: a flag, the zone id and the
        ' zone name. If the first line is empty, the server returned no zones and the tree keeps
        ' only the root.
        Dim s() As String = serverMessage.Split(vbLf)
        If s(0) = "" Then Exit Sub
        For f As Integer = 0 To s.GetUpperBound(0)
            Dim p() As String = s(f).Split("|")
            Dim node As TreeNode
            ' Image 2 is used when the flag field is "0", which is also the image a zone gets when
            ' its last fare is deleted. Any other flag gives image 1.
            If p(0) = "0" Then
                ' The zone name is used as both the node key and its text.
                node = tv.Nodes(0).Nodes.Add(p(2), p(2), 2, 2)
            Else
                node = tv.Nodes(0).Nodes.Add(p(2), p(2), 1, 1)
            End If
            ' The zone id is kept in the node's Tag, and every later request and remote update
            ' finds the zone by this value.
            node.Tag = p(1)
        Next f
        ' This line reads the first child directly, so it relies on the server having returned at
        ' least one zone.
        tv.Nodes(0).Nodes(0).EnsureVisible()
    End Sub
    Private Sub tv_AfterLabelEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles tv.AfterLabelEdit
        ' When an edit ends with no change, e.Label is Nothing, and VB's "=" treats Nothing as
        ' equal to "". Either way nothing is sent and the label stays as it was.
        If e.Label = "" Then Exit Sub
        Cursor = Cursors.WaitCursor
        Dim zoneID As String = tv.SelectedNode.Tag
        Dim hWeb As New Web
        hWeb.Action = "QRStations"
        ' The new name is escaped before it goes into the argument string. The zone id is sent as
        ' stored.
        hWeb.ExtraArgs = "&QRAction=RenameZone&Zone=" & zoneID & "&ZoneName=" & Uri.EscapeDataString(e.Label)
        hWeb.ConnectToWebServer()
        If hWeb.result = False Then
            MsgBox(hWeb.serverMessage, MsgBoxStyle.Exclamation)
            hWeb = Nothing
            ' Cancelling the edit puts the old label back, so the tree keeps matching the server
            ' when the rename fails.
            e.CancelEdit = True
            Cursor = Cursors.Default
            Exit Sub
        End If
        hWeb = Nothing
        For f As Integer = 0 To My.Application.OpenForms.Count - 1
            If TypeOf My.Application.OpenForms.Item(f) Is frmFaresStations Then
                Dim hForm As frmFaresStations = My.Application.OpenForms.Item(f)
                ' During AfterLabelEdit the node's Text still holds the old name, so this call
                ' gets both the old name and the new one.
                hForm.remoteRenameZone(zoneID, tv.SelectedNode.Text, e.Label)
            End If
            If TypeOf My.Application.OpenForms.Item(f) Is frmFaresZonesSliding Then
                Dim hForm As frmFaresZonesSliding = My.Application.OpenForms.Item(f)
                hForm.remoteRenameZone(zoneID, e.Label)
            End If
        Next f
        Cursor = Cursors.Default
    End Sub
    Private Sub tv_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tv.AfterSelect
        If tv.SelectedNode Is Nothing Then Exit Sub
        lv.Items.Clear()
        ' Selecting the root only empties the list, because the root has no fares of its own.
        If tv.SelectedNode.Equals(tv.Nodes(0)) Then Exit Sub
        Cursor = Cursors.WaitCursor
        Dim zoneID As String = tv.SelectedNode.Tag
        Dim hWeb As New Web
        hWeb.Action = "QRFares"
        hWeb.ExtraArgs = "&QRAction=BaseListFares&Zone=" & zoneID
        hWeb.ConnectToWebServer()
        If hWeb.result = False Then
            MsgBox(hWeb.serverMessage, MsgBoxStyle.Exclamation)
            hWeb = Nothing
            Cursor = Cursors.Default
            Exit Sub
        End If
        Dim serverMessage As String = hWeb.serverMessage
        hWeb = Nothing
        ' An empty reply means the zone has no fares. The cursor is reset before leaving.
        If serverMessage = "" Then Cursor = Cursors.Default : Exit Sub
        Dim c() As String = serverMessage.Split(vbLf)
        For f As Integer = 0 To c.GetUpperBound(0)
            Dim p() As String = c(f).Split("|")
            ' Field 0 is the fare id and fields 1 and 2 are the start and end dates. The start
            ' date gets a leading space, which the overlap checks remove with Trim.
            Dim lvi As ListViewItem = lv.Items.Add(" " & p(1)) ' START DATE
            lvi.SubItems.Add(p(2)) ' END DATE
            lvi.SubItems.Add("$ " & p(3)) ' ADULT (SINGLE)
            lvi.SubItems.Add("$ " & p(4)) ' SENIOR (SINGLE)
            lvi.SubItems.Add("$ " & p(5)) ' CHILD (SINGLE)
            lvi.SubItems.Add("$ " & p(6)) ' ADULT (RETURN)
            lvi.SubItems.Add("$ " & p(7)) ' SENIOR (RETURN)
            lvi.SubItems.Add("$ " & p(8)) ' CHILD (RETURN)
            ' Fields 9 to 14 may be empty. An empty field is shown as a single space instead of a
            ' bare "$ ".
            If p(9) = "" Then
                lvi.SubItems.Add(" ") '        ADULT (GO CARD)
            Else
                lvi.SubItems.Add("$ " & p(9)) '        ADULT (GO CARD)
            End If
            If p(10) = "" Then
                lvi.SubItems.Add(" ") '        SENIOR (GO CARD)
            Else
                lvi.SubItems.Add("$ " & p(10)) '        SENIOR (GO CARD)
            End If
            If p(11) = "" Then
                lvi.SubItems.Add(" ") '        CHILD (GO CARD)
            Else
                lvi.SubItems.Add("$ " & p(11)) '        CHILD (GO CARD)
            End If
            If p(12) = "" Then
                lvi.SubItems.Add(" ") '        ADULT (OFF-PEAK)
            Else
                lvi.SubItems.Add("$ " & p(12)) '        ADULT (OFF-PEAK)
            End If
            If p(13) = "" Then
                lvi.SubItems.Add(" ") '        SENIOR (OFF-PEAK)
            Else
                lvi.SubItems.Add("$ " & p(13)) '        SENIOR (OFF-PEAK)
            End If
            If p(14) = "" Then
                lvi.SubItems.Add(" ") '        CHILD (OFF-PEAK)
            Else
                lvi.SubItems.Add("$ " & p(14)) '        CHILD (OFF-PEAK)
            End If
            ' The fare id in the Tag is what deleteFare and updateFare send to the server.
            lvi.Tag = p(0)
            ' Field 15 picks the row colour: "Y" gives Azure and anything else gives
            ' BlanchedAlmond. Fares added in this session are always coloured Azure.
            If p(15) = "Y" Then
                lvi.BackColor = Color.Azure
            Else
                lvi.BackColor = Color.BlanchedAlmond
            End If
        Next f
        Cursor = Cursors.Default
    End Sub
    Private Sub tv_BeforeLabelEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.NodeLabelEditEventArgs) Handles tv.BeforeLabelEdit
        ' The root cannot be renamed, so the tree always keeps its fixed label.
        If e.Node.Equals(tv.Nodes(0)) Then e.CancelEdit = True
    End Sub
    Private Sub tv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles tv.KeyDown
        If tv.SelectedNode Is Nothing Then Exit Sub
        If Not e.KeyCode = Keys.Delete Then Exit Sub
        If tv.SelectedNode.Equals(tv.Nodes(0)) Then Exit Sub
        Dim zoneID As String = tv.SelectedNode.Tag
        ' The name is read now, while the node still exists, because it is needed for the prompt
        ' and for the other forms.
        Dim zoneName As String = tv.SelectedNode.Text
        Dim response As DialogResult = MsgBox("Are you sure you wish to delete the zone: " & zoneName & "?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If response = DialogResult.No Then Exit Sub
        Cursor = Cursors.WaitCursor
        Dim hWeb As New Web
        hWeb.Action = "QRStations"
        ' Zone renames and deletes use the QRStations action, while fare and zone listing use
        ' QRFares.
        hWeb.ExtraArgs = "&QRAction=DeleteZone&Zone=" & zoneID
        hWeb.ConnectToWebServer()
        If hWeb.result = False Then
            MsgBox(hWeb.serverMessage, MsgBoxStyle.Exclamation)
            Cursor = Cursors.Default
            Exit Sub
        End If
        hWeb = Nothing
        ' The other open forms are told about the delete only after the server has succeeded, so
        ' they never drop a zone the server still has.
        For f As Integer = 0 To My.Application.OpenForms.Count - 1
            If TypeOf My.Application.OpenForms.Item(f) Is frmFaresStations Then
                Dim hForm As frmFaresStations = My.Application.OpenForms.Item(f)
                hForm.remoteDeleteZone(zoneID, zoneName)
            End If
            If TypeOf My.Application.OpenForms.Item(f) Is frmFaresZonesSliding Then
                Dim hForm As frmFaresZonesSliding = My.Application.OpenForms.Item(f)
                hForm.remoteDeleteZone(zoneID, zoneName)
            End If
        Next f
        ' The list is cleared before the node is removed, so the deleted zone's fares do not stay
        ' on screen.
        lv.Items.Clear()
        tv.SelectedNode.Remove()
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' Finds the first child of the root whose Tag matches the zone id and sets its text. If no
    ''' node matches, nothing changes.
    ''' </summary>
    Public Sub remoteRenameZone(ByVal zoneID As String, ByVal newName As String)
        For a As Integer = 0 To tv.Nodes(0).Nodes.Count - 1
            If tv.Nodes(0).Nodes(a).Tag = zoneID Then
                tv.Nodes(0).Nodes(a).Text = newName
                Exit For
            End If
        Next a
    End Sub
    ''' <summary>
    ''' The index of the matching zone is found first, and -1 means the zone is not shown here. If
    ''' the deleted zone is the selected one, its fares are cleared from the list before the node is
    ''' removed.
    ''' </summary>
    Public Sub remoteDeleteZone(ByVal zoneID As String, ByVal zoneName As String)
        Dim f As Integer = -1
        For a As Integer = 0 To tv.Nodes(0).Nodes.Count - 1
            If tv.Nodes(0).Nodes(a).Tag = zoneID Then f = a : Exit For
        Next a
        If f < 0 Then Exit Sub
        If Not tv.SelectedNode Is Nothing AndAlso tv.SelectedNode.Tag = zoneID Then lv.Items.Clear()
        tv.Nodes(0).Nodes(f).Remove()
    End Sub
    Public Sub remoteAddZone(ByVal zoneID As String, ByVal zoneName As String)
        ' A zone added from elsewhere starts with image 2, the same image an empty zone gets, and
        ' uses its name as both key and text.
        Dim nd As TreeNode = tv.Nodes(0).Nodes.Add(zoneName, zoneName, 2, 2)
        nd.Tag = zoneID
    End Sub
    Private Sub deleteFare()
        If lv.SelectedItems.Count = 0 Then Exit Sub
        Dim response As DialogResult = MsgBox("Are you sure you wish to delete this fare?", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        If response = DialogResult.No Then Exit Sub
        Cursor = Cursors.WaitCursor
        ' Only the first selected row is deleted, even when several rows are selected.
        Dim fareID As String = lv.SelectedItems.Item(0).Tag
        Dim hWeb As New Web
        hWeb.Action = "QRFares"
        hWeb.ExtraArgs = "&QRAction=DeleteFare&Fare=" & fareID
        hWeb.ConnectToWebServer()
        If hWeb.result = False Then
            MsgBox(hWeb.serverMessage, MsgBoxStyle.Exclamation)
            Cursor = Cursors.Default
            Exit Sub
        End If
        hWeb = Nothing
        lv.SelectedItems(0).Remove()
        ' Removing the last fare sets the zone back to image 2, matching how a zone with flag "0"
        ' is drawn on load.
        If lv.Items.Count = 0 Then Me.tv.SelectedNode.ImageIndex = 2 : Me.tv.SelectedNode.SelectedImageIndex = 2
        faresHaveChanged()
        Cursor = Cursors.Default
    End Sub
    Private Sub updateFare()
        If lv.SelectedItems.Count = 0 Then Exit Sub
        ' The selected fare's id is stored in remoteID before the dialog opens. It is later used
        ' to skip this row in the overlap check and as the Fare argument of the update request.
        remoteID = lv.SelectedItems(0).Tag
        If frmFaresZonesAdd.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Cursor = Cursors.WaitCursor
        Dim wsd As String = frmFaresZonesAdd.txtStartDate.Text
        Dim wed As String = frmFaresZonesAdd.txtEndDate.Text
        Dim was As String = frmFaresZonesAdd.txtASingle.Text
        Dim war As String = frmFaresZonesAdd.txtAReturn.Text
        Dim wss As String = frmFaresZonesAdd.txtSSingle.Text
        Dim wsr As String = frmFaresZonesAdd.txtSReturn.Text
        Dim wcs As String = frmFaresZonesAdd.txtCSingle.Text
        Dim wcr As String = frmFaresZonesAdd.txtCReturn.Text
        Dim wag As String = frmFaresZonesAdd.txtAGocard.Text
        Dim wsg As String = frmFaresZonesAdd.txtSGoCard.Text
        Dim wcg As String = frmFaresZonesAdd.txtCGoCard.Text
        Dim wao As String = frmFaresZonesAdd.txtAOffPeak.Text
        Dim wso As String = frmFaresZonesAdd.txtSOffPeak.Text
        Dim wco As String = frmFaresZonesAdd.txtCOffPeak.Text
        Dim ct As Integer
        Dim err As Boolean = False
        ' Each other row is checked for date overlap. A blank start means the range has no
        ' beginning and a blank end means it has no end. Both comparisons are inclusive, so two
        ' ranges that share a boundary day count as overlapping. For example, an existing row from
        ' day 10 to day 20 and a new range from day 15 to day 25 overlap, because 15 <= 20 and 25
        ' >= 10.
        For ct = 0 To lv.Items.Count - 1
            If lv.Items(ct).Tag <> remoteID Then
                Dim xsd As String = lv.Items(ct).SubItems(0).Text.Trim
                Dim xed As String = lv.Items(ct).SubItems(1).Text.Trim
                ' A row with neither date covers all time, so any other fare in the zone conflicts
                ' with it.
                If xsd = "" And xed = "" Then
                    err = True
                ElseIf xed = "" Then '        END DATE IS NULL
                    If wed = "" Then
                        err = True
                    ElseIf CDate(wed) >= CDate(xsd) Then
                        err = True
                    End If
                ElseIf xsd = "" Then '        START DATE IS NULL
                    If wsd = "" Then
                        err = True
                    ElseIf CDate(wsd) <= CDate(xed) Then
                        err = True
                    End If
                Else '        DATES PRESENT IN BOTH FIELDS
                    ' When both new dates are present, the standard interval test applies. If one
                    ' new date is blank, only the other one is compared against the far edge of
                    ' the existing row.
                    If wsd <> "" And wed <> "" Then
                        If CDate(wsd) <= CDate(xed) And CDate(wed) >= CDate(xsd) Then
                            err = True
                        End If
                    ElseIf wsd = "" Then
                        If wed = "" Then
                            err = True
                        ElseIf CDate(wed) >= CDate(xsd) Then
                            err = True
                        End If
                    ElseIf wed = "" Then
                        If CDate(wsd) <= CDate(xed) Then
                            err = True
                        End If
                    End If
                End If
                ' The loop stops at the first conflict, so err never carries over to the next row.
                If err = True Then
                    MsgBox("The date range entered for this fare overlaps with an existing fare!" & vbCr & "This fare will not be added!", MsgBoxStyle.Exclamation)
                    Cursor = Cursors.Default
                    Exit Sub
                End If
            End If
        Next ct
        Cursor = Cursors.WaitCursor
        Dim hWebz As New Web
        hWebz.Action = "QRFares"
        ' Only the start date and the prices are sent as typed. None of the fields is escaped.
        hWebz.ExtraArgs = "&QRAction=BaseUpdateFare&Fare=" & remoteID & "&StartDate=" & wsd & "&EndDate=" & wed & "&AdultSingle=" & was & "&AdultReturn=" & war & "&SeniorSingle=" & wss & "&SeniorReturn=" & wsr & "&ChildSingle=" & wcs & "&ChildReturn=" & wcr & "&AdultGoCard=" & wag & "&SeniorGoCard=" & wsg & "&ChildGoCard=" & wcg & "&AdultOffPeak=" & wao & "&SeniorOffPeak=" & wso & "&ChildOffPeak=" & wco
        hWebz.ConnectToWebServer()
        If hWebz.result = False Then
            MsgBox(hWebz.serverMessage, MsgBoxStyle.Exclamation)
            Cursor = Cursors.Default
            Exit Sub
        End If
        hWebz = Nothing
        ' The row is changed in place, using the same column order as the load: three single
        ' prices (adult, senior, child), then the three return prices, then the optional columns.
        ' Its Tag and colour are kept.
        lv.SelectedItems(0).Text = " " & wsd
        lv.SelectedItems(0).SubItems(1).Text = wed
        lv.SelectedItems(0).SubItems(2).Text = "$ " & was
        lv.SelectedItems(0).SubItems(3).Text = "$ " & wss
        lv.SelectedItems(0).SubItems(4).Text = "$ " & wcs
        lv.SelectedItems(0).SubItems(5).Text = "$ " & war
        lv.SelectedItems(0).SubItems(6).Text = "$ " & wsr
        lv.SelectedItems(0).SubItems(7).Text = "$ " & wcr
        If wag = "" Then
            lv.SelectedItems(0).SubItems(8).Text = " " '        ADULT (GO CARD)
        Else
            lv.SelectedItems(0).SubItems(8).Text = "$ " & wag '        ADULT (GO CARD)
        End If
        If wsg = "" Then
            lv.SelectedItems(0).SubItems(9).Text = " " '        SENIOR (GO CARD)
        Else
            lv.SelectedItems(0).SubItems(9).Text = "$ " & wsg '        SENIOR (GO CARD)
        End If
        If wcg = "" Then
            lv.SelectedItems(0).SubItems(10).Text = " " '        CHILD (GO CARD)
        Else
            lv.SelectedItems(0).SubItems(10).Text = "$ " & wcg '        CHILD (GO CARD)
        End If
        If wao = "" Then
            lv.SelectedItems(0).SubItems(11).Text = " " '        ADULT (OFF-PEAK)
        Else
            lv.SelectedItems(0).SubItems(11).Text = "$ " & wao '        ADULT (OFF-PEAK)
        End If
        If wso = "" Then
            lv.SelectedItems(0).SubItems(12).Text = " " '        SENIOR (OFF-PEAK)
        Else
            lv.SelectedItems(0).SubItems(12).Text = "$ " & wso '        SENIOR (OFF-PEAK)
        End If
        If wco = "" Then
            lv.SelectedItems(0).SubItems(13).Text = " " '        CHILD (OFF-PEAK)
        Else
            lv.SelectedItems(0).SubItems(13).Text = "$ " & wco '        CHILD (OFF-PEAK)
        End If
        ' faresHaveChanged is called only after the server has accepted the change, and the same
        ' is true in deleteFare and cmdNew_Click.
        faresHaveChanged()
        Cursor = Cursors.Default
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
        ' remoteID is cleared so that nothing left over from an earlier edit is linked to the new
        ' fare.
        remoteID = ""
        If tv.SelectedNode Is Nothing Then
            MsgBox("Select a zone to add fares to!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If tv.SelectedNode.Equals(tv.Nodes(0)) Then
            MsgBox("Select a zone to add fares to!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The dialog is the same one updateFare uses. Closing it with Cancel leaves both the
        ' server and the list untouched.
        If frmFaresZonesAdd.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        Cursor = Cursors.WaitCursor
        Dim wsd As String = frmFaresZonesAdd.txtStartDate.Text
        Dim wed As String = frmFaresZonesAdd.txtEndDate.Text
        Dim was As String = frmFaresZonesAdd.txtASingle.Text
        Dim war As String = frmFaresZonesAdd.txtAReturn.Text
        Dim wss As String = frmFaresZonesAdd.txtSSingle.Text
        Dim wsr As String = frmFaresZonesAdd.txtSReturn.Text
        Dim wcs As String = frmFaresZonesAdd.txtCSingle.Text
        Dim wcr As String = frmFaresZonesAdd.txtCReturn.Text
        Dim wag As String = frmFaresZonesAdd.txtAGocard.Text
        Dim wsg As String = frmFaresZonesAdd.txtSGoCard.Text
        Dim wcg As String = frmFaresZonesAdd.txtCGoCard.Text
        Dim wao As String = frmFaresZonesAdd.txtAOffPeak.Text
        Dim wso As String = frmFaresZonesAdd.txtSOffPeak.Text
        Dim wco As String = frmFaresZonesAdd.txtCOffPeak.Text
        Dim ct As Integer
        Dim err As Boolean = False
        ' The overlap rules are the same as in updateFare. No row is skipped here, because the new
        ' fare is not in the list yet.
        For ct = 0 To lv.Items.Count - 1
            Dim xsd As String = lv.Items(ct).SubItems(0).Text.Trim
            Dim xed As String = lv.Items(ct).SubItems(1).Text.Trim
            If xsd = "" And xed = "" Then
                err = True
            ElseIf xed = "" Then '        END DATE IS NULL
                If wed = "" Then
                    err = True
                ElseIf CDate(wed) >= CDate(xsd) Then
                    err = True
                End If
            ElseIf xsd = "" Then '        START DATE IS NULL
                If wsd = "" Then
                    err = True
                ElseIf CDate(wsd) <= CDate(xed) Then
                    err = True
                End If
            Else '        DATES PRESENT IN BOTH FIELDS
                If wsd <> "" And wed <> "" Then
                    If CDate(wsd) <= CDate(xed) And CDate(wed) >= CDate(xsd) Then
                        err = True
                    End If
                ElseIf wsd = "" Then
                    If wed = "" Then
                        err = True
                    ElseIf CDate(wed) >= CDate(xsd) Then
                        err = True
                    End If
                ElseIf wed = "" Then
                    If CDate(wsd) <= CDate(xed) Then
                        err = True
                    End If
                End If
            End If
            If err = True Then
                MsgBox("The date range entered for this fare overlaps with an existing fare!" & vbCr & "This fare will not be added!", MsgBoxStyle.Exclamation)
                Cursor = Cursors.Default
                Exit Sub
            End If
        Next ct
        Cursor = Cursors.WaitCursor
        Dim hWeb As New Web
        hWeb.Action = "QRFares"
        ' The zone is identified by the selected node's Tag, meaning the zone id stored when the
        ' tree was filled.
        hWeb.ExtraArgs = "&QRAction=BaseAddFare&Zone=" & tv.SelectedNode.Tag & "&StartDate=" & wsd & "&EndDate=" & wed & "&AdultSingle=" & was & "&AdultReturn=" & war & "&SeniorSingle=" & wss & "&SeniorReturn=" & wsr & "&ChildSingle=" & wcs & "&ChildReturn=" & wcr & "&AdultGoCard=" & wag & "&SeniorGoCard=" & wsg & "&ChildGoCard=" & wcg & "&AdultOffPeak=" & wao & "&SeniorOffPeak=" & wso & "&ChildOffPeak=" & wco
        hWeb.ConnectToWebServer()
        If hWeb.result = False Then
            MsgBox(hWeb.serverMessage, MsgBoxStyle.Exclamation)
            Cursor = Cursors.Default
            Exit Sub
        End If
        ' On success, the server's reply becomes the new row's Tag, which later edits and deletes
        ' send as its fare id.
        Dim serverMessage As String = hWeb.serverMessage
        hWeb = Nothing
        Dim lvi As ListViewItem = lv.Items.Add(" " & wsd)
        lvi.SubItems.Add(wed)
        lvi.SubItems.Add("$ " & was)
        lvi.SubItems.Add("$ " & wss)
        lvi.SubItems.Add("$ " & wcs)
        lvi.SubItems.Add("$ " & war)
        lvi.SubItems.Add("$ " & wsr)
        lvi.SubItems.Add("$ " & wcr)
        If wag = "" Then
            lvi.SubItems.Add(" ") '        ADULT (GO CARD)
        Else
            lvi.SubItems.Add("$ " & wag) '        ADULT (GO CARD)
        End If
        If wsg = "" Then
            lvi.SubItems.Add(" ") '        SENIOR (GO CARD)
        Else
            lvi.SubItems.Add("$ " & wsg) '        SENIOR (GO CARD)
        End If
        If wcg = "" Then
            lvi.SubItems.Add(" ") '        CHILD (GO CARD)
        Else
            lvi.SubItems.Add("$ " & wcg) '        CHILD (GO CARD)
        End If
        If wao = "" Then
            lvi.SubItems.Add(" ") '        ADULT (OFF-PEAK)
        Else
            lvi.SubItems.Add("$ " & wao) '        ADULT (OFF-PEAK)
        End If
        If wso = "" Then
            lvi.SubItems.Add(" ") '        SENIOR (OFF-PEAK)
        Else
            lvi.SubItems.Add("$ " & wso) '        SENIOR (OFF-PEAK)
        End If
        If wco = "" Then
            lvi.SubItems.Add(" ") '        CHILD (OFF-PEAK)
        Else
            lvi.SubItems.Add("$ " & wco) '        CHILD (OFF-PEAK)
        End If
        lvi.Tag = serverMessage
        lvi.BackColor = Color.Azure
        ' The zone switches to image 1, the image used for zones whose flag was not "0".
        tv.SelectedNode.ImageIndex = 1
        tv.SelectedNode.SelectedImageIndex = 1
        faresHaveChanged()
        Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' This method is public so that code outside the form can write the current fare list to a
    ''' file. It shows the wait cursor during the save.
    ''' </summary>
    Public Sub saveListView(ByVal fileName As String)
        Cursor = Cursors.WaitCursor
        saveListViewContents(lv, fileName, "Suburban Zones Base Fares")
        Cursor = Cursors.Default
    End Sub
End Class
