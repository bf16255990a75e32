Imports System.Reflection

' The ticket jobs: ticket books, green tickets, workers book of 20, postcode capture, the QR fare
' calculator and e-tickets, each opened from the main window after a login.
Public Class TicketTests

    Private Shared ReadOnly Property Forms As Global.TABS.My.MyProject.MyForms
        Get
            Return Global.TABS.My.MyProject.Forms
        End Get
    End Property

    Private Shared Function Rows(ByVal lv As ListView) As String()
        Return lv.Items.Cast(Of ListViewItem).Select(Function(l) String.Join("|", l.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))).ToArray()
    End Function

    ' A contact entered through Contacts > New Contact, as a user does once its lists have loaded.
    Private Shared Sub NewContact(ByVal main As frmMain, ByVal name As String, ByVal fill As Action(Of frmUserAdd))
        ' The dialog handler is stored before the menu click that opens frmUserAdd; the lambda
        ' gets the dialog as a plain form, so it casts it to reach the contact fields.
        UI.Dialogs(GetType(frmUserAdd)) = Sub(f)
                                              Dim dialog = CType(f, frmUserAdd)
                                              UI.WaitFor(Function() dialog.comTABSUser.Items.Count > 0)
                                              dialog.txtContact.Text = name
                                              ' The caller's fill runs after the name is typed, so
                                              ' each test only sets the type checkboxes and
                                              ' address it cares about; cmdOK then saves the
                                              ' contact with all of them.
                                              fill(dialog)
                                              dialog.cmdOK.PerformClick()
                                          End Sub
        main.mnuNewContact.PerformClick()
    End Sub

    ' A ticket book sale of a type, customer and range, as frmTicketBooks takes it.
    Private Shared Sub RecordSale(ByVal sale As frmTicketBooks, ByVal type As Integer, ByVal customer As String, ByVal first As String, ByVal last As String, ByVal amount As String)
        ' Each call begins with cmdNew, so a refused save leaves no half-made sale behind: in the
        ' first test the valid sale after two refusals still gets number 1.
        sale.cmdNew.PerformClick()
        ' The type is an index into comTicketType; 0 and 1 are checked separately for already-sold
        ' ranges, as the last two sales of the first test show.
        sale.comTicketType.SelectedIndex = type
        ' The customer must match an item already in comContact, which only lists contacts of the
        ' selected ticket type.
        sale.comContact.SelectedItem = customer
        sale.comMethod.SelectedItem = "Email"
        ' Both ends of the range are inclusive text: 100001 to 100010 counts as 10 tickets, and a
        ' start above the end is refused on save.
        sale.txtStartTicket.Text = first
        sale.txtEndTicket.Text = last
        ' The amount is typed as plain text and shown back with two decimals after the save, so
        ' "150" becomes "150.00".
        sale.txtAmount.Text = amount
        sale.rbPaid.Checked = True
        sale.cmdSave.PerformClick()
    End Sub

    <Fact>
    Public Sub TicketBookSaleIsRecordedAndInvoiced()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.tsTicketBookSale.PerformClick()
                   Dim sale = Forms.frmTicketBooks
                   ' No contact of any ticket book type exists yet, so the open sale window starts
                   ' with an empty customer list.
                   Assert.Empty(sale.comContact.Items)
                   ' New customers of the type join the open sale window.
                   NewContact(main, "Harbour Hotel", Sub(f)
                                                         ' Only the CBD box is ticked, and the address given
                                                         ' here is what the invoice later shows for this
                                                         ' customer.
                                                         f.chkTBCBD.Checked = True
                                                         f.txtBA1.Text = "1 Wharf St"
                                                         f.txtBASuburb.Text = "Brisbane"
                                                     End Sub)
                   ' Surf Club only has the Gold Coast box, so the window's first type lists
                   ' Harbour Hotel alone; Surf Club is sold to later under type 1.
                   NewContact(main, "Surf Club", Sub(f) f.chkTBGoldCoast.Checked = True)
                   Assert.Equal({"Harbour Hotel"}, sale.comContact.Items.Cast(Of String))
                   ' Saving with nothing chosen gives only the missing-customer message; the next
                   ' sale, with a customer but a reversed range, gives only the range message, so
                   ' exactly two messages are expected.
                   sale.cmdSave.PerformClick()
                   RecordSale(sale, 0, "Harbour Hotel", "100010", "100001", "150")
                   Assert.Equal({"A customer has not been selected!", "The start ticket number is higher than the end ticket number!"}, UI.Messages.ToArray())

                   RecordSale(sale, 0, "Harbour Hotel", "100001", "100010", "150")
                   ' A range of 100001 to 100010 totals 10 tickets; the sale number, ticket count
                   ' and formatted amount are read straight off the window after the save.
                   Assert.Equal({"1", "10", "150.00"}, {sale.labSaleNumber.Text, sale.labTotal.Text, sale.txtAmount.Text})
                   ' After a successful save the save button stays off until cmdNew starts another
                   ' sale.
                   Assert.False(sale.cmdSave.Enabled)

                   ' The invoice bills the customer for the tickets and prints.
                   Dim invoice = Forms.frmTicketBookInvoice
                   ' The invoice is read through the same form instance that the sale window
                   ' shows, so its fields can be checked after cmdInvoice returns.
                   UI.Dialogs(GetType(frmTicketBookInvoice)) = Sub(f) invoice.cmdOK.PerformClick()
                   ' The print dialog's form type is not public, so it is fetched by reflection
                   ' from CommonDialog; its handler presses the accept button so printing goes
                   ' ahead.
                   UI.Dialogs(GetType(CommonDialog).GetNestedType("DialogForm", BindingFlags.NonPublic)) = Sub(f) f.AcceptButton.PerformClick()
                   Dim printed = False
                   ' EndPrint only fires once the document has finished printing, so the flag
                   ' proves the invoice really printed.
                   AddHandler invoice.PrintDocument1.EndPrint, Sub() printed = True
                   ' The user brings the window to the front (a message box that closed took it away).
                   GetType(Form).GetMethod("ActivateMdiChild", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(main, {sale})
                   sale.cmdInvoice.PerformClick()
                   ' The description is built from the sale's ticket count and type: 10 tickets of
                   ' the CBD type give "10 x CBD Jalnonia rail tickets."; the address is trimmed
                   ' before comparing.
                   Assert.Equal({"Harbour Hotel", "1 Wharf St", "Brisbane", "10 x CBD Jalnonia rail tickets."}, {invoice.txtName.Text, invoice.txtAddress.Text.Trim(), invoice.txtSuburb.Text, invoice.txtDescription.Text})
                   Assert.True(printed)
                   Assert.True(sale.invoiceGenerated)
                   ' MYOB can't be reached, so the invoice waits in an alert for a user with MYOB.
                   UI.WaitFor(Function() Not invoice.myob.IsBusy)
                   ' Alert 1 is the sale's OC ticket entry.
                   Dim kept = UI.Send("MYOB", "&SubAction=InvoiceDetails&AlertID=2").Split(CChar(vbLf))
                   Assert.Equal({"T1", "150"}, {kept(7), kept(11)})

                   ' A ticket is sold once of each type.
                   RecordSale(sale, 0, "Harbour Hotel", "100005", "100012", "90")
                   ' 100005 to 100012 overlaps sale 1's 100001 to 100010 under the same type, so
                   ' the save is refused and the message names sale 1.
                   Assert.Equal("Some of tickets 100005 to 100012 were sold in sale 1!", UI.Messages.Last())
                   ' The same range under type 1 is accepted, and it takes number 2: the overlap
                   ' check is per type, while sale numbers run on across types.
                   RecordSale(sale, 1, "Surf Club", "100005", "100012", "90")
                   Assert.Equal("2", sale.labSaleNumber.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub MonthlyProgressListsSalesToDeleteRenumberAndQuery()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' The seed is loaded before any sale because the query of ticket 100003 later
                   ' expects a scan row that this test never creates.
                   UI.Server.Seed("etickets.sql")
                   NewContact(main, "Harbour Hotel", Sub(f) f.chkTBCBD.Checked = True)
                   main.mnuTicketBookSale.PerformClick()
                   RecordSale(Forms.frmTicketBooks, 0, "Harbour Hotel", "100001", "100010", "150")
                   ' 200001 to 200020 counts as 20 tickets, and the amount "280.5" is listed as
                   ' "280.50".
                   RecordSale(Forms.frmTicketBooks, 0, "Harbour Hotel", "200001", "200020", "280.5")
                   main.MonthlyProgressToolStripMenuItem.PerformClick()
                   Dim progress = Forms.frmTicketBookMonthly
                   Dim today = Date.Today.ToString("dd/MM/yyyy")
                   ' Each row reads sale number, date as dd/MM/yyyy, customer, method, the
                   ' logged-in user, type, ticket count, amount and payment state, joined by "|"
                   ' through Rows.
                   Assert.Equal({"1|" & today & "|Harbour Hotel|Email|Alice Admin|CBD|10|150.00|Paid", "2|" & today & "|Harbour Hotel|Email|Alice Admin|CBD|20|280.50|Paid"}, Rows(progress.lv))
                   ' With no row selected in the monthly list, the delete item is off.
                   Assert.False(main.mnuDeleteTicketbook.Enabled)

                   ' A ticket of a sale is queried for its scans at the gates; an unsold one is refused.
                   main.mnuQueryTicketBookTicket.PerformClick()
                   Dim query = Forms.frmQueryTicketBookTickets
                   query.txtBookingID.Text = "100003"
                   query.cmdSearch.PerformClick()
                   ' 100003 lies inside sale 1's range, so it is accepted and its single scan row
                   ' is listed.
                   Assert.Equal({"100003|21/05/2024|Roma Street|07:55|Domestic Airport|08:20"}, Rows(query.lvETickets))
                   query.txtBookingID.Text = "100011"
                   query.cmdSearch.PerformClick()
                   ' 100011 lies just past sale 1's last ticket 100010, so it counts as unsold.
                   Assert.Equal("Ticket book ticket 100011 has not been sold!", UI.Messages.Last())

                   ' The selected sale takes a number not in use, or is deleted.
                   progress.lv.Items(1).Selected = True
                   ' Selecting the second row (sale 2) turns on the change-number item.
                   Assert.True(main.mnuChangeTicketBook.Enabled)
                   ' Three numbers are tried in turn: an empty one and one already taken are
                   ' refused, and 25 is accepted.
                   For Each number In {"", "1", "25"}
                       UI.Dialogs(GetType(frmTicketBookChangeSale)) = Sub(f)
                                                                         Dim dialog = CType(f, frmTicketBookChangeSale)
                                                                         dialog.txtSaleNumber.Text = number
                                                                         dialog.cmdOK.PerformClick()
                                                                         ' A refused number leaves the dialog open, so it is
                                                                         ' cancelled here to let the next loop pass open it
                                                                         ' again from the menu.
                                                                         If dialog.Visible Then dialog.cmdCancel.PerformClick()
                                                                     End Sub
                       main.mnuChangeTicketBook.PerformClick()
                   Next
                   ' The first message is the earlier unsold-ticket refusal, so it is skipped
                   ' before comparing the two new refusals.
                   Assert.Equal({"A new sale number has not been entered!", "Sale number 1 is already in use!"}, UI.Messages.Skip(1).ToArray())
                   Assert.Equal({"1", "25"}, progress.lv.Items.Cast(Of ListViewItem).Select(Function(l) l.Text))
                   progress.lv.Items(0).Selected = True
                   ' The first row (sale 1) is deleted, and the list is reloaded for this month to
                   ' show only sale 25.
                   main.mnuDeleteTicketbook.PerformClick()
                   progress.cmdThisMonth.PerformClick()
                   Assert.Equal({"25"}, progress.lv.Items.Cast(Of ListViewItem).Select(Function(l) l.Text))
                   ' The query box still holds 100011; searching again after sale 1's deletion
                   ' gives the same unsold message.
                   query.cmdSearch.PerformClick()
                   Assert.Equal("Ticket book ticket 100011 has not been sold!", UI.Messages.Last())
               End Sub)
    End Sub

    <Fact>
    Public Sub GreenTicketsAreProcessedInBooksOrRuns()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' The first group holds 1000 to 1011, twelve tickets of type 0; the second
                   ' holds 5000 and 5001 of type 2, both at sale point 1.
                   UI.Send("GreenTickets", "&SubAction=AddGroup&SalePoint=1&TicketType=0&StartTicket=1000&EndTicket=1011")
                   UI.Send("GreenTickets", "&SubAction=AddGroup&SalePoint=1&TicketType=2&StartTicket=5000&EndTicket=5001")
                   main.GreenTicketsToolStripMenuItem1.PerformClick()
                   Dim screen = Forms.frmGreenTickets
                   ' Choosing sale point 1 and type 0 lists the first group's twelve tickets.
                   screen.comSalePoint.SelectedIndex = 1
                   screen.comTicketType.SelectedIndex = 0
                   Assert.Equal(12, screen.lv.Items.Count)
                   ' Each call selects the ticket's row and stores a dialog handler before
                   ' cmdProcess opens the dialog.
                   Dim process = Sub(ticket As String, fill As Action(Of frmGreenTicketsAdd))
                                     screen.lv.Items.Cast(Of ListViewItem).Single(Function(l) l.Text = ticket).Selected = True
                                     UI.Dialogs(GetType(frmGreenTicketsAdd)) = Sub(f)
                                                                                  Dim dialog = CType(f, frmGreenTicketsAdd)
                                                                                  ' OK is pressed first with no OC number, so every
                                                                                  ' call adds one refusal message before the OC number
                                                                                  ' and the caller's fill are entered; four calls give
                                                                                  ' four such messages.
                                                                                  dialog.cmdOK.PerformClick()
                                                                                  dialog.txtOCNumber.Text = "5551"
                                                                                  fill(dialog)
                                                                                  dialog.cmdOK.PerformClick()
                                                                              End Sub
                                     screen.cmdProcess.PerformClick()
                                 End Sub
                   ' A book of 10 takes ten tickets in a row.
                   process("1000", Sub(d) d.txtComments.Text = "Group & guide")
                   ' The first call kept the dialog's default choice, and ten tickets left the
                   ' list from 1000, leaving 1010 and 1011.
                   Assert.Equal({"1010", "1011"}, screen.lv.Items.Cast(Of ListViewItem).Select(Function(l) l.Text))
                   ' Only 1010 and 1011 remain, so a book of 10 is refused here; the broken
                   ' journey of 2 that follows takes both and empties the list.
                   process("1010", Sub(d) d.rbBookof10.Checked = True)
                   process("1010", Sub(d)
                                       d.rbBrokenJourney.Checked = True
                                       d.comNumber.SelectedItem = "2"
                                   End Sub)
                   Assert.Empty(screen.lv.Items)
                   Assert.Equal({"An OC ticket number has not been entered!", "An OC ticket number has not been entered!",
                                 "In order to process a book of 10 tickets, there must be 10 sequential tickets available!", "An OC ticket number has not been entered!"}, UI.Messages.ToArray())
                   ' The reply is split on "|" and its first four fields dropped; the last ticket
                   ' of the book, 1009, keeps the OC number and the comment with its "&" intact.
                   Assert.Equal("Y|N|5551|Group & guide", String.Join("|", UI.Send("GreenTickets", "&SubAction=LoadTicket&TicketType=0&TicketNumber=1009").Split("|"c).Skip(4)))
                   ' Another type lists its own tickets; the book of 10 is not offered for it.
                   screen.comTicketType.SelectedIndex = 2
                   ' Switching to type 2 lists only that type's two tickets.
                   Assert.Equal({"5000", "5001"}, screen.lv.Items.Cast(Of ListViewItem).Select(Function(l) l.Text))
                   process("5000", Sub(d)
                                       ' The book of 10 option is off for this type.
                                       Assert.False(d.rbBookof10.Enabled)
                                       d.rbNormal.Checked = True
                                       d.comNumber.SelectedItem = "3"
                                   End Sub)
                   ' Only 5000 and 5001 are left, so 3 tickets in a row are refused.
                   Assert.Equal("In order to process 3 tickets, there must be 3 sequential tickets available!", UI.Messages.Last())
                   ' One ticket of that type as the dialog opens, with a + in the comments.
                   process("5000", Sub(d) d.txtComments.Text = "Mum + 2 kids")
                   ' With the dialog's default choice, one ticket of this type is taken, leaving
                   ' 5001.
                   Assert.Equal({"5001"}, screen.lv.Items.Cast(Of ListViewItem).Select(Function(l) l.Text))
                   ' A "+" in form-encoded text can stand for a space, so this check proves the
                   ' comment is stored with the "+" as typed.
                   Assert.Equal("Y|N|5551|Mum + 2 kids", String.Join("|", UI.Send("GreenTickets", "&SubAction=LoadTicket&TicketType=2&TicketNumber=5000").Split("|"c).Skip(4)))
                   ' A book of 10 of ten-digit ticket numbers.
                   UI.Send("GreenTickets", "&SubAction=AddGroup&SalePoint=1&TicketType=1&StartTicket=3000000000&EndTicket=3000000009")
                   ' Ten-digit numbers such as 3000000000 are larger than the largest 32-bit
                   ' integer (2,147,483,647), so this book of 10 shows that such ticket numbers
                   ' are handled.
                   screen.comTicketType.SelectedIndex = 1
                   process("3000000000", Sub(d) d.rbBookof10.Checked = True)
                   Assert.Empty(screen.lv.Items)
               End Sub)
    End Sub

    <Fact>
    Public Sub WorkersBooksAreHeldAndSoldOnce()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   NewContact(main, "Dockworkers Union", Sub(f) f.chkWorkersWeekly.Checked = True)
                   main.WorkersWeeklyToolStripMenuItem2.PerformClick()
                   Dim ranges = Forms.frmManageWorkers20
                   ' Four ranges are added: 510 to 500 is reversed, 500 to 503 is held, 502 to 505
                   ' overlaps it at 502 and 503, and 600 to 600 holds a single book.
                   For Each range In {"510|500", "500|503", "502|505", "600|600"}
                       ranges.txtStartBook.Text = range.Split("|"c)(0)
                       ranges.txtEndBook.Text = range.Split("|"c)(1)
                       ranges.cmdNew.PerformClick()
                   Next
                   Assert.Equal({"The start book number is higher than the end book number!", "Some of books 502 to 505 are already held!"}, UI.Messages.ToArray())
                   Dim today = Date.Today.ToString("dd/MM/yyyy")
                   ' Only the two accepted ranges are listed, each as start, end and the day it
                   ' was added.
                   Assert.Equal({"500|503|" & today, "600|600|" & today}, Rows(ranges.lv))

                   main.WorkersWeeklyToolStripMenuItem.PerformClick()
                   Dim sale = Forms.frmWorkers20
                   ' The sale window lists every book of every held range, one row each.
                   Assert.Equal({"500", "501", "502", "503", "600"}, sale.lv.Items.Cast(Of ListViewItem).Select(Function(l) l.Text))
                   ' Row 1 is book 501; the first sell is refused because no customer is chosen.
                   sale.lv.Items(1).Selected = True
                   sale.cmdSell.PerformClick()
                   Assert.Equal("A customer has not been selected!", UI.Messages.Last())
                   sale.comContact.SelectedItem = "Dockworkers Union"
                   sale.cmdSell.PerformClick()
                   Assert.Equal({"500", "502", "503", "600"}, sale.lv.Items.Cast(Of ListViewItem).Select(Function(l) l.Text))
                   ' Selling 501 again straight through the server, without the form, is refused
                   ' with the server's message.
                   Dim w As New Web
                   w.Action = "TicketBooks"
                   w.ExtraArgs = "&SubAction=SellWorkersBook&GroupID=1&BookNumber=501&ContactID=1"
                   w.ConnectToWebServer()
                   Assert.Equal("Book 501 has already been sold!", w.serverMessage)

                   ' A deleted range's unsold books can no longer be sold.
                   ranges.lv.Items(0).Selected = True
                   ' Deleting the first range (500 to 503) removes its unsold books 500, 502 and
                   ' 503; book 501 had already been sold.
                   ranges.cmdDelete.PerformClick()
                   ' The closed form is opened again from the menu, so Forms.frmWorkers20 lists
                   ' the books afresh and only 600 is left.
                   sale.Close()
                   main.WorkersWeeklyToolStripMenuItem.PerformClick()
                   Assert.Equal({"600"}, Forms.frmWorkers20.lv.Items.Cast(Of ListViewItem).Select(Function(l) l.Text))
               End Sub)
    End Sub

    <Fact>
    Public Sub PostcodesAndCountriesAreCapturedForTheDay()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.PostcodeCaptureToolStripMenuItem.PerformClick()
                   Dim capture = Forms.frmPostcodeCapture
                   ' Index 1 is the service that the saved rows later show as "Gold Coast".
                   capture.comService.SelectedIndex = 1
                   ' "42" is refused as too short, and "4217" is saved.
                   For Each postcode In {"42", "4217"}
                       capture.txtPostcode.Text = postcode
                       capture.cmdSave.PerformClick()
                   Next
                   capture.comCountry.SelectedItem = "Japan"
                   ' Choosing a country turns off the postcode box, so the next save records the
                   ' country instead.
                   Assert.False(capture.txtPostcode.Enabled)
                   capture.cmdSave.PerformClick()
                   ' Only the "42" attempt was refused; the saves of 4217 and of Japan give no
                   ' message.
                   Assert.Equal({"Enter a four digit postcode, or select the customer's country!"}, UI.Messages.ToArray())
                   capture.Close()
                   main.PostcodeCaptureToolStripMenuItem.PerformClick()
                   ' The form is reopened to reload its list; each row's first field is cut off,
                   ' leaving postcode or country and the service, newest first.
                   Assert.Equal({"Japan|Gold Coast", "4217|Gold Coast"}, Rows(Forms.frmPostcodeCapture.lv).Select(Function(r) r.Substring(r.IndexOf("|") + 1)))
               End Sub)
    End Sub

    <Fact>
    Public Sub QRFareCalculatorShowsTheStationsFares()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' Zone 1 holds Central and Roma Street, with a fare in force and an older one.
                   Dim zone = UI.Send("QRStations", "&QRAction=NewZone&ZoneName=Zone 1")
                   UI.Send("QRStations", "&QRAction=ZoneXRef&Zone=" & zone & "&Stations=1|2")
                   Dim fare = "&QRAction=BaseAddFare&Zone=" & zone & "&AdultSingle=4.50&AdultReturn=8&SeniorSingle=2.25&SeniorReturn=4&ChildSingle=2&ChildReturn=3.60"
                   ' The current fare began ten days ago with no end date and includes Go Card
                   ' fares.
                   UI.Send("QRFares", fare & "&StartDate=" & Today.AddDays(-10).ToString("dd/MM/yyyy") & "&AdultGoCard=3.20&SeniorGoCard=1.60&ChildGoCard=1.50")
                   ' The older fare has an adult single of 9.90 and ended eleven days ago, the day
                   ' before the current one began, so the calculator must show 4.50 from the fare
                   ' in force today.
                   UI.Send("QRFares", fare.Replace("4.50", "9.90") & "&StartDate=01/01/2020&EndDate=" & Today.AddDays(-11).ToString("dd/MM/yyyy"))
                   ' This toolbar button opens the QR fare calculator.
                   main.ToolStripButton26.PerformClick()
                   Dim calculator = Forms.frmFaresQRCalculator
                   ' The station list is expected to hold 8 stations.
                   Assert.Equal(8, calculator.comStation.Items.Count)
                   calculator.comStation.SelectedItem = "Roma Street"
                   ' Each fare is shown as "$ " with two decimals, so the return fare 8 shows as
                   ' "$ 8.00"; no off-peak fare was given, so it reads "N/A".
                   Assert.Equal({"$ 4.50", "$ 8.00", "$ 2.25", "$ 4.00", "$ 2.00", "$ 3.60", "$ 3.20", "$ 1.60", "$ 1.50", "N/A"},
                                {calculator.labASingle.Text, calculator.labAReturn.Text, calculator.labSSingle.Text, calculator.labSReturn.Text, calculator.labCSingle.Text,
                                 calculator.labCReturn.Text, calculator.labAGoCard.Text, calculator.labSGoCard.Text, calculator.labCGoCard.Text, calculator.labAOffPeak.Text})
                   ' A station in no zone has no fare.
                   calculator.comStation.SelectedItem = "Sandgate"
                   ' Sandgate is in no zone: the single fare falls to $ 0.00 and the Go Card fare
                   ' shows "N/A".
                   Assert.Equal({"$ 0.00", "N/A"}, {calculator.labASingle.Text, calculator.labAGoCard.Text})
               End Sub)
    End Sub

    <Fact>
    Public Sub ETicketsAreQueriedListedAndCancelled()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   UI.Server.Seed("etickets.sql")
                   ' The first line of the new booking reply is the booking number.
                   Dim number = UI.Send("Reservations", "&ResAction=NewBooking").Split(CChar(vbLf))(0)
                   ' One adult and one child on service 33, with outward and return dates that
                   ' match the scan rows expected below.
                   UI.Send("Reservations", "&ResAction=SaveBooking&BookingNumber=" & number & "&ServiceType=33&PartyName=Green Party&Adults=1&Children=1" &
                        "&TravelDate1=20/05/2024&TravelDate2=24/05/2024&Station=Central")
                   main.mnuQueryETickets.PerformClick()
                   Dim query = Forms.frmQueryETickets
                   ' An unknown ticket is searched first, then 7000001, so the list holds only
                   ' 7000001's two rows and exactly one message is expected.
                   For Each ticket In {"7777777", "7000001"}
                       query.txtTicketNumber.Text = ticket
                       query.cmdSearch.PerformClick()
                   Next
                   Assert.Equal({"7000001|20/05/2024|Domestic Airport|09:05|Central|09:29", "7000001|24/05/2024|Central|15:40|Domestic Airport|16:02"}, Rows(query.lvETickets))
                   Assert.Equal({"E-ticket 7777777 does not exist!"}, UI.Messages.ToArray())

                   main.mnuManageETickets.PerformClick()
                   Dim manage = Forms.frmManageETickets
                   manage.txtBookingID.Text = number
                   manage.cmdSearch.PerformClick()
                   ' Searching by booking lists every e-ticket, including 7000002 with no scans,
                   ' and a last column that reads "Yes" until the ticket is cancelled.
                   Assert.Equal({"7000001|20/05/2024|Domestic Airport|09:05|Central|09:29|Yes", "7000001|24/05/2024|Central|15:40|Domestic Airport|16:02|Yes",
                                 "7000002||||||Yes"}, Rows(manage.lvETickets))
                   ' Cancelled on its second scan row, the ticket's first row shows it too.
                   manage.lvETickets.Items(1).Selected = True
                   ' Cancelling on the second row cancels ticket 7000001, so trying again on its
                   ' first row is refused.
                   manage.cmdCancelTicket.PerformClick()
                   manage.lvETickets.Items(0).Selected = True
                   manage.cmdCancelTicket.PerformClick()
                   Assert.Equal("This e-ticket has already been cancelled!", UI.Messages.Last())
                   manage.cmdSearch.PerformClick()
                   ' After a fresh search, both rows of 7000001 read "No" while 7000002 still
                   ' reads "Yes".
                   Assert.Equal({"No", "No", "Yes"}, Rows(manage.lvETickets).Select(Function(r) r.Split("|"c)(6)))
                   ' A booking with no e-tickets gives a message instead of rows.
                   manage.txtBookingID.Text = "9999999"
                   manage.cmdSearch.PerformClick()
                   Assert.Equal("There are no e-tickets for this booking!", UI.Messages.Last())
               End Sub)
    End Sub

End Class
