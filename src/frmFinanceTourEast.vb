Public Class frmFinanceTourEast
    ''' <summary>
    ''' Row is the year minus 2001 and column is the month index in comMonth order, so March 2025
    ''' sits at (24, 2). Each entry is that month's Tour East sales; blank entries mean no figure
    ''' and are not saved.
    ''' </summary>
    Dim allMonths(100, 11) As String

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub txtCost_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCost.KeyPress
        ' Control keys such as Backspace pass through unfiltered.
        If Char.IsControl(e.KeyChar) Then Exit Sub

        Select Case e.KeyChar.ToString
            Case "1", "2", "3", "4", "5", "6", "7", "8", "9", "0"    '0 to 9
                ' Is a number
            Case "."
                ' Only one decimal point is allowed in the whole text.
                If InStr(sender.text, ".") > 0 Then e.Handled = True
            Case Else
                ' Is NOT a number
                e.Handled = True
        End Select
    End Sub

    Private Sub txtCost_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCost.KeyUp
        ' Storing on every keystroke keeps the typed figure when the month or year changes before
        ' focus leaves the box.
        storeCost()
    End Sub

    Private Sub txtCost_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCost.LostFocus
        General.formatMoney(sender)
        ' Runs after formatMoney so the array holds the text as that call leaves it.
        storeCost()
    End Sub

    Private Sub storeCost()
        Dim month As Integer
        Dim year As Integer

        month = Me.comMonth.SelectedIndex
        If month = -1 Then Exit Sub
        year = udYear.Value - 2001

        allMonths(year, month) = txtCost.Text
    End Sub

    Private Sub setCost()
        Dim month As Integer
        Dim year As Integer

        month = Me.comMonth.SelectedIndex
        If month = -1 Then Exit Sub
        year = udYear.Value - 2001

        txtCost.Text = allMonths(year, month)
    End Sub

    Private Sub comMonth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comMonth.SelectedIndexChanged
        setCost()
    End Sub

    Private Sub udYear_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udYear.ValueChanged
        setCost()
    End Sub

    Private Sub frmFinanceTourEast_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim web As New Web

        web.Action = "Finance"
        web.ExtraArgs = "&SubAction=ListTourEast"
        web.ConnectToWebServer()

        If web.result = False Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            web = Nothing
            Exit Sub
        End If

        If web.serverMessage = "" = False Then
            Dim lines() As String = web.serverMessage.Split(vbLf)
            Dim words() As String
            Dim x As Integer
            Dim month As Integer
            Dim year As Integer

            For x = 0 To lines.GetUpperBound(0)
                words = lines(x).Split("|")

                ' Each line is "month|year|value" with a 1-based month.
                month = words(0) - 1
                year = words(1) - 2001

                allMonths(year, month) = words(2)
            Next
        End If

        ' Figures are loaded before these selections so the change handlers show the stored value.
        Me.comMonth.SelectedIndex = Today.Month - 1
        ' Raise the maximum first, since setting Value above Maximum throws.
        If Today.Year > Me.udYear.Maximum Then Me.udYear.Maximum = Today.Year
        Me.udYear.Value = Today.Year
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim web As Web
        Dim a As Integer
        Dim b As Integer
        Dim dates As String = ""
        Dim costs As String = ""
        Dim sep As String = ""

        Me.Cursor = Cursors.WaitCursor

        For a = 0 To 99
            For b = 0 To 11
                If allMonths(a, b) = "" = False Then    'only save months for which there are sales
                    ' Dates go out as dd/MM/yyyy, so (24, 2) gives "01/03/2025". Costs follow in
                    ' the same order and are matched by position.
                    dates = dates & sep & "01/"
                    If b = 9 Or b = 10 Or b = 11 Then
                        dates = dates & (b + 1).ToString & "/"
                    Else
                        dates = dates & "0" & (b + 1).ToString & "/"
                    End If
                    dates = dates & (a + 2001).ToString
                    costs = costs & sep & allMonths(a, b)
                    sep = "|"
                End If
            Next
        Next

        web = New Web
        web.Action = "Finance"
        web.ExtraArgs = "&SubAction=SaveTourEast&TourEastMonths=" & dates & "&TourEastSales=" & costs
        web.ConnectToWebServer()

        ' On failure the dialog stays open and the edits are kept.
        If web.result = False Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            web = Nothing
            Exit Sub
        End If

        web = Nothing
        Me.Cursor = Cursors.Default
        Me.Close()
    End Sub
End Class
