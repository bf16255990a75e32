' The touch-screen kiosk (Timetable > Launch Touchscreen): the day's pre-booked parties taken up and
' processed, scans of e-tickets, postcode captures.
Public Class TouchTests

    ' A booking as the reservation form saves it, travelling today.
    Private Shared Sub SaveBooking(ByVal number As String, ByVal service As Integer, ByVal party As String, Optional ByVal flightTime As String = "",
                                   Optional ByVal returnDate As String = "", Optional ByVal fare As String = "40.00", Optional ByVal paid As String = "40.00")
        Dim w As New Web
        w.Action = "Reservations"
        w.ExtraArgs = "&ResAction=SaveBooking&BookingNumber=" & number & "&ServiceType=" & service & "&PartyName=" & party &
            "&Adults=2&Children=1&Infants=0&PaymentStatus=0&Amount=" & paid & "&Fare=" & fare & "&TravelDate1=" & Today.ToString("dd/MM/yyyy") &
            "&Terminal1=D&FlightNumber1=QF1&FlightTime1=" & flightTime & "&TravelDate2=" & returnDate & "&Terminal2=D&Station=Roma Street" &
            "&Accommodation1=Hotel One&Address1=1 Main Street&Suburb1=Surfers"
        w.ConnectToWebServer()
        Assert.True(w.result, w.serverMessage)
    End Sub

    Private Shared Function OpenKiosk() As frmTouchScreen
        UI.LogIn().LaunchTouchscreenToolStripMenuItem1.PerformClick()
        Dim kiosk = Global.TABS.My.MyProject.Forms.frmTouchScreen
        UI.WaitFor(Function() kiosk.Visible)
        Return kiosk
    End Function

    Private Shared Sub Keypad(ByVal kiosk As frmTouchScreen, ByVal prefix As String, ByVal digits As String)
        For Each d In digits
            CType(kiosk.Controls.Find(prefix & d, True)(0), Button).PerformClick()
        Next
    End Sub

    <Fact>
    Public Sub PendingBookingIsTakenUpProcessedAndPrinted()
        UI.Run(Sub()
                   UI.LogIn()
                   SaveBooking("200001", 8, "Smith Party", "14:05")
                   SaveBooking("200002", 15, "Jones Party")
                   Dim kiosk = OpenKiosk()
                   ' Bookings without a time come first.
                   Assert.Equal("Jones Party", kiosk.labStartName1.Text)
                   Assert.Equal("Single QR Suburban", kiosk.cmdStartPB2.Text)
                   Assert.False(kiosk.cmdStartPB3.Visible)
                   kiosk.cmdStartPB2.PerformClick()
                   Assert.True(kiosk.panelQRSingle.Visible)
                   Assert.Equal("Roma Street", kiosk.labQRStation.Text)
                   Assert.Equal("Paid $ 40.00", kiosk.labQRPayment.Text)
                   ' No OC ticket number: refused, the panel stays.
                   kiosk.Button23.PerformClick()
                   Assert.Contains("An OC ticket number for this booking has not been entered!", UI.Messages)
                   Assert.True(kiosk.panelQRSingle.Visible)
                   Keypad(kiosk, "cmdOCSQR", "4711")
                   kiosk.Button23.PerformClick()
                   Assert.True(kiosk.panelStart.Visible)
                   ' Processed trips leave the list.
                   Assert.Equal("Jones Party", kiosk.labStartName1.Text)
                   Assert.False(kiosk.cmdStartPB2.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub PendingBookingsArePagedByTen()
        UI.Run(Sub()
                   UI.LogIn()
                   For n = 1 To 12
                       SaveBooking((300000 + n).ToString, 15, "Party " & n, (10 + n).ToString & ":00")
                   Next
                   Dim kiosk = OpenKiosk()
                   Assert.True(kiosk.cmdMorePrebooked.Visible)
                   Assert.False(kiosk.cmdPreviousPrebooked.Visible)
                   kiosk.cmdMorePrebooked.PerformClick()
                   Assert.Equal("Party 11", kiosk.labStartName1.Text)
                   Assert.False(kiosk.cmdStartPB3.Visible)
                   Assert.True(kiosk.cmdPreviousPrebooked.Visible)
               End Sub)
    End Sub
End Class
