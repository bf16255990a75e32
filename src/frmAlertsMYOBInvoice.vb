''' <summary>
''' Loads the invoice details for the current alert from the web server into the form, then on OK
''' saves them to MYOB on a background worker and reports success back to the server. Load fills
''' myobID and the text boxes. cmdOK_Click packs the fields into an array for thread, whose DoWork
''' creates the customer if needed and then saves the invoice unless it already exists.
''' RunWorkerCompleted runs after the worker finishes, notifies the server using myobID only on
''' success, and closes the form with OK.
''' </summary>
Public Class frmAlertsMYOBInvoice

    Private myobID As String

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click

        Me.Close()

    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click

        ' An empty myobID means Load got no invoice details, so there is nothing to save.
        If myobID = "" Then Exit Sub

        ' The buttons stay disabled until RunWorkerCompleted, which prevents starting the busy
        ' worker a second time.
        cmdOK.Enabled = False
        cmdCancel.Enabled = False
        Me.Cursor = Cursors.WaitCursor

        frmMain.startProgressBar("Saving invoice to MYOB. Please wait...")

        ' Dim args(11) holds twelve values, indices 0 to 11, and their order must match the reads
        ' in thread_DoWork.
        Dim args(11) As String
        args(0) = txtName.Text
        args(1) = txtAddress.Text
        args(2) = txtSuburb.Text
        args(3) = txtState.Text
        args(4) = txtPostcode.Text
        args(5) = txtInvoiceNumber.Text
        args(6) = txtPurchaseOrder.Text
        args(7) = txtDescription.Text
        args(8) = txtNettAmount.Text
        args(9) = txtGST.Text
        args(10) = txtTotalAmount.Text
        args(11) = txtInvoiceDate.Text

        thread.RunWorkerAsync(args)

    End Sub

    Private Sub frmAlertsMYOBInvoice_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        myobID = ""
        txtName.Text = ""
        txtAddress.Text = ""
        txtSuburb.Text = ""
        txtState.Text = ""
        txtPostcode.Text = ""
        txtInvoiceNumber.Text = ""
        txtPurchaseOrder.Text = ""
        txtNettAmount.Text = ""
        txtGST.Text = ""
        txtDescription.Text = ""
        txtInvoiceDate.Text = ""

        Dim web As New Web
        web.Action = "MYOB"
        web.ExtraArgs = "&SubAction=InvoiceDetails&AlertID=" & General.remoteID
        web.ConnectToWebServer()

        If web.result Then
            ' Index 0 of the line-feed-split reply is the MYOB ID and 1 to 12 are the fields, so a
            ' reply with fewer than thirteen lines raises IndexOutOfRangeException.
            Dim results() As String = web.serverMessage.Split(vbLf)
            myobID = results(0)
            txtName.Text = results(1)
            txtAddress.Text = results(2)
            txtSuburb.Text = results(3)
            txtState.Text = results(4)
            txtPostcode.Text = results(5)
            ' Purchase order comes before invoice number in the reply, the reverse of their order
            ' in args.
            txtPurchaseOrder.Text = results(6)
            txtInvoiceNumber.Text = results(7)
            txtDescription.Text = results(8)
            ' Amounts are shown with two decimals, so "12.5" becomes "12.50".
            txtNettAmount.Text = CDbl(results(9)).ToString("0.00")
            txtGST.Text = CDbl(results(10)).ToString("0.00")
            txtTotalAmount.Text = CDbl(results(11)).ToString("0.00")
            txtInvoiceDate.Text = results(12)
        Else
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
        End If

        web = Nothing

    End Sub

    Private Sub thread_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork
        Dim args() As String = e.Argument
        Dim result As Boolean = False
        Dim myob As New MYOB

        Try
        If myob.ConnectionStatus Then

            myob.CustomerName = args(0)
            myob.CustomerAddress = args(1)
            myob.CustomerSuburb = args(2)
            myob.CustomerState = args(3)
            myob.CustomerPostcode = args(4)
            ' args(5) holds the invoice number from txtInvoiceNumber.
            myob.ReservationNumber = args(5)
            myob.PurchaseOrder = args(6)
            myob.InvoiceDescription = args(7)
            myob.NettTotal = args(8)
            myob.GST = args(9)
            myob.InvoiceTotal = args(10)
            myob.InvoiceDate = args(11)

            ' If saving a new customer fails, myob is set to Nothing so Finally does not close it
            ' again, and the unset e.Result reads as False.
            If Not myob.customerExists() Then
                result = myob.saveCustomer()
                If Not result Then
                    myob.CloseConnection()
                    myob = Nothing
                    Exit Sub
                End If
            End If

            ' An invoice already in MYOB counts as success, so a retry does not save it twice.
            If myob.invoiceExists() Then
                result = True
            Else
                result = myob.saveInvoice("41117")
            End If
        End If
        Finally
            If myob IsNot Nothing Then myob.CloseConnection()
        End Try

        myob = Nothing

        e.Result = result
    End Sub

    Private Sub thread_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted

        ' An exception in DoWork and a False result both count as failure, leaving the form open
        ' with its buttons enabled for another try.
        Dim result As Boolean = e.Error Is Nothing AndAlso CBool(e.Result)

        If result Then
            Dim web As New Web
            web.Action = "MYOB"
            web.ExtraArgs = "&SubAction=InvoiceUploaded&MYOBID=" & myobID
            web.ConnectToWebServer()
        End If

        cmdOK.Enabled = True
        cmdCancel.Enabled = True

        frmMain.stopProgressBar()
        Me.Cursor = Cursors.Default

        If result Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

End Class
