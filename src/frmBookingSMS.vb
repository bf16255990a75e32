' Looks up one booking by its seven-digit number and sends a text message to the mobile number the
' server returns for it. searchBooking asks the web server for the booking, keeps the first reply
' field in bookingID and shows the fields as one list row. cmdSendSMS_Click then reads the mobile
' from that row and sends it with the stored bookingID, so a successful search must come before a
' send. The character counter is refreshed on key events in the message box.
Imports TABS.ApplicationException
Imports TABS.ApplicationGlobals
Imports TABS.DatabaseModule
Imports TABS.PDF
Imports TABS.Utilities

Imports PdfSharp
Imports PdfSharp.Pdf
Imports PdfSharp.Drawing

Public Class frmBookingSMS

    ''' <summary>
    ''' Set only by searchBooking and sent back as BookingID when the message goes out.
    ''' </summary>
    Private bookingID As String

    Private Sub searchBooking()

        If txtNumber.Text = "" Then Exit Sub
        ' Only exactly seven characters start a request, so "1234567" searches while "123456"
        ' returns silently; typed input is limited to digits by txtNumber_KeyPress.
        If txtNumber.Text.Length <> 7 Then Exit Sub

        Dim bodydata As String = "&SubAction=ListIndividual" & _
                                 "&BookingID=" & txtNumber.Text

        Me.Cursor = Cursors.WaitCursor

        ' Cleared before the request, so a failed or empty lookup leaves no row and sending is
        ' refused.
        lvBookings.Items.Clear()

        Dim w As New Web

        w.Action = "SMS"
        w.ExtraArgs = bodydata

        w.ConnectToWebServer()

        If Not w.result Then

            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)

            Me.Cursor = Cursors.Default
            Exit Sub

        End If

        If w.serverMessage <> "" Then

            lvBookings.BeginUpdate()

            Dim pippo() As String
            Dim lvItem As ListViewItem

            ' The reply is read as at least four pipe-separated fields: field 0 is the booking ID
            ' and field 3 is the mobile number that cmdSendSMS_Click uses.
            pippo = w.serverMessage.Split("|")

            bookingID = pippo(0)

            lvItem = lvBookings.Items.Add(pippo(0))
            lvItem.SubItems.Add(pippo(1))
            lvItem.SubItems.Add(pippo(2))
            lvItem.SubItems.Add(pippo(3))

            lvBookings.EndUpdate()

        Else

            MsgBox("This booking number does not exist!", MsgBoxStyle.Exclamation)

        End If

        w = Nothing

        Me.Cursor = Cursors.Default

    End Sub


    Private Sub frmBroadcastSMS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        txtNumber.Text = ""
        txtSMS.Text = ""
        lvBookings.Items.Clear()
        labSMSCharacters.Text = "0 characters"

    End Sub

    Private Sub countSMS()

        Dim c As Integer

        c = txtSMS.Text.Length

        labSMSCharacters.Text = c.ToString & " characters"

    End Sub

    ''' <summary>
    ''' KeyPress fires before the character reaches the text, so KeyUp recounts once the change is
    ''' in place.
    ''' </summary>
    Private Sub txtSMS_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSMS.KeyPress

        countSMS()

    End Sub

    Private Sub txtSMS_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSMS.KeyUp

        countSMS()

    End Sub

    Private Sub cmdSendSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSendSMS.Click

        ' The list holds at most the single row added by searchBooking.
        If lvBookings.Items.Count = 0 Then

            MsgBox("There are no bookings selected to send text messages to!", MsgBoxStyle.Exclamation)
            Exit Sub

        End If

        If txtSMS.Text = "" Then

            MsgBox("An SMS message has not been entered!", MsgBoxStyle.Exclamation)
            Exit Sub

        End If

        groupReservations.Enabled = False
        groupSMSDetails.Enabled = False

        Me.Cursor = Cursors.WaitCursor

        Dim w As New Web

        w.Action = "SMS"
        ' The message text is escaped so characters such as & or = cannot split the query
        ' arguments; the mobile and booking ID are inserted unescaped.
        w.ExtraArgs = "&SubAction=IndividualSMS" & _
                      "&Mobile=" & lvBookings.Items.Item(0).SubItems(3).Text & _
                      "&SMSText=" & Uri.EscapeDataString(txtSMS.Text.Trim) & _
                      "&BookingID=" & bookingID

        w.ConnectToWebServer()

        If Not w.result Then

            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)

            w = Nothing

            groupReservations.Enabled = True
            groupSMSDetails.Enabled = True

            Me.Cursor = Cursors.Default
            Exit Sub

        End If

        Dim pippo() As String

        ' The first reply line is a status code: 0 means sent, 1 means an error whose text is on
        ' the second line, and 2 means the training database. Any other code shows no message.
        pippo = w.serverMessage.Split(vbLf)

        Select Case pippo(0)

            Case "0"

                MsgBox("An SMS has been successfully sent!", MsgBoxStyle.Information)

            Case "1"

                ' This branch restores the form itself, because it exits before the shared cleanup
                ' below.
                MsgBox(pippo(1), MsgBoxStyle.Exclamation)

                w = Nothing

                groupReservations.Enabled = True
                groupSMSDetails.Enabled = True

                Me.Cursor = Cursors.Default
                Exit Sub

            Case "2"

                MsgBox("SMS Messages are not sent from the training database", MsgBoxStyle.Information)

        End Select

        w = Nothing

        groupReservations.Enabled = True
        groupSMSDetails.Enabled = True

        Me.Cursor = Cursors.Default

    End Sub

    Private Sub txtNumber_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNumber.KeyPress

        ' Control characters such as Backspace pass through, so the number can still be edited.
        If Char.IsControl(e.KeyChar) Then
            Exit Sub
        End If

        Select Case e.KeyChar

            ' Digits fall through with Handled left False and are accepted.
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"


            Case Else

                e.Handled = True

        End Select

    End Sub

    Private Sub frmBookingSMS_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        txtNumber.Focus()

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        searchBooking()

    End Sub

    Private Sub txtNumber_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNumber.Enter

        ' Also runs when the box gains focus, including the focus set in the Shown handler; with
        ' empty text it stops at the first check.
        searchBooking()

    End Sub

End Class
