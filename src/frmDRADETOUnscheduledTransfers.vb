''' <summary>
''' Lists the day's Jalnonia Connect transfers that are not yet part of a job, and hands the
''' selected one to the schedule window (a new job, or the job already open there).
''' </summary>
Public Class frmDRADETOUnscheduledTransfers
    ''' <summary>
    ''' Offset in days from Today, as in frmDRADETOJobs.
    ''' </summary>
    Dim daysMoved As Integer
    Dim secondCount As Integer
    Dim lvwColumnSorter As ListViewColumnSorter

    ''' <summary>
    ''' Sets/replaces the list with the unscheduled transfers of the chosen day. Transfers already
    ''' picked into the job on an open schedule window are left out, so a party removed from that
    ''' job shows here again on the next load.
    ''' </summary>
    Public Sub loadManifest()

        lv.Items.Clear()
        lv.ListViewItemSorter = Nothing

        Dim aDate As Date = Today
        aDate = aDate.AddDays(daysMoved)
        Dim stringDate As String = aDate.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture)

        Me.Cursor = Cursors.WaitCursor
        Dim oWeb As New Web
        oWeb.Action = "DRADETOJobs"
        oWeb.ExtraArgs = "&SubAction=ListUnscheduled&ManifestDate=" & stringDate
        oWeb.ConnectToWebServer()
        If Not oWeb.result Then
            MsgBox(oWeb.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        ' An empty reply means nothing is left to schedule for the day.
        If oWeb.serverMessage = "" Then
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim jobOpen As Boolean = scheduleHasJob()

        ' One transfer a line, 31 fields split on "|". Fields 0 to 24 are laid out like a party of
        ' the LoadJob reply (booking, trip, name, adults, children, infants, accommodation name,
        ' address, suburb, luggage oversize/large/medium/small, luggage comments, surfboards, golf
        ' clubs, fishing rods, pushbikes, prams, wheelchairs, broken journey, collect voucher,
        ' issue tickets, driver instructions, mobile), then 25 travel date, 26 direction ("A" picks
        ' up at the station, "D" drops off there), 27 station, 28 zone (1 to 4), 29 pick-up time,
        ' 30 booking comments.
        Dim cArray() As String = oWeb.serverMessage.Split(Chr(10))
        oWeb = Nothing

        lv.BeginUpdate()
        For c As Integer = 0 To cArray.GetUpperBound(0)
            Dim v() As String = cArray(c).Split("|"c)

            If jobOpen Then
                If frmDRADETOScheduleJob.checkExists(v(1)) Then Continue For
            End If

            Dim lvItem As ListViewItem = lv.Items.Add(" " & v(0))
            ' The whole line is kept, as scheduling passes every field on to the schedule window.
            lvItem.Tag = v
            lvItem.SubItems.Add(v(29))
            If v(26) = "A" Then
                lvItem.SubItems.Add("From Station")
            Else
                lvItem.SubItems.Add("To Station")
            End If
            lvItem.SubItems.Add(v(27))
            lvItem.SubItems.Add(v(8))
            lvItem.SubItems.Add(v(2))
            lvItem.SubItems.Add(v(28))
            lvItem.SubItems.Add((toNumber(v(3)) + toNumber(v(4)) + toNumber(v(5))).ToString)
            lvItem.ToolTipText = tipText(v)
            If v(20) = "Y" Then
                lvItem.BackColor = Color.Wheat
            End If
        Next

        secondCount = 0
        lv.ListViewItemSorter = lvwColumnSorter
        lv.EndUpdate()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' True when a schedule window is open and already holds a job with at least one party.
    ''' </summary>
    Private Function scheduleHasJob() As Boolean
        For i As Integer = 0 To My.Application.OpenForms.Count - 1
            If TypeOf My.Application.OpenForms.Item(i) Is frmDRADETOScheduleJob Then
                Return frmDRADETOScheduleJob.lv.Items.Count > 0
            End If
        Next
        Return False
    End Function

    Private Function toNumber(ByVal value As String) As Integer
        If value.Trim = "" Then Return 0
        Return CInt(value)
    End Function

    ''' <summary>
    ''' Extra items come as "Y" (one), "N" or blank (none), or the count itself.
    ''' </summary>
    Private Function itemCount(ByVal value As String) As String
        Select Case Trim(value)
            Case "Y"
                Return "1"
            Case "N", ""
                Return "0"
            Case Else
                Return Trim(value)
        End Select
    End Function

    ''' <summary>
    ''' The same details the schedule window shows for a party it loads with a job.
    ''' </summary>
    Private Function tipText(ByVal v() As String) As String
        Dim ttText As String = ""
        Dim firstTooltip As Boolean = False
        If v(21) = "Y" Then
            ttText = "Driver Instructions:" & vbCrLf
            ttText = ttText & "** Collect Voucher **" & vbCrLf
            firstTooltip = True
        End If
        If v(22) = "Y" Then
            If Not firstTooltip Then ttText = "Driver Instructions:" & vbCrLf
            firstTooltip = True
            ttText = ttText & "** Issue " & (toNumber(v(3)) + toNumber(v(4))).ToString & " Tickets **" & vbCrLf
        End If
        If v(23) <> "" Then
            If Not firstTooltip Then ttText = "Driver Instructions:" & vbCrLf
            firstTooltip = True
            ttText = ttText & v(23) & vbCrLf
        End If
        If firstTooltip Then
            ttText = ttText & vbCrLf
        End If
        ttText = ttText & "Adults: " & toNumber(v(3)).ToString & "  Children: " & toNumber(v(4)).ToString & "  Infants: " & toNumber(v(5)).ToString & vbCrLf & vbCrLf
        If v(20) = "Y" Then
            ttText = ttText & "** This is a broken journey!" & vbCrLf & vbCrLf
        End If
        If v(26) = "A" Then
            ttText = ttText & "Drop-Off Address:" & vbCrLf & v(6) & vbCrLf & v(7) & vbCrLf & v(8)
        Else
            ttText = ttText & "Pick-Up Address:" & vbCrLf & v(6) & vbCrLf & v(7) & vbCrLf & v(8)
        End If
        ttText = ttText & vbCrLf & vbCrLf & "Luggage Oversize: " & toNumber(v(9)).ToString & "  Large: " & toNumber(v(10)).ToString & "  Medium: " & toNumber(v(11)).ToString & "  Small: " & toNumber(v(12)).ToString

        If itemCount(v(14)) <> "0" Then ttText = ttText & vbCrLf & itemCount(v(14)) & " x Surfboards"
        If itemCount(v(15)) <> "0" Then ttText = ttText & vbCrLf & itemCount(v(15)) & " x Golf Clubs"
        If itemCount(v(16)) <> "0" Then ttText = ttText & vbCrLf & itemCount(v(16)) & " x Fishing Rods"
        If itemCount(v(17)) <> "0" Then ttText = ttText & vbCrLf & itemCount(v(17)) & " x Push Bikes"
        If itemCount(v(18)) <> "0" Then ttText = ttText & vbCrLf & itemCount(v(18)) & " x Prams"
        If itemCount(v(19)) <> "0" Then ttText = ttText & vbCrLf & itemCount(v(19)) & " x Wheelchairs"
        If v(13) <> "" Then
            ttText = ttText & vbCrLf & v(13)
        End If
        Return ttText
    End Function

    Private Sub scheduleTransfer()
        If lv.SelectedItems.Count = 0 Then Exit Sub

        Dim v() As String = lv.SelectedItems(0).Tag
        Dim adults As Integer = toNumber(v(3))
        Dim children As Integer = toNumber(v(4))
        Dim infants As Integer = toNumber(v(5))
        Dim noPax As Integer = adults + children + infants
        Dim zone As Integer = toNumber(v(28))

        If scheduleHasJob() Then
            ' The open job takes the party only if it travels the same way, day and station.
            If Not frmDRADETOScheduleJob.AddNextJob(v(0), v(1), v(26), v(25), zone, noPax, v(2), v(27), v(29), tipText(v), _
                    toNumber(v(9)), toNumber(v(10)), toNumber(v(11)), toNumber(v(12)), v(13), _
                    itemCount(v(14)), itemCount(v(15)), itemCount(v(16)), itemCount(v(17)), itemCount(v(18)), itemCount(v(19)), _
                    v(6), v(7), v(8), adults, children, infants, v(21) = "Y", v(22) = "Y", v(23), v(30), v(24)) Then
                Exit Sub
            End If
            frmDRADETOScheduleJob.BringToFront()
        Else
            frmDRADETOScheduleJob.MdiParent = frmMain
            frmDRADETOScheduleJob.Show()
            frmDRADETOScheduleJob.BringToFront()
            frmDRADETOScheduleJob.AddFirstJob(v(0), v(1), v(26), v(25), zone, noPax, v(2), v(27), v(29), tipText(v), _
                    toNumber(v(9)), toNumber(v(10)), toNumber(v(11)), toNumber(v(12)), v(13), _
                    itemCount(v(14)), itemCount(v(15)), itemCount(v(16)), itemCount(v(17)), itemCount(v(18)), itemCount(v(19)), _
                    v(6), v(7), v(8), adults, children, infants, v(21) = "Y", v(22) = "Y", v(23), v(30), v(24))
        End If

        ' The party now belongs to the job on the schedule window.
        lv.SelectedItems(0).Remove()
    End Sub

    Private Sub cmdSchedule_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSchedule.Click
        scheduleTransfer()
    End Sub

    Private Sub lv_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.DoubleClick
        scheduleTransfer()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub lv_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lv.ColumnClick
        ' Clicking the current sort column flips the order; a different column starts ascending.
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

        lv.Sort()
    End Sub

    Private Sub frmDRADETOUnscheduledTransfers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lvwColumnSorter = New ListViewColumnSorter
        lv.ListViewItemSorter = lvwColumnSorter

        daysMoved = 0
        setDateLabel()
        loadManifest()
        secondCount = 0
    End Sub

    Private Sub setDateLabel()
        Dim d As Date = Today
        d = d.AddDays(daysMoved)
        labDate.Text = d.ToLongDateString
    End Sub

    Private Sub cmdThisWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdThisWeek.Click
        daysMoved = 0
        setDateLabel()
        loadManifest()
    End Sub

    Private Sub cmdLastWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLastWeek.Click
        daysMoved -= 1
        setDateLabel()
        loadManifest()
    End Sub

    Private Sub cmdNextWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNextWeek.Click
        daysMoved += 1
        setDateLabel()
        loadManifest()
    End Sub

    Private Sub cmdDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate.Click
        If frmReservationManifestDate.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        daysMoved = DateDiff(DateInterval.Day, Today.Date, CDate(frmReservationManifestDate.txtDate.Text))
        setDateLabel()
        loadManifest()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Timer1 ticks every 1000 ms, so 300 ticks reload the list every 5 minutes.
        secondCount += 1
        If secondCount < 300 Then
            Exit Sub
        End If

        loadManifest()
        secondCount = 0
    End Sub

End Class
