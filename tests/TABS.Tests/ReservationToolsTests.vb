' The reservation searches, manifest, conferences, end of month, SMS, stop-sell and trackwork
' screens, each opened from the main window after a login.
Public Class ReservationToolsTests

    ''' <summary>
    ''' Three days ahead, formatted dd/MM/yyyy as the app's date boxes and server calls take it.
    ''' Being a Shared ReadOnly field, it is computed once, when the class is first used, so every
    ''' test in a run shares the same dates. Day1 lies in the future, so the stop-sell and trackwork
    ''' checks for "current day or future" accept it.
    ''' </summary>
    Private Shared ReadOnly Day1 As String = Today.AddDays(3).ToString("dd/MM/yyyy")
    ''' <summary>
    ''' Five days ahead, so Day1 always sorts before Day2. The day between them (today plus four)
    ''' carries neither a stop-sell nor a trackwork date in the warning test.
    ''' </summary>
    Private Shared ReadOnly Day2 As String = Today.AddDays(5).ToString("dd/MM/yyyy")

    ' A booking made with the calls the reservation window sends: NewBooking issues its number and
    ' SaveBooking keeps it (service 4, from the airport to a station, two adults).
    Private Shared Function Book(ByVal party As String, ByVal travelDate As String, Optional ByVal more As String = "") As String
        ' NewBooking must come first because SaveBooking names the number it issued. The reply is
        ' split on line feeds and only its first line is kept, so a one-line reply is used whole.
        Dim number = UI.Send("Reservations", "&ResAction=NewBooking").Split(CChar(vbLf))(0)
        ' Each extra field in more must begin with "&" so it is appended as another parameter.
        ' Callers add an agent, voucher, conference, flight, mobile or second travel date this
        ' way. Where more repeats ServiceType, the tests expect that value to replace the 4 given
        ' here, for example 6 for a trip with a second travel date.
        UI.Send("Reservations", "&ResAction=SaveBooking&BookingNumber=" & number & "&ServiceType=4&PartyName=" & party &
            "&Adults=2&Children=0&Concession=0&Infants=0&TravelDate1=" & travelDate & more)
        ' The issued number is what the tests compare with the screens' number columns and the
        ' opened reservation window's label.
        Return number
    End Function

    ' The number of the booking that a search opened in the reservation window, which it closes.
    Private Shared Function Opened() As String
        ' Single throws unless exactly one reservation window is open. So every search that should
        ' open one match must leave one window, and closing it here means the next search starts
        ' with none open. The number is read from the label after Close is called.
        Dim booking = Application.OpenForms.OfType(Of frmReservation)().Single()
        booking.Close()
        Return booking.labNumber.Text
    End Function

    ''' <summary>
    ''' Turns each item into one string of the chosen subitem columns, trimmed and joined with "|",
    ''' kept in the list's current order. For example, columns 0, 1 and 2 give "number|name|date". A
    ''' column index past an item's subitems throws rather than being skipped.
    ''' </summary>
    Private Shared Function Rows(ByVal lv As ListView, ByVal ParamArray columns() As Integer) As String()
        Return lv.Items.Cast(Of ListViewItem)().Select(Function(li) String.Join("|", columns.Select(Function(c) li.SubItems(c).Text.Trim()))).ToArray()
    End Function

    ''' <summary>
    ''' Each search screen is driven from its menu item. Searches with one match are expected to
    ''' open that booking, and those with several are expected to fill the shared matches list.
    ''' </summary>
    <Fact>
    Public Sub SearchesOpenOneMatchAndListSeveral()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' The three bookings let each search narrow differently. Two share "smith" in
                   ' the name and the agent, two carry vouchers, and two travel on Day1.
                   Dim smith = Book("Smith Family", Day1, "&TravelAgent=Sunny Tours")
                   Dim sons = Book("Smith and Sons", Day2, "&TravelAgent=Sunny Tours&Voucher=V200")
                   Dim jones = Book("Jones", Day1, "&Voucher=V100")

                   ' An exact reservation number gives one match, so the reservation window opens
                   ' instead of the matches list.
                   main.ReservationNumberToolStripMenuItem.PerformClick()
                   Dim number = Global.TABS.My.MyProject.Forms.frmReservationSearchNumber
                   number.txtNumber.Text = jones
                   number.cmdOK.PerformClick()
                   Assert.Equal(jones, Opened())

                   main.PassengerNameToolStripMenuItem.PerformClick()
                   Dim name = Global.TABS.My.MyProject.Forms.frmReservationSearchName
                   ' Lowercase "smith" is expected to find both bookings whose names start
                   ' "Smith", so the name search ignores case. Two hits go to the matches list.
                   name.txtName.Text = "smith"
                   name.cmdOK.PerformClick()
                   Dim matches = Global.TABS.My.MyProject.Forms.frmReservationMatches
                   ' Columns 0 to 2 hold number, name and travel date. The two name matches are
                   ' expected in the order they were booked, which is also their date order.
                   Assert.Equal({smith & "|Smith Family|" & Day1, sons & "|Smith and Sons|" & Day2}, Rows(matches.lv, 0, 1, 2))
                   ' Column 3 is expected to hold the description of service type 4, the service
                   ' the Book helper always sends.
                   Assert.Equal("Jalnonia Direct - Single from the Airport", matches.lv.Items(0).SubItems(3).Text)
                   ' A click on a column sorts by it, a second click the other way.
                   Dim click = GetType(ListView).GetMethod("OnColumnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                   ' After the first click the two names are expected reversed from their booked
                   ' order.
                   click.Invoke(matches.lv, {New ColumnClickEventArgs(1)})
                   Assert.Equal({"Smith and Sons", "Smith Family"}, Rows(matches.lv, 1))
                   ' The second click on the same column is expected to flip the order back.
                   click.Invoke(matches.lv, {New ColumnClickEventArgs(1)})
                   Assert.Equal({"Smith Family", "Smith and Sons"}, Rows(matches.lv, 1))
                   ' The export goes under the data folder. The check reads the file as ASCII
                   ' bytes and only looks for a name inside, so it does not depend on the file's
                   ' layout.
                   Dim file = IO.Path.Combine(UI.DataFolder, "matches.xls")
                   matches.saveListView(file)
                   Assert.Contains("Smith and Sons", Text.Encoding.ASCII.GetString(IO.File.ReadAllBytes(file)))

                   ' Only the second booking carries voucher V200, so the voucher search is
                   ' expected to open it directly.
                   main.VoucherNumberToolStripMenuItem.PerformClick()
                   Dim voucher = Global.TABS.My.MyProject.Forms.frmReservationSearchVoucher
                   voucher.txtVoucher.Text = "V200"
                   voucher.cmdOK.PerformClick()
                   Assert.Equal(sons, Opened())

                   ' The travel date results appear in the same default matches form instance that
                   ' was read earlier, so the matches variable is reused. Two bookings travel on
                   ' Day1, listed in booking order.
                   main.ForwardDateToolStripMenuItem.PerformClick()
                   Dim travel = Global.TABS.My.MyProject.Forms.frmReservationSearchTravelDate
                   travel.txtDate.Text = Day1
                   travel.cmdOK.PerformClick()
                   Assert.Equal({smith, jones}, Rows(matches.lv, 0))

                   ' All three bookings were made today, so a booking date search for today is
                   ' expected to list every one of them.
                   main.BookingDateToolStripMenuItem.PerformClick()
                   Dim made = Global.TABS.My.MyProject.Forms.frmReservationSearchBookingDate
                   made.txtDate.Text = Today.ToString("dd/MM/yyyy")
                   made.cmdOK.PerformClick()
                   Assert.Equal(3, matches.lv.Items.Count)

                   ' The agents listed are those the bookings name; the dates narrow the search.
                   main.TravelAgentToolStripMenuItem.PerformClick()
                   Dim agent = Global.TABS.My.MyProject.Forms.frmReservationSearchAgent
                   Assert.Equal({"Sunny Tours"}, agent.comTravelAgent.Items.Cast(Of String)().ToArray())
                   ' A start date of Day2 leaves out the Day1 booking with this agent, so one
                   ' booking is left and it opens directly.
                   agent.txtStartDate.Text = Day2
                   agent.cmdOK.PerformClick()
                   Assert.Equal(sons, Opened())
                   ' The whole run, all searches included, is expected to raise no messages.
                   Assert.Empty(UI.Messages)
               End Sub)
    End Sub

    ''' <summary>
    ''' Each search with no hit should show its own message and open no reservation window.
    ''' </summary>
    <Fact>
    Public Sub SearchesThatFindNothingSaySo()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' This booking gives the agent list an entry to search. It travels on Day1,
                   ' which is after the end date set below, so the agent search still finds
                   ' nothing.
                   Book("Smith Family", Day1, "&TravelAgent=Sunny Tours")
                   main.ReservationNumberToolStripMenuItem.PerformClick()
                   Dim number = Global.TABS.My.MyProject.Forms.frmReservationSearchNumber
                   ' A seven-digit number that no booking made in this run has.
                   number.txtNumber.Text = "9999999"
                   number.cmdOK.PerformClick()
                   main.TravelAgentToolStripMenuItem.PerformClick()
                   Dim agent = Global.TABS.My.MyProject.Forms.frmReservationSearchAgent
                   ' With an end date of today and the only agent booking on Day1, the agent
                   ' search has no match.
                   agent.txtEndDate.Text = Today.ToString("dd/MM/yyyy")
                   agent.cmdOK.PerformClick()
                   main.ForwardDateToolStripMenuItem.PerformClick()
                   Dim travel = Global.TABS.My.MyProject.Forms.frmReservationSearchTravelDate
                   ' The thirty-first of February has the right shape but is not a real date, and
                   ' it is expected to be refused as invalid rather than searched.
                   travel.txtDate.Text = "31/02/2030"
                   travel.cmdOK.PerformClick()
                   ' The three messages are expected in the order the searches ran: number, agent,
                   ' then travel date.
                   Assert.Equal({"This reservation number does not exist!", "There are no matching reservations for this travel agent!",
                                 "Invalid travel date entered. Dates must be in dd/mm/yyyy!"}, UI.Messages.ToArray())
                   Assert.Empty(Application.OpenForms.OfType(Of frmReservation)())
               End Sub)
    End Sub

    <Fact>
    Public Sub WelcomeMessagesAreKeptWithTheirLines()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.WelcomeMessagesToolStripMenuItem.PerformClick()
                   Dim form = Global.TABS.My.MyProject.Forms.frmSMSSettings
                   ' On a fresh login the message box is expected to be empty and the checkbox
                   ' cleared.
                   Assert.Equal("", form.txtCBD.Text)
                   Assert.False(form.chkNoMessages.Checked)
                   ' The line feed inside the text must survive the save and the reload.
                   form.txtCBD.Text = "Welcome aboard!" & vbLf & "Your train leaves at 9"
                   form.txtAirport.Text = "Your train to the airport"
                   form.txtJalnoniaConnect.Text = "Your coach to the Gold Coast"
                   form.chkNoMessages.Checked = True
                   form.cmdOK.PerformClick()
                   ' A successful OK closes and disposes the form. That is why the default
                   ' instance is fetched again below instead of reusing the old reference.
                   Assert.True(form.IsDisposed)
                   main.WelcomeMessagesToolStripMenuItem.PerformClick()
                   form = Global.TABS.My.MyProject.Forms.frmSMSSettings
                   Assert.Equal("Welcome aboard!" & vbLf & "Your train leaves at 9", form.txtCBD.Text)
                   Assert.Equal("Your coach to the Gold Coast", form.txtJalnoniaConnect.Text)
                   Assert.True(form.chkNoMessages.Checked)
                   ' An empty message is refused and nothing is sent.
                   form.txtAirport.Text = " "
                   form.cmdOK.PerformClick()
                   Assert.Equal({"A train only message to the airport has not been entered!"}, UI.Messages.ToArray())
                   Assert.False(form.IsDisposed)
               End Sub)
    End Sub

    <Fact>
    Public Sub ConferencesAreAddedChangedAndCarriedByBookings()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.mnuConferences.PerformClick()
                   Dim form = Global.TABS.My.MyProject.Forms.frmConferences
                   ' The third name differs from the first only in case, and it is expected to be
                   ' refused as already listed. That makes the duplicate check ignore case, and
                   ' only one message is raised for the three adds.
                   For Each name In {"Gold Coast Expo", "Medical Congress", "gold coast expo"}
                       form.txtConference.Text = name
                       form.cmdAdd.PerformClick()
                   Next
                   Assert.Equal({"This conference is already listed!"}, UI.Messages.ToArray())
                   ' Two bookings name the first conference and none name the second. After
                   ' reopening, column 1 should show those counts, 2 and 0.
                   Book("Smith Family", Day1, "&Conference=Gold Coast Expo")
                   Book("Jones", Day2, "&Conference=Gold Coast Expo")
                   ' The form is closed and reopened from the toolbar button so its list is
                   ' rebuilt and shows the bookings' counts.
                   form.Close()
                   main.tsConferences.PerformClick()
                   form = Global.TABS.My.MyProject.Forms.frmConferences
                   Assert.Equal({"Gold Coast Expo|2", "Medical Congress|0"}, Rows(form.lv, 0, 1))
                   ' A new name is taken by the bookings that carry the conference; a name in use is refused.
                   form.lv.Items(0).Selected = True
                   form.txtConference.Text = "Gold Coast Expo 2027"
                   form.cmdChange.PerformClick()
                   ' Giving the second conference the name just taken by the first is expected to
                   ' be refused, as the same duplicate rule applies to changes.
                   form.lv.Items(1).Selected = True
                   form.txtConference.Text = "Gold Coast Expo 2027"
                   form.cmdChange.PerformClick()
                   Assert.Equal("This conference is already listed!", UI.Messages.Last())
                   Dim file = IO.Path.Combine(UI.DataFolder, "conferences.xls")
                   form.saveListView(file)
                   Assert.Contains("Gold Coast Expo 2027", Text.Encoding.ASCII.GetString(IO.File.ReadAllBytes(file)))

                   ' The conference search list is expected to show the renamed conference and the
                   ' untouched one, in list order.
                   main.ConferenceToolStripMenuItem.PerformClick()
                   Dim search = Global.TABS.My.MyProject.Forms.frmReservationSearchConference
                   Assert.Equal({"Gold Coast Expo 2027", "Medical Congress"}, search.comConference.Items.Cast(Of String)().ToArray())
                   ' OK is pressed without a choice, so the search uses the combo's first entry,
                   ' the renamed conference. Both bookings that carried it are expected in the
                   ' matches list.
                   search.cmdOK.PerformClick()
                   Assert.Equal({"Smith Family", "Jones"}, Rows(Global.TABS.My.MyProject.Forms.frmReservationMatches.lv, 1))
               End Sub)
    End Sub

    ''' <summary>
    ''' The manifest is expected to show only today's bookings, ordered by flight time rather than
    ''' by booking order.
    ''' </summary>
    <Fact>
    Public Sub ManifestListsTheDaysTripsByArrivalAndPrintsThem()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' The manifest opens on today's date, so three bookings travel today. The
                   ' fourth travels on Day1 and only appears after the date change below.
                   Dim today = Date.Today.ToString("dd/MM/yyyy")
                   Dim qantas = Book("Smith Family", today, "&FlightNumber1=QF123&FlightTime1=09:30&Terminal1=D&Voucher=V1")
                   Dim virgin = Book("Jones", today, "&FlightNumber1=VA400&FlightTime1=07:15&Terminal1=I")
                   Dim jetstar = Book("Green", today, "&FlightNumber1=JQ9&FlightTime1=12:00")
                   Dim later = Book("Brown", Day1, "&FlightNumber1=JQ7&FlightTime1=11:00")
                   main.ManifestToolStripMenuItem.PerformClick()
                   Dim form = Global.TABS.My.MyProject.Forms.frmReservationManifest
                   ' The columns compared are number, name, passengers (2 adults), voucher,
                   ' flight, time and a flag expected as "No"; column 1 is skipped. The 07:15
                   ' flight leads although it was booked second.
                   Assert.Equal({virgin & "|Jones|2||VA400|07:15|No", qantas & "|Smith Family|2|V1|QF123|09:30|No", jetstar & "|Green|2||JQ9|12:00|No"},
                                Rows(form.lv, 0, 2, 3, 4, 5, 6, 7))

                   ' A booking opened from the manifest and cancelled leaves it.
                   form.lv.Items(2).Selected = True
                   form.cmdOpen.PerformClick()
                   Dim booking = Application.OpenForms.OfType(Of frmReservation)().Single()
                   Assert.Equal(jetstar, booking.labNumber.Text)
                   UI.Dialogs(GetType(frmReservationCancel)) = Sub(f) CType(f, frmReservationCancel).cmdOK.PerformClick()
                   booking.cmdDelete.PerformClick()
                   Assert.Equal({virgin, qantas}, Rows(form.lv, 0))

                   ' Printed through File > Print on this machine's printer, here caught as preview pages.
                   Dim printDialog = GetType(CommonDialog).GetNestedType("DialogForm", Reflection.BindingFlags.NonPublic)
                   UI.Dialogs(printDialog) = Sub(f) f.DialogResult = DialogResult.OK
                   ' A PreviewPrintController draws pages to images instead of a printer.
                   ' GetPreviewPageInfo then gives one entry per page, and the two remaining rows
                   ' are expected on one page.
                   Dim pages As New Drawing.Printing.PreviewPrintController
                   form.PrintDocument1.PrintController = pages
                   main.mnuPrint.PerformClick()
                   Assert.Single(pages.GetPreviewPageInfo())
                   Dim file = IO.Path.Combine(UI.DataFolder, "manifest.xls")
                   ' The export should contain a flight number shown in the list.
                   form.saveManifest(file)
                   Assert.Contains("VA400", Text.Encoding.ASCII.GetString(IO.File.ReadAllBytes(file)))

                   ' Only QANTAS flights, then another day's manifest.
                   UI.Dialogs(GetType(frmReservationManifestDisplay)) = Sub(f)
                                                                           CType(f, frmReservationManifestDisplay).rbQANTAS.Checked = True
                                                                           CType(f, frmReservationManifestDisplay).cmdOK.PerformClick()
                                                                       End Sub
                   Try
                       form.cmdDisplay.PerformClick()
                       Assert.Equal({qantas}, Rows(form.lv, 0))
                   Finally
                       ' The display choice is kept in application settings. Resetting it to 0 in
                       ' Finally, even when the assertion fails, keeps later tests from opening a
                       ' filtered manifest.
                       Global.TABS.My.MySettings.Default.manifestDisplayMode = 0
                   End Try
                   UI.Dialogs(GetType(frmReservationManifestDate)) = Sub(f)
                                                                        Dim dialog = CType(f, frmReservationManifestDate)
                                                                        ' An impossible date is refused with a message while
                                                                        ' the dialog stays open, so the same handler can
                                                                        ' then enter Day1 and press OK again.
                                                                        dialog.txtDate.Text = "31/02/2030"
                                                                        dialog.cmdOK.PerformClick()
                                                                        dialog.txtDate.Text = Day1
                                                                        dialog.cmdOK.PerformClick()
                                                                    End Sub
                   form.cmdDate.PerformClick()
                   ' Only the Day1 booking is expected after the date change. Column 5 holds its
                   ' flight number.
                   Assert.Equal({later & "|JQ7"}, Rows(form.lv, 0, 5))
                   Assert.Equal({"Invalid manifest date entered!" & vbNewLine & "Dates must be entered in dd/mm/yyyy format"}, UI.Messages.ToArray())
               End Sub)
    End Sub

    <Fact>
    Public Sub ManifestPicturesAreAddedShownAndDeleted()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' A 4 by 4 PNG written into the data folder gives the add dialog a real image
                   ' file to point at.
                   Dim picture = IO.Path.Combine(UI.DataFolder, "sign.png")
                   Using image As New Drawing.Bitmap(4, 4)
                       image.Save(picture, Drawing.Imaging.ImageFormat.Png)
                   End Using
                   ' This toolbar button is expected to open the manifest, whose Pictures button
                   ' is then used.
                   main.ToolStripButton7.PerformClick()
                   Dim manifest = Global.TABS.My.MyProject.Forms.frmReservationManifest
                   Dim shown = ""
                   UI.Dialogs(GetType(frmManifestPictures)) =
                       Sub(f)
                           Dim pictures = CType(f, frmManifestPictures)
                           ' The third description repeats the first and is expected to be
                           ' refused. The add dialog then stays open, and the handler presses
                           ' Cancel so New returns and the loop goes on.
                           For Each description In {"Welcome sign", "Driver & car", "Welcome sign"}
                               UI.Dialogs(GetType(frmManifestPictureAdd)) = Sub(a)
                                                                               Dim add = CType(a, frmManifestPictureAdd)
                                                                               add.txtDescription.Text = description
                                                                               add.txtPicture.Text = picture
                                                                               add.cmdOK.PerformClick()
                                                                               If Not add.IsDisposed Then add.cmdCancel.PerformClick()
                                                                           End Sub
                               pictures.cmdNew.PerformClick()
                           Next
                           ' Selecting a description shows its stored file path in labPath. The
                           ' path is kept so it can be compared with the file written above.
                           pictures.lbPictures.SelectedItem = "Welcome sign"
                           shown = pictures.labPath.Text
                           ' The picture loads in the background; the user sees it before choosing the next.
                           UI.WaitFor(Function() pictures.pbSample.Image IsNot Nothing AndAlso pictures.pbSample.Image IsNot pictures.pbSample.InitialImage)
                           pictures.lbPictures.SelectedItem = "Driver & car"
                           ' Delete asks for confirmation, and that question is the second
                           ' expected message. The picture is still removed, as the reopened list
                           ' shows.
                           pictures.cmdDelete.PerformClick()
                           ' Cancel closes the pictures window. The pictures already added and
                           ' deleted stay so, as the second opening below shows.
                           pictures.cmdCancel.PerformClick()
                       End Sub
                   manifest.cmdPictures.PerformClick()
                   ' The stored path is expected to be exactly the file path given to the add
                   ' dialog.
                   Assert.Equal(picture, shown)
                   Assert.Equal({"A picture with this description already exists!", "Are you sure you wish to delete this picture from the rotation?"}, UI.Messages.ToArray())
                   UI.Dialogs(GetType(frmManifestPictures)) = Sub(f)
                                                                 ' The second opening only collects the descriptions
                                                                 ' left, joined with "|", then closes the window.
                                                                 shown = String.Join("|", CType(f, frmManifestPictures).lbPictures.Items.Cast(Of String)())
                                                                 f.Close()
                                                             End Sub
                   manifest.cmdPictures.PerformClick()
                   Assert.Equal("Welcome sign", shown)
               End Sub)
    End Sub

    ' Adds a stop-sell date through the New button's dialog.
    Private Shared Sub AddStopSell(ByVal form As frmReservationsBlackListedTravel, ByVal travelDate As String, ByVal reason As String)
        UI.Dialogs(GetType(frmReservationsBlackListedTravelAdd)) = Sub(f)
                                                                      Dim dialog = CType(f, frmReservationsBlackListedTravelAdd)
                                                                      dialog.txtTravelDate.Text = travelDate
                                                                      dialog.txtReason.Text = reason
                                                                      dialog.cmdOK.PerformClick()
                                                                      ' When the entry is refused the dialog stays open.
                                                                      ' Cancel then closes it so New returns and the next
                                                                      ' call can run.
                                                                      If Not dialog.IsDisposed Then dialog.cmdCancel.PerformClick()
                                                                  End Sub
        form.cmdNew.PerformClick()
    End Sub

    <Fact>
    Public Sub StopSellDatesListTheirBookingsAndAreRemoved()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' The second booking is a return trip whose second leg travels on Day1, and the
                   ' third booking travels only on Day2.
                   Dim smith = Book("Smith Family", Day1)
                   Dim jones = Book("Jones", Day2, "&ServiceType=6&TravelDate2=" & Day1)
                   Book("Brown", Day2)
                   main.mnuStopSell.PerformClick()
                   Dim form = Global.TABS.My.MyProject.Forms.frmReservationsBlackListedTravel
                   ' The "&" in the reason is passed through and expected back unchanged when the
                   ' list is reloaded.
                   AddStopSell(form, Day1, "Track closure & repairs")
                   ' Bookings travelling on the stop-sell date on either leg are expected under
                   ' it, in columns 1 and 2 as number and name. The booking travelling only on
                   ' Day2 is left out.
                   Assert.Equal({smith & "|Smith Family", jones & "|Jones"}, Rows(form.lvReservations, 1, 2))
                   ' Yesterday is refused because stop-sell dates must be today or later.
                   AddStopSell(form, Today.AddDays(-1).ToString("dd/MM/yyyy"), "Too late")
                   ' An empty reason is refused, and only these two messages are expected.
                   AddStopSell(form, Day2, "")
                   Assert.Equal({"The stop-sell travel date must be the current day or in the future!", "A reason for the stop-sell has not been entered!"}, UI.Messages.ToArray())
                   ' Day2 with a reason is accepted, so two stop-sell dates are kept.
                   AddStopSell(form, Day2, "Shutdown")
                   form.Close()
                   main.mnuStopSell.PerformClick()
                   form = Global.TABS.My.MyProject.Forms.frmReservationsBlackListedTravel
                   ' After reopening, the dates are listed in date order with their reasons, the
                   ' "&" intact.
                   Assert.Equal({Day1 & "|Track closure & repairs", Day2 & "|Shutdown"}, Rows(form.lv, 0, 1))
                   ' Deleting the first row removes the Day1 stop-sell, and another reopening
                   ' shows only Day2.
                   form.lv.Items(0).Selected = True
                   form.cmdDelete.PerformClick()
                   form.Close()
                   main.mnuStopSell.PerformClick()
                   Assert.Equal({Day2 & "|Shutdown"}, Rows(Global.TABS.My.MyProject.Forms.frmReservationsBlackListedTravel.lv, 0, 1))
               End Sub)
    End Sub

    ' A contact card of one class, with the call the new contact window sends.
    Private Shared Sub AddContact(ByVal name As String, ByVal contactClass As String)
        ' contactClass names the parameter that is set to 1, marking the new contact as a travel
        ' agent or an affiliate program.
        UI.Send("Contacts", "&ContactAction=Add&ContactName=" & name & "&" & contactClass & "=1")
    End Sub

    <Fact>
    Public Sub EndOfMonthListsAndTotalsTheMonthsAgentAndAffiliateBookings()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' Dates in next month are all in the future. Days 5, 10, 12 and 20 exist in
                   ' every month, so the day function never builds an invalid date.
                   Dim month = Today.AddMonths(1)
                   Dim day = Function(d As Integer) New Date(month.Year, month.Month, d).ToString("dd/MM/yyyy")
                   AddContact("Sunny Tours", "TravelAgent")
                   AddContact("Beach Blog", "AffiliateProgram")
                   ' Only the two bookings with the travel agent contact are expected in the end
                   ' of month list. Their amounts give the totals: 100.00 + 50.50 = 150.50 and
                   ' nett 80.00 + 40.00 = 120.00.
                   Dim first = Book("Smith Family", day(5), "&TravelAgent=Sunny Tours&Amount=100.00&Nett=80.00")
                   Dim second = Book("Jones", day(20), "&TravelAgent=Sunny Tours&Amount=50.50&Nett=40.00")
                   ' This booking names the affiliate program, not an agent. It is expected only
                   ' in the affiliate report, with 60.00 and a commission of 6.00.
                   Dim referred = Book("Brown", day(10), "&TravelAgent=Beach Blog&Amount=60.00&Nett=54.00")
                   ' A booking with no agent or affiliate is expected in neither report.
                   Book("Green", day(12), "&Amount=30.00&Nett=30.00")
                   ' This booking falls in the following month, even when AddMonths moves the day
                   ' back to a month's last day. So it stays out of the selected month's totals.
                   Book("White", month.AddMonths(1).ToString("dd/MM/yyyy"), "&TravelAgent=Sunny Tours&Amount=20.00&Nett=10.00")

                   UI.Dialogs(GetType(frmMonthSelect)) = Sub(f)
                                                             Dim dialog = CType(f, frmMonthSelect)
                                                             dialog.comMonth.SelectedIndex = month.Month - 1
                                                             ' A two-digit year is refused with the "four digits"
                                                             ' message. The dialog stays open, so the handler
                                                             ' then enters the full year and presses OK again.
                                                             dialog.txtYear.Text = "26"
                                                             dialog.cmdOK.PerformClick()
                                                             dialog.txtYear.Text = month.Year.ToString
                                                             dialog.cmdOK.PerformClick()
                                                         End Sub
                   main.mnuEndOfMonth.PerformClick()
                   Dim eom = Global.TABS.My.MyProject.Forms.frmReservationEOM
                   Assert.Equal({"Sunny Tours|" & first & "|" & day(5) & "|Smith Family|100.00|80.00", "Sunny Tours|" & second & "|" & day(20) & "|Jones|50.50|40.00"},
                                Rows(eom.lv, 0, 1, 2, 3, 5, 6))
                   Assert.Equal("Bookings: 2   Amount: $150.50   Nett: $120.00", eom.labTotal.Text)
                   Dim file = IO.Path.Combine(UI.DataFolder, "eom.xls")
                   eom.saveEOM(file)
                   Assert.Contains("Bookings: 2   Amount: $150.50", Text.Encoding.ASCII.GetString(IO.File.ReadAllBytes(file)))

                   main.mnuAffiliateProgram.PerformClick()
                   Dim affiliates = Global.TABS.My.MyProject.Forms.frmAffiliateEOM
                   ' The affiliate list is read right after setting the year and month, with no
                   ' button pressed.
                   affiliates.udYear.Value = month.Year
                   affiliates.comMonth.SelectedIndex = month.Month - 1
                   Assert.Equal({"Beach Blog|" & referred & "|Brown|60.00|6.00"}, Rows(affiliates.lv, 0, 1, 3, 5, 6))
                   Assert.Equal("Bookings: 1   Amount: $60.00   Commission: $6.00", affiliates.labTotal.Text)
                   ' The only message expected in the whole run is the year refusal from the month
                   ' dialog. Its example year is the current one.
                   Assert.Equal({"Invalid year entered!" & vbCrLf & "Years must be entered as four digits, e.g. " & Today.Year}, UI.Messages.ToArray())
               End Sub)
    End Sub

    <Fact>
    Public Sub TrackworkDatesAreKeptWithTheirNotices()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.mnuTrackworkDates.PerformClick()
                   Dim form = Global.TABS.My.MyProject.Forms.frmTimetablePublicHolidays
                   Dim notice = "https://translink.example/notice?id=7&line=gold"
                   ' Each entry is split on its space into a date and a link. The second entry
                   ' ends in the space, so its link is empty and is refused. The third is
                   ' yesterday and is refused, and the fourth reuses Day1 with a different link.
                   For Each entry In {Day2 & " " & notice, Day1 & " ", Today.AddDays(-1).ToString("dd/MM/yyyy") & " " & notice, Day1 & " " & notice & "2"}
                       Dim fields = entry.Split(" "c)
                       UI.Dialogs(GetType(frmReservationsTrackworkAdd)) = Sub(f)
                                                                             Dim dialog = CType(f, frmReservationsTrackworkAdd)
                                                                             dialog.txtTravelDate.Text = fields(0)
                                                                             dialog.txtURL.Text = fields(1)
                                                                             dialog.cmdOK.PerformClick()
                                                                             ' A refused entry leaves the dialog open. Cancel
                                                                             ' closes it so the loop can add the next entry.
                                                                             If Not dialog.IsDisposed Then dialog.cmdCancel.PerformClick()
                                                                         End Sub
                       form.cmdNewTrackwork.PerformClick()
                   Next
                   ' Exactly two entries are refused: the empty link and yesterday's date, in that
                   ' order.
                   Assert.Equal({"A Translink URL has not been entered!", "The trackwork travel date must be the current day or in the future!"}, UI.Messages.ToArray())
                   form.Close()
                   main.mnuTrackworkDates.PerformClick()
                   form = Global.TABS.My.MyProject.Forms.frmTimetablePublicHolidays
                   ' The trackwork list is expected in date order, so the Day1 entry added last
                   ' comes first.
                   Assert.Equal({Day1 & "|" & notice & "2", Day2 & "|" & notice}, Rows(form.lvTrackwork, 0, 1))
                   ' Row 1 is the Day2 entry. After its deletion and a reopening, only Day1 should
                   ' remain.
                   form.lvTrackwork.Items(1).Selected = True
                   form.cmdDeleteTrackwork.PerformClick()
                   form.Close()
                   main.mnuTrackworkDates.PerformClick()
                   Assert.Equal({Day1}, Rows(Global.TABS.My.MyProject.Forms.frmTimetablePublicHolidays.lvTrackwork, 0))
               End Sub)
    End Sub

    <Fact>
    Public Sub TheReservationFormWarnsOfStopSellAndTrackworkDates()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.mnuStopSell.PerformClick()
                   ' Day1 gets a stop-sell with a reason and Day2 a trackwork notice, so each kind
                   ' of warning can be checked in the reservation window.
                   AddStopSell(Global.TABS.My.MyProject.Forms.frmReservationsBlackListedTravel, Day1, "Track closure")
                   main.mnuTrackworkDates.PerformClick()
                   UI.Dialogs(GetType(frmReservationsTrackworkAdd)) = Sub(f)
                                                                         Dim dialog = CType(f, frmReservationsTrackworkAdd)
                                                                         dialog.txtTravelDate.Text = Day2
                                                                         dialog.txtURL.Text = "https://translink.example/notice"
                                                                         dialog.cmdOK.PerformClick()
                                                                     End Sub
                   Global.TABS.My.MyProject.Forms.frmTimetablePublicHolidays.cmdNewTrackwork.PerformClick()
                   main.NewReservationToolStripMenuItem.PerformClick()
                   Dim booking = Application.OpenForms.OfType(Of frmReservation)().Single()
                   ' The node keyed "Travel" is selected before the date button is pressed.
                   booking.tv.SelectedNode = booking.tv.Nodes("Travel")
                   ' Day1 warns with the stop-sell reason. Today plus four falls on neither list
                   ' and gives no message. Day2 warns with "Trackwork: " followed by the notice
                   ' link.
                   For Each travelDate In {Day1, Today.AddDays(4).ToString("dd/MM/yyyy"), Day2}
                       UI.Dialogs(GetType(frmDate)) = Sub(f)
                                                          ' The date is parsed back from dd/MM/yyyy to set the
                                                          ' calendar selection before OK.
                                                          CType(f, frmDate).cal.SelectionStart = Date.ParseExact(travelDate, "dd/MM/yyyy", Nothing)
                                                          CType(f, frmDate).cmdOK.PerformClick()
                                                      End Sub
                       booking.cmdDate.PerformClick()
                   Next
                   Dim warning = "The entered date falls on a stop-sell or trackwork date!" & vbNewLine & "Reason: "
                   Assert.Equal({warning & "Track closure", warning & "Trackwork: https://translink.example/notice"}, UI.Messages.ToArray())
               End Sub)
    End Sub

    <Fact>
    Public Sub BroadcastSMSReachesTheDaysBookingsThroughALinesStations()
        UI.Run(Sub()
                   ' Timetable data is seeded before login, so the suburban line and station data
                   ' exist.
                   UI.Server.Seed("timetable.sql")
                   Dim main = UI.LogIn()
                   ' The QR Stations screens' call puts Central on a suburban line.
                   Dim web As New Web
                   ' The line is created first, and the server's reply to NewLine is passed back
                   ' as the line for the cross-reference call. Reversing the two calls would leave
                   ' no line to link.
                   web.Action = "QRStations"
                   web.ExtraArgs = "&QRAction=NewLine&Line=Airport Line"
                   web.ConnectToWebServer()
                   web.ExtraArgs = "&QRAction=LineXRef&Line=" & web.serverMessage & "&Stations=1"
                   web.ConnectToWebServer()
                   ' Five bookings test the filters. Two travel from Central on Day1 in different
                   ' directions with mobiles, and one has a mobile that is too short. A third
                   ' Central booking on Day1 has no mobile and is never listed. One travels from
                   ' another station, and one travels on Day2.
                   Dim inbound = Book("Smith Family", Day1, "&Station=Central&Mobile=0412 345 678")
                   Dim outbound = Book("Jones", Day1, "&ServiceType=5&Station=Central&Mobile=12")
                   Book("Brown", Day1, "&Station=Central")
                   Book("Green", Day1, "&Station=Ipswich&Mobile=0400000001")
                   Book("White", Day2, "&Station=Central&Mobile=0400000002")

                   main.ToolStripMenuItem1.PerformClick()
                   Dim form = Global.TABS.My.MyProject.Forms.frmBroadcastSMS
                   form.comSuburbanLine.SelectedItem = "Airport Line"
                   ' Choosing the line is expected to tick its one linked station.
                   Assert.Equal({"Central"}, form.lbStations.CheckedItems.Cast(Of String)().ToArray())
                   form.txtTravelDate.Text = Day1
                   ' Direction index 1 is expected to keep only the service 4 booking, shown as
                   ' "Train Only" with its mobile. Index 0 is expected to list both Central
                   ' bookings with a mobile.
                   form.comTravelDirection.SelectedIndex = 1
                   Assert.Equal({inbound & "|Train Only|Smith Family|0412 345 678"}, Rows(form.lvBookings, 0, 1, 2, 3))
                   form.comTravelDirection.SelectedIndex = 0
                   Assert.Equal({inbound, outbound}, Rows(form.lvBookings, 0))
                   form.txtSMS.Text = "Trains are running late today"
                   ' Of the two listed, the valid mobile is expected to send and the two-digit one
                   ' to fail, giving one summary message with both counts.
                   form.cmdSendSMS.PerformClick()
                   Assert.Equal({"1 text messages were successfully sent" & vbCrLf & "1 messages failed to send"}, UI.Messages.ToArray())
                   ' Clear Selection leaves no booking to send to.
                   form.cmdClearSelection.PerformClick()
                   Assert.Empty(form.lvBookings.Items)
               End Sub)
    End Sub

    <Fact>
    Public Sub IndividualSMSGoesToTheBookingsMobile()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   Dim smith = Book("Smith Family", Day1, "&Mobile=0412 345 678")
                   Dim jones = Book("Jones", Day1, "&Mobile=12")
                   main.IndividualBookingSMSToolStripMenuItem.PerformClick()
                   Dim form = Global.TABS.My.MyProject.Forms.frmBookingSMS
                   ' A number of other than seven digits is not looked up.
                   form.txtNumber.Text = smith.Substring(1)
                   form.cmdOK.PerformClick()
                   Assert.Empty(form.lvBookings.Items)
                   form.txtNumber.Text = smith
                   form.cmdOK.PerformClick()
                   Assert.Equal({smith & "|Train Only|Smith Family|0412 345 678"}, Rows(form.lvBookings, 0, 1, 2, 3))
                   form.txtSMS.Text = "Your train leaves at 9"
                   ' The send to the valid mobile is expected to succeed. The next booking's
                   ' two-digit mobile is then expected to be refused with a message naming it.
                   form.cmdSendSMS.PerformClick()
                   form.txtNumber.Text = jones
                   form.cmdOK.PerformClick()
                   form.cmdSendSMS.PerformClick()
                   Assert.Equal({"An SMS has been successfully sent!", "Invalid mobile number: 12"}, UI.Messages.ToArray())
                   ' A message with "&" and "+" is sent whole.
                   form.txtNumber.Text = smith
                   form.cmdOK.PerformClick()
                   form.txtSMS.Text = "Gate 2 & 3, 1+1 seats"
                   form.cmdSendSMS.PerformClick()
                   ' The newest row of smsmessages is read back to show the "&" and "+" were
                   ' stored unchanged.
                   Assert.Equal("Gate 2 & 3, 1+1 seats", ContactsTests.Kept("SELECT message FROM smsmessages ORDER BY id DESC LIMIT 1"))
               End Sub)
    End Sub

    <Fact>
    Public Sub ETicketSearchOpensTheTicketsBooking()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' The web booking site's e-tickets 7000001 and 7000002 are for the first booking.
                   Dim booked = Book("Smith Family", Day1, "&ServiceType=33&TravelDate2=" & Day2 & "&Station=Central")
                   UI.Server.Seed("etickets.sql")
                   main.ETicketNumberToolStripMenuItem.PerformClick()
                   Dim search = Global.TABS.My.MyProject.Forms.frmReservationSearchETicket
                   search.txtNumber.Text = "7000999"
                   ' An unknown e-ticket gives a message and leaves the search form open, so a
                   ' second number is entered in the same form.
                   search.cmdOK.PerformClick()
                   search.txtNumber.Text = "7000002"
                   search.cmdOK.PerformClick()
                   ' A known e-ticket is expected to open its booking's reservation window
                   ' directly.
                   Assert.Equal(booked, Opened())
                   Assert.Equal({"This e-ticket number does not exist!"}, UI.Messages.ToArray())
               End Sub)
    End Sub

End Class
