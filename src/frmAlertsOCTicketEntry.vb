''' <summary>
''' Fetches one ticket book's details from the web server when the form opens, shows three of them
''' on labels, and prints them as a one-page portrait job sheet when OK is pressed. The load handler
''' fills the six fields, and the print-page handler later reads those same fields, so the printout
''' shows whatever loading left in them, including Nothing after a failed request. OK refuses to
''' print from the training database, asks for a printer, prints, then closes with DialogResult OK.
''' </summary>
Public Class frmAlertsOCTicketEntry

    Dim tbID As String
    Dim contactName As String
    Dim bookType As String
    Dim totalTickets As String
    Dim sellerName As String
    Dim ticketerName As String

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The server reply is split on newlines and read by position as contact name, book type code,
    ''' ticket count, seller and ticketer, so it needs at least five lines for the indexing below.
    ''' </summary>
    Private Sub frmAlertsOCTicketEntry_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' tbID is captured once here and printed later as the ticket book sale identifier.
        tbID = remoteID

        Dim webConn As New Web
        webConn.Action = "TicketBooks"
        webConn.ExtraArgs = "&SubAction=JobSheet&TBID=" & tbID
        webConn.ConnectToWebServer()

        ' On failure only the server message is shown; every field stays Nothing and the labels
        ' keep their designer text.
        If webConn.result = False Then
            MsgBox(webConn.serverMessage, MsgBoxStyle.Exclamation)
        Else

            Dim msgArr() = webConn.serverMessage.Split(vbLf)
            contactName = msgArr(0)

            ' Codes other than 0, 1 and 2 leave bookType unset, so both the type label and the
            ' printed type come out blank.
            Select Case msgArr(1)
                Case "0" : bookType = "CBD"
                Case "1" : bookType = "Gold Coast"
                Case "2" : bookType = "Zone 1"
            End Select
            totalTickets = msgArr(2)
            sellerName = msgArr(3)
            ticketerName = msgArr(4)

            labNumber.Text = totalTickets
            labType.Text = bookType
            labOriginator.Text = sellerName

        End If

        webConn = Nothing

    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click

        If tabsTrainingDatabase = True Then
            MsgBox("Documents are not processed from the training database", MsgBoxStyle.Information)
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        ' Seeding the dialog from the document and copying the settings back afterwards carries
        ' the user's printer choice into the print job.
        PrintDialog1.PrinterSettings = PrintDocument1.PrinterSettings
        PrintDialog1.AllowCurrentPage = False
        PrintDialog1.AllowPrintToFile = False
        PrintDialog1.AllowSelection = False
        PrintDialog1.AllowSomePages = False
        ' Cancelling restores the cursor and returns with the form still open and DialogResult
        ' unset.
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.Cancel Then Me.Cursor = Cursors.Default : Exit Sub
        PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
        PrintDocument1.Print()

        Me.Cursor = Cursors.Default

        Me.DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()

    End Sub

    ''' <summary>
    ''' Runs before the first page, so the paper width and height read in PrintPage are the portrait
    ''' ones that the 210 by 297 grid assumes.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint

        'Must be portrait 

        PrintDocument1.DefaultPageSettings.Landscape = False

    End Sub

    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

        Dim currentX As Single
        Dim currentY As Single

        ' Turns an A4 millimetre grid into page units, since PaperSize is in hundredths of an
        ' inch: a width of 827 gives about 3.94 units per mm, so 70 * 3.94 ≈ 276, which is 70 mm
        ' from the left edge.
        With PrintDocument1.DefaultPageSettings.PaperSize
            currentX = (.Width / 210)
            currentY = (.Height / 297)
        End With

        Dim prfont As New Font("Arial", 20, FontStyle.Bold, GraphicsUnit.Point)

        e.Graphics.DrawString("Jalnonia Job Sheet", prfont, Brushes.Black, 70 * currentX, 21 * currentY)

        prfont.Dispose()
        prfont = New Font("Arial", 12, FontStyle.Regular, GraphicsUnit.Point)

        e.Graphics.DrawString("Due to the sale of Jalnonia ticket books, the following tickets need to be", prfont, Brushes.Black, 27 * currentX, 45 * currentY)
        e.Graphics.DrawString("entered into an OC machine and overwritten with a $0.00 value. Take note of", prfont, Brushes.Black, 27 * currentX, 50 * currentY)
        e.Graphics.DrawString("the number of tickets and the type of tickets", prfont, Brushes.Black, 27 * currentX, 55 * currentY)

        e.Graphics.DrawString("Number of Tickets:", prfont, Brushes.Black, 40 * currentX, 70 * currentY)
        e.Graphics.DrawString("Ticket Type:", prfont, Brushes.Black, 40 * currentX, 79 * currentY)

        e.Graphics.DrawString("After you have rung up the tickets on the OC machine, sign and date at the", prfont, Brushes.Black, 27 * currentX, 93 * currentY)
        e.Graphics.DrawString("bottom of the page and return the job sheet to the person who's name", prfont, Brushes.Black, 27 * currentX, 98 * currentY)
        e.Graphics.DrawString("appears below.", prfont, Brushes.Black, 27 * currentX, 103 * currentY)

        e.Graphics.DrawString("Return to:", prfont, Brushes.Black, 40 * currentX, 119 * currentY)
        e.Graphics.DrawString("Ticket Book Sale:", prfont, Brushes.Black, 40 * currentX, 128 * currentY)
        e.Graphics.DrawString("Customer:", prfont, Brushes.Black, 40 * currentX, 137 * currentY)

        e.Graphics.DrawString("Signature:________________________________     Date:___________", prfont, Brushes.Black, 27 * currentX, 182 * currentY)

        prfont.Dispose()
        prfont = New Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Point)

        ' Bold values start at 85 mm, to the right of the labels drawn at 40 mm on the same rows.
        e.Graphics.DrawString(totalTickets, prfont, Brushes.Black, 85 * currentX, 70 * currentY)
        e.Graphics.DrawString(bookType, prfont, Brushes.Black, 85 * currentX, 79 * currentY)
        e.Graphics.DrawString(sellerName, prfont, Brushes.Black, 85 * currentX, 119 * currentY)
        e.Graphics.DrawString(tbID, prfont, Brushes.Black, 85 * currentX, 128 * currentY)
        e.Graphics.DrawString(contactName, prfont, Brushes.Black, 85 * currentX, 137 * currentY)

        ' ticketerName sits just below the signature line drawn at 182 mm.
        e.Graphics.DrawString(ticketerName, prfont, Brushes.Black, 55 * currentX, 190 * currentY)

        prfont.Dispose()
        prfont = New Font("Arial", 10, FontStyle.Regular, GraphicsUnit.Point)

        ' The print date, in day/month/year, goes near the bottom right corner.
        e.Graphics.DrawString(Now.ToString("dd/MM/yyyy"), prfont, Brushes.Black, 162 * currentX, 276 * currentY)

        prfont.Dispose()
        prfont = Nothing

        ' The whole sheet fits on a single page.
        e.HasMorePages = False

    End Sub
End Class
