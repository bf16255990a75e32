Imports System.Reflection

' Part booking: the reservation window (frmReservation) and the dialogs only it opens, from the
' main window's Reservations menu after a login.
Public Class BookingTests

    ' The box loses the focus, as when the user moves on from it.
    Private Shared Sub Leave(ByVal box As Control)
        GetType(Control).GetMethod("OnLostFocus", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(box, {EventArgs.Empty})
    End Sub

    ' Types the text into the box a key at a time, the keys it refuses left out, and moves on.
    Private Shared Sub Type(ByVal box As TextBox, ByVal text As String)
        Dim press = GetType(Control).GetMethod("OnKeyPress", BindingFlags.NonPublic Or BindingFlags.Instance)
        box.Text = ""
        For Each c In text
            Dim key As New KeyPressEventArgs(c)
            press.Invoke(box, {key})
            If Not key.Handled Then box.Text &= c
        Next
        Leave(box)
    End Sub

    Private Shared Sub Choose(ByVal box As ComboBox, ByVal item As String)
        box.SelectedIndex = box.Items.IndexOf(item)
    End Sub

    Private Shared Function Opened() As frmReservation
        Return Application.OpenForms.OfType(Of frmReservation)().Last()
    End Function

    ' Saves the booking with OK and opens it again with Reload Last Reservation.
    Private Shared Function SaveAndReload(ByVal main As frmMain, ByVal booking As frmReservation) As frmReservation
        booking.cmdOK.PerformClick()
        UI.WaitFor(Function() booking.IsDisposed)
        main.mnuReloadReservation.PerformClick()
        Return Opened()
    End Function

    <Fact>
    Public Sub NewBookingIsSavedReloadedAndChanged()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.NewReservationToolStripMenuItem.PerformClick()
                   Dim booking = Opened()
                   Assert.Equal("1", booking.labNumber.Text)
                   Assert.Equal("Alice Admin", booking.labMadeBy.Text)

                   ' Next and Back step through the booking a panel at a time.
                   Assert.True(booking.panelMain.Visible)
                   Assert.False(booking.cmdBack.Enabled)
                   booking.cmdNext.PerformClick()
                   Assert.True(booking.panelTravel.Visible)
                   Assert.False(booking.panelMain.Visible)
                   booking.cmdBack.PerformClick()
                   Assert.True(booking.panelMain.Visible)

                   booking.rbQRReturn.PerformClick()
                   Assert.Equal("Reservation Details: Suburban Travel - Return to Station", booking.Text)
                   booking.comMethod.SelectedIndex = 2
                   booking.tv.SelectedNode = booking.tv.Nodes("Travel")
                   Assert.True(booking.GroupReturn.Visible)
                   Assert.True(booking.comStation.Enabled)
                   Type(booking.txtMeetAndGreet, "Ann & Bob Smith")
                   Type(booking.txtAdults, "2")
                   Type(booking.txtInfants, "1")
                   Type(booking.txtTravelDate1, "1/3/2027")
                   Type(booking.txtFlightTime1, "930")
                   Type(booking.txtTravelDate2, "8/3/2027")
                   Type(booking.txtFlightTime2, "1415")
                   Assert.Equal({"01/03/2027", "09:30", "08/03/2027", "14:15"}, {booking.txtTravelDate1.Text, booking.txtFlightTime1.Text, booking.txtTravelDate2.Text, booking.txtFlightTime2.Text})
                   booking.comTerminal2.SelectedIndex = 1
                   booking.tv.SelectedNode = booking.tv.Nodes("Passengers")
                   Type(booking.txtMobile, "0412 345 678")
                   booking.cmdNewZealand.PerformClick()
                   Assert.Equal("64412345678", booking.txtMobile.Text)
                   booking.txtEmail.Text = "ann@example.com"

                   booking = SaveAndReload(main, booking)
                   Assert.Equal("1", booking.labNumber.Text)
                   Assert.True(booking.rbQRReturn.Checked)
                   Assert.True(booking.panelConfirmation.Visible)
                   Assert.Equal("Ann && Bob Smith", booking.labConMeetAndGreet.Text)
                   Assert.Equal({"2", "1", "01/03/2027", "09:30", "08/03/2027", "International", "Phone", "64412345678"}, {booking.txtAdults.Text, booking.txtInfants.Text, booking.txtTravelDate1.Text, booking.txtFlightTime1.Text, booking.txtTravelDate2.Text, booking.comTerminal2.Text, booking.comMethod.Text, booking.txtMobile.Text})

                   ' Changed and saved again, it keeps the change, and its history tells both saves.
                   Type(booking.txtAdults, "3")
                   booking = SaveAndReload(main, booking)
                   Assert.Equal("3", booking.txtAdults.Text)
                   Assert.Equal({"Booking made", "Booking changed"}, booking.lvHistory.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(3).Text).ToArray())
                   Assert.Empty(UI.Messages)
               End Sub)
    End Sub

End Class
