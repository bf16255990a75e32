' Sends a reservation confirmation email through a background request, works out booking
' description text, and sets up a blank booking fetched from the web server. The confirmation
' click handler checks the form, may save first, and then builds a percent-encoded query string.
' It hands that string to the `thread` worker, whose DoWork makes the web call off the UI thread.
' RunWorkerCompleted then reads the outcome on the form's thread and updates the confirmation
' label. newBooking instead calls the server directly, splits its line-feed-separated reply, and
' fills the lookup combo boxes, raising `loadFares` only around selected programmatic selections.
Imports System.ComponentModel
Imports TABS.General
Imports System.Security.Permissions

Partial Public Class frmReservation
    Inherits System.Windows.Forms.Form

#Region "Variables"

#End Region

#Region "Form Methods"

    'Sends a confirmation email to the email
    'address entered in the relevant box
    Private Sub cmdEmailConfirmation_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdEmailConfirmation.Click
        'Validation
        If txtEmail.Text.Trim = "" Then
            ' Checks run in order and the first failure shows its message and ends the click; the
            ' amount is not trimmed, so an amount of only spaces counts as entered.
            MsgBox("An email address for this reservation has not been entered!", MsgBoxStyle.Exclamation, Nothing)
        ElseIf txtAmount.Text = "" Then
            MsgBox("An invoice amount has not been specified!", MsgBoxStyle.Exclamation, Nothing)
        ElseIf txtMeetAndGreet.Text.Trim = "" Then
            MsgBox("A meet and greet name has not been specified!", MsgBoxStyle.Exclamation, Nothing)
        Else
            ' For SNMT and MNMT a seniors count alone passes the passenger check; every other
            ' journey type needs an adult or child count, because seniors are not tested there.
            Select Case myJourneyType
                Case JourneyType.SNMT, JourneyType.MNMT
                    If txtAdults.Text = "" And txtChildren.Text = "" And txtSeniors.Text = "" Then
                        MsgBox("Passenger numbers have not been specified!", MsgBoxStyle.Exclamation, Nothing)
                        Exit Sub
                    End If
                Case Else
                    If txtAdults.Text = "" And txtChildren.Text = "" Then
                        MsgBox("Passenger numbers have not been specified!", MsgBoxStyle.Exclamation, Nothing)
                        Exit Sub
                    End If
            End Select
            Select Case myJourneyType
                ' For these six types the booking is saved before anything is sent; `needsSaving`
                ' is forced on so `saveBooking` runs, and a failed save ends the click. This save
                ' happens before the payment-status check, so it can succeed even when that check
                ' then stops the email.
                Case JourneyType.JalnoniaConnectSingleGoldCoast, JourneyType.JalnoniaConnectReturnGoldCoast, _
                     JourneyType.SingleETicketToAirport, JourneyType.SingleETicketFromAirport, _
                     JourneyType.ReturnETicketFromAirport, JourneyType.ReturnETicketToAirport
                    'Needs to save first, because station and stuff has data in it
                    needsSaving = True
                    If Not saveBooking() Then
                        Exit Sub
                    End If
            End Select
            'Payment status valodation
            If rbPaid.Checked = False And rbUnpaid.Checked = False And rbCancelled.Checked = False _
            And rbInvoiced.Checked = False And rbNotApplicable.Checked = False And rbReconciled.Checked = False _
            And rbRefunded.Checked = False Then
                ' At least one of the seven payment-status radio buttons must be checked before
                ' any request is sent.
                MsgBox("A payment status for this reservation has not been selected!", MsgBoxStyle.Exclamation, Nothing)
            Else
                'Contact webserver with the confirmation email request
                Dim myArgs As String

                'Set up web query arguments
                myArgs = "&SubAction=ResConfirmation"
                ' Each value is percent-encoded so an ampersand, equals sign or space typed into a
                ' field cannot break the query into extra arguments; only the journey type, an
                ' enum name, is appended unencoded.
                myArgs &= "&BookingNumber=" & System.Uri.EscapeDataString(labNumber.Text)
                myArgs &= "&Fare=" & System.Uri.EscapeDataString(txtAmount.Text)
                myArgs &= "&Email=" & System.Uri.EscapeDataString(txtEmail.Text.Trim)
                ' In the party name, accommodation and address fields, ampersands are swapped for
                ' "|" before encoding, so the server receives "|" where the user typed "&".
                myArgs &= "&PartyName=" & System.Uri.EscapeDataString(txtMeetAndGreet.Text.Trim.Replace("&", "|"))
                myArgs &= "&JourneyType=" & myJourneyType.ToString
                myArgs &= "&Adults=" & System.Uri.EscapeDataString(txtAdults.Text)
                myArgs &= "&Children=" & System.Uri.EscapeDataString(txtChildren.Text)
                myArgs &= "&Concession=" & System.Uri.EscapeDataString(txtSeniors.Text)
                myArgs &= "&Infants=" & System.Uri.EscapeDataString(txtInfants.Text)
                myArgs &= "&TravelDate1=" & System.Uri.EscapeDataString(txtTravelDate1.Text) & "&TravelDate2=" & System.Uri.EscapeDataString(txtTravelDate2.Text)
                myArgs &= "&Terminal1=" & System.Uri.EscapeDataString(comTerminal1.Text) & "&Terminal2=" & System.Uri.EscapeDataString(comTerminal2.Text)
                myArgs &= "&Accommodation1=" & System.Uri.EscapeDataString(comAccommodation1.Text.Replace("&", "|"))
                myArgs &= "&Address1=" & System.Uri.EscapeDataString(txtAddress1.Text.Trim.Replace("&", "|"))
                myArgs &= "&Address2=" & System.Uri.EscapeDataString(txtAddress2.Text.Trim.Replace("&", "|"))
                myArgs &= "&Suburb1=" & System.Uri.EscapeDataString(comSuburb1.Text)
                myArgs &= "&Accommodation2=" & System.Uri.EscapeDataString(comAccommodation2.Text.Replace("&", "|"))
                myArgs &= "&Address3=" & System.Uri.EscapeDataString(txtAddress3.Text.Trim.Replace("&", "|"))
                myArgs &= "&Address4=" & System.Uri.EscapeDataString(txtAddress4.Text.Trim.Replace("&", "|"))
                myArgs &= "&Suburb2=" & System.Uri.EscapeDataString(comSuburb2.Text)
                myArgs &= "&FlightNumber1=" & System.Uri.EscapeDataString(txtFlightNumber1.Text) & "&FlightNumber2=" & System.Uri.EscapeDataString(txtFlightNumber2.Text)
                myArgs &= "&FlightTime1=" & System.Uri.EscapeDataString(txtFlightTime1.Text) & "&FlightTime2=" & System.Uri.EscapeDataString(txtFlightTime2.Text)
                myArgs &= "&Station=" & System.Uri.EscapeDataString(comStation.Text)

                ' The worker must be idle here. RunWorkerAsync throws InvalidOperationException
                ' while an earlier confirmation request is still running, so such a click does nothing.
                If thread.IsBusy Then
                    Exit Sub
                End If
                ' The argument string becomes `e.Argument` in DoWork on a worker thread, and this
                ' handler returns at once without waiting for the reply.
                thread.RunWorkerAsync(myArgs)

                ' The wait cursor and progress bar stay on until RunWorkerCompleted resets them.
                Cursor = Cursors.WaitCursor
                frmMain.startProgressBar("Emailing reservation confirmation. Please wait...")
            End If
        End If
    End Sub

    'Multithreading method for sending the email confirmation
    Private Sub thread_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork
        'Send request to web server (via a separate thread to keep forms responsive)
        Dim parameters As String = e.Argument
        ' DoWork runs off the UI thread, so it touches no controls and passes everything back
        ' through `e.Result`.
        Dim myWeb As New Web

        'Action to perform
        myWeb.Action = "Email"
        myWeb.ExtraArgs = parameters

        ' Call web server  routine to send email
        myWeb.ConnectToWebServer()
        Dim returnArray(2) As String
        ' The Boolean result is stored as the text "True" or "False", which is why the completion
        ' handler compares against the string "False".
        returnArray(0) = myWeb.result.ToString
        returnArray(1) = myWeb.serverMessage
        ' The original arguments are returned with the reply so the completion handler can check
        ' which request finished.
        returnArray(2) = parameters
        myWeb = Nothing
        e.Result = returnArray

    End Sub

    'Multithreaded sending of email confirmation completed
    Private Sub thread_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted

        Dim data() As String

        'Set cursor back to normal
        Cursor = Cursors.Default
        ' RunWorkerCompleted runs on the form's thread, so the cursor, progress bar and label can
        ' be updated directly here; the cursor is restored before any message box appears.
        frmMain.stopProgressBar()

        'Get return value
        data = e.Result

        'Result from web server returned
        If data(0) = "False" Then
            ' Element 1 is the server's message, shown as the failure explanation.
            MsgBox(data(1), MsgBoxStyle.Exclamation, Nothing)
        ElseIf InStr(data(2), "SubAction=ResConfirmation") > 0 Then
            ' The label is updated only when the echoed arguments carry the confirmation
            ' sub-action, and it shows the day, month and four-digit year in that order.
            labConEmailConfirmation.Text = "Sent on " & Now.ToString("dd/MM/yyyy")
        End If
    End Sub

