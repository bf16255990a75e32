''' <summary>
''' Collects a name and an optional start and end date for a new QR special, checks them, and sends
''' them to the web server as an Add request. Date boxes are filled either by typing, with
''' keystrokes limited to digits and slashes, or through the frmDate dialog, whose chosen value is
''' read from remoteName. Each date box goes through formatDate when it loses focus and again before
''' the checks in cmdOK_Click. The form sets DialogResult.OK only after the server accepts the
''' request, and Cancel closes it without setting that result.
''' </summary>
Public Class frmQRSpecialsAdd

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate.Click

        ' The picked value is taken from remoteName, not read from frmDate itself.
        If frmDate.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.txtStartDate.Text = remoteName
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Works like cmdDate_Click but fills the end date box.
        If frmDate.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.txtEndDate.Text = remoteName
        End If

    End Sub

    Private Sub Date_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtStartDate.KeyPress, txtEndDate.KeyPress
        ' Control characters such as backspace pass through, so editing still works.
        If Char.IsControl(e.KeyChar) Then
            Exit Sub
        End If
        'Only allow digits and '/' to be entered
        Select Case CChar(e.KeyChar.ToString)
            Case "/"c : Exit Sub
            Case "0"c To "9"c : Exit Sub
            ' Setting Handled drops the key, so it never reaches the text box.
            Case Else : e.Handled = True
        End Select
    End Sub

    Private Sub Date_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtStartDate.LostFocus, txtEndDate.LostFocus
        ' One handler serves both boxes, so sender tells which date box lost focus.
        Call formatDate(CType(sender, TextBox))
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        If Me.txtName.Text.Trim = "" Then
            MsgBox("A special name has not been entered!", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
            Me.txtName.Focus()
            Exit Sub
        End If

        'If the user hasn't entered any dates
        'Then they're all valid!!!
        Call formatDate(Me.txtStartDate)
        ' Both boxes are formatted here as well, so the checks below see formatted text even if
        ' LostFocus has not run.
        Call formatDate(Me.txtEndDate)

        If Me.txtStartDate.Text <> "" Then
            ' A full dd/mm/yyyy value is 2+1+2+1+4 = 10 characters, so any other length is
            ' rejected before IsDate, which parses with the current culture.
            If Me.txtStartDate.Text.Length <> 10 Then
                MsgBox("Invalid start date entered!" & vbCr & "Dates must be entered in 'dd/mm/yyyy' format.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                Me.txtStartDate.Focus()
                Exit Sub
            Else

                If Not IsDate(Me.txtStartDate.Text) Then

                    MsgBox("Invalid start date entered!" & vbCr & "Dates must be entered in 'dd/mm/yyyy' format.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                    Me.txtStartDate.Focus()
                    Exit Sub
                End If
            End If
        End If

        If Me.txtEndDate.Text <> "" Then
            If Me.txtEndDate.Text.Length <> 10 Then
                MsgBox("Invalid end date entered!" & vbCr & "Dates must be entered in 'dd/mm/yyyy' format.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                Me.txtEndDate.Focus()
                Exit Sub
            Else

                If Not IsDate(Me.txtEndDate.Text) Then

                    MsgBox("Invalid end date entered!" & vbCr & "Dates must be entered in 'dd/mm/yyyy' format.", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                    Me.txtEndDate.Focus()
                    Exit Sub
                End If
            End If
        End If

        If Me.txtStartDate.Text <> "" And Me.txtEndDate.Text <> "" Then
            ' Both dates have passed the checks above, so CDate will not fail here; equal start
            ' and end dates are allowed.
            If CDate(Me.txtStartDate.Text) > CDate(Me.txtEndDate.Text) Then
                MsgBox("The start date is after the end date!", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                Me.txtStartDate.Focus()
                Exit Sub
            End If
        End If

        If Me.txtEndDate.Text <> "" Then
            ' Date.Now.Date is today at midnight, so an end date of today passes and only earlier
            ' days fail.
            If CDate(Me.txtEndDate.Text) < Date.Now.Date Then
                MsgBox("The end date entered occurs before the current day!", MsgBoxStyle.OkOnly + MsgBoxStyle.Exclamation)
                Me.txtEndDate.Focus()
                Exit Sub
            End If
        End If

        With New Web

            .Action = "QRSpecials"

            ' An "&" in the name would split the query string, so it is turned into "|" before
            ' escaping; the dates are appended as typed.
            .ExtraArgs = "&SubAction=Add&Name=" & Uri.EscapeDataString(Me.txtName.Text.Trim.Replace("&", "|")) & "&StartDate=" & Me.txtStartDate.Text & "&EndDate=" & Me.txtEndDate.Text
            .ConnectToWebServer()

            ' On failure the server's message is shown and the form stays open for another try.
            If .result = False Then
                MsgBox(.serverMessage, MsgBoxStyle.Exclamation)
                Exit Sub
            End If

        End With

        ' OK is set only after the server call succeeds, so the caller sees it only when a special
        ' was added.
        Me.DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()

    End Sub

    ''' <summary>
    ''' The name and date boxes start empty each time the form loads, so both dates stay optional
    ''' unless the user fills them.
    ''' </summary>
    Private Sub frmQRSpecialsAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Load the values
        Me.txtName.Text = ""

        Me.txtStartDate.Text = ""
        Me.txtEndDate.Text = ""

    End Sub

End Class
