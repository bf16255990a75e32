''' <summary>
''' Dialog for entering a Zone 1 charge with an optional start and end date. On load it reads
''' remoteID, and when that is non-empty it fetches the existing charge from the web server. The
''' reply's line-feed-separated parts fill the start date, end date and zone charge boxes, in that
''' order. Key filters limit what can be typed, and leaving a box runs formatMoney or formatDate on
''' it. OK checks the Zone 1 charge, the date shape and the date order before closing with
''' DialogResult.OK.
''' </summary>
Public Class frmOperatorConnectAdd
    ''' <summary>
    ''' Set from remoteID on load; when empty, nothing is fetched and the boxes start blank.
    ''' </summary>
    Dim chargeID As String

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        If txtZone1.Text = "" Then
            MsgBox("A Zone 1 charge has not been added!", MsgBoxStyle.Exclamation)
            txtZone1.Focus()
            Exit Sub
        End If

        'first check all data has been entered in the correct format

        Call formatDate(txtStartDate)
        Call formatDate(txtEndDate)

        ' These checks run on the text after formatDate. An empty date is allowed, while any other
        ' text must be exactly 10 characters before IsDate is tried.
        If txtStartDate.Text <> "" Then
            If txtStartDate.Text.Length <> 10 Then
                MsgBox("Invalid start date entered!" & vbCr & "Dates must be entered in 'dd/mm/yyyy' format.", MsgBoxStyle.Exclamation)
                txtStartDate.Focus()
                Exit Sub
            Else
                If Not IsDate(txtStartDate.Text) Then
                    MsgBox("Invalid start date entered!" & vbCr & "Dates must be entered in 'dd/mm/yyyy' format.", MsgBoxStyle.Exclamation)
                    txtStartDate.Focus()
                    Exit Sub
                End If
            End If
        End If

        If txtEndDate.Text <> "" Then
            If txtEndDate.Text.Length <> 10 Then
                MsgBox("Invalid end date entered!" & vbCr & "Dates must be entered in 'dd/mm/yyyy' format.", MsgBoxStyle.Exclamation)
                txtEndDate.Focus()
                Exit Sub
            Else
                If Not IsDate(txtEndDate.Text) Then
                    MsgBox("Invalid end date entered!" & vbCr & "Dates must be entered in 'dd/mm/yyyy' format.", MsgBoxStyle.Exclamation)
                    txtEndDate.Focus()
                    Exit Sub
                End If
            End If
        End If

        ' The order is compared only when both dates are present, and equal dates pass.
        If txtStartDate.Text <> "" And txtEndDate.Text <> "" Then
            If CDate(txtStartDate.Text) > CDate(txtEndDate.Text) Then
                MsgBox("The start date is after the end date!", MsgBoxStyle.Exclamation)
                txtStartDate.Focus()
                Exit Sub
            End If
        End If

        ' Only this path sets OK; Cancel closes without setting it, so the caller can tell whether
        ' to read the boxes.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Accepts digits and one decimal point, checked against the current text: after "12.5", a
    ''' further "." is blocked. Control keys such as Backspace pass through untouched.
    ''' </summary>
    Private Sub Money_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtZone1.KeyPress
        If Char.IsControl(e.KeyChar) Then Exit Sub
        Select Case e.KeyChar.ToString
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9" : Exit Select
            Case "."
                If InStr(sender.text, ".") > 0 Then e.Handled = True
            Case Else : e.Handled = True
        End Select
    End Sub

    Private Sub Money_LostFocus(sender As Object, e As EventArgs) Handles txtZone1.LostFocus
        Call formatMoney(sender)
    End Sub
    ''' <summary>
    ''' Only digits and "/" can be typed, so the day, month and year layout is enforced later in
    ''' cmdOK_Click.
    ''' </summary>
    Private Sub Date_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtStartDate.KeyPress, txtEndDate.KeyPress
        If Char.IsControl(e.KeyChar) Then Exit Sub
        Select Case e.KeyChar.ToString
            Case "/", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9" : Exit Select
            Case Else : e.Handled = True
        End Select
    End Sub
    Private Sub Date_LostFocus(sender As Object, e As EventArgs) Handles txtStartDate.LostFocus, txtEndDate.LostFocus
        Call formatDate(sender)
    End Sub

    Private Sub frmFaresZonesAdd_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        txtZone1.Text = ""
        txtStartDate.Text = ""
        txtEndDate.Text = ""

        chargeID = remoteID

        If chargeID <> "" Then
            Dim webConn As New Web

            webConn.Action = "OperatorCharges"
            webConn.ExtraArgs = "&SubAction=ACDetails" & "&Charge=" & chargeID
            webConn.ConnectToWebServer()

            If webConn.result = False Then
                MsgBox(webConn.serverMessage, MsgBoxStyle.Exclamation)
                Exit Sub
            Else
                ' Parts are mapped by position, so the reply must give the start date, end date
                ' and charge in that order.
                Dim details() As String = webConn.serverMessage.Split(vbLf)
                webConn = Nothing

                txtStartDate.Text = details(0)
                txtEndDate.Text = details(1)
                txtZone1.Text = details(2)
            End If

        End If


    End Sub

    Private Sub frmFaresZonesAdd_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown
        txtZone1.Focus()
    End Sub

    Private Sub cmdDate_Click(sender As Object, e As EventArgs) Handles cmdDate.Click

        If frmDate.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' remoteName is read only after frmDate returns OK.
            txtStartDate.Text = remoteName
        End If

    End Sub

    ''' <summary>
    ''' Works like cmdDate_Click but fills the end date instead.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If frmDate.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtEndDate.Text = remoteName
        End If
    End Sub
End Class
