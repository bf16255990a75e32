''' <summary>
''' Lists the alerts held in General.tabsAlerts. Viewing an alert locks it on the server, opens
''' what it is about, and acknowledges it once dealt with; otherwise the lock is released.
''' </summary>
Public Class frmAlerts

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmAlerts_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadAlerts()
    End Sub

    ''' <summary>
    ''' Rebuilds the list from the alerts already fetched; it makes no server call. Each row's Tag
    ''' holds its alert ID.
    ''' </summary>
    Public Sub loadAlerts()
        Dim lvItem As ListViewItem
        Dim alertID As Integer

        lv.BeginUpdate()
        lv.Items.Clear()
        For i As Integer = 0 To tabsAlerts.Count - 1
            alertID = tabsAlerts.GetAlertID(i)
            lvItem = lv.Items.Add(tabsAlerts.getAlertName(alertID))
            lvItem.SubItems.Add(tabsAlerts.GetAlertDate(alertID))
            lvItem.SubItems.Add(tabsAlerts.GetAlertTime(alertID))
            lvItem.Tag = alertID
        Next
        lv.EndUpdate()
    End Sub

    Private Sub cmdView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdView.Click
        viewAlert()
    End Sub

    Private Sub lv_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.DoubleClick
        viewAlert()
    End Sub

    Private Sub viewAlert()
        If lv.SelectedItems.Count = 0 Then Exit Sub

        Dim alertID As Integer = CInt(lv.SelectedItems(0).Tag)
        Dim dealtWith As Boolean = False
        Dim linkedID As String

        ' The lock stops two users working on the same alert at once.
        If Not tabsAlerts.LockAlert(alertID) Then
            MsgBox("This alert is being attended to by another user!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Select Case tabsAlerts.GetAlertClass(alertID)
            Case 1
                ' The invoice dialog reads its details by alert ID.
                General.remoteID = alertID.ToString
                dealtWith = (frmAlertsMYOBInvoice.ShowDialog() = Windows.Forms.DialogResult.OK)
            Case 2
                ' The job sheet is read by the ticket book sale the alert points to.
                linkedID = tabsAlerts.GetRemoteID(alertID)
                If linkedID <> "" Then
                    General.remoteID = linkedID
                    dealtWith = (frmAlertsOCTicketEntry.ShowDialog() = Windows.Forms.DialogResult.OK)
                End If
            Case 3, 4, 5, 11
                ' These alerts point to a reservation, which is opened for the user to deal with.
                linkedID = tabsAlerts.GetRemoteID(alertID)
                If linkedID <> "" Then
                    dealtWith = loadBooking(linkedID)
                End If
            Case 8
                General.remoteID = alertID.ToString
                frmAlertsDelayedTrain.ShowDialog()
                dealtWith = True
            Case 9
                General.remoteID = alertID.ToString
                frmAlertsDeletedTrain.ShowDialog()
                dealtWith = True
            Case Else
                ' The other alerts carry nothing beyond their name.
                dealtWith = (MsgBox(tabsAlerts.getAlertName(alertID) & vbCrLf & vbCrLf & tabsAlerts.GetAlertDate(alertID) & " " & tabsAlerts.GetAlertTime(alertID) & vbCrLf & vbCrLf & _
                                    "Acknowledge this alert?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo) = MsgBoxResult.Yes)
        End Select

        If dealtWith Then
            tabsAlerts.AcknowledgeAlert(alertID)
            loadAlerts()
            frmMain.mnuViewAlerts.Enabled = (tabsAlerts.Count > 0)
        Else
            tabsAlerts.UnlockAlert(alertID)
        End If
    End Sub

    ''' <summary>
    ''' A reservation already open is brought forward instead of opening a second copy. True when
    ''' the booking loaded: the form shows its number only then.
    ''' </summary>
    Private Function loadBooking(ByVal bookingID As String) As Boolean
        Dim frm As frmReservation

        For i As Integer = 0 To My.Application.OpenForms.Count - 1
            If TypeOf My.Application.OpenForms.Item(i) Is frmReservation Then
                frm = My.Application.OpenForms.Item(i)
                If frm.reservationID = bookingID Then
                    frm.BringToFront()
                    Return frm.labNumber.Text = bookingID
                End If
            End If
        Next i

        Me.Cursor = Cursors.WaitCursor
        frmMain.Cursor = Cursors.WaitCursor

        ' The new reservation form reads the booking ID from General.remoteID.
        General.remoteID = bookingID

        frm = New frmReservation
        frm.MdiParent = frmMain
        frm.Show()
        frm.BringToFront()
        frmMain.Cursor = Cursors.Default
        Me.Cursor = Cursors.Default
        Return frm.labNumber.Text = bookingID
    End Function

End Class
