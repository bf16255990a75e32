''' <summary>
''' Cancels the reservation whose ID is copied from remoteID on load: OK sends that ID, a chosen
''' payment status and the comment through a Web request and closes with DialogResult OK only when
''' the result is true.
''' </summary>
Public Class frmReservationCancel
    Dim reservationID As String

    Private Sub frmReservationCancel_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        rbCancelled.Checked = True
        txtComments.Text = ""

        reservationID = remoteID

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Me.Cursor = Cursors.WaitCursor

        Dim status As String

        ' Cancelled sends status 5, refunded sends 4, and any other choice sends 6.
        If rbCancelled.Checked Then
            status = "5"
        ElseIf rbRefunded.Checked Then
            status = "4"
        Else
            status = "6"
        End If

        With New Web
            .Action = "Reservations"
            ' Ampersands in the comment become "|" before escaping, so "A & B" is sent as "A | B".
            .ExtraArgs = "&ResAction=Cancel&BookingNumber=" & reservationID & "&PaymentStatus=" & status & "&CancelComments=" & Uri.EscapeDataString(txtComments.Text.Trim.Replace("&", "|"))
            .ConnectToWebServer()

            ' On failure the form stays open for a retry, with DialogResult left unset.
            If Not .result Then
                Me.Cursor = Cursors.Default
                MsgBox(.serverMessage, MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End With

        Me.Cursor = Cursors.Default

        Me.DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()

    End Sub
End Class
