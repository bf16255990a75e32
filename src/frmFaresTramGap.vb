''' <summary>
''' Shows the tram gap fares held on a web server in a list view, and lets the user add, edit and
''' delete them. loadFares asks the server for the list through a Web object with Action "QRFares",
''' then splits the reply into rows and fields and tags each row with its record id. Adding and
''' editing both open the frmFaresTramGapAdd dialog and check the entered date range against the
''' rows already in the list. They then send every field to the server and reload the whole list.
''' Editing passes the selected row's id through the shared General.remoteID, and adding clears it
''' to "" first.
''' </summary>
Public Class frmFaresTramGap

#Region "Control Events"

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        deleteFare()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The main form's save menu is enabled only while this form is active, and the Deactivate
    ''' handler below turns it off again.
    ''' </summary>
    Private Sub frmFaresZonesBase_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        frmMain.mnuSave.Enabled = True
    End Sub

    Private Sub frmFaresZonesBase_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Deactivate
        frmMain.mnuSave.Enabled = False
    End Sub

    Private Sub frmFaresZones_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadFares()
    End Sub

#End Region

#Region "Delete Fare"

    ''' <summary>
    ''' Works only on the first selected row, and is reached from the Delete button and the Delete
    ''' key. The row leaves the list only after the server reports success, so a failed request
    ''' shows the server's message and leaves the list unchanged.
    ''' </summary>
    Private Sub deleteFare()
        ' if nothing selected then get outta here!
        If lv.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        ' are you really really sure?
        Dim dlgRes As DialogResult = MsgBox("Are you sure you wish to delete this fare?", vbQuestion + vbYesNo)
        If dlgRes = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ' get fare id
        Dim fareID As String = lv.SelectedItems(0).Tag
        ' lets boogie!!
        Dim objWeb As New Web
        With objWeb
            .Action = "QRFares"
            ' fareID is the row's Tag, which loadFares fills from field 0 of the server reply, so
            ' the server receives its own record id.
            .ExtraArgs = "&QRAction=DeleteTramGap" & _
                         "&Fare=" & fareID
            .ConnectToWebServer()
            If Not .result Then
                MsgBox(.serverMessage, MsgBoxStyle.Exclamation)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End With
        objWeb = Nothing
        ' Removing the row locally stands in for a reload, because the server has already
        ' confirmed the delete.
        lv.SelectedItems(0).Remove()
        Me.Cursor = Cursors.Default
    End Sub

#End Region

