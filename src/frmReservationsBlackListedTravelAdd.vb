''' <summary>
''' Dialog that collects a stop-sell travel date and a reason, closing with OK only after every
''' check in cmdOK_Click passes. The date is either typed, limited to digits and slashes, or taken
''' from the frmDate dialog via remoteName. formatDate runs whenever the date box loses focus and
''' again before validation. Each failed check shows a message, refocuses the offending box and
''' leaves the dialog open.
''' </summary>
Public Class frmReservationsBlackListedTravelAdd

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub frmReservationsBlackListedTravelAdd_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtTravelDate.Text = ""
        txtReason.Text = ""

    End Sub

    Private Sub cmdDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate.Click
        If frmDate.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtTravelDate.Text = remoteName
        End If

    End Sub

    Private Sub txtTravelDate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTravelDate.KeyPress
        ' Control characters such as backspace pass through so the box can still be edited.
        If Char.IsControl(e.KeyChar) Then
            Return
        Else
            Select Case e.KeyChar
                Case "0"c To "9"c, "/"c
                    'Allow to type
                Case Else
                    ' Marking the key handled discards it, so letters and other symbols never
                    ' reach the text.
                    e.Handled = True
            End Select
        End If

    End Sub

    Private Sub txtTravelDate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTravelDate.LostFocus
        formatDate(txtTravelDate)

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Reformatted here as well so the checks below see the same normalised text the LostFocus
        ' handler would produce.
        formatDate(txtTravelDate)

        If txtTravelDate.Text = "" Then
            MsgBox("A stop-sell travel date has not been entered!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            txtTravelDate.Focus()
            Exit Sub
        End If

        ' Ten characters is exactly the dd/mm/yyyy shape.
        If txtTravelDate.Text.Length <> 10 Then
            MsgBox("Invalid stop-sell travel date entered!" & vbNewLine & "Dates must be entered in dd/mm/yyyy format", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            txtTravelDate.Focus()
            Exit Sub
        End If

        ' IsDate parses under the current culture and rejects well-shaped but impossible text such
        ' as 99/99/9999.
        If Not (IsDate(txtTravelDate.Text)) Then
            MsgBox("Invalid stop-sell travel date entered!" & vbNewLine & "Dates must be entered in dd/mm/yyyy format", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            txtTravelDate.Focus()
            Exit Sub

        End If

        If txtReason.Text.Trim = "" Then
            MsgBox("A reason for the stop-sell has not been entered!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            txtReason.Focus()
            Exit Sub
        End If

        ' Today is midnight of the current day, so a date equal to today passes.
        If CDate(txtTravelDate.Text) < Today Then
            MsgBox("The stop-sell travel date must be the current day or in the future!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly)
            txtTravelDate.Focus()
            Exit Sub
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Private Sub frmReservationsBlackListedTravelAdd_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        txtTravelDate.Focus()

    End Sub
End Class
