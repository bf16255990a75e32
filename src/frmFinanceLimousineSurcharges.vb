Public Class frmFinanceLimousineSurcharges
    ''' <summary>
    ''' Grid of surcharge text indexed by (year - 2005, month - 1), so rows 0 to 95 hold the years
    ''' 2005 to 2100; an empty cell means no amount entered.
    ''' </summary>
    Dim allMonths(95, 11) As String

    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub txtCost_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCost.KeyPress
        If Char.IsControl(e.KeyChar) Then Exit Sub

        Select Case CChar(e.KeyChar.ToString)
            Case "0" To "9"

            Case "."
                If InStr(sender.text, ".") > 0 Then e.Handled = True
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txtCost_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCost.KeyUp
        ' Keeps the grid in step with the box on every keystroke, not only when focus leaves.
        storeCost()
    End Sub

    Private Sub txtCost_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCost.LostFocus
        formatMoney(CType(sender, TextBox))
        storeCost()
    End Sub

    Private Sub storeCost()
        Dim m As Integer = comMonth.SelectedIndex
        If m = -1 Then Exit Sub
        Dim y As Integer = udYear.Value - 2005
        allMonths(y, m) = txtCost.Text 'month
    End Sub

    Private Sub setCost()
        Dim m As Integer = comMonth.SelectedIndex
        If m = -1 Then Exit Sub
        Dim y As Integer = udYear.Value - 2005

        txtCost.Text = allMonths(y, m)
    End Sub

    Private Sub comMonth_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comMonth.SelectedIndexChanged
        setCost() 'get the cost for the newly selected month
    End Sub

    Private Sub udYear_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles udYear.ValueChanged
        setCost()
    End Sub

    Private Sub frmFinanceRefunds_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim s As New Web

        s.Action = "Finance"
        s.ExtraArgs = "&SubAction=ListLimoSurcharge"
        s.ConnectToWebServer()

        If s.result = False Then
            MsgBox(s.serverMessage, MsgBoxStyle.Exclamation)
            s = Nothing
            Exit Sub
        End If

        'manage all of the data here
        If Not s.serverMessage = "" Then
            Dim aa() As String = s.serverMessage.Split(Chr(10))
            For a = 0 To aa.GetUpperBound(0)
                Dim r() As String = aa(a).Split("|")
                Dim m As Integer = CDbl(r(0)) - 1 'excluding 0
                ' Each line must be "month|year|cost" with month 1 to 12 and year 2005 to 2100, or
                ' the grid index is out of range.
                Dim y As Integer = CDbl(r(1)) - 2005
                allMonths(y, m) = r(2)
            Next
        End If

        ' Month is set before year so that when the year change calls setCost, a month is already
        ' selected and the right cell is loaded.
        comMonth.SelectedIndex = Today.Month - 1
        ' Raise the picker's range to today's year first, since setting Value above it throws.
        If Today.Year > udYear.Maximum Then udYear.Maximum = Today.Year
        udYear.Value = Today.Year
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim para3, para4, delimiter As String
        Cursor = Cursors.WaitCursor
        para3 = ""
        para4 = ""
        delimiter = ""

        For y = 0 To allMonths.GetUpperBound(0) 'every year from 2005
            For m = 0 To 11 '12 months
                ' Empty cells are not sent.
                If allMonths(y, m) <> "" Then 'if not an empty string, then store the cost
                    para3 = para3 & delimiter & "01/"

                    ' Dates are built as day/month/year with day 01, e.g. y = 6, m = 2 gives
                    ' "01/03/2011".
                    If m = 9 Or m = 10 Or m = 11 Then
                        para3 = para3 & CStr(m + 1) & "/" 'oct, nov dec are 10, 11, 12
                    Else
                        para3 = para3 & "0" & CStr(m + 1) & "/" 'jan, feb, ..., sep are 01, 02, ... 09
                    End If

                    para3 = para3 & CStr(y + 2005)
                    para4 = para4 & delimiter & allMonths(y, m)
                    delimiter = "|"
                End If
            Next
        Next
        'store the surcharges in the db
        Dim s As New Web
        s.Action = "Finance"
        ' LimoMonths and LimoCosts are parallel pipe lists in the same order, e.g.
        ' "01/03/2011|01/04/2011" with "12.50|13.00".
        s.ExtraArgs = "&SubAction=SaveLimoSurcharge&LimoMonths=" & para3 & "&LimoCosts=" & para4
        s.ConnectToWebServer()

        If s.result = False Then
            MsgBox(s.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            s = Nothing
            Exit Sub
        End If

        s = Nothing
        Me.Cursor = Cursors.Default
        Me.Close()
    End Sub
End Class