#Region "Update Fare"

    ''' <summary>
    ''' Sets General.remoteID from the selected row before the dialog opens. The same value is later
    ''' sent as Fare and used to skip this row in the overlap check. Cancelling the dialog leaves
    ''' the list untouched.
    ''' </summary>
    Private Sub updateFare()
        ' if nothing selected then get outta here!
        If lv.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        ' set remote id
        General.remoteID = lv.SelectedItems(0).Tag
        If frmFaresTramGapAdd.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        ' everything is looking yummy in my tummy!
        Me.Cursor = Cursors.WaitCursor
        ' get data from form
        Dim sDate As String = frmFaresTramGapAdd.txtStartDate.Text
        ' Dates stay as the entered text. An empty start or end stands for an open side of the
        ' range in the checks below.
        Dim eDate As String = frmFaresTramGapAdd.txtEndDate.Text
        Dim ASFare As String = frmFaresTramGapAdd.txtASingle.Text
        Dim SSFare As String = frmFaresTramGapAdd.txtSSingle.Text
        Dim CSFare As String = frmFaresTramGapAdd.txtCSingle.Text
        Dim AGFare As String = frmFaresTramGapAdd.txtAGocard.Text
        Dim SGFare As String = frmFaresTramGapAdd.txtSGoCard.Text
        Dim CGFare As String = frmFaresTramGapAdd.txtCGoCard.Text
        Dim AOFare As String = frmFaresTramGapAdd.txtAOffPeak.Text
        Dim SOFare As String = frmFaresTramGapAdd.txtSOffPeak.Text
        Dim COFare As String = frmFaresTramGapAdd.txtCOffPeak.Text
        
        ' ohh no we got overlaps!!
        Dim a As Integer
        ' Checks each other row against the new range, treating a blank date on either range as
        ' unbounded on that side. CDate parses with the current culture and raises an exception
        ' for text that is not a date.
        Dim overlap As Boolean = False
        With lv
            For a = 0 To .Items.Count - 1
                ' Comparing Tags skips the fare being edited, so its old range cannot clash with
                ' its new one.
                If .Items(a).Tag <> General.remoteID Then
                    ' SubItems(0) is the item text, which loadFares prefixes with a space. Trim
                    ' removes it, so a missing start date reads as "".
                    Dim stDate As String = .Items(a).SubItems(0).Text.Trim
                    Dim enDate As String = .Items(a).SubItems(1).Text.Trim
                    ' An existing row with no start and no end covers every date, so any new range
                    ' overlaps it.
                    If stDate = "" And enDate = "" Then
                        overlap = True
                    Else
                        ' The existing row runs on from stDate with no end. A new range overlaps
                        ' unless it ends before stDate: if the row starts on day 10, a range
                        ' ending on day 9 passes, while one ending on day 10 fails because the
                        ' test is inclusive.
                        If enDate = "" Then
                            If eDate = "" Then
                                overlap = True
                            ElseIf CDate(eDate) >= CDate(stDate) Then
                                overlap = True
                            End If
                        ElseIf stDate = "" Then
                            If sDate = "" Then
                                overlap = True
                            ElseIf CDate(sDate) <= CDate(enDate) Then
                                overlap = True
                            End If
                        Else
                            ' Both ranges are fully bounded, so this is the usual interval test,
                            ' and a shared end day counts. With an existing 5–10, a new 10–12
                            ' gives 10<=10 and 12>=5, which overlaps; a new 11–12 fails 11<=10 and
                            ' passes.
                            If sDate <> "" And eDate <> "" Then
                                If CDate(sDate) <= CDate(enDate) And CDate(eDate) >= CDate(stDate) Then
                                    overlap = True
                                End If
                            Else
                                ' The new range has no start, so it overlaps when it has no end
                                ' either or when it ends on or after the existing start.
                                If sDate = "" Then
                                    If eDate = "" Then
                                        overlap = True
                                    ElseIf CDate(eDate) >= CDate(stDate) Then
                                        overlap = True
                                    End If
                                Else
                                    ' The new range has no end, so it overlaps only if it starts
                                    ' on or before the existing end.
                                    If eDate = "" Then
                                        If CDate(sDate) <= CDate(enDate) Then
                                            overlap = True
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                    ' The first clash ends the whole update, and nothing is sent to the server.
                    If overlap Then
                        MsgBox("The date range entered for this fare overlaps with an existing fare!" & Chr(13) & _
                                "This fare will not be added!", vbExclamation)
                        Me.Cursor = Cursors.Default
                        Exit Sub
                    End If
                End If
            Next
        End With
        Me.Cursor = Cursors.WaitCursor
        ' save change
        Dim objWeb As New Web
        With objWeb
            .Action = "QRFares"
            ' The record id and all eleven fields go in one request. On success the list is
            ' reloaded so it shows what the server now holds.
            .ExtraArgs = "&QRAction=TramGapUpdateFare" & _
                         "&Fare=" & General.remoteID & _
                         "&StartDate=" & sDate & _
                         "&EndDate=" & eDate & _
                         "&AdultSingle=" & ASFare & _
                         "&SeniorSingle=" & SSFare & _
                         "&ChildSingle=" & CSFare & _
                         "&AdultGoCard=" & AGFare & _
                         "&SeniorGoCard=" & SGFare & _
                         "&ChildGoCard=" & CGFare & _
                         "&AdultOffPeak=" & AOFare & _
                         "&SeniorOffPeak=" & SOFare & _
                         "&ChildOffPeak=" & COFare
            .ConnectToWebServer()
            If Not .result Then
                MsgBox(.serverMessage, MsgBoxStyle.Exclamation)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
        End With
        objWeb = Nothing
        ' reload fares
        loadFares()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub lv_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.DoubleClick
        updateFare()
    End Sub

    Private Sub lv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lv.KeyDown
        If e.KeyCode = Keys.Delete Then
            deleteFare()
        End If
    End Sub

    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        updateFare()
    End Sub

#End Region

#Region "New Fare"

    ''' <summary>
    ''' Clears General.remoteID before opening the dialog, which separates adding from editing. The
    ''' overlap check below compares against every row, since a new fare has no row of its own yet.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        General.remoteID = ""
        If frmFaresTramGapAdd.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        ' everything is looking yummy in my tummy!
        Me.Cursor = Cursors.WaitCursor
        ' get data from form
        Dim sDate As String = frmFaresTramGapAdd.txtStartDate.Text
        Dim eDate As String = frmFaresTramGapAdd.txtEndDate.Text
        Dim ASFare As String = frmFaresTramGapAdd.txtASingle.Text
        Dim SSFare As String = frmFaresTramGapAdd.txtSSingle.Text
        Dim CSFare As String = frmFaresTramGapAdd.txtCSingle.Text
        Dim AGFare As String = frmFaresTramGapAdd.txtAGocard.Text
        Dim SGFare As String = frmFaresTramGapAdd.txtSGoCard.Text
        Dim CGFare As String = frmFaresTramGapAdd.txtCGoCard.Text
        Dim AOFare As String = frmFaresTramGapAdd.txtAOffPeak.Text
        Dim SOFare As String = frmFaresTramGapAdd.txtSOffPeak.Text
        Dim COFare As String = frmFaresTramGapAdd.txtCOffPeak.Text

        ' ohh no we got overlaps!!
        Dim a As Integer
        Dim overlap As Boolean = False
        With lv
            For a = 0 To .Items.Count - 1
                Dim stDate As String = .Items(a).SubItems(0).Text.Trim
                Dim enDate As String = .Items(a).SubItems(1).Text.Trim
                If stDate = "" And enDate = "" Then
                    overlap = True
                Else
                    If enDate = "" Then
                        If eDate = "" Then
                            overlap = True
                        ElseIf CDate(eDate) >= CDate(stDate) Then
                            overlap = True
                        End If
                    ElseIf stDate = "" Then
                        If sDate = "" Then
                            overlap = True
                        ElseIf CDate(sDate) <= CDate(enDate) Then
                            overlap = True
                        End If
                    Else
                        If sDate <> "" And eDate <> "" Then
                            If CDate(sDate) <= CDate(enDate) And CDate(eDate) >= CDate(stDate) Then
                                overlap = True
                            End If
                        Else
                            If sDate = "" Then
                                If eDate = "" Then
                                    overlap = True
                                ElseIf CDate(eDate) >= CDate(stDate) Then
                                    overlap = True
                                End If
                            Else
                                If eDate = "" Then
                                    If CDate(sDate) <= CDate(enDate) Then
                                        overlap = True
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
                If overlap Then
                    MsgBox("The date range entered for this fare overlaps with an existing fare!" & Chr(13) & _
                            "This fare will not be added!", vbExclamation)
                    Me.Cursor = Cursors.Default
                    Exit Sub
                End If
            Next
        End With
        Me.Cursor = Cursors.WaitCursor
        ' save change
        Dim objWeb As New Web
        With objWeb
            .Action = "QRFares"
            ' No Fare id is sent; the new record's id arrives with the reload as field 0 of its
            ' row.
            .ExtraArgs = "&QRAction=TramGapAddFare" & _
                         "&StartDate=" & sDate & _
                         "&EndDate=" & eDate & _
                         "&AdultSingle=" & ASFare & _
                         "&SeniorSingle=" & SSFare & _
                         "&ChildSingle=" & CSFare & _
                         "&AdultGoCard=" & AGFare & _
                         "&SeniorGoCard=" & SGFare & _
                         "&ChildGoCard=" & CGFare & _
                         "&AdultOffPeak=" & AOFare & _
                         "&SeniorOffPeak=" & SOFare & _
                         "&ChildOffPeak=" & COFare
            .ConnectToWebServer()
            If Not .result Then
                MsgBox(.serverMessage, MsgBoxStyle.Exclamation)
                Me.Cursor = Cursors.Default
                objWeb = Nothing
                Exit Sub
            End If
        End With
        objWeb = Nothing
        ' reload fares
        loadFares()
        Me.Cursor = Cursors.Default
    End Sub

