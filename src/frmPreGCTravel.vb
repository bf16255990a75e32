''' <summary>
''' A form that lists bookings for one day, fetched from a web server with the "PreGC" action, and
''' lets the user open a selected booking in a processing dialog. daysMoved is an offset in days
''' from today: the day buttons, the date dialog and the form's Load handler set it, and
''' loadManifest reads it to choose the date to request and to set the date label. loadManifest
''' clears and refills the list, then sorts it through the shared lvwColumnSorter. Column clicks
''' re-sort with that same sorter. A timer reloads the list after 300 ticks, and other forms can
''' call remoteEdit, remoteDelete and saveListView.
''' </summary>
Public Class frmPreGCTravel

    ''' <summary>
    ''' Offset in days from today of the date shown; 0 is today and negative values are past dates.
    ''' </summary>
    Private daysMoved As Integer
    ''' <summary>
    ''' Counts timer ticks since the last reload; loadManifest resets it so a manual reload restarts
    ''' the countdown.
    ''' </summary>
    Private secondCount As Integer

    ' ListViewItemSorter
    Dim lvwColumnSorter As ListViewColumnSorter

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Clicking the sorted column again flips its direction; clicking another column sorts that
    ''' column ascending.
    ''' </summary>
    Private Sub lv_ColumnClick(sender As Object, e As System.Windows.Forms.ColumnClickEventArgs) Handles lv.ColumnClick

        ' Determine if clicked column is already the column that is being sorted.
        If (e.Column = lvwColumnSorter.SortColumn) Then
            ' Reverse the current sort direction for this column.
            If (lvwColumnSorter.Order = SortOrder.Ascending) Then
                lvwColumnSorter.Order = SortOrder.Descending
            Else
                lvwColumnSorter.Order = SortOrder.Ascending
            End If
        Else
            ' Set the column number that is to be sorted; default to ascending.
            lvwColumnSorter.SortColumn = e.Column
            lvwColumnSorter.Order = SortOrder.Ascending
        End If

        ' Perform the sort with these new sort options.
        lv.Sort()
    End Sub

    Private Sub processBooking()


        ' Nothing is done unless a row is selected; only the first selected row is used.
        If lv.SelectedItems.Count = 0 Then Exit Sub

        Dim b() As String
        ' The Tag was built by loadManifest as "reservationID serviceCode", so splitting on the
        ' space gives those two tokens.
        b = lv.SelectedItems(0).Tag.ToString.Split(" ")

        Dim resID, resName As String
        resID = b(0)
        resName = b(1)

        ' These shared values are set before the dialog opens.
        remoteID = resID
        remoteName = resName
        ' Cancelling the dialog leaves both lists unreloaded.
        If frmPrebookedATCGC.ShowDialog = DialogResult.Cancel Then Exit Sub

        loadManifest()

        ' If an unscheduled-transfers form is open, its list is reloaded too; the loop stops at
        ' the first such form.
        For i As Integer = 0 To My.Application.OpenForms.Count - 1

            If (TypeOf My.Application.OpenForms.Item(i) Is frmDRADETOUnscheduledTransfers) Then

                '       Reload the unscheduled transfers list
                frmDRADETOUnscheduledTransfers.loadManifest()

                Exit For
            End If
        Next
    End Sub

    Private Sub lv_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.DoubleClick

        processBooking()

    End Sub

    Private Sub cmdProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProcess.Click

        processBooking()

    End Sub

    Public Sub remoteDelete(ByVal reservationID As String)

        For i As Integer = 0 To lv.Items.Count - 1

            ' Removes only the first row whose Tag equals the argument; if none matches, nothing
            ' changes.
            If lv.Items(i).Tag = reservationID Then

                lv.Items(i).Remove()
                Exit For

            End If
        Next

    End Sub

    Private Sub Me_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' The Save menu is enabled only while this form is active, so saving goes to this form's
        ' saveListView.
        frmMain.mnuSave.Enabled = True

    End Sub

    Private Sub Me_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate

        frmMain.mnuSave.Enabled = False

    End Sub

    Private Sub frmReservationManifest_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The sorter must exist before loadManifest runs, because loadManifest reattaches it and
        ' sets its column.
        lvwColumnSorter = New ListViewColumnSorter()
        Me.lv.ListViewItemSorter = lvwColumnSorter

        daysMoved = 0
        setDateLabel()
        loadManifest()
        secondCount = 0
    End Sub

    Public Sub loadManifest()

        lv.Items.Clear()
        ' Detaching the sorter stops the ListView from re-sorting on every added row; it is
        ' reattached after the loop.
        lv.ListViewItemSorter = Nothing
        Dim d As String
        Dim th As Date = Today

        ' daysMoved is counted from the current day, so a refresh after midnight loads the next
        ' date; labDate is set here so it always shows the date that was loaded.
        th = th.AddDays(daysMoved)
        labDate.Text = th.ToLongDateString
        ' The invariant culture keeps "/" as the separator whatever the regional settings.
        d = th.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)

        Cursor = Cursors.WaitCursor

        Dim a() As String
        Dim w As New Web
        With w
            .Action = "PreGC"
            .ExtraArgs = "&SubAction=Load&ManifestDate=" & d
            .ConnectToWebServer()
            ' On a failed request the server message is shown and the list stays empty.
            If Not .result Then
                MsgBox(.serverMessage, MsgBoxStyle.Exclamation)
                Cursor = Cursors.Default
                Exit Sub
            End If
            ' An empty reply means no bookings for that date, so the cleared list is left as is.
            If .serverMessage = "" Then
                Cursor = Cursors.Default
                Exit Sub
            End If

            a = .serverMessage.Split(vbLf)

        End With

        w = Nothing

        Dim strikeout As Font = New Font(lv.Font, FontStyle.Strikeout)

        'LISTVIEW WITHOUT UPDATE
        lv.BeginUpdate()


        'ADD ITEMS
        For cnt As Integer = 0 To a.GetUpperBound(0)
            ' Each line must hold at least six "|" fields: id, service code, two text columns, D
            ' or other, and a Y flag. For example "123|2|A|B|D|Y" gives item text " 123", Tag "123
            ' 2", service code 2's name and image index 1, "Domestic" and a wheat background.
            Dim SP() As String = a(cnt).Split("|")
            Dim activeLI As ListViewItem
            activeLI = lv.Items.Add(" " & SP(0))
            activeLI.Tag = SP(0) & " " & SP(1)

            Dim s As String = getServiceName(SP(1))
            activeLI.SubItems.Add(s)
            activeLI.ImageIndex = getServiceImage(SP(1))
            activeLI.SubItems.Add(SP(2))
            activeLI.SubItems.Add(SP(3))

            ' Any value other than "D" is shown as International.
            If SP(4) = "D" Then activeLI.SubItems.Add("Domestic") Else activeLI.SubItems.Add("International")
            If SP(5) = "Y" Then
                activeLI.BackColor = Color.Wheat
            End If

        Next
        secondCount = 0
        strikeout.Dispose()

        lv.ListViewItemSorter = lvwColumnSorter
        ' After each load the list is sorted ascending by column 3, which replaces any sort the
        ' user chose by clicking a column.
        lvwColumnSorter.SortColumn = 3
        lvwColumnSorter.Order = SortOrder.Ascending
        lv.Sort()
        lv.EndUpdate()
        Cursor = Cursors.Default

    End Sub

    Private Sub setDateLabel()

        Dim th As Date = Today()

        th = th.AddDays(daysMoved)
        labDate.Text = th.ToLongDateString

    End Sub

    Private Sub cmdThisWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdThisWeek.Click

        Cursor = Cursors.WaitCursor

        daysMoved = 0
        setDateLabel()
        loadManifest()

        Cursor = Cursors.Default
    End Sub

    Private Sub cmdLastWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLastWeek.Click

        Cursor = Cursors.WaitCursor

        ' Moves back by one day, not a week; loadManifest then requests the new date.
        daysMoved -= 1
        setDateLabel()
        loadManifest()

        Cursor = Cursors.Default
    End Sub

    Private Sub cmdNextWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNextWeek.Click

        Cursor = Cursors.WaitCursor

        daysMoved = daysMoved + 1
        setDateLabel()
        loadManifest()

        Cursor = Cursors.Default
    End Sub

    Private Sub cmdDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate.Click

        If frmReservationManifestDate.ShowDialog() = DialogResult.Cancel Then Exit Sub

        Dim s As String
        s = frmReservationManifestDate.txtDate.Text

        Cursor = Cursors.WaitCursor

        ' Turns the entered date into an offset from today; for example, if today is 10 March and
        ' the entered date is 13 March, daysMoved becomes 3. CDate throws if the text cannot be
        ' parsed as a date.
        daysMoved = DateDiff(DateInterval.Day, Today.Date, CDate(s))
        setDateLabel()
        loadManifest()

        Cursor = Cursors.Default
    End Sub

    Private Function getServiceImage(ByVal serviceCode As String) As Integer

        '   return the image listitem index depending on code

        Dim r As Integer = 0

        ' Codes not listed give index 0.
        Select Case serviceCode
            Case "1"
                r = 2
            Case "2"
                r = 1
            Case "3"
                r = 3

            Case "10"
                r = 1
            Case "11"
                r = 1
            Case "12"
                r = 1
            Case "13"
                r = 1
            Case "14"
                r = 1
            Case "17"
                r = 1
            Case "18"
                r = 1
            Case "19"
                r = 1
            Case "20"
                r = 1
            Case "21"
                r = 1

        End Select

        Return r

    End Function

    Private Function getServiceName(ByVal serviceCode As String) As String

        '   return the service name depending on code

        Dim r As String = ""

        ' Codes not listed give an empty name, so the service column is blank.
        Select Case serviceCode
            Case "1"
                r = "Jalnonia Connect - Single from the Gold Coast"
            Case "2"
                r = "Jalnonia Connect - Return from the Airport"
            Case "3"
                r = "Jalnonia Connect - Return from the Gold Coast"

            Case "10"
                r = "SmartPass - 3 Days"
            Case "11"
                r = "SmartPass - 5 Days"
            Case "12"
                r = "SmartPass - 7 Days"
            Case "13"
                r = "SmartPass - 10 Days"
            Case "14"
                r = "SmartPass - 14 Days"
            Case "17"
                r = "FunPass - 3 Days"
            Case "18"
                r = "FunPass - 5 Days"
            Case "19"
                r = "FunPass - 7 Days"
            Case "20"
                r = "FunPass - 10 Days"
            Case "21"
                r = "FunPass - 14 Days"

        End Select

        Return r

    End Function

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    
        secondCount += 1

        If secondCount >= 300 Then  'every 5 minutes
            ' The timer is stopped while reloading so that no tick is counted during the load; the
            ' count is then reset and the timer restarted.
            Timer1.Stop()
            Cursor = Cursors.WaitCursor
            loadManifest()
            Cursor = Cursors.Default
            secondCount = 0
            Timer1.Start()

        End If

    End Sub

    ''' <summary>
    ''' Lets other forms force a reload after a booking changes.
    ''' </summary>
    Public Sub remoteEdit()
        Cursor = Cursors.WaitCursor
        loadManifest()
        Cursor = Cursors.Default
    End Sub

    Public Sub saveListView(ByVal fileName As String)

        Cursor = Cursors.WaitCursor

        ' The heading written to the file includes the date currently shown in labDate.
        Call saveListViewContents(lv, fileName, "Gold Coast Travel for: " & labDate.Text)

        Cursor = Cursors.Default

    End Sub

End Class
