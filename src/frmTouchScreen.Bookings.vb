' Loads today's booking manifest from the web server, filters and orders it, and pages it onto ten
' fixed rows of buttons and labels on the touch screen. It then loads up to six fare specials and
' up to eight QR specials into form-level arrays. The Start and Upgrade handlers turn a pressed
' row back into an allBookings index from the button's Tag plus bookingPageCount times ten. They
' record bookingID and selectedServiceType and open the panel for that service type. loadBookings
' must fill allBookings and bookingCount before drawBookings or either handler runs, and an
' upgrade writes the new type back into allBookings.
Option Explicit On

Partial Public Class frmTouchScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Three requests run in turn on one Web object: manifest, specials, then QR specials. If any
    ''' request fails, its message is shown and the method returns at once, so later lists are not
    ''' reloaded. Bookings are drawn before the specials are fetched, so the booking rows appear
    ''' even if a later request fails.
    ''' </summary>
    Private Sub loadBookings()
        Dim myWeb As Web
        Dim todayDate As String
        Dim tempAll() As bookType

        ' Every exit path, including the three early returns on failure, puts the cursor back to
        ' Default.
        Me.Cursor = Cursors.WaitCursor

        ' The date is formatted with the invariant culture, so the "/" separator is sent as written
        ' whatever the machine's regional settings.
        todayDate = DateAndTime.Today.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)

        'Get Manifest
        myWeb = New Web
        myWeb.Action = "Manifest"
        myWeb.ExtraArgs = "&SubAction=Load&ManifestDate=" & todayDate & "&ManifestMode=" & My.Settings.manifestDisplayMode.ToString
        myWeb.ConnectToWebServer()

        ' On failure, serverMessage carries the error text that is shown to the user.
        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Dim bookingList() As String
        Dim bookingCounter As Integer
        Dim bookingDetails() As String

        'Builds allbookings array
        bookingCounter = 0

        ' Resetting bookingPageCount returns the display to the first page on every reload.
        bookingCount = 0
        bookingPageCount = 0

        ' Both arrays are cleared before parsing, so an empty reply leaves allBookings Nothing and
        ' bookingCount zero, and drawBookings then hides all ten rows.
        allBookings = Nothing
        tempAll = Nothing
        If myWeb.serverMessage <> "" Then
            ' Each line is one booking with "|"-separated fields. The code reads field 0 as ID, 3
            ' as service type, 4 as party name, 6 as flight number, 8 as flight time, and 9 and 10
            ' as filters. A line with fewer than eleven fields cannot be indexed here.
            bookingList = myWeb.serverMessage.Split(CType(vbLf, Char))
            For bookingCounter = 0 To bookingList.GetUpperBound(0)
                bookingDetails = bookingList(bookingCounter).Split(CType("|", Char))

                ' Only lines whose field 10 is exactly "No" and whose field 9 is not "Y" are kept.
                If bookingDetails(10) = "No" Then
                    If bookingDetails(9) <> "Y" Then 'Ignore transfers
                        ' The array grows by one for each kept booking, and bookingCount serves
                        ' both as the next free index and as the final count.
                        ReDim Preserve tempAll(bookingCount)
                        tempAll(bookingCount).bookingID = bookingDetails(0)
                        tempAll(bookingCount).serviceType = bookingDetails(3)
                        tempAll(bookingCount).partyName = bookingDetails(4)
                        tempAll(bookingCount).flightNumber = bookingDetails(6)
                        tempAll(bookingCount).flightTime = bookingDetails(8)
                        ' An unlisted service type gets an empty name, so its start button shows
                        ' no text.
                        tempAll(bookingCount).serviceName = serviceTypeName(bookingDetails(3))

                        bookingCount += 1
                    End If
                End If
            Next bookingCounter

            ' Bookings without a flight time come first, then hour buckets 00 to 23 from the first
            ' two characters of the time. Within a bucket the manifest order is kept, because
            ' minutes are not compared. For example, times "", "14:05", "09:30", "14:00" come out
            ' as "", "09:30", "14:05", "14:00".
            If bookingCount > 0 Then
                'Sort by time and put tickets without times first
                Dim myCount As Integer
                Dim myCount2 As Integer

                myCount2 = 0
                ' tempAll has exactly bookingCount entries, so allBookings gets the same size.
                ReDim allBookings(tempAll.GetUpperBound(0))
                For myCount = 0 To bookingCount - 1
                    If tempAll(myCount).flightTime = "" Then
                        allBookings(myCount2) = tempAll(myCount)
                        myCount2 += 1
                    End If
                Next

                ' Single-digit hours are matched with a leading zero, so when myCount is 7 the
                ' loop looks for "07".
                For myCount = 0 To 9
                    For tempCount As Integer = 0 To bookingCount - 1
                        If tempAll(tempCount).flightTime <> "" Then
                            If tempAll(tempCount).flightTime.Substring(0, 2) = "0" & myCount.ToString Then
                                allBookings(myCount2) = tempAll(tempCount)
                                myCount2 += 1
                            End If
                        End If
                    Next
                Next
                ' Hours 10 to 23 already have two digits and are compared as they are.
                For myCount = 10 To 23
                    For tempCount As Integer = 0 To bookingCount - 1
                        If tempAll(tempCount).flightTime <> "" Then
                            If tempAll(tempCount).flightTime.Substring(0, 2) = myCount.ToString Then
                                allBookings(myCount2) = tempAll(tempCount)
                                myCount2 += 1
                            End If
                        End If
                    Next
                Next

            End If
        End If

        ' Shows the first page of bookings right away, using the reset bookingPageCount.
        drawBookings()

        'Get specials
        allSpecials = Nothing
        specialCount = 0
        myWeb.Action = "JalnoniaConnectFares"
        myWeb.ExtraArgs = "&ACAction=CurrentSpecials"
        myWeb.ConnectToWebServer()

        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Dim acfaresLines() As String
        Dim acfares() As String
        Dim acfaresCount As Integer

        If myWeb.serverMessage <> "" Then
            ' Each special line holds fare ID, name, minimum adults, minimum children and date.
            ' CInt throws if either minimum is not numeric.
            acfares = myWeb.serverMessage.Split(vbLf)

            For acfaresCount = 0 To acfares.GetUpperBound(0)
                acfaresLines = acfares(acfaresCount).Split(CType("|", Char))
                ReDim Preserve allSpecials(acfaresCount)
                allSpecials(acfaresCount).fareID = acfaresLines(0)
                allSpecials(acfaresCount).specialName = acfaresLines(1)
                allSpecials(acfaresCount).minAdults = CInt(acfaresLines(2))
                allSpecials(acfaresCount).minChildren = CInt(acfaresLines(3))
                allSpecials(acfaresCount).specialDate = acfaresLines(4)
                specialCount += 1
                ' Parsing stops after six lines, so allSpecials and specialCount never go above
                ' six.
                If specialCount = 6 Then
                    Exit For
                End If
            Next
        End If

        'QR specials
        allQRSpecialIDs = Nothing
        allQRSpecialNames = Nothing
        specialQRCount = 0
        ' The QR specials reply fills two parallel arrays, so index i in allQRSpecialIDs and
        ' allQRSpecialNames describes the same special.
        myWeb.Action = "QRSpecials"
        myWeb.ExtraArgs = "&SubAction=Touch"
        myWeb.ConnectToWebServer()

        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        Dim qrspecialsLines() As String
        Dim qrspecials() As String
        Dim qrspecialsCount As Integer

        If myWeb.serverMessage <> "" Then
            qrspecials = myWeb.serverMessage.Split(vbLf)

            For qrspecialsCount = 0 To qrspecials.GetUpperBound(0)
                qrspecialsLines = qrspecials(qrspecialsCount).Split(CType("|", Char))
                ReDim Preserve allQRSpecialIDs(qrspecialsCount)
                ReDim Preserve allQRSpecialNames(qrspecialsCount)
                allQRSpecialIDs(qrspecialsCount) = qrspecialsLines(0)
                allQRSpecialNames(qrspecialsCount) = qrspecialsLines(1)
                specialQRCount += 1
                ' At most eight QR specials are kept, and any further lines are ignored.
                If specialQRCount = 8 Then
                    Exit For
                End If
            Next
        End If

        myWeb = Nothing

        Me.Cursor = Cursors.Default
    End Sub

    ' The name of a service type as the kiosk shows it; none for a type not listed here.
    Private Function serviceTypeName(ByVal serviceType As String) As String
        ' Matching is exact string comparison, so a value such as "08" or the "8G" set by
        ' UpgradeButton falls through and gets the empty name.
        Select Case serviceType
            Case "0"
                Return "Single Jalnonia Connect"
            Case "2"
                Return "Return Jalnonia Connect"
            Case "3"
                Return "Return Jalnonia Connect (Gold Coast)"
            Case "8"
                Return "Single QR Suburban"
            Case "9"
                Return "Return QR Suburban"
            Case "10"
                Return "3 Day SmartPass"
            Case "11"
                Return "5 Day SmartPass"
            Case "12"
                Return "7 Day SmartPass"
            Case "13"
                Return "10 Day SmartPass"
            Case "14"
                Return "14 Day Smartpass"
            Case "15"
                Return "Single Terminal Transfer"
            Case "16"
                Return "Return Terminal Transfer"
            Case "17"
                Return "3 Day FunPass"
            Case "18"
                Return "5 Day FunPass"
            Case "19"
                Return "7 Day FunPass"
            Case "20"
                Return "10 Day FunPass"
            Case "21"
                Return "14 Day FunPass"
            Case "22"
                Return "BrisbanePass"
        End Select
        Return ""
    End Function

    ''' <summary>
    ''' Page p shows allBookings indexes p*10 to p*10+9 in rows 0 to 9. For example, with
    ''' bookingPageCount 2 and bookingCount 23, indexes 20 to 22 fill rows 0 to 2 and rows 3 to 9
    ''' are hidden.
    ''' </summary>
    Private Sub drawBookings()
        Dim myCount As Integer
        Dim myIndex As Integer

        ' Both paging buttons are hidden first and shown again below only when they apply.
        cmdPreviousPrebooked.Visible = False
        cmdMorePrebooked.Visible = False

        For myCount = bookingPageCount * 10 To (bookingPageCount * 10) + 9
            myIndex = myCount - (bookingPageCount * 10)
            If myCount < bookingCount Then
                startButtons.Item(myIndex).Visible = True
                startButtons.Item(myIndex).Text = allBookings(myCount).serviceName
                ' The upgrade button is shown by default, and types 3, 14, 16, 21, 22 and 30 hide
                ' it. A type with no Case keeps whatever BackColor the button had from an earlier
                ' draw.
                upgradeButtons.Item(myIndex).Visible = True
                Select Case allBookings(myCount).serviceType
                    Case "0"
                        startButtons.Item(myIndex).BackColor = Color.Navy
                    Case "2"
                        startButtons.Item(myIndex).BackColor = Color.Navy
                    Case "3"
                        startButtons.Item(myIndex).BackColor = Color.DodgerBlue
                        upgradeButtons.Item(myIndex).Visible = False
                    Case "8"
                        startButtons.Item(myIndex).BackColor = Color.DimGray
                    Case "9"
                        startButtons.Item(myIndex).BackColor = Color.DimGray
                    Case "10"
                        startButtons.Item(myIndex).BackColor = Color.Maroon
                    Case "11"
                        startButtons.Item(myIndex).BackColor = Color.Maroon
                    Case "12"
                        startButtons.Item(myIndex).BackColor = Color.Maroon
                    Case "13"
                        startButtons.Item(myIndex).BackColor = Color.Maroon
                    Case "14"
                        startButtons.Item(myIndex).BackColor = Color.Maroon
                        upgradeButtons.Item(myIndex).Visible = False
                    Case "15"
                        startButtons.Item(myIndex).BackColor = Color.Purple
                    Case "16"
                        startButtons.Item(myIndex).BackColor = Color.Purple
                        upgradeButtons.Item(myIndex).Visible = False
                    Case "17"
                        startButtons.Item(myIndex).BackColor = Color.DarkSlateGray
                    Case "18"
                        startButtons.Item(myIndex).BackColor = Color.DarkSlateGray
                    Case "19"
                        startButtons.Item(myIndex).BackColor = Color.DarkSlateGray
                    Case "20"
                        startButtons.Item(myIndex).BackColor = Color.DarkSlateGray
                    Case "21"
                        startButtons.Item(myIndex).BackColor = Color.DarkSlateGray
                        upgradeButtons.Item(myIndex).Visible = False
                    Case "22"
                        startButtons.Item(myIndex).BackColor = Color.Purple
                        upgradeButtons.Item(myIndex).Visible = False
                    Case "30"
                        startButtons.Item(myIndex).BackColor = Color.Purple
                        upgradeButtons.Item(myIndex).Visible = False

                End Select
                startName.Item(myIndex).Visible = True
                ' Doubling "&" makes the label show a literal ampersand instead of treating it as
                ' a mnemonic prefix.
                startName.Item(myIndex).Text = allBookings(myCount).partyName.Replace("&", "&&")
                startTime.Item(myIndex).Visible = True
                startTime.Item(myIndex).Text = allBookings(myCount).flightTime
                startFlight.Item(myIndex).Visible = True
                startFlight.Item(myIndex).Text = allBookings(myCount).flightNumber
            Else
                startButtons.Item(myIndex).Visible = False
                upgradeButtons.Item(myIndex).Visible = False
                startName.Item(myIndex).Visible = False
                startTime.Item(myIndex).Visible = False
                startFlight.Item(myIndex).Visible = False
            End If
        Next

        ' More appears only when bookings exist past this page. For example, 20 bookings on page 1
        ' gives 20 > 20, which is false, so More stays hidden.
        If bookingPageCount > 0 Then cmdPreviousPrebooked.Visible = True
        If bookingCount > ((bookingPageCount + 1) * 10) Then
            cmdMorePrebooked.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Shared click handler for the start buttons, whose Tag holds the row number 0 to 9. Adding
    ''' the page offset gives the allBookings index. For a type with no Case here, such as the
    ''' SmartPass and FunPass types, only the start panel is hidden.
    ''' </summary>
    Public Sub StartButton(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim myIndex As Integer
        ' sender is typed Object, so Tag is read late-bound at run time and converted with CInt.
        myIndex = CInt(sender.tag)
        myIndex += (bookingPageCount * 10)

        bookingID = allBookings(myIndex).bookingID
        selectedServiceType = allBookings(myIndex).serviceType
        Select Case allBookings(myIndex).serviceType
            Case "0"
                loadDRADETOPrebook()
                ' Types 0 and 2 share loadDRADETOPrebook. Only the single journey hides
                ' GroupReturn afterwards, and the return journey leaves it as loaded.
                GroupReturn.Visible = False
                myJourneyType = JourneyType.JalnoniaConnectSingleAirport
            Case "2"
                loadDRADETOPrebook()
                myJourneyType = JourneyType.JalnoniaConnectReturnAirport
            Case "3"
                loadGCReturn()
                myJourneyType = JourneyType.JalnoniaConnectReturnGoldCoast
            Case "8"
                loadQRSingle()
                panelQRSingle.Visible = True
            Case "9"
                loadQRReturn()
                panelQRReturn.Visible = True
            Case "15"
                loadTTSingle()
                panelTTSingle.Visible = True
            Case "16"

                Dim myWeb As New Web
                myWeb.Action = "Prebook"
                ' For type 16 the server is asked which segment applies today. A reply of 1 loads
                ' the first return panel and any other number loads the second. CDbl throws if the
                ' reply is not numeric.
                myWeb.ExtraArgs = "&SubAction=TTSegment&BookingNumber=" & bookingID & "&TravelDate=" & DateAndTime.Today.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
                myWeb.ConnectToWebServer()

                If myWeb.result = False Then
                    MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
                    myWeb = Nothing
                    ' Returning here skips hiding panelStart, so the start screen stays up after a
                    ' failed request.
                    Exit Sub
                End If

                If CDbl(myWeb.serverMessage) = 1 Then
                    loadTTReturn()
                    panelTTReturn.Visible = True
                Else
                    loadTTReturn2()
                    panelTTReturn2.Visible = True
                End If
                myWeb = Nothing

        End Select

        ' The start panel is hidden only after the chosen service panel has been loaded and shown.
        panelStart.Visible = False
    End Sub

    ''' <summary>
    ''' Finds the booking the same way StartButton does. Return QR Suburban bookings that the server
    ''' reports as not Gold Coast are refused. A Gold Coast single is passed to the upgrade dialog
    ''' as "8G".
    ''' </summary>
    Public Sub UpgradeButton(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim myIndex As Integer
        myIndex = CInt(sender.tag)
        myIndex += (bookingPageCount * 10)

        Dim upgradeOption As String
        If allBookings(myIndex).serviceType = "9" Then 'Return QR Suburban, check if gold coast ticket
            Dim myWeb As New Web
            myWeb.Action = "DRADETO"
            myWeb.ExtraArgs = "&SubAction=CheckGCStation&BookingNumber=" & allBookings(myIndex).bookingID
            myWeb.ConnectToWebServer()

            If myWeb.result = False Then
                MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
                myWeb = Nothing
                Exit Sub
            End If

            If myWeb.serverMessage = "No" Then
                MsgBox("This service type can not be upgraded", MsgBoxStyle.Exclamation)
                ' Subtracting the page offset turns the booking index back into the row number, so
                ' only the pressed row's upgrade button is hidden.
                upgradeButtons(myIndex - (bookingPageCount * 10)).Visible = False
                myWeb = Nothing
                Exit Sub
            End If
            myWeb = Nothing
        End If

        upgradeOption = ""
        ' remoteName starts as the booking's current type, and whatever it holds after the dialog
        ' becomes the booking's new type.
        remoteName = allBookings(myIndex).serviceType

        If allBookings(myIndex).serviceType = "8" Then 'Single QR Suburban, check if gold coast ticket
            Dim myWeb As New Web
            myWeb.Action = "DRADETO"
            myWeb.ExtraArgs = "&SubAction=CheckGCStation&BookingNumber=" & allBookings(myIndex).bookingID
            myWeb.ConnectToWebServer()

            If myWeb.result = False Then
                MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
                myWeb = Nothing
                Exit Sub
            End If

            ' Only an exact "Yes" reply marks the single as Gold Coast. Any other reply keeps type
            ' "8".
            If myWeb.serverMessage = "Yes" Then
                remoteName = "8G"
            End If
        End If

        ' Cancelling leaves allBookings and the shared booking fields unchanged.
        If frmTouchUpgrade.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub

        ' The new type and its name are stored in allBookings, so later redraws, Start presses and
        ' the confirmation use the upgraded service.
        allBookings(myIndex).serviceType = remoteName
        ' The name is looked up again for the new type. "8G" has no entry, so its row text becomes
        ' empty at the next redraw.
        allBookings(myIndex).serviceName = serviceTypeName(remoteName)
        bookingID = allBookings(myIndex).bookingID
        selectedServiceType = allBookings(myIndex).serviceType
        ' This dispatch repeats the one in StartButton case for case, so a change to either should
        ' be made in both.
        Select Case allBookings(myIndex).serviceType
            Case "0"
                loadDRADETOPrebook()
                GroupReturn.Visible = False
                myJourneyType = JourneyType.JalnoniaConnectSingleAirport
            Case "2"
                loadDRADETOPrebook()
                myJourneyType = JourneyType.JalnoniaConnectReturnAirport
            Case "3"
                loadGCReturn()
                myJourneyType = JourneyType.JalnoniaConnectReturnGoldCoast
            Case "8"
                loadQRSingle()
                panelQRSingle.Visible = True
            Case "9"
                loadQRReturn()
                panelQRReturn.Visible = True
            Case "15"
                loadTTSingle()
                panelTTSingle.Visible = True
            Case "16"

                Dim myWeb As New Web
                myWeb.Action = "Prebook"
                myWeb.ExtraArgs = "&SubAction=TTSegment&BookingNumber=" & bookingID & "&TravelDate=" & DateAndTime.Today.ToString("dd/MM/yyyy", Globalization.CultureInfo.InvariantCulture)
                myWeb.ConnectToWebServer()

                If myWeb.result = False Then
                    MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
                    myWeb = Nothing
                    Exit Sub
                End If

                ' As in StartButton, a reply of 1 selects the first return panel and any other
                ' numeric reply selects the second.
                If CDbl(myWeb.serverMessage) = 1 Then
                    loadTTReturn()
                    panelTTReturn.Visible = True
                Else
                    loadTTReturn2()
                    panelTTReturn2.Visible = True
                End If
                myWeb = Nothing

        End Select

        ' As in StartButton, the start panel closes only after the upgraded service's panel has
        ' been loaded.
        panelStart.Visible = False

    End Sub

End Class
