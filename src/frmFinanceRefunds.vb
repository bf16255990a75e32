''' <summary>
''' Holds one text amount per month for years 2005 to 2100. Row is year minus 2005 (0 to 95), column
''' is month index (0 to 11), which matches the year and month pickers.
''' </summary>
Public Class frmFinanceRefunds
    'Monthly refund amounts for every year since 2005
    Dim allMonths(95, 11) As String
    ''' <summary>
    ''' Closing here sends nothing to the server, so any amounts typed since the form opened are
    ''' discarded with allMonths.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Digits and control keys pass through. A second "." or any other character is dropped by
    ''' setting Handled, so the box holds at most one decimal point.
    ''' </summary>
    Private Sub txtCost_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCost.KeyPress
        If Char.IsControl(e.KeyChar) Then
            'Allow control characters
        Else
            Select Case e.KeyChar.ToString
                Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
                    'Numbers are fine
                Case "."
                    ' InStr returns a 1-based position, or 0 when there is no dot, so a dot is
                    ' blocked only when the text already has one.
                    If InStr(sender.text, ".") > 0 Then
                        e.Handled = True
                    End If
                Case Else
                    e.Handled = True
            End Select
        End If
    End Sub
    Private Sub txtCost_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCost.KeyUp
        ' Storing after every key keeps the array current before a picker change, because setCost
        ' would otherwise overwrite the unsaved text in txtCost.
        Call storeCost()
    End Sub
    Private Sub txtCost_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCost.LostFocus
        ' The text is stored as formatMoney leaves it.
        Call formatMoney(sender)
        Call storeCost()
    End Sub
    Private Sub storeCost()
        Dim theMonth As Integer
        Dim theYear As Integer
        theMonth = comMonth.SelectedIndex
        ' With no month chosen, SelectedIndex is -1 and nothing is stored.
        If theMonth = -1 Then Exit Sub
        theYear = udYear.Value - 2005
        allMonths(theYear, theMonth) = txtCost.Text
    End Sub
    ''' <summary>
    ''' Mirrors storeCost in the other direction, so a cell never filled shows as an empty box.
    ''' </summary>
    Private Sub setCost()
        Dim theMonth As Integer
        Dim theYear As Integer

        theMonth = comMonth.SelectedIndex
        If theMonth = -1 Then Exit Sub
        theYear = udYear.Value - 2005
        txtCost.Text = allMonths(theYear, theMonth)
    End Sub
    Private Sub comMonth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comMonth.SelectedIndexChanged
        Call setCost()
    End Sub
    Private Sub udYear_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udYear.ValueChanged
        Call setCost()
    End Sub
    Private Sub frmFinanceRefunds_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim NewWeb As Web
        Dim allEntries() As String
        Dim theSplit() As String
        Dim theCounter As Integer
        Dim theMonth As Integer
        Dim theYear As Integer

        'Get all the refund cycles
        NewWeb = New Web
        ' On failure serverMessage holds the error text, and on success it holds the refund lines.
        NewWeb.Action = "Finance"
        NewWeb.ExtraArgs = "&SubAction=ListRefund"
        NewWeb.ConnectToWebServer()
        If NewWeb.result = False Then
            MsgBox(NewWeb.serverMessage, MsgBoxStyle.Exclamation)
            NewWeb = Nothing
            Exit Sub
        End If

        If NewWeb.serverMessage <> "" Then
            ' Each line is "month|year|amount", with the month counting from 1. A year outside
            ' 2005 to 2100 falls outside the array.
            allEntries = NewWeb.serverMessage.Split(vbLf)
            For theCounter = 0 To allEntries.GetUpperBound(0)
                theSplit = allEntries(theCounter).Split("|")
                ' For the line "3|2010|45.00", theMonth is 2 and theYear is 5, so allMonths(5, 2)
                ' becomes "45.00".
                theMonth = theSplit(0) - 1
                theYear = theSplit(1) - 2005
                allMonths(theYear, theMonth) = theSplit(2)
            Next theCounter
        End If
        ' Fill the array before selecting, because both changes reload txtCost from it. The
        ' picker's range is raised to today's year first, since setting Value above it throws.
        comMonth.SelectedIndex = Today.Month - 1
        If Today.Year > udYear.Maximum Then udYear.Maximum = Today.Year
        udYear.Value = Today.Year
    End Sub
    ''' <summary>
    ''' Sends every filled cell to the server as two pipe-separated lists: dates in one, amounts in
    ''' the other.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim theMonths As String
        Dim theCosts As String
        Dim theSep As String
        Dim theCounterY As Integer
        Dim theCounterM As Integer
        Dim NewWeb As Web

        Me.Cursor = Cursors.WaitCursor
        theMonths = ""
        theCosts = ""
        theSep = ""

        'construct the result strings
        For theCounterY = 0 To allMonths.GetUpperBound(0)
            For theCounterM = 0 To 11
                ' Unfilled cells are Nothing, which VB treats as equal to "", so they are skipped
                ' like cleared ones.
                If allMonths(theCounterY, theCounterM) <> "" Then
                    theMonths = theMonths & theSep & "01/"
                    ' Months 10 to 12 already have two digits, and the others get a leading zero.
                    ' Row 5, column 2 gives "01/03/2010".
                    If theCounterM = 9 Or theCounterM = 10 Or theCounterM = 11 Then
                        theMonths = theMonths & (theCounterM + 1).ToString & "/"
                    Else
                        theMonths = theMonths & "0" & (theCounterM + 1).ToString & "/"
                    End If
                    theMonths = theMonths & (theCounterY + 2005).ToString
                    theCosts = theCosts & theSep & allMonths(theCounterY, theCounterM)
                    ' The separator is empty only before the first entry, so neither list starts
                    ' with "|". Dates and amounts stay paired by position.
                    theSep = "|"
                End If
            Next theCounterM
        Next theCounterY

        NewWeb = New Web
        NewWeb.Action = "Finance"
        ' Both lists are sent in the request arguments exactly as built, with nothing escaped.
        NewWeb.ExtraArgs = "&SubAction=SaveRefund&RefundMonths=" & theMonths & "&RefundCosts=" & theCosts
        NewWeb.ConnectToWebServer()
        If NewWeb.result = False Then
            MsgBox(NewWeb.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            NewWeb = Nothing
            Exit Sub
        End If

        NewWeb = Nothing
        Me.Cursor = Cursors.Default
        ' The form closes only on success. After a failed save it stays open with every amount
        ' still in allMonths.
        Me.Close()
    End Sub
End Class
