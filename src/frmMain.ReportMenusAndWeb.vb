' Handles the main form's Reports menu and toolbar entries and supplies a small client that posts
' requests to the web server. Most entries attach a report window to this form as an MDI child and
' raise it. The percentage entries call savePercentages with a title, a column name and a period.
' The market share, travel by ticket type and paper ticket yield entries first take dates from a
' dialog and put any parameters in the shared remoteName field. They then start the progress bar
' and wait cursor and pass a report name string to thread.RunWorkerAsync. The Web class is used by
' setting Action and ExtraArgs, calling ConnectToWebServer, then reading result and serverMessage.
Imports System
Imports System.ComponentModel
Imports System.Threading
Imports System.IO
Imports System.Net
Imports System.Text
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports PdfSharp
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports Microsoft.Win32
Imports System.Runtime.InteropServices
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Reports Menu Event"

    'MARKET SHARE REPORT BUTTON CLICK
    Private Sub MarketShareAnalysisToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MarketShareAnalysisToolStripMenuItem.Click
        ' Only a Cancel result is checked here; nothing is read from frmDate or written to
        ' remoteName before the worker starts.
        If frmDate.ShowDialog = DialogResult.Cancel Then Exit Sub

        Call startProgressBar("Loading Market Share Analysis Report...")
        Me.Cursor = Cursors.WaitCursor
        ' The report name is the single argument given to RunWorkerAsync, so any dates or other
        ' parameters have to travel separately from it.
        Dim worker As String = "Reports_MarketShareAnalysis"
        thread.RunWorkerAsync(worker)
    End Sub

    Private Sub HourlyTotalsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HourlyTotalsToolStripMenuItem.Click
        ' frmDWTQRHourly is the VB default instance. Setting MdiParent before Show places it
        ' inside this window, and BringToFront raises it if it was already open behind other
        ' children. The handlers below repeat this three-step pattern for their own forms.
        frmDWTQRHourly.MdiParent = Me
        frmDWTQRHourly.Show()
        frmDWTQRHourly.BringToFront()
    End Sub

    ''' <summary>
    ''' One handler serves both the menu item and ToolStripButton28, so either one opens the same
    ''' default instance.
    ''' </summary>
    Private Sub DailyTotalsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DailyTotalsToolStripMenuItem.Click, ToolStripButton28.Click
        frmDWTQRDaily.MdiParent = Me
        frmDWTQRDaily.Show()
        frmDWTQRDaily.BringToFront()
    End Sub

    Private Sub MonthlyTotalsToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles MonthlyTotalsToolStripMenuItem4.Click, ToolStripButton33.Click
        frmDWTQRMonthly.MdiParent = Me
        frmDWTQRMonthly.Show()
        frmDWTQRMonthly.BringToFront()
    End Sub

    Private Sub DailyListingToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DailyListingToolStripMenuItem.Click
        frmDWTQRListing.MdiParent = Me
        frmDWTQRListing.Show()
        frmDWTQRListing.BringToFront()
    End Sub

    Private Sub DailyExceptionsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DailyExceptionsToolStripMenuItem.Click
        frmDWTQRExceptions.MdiParent = Me
        frmDWTQRExceptions.Show()
        frmDWTQRExceptions.BringToFront()
    End Sub

    Private Sub NonJalnoniaTicketsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NonJalnoniaTicketsToolStripMenuItem.Click
        frmDWTQRNonJalnoniaTickets.MdiParent = Me
        frmDWTQRNonJalnoniaTickets.Show()
        frmDWTQRNonJalnoniaTickets.BringToFront()
    End Sub

    Private Sub CancelledTicketsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CancelledTicketsToolStripMenuItem.Click
        frmDWTQRCancelledTickets.MdiParent = Me
        frmDWTQRCancelledTickets.Show()
        frmDWTQRCancelledTickets.BringToFront()
    End Sub

    Private Sub NonTicketedTravelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NonTicketedTravelToolStripMenuItem.Click
        frmDWTQRNonTicketedTravel.MdiParent = Me
        frmDWTQRNonTicketedTravel.Show()
        frmDWTQRNonTicketedTravel.BringToFront()
    End Sub

    Private Sub HoulyTotalsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HoulyTotalsToolStripMenuItem.Click
        frmDWTGoHourly.MdiParent = Me
        frmDWTGoHourly.Show()
        frmDWTGoHourly.BringToFront()
    End Sub

    Private Sub DailyTotalsToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles DailyTotalsToolStripMenuItem1.Click, ToolStripButton11.Click
        frmDWTGoDaily.MdiParent = Me
        frmDWTGoDaily.Show()
        frmDWTGoDaily.BringToFront()
    End Sub

    Private Sub MonthlyTotalsToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles MonthlyTotalsToolStripMenuItem5.Click, ToolStripButton35.Click
        frmDWTGoMonthly.MdiParent = Me
        frmDWTGoMonthly.Show()
        frmDWTGoMonthly.BringToFront()
    End Sub

    Private Sub DailyListingToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles DailyListingToolStripMenuItem1.Click
        frmDWTGoListing.MdiParent = Me
        frmDWTGoListing.Show()
        frmDWTGoListing.BringToFront()
    End Sub

    Private Sub NominalTripsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NominalTripsToolStripMenuItem.Click
        frmDWTGoNominal.MdiParent = Me
        frmDWTGoNominal.Show()
        frmDWTGoNominal.BringToFront()
    End Sub

    Private Sub ShiftEvToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShiftEvToolStripMenuItem.Click
        frmDWTTranslinkShiftEvents.MdiParent = Me
        frmDWTTranslinkShiftEvents.Show()
        frmDWTTranslinkShiftEvents.BringToFront()
    End Sub

    Private Sub CashTotalsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CashTotalsToolStripMenuItem.Click
        frmDWTTranslinkCashTotals.MdiParent = Me
        frmDWTTranslinkCashTotals.Show()
        frmDWTTranslinkCashTotals.BringToFront()
    End Sub

    Private Sub AddValuesDepositsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AddValuesDepositsToolStripMenuItem.Click
        frmDWTTranslinkAddValues.MdiParent = Me
        frmDWTTranslinkAddValues.Show()
        frmDWTTranslinkAddValues.BringToFront()
    End Sub

    Private Sub HourlyPrcentagesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HourlyPrcentagesToolStripMenuItem.Click
        ' The second argument picks the column being compared: TicketClass for the CBD vs.
        ' Suburban entries and TicketType for Singles vs. Returns. The third picks the time
        ' grouping, and the first is the title passed along.
        savePercentages("CBD vs. Suburban - Hourly Percentages", "TicketClass", "Hourly")
    End Sub

    Private Sub DailyPercentagesToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles DailyPercentagesToolStripMenuItem1.Click
        savePercentages("CBD vs. Suburban - Daily Percentages", "TicketClass", "Daily")
    End Sub

    Private Sub MonthlyPercentagesToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles MonthlyPercentagesToolStripMenuItem1.Click
        savePercentages("CBD vs. Suburban - Monthly Percentages", "TicketClass", "Monthly")
    End Sub

    Private Sub HourlyPercentagesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles HourlyPercentagesToolStripMenuItem.Click
        savePercentages("Singles vs. Returns - Hourly Percentages", "TicketType", "Hourly")
    End Sub

    Private Sub DailyPercentagesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DailyPercentagesToolStripMenuItem.Click
        savePercentages("Singles vs. Returns - Daily Percentages", "TicketType", "Daily")
    End Sub

    Private Sub MonthlyPercentagesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles MonthlyPercentagesToolStripMenuItem.Click
        savePercentages("Singles vs. Returns - Monthly Percentages", "TicketType", "Monthly")
    End Sub

    Private Sub HourlyTotalsToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles HourlyTotalsToolStripMenuItem1.Click
        frmDWTEMVHourly.MdiParent = Me
        frmDWTEMVHourly.Show()
        frmDWTEMVHourly.BringToFront()
    End Sub

    Private Sub DailyTotalsToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles DailyTotalsToolStripMenuItem4.Click
        frmDWTEMVDaily.MdiParent = Me
        frmDWTEMVDaily.Show()
        frmDWTEMVDaily.BringToFront()
    End Sub

    Private Sub MonthlyTotalsToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles MonthlyTotalsToolStripMenuItem6.Click
        frmDWTEMVMonthly.MdiParent = Me
        frmDWTEMVMonthly.Show()
        frmDWTEMVMonthly.BringToFront()
    End Sub

    Private Sub DailyListingToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles DailyListingToolStripMenuItem2.Click
        frmDWTEMVListing.MdiParent = Me
        frmDWTEMVListing.Show()
        frmDWTEMVListing.BringToFront()
    End Sub

    Private Sub NominalTripsToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles NominalTripsToolStripMenuItem1.Click
        frmDWTEMVNominal.MdiParent = Me
        frmDWTEMVNominal.Show()
        frmDWTEMVNominal.BringToFront()
    End Sub

    Private Sub TravelByTicketTypeToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles TravelByTicketTypeToolStripMenuItem.Click
        'set the form title and display
        frmMonthRangeSelect.Text = "Travel By Ticket Type"
        ' The month range dialog is modal and its controls are read only after it closes; a Cancel
        ' result leaves remoteName and the worker untouched.
        If frmMonthRangeSelect.ShowDialog = DialogResult.Cancel Then Exit Sub

        'get the date parameters from the daterange form
        Dim StartLabel As String = ""
        Dim StartDate As String = ""
        Dim EndDate As String = ""
        Dim worker As String = ""

        'get the monthrange parameters from the monthrange form
        With frmMonthRangeSelect
            'display the report as on month
            If .udStartYear.Value = .udEndYear.Value And .comStartMonth.SelectedIndex = .comEndMonth.SelectedIndex Then
                ' A single-month label is used only when both the years and the month indexes
                ' match at both ends; otherwise both ends are shown, joined with " - ".
                StartLabel = .comStartMonth.Text & " " & .udStartYear.Value.ToString
            Else
                StartLabel = .comStartMonth.Text & " " & .udStartYear.Value.ToString & " - " & .comEndMonth.Text & " " & .udEndYear.Value.ToString
            End If

            'generate the start date
            If .comStartMonth.SelectedIndex < 9 Then
                ' Dates are built as day/month/year with the month padded to two digits.
                ' SelectedIndex is zero-based, so index 2 in 2024 gives 01/03/2024, and indexes 9
                ' to 11 (months 10 to 12) need no padding.
                StartDate = "01/0" & (.comStartMonth.SelectedIndex + 1).ToString & "/" & .udStartYear.Value.ToString
            Else
                StartDate = "01/" & (.comStartMonth.SelectedIndex + 1).ToString & "/" & .udStartYear.Value.ToString
            End If

            'generate the end date
            Dim chkYear As Integer = CInt(.udEndYear.Value)
            Dim chkMonth As Integer = .comEndMonth.SelectedIndex + 1
            ' Despite its name, endMonth holds the last day of the end month. DaysInMonth(2024, 2)
            ' returns 29, so an end of February 2024 becomes 29/02/2024, and November 2024 gives
            ' 30/11/2024.
            Dim endMonth As Integer = DateTime.DaysInMonth(CInt(.udEndYear.Value), .comEndMonth.SelectedIndex + 1)

            If .comEndMonth.SelectedIndex < 9 Then
                EndDate = endMonth.ToString & "/0" & (.comEndMonth.SelectedIndex + 1).ToString & "/" & .udEndYear.Value.ToString
            Else
                EndDate = endMonth.ToString & "/" & (.comEndMonth.SelectedIndex + 1).ToString & "/" & .udEndYear.Value.ToString
            End If

            'assign the reporting procedure
            worker = "Reports_TravelByTicketType"

            'run the query with the proper date settings
            If .udStartYear.Value < 2023 Then
                ' Reached when the start year is below 2023. Only the start year is tested, and
                ' the check comes after the strings are built, so nothing is stored or started on
                ' this path.
                MsgBox("This report can only be run for dates starting after 01/01/2023!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End With

        'pass the dates to the remoteName field
        remoteName = StartLabel & "," & StartDate & "," & EndDate

        'run the report procedure
        Call startProgressBar("Loading Travel By Ticket Type Report...")
        ' remoteName now holds the label, start and end joined by commas, for example March 2024 -
        ' November 2024,01/03/2024,30/11/2024 when the combo text is the month name. It is
        ' assigned before RunWorkerAsync so the value is in place when the worker begins.
        Me.Cursor = Cursors.WaitCursor
        thread.RunWorkerAsync(worker)
    End Sub


    'PAPER TICKET YIELD SUMMARY BUTTON CLICK
    Private Sub PaperTicketYieldToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PaperTicketYieldToolStripMenuItem.Click
        If frmDateRange.ShowDialog = DialogResult.Cancel Then Exit Sub

        'get the date parameters from the daterange form
        Dim StartDate As String = frmDateRange.txtTravelDate1.Text
        ' Both dates are raw text from the dialog's text boxes. The checks below assume a
        ' dd/MM/yyyy layout, with the year starting at position 6.
        Dim EndDate As String = frmDateRange.txtTravelDate2.Text

        'limit this report back to 2011
        Dim chkDate2011 As New Date(2011, 11, 1)

        'parse the start date
        Dim chkDateStart As Date = CDate(StartDate)

        ' CDate parses by the current culture and throws InvalidCastException on text it cannot
        ' read, so an unparsable start date surfaces as an exception rather than a message. The
        ' test is strictly less-than, so a start of exactly 01/11/2011 passes.
        If chkDateStart < chkDate2011 Then
            MsgBox("This report can only be run for dates starting after 01/11/2011!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        'get the year of the dates selected on the form
        If StartDate.Substring(6) <> EndDate.Substring(6) Then
            ' Substring(6) takes everything after the day and month. 15/03/2012 and 31/12/2012
            ' both yield 2012 and pass. Text shorter than six characters makes Substring throw
            ' ArgumentOutOfRangeException.
            MsgBox("The start and end dates must be in the same year!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        'pass the dates to the remoteName field
        remoteName = StartDate & "|" & EndDate

        'run the report procedure
        Call startProgressBar("Loading Paper Ticket Yield Report...")
        ' Here the two dates are joined with a pipe, for example 01/03/2012|31/03/2012, unlike the
        ' comma-separated list built for the travel report.
        Me.Cursor = Cursors.WaitCursor
        Dim worker As String = "Reports_PaperTicketYield"
        thread.RunWorkerAsync(worker)
    End Sub
    ''' <summary>
    ''' reservations and donations
    ''' </summary>
    Private Sub DonationsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DonationsToolStripMenuItem.Click
        frmDWTReservationsDonations.MdiParent = Me
        frmDWTReservationsDonations.Show()
        frmDWTReservationsDonations.BringToFront()
    End Sub
    ''' <summary>
    ''' Special Fare Patronage Report
    ''' </summary>
    Private Sub SpecialFarePatronageToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SpecialFarePatronageToolStripMenuItem.Click
        frmDWTSpecial.MdiParent = Me
        frmDWTSpecial.Show()
        frmDWTSpecial.BringToFront()
    End Sub
    Private Sub LaunchTouchscreenToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles LaunchTouchscreenToolStripMenuItem1.Click
        ' No MdiParent is set, so the touchscreen form opens as its own top-level window instead
        ' of inside this one.
        frmTouchScreen.Show()
        frmTouchScreen.BringToFront()
    End Sub

#End Region

End Class

''' <summary>
''' Holds the inputs for one request and the outcome of the last ConnectToWebServer call. Until a
''' call is made, result reads False and serverMessage and url read Nothing, the field defaults.
''' </summary>
Public Class Web
    Private tabs_Action As String
    Private tabs_ExtraArgs As String
    Private tabs_Status As Boolean
    Private tabs_ServerMessage As String
    Private tabs_URL As String

    Public Property Action() As String
        Get
            Return tabs_Action
        End Get
        Set(ByVal value As String)
            tabs_Action = value
        End Set
    End Property

    ''' <summary>
    ''' ExtraArgs is appended verbatim right after the action value. Callers must therefore supply
    ''' their own leading &amp; and any encoding, for example &amp;Ticket=123.
    ''' </summary>
    Public Property ExtraArgs() As String
        Get
            Return tabs_ExtraArgs
        End Get
        Set(ByVal value As String)
            tabs_ExtraArgs = value
        End Set
    End Property

    ''' <summary>
    ''' Set to True only when the server's first reply line is exactly OK; every other outcome,
    ''' including a WebException, leaves it False.
    ''' </summary>
    Public ReadOnly Property result() As Boolean
        Get
            Return tabs_Status
        End Get
    End Property

    Public ReadOnly Property serverMessage() As String
        Get
            Return tabs_ServerMessage
        End Get
    End Property

    ''' <summary>
    ''' Returns the form body last built, which includes the url-encoded user name and password, not
    ''' the server address.
    ''' </summary>
    Public ReadOnly Property url() As String
        Get
            Return tabs_URL
        End Get
    End Property


    Public Sub ConnectToWebServer()
        Dim httpWReq As HttpWebRequest
        Dim httpWRes As HttpWebResponse
        Dim streamW As StreamWriter
        Dim streamRes As Stream
        Dim streamR As StreamReader
        Dim result As String, message As String


        ' Only the user name and password are url-encoded. UserID, Action and ExtraArgs are
        ' inserted as they stand, so an & or = inside them would split or add form fields.
        tabs_URL = "UserName=" & System.Net.WebUtility.UrlEncode(tabsUserName) & "&Password=" & System.Net.WebUtility.UrlEncode(tabsPassword) & _
                   "&UserID=" & tabsUserID & _
                   "&Action=" & tabs_Action & tabs_ExtraArgs

        If tabsTrainingDatabase = True Then
            ' The training flag is appended after any extra arguments, so it always comes last in
            ' the body.
            tabs_URL &= "&Training=Yes"
        End If

        ' The POST target is the tabsWebServer value with the fixed start.php script path
        ' appended.
        httpWReq = CType(WebRequest.Create(tabsWebServer & "/tabs9.0/start.php"), HttpWebRequest)
        httpWReq.Method = "POST"
        httpWReq.ContentLength = tabs_URL.Length
        httpWReq.ContentType = "application/x-www-form-urlencoded"
        ' An unreachable server fails here already, so the request stream is inside the Try.
        Try
            streamW = New StreamWriter(httpWReq.GetRequestStream())

            streamW.Write(tabs_URL)
            streamW.Close()
            streamW.Dispose()
            streamW = Nothing
            ' GetResponse raises WebException for failed HTTP statuses as well as network
            ' failures. Those cases also land in the Catch, with status False and the exception
            ' text as the message. Other exception types are not caught here and propagate to the
            ' caller.
            httpWRes = CType(httpWReq.GetResponse, HttpWebResponse)
        Catch ex As WebException
            tabs_Status = False
            tabs_ServerMessage = ex.Message
            Exit Sub
        End Try

        streamRes = httpWRes.GetResponseStream()
        ' The reply is decoded as ASCII, so any byte outside that range comes through as a
        ' question mark.
        streamR = New StreamReader(streamRes, System.Text.Encoding.ASCII)

        ' The protocol uses the first line as a status keyword and everything after it as the
        ' message body.
        result = streamR.ReadLine
        message = streamR.ReadToEnd

        ' Closing the response also releases its stream, which is why the reader is only set to
        ' Nothing.
        httpWRes.Close()
        streamR = Nothing

        ' A reply of OK followed by 12 rows saved gives result True and that text. Any other first
        ' line, such as the start of an HTML error page, is kept in serverMessage ahead of the
        ' rest. An empty reply makes ReadLine return Nothing, which VB compares as an empty
        ' string, so it falls to the last branch with just a line break as the message.
        If result = "OK" Then
            tabs_Status = True
            tabs_ServerMessage = message
        ElseIf result = "Error" Then
            tabs_Status = False
            tabs_ServerMessage = message
        Else
            tabs_Status = False
            tabs_ServerMessage = result & vbCrLf & message
        End If
    End Sub

End Class