#End Region

#Region "Load Fares"

    ''' <summary>
    ''' Clears the list before asking the server, so a failed request leaves it empty. The reply
    ''' holds one fare per line (split on Chr(10)), with fields separated by "|". Field 0 is the id,
    ''' 1 and 2 are the start and end dates, 3–11 are the nine fares and 12 is a flag. Each line
    ''' must carry at least 13 fields for the indexing below.
    ''' </summary>
    Private Sub loadFares()
        lv.Items.Clear()
        Me.Cursor = Cursors.WaitCursor
        Dim objWeb As New Web
        With objWeb
            .Action = "QRFares"
            .ExtraArgs = "&QRAction=FareGapListFares"
            .ConnectToWebServer()
            If Not .result Then
                MsgBox(.serverMessage, MsgBoxStyle.Exclamation)
                objWeb = Nothing
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            Dim webData As String = .serverMessage
            objWeb = Nothing
            ' An empty reply means there are no fares, and the list stays empty.
            If webData = "" Then
                Me.Cursor = Cursors.Default

                Exit Sub
            End If
            Dim a As Integer
            Dim theData() As String = webData.Split(Chr(10))
            With lv
                For a = 0 To theData.GetUpperBound(0)
                    Dim rowData() As String = theData(a).Split("|")
                    Dim itm As ListViewItem
                    ' The leading space only pads the start date shown in the first column; the
                    ' overlap checks trim it off.
                    itm = .Items.Add(" " & rowData(1))  ' start date
                    itm.SubItems.Add(rowData(2))     ' end date
                    ' The three single fares are always shown with a "$ " prefix, even when the
                    ' field is empty.
                    itm.SubItems.Add("$ " & rowData(3))   ' ASF
                    itm.SubItems.Add("$ " & rowData(4))   ' SSF
                    itm.SubItems.Add("$ " & rowData(5))   ' CSF
                    ' Fields 6 to 11 may be empty. An empty one is shown as a bare space rather
                    ' than "$ ", so the cell looks blank.
                    If rowData(6) = "" Then
                        itm.SubItems.Add(" ")   ' AGF
                    Else
                        itm.SubItems.Add("$ " & rowData(6))   ' AGF
                    End If
                    If rowData(7) = "" Then
                        itm.SubItems.Add(" ")   ' SGF
                    Else
                        itm.SubItems.Add("$ " & rowData(7))   ' SGF
                    End If
                    If rowData(8) = "" Then
                        itm.SubItems.Add(" ")   ' CGF
                    Else
                        itm.SubItems.Add("$ " & rowData(8))   ' CGF
                    End If
                    If rowData(9) = "" Then
                        itm.SubItems.Add(" ")   ' AOF
                    Else
                        itm.SubItems.Add("$ " & rowData(9))   ' AOF
                    End If
                    If rowData(10) = "" Then
                        itm.SubItems.Add(" ")   ' SOF
                    Else
                        itm.SubItems.Add("$ " & rowData(10))   ' SOF
                    End If
                    If rowData(11) = "" Then
                        itm.SubItems.Add(" ")   ' COF
                    Else
                        itm.SubItems.Add("$ " & rowData(11))   ' COF
                    End If


                    ' The Tag holds the record id that deleteFare and updateFare send back to the
                    ' server.
                    itm.Tag = rowData(0)    ' record id
                    ' Only the exact text "Y" in field 12 gives the Azure background; any other
                    ' value, including an empty one, gives BlanchedAlmond.
                    If rowData(12) = "Y" Then
                        itm.BackColor = Color.Azure
                    Else
                        itm.BackColor = Color.BlanchedAlmond
                    End If
                Next
            End With
        End With
        Me.Cursor = Cursors.Default
    End Sub

#End Region

#Region "Save List View"

    ''' <summary>
    ''' Writes the list's current contents to fileName through General.saveListViewContents under a
    ''' fixed title, with the wait cursor shown while it runs.
    ''' </summary>
    Public Sub saveListView(ByVal fileName As String)
        Me.Cursor = Cursors.WaitCursor
        General.saveListViewContents(lv, fileName, "Tram Gap (Zone 1) Fares")
        Me.Cursor = Cursors.Default
    End Sub

#End Region

End Class
