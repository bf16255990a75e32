''' <summary>
''' Dialog for one suburban zone base fare. Single and return fares are required; the Go Card and
''' off-peak fares and both dates are optional. remoteID holds the fare ID when a fare is edited
''' and is empty for a new one.
''' </summary>
Public Class frmFaresZonesAdd

    ''' <summary>
    ''' Copy of remoteID taken at load; in this form it only picks the fare whose details are
    ''' fetched.
    ''' </summary>
    Dim fareID As String

    ''' <summary>
    ''' Closing without setting DialogResult makes the caller's ShowDialog return Cancel, so nothing
    ''' entered here is used.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' The two arrays are parallel: fareNames(i) names fareBoxes(i) in the message. Only the
        ' six single and return boxes are checked, so Go Card and off-peak may stay empty. Checks
        ' run in array order and stop at the first empty box, which receives focus.
        Dim fareBoxes() As TextBox = {txtASingle, txtSSingle, txtCSingle, txtAReturn, txtSReturn, txtCReturn}
        Dim fareNames() As String = {"An adult single", "A senior single", "A child single", "An adult return", "A senior return", "A child return"}
        For i As Integer = 0 To fareBoxes.GetUpperBound(0)
            If fareBoxes(i).Text = "" Then
                MsgBox(fareNames(i) & " fare has not been added!", MsgBoxStyle.Exclamation)
                fareBoxes(i).Focus()
                Exit Sub
            End If
        Next

        ' formatDate runs on both date boxes before any test, so every check below sees the text
        ' it leaves rather than the raw typing.
        formatDate(txtStartDate)
        formatDate(txtEndDate)
        If txtStartDate.Text <> "" Then
            ' An empty date is allowed. A filled one must be exactly ten characters, as dd/mm/yyyy
            ' is (2+1+2+1+4), and must parse as a date. A d/m/yyyy value has eight characters and
            ' fails here even if IsDate would accept it.
            If txtStartDate.Text.Length <> 10 OrElse Not IsDate(txtStartDate.Text) Then
                MsgBox("Invalid start date entered!" & vbCr & "Dates must be entered in 'dd/mm/yyyy' format.", MsgBoxStyle.Exclamation)
                txtStartDate.Focus()
                Exit Sub
            End If
        End If
        If txtEndDate.Text <> "" Then
            If txtEndDate.Text.Length <> 10 OrElse Not IsDate(txtEndDate.Text) Then
                MsgBox("Invalid end date entered!" & vbCr & "Dates must be entered in 'dd/mm/yyyy' format.", MsgBoxStyle.Exclamation)
                txtEndDate.Focus()
                Exit Sub
            End If
        End If
        ' Each filled date has already passed its own test above, so CDate cannot fail on bad text
        ' here.
        If txtStartDate.Text <> "" And txtEndDate.Text <> "" Then
            If CDate(txtStartDate.Text) > CDate(txtEndDate.Text) Then
                MsgBox("The start date is after the end date!", MsgBoxStyle.Exclamation)
                txtStartDate.Focus()
                Exit Sub
            End If
        End If
        If txtEndDate.Text <> "" Then
            ' Date.Now.Date is midnight today, so an end date equal to today passes and only
            ' earlier days are refused.
            If CDate(txtEndDate.Text) < Date.Now.Date Then
                MsgBox("The end date entered occurs before the current day!", MsgBoxStyle.Exclamation)
                txtEndDate.Focus()
                Exit Sub
            End If
        End If

        ' Nothing is sent to the server here; the OK result is the only thing this form reports
        ' back.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Control keys such as Backspace pass untouched and digits are accepted. A decimal point is
    ''' accepted only while the box holds none, since InStr gives 0 when it is absent. With "12.5"
    ''' in the box, a second "." is dropped. Every other key is swallowed by setting Handled.
    ''' </summary>
    Private Sub Money_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtASingle.KeyPress, txtSSingle.KeyPress, txtCSingle.KeyPress, txtAReturn.KeyPress, txtSReturn.KeyPress, txtCReturn.KeyPress, txtAGocard.KeyPress, txtSGoCard.KeyPress, txtCGoCard.KeyPress, txtAOffPeak.KeyPress, txtSOffPeak.KeyPress, txtCOffPeak.KeyPress
        If Char.IsControl(e.KeyChar) Then Exit Sub
        Select Case e.KeyChar.ToString
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
            Case "."
                If InStr(sender.text, ".") > 0 Then e.Handled = True
            Case Else
                e.Handled = True
        End Select
    End Sub

    ''' <summary>
    ''' Runs on every fare box, optional or not, whenever it loses focus.
    ''' </summary>
    Private Sub Money_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtASingle.LostFocus, txtSSingle.LostFocus, txtCSingle.LostFocus, txtAReturn.LostFocus, txtSReturn.LostFocus, txtCReturn.LostFocus, txtAGocard.LostFocus, txtSGoCard.LostFocus, txtCGoCard.LostFocus, txtAOffPeak.LostFocus, txtSOffPeak.LostFocus, txtCOffPeak.LostFocus
        formatMoney(sender)
    End Sub

    ''' <summary>
    ''' Only digits and the slash separator get through; control keys pass so editing still works.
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

    Private Sub frmFaresZonesAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Every box is cleared first so a new fare starts blank. When a fare is edited, an
        ' optional fare the server leaves blank also shows as empty.
        txtASingle.Text = ""
        txtSSingle.Text = ""
        txtCSingle.Text = ""
        txtAReturn.Text = ""
        txtSReturn.Text = ""
        txtCReturn.Text = ""
        txtAGocard.Text = ""
        txtSGoCard.Text = ""
        txtCGoCard.Text = ""
        txtAOffPeak.Text = ""
        txtSOffPeak.Text = ""
        txtCOffPeak.Text = ""
        txtStartDate.Text = ""
        txtEndDate.Text = ""

        fareID = remoteID
        ' An empty ID means a new fare: there is no server call and the boxes stay blank.
        If fareID = "" Then Exit Sub

        Dim objData As New Web
        objData.Action = "QRFares"
        objData.ExtraArgs = "&QRAction=BaseFareDetails&Fare=" & fareID
        objData.ConnectToWebServer()
        ' On failure the message is shown and the boxes stay cleared.
        If objData.result = False Then
            MsgBox(objData.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' One field per line: start date, end date, adult, senior and child single, the same three
        ' return, then Go Card and off-peak Go Card, each adult, senior, child. The last six may be
        ' blank.
        Dim responseArray() As String = objData.serverMessage.Split(vbLf)
        objData = Nothing

        txtStartDate.Text = responseArray(0)
        txtEndDate.Text = responseArray(1)
        ' Each price is parsed and shown with two decimals, so "2.5" becomes "2.50". The six
        ' single and return fields go through CDbl without a blank check, so the server must send
        ' them as numbers.
        txtASingle.Text = CDbl(responseArray(2)).ToString("0.00")
        txtSSingle.Text = CDbl(responseArray(3)).ToString("0.00")
        txtCSingle.Text = CDbl(responseArray(4)).ToString("0.00")
        txtAReturn.Text = CDbl(responseArray(5)).ToString("0.00")
        txtSReturn.Text = CDbl(responseArray(6)).ToString("0.00")
        txtCReturn.Text = CDbl(responseArray(7)).ToString("0.00")
        ' The optional fares are parsed only when present. A blank field leaves its box empty,
        ' since CDbl on an empty string throws.
        If responseArray(8) <> "" Then txtAGocard.Text = CDbl(responseArray(8)).ToString("0.00")
        If responseArray(9) <> "" Then txtSGoCard.Text = CDbl(responseArray(9)).ToString("0.00")
        If responseArray(10) <> "" Then txtCGoCard.Text = CDbl(responseArray(10)).ToString("0.00")
        If responseArray(11) <> "" Then txtAOffPeak.Text = CDbl(responseArray(11)).ToString("0.00")
        If responseArray(12) <> "" Then txtSOffPeak.Text = CDbl(responseArray(12)).ToString("0.00")
        If responseArray(13) <> "" Then txtCOffPeak.Text = CDbl(responseArray(13)).ToString("0.00")

    End Sub

    Private Sub frmFaresZonesAdd_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Focus is set in Shown rather than Load because a control cannot take focus before the
        ' form is visible.
        txtASingle.Focus()
    End Sub

    Private Sub cmdDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate.Click
        ' frmDate hands the chosen date back through remoteName.
        If My.Forms.frmDate.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' frmDate returns its choice through the shared remoteName, which is read as soon as
            ' the dialog reports OK.
            txtStartDate.Text = remoteName
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Same as cmdDate_Click but fills the end date.
        If My.Forms.frmDate.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            txtEndDate.Text = remoteName
        End If
    End Sub

End Class
