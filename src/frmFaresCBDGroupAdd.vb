''' <summary>
''' Dialog for entering a group CBD fare: five adult single fares, five adult return fares, and an
''' optional start and end date. On load, a non-empty remoteID makes it fetch that fare from the web
''' server and fill the boxes. The keypress and lost-focus handlers filter and reformat what is
''' typed. OK checks all the fields and closes with DialogResult.OK only when every check passes.
''' </summary>
Public Class frmFaresCBDGroupAdd
    ''' <summary>
    ''' Copied from remoteID on load and read only there; an empty value means a new fare with all
    ''' boxes left blank.
    ''' </summary>
    Private fareID As String

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Close()
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' All five single fares must be filled in before anything else is checked, while either
        ' date may be left blank.
        If txtA1Single.Text = "" Or txtA2Single.Text = "" Or txtA3Single.Text = "" Or txtA4Single.Text = "" Or txtA5Single.Text = "" Then
            MsgBox("An adult single fare has not been added!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If txtA1Return.Text = "" Or txtA2Return.Text = "" Or txtA3Return.Text = "" Or txtA4Return.Text = "" Or txtA5Return.Text = "" Then
            MsgBox("An adult return fare has not been added!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The dates are run through formatDate again so that the checks below test the reformatted
        ' text.
        formatDate(txtStartDate)
        formatDate(txtEndDate)

        If txtStartDate.Text <> "" Then
            ' A length of 10 requires the full dd/mm/yyyy shape, such as "05/03/2024", and IsDate
            ' then rejects text of that length that still cannot be read as a date.
            If txtStartDate.Text.Length <> 10 Then
                MsgBox("Invalid start date entered!" & ControlChars.Cr & "Dates must be entered in 'dd/mm/yyyy' format.", MsgBoxStyle.Exclamation)
                txtStartDate.Focus()
                Exit Sub
            ElseIf Not IsDate(txtStartDate.Text) Then
                MsgBox("Invalid start date entered!" & ControlChars.Cr & "Dates must be entered in 'dd/mm/yyyy' format.", MsgBoxStyle.Exclamation)
                txtStartDate.Focus()
                Exit Sub
            End If
        End If

        If txtEndDate.Text <> "" Then
            If txtEndDate.Text.Length <> 10 Then
                MsgBox("Invalid end date entered!" & ControlChars.Cr & "Dates must be entered in 'dd/mm/yyyy' format.", MsgBoxStyle.Exclamation)
                txtEndDate.Focus()
                Exit Sub
            ElseIf Not IsDate(txtEndDate.Text) Then
                MsgBox("Invalid end date entered!" & ControlChars.Cr & "Dates must be entered in 'dd/mm/yyyy' format.", MsgBoxStyle.Exclamation)
                txtEndDate.Focus()
                Exit Sub
            End If
        End If

        ' This only applies when both dates are given, and equal dates pass because only a start
        ' strictly after the end is rejected.
        If txtStartDate.Text <> "" And txtEndDate.Text <> "" Then
            If CDate(txtStartDate.Text) > CDate(txtEndDate.Text) Then
                MsgBox("The start date is after the end date!", MsgBoxStyle.Exclamation)
                txtStartDate.Focus()
                Exit Sub
            End If
        End If

        If txtEndDate.Text <> "" Then
            ' Now.Date is midnight today, so an end date of today passes and only earlier days
            ' fail; the start date may lie in the past.
            If CDate(txtEndDate.Text) < Now.Date Then
                MsgBox("The end date entered occurs before the current day!", MsgBoxStyle.Exclamation)
                txtEndDate.Focus()
                Exit Sub
            End If
        End If

        ' Setting DialogResult before Close lets the code that called ShowDialog see OK, whereas
        ' Cancel only closes the form.
        DialogResult = DialogResult.OK

        Close()
    End Sub

    Private Sub Money_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtA1Single.KeyPress, txtA2Single.KeyPress, txtA1Return.KeyPress, txtA2Return.KeyPress, txtA3Single.KeyPress, txtA3Return.KeyPress, txtA4Single.KeyPress, txtA4Return.KeyPress, txtA5Single.KeyPress, txtA5Return.KeyPress
        ' Control characters such as backspace pass through so the text can still be edited.
        If Char.IsControl(e.KeyChar) Then Exit Sub

        Select Case CChar(e.KeyChar.ToString)
            Case "0"c To "9"c
                'valid keys
            Case "."c
                ' A second decimal point is blocked once the box already holds one, and any other
                ' non-digit key is swallowed.
                If InStr(sender.text, ".") > 0 Then e.Handled = True
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub Money_LostFocus(sender As Object, e As EventArgs) Handles txtA1Single.LostFocus, txtA2Single.LostFocus, txtA1Return.LostFocus, txtA2Return.LostFocus, txtA3Single.LostFocus, txtA3Return.LostFocus, txtA4Single.LostFocus, txtA4Return.LostFocus, txtA5Single.LostFocus, txtA5Return.LostFocus
        formatMoney(sender)
    End Sub

    Private Sub Date_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtStartDate.KeyPress, txtEndDate.KeyPress
        If Char.IsControl(e.KeyChar) Then Exit Sub

        ' Only digits and "/" can be typed, so no other date separator can be entered here.
        Select Case CChar(e.KeyChar.ToString)
            Case "0"c To "9"c
                'valid keys
            Case "/"c
                'valid key
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub Date_LostFocus(sender As Object, e As EventArgs) Handles txtStartDate.LostFocus, txtEndDate.LostFocus
        formatDate(sender)
    End Sub

    Private Sub frmFaresZonesAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        txtA1Single.Text = ""
        txtA2Single.Text = ""
        txtA3Single.Text = ""
        txtA4Single.Text = ""
        txtA5Single.Text = ""
        txtA1Return.Text = ""
        txtA2Return.Text = ""
        txtA3Return.Text = ""
        txtA4Return.Text = ""
        txtA5Return.Text = ""
        txtStartDate.Text = ""
        txtEndDate.Text = ""

        fareID = remoteID

        If fareID <> "" Then
            Dim details() As String
            Dim webCall As New Web

            webCall.Action = "QRFares"
            ' The reply is expected as line-feed-separated fields; if the call fails, the server
            ' message is shown and every box stays blank.
            webCall.ExtraArgs = "&QRAction=GroupCBDFareDetails" & "&Fare=" & fareID
            webCall.ConnectToWebServer()

            If Not webCall.result Then
                MsgBox(webCall.serverMessage, MsgBoxStyle.Exclamation)
                Exit Sub
            Else
                details = webCall.serverMessage.Split(ControlChars.Lf)
            End If

            webCall = Nothing

            ' Fields 0 and 1 are the dates, 2 to 6 are the singles for A1 to A5, and 7 to 11 are
            ' the returns in the same order.
            txtStartDate.Text = details(0)
            txtEndDate.Text = details(1)

            ' CDbl followed by "0.00" shows each fare with two decimals, so "2.5" becomes "2.50".
            txtA1Single.Text = CDbl(details(2)).ToString("0.00")
            txtA2Single.Text = CDbl(details(3)).ToString("0.00")
            txtA3Single.Text = CDbl(details(4)).ToString("0.00")
            txtA4Single.Text = CDbl(details(5)).ToString("0.00")
            txtA5Single.Text = CDbl(details(6)).ToString("0.00")

            txtA1Return.Text = CDbl(details(7)).ToString("0.00")
            txtA2Return.Text = CDbl(details(8)).ToString("0.00")
            txtA3Return.Text = CDbl(details(9)).ToString("0.00")
            txtA4Return.Text = CDbl(details(10)).ToString("0.00")
            txtA5Return.Text = CDbl(details(11)).ToString("0.00")
        End If
    End Sub

    Private Sub frmFaresZonesAdd_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        ' Focus is set in Shown rather than Load because the controls must be visible before they
        ' can take focus.
        txtA1Single.Focus()
    End Sub

    Private Sub cmdDate_Click(sender As Object, e As EventArgs) Handles cmdDate.Click
        ' frmDate passes the chosen date back through remoteName, and the start date changes only
        ' when that dialog returns OK.
        If frmDate.ShowDialog = Windows.Forms.DialogResult.OK Then txtStartDate.Text = remoteName
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Same as the start-date button, but this one fills the end date.
        If frmDate.ShowDialog = Windows.Forms.DialogResult.OK Then txtEndDate.Text = remoteName
    End Sub
End Class
