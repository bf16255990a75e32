''' <summary>
''' Dialog for one travel agent incentive: a sales target and the rebate paid on reaching it,
''' over a date range. Both dates are required, since frmFaresIncentives compares them with the
''' agent's other incentives. remoteID holds the incentive ID when one is edited.
''' </summary>
Public Class frmFaresIncentivesAdd

    ''' <summary>
    ''' Filled from remoteID on load. When it is empty the dialog is for a new incentive and nothing
    ''' is fetched from the server.
    ''' </summary>
    Dim incentiveID As String

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' The checks run in order and stop at the first failure, putting focus on the box at
        ' fault. DialogResult is set to OK only after every check passes, so the caller gets OK
        ' only for a complete entry.
        If txtTarget.Text = "" Then
            MsgBox("A sales target has not been entered!", MsgBoxStyle.Exclamation)
            txtTarget.Focus()
            Exit Sub
        End If
        If txtRebate.Text = "" Then
            MsgBox("A rebate has not been entered!", MsgBoxStyle.Exclamation)
            txtRebate.Focus()
            Exit Sub
        End If
        ' This runs only after the empty check, so CDbl never sees an empty box. The rebate is a
        ' percentage: "100.00" passes and "100.01" is refused.
        If CDbl(txtRebate.Text) > 100 Then
            MsgBox("The rebate cannot be more than 100%!", MsgBoxStyle.Exclamation)
            txtRebate.Focus()
            Exit Sub
        End If

        ' formatDate runs before the checks so that they test the formatted text. A two-digit day
        ' and month with a four-digit year and two slashes make the required 10 characters.
        formatDate(txtStartDate)
        formatDate(txtEndDate)
        If txtStartDate.Text.Length <> 10 OrElse Not IsDate(txtStartDate.Text) Then
            MsgBox("Invalid start date entered!" & vbCr & "Dates must be entered in 'dd/mm/yyyy' format.", MsgBoxStyle.Exclamation)
            txtStartDate.Focus()
            Exit Sub
        End If
        If txtEndDate.Text.Length <> 10 OrElse Not IsDate(txtEndDate.Text) Then
            MsgBox("Invalid end date entered!" & vbCr & "Dates must be entered in 'dd/mm/yyyy' format.", MsgBoxStyle.Exclamation)
            txtEndDate.Focus()
            Exit Sub
        End If
        ' Equal start and end dates pass, so an incentive may last a single day.
        If CDate(txtStartDate.Text) > CDate(txtEndDate.Text) Then
            MsgBox("The start date is after the end date!", MsgBoxStyle.Exclamation)
            txtStartDate.Focus()
            Exit Sub
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Only digits, a single decimal point and control keys such as Backspace are let through. A
    ''' second "." is swallowed when the box already holds one. sender is late bound, so any text
    ''' box wired here works.
    ''' </summary>
    Private Sub Money_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTarget.KeyPress, txtRebate.KeyPress
        If Char.IsControl(e.KeyChar) Then Exit Sub
        Select Case e.KeyChar.ToString
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
            Case "."
                If InStr(sender.text, ".") > 0 Then e.Handled = True
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub Money_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTarget.LostFocus, txtRebate.LostFocus
        formatMoney(sender)
    End Sub

    ''' <summary>
    ''' Date boxes accept only digits and "/". Whether the parts form a real date is left to
    ''' formatDate and the checks in cmdOK_Click.
    ''' </summary>
    Private Sub Date_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStartDate.KeyPress, txtEndDate.KeyPress
        If Char.IsControl(e.KeyChar) Then Exit Sub
        Select Case e.KeyChar.ToString
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "/"
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub Date_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStartDate.LostFocus, txtEndDate.LostFocus
        formatDate(sender)
    End Sub

    Private Sub frmFaresIncentivesAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Clearing the boxes first means a new incentive always starts blank, whatever an earlier
        ' entry left behind.
        txtTarget.Text = ""
        txtRebate.Text = ""
        txtStartDate.Text = ""
        txtEndDate.Text = ""

        incentiveID = remoteID
        If incentiveID = "" Then Exit Sub

        ' On a failed request the message is shown and the blank boxes are left for entry.
        Dim webT As New Web
        webT.Action = "TravelAgentFares"
        webT.ExtraArgs = "&TAAction=IncentiveDetails&Incentive=" & incentiveID
        webT.ConnectToWebServer()
        If webT.result = False Then
            MsgBox(webT.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' One field per line: start date, end date, target, rebate.
        Dim details() As String = webT.serverMessage.Split(vbLf)
        webT = Nothing

        ' The dates are shown as sent. The amounts are reformatted to two decimals, so "12.5"
        ' becomes "12.50".
        txtStartDate.Text = details(0)
        txtEndDate.Text = details(1)
        txtTarget.Text = CDbl(details(2)).ToString("0.00")
        txtRebate.Text = CDbl(details(3)).ToString("0.00")

    End Sub

    ''' <summary>
    ''' Focus is set in Shown rather than Load because the form must be visible for Focus to take
    ''' effect.
    ''' </summary>
    Private Sub frmFaresIncentivesAdd_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        txtTarget.Focus()
    End Sub

    ''' <summary>
    ''' This button fills the start date; Button1 below fills the end date from the same picker.
    ''' </summary>
    Private Sub cmdDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate.Click
        ' frmDate hands the chosen date back through remoteName.
        If frmDate.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            txtStartDate.Text = remoteName
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If frmDate.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            txtEndDate.Text = remoteName
        End If
    End Sub

End Class
