' Shows the day's pre-booked travel reservations from the web server in a sortable list view,
' reloads them after 300 timer ticks, and lets the operator process or upgrade the selected
' booking. loadBookings parses the server's pipe-separated lines and stores each row's reservation
' number and service code, joined by a space, in the item's Tag. processBooking and
' cmdUpgrade_Click split that Tag back apart. An upgrade rewrites the Tag's service code before
' calling processBooking, so the chosen upgrade decides which booking dialog opens. The Load
' handler must create lvwColumnSorter before the first loadBookings, which uses it directly.
Imports System.Windows.Forms

Public Class frmPrebookedTravel

    ''' <summary>
    ''' Counts Timer1 ticks since the list was last loaded; loadBookings resets it on a successful
    ''' load, so manual reloads also restart the countdown.
    ''' </summary>
    Dim secondCount As Integer

    ''' <summary>
    ''' Created in the Load handler; loadBookings and lv_ColumnClick set its properties without a
    ''' null check.
    ''' </summary>
    Private lvwColumnSorter As ListViewColumnSorter

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles Timer1.Tick
        ' The timer is stopped while reloading and started again afterwards, so counting toward
        ' the next reload begins only once this load has finished.
        secondCount = secondCount + 1
        If secondCount >= 300 Then
            Timer1.Stop()
            Cursor = Cursors.WaitCursor
            loadBookings()
            Cursor = Cursors.Default
            ' Needed as well as the reset inside loadBookings, because loadBookings returns before
            ' its own reset on a server failure or an empty reply.
            secondCount = 0
            Timer1.Start()
        End If
    End Sub

    Private Sub loadBookings()

        ' The sorter is detached so items added below are not re-sorted one by one; it is attached
        ' again once every row is in.
        lv.Items.Clear()
        lv.ListViewItemSorter = Nothing

        ' The date is sent as day/month/year with "/" whatever the regional settings, the same
        ' format the TTSegment request uses.
        Dim tday As String = Today.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)

        Cursor = Cursors.WaitCursor

        ' Asks for the manifest for today's date in the display mode held in the user settings;
        ' the reply is one record per line.
        Dim web As New Web
        web.Action = "Manifest"
        web.ExtraArgs = "&SubAction=Load&ManifestDate=" & tday & "&ManifestMode=" _
        & My.Settings.manifestDisplayMode.ToString
        web.ConnectToWebServer()

        ' On failure the server's message is shown and the list stays empty.
        If web.result = False Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            Cursor = Cursors.Default
            Exit Sub
        End If

        ' An empty reply means there are no bookings, so the cleared list is left as it is.
        If web.serverMessage = "" Then
            Cursor = Cursors.Default
            Exit Sub
        End If

        Dim generalArray As String() = web.serverMessage.Split(ControlChars.Lf)

        lv.BeginUpdate()

        For n As Integer = 0 To generalArray.GetUpperBound(0)

            ' Fields used: 0 is the reservation number, 3 the service code, 9 and 10 are filter
            ' flags, and 4, 7, 5 and 8 fill the visible columns in that order.
            Dim lineArray As String() = generalArray(n).Split("|"c)

            ' Only records whose field 10 is "No" are listed, and of those, any whose field 9 is
            ' "Y" are skipped.
            If lineArray(10) = "No" Then

                If lineArray(9) = "Y" Then
                    Continue For
                End If

                Dim item As ListViewItem = lv.Items.Add(" " & lineArray(0))
                ' For example, field 0 "12345" and field 3 "8" give the Tag "12345 8", which is
                ' later split on the space into resNo "12345" and type "8". A reservation number
                ' containing a space would shift the type.
                item.Tag = lineArray(0) & " " & lineArray(3)
                ' Codes that getServiceName does not list give an empty description column.
                Dim desc As String = getServiceName(lineArray(3))
                item.SubItems.Add(desc)
                item.ImageIndex = getServiceImage(lineArray(3))
                item.SubItems.Add(lineArray(4))
                item.SubItems.Add(lineArray(7))
                item.SubItems.Add(lineArray(5))
                item.SubItems.Add(lineArray(8))
            End If
        Next

        secondCount = 0

        lv.ListViewItemSorter = lvwColumnSorter
        ' Column 5 is the sixth column, filled from field 8, so rows load sorted ascending by that
        ' field.
        lvwColumnSorter.SortColumn = 5
        lvwColumnSorter.Order = SortOrder.Ascending
        lv.Sort()

        lv.EndUpdate()

        Cursor = Cursors.Default


    End Sub

    Private Sub lv_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles lv.ColumnClick
        ' Clicking the current sort column flips its order; clicking any other column makes it the
        ' sort column in ascending order.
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

    Private Sub frmPrebookedTravel_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' The main form's Save menu item is enabled only while this form is the active one and is
        ' disabled again when it loses focus.
        frmMain.mnuSave.Enabled = True
    End Sub

    Private Sub frmPrebookedTravel_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        frmMain.mnuSave.Enabled = False
    End Sub

    Private Sub frmPrebookedTravel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The sorter must exist before loadBookings, which assigns it back to the list and sets
        ' its column and order.
        lvwColumnSorter = New ListViewColumnSorter

        lv.ListViewItemSorter = lvwColumnSorter
        secondCount = 0

        loadBookings()
    End Sub

    ''' <summary>
    ''' Writes the list view's contents to fileName with the title "Pre-Booked Travel", showing the
    ''' wait cursor meanwhile.
    ''' </summary>
    Public Sub saveListView(ByVal fileName As String)
        Cursor = Cursors.WaitCursor
        General.saveListViewContents(lv, fileName, "Pre-Booked Travel")
        Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Maps a service code to an index in the list view's image list; several codes share an index,
    ''' and any unlisted code gets index 0.
    ''' </summary>
    Private Function getServiceImage(ByVal serviceCode As String) As Integer
        Dim img As Integer = 0

        Select Case serviceCode

            Case "0" ' Jalnonia Connect - Single from Airport
                img = 0
            Case "1" ' Jalnonia Connect - Single from Gold Coast
                img = 2
            Case "2" ' JalnoNia Connect - Return from Airport
                img = 1
            Case "3" ' Air Train Connect - Return from Gold Coast
                img = 3

            Case "4" ' Gold Coast Transfer - Shuttle from Airport
                img = 0
            Case "5" ' Gold Coast Transfer - Shuttle from Gold Coast
                img = 2
            Case "6" ' Gold Coast Transfer - Return from Airport
                img = 1
            Case "7" ' Gold Coast Transfer - Return from Gold Coast
                img = 3

            Case "8" ' Suburban Travel - Single to Airport
                img = 0
            Case "9" ' Suburban Travel - Return to Airport
                img = 1

            Case "10" ' Suburban Travel / Jalnonia Connect - Single to Suburb
                img = 1
            Case "11" ' Suburban Travel / Jalnonia Connect - Single to Suburb
                img = 1
            Case "12" ' Suburban Travel / Jalnonia Connect - Single to Suburb
                img = 1
            Case "13" ' Suburban Travel / Jalnonia Connect - Single to Suburb
                img = 1

            Case "14" ' Suburban Travel / Jalnonia Connect - Return to Suburb
                img = 1
            Case "15" ' Single Terminal Transfer
                img = 0
            Case "16" ' 2nd Leg - Terminal Transfer
                img = 1
            Case "17" ' Suburban Travel / Jalnonia Connect - Single to Suburb
                img = 1
            Case "18" ' Suburban Travel / Jalnonia Connect - Single to Suburb
                img = 1
            Case "19" ' Suburban Travel / Jalnonia Connect - Single to Suburb
                img = 1
            Case "20" ' Suburban Travel / Jalnonia Connect - Single to Suburb
                img = 1

            Case "21" ' Suburban Travel / Jalnonia Connect - Return to Station
                img = 1
            Case "22" ' Return Terminal Transfer Booking
                img = 1
            Case "30" ' Airlink Single Booking
                img = 0
        End Select

        Return img

    End Function

    ''' <summary>
    ''' Only codes 0 to 3, 8, 9, 15 and 16 have names; every other code returns an empty string.
    ''' </summary>
    Private Function getServiceName(ByVal serviceCode As String) As String

        Dim str As String = ""

        Select Case serviceCode

            Case "0" ' Jalnonia Connect - Single from Airport
                str = "Jalnonia Connect - Single from the Airport"

            Case "1" ' Jalnonia Connect - Single from Gold Coast
                str = "Jalnonia Connect - Single from the Gold Coast"

            Case "2" ' JalnoNia Connect - Return from Airport
                str = "Jalnonia Connect - Return from the Airport"

            Case "3" ' Air Train Connect - Return from Gold Coast
                str = "Jalnonia Connect - Return from the Gold Coast"

            Case "8" ' Suburban Travel - Single to Airport
                str = "Suburban Travel - Single to Station"
            Case "9" ' Suburban Travel - Return to Airport
                str = "Suburban Travel - Return to Station"

            Case "15"
                str = "Single Terminal Transfer"

            Case "16"
                str = "Return Terminal Transfer"

        End Select

        Return str

    End Function

    ''' <summary>
    ''' Reloads the whole list on request from outside the form.
    ''' </summary>
    Public Sub remoteEdit()
        loadBookings()
    End Sub

    Private Sub cmdUpgrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpgrade.Click

        If lv.SelectedItems.Count = 0 Then Exit Sub

        ' Tag holds "resNo type", as set in loadBookings.
        Dim lineArray As String() = lv.SelectedItems(0).Tag.ToString.Split(" "c)
        Dim resNo As String = lineArray(0)
        Dim type As String = lineArray(1)
        Dim newType As String = ""

        ' Rows whose description column starts with "(Con-X-ion)" are refused before any server
        ' call.
        If lv.SelectedItems(0).SubItems(1).Text.StartsWith("(Con-X-ion)", StringComparison.Ordinal) Then
            MsgBox("Con-X-ion bookings can not be upgraded!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' These service codes have no upgrade path and are refused at once.
        If type = "3" Or type = "14" Or type = "21" Or type = "16" Or type = "22" Then
            MsgBox("This service type can not be upgraded", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        'check if QR Single booking is from the GC or Surfers P
        If type = "9" Then
            ' For type 9 the server's CheckGCStation reply must be anything but "No" for the
            ' upgrade to go on.
            Dim web As New Web
            web.Action = "DRADETO"
            web.ExtraArgs = "&SubAction=CheckGCStation&BookingNumber=" & resNo
            web.ConnectToWebServer()
            If web.result = False Then
                MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
                web = Nothing
                Exit Sub
            End If
            If web.serverMessage = "No" Then ' it is surfers P
                MsgBox("This service type can not be upgraded", MsgBoxStyle.Exclamation)
                web = Nothing
                Exit Sub
            End If
            web = Nothing
        End If

        ' For a code with no case here, or when no option in the dialog is checked, newType stays
        ' empty. The Tag then ends with a space, and processBooking receives an empty type.
        Select Case type

            Case "0" ' Ask them if this is Return from the Airport
                If frmUpgradeDRADETOSingle.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If
                ' Only the return option yields a new code; otherwise newType stays empty.
                If frmUpgradeDRADETOSingle.rbACReturn.Checked Then
                    newType = "2"
                End If
                Exit Select

            ' Each radio button in the return dialog maps to one of codes 10 to 13.
            Case "2" ' Ask them which season ticket they want
                If frmUpgradeDRADETOReturn.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If
                If frmUpgradeDRADETOReturn.rbSP3.Checked Then
                    newType = "10"
                ElseIf frmUpgradeDRADETOReturn.rbSP5.Checked Then
                    newType = "11"
                ElseIf frmUpgradeDRADETOReturn.rbSP7.Checked Then
                    newType = "12"
                ElseIf frmUpgradeDRADETOReturn.rbSP10.Checked Then
                    newType = "13"
                End If
                Exit Select

            Case "8" ' Is Suburban Single rom Suburb or Perth Airport
                ' Check if this is Gold Coast ST B2B or Singles
                Dim web As New Web
                web.Action = "DRADETO"
                web.ExtraArgs = "&SubAction=CheckGCStation&BookingNumber=" & resNo
                web.ConnectToWebServer()
                If web.result = False Then
                    MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
                    web = Nothing
                    Exit Sub
                End If
                If web.serverMessage = "Yes" Then
                    If frmUpgradeQRSingleGC.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                        Exit Sub
                    Else
                        If frmUpgradeQRSingleGC.rbQRReturn.Checked Then
                            newType = "9"
                        ElseIf frmUpgradeQRSingleGC.rbACSingle.Checked Then ' they selected Jalnonia Connect
                            newType = "0"
                        ElseIf frmUpgradeQRSingleGC.rbACReturn.Checked Then
                            newType = "2"
                        ElseIf frmUpgradeQRSingleGC.rbSP3.Checked Then
                            newType = "10"
                        ElseIf frmUpgradeQRSingleGC.rbSP5.Checked Then
                            newType = "11"
                        ElseIf frmUpgradeQRSingleGC.rbSP7.Checked Then
                            newType = "12"
                        ElseIf frmUpgradeQRSingleGC.rbSP10.Checked Then
                            newType = "13"
                        Else
                            ' If none of the options above is checked, a second dialog is shown,
                            ' and confirming it gives code 9.
                            If frmUpgradeQRSingle.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                                Exit Sub
                            Else
                                newType = "9"
                            End If
                        End If
                    End If
                End If
                web = Nothing
                Exit Select

            Case "9"
                ' Options in this dialog map to code 2 or to codes 10 to 13.
                If frmUpgradeQRReturn.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If
                If frmUpgradeQRReturn.rbACReturn.Checked Then
                    newType = "2"
                ElseIf frmUpgradeQRReturn.rbSP3.Checked Then
                    newType = "10"
                ElseIf frmUpgradeQRReturn.rbSP5.Checked Then
                    newType = "11"
                ElseIf frmUpgradeQRReturn.rbSP7.Checked Then
                    newType = "12"
                ElseIf frmUpgradeQRReturn.rbSP10.Checked Then
                    newType = "13"
                End If
                Exit Select

            Case "15"
                If frmUpgradeTransfer.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If

                ' A single transfer always upgrades to code 16 once the dialog is confirmed.
                newType = "16"
        End Select

        ' Rewriting the Tag makes processBooking treat the row as the new code; the description
        ' and image shown in the row are left unchanged. Cancelled dialogs leave through Exit Sub
        ' above, so the Tag is not rewritten.
        lv.SelectedItems(0).Tag = lineArray(0) & " " & newType

        processBooking()

    End Sub

    Private Sub cmdProcess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProcess.Click
        processBooking()
    End Sub

    Private Sub lv_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.DoubleClick
        processBooking()
    End Sub

    ''' <summary>
    ''' Opens the booking dialog for the selected row's service code. On confirmation, or for codes
    ''' without a dialog, it drops the row and refreshes an open reservation manifest. Cancelling
    ''' any dialog returns without changing the list.
    ''' </summary>
    Private Sub processBooking()

        If lv.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        Dim lineArray As String() = lv.SelectedItems(0).Tag.ToString.Split(" "c)
        Dim resNo As String = lineArray(0)
        Dim type As String = lineArray(1)
        ' The reservation number and service code are stored in General before any dialog opens.
        General.remoteID = resNo
        General.remoteName = type

        Select Case type

            Case "0" ' Jalnonia Connect - Single from Airport
                If frmPrebookedDRADETO.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If

            ' Code 1 opens no dialog and goes straight to removing the row.
            Case "1" ' Jalnonia Connect - Single from Gold Coast

            Case "2" ' JalnoNia Connect - Return from Airport
                If frmPrebookedDRADETO.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If

            Case "3" ' Air Train Connect - Return from Gold Coast
                If frmPrebookedReturnATCGC.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If

            Case "8" ' Suburban Travel - Single to Airport
                If frmPrebookedSingleQR.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If

            Case "9" ' Suburban Travel - Return to Airport
                If frmPrebookedReturnQR.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If

            Case "15"
                If frmPrebookedSingleTransfer.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                    Exit Sub
                End If

            Case "16" ' Transfer Return

                ' Ask them whether to generate 2 vouchers, or a return voucher
                Dim web As New Web
                ' Asks the server how many transfer segments the booking has for today; the date
                ' uses the same day/month/year format as the manifest request.
                web.Action = "Prebook"
                web.ExtraArgs = "&SubAction=TTSegment&BookingNumber=" & resNo & "&TravelDate=" & Today.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
                web.ConnectToWebServer()

                If web.result = False Then
                    MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
                    web = Nothing
                    Exit Sub
                Else
                    ' A reply of 1 opens the return-transfer dialog, and any other number opens
                    ' the two-voucher dialog. A reply that is not a number makes CDbl throw an
                    ' InvalidCastException.
                    If CDbl(web.serverMessage) = 1 Then
                        If frmPrebookedReturnTransfer.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                            Exit Sub
                        End If
                    Else
                        If frmPrebookedReturnTransfer2.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                            Exit Sub
                        End If
                    End If
                End If

                web = Nothing

        End Select

        ' If no row is selected once the dialog has closed, the whole list is reloaded; otherwise
        ' only the processed row is removed.
        If lv.SelectedItems.Count = 0 Then
            loadBookings()
        Else
            lv.SelectedItems(0).Remove()
        End If

        ' The reservation manifest is reloaded only if a form of that type is open, and the loop
        ' stops after the first one found.
        For n As Integer = 0 To My.Application.OpenForms.Count - 1
            If TypeOf My.Application.OpenForms(n) Is frmReservationManifest Then
                frmReservationManifest.loadManifest()
                Exit For
            End If
        Next

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Closing the form also triggers Deactivate, which disables the main Save menu item.
        Me.Close()
    End Sub
End Class
