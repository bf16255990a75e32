' Shows one contact as a card, rebuilt by setContact from a newline-separated server reply, and
' produces a CO2 emissions statement for that contact. setContact fills myContact with raw values
' and the labels with display text. The link, edit, attachment and delete handlers, and both
' statement outputs, read those labels and fields back. Each statement path calls checkCO2 first,
' which loads co2Trips and co2Total and leaves the chosen dates in frmDateRange. pdfCo2 and the
' PrintPage handler then draw the same layout from that shared state, one to a PDF file and one to
' a printer.
Imports PdfSharp
Imports PdfSharp.Pdf
Imports PdfSharp.Drawing
' PDFsharp 6 calls the style enum XFontStyleEx; its own XFontStyle, imported above, is another type.
Imports XFontStyle = PdfSharp.Drawing.XFontStyleEx
Imports System.IO

Public Class frmUserCard

    ''' <summary>
    ''' Holds the contact's raw field values as received, so the link and email handlers can use
    ''' them without the doubled ampersands the labels carry.
    ''' </summary>
    Structure contactDetails
        Dim contactName, individual, organisation, department As String
        Dim bAddress1, bAddress2, bSuburb, bState, bCountry, bPostcode As String
        Dim pAddress1, pAddress2, pSuburb, pState, pCountry, pPostcode As String
        Dim phone, mobile, fax As String
        Dim abn As String
        Dim email, webURL As String
        Dim marketCategory, marketSegment As String
    End Structure

    ''' <summary>
    ''' ID of the contact shown on the card; the other open windows match their own contactID
    ''' against it when this contact is deleted or the card closes.
    ''' </summary>
    Public contactID As String
    Dim myContact As contactDetails
    ''' <summary>
    ''' Trip count from the last successful checkCO2 call; both statement outputs multiply it to get
    ''' the CO2 and taxi figures.
    ''' </summary>
    Dim co2Trips As Integer
    ''' <summary>
    ''' Invoiced total from the last successful checkCO2 call, shown as the invoiced amount and
    ''' subtracted from the taxi total to give the saving.
    ''' </summary>
    Dim co2Total As Single

    ''' <summary>
    ''' Clears every label, asks the server for the contact, and rebuilds the card; it is also
    ''' called again after an edit to refresh the card.
    ''' </summary>
    Public Sub setContact(ByVal id As String)

        contactID = id

        ' Labels are blanked first so that a failed server call leaves no values from a previously
        ' shown contact; category and segment show "None" until filled.
        labContact.Text = ""
        labIndividual.Text = ""
        labOrganisation.Text = ""
        labDepartment.Text = ""
        labBA1.Text = ""
        labBA2.Text = ""
        labPA1.Text = ""
        labPA2.Text = ""
        labPhone.Text = ""
        labMobile.Text = ""
        labFax.Text = ""
        labABN.Text = ""
        labClasses.Text = ""
        labWeb.Text = ""
        labEmail.Text = ""
        labCategory.Text = "None"
        labSegment.Text = "None"

        ' A failed call only shows the server's message, so the card stays blank and myContact
        ' keeps whatever it held before.
        Dim webCall As New Web
        webCall.Action = "Contacts"
        webCall.ExtraArgs = "&ContactAction=Show&ContactID=" & id
        webCall.ConnectToWebServer()

        If webCall.result = False Then
            MsgBox(webCall.serverMessage, MsgBoxStyle.Exclamation)
        Else
            Dim cont As String = webCall.serverMessage

            webCall = Nothing

            ' The reply is split on line feeds and read by fixed position: element 0 is never
            ' read, elements 1 to 42 and 55 are, so a reply with 55 or fewer lines makes the
            ' indexing throw.
            Dim c As String() = cont.Split(CChar(Chr(10)))

            ' Convert into a contact datatype
            myContact.contactName = c(1)
            myContact.individual = c(2)
            myContact.organisation = c(3)
            myContact.department = c(4)
            myContact.bAddress1 = c(5)
            myContact.bAddress2 = c(6)
            myContact.bSuburb = c(7)
            myContact.bState = c(8)
            myContact.bCountry = c(9)
            myContact.bPostcode = c(10)
            myContact.pAddress1 = c(11)
            myContact.pAddress2 = c(12)
            myContact.pSuburb = c(13)
            myContact.pState = c(14)
            myContact.pCountry = c(15)
            myContact.pPostcode = c(16)
            myContact.phone = c(17)
            myContact.mobile = c(18)
            myContact.fax = c(19)
            myContact.webURL = c(20)
            myContact.email = c(21)
            myContact.abn = c(22)

            ' A Label treats a single & as a mnemonic prefix, so each & is doubled to show it
            ' literally; the print and PDF code turns "&&" back into "&".
            labContact.Text = c(1).Replace("&", "&&")
            labIndividual.Text = c(2).Replace("&", "&&")
            labOrganisation.Text = c(3).Replace("&", "&&")
            labDepartment.Text = c(4).Replace("&", "&&")

            Dim data As String = c(5)
            If c(6) <> "" Then
                If data = "" Then
                    data = c(6)
                Else
                    data &= ", " & c(6)
                End If
            End If
            labBA1.Text = data.Replace("&", "&&")
            ' Suburb, state, country and postcode are joined the same way, skipping empty parts;
            ' for suburb "A", state "", country "B" and postcode "" the result is "A, B".
            data = c(7)
            If c(8) <> "" Then
                If data = "" Then
                    data = c(8)
                Else
                    data &= ", " & c(8)
                End If
            End If
            If c(9) <> "" Then
                If data = "" Then
                    data = c(9)
                Else
                    data &= ", " & c(9)
                End If
            End If
            If c(10) <> "" Then
                If data = "" Then
                    data = c(10)
                Else
                    data &= ", " & c(10)
                End If
            End If
            ' If both street lines were empty, the locality line moves up into the first label so
            ' the card has no blank first line and labBA2 stays empty.
            If labBA1.Text = "" Then
                labBA1.Text = data.Replace("&", "&&")
            Else
                labBA2.Text = data.Replace("&", "&&")
            End If

            ' The postal address repeats the business layout using elements 11 to 16, filling
            ' labPA1 and labPA2; the statement outputs print these two labels.
            data = c(11)
            If c(12) <> "" Then
                If data = "" Then
                    data = c(12)
                Else
                    data &= ", " & c(12)
                End If
            End If
            labPA1.Text = data.Replace("&", "&&")
            data = c(13)
            If c(14) <> "" Then
                If data = "" Then
                    data = c(14)
                Else
                    data &= ", " & c(14)
                End If
            End If
            If c(15) <> "" Then
                If data = "" Then
                    data = c(15)
                Else
                    data &= ", " & c(15)
                End If
            End If
            If c(16) <> "" Then
                If data = "" Then
                    data = c(16)
                Else
                    data &= ", " & c(16)
                End If
            End If
            If labPA1.Text = "" Then
                labPA1.Text = data.Replace("&", "&&")
            Else
                labPA2.Text = data.Replace("&", "&&")
            End If

            ' Phone, mobile, fax and ABN are shown without & escaping, unlike the name, address,
            ' web and email labels.
            labPhone.Text = c(17)
            labMobile.Text = c(18)
            labFax.Text = c(19)
            labWeb.Text = c(20).Replace("&", "&&")
            labEmail.Text = c(21).Replace("&", "&&")
            labABN.Text = c(22)

            ' Do some work on the classes
            data = ""
            ' comma stays empty until the first class is added, so the list has no leading
            ' separator; with only elements 26 and 33 set to "1" the text is "Ticket Books (CBD),
            ' Travel Agent".
            Dim comma As String = ""
            ' Either of the two flags alone is enough, and both together still give one entry.
            If c(24) = "1" Or c(25) = "1" Then ' 24 or 25 if it's Gold Coast accommodation
                data = "Gold Coast Accommodation"
                comma = ", "
            End If
            If c(26) = "1" Then
                data = data & comma & "Ticket Books (CBD)"
                comma = ", "
            End If
            If c(27) = "1" Then
                data = data & comma & "Ticket Books (Zone1)"
                comma = ", "
            End If
            If c(28) = "1" Then
                data = data & comma & "Ticket Books (Ipswich)"
                comma = ", "
            End If
            If c(29) = "1" Then
                data = data & comma & "Ticket Books (Gold Coast)"
                comma = ", "
            End If
            If c(30) = "1" Then
                data = data & comma & "Ticket Books (Transfers)"
                comma = ", "
            End If
            If c(31) = "1" Then
                data = data & comma & "Limousine Company"
                comma = ", "
            End If
            If c(32) = "1" Then
                data = data & comma & "Limousine Driver"
                comma = ", "
            End If
            If c(33) = "1" Then
                data = data & comma & "Travel Agent"
                comma = ", "
            End If
            If c(34) = "1" Then
                data = data & comma & "External Product"
                comma = ", "
            End If
            If c(35) = "1" Then
                data = data & comma & "Corporate"
                comma = ", "
            End If
            If c(36) = "1" Then
                data = data & comma & "Workers Weekly"
                comma = ", "
            End If
            If c(37) = "1" Then
                data = data & comma & "Affiliate Program"
                comma = ", "
            End If
            ' Only the exact value "1" sets a class, so a contact with no such flags shows "None".
            If data = "" Then data = "None"

            labClasses.Text = data
            ' The journal count, attachment count, category, segment and creation text are copied
            ' straight from the reply without escaping.
            labJournal.Text = "This contact has " & c(39) & " journal entries"
            labAttachments.Text = "This contact has " & c(40) & " attachments"
            labCategory.Text = c(41)
            labSegment.Text = c(42)
            labCreation.Text = "Created: " & c(55)
        End If
    End Sub

    ''' <summary>
    ''' Uses the stored address, not the label text, so an address containing &amp; is passed as
    ''' received; an empty address does nothing.
    ''' </summary>
    Private Sub labEmail_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles labEmail.LinkClicked
        If myContact.email = "" Then Exit Sub
        System.Diagnostics.Process.Start("mailto:" & myContact.email)
    End Sub

    ''' <summary>
    ''' Only web addresses that parse as absolute http or https URIs are opened; anything else is
    ''' ignored without a message.
    ''' </summary>
    Private Sub labWeb_LinkClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles labWeb.LinkClicked
        If myContact.webURL = "" Then Exit Sub
        Dim target As String = myContact.webURL.Trim()
        If Not target.Contains("://") Then target = "http://" & target
        Dim link As Uri = Nothing
        If Not Uri.TryCreate(target, UriKind.Absolute, link) Then Exit Sub
        ' Inputs that already name a different scheme before "://" are dropped here.
        If link.Scheme <> Uri.UriSchemeHttp AndAlso link.Scheme <> Uri.UriSchemeHttps Then Exit Sub
        System.Diagnostics.Process.Start(link.AbsoluteUri)
    End Sub

    ''' <summary>
    ''' remoteID is set before the dialog opens; when the dialog returns OK the card is reloaded
    ''' from the server so it shows the saved values.
    ''' </summary>
    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click

        remoteID = contactID

        frmUserAdd.ShowDialog()

        If frmUserAdd.DialogResult = Windows.Forms.DialogResult.OK Then
            ' Refresh card
            setContact(contactID)
        End If
    End Sub

    Private Sub cmdFiles_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFiles.Click
        ' The related-window loaders receive the label text, which has & doubled, together with
        ' the contact ID.
        loadContactAttachments(labContact.Text, contactID)
    End Sub

    Private Sub cmdKeywords_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKeywords.Click
        loadContactKeywords(labContact.Text, contactID)
    End Sub

    Private Sub cmdNotes_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNotes.Click
        loadContactJournal(labContact.Text, contactID)
    End Sub

    Private Sub cmdAliases_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAliases.Click
        loadContactAliases(labContact.Text, contactID)
    End Sub

    ''' <summary>
    ''' After the user confirms, this marks the contact inactive on the server, removes it from
    ''' buckets, updates or closes every other open window that refers to it, and closes the card.
    ''' </summary>
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Dim msg As DialogResult = MsgBox("Are you sure you wish to mark this contact inactive?" & Chr(13) & _
                                         "This will close the contact card and make the contact unselectable.", MsgBoxStyle.Question + MsgBoxStyle.YesNo)
        ' The message box offers only Yes and No, so any answer other than No continues.
        If msg = Windows.Forms.DialogResult.No Then Exit Sub

        ' Mark the contact as no longer active on the server
        Dim webCall As New Web
        webCall.Action = "Contacts"
        webCall.ExtraArgs = "&ContactAction=Delete&ContactID=" & contactID
        webCall.ConnectToWebServer()

        ' On a server failure nothing local is changed: buckets and the other windows are left as
        ' they were.
        If webCall.result = False Then
            MsgBox(webCall.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Delete contact from buckets
        buckets.DeleteContact(contactID)

        ' Close any open files, keywords, journals or aliases windows that were referencing this contact
        Dim f As Integer
        ' The loop runs from the last index down because closing a form removes it from OpenForms,
        ' and counting down keeps the indexes of forms not yet visited valid.
        For f = My.Application.OpenForms.Count - 1 To 0 Step -1
            ' Detail windows are closed only when they show this contact; search and bucket
            ' windows have its icon removed whatever contact they belong to.
            If TypeOf My.Application.OpenForms.Item(f) Is frmUserFiles Then
                Dim am As frmUserFiles = CType(My.Application.OpenForms.Item(f), frmUserFiles)
                If am.contactID = contactID Then am.Close()
            ElseIf TypeOf My.Application.OpenForms.Item(f) Is frmUserKeywords Then
                Dim am As frmUserKeywords = CType(My.Application.OpenForms.Item(f), frmUserKeywords)
                If am.contactID = contactID Then am.Close()
            ElseIf TypeOf My.Application.OpenForms.Item(f) Is frmUserJournal Then
                Dim am As frmUserJournal = CType(My.Application.OpenForms.Item(f), frmUserJournal)
                If am.contactID = contactID Then am.Close()
            ElseIf TypeOf My.Application.OpenForms.Item(f) Is frmUserAlias Then
                Dim am As frmUserAlias = CType(My.Application.OpenForms.Item(f), frmUserAlias)
                If am.contactID = contactID Then am.Close()
            ElseIf TypeOf My.Application.OpenForms.Item(f) Is frmUserSearchName Then
                Dim am As frmUserSearchName = CType(My.Application.OpenForms.Item(f), frmUserSearchName)
                am.deleteIcon(contactID)
            ElseIf TypeOf My.Application.OpenForms.Item(f) Is frmUserSearchKeyword Then
                Dim am As frmUserSearchKeyword = CType(My.Application.OpenForms.Item(f), frmUserSearchKeyword)
                am.deleteIcon(contactID)
            ElseIf TypeOf My.Application.OpenForms.Item(f) Is frmUserSearchLocality Then
                Dim am As frmUserSearchLocality = CType(My.Application.OpenForms.Item(f), frmUserSearchLocality)
                am.deleteIcon(contactID)
            ElseIf TypeOf My.Application.OpenForms.Item(f) Is frmUserSearchClass Then
                Dim am As frmUserSearchClass = CType(My.Application.OpenForms.Item(f), frmUserSearchClass)
                am.deleteIcon(contactID)
            ElseIf TypeOf My.Application.OpenForms.Item(f) Is frmUserBuckets Then
                Dim am As frmUserBuckets = CType(My.Application.OpenForms.Item(f), frmUserBuckets)
                am.deleteIcon(contactID)
            ElseIf TypeOf My.Application.OpenForms.Item(f) Is frmFaresCommissions Then
                ' The fares windows are given the contact ID so they can drop it as an agent.
                Dim am As frmFaresCommissions = CType(My.Application.OpenForms.Item(f), frmFaresCommissions)
                am.remoteDeleteAgent(contactID)
            ElseIf TypeOf My.Application.OpenForms.Item(f) Is frmFaresCommissionSpecials Then
                Dim am As frmFaresCommissionSpecials = CType(My.Application.OpenForms.Item(f), frmFaresCommissionSpecials)
                am.remoteDeleteAgent(contactID)
            ElseIf TypeOf My.Application.OpenForms.Item(f) Is frmFaresIncentives Then
                Dim am As frmFaresIncentives = CType(My.Application.OpenForms.Item(f), frmFaresIncentives)
                am.remoteDeleteAgent(contactID)
            ElseIf TypeOf My.Application.OpenForms.Item(f) Is frmReservation Then
                ' Reservation and ticket book windows are passed the displayed name, still with &
                ' doubled, rather than the ID.
                Dim am As frmReservation = CType(My.Application.OpenForms.Item(f), frmReservation)
                am.removeRemoteAccommodation(labContact.Text)
                am.removeRemoteTravelAgent(labContact.Text)
                am.removeRemoteAffiliate(labContact.Text)
            ElseIf TypeOf My.Application.OpenForms.Item(f) Is frmTicketBooks Then
                Dim am As frmTicketBooks = CType(My.Application.OpenForms.Item(f), frmTicketBooks)
                am.remoteUpdate(labContact.Text)
            End If
        Next

        ' Close this window
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes the files, keywords, journal and alias windows tied to this contact whenever the card
    ''' closes, including the close at the end of the delete handler.
    ''' </summary>
    Private Sub frmUserCard_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Close any open files, keywords, journals or aliases windows that were referencing this contact
        Dim f As Integer
        ' Counts down for the same reason as the delete loop: each Close shrinks OpenForms.
        For f = My.Application.OpenForms.Count - 1 To 0 Step -1
            If TypeOf My.Application.OpenForms.Item(f) Is frmUserFiles Then
                Dim am As frmUserFiles = CType(My.Application.OpenForms.Item(f), frmUserFiles)
                If am.contactID = contactID Then am.Close()
            ElseIf TypeOf My.Application.OpenForms.Item(f) Is frmUserKeywords Then
                Dim am As frmUserKeywords = CType(My.Application.OpenForms.Item(f), frmUserKeywords)
                If am.contactID = contactID Then am.Close()
            ElseIf TypeOf My.Application.OpenForms.Item(f) Is frmUserJournal Then
                Dim am As frmUserJournal = CType(My.Application.OpenForms.Item(f), frmUserJournal)
                If am.contactID = contactID Then am.Close()
            ElseIf TypeOf My.Application.OpenForms.Item(f) Is frmUserAlias Then
                Dim am As frmUserAlias = CType(My.Application.OpenForms.Item(f), frmUserAlias)
                If am.contactID = contactID Then am.Close()
            End If
        Next
    End Sub

    ''' <summary>
    ''' Opens the CO2 menu directly below the button; the button sits inside GroupBox1, so the
    ''' group's offset is added to get a position relative to the form.
    ''' </summary>
    Private Sub cmdCO2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCO2.Click
        ' Work out where to put the drop-down
        Dim Left As Integer = 0
        Dim Top As Integer = 0

        ' For a button at 10,20 with height 25 inside a group at 100,50, the menu opens at 110,95.
        Left = cmdCO2.Left + GroupBox1.Left
        Top = cmdCO2.Top + GroupBox1.Top + cmdCO2.Height

        cmCO2.Show(Me, Left, Top)
    End Sub

    Private Sub PrintChecklistToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PrintChecklistToolStripMenuItem.Click
        ' Printing is refused when tabsTrainingDatabase is set, before any date range is asked
        ' for.
        If tabsTrainingDatabase Then
            MsgBox("Documents are not processed from the training database", MsgBoxStyle.Information)
            Exit Sub
        End If
        ' checkCO2 must succeed first, because the PrintPage handler draws co2Trips, co2Total and
        ' the date range text it leaves behind.
        If checkCO2() = False Then Exit Sub

        ' The chosen printer settings are copied onto PrintDocument1 before Print, which raises
        ' BeginPrint and then PrintPage while the wait cursor is shown.
        If PrintDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            Me.Cursor = Cursors.WaitCursor
            PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
            PrintDocument1.Print()
            Me.Cursor = Cursors.Default
        End If

    End Sub

    ''' <summary>
    ''' Writes the statement to a PDF at a path the user picks and then opens it with the shell's
    ''' default handler for the file.
    ''' </summary>
    Private Sub PDFChecklistToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PDFChecklistToolStripMenuItem.Click
        If checkCO2() = False Then Exit Sub

        ' The save dialog belongs to frmMain and is shared, so its extension, file name and filter
        ' are reset each time before showing it.
        frmMain.sd.DefaultExt = "*.pdf"
        frmMain.sd.FileName = ""
        frmMain.sd.Filter = "Portable Document Format (*.pdf)|*.pdf"
        If frmMain.sd.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub

        'Delete the file if it exists. 
        Dim fileExists As Boolean = My.Computer.FileSystem.FileExists(frmMain.sd.FileName)
        ' An existing file is deleted first; if that delete throws, the handler stops without
        ' saving or telling the user.
        If fileExists = True Then
            Try
                ' Mono's run-time takes the file for a directory in the overload with UI options.
                My.Computer.FileSystem.DeleteFile(frmMain.sd.FileName)
            Catch ex As Exception
                Exit Sub
            End Try
        End If

        ' pdfCo2 relies on the co2 fields and the frmDateRange dates set by the checkCO2 call
        ' above.
        pdfCo2(frmMain.sd.FileName)

        System.Diagnostics.Process.Start(frmMain.sd.FileName)
    End Sub

    ''' <summary>
    ''' Builds the statement PDF in the temp folder and opens a mail window addressed to the contact
    ''' with that file attached.
    ''' </summary>
    Private Sub EmailCarbonCertificateToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EmailCarbonCertificateToolStripMenuItem.Click
        If checkCO2() = False Then Exit Sub

        ' The check is on the label text, which setContact fills from the same reply field as
        ' myContact.email.
        If labEmail.Text = "" Then
            MsgBox("An email address for this contact has not been entered!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' The temp file name is fixed, so each run replaces the file left by the previous one; a
        ' failed delete stops the handler silently.
        Dim filePath As String = System.IO.Path.GetTempPath()
        Dim fileName As String = filePath & "CO2_Emissions_Statement.pdf"

        ' Delete the file if it exists. 
        Dim fileExists As Boolean = My.Computer.FileSystem.FileExists(fileName)

        If fileExists = True Then
            Try
                My.Computer.FileSystem.DeleteFile(fileName)
            Catch ex As Exception
                Exit Sub
            End Try
        End If

        pdfCo2(fileName)

        ' The attachment path is rebuilt from filePath with the same name as fileName.
        Dim m As New SendFileTo.MAPI
        m.AddAttachment(filePath & "CO2_Emissions_Statement.pdf")
        ' The raw stored address is used, not the label text with any & doubled.
        m.AddRecipientTo(myContact.email)
        ' The mail is shown to the user in a popup rather than sent directly, with an empty body.
        m.SendMailPopup("Jalnonia CO2 Emissions Statement", "")
        m = Nothing
    End Sub
    ''' <summary>
    ''' Asks for a date range, requests the contact's CO2 figures for it, and stores them in
    ''' co2Trips and co2Total; returns False on cancel or a failed call, leaving both fields
    ''' unchanged.
    ''' </summary>
    Private Function checkCO2() As Boolean
        checkCO2 = False

        ' frmDateRange is used as a default instance, so its date text boxes keep their values
        ' after the dialog closes and are read again by both statement outputs.
        If frmDateRange.ShowDialog() = Windows.Forms.DialogResult.Cancel Then
            Exit Function
        End If

        Dim webCall As New Web
        webCall.Action = "Contacts"
        ' The two dates are sent as typed in the text boxes.
        webCall.ExtraArgs = "&ContactAction=CO2&ContactID=" & contactID & "&StartDate=" & frmDateRange.txtTravelDate1.Text & "&EndDate=" & frmDateRange.txtTravelDate2.Text
        webCall.ConnectToWebServer()

        If webCall.result = False Then
            MsgBox(webCall.serverMessage, MsgBoxStyle.Exclamation)
            webCall = Nothing
            Exit Function
        End If

        ' The reply is read as two fields separated by "|": the trip count, then the invoiced
        ' total.
        Dim c As String() = webCall.serverMessage.Split(Char.Parse("|"))
        ' CInt and CSng throw on text they cannot convert, so a non-numeric reply raises an
        ' exception here instead of returning False.
        co2Trips = CInt(c(0))
        co2Total = CSng(c(1))
        webCall = Nothing

        checkCO2 = True
    End Function
    ''' <summary>
    ''' Draws the one-page statement with PDFsharp and saves it to fileName; its text and layout
    ''' match the PrintPage handler.
    ''' </summary>
    Private Sub pdfCo2(ByVal fileName As String)

        ' Every x position is multiplied by InchesConvert and every y position by millimeter, so
        ' layout values such as 21 or 172 are in the same units as the printed version.
        Const millimeter As Single = 2.8282828F
        Const InchesConvert As Single = 2.8285713F

        ' Create a new PDF document
        Dim document As New PdfDocument()

        ' Create an empty page
        Dim pdfFont As New XFont("Arial", 12, XFontStyle.Regular)
        ' The page is set to A4 before the graphics object is made from it.
        Dim page As PdfPage = document.AddPage
        page.Size = PageSize.A4
        ' t is the running vertical position: the address block starts at 60 and each printed line
        ' adds 5.
        Dim t As Single = 60

        ' Write the body of the certificate
        Dim gfx As XGraphics = XGraphics.FromPdfPage(page)

        ' Draw header image
        Dim h As New Rectangle(CInt(10 * InchesConvert), CInt(10 * millimeter), CInt(189 * InchesConvert), CInt(70 * millimeter))
        ' The header box is a System.Drawing.Rectangle, so its scaled edges are rounded to whole
        ' numbers by CInt before the image is drawn.
        gfx.DrawImage(pdfImage(My.Resources.Resource1.CO2Header), h.X, h.Y, h.Width, h.Height)

        ' Empty individual and postal lines are skipped without adding to t, so the block closes
        ' up; with all four lines present t reaches 80 and the date is drawn at 85.
        If labIndividual.Text <> "" Then
            gfx.DrawString(labIndividual.Text.Replace("&&", "&"), pdfFont, XBrushes.Black, 21 * InchesConvert, t * millimeter)
            t += 5
        End If
        gfx.DrawString(labContact.Text.Replace("&&", "&"), pdfFont, XBrushes.Black, 21 * InchesConvert, t * millimeter)
        t += 5
        If labPA1.Text <> "" Then
            gfx.DrawString(labPA1.Text.Replace("&&", "&"), pdfFont, XBrushes.Black, 21 * InchesConvert, t * millimeter)
            t += 5
        End If
        If labPA2.Text <> "" Then
            gfx.DrawString(labPA2.Text.Replace("&&", "&"), pdfFont, XBrushes.Black, 21 * InchesConvert, t * millimeter)
            t += 5
        End If
        ' The extra 5 leaves a gap between the address block and the date.
        t += 5
        gfx.DrawString(Date.Today.ToString("dddd dd MMMM yyyy"), pdfFont, XBrushes.Black, 21 * InchesConvert, t * millimeter)
        t += 15
        pdfFont = New XFont("Arial", 16, XFontStyle.Bold)
        gfx.DrawString("CO2 Emissions Statement", pdfFont, XBrushes.Black, 21 * InchesConvert, t * millimeter)
        t += 15
        pdfFont = New XFont("Arial", 12, XFontStyle.Bold)
        gfx.DrawString("Jalnonia Tickets Purchased", pdfFont, XBrushes.Black, 21 * InchesConvert, t * millimeter)
        t += 10
        pdfFont = New XFont("Arial", 12, XFontStyle.Regular)
        ' The ticket box is 18 tall, starts 4 above the current row and is split into three rows
        ' of 6; the vertical line at 89 divides the labels at x 23 from the values at x 91.
        gfx.DrawRectangle(XPens.Black, 21 * InchesConvert, (t - 4) * millimeter, 172 * InchesConvert, 18 * millimeter)
        gfx.DrawLine(XPens.Black, 21 * InchesConvert, (t - 4 + 6) * millimeter, 193 * InchesConvert, (t - 4 + 6) * millimeter)
        gfx.DrawLine(XPens.Black, 21 * InchesConvert, (t - 4 + 12) * millimeter, 193 * InchesConvert, (t - 4 + 12) * millimeter)
        gfx.DrawLine(XPens.Black, 89 * InchesConvert, (t - 4) * millimeter, 89 * InchesConvert, (t - 4 + 18) * millimeter)
        gfx.DrawString("Date Range:", pdfFont, XBrushes.Black, 23 * InchesConvert, (t + 0.5) * millimeter)
        gfx.DrawString("Number of CBD Tickets:", pdfFont, XBrushes.Black, 23 * InchesConvert, (t + 6.5) * millimeter)
        gfx.DrawString("Invoiced Amount:", pdfFont, XBrushes.Black, 23 * InchesConvert, (t + 12.5) * millimeter)
        ' The date range is printed as typed in frmDateRange, and the invoiced total is rounded to
        ' whole dollars by the "#,##0" format.
        gfx.DrawString(frmDateRange.txtTravelDate1.Text & " to " & frmDateRange.txtTravelDate2.Text, pdfFont, XBrushes.Black, 91 * InchesConvert, (t + 0.5) * millimeter)
        gfx.DrawString(co2Trips.ToString, pdfFont, XBrushes.Black, 91 * InchesConvert, (t + 6.5) * millimeter)
        gfx.DrawString("$" & co2Total.ToString("#,##0"), pdfFont, XBrushes.Black, 91 * InchesConvert, (t + 12.5) * millimeter)
        t += 23
        pdfFont = New XFont("Arial", 12, XFontStyle.Bold)
        gfx.DrawString("Carbon Emission Savings", pdfFont, XBrushes.Black, 21 * InchesConvert, t * millimeter)
        t += 10
        gfx.DrawRectangle(XPens.Black, 21 * InchesConvert, (t - 4) * millimeter, 172 * InchesConvert, 6 * millimeter)
        gfx.DrawLine(XPens.Black, 89 * InchesConvert, (t - 4) * millimeter, 89 * InchesConvert, (t - 4 + 6) * millimeter)
        ' The CO2 figure is trips times 0.43; for 120 trips that gives 51.60 kg.
        Dim co2 As Single = CSng(co2Trips * 0.43)
        pdfFont = New XFont("Arial", 12, XFontStyle.Regular)
        gfx.DrawString("CO2 Savings:", pdfFont, XBrushes.Black, 23 * InchesConvert, (t + 0.5) * millimeter)
        pdfFont = New XFont("Arial", 12, XFontStyle.Bold)
        gfx.DrawString(co2.ToString("#,##0.00") & " kg", pdfFont, XBrushes.Black, 91 * InchesConvert, (t + 0.5) * millimeter)
        t += 11
        pdfFont = New XFont("Arial", 10, XFontStyle.Italic)
        gfx.DrawString("* For more information on savings calculation methods refer to www.airportrail.example/emissioncalculator.php", pdfFont, XBrushes.Black, 21 * InchesConvert, t * millimeter)
        t += 10
        pdfFont = New XFont("Arial", 12, XFontStyle.Bold)
        gfx.DrawString("Financial Savings Compared to the Cost of a Taxi", pdfFont, XBrushes.Black, 21 * InchesConvert, t * millimeter)
        t += 10
        ' The taxi total is $40 per trip, matching the footnote; for 120 trips it is $4,800, and
        ' with $3,000 invoiced the saving shown is $1,800, or a negative amount when the invoice
        ' is larger.
        Dim taxiTotal As Single = co2Trips * 40
        Dim saving As Single = taxiTotal - co2Total
        pdfFont = New XFont("Arial", 12, XFontStyle.Regular)
        gfx.DrawRectangle(XPens.Black, 21 * InchesConvert, (t - 4) * millimeter, 172 * InchesConvert, 12 * millimeter)
        gfx.DrawLine(XPens.Black, 21 * InchesConvert, (t - 4 + 6) * millimeter, 193 * InchesConvert, (t - 4 + 6) * millimeter)
        gfx.DrawLine(XPens.Black, 89 * InchesConvert, (t - 4) * millimeter, 89 * InchesConvert, (t - 4 + 12) * millimeter)
        gfx.DrawString("Cost of a Taxi:", pdfFont, XBrushes.Black, 23 * InchesConvert, (t + 0.5) * millimeter)
        gfx.DrawString("Savings:", pdfFont, XBrushes.Black, 23 * InchesConvert, (t + 6.5) * millimeter)
        gfx.DrawString("$" & taxiTotal.ToString("#,##0"), pdfFont, XBrushes.Black, 91 * InchesConvert, (t + 0.5) * millimeter)
        gfx.DrawString("$" & saving.ToString("#,##0"), pdfFont, XBrushes.Black, 91 * InchesConvert, (t + 6.5) * millimeter)
        t += 17
        pdfFont = New XFont("Arial", 10, XFontStyle.Italic)
        gfx.DrawString("* Calculated using an average fare of $40.00 from Brisbane Airport to Brisbane City", pdfFont, XBrushes.Black, 21 * InchesConvert, t * millimeter)
        t += 10

        ' Draw footer image
        Dim f As New Rectangle(CInt(13 * InchesConvert), CInt(229 * millimeter), CInt(187 * InchesConvert), CInt(40 * millimeter))
        ' The footer is drawn at a fixed vertical position and does not follow t.
        gfx.DrawImage(pdfImage(My.Resources.Resource1.CO2Footer), f.X, f.Y, f.Width, f.Height)

        pdfFont = Nothing

        ' Save the document 
        document.Save(fileName)

        ' The file is written by Save before the document is disposed.
        document.Dispose()
    End Sub

    Private Sub PrintDocument1_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        ' Each print job is reset to portrait before pages are requested.
        PrintDocument1.DefaultPageSettings.Landscape = False
    End Sub
    ''' <summary>
    ''' Draws the printed statement as one page, with the same text, values and positions as pdfCo2
    ''' but through GDI+ and the printer's units.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' Anti-aliased text rendering is turned on for the printed strings.
        e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

        Dim mmHeight As Single
        Dim mmWidth As Single

        Dim mm As Single
        Dim df As System.Drawing.Font

        ' mmHeight is the paper width divided by 210 and scales x positions; mmWidth is the paper
        ' height divided by 297 and scales y positions, so the layout stretches to whatever paper
        ' size is set.
        With PrintDocument1.DefaultPageSettings.PaperSize      ' - TO GET CORRECT PAPER HEIGHT AND WIDTH
            mmHeight = .Width / 210     ' convert to millimetres on A4
            mmWidth = .Height / 297
        End With

        ' brings the printed text further down the page making it more centralized
        mm = 60
        ' mm tracks the vertical position as t does in pdfCo2, starting at 60 and growing by the
        ' same steps, with the fonts given in points.
        df = New System.Drawing.Font("Arial", 12, FontStyle.Regular, GraphicsUnit.Point)
        If labIndividual.Text <> "" Then
            e.Graphics.DrawString(labIndividual.Text.Replace("&&", "&"), df, Brushes.Black, 21 * mmHeight, mm * mmWidth)
            mm += 5
        End If
        e.Graphics.DrawString(labContact.Text.Replace("&&", "&"), df, Brushes.Black, 21 * mmHeight, mm * mmWidth)
        mm += 5
        If labPA1.Text <> "" Then
            e.Graphics.DrawString(labPA1.Text.Replace("&&", "&"), df, Brushes.Black, 21 * mmHeight, mm * mmWidth)
            mm += 5
        End If
        If labPA2.Text <> "" Then
            e.Graphics.DrawString(labPA2.Text.Replace("&&", "&"), df, Brushes.Black, 21 * mmHeight, mm * mmWidth)
            mm += 5
        End If
        mm += 5
        e.Graphics.DrawString(Date.Today.ToString("dddd dd MMMM yyyy"), df, Brushes.Black, 21 * mmHeight, mm * mmWidth)
        mm += 15
        df = New System.Drawing.Font("Arial", 16, FontStyle.Bold, GraphicsUnit.Point)
        e.Graphics.DrawString("CO2 Emissions Statement", df, Brushes.Black, 21 * mmHeight, mm * mmWidth)
        mm += 15
        df = New System.Drawing.Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Point)
        e.Graphics.DrawString("Jalnonia Tickets Purchased", df, Brushes.Black, 21 * mmHeight, mm * mmWidth)
        mm += 10
        df = New System.Drawing.Font("Arial", 12, FontStyle.Regular, GraphicsUnit.Point)
        ' Here the boxes start at the current row itself rather than 4 above it, with row lines at
        ' +6 and +12 and the divider at 89.
        e.Graphics.DrawRectangle(Pens.Black, 21 * mmHeight, mm * mmWidth, 172 * mmHeight, 18 * mmWidth)
        e.Graphics.DrawLine(Pens.Black, 21 * mmHeight, (mm + 6) * mmWidth, 193 * mmHeight, (mm + 6) * mmWidth)
        e.Graphics.DrawLine(Pens.Black, 21 * mmHeight, (mm + 12) * mmWidth, 193 * mmHeight, (mm + 12) * mmWidth)
        e.Graphics.DrawLine(Pens.Black, 89 * mmHeight, mm * mmWidth, 89 * mmHeight, (mm + 18) * mmWidth)
        e.Graphics.DrawString("Date Range:", df, Brushes.Black, 23 * mmHeight, (mm + 0.5) * mmWidth)
        e.Graphics.DrawString("Number of CBD Tickets:", df, Brushes.Black, 23 * mmHeight, (mm + 6.5) * mmWidth)
        e.Graphics.DrawString("Invoiced Amount:", df, Brushes.Black, 23 * mmHeight, (mm + 12.5) * mmWidth)
        e.Graphics.DrawString(frmDateRange.txtTravelDate1.Text & " to " & frmDateRange.txtTravelDate2.Text, df, Brushes.Black, 91 * mmHeight, (mm + 0.5) * mmWidth)
        e.Graphics.DrawString(co2Trips.ToString, df, Brushes.Black, 91 * mmHeight, (mm + 6.5) * mmWidth)
        e.Graphics.DrawString("$" & co2Total.ToString("#,##0"), df, Brushes.Black, 91 * mmHeight, (mm + 12.5) * mmWidth)
        mm += 23
        df = New System.Drawing.Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Point)
        e.Graphics.DrawString("Carbon Emission Savings", df, Brushes.Black, 21 * mmHeight, mm * mmWidth)
        mm += 10
        e.Graphics.DrawRectangle(Pens.Black, 21 * mmHeight, mm * mmWidth, 172 * mmHeight, 6 * mmWidth)
        e.Graphics.DrawLine(Pens.Black, 89 * mmHeight, mm * mmWidth, 89 * mmHeight, (mm + 6) * mmWidth)
        ' The CO2, taxi and saving figures use the same formulas as pdfCo2, so both outputs agree
        ' for the same checkCO2 result.
        Dim co2 As Single = CSng(co2Trips * 0.43)
        df = New System.Drawing.Font("Arial", 12, FontStyle.Regular, GraphicsUnit.Point)
        e.Graphics.DrawString("CO2 Savings:", df, Brushes.Black, 23 * mmHeight, (mm + 0.5) * mmWidth)
        df = New System.Drawing.Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Point)
        e.Graphics.DrawString(co2.ToString("#,##0.00") & " kg", df, Brushes.Black, 91 * mmHeight, (mm + 0.5) * mmWidth)
        mm += 11
        df = New System.Drawing.Font("Arial", 10, FontStyle.Italic, GraphicsUnit.Point)
        e.Graphics.DrawString("* For more information on savings calculation methods refer to www.airportrail.example/emissioncalculator.php", df, Brushes.Black, 21 * mmHeight, mm * mmWidth)
        mm += 10
        df = New System.Drawing.Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Point)
        e.Graphics.DrawString("Financial Savings Compared to the Cost of a Taxi", df, Brushes.Black, 21 * mmHeight, mm * mmWidth)
        mm += 10
        Dim taxiTotal As Single = co2Trips * 40
        Dim saving As Single = taxiTotal - co2Total
        df = New System.Drawing.Font("Arial", 12, FontStyle.Regular, GraphicsUnit.Point)
        e.Graphics.DrawRectangle(Pens.Black, 21 * mmHeight, mm * mmWidth, 172 * mmHeight, 12 * mmWidth)
        e.Graphics.DrawLine(Pens.Black, 21 * mmHeight, (mm + 6) * mmWidth, 193 * mmHeight, (mm + 6) * mmWidth)
        e.Graphics.DrawLine(Pens.Black, 89 * mmHeight, mm * mmWidth, 89 * mmHeight, (mm + 12) * mmWidth)
        e.Graphics.DrawString("Cost of a Taxi:", df, Brushes.Black, 23 * mmHeight, (mm + 0.5) * mmWidth)
        e.Graphics.DrawString("Savings:", df, Brushes.Black, 23 * mmHeight, (mm + 6.5) * mmWidth)
        e.Graphics.DrawString("$" & taxiTotal.ToString("#,##0"), df, Brushes.Black, 91 * mmHeight, (mm + 0.5) * mmWidth)
        e.Graphics.DrawString("$" & saving.ToString("#,##0"), df, Brushes.Black, 91 * mmHeight, (mm + 6.5) * mmWidth)
        mm += 17
        df = New System.Drawing.Font("Arial", 10, FontStyle.Italic, GraphicsUnit.Point)
        e.Graphics.DrawString("* Calculated using an average fare of $40.00 from Brisbane Airport to Brisbane City", df, Brushes.Black, 21 * mmHeight, mm * mmWidth)

        df = Nothing

        ' The whole statement fits on one page, so printing stops after this call.
        e.HasMorePages = False
    End Sub

End Class
