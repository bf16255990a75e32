''' <summary>
''' Dialog for one sliding fare: a name, optional dates and sixteen required prices, adult and
''' child single and return for 1 to 4. remoteID holds the fare ID when a fare is edited and is
''' empty for a new one. frmFaresZonesSliding and frmFaresConnectSliding both use it.
''' </summary>
Public Class frmFaresZonesSlidingAdd

    ''' <summary>
    ''' Copy of remoteID taken at load; used only to request the fare's details.
    ''' </summary>
    Dim fareID As String

    ''' <summary>
    ''' Builds a new array on each call. Box i shows server field i + 3, so moving a box here
    ''' changes which price it receives on load and which empty box gets focus first on OK.
    ''' </summary>
    Private Function fareBoxes() As TextBox()
        ' In the order the fare list shows them and the server sends them.
        Return New TextBox() {txtA1Single, txtA1Return, txtA2Single, txtA2Return, txtA3Single, txtA3Return, txtA4Single, txtA4Return, _
                              txtC1Single, txtC1Return, txtC2Single, txtC2Return, txtC3Single, txtC3Return, txtC4Single, txtC4Return}
    End Function

    ''' <summary>
    ''' Closing without a DialogResult returns Cancel to the caller's ShowDialog.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' Trim makes a name of only spaces count as missing.
        If txtName.Text.Trim = "" Then
            MsgBox("A fare name has not been entered!", MsgBoxStyle.Exclamation)
            txtName.Focus()
            Exit Sub
        End If
        ' All sixteen prices are required; the first empty one in fareBoxes order receives focus.
        For Each box As TextBox In fareBoxes()
            If box.Text = "" Then
                MsgBox("Every single and return fare must be added!", MsgBoxStyle.Exclamation)
                box.Focus()
                Exit Sub
            End If
        Next

        ' formatDate runs before the tests, so they check the text it leaves.
        formatDate(txtStartDate)
        formatDate(txtEndDate)
        If txtStartDate.Text <> "" Then
            ' A filled date must be ten characters, as dd/mm/yyyy is (2+1+2+1+4), and must parse
            ' with IsDate; an empty date passes.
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
        ' Both dates have passed their own tests by now, so CDate cannot fail here.
        If txtStartDate.Text <> "" And txtEndDate.Text <> "" Then
            If CDate(txtStartDate.Text) > CDate(txtEndDate.Text) Then
                MsgBox("The start date is after the end date!", MsgBoxStyle.Exclamation)
                txtStartDate.Focus()
                Exit Sub
            End If
        End If
        If txtEndDate.Text <> "" Then
            ' Date.Now.Date is midnight today, so today's date passes and only past days are
            ' refused.
            If CDate(txtEndDate.Text) < Date.Now.Date Then
                MsgBox("The end date entered occurs before the current day!", MsgBoxStyle.Exclamation)
                txtEndDate.Focus()
                Exit Sub
            End If
        End If

        ' Nothing is sent to the server; the OK result is all this form reports.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    ''' <summary>
    ''' Control keys pass and digits are kept. One decimal point is allowed, since InStr returns 0
    ''' while the box has none. Any other key is dropped through Handled.
    ''' </summary>
    Private Sub Money_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtA1Single.KeyPress, txtA1Return.KeyPress, txtA2Single.KeyPress, txtA2Return.KeyPress, txtA3Single.KeyPress, txtA3Return.KeyPress, txtA4Single.KeyPress, txtA4Return.KeyPress, txtC1Single.KeyPress, txtC1Return.KeyPress, txtC2Single.KeyPress, txtC2Return.KeyPress, txtC3Single.KeyPress, txtC3Return.KeyPress, txtC4Single.KeyPress, txtC4Return.KeyPress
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
    ''' Applied to each price box as it loses focus.
    ''' </summary>
    Private Sub Money_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtA1Single.LostFocus, txtA1Return.LostFocus, txtA2Single.LostFocus, txtA2Return.LostFocus, txtA3Single.LostFocus, txtA3Return.LostFocus, txtA4Single.LostFocus, txtA4Return.LostFocus, txtC1Single.LostFocus, txtC1Return.LostFocus, txtC2Single.LostFocus, txtC2Return.LostFocus, txtC3Single.LostFocus, txtC3Return.LostFocus, txtC4Single.LostFocus, txtC4Return.LostFocus
        formatMoney(sender)
    End Sub

    ''' <summary>
    ''' Dates accept only digits and slashes, plus control keys for editing.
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

    Private Sub frmFaresZonesSlidingAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' All boxes are cleared first, so a new fare starts blank and a failed load leaves no
        ' earlier values.
        txtName.Text = ""
        txtStartDate.Text = ""
        txtEndDate.Text = ""
        For Each box As TextBox In fareBoxes()
            box.Text = ""
        Next

        fareID = remoteID
        ' An empty ID means a new fare, so there is no server call.
        If fareID = "" Then Exit Sub

        Dim objData As New Web
        ' The dialog is opened from the active fare window, which says whose fare this is.
        If TypeOf frmMain.ActiveMdiChild Is frmFaresConnectSliding Then
            ' Connect fares use their own action and sub-action parameter name; any other active
            ' window falls through to QRFares.
            objData.Action = "JalnoniaConnectFares"
            objData.ExtraArgs = "&ACAction=SlidingFareDetails&Fare=" & fareID
        Else
            objData.Action = "QRFares"
            objData.ExtraArgs = "&QRAction=SlidingFareDetails&Fare=" & fareID
        End If
        objData.ConnectToWebServer()
        ' On failure the message shows and the boxes stay blank.
        If objData.result = False Then
            MsgBox(objData.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' One field per line: name, start date, end date, then the sixteen prices in the order of
        ' fareBoxes.
        Dim responseArray() As String = objData.serverMessage.Split(vbLf)
        objData = Nothing

        txtName.Text = responseArray(0)
        txtStartDate.Text = responseArray(1)
        txtEndDate.Text = responseArray(2)
        Dim boxes() As TextBox = fareBoxes()
        ' Box i takes field i + 3, after the name and the two dates; txtC1Single at index 8 reads
        ' responseArray(11). Every value goes through CDbl and "0.00", so "3" becomes "3.00", and
        ' all sixteen must arrive as numbers.
        For i As Integer = 0 To boxes.GetUpperBound(0)
            boxes(i).Text = CDbl(responseArray(i + 3)).ToString("0.00")
        Next

    End Sub

    Private Sub frmFaresZonesSlidingAdd_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' The name is the first field the user fills. Focus is set in Shown because controls
        ' cannot take it before the form is visible.
        txtName.Focus()
    End Sub

    Private Sub cmdDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate.Click
        ' frmDate hands the chosen date back through remoteName.
        If My.Forms.frmDate.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            ' frmDate returns its choice through the shared remoteName, which is read once the
            ' dialog reports OK.
            txtStartDate.Text = remoteName
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Same as cmdDate_Click, for the end date.
        If My.Forms.frmDate.ShowDialog = System.Windows.Forms.DialogResult.OK Then
            txtEndDate.Text = remoteName
        End If
    End Sub

End Class
