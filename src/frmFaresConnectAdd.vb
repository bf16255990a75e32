''' <summary>
''' Dialog for one Jalnonia Connect fare, used by frmFaresConnectBase and frmFaresConnectCustom.
''' Adult and child fares are required; family and concession fares and both dates are optional.
''' remoteID holds the fare ID when a fare is edited and is empty for a new one.
''' </summary>
Public Class frmFaresConnectAdd

    ''' <summary>
    ''' Copy of remoteID taken at Load; "" means a new fare, so no details are fetched.
    ''' </summary>
    Dim fareID As String

    ''' <summary>
    ''' A new array is built on each call; Load uses it to blank the boxes and then to fill them,
    ''' box i taking reply line i + 2.
    ''' </summary>
    Private Function fareBoxes() As TextBox()
        ' In the order the fare lists show them and the server sends them.
        Return New TextBox() {txtAdultSingle, txtAdultReturn, txtChildSingle, txtChildReturn, _
                              txtFamilySingle, txtFamilyReturn, txtConcessionSingle, txtConcessionReturn}
    End Function

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Checks run in order and stop at the first failure, focusing that box: required fares, each
    ''' date's form, start not after end, then end not before today. Only when all pass is OK
    ''' returned.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' Family and concession fares are not in this list, so they may be left blank.
        Dim required() As TextBox = {txtAdultSingle, txtAdultReturn, txtChildSingle, txtChildReturn}
        Dim requiredNames() As String = {"An adult single", "An adult return", "A child single", "A child return"}
        For i As Integer = 0 To required.GetUpperBound(0)
            If required(i).Text = "" Then
                MsgBox(requiredNames(i) & " fare has not been added!", MsgBoxStyle.Exclamation)
                required(i).Focus()
                Exit Sub
            End If
        Next

        ' The dates are formatted first so the checks see the text that will be sent.
        formatDate(txtStartDate)
        formatDate(txtEndDate)
        If txtStartDate.Text <> "" Then
            ' A valid dd/mm/yyyy text has ten characters, so a shorter form such as d/m/yyyy is
            ' refused even if IsDate accepts it.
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
        ' Equal dates pass, giving a one-day range.
        If txtStartDate.Text <> "" And txtEndDate.Text <> "" Then
            If CDate(txtStartDate.Text) > CDate(txtEndDate.Text) Then
                MsgBox("The start date is after the end date!", MsgBoxStyle.Exclamation)
                txtStartDate.Focus()
                Exit Sub
            End If
        End If
        If txtEndDate.Text <> "" Then
            ' Date.Now.Date is today at midnight, so an end date of today is accepted.
            If CDate(txtEndDate.Text) < Date.Now.Date Then
                MsgBox("The end date entered occurs before the current day!", MsgBoxStyle.Exclamation)
                txtEndDate.Focus()
                Exit Sub
            End If
        End If

        ' Closing a modal dialog hides it, so the caller can still read the boxes after OK.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Shared by all eight fare boxes; sender is the box being typed in, so the point check looks
    ''' at that box's own text.
    ''' </summary>
    Private Sub Money_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdultSingle.KeyPress, txtAdultReturn.KeyPress, txtChildSingle.KeyPress, txtChildReturn.KeyPress, txtFamilySingle.KeyPress, txtFamilyReturn.KeyPress, txtConcessionSingle.KeyPress, txtConcessionReturn.KeyPress
        If Char.IsControl(e.KeyChar) Then Exit Sub
        Select Case e.KeyChar.ToString
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
            Case "."
                If InStr(sender.text, ".") > 0 Then e.Handled = True
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub Money_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdultSingle.LostFocus, txtAdultReturn.LostFocus, txtChildSingle.LostFocus, txtChildReturn.LostFocus, txtFamilySingle.LostFocus, txtFamilyReturn.LostFocus, txtConcessionSingle.LostFocus, txtConcessionReturn.LostFocus
        formatMoney(sender)
    End Sub

    ''' <summary>
    ''' Only digits and slashes reach the date boxes; the full form is checked at OK.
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

    Private Sub frmFaresConnectAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Every box is blanked first, so a new fare opens empty and an edited one shows only what
        ' the server sends.
        txtStartDate.Text = ""
        txtEndDate.Text = ""
        For Each box As TextBox In fareBoxes()
            box.Text = ""
        Next

        fareID = remoteID
        If fareID = "" Then Exit Sub

        Dim objData As New Web
        objData.Action = "JalnoniaConnectFares"
        objData.ExtraArgs = "&ACAction=FareDetails&Fare=" & fareID
        objData.ConnectToWebServer()
        ' After a failure the dialog still opens, with blank boxes.
        If objData.result = False Then
            MsgBox(objData.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' One field per line: start date, end date, then the eight fares in the order of fareBoxes,
        ' the family and concession ones blank when not set.
        Dim responseArray() As String = objData.serverMessage.Split(vbLf)
        objData = Nothing

        ' The dates are shown as the server sends them.
        txtStartDate.Text = responseArray(0)
        txtEndDate.Text = responseArray(1)
        Dim boxes() As TextBox = fareBoxes()
        For i As Integer = 0 To boxes.GetUpperBound(0)
            ' Each fare is shown to two places, so "4.5" shows as "4.50".
            If responseArray(i + 2) <> "" Then boxes(i).Text = CDbl(responseArray(i + 2)).ToString("0.00")
        Next

    End Sub

    Private Sub frmFaresConnectAdd_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Focus starts on the first required fare.
        txtAdultSingle.Focus()
    End Sub

    Private Sub cmdDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate.Click
        ' frmDate hands the chosen date back through remoteName.
        If frmDate.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            txtStartDate.Text = remoteName
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Same as cmdDate, but fills the end date.
        If frmDate.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            txtEndDate.Text = remoteName
        End If
    End Sub

End Class
