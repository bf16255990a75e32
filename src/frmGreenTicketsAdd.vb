''' <summary>
''' Dialog that collects an OC ticket number, ticket kind and comments for the green ticket
''' currently selected in frmGreenTickets. On load it reads that form's list selection and
''' ticket-type combo. OK closes the dialog with DialogResult.OK only once a number has been typed.
''' </summary>
Public Class frmGreenTicketsAdd

    'TO ALLOW ONLY NUMBERS IN TEXTBOX
    Private Sub Number_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOCNumber.KeyPress
        ' Control keys such as Backspace pass through so editing still works; every other key that
        ' is not a digit is cancelled.
        If Char.IsControl(e.KeyChar) Then
            Exit Sub
        End If
        Select Case e.KeyChar
            Case "0"c To "9"c
            Case Else ' Not a digit, cancel the key
                e.Handled = True
        End Select
    End Sub

    Private Sub frmGreenTicketsAdd_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Reads item 0 of the selection, so frmGreenTickets must have a selected row before this
        ' form loads.
        labGreenTicket.Text = frmGreenTickets.lv.SelectedItems(0).Text
        txtOCNumber.Text = ""
        rbBookof10.Checked = True
        rbNormal.Checked = False
        rbBrokenJourney.Checked = False
        comNumber.SelectedIndex = 0
        txtComments.Text = ""
        ' Book of 10 is offered only for ticket types 0 and 1; any other type forces Normal and
        ' disables Book of 10.
        If frmGreenTickets.comTicketType.SelectedIndex = 0 Or frmGreenTickets.comTicketType.SelectedIndex = 1 Then
            rbBookof10.Enabled = True
        Else
            rbBookof10.Checked = False
            rbNormal.Checked = True
            rbBookof10.Enabled = False
        End If

    End Sub

    Private Sub frmGreenTicketsAdd_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        txtOCNumber.Focus()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        If txtOCNumber.Text = "" Then
            MsgBox("An OC ticket number has not been entered!", MsgBoxStyle.Exclamation)
            txtOCNumber.Focus()
            Exit Sub
        End If
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Disables comNumber whenever Book of 10 is chosen and enables it again for the other kinds.
    ''' </summary>
    Private Sub rbBookof10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbBookof10.CheckedChanged
        If rbBookof10.Checked = True Then
            comNumber.Enabled = False
        Else
            comNumber.Enabled = True
        End If
    End Sub
End Class
