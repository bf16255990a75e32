' Fills the reservation form from an existing booking fetched from the web server. loadBooking
' sends a LoadBooking request for reservationID and splits the reply into line-separated fields
' whose positions are fixed. It first fills the combo boxes and their autocomplete sources from
' pipe-separated lookup lists, so that later fields can be matched against those items. It then
' copies the booking fields into the editing controls and the matching confirmation labels. From
' field 37 on, the fields it reads depend on myJourneyType, which is checked after serviceClicked
' has been called. Finally it shows the payment panel, sets the tree icons and clears needsSaving.
Partial Public Class frmReservation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Expects reservationID to already hold the booking number. If the server call fails it shows
    ''' the server message, resets the cursor and returns before touching any control. Fields 0 to
    ''' 36 are read at the same positions for every booking, while fields 37 onward are read at
    ''' positions chosen by journey type.
    ''' </summary>
    Private Sub loadBooking()

        'This sub will load an existing booking with the booking number already retrieved

        Dim IndexNo As Integer
        Dim TravelAgentList As String = ""
        Dim ConferenceList As String = ""
        Dim PickupList As String = ""
        Dim DropoffList As String = ""
        Dim SuburbList As String = ""
        Dim AffiliateList As String = ""

        'Search the database

        Dim objWeb As New Web
        ' The booking number is concatenated into the query as it stands, so a reservationID of
        ' 1234 sends "&ResAction=LoadBooking&BookingNumber=1234".
        objWeb.Action = "Reservations"
        objWeb.ExtraArgs = "&ResAction=LoadBooking&BookingNumber=" & reservationID
        objWeb.ConnectToWebServer()

        ' A false result means the call failed, and serverMessage then holds the text shown to the
        ' user rather than booking data.
        If Not objWeb.result Then
            MsgBox(objWeb.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim sResponse As String = objWeb.serverMessage
        ' Each line of the reply is one field, and every index into sData below assumes this
        ' order, so adding or removing a field shifts all the positions after it.
        Dim sData() As String = sResponse.Split(vbLf)
        objWeb = Nothing

        labNumber.Text = reservationID

        'Save the active status of the booking

        resActive = sData(0)

        ' "N" marks a cancelled booking. It shows the cancelled banner and picture and locks four
        ' of the payment status buttons, while Refunded, Cancelled and Not Applicable stay
        ' enabled. Any other value reveals the delete button instead.
        If resActive = "N" Then
            labCancelledBooking.Visible = True
            pbCancelledBooking.Visible = True
            rbPaid.Enabled = False
            rbUnpaid.Enabled = False
            rbInvoiced.Enabled = False
            rbReconciled.Enabled = False
        Else
            cmdDelete.Visible = True
        End If

        labDate.Text = sData(1)

        labMadeBy.Text = sData(2)

        ' Fields 3 to 8 are pipe-separated lists held until the combos are filled below; an empty
        ' string means no entries, and the matching combo is then left unfilled.
        TravelAgentList = sData(3)

        'Load the Travel Agent list

        ConferenceList = sData(4)

        'Load the Conference list

        PickupList = sData(5)

        'Load the Airport list

        DropoffList = sData(6)

        'Load the Address list

        SuburbList = sData(7)

        'Load the Suburb list

        AffiliateList = sData(8)

        'Load the Affiliate list

        'run through the list of Conferences, adding each one to the combo

        If ConferenceList <> "" Then

            ' A non-empty list always gives at least one item, so "Expo|Summit" adds two
            ' conferences and "Expo" adds one.
            Dim astrConferenceList() As String = ConferenceList.Split("|")
            comConference.Items.AddRange(astrConferenceList)

        End If

        'run through the list of Travel agents, adding each one to the combo and the auto complete list

        If TravelAgentList <> "" Then

            Dim astrAgentList() As String = TravelAgentList.Split("|")
            comTravelAgent.Items.AddRange(astrAgentList)

            'take a copy to build an autocomplete list seperately

            Dim objAutoCompleteList As New AutoCompleteStringCollection
            ' The autocomplete source also gets "None", which is not a combo item, so "None" can
            ' still be typed and completed. The agent combo is reset to "None" further down.
            objAutoCompleteList.AddRange(astrAgentList)
            objAutoCompleteList.Add("None")
            comTravelAgent.AutoCompleteCustomSource = objAutoCompleteList
            objAutoCompleteList = Nothing

        End If

        'run through the list of affiliates, adding each one to the combo and the auto complete list
        'if there are affiliates, create a custom list of autocomplete text as well

        If AffiliateList <> "" Then

            ' Unlike the travel agent list, an empty affiliate list still goes through the Else
            ' branch, so comAffiliate always ends up with an autocomplete source holding at least
            ' "None".
            Dim astrAffiliateList() As String = AffiliateList.Split("|")
            comAffiliate.Items.AddRange(astrAffiliateList)

            'take a copy to build an autocomplete list seperately

            Dim objAutoCompleteList As New AutoCompleteStringCollection
            objAutoCompleteList.AddRange(astrAffiliateList)
            objAutoCompleteList.Add("None")
            comAffiliate.AutoCompleteCustomSource = objAutoCompleteList
            objAutoCompleteList = Nothing

        Else

            'if there are no affiliates, still need an autocomplete list

            Dim objAutoCompleteList As New AutoCompleteStringCollection
            ' The source holds only "None" when the server sends no affiliates.
            objAutoCompleteList.Add("None")
            comAffiliate.AutoCompleteCustomSource = objAutoCompleteList
            objAutoCompleteList = Nothing

        End If

        'run through the list of Pickups, adding each one to the combo Box and the auto complete list

        If PickupList <> "" Then

            ' One pickup list feeds both accommodation combos, so the forward and return legs
            ' offer the same choices.
            Dim astrPickupList() As String = PickupList.Split("|")
            comAccommodation1.Items.AddRange(astrPickupList)
            comAccommodation2.Items.AddRange(astrPickupList)

            'take a copy to build an autocomplete list seperately

            Dim objAutoCompleteList As New AutoCompleteStringCollection
            objAutoCompleteList.AddRange(astrPickupList)
            ' "Unknown" and "Private Address" are completion words only and are not added to the
            ' Items of either combo.
            objAutoCompleteList.Add("Unknown")
            objAutoCompleteList.Add("Private Address")
            ' The same collection object is assigned to both combos, so both share one
            ' autocomplete source.
            comAccommodation1.AutoCompleteCustomSource = objAutoCompleteList
            comAccommodation2.AutoCompleteCustomSource = objAutoCompleteList
            objAutoCompleteList = Nothing

            'Default to the first pickup

            comAccommodation1.SelectedIndex = 0
            ' Both accommodation combos start on the first pickup, and setGoldCoast may change
            ' them later for the journeys that call it.
            comAccommodation2.SelectedIndex = 0

        End If

        'run through the list of Stations, adding each one to the combo Box and the auto complete list

        If DropoffList <> "" Then

            ' Stations get no extra completion words, so the autocomplete source matches the Items
            ' exactly.
            Dim astrDropoffList() As String = DropoffList.Split("|")
            comStation.Items.AddRange(astrDropoffList)

            'Take a copy to build an autocomplete list seperately

            Dim objAutoCompleteList As New AutoCompleteStringCollection
            objAutoCompleteList.AddRange(astrDropoffList)
            comStation.AutoCompleteCustomSource = objAutoCompleteList
            objAutoCompleteList = Nothing

            'Default to the first station

            comStation.SelectedIndex = 0

        End If

        'run through the list of Suburbs, adding each one to the combo Boxes and the auto complete list

        If SuburbList <> "" Then

            Dim astrSuburbList() As String = SuburbList.Split("|")
            ' Both suburb combos share one list and, below, one autocomplete collection, just as
            ' the accommodation combos do.
            comSuburb1.Items.AddRange(astrSuburbList)
            comSuburb2.Items.AddRange(astrSuburbList)

            'Take a copy to build an autocomplete list seperately

            Dim objAutoCompleteList As New AutoCompleteStringCollection
            objAutoCompleteList.AddRange(astrSuburbList)
            comSuburb1.AutoCompleteCustomSource = objAutoCompleteList
            comSuburb2.AutoCompleteCustomSource = objAutoCompleteList
            objAutoCompleteList = Nothing

            'Defualt to the first suburb

            comSuburb1.SelectedIndex = 0
            ' This default stands until setSuburb is called for that leg in the journey section.
            comSuburb2.SelectedIndex = 0

        End If

        'Load the Conference

        Dim strConference As String = "None"

        ' Field 9 is the booking's conference, and an empty value keeps "None". If no item is
        ' "None", IndexOf returns -1 and the combo ends up with no selection.
        If sData(9) <> "" Then

            strConference = sData(9)

            'run through the combo box to see if the conference exists

            Dim inti As Integer
            Dim blnExists As Boolean = False

            ' The match is on exact, case-sensitive text, so "Expo" and "expo" count as different
            ' conferences and the second would be added.
            For inti = 0 To comConference.Items.Count - 1

                If comConference.Items(inti).ToString = strConference Then

                    blnExists = True

                    Exit For

                End If

            Next

            'if the conference is not on the list, add it now

            If blnExists = False Then

                ' A conference the server no longer lists is still added, so the booking's own
                ' value can be selected and shown.
                comConference.Items.Add(strConference)

            End If

        End If

        'Set the text in the combo

        comConference.SelectedIndex = comConference.Items.IndexOf(strConference)
        ' The label copies the combo text after the selection is made, so it shows exactly what
        ' was selected.
        labConConference.Text = comConference.Text

        'Set the cancel comments

        txtCancellationComments.Text = sData(10)

        ' Field 11 is when the confirmation email was sent, and when it is empty the label is left
        ' unchanged.
        If sData(11) <> "" Then

            labConEmailConfirmation.Text = "Sent on " & sData(11)

        End If

        'Load the Travel Agent and the Affiliate

        loadFares = True

        ' These two resets are the only lines that run while loadFares is True, because the flag
        ' is cleared straight after them.
        comTravelAgent.Text = "None"
        comAffiliate.Text = "None"

        loadFares = False

        ' The label stays "None" when field 13 is empty or when no branch below sets a name.
        labConTravelAgent.Text = "None"

        ' Field 13 holds one name. It is looked up first in the travel agents and then in the
        ' affiliates, and the first match gets the combo text and one fare lookup. For example, a
        ' name found only among affiliates sets comAffiliate while comTravelAgent stays "None".
        If sData(13) <> "" Then

            Dim strTravelAgent As String = sData(13)

            'run through the combo box to see if the travel agent exists

            Dim inti As Integer
            Dim blnExists As Boolean = False

            For inti = 0 To comTravelAgent.Items.Count - 1

                If comTravelAgent.Items(inti).ToString = strTravelAgent Then

                    blnExists = True

                    comTravelAgent.Text = strTravelAgent
                    ' An ampersand in a Label marks a mnemonic, so it is doubled to show
                    ' literally; for example "Smith & Co" becomes "Smith && Co".
                    labConTravelAgent.Text = strTravelAgent.Replace("&", "&&")
                    retrieveFares()

                    Exit For

                End If

            Next

            'try it on Affiliates

            If blnExists = False Then

                For inti = 0 To comAffiliate.Items.Count - 1

                    If comAffiliate.Items(inti).ToString = strTravelAgent Then

                        blnExists = True

                        comAffiliate.Text = strTravelAgent
                        labConTravelAgent.Text = strTravelAgent.Replace("&", "&&")
                        retrieveFares()

                        Exit For

                    End If

                Next

            End If

            'if the travel agent is not on the list, add it now

            If blnExists = False Then

                ' A name found in neither list is always added to the travel agents, never to the
                ' affiliates.
                comTravelAgent.Items.Add(strTravelAgent)
                comTravelAgent.Text = strTravelAgent
                labConTravelAgent.Text = strTravelAgent.Replace("&", "&&")
                retrieveFares()

            End If

        Else

            'Still may need to retrieve the fares

            retrieveFares()

        End If

        ' Field 14 is a payment method code whose combo position is not in code order; for example
        ' "0" selects index 2 and "2" selects index 5. Any other value leaves the selection
        ' unchanged.
        Select Case sData(14)

            Case "0"
                comMethod.SelectedIndex = 2
            Case "1"
                comMethod.SelectedIndex = 0
            Case "2"
                comMethod.SelectedIndex = 5
            Case "3"
                comMethod.SelectedIndex = 1
            Case "4"
                comMethod.SelectedIndex = 4
            Case "5"
                comMethod.SelectedIndex = 3

        End Select

        ' Field 15 is the service code. Codes 4 to 7, 10 to 14, 17 to 22 and 30 go to oldService
        ' instead of a radio button, and codes 23 to 29 or any other value match no case.
        Select Case sData(15)

            Case "0" : rbACSingle.Checked = True
            Case "1" : rbGCSingle.Checked = True
            Case "2" : rbACReturn.Checked = True
            Case "3" : rbGCReturn.Checked = True
            Case "4", "5", "6", "7" : oldService()
            Case "8" : rbQRSingle.Checked = True
            Case "9" : rbQRReturn.Checked = True
            Case "10", "11", "12", "13", "14" : oldService()
            Case "15" : rbTTSingle.Checked = True
            Case "16" : rbTTReturn.Checked = True
            Case "17", "18", "19", "20", "21", "22" : oldService()
            Case "30" : oldService()
            Case "31" : rbETicketSingleA.Checked = True
            Case "32" : rbETicketSingleC.Checked = True
            Case "33" : rbETicketReturnA.Checked = True
            Case "34" : rbETicketReturnC.Checked = True

        End Select

        ' The same code is passed on as an integer whatever case matched above, and CInt throws if
        ' field 15 is empty or not numeric.
        Call serviceClicked(CInt(sData(15)))

        ' Each of fields 16 to 21 is written both to its edit box and to its confirmation label,
        ' so the two start out identical.
        txtVoucher.Text = sData(16)
        labConVoucherNumber.Text = sData(16)

        txtMeetAndGreet.Text = sData(17)
        ' Only the meet-and-greet label doubles ampersands among these, because free text there
        ' may contain "&".
        labConMeetAndGreet.Text = sData(17).Replace("&", "&&")

        txtAdults.Text = sData(18)
        labConNumberAdults.Text = sData(18)

        txtChildren.Text = sData(19)
        labConNumberChildren.Text = sData(19)

        txtSeniors.Text = sData(20)
        ' Field 20 goes to the seniors box but to the concession label, so the two name the same
        ' count.
        labConNumberConcession.Text = sData(20)

        txtInfants.Text = sData(21)
        labConNumberInfants.Text = sData(21)

        txtPhone.Text = sData(22)
        txtMobile.Text = sData(23)
        txtEmail.Text = sData(24)
        txtPassengerComments.Text = sData(25)

        ' serviceID and the two trip IDs are kept in form fields and are not shown on screen.
        serviceID = sData(26)

        trip1ID = sData(27)
        trip2ID = sData(28)

        ' The paid flags for each leg are held until the end, when a "Y" locks the fields of that
        ' leg.
        Dim strTrip1Paid As String = sData(29)
        Dim strTrip2Paid As String = sData(30)

        'Load the travellers array

        If sData(31) <> "" Then

            ' Field 31 is read as pairs of entries, which is why the loop uses Step 2. For
            ' example, "Ann|Adult|Bob|Child" gives two rows, Ann as Adult and Bob as Child. The
            ' list must hold an even number of entries, or inti + 1 reads past the end.
            Dim strNames() As String = sData(31).Split("|")

            Dim inti As Integer = 0
            Dim lviItem As ListViewItem = Nothing

            For inti = 0 To strNames.GetUpperBound(0) Step 2

                ' When the second entry of a pair is not one of the three passenger types, the
                ' pair is treated as first name and surname.
                If strNames(inti + 1) = "Adult" Or strNames(inti + 1) = "Child" Or strNames(inti + 1) = "Concession" Then

                    lviItem = lvPassengers.Items.Add(strNames(inti))
                    lviItem.SubItems.Add(strNames(inti + 1))

                Else

                    'this is the old style  - an array of first names followed by surnames

                    lviItem = lvPassengers.Items.Add(strNames(inti) & " " & strNames(inti + 1))
                    ' Rows in the old style always default to Adult, since they carry no type.
                    lviItem.SubItems.Add("Adult")

                End If

            Next

        End If

        ' These defaults hold for every status, and the cases below only change them; for example
        ' only "2" turns the invoice and email buttons back on.
        cmdInvoice.Enabled = False
        cmdEmail.Enabled = False

        groupCreditCard.Enabled = True

        ' Field 32 is the payment status. Status "2" alone sets invoiceGenerated, statuses "2" and
        ' "3" disable the transactions group, and statuses "2" to "5" disable the credit card
        ' group. Any other value leaves only the defaults above.
        Select Case sData(32)

            Case "0"
                rbPaid.Checked = True
                labConPaymentStatus.Text = "Paid"
            Case "1"
                rbUnpaid.Checked = True
                labConPaymentStatus.Text = "Unpaid"
            Case "2"
                rbInvoiced.Checked = True
                cmdInvoice.Enabled = True
                cmdEmail.Enabled = True
                groupCreditCard.Enabled = False
                invoiceGenerated = True
                labConPaymentStatus.Text = "Invoiced"
                groupTransactions.Enabled = False
            Case "3"
                rbReconciled.Checked = True
                groupCreditCard.Enabled = False
                labConPaymentStatus.Text = "Reconciled"
                groupTransactions.Enabled = False
            Case "4"
                rbRefunded.Checked = True
                groupCreditCard.Enabled = False
                labConPaymentStatus.Text = "Refunded"
            Case "5"
                rbCancelled.Checked = True
                groupCreditCard.Enabled = False
                labConPaymentStatus.Text = "Cancelled"
            Case "6"
                rbNotApplicable.Checked = True
                labConPaymentStatus.Text = "Not Applicable"

        End Select

        ' Fields 34 to 36 are the amounts, and they are read only after the journey fields and the
        ' fare lookup.
        txtPaymentComments.Text = sData(33)

        ' Each journey type has its own layout from field 37, so the history and transactions
        ' fields move around; for example they sit at 45 and 46 for a single Connect journey but
        ' at 53 and 54 for a return one.
        Select Case myJourneyType

            Case JourneyType.JalnoniaConnectSingleAirport, JourneyType.JalnoniaConnectSingleGoldCoast

                txtTravelDate1.Text = sData(37)
                txtFlightNumber1.Text = sData(39)
                txtFlightTime1.Text = sData(40)

                ' Only "I" changes the terminal, to index 1, and any other value leaves
                ' comTerminal1 as it was.
                If sData(38) = "I" Then

                    comTerminal1.SelectedIndex = 1

                End If

                ' A single Connect journey has one address, so fields 41 to 44 are written to both
                ' address sets and both legs end up identical.
                setGoldCoast(sData(41), 1)

                txtAddress1.Text = sData(42)
                txtAddress2.Text = sData(43)

                setSuburb(sData(44), 1)

                setGoldCoast(sData(41), 2)

                txtAddress3.Text = sData(42)
                txtAddress4.Text = sData(43)

                setSuburb(sData(44), 2)

                comStation.SelectedIndex = 0
                ' The confirmation label takes the text box value after it is filled, not the raw
                ' field.
                labConStreetAddress.Text = txtAddress1.Text.Replace("&", "&&")

                loadHistory(sData(45))

                loadTransactions(sData(46))

            Case JourneyType.JalnoniaConnectReturnAirport, JourneyType.JalnoniaConnectReturnGoldCoast, _
                 JourneyType.SmartPass3Day, JourneyType.SmartPass5Day, JourneyType.SmartPass7Day, JourneyType.SmartPass10Day, JourneyType.SmartPass14Day, _
                 JourneyType.FunPass3Day, JourneyType.FunPass5Day, JourneyType.FunPass7Day, JourneyType.FunPass10Day, JourneyType.FunPass14Day

                txtTravelDate1.Text = sData(37)
                txtFlightNumber1.Text = sData(39)
                txtFlightTime1.Text = sData(40)

                If sData(38) = "I" Then

                    comTerminal1.SelectedIndex = 1

                End If

                setGoldCoast(sData(41), 1)

                txtAddress1.Text = sData(42)
                txtAddress2.Text = sData(43)

                setSuburb(sData(44), 1)

                txtTravelDate2.Text = sData(45)
                txtFlightNumber2.Text = sData(47)
                txtFlightTime2.Text = sData(48)

                ' In this case alone, the second terminal is set either way: "D" selects index 0
                ' and any other value selects index 1.
                If sData(46) = "D" Then

                    comTerminal2.SelectedIndex = 0

                Else

                    comTerminal2.SelectedIndex = 1

                End If

                setGoldCoast(sData(49), 2)

                txtAddress3.Text = sData(50)
                txtAddress4.Text = sData(51)

                setSuburb(sData(52), 2)

                comStation.SelectedIndex = 0
                labConStreetAddress.Text = txtAddress1.Text.Replace("&", "&&")

                loadHistory(sData(53))

                loadTransactions(sData(54))

                ' If any one of the four pairs differs, the checkbox is cleared. If all four
                ' match, it is left as it was.
                If comAccommodation1.Text <> comAccommodation2.Text Or _
                   txtAddress1.Text <> txtAddress3.Text Or _
                   txtAddress2.Text <> txtAddress4.Text Or _
                   comSuburb1.Text <> comSuburb2.Text Then

                    'this is not using the same accommodation in both directions

                    chkUseSameAddress.Checked = False

                End If

            ' The direct single layout puts history and transactions at 46 and 47, one position
            ' later than the Connect single layout, although the address fields are at the same
            ' positions.
            Case JourneyType.JalnoniaDirectSingleAirport, JourneyType.JalnoniaDirectSingleGoldCoast

                txtTravelDate1.Text = sData(37)

                If sData(38) = "I" Then

                    comTerminal1.SelectedIndex = 1

                End If

                txtFlightNumber1.Text = sData(39)
                txtFlightTime1.Text = sData(40)

                setGoldCoast(sData(41), 1)

                txtAddress1.Text = sData(42)
                txtAddress2.Text = sData(43)

                setSuburb(sData(44), 1)

                setGoldCoast(sData(41), 2)

                txtAddress3.Text = sData(42)
                txtAddress4.Text = sData(43)

                setSuburb(sData(44), 2)

                labConStreetAddress.Text = txtAddress1.Text.Replace("&", "&&")

                comStation.SelectedIndex = 0

                loadHistory(sData(46))

                loadTransactions(sData(47))

            ' The return leg starts at field 46, address set 2 is at 50 to 53, and history and
            ' transactions are at 55 and 56.
            Case JourneyType.JalnoniaDirectReturnAirport, JourneyType.JalnoniaDirectReturnGoldCoast

                txtTravelDate1.Text = sData(37)

                If sData(38) = "I" Then

                    comTerminal1.SelectedIndex = 1

                End If

                txtFlightNumber1.Text = sData(39)
                txtFlightTime1.Text = sData(40)

                setGoldCoast(sData(41), 1)

                txtAddress1.Text = sData(42)
                txtAddress2.Text = sData(43)

                setSuburb(sData(44), 1)

                txtTravelDate2.Text = sData(46)

                If sData(47) = "I" Then

                    comTerminal2.SelectedIndex = 1

                End If

                txtFlightNumber2.Text = sData(48)
                txtFlightTime2.Text = sData(49)

                setGoldCoast(sData(50), 2)

                txtAddress3.Text = sData(51)
                txtAddress4.Text = sData(52)

                setSuburb(sData(53), 2)

                labConStreetAddress.Text = txtAddress1.Text.Replace("&", "&&")

                comStation.SelectedIndex = 0

                loadHistory(sData(55))

                loadTransactions(sData(56))

            Case JourneyType.QRSingle

                txtTravelDate1.Text = sData(37)

                If sData(38) = "I" Then

                    comTerminal1.SelectedIndex = 1

                End If

                txtFlightNumber1.Text = sData(39)
                txtFlightTime1.Text = sData(40)

                ' The station is matched by exact text, and a name that is not in the list gives
                ' -1, which leaves the combo and its label without a station.
                comStation.SelectedIndex = comStation.Items.IndexOf(sData(41))
                labConStation.Text = comStation.Text

                loadHistory(sData(42))

                loadTransactions(sData(43))

            ' The station sits at 41, between the two legs, so the return flight fields start at
            ' 42.
            Case JourneyType.QRReturn

                txtTravelDate1.Text = sData(37)

                If sData(38) = "I" Then

                    comTerminal1.SelectedIndex = 1

                End If

                txtFlightNumber1.Text = sData(39)
                txtFlightTime1.Text = sData(40)

                txtTravelDate2.Text = sData(42)

                If sData(43) = "I" Then

                    comTerminal2.SelectedIndex = 1

                End If

                txtFlightNumber2.Text = sData(44)
                txtFlightTime2.Text = sData(45)

                comStation.SelectedIndex = comStation.Items.IndexOf(sData(41))
                labConStation.Text = comStation.Text

                loadHistory(sData(47))

                loadTransactions(sData(48))

            ' E-ticket journeys carry no flight or terminal fields, so the station follows the
            ' date directly at 38.
            Case JourneyType.ETicketSingleAirport, JourneyType.ETicketSingleCity

                txtTravelDate1.Text = sData(37)
                comStation.SelectedIndex = comStation.Items.IndexOf(sData(38))
                labConStation.Text = comStation.Text

                loadHistory(sData(39))

                loadTransactions(sData(40))

            ' The return date is at 39, and history and transactions are at 41 and 42.
            Case JourneyType.ETicketReturnAirport, JourneyType.ETicketReturnCity

                txtTravelDate1.Text = sData(37)
                comStation.SelectedIndex = comStation.Items.IndexOf(sData(38))
                labConStation.Text = comStation.Text

                txtTravelDate2.Text = sData(39)

                loadHistory(sData(41))

                loadTransactions(sData(42))

            ' The station is always forced to the first entry, since this layout carries no
            ' station field.
            Case JourneyType.TerminalTransferSingle

                txtTravelDate1.Text = sData(37)

                If sData(38) = "I" Then

                    comTerminal1.SelectedIndex = 1

                End If

                txtFlightNumber1.Text = sData(39)
                txtFlightTime1.Text = sData(40)

                comStation.SelectedIndex = 0

                loadHistory(sData(41))

                loadTransactions(sData(42))

            ' Both journey types share one two-leg layout in fields 37 to 46.
            Case JourneyType.TerminalTransferReturn, JourneyType.BrisbanePass

                txtTravelDate1.Text = sData(37)

                If sData(38) = "I" Then

                    comTerminal1.SelectedIndex = 1

                End If

                txtFlightNumber1.Text = sData(39)
                txtFlightTime1.Text = sData(40)

                txtTravelDate2.Text = sData(41)

                If sData(42) = "I" Then

                    comTerminal2.SelectedIndex = 1

                End If

                txtFlightNumber2.Text = sData(43)
                txtFlightTime2.Text = sData(44)

                comStation.SelectedIndex = 0

                loadHistory(sData(45))

                loadTransactions(sData(46))

            ' This journey type reads only one leg, in fields 37 to 42.
            Case JourneyType.ToowoombaPass

                txtTravelDate1.Text = sData(37)

                If sData(38) = "I" Then

                    comTerminal1.SelectedIndex = 1

                End If

                txtFlightNumber1.Text = sData(39)
                txtFlightTime1.Text = sData(40)

                comStation.SelectedIndex = 0

                loadHistory(sData(41))

                loadTransactions(sData(42))

        End Select

        ' The labels are copied after the Select Case, so they show whatever the matched case
        ' left. For single journeys the return date and terminal keep their earlier contents.
        labConForwardDate.Text = txtTravelDate1.Text
        labConReturnDate.Text = txtTravelDate2.Text
        labConForwardTerminal.Text = comTerminal1.Text
        labConReturnTerminal.Text = comTerminal2.Text

        'Compute the discount

        retrieveFares()

        ' make the text appear more readable

        txtAmount.Text = CDbl(sData(34)).ToString("0.00")
        ' These amounts are written after retrieveFares, so they are the last values these
        ' controls get here. Nett is field 34 minus field 36, so 120 and 15.5 give "104.50". CDbl
        ' throws if any of these fields is empty or not numeric.
        labCalculatedFare.Text = "$ " & CDbl(sData(35)).ToString("0.00")
        txtNett.Text = (CDbl(sData(34)) - CDbl(sData(36))).ToString("0.00")
        labConFareAmount.Text = "$ " & txtAmount.Text & " / $ " & txtNett.Text

        ' The travel type picks the Confirmation node icon; City types share 2 and 3 with the Gold
        ' Coast types, and any other type leaves IndexNo at its default of 0.
        Select Case myTravelType

            Case TravelType.AirportSingle
                IndexNo = 0
            Case TravelType.AirportReturn
                IndexNo = 1
            Case TravelType.GoldCoastSingle
                IndexNo = 2
            Case TravelType.GoldCoastReturn
                IndexNo = 3
            Case TravelType.CitySingle
                IndexNo = 2
            Case TravelType.CityReturn
                IndexNo = 3

        End Select

        cmdBack.Enabled = True

        'if the service was taken, disable the relevant fields

        If strTrip1Paid = "Y" Then

            ' guiQuareLiaFirst runs only when trip 1 is flagged "Y", and any other value leaves
            ' its fields editable.
            Call guiQuareLiaFirst()

        End If

        If strTrip2Paid = "Y" Then

            Call guiQuareLiaReturn()

        End If

        ' Once either leg is paid, saving and sending the confirmation email are turned off, even
        ' if the other leg is still unpaid.
        If strTrip1Paid = "Y" Or strTrip2Paid = "Y" Then

            cmdOK.Enabled = False
            cmdEmailConfirmation.Enabled = False

        End If

        ' Payment panel is shown and main panel hidden, so the loaded booking opens on the payment
        ' view.
        panelPayment.Visible = True
        panelMain.Visible = False

        'fix the treeview

        tv.Nodes("Service").ImageIndex = 4
        tv.Nodes("Service").SelectedImageIndex = 4
        tv.Nodes("Confirmation").ImageIndex = IndexNo
        tv.Nodes("Confirmation").SelectedImageIndex = IndexNo
        tv.SelectedNode = tv.Nodes("Confirmation")

        ' Cleared last, after every control has been filled, so the booking opens with needsSaving
        ' False whatever the earlier steps set it to.
        needsSaving = False

    End Sub

End Class
