' Takes card payments for a reservation and shows and records its money history. A background
' worker posts a url-encoded request to the payment gateway named in the settings. It parses the
' name=value reply into a two-element status and message array. The completion handler turns an OK
' into a paid booking, a type-0 transaction and a save, or else reopens the card fields.
' Pipe-delimited history and transaction strings are unpacked into list views, and saveTransaction
' posts a transaction to the web server and adds the matching row locally.
Imports System.Net
Imports System.IO
Imports System.ComponentModel

Partial Public Class frmReservation
    Inherits System.Windows.Forms.Form

    '******************************************************************************************************************************
    'Name: 	frmReservation
    'Desc:	This form is used to take any Reservation of any passenger type for all service types

    Private Sub anzEGate_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles anzEGate.DoWork, anzTransaction.DoWork

        ' The worker argument is the complete url-encoded request body, not a URL; it is written
        ' as the POST body below.
        Dim PostUrl As String = e.Argument
        ' ServicePointManager is process-wide, so this forces TLS 1.2 for every later request made
        ' through it, not just this one.
        System.Net.ServicePointManager.SecurityProtocol = System.Net.SecurityProtocolType.Tls12
        Dim vpcReq As HttpWebRequest
        Dim vpcRsp As HttpWebResponse
        ' The bank's address is a setting, so that runs and tests can point it at a stand-in.
        vpcReq = HttpWebRequest.Create(My.Settings.paymentGateway)
        vpcReq.Method = "POST"
        vpcReq.ContentLength = PostUrl.Length
        vpcReq.ContentType = "application/x-www-form-urlencoded"
        ' Index 0 holds the status ("OK", "FAIL" or "Fail") and index 1 holds the receipt text or
        ' the error text. The completion handler tests only for "OK".
        Dim myAnswer(1) As String 'Status, Message

        Try
            Dim create As StreamWriter = New StreamWriter(vpcReq.GetRequestStream)
            create.Write(PostUrl)
            create.Close()
            create.Dispose()
            create = Nothing

            vpcRsp = vpcReq.GetResponse()
        Catch ex As WebException
            ' Closing the error response frees its connection. A transport failure then returns
            ' FAIL with the exception text and no parsing is attempted.
            If ex.Response IsNot Nothing Then ex.Response.Close()
            myAnswer(0) = "FAIL"
            myAnswer(1) = ex.Message
            e.Result = myAnswer
            Exit Sub
        End Try
        Dim Answer As Stream = vpcRsp.GetResponseStream
        Dim reader As StreamReader = New StreamReader(Answer, System.Text.Encoding.ASCII)
        Dim Response As String = reader.ReadToEnd
        vpcRsp.Close()
        reader = Nothing

        ' Only '+' and "%3A" are decoded, so "vpc_Message=Approved+by+bank" reads "Approved by
        ' bank" and "12%3A30" reads "12:30". Other percent-escapes stay as they are.
        Response = Response.Replace("+", " ").Replace("%3A", ":")

        Dim mySplits() As String = Response.Split("&")
        Dim k As Integer
        Dim AnswerCode As String = "" 'Master Card Code
        Dim AnswerMessage As String = "" 'Bank Message
        ' The receipt text starts with the operator's name and the local date and time. Card type,
        ' receipt number and transaction number are appended in whatever order those fields arrive
        ' in the reply.
        Dim ReceiptMessage As String = "ANZ Online Payment - Received By: " & tabsFullName & ", Date: " & Today.ToString("dd/MM/yyyy") & ", Time: " & Now.ToString("HH:mm")

        For k = 0 To mySplits.GetUpperBound(0)

            ' Each pair is split on '='. Index 0 is the field name and index 1 is its value.
            Dim mySplit() As String = mySplits(k).Split("=")

            If mySplit(0) = "vpc_TxnResponseCode" Then
                AnswerCode = mySplit(1)
            ElseIf mySplit(0) = "vpc_Message" Then
                AnswerMessage = mySplit(1)
            ElseIf mySplit(0) = "vpc_Card" Then
                ' Card codes not listed here add nothing to the receipt.
                Select Case mySplit(1)
                    Case "AE"
                        ReceiptMessage &= ", Card Type: American Express"
                    Case "BC"
                        ReceiptMessage &= ", Card Type: Bank Card"
                    Case "MC"
                        ReceiptMessage &= ", Card Type: Master Card"
                    Case "VC"
                        ReceiptMessage &= ", Card Type: Visa"
                End Select
            ElseIf mySplit(0) = "vpc_ReceiptNo" Then
                ReceiptMessage &= ", ANZ Receipt No: " & mySplit(1)
            ElseIf mySplit(0) = "vpc_TransactionNo" Then
                ReceiptMessage &= ", ANZ Transaction No: " & mySplit(1)
            End If

        Next

        ' A code of "0" is the only success. Any other value, including an empty code when the
        ' field never arrived, gives a failure.
        Select Case AnswerCode
            Case "0"
                myAnswer(0) = "OK"
                myAnswer(1) = ReceiptMessage
            Case Else
                myAnswer(0) = "Fail"
                Select Case AnswerCode
                    Case "1"
                        myAnswer(1) = "The transaction could not be processed!"
                    Case "2"
                        myAnswer(1) = "The transaction has been declined!"
                    Case "3"
                        myAnswer(1) = "The response was received from the card's server!"
                    Case "4"
                        myAnswer(1) = "The credit card has expired!"
                    Case "5"
                        myAnswer(1) = "There is insufficient credit on this card to process!"
                    Case "7"
                        myAnswer(1) = "The card number or expiry date cannot be verified!"
                End Select
                ' An unlisted code such as "6", or a missing code, leaves index 1 empty, so the
                ' message is just a line break followed by the bank's own text.
                myAnswer(1) &= vbCr & "Bank Response: " & AnswerMessage
        End Select

        e.Result = myAnswer

    End Sub

    ''' <summary>
    ''' Runs on the UI thread after the worker returns. Either failure spelling falls to the Else
    ''' branch.
    ''' </summary>
    Private Sub anzEGate_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles anzEGate.RunWorkerCompleted

        Dim myAnswer() As String = e.Result
        frmMain.stopProgressBar()
        If myAnswer(0) = "OK" Then
            MsgBox("Credit card payment was accepted!", vbInformation)
            rbPaid.Checked = True
            txtCardNumber.Text = ""
            txtCardExpiry.Text = ""
            labConPaymentStatus.Text = "Paid"

            ' The receipt text is added to any existing payment comments with a space between
            ' them, so earlier notes are kept.
            If txtPaymentComments.Text <> "" Then
                txtPaymentComments.Text = txtPaymentComments.Text & " " & myAnswer(1)
            Else
                txtPaymentComments.Text = myAnswer(1)
            End If

            ' The transaction is recorded as type 0 (Payment) for the nett fare before saveBooking
            ' runs. That way the booking is saved with the paid status and the receipt comments
            ' already in place.
            saveTransaction(0, txtNett.Text)
            saveBooking()

        Else
            MsgBox(myAnswer(1), vbExclamation)
            ' Re-enabling the card group lets the operator correct the details and try again.
            groupCreditCard.Enabled = True
            txtCardNumber.Focus()
        End If

        Cursor = Cursors.Default

    End Sub

    Private Sub loadHistory(ByVal historyLine As String)

        'function loads the passed historyLine which has been tokenised for database storage with pipes.

        If historyLine = "" Then Exit Sub

        Dim historyArray() As String = historyLine.Split("|")
        Dim loadCtr As Integer = 0
        Dim lvItem As ListViewItem

        ' Each history row uses four consecutive fields. For example, "a|b|c|d|e|f|g|h" gives two
        ' rows whose first columns are "a" and "e".
        For loadCtr = 0 To historyArray.GetUpperBound(0) Step 4

            lvItem = lvHistory.Items.Add(historyArray(loadCtr))
            lvItem.SubItems.Add(historyArray(loadCtr + 1))
            lvItem.SubItems.Add(historyArray(loadCtr + 2))
            lvItem.SubItems.Add(historyArray(loadCtr + 3))

        Next

    End Sub
    Private Sub loadTransactions(ByVal transactionLine As String)

        'function loads the passed transactionLine which has been tokenised for database storage with pipes.

        If transactionLine = "" Then Exit Sub

        Dim paymentArray() As String = transactionLine.Split("|")
        Dim loadCtr As Integer = 0
        Dim lvItem As ListViewItem

        ' Each transaction row uses five fields: date, time, type code, amount and name. These are
        ' the same columns saveTransaction adds.
        For loadCtr = 0 To paymentArray.GetUpperBound(0) Step 5

            lvItem = lvTransactions.Items.Add(paymentArray(loadCtr))
            lvItem.SubItems.Add(paymentArray(loadCtr + 1))

            Select Case paymentArray(loadCtr + 2)
                Case "0"
                    lvItem.SubItems.Add("Payment")
                Case "1"
                    lvItem.SubItems.Add("Upgrade")
                Case "2"
                    lvItem.SubItems.Add("Refund")
                Case "3"
                    lvItem.SubItems.Add("End of Month")
                    ' A type-3 record marks the booking as processed. It shows the first field of
                    ' that record in the status label, in blue.
                    labConPaymentStatus.Text = "Processed " & paymentArray(loadCtr)
                    labConPaymentStatus.ForeColor = Color.Blue
            End Select

            ' The stored amount has no currency sign; the '$' is added only for display.
            lvItem.SubItems.Add("$" & paymentArray(loadCtr + 3))
            lvItem.SubItems.Add(paymentArray(loadCtr + 4))

        Next

        ' More than one transaction row turns the fare amount red.
        If lvTransactions.Items.Count > 1 Then
            labConFareAmount.ForeColor = Color.Red
        End If

    End Sub
    Private Sub saveTransaction(ByVal paymentType As Integer, ByVal paymentAmount As String)

        '		frmReservation		saveTransaction

        Dim myWeb As New Web
        myWeb.Action = "ReservationUtils"
        ' The booking number, the numeric type (0 payment, 1 upgrade, 2 refund) and the amount
        ' text are sent as query arguments to the ReservationUtils action.
        myWeb.ExtraArgs = "&SubAction=PayTransaction&BookingNumber=" & labNumber.Text & "&PaymentType=" & paymentType.ToString & "&PaymentAmount=" & paymentAmount
        myWeb.ConnectToWebServer()

        ' A server failure is only shown to the operator. The local row below is still added
        ' either way.
        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, vbExclamation)
        End If

        Dim LVItem As ListViewItem = Nothing
        ' The local row uses the current date, time and operator name rather than values from the
        ' server. This keeps the list in step without reloading it.
        LVItem = lvTransactions.Items.Add(Today.ToString("dd/MM/yyyy"))

        LVItem.SubItems.Add(Now.ToString("HH:mm"))

        ' Only types 0 to 2 get a label here. Any other type leaves the type column out, which
        ' shifts the amount and name one column left.
        Select Case paymentType
            Case 0
                LVItem.SubItems.Add("Payment")
            Case 1
                LVItem.SubItems.Add("Upgrade")
            Case 2
                LVItem.SubItems.Add("Refund")
        End Select

        LVItem.SubItems.Add("$" & paymentAmount)
        LVItem.SubItems.Add(tabsFullName)

        myWeb = Nothing

    End Sub

    Private Sub cmdTimer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTimer.Click

        frmDRADETOTimetabler.MdiParent = frmMain
        frmDRADETOTimetabler.Show()
        frmDRADETOTimetabler.BringToFront()

        ' The journey type decides which leg's date, time and suburb go to the timetable form
        ' first, and which terminal list is passed.
        Select Case myJourneyType

            Case JourneyType.JalnoniaConnectSingleAirport

                frmDRADETOTimetabler.bookingSingle(txtTravelDate1.Text, txtFlightTime1.Text, comSuburb1.Text)

            Case JourneyType.JalnoniaConnectSingleGoldCoast

                frmDRADETOTimetabler.bookingGoldCoast(txtTravelDate1.Text, txtFlightTime1.Text, comSuburb1.Text, comTerminal1.SelectedIndex)

            Case JourneyType.JalnoniaConnectReturnGoldCoast

                ' For a Gold Coast return, the second leg's fields come first and the first leg's
                ' terminal is used.
                frmDRADETOTimetabler.bookingReturn(txtTravelDate2.Text, txtFlightTime2.Text, comSuburb2.Text, txtTravelDate1.Text, txtFlightTime1.Text, comSuburb1.Text, comTerminal1.SelectedIndex)

            Case JourneyType.JalnoniaConnectReturnAirport, JourneyType.SmartPass3Day, JourneyType.SmartPass5Day, JourneyType.SmartPass7Day, JourneyType.SmartPass10Day, JourneyType.SmartPass14Day, JourneyType.FunPass3Day, JourneyType.FunPass5Day, JourneyType.FunPass7Day, JourneyType.FunPass10Day, JourneyType.FunPass14Day

                ' Airport returns and all the pass types send the first leg first and use the
                ' second leg's terminal.
                frmDRADETOTimetabler.bookingReturn(txtTravelDate1.Text, txtFlightTime1.Text, comSuburb1.Text, txtTravelDate2.Text, txtFlightTime2.Text, comSuburb2.Text, comTerminal2.SelectedIndex)

        End Select

    End Sub

    Private Sub comMethod_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comMethod.SelectedIndexChanged

        ' Each of these edit handlers only sets needsSaving, so that pending changes are known to
        ' exist.
        needsSaving = True

    End Sub

    Private Sub txtPassengerComments_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPassengerComments.KeyPress

        needsSaving = True

    End Sub

    Private Sub txtPaymentComments_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPaymentComments.KeyPress

        needsSaving = True

    End Sub

    Private Sub txtCancellationComments_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCancellationComments.KeyPress

        needsSaving = True

    End Sub

    Private Sub txtEmail_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEmail.KeyPress

        needsSaving = True

    End Sub

    Private Sub txtFlightNumber_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFlightNumber2.KeyPress, txtFlightNumber1.KeyPress

        needsSaving = True

    End Sub

    Private Sub comSuburb2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comSuburb2.SelectedIndexChanged

        needsSaving = True

        ' When the return address is independent of the first one, a new return suburb can change
        ' the price, so fares are fetched again.
        If chkUseSameAddress.Checked = False Then
            retrieveFares()
        End If

    End Sub

    ''' <summary>
    ''' Selects the Other option and disables the action buttons and every group on the form,
    ''' including card entry, so the booking is shown read-only. Nothing in these handlers enables
    ''' them again.
    ''' </summary>
    Private Sub oldService()

        rbOther.Enabled = True
        rbOther.Checked = True

        cmdOK.Enabled = False
        cmdEmailConfirmation.Enabled = False
        cmdInvoice.Enabled = False
        cmdEmail.Enabled = False

        GroupBox1.Enabled = False
        GroupBox2.Enabled = False
        GroupBox4.Enabled = False
        GroupBox5.Enabled = False
        GroupBox6.Enabled = False
        GroupBox7.Enabled = False
        GroupBox8.Enabled = False
        GroupBox9.Enabled = False
        GroupBox10.Enabled = False
        GroupBox11.Enabled = False
        GroupBox12.Enabled = False
        GroupBox13.Enabled = False
        GroupBox14.Enabled = False
        GroupReturn.Enabled = False
        GroupReturnAddress.Enabled = False
        groupCreditCard.Enabled = False

    End Sub

    Private Sub txtTransactionAmount_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTransactionAmount.LostFocus

        formatMoney(txtTransactionAmount)

    End Sub

    Private Sub cmdTransactionPay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdTransactionPay.Click

        '		frmReservation		cmdTransactionPay		Click()

        formatMoney(txtTransactionAmount)

        ' The amount is formatted before processPayment runs. The booking is then flagged and
        ' saved straight away.
        processPayment()

        needsSaving = True

        saveBooking()

    End Sub

    Private Sub cmdTransactionRefund_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdRefund.Click

        formatMoney(txtRefundAmount)

        ' The check runs after formatMoney, so a blank field or a zero value that formats to
        ' "0.00" is rejected.
        If txtRefundAmount.Text = "" Or txtRefundAmount.Text = "0.00" Then

            MsgBox("A refund amount has not been entered!", vbExclamation)

            txtRefundAmount.Focus()

        Else
            ' A refund is recorded as type 2 and only flags the booking as needing a save;
            ' saveBooking is not called here.
            saveTransaction(2, txtRefundAmount.Text)
            needsSaving = True

        End If
    End Sub

    Private Sub PrintDocument2_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument2.BeginPrint

        ' Every print run is forced to portrait, whatever settings were used before.
        PrintDocument2.DefaultPageSettings.Landscape = False

    End Sub

    Public Sub printBooking()

        ' When the training database is in use, no print dialog is shown and nothing is printed.
        If tabsTrainingDatabase = True Then
            MsgBox("Documents are not processed from the training database", vbInformation)
            Exit Sub
        End If

        ' The dialog starts from the document's current printer settings. Page ranges, selection
        ' and print-to-file are turned off so that the whole booking is printed.
        PrintDialog2.PrinterSettings = PrintDocument2.PrinterSettings
        PrintDialog2.AllowCurrentPage = False
        PrintDialog2.AllowPrintToFile = False
        PrintDialog2.AllowSelection = False
        PrintDialog2.AllowSomePages = False

        If PrintDialog2.ShowDialog = Windows.Forms.DialogResult.OK Then

            Cursor = Cursors.WaitCursor

            ' The printer chosen in the dialog is copied back to the document, and the wait cursor
            ' stays on until Print returns.
            PrintDocument2.PrinterSettings = PrintDialog2.PrinterSettings
            PrintDocument2.Print()

            Cursor = Cursors.Default

        End If

    End Sub


End Class
