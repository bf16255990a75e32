''' <summary>
''' Lists the trains that suit a Jalnonia Connect journey: from the airport after an arriving
''' flight, and to the airport's terminal before a departing flight. The reservation window fills it through bookingSingle, bookingGoldCoast and
''' bookingReturn.
''' </summary>
Public Class frmDRADETOTimetabler

    ''' <summary>
    ''' Both halves start empty, and clearDeparture also puts the terminal back to index 0, so a
    ''' fresh window searches Domestic by default.
    ''' </summary>
    Private Sub frmDRADETOTimetabler_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        clearArrival()
        clearDeparture()
    End Sub

    Private Sub clearArrival()
        txtTravelDate1.Text = ""
        txtFlightTime1.Text = ""
        txtSuburb1.Text = ""
        lv1.Items.Clear()
    End Sub

    Private Sub clearDeparture()
        txtTravelDate2.Text = ""
        txtFlightTime2.Text = ""
        txtSuburb2.Text = ""
        ' bookingGoldCoast and bookingReturn rely on this reset: they only change the index when
        ' the terminal is 1, so any other value leaves index 0.
        comTerminal2.SelectedIndex = 0
        lv2.Items.Clear()
    End Sub

    ''' <summary>
    ''' A single from the airport: the arriving flight and the drop-off suburb.
    ''' </summary>
    Public Sub bookingSingle(ByVal travelDate As String, ByVal flightTime As String, ByVal suburb As String)
        ' Both halves are cleared, even though a single uses only one, so results from an earlier
        ' booking never stay in the other list.
        clearArrival()
        clearDeparture()
        txtTravelDate1.Text = travelDate
        txtFlightTime1.Text = flightTime
        txtSuburb1.Text = suburb
        searchArrival()
    End Sub

    ''' <summary>
    ''' A single from the Gold Coast: the departing flight, the pick-up suburb and the terminal
    ''' index (0 Domestic, 1 International).
    ''' </summary>
    Public Sub bookingGoldCoast(ByVal travelDate As String, ByVal flightTime As String, ByVal suburb As String, ByVal terminal As Integer)
        clearArrival()
        clearDeparture()
        txtTravelDate2.Text = travelDate
        txtFlightTime2.Text = flightTime
        txtSuburb2.Text = suburb
        ' Any terminal value other than 1, including out-of-range ones, keeps the index 0 that
        ' clearDeparture just set.
        If terminal = 1 Then comTerminal2.SelectedIndex = 1
        searchDeparture()
    End Sub

    ''' <summary>
    ''' A return: the leg from the airport comes first, then the leg to the airport with the
    ''' terminal of its departing flight.
    ''' </summary>
    Public Sub bookingReturn(ByVal arrivalDate As String, ByVal arrivalTime As String, ByVal arrivalSuburb As String, ByVal departureDate As String, ByVal departureTime As String, ByVal departureSuburb As String, ByVal terminal As Integer)
        clearArrival()
        clearDeparture()
        txtTravelDate1.Text = arrivalDate
        txtFlightTime1.Text = arrivalTime
        txtSuburb1.Text = arrivalSuburb
        txtTravelDate2.Text = departureDate
        txtFlightTime2.Text = departureTime
        txtSuburb2.Text = departureSuburb
        If terminal = 1 Then comTerminal2.SelectedIndex = 1
        ' The two searches are independent: if the arrival leg fails validation or the server
        ' call, its message shows and the departure search still runs.
        searchArrival()
        searchDeparture()
    End Sub

    Private Sub searchArrival()
        ' The arrival search sends an empty terminal, because that argument is only used when
        ' going to the airport.
        searchTrains("A", txtTravelDate1, txtFlightTime1, txtSuburb1, "", lv1)
    End Sub

    Private Sub searchDeparture()
        ' Only the first character of the selected terminal's text is sent as the Terminal
        ' argument.
        searchTrains("D", txtTravelDate2, txtFlightTime2, txtSuburb2, comTerminal2.Text.Substring(0, 1), lv2)
    End Sub

    ''' <summary>
    ''' Direction "A" is from the airport and "D" to the airport. The reply has one train a line,
    ''' its fields split on "|" in the list's column order.
    ''' </summary>
    Private Sub searchTrains(ByVal direction As String, ByVal dateBox As TextBox, ByVal timeBox As TextBox, ByVal suburbBox As TextBox, ByVal terminal As String, ByVal myLV As ListView)

        ' The list is emptied before any check, so a search that stops on bad input leaves no
        ' stale trains showing.
        myLV.Items.Clear()

        ' formatDate may rewrite the box before it is checked. The length of 10 is dd/mm/yyyy,
        ' that is 2 + 1 + 2 + 1 + 4 characters, so a date IsDate accepts in a shorter form is
        ' still rejected.
        General.formatDate(dateBox)
        If dateBox.Text.Length <> 10 Or IsDate(dateBox.Text) = False Then
            MsgBox("Invalid travel date entered. Dates must be in dd/mm/yyyy format!", MsgBoxStyle.Exclamation)
            dateBox.Focus()
            Exit Sub
        End If

        ' Five characters is HH:MM, so a time like 9:30 that formatTime leaves unpadded fails the
        ' length check.
        General.formatTime(timeBox)
        If timeBox.Text.Length <> 5 Or IsDate(timeBox.Text) = False Then
            MsgBox("Invalid flight time entered. Times must be in HH:MM format!", MsgBoxStyle.Exclamation)
            timeBox.Focus()
            Exit Sub
        End If

        If suburbBox.Text.Trim = "" Then
            MsgBox("A suburb has not been entered!", MsgBoxStyle.Exclamation)
            suburbBox.Focus()
            Exit Sub
        End If

        ' From here on, each exit path puts the cursor back to Default.
        Me.Cursor = Cursors.WaitCursor

        Dim myWeb As New Web
        myWeb.Action = "DRADETO"
        ' An "&" in the suburb would start a new query argument, so it is sent as "|" instead.
        myWeb.ExtraArgs = "&SubAction=Timetable&Direction=" & direction & _
                          "&TravelDate=" & dateBox.Text & _
                          "&FlightTime=" & timeBox.Text & _
                          "&Suburb=" & suburbBox.Text.Trim.Replace("&", "|") & _
                          "&Terminal=" & terminal
        myWeb.ConnectToWebServer()

        If Not myWeb.result Then
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' A successful call with an empty reply means the server found no train for this flight.
        If myWeb.serverMessage = "" Then
            Me.Cursor = Cursors.Default
            MsgBox("There are no suitable trains for this flight!", MsgBoxStyle.Information)
            Exit Sub
        End If

        ' The reply is split on line feeds only, one train per element.
        Dim lines() As String = myWeb.serverMessage.Split(Chr(10))
        myWeb = Nothing

        myLV.BeginUpdate()
        For i As Integer = 0 To lines.GetUpperBound(0)
            Dim fields() As String = lines(i).Split("|"c)
            Dim lvItem As ListViewItem = myLV.Items.Add(fields(0))
            ' The number of sub-items comes from the list's columns, not from the line. A line
            ' needs at least that many fields, and any extra fields are ignored.
            For f As Integer = 1 To myLV.Columns.Count - 1
                lvItem.SubItems.Add(fields(f))
            Next
        Next
        myLV.EndUpdate()

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub cmdSearch1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch1.Click
        searchArrival()
    End Sub

    Private Sub cmdSearch2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch2.Click
        searchDeparture()
    End Sub

    ''' <summary>
    ''' frmDRADETOTimetablerAccommodation returns the chosen accommodation's suburb in remoteName.
    ''' </summary>
    Private Sub cmdAccommodation1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAccommodation1.Click
        ' The suburb changes only when the dialog returns OK. On cancel, the typed suburb is kept.
        If frmDRADETOTimetablerAccommodation.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtSuburb1.Text = remoteName
        End If
    End Sub

    Private Sub cmdAccommodation2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAccommodation2.Click
        If frmDRADETOTimetablerAccommodation.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtSuburb2.Text = remoteName
        End If
    End Sub

    ''' <summary>
    ''' Only digits and "/" reach the date boxes. Control keys such as backspace pass through
    ''' untouched.
    ''' </summary>
    Private Sub Date_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTravelDate1.KeyPress, txtTravelDate2.KeyPress
        If Char.IsControl(e.KeyChar) Then Exit Sub
        Select Case e.KeyChar
            Case "/"c, "0"c To "9"c
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Only digits and ":" reach the flight time boxes, with control keys passing through as for
    ''' dates.
    ''' </summary>
    Private Sub Time_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFlightTime1.KeyPress, txtFlightTime2.KeyPress
        If Char.IsControl(e.KeyChar) Then Exit Sub
        Select Case e.KeyChar
            Case ":"c, "0"c To "9"c
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

End Class
