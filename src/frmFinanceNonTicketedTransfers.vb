''' <summary>
''' The airline staff trips between the terminals that travel without a ticket, counted each day
''' for QANTAS and Virgin Blue. The monthly summary charges them at the airline transfer fare.
''' </summary>
Public Class frmFinanceNonTicketedTransfers
    ''' <summary>
    ''' Each day's QANTAS and Virgin Blue trips as text under its dd/MM/yyyy date; blank for none.
    ''' </summary>
    Dim allDays As New Dictionary(Of String, String())

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub frmFinanceNonTicketedTransfers_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim web As New Web
        web.Action = "Finance"
        web.ExtraArgs = "&SubAction=ListTransfers"
        web.ConnectToWebServer()
        If web.result = False Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        allDays.Clear()
        If web.serverMessage <> "" Then
            ' Each line is "date|QANTAS trips|Virgin Blue trips".
            For Each line In web.serverMessage.Split(vbLf)
                Dim words() As String = line.Split("|")
                allDays(words(0)) = {words(1), words(2)}
            Next
        End If

        ' Trips are loaded before these selections so the change handlers list the stored days.
        comMonth.SelectedIndex = Today.Month - 1
        ' Raise the maximum first, since setting Value above Maximum throws.
        If Today.Year > udYear.Maximum Then udYear.Maximum = Today.Year
        udYear.Value = Today.Year
    End Sub

    Private Sub comMonth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comMonth.SelectedIndexChanged
        showMonth()
    End Sub

    Private Sub udYear_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udYear.ValueChanged
        showMonth()
    End Sub

    ' Lists every day of the chosen month with its trips and selects the first.
    Private Sub showMonth()
        If comMonth.SelectedIndex = -1 Then Exit Sub
        lv.BeginUpdate()
        lv.Items.Clear()
        For d As Integer = 1 To Date.DaysInMonth(udYear.Value, comMonth.SelectedIndex + 1)
            Dim day As String = String.Format("{0:00}/{1:00}/{2}", d, comMonth.SelectedIndex + 1, udYear.Value)
            Dim trips() As String = Nothing
            If Not allDays.TryGetValue(day, trips) Then trips = {"", ""}
            Dim l As ListViewItem = lv.Items.Add(day)
            l.SubItems.Add(trips(0))
            l.SubItems.Add(trips(1))
        Next
        lv.EndUpdate()
        lv.Items(0).Selected = True
    End Sub

    Private Sub lv_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lv.SelectedIndexChanged
        If lv.SelectedItems.Count = 0 Then Exit Sub
        txtQantasTrips.Text = lv.SelectedItems(0).SubItems(1).Text
        txtVirginTrips.Text = lv.SelectedItems(0).SubItems(2).Text
    End Sub

    Private Sub Trips_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQantasTrips.KeyPress, txtVirginTrips.KeyPress
        If Char.IsControl(e.KeyChar) Then Exit Sub
        ' Trips are whole numbers.
        If Not Char.IsDigit(e.KeyChar) Then e.Handled = True
    End Sub

    ' Keeps the selected day's trips on every keystroke, so they stay when another day is chosen.
    Private Sub Trips_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQantasTrips.KeyUp, txtVirginTrips.KeyUp
        If lv.SelectedItems.Count = 0 Then Exit Sub
        Dim l As ListViewItem = lv.SelectedItems(0)
        l.SubItems(1).Text = txtQantasTrips.Text
        l.SubItems(2).Text = txtVirginTrips.Text
        allDays(l.Text) = {txtQantasTrips.Text, txtVirginTrips.Text}
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim dates As String = ""
        Dim qantas As String = ""
        Dim virgin As String = ""
        Dim sep As String = ""

        Me.Cursor = Cursors.WaitCursor
        ' Only days with trips are sent; the three lists go in the same order.
        For Each day In allDays
            If day.Value(0) <> "" Or day.Value(1) <> "" Then
                dates = dates & sep & day.Key
                qantas = qantas & sep & day.Value(0)
                virgin = virgin & sep & day.Value(1)
                sep = "|"
            End If
        Next

        Dim web As New Web
        web.Action = "Finance"
        web.ExtraArgs = "&SubAction=SaveTransfers&TransferDates=" & dates & "&QantasTrips=" & qantas & "&VirginTrips=" & virgin
        web.ConnectToWebServer()

        ' On failure the screen stays open and the edits are kept.
        If web.result = False Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.Default
        Me.Close()
    End Sub
End Class
