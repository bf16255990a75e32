''' <summary>
''' Shows the Gold Coast departure of a pre-booked booking and, on Accept, sends the confirmed
''' party, pick-up, luggage and child seat details, which puts the trip on the unscheduled
''' transfers list.
''' </summary>
Public Class frmPrebookedATCGC

    ''' <summary>
    ''' Both are filled from the loaded booking, are never shown, and are sent back unchanged by
    ''' cmdOK.
    ''' </summary>
    Private serviceID As String
    Private tripID As String

    ''' <summary>
    ''' Read and written by frmPrebookSeatsGC: it takes the two counts and returns the seats chosen.
    ''' </summary>
    Public infant06Seat As Integer
    Public infant64Seat As Integer
    Public children47Seat As Integer
    ''' <summary>
    ''' chooseSeats sets these from the infant and child boxes just before frmPrebookSeatsGC opens.
    ''' </summary>
    Public infantSeatCount As Integer
    Public childrenSeatCount As Integer

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub Number_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles txtAdults.KeyPress, txtChildren.KeyPress, txtInfants.KeyPress, _
        txtLuggageOversize.KeyPress, txtLuggageLarge.KeyPress, txtLuggageMedium.KeyPress, txtLuggageSmall.KeyPress

        ' Only digits and control keys go into the number fields.
        If Char.IsControl(e.KeyChar) Then
            Exit Sub
        End If

        Select Case e.KeyChar
            Case "0"c To "9"c
            Case Else
                e.Handled = True
        End Select

    End Sub

    ''' <summary>
    ''' Works like Number_KeyPress but also lets a colon through, so times such as 09:30 can be
    ''' typed.
    ''' </summary>
    Private Sub Time_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPickupTime.KeyPress

        If Char.IsControl(e.KeyChar) Then
            Exit Sub
        End If

        Select Case e.KeyChar
            Case "0"c To "9"c, ":"c
            Case Else
                e.Handled = True
        End Select

    End Sub

    Private Sub txtPickupTime_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPickupTime.LostFocus
        ' Tidies the time through General.formatTime as soon as the box is left. cmdOK runs the
        ' same step again before it validates.
        General.formatTime(txtPickupTime)
    End Sub

    Private Sub frmPrebookedATCGC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' remoteID holds the booking number set before this dialog opens. It is shown here and
        ' sent with both requests.
        labBookingNumber.Text = remoteID
        labTravelDate.Text = ""
        labTerminal.Text = ""
        labFlight.Text = ""
        txtMeetAndGreet.Text = ""
        txtAdults.Text = ""
        txtChildren.Text = ""
        txtInfants.Text = ""
        txtAccommodation.Text = ""
        txtAddress.Text = ""
        txtSuburb.Text = ""
        txtPickupTime.Text = ""
        txtLuggageOversize.Text = ""
        txtLuggageLarge.Text = ""
        txtLuggageMedium.Text = ""
        txtLuggageSmall.Text = ""
        chkNoLuggage.Checked = False
        txtPassengerComments.Text = ""
        ' These start empty so that Accept after a failed fetch sends empty IDs rather than stale ones.
        serviceID = ""
        tripID = ""
        infant06Seat = 0
        infant64Seat = 0
        children47Seat = 0
        infantSeatCount = 0
        childrenSeatCount = 0

        Dim myWeb As New Web
        myWeb.Action = "Prebook"
        myWeb.ExtraArgs = "&SubAction=GCDepartureLoad&BookingNumber=" & remoteID
        myWeb.ConnectToWebServer()

        ' On a failed fetch the dialog still opens, with empty fields and a seat label of None,
        ' because the seat counts are all zero.
        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
            myWeb = Nothing
            showSeats()
            Exit Sub
        End If

        ' One field per line, read by position: 0 booking number (not read), 1 service ID, 2 trip ID,
        ' 3 party name, 4-6 adults/children/infants, 7-9 accommodation/address/suburb, 10 travel
        ' date, 11 flight number, 12 flight time, 13 terminal (D or I), 14 pick-up time, 15-18
        ' luggage oversize/large/medium/small, 19-21 infant 0-6 months, infant 6 months-4 years and
        ' child 4-7 years seats, 22 comments.
        Dim s() As String = myWeb.serverMessage.Split(Chr(10))
        myWeb = Nothing

        serviceID = s(1)
        tripID = s(2)
        txtMeetAndGreet.Text = s(3)
        txtAdults.Text = s(4)
        txtChildren.Text = s(5)
        txtInfants.Text = s(6)
        txtAccommodation.Text = s(7)
        txtAddress.Text = s(8)
        txtSuburb.Text = s(9)
        labTravelDate.Text = s(10)
        ' Trim drops the joining space when the flight number or the time is missing, so a number
        ' with an empty time gives just the number.
        labFlight.Text = Trim(s(11) & " " & s(12))
        ' Any terminal code other than "I", blank included, shows as Domestic.
        If s(13) = "I" Then
            labTerminal.Text = "International"
        Else
            labTerminal.Text = "Domestic"
        End If
        txtPickupTime.Text = s(14)
        txtLuggageOversize.Text = s(15)
        txtLuggageLarge.Text = s(16)
        txtLuggageMedium.Text = s(17)
        txtLuggageSmall.Text = s(18)
        ' A blank seat field leaves that count at the zero set above, and any other text goes
        ' through CInt.
        If s(19) <> "" Then infant06Seat = CInt(s(19))
        If s(20) <> "" Then infant64Seat = CInt(s(20))
        If s(21) <> "" Then children47Seat = CInt(s(21))
        txtPassengerComments.Text = s(22)

        showSeats()

    End Sub

    Private Sub frmPrebookedATCGC_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        txtMeetAndGreet.Focus()
    End Sub

    Private Sub showSeats()
        ' Shows the total of the three seat kinds: 1, 0 and 2 give "3 seat(s)", and a total of
        ' zero shows None.
        If infant06Seat + infant64Seat + children47Seat = 0 Then
            labSeats.Text = "None"
        Else
            labSeats.Text = (infant06Seat + infant64Seat + children47Seat).ToString & " seat(s)"
        End If
    End Sub

    ''' <summary>
    ''' A blank box counts as 0, and any other text goes through CInt.
    ''' </summary>
    Private Function countOf(ByVal myBox As TextBox) As Integer
        If myBox.Text = "" Then
            Return 0
        End If
        Return CInt(myBox.Text)
    End Function

    Private Sub cmdSeats_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSeats.Click
        chooseSeats()
    End Sub

    ''' <summary>
    ''' frmPrebookSeatsGC reads the counts from the active form, which is this one while it loads.
    ''' </summary>
    Private Function chooseSeats() As Boolean
        infantSeatCount = countOf(txtInfants)
        childrenSeatCount = countOf(txtChildren)

        ' The seat dialog opens only when there is at least one infant or child. The Boolean
        ' result matters to cmdOK, which stops the save on False.
        If infantSeatCount = 0 And childrenSeatCount = 0 Then
            MsgBox("There are no infants or children in this party!", MsgBoxStyle.Exclamation)
            Return False
        End If

        ' On OK the seat fields hold what frmPrebookSeatsGC chose, so the label is redrawn from
        ' them.
        If frmPrebookSeatsGC.ShowDialog() = Windows.Forms.DialogResult.OK Then
            showSeats()
            Return True
        End If
        Return False
    End Function

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' Ampersands become pipes so the name cannot start a new argument in the request. The
        ' other free-text fields get the same treatment when the request is built.
        Dim meetAndGreet As String = txtMeetAndGreet.Text.Trim.Replace("&", "|")

        If meetAndGreet = "" Then
            MsgBox("A meet and greet name has not been entered!", MsgBoxStyle.Exclamation)
            txtMeetAndGreet.Focus()
            Exit Sub
        End If

        ' At least one adult or child is needed, and infants alone do not count as passengers
        ' here.
        If countOf(txtAdults) + countOf(txtChildren) = 0 Then
            MsgBox("A number of passengers has not been entered!", MsgBoxStyle.Exclamation)
            txtAdults.Focus()
            Exit Sub
        End If

        ' Either an accommodation name or a street address is enough.
        If txtAccommodation.Text.Trim = "" And txtAddress.Text.Trim = "" Then
            MsgBox("A pick-up address has not been entered!", MsgBoxStyle.Exclamation)
            txtAccommodation.Focus()
            Exit Sub
        End If

        If txtSuburb.Text.Trim = "" Then
            MsgBox("A pick-up suburb has not been entered!", MsgBoxStyle.Exclamation)
            txtSuburb.Focus()
            Exit Sub
        End If

        ' The time is tidied first so the checks below see the formatted text.
        General.formatTime(txtPickupTime)
        If txtPickupTime.Text = "" Then
            MsgBox("A pick-up time has not been entered!", MsgBoxStyle.Exclamation)
            txtPickupTime.Focus()
            Exit Sub
        End If
        ' The time needs exactly five characters that also pass IsDate. "09:30" passes, while
        ' "25:00" fails IsDate.
        If txtPickupTime.Text.Length <> 5 Or IsDate(txtPickupTime.Text) = False Then
            MsgBox("An invalid pick-up time has been entered!" & vbCr & "Times must be entered in HH:MM format.", MsgBoxStyle.Exclamation)
            txtPickupTime.Focus()
            Exit Sub
        End If

        If chkNoLuggage.Checked = False Then
            ' Unless No luggage is ticked, at least one of the four luggage counts must be filled
            ' in, and a 0 counts as filled.
            If txtLuggageOversize.Text = "" And txtLuggageLarge.Text = "" And txtLuggageMedium.Text = "" And txtLuggageSmall.Text = "" Then
                MsgBox("Luggage details have not been entered!", MsgBoxStyle.Exclamation)
                txtLuggageLarge.Focus()
                Exit Sub
            End If
        End If

        ' Every infant needs a seat, and the counts may have changed since the seats were chosen.
        If countOf(txtInfants) > 0 And infant06Seat + infant64Seat <> countOf(txtInfants) Then
            ' With 2 infants, one 0-6 month seat and no 6 month-4 year seat, this check fails and
            ' reopens the seat choice, and cancelling it stops the save.
            MsgBox("The infant seats have not been selected for the infants recorded!", MsgBoxStyle.Exclamation)
            If Not chooseSeats() Then Exit Sub
        End If
        ' With no infants, any infant seats left from the booking or from an earlier choice are
        ' dropped before sending.
        If countOf(txtInfants) = 0 Then
            infant06Seat = 0
            infant64Seat = 0
        End If
        ' There may be fewer child seats than children but not more, so 2 seats for 1 child
        ' reopens the seat choice.
        If children47Seat > countOf(txtChildren) Then
            MsgBox("The number of child seats selected is greater than the children recorded!", MsgBoxStyle.Exclamation)
            If Not chooseSeats() Then Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        ' Numbers and IDs go as typed. The free-text fields have & changed to |, and the comments
        ' also have line breaks turned into spaces.
        Dim extra As String = "&SubAction=GCDepartureProcess"
        extra = extra & "&BookingNumber=" & remoteID
        extra = extra & "&ServiceID=" & serviceID
        extra = extra & "&TripID=" & tripID
        extra = extra & "&PartyName=" & meetAndGreet
        extra = extra & "&Adults=" & txtAdults.Text
        extra = extra & "&Children=" & txtChildren.Text
        extra = extra & "&Infants=" & txtInfants.Text
        extra = extra & "&Accommodation=" & txtAccommodation.Text.Trim.Replace("&", "|")
        extra = extra & "&Address=" & txtAddress.Text.Trim.Replace("&", "|")
        extra = extra & "&Suburb=" & txtSuburb.Text.Trim.Replace("&", "|")
        extra = extra & "&PickupTime=" & txtPickupTime.Text
        extra = extra & "&LuggageOversize=" & txtLuggageOversize.Text
        extra = extra & "&LuggageLarge=" & txtLuggageLarge.Text
        extra = extra & "&LuggageMedium=" & txtLuggageMedium.Text
        extra = extra & "&LuggageSmall=" & txtLuggageSmall.Text
        extra = extra & "&Infant06Seat=" & infant06Seat.ToString
        extra = extra & "&Infant64Seat=" & infant64Seat.ToString
        extra = extra & "&Children47Seat=" & children47Seat.ToString
        extra = extra & "&Comments=" & txtPassengerComments.Text.Trim.Replace("&", "|").Replace(vbCrLf, " ")

        Dim myWeb As New Web
        myWeb.Action = "Prebook"
        myWeb.ExtraArgs = extra
        myWeb.ConnectToWebServer()

        ' On failure the dialog stays open with the entered data so staff can retry.
        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            myWeb = Nothing
            Exit Sub
        End If

        myWeb = Nothing
        Me.Cursor = Cursors.Default
        ' OK tells the caller that the departure was accepted, while Cancel closes without setting
        ' it.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

End Class
