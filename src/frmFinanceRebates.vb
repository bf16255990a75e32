''' <summary>
''' The travel agent rebates paid each month, from 2005 to next year. Row is year minus 2005,
''' column is month index (0 to 11), which matches the year and month pickers.
''' </summary>
Public Class frmFinanceRebates
    'Monthly rebate amounts for every year since 2005
    Dim allMonths(,) As String
    ''' <summary>
    ''' Closing discards every amount edited since load; nothing is sent.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Control keys pass and digits are kept. A decimal point is accepted only while the box has
    ''' none, since InStr returns 0 then. Other keys are dropped.
    ''' </summary>
    Private Sub txtCost_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCost.KeyPress
        If Char.IsControl(e.KeyChar) Then Exit Sub
        Select Case e.KeyChar.ToString
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
            Case "."
                If InStr(sender.text, ".") > 0 Then e.Handled = True
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub txtCost_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCost.KeyUp
        ' Stores on every key so the edit is kept when the month or year changes.
        storeCost()
    End Sub
    ''' <summary>
    ''' formatMoney runs before storing, so the array holds the formatted text that OK sends.
    ''' </summary>
    Private Sub txtCost_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCost.LostFocus
        formatMoney(sender)
        storeCost()
    End Sub
    ''' <summary>
    ''' Writes the box into the cell for the month shown. SelectedIndex is -1 before Load picks a
    ''' month, and then nothing is stored.
    ''' </summary>
    Private Sub storeCost()
        Dim theMonth As Integer = comMonth.SelectedIndex
        If theMonth = -1 Then Exit Sub
        ' Load sets udYear.Maximum to the year of the last row, so at the top of the range the row
        ' index still falls inside the array.
        allMonths(udYear.Value - 2005, theMonth) = txtCost.Text
    End Sub
    Private Sub setCost()
        Dim theMonth As Integer = comMonth.SelectedIndex
        If theMonth = -1 Then Exit Sub
        ' A month never filled holds Nothing, which shows as an empty box.
        txtCost.Text = allMonths(udYear.Value - 2005, theMonth)
    End Sub
    Private Sub comMonth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comMonth.SelectedIndexChanged
        setCost()
    End Sub
    Private Sub udYear_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udYear.ValueChanged
        setCost()
    End Sub
    Private Sub frmFinanceRebates_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' If the current year is Y, rows 0 to Y − 2004 cover 2005 through Y + 1.
        ReDim allMonths(Today.Year + 1 - 2005, 11)
        udYear.Maximum = Today.Year + 1

        Dim NewWeb As New Web
        NewWeb.Action = "Finance"
        NewWeb.ExtraArgs = "&SubAction=ListRebate"
        NewWeb.ConnectToWebServer()
        If NewWeb.result = False Then
            MsgBox(NewWeb.serverMessage, MsgBoxStyle.Exclamation)
            NewWeb = Nothing
            Exit Sub
        End If

        If NewWeb.serverMessage <> "" Then
            ' Each line is "month|year|amount", with the month counting from 1.
            Dim allEntries() As String = NewWeb.serverMessage.Split(vbLf)
            For theCounter As Integer = 0 To allEntries.GetUpperBound(0)
                Dim theSplit() As String = allEntries(theCounter).Split("|")
                Dim theYear As Integer = CInt(theSplit(1)) - 2005
                ' Years in the server's list that fall outside the array's rows are skipped
                ' instead of indexing past its bounds.
                If theYear >= 0 And theYear <= allMonths.GetUpperBound(0) Then
                    allMonths(theYear, CInt(theSplit(0)) - 1) = theSplit(2)
                End If
            Next theCounter
        End If
        NewWeb = Nothing
        ' Fill the array before selecting, because both changes reload txtCost from it.
        comMonth.SelectedIndex = Today.Month - 1
        udYear.Value = Today.Year
    End Sub
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim theMonths As String = ""
        Dim theRebates As String = ""
        Dim theSep As String = ""

        Me.Cursor = Cursors.WaitCursor
        ' Months with an amount go as "01/mm/yyyy", with their amounts in the same order.
        For theCounterY As Integer = 0 To allMonths.GetUpperBound(0)
            For theCounterM As Integer = 0 To 11
                ' Unset cells hold Nothing, which VB compares equal to "", so they are skipped
                ' along with cleared amounts. Row 1 with month index 2 is sent as month 03 of year
                ' 2006.
                If allMonths(theCounterY, theCounterM) <> "" Then
                    theMonths = theMonths & theSep & "01/" & (theCounterM + 1).ToString("00") & "/" & (theCounterY + 2005).ToString
                    theRebates = theRebates & theSep & allMonths(theCounterY, theCounterM)
                    theSep = "|"
                End If
            Next theCounterM
        Next theCounterY

        Dim NewWeb As New Web
        NewWeb.Action = "Finance"
        NewWeb.ExtraArgs = "&SubAction=SaveRebate&RebateMonths=" & theMonths & "&RebateAmounts=" & theRebates
        NewWeb.ConnectToWebServer()
        ' On failure the wait cursor is reset and the form stays open with the edits kept.
        If NewWeb.result = False Then
            MsgBox(NewWeb.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        NewWeb = Nothing
        Me.Cursor = Cursors.Default
        Me.Close()
    End Sub
End Class
