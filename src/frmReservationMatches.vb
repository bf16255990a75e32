''' <summary>
''' Lists reservations that matched a search, one row per booking, and lets the user open, cancel or
''' save them. showMatches fills the list from a newline-separated string of pipe-delimited fields
''' and turns each service code into an icon and a name through getServiceImage and getServiceName.
''' remoteUpdate and remoteDelete later change rows, which they find by the reservation ID kept in
''' each item's Tag. Load must run before showMatches, because showMatches reattaches
''' lvwColumnSorter after filling the list. Opening or cancelling a booking passes the selected ID
''' through the shared remoteID value before the other form is created or shown.
''' </summary>
Public Class frmReservationMatches

    ''' <summary>
    ''' Holds the current sort column and direction. It is created in Load, released in FormClosing,
    ''' and detached from lv while showMatches adds rows.
    ''' </summary>
    Private lvwColumnSorter As ListViewColumnSorter

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub lv_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lv.ColumnClick
        ' Clicking the column already sorted on flips its direction, and clicking any other column
        ' sorts that column ascending. For example, clicking column 2 twice gives ascending and
        ' then descending.
        If e.Column = lvwColumnSorter.SortColumn Then
            If lvwColumnSorter.Order = SortOrder.Ascending Then
                lvwColumnSorter.Order = SortOrder.Descending
            Else
                lvwColumnSorter.Order = SortOrder.Ascending
            End If
        Else
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = SortOrder.Ascending
        End If

        ' Sort uses whatever comparer is assigned to ListViewItemSorter, so this relies on
        ' lvwColumnSorter still being attached.
        lv.Sort()
    End Sub

    Private Sub lv_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.DoubleClick
        loadBooking()
    End Sub

    Private Sub loadBooking()
        ' Nothing is selected, for example after a double-click on empty space, so there is no
        ' booking to open.
        If lv.SelectedItems.Count = 0 Then Exit Sub

        Dim sid As String = CStr(lv.SelectedItems.Item(0).Tag)

        ' If a reservation window for this ID is already open, it is brought forward instead of
        ' opening a second window for the same booking.
        For i As Integer = 0 To My.Application.OpenForms.Count - 1
            If TypeOf My.Application.OpenForms(i) Is frmReservation Then
                Dim f As frmReservation = CType(My.Application.OpenForms(i), frmReservation)
                If f.reservationID = sid Then
                    f.BringToFront()
                    Exit Sub
                End If
            End If
        Next

        Me.Cursor = Cursors.WaitCursor
        frmMain.Cursor = Cursors.WaitCursor

        ' remoteID is set before the form is created, because this shared value is the only way
        ' the ID reaches the new reservation form here.
        remoteID = sid
        Dim frmBooking As New frmReservation
        ' Making it an MDI child keeps the booking window inside the main window alongside this
        ' list.
        frmBooking.MdiParent = frmMain
        frmBooking.Show()
        frmBooking.BringToFront()

        Me.Cursor = Cursors.Default
        frmMain.Cursor = Cursors.Default
    End Sub

    Public Sub showMatches(ByVal matchString As String)
        Me.Cursor = Cursors.WaitCursor

        'clear data listview
        lv.Items.Clear()

        'split string into array of items
        'fields are delimited by | char
        ' each booking is delimited by a new line
        Dim sArr() As String = matchString.Split(Chr(10))

        ' Detaching the sorter stops the list re-sorting on every Add. It is reattached after
        ' EndUpdate so the user's last chosen column and order apply to the whole new set.
        lv.ListViewItemSorter = Nothing

        lv.BeginUpdate()

        ' Each line must hold at least five fields: ID, service code, name, travel date and active
        ' flag. A line with fewer fields raises an IndexOutOfRangeException at the first missing
        ' index.
        For i As Integer = 0 To sArr.GetUpperBound(0)
            Dim sBookingArr() As String = sArr(i).Split("|"c)
            Dim serviceImage As Integer = 0
            Dim serviceName As String = ""
            Dim li As ListViewItem

            serviceImage = getServiceImage(sBookingArr(1))
            serviceName = getServiceName(sBookingArr(1))

            ' The displayed text carries a leading space, so the Tag holds the bare ID that the
            ' later lookups in loadBooking, cmdCancel, remoteUpdate and remoteDelete compare
            ' against.
            li = lv.Items.Add(" " & sBookingArr(0))
            li.Tag = sBookingArr(0)
            li.ImageIndex = serviceImage
            li.SubItems.Add(sBookingArr(2))
            li.SubItems.Add(sBookingArr(3))
            li.SubItems.Add(serviceName)

            ' Only an exact "N" marks a cancelled booking. Any other value, including a lower-case
            ' "n", is shown as active.
            If sBookingArr(4) = "N" Then
                Dim fCancel As New Font(lv.Font, FontStyle.Strikeout)
                li.Font = fCancel
                fCancel = Nothing
                li.BackColor = Color.BurlyWood
            Else
                li.BackColor = Color.Azure
            End If
        Next
        lv.EndUpdate()

        lv.ListViewItemSorter = lvwColumnSorter

        Me.Cursor = Cursors.Default
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        If lv.SelectedItems.Count = 0 Then Exit Sub
        ' A struck-out row is already cancelled, so the row's font doubles as the cancelled flag
        ' and a second cancel is refused.
        If lv.SelectedItems.Item(0).Font.Strikeout Then Exit Sub

        ' remoteID is set before the dialog is shown, in the same way loadBooking hands the ID to
        ' the reservation form.
        remoteID = CStr(lv.SelectedItems.Item(0).Tag)
        ' If the user backs out, the row is left unchanged. Any other dialog result is treated as
        ' a completed cancellation.
        If frmReservationCancel.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        'the booking has been cancelled
        'strikeout that line
        Dim fCancel As New Font(lv.Font, FontStyle.Strikeout)
        lv.SelectedItems.Item(0).Font = fCancel
        fCancel = Nothing
        lv.SelectedItems.Item(0).BackColor = Color.BurlyWood
    End Sub

    Private Sub cmdOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpen.Click
        loadBooking()
    End Sub

    Private Sub frmReservationMatches_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The main window's Save item is enabled only while this form is active and is disabled
        ' again when this form loses focus.
        frmMain.mnuSave.Enabled = True
    End Sub

    Private Sub frmReservationMatches_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        frmMain.mnuSave.Enabled = False
    End Sub

    Private Sub frmReservationMatches_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        lvwColumnSorter = Nothing
    End Sub

    Private Sub frmReservationMatches_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        'Create an instance of a ColumnHeader sorter class and assign it to the 
        'ListView control.
        lvwColumnSorter = New ListViewColumnSorter()
        ' Attaching the sorter in Load means a column click works even before showMatches has run.
        lv.ListViewItemSorter = lvwColumnSorter
    End Sub

    ''' <summary>
    ''' Returns an index into lv's image list. For example, "9" gives 1 and "15" gives 0. A code not
    ''' listed, such as "23" to "29", keeps the default of 0.
    ''' </summary>
    Private Function getServiceImage(ByVal serviceCode As String) As Integer
        getServiceImage = 0

        Select Case serviceCode
            Case "0" 'jalnonia connect - single
                getServiceImage = 0
            Case "1" 'jalnonia connect - single rev
                getServiceImage = 2
            Case "2" 'jalnonia connect - return
                getServiceImage = 1
            Case "3" 'jalnonia connect - return rev
                getServiceImage = 3
            Case "4" 'jalnonia direct - single 
                getServiceImage = 0
            Case "5" 'jalnonia direct - single rev
                getServiceImage = 2
            Case "6" 'jalnonia direct - return 
                getServiceImage = 1
            Case "7" 'jalnonia direct - return rev
                getServiceImage = 3
            Case "8" 'suburban single 
                getServiceImage = 0
            Case "9" 'suburban return 
                getServiceImage = 1
            Case "10" 'smartpass 3 days
                getServiceImage = 1
            Case "11" 'smartpass 5 days
                getServiceImage = 1
            Case "12" 'smartpass 7 days
                getServiceImage = 1
            Case "13" 'smartpass 10 days
                getServiceImage = 1
            Case "14" 'smartpass 14 days
                getServiceImage = 1
            Case "15" 'terminal to terminal single
                getServiceImage = 0
            Case "16" 'terminal to terminal return
                getServiceImage = 1
            Case "17" 'fun pass 3 days
                getServiceImage = 1
            Case "18" 'fun pass 5 days
                getServiceImage = 1
            Case "19" 'fun pass 7 days
                getServiceImage = 1
            Case "20" 'fun pass 10 days
                getServiceImage = 1
            Case "21" 'fun pass 14 days
                getServiceImage = 1
            Case "22" 'brisbanepass
                getServiceImage = 1
            Case "30" 'toowoombapass
                getServiceImage = 0
            Case "31" 'single eticket airport to cbd
                getServiceImage = 0
            Case "32" 'single eticket cbd to airport
                getServiceImage = 0
            Case "33" 'return eticket airport to cbd
                getServiceImage = 1
            Case "34" 'return eticket cbd to airport
                getServiceImage = 1

        End Select
    End Function

    ''' <summary>
    ''' Codes must match exactly as text, so "05" or " 5" finds nothing. An unknown code leaves the
    ''' service column blank.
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
            Case "30"
                getServiceName = "ToowoombaPass"
            Case "31"
                getServiceName = "Single E-Ticket Airport to CBD"
            Case "32"
                getServiceName = "Single E-Ticket CBD to Airport"
            Case "33"
                getServiceName = "Return E-Ticket Airport to CBD"
            Case "34"
                getServiceName = "Return E-Ticket CBD to Airport"

        End Select
    End Function

    Public Sub remoteUpdate( _
    ByVal reservationID As String, _
    ByVal serviceType As Integer, _
    ByVal meetandGreetName As String, _
    ByVal travelDate As String, _
    ByVal active As String)
        Dim i As Integer

        For i = 0 To lv.Items.Count - 1
            ' The loop exits after the first row whose Tag matches, so only that row is updated.
            ' If no row matches, the list is unchanged.
            If lv.Items.Item(i).Tag = reservationID Then
                ' The numeric code is turned back into text so the same lookup tables as
                ' showMatches apply. For example, 3 gives image 3 and "Jalnonia Connect - Return
                ' from the Gold Coast".
                lv.Items(i).ImageIndex = getServiceImage(serviceType.ToString)
                lv.Items(i).SubItems.Item(1).Text = meetandGreetName
                lv.Items(i).SubItems.Item(2).Text = travelDate
                lv.Items(i).SubItems.Item(3).Text = getServiceName(serviceType.ToString)
                ' An update can only add the cancelled look. Any active value other than "N"
                ' leaves an already struck-out row as it is and does not restore it to normal.
                If active = "N" Then
                    ' Rows that are already struck out are skipped, so no new font is created for
                    ' them.
                    If Not lv.Items(i).Font.Strikeout Then
                        Dim fCancel As New Font(lv.Font, FontStyle.Strikeout)
                        lv.Items(i).Font = fCancel
                        fCancel = Nothing
                        lv.Items(i).BackColor = Color.BurlyWood
                    End If
                End If
                Exit For
            End If
        Next
    End Sub

    ''' <summary>
    ''' The matching row is marked as cancelled rather than removed, so it stays in the list struck
    ''' out. If no row matches, nothing changes.
    ''' </summary>
    Public Sub remoteDelete(ByVal reservationID As String)
        Dim i As Integer

        For i = 0 To lv.Items.Count - 1
            If lv.Items.Item(i).Tag = reservationID Then
                Dim fCancel As New Font(lv.Font, FontStyle.Strikeout)
                lv.Items(i).Font = fCancel
                fCancel = Nothing
                lv.Items(i).BackColor = Color.BurlyWood
                Exit For
            End If
        Next
    End Sub

    Public Sub saveListView(ByVal fileName As String)
        Me.Cursor = Cursors.WaitCursor
        ' The writing is handed to General.saveListViewContents with a fixed title, and that
        ' routine decides the file's format.
        General.saveListViewContents(lv, fileName, "Reservation Search Matches")
        Me.Cursor = Cursors.Default
    End Sub

End Class
