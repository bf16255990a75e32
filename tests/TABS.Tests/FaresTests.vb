' The fares jobs: the suburban station fares, ticket book and airline transfer fares, the travel
' agents' commissions, incentives and promo codes, and the QR stations' zones, lines and classes.
Public Class FaresTests

    Private Shared ReadOnly Property Forms As Global.TABS.My.MyProject.MyForms
        Get
            Return Global.TABS.My.MyProject.Forms
        End Get
    End Property

    ' What the user does in a dialog of type T the next time it opens.
    Private Shared Sub OnDialog(Of T As Form)(ByVal fill As Action(Of T))
        UI.Dialogs(GetType(T)) = Sub(f) fill(CType(f, T))
    End Sub

    ' The server's reply to a call as the screens make it.
    Private Shared Function Send(ByVal action As String, ByVal args As String) As String
        Dim myWeb As New Web
        myWeb.Action = action
        myWeb.ExtraArgs = args
        myWeb.ConnectToWebServer()
        Assert.True(myWeb.result, myWeb.serverMessage)
        Return myWeb.serverMessage
    End Function

    Private Shared Function Shown(ByVal day As Date) As String
        Return day.ToString("dd/MM/yyyy")
    End Function

    ' Each row of a list as its columns' text, split by "|".
    Private Shared Function Rows(ByVal lv As ListView) As String()
        Return lv.Items.Cast(Of ListViewItem).Select(Function(i) String.Join("|", i.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text.Trim))).ToArray()
    End Function

    ' A new zone from Tools > QR Stations > Station List, with the stations (seed IDs) dropped into it.
    Private Shared Function NewZone(ByVal main As frmMain, ByVal stationIDs As String) As TreeNode
        main.mnuQRStationList.PerformClick()
        Forms.frmFaresStations.cmdNewZone.PerformClick()
        Dim zone = Forms.frmFaresStations.tv.Nodes(0).LastNode
        Send("QRStations", "&QRAction=ZoneXRef&Zone=" & zone.Tag & "&Stations=" & stationIDs)
        Return zone
    End Function

    <Fact>
    Public Sub BaseFareIsKeptForItsZoneAndAnOverlapIsRefused()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   NewZone(main, "1|2")
                   main.mnuSuburbanBaseFare.PerformClick()
                   Dim fares = Forms.frmFaresZonesBase
                   fares.tv.SelectedNode = fares.tv.Nodes(0).Nodes("Zone 1")
                   OnDialog(Of frmFaresZonesAdd)(Sub(f)
                                                     f.txtStartDate.Text = Shown(Today.AddDays(-10))
                                                     For Each box In {f.txtASingle, f.txtSSingle, f.txtCSingle, f.txtAReturn, f.txtSReturn, f.txtCReturn}
                                                         box.Text = "4.50"
                                                     Next
                                                     f.txtAGocard.Text = "3.20"
                                                     f.cmdOK.PerformClick()
                                                 End Sub)
                   fares.cmdNew.PerformClick()
                   Assert.Equal({Shown(Today.AddDays(-10)) & "||$ 4.50|$ 4.50|$ 4.50|$ 4.50|$ 4.50|$ 4.50|$ 3.20|||||"}, Rows(fares.lv))

                   ' A change through the dialog, which loads the stored fare first.
                   fares.lv.Items(0).Selected = True
                   OnDialog(Of frmFaresZonesAdd)(Sub(f)
                                                     Assert.Equal("3.20", f.txtAGocard.Text)
                                                     f.txtEndDate.Text = Shown(Today.AddDays(30))
                                                     f.txtASingle.Text = "5.00"
                                                     f.cmdOK.PerformClick()
                                                 End Sub)
                   fares.cmdEdit.PerformClick()
                   Assert.Equal(Shown(Today.AddDays(-10)) & vbLf & Shown(Today.AddDays(30)) & vbLf & "5.00", String.Join(vbLf, Send("QRFares", "&QRAction=BaseFareDetails&Fare=" & fares.lv.Items(0).Tag).Split(CChar(vbLf)).Take(3)))

                   ' A fare from the last day of the first one on is refused; the next day is not.
                   For Each start In {30, 31}
                       OnDialog(Of frmFaresZonesAdd)(Sub(f)
                                                         f.txtStartDate.Text = Shown(Today.AddDays(start))
                                                         For Each box In {f.txtASingle, f.txtSSingle, f.txtCSingle, f.txtAReturn, f.txtSReturn, f.txtCReturn}
                                                             box.Text = "6"
                                                         Next
                                                         f.cmdOK.PerformClick()
                                                     End Sub)
                       fares.cmdNew.PerformClick()
                   Next
                   Assert.Equal({"The date range entered for this fare overlaps with an existing fare!" & vbCr & "This fare will not be added!"}, UI.Messages.ToArray())
                   Assert.Equal(2, Send("QRFares", "&QRAction=BaseListFares&Zone=" & fares.tv.SelectedNode.Tag).Split(CChar(vbLf)).Length)

                   Dim file = IO.Path.Combine(UI.DataFolder, "base.xls")
                   fares.saveListView(file)
                   Assert.True(New IO.FileInfo(file).Length > 0)

                   fares.lv.Items(0).Selected = True
                   fares.cmdDelete.PerformClick()
                   Assert.Equal(1, fares.lv.Items.Count)
                   Assert.Equal("1|1|Zone 1", Send("QRFares", "&QRAction=BaseListZones"))
               End Sub)
    End Sub

    <Fact>
    Public Sub CBDGroupFareIsAddedChangedAndDeleted()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.mnuCBDGroupFare.PerformClick()
                   Dim fares = Forms.frmFaresCBDGroup
                   Dim prices = Sub(f As frmFaresCBDGroupAdd, start As Date)
                                    f.txtStartDate.Text = Shown(start)
                                    For Each box In {f.txtA1Single, f.txtA2Single, f.txtA3Single, f.txtA4Single, f.txtA5Single,
                                                     f.txtA1Return, f.txtA2Return, f.txtA3Return, f.txtA4Return, f.txtA5Return}
                                        box.Text = (10 + CInt(box.Name.Substring(4, 1))).ToString("0.00")
                                    Next
                                End Sub
                   OnDialog(Of frmFaresCBDGroupAdd)(Sub(f)
                                                        prices(f, Today)
                                                        f.txtA5Return.Text = ""
                                                        f.cmdOK.PerformClick()
                                                        f.txtA5Return.Text = "20.00"
                                                        f.cmdOK.PerformClick()
                                                    End Sub)
                   fares.cmdNew.PerformClick()
                   Assert.Equal({"An adult return fare has not been added!"}, UI.Messages.ToArray())
                   Assert.Equal({Shown(Today) & "||$ 11.00|$ 12.00|$ 13.00|$ 14.00|$ 15.00|$ 11.00|$ 12.00|$ 13.00|$ 14.00|$ 20.00"}, Rows(fares.lv))
                   Assert.Equal(Drawing.Color.Azure, fares.lv.Items(0).BackColor)

                   ' An open-ended fare covers every later start.
                   OnDialog(Of frmFaresCBDGroupAdd)(Sub(f)
                                                        prices(f, Today.AddYears(1))
                                                        f.cmdOK.PerformClick()
                                                    End Sub)
                   fares.cmdNew.PerformClick()
                   Assert.Equal(2, UI.Messages.Count)
                   Assert.Contains("overlaps with an existing fare", UI.Messages(1))

                   fares.lv.Items(0).Selected = True
                   OnDialog(Of frmFaresCBDGroupAdd)(Sub(f)
                                                        Assert.Equal("20.00", f.txtA5Return.Text)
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
                   Assert.Equal("", Send("QRFares", "&QRAction=GroupCBDListFares"))
               End Sub)
    End Sub

    <Fact>
    Public Sub TramGapFareIsAddedChangedAndDeleted()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.mnuTramGap.PerformClick()
                   Dim fares = Forms.frmFaresTramGap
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
                   Assert.Equal({Shown(Today.AddDays(-5)) & "|" & Shown(Today) & "|$ 2.10|$ 1.05|$ 1.05||||||$ 0.80"}, Rows(fares.lv))

                   fares.lv.Items(0).Selected = True
                   OnDialog(Of frmFaresTramGapAdd)(Sub(f)
                                                      Assert.Equal("0.80", f.txtCOffPeak.Text)
                                                      f.txtASingle.Text = "2.20"
                                                      f.cmdOK.PerformClick()
                                                  End Sub)
                   fares.cmdEdit.PerformClick()
                   Assert.Equal("$ 2.20", fares.lv.Items(0).SubItems(2).Text)
                   fares.lv.Items(0).Selected = True
                   fares.cmdDelete.PerformClick()
                   Assert.Equal(0, fares.lv.Items.Count)
                   Assert.Equal("", Send("QRFares", "&QRAction=FareGapListFares"))
               End Sub)
    End Sub

    <Fact>
    Public Sub WalkUpSpecialsAreListedForTheKioskWhileInForce()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.WalkUpSpecialsToolStripMenuItem.PerformClick()
                   Dim specials = Forms.frmQRSpecials
                   For Each special In {"Family Day|" & Shown(Today) & "|" & Shown(Today), "Show & Ride|" & Shown(Today.AddDays(1)) & "|",
                                        "Past|01/01/2020|01/02/2020", "|"}
                       Dim f = special.Split("|"c)
                       OnDialog(Of frmQRSpecialsAdd)(Sub(d)
                                                         d.txtName.Text = f(0)
                                                         d.txtStartDate.Text = If(f.Length > 2, f(1), "")
                                                         d.txtEndDate.Text = If(f.Length > 2, f(2), "")
                                                         d.cmdOK.PerformClick()
                                                         If d.Visible Then d.cmdCancel.PerformClick()
                                                     End Sub)
                       specials.cmdNew.PerformClick()
                   Next
                   Assert.Equal({"The end date entered occurs before the current day!", "A special name has not been entered!"}, UI.Messages.ToArray())
                   Assert.Equal({"Family Day|" & Shown(Today) & "|" & Shown(Today), "Show & Ride|" & Shown(Today.AddDays(1)) & "|"}, Rows(specials.lv))
                   Assert.Equal(specials.lv.Items(0).Tag & "|Family Day", Send("QRSpecials", "&SubAction=Touch"))

                   specials.lv.Items(0).Selected = True
                   specials.cmdDelete.PerformClick()
                   Assert.Equal({"Show & Ride"}, specials.lv.Items.Cast(Of ListViewItem).Select(Function(i) i.Text).ToArray())
                   Assert.Equal("", Send("QRSpecials", "&SubAction=Touch"))
               End Sub)
    End Sub

End Class
