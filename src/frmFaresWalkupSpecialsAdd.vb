''' <summary>
''' Dialog for one Jalnonia Connect walk-up special: a name, the least party it applies to, the
''' adult and child fares it charges and optional dates. remoteID holds the special's fare ID when
''' one is edited and is empty for a new one.
''' </summary>
Public Class frmFaresWalkupSpecialsAdd

    ''' <summary>
    ''' Copied from General.remoteID on Load. It is empty for a new special.
    ''' </summary>
    Dim fareID As String

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The checks run in the order of the fields and stop at the first failure, focusing the box at
    ''' fault, so the dialog stays open until every rule passes. Only then is DialogResult set to
    ''' OK, which is the result the calling form acts on.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        If txtName.Text.Trim = "" Then
            MsgBox("A special name has not been entered!", MsgBoxStyle.Exclamation)
            txtName.Focus()
            Exit Sub
        End If
        ' Blank minimums become 0 so the sum below has two numbers to add. The party must still be
        ' at least one person: 0 adults and 2 children passes, while 0 and 0 fails.
        If txtMinAdults.Text = "" Then txtMinAdults.Text = "0"
        If txtMinChildren.Text = "" Then txtMinChildren.Text = "0"
        If CInt(txtMinAdults.Text) + CInt(txtMinChildren.Text) = 0 Then
            MsgBox("A special must be for at least one passenger!", MsgBoxStyle.Exclamation)
            txtMinAdults.Focus()
            Exit Sub
        End If
        ' The boxes and the message openings are paired by index. A fare box added to one array
        ' needs its message at the same position in the other.
        Dim fareBoxes() As TextBox = {txtAdultSingle, txtAdultReturn, txtChildSingle, txtChildReturn}
        Dim fareNames() As String = {"An adult single", "An adult return", "A child single", "A child return"}
        For i As Integer = 0 To fareBoxes.GetUpperBound(0)
            If fareBoxes(i).Text = "" Then
                MsgBox(fareNames(i) & " fare has not been added!", MsgBoxStyle.Exclamation)
                fareBoxes(i).Focus()
                Exit Sub
            End If
        Next

        ' Both dates are formatted first, so the length and IsDate checks see the formatted text.
        ' A non-blank date must be exactly 10 characters and must parse.
        formatDate(txtStartDate)
        formatDate(txtEndDate)
        If txtStartDate.Text <> "" Then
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
        If txtStartDate.Text <> "" And txtEndDate.Text <> "" Then
            If CDate(txtStartDate.Text) > CDate(txtEndDate.Text) Then
                MsgBox("The start date is after the end date!", MsgBoxStyle.Exclamation)
                txtStartDate.Focus()
                Exit Sub
            End If
        End If
        ' The end date may not fall before today. Comparing against Date.Now.Date drops the time
        ' of day, so an end date of today still passes.
        If txtEndDate.Text <> "" Then
            If CDate(txtEndDate.Text) < Date.Now.Date Then
                MsgBox("The end date entered occurs before the current day!", MsgBoxStyle.Exclamation)
                txtEndDate.Focus()
                Exit Sub
            End If
        End If

        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' The minimum boxes accept digits only, while control keys such as Backspace pass through.
    ''' </summary>
    Private Sub Number_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMinAdults.KeyPress, txtMinChildren.KeyPress
        If Char.IsControl(e.KeyChar) Then Exit Sub
        If Not Char.IsDigit(e.KeyChar) Then e.Handled = True
    End Sub

    ''' <summary>
    ''' The fare boxes accept digits and a single decimal point. InStr looks at the box's current
    ''' text, so a second "." is rejected.
    ''' </summary>
    Private Sub Money_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdultSingle.KeyPress, txtAdultReturn.KeyPress, txtChildSingle.KeyPress, txtChildReturn.KeyPress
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
    ''' One handler serves all four fare boxes, so sender tells formatMoney which box has just lost
    ''' focus.
    ''' </summary>
    Private Sub Money_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdultSingle.LostFocus, txtAdultReturn.LostFocus, txtChildSingle.LostFocus, txtChildReturn.LostFocus
        formatMoney(sender)
    End Sub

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

    ''' <summary>
    ''' Every box is cleared first because the same dialog instance is shown again for each special.
    ''' Without this, a new special would open with the last one's values.
    ''' </summary>
    Private Sub frmFaresWalkupSpecialsAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        txtName.Text = ""
        txtMinAdults.Text = ""
        txtMinChildren.Text = ""
        txtAdultSingle.Text = ""
        txtAdultReturn.Text = ""
        txtChildSingle.Text = ""
        txtChildReturn.Text = ""
        txtStartDate.Text = ""
        txtEndDate.Text = ""

        fareID = remoteID
        If fareID = "" Then Exit Sub

        Dim objData As New Web
        objData.Action = "JalnoniaConnectFares"
        objData.ExtraArgs = "&ACAction=SpecialFareDetails&Fare=" & fareID
        objData.ConnectToWebServer()
        ' On failure the boxes stay blank and the dialog still opens.
        If objData.result = False Then
            MsgBox(objData.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' One field per line: name, least adults, least children, start date, end date, then
        ' adult single and return, child single and return.
        Dim responseArray() As String = objData.serverMessage.Split(vbLf)
        objData = Nothing

        txtName.Text = responseArray(0)
        txtMinAdults.Text = responseArray(1)
        txtMinChildren.Text = responseArray(2)
        txtStartDate.Text = responseArray(3)
        txtEndDate.Text = responseArray(4)
        ' The fares are shown with two decimal places, so "5" becomes "5.00". Each fare line must
        ' convert with CDbl.
        txtAdultSingle.Text = CDbl(responseArray(5)).ToString("0.00")
        txtAdultReturn.Text = CDbl(responseArray(6)).ToString("0.00")
        txtChildSingle.Text = CDbl(responseArray(7)).ToString("0.00")
        txtChildReturn.Text = CDbl(responseArray(8)).ToString("0.00")

    End Sub

    ''' <summary>
    ''' Focus is set in Shown because a control cannot take focus until the form is visible.
    ''' </summary>
    Private Sub frmFaresWalkupSpecialsAdd_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        txtName.Focus()
    End Sub

    Private Sub cmdDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate.Click
        ' frmDate hands the chosen date back through remoteName.
        If frmDate.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            txtStartDate.Text = remoteName
        End If
    End Sub

    ''' <summary>
    ''' Button1 picks the end date, just as cmdDate picks the start date, and both read the result
    ''' from remoteName.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If frmDate.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            txtEndDate.Text = remoteName
        End If
    End Sub

End Class
