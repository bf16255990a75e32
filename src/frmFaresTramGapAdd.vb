''' <summary>
''' Collects or edits a set of tram gap fares, with optional start and end dates. The fares are
''' adult, senior and child singles plus go card and off-peak amounts. On load it clears every box;
''' if remoteID holds a fare identifier, it asks the web server for that fare and fills the boxes
''' from the newline-separated reply. Key handlers limit what can be typed, and leaving a box runs
''' formatMoney or formatDate on it. OK checks the required fields and dates and closes with
''' DialogResult.OK; the two date buttons fill a date box from remoteName after frmDate returns OK.
''' </summary>
Public Class frmFaresTramGapAdd

    '// Declare module-level variables
    Dim fareID As String


    ''' <summary>
    ''' Closes without setting DialogResult to OK, so a caller testing for OK treats this as no
    ''' change.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        '// Kill form
        Me.Close()

    End Sub

    ''' <summary>
    ''' Checks run in a fixed order: single fares, date formats, date order, then end date against
    ''' today. The first failure shows a message, focuses the offending box and leaves the form
    ''' open.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Dim response As MsgBoxResult

        '// At a minumim, single tram fares must be added
        '// Begin field validations...
        If txtASingle.Text = "" Then
            response = MsgBox("An adult single fare has not been added!", MsgBoxStyle.Exclamation)
            txtASingle.Focus()
            Exit Sub
        End If
        If txtSSingle.Text = "" Then
            response = MsgBox("A senior single fare has not been added!", MsgBoxStyle.Exclamation)
            txtSSingle.Focus()
            Exit Sub
        End If
        If txtCSingle.Text = "" Then
            response = MsgBox("A child single fare has not been added!", MsgBoxStyle.Exclamation)
            txtCSingle.Focus()
            Exit Sub
        End If
        '// Format dates and perform validation
        formatDate(txtStartDate)
        ' Both boxes are formatted before any check, so the checks below read the text as
        ' formatDate left it.
        formatDate(txtEndDate)
        '// Validate start dates
        If txtStartDate.Text <> "" Then
            ' A two-digit day, a two-digit month, a four-digit year and two slashes make 10
            ' characters. IsDate then checks that the text parses as a date under the current
            ' culture.
            If txtStartDate.Text.Length <> 10 Then
                response = MsgBox("Invalid start date entered!" & vbCr & "Dates must be entered in 'dd/mm/yyyy' format.", MsgBoxStyle.Exclamation)
                txtStartDate.Focus()
                Exit Sub
            ElseIf Not IsDate(txtStartDate.Text) Then
                response = MsgBox("Invalid start date entered!" & vbCr & "Dates must be entered in 'dd/mm/yyyy' format.", MsgBoxStyle.Exclamation)
                txtStartDate.Focus()
                Exit Sub
            End If
        End If
        '// Validate end dates
        If txtEndDate.Text <> "" Then
            If txtEndDate.Text.Length <> 10 Then
                response = MsgBox("Invalid end date entered!" & vbCr & "Dates must be entered in 'dd/mm/yyyy' format.", MsgBoxStyle.Exclamation)
                txtEndDate.Focus()
                Exit Sub
            ElseIf IsDate(txtEndDate.Text) = False Then
                response = MsgBox("Invalid end date entered!" & vbCr & "Dates must be entered in 'dd/mm/yyyy' format.", MsgBoxStyle.Exclamation)
                txtEndDate.Focus()
                Exit Sub
            End If
        End If
        ' Runs only when both dates are present. CDate cannot fail here because both texts have
        ' already passed IsDate.
        If txtStartDate.Text <> "" And txtEndDate.Text <> "" Then
            If CDate(txtStartDate.Text) > CDate(txtEndDate.Text) Then
                response = MsgBox("The start date is after the end date!", MsgBoxStyle.Exclamation)
                txtStartDate.Focus()
                Exit Sub
            End If
        End If
        If txtEndDate.Text <> "" Then
            ' Date.Now.Date drops the time of day, so an end date equal to today is accepted.
            If CDate(txtEndDate.Text) < Date.Now.Date Then
                response = MsgBox("The end date entered occurs before the current day!", MsgBoxStyle.Exclamation)
                txtEndDate.Focus()
                Exit Sub
            End If
        End If

        '// If we get here, all fields are OK
        '// Simulate form completion and close
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        ' DialogResult is set before Close so the caller's ShowDialog returns OK.
        Me.Close()

    End Sub


    '// Procedures to force users to enter numeric entries
    '// Allows only numeric entries into identified textboxes
    Private Sub Money_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtASingle.KeyPress, txtCSingle.KeyPress, txtSSingle.KeyPress, txtAGocard.KeyPress, txtCGoCard.KeyPress, txtSGoCard.KeyPress, txtAOffPeak.KeyPress, txtCOffPeak.KeyPress, txtSOffPeak.KeyPress
        ' Control characters such as backspace pass untouched so the user can still edit.
        If Char.IsControl(e.KeyChar) Then
            Exit Sub
        End If
        Select Case e.KeyChar.ToString
            ' Digits are accepted by leaving e.Handled False.
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
            Case "."
                ' InStr returns 0 when no point is present, so only the first decimal point is let
                ' through; typing "." into "3.5" is blocked.
                If InStr(sender.text, ".") > 0 Then
                    e.Handled = True
                End If
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub Money_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtASingle.LostFocus, txtCSingle.LostFocus, txtSSingle.LostFocus, txtAGocard.LostFocus, txtCGoCard.LostFocus, txtSGoCard.LostFocus, txtAOffPeak.LostFocus, txtCOffPeak.LostFocus, txtSOffPeak.LostFocus
        ' Receives the textbox that lost focus, so one handler serves all nine money boxes.
        formatMoney(sender)
    End Sub

    '// Procedures to force users to enter valid date formats
    Private Sub Date_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEndDate.KeyPress, txtStartDate.KeyPress
        If Char.IsControl(e.KeyChar) Then
            Exit Sub
        End If
        Select Case e.KeyChar.ToString
            ' The slash is allowed so separators can be typed by hand.
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9", "/"
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub Date_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtStartDate.LostFocus, txtEndDate.LostFocus
        formatDate(sender)
    End Sub

    ''' <summary>
    ''' Runs on this form's Load and resets every box before any server data is applied.
    ''' </summary>
    Private Sub frmFaresZonesAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        '// If this is form is called for fare edit, the global variable 'remoteID' will be populated
        '// with the fareID.

        '// Load form
        txtASingle.Text = ""
        txtSSingle.Text = ""
        txtCSingle.Text = ""
        txtStartDate.Text = ""
        txtEndDate.Text = ""
        txtAGocard.Text = ""
        txtSGoCard.Text = ""
        txtCGoCard.Text = ""
        txtAOffPeak.Text = ""
        txtSOffPeak.Text = ""
        txtCOffPeak.Text = ""

        '// Get edit ID (if populated)
        fareID = remoteID

        '// If fare ID is populated, we are editing a fare...
        '// Get details from server and populate boxes
        If fareID <> "" Then

            Dim objData As New Web
            Dim responseArray() As String

            ' Asks the QRFares action for the tram gap fare details of the given fare.
            objData.Action = "QRFares"
            objData.ExtraArgs = "&QRAction=TramGapFareDetails&Fare=" & fareID
            objData.ConnectToWebServer()

            ' On failure the server message is shown and loading stops, leaving all boxes empty.
            If objData.result = False Then
                MsgBox(objData.serverMessage, MsgBoxStyle.Exclamation)
                Exit Sub
            Else
                ' The reply is read by position: 0 start date, 1 end date, 2 to 4
                ' adult/senior/child singles, 5 to 7 go card, 8 to 10 off peak. A reply with fewer
                ' than 11 lines throws when indexed.
                responseArray = objData.serverMessage.Split(vbLf)
                objData = Nothing
            End If

            txtStartDate.Text = responseArray(0)
            txtEndDate.Text = responseArray(1)
            ' CDbl then "0.00" gives two decimals, e.g. "2.5" becomes "2.50".
            txtASingle.Text = CDbl(responseArray(2)).ToString("0.00")
            txtSSingle.Text = CDbl(responseArray(3)).ToString("0.00")
            txtCSingle.Text = CDbl(responseArray(4)).ToString("0.00")
            '// Handle the gocard fields
            If responseArray(5) <> "" Then txtAGocard.Text = CDbl(responseArray(5)).ToString("0.00")
            ' Go card and off-peak lines may be empty; the box then stays blank from the clearing
            ' above.
            If responseArray(6) <> "" Then txtSGoCard.Text = CDbl(responseArray(6)).ToString("0.00")
            If responseArray(7) <> "" Then txtCGoCard.Text = CDbl(responseArray(7)).ToString("0.00")
            '// Handle the off peak gocard fields
            If responseArray(8) <> "" Then txtAOffPeak.Text = CDbl(responseArray(8)).ToString("0.00")
            If responseArray(9) <> "" Then txtSOffPeak.Text = CDbl(responseArray(9)).ToString("0.00")
            If responseArray(10) <> "" Then txtCOffPeak.Text = CDbl(responseArray(10)).ToString("0.00")

        End If

    End Sub

    ''' <summary>
    ''' Focus is set in Shown rather than Load because controls cannot take focus before the form is
    ''' visible.
    ''' </summary>
    Private Sub frmFaresZonesAdd_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        '// Set focus
        txtASingle.Focus()
    End Sub

    Private Sub cmdDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate.Click
        ' frmDate hands back its choice through remoteName, which is read only when the dialog
        ' returns OK.
        If My.Forms.frmDate.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            txtStartDate.Text = remoteName
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If My.Forms.frmDate.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' Same as the start date button, but fills the end date.
            txtEndDate.Text = remoteName
        End If
    End Sub

End Class
