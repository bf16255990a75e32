Public Class frmTicketBookInvoice

    ' The invoice that generateInvoice prints and uploads, kept for PrintPage and the MYOB worker.
    Private invNumber As String
    Private invTotal As Double
    Private invGST As Double

    ''' <summary>
    ''' Set when OK is clicked, while chkMYOB can still be read as shown: False when the box was
    ''' shown and ticked. The box is hidden for a sale picked from the monthly list, which is then
    ''' always sent; MYOB itself skips an invoice it already holds.
    ''' </summary>
    Private sendToMYOB As Boolean

    ''' <summary>
    ''' The invoice handed to the MYOB worker, in the order myob_DoWork reads it; recorded online
    ''' when the worker completes.
    ''' </summary>
    Private myobArgs() As String

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' Check the invoice name has been entered
        If txtName.Text.Trim = "" Then
            MsgBox("An invoice name has not been entered!", MsgBoxStyle.Exclamation)
            txtName.Focus()
            Exit Sub
        End If

        If txtDescription.Text.Trim = "" Then
            MsgBox("An invoice description has not been entered!", MsgBoxStyle.Exclamation)
            txtDescription.Focus()
            Exit Sub
        End If

        sendToMYOB = Not (chkMYOB.Visible AndAlso chkMYOB.Checked)

        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Sub frmTicketBookInvoice_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Clear all the details
        txtName.Text = ""
        txtAddress.Text = ""
        txtSuburb.Text = ""
        txtState.Text = ""
        txtPostcode.Text = ""
        txtDescription.Text = ""
        txtOrderNumber.Text = "N/A"

        ' Connect to the web server and get the contact name details
        Dim web As New Web
        web.Action = "Reservations"
        ' Any "&" in the contact name would start a new query argument, so it is sent as "|"
        ' instead.
        web.ExtraArgs = "&ResAction=TravelAgentInvoice&ContactName=" & remoteID.Replace("&", "|")
        web.ConnectToWebServer()
        If Not web.result Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            ' On failure the fields stay blank, so OK is refused until a name and description are
            ' typed.
            Exit Sub
        End If

        ' Default the contact name
        txtName.Text = remoteID
        
        ' Get the first remote contact
        Dim parts() As String = web.serverMessage.Split(Microsoft.VisualBasic.vbLf)
        web = Nothing ' Trash the web instance

        ' Get the various parts
        txtAddress.Text = parts(0)
        txtSuburb.Text = parts(1)
        txtState.Text = parts(2)
        txtPostcode.Text = parts(3)
        ' If the name line is blank, remoteID stays as the name.
        If parts(4) <> "" Then txtName.Text = parts(4)
        Dim suburbs() As String = parts(5).Split("|")
        Dim states() As String = parts(6).Split("|")

        ' load the auto complete source code with cities and states
        Dim suburbSource = New AutoCompleteStringCollection()
        suburbSource.AddRange(suburbs)
        Dim stateSource = New AutoCompleteStringCollection()
        stateSource.AddRange(states)

        ' Build up the auto complete for easier entering
        txtSuburb.AutoCompleteCustomSource = suburbSource
        txtState.AutoCompleteCustomSource = stateSource
        suburbSource = Nothing
        stateSource = Nothing

        ' Default the description
        Dim desc As String = ""
        If TypeOf frmMain.ActiveMdiChild Is frmTicketBooks Then
            ' For example, a total of "10" and a type of "Adult" gives "10 x Adult Jalnonia rail
            ' tickets."
            desc = DirectCast(frmMain.ActiveMdiChild, frmTicketBooks).labTotal.Text & " x " & DirectCast(frmMain.ActiveMdiChild, frmTicketBooks).comTicketType.Text
            desc &= " Jalnonia rail tickets."

            ' Show the MYOB check
            chkMYOB.Visible = True

            ' The box starts checked when an invoice has already been generated.
            If frmTicketBooks.invoiceGenerated Then
                chkMYOB.Checked = True
            Else
                chkMYOB.Checked = False
            End If
        Else
            ' Hide the MYOB check
            chkMYOB.Visible = False

            ' Any other active child must be a frmTicketBookMonthly with a row selected, or this
            ' line throws.
            desc = DirectCast(frmMain.ActiveMdiChild, frmTicketBookMonthly).lv.SelectedItems.Item(0).SubItems(6).Text
            desc &= " x " & DirectCast(frmMain.ActiveMdiChild, frmTicketBookMonthly).lv.SelectedItems.Item(0).SubItems(5).Text & " Jalnonia rail tickets."
        End If

        txtDescription.Text = desc


    End Sub

    Private Sub txtPostcode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPostcode.KeyPress

        ' Control keys such as Backspace pass through. All other keys except digits are dropped.
        If Char.IsControl(e.KeyChar) Then Exit Sub

        Select Case e.KeyChar
            Case "0"c To "9"c
            Case Else : e.Handled = True
        End Select

    End Sub

    Private Sub frmReservationInvoice_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        txtName.Focus()
    End Sub

    ''' <summary>
    ''' Called by frmTicketBooks and frmTicketBookMonthly once this dialog has returned OK: prints
    ''' the tax invoice from the details entered, then, unless the user chose not to, uploads it
    ''' to MYOB in the background and records it online. invoiceNumber is the sale number with a
    ''' "T" prefix; amount includes GST. Returns False when nothing was printed.
    ''' </summary>
    Public Function generateInvoice(ByVal invoiceNumber As String, ByVal amount As Double) As Boolean

        If tabsTrainingDatabase = True Then
            MsgBox("Documents are not processed from the training database", MsgBoxStyle.Information)
            Return False
        End If

        invNumber = invoiceNumber
        invTotal = amount
        ' GST is one eleventh of a GST-inclusive price, rounded to cents.
        invGST = Math.Round(amount / 11 * 100) / 100

        PrintDialog1.PrinterSettings = PrintDocument1.PrinterSettings
        PrintDialog1.AllowCurrentPage = False
        PrintDialog1.AllowPrintToFile = False
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowSomePages = False
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then Return False

        frmMain.Cursor = Cursors.WaitCursor
        PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
        PrintDocument1.Print()
        frmMain.Cursor = Cursors.Default

        If sendToMYOB And Not myob.IsBusy Then
            frmMain.startProgressBar("Saving invoice to MYOB. Please wait...")

            ' The order here must match the indexes read in myob_DoWork.
            Dim args(11) As String
            args(0) = txtName.Text.Trim
            args(1) = txtAddress.Text.Trim
            args(2) = txtSuburb.Text.Trim
            args(3) = txtState.Text.Trim
            args(4) = txtPostcode.Text.Trim
            args(5) = invNumber
            args(6) = txtOrderNumber.Text.Trim
            args(7) = txtDescription.Text.Replace(vbNewLine, " ").Trim
            args(8) = (invTotal - invGST).ToString
            args(9) = invGST.ToString
            args(10) = invTotal.ToString
            args(11) = Now.ToString("dd/MM/yyyy")

            myobArgs = args
            myob.RunWorkerAsync(args)
        End If

        Return True

    End Function

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' The layout below assumes portrait A4 proportions.
        PrintDocument1.DefaultPageSettings.Landscape = False
    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

        ' Positions are in A4 millimetres, scaled from the paper size in hundredths of an inch to
        ' points: Mono's printer pages place text in points whatever the page unit.
        e.Graphics.PageUnit = GraphicsUnit.Point
        Dim mmX As Single
        Dim mmY As Single
        With PrintDocument1.DefaultPageSettings.PaperSize
            mmX = .Width * 0.72F / 210
            mmY = .Height * 0.72F / 297
        End With

        Dim f10 As New Font("Arial", 10, FontStyle.Regular, GraphicsUnit.Point)
        Dim f10b As New Font("Arial", 10, FontStyle.Bold, GraphicsUnit.Point)
        Dim f16 As New Font("Arial", 16, FontStyle.Bold, GraphicsUnit.Point)

        e.Graphics.DrawString("Tax Invoice", f16, Brushes.Black, 78 * mmX, 25 * mmY)

        e.Graphics.DrawString("Bill To:", f10, Brushes.Black, 30 * mmX, 45 * mmY)
        e.Graphics.DrawString(txtName.Text.Trim, f10b, Brushes.Black, 30 * mmX, 51 * mmY)
        e.Graphics.DrawString(txtAddress.Text.Trim, f10b, Brushes.Black, 30 * mmX, 56 * mmY)
        e.Graphics.DrawString(txtSuburb.Text.Trim & " " & txtState.Text.Trim, f10b, Brushes.Black, 30 * mmX, 61 * mmY)
        e.Graphics.DrawString(txtPostcode.Text.Trim, f10b, Brushes.Black, 30 * mmX, 66 * mmY)

        e.Graphics.DrawString("Invoice#:", f10b, Brushes.Black, 120 * mmX, 45 * mmY)
        e.Graphics.DrawString("Date:", f10b, Brushes.Black, 120 * mmX, 50 * mmY)
        e.Graphics.DrawString("Order#:", f10b, Brushes.Black, 120 * mmX, 55 * mmY)
        e.Graphics.DrawString(invNumber, f10, Brushes.Black, 145 * mmX, 45 * mmY)
        e.Graphics.DrawString(Now.ToString("dd/MM/yyyy"), f10, Brushes.Black, 145 * mmX, 50 * mmY)
        e.Graphics.DrawString(txtOrderNumber.Text.Trim, f10, Brushes.Black, 145 * mmX, 55 * mmY)

        ' The description wraps inside its box.
        e.Graphics.DrawRectangle(Pens.Black, 26 * mmX, 80 * mmY, 145 * mmX, 29 * mmY)
        e.Graphics.DrawString(txtDescription.Text.Trim, f10, Brushes.Black, New RectangleF(28 * mmX, 82 * mmY, 141 * mmX, 25 * mmY))

        e.Graphics.DrawRectangle(Pens.Black, 120 * mmX, 109 * mmY, 51 * mmX, 20 * mmY)
        e.Graphics.DrawString("Amount:", f10, Brushes.Black, 122 * mmX, 111 * mmY)
        e.Graphics.DrawString("GST:", f10, Brushes.Black, 122 * mmX, 117 * mmY)
        e.Graphics.DrawString("Total inc GST:", f10b, Brushes.Black, 122 * mmX, 123 * mmY)
        e.Graphics.DrawString("$ " & (invTotal - invGST).ToString("0.00"), f10, Brushes.Black, 153 * mmX, 111 * mmY)
        e.Graphics.DrawString("$ " & invGST.ToString("0.00"), f10, Brushes.Black, 153 * mmX, 117 * mmY)
        e.Graphics.DrawString("$ " & invTotal.ToString("0.00"), f10b, Brushes.Black, 153 * mmX, 123 * mmY)

        f10.Dispose()
        f10b.Dispose()
        f16.Dispose()

        e.HasMorePages = False

    End Sub

    ''' <summary>
    ''' Runs on the worker thread, so it reads only e.Argument, never the controls.
    ''' </summary>
    Private Sub myob_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles myob.DoWork
        Dim args() As String = CType(e.Argument, String())
        Dim result As Boolean = False
        Dim dataUpload As New MYOB

        If dataUpload.ConnectionStatus Then

            dataUpload.CustomerName = args(0)
            dataUpload.CustomerAddress = args(1)
            dataUpload.CustomerSuburb = args(2)
            dataUpload.CustomerState = args(3)
            dataUpload.CustomerPostcode = args(4)
            dataUpload.ReservationNumber = args(5)
            dataUpload.PurchaseOrder = args(6)
            dataUpload.InvoiceDescription = args(7)
            dataUpload.NettTotal = CDbl(args(8))
            dataUpload.GST = CDbl(args(9))
            dataUpload.InvoiceTotal = CDbl(args(10))
            dataUpload.InvoiceDate = args(11)

            result = True
            If Not dataUpload.customerExists() Then result = dataUpload.saveCustomer()

            ' An invoice MYOB already holds counts as uploaded, so none is made twice.
            If result Then
                If Not dataUpload.invoiceExists() Then result = dataUpload.saveInvoice("41117")
            End If

        End If

        dataUpload.CloseConnection()
        dataUpload = Nothing

        e.Result = result
    End Sub

    ''' <summary>
    ''' Records the invoice online whatever the upload outcome; only the Uploaded flag differs.
    ''' </summary>
    Private Sub myob_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles myob.RunWorkerCompleted

        Dim uploaded As Boolean = False
        If e.Error Is Nothing Then uploaded = CType(e.Result, Boolean)

        ' Built from what was uploaded, as the dialog may have been opened again meanwhile.
        Dim a() As String = myobArgs
        Dim p As New Web
        p.Action = "MYOB"
        p.ExtraArgs = "&SubAction=NewInvoice&Name=" & a(0).Replace("&", "|") & _
            "&Address=" & a(1).Replace("&", "|") & _
            "&Suburb=" & a(2).Replace("&", "|") & _
            "&State=" & a(3) & _
            "&Postcode=" & a(4) & _
            "&Order=" & a(6) & _
            "&Description=" & a(7).Replace("&", "|") & _
            "&Number=" & a(5) & _
            "&Date=" & a(11) & _
            "&FullTotal=" & a(10) & _
            "&FullTotalLessGST=" & a(8) & _
            "&Commission=0" & _
            "&Subtotal=" & a(8) & _
            "&GST=" & a(9) & _
            "&InvoiceTotal=" & a(10) & _
            "&Uploaded=" & uploaded.ToString
        p.ConnectToWebServer()

        If p.result = False Then MsgBox(p.serverMessage, MsgBoxStyle.Exclamation)
        p = Nothing

        frmMain.stopProgressBar()

    End Sub
End Class
