' Runs the walk-up and party-name stages of a touch-screen booking form. restartSheet hides the
' stage panels, checks a stop-sell date with the web server and clears the form-level booking
' fields. walkUpSelected then opens the party-name panel, where on-screen keyboard handlers type
' into whichever of three text boxes the fw field marks. loadGCReturn and loadDRADETOPrebook
' instead fetch an existing booking from the server as newline-separated fields, copy them into
' the same shared fields and light the matching buttons. Button colours carry the visible
' selection state: DodgerBlue marks a chosen option, and Navy, Purple, Teal, Maroon or
' DarkSlateGray mark an unchosen one.
Imports PdfSharp
Imports PdfSharp.Drawing
Imports PdfSharp.Fonts
Imports PdfSharp.Pdf
Imports TABS.Utility.Enumerations

Partial Public Class frmTouchScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Asks the server for the booking in bookingID with SubAction ATCGCConfirm and the current
    ''' time as HH:mm. On failure it shows the server message and returns with no field changed.
    ''' </summary>
    Private Sub loadGCReturn()

        Dim myWeb As New Web
        myWeb.Action = "Prebook"
        myWeb.ExtraArgs = "&SubAction=ATCGCConfirm&BookingNumber=" + bookingID + "&Time=" + Now.ToString("HH:mm")
        myWeb.ConnectToWebServer()
        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The reply is split on line feeds and read by position: 2 is the service, 3 the second
        ' trip, 4 the party name and 5 to 7 the passenger counts. A reply with fewer than 23 lines
        ' throws at the first missing index.
        Dim s() As String = myWeb.serverMessage.Split(Chr(10))
        serviceID = s(2)
        trip2ID = s(3)
        txtMeetAndGreet.Text = s(4)
        ' An empty count leaves the field as it was, which after restartSheet is 0. Otherwise the
        ' text is assigned as it stands, so it must convert to the field's type.
        If s(5) <> "" Then
            adults = s(5)
        End If
        If s(6) <> "" Then
            children = s(6)
        End If
        If s(7) <> "" Then
            infants = s(7)
        End If

        accommodationName = s(8)
        accommodationAddress = Trim(s(9) & " " & s(10))
        accommodationSuburb = s(11)

        ' Luggage buttons are indexed by the count itself, so a count of 0 lights button 0 and 3
        ' lights button 3. Counts above 9 are stored but light no button, and -1 from restartSheet
        ' means nothing chosen.
        If s(12) <> "" Then
            luggageOversize = s(12)
            If luggageOversize <= 9 Then
                oversizeButtons(luggageOversize).BackColor = Color.DodgerBlue
            End If
        End If
        If s(13) <> "" Then
            luggageLarge = s(13)
            If luggageLarge <= 9 Then
                largeButtons(luggageLarge).BackColor = Color.DodgerBlue
            End If
        End If
        If s(14) <> "" Then
            luggageMedium = s(14)
            If luggageMedium <= 9 Then
                mediumButtons(luggageMedium).BackColor = Color.DodgerBlue
            End If
        End If
        If s(15) <> "" Then
            luggageSmall = s(15)
            If luggageSmall <= 9 Then
                smallButtons(luggageSmall).BackColor = Color.DodgerBlue
            End If
        End If
        ' For each special item, "N" keeps the "0" set by restartSheet and "Y" becomes one item.
        ' Any other text is taken as the count, so "3" stores "3". The item's button is lit in
        ' both of the latter cases.
        If s(16) <> "N" Then
            If s(16) = "Y" Then
                surfboards = "1"
            Else
                surfboards = s(16)
            End If
            cmdSurfboards.BackColor = Color.DodgerBlue
        End If
        If s(17) <> "N" Then
            If s(17) = "Y" Then
                golfclubs = "1"
            Else
                golfclubs = s(17)
            End If
            cmdGolfClubs.BackColor = Color.DodgerBlue
        End If
        If s(18) <> "N" Then
            If s(18) = "Y" Then
                fishingrods = "1"
            Else
                fishingrods = s(18)
            End If
            cmdFishingRods.BackColor = Color.DodgerBlue
        End If
        If s(19) <> "N" Then
            If s(19) = "Y" Then
                pushbikes = "1"
            Else
                pushbikes = s(19)
            End If
            cmdPushBikes.BackColor = Color.DodgerBlue
        End If
        If s(20) <> "N" Then
            If s(20) = "Y" Then
                prams = "1"
            Else
                prams = s(20)
            End If
            cmdPrams.BackColor = Color.DodgerBlue
        End If
        If s(21) <> "N" Then
            If s(21) = "Y" Then
                wheelchairs = "1"
            Else
                wheelchairs = s(21)
            End If
            cmdWheelchairs.BackColor = Color.DodgerBlue
        End If
        ' returnTerminal is stored here without recolouring the cmdTerminal2 buttons, unlike
        ' loadDRADETOPrebook.
        returnTerminal = s(22)
        myWeb = Nothing

        ' Only the luggage panel is made visible; no other panel is hidden here.
        panelLuggage.Visible = True

    End Sub

    ''' <summary>
    ''' Fetches the booking with SubAction DRADETOConfirm, whose reply uses a different layout from
    ''' loadGCReturn. The service is at 4, the two trips are at 5 and 6, and the party name is at 7.
    ''' At least 30 lines (index 29) are required, and myWeb can be released before parsing because
    ''' every value is copied out of s.
    ''' </summary>
    Private Sub loadDRADETOPrebook()

        Dim myWeb As New Web
        myWeb.Action = "Prebook"
        myWeb.ExtraArgs = "&SubAction=DRADETOConfirm&BookingNumber=" + bookingID + "&Time=" + Now.ToString("HH:mm")
        myWeb.ConnectToWebServer()
        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim s() As String = myWeb.serverMessage.Split(Chr(10))
        myWeb = Nothing

        serviceID = s(4)
        trip1ID = s(5)
        trip2ID = s(6)
        txtMeetAndGreet.Text = s(7)
        ' Passenger buttons are zero-based, so a count of n lights button n-1; for example adults
        ' "2" lights adultButtons1(1). The range check skips 0 and any count beyond the 9 adult or
        ' child buttons or the 5 infant buttons.
        If s(8) <> "" Then
            adults = s(8)
            If adults > 0 And adults <= 9 Then
                adultButtons1(adults - 1).BackColor = Color.DodgerBlue
            End If
        End If
        If s(9) <> "" Then
            children = s(9)
            If children > 0 And children <= 9 Then
                childButtons1(children - 1).BackColor = Color.DodgerBlue
            End If
        End If
        If s(10) <> "" Then
            infants = s(10)
            If infants > 0 And infants <= 5 Then
                infantButtons1(infants - 1).BackColor = Color.DodgerBlue
            End If
        End If
        txtMobile.Text = s(12)
        labComments.Text = s(13)
        txtVoucher.Text = s(14)
        labConCollectVoucher.Text = s(14)
        labVoucherType.Text = "Voucher Number:"
        labConFareAmount.Text = s(15)
        labConUpgradeAmount.Text = "$ 0.00"
        paymentAmount = s(16)

        txtReturnDate.Text = s(17)

        ' "D" lights cmdTerminal2D and any other non-empty value lights cmdTerminal2I. An empty
        ' value leaves returnTerminal and both buttons untouched.
        If s(18) <> "" Then
            returnTerminal = s(18)
            If returnTerminal = "D" Then
                cmdTerminal2D.BackColor = Color.DodgerBlue
                cmdTerminal2I.BackColor = Color.Navy
            Else
                cmdTerminal2D.BackColor = Color.Navy
                cmdTerminal2I.BackColor = Color.DodgerBlue
            End If
        End If

        flightNumber2 = s(19)
        txtFlightTime.Text = s(20)

        ' An empty or "Unknown" accommodation leaves the accommodation fields as they were and the
        ' notification labels hidden.
        If s(21) <> "" Then
            If s(21) <> "Unknown" Then
                accommodationName = s(21)
                accommodationAddress = Trim(s(22) & " " & s(23))
                accommodationSuburb = s(24)


                labNotificationAccommodation.Text = accommodationName
                labNotificationAddress.Text = accommodationAddress
                labNotificationSuburb.Text = accommodationSuburb

                labNotificationAccommodation.Visible = True
                labNotificationAddress.Visible = True
                labNotificationSuburb.Visible = True
            End If
        End If
        ' An empty s(25) means the return accommodation copies the outbound one, even if that is
        ' empty. Address lines are joined with a space and trimmed, so "12 Main St" and "" give
        ' "12 Main St".
        retAccommodationName = ""
        retAccommodationAddress = ""
        retAccommodationSuburb = ""
        If s(25) = "" Then
            retAccommodationName = accommodationName
            retAccommodationAddress = accommodationAddress
            retAccommodationSuburb = accommodationSuburb
        Else
            retAccommodationName = s(25)
            retAccommodationAddress = Trim(s(26) & " " & s(27))
            retAccommodationSuburb = s(28)
        End If

        ' The booking's original payment is kept apart from paymentAmount, which came from s(16).
        originalPayment = s(29)

        ' The flow resumes at the party-name panel with the fetched values already filled in.
        panelPartyName.Visible = True

    End Sub

    ''' <summary>
    ''' The two arrival-terminal buttons behave as a radio pair: the chosen one turns DodgerBlue and
    ''' the other turns Navy.
    ''' </summary>
    Private Sub cmdTerminal1D_Click(sender As Object, e As EventArgs) Handles cmdTerminal1D.Click

        arrivalTerminal = "D"

        cmdTerminal1D.BackColor = Color.DodgerBlue
        cmdTerminal1I.BackColor = Color.Navy

    End Sub

    Private Sub cmdTerminal1I_Click(sender As Object, e As EventArgs) Handles cmdTerminal1I.Click

        arrivalTerminal = "I"

        cmdTerminal1I.BackColor = Color.DodgerBlue
        cmdTerminal1D.BackColor = Color.Navy

    End Sub

    ''' <summary>
    ''' Focusing txtMeetAndGreet raises its GotFocus handler, which sets fw and shows the salutation
    ''' keys.
    ''' </summary>
    Private Sub walkUpSelected(ByVal jType As JourneyType)

        myJourneyType = jType

        panelStart.Visible = False
        panelPartyName.Visible = True
        txtMeetAndGreet.Focus()


    End Sub

    ''' <summary>
    ''' There is no Handles clause, so this runs only when attached at run time. The single journey
    ''' hides the return group, while the return journey shows it.
    ''' </summary>
    Private Sub cmdStartSAC_Click(sender As Object, e As EventArgs)

        GroupReturn.Visible = False
        GroupSpecials.Visible = True
        walkUpSelected(JourneyType.JalnoniaConnectSingleAirport)

    End Sub

    Private Sub cmdStartRAC_Click(sender As Object, e As EventArgs)

        GroupReturn.Visible = True
        GroupSpecials.Visible = True
        walkUpSelected(JourneyType.JalnoniaConnectReturnAirport)

    End Sub

    ''' <summary>
    ''' The three GotFocus handlers keep exactly one box highlighted in Wheat and set fw, which
    ''' routes keyboard input and the Up/Down buttons. Up is hidden on the name box and Down on the
    ''' voucher box, matching the order name, mobile, voucher.
    ''' </summary>
    Private Sub txtMeetAndGreet_GotFocus(sender As Object, e As EventArgs) Handles txtMeetAndGreet.GotFocus

        groupSalutations.Visible = True
        groupCountries.Visible = False
        cmdPartyNameUp.Visible = False
        cmdPartyNameDown.Visible = True

        fw = FocusWidget.MeetandGreet

        txtMeetAndGreet.BackColor = Color.Wheat
        txtVoucher.BackColor = Color.White
        txtMobile.BackColor = Color.White

    End Sub

    Private Sub txtMobile_GotFocus(sender As Object, e As EventArgs) Handles txtMobile.GotFocus

        groupSalutations.Visible = False
        groupCountries.Visible = True
        cmdPartyNameUp.Visible = True
        cmdPartyNameDown.Visible = True

        fw = FocusWidget.Mobile

        txtMeetAndGreet.BackColor = Color.White
        txtVoucher.BackColor = Color.White
        txtMobile.BackColor = Color.Wheat

    End Sub

    Private Sub txtVoucher_GotFocus(sender As Object, e As EventArgs) Handles txtVoucher.GotFocus

        groupSalutations.Visible = False
        groupCountries.Visible = False
        cmdPartyNameUp.Visible = True
        cmdPartyNameDown.Visible = False

        fw = FocusWidget.Voucher

        txtMeetAndGreet.BackColor = Color.White
        txtVoucher.BackColor = Color.Wheat
        txtMobile.BackColor = Color.White

    End Sub

    ''' <summary>
    ''' Five buttons on different panels share this handler to abandon the sheet.
    ''' </summary>
    Private Sub Button50_Click(sender As Object, e As EventArgs) Handles Button50.Click, Button14.Click, Button15.Click, Button19.Click, Button71.Click

        restartSheet()

    End Sub

    ''' <summary>
    ''' Hides the stage panels, shows the start panel and asks the server about a stop-sell for
    ''' today. It then clears every booking field this file sets and returns all buttons to their
    ''' unselected colours.
    ''' </summary>
    Private Sub restartSheet()

        panelPartyName.Visible = False
        panelPax.Visible = False
        panelAccommodation.Visible = False
        panelLuggage.Visible = False

        panelConfirmation.Visible = False
        panelPrivateAddress.Visible = False
        panelTTSingle.Visible = False
        panelQRSingle.Visible = False
        panelQRReturn.Visible = False
        panelTTReturn.Visible = False
        panelTTReturn2.Visible = False
        panelPostcode.Visible = False
        panelScan.Visible = False
        GroupReturn.Visible = True

        panelStart.Visible = True

        driverInstructions = ""

        Dim myWeb As New Web

        Me.Cursor = Cursors.WaitCursor
        myWeb.Action = "ReservationUtils"
        ' The date goes to the server as day/month/year, with "/" whatever the regional settings.
        myWeb.ExtraArgs = "&SubAction=CheckStopSell&StopSellDate=" + Today.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
        myWeb.ConnectToWebServer()

        ' A failed stop-sell check only shows the message; the reset carries on and the cursor is
        ' restored either way.
        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)

            Me.Cursor = Cursors.Default
        End If
        Me.Cursor = Cursors.Default

        labInfant.Visible = True
        cmdInfants1.Visible = True
        cmdInfants2.Visible = True
        cmdInfants3.Visible = True
        cmdInfants4.Visible = True
        cmdInfants5.Visible = True

        ' The booking and trip IDs are cleared before loadBookings and setupQRSpecials are called.
        bookingID = ""
        serviceID = ""
        trip1ID = ""
        trip2ID = ""
        selectedServiceType = -1
        voucherID = ""

        loadBookings()
        setupQRSpecials()

        txtMeetAndGreet.Text = ""
        txtMobile.Text = ""
        txtVoucher.Text = ""
        labVoucherType.Text = "Unannounced Voucher:"
        labComments.Text = ""
        adults = 0
        children = 0
        infants = 0
        txtReturnDate.Text = ""
        txtFlightTime.Text = ""
        flightNumber2 = ""

        ' One loop resets arrays of different spans: indices 0 to 8 for adult and child buttons, 0
        ' to 4 for infants, and 0 to 5 for special buttons and dates, which are also hidden.
        For x As Integer = 0 To 8
            adultButtons1(x).BackColor = Color.Navy
            childButtons1(x).BackColor = Color.Navy
            If x < 5 Then
                infantButtons1(x).BackColor = Color.Navy
            End If
            If x < 6 Then
                specialButtons(x).BackColor = Color.Navy
                specialButtons(x).Visible = False
                specialDates(x).Visible = False
            End If
        Next
        GroupSpecials.Visible = False
        selectedSpecial = -1

        accommodationName = ""
        accommodationAddress = ""
        accommodationSuburb = ""

        retAccommodationName = ""
        retAccommodationAddress = ""
        retAccommodationSuburb = ""

        labNotificationAccommodation.Visible = False
        labNotificationAddress.Visible = False
        labNotificationSuburb.Visible = False


        ' The suburb buttons at indices 0 to 13 are reset to Teal and hidden.
        For x As Integer = 0 To 13
            suburbButtons(x).BackColor = Color.Teal
            suburbButtons(x).Visible = False
        Next

        ' -1 means no luggage count chosen, kept distinct from 0, which is a real selection
        ' matched to button 0.
        luggageOversize = -1
        luggageLarge = -1
        luggageMedium = -1
        luggageSmall = -1
        cmdSurfboards.BackColor = Color.Purple
        cmdGolfClubs.BackColor = Color.Purple
        cmdFishingRods.BackColor = Color.Purple
        cmdPushBikes.BackColor = Color.Purple
        cmdPrams.BackColor = Color.Purple
        cmdWheelchairs.BackColor = Color.Purple

        ' Special-item counts are strings, matching the "1" or count text that loadGCReturn
        ' stores.
        surfboards = "0"
        golfclubs = "0"
        fishingrods = "0"
        pushbikes = "0"
        prams = "0"
        wheelchairs = "0"

        For x As Integer = 0 To 9
            oversizeButtons(x).BackColor = Color.Navy
            largeButtons(x).BackColor = Color.Navy
            mediumButtons(x).BackColor = Color.Navy
            smallButtons(x).BackColor = Color.Navy
        Next
        ' The three train slots are emptied, and selectedTrain = -1 means no train chosen.
        trainIDs(0).trainID = ""
        trainIDs(1).trainID = ""
        trainIDs(2).trainID = ""
        selectedTrain = -1
        cmdTrain1.BackColor = Color.DarkSlateGray
        cmdTrain2.BackColor = Color.DarkSlateGray
        cmdTrain3.BackColor = Color.DarkSlateGray
        ' brokenJourney is a "N"/"Y"-style string while the other two flags are Booleans; all
        ' three show Maroon when off.
        brokenJourney = "N"

        cmdBrokenJourney.BackColor = Color.Maroon
        cmdDoNotDoubleUp.BackColor = Color.Maroon
        cmdPaxNoReturn.BackColor = Color.Maroon
        doNotDoubleUp = False
        paxNoReturn = False

        paymentAmount = 0
        upgradeCost = 0
        originalPayment = 0

        txtOCTT.Text = ""
        txtRTTOC.Text = ""
        txtRTTROC.Text = ""
        txtOCSQR.Text = ""
        txtOCAC.Text = ""
        txtOCRQR.Text = ""

        infant06Seat = 0
        infant64Seat = 0
        children47Seat = 0

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        showSalutation("Mr & Mrs")

    End Sub

    ''' <summary>
    ''' Appends the title plus a trailing space, inserting a separating space first if the text does
    ''' not already end in one. For example, "Smith" gives "Smith Mr " and an empty box gives "Mr ".
    ''' The trailing space makes LetterButton1 capitalise the next letter.
    ''' </summary>
    Private Sub showSalutation(ByVal myMessage As String)

        myMessage = myMessage + " "

        If txtMeetAndGreet.Text = "" Then
            txtMeetAndGreet.Text = myMessage
        Else
            Dim myString As String = txtMeetAndGreet.Text
            If myString.Substring(Len(myString) - 1, 1) = " " Then
                txtMeetAndGreet.Text = myString + myMessage
            Else
                txtMeetAndGreet.Text = myString & " " & myMessage
            End If
        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        showSalutation("Mr")

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        showSalutation("Mrs")

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        showSalutation("Miss")

    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        showSalutation("Family")

    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click

        showSalutation("Party")

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        showSalutation("Doctor")

    End Sub

    ''' <summary>
    ''' Up moves voucher to mobile and anything else to the name; Down moves the name to mobile and
    ''' anything else to the voucher. Each move runs the target's GotFocus handler.
    ''' </summary>
    Private Sub cmdPartyNameUp_Click(sender As Object, e As EventArgs) Handles cmdPartyNameUp.Click

        If fw = FocusWidget.Voucher Then
            txtMobile.Focus()
        Else
            txtMeetAndGreet.Focus()
        End If

    End Sub

    Private Sub cmdPartyNameDown_Click(sender As Object, e As EventArgs) Handles cmdPartyNameDown.Click

        If fw = FocusWidget.MeetandGreet Then
            txtMobile.Focus()
        Else
            txtVoucher.Focus()
        End If

    End Sub

    ''' <summary>
    ''' A space is never added to an empty box or after another space, so no leading or doubled
    ''' spaces appear. An fw outside the three values does nothing.
    ''' </summary>
    Private Sub Button41_Click(sender As Object, e As EventArgs) Handles Button41.Click

        'space
        If fw = FocusWidget.MeetandGreet Then
            If txtMeetAndGreet.Text = "" Then Exit Sub
            If txtMeetAndGreet.Text.Substring(Len(txtMeetAndGreet.Text) - 1, 1) = " " Then Exit Sub
            txtMeetAndGreet.Text = txtMeetAndGreet.Text + " "
            Exit Sub
        End If
        If fw = FocusWidget.Mobile Then
            If txtMobile.Text = "" Then Exit Sub
            If txtMobile.Text.Substring(Len(txtMobile.Text) - 1, 1) = " " Then Exit Sub
            txtMobile.Text = txtMobile.Text + " "
            Exit Sub
        End If
        If fw = FocusWidget.Voucher Then
            If txtVoucher.Text = "" Then Exit Sub
            If txtVoucher.Text.Substring(Len(txtVoucher.Text) - 1, 1) = " " Then Exit Sub
            txtVoucher.Text = txtVoucher.Text + " "
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Removes the last character of the focused box; an empty box is left alone so Substring is
    ''' never given a negative length.
    ''' </summary>
    Private Sub Button40_Click(sender As Object, e As EventArgs) Handles Button40.Click

        'delete
        If fw = FocusWidget.MeetandGreet Then
            If txtMeetAndGreet.Text = "" Then Exit Sub
            txtMeetAndGreet.Text = txtMeetAndGreet.Text.Substring(0, Len(txtMeetAndGreet.Text) - 1)
            Exit Sub
        End If
        If fw = FocusWidget.Mobile Then
            If txtMobile.Text = "" Then Exit Sub
            txtMobile.Text = txtMobile.Text.Substring(0, Len(txtMobile.Text) - 1)
            Exit Sub
        End If
        If fw = FocusWidget.Voucher Then
            If txtVoucher.Text = "" Then Exit Sub
            txtVoucher.Text = txtVoucher.Text.Substring(0, Len(txtVoucher.Text) - 1)
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' The name is required, but the mobile number is optional. A non-empty mobile must have at
    ''' least 4 characters, which also keeps Substring(0, 4) in range. A leading "0011" is stripped,
    ''' and then a leading "0" becomes "61". For example, "0412345678" becomes "61412345678" and
    ''' "00114412345" becomes "4412345". The result is written back, and running it again changes
    ''' nothing.
    ''' </summary>
    Private Sub Button51_Click(sender As Object, e As EventArgs) Handles Button51.Click

        If txtMeetAndGreet.Text.Trim = "" Then
            MsgBox("A meet and greet name has not been entered!", MsgBoxStyle.Exclamation)
            txtMeetAndGreet.Focus()
            Exit Sub
        End If

        Dim myMobile As String = txtMobile.Text
        If myMobile <> "" Then
            If myMobile.Length < 4 Then
                MsgBox("An invalid mobile number has been entered!", MsgBoxStyle.Exclamation)
                txtMobile.Focus()
                Exit Sub
            End If
            If myMobile.Substring(0, 4) = "0011" Then
                myMobile = myMobile.Substring(4)
            End If
            If myMobile.StartsWith("0") Then
                myMobile = "61" + myMobile.Substring(1)
            End If
            txtMobile.Text = myMobile
        End If

        panelPax.Visible = True
        panelPartyName.Visible = False
    End Sub

    ''' <summary>
    ''' sender is an Object, so .tag is late bound. The digit goes to whichever box fw marks.
    ''' </summary>
    Public Sub NumberButton1(sender As Object, e As EventArgs)

        Dim myTag As String = sender.tag

        If fw = FocusWidget.MeetandGreet Then
            txtMeetAndGreet.Text = txtMeetAndGreet.Text + myTag
        ElseIf fw = FocusWidget.Mobile Then
            txtMobile.Text = txtMobile.Text + myTag
        ElseIf fw = FocusWidget.Voucher Then
            txtVoucher.Text = txtVoucher.Text + myTag
        End If

    End Sub
    ''' <summary>
    ''' Letters are ignored while the mobile box is focused. In the name, a letter is upper-cased at
    ''' the start or after a space or apostrophe, so typing o, ', b gives "O'B". Other name letters
    ''' are added as the tag holds them, and voucher letters are always upper-cased.
    ''' </summary>
    Public Sub LetterButton1(sender As Object, e As EventArgs)

        Dim myTag As String = sender.tag

        If fw = FocusWidget.Mobile Then Exit Sub

        If fw = FocusWidget.MeetandGreet Then
            If txtMeetAndGreet.Text = "" Then
                txtMeetAndGreet.Text = myTag.ToUpper
            Else
                If txtMeetAndGreet.Text.Substring(Len(txtMeetAndGreet.Text) - 1, 1) = " " Or txtMeetAndGreet.Text.Substring(Len(txtMeetAndGreet.Text) - 1, 1) = "'" Then
                    txtMeetAndGreet.Text = txtMeetAndGreet.Text + myTag.ToUpper
                Else
                    txtMeetAndGreet.Text = txtMeetAndGreet.Text + myTag
                End If
            End If
        ElseIf fw = FocusWidget.Voucher Then
            txtVoucher.Text = txtVoucher.Text + myTag.ToUpper
        End If

    End Sub

    ''' <summary>
    ''' The tag is the 1-based count. Tapping the current count clears it to 0 and unlights that
    ''' button. Any other tag sets the count, resets all nine buttons and lights index tag-1, so tag
    ''' 3 lights index 2. organiseSpecials runs after either change.
    ''' </summary>
    Public Sub AdultButton1(sender As Object, e As EventArgs)

        Dim myTag As Integer = sender.tag

        If myTag = adults Then
            adults = 0
            adultButtons1(myTag - 1).BackColor = Color.Navy
            organiseSpecials()
        Else
            adults = myTag
            For x As Integer = 0 To 8
                adultButtons1(x).BackColor = Color.Navy
            Next
            adultButtons1(myTag - 1).BackColor = Color.DodgerBlue
            organiseSpecials()
        End If

    End Sub

    Public Sub ChildButton1(sender As Object, e As EventArgs)

        Dim myTag As Integer = sender.tag

        If myTag = children Then
            children = 0
            childButtons1(myTag - 1).BackColor = Color.Navy
            organiseSpecials()
        Else
            children = myTag
            For x As Integer = 0 To 8
                childButtons1(x).BackColor = Color.Navy
            Next
            childButtons1(myTag - 1).BackColor = Color.DodgerBlue
            organiseSpecials()
        End If

    End Sub

    ''' <summary>
    ''' This is the same toggle as adults but over five buttons, with no organiseSpecials call.
    ''' </summary>
    Public Sub InfantButton1(sender As Object, e As EventArgs)

        Dim myTag As Integer = sender.tag

        If myTag = infants Then
            infants = 0
            infantButtons1(myTag - 1).BackColor = Color.Navy
        Else
            infants = myTag
            For x As Integer = 0 To 4
                infantButtons1(x).BackColor = Color.Navy
            Next
            infantButtons1(myTag - 1).BackColor = Color.DodgerBlue
        End If

    End Sub

    ''' <summary>
    ''' Going back sets fw directly as well as focusing, so keyboard routing is right even if
    ''' GotFocus does not fire.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click

        panelPax.Visible = False
        panelPartyName.Visible = True
        txtMeetAndGreet.Focus()
        fw = FocusWidget.MeetandGreet

    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click

        restartSheet()

    End Sub

    ''' <summary>
    ''' The two return-terminal buttons form a radio pair, setting the same field that
    ''' loadDRADETOPrebook fills.
    ''' </summary>
    Private Sub cmdTerminal2D_Click(sender As Object, e As EventArgs) Handles cmdTerminal2D.Click

        returnTerminal = "D"

        cmdTerminal2D.BackColor = Color.DodgerBlue
        cmdTerminal2I.BackColor = Color.Navy

    End Sub

    Private Sub cmdTerminal2I_Click(sender As Object, e As EventArgs) Handles cmdTerminal2I.Click

        returnTerminal = "I"

        cmdTerminal2I.BackColor = Color.DodgerBlue
        cmdTerminal2D.BackColor = Color.Navy

    End Sub

End Class
