''' <summary>
''' Dialog that looks up one booking by its number and opens it, reusing an already open reservation
''' window for the same number.
''' </summary>
Public Class frmReservationSearchNumber

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click

        'close the window
        Me.Close()

    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click

        'make sure that the valid reservation number was entered
        If txtNumber.Text = Nothing Then MsgBox("Enter a reservation number to view!", vbExclamation + vbOKOnly) : txtNumber.Focus() : Exit Sub

        'show the waiting cursor
        Me.Cursor = Cursors.WaitCursor

        'search for the reservation on the server
        Dim web As New Web
        web.Action = "Reservations"
        web.ExtraArgs = "&ResAction=SearchNumber&BookingNumber=" & txtNumber.Text
        web.ConnectToWebServer()

        'check if the connection was successful
        If Not web.result Then
            ' The wait cursor is still set here, so every early exit restores it first.
            Me.Cursor = Cursors.Default
            MsgBox(web.serverMessage, vbExclamation + vbOKOnly)
            txtNumber.Focus()
            Exit Sub
        End If

        'check if the reservation was not found
        If web.serverMessage = "0" Then
            ' A reply of "0" means the server found no reservation with this number.
            Me.Cursor = Cursors.Default
            MsgBox("This reservation number does not exist!", vbInformation + vbOKOnly)
            txtNumber.Focus()
            Exit Sub
        End If

        'clear the web object from the memory
        web = Nothing

        'check if the reservation form is already open
        Dim y As Integer
        Dim found As Boolean = False
        ' Walk all open forms so a repeated search brings the existing window forward instead of
        ' opening a second copy.
        For y = 0 To My.Application.OpenForms.Count - 1
            If TypeOf My.Application.OpenForms(y) Is frmReservation Then
                Dim temp As frmReservation = CType(My.Application.OpenForms(y), frmReservation)
                If temp.reservationID = txtNumber.Text Then
                    'form is found so dont show again
                    temp.BringToFront()
                    found = True
                    Exit For
                End If
            End If
        Next

        'open the window if it was not found
        If found = False Then
            ' remoteID is assigned before the form is created, and only when no open window
            ' matched.
            remoteID = txtNumber.Text
            Dim res As New frmReservation
            res.MdiParent = frmMain
            res.Show()
            res.BringToFront()
        End If

        'show the normal cursor
        Me.Cursor = Cursors.Default

        'check if the form can remain open
        If chkLeaveOpen.Checked = True Then
            ' Clearing the box readies the dialog for the next search without closing it.
            txtNumber.Text = ""
            txtNumber.Focus()
        Else
            'close the window
            Me.Close()
        End If

    End Sub

    Private Sub frmReservationSearchNumber_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'set the controls to their initial values
        txtNumber.Text = ""
        chkLeaveOpen.Checked = False

    End Sub

    Private Sub frmReservationSearchNumber_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        'focus on the booking number box
        txtNumber.Focus()

    End Sub

    ''' <summary>
    ''' Typed input is limited to digits, while control characters such as Backspace pass through
    ''' unchanged.
    ''' </summary>
    Private Sub txtNumber_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtNumber.KeyPress

        'check if the character is a control character
        If Char.IsControl(e.KeyChar) Then
            'allow control characters
            Exit Sub
        End If

        'only number characters allowed for the reservation number
        Select Case e.KeyChar
            Case "0"c To "9"c
                'allowed characters
            Case Else
                e.Handled = True
        End Select

    End Sub

End Class
