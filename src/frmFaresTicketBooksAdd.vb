''' <summary>
''' Dialog for one ticket book fare, the price of a ticket over an optional date range. remoteID
''' holds the fare ID when a fare is edited and is empty for a new one.
''' </summary>
Public Class frmFaresTicketBooksAdd

    ''' <summary>
    ''' Set in Load from remoteID, so an empty value means the dialog is adding a new fare.
    ''' </summary>
    Dim fareID As String

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks run in order: amount, start date, end date, then range. The first failure keeps the
    ''' dialog open and focuses the faulty box. Only a full pass returns OK, and the calling form
    ''' then reads the three boxes.
    ''' </summary>
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click

        formatMoney(txtFareAmount)
        If txtFareAmount.Text = "" Then
            MsgBox("A ticket fare has not been entered!", MsgBoxStyle.Exclamation)
            txtFareAmount.Focus()
            Exit Sub
        End If

        ' Dates are formatted before the checks, so the length test sees the formatted text;
        ' two-digit day and month plus a four-digit year make ten characters.
        formatDate(txtStartDate)
        formatDate(txtEndDate)

        ' A blank date is allowed, and the fare list treats it as an open end of the range.
        If txtStartDate.Text <> "" Then
            If txtStartDate.Text.Length <> 10 Then
                MsgBox("Invalid start date entered!" & vbCr & "Dates must be entered in 'dd/mm/yyyy' format.", MsgBoxStyle.Exclamation)
                txtStartDate.Focus()
                Exit Sub
            ElseIf IsDate(txtStartDate.Text) = False Then
                MsgBox("Invalid start date entered!" & vbCr & "Dates must be entered in 'dd/mm/yyyy' format.", MsgBoxStyle.Exclamation)
                txtStartDate.Focus()
                Exit Sub
            End If
        End If

        If txtEndDate.Text <> "" Then
            If txtEndDate.Text.Length <> 10 Then
                MsgBox("Invalid end date entered!" & vbCr & "Dates must be entered in 'dd/mm/yyyy' format.", MsgBoxStyle.Exclamation)
                txtEndDate.Focus()
                Exit Sub
            ElseIf IsDate(txtEndDate.Text) = False Then
                MsgBox("Invalid end date entered!" & vbCr & "Dates must be entered in 'dd/mm/yyyy' format.", MsgBoxStyle.Exclamation)
                txtEndDate.Focus()
                Exit Sub
            End If
        End If

        ' A range that starts and ends on the same day passes, since only a later start is
        ' refused.
        If txtStartDate.Text <> "" And txtEndDate.Text <> "" Then
            If CDate(txtStartDate.Text) > CDate(txtEndDate.Text) Then
                MsgBox("The start date is after the end date!", MsgBoxStyle.Exclamation)
                txtStartDate.Focus()
                Exit Sub
            End If
        End If

        ' Setting DialogResult ends ShowDialog with OK; closing any other way returns Cancel,
        ' which the caller skips.
        DialogResult = DialogResult.OK
        Close()

    End Sub

    ''' <summary>
    ''' Backspace and other control keys pass. Otherwise only digits and a single decimal point are
    ''' let in.
    ''' </summary>
    Private Sub Money_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtFareAmount.KeyPress

        If Char.IsControl(e.KeyChar) = True Then Exit Sub

        Select Case e.KeyChar.ToString
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
            Case "."
                If InStr(sender.text, ".") > 0 Then e.Handled = True
            Case Else
                e.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' Only digits and slashes are let in; whether the date is real is checked in cmdOK_Click.
    ''' </summary>
    Private Sub Date_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtStartDate.KeyPress, txtEndDate.KeyPress

        If Char.IsControl(e.KeyChar) = True Then Exit Sub

        Select Case e.KeyChar.ToString
            Case "/", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
            Case Else
                e.Handled = True
        End Select

    End Sub

    Private Sub Date_LostFocus(sender As Object, e As EventArgs) Handles txtStartDate.LostFocus, txtEndDate.LostFocus
        formatDate(sender)
    End Sub

    ''' <summary>
    ''' The boxes start blank for a new fare; an existing fare is then filled from the server's
    ''' FareDetails reply.
    ''' </summary>
    Private Sub frmFaresTicketBooksAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtFareAmount.Text = ""
        txtStartDate.Text = ""
        txtEndDate.Text = ""
        fareID = remoteID

        If fareID = "" Then
            Exit Sub
        End If

        Dim Web As New Web
        Dim msg() As String

        Web.Action = "TicketBooks"
        Web.ExtraArgs = "&SubAction=FareDetails&Fare=" & fareID

        'Attempt connection.
        Web.ConnectToWebServer()

        ' On failure the dialog still opens, with blank boxes.
        If Web.result = False Then
            MsgBox(Web.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        'Completed successfully.
        msg = Web.serverMessage.Split(vbLf)
        Web = Nothing

        'Load details in returned message.
        txtStartDate.Text = msg(0)
        ' The reply's first line is the start date, the second the end date and the third the
        ' amount.
        txtEndDate.Text = msg(1)
        txtFareAmount.Text = msg(2)

    End Sub

    ''' <summary>
    ''' Focus is set once the form is visible.
    ''' </summary>
    Private Sub frmFaresTicketBooksAdd_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        txtFareAmount.Focus()
    End Sub

    ''' <summary>
    ''' frmDate hands back its chosen date through remoteName.
    ''' </summary>
    Private Sub cmdDate_Click(sender As Object, e As EventArgs) Handles cmdDate.Click

        If frmDate.ShowDialog = DialogResult.OK Then
            txtStartDate.Text = remoteName
        End If

    End Sub

    ''' <summary>
    ''' This is the end date's picker button.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        If frmDate.ShowDialog = DialogResult.OK Then
            txtEndDate.Text = remoteName
        End If

    End Sub

    Private Sub txtFareAmount_LostFocus(sender As Object, e As EventArgs) Handles txtFareAmount.LostFocus
        formatMoney(txtFareAmount)
    End Sub

End Class
