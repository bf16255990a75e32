''' <summary>
''' Lets the user filter bookings by travel date, direction, suburban line and checked stations,
''' lists the matches from the web server, and sends one SMS per listed booking. Every filter change
''' ends in loadReservations, which rebuilds the query and refills lvBookings together with the
''' parallel bookingIDs array. stationIDs is filled at load time in the same order as the lbStations
''' items, so a checked item's index gives its station ID. Choosing a suburban line asks the server
''' for that line's stations and ticks them. Sending walks lvBookings by index and pairs each row
''' with bookingIDs at the same index, so the list and the array must stay in step.
''' </summary>
Public Class frmBroadcastSMS

    'array of booking IDs
    Private bookingIDs() As String
    ''' <summary>
    ''' Station IDs held at the same positions as the lbStations items; loadReservations and the
    ''' suburban-line handler both rely on that index match.
    ''' </summary>
    Private stationIDs() As String
    Public stationList As String
    ''' <summary>
    ''' True only while the suburban-line handler ticks stations, so lbStations_SelectedIndexChanged
    ''' does not reload for each tick.
    ''' </summary>
    Private linesUpdating As Boolean = False

    ''' <summary>
    ''' Builds the request arguments from every filter and replaces the bookings list with the
    ''' server's rows. It returns without touching the list while the date is empty, not exactly ten
    ''' characters, or not a valid date.
    ''' </summary>
    Private Sub loadReservations()
        If txtTravelDate.Text = "" Then Exit Sub
        ' Only an entry of exactly ten characters goes on to be checked, so a partly typed date
        ' never triggers a query.
        If txtTravelDate.Text.Length <> 10 Then Exit Sub
        ' A ten-character entry that is not a date puts focus back in the box so the user can
        ' correct it.
        If Not IsDate(txtTravelDate.Text) Then
            txtTravelDate.Focus()
            Exit Sub
        End If
        Dim theERA As String
        theERA = "&SubAction=ListBookings"
        theERA = theERA & "&TravelDate=" & txtTravelDate.Text
        theERA = theERA & "&ProductType=1"
        ' The direction is sent as the combo's zero-based index, not its text.
        theERA = theERA & "&TravelDirection=" & comTravelDirection.SelectedIndex.ToString
        theERA = theERA & "&SuburbanLine=" & comSuburbanLine.Text
        If chkCompletedTravel.Checked = True Then
            theERA = theERA & "&CompletedTravel=1"
        Else
            theERA = theERA & "&CompletedTravel=0"
        End If
        If chkBlankNumbers.Checked = True Then
            theERA = theERA & "&RemoveBlanks=1"
        Else
            theERA = theERA & "&RemoveBlanks=0"
        End If
        'add line IDs to TERA
        Dim theLine As String
        Dim theSeparator As String
        Dim loopCounter As Integer
        theLine = ""
        theSeparator = ""
        loopCounter = 0
        ' Checked stations are joined with "|". For example, stationIDs {"5","7","9"} with items 0
        ' and 2 checked gives "5|9". With nothing checked, StationIDs is sent empty.
        For loopCounter = 0 To lbStations.Items.Count - 1
            If lbStations.GetItemChecked(loopCounter) = True Then
                theLine = theLine & theSeparator & stationIDs(loopCounter)
                theSeparator = "|"
            End If
        Next
        theERA = theERA & "&StationIDs=" & theLine
        Me.Cursor = Cursors.WaitCursor
        'Clear listview
        lvBookings.Items.Clear()
        Dim myWeb As New Web
        With myWeb
            .Action = "SMS"
            .ExtraArgs = theERA
            .ConnectToWebServer()
            ' On failure the server's message is shown and the cursor is reset before leaving; the
            ' success path resets it at the end.
            If .result = False Then
                MsgBox(.serverMessage, MsgBoxStyle.Exclamation)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            'split to array
            If .serverMessage <> "" Then
                Dim rowArray() As String
                Dim columnArray() As String
                ' Rows are split on line feeds and columns on "|". Each row needs at least four
                ' columns: the booking ID followed by three display values. The fourth column
                ' (subitem 3) is later used by cmdSendSMS as the mobile number.
                rowArray = .serverMessage.Split(CType(vbLf, Char))
                lvBookings.BeginUpdate()
                Dim itmX As ListViewItem
                For loopCounter = 0 To rowArray.GetUpperBound(0)
                    columnArray = rowArray(loopCounter).Split(CType("|", Char))
                    'add booking ID to array
                    ReDim Preserve bookingIDs(loopCounter)
                    bookingIDs(loopCounter) = columnArray(0)
                    'add data to row
                    itmX = lvBookings.Items.Add(columnArray(0))
                    itmX.SubItems.Add(columnArray(1))
                    itmX.SubItems.Add(columnArray(2))
                    itmX.SubItems.Add(columnArray(3))
                Next
                lvBookings.EndUpdate()
            End If
        End With
        myWeb = Nothing
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub frmBroadcastSMS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'set default values
        txtTravelDate.Text = ""
        comTravelDirection.SelectedIndex = 0
        chkCompletedTravel.Checked = True
        chkBlankNumbers.Checked = True
        txtSMS.Text = ""
        lvBookings.Items.Clear()
        labSMSCharacters.Text = "0 characters"
        'reload suburban lines
        comSuburbanLine.Items.Clear()
        ' "Select One" sits at index 0, which the suburban-line handler treats as no line chosen.
        comSuburbanLine.Items.Add("Select One")
        Dim myWeb As New Web
        With myWeb
            .Action = "DWTQR"
            .ExtraArgs = "&SubAction=LoadDWT"
            .ConnectToWebServer()
            If .result = False Then
                MsgBox(.serverMessage, MsgBoxStyle.Exclamation)
                myWeb = Nothing
                Exit Sub
            End If
            Dim lineArray() As String
            lineArray = .serverMessage.Split(CType(vbLf, Char))
            ' Line names are taken from the second line of the reply, split on "|".
            If lineArray(1) <> "" Then
                Dim stationsArray() As String
                stationsArray = Split(lineArray(1), "|")
                comSuburbanLine.Items.AddRange(stationsArray)
            End If
            ' This raises comSuburbanLine_SelectedIndexChanged. With no stations loaded yet and
            ' the date empty, that handler does nothing visible.
            comSuburbanLine.SelectedIndex = 0
            'load stations
            .Action = "Timetable"
            .ExtraArgs = "&SubAction=ListStations"
            .ConnectToWebServer()
            If .result = False Then
                MsgBox(.serverMessage, MsgBoxStyle.Exclamation)
                Me.Cursor = Cursors.Default
                Exit Sub
            End If
            'split to array
            Dim rowArray() As String
            Dim columnArray() As String
            rowArray = .serverMessage.Split(CType(vbLf, Char))
            Dim loopCounter As Integer
            Dim arrayPosition As Integer
            arrayPosition = 0
            ' Each row gives a station ID in column 0 and a display name in column 1. ReDim
            ' Preserve keeps stationIDs aligned with the lbStations index.
            For loopCounter = 0 To rowArray.GetUpperBound(0)
                columnArray = rowArray(loopCounter).Split(CType("|", Char))
                'add station ID to array
                ReDim Preserve stationIDs(loopCounter)
                stationIDs(loopCounter) = columnArray(0)
                'add data to box
                lbStations.Items.Add(columnArray(1))
            Next
        End With
        myWeb = Nothing
    End Sub

    Private Sub countSMS()
        Dim theCount As Integer
        theCount = txtSMS.Text.Length
        labSMSCharacters.Text = theCount.ToString & " characters"
    End Sub

    ''' <summary>
    ''' KeyPress fires before the typed character is inserted, so the KeyUp handler also recounts to
    ''' show the final length.
    ''' </summary>
    Private Sub txtSMS_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSMS.KeyPress
        countSMS()
    End Sub

    Private Sub txtSMS_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSMS.KeyUp
        countSMS()
    End Sub

    Private Sub cmdDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate.Click
        If frmDate.ShowDialog() = DialogResult.OK Then
            ' After OK, the picked value is read from remoteName.
            txtTravelDate.Text = remoteName
            loadReservations()
        End If
    End Sub

    Private Sub Date_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTravelDate.KeyPress
        If Char.IsControl(e.KeyChar) Then Exit Sub
        ' Only digits, "/" and control keys such as Backspace reach the box; every other key is
        ' swallowed.
        Select Case e.KeyChar
            Case "0"c To "9"c, "/"c
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub Date1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTravelDate.LostFocus
        formatDate(CType(sender, TextBox))
        loadReservations()
    End Sub

    ''' <summary>
    ''' Entering the box also reloads, so coming back to an already valid date refreshes the list.
    ''' </summary>
    Private Sub txtTravelDate_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTravelDate.Enter
        loadReservations()
    End Sub

    Private Sub comTravelDirection_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comTravelDirection.SelectedIndexChanged
        loadReservations()
    End Sub

    Private Sub chkCompletedTravel_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCompletedTravel.CheckedChanged
        loadReservations()
    End Sub

    ''' <summary>
    ''' Clears every station check, then, if a real line is chosen, asks the server for that line's
    ''' station IDs and ticks each one that matches. It finishes with a single reload.
    ''' </summary>
    Private Sub comSuburbanLine_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comSuburbanLine.SelectedIndexChanged
        'clear selection
        Dim theCount As Integer = lbStations.Items.Count
        Dim loopCounter As Integer = 0
        lbStations.BeginUpdate()
        For loopCounter = 0 To theCount - 1
            lbStations.SetItemChecked(loopCounter, False)
        Next
        If comSuburbanLine.SelectedIndex > 0 Then
            Dim myWeb As New Web
            With myWeb
                .Action = "SMS"
                .ExtraArgs = "&SubAction=ListLine&SuburbanLine=" & comSuburbanLine.Text
                .ConnectToWebServer()
                If .result = False Then
                    MsgBox(.serverMessage, MsgBoxStyle.Exclamation)
                    Me.Cursor = Cursors.Default
                    lbStations.EndUpdate()
                    Exit Sub
                End If
                If .serverMessage <> "" Then
                    ' linesUpdating is raised while ticking so the station list's change handler
                    ' skips its own reload; only the one reload at the end runs.
                    linesUpdating = True
                    Dim columnArray() As String
                    Dim loopCounter2 As Integer = 0
                    ' The reply is one "|"-separated list of station IDs, each found by a linear
                    ' search. For example, reply "7|9" against stationIDs {"5","7","9"} ticks
                    ' items 1 and 2. IDs with no match are ignored.
                    columnArray = .serverMessage.Split(CType("|", Char))
                    For loopCounter = 0 To columnArray.GetUpperBound(0)
                        For loopCounter2 = 0 To stationIDs.GetUpperBound(0)
                            If columnArray(loopCounter) = stationIDs(loopCounter2) Then
                                lbStations.SetItemChecked(loopCounter2, True)
                                Exit For
                            End If
                        Next
                    Next
                    linesUpdating = False
                End If
            End With
            myWeb = Nothing
        End If
        lbStations.EndUpdate()
        loadReservations()
    End Sub

    Private Sub chkBlankNumbers_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBlankNumbers.CheckedChanged
        loadReservations()
    End Sub

    Private Sub ContextMenuStrip1_Opening(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        ' Cancelling the menu when no row is selected keeps loadBooking from running without a
        ' selection.
        If lvBookings.SelectedItems.Count = 0 Then
            e.Cancel = True
        End If
    End Sub

    Private Sub ViewBookingToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ViewBookingToolStripMenuItem.Click
        loadBooking()
    End Sub

    ''' <summary>
    ''' Maps the first selected row to its booking ID through bookingIDs. If a frmReservation with
    ''' that reservationID is already open, it is brought to the front. Otherwise a new one is
    ''' opened as an MDI child of frmMain.
    ''' </summary>
    Private Sub loadBooking()
        'load reservation screen
        If lvBookings.SelectedItems.Count = 0 Then Exit Sub
        Dim theBookingID As String = bookingIDs(lvBookings.SelectedItems(0).Index)
        'is the reservation currently open ?
        Dim loopCounter As Integer
        For loopCounter = 0 To My.Application.OpenForms.Count - 1
            If TypeOf (My.Application.OpenForms.Item(loopCounter)) Is frmReservation Then
                Dim openScreen As frmReservation = CType(My.Application.OpenForms.Item(loopCounter), frmReservation)
                If openScreen.reservationID = theBookingID Then
                    'its already open, so bring to front
                    openScreen.BringToFront()
                    Exit Sub
                End If
            End If
        Next
        Me.Cursor = Cursors.WaitCursor
        frmMain.Cursor = Cursors.WaitCursor
        'needs to be open
        remoteID = theBookingID
        Dim myForm As New frmReservation
        myForm.MdiParent = frmMain
        myForm.Show()
        myForm.BringToFront()
        frmMain.Cursor = Cursors.Default
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' The checks run in this order: rows exist, text entered, confirmation above 100 rows,
    ''' training-database block. Only then is one server call made per row.
    ''' </summary>
    Private Sub cmdSendSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendSMS.Click
        If lvBookings.Items.Count = 0 Then
            MsgBox("There are no bookings selected to send text messages to!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If txtSMS.Text = "" Then
            MsgBox("An SMS message has not been entered!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim theNumber As Integer = lvBookings.Items.Count
        ' For example, 150 rows prompts for confirmation; exactly 100 does not.
        If theNumber > 100 Then
            Dim result As DialogResult = MsgBox("You are about to send " & theNumber.ToString & " text messages." & vbCrLf & "Do you want to proceed?", MsgBoxStyle.YesNo + MsgBoxStyle.Question)
            If result = DialogResult.No Then Exit Sub
        End If
        If tabsTrainingDatabase = True Then
            MsgBox("SMS Messages are not sent from the training database", MsgBoxStyle.Information)
            Exit Sub
        End If
        'send SMS to all records
        Dim loopCounter As Integer = 0
        Dim amountSent As Integer = 0
        Dim amountFailed As Integer = 0
        pgProgress.Value = 0
        ' The groups are disabled because DoEvents inside the loop lets UI events run, and a
        ' filter change would otherwise rebuild lvBookings and bookingIDs in the middle of
        ' sending.
        groupCriteria.Enabled = False
        groupReservations.Enabled = False
        groupSMSDetails.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        pgProgress.Visible = True
        labProgress.Visible = True
        For loopCounter = 0 To lvBookings.Items.Count - 1
            Dim myWeb As New Web
            With myWeb
                .Action = "SMS"
                ' The mobile number comes from subitem 3 and the booking ID from the same index in
                ' bookingIDs. The message is trimmed and URL-escaped once per row.
                .ExtraArgs = "&SubAction=BroadcastSMS" & "&Mobile=" & lvBookings.Items(loopCounter).SubItems(3).Text & "&SMSText=" & System.Uri.EscapeDataString(txtSMS.Text.Trim) & "&BookingID=" & bookingIDs(loopCounter)
                .ConnectToWebServer()
                ' A failed send is only counted; the loop carries on with the next row.
                If .result = False Then
                    amountFailed += 1
                Else
                    amountSent += 1
                End If
            End With
            myWeb = Nothing
            ' For example, with 3 rows, row 0 gives (0+1)/3*100 = 33.3, which CInt makes 33; the
            ' last row gives 100.
            pgProgress.Value = CInt((loopCounter + 1) / theNumber * 100)
            pgProgress.Refresh()
            ' Lets the form repaint the progress bar and stay responsive between sends.
            Application.DoEvents()
        Next
        pgProgress.Visible = False
        labProgress.Visible = False
        MsgBox(amountSent.ToString & " text messages were successfully sent" & vbCrLf & amountFailed.ToString & " messages failed to send", MsgBoxStyle.Information)
        groupCriteria.Enabled = True
        groupReservations.Enabled = True
        groupSMSDetails.Enabled = True
        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Ticks every station and then reloads once.
    ''' </summary>
    Private Sub cmdSelectAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSelectAll.Click
        Dim theCount As Integer = lbStations.Items.Count
        Dim loopCounter As Integer = 0
        For loopCounter = 0 To theCount - 1
            lbStations.SetItemChecked(loopCounter, True)
        Next
        loadReservations()
    End Sub

    ''' <summary>
    ''' Unticks every station and then reloads once.
    ''' </summary>
    Private Sub cmdClearSelection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClearSelection.Click
        Dim theCount As Integer = lbStations.Items.Count
        Dim loopCounter As Integer = 0
        For loopCounter = 0 To theCount - 1
            lbStations.SetItemChecked(loopCounter, False)
        Next
        loadReservations()
    End Sub

    ''' <summary>
    ''' Reloads on each user change to the station list, but not while the suburban-line handler is
    ''' ticking stations.
    ''' </summary>
    Private Sub lbStations_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lbStations.SelectedIndexChanged
        If linesUpdating = True Then Exit Sub
        loadReservations()
    End Sub
End Class
