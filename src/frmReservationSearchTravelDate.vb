''' <summary>
''' Dialog that searches bookings by travel date; one match opens or reuses a reservation window,
''' several open the matches list.
''' </summary>
Public Class frmReservationSearchTravelDate

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click

        'close the window
        Me.Close()

    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click

        'check if the date is invalid then format it correctly
        formatDate(txtDate)
        ' dd/mm/yyyy is exactly 10 characters, the same as the box's MaxLength, so any other
        ' length after formatDate is rejected.
        If txtDate.Text.Length <> 10 Then
            MsgBox("Enter a valid travel date to search for!", vbExclamation + vbOKOnly)
            txtDate.Focus()
            Exit Sub
        End If

        'check if a date can be successfully parsed
        If Not IsDate(txtDate.Text) Then
            MsgBox("Invalid travel date entered. Dates must be in dd/mm/yyyy!", vbExclamation + vbOKOnly)
            txtDate.Focus()
            Exit Sub
        End If

        'show the waiting cursor
        Me.Cursor = Cursors.WaitCursor

        'search for the reservation on the server
        Dim web As New Web
        web.Action = "Reservations"
        web.ExtraArgs = "&ResAction=SearchTravelDate&TravelDate=" & txtDate.Text
        web.ConnectToWebServer()

        'check if the connection was successful
        If Not web.result Then
            ' The wait cursor is still set here, so every early exit restores it first.
            Me.Cursor = Cursors.Default
            MsgBox(web.serverMessage, vbExclamation + vbOKOnly)
            txtDate.Focus()
            Exit Sub
        End If

        'check if the reservation was not found
        If web.serverMessage = "" Then
            ' In this search an empty reply means no match, unlike the "0" returned by the number
            ' search.
            Me.Cursor = Cursors.Default
            MsgBox("There are no reservations with this travel date!", vbInformation + vbOKOnly)
            txtDate.Focus()
            Exit Sub
        End If

        'extract the server message
        Dim response As String = web.serverMessage
        ' The reply is copied first because it is still needed after web is released.
        web = Nothing

        'split the result from the server
        Dim matches() As String
        ' Each line of the reply is one match, so a two line reply splits into two entries.
        matches = response.Split(Chr(10))

        ' Split always returns at least one entry, so an upper bound of 0 means exactly one line.
        If matches.GetUpperBound(0) = 0 Then
            'there is only one match so just open that reservation

            'extract the reservation detail
            Dim det() As String
            ' The first pipe separated field is the reservation ID, compared with reservationID
            ' below.
            det = matches(0).Split("|"c)

            'check if the reservation form is already open
            Dim y As Integer
            Dim found As Boolean = False
            For y = 0 To My.Application.OpenForms.Count - 1
                If TypeOf My.Application.OpenForms(y) Is frmReservation Then
                    Dim temp As frmReservation = CType(My.Application.OpenForms(y), frmReservation)
                    If temp.reservationID = det(0) Then
                        'form is found so dont show again
                        temp.BringToFront()
                        found = True
                        Exit For
                    End If
                End If
            Next

            'open the window if it was not found
            If found = False Then
                remoteID = det(0)
                Dim res As New frmReservation
                res.MdiParent = frmMain
                res.Show()
                res.BringToFront()
            End If

        Else
            'the travel date matches more than one reservation so show the window with the multiple matches
            frmReservationMatches.MdiParent = frmMain
            frmReservationMatches.Show()
            frmReservationMatches.BringToFront()
            ' The whole unsplit reply is passed on after the window is shown.
            frmReservationMatches.showMatches(response)
        End If

        'show the normal cursor
        Me.Cursor = Cursors.Default

        'check if the form can remain open
        If chkLeaveOpen.Checked = True Then
            txtDate.Text = ""
            txtDate.Focus()
        Else
            'close the window
            Me.Close()
        End If

    End Sub

    Private Sub Me_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'set the controls to their initial values
        txtDate.Text = ""
        chkLeaveOpen.Checked = False

    End Sub

    Private Sub frmReservationSearchNumber_Shown(sender As Object, e As EventArgs) Handles MyBase.Shown

        'focus on the travel date box
        txtDate.Focus()

    End Sub

    ''' <summary>
    ''' Only digits and the slash can be typed, while control characters pass through.
    ''' </summary>
    Private Sub txtDate_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtDate.KeyPress

        'check if the character is a control character
        If Char.IsControl(e.KeyChar) Then
            'allow control characters
            Exit Sub
        End If

        'only number characters and the slash allowed for the travel date
        Select Case e.KeyChar
            Case "0"c To "9"c, "/"c
                'allowed characters
            Case Else
                e.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' Formatting also runs in cmdOK_Click, because pressing Enter triggers the OK button without
    ''' the box losing focus.
    ''' </summary>
    Private Sub txtDate_LostFocus(sender As Object, e As EventArgs) Handles txtDate.LostFocus

        'check if the date is invalid
        formatDate(txtDate)

    End Sub

    ''' <summary>
    ''' The calendar's choice is taken from remoteName only when the dialog returns OK.
    ''' </summary>
    Private Sub cmdDate_Click(sender As Object, e As EventArgs) Handles cmdDate.Click

        'show the calendar window
        If frmDate.ShowDialog = System.Windows.Forms.DialogResult.OK Then txtDate.Text = remoteName

    End Sub
End Class