#End Region

    ''' <summary>
    ''' Returns a sentence for the first checked service radio button in the order tested, or an
    ''' empty string when none is checked; the rail and e-ticket texts embed whatever station text
    ''' the combo currently holds.
    ''' </summary>
    Private Function returnFormattedProduct() As String

        'Based on the type of service selected,
        'returns text that explains what has
        'been booked. So, if a single Jalnonia
        'connect has been selected, the text
        'will explain that a single Jalnonia
        'connect has been booked from Brisbane
        'Airport.
        Dim returnString As String

        returnString = ""
        If rbACSingle.Checked = True Then
            returnString = "Single Jalnonia Connect from Brisbane Airport to the Gold Coast"
        ElseIf rbGCSingle.Checked = True Then
            returnString = "Single Jalnonia Connect from the Gold Coast to Brisbane Airport"
        ElseIf rbACReturn.Checked = True Then
            returnString = "Return Jalnonia Connect from Brisbane Airport to the Gold Coast"
        ElseIf rbGCReturn.Checked = True Then
            returnString = "Return Jalnonia Connect from the Gold Coast to Brisbane Airport"
        ElseIf rbQRSingle.Checked = True Then
            returnString = "Single suburban rail ticket from the Airport to " & comStation.Text & " station"
        ElseIf rbQRReturn.Checked = True Then
            returnString = "Return suburban rail ticket from the Airport to " & comStation.Text & " station"
        ElseIf rbTTSingle.Checked = True Then
            returnString = "Single Terminal Transfer"
        ElseIf rbTTReturn.Checked = True Then
            returnString = "Return Terminal Transfer"
        ElseIf rbETicketSingleA.Checked = True Then
            returnString = "Single E-Ticket Airport to " & comStation.Text & " station"
        ElseIf rbETicketSingleC.Checked = True Then
            returnString = "Single E-Ticket " & comStation.Text & " to Airport"
        ElseIf rbETicketReturnA.Checked = True Then
            returnString = "Return E-Ticket Airport to " & comStation.Text & " station"
        ElseIf rbETicketReturnC.Checked = True Then
            returnString = "Return E-Ticket " & comStation.Text & " to Airport"
        End If

        returnFormattedProduct = returnString

    End Function

    Private Function returnFormattedPassengers() As String

        Dim adults As String
        Dim children As String
        Dim concessions As String
        Dim infants As String
        Dim returnString As String
        Dim tempString1 As String
        Dim tempString2 As String
        Dim tempString3 As String
        Dim tempString4 As String

        'Determine how many passengers are
        'included in the booking
        'Based on the group of passengers
        'which constitutes the fair amount, 
        'format the text correctly

        'Get details of the passengers
        adults = txtAdults.Text
        children = txtChildren.Text
        concessions = txtSeniors.Text
        infants = txtInfants.Text

        returnString = ""
        tempString1 = "adult"
        tempString2 = "child"
        tempString3 = "concession"
        tempString4 = "infant"

        ' Only the exact text "1" keeps the singular word, so "2" gives "adults" and "01" also
        ' gives "adults"; an empty count keeps the singular word, but that count is left out of
        ' the sentence.
        If adults <> "" And adults <> "1" Then
            tempString1 = "adults"
        End If
        If children <> "" And children <> "1" Then
            tempString2 = "children"
        End If
        If concessions <> "" And concessions <> "1" Then
            tempString3 = "concessions"
        End If
        If infants <> "" And infants <> "1" Then
            tempString4 = "infants"
        End If

        ' Builds the list in the order adults, concessions, children, infants, with commas between
        ' items and "and" before the last. For example, adults "1", concessions "3", infants "1"
        ' gives "1 adult, 3 concessions and 1 infant".
        If infants <> "" Then
            If concessions <> "" Then
                If adults <> "" And children <> "" Then
                    returnString = adults & " " & tempString1 & ", " & concessions & " " & tempString3 & ", " & children & " " & tempString2 & " and " & infants & " " & tempString4
                ElseIf adults <> "" Then
                    returnString = adults & " " & tempString1 & ", " & concessions & " " & tempString3 & " and " & infants & " " & tempString4
                ElseIf children <> "" Then
                    returnString = concessions & " " & tempString3 & ", " & children & " " & tempString2 & " and " & infants & " " & tempString4
                Else
                    returnString = concessions & " " & tempString3 & " and " & infants & " " & tempString4
                End If
            Else
                If adults <> "" And children <> "" Then
                    returnString = adults & " " & tempString1 & ", " & children & " " & tempString2 & " and " & infants & " " & tempString4
                ElseIf adults <> "" Then
                    returnString = adults & " " & tempString1 & " and " & infants & " " & tempString4
                Else
                    ' When there are infants but no adults and no concessions, children are
                    ' assumed to be present, so the sentence names them even if their count is
                    ' blank.
                    returnString = children & " " & tempString2 & " and " & infants & " " & tempString4
                End If
            End If
        Else
            If concessions <> "" Then
                If adults <> "" And children <> "" Then
                    returnString = adults & " " & tempString1 & ", " & concessions & " " & tempString3 & " and " & children & " " & tempString2
                ElseIf adults <> "" Then
                    returnString = adults & " " & tempString1 & " and " & concessions & " " & tempString3
                ElseIf children <> "" Then
                    returnString = concessions & " " & tempString3 & " and " & children & " " & tempString2
                Else
                    returnString = concessions & " " & tempString3
                End If
            Else
                If adults <> "" And children <> "" Then
                    ' With adults "2" and children "1" and nothing else, the result is "2 adults
                    ' and 1 child".
                    returnString = adults & " " & tempString1 & " and " & children & " " & tempString2
                ElseIf adults <> "" Then
                    returnString = adults & " " & tempString1
                Else
                    returnString = children & " " & tempString2
                End If
            End If
        End If
        returnFormattedPassengers = returnString
    End Function

#Region "Action Buttons"

    'Saves the reservation and closes
    'the form
    Private Sub cmdOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' The form stays open when saving fails, so the user can correct the data and retry.
        If saveBooking() = False Then
            Exit Sub
        End If

        ' The reload menu item and `lastReservation` are set before closing, so the closed booking
        ' can be reopened from the main form.
        frmMain.mnuReloadReservation.Enabled = True
        lastReservation = labNumber.Text
        Me.Close()
    End Sub

#End Region

#Region "New Booking Methods"

    'Requests an empty reservation number from the
    'web server, and sets up the form ready for editing
    Private Sub newBooking()
        Dim travelAgents As String
        Dim conferences As String
        Dim stations As String
        Dim accommodation As String
        Dim suburbs As String
        Dim affiliates As String

        travelAgents = ""
        conferences = ""
        stations = ""
        accommodation = ""
        suburbs = ""
        affiliates = ""

        ' Unlike the confirmation email, this call runs on the calling thread, so the form waits
        ' until the server replies.
        Dim myWeb As New Web

        'Action to perform
        myWeb.Action = "Reservations"

        'Setup extra arguments
        myWeb.ExtraArgs = "&ResAction=NewBooking"

        'Call web server
        myWeb.ConnectToWebServer()

        'There is actually no journey type
        'ie this booking is fresh
        myJourneyType = -1

        ' On failure only the message is shown; the number, date and lookup lists are left
        ' unfilled, and `groupTransactions` stays as it was.
        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation, Nothing)
        Else
            'Web call succesful
            'Spilt up data
            Dim data() As String = myWeb.serverMessage.Split(vbLf)
            labNumber.Text = data(0)
            labDate.Text = data(1)
            labMadeBy.Text = data(2)
            travelAgents = data(3)
            conferences = data(4)
            stations = data(5)
            accommodation = data(6)
            suburbs = data(7)
            affiliates = data(8)

            myWeb = Nothing

            'Setup searchable travel agents
            If travelAgents <> "" Then
                ' "None" is added only to the autocomplete source, so the later selection by
                ' IndexOf relies on the server list itself containing "None"; if it does not,
                ' IndexOf returns -1 and the box is left with no selection.
                Dim ta() As String = travelAgents.Split("|")
                comTravelAgent.Items.AddRange(ta)

                Dim taSearch As New AutoCompleteStringCollection
                taSearch.AddRange(ta)
                taSearch.Add("None")
                comTravelAgent.AutoCompleteCustomSource = taSearch
                taSearch = Nothing
            End If

            ' The flag is raised only around this programmatic selection and lowered straight
            ' after, so it is set just for the change events this assignment raises.
            loadFares = True    'Enable loading of fares
            comTravelAgent.SelectedIndex = comTravelAgent.Items.IndexOf("None")
            loadFares = False

            'Setup conferences
            If conferences <> "" Then
                Dim conData() As String = conferences.Split("|")
                comConference.Items.AddRange(conData)
            End If
            ' The conference box follows the same "None" rule, and its selection also runs when
            ' the list is empty, leaving no selection.
            comConference.SelectedIndex = comConference.Items.IndexOf("None")

            'Setup stations
            If stations <> "" Then
                Dim d() As String = stations.Split("|")
                comStation.Items.AddRange(d)
                Dim sSearch As New AutoCompleteStringCollection
                sSearch.AddRange(d)
                comStation.AutoCompleteCustomSource = sSearch
                sSearch = Nothing
                ' The first station is selected and copied to `labConStation`; this happens only
                ' when the server sent stations.
                comStation.SelectedIndex = 0
                labConStation.Text = comStation.Text
            End If

            'Setup a list of the accommodation
            'for quick entry to the text boxes
            If accommodation <> "" Then
                ' Both accommodation boxes get the same items and share one autocomplete source;
                ' "Unknown" and "Private Address" are added only to that source.
                Dim data1() As String = accommodation.Split("|")

                comAccommodation1.Items.AddRange(data1)
                comAccommodation2.Items.AddRange(data1)
                Dim accommodationSearch As New AutoCompleteStringCollection
                accommodationSearch.AddRange(data1)
                accommodationSearch.Add("Unknown")
                accommodationSearch.Add("Private Address")
                comAccommodation1.AutoCompleteCustomSource = accommodationSearch
                comAccommodation2.AutoCompleteCustomSource = accommodationSearch
                accommodationSearch = Nothing
            End If
            ' This runs even when no accommodation list arrived, in which case IndexOf gives -1
            ' and both boxes are left unselected.
            comAccommodation1.SelectedIndex = comAccommodation1.Items.IndexOf("Unknown")
            comAccommodation2.SelectedIndex = comAccommodation2.Items.IndexOf("Unknown")

            'Setup suburbs
            If suburbs <> "" Then
                Dim data1() As String = suburbs.Split("|")
                comSuburb1.Items.AddRange(data1)
                comSuburb2.Items.AddRange(data1)
                ' Both suburb boxes start on the first suburb, and `labConSuburb` mirrors the
                ' pickup suburb.
                comSuburb1.SelectedIndex = 0
                comSuburb2.SelectedIndex = 0
                Dim suburbSearch As New AutoCompleteStringCollection
                suburbSearch.AddRange(data1)
                comSuburb1.AutoCompleteCustomSource = suburbSearch
                comSuburb2.AutoCompleteCustomSource = suburbSearch
                suburbSearch = Nothing
                labConSuburb.Text = comSuburb1.Text
            End If

            'Setup affiliates
            If affiliates <> "" Then
                Dim affiliateData() As String = affiliates.Split("|")
                comAffiliate.Items.AddRange(affiliateData)
                Dim affiliateSearch As New AutoCompleteStringCollection
                affiliateSearch.AddRange(affiliateData)
                affiliateSearch.Add("None")
                comAffiliate.AutoCompleteCustomSource = affiliateSearch
                affiliateSearch = Nothing
            End If

            loadFares = True    'Enable loading of fares
            ' The affiliate box uses the same "None" selection, with fare loading enabled just
            ' around it, as the travel agent box.
            comAffiliate.SelectedIndex = comAffiliate.Items.IndexOf("None")
            loadFares = False

            ' A fresh booking is marked unsaved, and the transactions group is enabled only after
            ' a successful server call.
            needsSaving = True
            groupTransactions.Enabled = True
        End If
    End Sub

#End Region

End Class
