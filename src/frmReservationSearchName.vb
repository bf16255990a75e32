''' <summary>
''' Takes a passenger name and an optional date range, checks them, and sends a name search to the
''' web server through a Web object. If exactly one result line comes back, that reservation is
''' opened in frmReservation, or an already open copy is brought to the front. If several lines come
''' back, they go to frmReservationMatches. The date boxes accept only digits and slashes, and are
''' passed to formatDate when they lose focus and again before checking. The date buttons fill the
''' boxes from frmDate through the shared remoteName, and the shared remoteID is set before a new
''' frmReservation is created.
''' </summary>
Public Class frmReservationSearchName
    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles cmdOK.Click
        'check that a surname has been input
        If txtName.Text = "" Then
            MsgBox("Enter a passenger name to search for!", MsgBoxStyle.Exclamation)
            txtName.Focus()
            Exit Sub
        End If

        'check the date range
        formatDate(txtStartDate)
        formatDate(txtEndDate)
        ' An empty date skips the check and is sent as an empty StartDate or EndDate argument.
        If txtStartDate.Text <> "" Then
            If Not IsDate(txtStartDate.Text) Then
                MsgBox("Invalid start date entered. Dates must be in dd/mm/yyyy format!", MsgBoxStyle.Exclamation)
                txtStartDate.Focus()
                Exit Sub
            End If
        End If
        If txtEndDate.Text <> "" Then
            If Not IsDate(txtEndDate.Text) Then
                MsgBox("Invalid end date entered. Dates must be in dd/mm/yyyy format!", MsgBoxStyle.Exclamation)
                txtEndDate.Focus()
                Exit Sub
            End If
        End If

        Me.Cursor = Cursors.WaitCursor
        Dim server As New Web
        Dim result As String

        ' Connect to the web server and get the results
        With server
            .Action = "Reservations"
            ' The name is escaped with Uri.EscapeDataString so that spaces or an ampersand in it
            ' cannot break the query string; the dates are appended as entered.
            .ExtraArgs = "&ResAction=SearchName" _
                & "&Name=" & Uri.EscapeDataString(txtName.Text) _
                & "&StartDate=" & txtStartDate.Text _
                & "&EndDate=" & txtEndDate.Text
            .ConnectToWebServer()

            ' Every early exit puts the cursor back to Default, because it was set to WaitCursor
            ' above.
            If Not .result Then
                Me.Cursor = Cursors.Default
                MsgBox(.serverMessage, MsgBoxStyle.Exclamation)
                txtName.Focus()
                Exit Sub
            End If

            ' A successful call with an empty message means no reservations matched.
            If .serverMessage = "" Then
                Me.Cursor = Cursors.Default
                MsgBox("There are no matching reservations!", MsgBoxStyle.Information)
                txtName.Focus()
                Exit Sub
            End If

            result = .serverMessage
        End With
        ' Free the Web object
        server = Nothing

        ' Each match is one line whose fields are separated by "|". An upper bound of 0 means the
        ' reply held no line feed, so there is exactly one match.
        Dim lines() As String = result.Split(vbLf)
        If lines.GetUpperBound(0) = 0 Then
            ' Just one match found... bring up frmReservation
            Dim data() As String = lines(0).Split("|")
            Dim openForm As Form
            Dim isLoaded As Boolean = False
            'check if the res is already open 
            Dim intCount As Integer
            ' The open forms are scanned so the same reservation is not opened twice; the first
            ' field of the match is compared with each form's reservationID.
            For intCount = 0 To My.Application.OpenForms.Count - 1
                If TypeOf My.Application.OpenForms.Item(intCount) Is frmReservation Then
                    openForm = My.Application.OpenForms.Item(intCount)
                    With DirectCast(openForm, frmReservation)
                        If .reservationID = data(0) Then
                            'form is already open so bring it to the front
                            .BringToFront()
                            isLoaded = True
                            Exit For
                        End If
                    End With
                End If
            Next
            If isLoaded = False Then
                ' remoteID must be set before New frmReservation, so the new form can pick up the
                ' reservation to show.
                remoteID = data(0)
                Dim res As New frmReservation
                With res
                    .MdiParent = frmMain
                    .Show()
                    .BringToFront()
                End With
            End If
        Else
            'some matches found
            With frmReservationMatches
                ' showMatches is called after Show and receives the whole raw reply, not the split
                ' lines.
                .MdiParent = frmMain
                .Show()
                .BringToFront()
                .showMatches(result)
            End With
        End If
        Me.Cursor = Cursors.Default
        ' Only the name is cleared for the next search; the dates are kept.
        If chkLeaveOpen.Checked Then
            'so the user wants to do another search
            txtName.Text = ""
            txtName.Focus()
        Else ' close the search window
            Me.Close()
        End If
    End Sub

    Private Sub frmReservationSearchName_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        txtName.Text = ""
        chkLeaveOpen.Checked = False
        txtStartDate.Text = ""
        txtEndDate.Text = ""
    End Sub
    ''' <summary>
    ''' Focus is set on Shown rather than Load, because a control cannot take focus before the form
    ''' is visible.
    ''' </summary>
    Private Sub frmReservationSearchNumber_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Shown
        txtName.Focus()
    End Sub
    Private Sub Date_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles txtEndDate.KeyPress, txtStartDate.KeyPress
        ' Ensures that only control characters, numbers and slashes may be input
        If Char.IsControl(e.KeyChar) Then
            Exit Sub
        End If
        Select Case e.KeyChar
            Case "/", "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
                'Character OK, let the key go
            Case Else 'If it's anything else, don't let it through
                e.Handled = True
        End Select
    End Sub
    Private Sub Date_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles txtEndDate.LostFocus, txtStartDate.LostFocus
        formatDate(DirectCast(sender, TextBox))
    End Sub

    Private Sub cmdDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate.Click
        Dim dateResult As DialogResult

        ' Show the date selection form
        dateResult = frmDate.ShowDialog()
        If dateResult = Windows.Forms.DialogResult.OK Then
            ' frmDate hands back the chosen date through the shared remoteName; this button fills
            ' the start date and Button1 fills the end date.
            txtStartDate.Text = remoteName ' Start date
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim dateResult As DialogResult

        ' Show the date selection form
        dateResult = frmDate.ShowDialog()
        If dateResult = Windows.Forms.DialogResult.OK Then
            txtEndDate.Text = remoteName ' End date
        End If
    End Sub

End Class
