Public Class frmReservationSearchETicket

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        'Cancel... close this window
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        'Search for a ticket number
        Dim webServer As Web
        Dim I As Integer
        Dim resv As frmReservation
        Dim ID As String
        Dim openAlready As Boolean

        'Verify that all data is entered
        If txtNumber.Text = "" Then
            MsgBox("Enter an E-Ticket number to view!", MsgBoxStyle.Exclamation)
            txtNumber.Focus()
            Exit Sub
        End If

        'Change cursor
        Me.Cursor = Cursors.WaitCursor

        'Set up the webserver
        webServer = New Web
        webServer.Action = "Reservations"
        webServer.ExtraArgs = "&ResAction=SearchETicket&TicketNumber=" & txtNumber.Text
        webServer.ConnectToWebServer()
        ' On failure serverMessage holds the text shown to the user; on success it holds the
        ' confirmation ID used below.
        If webServer.result = False Then
            Me.Cursor = Cursors.Default
            MsgBox(webServer.serverMessage, MsgBoxStyle.Exclamation)
            txtNumber.Focus()
            Exit Sub
        End If

        'Otherwise, store the confirmation number and search for it
        ID = webServer.serverMessage

        'Clean up
        webServer = Nothing

        'Search for this confirmation number, and see if this ID is already pulled up
        'if it is, then bring that form to the front and exit
        openAlready = False
        ' Only the first open reservation window with this ID is brought forward; the search stops
        ' there.
        For I = 0 To My.Application.OpenForms.Count - 1
            If TypeOf (My.Application.OpenForms.Item(I)) Is frmReservation Then
                'A reservation window... is it the same confirmation number??
                resv = CType(My.Application.OpenForms.Item(I), frmReservation)

                ' Plain string comparison, so the ID must match exactly as the server returned it.
                If resv.reservationID = ID Then
                    'This form is the one to bring up!
                    resv.BringToFront()
                    openAlready = True
                    Exit For
                End If
            End If
        Next I

        'See if this reservation window is already open or not
        If openAlready = False Then
            'Not currently open, open this reservation up!
            General.remoteID = ID
            resv = New frmReservation
            ' frmMain must be an MDI container, or setting MdiParent throws.
            resv.MdiParent = My.Forms.frmMain
            resv.Show()
            resv.BringToFront()
        End If

        'Change back the cursor
        Me.Cursor = Cursors.Default

        'If multiple searches, then don't leave the form - otherwise, close it and go
        If chkLeaveOpen.Checked = True Then
            ' Only the number is cleared; the checkbox keeps its state until the dialog is loaded
            ' again.
            txtNumber.Text = ""
            txtNumber.Focus()
        Else
            'Closing the form
            Me.Close()
        End If
    End Sub

    Private Sub frmReservationSearchNumber_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Clear form
        txtNumber.Text = ""
        chkLeaveOpen.Checked = False
    End Sub

    Private Sub frmReservationSearchNumber_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        'Focus on the text entry box
        txtNumber.Focus()
    End Sub

    Private Sub txtNumber_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumber.KeyPress
        'Allow only numbers
        If Char.IsControl(e.KeyChar) = True Then
            Exit Sub
        End If

        Select Case e.KeyChar
            Case "0"c To "9"c
            Case Else
                e.Handled = True
        End Select
    End Sub

End Class
