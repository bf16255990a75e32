''' <summary>
''' End of month for the affiliate program: the month's bookings referred by affiliates, with the
''' commission each earns. The month is picked on the form. Each row's Tag holds its reservation
''' number.
''' </summary>
Public Class frmAffiliateEOM

    ''' <summary>
    ''' False while Load sets the month and year, so the two change events do not each load.
    ''' </summary>
    Private ready As Boolean

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Save is offered only while this form is active; Deactivate turns it off again when another
    ''' window takes focus.
    ''' </summary>
    Private Sub frmAffiliateEOM_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        frmMain.mnuSave.Enabled = True
    End Sub

    Private Sub frmAffiliateEOM_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        frmMain.mnuSave.Enabled = False
    End Sub

    Private Sub frmAffiliateEOM_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The month just ended is the one usually paid out.
        Dim lastMonth As Date = Today.AddMonths(-1)
        ready = False
        udYear.Value = lastMonth.Year
        ' SelectedIndex is zero-based, so a lastMonth in March selects index 2; in January,
        ' AddMonths(-1) gives December of the year before, so the year box rolls back too.
        comMonth.SelectedIndex = lastMonth.Month - 1
        ready = True
        ' The change events were muted while both controls were set, so the first load is made
        ' here once, for the chosen month and year.
        loadBookings()
    End Sub

    Private Sub comMonth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comMonth.SelectedIndexChanged
        If ready Then loadBookings()
    End Sub

    Private Sub udYear_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udYear.ValueChanged
        If ready Then loadBookings()
    End Sub

    ''' <summary>
    ''' Clears the list and total first, so a failed or empty fetch leaves both blank rather than
    ''' showing the previous month's figures.
    ''' </summary>
    Public Sub loadBookings()

        lv.Items.Clear()
        labTotal.Text = ""
        ' With no month chosen nothing is requested and the list stays empty.
        If comMonth.SelectedIndex < 0 Then Exit Sub

        Me.Cursor = Cursors.WaitCursor

        Dim w As New Web
        w.Action = "Reservations"
        ' Month is sent as 1 to 12: index 0 sends Month=1, index 11 sends Month=12.
        w.ExtraArgs = "&ResAction=AffiliateEOM&Month=" & (comMonth.SelectedIndex + 1).ToString & "&Year=" & udYear.Value.ToString
        w.ConnectToWebServer()

        ' On failure the server's message is shown and the list stays cleared, with no total.
        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Each line is reservationNo|affiliate|travelDate|partyName|serviceCode|amount|commission.
        If w.serverMessage <> "" Then
            Dim lines() As String = w.serverMessage.Split(ControlChars.Lf)
            lv.BeginUpdate()
            For n As Integer = 0 To lines.GetUpperBound(0)
                ' Every line must carry all seven fields, since f(6) is read without checking the
                ' count.
                Dim f() As String = lines(n).Split("|"c)
                ' The affiliate is the row's own text and the reservation number its first
                ' subitem; the Tag keeps the number too, so loadBooking does not depend on column
                ' order.
                Dim li As ListViewItem = lv.Items.Add(f(1))
                li.Tag = f(0)
                li.SubItems.Add(f(0))
                li.SubItems.Add(f(2))
                li.SubItems.Add(f(3))
                ' The numeric service code is shown as its name; codes getServiceName does not
                ' list show blank.
                li.SubItems.Add(getServiceName(f(4)))
                li.SubItems.Add(f(5))
                li.SubItems.Add(f(6))
            Next
            lv.EndUpdate()
        End If

        w = Nothing
        ' Totals are worked out from the rows just added, so this call must follow the fill.
        showTotal()
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' The listed bookings' count and totals, shown below the list and saved with it.
    ''' </summary>
    Private Sub showTotal()
        Dim amount As Double = 0
        ' Running total of the commission column.
        Dim last As Double = 0
        For Each li As ListViewItem In lv.Items
            ' SubItems(0) is the affiliate text, so 5 and 6 are amount and commission. Val takes
            ' the leading number and gives 0 for text that is not numeric, so a blank amount adds
            ' nothing.
            amount += Val(li.SubItems(5).Text)
            last += Val(li.SubItems(6).Text)
        Next
        ' Both sums are shown to two decimals, e.g. 12.5 becomes 12.50.
        labTotal.Text = "Bookings: " & lv.Items.Count.ToString & "   Amount: $" & amount.ToString("0.00") & "   Commission: $" & last.ToString("0.00")
    End Sub

    ''' <summary>
    ''' Writes the list to fileName with a title built from the month name, year and total line, so
    ''' showTotal must already have filled labTotal.
    ''' </summary>
    Public Sub saveEOM(ByVal fileName As String)
        Me.Cursor = Cursors.WaitCursor
        General.saveListViewContents(lv, fileName, "Affiliate Program - " & comMonth.Text & " " & udYear.Value.ToString & " - " & labTotal.Text)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub lv_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.DoubleClick
        loadBooking()
    End Sub

    Private Sub cmdOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOpen.Click
        loadBooking()
    End Sub

    Private Sub loadBooking()
        If lv.SelectedItems.Count = 0 Then Exit Sub

        ' The Tag holds the reservation number set by loadBookings.
        Dim sid As String = CStr(lv.SelectedItems(0).Tag)

        ' A booking already open is brought forward instead of opening a second copy.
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

        ' The new reservation form reads the booking to load from remoteID, so it must be set
        ' before the form is created.
        remoteID = sid
        Dim frmBooking As New frmReservation
        ' Opened inside the main window rather than as a separate top-level form.
        frmBooking.MdiParent = frmMain
        frmBooking.Show()
        frmBooking.BringToFront()

        Me.Cursor = Cursors.Default
        frmMain.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Unlisted codes give an empty Service column.
    ''' </summary>
    Private Function getServiceName(ByVal serviceCode As String) As String
        getServiceName = ""

        ' Codes are matched as text, so "07" or " 7" would not match "7"; codes 23 to 29 and
        ' anything above 34 have no entry and return empty.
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

End Class
