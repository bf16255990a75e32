Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Partial Public Class frmReservation
    Inherits System.Windows.Forms.Form


#Region "Controls"
    ''' <summary>
    ''' Adds aName to the chosen accommodation list when no item has the same text, then selects it.
    ''' An empty name selects "None", which clears the selection if "None" is not in the list, since
    ''' IndexOf then gives -1. Any index other than 1 works on the second list, and only the first
    ''' list updates the confirmation label.
    ''' </summary>
    Private Sub setGoldCoast(ByVal aName As String, ByVal index As Integer)

        Dim x As Integer
        Dim located As Boolean
        Dim gc As String = "None"

        '-----------------------------------------------------------------------
        ' This subroutine is used to add/populate the Accommodation field with
        ' the relevant Gold Coast's name.
        '-----------------------------------------------------------------------

        If index = 1 Then

            If aName <> "" Then

                gc = aName

                ' Check if item with the same name exists in the
                ' accommodation combo box - if not then add.
                located = False

                For x = 0 To comAccommodation1.Items.Count - 1

                    ' The match is exact and case-sensitive, so "Hotel" and "hotel" become two
                    ' items.
                    If comAccommodation1.Items(x).ToString = gc Then

                        located = True
                        Exit For

                    End If

                Next x

                If located = False Then

                    comAccommodation1.Items.Add(gc)

                End If

            End If

            ' Select index of accommodation from combobox.
            comAccommodation1.SelectedIndex = comAccommodation1.Items.IndexOf(gc)
            ' A label treats a single & as a mnemonic marker, so it is doubled to display
            ' literally.
            labConAccommodation.Text = gc.Replace("&", "&&")

        Else ' Index = 2

            If aName <> "" Then

                gc = aName

                ' Check if item with the same name exists in the
                ' accommodation combo box - if not then add.
                located = False

                For x = 0 To comAccommodation2.Items.Count - 1

                    If comAccommodation2.Items(x).ToString = gc Then

                        located = True
                        Exit For

                    End If

                Next x

                If located = False Then

                    comAccommodation2.Items.Add(gc)

                End If

            End If

            ' Select index of accommodation from combobox.
            comAccommodation2.SelectedIndex = comAccommodation2.Items.IndexOf(gc)

        End If

    End Sub

    ''' <summary>
    ''' Same rules as setGoldCoast, for the suburb lists. Only the first list updates the
    ''' confirmation label.
    ''' </summary>
    Private Sub setSuburb(ByVal aName As String, ByVal index As Integer)

        Dim x As Integer
        Dim located As Boolean
        Dim sub1 As String = "None"

        '-----------------------------------------------------------------------
        ' This subroutine is used to add/populate the Suburb field with
        ' the relevant suburb's name.
        '-----------------------------------------------------------------------

        If index = 1 Then

            If aName <> "" Then

                sub1 = aName

                ' Check if item with the same Suburb exists in the
                ' suburb combo box - if not then add.
                located = False

                For x = 0 To comSuburb1.Items.Count - 1

                    ' The match is exact and case-sensitive, so names differing only in case
                    ' become separate items.
                    If comSuburb1.Items(x).ToString = sub1 Then

                        located = True
                        Exit For

                    End If

                Next x

                If located = False Then

                    comSuburb1.Items.Add(sub1)

                End If

            End If

            ' Select index of suburb from combobox.
            comSuburb1.SelectedIndex = comSuburb1.Items.IndexOf(sub1)
            labConSuburb.Text = sub1

        Else ' Index = 2

            If aName <> "" Then

                sub1 = aName

                ' Check if item with the same Suburb exists in the
                ' suburb combo box - if not then add.
                located = False

                For x = 0 To comSuburb2.Items.Count - 1

                    If comSuburb2.Items(x).ToString = sub1 Then

                        located = True
                        Exit For

                    End If

                Next x

                If located = False Then

                    comSuburb2.Items.Add(sub1)

                End If

            End If

            ' Select index of suburb from combobox.
            comSuburb2.SelectedIndex = comSuburb2.Items.IndexOf(sub1)

        End If

    End Sub

    '========================================================================================================================
    ' The Travel Services buttons and menu items use the following subroutine to cut down on code required.
    '========================================================================================================================

    Private Sub serviceClicked(ByVal serviceType As Integer)

        ' Sets the journey type and travel type depending on what service was clicked.

        Dim service As String = ""
        Dim isSmartPass As Boolean = False
        Dim isFunPass As Boolean = False

        ' Reset main form menu.
        frmMain.mnuPrint.Enabled = True

        ' Determine which service was selected.
        Select Case serviceType

            ' Case numbers are the values passed by the service buttons and menu items. A number
            ' with no case leaves the journey type unchanged, but still sets an empty service name
            ' in the caption and marks the form as changed.
            Case 0 ' Jalnonia Connect - Single from the Airport

                travelTypeSelected(TravelType.AirportSingle)
                journeyTypeSelected(JourneyType.JalnoniaConnectSingleAirport)
                service = "Jalnonia Connect - Single from the Airport"
                isSmartPass = True

            Case 1 ' Jalnonia Connect - Single from the Gold Coast

                travelTypeSelected(TravelType.GoldCoastSingle)
                journeyTypeSelected(JourneyType.JalnoniaConnectSingleGoldCoast)
                service = "Jalnonia Connect - Single from the Gold Coast"
                isSmartPass = True

            Case 2 ' Jalnonia Connect - Return from the Airport

                travelTypeSelected(TravelType.AirportReturn)
                journeyTypeSelected(JourneyType.JalnoniaConnectReturnAirport)
                service = "Jalnonia Connect - Return from the Airport"
                isSmartPass = True
                isFunPass = True

            Case 3 ' Jalnonia Connect - Return from the Gold Coast

                travelTypeSelected(TravelType.GoldCoastReturn)
                journeyTypeSelected(JourneyType.JalnoniaConnectReturnGoldCoast)
                service = "Jalnonia Connect - Return from the Gold Coast"
                isSmartPass = True
                isFunPass = True

            Case 4 ' Jalnonia Direct - Single from the Airport

                travelTypeSelected(TravelType.AirportSingle)
                journeyTypeSelected(JourneyType.JalnoniaDirectSingleAirport)
                service = "Jalnonia Direct - Single from the Airport"

            Case 5 ' Jalnonia Direct - Single from the Gold Coast

                travelTypeSelected(TravelType.GoldCoastSingle)
                journeyTypeSelected(JourneyType.JalnoniaDirectSingleGoldCoast)
                service = "Jalnonia Direct - Single from the Gold Coast"

            Case 6 ' Jalnonia Direct - Return from the Airport

                travelTypeSelected(TravelType.AirportReturn)
                journeyTypeSelected(JourneyType.JalnoniaDirectReturnAirport)
                service = "Jalnonia Direct - Return from the Airport"

            Case 7 ' Jalnonia Direct - Return from the Gold Coast

                travelTypeSelected(TravelType.GoldCoastReturn)
                journeyTypeSelected(JourneyType.JalnoniaDirectReturnGoldCoast)
                service = "Jalnonia Direct - Return from the Gold Coast"

            Case 8 ' Suburban Travel - Single from the Airport

                travelTypeSelected(TravelType.AirportSingle)
                journeyTypeSelected(JourneyType.QRSingle)
                service = "Suburban Travel - Single to Station"

            Case 9 ' Suburban Travel - Return from the Airport

                travelTypeSelected(TravelType.AirportReturn)
                journeyTypeSelected(JourneyType.QRReturn)
                service = "Suburban Travel - Return to Station"

            Case 10 ' SmartPass - 3 Days

                travelTypeSelected(TravelType.AirportReturn)
                journeyTypeSelected(JourneyType.SmartPass3Day)
                service = "SmartPass - 3 Days"
                isSmartPass = True
                isFunPass = True

            Case 11 ' SmartPass - 5 Days

                travelTypeSelected(TravelType.AirportReturn)
                journeyTypeSelected(JourneyType.SmartPass5Day)
                service = "SmartPass - 5 Days"
                isSmartPass = True
                isFunPass = True

            Case 12 ' SmartPass - 7 Days

                travelTypeSelected(TravelType.AirportReturn)
                journeyTypeSelected(JourneyType.SmartPass7Day)
                service = "SmartPass - 7 Days"
                isSmartPass = True
                isFunPass = True

            Case 13 ' SmartPass - 10 Days

                travelTypeSelected(TravelType.AirportReturn)
                journeyTypeSelected(JourneyType.SmartPass10Day)
                service = "SmartPass - 10 Days"
                isSmartPass = True
                isFunPass = True

            Case 14 ' SmartPass - 14 Days

                travelTypeSelected(TravelType.AirportReturn)
                journeyTypeSelected(JourneyType.SmartPass14Day)
                service = "SmartPass - 14 Days"
                isSmartPass = True
                isFunPass = True

            Case 15 ' Terminal Transfer Buslink Single

                travelTypeSelected(TravelType.AirportSingle)
                journeyTypeSelected(JourneyType.TerminalTransferSingle)
                service = "Single Terminal Transfer"

            Case 16 ' Terminal Transfer Buslink Return

                travelTypeSelected(TravelType.AirportReturn)
                journeyTypeSelected(JourneyType.TerminalTransferReturn)
                service = "Return Terminal Transfer"

            Case 17 ' FunPass - 3 Days

                travelTypeSelected(TravelType.AirportReturn)
                journeyTypeSelected(JourneyType.FunPass3Day)
                service = "FunPass - 3 Days"
                isSmartPass = True
                isFunPass = True

            Case 18 ' FunPass - 5 Days

                travelTypeSelected(TravelType.AirportReturn)
                journeyTypeSelected(JourneyType.FunPass5Day)
                service = "FunPass - 5 Days"
                isSmartPass = True
                isFunPass = True

            Case 19 ' FunPass - 7 Days

                travelTypeSelected(TravelType.AirportReturn)
                journeyTypeSelected(JourneyType.FunPass7Day)
                service = "FunPass - 7 Days"
                isSmartPass = True
                isFunPass = True

            Case 20 ' FunPass - 10 Days

                travelTypeSelected(TravelType.AirportReturn)
                journeyTypeSelected(JourneyType.FunPass10Day)
                service = "FunPass - 10 Days"
                isSmartPass = True
                isFunPass = True

            Case 21 ' FunPass - 14 Days

                travelTypeSelected(TravelType.AirportReturn)
                journeyTypeSelected(JourneyType.FunPass14Day)
                service = "FunPass - 14 Days"
                isSmartPass = True
                isFunPass = True

            Case 22 ' BrisbanePass

                travelTypeSelected(TravelType.AirportReturn)
                journeyTypeSelected(JourneyType.BrisbanePass)
                service = "BrisbanePass"

            Case 30

                travelTypeSelected(TravelType.AirportSingle)
                journeyTypeSelected(JourneyType.ToowoombaPass)
                service = "ToowoombaPass"

            Case 31 ' E-Ticket - Single from the Airport

                travelTypeSelected(TravelType.AirportSingle)
                journeyTypeSelected(JourneyType.ETicketSingleAirport)
                service = "E-Ticket - Single Airport to Station"

            Case 32 ' E-Ticket - Single from the Brisbane

                travelTypeSelected(TravelType.CitySingle)
                journeyTypeSelected(JourneyType.ETicketSingleCity)
                service = "E-Ticket - Single Station to Airport"

            Case 33 ' E-Ticket - Return from the Airport

                travelTypeSelected(TravelType.AirportReturn)
                journeyTypeSelected(JourneyType.ETicketReturnAirport)
                service = "E-Ticket - Return Airport to Station"

            Case 34 ' E-Ticket - Return from the Brisbane

                travelTypeSelected(TravelType.CityReturn)
                journeyTypeSelected(JourneyType.ETicketReturnCity)
                service = "E-Ticket - Return Station to Airport"

        End Select

        ' Set form caption indicating which service has been selected.
        Text = "Reservation Details: " & service
        ' The confirmation label mirrors the service name shown in the caption.
        labConService.Text = service

        ' Indicate first change in form.
        needsSaving = True

    End Sub

    ''' <summary>
    ''' The label shows the full amount and the nett together, for example "$ 55.00 / $ 44.00". Only
    ''' the nett box is formatted here.
    ''' </summary>
    Private Sub txtNett_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNett.LostFocus

        General.formatMoney(txtNett)
        labConFareAmount.Text = "$ " & txtAmount.Text & " / $ " & txtNett.Text

    End Sub

    ''' <summary>
    ''' Cancelling the dialog leaves the reservation and every open list untouched. The cancellation
    ''' form does the deletion itself; this handler only brings other open forms in line and closes
    ''' this one.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete.Click

        Dim f As Integer

        ' Set common variables for passing to other forms.
        remoteID = reservationID

        ' Show Reservation Cancellation Form.
        If frmReservationCancel.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub ' Form performs deletion of reservation via remote procedure. Perform other re-initialisations here.

        ' Cycle through open forms and reflect changes.
        For f = 0 To My.Application.OpenForms.Count - 1
            ' If frmReservationMatches is open then remove reservation from list.
            If TypeOf My.Application.OpenForms.Item(f) Is frmReservationMatches Then frmReservationMatches.remoteDelete(reservationID)
            ' The refresh is called on the default instance of each form type, once for every open
            ' form of that type.
            If TypeOf My.Application.OpenForms.Item(f) Is frmReservationManifest Then frmReservationManifest.remoteDelete(reservationID)
            If TypeOf My.Application.OpenForms.Item(f) Is frmReservationEOM Then frmReservationEOM.loadBookings()
            If TypeOf My.Application.OpenForms.Item(f) Is frmAffiliateEOM Then frmAffiliateEOM.loadBookings()
            If TypeOf My.Application.OpenForms.Item(f) Is frmPrebookedTravel Then frmPrebookedTravel.remoteEdit()
            If TypeOf My.Application.OpenForms.Item(f) Is frmPreGCTravel Then frmPreGCTravel.remoteEdit()
            If TypeOf My.Application.OpenForms.Item(f) Is frmDRADETOUnscheduledTransfers Then frmDRADETOUnscheduledTransfers.loadManifest()
        Next f

        ' Enable reload tool.
        frmMain.mnuReloadReservation.Enabled = True
        ' Stored before closing so the reload menu item can bring the cancelled reservation back.
        lastReservation = labNumber.Text

        Me.Close()

    End Sub

    Private Sub comConference_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comConference.SelectedIndexChanged

        labConConference.Text = comConference.Text

        ' Indicate first change in form.
        needsSaving = True

    End Sub

    ''' <summary>
    ''' The stop-sell and trackwork answer is only a notice. The date stays set and fares are
    ''' already refetched before the server is asked, and a server failure also leaves the new date
    ''' in place.
    ''' </summary>
    Private Sub cmdDate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDate.Click

        Dim p As Web

        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then

            txtTravelDate1.Text = remoteName
            labConForwardDate.Text = remoteName
            retrieveFares()

            ' Indicate first change in form.
            needsSaving = True

            ' Check to see if airport is stopselling.
            p = New Web

            ' Show progress bar and set action for web server.
            Me.Cursor = Cursors.WaitCursor

            p.Action = "ReservationUtils"
            p.ExtraArgs = "&SubAction=CheckStopSell&StopSellDate=" & txtTravelDate1.Text & "&CheckTrackWork=Yes"

            '*****
            'Connect to web server.
            '*****
            p.ConnectToWebServer()

            ' Check if search was successful.
            If p.result = False Then

                '*****
                ' Display error message and close connection.
                '*****
                MsgBox(p.serverMessage, MsgBoxStyle.Exclamation)
                Me.Cursor = Cursors.Default
                Exit Sub

            Else ' Search was successful.

                ' The server answers "No" for a clear date. Any other text is the reason and is
                ' shown as such.
                If Not (p.serverMessage = "No") Then MsgBox("The entered date falls on a stop-sell or trackwork date!" & vbNewLine & "Reason: " & p.serverMessage, MsgBoxStyle.Information)

            End If

            p = Nothing
            Me.Cursor = Cursors.Default

        End If

    End Sub

    ''' <summary>
    ''' Return-date counterpart of cmdDate_Click. Unlike it, this one does not refetch fares.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button1.Click

        Dim p As Web

        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then

            txtTravelDate2.Text = remoteName
            labConReturnDate.Text = remoteName

            ' Indicate first change in form.
            needsSaving = True

            ' Check to see if airport is stopselling.
            p = New Web

            ' Show progress bar and set action for web server.
            Me.Cursor = Cursors.WaitCursor

            p.Action = "ReservationUtils"
            p.ExtraArgs = "&SubAction=CheckStopSell&StopSellDate=" & txtTravelDate2.Text & "&CheckTrackWork=Yes"

            '*****
            'Connect to web server.
            '*****
            p.ConnectToWebServer()

            ' Check if search was successful.
            If p.result = False Then

                '*****
                ' Display error message and close connection.
                '*****
                MsgBox(p.serverMessage, MsgBoxStyle.Exclamation)
                Me.Cursor = Cursors.Default
                Exit Sub

            Else ' Search was successful.

                If Not (p.serverMessage = "No") Then MsgBox("The entered date falls on a stop-sell or trackwork date!" & vbNewLine & "Reason: " & p.serverMessage, MsgBoxStyle.Information)

            End If

            p = Nothing
            Me.Cursor = Cursors.Default

        End If

    End Sub

    ''' <summary>
    ''' Reads the customer fields from the default frmReservationInvoice instance, so that form must
    ''' hold the details when this runs. It is called after every accounting upload attempt,
    ''' successful or not.
    ''' </summary>
    Public Sub saveInvoiceToDatabase(ByVal uploaded As Boolean)

        Dim p As Web
        Dim invName As String
        Dim invAdd As String
        Dim invSub As String
        Dim invSta As String
        Dim invPost As String
        Dim invOrder As String
        Dim invDesc As String
        Dim invNumber As String
        Dim invDate As String
        Dim transAmount As Double
        Dim transNett As Double
        Dim transSubAmount As Double
        Dim commission As Double
        Dim subTotal As Double
        Dim gst As Double

        '***************************************************************************************************
        ' This subroutine calculates the Commission, Sub-Total and GST components of an automatic invoice generated
        ' when a terminal transfer is purchased at the same time as a reservation, and saves it to the online
        ' database.
        '***************************************************************************************************

        ' "&" goes as "|", as the server expects; the text is then percent-encoded, so "+" or "%" arrive as typed.
        invName = Uri.EscapeDataString(frmReservationInvoice.txtName.Text.Trim.Replace("&", "|"))
        invAdd = Uri.EscapeDataString(frmReservationInvoice.txtAddress.Text.Trim.Replace("&", "|"))
        invSub = Uri.EscapeDataString(frmReservationInvoice.txtSuburb.Text.Trim.Replace("&", "|"))
        invSta = Uri.EscapeDataString(frmReservationInvoice.txtState.Text.Trim.Replace("&", "|"))
        invPost = Uri.EscapeDataString(frmReservationInvoice.txtPostcode.Text.Trim.Replace("&", "|"))
        invOrder = Uri.EscapeDataString(frmReservationInvoice.txtOrderNumber.Text.Trim.Replace("&", "|"))
        ' Line breaks become spaces so the description travels as one value. Trimming comes after
        ' the swap, so a trailing line break leaves no trailing space.
        invDesc = Uri.EscapeDataString(frmReservationInvoice.txtDescription.Text.Replace("&", "|").Replace(vbNewLine, " ").Trim)
        ' Reservation invoices carry an "R" prefix, so reservation 1234 becomes R1234.
        invNumber = "R" & labNumber.Text
        ' dd/MM/yyyy is always exactly 10 characters. That fits the 10-character InvoiceDate limit
        ' noted in myob_DoWork. This is the day the invoice is made, not the travel date.
        invDate = Now.ToString("dd/MM/yyyy") ' Date invoice is generated.
        ' With Option Strict Off the text converts to Double under the current culture. Empty or
        ' non-numeric text raises an InvalidCastException before anything is sent.
        transAmount = txtAmount.Text ' Total amount for transfer including GST.
        transNett = txtNett.Text ' Terminal transfer's transfer cost.
        ' GST is one eleventh of a GST-inclusive price, rounded to cents by scaling by 100 and
        ' back. For example, 110.00 gives 10.00 GST, so this holds 100.00. Math.Round rounds half
        ' to even by default, so an exact half cent goes to the even cent.
        transSubAmount = transAmount - (Math.Round(transAmount / 11 * 100) / 100) ' Total amount less GST.
        ' Commission is the gap between what the customer paid and the transfer cost, so a nett
        ' above the amount gives a negative commission. For example, 55.00 paid less 44.00 nett
        ' gives 11.00.
        commission = transAmount - transNett ' Calculates commission payable to agent.
        ' GST on the invoice is taken from the nett cost, not the full amount, because the invoice
        ' total sent below is the nett figure. For example, a nett of 44.00 gives 4.00 GST and a
        ' 40.00 subtotal.
        gst = Math.Round(transNett / 11 * 100) / 100 ' Calculates GST component of invoice amount.
        subTotal = transNett - gst ' Calculates subtotal component of the invoice amount.

        ' Store invoice in database.
        p = New Web
        p.Action = "MYOB"
        ' Amounts use Double.ToString under the current culture with no fixed decimals, so 40.00
        ' is sent as 40. Uploaded is sent as True or False.
        p.ExtraArgs = "&SubAction=NewInvoice&Name=" & invName & "&Address=" & invAdd & "&Suburb=" & invSub & "&State=" & invSta & "&Postcode=" & invPost & "&Order=" & invOrder & "&Description=" & invDesc & "&Number=" & invNumber & "&Date=" & invDate & "&FullTotal=" & transAmount.ToString & "&FullTotalLessGST=" & transSubAmount.ToString & "&Commission=" & commission.ToString & "&Subtotal=" & subTotal.ToString & "&GST=" & gst.ToString & "&InvoiceTotal=" & transNett.ToString & "&Uploaded=" & uploaded.ToString

        '*****
        'Connect to web server.
        '*****
        p.ConnectToWebServer()

        ' Check if search was successful.
        If p.result = False Then

            ' Display error message and close connection.
            MsgBox(p.serverMessage, MsgBoxStyle.Exclamation)

        End If

        p = Nothing

    End Sub

    ''' <summary>
    ''' Runs on a BackgroundWorker thread, so it must not touch controls. Everything it needs
    ''' arrives in e.Argument, a string array of at least 15 items: 0 to 8 are customer and invoice
    ''' text, and 12 to 14 are the nett total, GST and invoice total. Indexes 9 to 11 are not read
    ''' here.
    ''' </summary>
    Private Sub myob_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles myob.DoWork

        Dim myobArray() As String
        Dim savedInSystem As Boolean
        Dim dataUpload As MYOB

        myobArray = CType(e.Argument, String())
        savedInSystem = False

        dataUpload = New MYOB

        '*****
        ' Check - is MYOB system running?
        '*****
        Try
        If dataUpload.ConnectionStatus = True Then

            ' If MYOB is connected then proceed to extract the following invoice information
            ' - Customer Details
            ' - Invoice Details
            With dataUpload

                '*****
                ' Customer Details (presumed self-explanatory).
                '*****
                .CustomerName = myobArray(0)
                .CustomerAddress = myobArray(1)
                .CustomerSuburb = myobArray(2)
                .CustomerState = myobArray(3)
                .CustomerPostcode = myobArray(4)

                '*****
                ' Item Line (one line only, to rationalise invoice process).
                '*****
                .PurchaseOrder = myobArray(5)
                .InvoiceDescription = myobArray(6)

                ' In MYOB, we store the Reservation Number, Document Reference, Invoice Date, Balance Owing and Amount Paid fields together. These must be attached to a
                ' Bank Deposits transaction.
                .ReservationNumber = myobArray(7)

                ' The InvoiceDate field holds a maximum of 10 characters. It is used as a search parameter when checking for existing invoices with the same
                ' invoice number and date generated.
                .InvoiceDate = myobArray(8)
                ' Each conversion follows the current culture. Text that is not numeric throws,
                ' which ends the worker with an error instead of a result.
                .NettTotal = CType(myobArray(12), Double)
                .GST = CType(myobArray(13), Double)
                .InvoiceTotal = CType(myobArray(14), Double)

                ' Check if customer exists.
                If .customerExists = False Then

                    ' Save Customer to MYOB database.
                    savedInSystem = .saveCustomer

                    ' Leaving here skips setting e.Result, which stays Nothing and converts to
                    ' False on completion, so the invoice is recorded online as not uploaded.
                    If savedInSystem = False Then

                        ' Close MYOB.
                        .CloseConnection()
                        dataUpload = Nothing

                        ' Exit sub.
                        Exit Sub

                    End If

                End If

                ' Check if invoice already exists.
                If .invoiceExists = True Then

                    ' Invoice has already been uploaded to MYOB! Do not upload to MYOB again.
                    savedInSystem = True

                Else ' Invoice has not been uploaded to MYOB. Save to MYOB.

                    ' Save Invoice to MYOB database.
                    savedInSystem = .saveInvoice("41150")

                End If

            End With

        End If
        Catch
            ' Close MYOB before passing the error on to the completion handler.
            dataUpload.CloseConnection()
            Throw
        End Try

        ' Close MYOB.
        dataUpload.CloseConnection()
        dataUpload = Nothing

        ' True only when the invoice was saved now or was already present.
        e.Result = savedInSystem

    End Sub

    ''' <summary>
    ''' Raised on the thread that started the worker, so control access is allowed here. The online
    ''' record is written whatever the upload outcome; only the Uploaded flag differs.
    ''' </summary>
    Private Sub myob_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles myob.RunWorkerCompleted

        Try
            ' Save to online database.
            saveInvoiceToDatabase(e.Error Is Nothing AndAlso CType(e.Result, Boolean))
        Finally
            ' Get rid of progress bar.
            frmMain.stopProgressBar()
            Me.Cursor = Cursors.Default
        End Try

    End Sub

    ''' <summary>
    ''' Warns when the flight time is past or before the cut-off for the current journey type. It
    ''' only shows a message and returns focus to the box; the entered time stays. Journey types not
    ''' listed below, such as the JalnoniaDirect and ETicket ones, have no limit.
    ''' </summary>
    Private Sub checkTimeFirst()

        Dim fltTime As Date
        Dim theHour As Integer
        Dim theMinute As Integer

        '*****
        ' If the flight time hasn't been entered, then don't do anything.
        '*****
        If txtFlightTime1.Text = "" Then Exit Sub

        ' With Option Strict Off the text converts to Date under the current culture, and text
        ' that is not a time raises an InvalidCastException. Only hour and minute are compared, so
        ' seconds are ignored.
        fltTime = txtFlightTime1.Text
        theHour = fltTime.Hour
        theMinute = fltTime.Minute

        '*****
        ' Depending on the journey type, we should have a time restriction for both domestic and international terminals
        ' that shouldn't allow any bookings past a certain time.
        '*****
        Select Case myJourneyType

            Case JourneyType.QRSingle, JourneyType.QRReturn, JourneyType.TerminalTransferSingle, JourneyType.TerminalTransferReturn, JourneyType.BrisbanePass
                ' No bookings after 9:45 pm.
                If theHour = 21 Then

                    If theMinute > 45 Then

                        MsgBox("This form of travel cannot be booked past 9:45 pm!", MsgBoxStyle.Exclamation)
                        txtFlightTime1.Focus()

                    Else

                        Exit Sub

                    End If

                Else

                    If theHour > 21 Then

                        MsgBox("This form of travel cannot be booked past 9:45 pm!", MsgBoxStyle.Exclamation)
                        txtFlightTime1.Focus()

                    Else

                        Exit Sub

                    End If

                End If

            Case JourneyType.ToowoombaPass
                ' No bookings after 7:30 pm.
                If theHour = 19 Then

                    If theMinute > 30 Then

                        MsgBox("This form of travel cannot be booked past 7:30 pm!", MsgBoxStyle.Exclamation)
                        txtFlightTime1.Focus()

                    Else

                        Exit Sub

                    End If

                Else

                    If theHour > 19 Then

                        MsgBox("This form of travel cannot be booked past 7:30 pm!", MsgBoxStyle.Exclamation)
                        txtFlightTime1.Focus()

                    Else

                        Exit Sub

                    End If

                End If

            Case JourneyType.JalnoniaConnectSingleAirport, JourneyType.JalnoniaConnectReturnAirport, JourneyType.SmartPass3Day, JourneyType.SmartPass5Day, JourneyType.SmartPass7Day, JourneyType.SmartPass10Day, JourneyType.SmartPass14Day, JourneyType.FunPass3Day, JourneyType.FunPass5Day, JourneyType.FunPass7Day, JourneyType.FunPass10Day, JourneyType.FunPass14Day

                ' First, check if this jalnonia connect is in the DOMESTIC terminal.
                If comTerminal1.Text = "Domestic" Then

                    ' Domestic terminal.
                    ' No bookings after 9:30 pm.
                    If theHour = 21 Then

                        If theMinute > 30 Then

                            MsgBox("This form of travel cannot be booked past 9:30 pm!", MsgBoxStyle.Exclamation)
                            txtFlightTime1.Focus()

                        Else

                            Exit Sub

                        End If

                    Else

                        If theHour > 21 Then

                            MsgBox("This form of travel cannot be booked past 9:30 pm!", MsgBoxStyle.Exclamation)
                            txtFlightTime1.Focus()

                        Else

                            Exit Sub

                        End If

                    End If

                Else
                    ' International terminal.
                    ' No bookings after 9:00 pm.
                    If theHour = 21 Then

                        If theMinute > 0 Then

                            MsgBox("This form of travel cannot be booked past 9:00 pm!", MsgBoxStyle.Exclamation)
                            txtFlightTime1.Focus()

                        Else

                            Exit Sub

                        End If

                    Else

                        If theHour > 21 Then

                            MsgBox("This form of travel cannot be booked past 9:00 pm!", MsgBoxStyle.Exclamation)
                            txtFlightTime1.Focus()

                        Else

                            Exit Sub

                        End If

                    End If

                End If


            Case JourneyType.JalnoniaConnectSingleGoldCoast, JourneyType.JalnoniaConnectReturnGoldCoast
                ' No bookings after 11:30 pm from the domestic terminal.
                If theHour = 23 Then

                    If comTerminal1.Text = "Domestic" Then

                        If theMinute > 30 Then

                            MsgBox("This form of travel cannot be booked past 11:30 pm!", MsgBoxStyle.Exclamation)
                            txtFlightTime1.Focus()

                        Else

                            Exit Sub

                        End If

                    Else

                        Exit Sub

                    End If

                Else

                    ' Early-morning limits apply only to times before 10:00.
                    If theHour < 10 Then

                        ' Earliest time to travel on a week-day:
                        ' Domestic Terminal = 7:30 am
                        ' International Terminal = 8:30 am
                        ' Saturday or Sunday:
                        ' Domestic Terminal = 8:30 am
                        ' International Terminal = 9:30 am
                        Dim myWeekDay As Boolean = True

                        ' The day counts as a week-day when the travel date is empty or cannot be
                        ' read as a date, so the earlier week-day limits apply. Parsing follows
                        ' the current culture.
                        If txtTravelDate1.Text <> "" Then

                            If IsDate(txtTravelDate1.Text) Then

                                Dim myDate As Date

                                myDate = CType(txtTravelDate1.Text, Date)


                                If myDate.DayOfWeek = DayOfWeek.Saturday Or myDate.DayOfWeek = DayOfWeek.Sunday Then

                                    myWeekDay = False

                                End If

                            End If

                        End If

                        ' Unlike the evening checks, the international limits here need the exact
                        ' text "International". Any other terminal text skips the early check
                        ' entirely.
                        If myWeekDay = True And comTerminal1.Text = "Domestic" Then

                            ' Week-day.
                            If theHour = 7 Then

                                ' 7:30 passes and 7:29 is rejected.
                                If theMinute < 30 Then

                                    MsgBox("This form of travel cannot be booked before 7:30 am!", MsgBoxStyle.Exclamation)
                                    txtFlightTime1.Focus()

                                Else

                                    Exit Sub

                                End If

                            Else ' No, not 7 am

                                If theHour < 7 Then

                                    MsgBox("This form of travel cannot be booked before 7:30 am!", MsgBoxStyle.Exclamation)
                                    txtFlightTime1.Focus()

                                Else

                                    Exit Sub

                                End If

                            End If ' end if hour = 7

                        ElseIf myWeekDay = False And comTerminal1.Text = "Domestic" Then
                            ' Weekend.

                            If theHour = 8 Then

                                ' 8:30 passes and 8:29 is rejected.
                                If theMinute < 30 Then

                                    MsgBox("This form of travel cannot be booked before 8:30 am!", MsgBoxStyle.Exclamation)
                                    txtFlightTime1.Focus()

                                Else

                                    Exit Sub

                                End If

                            Else ' No, not 8 am

                                If theHour < 8 Then

                                    MsgBox("This form of travel cannot be booked before 8:30 am!", MsgBoxStyle.Exclamation)
                                    txtFlightTime1.Focus()

                                Else

                                    Exit Sub

                                End If

                            End If ' end if hour = 8

                        ElseIf myWeekDay = True And comTerminal1.Text = "International" Then

                            ' International Terminal
                            ' Week-Day
                            If theHour = 8 Then

                                If theMinute < 30 Then

                                    MsgBox("This form of travel cannot be booked before 8:30 am!", MsgBoxStyle.Exclamation)
                                    txtFlightTime1.Focus()

                                Else

                                    Exit Sub

                                End If

                            Else ' No, not 8 am

                                If theHour < 8 Then

                                    MsgBox("This form of travel cannot be booked before 8:30 am!", MsgBoxStyle.Exclamation)
                                    txtFlightTime1.Focus()

                                Else

                                    Exit Sub

                                End If

                            End If

                        ElseIf myWeekDay = False And comTerminal1.Text = "International" Then

                            ' Weekend.
                            If theHour = 9 Then

                                ' 9:30 passes and 9:29 is rejected.
                                If theMinute < 30 Then

                                    MsgBox("This form of travel cannot be booked before 9:30 am!", MsgBoxStyle.Exclamation)
                                    txtFlightTime1.Focus()

                                Else

                                    Exit Sub

                                End If

                            Else ' No, not 9 am

                                If theHour < 9 Then

                                    MsgBox("This form of travel cannot be booked before 9:30 am!", MsgBoxStyle.Exclamation)
                                    txtFlightTime1.Focus()

                                Else

                                    Exit Sub

                                End If

                            End If

                        Else

                            Exit Sub

                        End If

                    Else

                        Exit Sub

                    End If

                End If

        End Select
    End Sub

#End Region

End Class
