' The fares jobs: the suburban station fares, ticket book and airline transfer fares, the travel
' agents' commissions, incentives and promo codes, and the QR stations' zones, lines and classes.
Public Class FaresTests

    ''' <summary>
    ''' The tests reach each window through the project's My.Forms default instances. Each property
    ''' there hands back a new instance once the previous one has been disposed, and
    ''' MonthlyRebatesAreKeptByMonth relies on that when it reopens the rebates window.
    ''' </summary>
    Friend Shared ReadOnly Property Forms As Global.TABS.My.MyProject.MyForms
        Get
            Return Global.TABS.My.MyProject.Forms
        End Get
    End Property

    ' What the user does in a dialog of type T the next time it opens.
    Private Shared Sub OnDialog(Of T As Form)(ByVal fill As Action(Of T))
        ' The stored lambda casts the form it gets back to T. A form of another type makes CType
        ' throw InvalidCastException. Call this before the click that opens the dialog, because
        ' the fill lambda must already be in place when the dialog shows.
        UI.Dialogs(GetType(T)) = Sub(f) fill(CType(f, T))
    End Sub

    Private Shared Function Shown(ByVal day As Date) As String
        ' Dates are typed and compared in day/month/year order with a two-digit day and month, so
        ' 5 March 2025 reads "05/03/2025". Every expected row below is built with this same
        ' format.
        Return day.ToString("dd/MM/yyyy")
    End Function

    ' Each row of a list as its columns' text, split by "|".
    Private Shared Function Rows(ByVal lv As ListView) As String()
        ' SubItems(0) of a ListViewItem is the item's own text, so the first column comes in with
        ' the rest. Each cell is trimmed and empty cells stay as adjacent bars. For example, a row
        ' with "01/01/2025", "" and "$ 4.50" gives "01/01/2025||$ 4.50".
        Return lv.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text.Trim))).ToArray()
    End Function

    ' A new zone from Tools > QR Stations > Station List, with the stations (seed IDs) dropped into it.
    Friend Shared Function NewZone(ByVal main As frmMain, ByVal stationIDs As String) As TreeNode
        main.mnuQRStationList.PerformClick()
        ' This takes the zone that cmdNewZone has just added to be the root's last node, so it
        ' must run directly after the click.
        Forms.frmFaresStations.cmdNewZone.PerformClick()
        Dim zone = Forms.frmFaresStations.tv.Nodes(0).LastNode
        ' The query carries the new node's Tag and the station IDs separated by bars, such as
        ' "1|2" for two stations, in that order.
        UI.Send("QRStations", "&QRAction=ZoneXRef&Zone=" & zone.Tag & "&Stations=" & stationIDs)
        Return zone
    End Function

    ' A contact entered through Contacts > New Contact, once its lists have loaded; answers its ID.
    Friend Shared Function NewContact(ByVal main As frmMain, ByVal name As String, ByVal fill As Action(Of frmUserAdd)) As String
        ' The fill lambda is registered before the menu click because the New Contact dialog opens
        ' on that click. The caller's fill runs after the name is set and before OK, so it can
        ' tick the contact's kind.
        OnDialog(Of frmUserAdd)(Sub(f)
                                    UI.WaitFor(Function() f.comTABSUser.Items.Count > 0)
                                    f.txtContact.Text = name
                                    fill(f)
                                    f.cmdOK.PerformClick()
                                End Sub)
        main.mnuNewContact.PerformClick()
        ' The ID is the text before the first bar of the search answer. For an answer like
        ' "7|Sunny Tours" that is "7". If several rows match, only the first field of the first
        ' row is used.
        Return UI.Send("Contacts", "&ContactAction=SearchName&Contact=" & name).Split("|"c)(0)
    End Function

    ' Runs a form's own handler of a mouse or key event, as the event would.
    Private Shared Sub Raise(ByVal form As Form, ByVal handler As String, ByVal sender As Object, ByVal e As EventArgs)
        ' GetMethod with NonPublic and Instance finds only non-public instance methods, so a
        ' handler made Public is not found. A missing name returns Nothing, and the Invoke then
        ' throws NullReferenceException. The arguments go in the order the handler declares them:
        ' sender, then the event args.
        form.GetType().GetMethod(handler, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(form, {sender, e})
    End Sub

    ' Drops the text on a list, as a drag from another list or window does.
    Private Shared Sub Drop(ByVal form As Form, ByVal handler As String, ByVal target As Control, ByVal text As String)
        ' The DragEventArgs carry key state 0, point (0, 0), allowed effects All and effect Move.
        ' In the drops below, the text starts with a source name and then lists ID and name pairs,
        ' such as "ContactSearch|5|Sunny Tours".
        Raise(form, handler, target, New DragEventArgs(New DataObject(DataFormats.Text, text), 0, 0, 0, DragDropEffects.All, DragDropEffects.Move))
    End Sub

    ' Types the percentage into frmFaresCommissionsAdd as the edit button opens it; a refused one is
    ' cancelled after its message.
    Private Shared Sub EditPercent(ByVal edit As Button, ByVal percent As String)
        ' A refused percentage leaves the dialog open after its message. Pressing Cancel then
        ' closes it, so the edit click returns and the next call can open the dialog again.
        OnDialog(Of frmFaresCommissionsAdd)(Sub(f)
                                                f.txtPercent.Text = percent
                                                f.cmdOK.PerformClick()
                                                If f.Visible Then f.cmdCancel.PerformClick()
                                            End Sub)
        ' The fill lambda is registered before this click because the edit button is what opens
        ' the dialog.
        edit.PerformClick()
    End Sub

    ' Edits the node's label as the user does: select it, type the name, press Enter.
    Private Shared Sub Rename(ByVal node As TreeNode, ByVal name As String)
        node.TreeView.SelectedNode = node
        ' BeginEdit only succeeds when the tree allows label editing. While the edit runs, Single
        ' throws unless exactly one TextBox is among the tree's child controls.
        node.BeginEdit()
        node.TreeView.Controls.OfType(Of TextBox)().Single().Text = name
        ' EndEdit(False) ends the edit without cancelling, so the tree's label-edit handling
        ' receives the typed name as a real user edit would. A refused name can then be rejected
        ' there, as the lines test expects.
        node.EndEdit(False)
    End Sub

    ' The box loses the focus, as when the user moves on from it.
    Private Shared Sub Leave(ByVal box As Control)
        ' OnLostFocus is protected on Control, so it is reached through reflection. It raises the
        ' box's LostFocus handlers without moving the real focus. Anything the form saves when the
        ' user leaves the box therefore happens at this call.
        GetType(Control).GetMethod("OnLostFocus", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(box, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub BaseFareIsKeptForItsZoneAndAnOverlapIsRefused()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' The zone holds the two stations with IDs 1 and 2.
                   NewZone(main, "1|2")
                   main.mnuSuburbanBaseFare.PerformClick()
                   Dim fares = Forms.frmFaresZonesBase
                   ' Nodes("Zone 1") looks the node up by key and gives Nothing if no key matches.
                   ' The new zone is expected under that name.
                   fares.tv.SelectedNode = fares.tv.Nodes(0).Nodes("Zone 1")
                   OnDialog(Of frmFaresZonesAdd)(Sub(f)
                                                     ' No end date is typed, so the fare is open-ended
                                                     ' and its end column comes out empty, as the "||"
                                                     ' after the start date in the expected row shows.
                                                     f.txtStartDate.Text = Shown(Today.AddDays(-10))
                                                     For Each box In {f.txtASingle, f.txtSSingle, f.txtCSingle, f.txtAReturn, f.txtSReturn, f.txtCReturn}
                                                         box.Text = "4.50"
                                                     Next
                                                     f.txtAGocard.Text = "3.20"
                                                     f.cmdOK.PerformClick()
                                                 End Sub)
                   fares.cmdNew.PerformClick()
                   ' The expected row reads start, empty end, the six single and return fares at $
                   ' 4.50, the Gocard fare at $ 3.20, then five empty columns.
                   Assert.Equal({Shown(Today.AddDays(-10)) & "||$ 4.50|$ 4.50|$ 4.50|$ 4.50|$ 4.50|$ 4.50|$ 3.20|||||"}, Rows(fares.lv))

                   ' A change through the dialog, which loads the stored fare first.
                   fares.lv.Items(0).Selected = True
                   OnDialog(Of frmFaresZonesAdd)(Sub(f)
                                                     ' This first checks that the edit dialog opened with
                                                     ' the stored Gocard value. Only then does it close
                                                     ' the fare 30 days from today and raise the adult
                                                     ' single to 5.00.
                                                     Assert.Equal("3.20", f.txtAGocard.Text)
                                                     f.txtEndDate.Text = Shown(Today.AddDays(30))
                                                     f.txtASingle.Text = "5.00"
                                                     f.cmdOK.PerformClick()
                                                 End Sub)
                   fares.cmdEdit.PerformClick()
                   ' Only the first three lines of the fare details are compared. They are the
                   ' start date, the end date and the adult single, so "5.00" proves the edit was
                   ' stored and not just shown.
                   Assert.Equal(Shown(Today.AddDays(-10)) & vbLf & Shown(Today.AddDays(30)) & vbLf & "5.00", String.Join(vbLf, UI.Send("QRFares", "&QRAction=BaseFareDetails&Fare=" & fares.lv.Items(0).Tag).Split(CChar(vbLf)).Take(3)))

                   ' A fare from the last day of the first one on is refused; the next day is not.
                   For Each start In {30, 31}
                       ' The first fare now ends on day 30, and the end day counts as part of its
                       ' range. So the fare starting on day 30 is refused with the overlap
                       ' message, and the one starting on day 31 is added.
                       OnDialog(Of frmFaresZonesAdd)(Sub(f)
                                                         f.txtStartDate.Text = Shown(Today.AddDays(start))
                                                         For Each box In {f.txtASingle, f.txtSSingle, f.txtCSingle, f.txtAReturn, f.txtSReturn, f.txtCReturn}
                                                             box.Text = "6"
                                                         Next
                                                         f.cmdOK.PerformClick()
                                                     End Sub)
                       fares.cmdNew.PerformClick()
                   Next
                   ' Exactly one message is expected, which shows the day-31 fare went through
                   ' silently.
                   Assert.Equal({"The date range entered for this fare overlaps with an existing fare!" & vbCr & "This fare will not be added!"}, UI.Messages.ToArray())
                   ' Splitting on line feeds counts the stored fares, two here. An empty answer
                   ' would still split into one element, so this count cannot reach zero.
                   Assert.Equal(2, UI.Send("QRFares", "&QRAction=BaseListFares&Zone=" & fares.tv.SelectedNode.Tag).Split(CChar(vbLf)).Length)

                   Dim file = IO.Path.Combine(UI.DataFolder, "base.xls")
                   ' Only the export's existence and non-zero size are checked, not its contents.
                   fares.saveListView(file)
                   Assert.True(New IO.FileInfo(file).Length > 0)

                   fares.lv.Items(0).Selected = True
                   fares.cmdDelete.PerformClick()
                   Assert.Equal(1, fares.lv.Items.Count)
                   ' The first field follows the zone's fare count. Two fares less the deleted one
                   ' gives 1, and the sliding fare test later sees 0 after its only fare goes.
                   Assert.Equal("1|1|Zone 1", UI.Send("QRFares", "&QRAction=BaseListZones"))
                   ' A zone renamed here or on the Station List keeps the & or + typed in its name.
                   Rename(fares.tv.Nodes(0).Nodes(0), "Inner & Outer")
                   Assert.Equal("1|1|Inner & Outer", UI.Send("QRFares", "&QRAction=BaseListZones"))
                   Rename(Forms.frmFaresStations.tv.Nodes(0).Nodes(0), "Inner + Bay")
                   Assert.Equal("1|1|Inner + Bay", UI.Send("QRFares", "&QRAction=BaseListZones"))

                   ' A zone deleted here takes its fares with it and frees its stations.
                   Raise(fares, "tv_KeyDown", fares.tv, New KeyEventArgs(Keys.Delete))
                   Assert.Equal(0, fares.tv.Nodes(0).Nodes.Count)
                   Assert.Equal("", UI.Send("QRFares", "&QRAction=BaseListZones"))
                   ' The Station List tree empties too, so the zone is gone from both forms and
                   ' not just from the fares tree.
                   Assert.Equal(0, Forms.frmFaresStations.tv.Nodes(0).Nodes.Count)
                   Assert.StartsWith("4|Bowen Hills|1|Central|", UI.Send("QRStations", "&QRAction=ListZones"))
               End Sub)
    End Sub

    <Fact>
    Public Sub CBDGroupFareIsAddedChangedAndDeleted()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.mnuCBDGroupFare.PerformClick()
                   Dim fares = Forms.frmFaresCBDGroup
                   ' This fills every adult box from its own name. Character 4 of a name such as
                   ' "txtA3Single" is the digit "3", so that box gets 10 + 3 = 13, shown as
                   ' "13.00". The singles and returns therefore run 11.00 to 15.00.
                   Dim prices = Sub(f As frmFaresCBDGroupAdd, start As Date)
                                    f.txtStartDate.Text = Shown(start)
                                    For Each box In {f.txtA1Single, f.txtA2Single, f.txtA3Single, f.txtA4Single, f.txtA5Single,
                                                     f.txtA1Return, f.txtA2Return, f.txtA3Return, f.txtA4Return, f.txtA5Return}
                                        box.Text = (10 + CInt(box.Name.Substring(4, 1))).ToString("0.00")
                                    Next
                                End Sub
                   OnDialog(Of frmFaresCBDGroupAdd)(Sub(f)
                                                        prices(f, Today)
                                                        ' The first OK runs with the adult return for five
                                                        ' empty and is refused with a message. The dialog
                                                        ' stays open, so the second OK, with 20.00 typed,
                                                        ' goes through on the same dialog.
                                                        f.txtA5Return.Text = ""
                                                        f.cmdOK.PerformClick()
                                                        f.txtA5Return.Text = "20.00"
                                                        f.cmdOK.PerformClick()
                                                    End Sub)
                   fares.cmdNew.PerformClick()
                   Assert.Equal({"An adult return fare has not been added!"}, UI.Messages.ToArray())
                   ' The last column shows 20.00 instead of the 15.00 pattern, which confirms the
                   ' fare was saved by the second OK.
                   Assert.Equal({Shown(Today) & "||$ 11.00|$ 12.00|$ 13.00|$ 14.00|$ 15.00|$ 11.00|$ 12.00|$ 13.00|$ 14.00|$ 20.00"}, Rows(fares.lv))
                   ' Azure marks a fare that covers today. In the airline transfer test,
                   ' BlanchedAlmond marks one that ended yesterday.
                   Assert.Equal(Drawing.Color.Azure, fares.lv.Items(0).BackColor)

                   ' An open-ended fare covers every later start.
                   OnDialog(Of frmFaresCBDGroupAdd)(Sub(f)
                                                        ' The first fare has no end date yet, so a start a
                                                        ' year ahead still falls inside it and is refused.
                                                        prices(f, Today.AddYears(1))
                                                        f.cmdOK.PerformClick()
                                                    End Sub)
                   fares.cmdNew.PerformClick()
                   ' The count includes the earlier missing-return message, so the overlap message
                   ' is the second one.
                   Assert.Equal(2, UI.Messages.Count)
                   Assert.Contains("overlaps with an existing fare", UI.Messages(1))

                   fares.lv.Items(0).Selected = True
                   OnDialog(Of frmFaresCBDGroupAdd)(Sub(f)
                                                        Assert.Equal("20.00", f.txtA5Return.Text)
                                                        ' Closing the first fare tomorrow should show in the
                                                        ' end column, which is sub-item 1.
                                                        f.txtEndDate.Text = Shown(Today.AddDays(1))
                                                        f.cmdOK.PerformClick()
                                                    End Sub)
                   fares.cmdEdit.PerformClick()
                   Assert.Equal(Shown(Today.AddDays(1)), fares.lv.Items(0).SubItems(1).Text)
                   Dim file = IO.Path.Combine(UI.DataFolder, "cbd.xls")
                   fares.saveListView(file)
                   Assert.True(IO.File.Exists(file))
                   fares.lv.Items(0).Selected = True
                   fares.cmdDelete.PerformClick()
                   ' Deleting the only fare leaves the stored list empty, with nothing selected
                   ' after it.
                   Assert.Equal("", UI.Send("QRFares", "&QRAction=GroupCBDListFares"))
               End Sub)
    End Sub

    <Fact>
    Public Sub TramGapFareIsAddedChangedAndDeleted()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.mnuTramGap.PerformClick()
                   Dim fares = Forms.frmFaresTramGap
                   ' Both fares end today. The one starting yesterday lies inside the first one's
                   ' five days and is refused.
                   For Each start In {Today.AddDays(-5), Today.AddDays(-1)}
                       OnDialog(Of frmFaresTramGapAdd)(Sub(f)
                                                          f.txtStartDate.Text = Shown(start)
                                                          f.txtEndDate.Text = Shown(Today)
                                                          f.txtASingle.Text = "2.10"
                                                          f.txtSSingle.Text = "1.05"
                                                          f.txtCSingle.Text = "1.05"
                                                          f.txtCOffPeak.Text = "0.80"
                                                          f.cmdOK.PerformClick()
                                                      End Sub)
                       fares.cmdNew.PerformClick()
                   Next
                   Assert.Equal({"The date range entered for this fare overlaps with an existing fare!" & vbCr & "This fare will not be added!"}, UI.Messages.ToArray())
                   ' The row holds start, end, the three singles, five empty columns and the child
                   ' off-peak fare last.
                   Assert.Equal({Shown(Today.AddDays(-5)) & "|" & Shown(Today) & "|$ 2.10|$ 1.05|$ 1.05||||||$ 0.80"}, Rows(fares.lv))

                   fares.lv.Items(0).Selected = True
                   OnDialog(Of frmFaresTramGapAdd)(Sub(f)
                                                      ' The dialog is expected to reload the stored
                                                      ' off-peak fare before the adult single is changed
                                                      ' to 2.20. The list shows that change in sub-item 2.
                                                      Assert.Equal("0.80", f.txtCOffPeak.Text)
                                                      f.txtASingle.Text = "2.20"
                                                      f.cmdOK.PerformClick()
                                                  End Sub)
                   fares.cmdEdit.PerformClick()
                   Assert.Equal("$ 2.20", fares.lv.Items(0).SubItems(2).Text)
                   fares.lv.Items(0).Selected = True
                   fares.cmdDelete.PerformClick()
                   Assert.Equal(0, fares.lv.Items.Count)
                   Assert.Equal("", UI.Send("QRFares", "&QRAction=FareGapListFares"))
               End Sub)
    End Sub

    <Fact>
    Public Sub WalkUpSpecialsAreListedForTheKioskWhileInForce()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.WalkUpSpecialsToolStripMenuItem.PerformClick()
                   Dim specials = Forms.frmQRSpecials
                   ' Four specials are tried. One runs today only, one starts tomorrow with no
                   ' end, one ended in 2020, and the last is "|", which has no name. Both "|" and
                   ' a two-field entry split into two elements, so their dates stay empty.
                   For Each special In {"Family Day|" & Shown(Today) & "|" & Shown(Today), "Show & Ride|" & Shown(Today.AddDays(1)) & "|",
                                        "Past|01/01/2020|01/02/2020", "|"}
                       Dim f = special.Split("|"c)
                       OnDialog(Of frmQRSpecialsAdd)(Sub(d)
                                                         d.txtName.Text = f(0)
                                                         ' "Show & Ride|date|" splits into three elements, so
                                                         ' it passes the Length > 2 check with an empty end
                                                         ' date, while "|" does not.
                                                         d.txtStartDate.Text = If(f.Length > 2, f(1), "")
                                                         d.txtEndDate.Text = If(f.Length > 2, f(2), "")
                                                         d.cmdOK.PerformClick()
                                                         ' A refused special leaves the dialog open after its
                                                         ' message, so Cancel closes it and the loop can go
                                                         ' on.
                                                         If d.Visible Then d.cmdCancel.PerformClick()
                                                     End Sub)
                       specials.cmdNew.PerformClick()
                   Next
                   ' The special that ended in 2020 and the unnamed one are refused, in that
                   ' order.
                   Assert.Equal({"The end date entered occurs before the current day!", "A special name has not been entered!"}, UI.Messages.ToArray())
                   Assert.Equal({"Family Day|" & Shown(Today) & "|" & Shown(Today), "Show & Ride|" & Shown(Today.AddDays(1)) & "|"}, Rows(specials.lv))
                   ' Only Family Day is in force today, because Show & Ride starts tomorrow. The
                   ' answer pairs the special's Tag with its name.
                   Assert.Equal(specials.lv.Items(0).Tag & "|Family Day", UI.Send("QRSpecials", "&SubAction=Touch"))

                   specials.lv.Items(0).Selected = True
                   specials.cmdDelete.PerformClick()
                   Assert.Equal({"Show & Ride"}, specials.lv.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
                   ' With Family Day deleted, nothing is in force today, so the answer is empty
                   ' even though Show & Ride is still listed.
                   Assert.Equal("", UI.Send("QRSpecials", "&SubAction=Touch"))
                   ' A + in the name is kept as typed.
                   OnDialog(Of frmQRSpecialsAdd)(Sub(d)
                                                     d.txtName.Text = "Park + Ride"
                                                     d.txtStartDate.Text = Shown(Today)
                                                     d.txtEndDate.Text = ""
                                                     d.cmdOK.PerformClick()
                                                 End Sub)
                   specials.cmdNew.PerformClick()
                   Assert.EndsWith("|Park + Ride", UI.Send("QRSpecials", "&SubAction=Touch"))
               End Sub)
    End Sub

    <Fact>
    Public Sub TicketBookFaresAreKeptForEachTicketType()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.mnuTicketBookFare.PerformClick()
                   Dim fares = Forms.frmFaresTicketBooks
                   ' No ticket type is selected yet, so New gives the "Select a ticket type"
                   ' message, which is the first of the two expected.
                   fares.cmdNew.PerformClick()
                   ' No dates are typed. The second CBD fare therefore overlaps the first, undated
                   ' one and is refused, while Gold Coast keeps its own fare.
                   For Each type In {"CBD", "Gold Coast", "CBD"}
                       fares.tv.SelectedNode = fares.tv.Nodes(0).Nodes(type)
                       OnDialog(Of frmFaresTicketBooksAdd)(Sub(f)
                                                               f.txtFareAmount.Text = If(type = "CBD", "3.5", "7.25")
                                                               f.cmdOK.PerformClick()
                                                           End Sub)
                       fares.cmdNew.PerformClick()
                   Next
                   Assert.Equal({"Select a ticket type to add fares to!", "The date range entered for this fare overlaps with an existing fare!" & vbCr & "This fare will not be added!"}, UI.Messages.ToArray())
                   ' The amount typed as "3.5" is shown with two decimals, and both date columns
                   ' stay empty.
                   Assert.Equal({"||$ 3.50"}, Rows(fares.lv))
                   fares.lv.Items(0).Selected = True
                   OnDialog(Of frmFaresTicketBooksAdd)(Sub(f)
                                                           Assert.Equal("3.50", f.txtFareAmount.Text)
                                                           ' A start date is set here while the dialog's stored
                                                           ' amount is checked and raised to 3.75.
                                                           f.txtStartDate.Text = Shown(Today)
                                                           f.txtFareAmount.Text = "3.75"
                                                           f.cmdOK.PerformClick()
                                                       End Sub)
                   fares.cmdEdit.PerformClick()
                   Assert.Equal({Shown(Today) & "||$ 3.75"}, Rows(fares.lv))
                   ' Selecting the other ticket type reloads the list with that type's fare alone.
                   fares.tv.SelectedNode = fares.tv.Nodes(0).Nodes("Gold Coast")
                   Assert.Equal({"||$ 7.25"}, Rows(fares.lv))
                   fares.lv.Items(0).Selected = True
                   fares.cmdDelete.PerformClick()
                   Assert.Equal("", UI.Send("TicketBooks", "&SubAction=ListFares&TicketType=Gold Coast"))
               End Sub)
    End Sub

    ' Fares > External Product Commissions: an open external product sale takes the new rate.
    <Fact>
    Public Sub ExternalProductCommissionReachesTheOpenSaleWindow()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   ' Only Reef Cruises is an external product. Sunny Tours is a travel agent and
                   ' must not appear on the commissions list.
                   NewContact(main, "Reef Cruises", Sub(f) f.chkExternalProduct.Checked = True)
                   NewContact(main, "Sunny Tours", Sub(f) f.chkTravelAgent.Checked = True)
                   main.mnuExternalProductRecordSale.PerformClick()
                   Dim sale = Forms.frmExternalProduct
                   ' The sale window stays open with the first product chosen. Its rate label
                   ' should then follow each commission change made below.
                   sale.comProduct.SelectedIndex = 0
                   main.mnuExternalProductCommissions.PerformClick()
                   Dim commissions = Forms.frmExternalCommissions
                   Assert.Equal({"Reef Cruises|"}, Rows(commissions.lv))
                   commissions.lv.Items(0).Selected = True
                   ' 101 is refused with the over-100% message and 12.5 is accepted. The list
                   ' shows it as "12.50 %", and the sale label as "12.5 %".
                   EditPercent(commissions.cmdEdit, "101")
                   EditPercent(commissions.cmdEdit, "12.5")
                   Assert.Equal({"The commission cannot be more than 100%!"}, UI.Messages.ToArray())
                   Assert.Equal({"Reef Cruises|12.50 %"}, Rows(commissions.lv))
                   Assert.Equal("12.5 %", sale.labRate.Text)
                   OnDialog(Of frmFaresCommissionsAdd)(Sub(f)
                                                           Assert.Equal("12.50", f.txtPercent.Text)
                                                           ' An empty percentage is accepted and clears the
                                                           ' commission. The sale label then reads "None" and
                                                           ' the list column is empty.
                                                           f.txtPercent.Text = ""
                                                           f.cmdOK.PerformClick()
                                                       End Sub)
                   commissions.cmdEdit.PerformClick()
                   Assert.Equal("None", sale.labRate.Text)
                   Assert.Equal({"Reef Cruises|"}, Rows(commissions.lv))
               End Sub)
    End Sub

    ' Travel Agents > Commissions and Commission Specials list every travel agent; a commission
    ' reaches the nett of an open booking through the agent.
    <Fact>
    Public Sub AgentCommissionReachesAnOpenBooking()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   Dim zone = NewZone(main, "1")
                   ' This sets the zone's base fare directly, with an adult single of 5. The
                   ' booking below prices against it.
                   UI.Send("QRFares", "&QRAction=BaseAddFare&Zone=" & zone.Tag & "&AdultSingle=5&AdultReturn=9&SeniorSingle=2.5&SeniorReturn=4.5&ChildSingle=2.5&ChildReturn=4.5")
                   NewContact(main, "Sunny Tours", Sub(f) f.chkTravelAgent.Checked = True)
                   NewContact(main, "Reef Cruises", Sub(f) f.chkExternalProduct.Checked = True)
                   main.NewReservationToolStripMenuItem.PerformClick()
                   Dim booking = Application.OpenForms.OfType(Of frmReservation)().Single()
                   booking.rbQRSingle.PerformClick()
                   booking.txtAdults.Text = "2"
                   ' Items.IndexOf gives -1 when the text is missing, and SelectedIndex -1 clears
                   ' the choice instead of throwing.
                   booking.comStation.SelectedIndex = booking.comStation.Items.IndexOf("Central")
                   booking.comTravelAgent.SelectedIndex = booking.comTravelAgent.Items.IndexOf("Sunny Tours")
                   ' Two adults on a single at 5 come to 10.00. With no commission yet, the nett
                   ' equals the amount.
                   Assert.Equal({"10.00", "10.00"}, {booking.txtAmount.Text, booking.txtNett.Text})

                   main.mnuAgentCommissions.PerformClick()
                   Dim commissions = Forms.frmFaresCommissions
                   Assert.Equal({"Sunny Tours|"}, Rows(commissions.lv))
                   commissions.lv.Items(0).Selected = True
                   EditPercent(commissions.cmdEdit, "15")
                   Assert.Equal({"Sunny Tours|15.00 %"}, Rows(commissions.lv))
                   ' A 15% commission takes 1.50 off the 10.00, so the still-open booking's nett
                   ' becomes 8.50.
                   Assert.Equal({"10.00", "8.50"}, {booking.txtAmount.Text, booking.txtNett.Text})

                   main.mnuAgentCommissionSpecials.PerformClick()
                   Dim specials = Forms.frmFaresCommissionSpecials
                   Assert.Equal({"Sunny Tours|"}, Rows(specials.lv))
                   specials.lv.Items(0).Selected = True
                   EditPercent(specials.cmdEdit, "20")
                   Assert.Equal({"Sunny Tours|20.00 %"}, Rows(specials.lv))
                   ' The agent's 20% special is stored apart, so the commission listing still
                   ' shows 15.00 against the agent's ID.
                   Assert.Equal(UI.Send("Contacts", "&ContactAction=SearchName&Contact=Sunny").Split("|"c)(0) & "|Sunny Tours|15.00", UI.Send("TravelAgentFares", "&TAAction=ListCommissions"))
               End Sub)
    End Sub

    <Fact>
    Public Sub IncentivesAreKeptForEachAgentWithoutOverlaps()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   NewContact(main, "Sunny Tours", Sub(f) f.chkTravelAgent.Checked = True)
                   NewContact(main, "Blue Sky Travel", Sub(f) f.chkTravelAgent.Checked = True)
                   main.mnuAgentIncentives.PerformClick()
                   Dim incentives = Forms.frmFaresIncentives
                   ' The agents come back sorted by name, with Blue Sky Travel before Sunny Tours,
                   ' whatever order they were entered in.
                   Assert.Equal({"Blue Sky Travel", "Sunny Tours"}, incentives.tv.Nodes(0).Nodes.Cast(Of TreeNode).Select(Function(n) n.Text).ToArray())
                   incentives.tv.SelectedNode = incentives.tv.Nodes(0).Nodes("Sunny Tours")
                   ' The dates are typed without a year. "31/3|30/6" shares 31 March with the
                   ' first range and is refused, while "1/4|30/6" is added.
                   For Each range In {"1/1|31/3", "31/3|30/6", "1/4|30/6"}
                       OnDialog(Of frmFaresIncentivesAdd)(Sub(f)
                                                              f.txtStartDate.Text = range.Split("|"c)(0)
                                                              f.txtEndDate.Text = range.Split("|"c)(1)
                                                              f.txtTarget.Text = "5000.00"
                                                              f.txtRebate.Text = "2.5"
                                                              f.cmdOK.PerformClick()
                                                          End Sub)
                       incentives.cmdNew.PerformClick()
                   Next
                   Dim year = Today.Year.ToString()
                   Assert.Equal({"The date range entered for this incentive overlaps with an existing incentive!" & vbCr & "This incentive will not be added!"}, UI.Messages.ToArray())
                   ' The stored dates carry the current year, and the target and rebate are shown
                   ' with their "$ " and " %" forms.
                   Assert.Equal({"01/01/" & year & "|31/03/" & year & "|$ 5000.00|2.5 %", "01/04/" & year & "|30/06/" & year & "|$ 5000.00|2.5 %"}, Rows(incentives.lv))
                   incentives.lv.Items(1).Selected = True
                   OnDialog(Of frmFaresIncentivesAdd)(Sub(f)
                                                          Assert.Equal("5000.00", f.txtTarget.Text)
                                                          f.txtTarget.Text = "6000.00"
                                                          f.cmdOK.PerformClick()
                                                      End Sub)
                   incentives.cmdEdit.PerformClick()
                   Assert.Equal("$ 6000.00", incentives.lv.Items(1).SubItems(2).Text)
                   incentives.lv.Items(0).Selected = True
                   incentives.cmdDelete.PerformClick()
                   ' Each stored line is cut to fields 1 to 4, skipping the first. This leaves
                   ' start, end, target and rebate, with the edited 6000.00 and the rebate as
                   ' 2.50.
                   Assert.Equal({"01/04/" & year & "|30/06/" & year & "|6000.00|2.50"}, UI.Send("TravelAgentFares", "&TAAction=ListIncentives&TravelAgent=" & incentives.tv.SelectedNode.Tag).Split(CChar(vbLf)).Select(Function(l) String.Join("|", l.Split("|"c).Skip(1).Take(4))).ToArray())
                   ' The third field of the answer's second line is expected to be 1, matching the
                   ' single incentive left.
                   Assert.Equal("1", UI.Send("TravelAgentFares", "&TAAction=AgentIncentives").Split(CChar(vbLf))(1).Split("|"c)(2))
               End Sub)
    End Sub

    <Fact>
    Public Sub MonthlyRebatesAreKeptByMonth()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.mnuAgentMonthlyRebates.PerformClick()
                   Dim rebates = Forms.frmFinanceRebates
                   rebates.udYear.Value = 2025
                   ' Month indexes 2 and 3 are stored as months 3 and 4, with costs 200 and 300.
                   For Each index In {2, 3}
                       rebates.comMonth.SelectedIndex = index
                       rebates.txtCost.Text = (index * 100).ToString()
                       ' The cost is expected in storage only because the box loses focus before
                       ' the month changes. Without this, the typed value would not be in the
                       ' expected listing.
                       Leave(rebates.txtCost)
                   Next
                   rebates.cmdOK.PerformClick()
                   ' OK is expected to close and dispose the window. That is why reopening it
                   ' through My.Forms gives a fresh instance that must reload from storage.
                   Assert.True(rebates.IsDisposed)
                   Assert.Equal("3|2025|200.00" & vbLf & "4|2025|300.00", UI.Send("Finance", "&SubAction=ListRebate"))
                   main.mnuAgentMonthlyRebates.PerformClick()
                   rebates = Forms.frmFinanceRebates
                   rebates.udYear.Value = 2025
                   rebates.comMonth.SelectedIndex = 3
                   ' The reloaded cost for month index 3 shows with two decimals, so it comes from
                   ' storage and not from the disposed window.
                   Assert.Equal("300.00", rebates.txtCost.Text)
               End Sub)
    End Sub

    ' Travel Agents > Promo Codes: each product keeps its own code and discount for an agent.
    <Fact>
    Public Sub PromoCodesAreKeptForEachProduct()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   NewContact(main, "Sunny Tours", Sub(f) f.chkTravelAgent.Checked = True)
                   main.CBDWebFaresToolStripMenuItem.PerformClick()
                   Dim cbd = Forms.frmTravelAgentWebCBD
                   cbd.lv.Items(0).Selected = True
                   ' An empty discount is refused with a message and the dialog is cancelled. The
                   ' second pass stores SUNNY10 at 10%.
                   For Each discount In {"", "10"}
                       OnDialog(Of frmTravelAgentWebAdd)(Sub(f)
                                                             f.txtPromoCode.Text = "SUNNY10"
                                                             f.txtDiscount.Text = discount
                                                             f.cmdOK.PerformClick()
                                                             If f.Visible Then f.cmdCancel.PerformClick()
                                                         End Sub)
                       cbd.cmdEdit.PerformClick()
                   Next
                   Assert.Equal({"A discount has not been entered!"}, UI.Messages.ToArray())
                   Assert.Equal({"Sunny Tours|SUNNY10|10.00 %"}, Rows(cbd.lv))
                   main.SuburbanFaresToolStripMenuItem.PerformClick()
                   ' The suburban list keeps its own codes, so the same agent has none there.
                   Assert.Equal({"Sunny Tours||"}, Rows(Forms.frmTravelAgentWebSuburban.lv))
                   ' The window is closed and reopened to show the code and discount come back
                   ' from storage.
                   cbd.Close()
                   main.CBDWebFaresToolStripMenuItem.PerformClick()
                   Assert.Equal({"Sunny Tours|SUNNY10|10.00 %"}, Rows(Forms.frmTravelAgentWebCBD.lv))
               End Sub)
    End Sub

    ' Suburban Stations > Sliding Scale Fare: a named fare for a zone, with the agents it serves.
    <Fact>
    Public Sub SlidingFareServesTheAgentsLinkedToIt()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   NewZone(main, "1")
                   Dim sunny = NewContact(main, "Sunny Tours", Sub(f) f.chkTravelAgent.Checked = True)
                   Dim blue = NewContact(main, "Blue Sky Travel", Sub(f) f.chkTravelAgent.Checked = True)
                   main.mnuSuburbanSlidingFare.PerformClick()
                   Dim fares = Forms.frmFaresZonesSliding
                   fares.tv.SelectedNode = fares.tv.Nodes(0).Nodes("Zone 1")
                   OnDialog(Of frmFaresZonesSlidingAdd)(Sub(f)
                                                            f.txtName.Text = "Groups & Families"
                                                            ' Every text box in the group except the name gets
                                                            ' 3, which fills all the fare boxes at once.
                                                            For Each box In f.GroupBox1.Controls.OfType(Of TextBox)().Where(Function(b) b IsNot f.txtName)
                                                                box.Text = "3"
                                                            Next
                                                            f.cmdOK.PerformClick()
                                                            If f.Visible Then f.cmdCancel.PerformClick()
                                                        End Sub)
                   fares.cmdNew.PerformClick()
                   Assert.Empty(UI.Messages)
                   Assert.Equal("Groups & Families", fares.lv.Items(0).Text.Trim)
                   ' The zone's first field shows one sliding fare.
                   Assert.Equal("1|1|Zone 1", UI.Send("QRFares", "&QRAction=SlidingListZones"))

                   fares.lv.Items(0).Selected = True
                   ' Two agents are dropped from the contact search, then Sunny Tours again from
                   ' another source. The list below still holds each agent once.
                   Drop(fares, "lvTravelAgents_DragDrop", fares.lvTravelAgents, "ContactSearch|" & sunny & "|Sunny Tours|" & blue & "|Blue Sky Travel")
                   Drop(fares, "lvTravelAgents_DragDrop", fares.lvTravelAgents, "Buckets|" & sunny & "|Sunny Tours")
                   ' A file dropped on the list is not text, and is refused.
                   Raise(fares, "lvTravelAgents_DragDrop", fares.lvTravelAgents, New DragEventArgs(New DataObject(DataFormats.FileDrop, {"agents.txt"}), 0, 0, 0, DragDropEffects.All, DragDropEffects.Copy))
                   ' The linked agents are listed by name. Index 0 is therefore Blue Sky Travel,
                   ' and that is the one the Delete key removes.
                   Assert.Equal({"Blue Sky Travel", "Sunny Tours"}, fares.lvTravelAgents.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
                   fares.lvTravelAgents.Items(0).Selected = True
                   Raise(fares, "lvTravelAgents_KeyDown", fares.lvTravelAgents, New KeyEventArgs(Keys.Delete))
                   ' Only Sunny Tours stays linked to the fare in storage after the removal.
                   Assert.Equal(sunny & "|Sunny Tours", UI.Send("QRFares", "&QRAction=ListContacts&Fare=" & fares.lv.Items(0).Tag))

                   fares.lv.Items(0).Selected = True
                   OnDialog(Of frmFaresZonesSlidingAdd)(Sub(f)
                                                            Assert.Equal("Groups & Families", f.txtName.Text)
                                                            f.txtName.Text = "Groups + Families"
                                                            ' C4Return is expected to appear in sub-item 18 as
                                                            ' "$ 1.50", while the renamed name is read from the
                                                            ' fare details.
                                                            f.txtC4Return.Text = "1.50"
                                                            f.cmdOK.PerformClick()
                                                        End Sub)
                   fares.cmdEdit.PerformClick()
                   Assert.Equal("$ 1.50", fares.lv.Items(0).SubItems(18).Text)
                   Assert.Equal("Groups + Families", UI.Send("QRFares", "&QRAction=SlidingFareDetails&Fare=" & fares.lv.Items(0).Tag).Split(CChar(vbLf))(0))
                   fares.lv.Items(0).Selected = True
                   fares.cmdDelete.PerformClick()
                   ' With its only sliding fare deleted, the zone stays listed with 0 in its first
                   ' field.
                   Assert.Equal("0|1|Zone 1", UI.Send("QRFares", "&QRAction=SlidingListZones"))
                   Rename(fares.tv.Nodes(0).Nodes(0), "Coast & Hinterland")
                   Assert.Equal("0|1|Coast & Hinterland", UI.Send("QRFares", "&QRAction=SlidingListZones"))
               End Sub)
    End Sub

    ' Tools > QR Stations > Suburban Lines and Station Classes: stations placed, renamed, unlinked.
    <Fact>
    Public Sub StationsArePlacedInLinesAndClasses()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.mnuQRSuburbanLines.PerformClick()
                   Dim lines = Forms.frmQRLines
                   lines.cmdNewLine.PerformClick()
                   lines.cmdNewLine.PerformClick()
                   Dim first = lines.tv.Nodes(0).Nodes("Line 1")
                   lines.tv.SelectedNode = first
                   For Each station In {"Central", "Roma Street"}
                       lines.lvAvailable.Items.Cast(Of ListViewItem).First(Function(i) i.Text = station).Selected = True
                   Next
                   ' The drop text names the two selected stations by ID and name. Six stations
                   ' then remain available.
                   Drop(lines, "lvLine_DragDrop", lines.lvLine, "StationsAvailable|1|Central|2|Roma Street")
                   Assert.Equal(6, lines.lvAvailable.Items.Count)
                   Rename(first, "Northern")
                   Rename(lines.tv.Nodes(0).Nodes("Line 2"), "Northern")
                   Assert.Equal("Line 2", lines.tv.Nodes(0).LastNode.Text)
                   lines.tv.SelectedNode = first
                   ' The duplicate-name message is checked only after the first line is selected
                   ' again.
                   Assert.Equal({"There is already a line named Northern!"}, UI.Messages.ToArray())
                   lines.lvLine.Items(1).Selected = True
                   ' The handler raised here is the form's lvZone_KeyDown, sent with the line list
                   ' as sender. It removes the selected second station, Roma Street.
                   Raise(lines, "lvZone_KeyDown", lines.lvLine, New KeyEventArgs(Keys.Delete))
                   Assert.Equal({"Central"}, lines.lvLine.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
                   ' The third line of the lines listing holds the first line's Tag, its name and
                   ' its one remaining station.
                   Assert.Equal(first.Tag & "|Northern|1|Central", UI.Send("QRStations", "&QRAction=ListLines").Split(CChar(vbLf))(2))
                   Rename(first, "Northern & Coast")
                   Assert.Equal(first.Tag & "|Northern & Coast|1|Central", UI.Send("QRStations", "&QRAction=ListLines").Split(CChar(vbLf))(2))

                   main.mnuQRStationClasses.PerformClick()
                   Dim classes = Forms.frmQRClasses
                   classes.cmdNewClass.PerformClick()
                   Rename(classes.tv.Nodes(0).Nodes(0), "Gold + Silver")
                   Assert.EndsWith("|Gold + Silver", UI.Send("QRStations", "&QRAction=ListClasses").Split(CChar(vbLf))(1))
                   classes.tv.SelectedNode = classes.tv.Nodes(0).Nodes(0)
                   classes.lvAvailable.Items(0).Selected = True
                   ' One available station is placed in the new class by ID 4 and its shown name.
                   Drop(classes, "lvClass_DragDrop", classes.lvClass, "StationsAvailable|4|" & classes.lvAvailable.Items(0).Text)
                   ' Deleting the class with the Delete key is expected to return its station,
                   ' leaving all 8 available.
                   Raise(classes, "tv_KeyDown", classes.tv, New KeyEventArgs(Keys.Delete))
                   Assert.Equal(8, classes.lvAvailable.Items.Count)
                   ' The \ operator is integer division, so 16 or 17 bar-separated fields both
                   ' give 8.
                   Assert.Equal(8, UI.Send("QRStations", "&QRAction=ListClasses").Split("|"c).Length \ 2)
               End Sub)
    End Sub

    ' Finance > Airline Transfer Fares: the fare a terminal transfer booking is priced with.
    <Fact>
    Public Sub AirlineTransferFaresPriceTerminalTransfers()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.mnuAirlineTransfers.PerformClick()
                   Dim fares = Forms.frmFaresTerminalTransfers
                   ' The four entries are an empty amount, a fare for the past year ending
                   ' yesterday, an open fare from today, and one from five days ahead. The last
                   ' falls inside the open fare.
                   For Each fare In {"", "15|" & Shown(Today.AddYears(-1)) & "|" & Shown(Today.AddDays(-1)), "16|" & Shown(Today) & "|", "17|" & Shown(Today.AddDays(5)) & "|"}
                       ' The empty entry splits into one element, so no dates are typed and only
                       ' its missing amount is refused.
                       Dim f = fare.Split("|"c)
                       OnDialog(Of frmFaresTerminalTransfersAdd)(Sub(d)
                                                                     d.txtFareAmount.Text = f(0)
                                                                     ' In a single-line If, every statement after Then,
                                                                     ' the colon-joined ones included, runs only when the
                                                                     ' condition holds. So both dates are typed only for
                                                                     ' entries that have them.
                                                                     If f.Length > 1 Then d.txtStartDate.Text = f(1) : d.txtEndDate.Text = f(2)
                                                                     d.cmdOK.PerformClick()
                                                                     If d.Visible Then d.cmdCancel.PerformClick()
                                                                 End Sub)
                       fares.cmdNew.PerformClick()
                   Next
                   Assert.Equal({"A terminal transfer fare has not been entered!", "The date range entered for this fare overlaps with an existing fare!" & vbCr & "This fare will not be added!"}, UI.Messages.ToArray())
                   ' The two rows kept are the past fare in BlanchedAlmond and today's fare in
                   ' Azure.
                   Assert.Equal({Drawing.Color.BlanchedAlmond, Drawing.Color.Azure}, fares.lv.Items.Cast(Of ListViewItem).Select(Function(i) i.BackColor).ToArray())
                   ' For a booking dated today with no agent, the fourth line of the answer is
                   ' expected to be today's fare of 16.00, not the expired 15.
                   Assert.Equal("16.00", UI.Send("Reservations", "&ResAction=ListFares&Product=TerminalTransferSingle&TravelAgent=None&TravelDate=" & Shown(Today)).Split(CChar(vbLf))(3))
                   fares.lv.Items(1).Selected = True
                   OnDialog(Of frmFaresTerminalTransfersAdd)(Sub(d)
                                                                 Assert.Equal("16.00", d.txtFareAmount.Text)
                                                                 d.txtFareAmount.Text = "18.00"
                                                                 d.cmdOK.PerformClick()
                                                             End Sub)
                   fares.cmdEdit.PerformClick()
                   ' Only the fare selected here, the second row, changes to 18.00.
                   Assert.Equal("$ 18.00", fares.lv.Items(1).SubItems(2).Text)
                   fares.lv.Items(0).Selected = True
                   fares.cmdDelete.PerformClick()
                   ' Deleting the past fare leaves one stored fare. Because an empty answer would
                   ' also split into one element, this count alone cannot tell one fare from none.
                   Assert.Equal(1, UI.Send("Finance", "&SubAction=TTListFares").Split(CChar(vbLf)).Length)
               End Sub)
    End Sub

End Class
