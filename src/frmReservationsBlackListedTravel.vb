''' <summary>
''' Manages stop-sell travel dates and the bookings that fall on them, working through a web server.
''' Loading fills the date list `lv`. Selecting a date fills `lvReservations` with that date's
''' bookings, and any booking can be opened in a reservation window. Dates can be added through a
''' dialog or deleted. Each server call uses a new `Web` object with Action "ReservationUtils" and a
''' SubAction in ExtraArgs, then checks `result` and shows `serverMessage` as the error text on
''' failure.
''' </summary>
Public Class frmReservationsBlackListedTravel

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Together with the Deactivate handler, this keeps the main form's Save menu item enabled only
    ''' while this form is the active one.
    ''' </summary>
    Private Sub frmReservationsBlackListedTravel_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        frmMain.mnuSave.Enabled = True
    End Sub

    Private Sub frmReservationsBlackListedTravel_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        frmMain.mnuSave.Enabled = False
    End Sub

    Private Sub frmReservationsBlackListedTravel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim s As String
        Dim lvItem As ListViewItem
        Dim s2() As String
        Dim i As Integer

        ' Both lists are emptied before the fetch, so a failed request leaves the form open with
        ' nothing listed.
        Me.lv.Items.Clear()
        Me.lvReservations.Items.Clear()
        Dim w As Web = New Web

        'load general details here
        w.Action = "ReservationUtils"
        w.ExtraArgs = "&SubAction=ListStopSell"
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Exit Sub
        End If

        ' On success `serverMessage` carries the data: one record per line feed, fields split by
        ' "|". For example, the line "7|D|R" adds a row with text D, subitem R and Tag "7".
        s = w.serverMessage
        If s <> "" Then
            'we got some bad dates !!
            Dim s3() As String
            s3 = s.Split(ControlChars.Lf)
            Dim j As Integer = 0
            Dim lItem As ListViewItem = Nothing

            ' Each line must have at least three fields. Field 0 goes into Tag, which
            ' `deleteBooking` later sends as DateID.
            For j = 0 To s3.GetUpperBound(0)
                s2 = s3(j).Split("|"c)
                lItem = Me.lv.Items.Add(s2(1))
                lItem.SubItems.Add(s2(2))
                lItem.Tag = s2(0)
            Next
        End If

        w = Nothing
    End Sub

    ''' <summary>
    ''' Opens the booking selected in `lvReservations`, whose Tag holds the booking ID placed there
    ''' by `loadManifest`.
    ''' </summary>
    Private Sub loadBooking()
        If Me.lvReservations.SelectedItems.Count = 0 Then Exit Sub

        Dim bookingID As String = CStr(Me.lvReservations.SelectedItems(0).Tag)
        Dim i As Integer
        Dim frm As frmReservation

        ' Make sure this remote booking isn't already open...
        For i = 0 To My.Application.OpenForms.Count - 1
            If TypeOf My.Application.OpenForms.Item(i) Is frmReservation Then
                frm = My.Application.OpenForms.Item(i)
                If frm.reservationID = bookingID Then
                    frm.BringToFront()
                    Exit Sub
                End If
            End If
        Next i

        Me.Cursor = Cursors.WaitCursor
        frmMain.Cursor = Cursors.WaitCursor

        ' The booking ID is stored in `General.remoteID` before the new form is created and shown;
        ' that is the only way this code passes the ID to it.
        General.remoteID = bookingID

        frm = New frmReservation
        ' The reservation window opens as an MDI child of the main form, not as a separate
        ' top-level window.
        frm.MdiParent = frmMain
        frm.Show()
        frm.BringToFront()
        frmMain.Cursor = Cursors.Default
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Runs whenever the date selection changes, and lists the bookings on the selected stop-sell
    ''' date.
    ''' </summary>
    Public Sub loadManifest()
        Dim manifestDate As String
        Dim lvItem As ListViewItem
        Dim s As String
        Dim w As Web = New Web
        Dim i, j As Integer
        Dim s2() As String
        Dim s3() As String
        Dim serviceName As String

        ' The list is cleared before the selection check, so deselecting a date also empties the
        ' bookings list.
        Me.lvReservations.Items.Clear()

        If Me.lv.SelectedItems.Count = 0 Then Exit Sub
        Me.Cursor = Cursors.WaitCursor

        ' The date is sent exactly as it appears in the row text, which is how the server listed
        ' it or how the user typed it.
        manifestDate = Me.lv.SelectedItems(0).Text

        w.Action = "ReservationUtils"
        w.ExtraArgs = "&SubAction=BookingsStopSell&StopSellDate=" & manifestDate
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        s = w.serverMessage
        ' Record layout is id|service code|third field. For example, "55|1|X" gives Tag "55",
        ' subitems "55" and "X", the name for code "1", and image index 2.
        If s <> "" Then
            s2 = s.Split(ControlChars.Lf)
            i = 0

            ' BeginUpdate and EndUpdate suspend redrawing while many rows are added.
            Me.lvReservations.BeginUpdate()
            For i = 0 To s2.GetUpperBound(0)
                s3 = s2(i).Split("|"c)
                ' The first column's text is left empty; each row shows only the image and its
                ' subitems.
                lvItem = Me.lvReservations.Items.Add("")
                lvItem.Tag = s3(0)
                lvItem.SubItems.Add(s3(0))
                lvItem.SubItems.Add(s3(2))
                serviceName = getServiceName(s3(1))
                lvItem.SubItems.Add(serviceName)
                lvItem.ImageIndex = getServiceImage(s3(1))
            Next
            Me.lvReservations.EndUpdate()
        End If

        w = Nothing
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdView.Click
        loadBooking()
    End Sub

    Private Sub lvReservations_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvReservations.DoubleClick
        loadBooking()
    End Sub

    ''' <summary>
    ''' Despite its name, this deletes the selected stop-sell date from `lv`, identified by the
    ''' server ID held in its Tag.
    ''' </summary>
    Private Sub deleteBooking()
        If Me.lv.SelectedItems.Count = 0 Then Exit Sub

        Dim r As DialogResult
        r = MsgBox("Are you sure you wish to delete this stop-sell date?", MsgBoxStyle.Question Or MsgBoxStyle.YesNo)
        ' The message box offers only Yes and No, so any answer other than No goes ahead with the
        ' delete.
        If r = Windows.Forms.DialogResult.No Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        Dim dateID As String
        dateID = Me.lv.SelectedItems(0).Tag

        Dim w As Web = New Web

        w.Action = "ReservationUtils"
        w.ExtraArgs = "&SubAction=DeleteStopSell&DateID=" & dateID
        w.ConnectToWebServer()

        ' On failure the row is kept, so the list still matches the server.
        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        w = Nothing

        ' The row is removed only after the server confirms. The bookings list is then cleared
        ' because it showed that date's bookings.
        Me.lv.SelectedItems(0).Remove()
        Me.lvReservations.Items.Clear()
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        deleteBooking()
    End Sub

    ''' <summary>
    ''' Pressing Delete in the date list does the same as the Delete button, including the
    ''' confirmation prompt.
    ''' </summary>
    Private Sub lv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles lv.KeyDown
        If e.KeyCode = Keys.Delete Then
            deleteBooking()
        End If
    End Sub

    Private Sub lv_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lv.SelectedIndexChanged
        loadManifest()
    End Sub

    ''' <summary>
    ''' Maps service codes "0" to "22" to an image list index; for example, "1" gives 2. Any other
    ''' code falls through to the default 0.
    ''' </summary>
    Private Function getServiceImage(ByVal serviceCode As String) As Integer
        getServiceImage = 0

        Select Case serviceCode
            Case "0"
                getServiceImage = 0
            Case "1"
                getServiceImage = 2
            Case "2"
                getServiceImage = 1
            Case "3"
                getServiceImage = 3
            Case "4"
                getServiceImage = 0
            Case "5"
                getServiceImage = 2
            Case "6"
                getServiceImage = 1
            Case "7"
                getServiceImage = 3
            Case "8"
                getServiceImage = 0
            Case "9"
                getServiceImage = 1
            Case "10"
                getServiceImage = 1
            Case "11"
                getServiceImage = 1
            Case "12"
                getServiceImage = 1
            Case "13"
                getServiceImage = 1
            Case "14"
                getServiceImage = 1
            Case "15"
                getServiceImage = 0
            Case "16"
                getServiceImage = 1
            Case "17"
                getServiceImage = 1
            Case "18"
                getServiceImage = 1
            Case "19"
                getServiceImage = 1
            Case "20"
                getServiceImage = 1
            Case "21"
                getServiceImage = 1
            Case "22"
                getServiceImage = 1
        End Select
    End Function

    ''' <summary>
    ''' Maps a service code to its display text; any code outside "0" to "22" returns an empty
    ''' string.
    ''' </summary>
    Private Function getServiceName(ByVal serviceCode As String) As String
        getServiceName = ""

        Select Case serviceCode
            Case "0"
                getServiceName = "Jalnonia Connect - Single from the Airport"
            Case "1"
                getServiceName = "Jalnonia Connect - Single from the Gold Coast"
            Case "2"
                getServiceName = "Jalnonia Connect - Return from the Airport"
            Case "3"
                getServiceName = "Jalnonia Connect - Return from the Gold Coast"
            Case "4"
                getServiceName = "Jalnonia Direct - Single from the Airport"
            Case "5"
                getServiceName = "Jalnonia Direct - Single from the Gold Coast"
            Case "6"
                getServiceName = "Jalnonia Direct - Return from the Airport"
            Case "7"
                getServiceName = "Jalnonia Direct - Return from the Gold Coast"
            Case "8"
                getServiceName = "Suburban Travel - Single to Station"
            Case "9"
                getServiceName = "Suburban Travel - Return to Station"
            Case "10"
                getServiceName = "SmartPass - 3 Days"
            Case "11"
                getServiceName = "SmartPass - 5 Days"
            Case "12"
                getServiceName = "SmartPass - 7 Days"
            Case "13"
                getServiceName = "SmartPass - 10 Days"
            Case "14"
                getServiceName = "SmartPass - 14 Days"
            Case "15"
                getServiceName = "Single Terminal Transfer"
            Case "16"
                getServiceName = "Return Terminal Transfer"
            Case "17"
                getServiceName = "FunPass - 3 Days"
            Case "18"
                getServiceName = "FunPass - 5 Days"
            Case "19"
                getServiceName = "FunPass - 7 Days"
            Case "20"
                getServiceName = "FunPass - 10 Days"
            Case "21"
                getServiceName = "FunPass - 14 Days"
            Case "22"
                getServiceName = "BrisbanePass"
        End Select
    End Function

    ''' <summary>
    ''' Shows the add dialog modally. Only Cancel aborts; any other dialog result goes on to create
    ''' the date.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        Dim r As DialogResult
        Dim manifestDate As String
        Dim reason As String
        Dim reservationID As String
        Dim lvItem As ListViewItem
        Dim w As Web = New Web

        r = frmReservationsBlackListedTravelAdd.ShowDialog()
        If r = Windows.Forms.DialogResult.Cancel Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        ' The date is sent as typed, without encoding, and the same text becomes the new row's
        ' caption.
        manifestDate = frmReservationsBlackListedTravelAdd.txtTravelDate.Text
        ' An "&" would start a new argument in ExtraArgs, so it is sent as "|" (the server turns it back),
        ' and the rest is percent-encoded. The list row below keeps the text as typed.
        reason = Uri.EscapeDataString(frmReservationsBlackListedTravelAdd.txtReason.Text.Trim.Replace("&", "|"))

        w.Action = "ReservationUtils"
        w.ExtraArgs = "&SubAction=AddStopSell&StopSellDate=" & manifestDate & "&Reason=" & reason
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' On success `serverMessage` is the new record's ID. It is stored as the Tag so the row
        ' can be deleted without reloading the list.
        reservationID = w.serverMessage
        w = Nothing

        lvItem = Me.lv.Items.Add(manifestDate)
        lvItem.Tag = reservationID
        lvItem.SubItems.Add(frmReservationsBlackListedTravelAdd.txtReason.Text.Trim)
        ' Selecting the new row raises SelectedIndexChanged, which runs `loadManifest` for the new
        ' date.
        lvItem.Selected = True

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdClose_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Writes only the date list `lv`, not the bookings list, under the title "Stop-Sell Travel
    ''' Dates", with a wait cursor shown during the save.
    ''' </summary>
    Public Sub saveListView(ByVal fileName As String)
        Me.Cursor = Cursors.WaitCursor
        saveListViewContents(Me.lv, fileName, "Stop-Sell Travel Dates")
        Me.Cursor = Cursors.Default
    End Sub
End Class
