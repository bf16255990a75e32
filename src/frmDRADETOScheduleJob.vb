' Builds a transfer job that groups one or more booking parties who share a travel direction, date
' and station, or reopens an existing job for editing. Callers seed the form with AddFirstJob and
' then AddNextJob, or call loadJob, and each party is stored in allJobs in the same order as its
' row in the list view. The zone, passenger total, party count, car type and single-stop choice
' feed updateFare, which asks the web server for a fare whenever one of them changes. OK validates
' the entries and posts an AddJob or EditJob request, and the job-sheet button prints every party
' onto one page.
Imports System.Drawing.Printing

Public Class frmDRADETOScheduleJob
    ''' <summary>
    ''' Holds one party's details. The six equipment fields are text counts: "0", "1" or whatever
    ''' count the server sent, so the tooltip can print them as they are.
    ''' </summary>
    Private Structure jobType
        Dim bookingID As String
        Dim tripID As String
        Dim paxNumber As Integer
        Dim paxName As String
        Dim dradetoZone As Integer
        Dim adults As Integer
        Dim children As Integer
        Dim infants As Integer
        Dim luggageOversize As Integer
        Dim luggageLarge As Integer
        Dim luggageMedium As Integer
        Dim luggageSmall As Integer
        Dim luggageComments As String
        Dim surfboards As String
        Dim golfclubs As String
        Dim fishingrods As String
        Dim pushbikes As String
        Dim prams As String
        Dim wheelchairs As String
        Dim accomodationName As String
        Dim accommodationAddress As String
        Dim accommodationSuburb As String
        Dim collectVoucher As Boolean
        Dim issueTickets As Boolean
        Dim driverInstructions As String
        Dim bookingComments As String
        Dim paxMobile As String
    End Structure

    ''' <summary>
    ''' Holds one entry per party, in the same order as lv.Items, because deletion, printing and the
    ''' booking lookup match an entry to a row by position or by trip tag. It is Nothing until
    ''' AddFirstJob or loadJob fills it.
    ''' </summary>
    Private allJobs() As jobType
    ''' <summary>
    ''' "A" selects the pick-up station wording and list icon 2, and any other value selects the
    ''' drop-off wording and icon 0. AddNextJob rejects a party whose value differs.
    ''' </summary>
    Private originPoint As String
    ''' <summary>
    ''' Every party in the job must have this travel date, and it is sent with fare and save
    ''' requests.
    ''' </summary>
    Private travelDate As DateTime
    ''' <summary>
    ''' Running total of passengers over all parties. The capacity check uses it, and it is sent as
    ''' NumberPassengers.
    ''' </summary>
    Private numberPax As Integer
    Private stationName As String
    Private pickupTime As String
    ''' <summary>
    ''' Blank for a new job. loadJob sets it, and that makes OK send EditJob instead of AddJob.
    ''' </summary>
    Private dradetoID As String
    ''' <summary>
    ''' The list item that was under the pointer at the last mouse move, so the tooltip is only
    ''' rebuilt when the pointer reaches a different item.
    ''' </summary>
    Private _lastItem As ListViewItem
    Private myToolTip As ToolTip

    ''' <summary>
    ''' Closes without sending anything to the server, then refreshes any open unscheduled-transfers
    ''' window so the parties left out of this job show there again.
    ''' </summary>
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        'Do not save anything

        'Escape!!
        Me.Close()

        'Update the unscheduled transfer manifest with the names that have been deselected
        Dim i As Integer = 0
        ' Calls loadManifest on the form's default instance once for each open form of that type,
        ' so two open windows mean two reloads.
        For i = 0 To My.Application.OpenForms.Count - 1
            If TypeOf My.Application.OpenForms.Item(i) Is frmDRADETOUnscheduledTransfers Then
                frmDRADETOUnscheduledTransfers.loadManifest()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Resets the form before a caller adds parties or loads a job. Setting the combo indexes
    ''' raises their change events, but updateFare returns at once because the list is still empty.
    ''' </summary>
    Private Sub frmDRADETOScheduleJob_Load(sender As Object, e As EventArgs) Handles Me.Load
        txtPickupTime.Text = ""
        ' Index 7 is a 45-minute job, because OK works out the length as 10 + 5 × index.
        comJobLength.SelectedIndex = 7
        ' Index 0 is zone 1, since every request sends the index plus one.
        comZone.SelectedIndex = 0

        labStation.Text = ""
        lv.Items.Clear()
        numberPax = 0

        chkSingleDrop.Checked = False
        ' Single drop only makes sense with two or more parties, so AddNextJob and loadJob enable
        ' it.
        chkSingleDrop.Enabled = False

        dradetoID = ""
        allJobs = Nothing
    End Sub

    ''' <summary>
    ''' Starts a new job from one party. It is refused if any row is already listed, then it sets
    ''' the shared direction, date, station and time that later parties must match, and it fetches a
    ''' new job number from the server.
    ''' </summary>
    Public Sub AddFirstJob(ByVal bID As String, ByVal tID As String, ByVal oPoint As String, ByVal tDate As String, ByVal aZone As Integer, ByVal noPax As Integer, ByVal partyName As String, ByVal sName As String, ByVal pTime As String, ByVal tipText As String, ByVal luggageOversize As Integer, ByVal luggageLarge As Integer, ByVal luggageMedium As Integer, ByVal luggageSmall As Integer, ByVal luggageComments As String, ByVal surfboards As String, ByVal golfclubs As String, ByVal fishingrods As String, ByVal pushbikes As String, ByVal prams As String, ByVal wheelchairs As String, ByVal accommodationName As String, ByVal accommodationAddress As String, ByVal accommodationSuburb As String, ByVal adults As Integer, ByVal children As Integer, ByVal infants As Integer, ByVal voucherStatus As Boolean, ByVal ticketStatus As Boolean, ByVal dInstruct As String, ByVal bComments As String, ByVal paxMobile As String)
        If lv.Items.Count <> 0 Then
            MsgBox("There is already an existing job selected!", MsgBoxStyle.Exclamation)
            Exit Sub
        Else
            ' Creates a one-element array. Any earlier contents are discarded.
            ReDim allJobs(0)
            allJobs(0).bookingID = bID
            allJobs(0).tripID = tID
            allJobs(0).paxName = partyName
            allJobs(0).paxNumber = noPax
            allJobs(0).dradetoZone = aZone
            allJobs(0).luggageOversize = luggageOversize
            allJobs(0).luggageLarge = luggageLarge
            allJobs(0).luggageMedium = luggageMedium
            allJobs(0).luggageSmall = luggageSmall
            allJobs(0).luggageComments = luggageComments
            allJobs(0).surfboards = surfboards
            allJobs(0).golfclubs = golfclubs
            allJobs(0).fishingrods = fishingrods
            allJobs(0).pushbikes = pushbikes
            allJobs(0).prams = prams
            allJobs(0).wheelchairs = wheelchairs
            allJobs(0).accomodationName = accommodationName
            allJobs(0).accommodationAddress = accommodationAddress
            allJobs(0).accommodationSuburb = accommodationSuburb
            allJobs(0).adults = adults
            allJobs(0).children = children
            allJobs(0).infants = infants
            allJobs(0).collectVoucher = voucherStatus
            allJobs(0).issueTickets = ticketStatus
            allJobs(0).driverInstructions = dInstruct
            allJobs(0).bookingComments = bComments
            allJobs(0).paxMobile = paxMobile

            originPoint = oPoint
            If oPoint = "A" Then
                labStationType.Text = "Pick-Up Station:"
            Else
                labStationType.Text = "Drop-off Station:"
            End If

            ' The date arrives as text, and CDate throws if it cannot be parsed.
            travelDate = CDate(tDate)
            ' Zone 1 to 4 maps to index 0 to 3. Changing the index raises SelectedIndexChanged,
            ' which calls updateFare, and that returns early while no car type is chosen.
            comZone.SelectedIndex = aZone - 1

            numberPax = noPax
            labPassengers.Text = numberPax.ToString

            stationName = sName
            labStation.Text = sName
            pickupTime = pTime
            txtPickupTime.Text = pTime

            Dim lvItem As ListViewItem
            lvItem = lv.Items.Add(partyName)
            ' The tag holds the trip ID, which links the row to its allJobs entry for deletion and
            ' for opening the booking.
            lvItem.Tag = tID
            If oPoint = "A" Then
                lvItem.ImageIndex = 2
            Else
                lvItem.ImageIndex = 0
            End If
            lvItem.ToolTipText = tipText

            'Get job number
            Me.Cursor = Cursors.WaitCursor
            ' Asks the server for the next job number. OK later sends this number as ATCID when it
            ' adds the job.
            Dim myWeb As New Web
            myWeb.Action = "DRADETOJobs"
            myWeb.ExtraArgs = "&SubAction=GetJobNumber"
            myWeb.ConnectToWebServer()

            ' If the request fails, the message is shown and the party stays listed, but the job
            ' number label keeps its earlier text and no fare is fetched.
            If Not myWeb.result Then
                MsgBox(myWeb.serverMessage, vbExclamation)
                Me.Cursor = Cursors.Default
                myWeb = Nothing
                Exit Sub
            Else
                ' The server message is taken as the job number itself.
                labJobNumber.Text = myWeb.serverMessage
                myWeb = Nothing
                ' Fetches a fare only if a car type is already chosen, because updateFare checks
                ' for one first.
                updateFare()
                Me.Cursor = Cursors.Default
            End If
        End If
    End Sub

    ''' <summary>
    ''' Appends a party to a job that AddFirstJob or loadJob has already started; allJobs must exist
    ''' before this is called. It returns True only when the party passes the direction, date and
    ''' station checks and has been added, and False after each rejection message.
    ''' </summary>
    Public Function AddNextJob(ByVal bID As String, ByVal tID As String, ByVal oPoint As String, ByVal tDate As String, ByVal aZone As Integer, ByVal noPax As Integer, ByVal partyName As String, ByVal sName As String, ByVal pTime As String, ByVal tipText As String, ByVal luggageOversize As Integer, ByVal luggageLarge As Integer, ByVal luggageMedium As Integer, ByVal luggageSmall As Integer, ByVal luggageComments As String, ByVal surfboards As String, ByVal golfclubs As String, ByVal fishingrods As String, ByVal pushbikes As String, ByVal prams As String, ByVal wheelchairs As String, ByVal accommodationName As String, ByVal accommodationAddress As String, ByVal accommodationSuburb As String, ByVal adults As Integer, ByVal children As Integer, ByVal infants As Integer, ByVal voucherStatus As Boolean, ByVal ticketStatus As Boolean, ByVal dInstruct As String, ByVal bComments As String, ByVal paxMobile As String) As Boolean

        AddNextJob = False

        If oPoint <> originPoint Then
            MsgBox("This party can not be added to this job because they are heading in a different direction!", MsgBoxStyle.Exclamation)
            Exit Function
        End If

        ' The text date is parsed and compared with the stored DateTime, so two spellings of the
        ' same day still match.
        If CDate(tDate) <> travelDate Then
            MsgBox("This party can not be added to this job because they are travelling on different dates!", MsgBoxStyle.Exclamation)
            Exit Function
        End If

        If sName <> stationName Then
            MsgBox("This party can not be added to this job because they are travelling to/from different stations!", MsgBoxStyle.Exclamation)
            Exit Function
        End If


        'Add the wee fella to the array
        Dim arraySize As Integer = allJobs.GetUpperBound(0) + 1
        ' Grows the array by one. With two parties (upper bound 1), arraySize is 2, and the new
        ' party goes into the third slot.
        ReDim Preserve allJobs(arraySize)
        allJobs(arraySize).bookingID = bID
        allJobs(arraySize).tripID = tID
        allJobs(arraySize).paxName = partyName
        allJobs(arraySize).paxNumber = noPax
        allJobs(arraySize).dradetoZone = aZone
        allJobs(arraySize).bookingID = bID
        allJobs(arraySize).luggageOversize = luggageOversize
        allJobs(arraySize).luggageLarge = luggageLarge
        allJobs(arraySize).luggageMedium = luggageMedium
        allJobs(arraySize).luggageSmall = luggageSmall
        allJobs(arraySize).luggageComments = luggageComments
        allJobs(arraySize).surfboards = surfboards
        allJobs(arraySize).golfclubs = golfclubs
        allJobs(arraySize).fishingrods = fishingrods
        allJobs(arraySize).pushbikes = pushbikes
        allJobs(arraySize).prams = prams
        allJobs(arraySize).wheelchairs = wheelchairs
        allJobs(arraySize).accomodationName = accommodationName
        allJobs(arraySize).accommodationAddress = accommodationAddress
        allJobs(arraySize).accommodationSuburb = accommodationSuburb
        allJobs(arraySize).adults = adults
        allJobs(arraySize).children = children
        allJobs(arraySize).infants = infants
        allJobs(arraySize).collectVoucher = voucherStatus
        allJobs(arraySize).issueTickets = ticketStatus
        allJobs(arraySize).driverInstructions = dInstruct
        allJobs(arraySize).bookingComments = bComments
        allJobs(arraySize).paxMobile = paxMobile

        'Set the zone if required
        If aZone = 2 AndAlso comZone.SelectedIndex < 1 Then
            ' The zone is only ever raised, so the job takes the highest zone of its parties. For
            ' example, a zone-1 job that gains a zone-3 party moves to index 2, and a later zone-2
            ' party leaves it there.
            comZone.SelectedIndex = 1
        End If
        If aZone = 3 AndAlso comZone.SelectedIndex < 2 Then
            comZone.SelectedIndex = 2
        End If
        If aZone = 4 Then
            comZone.SelectedIndex = 3
        End If

        'Update number of passengers in job
        numberPax = numberPax + noPax
        ' For example, a job of 3 passengers that gains a party of 2 shows 5.
        labPassengers.Text = numberPax.ToString

        'List the passengers
        Dim lvItem As ListViewItem
        lvItem = lv.Items.Add(partyName)
        lvItem.Tag = tID
        If oPoint = "A" Then
            lvItem.ImageIndex = 2
        Else
            lvItem.ImageIndex = 0
        End If
        lvItem.ToolTipText = tipText

        ' The result is set before the fare refresh, so a failed fare request still reports the
        ' party as added.
        AddNextJob = True
        updateFare()
        ' There are now at least two parties, so the single-stop option can be chosen.
        chkSingleDrop.Enabled = True
    End Function

    ''' <summary>
    ''' Allows only digits and a colon in the pick-up time. ChrW(Keys.D0) to ChrW(Keys.D9) equal "0"
    ''' to "9", because those key codes are the character codes 48 to 57. Control characters such as
    ''' backspace pass through untouched.
    ''' </summary>
    Private Sub txtPickupTime_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPickupTime.KeyPress
        If Char.IsControl(e.KeyChar) Then Exit Sub
        Select Case e.KeyChar
            Case Is = ChrW(Keys.D0), ChrW(Keys.D1), ChrW(Keys.D2), ChrW(Keys.D3), ChrW(Keys.D4), ChrW(Keys.D5), ChrW(Keys.D6), ChrW(Keys.D7), ChrW(Keys.D8), ChrW(Keys.D9)
            Case Is = ":"
            Case Else
                e.Handled = True
        End Select
    End Sub
    Private Sub txtPickupTime_LostFocus(sender As Object, e As EventArgs) Handles txtPickupTime.LostFocus
        ' Normalises the typed time when the box loses focus, so the checks in checkAllEntered see
        ' the formatted text.
        General.formatTime(txtPickupTime)
    End Sub

    ''' <summary>
    ''' The Delete key removes the selected party after confirmation. It keeps at least one party in
    ''' the job, and then it recomputes the passenger count, zone and fare from the parties that
    ''' remain.
    ''' </summary>
    Private Sub lv_KeyDown(sender As Object, e As KeyEventArgs) Handles lv.KeyDown

        'Exit if no item is selected
        If lv.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        'Capture delete key
        If e.KeyCode = Keys.Delete Then
            'Do not allow last party to get removed from job
            If lv.Items.Count = 1 Then
                MsgBox("Maybe you should cancel this job instead of deleting the last party!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            'Allow if more than one party present
            Dim res As DialogResult
            ' MsgBox returns a MsgBoxResult, whose No value is the same as DialogResult.No, so the
            ' comparison works.
            res = MsgBox("Are you sure you wish to remove this party from the job?", vbYesNo + MsgBoxStyle.Question)
            If res = DialogResult.No Then
                Exit Sub
            End If
            'Remove party from variable
            Dim tripID As String = lv.SelectedItems(0).Tag
            Dim i As Integer = 0
            Dim foundFlag As Boolean = False
            ' From the matching entry onward, each slot takes the next one. With trips T1, T2, T3,
            ' deleting T2 copies T3 into slot 1. Deleting T3 finds nothing before the last slot,
            ' so nothing shifts and only the truncation below removes it.
            For i = 0 To allJobs.GetUpperBound(0) - 1
                If allJobs(i).tripID = tripID Then
                    foundFlag = True
                End If
                If foundFlag Then allJobs(i) = allJobs(i + 1)
            Next
            'Remove party from displayed on list
            lv.SelectedItems(0).Remove()
            ' After the row is removed, Count is the new number of parties. Resizing to Count - 1
            ' drops the duplicated last slot, and lv and allJobs stay the same length.
            ReDim Preserve allJobs(lv.Items.Count - 1)

            'Update the number of passengers displayed
            numberPax = 0
            ' The total is summed again from the parties that remain, rather than having the
            ' removed party subtracted.
            For i = 0 To allJobs.GetUpperBound(0)
                numberPax = numberPax + allJobs(i).paxNumber
            Next
            labPassengers.Text = numberPax.ToString

            'Update the unscheduled transfer manifest with the names that have been deselected
            For i = 0 To My.Application.OpenForms.Count - 1
                ' This loop stops at the first matching form, so the manifest reloads once, while
                ' the cancel button reloads it once per matching form.
                If TypeOf My.Application.OpenForms.Item(i) Is frmDRADETOUnscheduledTransfers Then
                    frmDRADETOUnscheduledTransfers.loadManifest()
                    Exit For
                End If
            Next

            'Rejig the optimum zone
            comZone.SelectedIndex = 0
            ' Resets the zone to 1, then each party in zone 2 to 4 raises it. A zone 4 party
            ' ends the scan, so it always wins. Each change of SelectedIndex raises a separate
            ' fare request.
            For i = 0 To allJobs.GetUpperBound(0)
                ' Worked example: parties in zones 1, 3 and 2 give index 0, then 2, then still 2,
                ' so the job becomes zone 3.
                If allJobs(i).dradetoZone = 2 AndAlso comZone.SelectedIndex < 1 Then
                    comZone.SelectedIndex = 1
                End If
                If allJobs(i).dradetoZone = 3 AndAlso comZone.SelectedIndex < 2 Then
                    comZone.SelectedIndex = 2
                End If
                If allJobs(i).dradetoZone = 4 Then
                    comZone.SelectedIndex = 3
                    Exit For
                End If
            Next

            'If only one party then single stop becomes optional
            If lv.Items.Count = 1 Then
                ' Back to one party, so single stop is cleared and locked. Clearing it fires
                ' CheckedChanged and another fare request if it was ticked.
                chkSingleDrop.Checked = False
                chkSingleDrop.Enabled = False
            End If

            ' Asks for a fare with the reduced party count, passenger count and zone.
            updateFare()
        End If
    End Sub

    ''' <summary>
    ''' Shows a balloon tooltip with the hovered party's details. The tooltip is only rebuilt when
    ''' the pointer moves onto a different item.
    ''' </summary>
    Private Sub lv_MouseMove(sender As Object, e As MouseEventArgs) Handles lv.MouseMove
        Dim myItem As ListViewItem = lv.GetItemAt(e.X, e.Y)

        ' Off any item the tooltip is disposed. _lastItem then becomes Nothing, so moving back
        ' onto the same item builds the tooltip again.
        If IsNothing(myItem) Then
            If Not myToolTip Is Nothing Then
                myToolTip.Dispose()
            End If
        ElseIf Not myItem Is _lastItem Then
            'new item
            If Not myToolTip Is Nothing Then myToolTip.Dispose()
            ' A new ToolTip is made for each item change. AutoPopDelay 32000 keeps it visible for
            ' about 32 seconds.
            myToolTip = New ToolTip
            myToolTip.Active = True
            myToolTip.AutoPopDelay = 32000
            myToolTip.ToolTipTitle = "Transfer Details"
            myToolTip.ToolTipIcon = ToolTipIcon.Info
            myToolTip.IsBalloon = True
            ' The tooltip is attached to the whole list control, using the text stored on the item
            ' under the pointer.
            myToolTip.SetToolTip(lv, myItem.ToolTipText)
        Else
            'same item
        End If
        _lastItem = myItem
    End Sub

    ''' <summary>
    ''' Returns True on the first party whose trip ID matches. allJobs must already hold at least
    ''' one party when this is called.
    ''' </summary>
    Public Function checkExists(ByVal tripID As String) As Boolean
        checkExists = False
        Dim i As Integer

        For i = 0 To allJobs.GetUpperBound(0)
            If tripID = allJobs(i).tripID Then
                checkExists = True
                Exit For
            End If
        Next

    End Function

    ''' <summary>
    ''' Runs the checks in this order: car type, pick-up time present, length, parseable time,
    ''' capacity, and amount. It stops at the first failure and focuses the box at fault where there
    ''' is one, and it returns True only when every check passes.
    ''' </summary>
    Private Function checkAllEntered() As Boolean
        checkAllEntered = False
        Dim tempPax As Integer

        'Car type entered
        If comCarType.SelectedIndex = -1 Then
            MsgBox("A car type has not been selected!", vbExclamation)
            Exit Function
        End If

        'Pickup Time entered & formatted
        General.formatTime(txtPickupTime)
        ' The time is formatted first, so the empty and length checks apply to the normalised
        ' text.
        If txtPickupTime.Text = "" Then
            MsgBox("A pick-up time has not been entered!", vbExclamation)
            txtPickupTime.Focus()
            Exit Function
        End If
        'Correct length
        If txtPickupTime.Text.Length <> 5 Then
            ' Five characters is the HH:MM shape, for example "09:30". A shorter time such as
            ' "9:30" fails unless formatTime has padded it.
            MsgBox("An invalid pick-up time has been entered!" & vbCr & "Times must be entered in HH:MM format.", vbExclamation)
            txtPickupTime.Focus()
            Exit Function
        End If
        'Vaguely right time
        If IsDate(txtPickupTime.Text) = False Then
            ' Catches five-character text that is not a real time, for example "25:00".
            MsgBox("An invalid pick-up time has been entered!" & vbCr & "Times must be entered in HH:MM format.", vbExclamation)
            txtPickupTime.Focus()
            Exit Function
        End If

        'Not a capacity issue
        tempPax = 99
        ' SelectedIndex is compared with the strings "0", "1" and "2" through implicit conversion.
        ' Seat limits are 4, 8 and 13, and any other index keeps 99. For example, 9 passengers
        ' with index 1 fails because 9 > 8.
        Select Case comCarType.SelectedIndex
            Case Is = "0" : tempPax = 4
            Case Is = "1" : tempPax = 8
            Case Is = "2" : tempPax = 13
        End Select
        If numberPax > tempPax Then
            MsgBox("There are too many passengers for this car type!", vbExclamation)
            Exit Function
        End If

        'Amount entered & is money
        General.formatMoney(txtAmount)
        ' formatMoney runs first, so the empty test applies to the formatted amount.
        If txtAmount.Text = "" Then
            MsgBox("A limousine or taxi fare amount must be entered!", vbExclamation)
            txtAmount.Focus()
            Exit Function
        End If

        ' Reached only when every check above has passed.
        checkAllEntered = True

    End Function
    ''' <summary>
    ''' Prints a job sheet for the current entries after the same validation as OK. Nothing is
    ''' printed when the training database is in use.
    ''' </summary>
    Private Sub cmdJobSheet_Click(sender As Object, e As EventArgs) Handles cmdJobSheet.Click
        'Validate fields
        If Not checkAllEntered() Then
            Exit Sub
        End If

        'Do not continue if in training mode
        If General.tabsTrainingDatabase Then
            MsgBox("Documents are not processed from the training database", vbInformation)
            Exit Sub
        End If

        'Select Printer
        PrintDialog1.PrinterSettings = printJobSheet.PrinterSettings
        PrintDialog1.AllowCurrentPage = False
        PrintDialog1.AllowPrintToFile = False
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowSomePages = False
        If PrintDialog1.ShowDialog = DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            ' The print call runs PrintPage. The wait cursor covers the whole print.
            printJobSheet.PrinterSettings = PrintDialog1.PrinterSettings
            'Print
            printJobSheet.Print()
            Me.Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Validates the entries, builds one query string that describes the whole job, and posts it to
    ''' the server. Other job windows are refreshed and the form closes only when the server reports
    ''' success.
    ''' </summary>
    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        Dim arguments As String
        Dim myWeb As Web
        Dim i As Integer

        'Validate fields
        If Not checkAllEntered() Then
            Exit Sub
        End If

        ' A blank dradetoID means a new job, saved under the number fetched in AddFirstJob. Otherwise
        ' the job loaded by loadJob is edited.
        If dradetoID = "" Then
            arguments = "&SubAction=AddJob&ATCID=" & labJobNumber.Text
        Else
            arguments = "&SubAction=EditJob&ATCID=" & dradetoID
        End If
        ' travelDate is appended through VB's default Date-to-String conversion, the same as in
        ' updateFare.
        arguments = arguments & "&TravelDate=" & travelDate
        ' Car type index 2 is sent as 3, and indexes 0 and 1 are sent as they are. updateFare uses
        ' the same mapping, so the quoted and saved car types agree.
        If comCarType.SelectedIndex = 2 Then
            arguments = arguments & "&CarType=3"
        Else
            arguments = arguments & "&CarType=" & comCarType.SelectedIndex.ToString
        End If
        ' Index plus one gives zone 1 to 4.
        arguments = arguments & "&DRADETOZone=" & (comZone.SelectedIndex + 1).ToString
        arguments = arguments & "&NumberParties=" & lv.Items.Count.ToString
        arguments = arguments & "&NumberPassengers=" & numberPax.ToString

        'Station
        Select Case stationName
            ' Each of the three known station names maps to ID 0, 1 or 2. Any other name adds no
            ' StationID parameter.
            Case Is = "Helensvale" : arguments = arguments & "&StationID=0"
            Case Is = "Nerang" : arguments = arguments & "&StationID=1"
            Case Is = "Robina" : arguments = arguments & "&StationID=2"
        End Select

        arguments = arguments & "&TravelDirection=" & originPoint
        arguments = arguments & "&PickupTime=" & txtPickupTime.Text

        'Work out the expected job time
        Dim jobLength As Integer
        ' For example, index 7 gives 10 + 35 = 45 minutes, and index 0 gives 10 minutes.
        jobLength = 10 + (5 * comJobLength.SelectedIndex)
        arguments = arguments & "&ExpectedJobTime=" & jobLength.ToString
        Dim finishTime As String
        ' For example, a 09:30 pick-up with a 45-minute job finishes at 10:15. The time is
        ' formatted on a 24-hour clock.
        finishTime = CDate(txtPickupTime.Text).AddMinutes(jobLength).ToString("HH:mm")

        arguments = arguments & "&CompletionTime=" & finishTime
        arguments = arguments & "&DriveThrough=N" 'This field has been depricated
        arguments = arguments & "&LimoCharge=" & txtAmount.Text
        ' The single-stop flag is sent as Y or N, in the same way as in updateFare.
        If chkSingleDrop.Checked Then
            arguments = arguments & "&SingleStop=Y"
        Else
            arguments = arguments & "&SingleStop=N"
        End If

        Dim resID As String = ""
        Dim tripID As String = ""
        Dim delim As String = ""
        ' The separator is empty before the first party, so three parties give "B1|B2|B3". Both
        ' lists are built in the same loop, so the nth booking pairs with the nth trip.
        For i = 0 To allJobs.GetUpperBound(0)
            resID = resID & delim & allJobs(i).bookingID
            tripID = tripID & delim & allJobs(i).tripID
            delim = "|"
        Next
        arguments = arguments & "&BookingIDs=" & resID
        arguments = arguments & "&TripIDs=" & tripID

        'Add the new transfer
        myWeb = New Web
        ' The AddJob or EditJob sub-action chosen above travels inside ExtraArgs.
        myWeb.Action = "DRADETOJobs"
        myWeb.ExtraArgs = arguments
        myWeb.ConnectToWebServer()

        ' On failure the form stays open with every entry intact, so the user can correct the
        ' entries and press OK again.
        If Not myWeb.result Then
            MsgBox(myWeb.serverMessage, vbExclamation)
            myWeb = Nothing
        Else
            myWeb = Nothing

            'Update any DRADETO Jobs windows
            For i = 0 To My.Application.OpenForms.Count - 1
                ' Both job windows and unscheduled-transfer windows are reloaded, so they show the
                ' parties that are now scheduled.
                If TypeOf My.Application.OpenForms.Item(i) Is frmDRADETOJobs Then
                    frmDRADETOJobs.loadManifest()
                End If
                If TypeOf My.Application.OpenForms.Item(i) Is frmDRADETOUnscheduledTransfers Then
                    frmDRADETOUnscheduledTransfers.loadManifest()
                End If
            Next

            ' Closing happens only on this success branch.
            Me.Close()
        End If
    End Sub

    ''' <summary>
    ''' Fills an existing job into a newly loaded form. List items are appended and allJobs is
    ''' rebuilt from index 0, so lv must be empty when this is called. Setting dradetoID makes OK send
    ''' EditJob instead of AddJob.
    ''' </summary>
    Public Sub loadJob(ByVal jobID As String)

        'Get job number - from the passed parameter if supplied
        dradetoID = jobID
        ' The job ID also serves as the displayed job number.
        labJobNumber.Text = dradetoID.ToString
        Dim myWeb As New Web
        myWeb.Action = "DRADETOJobs"
        myWeb.ExtraArgs = "&SubAction=LoadJob&ATCID=" & dradetoID
        myWeb.ConnectToWebServer()

        If Not myWeb.result Then
            MsgBox(myWeb.serverMessage, vbExclamation)
            myWeb = Nothing
            Exit Sub
        End If
        Dim allText As String() = myWeb.serverMessage.Split(Chr(10))
        myWeb = Nothing

        'Work out the individual field values
        travelDate = allText(4)
        ' The car type is selected by its display text. Setting this, the zone and single stop
        ' fires their change events, but lv is still empty, so updateFare returns and the stored
        ' charge read below is kept.
        comCarType.Text = allText(6)
        comZone.SelectedIndex = CInt(allText(7)) - 1
        numberPax = CInt(allText(8))
        labPassengers.Text = allText(8)
        stationName = allText(9)
        labStation.Text = stationName
        originPoint = allText(10) 'A or D
        If originPoint = "A" Then
            labStationType.Text = "Pick-Up Station:"
        Else
            labStationType.Text = "Drop-off Station:"
        End If
        pickupTime = allText(11)
        txtPickupTime.Text = allText(11)
        ' This reverses OK's formula. For example, 45 minutes gives (45 - 10) / 5 = 7.
        comJobLength.SelectedIndex = (CInt(allText(12)) - 10) / 5
        ' Taxi jobs get no job sheet, so printing is disabled for them.
        If allText(6) = "Taxi" Then
            cmdJobSheet.Enabled = False
        Else
            cmdJobSheet.Enabled = True
        End If

        'allText(13): drivethrough details via API are depricated
        txtAmount.Text = allText(15)
        ' Only "N" leaves single stop unticked, and any other value ticks it.
        If allText(16) = "N" Then
            chkSingleDrop.Checked = False
        Else
            chkSingleDrop.Checked = True
        End If

        Dim i As Integer = 0
        Dim lvItem As ListViewItem
        ' Party fields: 0 booking, 1 trip, 2 name, 3-5 adults/children/infants, 6-8 accommodation,
        ' 9-12 luggage, 13 luggage comments, 14-19 equipment, 20 broken journey, 21 voucher, 22 tickets,
        ' 23 driver instructions, 24 mobile. Blank numeric fields stay 0.
        For i = 17 To allText.GetUpperBound(0)
            ' Each party line is split on pipes and needs at least 25 fields, because fields up to
            ' index 24 are read.
            Dim partyDetails As String() = allText(i).Split("|")

            ReDim Preserve allJobs(i - 17)
            allJobs(i - 17).bookingID = partyDetails(0)
            allJobs(i - 17).tripID = partyDetails(1)
            allJobs(i - 17).paxName = partyDetails(2)
            If partyDetails(3) <> "" Then
                allJobs(i - 17).adults = CInt(partyDetails(3))
            End If
            If partyDetails(4) <> "" Then
                allJobs(i - 17).children = CInt(partyDetails(4))
            End If
            If partyDetails(5) <> "" Then
                allJobs(i - 17).infants = CInt(partyDetails(5))
            End If
            ' A party's count includes infants. For example, 2 adults, 1 child and 1 infant give
            ' 4. The job total comes from field 8, not from this sum.
            allJobs(i - 17).paxNumber = allJobs(i - 17).adults + allJobs(i - 17).children + allJobs(i - 17).infants
            allJobs(i - 17).accomodationName = partyDetails(6)
            allJobs(i - 17).accommodationAddress = partyDetails(7)
            allJobs(i - 17).accommodationSuburb = partyDetails(8)
            If partyDetails(9) <> "" Then
                allJobs(i - 17).luggageOversize = CInt(partyDetails(9))
            End If
            If partyDetails(10) <> "" Then
                allJobs(i - 17).luggageLarge = CInt(partyDetails(10))
            End If
            If partyDetails(11) <> "" Then
                allJobs(i - 17).luggageMedium = CInt(partyDetails(11))
            End If
            If partyDetails(12) <> "" Then
                allJobs(i - 17).luggageSmall = CInt(partyDetails(12))
            End If
            allJobs(i - 17).luggageComments = partyDetails(13)

            'Set surfboards
            Select Case Trim(partyDetails(14))
                ' "Y" becomes "1", and "N" or blank becomes "0". Any other text, such as "3", is
                ' kept trimmed, so the tooltip shows "3 x Surfboards". The five items below follow
                ' the same rule.
                Case Is = "Y"
                    allJobs(i - 17).surfboards = "1"
                Case Is = "N"
                    allJobs(i - 17).surfboards = "0"
                Case Is = ""
                    allJobs(i - 17).surfboards = "0"
                Case Else
                    allJobs(i - 17).surfboards = Trim(partyDetails(14))
            End Select

            'Set golfclubs
            Select Case Trim(partyDetails(15))
                Case Is = "Y"
                    allJobs(i - 17).golfclubs = "1"
                Case Is = "N"
                    allJobs(i - 17).golfclubs = "0"
                Case Is = ""
                    allJobs(i - 17).golfclubs = "0"
                Case Else
                    allJobs(i - 17).golfclubs = Trim(partyDetails(15))
            End Select

            'Set fishing
            Select Case Trim(partyDetails(16))
                Case Is = "Y"
                    allJobs(i - 17).fishingrods = "1"
                Case Is = "N"
                    allJobs(i - 17).fishingrods = "0"
                Case Is = ""
                    allJobs(i - 17).fishingrods = "0"
                Case Else
                    allJobs(i - 17).fishingrods = Trim(partyDetails(16))
            End Select

            'Set push
            Select Case Trim(partyDetails(17))
                Case Is = "Y"
                    allJobs(i - 17).pushbikes = "1"
                Case Is = "N"
                    allJobs(i - 17).pushbikes = "0"
                Case Is = ""
                    allJobs(i - 17).pushbikes = "0"
                Case Else
                    allJobs(i - 17).pushbikes = Trim(partyDetails(17))
            End Select

            'Set prams
            Select Case Trim(partyDetails(18))
                Case Is = "Y"
                    allJobs(i - 17).prams = "1"
                Case Is = "N"
                    allJobs(i - 17).prams = "0"
                Case Is = ""
                    allJobs(i - 17).prams = "0"
                Case Else
                    allJobs(i - 17).prams = Trim(partyDetails(18))
            End Select

            'Set wheelchairs
            Select Case Trim(partyDetails(19))
                Case Is = "Y"
                    allJobs(i - 17).wheelchairs = "1"
                Case Is = "N"
                    allJobs(i - 17).wheelchairs = "0"
                Case Is = ""
                    allJobs(i - 17).wheelchairs = "0"
                Case Else
                    allJobs(i - 17).wheelchairs = Trim(partyDetails(19))
            End Select

            ' Only "Y" sets these flags. A newly grown array slot is False by default, so any
            ' other value leaves them off.
            If partyDetails(21) = "Y" Then
                allJobs(i - 17).collectVoucher = True
            End If
            If partyDetails(22) = "Y" Then
                allJobs(i - 17).issueTickets = True
            End If
            allJobs(i - 17).driverInstructions = partyDetails(23)
            allJobs(i - 17).paxMobile = partyDetails(24)

            'List the passengers
            lvItem = lv.Items.Add(partyDetails(2))
            ' The trip ID tag links the row to allJobs, as in AddFirstJob.
            lvItem.Tag = allJobs(i - 17).tripID
            If originPoint = "A" Then
                lvItem.ImageIndex = 2
            Else
                lvItem.ImageIndex = 0
            End If

            'Create the tooltip text
            Dim ttText As String = ""
            ' The "Driver Instructions:" heading is written once, by whichever of voucher, tickets
            ' or instructions comes first. firstTooltip records that, so a blank line can follow
            ' the block.
            Dim firstTooltip As Boolean = False
            If allJobs(i - 17).collectVoucher Then
                ttText = "Driver Instructions:" & vbCrLf
                ttText = ttText & "** Collect Voucher **" & vbCrLf
                firstTooltip = True
            End If
            If allJobs(i - 17).issueTickets Then
                If Not firstTooltip Then ttText = "Driver Instructions:" & vbCrLf
                firstTooltip = True
                ' Tickets count adults and children but not infants. For example, 2 adults, 1
                ' child and 1 infant give "Issue 3 Tickets".
                ttText = ttText & "** Issue " & (allJobs(i - 17).adults + allJobs(i - 17).children).ToString & " Tickets **" & vbCrLf
            End If
            If allJobs(i - 17).driverInstructions <> "" Then
                If Not firstTooltip Then ttText = "Driver Instructions:" & vbCrLf
                firstTooltip = True
                ttText = ttText & allJobs(i - 17).driverInstructions & vbCrLf
            End If
            If firstTooltip Then
                ttText = ttText & vbCrLf
            End If
            ttText = ttText & "Adults: " & allJobs(i - 17).adults.ToString & "  Children: " & allJobs(i - 17).children.ToString & "  Infants: " & allJobs(i - 17).infants.ToString & vbCrLf & vbCrLf
            ' Field 20, the broken-journey flag, is not stored in allJobs and only appears in the
            ' tooltip.
            If partyDetails(20) = "Y" Then
                ttText = ttText & "** This is a broken journey!" & vbCrLf & vbCrLf
            End If
            ' For arrivals the accommodation is the drop-off point, and otherwise it is the
            ' pick-up point.
            If originPoint = "A" Then
                ttText = ttText & "Drop-Off Address:" & vbCrLf & allJobs(i - 17).accomodationName & vbCrLf & allJobs(i - 17).accommodationAddress & vbCrLf & allJobs(i - 17).accommodationSuburb
            Else
                ttText = ttText & "Pick-Up Address:" & vbCrLf & allJobs(i - 17).accomodationName & vbCrLf & allJobs(i - 17).accommodationAddress & vbCrLf & allJobs(i - 17).accommodationSuburb
            End If
            ttText = ttText & vbCrLf & vbCrLf & "Luggage Oversize: " & allJobs(i - 17).luggageOversize.ToString & "  Large: " & allJobs(i - 17).luggageLarge.ToString & "  Medium: " & allJobs(i - 17).luggageMedium.ToString & "  Small: " & allJobs(i - 17).luggageSmall.ToString

            ' An equipment line is added only when the count is not "0".
            If allJobs(i - 17).surfboards <> "0" Then
                ttText = ttText & vbCrLf & allJobs(i - 17).surfboards & " x Surfboards"
            End If
            If allJobs(i - 17).golfclubs <> "0" Then
                ttText = ttText & vbCrLf & allJobs(i - 17).golfclubs & " x Golf Clubs"
            End If
            If allJobs(i - 17).fishingrods <> "0" Then
                ttText = ttText & vbCrLf & allJobs(i - 17).fishingrods & " x Fishing Rods"
            End If
            If allJobs(i - 17).pushbikes <> "0" Then
                ttText = ttText & vbCrLf & allJobs(i - 17).pushbikes & " x  Push Bikes"
            End If
            If allJobs(i - 17).prams <> "0" Then
                ttText = ttText & vbCrLf & allJobs(i - 17).prams & " x Prams"
            End If
            If allJobs(i - 17).wheelchairs <> "0" Then
                ttText = ttText & vbCrLf & allJobs(i - 17).wheelchairs & " x Wheelchairs"
            End If
            If allJobs(i - 17).luggageComments <> "" Then
                ttText = ttText & vbCrLf & allJobs(i - 17).luggageComments
            End If
            lvItem.ToolTipText = ttText


        Next i
        ' Single stop is enabled only when the loaded job has more than one party.
        If lv.Items.Count > 1 Then
            chkSingleDrop.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Sets portrait orientation before any page is drawn.
    ''' </summary>
    Private Sub printJobSheetBeginPrint(sender As Object, e As PrintEventArgs) Handles printJobSheet.BeginPrint

        printJobSheet.DefaultPageSettings.Landscape = False

    End Sub

    ''' <summary>
    ''' Draws the whole job sheet on one page: a header block, then one block for each party down
    ''' the page. topMargin tracks the next free line in millimetres.
    ''' </summary>
    Private Sub printJobSheet_PrintPage(sender As Object, e As PrintPageEventArgs) Handles printJobSheet.PrintPage

        Dim printFont As Font
        Dim xMM As Single
        Dim yMM As Single
        Dim topMargin As Single
        Dim boxRect As Rectangle

        'Turn on anti-aliasing
        e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

        'Determine paper size
        With Me.printJobSheet.DefaultPageSettings.PaperSize
            ' PaperSize is measured in hundredths of an inch. Dividing by A4's 210 × 297 mm gives
            ' printer units per millimetre, so every position below is written in millimetres. On
            ' A4, 827 / 210 is about 3.94.
            xMM = .Width / 210
            yMM = .Height / 297
        End With

        'Draw Logo
        boxRect = New Rectangle(100 * xMM, 11 * yMM, 90 * xMM, 16 * yMM)
        ' The logo sits 100 mm from the left and 11 mm from the top, in a box 90 mm wide and 16 mm
        ' tall.
        e.Graphics.DrawImage(My.Resources.Resource1.LongLogo, boxRect)

        'Set a counter so we can track how far down the page we are going
        topMargin = 0

        'Draw the header title
        printFont = New Font("Arial", 12, FontStyle.Underline Or FontStyle.Bold, GraphicsUnit.Point)
        e.Graphics.DrawString("Jalnonia Connect Job Sheet", printFont, Brushes.Black, 22 * xMM, 26 * yMM)

        'Draw the main body
        printFont = New Font("Courier New", 10, FontStyle.Regular, GraphicsUnit.Point)
        ' Labels sit at 22 mm and 112 mm, and their values at 61 mm and 150 mm, making two
        ' columns.
        e.Graphics.DrawString("Job Number:", printFont, Brushes.Black, 22 * xMM, 36 * yMM)
        e.Graphics.DrawString("Car Type:", printFont, Brushes.Black, 22 * xMM, 54 * yMM)
        e.Graphics.DrawString("Passengers:", printFont, Brushes.Black, 22 * xMM, 60 * yMM)

        e.Graphics.DrawString("Charge:", printFont, Brushes.Black, 112 * xMM, 36 * yMM)
        e.Graphics.DrawString("Pickup Time:", printFont, Brushes.Black, 112 * xMM, 42 * yMM)
        If originPoint = "A" Then
            e.Graphics.DrawString("Pickup Station:", printFont, Brushes.Black, 112 * xMM, 48 * yMM)
        Else
            e.Graphics.DrawString("Drop-off Station:", printFont, Brushes.Black, 112 * xMM, 48 * yMM)
        End If
        e.Graphics.DrawString("Travel Date:", printFont, Brushes.Black, 112 * xMM, 54 * yMM)
        e.Graphics.DrawString("Stops:", printFont, Brushes.Black, 112 * xMM, 60 * yMM)

        printFont = New Font("Courier New", 10, FontStyle.Bold, GraphicsUnit.Point)
        e.Graphics.DrawString(labJobNumber.Text, printFont, Brushes.Black, 61 * xMM, 36 * yMM)
        'Print Car Type
        e.Graphics.DrawString(comCarType.Text, printFont, Brushes.Black, 61 * xMM, 54 * yMM)
        e.Graphics.DrawString(numberPax.ToString, printFont, Brushes.Black, 61 * xMM, 60 * yMM)
        e.Graphics.DrawString("$ " & txtAmount.Text, printFont, Brushes.Black, 150 * xMM, 36 * yMM)

        e.Graphics.DrawString(txtPickupTime.Text, printFont, Brushes.Black, 150 * xMM, 42 * yMM)
        e.Graphics.DrawString(labStation.Text, printFont, Brushes.Black, 150 * xMM, 48 * yMM)

        ' The DateTime is passed where a string is expected, so it prints in the default date
        ' text.
        e.Graphics.DrawString(travelDate, printFont, Brushes.Black, 150 * xMM, 54 * yMM)
        e.Graphics.DrawString(lv.Items.Count.ToString, printFont, Brushes.Black, 150 * xMM, 60 * yMM)

        'Loop through the passengers
        Dim l As Integer
        Dim k As Integer
        l = 0
        k = 0
        ' Party blocks start 66 mm down the page. Each drawn line moves topMargin down by a fixed
        ' number of millimetres.
        topMargin = 66
        For l = 0 To lv.Items.Count - 1
            ' A rule from 22 mm to 181 mm separates the party blocks.
            e.Graphics.DrawLine(Pens.Black, 22 * xMM, topMargin * yMM, 181 * xMM, topMargin * yMM)
            'Top border
            topMargin = topMargin + 3
            'Name
            Dim pName As String
            pName = lv.Items(l).Text
            ' allJobs is indexed by list position here, so this depends on lv and allJobs keeping
            ' the same order.
            If allJobs(l).paxMobile <> "" Then
                pName = pName & " (Contact: " & allJobs(l).paxMobile & ")"
            Else
                pName = pName & " (Contact: Unknown)"
            End If
            printFont = New Font("Arial", 10, FontStyle.Bold Or FontStyle.Underline, GraphicsUnit.Point)
            e.Graphics.DrawString(pName, printFont, Brushes.Black, 22 * xMM, topMargin * yMM)
            topMargin = topMargin + 6.5
            'Driver instruction heading
            If allJobs(l).collectVoucher Or allJobs(l).issueTickets Then
                printFont = New Font("Courier New", 10, FontStyle.Bold, GraphicsUnit.Point)
                Dim ttText As String = ""
                If allJobs(l).collectVoucher Then
                    ttText = "** Collect Voucher **"
                End If
                If allJobs(l).issueTickets Then
                    If ttText = "" Then
                        ttText = "** Issue " & (allJobs(l).adults + allJobs(l).children).ToString & " Tickets **"
                    Else
                        ttText = ttText & " - ** Issue " & (allJobs(l).adults + allJobs(l).children).ToString & " Tickets **"
                    End If
                End If
                e.Graphics.DrawString(ttText, printFont, Brushes.Black, 22 * xMM, topMargin * yMM)
                topMargin = topMargin + 6
            End If
            'pax details
            printFont = New Font("Courier New", 10, FontStyle.Regular, GraphicsUnit.Point)
            e.Graphics.DrawString("Adults:", printFont, Brushes.Black, 22 * xMM, topMargin * yMM)
            e.Graphics.DrawString("Children:", printFont, Brushes.Black, 74 * xMM, topMargin * yMM)
            e.Graphics.DrawString("Infants:", printFont, Brushes.Black, 125 * xMM, topMargin * yMM)
            printFont = New Font("Courier New", 10, FontStyle.Bold, GraphicsUnit.Point)
            e.Graphics.DrawString(allJobs(l).adults.ToString, printFont, Brushes.Black, 61 * xMM, topMargin * yMM)
            e.Graphics.DrawString(allJobs(l).children.ToString, printFont, Brushes.Black, 112 * xMM, topMargin * yMM)
            e.Graphics.DrawString(allJobs(l).infants.ToString, printFont, Brushes.Black, 163 * xMM, topMargin * yMM)
            topMargin = topMargin + 6

            'luggage heading
            printFont = New Font("Courier New", 10, FontStyle.Regular, GraphicsUnit.Point)
            e.Graphics.DrawString("Luggage Large:", printFont, Brushes.Black, 22 * xMM, topMargin * yMM)
            e.Graphics.DrawString("Luggage Medium:", printFont, Brushes.Black, 74 * xMM, topMargin * yMM)
            e.Graphics.DrawString("Luggage Small:", printFont, Brushes.Black, 125 * xMM, topMargin * yMM)
            printFont = New Font("Courier New", 10, FontStyle.Bold, GraphicsUnit.Point)
            'luggage values
            e.Graphics.DrawString(allJobs(l).luggageLarge.ToString, printFont, Brushes.Black, 61 * xMM, topMargin * yMM)
            e.Graphics.DrawString(allJobs(l).luggageMedium.ToString, printFont, Brushes.Black, 112 * xMM, topMargin * yMM)
            e.Graphics.DrawString(allJobs(l).luggageSmall.ToString, printFont, Brushes.Black, 163 * xMM, topMargin * yMM)
            topMargin = topMargin + 8
            'accommodation
            printFont = New Font("Courier New", 10, FontStyle.Regular, GraphicsUnit.Point)
            If originPoint = "A" Then
                e.Graphics.DrawString("Drop-off Address:", printFont, Brushes.Black, 22 * xMM, topMargin * yMM)
            Else
                e.Graphics.DrawString("Pickup Address:", printFont, Brushes.Black, 22 * xMM, topMargin * yMM)
            End If
            printFont = New Font("Courier New", 10, FontStyle.Bold, GraphicsUnit.Point)
            ' The name, address and suburb stack 4 mm apart in the value column.
            e.Graphics.DrawString(allJobs(l).accomodationName, printFont, Brushes.Black, 74 * xMM, topMargin * yMM)
            topMargin = topMargin + 4
            e.Graphics.DrawString(allJobs(l).accommodationAddress, printFont, Brushes.Black, 74 * xMM, topMargin * yMM)
            topMargin = topMargin + 4
            e.Graphics.DrawString(allJobs(l).accommodationSuburb, printFont, Brushes.Black, 74 * xMM, topMargin * yMM)
            topMargin = topMargin + 6
            'Driver Instructions

            If allJobs(l).driverInstructions <> "" Then
                printFont = New Font("Courier New", 10, FontStyle.Regular, GraphicsUnit.Point)
                e.Graphics.DrawString("Driver Instructions:", printFont, Brushes.Black, 22 * xMM, topMargin * yMM)
                printFont = New Font("Courier New", 10, FontStyle.Bold, GraphicsUnit.Point)
                ' Each CRLF becomes a standalone "^^^^^" token after splitting on spaces, and that
                ' token forces a line break. Other words are added until the measured line would
                ' exceed 105 mm, and then the line is drawn and the word starts the next line.
                Dim tempArray() As String = allJobs(l).driverInstructions.Replace(vbCrLf, " ^^^^^ ").Trim.Split(" ")
                Dim fullLine As String = ""
                ' The first word starts the line, and the loop adds the rest.
                fullLine = tempArray(0)
                For k = 1 To tempArray.GetUpperBound(0)
                    If tempArray(k) = "^^^^^" Then
                        e.Graphics.DrawString(fullLine.Trim, printFont, Brushes.Black, 73 * xMM, topMargin * yMM)
                        topMargin = topMargin + 4
                        fullLine = ""
                    ElseIf e.Graphics.MeasureString(fullLine & " " & tempArray(k), printFont).Width > xMM * 105 Then
                        e.Graphics.DrawString(fullLine.Trim, printFont, Brushes.Black, 73 * xMM, topMargin * yMM)
                        topMargin = topMargin + 4
                        fullLine = tempArray(k)
                    Else
                        fullLine = fullLine & " " & tempArray(k)
                    End If
                Next
                e.Graphics.DrawString(fullLine.Trim, printFont, Brushes.Black, 73 * xMM, topMargin * yMM)
                topMargin = topMargin + 6

            End If

            'luggage comments
            If allJobs(l).luggageComments <> "" Then
                printFont = New Font("Courier New", 10, FontStyle.Regular, GraphicsUnit.Point)
                e.Graphics.DrawString("Luggage Comments:", printFont, Brushes.Black, 22 * xMM, topMargin * yMM)

                printFont = New Font("Courier New", 10, FontStyle.Bold, GraphicsUnit.Point)
                ' Uses the same wrapping as driver instructions, with a 105 mm limit and CRLF
                ' breaks.
                Dim tempArray() As String = allJobs(l).luggageComments.Replace(vbCrLf, " ^^^^^ ").Trim.Split(" ")
                Dim fullLine As String = ""
                fullLine = tempArray(0)
                For k = 1 To tempArray.GetUpperBound(0)
                    If tempArray(k) = "^^^^^" Then
                        e.Graphics.DrawString(fullLine.Trim, printFont, Brushes.Black, 73 * xMM, topMargin * yMM)
                        topMargin = topMargin + 4
                        fullLine = ""
                    ElseIf e.Graphics.MeasureString(fullLine & " " & tempArray(k), printFont).Width > xMM * 105 Then
                        e.Graphics.DrawString(fullLine.Trim, printFont, Brushes.Black, 73 * xMM, topMargin * yMM)
                        topMargin = topMargin + 4
                        fullLine = tempArray(k)
                    Else
                        fullLine = fullLine & " " & tempArray(k)
                    End If
                Next
                e.Graphics.DrawString(fullLine.Trim, printFont, Brushes.Black, 73 * xMM, topMargin * yMM)
                topMargin = topMargin + 6

            End If

            'booking comments
            If allJobs(l).bookingComments <> "" Then

                printFont = New Font("Courier New", 10, FontStyle.Regular, GraphicsUnit.Point)
                e.Graphics.DrawString("Booking Comments:", printFont, Brushes.Black, 22 * xMM, topMargin * yMM)
                printFont = New Font("Courier New", 10, FontStyle.Bold, GraphicsUnit.Point)
                ' Uses the same wrapping again, for booking comments.
                Dim tempArray() As String = allJobs(l).bookingComments.Replace(vbCrLf, " ^^^^^ ").Trim.Split(" ")
                Dim fullLine As String = ""
                fullLine = tempArray(0)
                For k = 1 To tempArray.GetUpperBound(0)
                    If tempArray(k) = "^^^^^" Then
                        e.Graphics.DrawString(fullLine.Trim, printFont, Brushes.Black, 73 * xMM, topMargin * yMM)
                        topMargin = topMargin + 4
                        fullLine = ""
                    ElseIf e.Graphics.MeasureString(fullLine & " " & tempArray(k), printFont).Width > xMM * 105 Then
                        e.Graphics.DrawString(fullLine.Trim, printFont, Brushes.Black, 73 * xMM, topMargin * yMM)
                        topMargin = topMargin + 4
                        fullLine = tempArray(k)
                    Else
                        fullLine = fullLine & " " & tempArray(k)
                    End If
                Next
                e.Graphics.DrawString(fullLine.Trim, printFont, Brushes.Black, 73 * xMM, topMargin * yMM)
                topMargin = topMargin + 6

            End If
        Next

        'No further pages
        e.HasMorePages = False

        'Release resources
        boxRect = Nothing
        printFont = Nothing
    End Sub

    ''' <summary>
    ''' Cancels the context menu when no row is selected, so the menu handlers can read
    ''' SelectedItems(0).
    ''' </summary>
    Private Sub cm_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles cm.Opening
        If lv.SelectedItems.Count = 0 Then
            e.Cancel = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the booking behind the selected party. If a reservation window for that booking is
    ''' already open, it is brought to the front instead of a second one being opened.
    ''' </summary>
    Private Sub mnuViewBooking_Click(sender As Object, e As EventArgs) Handles mnuViewBooking.Click
        Dim tripID As String = lv.SelectedItems(0).Tag
        Dim i As Integer = 0

        For i = 0 To allJobs.GetUpperBound(0)
            If allJobs(i).tripID = tripID Then
                'Show this booking
                Dim x As Integer
                ' Looks through the open forms for a reservation window whose reservationID equals
                ' this party's booking ID.
                For x = 0 To My.Application.OpenForms.Count - 1
                    If TypeOf My.Application.OpenForms.Item(x) Is frmReservation Then
                        Dim tempReservation As frmReservation
                        tempReservation = My.Application.OpenForms.Item(x)
                        If tempReservation.reservationID = allJobs(i).bookingID Then
                            tempReservation.BringToFront()
                            Exit Sub
                        End If
                    End If
                Next

                'Not open, display it 
                Me.Cursor = Cursors.WaitCursor
                frmMain.Cursor = Cursors.WaitCursor
                ' remoteID is assigned before the new reservation form is created and shown.
                remoteID = allJobs(i).bookingID
                Dim tempForm As frmReservation
                tempForm = New frmReservation
                ' The form opens as an MDI child of the main window.
                tempForm.MdiParent = frmMain
                tempForm.Show()
                tempForm.BringToFront()
                frmMain.Cursor = Cursors.Default
                Me.Cursor = Cursors.Default
            End If
        Next

    End Sub

    ''' <summary>
    ''' Allows digits and at most one decimal point in the amount. sender.text is read late-bound,
    ''' so when the box already holds "12.5", another "." is blocked.
    ''' </summary>
    Private Sub txtAmount_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAmount.KeyPress
        If Char.IsControl(e.KeyChar) Then Exit Sub
        Select Case e.KeyChar.ToString
            Case Is = ChrW(Keys.D0), ChrW(Keys.D1), ChrW(Keys.D2), ChrW(Keys.D3), ChrW(Keys.D4), ChrW(Keys.D5), ChrW(Keys.D6), ChrW(Keys.D7), ChrW(Keys.D8), ChrW(Keys.D9)
            Case Is = "."
                If InStr(sender.text, ".") > 0 Then
                    e.Handled = True
                End If
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub txtAmount_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAmount.LostFocus
        ' Applies formatMoney's money format to the amount when the box loses focus.
        General.formatMoney(sender)
    End Sub

    ''' <summary>
    ''' Asks the server for a fare for the current job settings and writes it into the amount box,
    ''' replacing whatever was typed there. It does nothing until a car type is chosen and at least
    ''' one party is listed. DriveThrough is always sent as "N".
    ''' </summary>
    Public Sub updateFare()
        If comCarType.SelectedIndex = -1 Then
            Exit Sub
        End If
        If lv.Items.Count = 0 Then
            Exit Sub
        End If

        Dim myWeb As New Web
        myWeb.Action = "DRADETOJobs"
        Dim driveThrough As String = "N"
        Dim singleStop As String = "N"
        If chkSingleDrop.Checked Then
            singleStop = "Y"
        End If

        Dim carTypeID As String = ""
        If comCarType.SelectedIndex = 2 Then
            carTypeID = "3"
        Else
            carTypeID = comCarType.SelectedIndex.ToString
        End If
        myWeb.ExtraArgs = "&SubAction=GetFare&TravelDate=" & travelDate & "&DRADETOZone=" & (comZone.SelectedIndex + 1).ToString & "&NumberParties=" & lv.Items.Count.ToString & "&NumberPassengers=" & numberPax.ToString & "&CarType=" & carTypeID & "&DriveThrough=" & driveThrough & "&SingleStop=" & singleStop
        myWeb.ConnectToWebServer()
        If Not myWeb.result Then
            MsgBox(myWeb.serverMessage, vbExclamation)
            myWeb = Nothing
            Exit Sub
        End If

        ' The server's number is shown with two decimals. For example, "45" becomes "45.00".
        txtAmount.Text = CDbl(myWeb.serverMessage).ToString("0.00")
        myWeb = Nothing

    End Sub

    Private Sub comCarType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comCarType.SelectedIndexChanged
        ' Any car type change, including one set in code, fetches a new fare.
        updateFare()
    End Sub
    Private Sub comZone_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comZone.SelectedIndexChanged
        ' Zone changes made in code, such as the raises in AddNextJob and the reset on deletion,
        ' each start their own fare request.
        updateFare()
    End Sub

    Private Sub chkSingleDrop_CheckedChanged(sender As Object, e As EventArgs) Handles chkSingleDrop.CheckedChanged
        ' Ticking or clearing single stop changes the SingleStop value, so the fare is fetched
        ' again.
        updateFare()
    End Sub
End Class
