''' <summary>
''' What the finance screens that keep several figures for every month share (frmFinanceTourEast,
''' frmFinanceMonthlyTargets): the month and year pickers choose a month, the screen's boxes show
''' its figures, and OK sends every month that holds one, as the single-figure screens
''' (frmFinanceMonthlyActuals) do with theirs.
''' </summary>
Public Class frmFinanceMonthFigures
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Row is the year minus 2001 and column the month index in comMonth order; each entry holds
    ''' one text a figure box, blank for no figure.
    ''' </summary>
    Dim allMonths(100, 11)() As String

    Private comMonth As ComboBox
    Private udYear As NumericUpDown
    Private figureBoxes() As TextBox
    ' The screen's Finance sub-actions, the name its months are sent under and one name a figure.
    Private listAction, saveAction, monthsName As String
    Private figureNames() As String

    ''' <summary>
    ''' Called by the screen's Load with its controls and names; it reads every month's figures
    ''' and shows this month. Boxes whose name ends in "Trips" hold counts, the others money.
    ''' </summary>
    Protected Sub loadFigures(ByVal month As ComboBox, ByVal year As NumericUpDown, ByVal boxes() As TextBox, ByVal ok As Button, ByVal cancel As Button,
                              ByVal listSubAction As String, ByVal saveSubAction As String, ByVal monthsParameter As String, ByVal figureParameters() As String)
        comMonth = month
        udYear = year
        figureBoxes = boxes
        listAction = listSubAction
        saveAction = saveSubAction
        monthsName = monthsParameter
        figureNames = figureParameters
        AddHandler comMonth.SelectedIndexChanged, AddressOf setFigures
        AddHandler udYear.ValueChanged, AddressOf setFigures
        AddHandler ok.Click, AddressOf saveFigures
        AddHandler cancel.Click, Sub() Me.Close()
        For Each box In figureBoxes
            AddHandler box.KeyPress, AddressOf figure_KeyPress
            AddHandler box.KeyUp, Sub() storeFigures()
            AddHandler box.LostFocus, AddressOf figure_LostFocus
        Next

        Dim web As New Web
        web.Action = "Finance"
        web.ExtraArgs = "&SubAction=" & listAction
        web.ConnectToWebServer()
        If web.result = False Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If web.serverMessage <> "" Then
            ' Each line is "month|year|figure|figure..." with a 1-based month.
            For Each line In web.serverMessage.Split(vbLf)
                Dim words() As String = line.Split("|")
                allMonths(words(1) - 2001, words(0) - 1) = words.Skip(2).ToArray()
            Next
        End If

        ' Figures are loaded before these selections so the change handlers show the stored ones.
        comMonth.SelectedIndex = Today.Month - 1
        ' Raise the maximum first, since setting Value above Maximum throws.
        If Today.Year > udYear.Maximum Then udYear.Maximum = Today.Year
        udYear.Value = Today.Year
    End Sub

    Private Sub figure_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If Char.IsControl(e.KeyChar) Then Exit Sub

        Select Case e.KeyChar.ToString
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
            Case "."
                ' Counts are whole; money takes one decimal point.
                If sender.Name.EndsWith("Trips") OrElse InStr(sender.text, ".") > 0 Then e.Handled = True
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub figure_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs)
        If Not sender.Name.EndsWith("Trips") Then General.formatMoney(sender)
        storeFigures()
    End Sub

    ' Keeps the boxes' figures for the month shown, so they stay when the month or year changes.
    Private Sub storeFigures()
        If comMonth.SelectedIndex = -1 Then Exit Sub
        allMonths(udYear.Value - 2001, comMonth.SelectedIndex) = figureBoxes.Select(Function(b) b.Text).ToArray()
    End Sub

    Private Sub setFigures(ByVal sender As Object, ByVal e As System.EventArgs)
        If comMonth.SelectedIndex = -1 Then Exit Sub
        Dim figures() As String = allMonths(udYear.Value - 2001, comMonth.SelectedIndex)
        For i As Integer = 0 To figureBoxes.GetUpperBound(0)
            figureBoxes(i).Text = If(figures Is Nothing, "", figures(i))
        Next
    End Sub

    Private Sub saveFigures(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim dates As String = ""
        Dim lists(figureBoxes.GetUpperBound(0)) As String
        Dim sep As String = ""

        Me.Cursor = Cursors.WaitCursor

        For a As Integer = 0 To allMonths.GetUpperBound(0)
            For b As Integer = 0 To 11
                Dim figures() As String = allMonths(a, b)
                ' Only months with a figure are sent, as dd/MM/yyyy with each figure's list in the
                ' same order.
                If figures IsNot Nothing AndAlso figures.Any(Function(f) f <> "") Then
                    dates = dates & sep & String.Format("01/{0:00}/{1}", b + 1, a + 2001)
                    For i As Integer = 0 To lists.GetUpperBound(0)
                        lists(i) = lists(i) & sep & figures(i)
                    Next
                    sep = "|"
                End If
            Next
        Next

        Dim web As New Web
        web.Action = "Finance"
        web.ExtraArgs = "&SubAction=" & saveAction & "&" & monthsName & "=" & dates
        For i As Integer = 0 To lists.GetUpperBound(0)
            web.ExtraArgs &= "&" & figureNames(i) & "=" & lists(i)
        Next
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
