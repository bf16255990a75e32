' Searches reservations by booking date: the typed or picked date is normalised by formatDate,
' checked, then sent to the web server as a Reservations request. A single-line reply opens that
' reservation, reusing an already open frmReservation with the same ID. A multi-line reply is
' handed whole to frmReservationMatches. The shared remoteID is set before a new reservation form
' is built, and remoteName is read after the date picker closes.
Option Strict On
Option Explicit On

Public Class frmReservationSearchBookingDate

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim myWeb As Web
        Dim myString As String
        Dim myStrings() As String
        Dim myData() As String
        Dim myForm As Form
        Dim iCount As Integer
        Dim bFound As Boolean

        ' Normalised again here so the checks below apply to the same text the server receives,
        ' whether or not the box lost focus first.
        formatDate(txtDate)

        ' Confirm that something was actually entered
        If txtDate.Text.Length <> 10 Then
            ' A length of 10 is two day digits, two month digits, four year digits and two
            ' slashes; any other length is rejected before parsing.
            MsgBox("Enter a valid booking date to search for!", MsgBoxStyle.Exclamation)
            txtDate.Focus()
            Exit Sub
        End If

        ' Check that it's a valid date

        If Not IsDate(txtDate.Text) Then
            MsgBox("Invalid booking date entered. Dates must be in dd/mm/yyyy!", MsgBoxStyle.Exclamation)
            txtDate.Focus()
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor
        ' The date text goes into the query string as it stands; KeyPress limits typed characters
        ' to digits and slashes.
        myWeb = New Web
        myWeb.Action = "Reservations"
        myWeb.ExtraArgs = "&ResAction=SearchBookingDate" & "&BookingDate=" & txtDate.Text
        myWeb.ConnectToWebServer()
        ' On failure serverMessage holds the error text, which is shown as is; the cursor is reset
        ' on each early exit because the wait cursor was set above.
        If myWeb.result = False Then
            Me.Cursor = Cursors.Default
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
            txtDate.Focus()
            Exit Sub
        End If

        ' A successful but empty reply means no reservation has this booking date.
        If myWeb.serverMessage = "" Then
            Me.Cursor = Cursors.Default
            MsgBox("There are no reservations with this booking date!", MsgBoxStyle.Information)
            txtDate.Focus()
            Exit Sub
        End If

        myString = myWeb.serverMessage
        myWeb = Nothing

        ' Records are separated by line feeds; if the reply ends with a line feed, the split
        ' yields an extra empty element, making the upper bound at least 1 and sending the reply
        ' to the matches list.
        myStrings = myString.Split(CType(vbLf, Char))

        ' If only one record returned, open it and exit
        If myStrings.GetUpperBound(0) = 0 Then
            ' Fields are pipe-separated, and the first one is the reservation ID compared against
            ' open forms.
            myData = myStrings(0).Split(CType("|", Char))

            bFound = False

            ' Firstly, check to make sure reservation isn't already open
            For iCount = 0 To My.Application.OpenForms.Count - 1
                ' Scans open forms so the same reservation is not opened twice; the first
                ' frmReservation whose reservationID matches is brought forward.
                If TypeOf My.Application.OpenForms(iCount) Is frmReservation Then
                    'Yes, a reservation form is open
                    myForm = CType(My.Application.OpenForms(iCount), Form)

                    If CType(myForm, frmReservation).reservationID = myData(0) Then
                        ' This reservation form is already open
                        myForm.BringToFront()
                        bFound = True
                        Exit For
                    End If
                End If
            Next

            If bFound = False Then
                ' remoteID is assigned before the form is constructed and shown, so code run
                ' during its creation or load can read it.
                remoteID = myData(0)
                myForm = New frmReservation
                myForm.MdiParent = frmMain
                myForm.Show()
                myForm.BringToFront()
            End If
        Else
            ' frmReservationMatches is the default instance, so repeated searches reuse one
            ' window; showMatches receives the unsplit reply.
            frmReservationMatches.MdiParent = frmMain
            frmReservationMatches.Show()
            frmReservationMatches.BringToFront()
            frmReservationMatches.showMatches(myString)
        End If
        Me.Cursor = Cursors.Default

        ' With Leave Open ticked the box is cleared for another search instead of the form
        ' closing.
        If chkLeaveOpen.Checked = True Then
            txtDate.Text = ""
            txtDate.Focus()
        Else
            Me.Close()
        End If

    End Sub

    Private Sub Me_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Set defaults
        txtDate.Text = ""
        chkLeaveOpen.Checked = False
    End Sub

    Private Sub frmReservationSearchNumber_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        txtDate.Focus()
    End Sub

    Private Sub txtDate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDate.KeyPress
        ' Control characters such as backspace pass through; otherwise only digits and slash are
        ' accepted, and setting Handled discards the key.
        If Char.IsControl(e.KeyChar) = True Then Exit Sub

        Select Case e.KeyChar
            Case CType("0", Char) To CType("9", Char), CType("/", Char)
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txtDate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDate.LostFocus
        ' Try and validate, must have the format dd/mm/yyyy
        formatDate(txtDate)
    End Sub

    Private Sub cmdDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate.Click
        ' frmDate returns its choice through remoteName, which is read only when the dialog ends
        ' with OK.
        If frmDate.ShowDialog = Windows.Forms.DialogResult.OK Then
            txtDate.Text = remoteName
        End If
    End Sub
End Class
