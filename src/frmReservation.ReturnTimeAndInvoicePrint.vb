' Handles return-leg time checks, travel agent and affiliate selection, and tax-invoice output for
' the reservation form. When the return flight time box loses focus, General.formatTime runs on it
' first. checkTimeReturn then compares the hour and minute with the limits for the current
' myJourneyType, terminal and day of week, and it warns and refocuses without changing the text.
' The travel agent and affiliate combos reset each other and refresh fares, using the shared
' loadFares flag so a change does not bounce back through the other handler, and both set
' needsSaving. PrintDocument1_PrintPage and printPDFInvoice draw the same one-page invoice, from
' fields on frmReservationInvoice plus labNumber and txtNett here, to a printer and to a PDF file.
Partial Public Class frmReservation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Warns when the return flight time falls outside the booking window for the current journey
    ''' type. It only shows a message and moves focus back to txtFlightTime2, so the out-of-range
    ''' time stays in the box. Journey types not named in the Select Case get no check at all.
    ''' </summary>
    Private Sub checkTimeReturn()

        Dim theTime As Date
        Dim theHr As Integer
        Dim theMin As Integer

        ' Empty text means no time has been entered yet, so there is nothing to check. Any other
        ' text is converted to a Date on the next line, so it must parse as a time.
        If txtFlightTime2.Text = "" Then Exit Sub

        theTime = txtFlightTime2.Text
        theHr = theTime.Hour
        theMin = theTime.Minute

        Select Case myJourneyType

            Case JourneyType.TerminalTransferReturn, JourneyType.BrisbanePass
                ' The latest booking here is 9:45 pm. In hour 21, only minutes above 45 warn, so
                ' 21:45 passes and 21:46 warns. Any hour from 22 up always warns.
                If theHr = 21 Then
                    If theMin > 45 Then
                        MsgBox("This form of travel cannot be booked past 9:45 pm!", MsgBoxStyle.Exclamation)
                        txtFlightTime2.Focus()
                    End If
                ElseIf theHr > 21 Then
                    MsgBox("This form of travel cannot be booked past 9:45 pm!", MsgBoxStyle.Exclamation)

                    txtFlightTime2.Focus()
                Else
                End If

            Case JourneyType.JalnoniaConnectReturnGoldCoast

                ' Domestic return legs close at 9:30 pm. Any other terminal text, blank included,
                ' falls to the stricter 9:00 pm limit in the Else branch.
                If comTerminal2.Text = "Domestic" Then
                    If theHr = 21 Then
                        If theMin > 30 Then
                            MsgBox("This form of travel cannot be booked past 9:30 pm!", MsgBoxStyle.Exclamation)
                            txtFlightTime2.Focus()
                        End If
                    ElseIf theHr > 21 Then
                        MsgBox("This form of travel cannot be booked past 9:30 pm!", MsgBoxStyle.Exclamation)
                        txtFlightTime2.Focus()
                    Else
                    End If
                Else
                    If theHr = 21 Then
                        ' With the 9:00 pm limit, 21:00 itself passes but 21:01 warns.
                        If theMin > 0 Then
                            MsgBox("This form of travel cannot be booked past 9:00 pm!", MsgBoxStyle.Exclamation)

                            txtFlightTime2.Focus()
                        End If
                    ElseIf theHr > 21 Then
                        MsgBox("This form of travel cannot be booked past 9:00 pm!", MsgBoxStyle.Exclamation)
                        txtFlightTime2.Focus()
                    Else
                    End If

                End If
            ' This group has a late limit only in hour 23 and an early limit only before 10 am.
            ' Times from 10:00 to 22:59 raise no warning.
            Case JourneyType.JalnoniaConnectReturnAirport, JourneyType.SmartPass3Day, JourneyType.SmartPass5Day, JourneyType.SmartPass7Day, JourneyType.SmartPass10Day, JourneyType.SmartPass14Day, JourneyType.FunPass3Day, JourneyType.FunPass5Day, JourneyType.FunPass7Day, JourneyType.FunPass10Day, JourneyType.FunPass14Day
                ' In hour 23 only Domestic is checked: 23:31 warns and 23:30 passes. Other
                ' terminals get no late warning, even at 23:59.
                If theHr = 23 Then
                    If comTerminal2.Text = "Domestic" Then
                        If theMin > 30 Then
                            MsgBox("This form of travel cannot be booked past 11:30 pm!", MsgBoxStyle.Exclamation)
                            txtFlightTime2.Focus()
                        End If
                    Else
                    End If
                Else
                    If theHr < 10 Then

                        ' The date counts as a weekday unless txtTravelDate2 holds a valid date
                        ' that falls on Saturday or Sunday. A blank or unparseable date therefore
                        ' gets the weekday limits.
                        Dim isweekday As Boolean = True
                        If txtTravelDate2.Text <> "" Then
                            If IsDate(txtTravelDate2.Text) Then
                                Dim theDate2 As Date
                                theDate2 = txtTravelDate2.Text
                                Select Case theDate2.DayOfWeek()

                                    Case DayOfWeek.Saturday, DayOfWeek.Sunday
                                        isweekday = False
                                End Select
                            End If
                        End If

                        ' Early limits by terminal and day are Domestic weekday 7:30, Domestic
                        ' weekend 8:30, International weekday 8:30 and International weekend 9:30.
                        ' Terminal text other than these two exact strings gets no early check,
                        ' and at most one of the two terminal blocks can match.
                        If isweekday And comTerminal2.Text = "Domestic" Then
                            ' Each early limit splits into the limit hour, where only minutes
                            ' under 30 warn, and any earlier hour. For example, on a weekday
                            ' Domestic leg 7:29 warns, 7:30 passes and 6:59 warns.
                            If theHr = 7 Then
                                If theMin < 30 Then
                                    MsgBox("This form of travel cannot be booked before 7:30 am!", MsgBoxStyle.Exclamation)
                                    txtFlightTime2.Focus()
                                End If
                            Else
                                If theHr < 7 Then
                                    MsgBox("This form of travel cannot be booked before 7:30 am!", MsgBoxStyle.Exclamation)
                                    txtFlightTime2.Focus()
                                End If
                            End If
                        ElseIf isweekday = False And comTerminal2.Text = "Domestic" Then
                            If theHr = 8 Then
                                If theMin < 30 Then
                                    MsgBox("This form of travel cannot be booked before 8:30 am!", MsgBoxStyle.Exclamation)
                                    txtFlightTime2.Focus()
                                End If
                            Else
                                If theHr < 8 Then
                                    MsgBox("This form of travel cannot be booked before 8:30 am!", MsgBoxStyle.Exclamation)
                                    txtFlightTime2.Focus()
                                End If
                            End If

                        Else
                        End If


                        'international

                        If isweekday And comTerminal2.Text = "International" Then
                            ' International limits run one hour later than Domestic: 8:30 on
                            ' weekdays here and 9:30 on weekends below. On a weekday, 8:15 warns
                            ' and 8:30 passes.
                            If theHr = 8 Then
                                If theMin < 30 Then
                                    MsgBox("This form of travel cannot be booked before 8:30 am!", MsgBoxStyle.Exclamation)
                                    txtFlightTime2.Focus()
                                End If
                            Else
                                If theHr < 8 Then
                                    MsgBox("This form of travel cannot be booked before 8:30 am!", MsgBoxStyle.Exclamation)
                                    txtFlightTime2.Focus()
                                End If
                            End If
                        ElseIf isweekday = False And comTerminal2.Text = "International" Then
                            If theHr = 9 Then
                                If theMin < 30 Then
                                    MsgBox("This form of travel cannot be booked before 9:30 am!", MsgBoxStyle.Exclamation)
                                    txtFlightTime2.Focus()
                                End If
                            Else
                                If theHr < 9 Then
                                    MsgBox("This form of travel cannot be booked before 9:30 am!", MsgBoxStyle.Exclamation)
                                    txtFlightTime2.Focus()
                                End If
                            End If
                        Else
                        End If
                    End If

                End If

        End Select


    End Sub
    ''' <summary>
    ''' Formatting runs first, so checkTimeReturn parses the text as General.formatTime leaves it.
    ''' If a warning fires, the Focus call inside the check puts the caret back in this field.
    ''' </summary>
    Private Sub txtFlightTime2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtFlightTime2.LostFocus

        General.formatTime(txtFlightTime2)

        checkTimeReturn()
    End Sub
    ''' <summary>
    ''' Marks the forward leg visually. The group caption changes, the date, terminal, flight number
    ''' and time boxes turn wheat, and the date and terminal labels turn red.
    ''' </summary>
    Private Sub guiConXionFirst()

        GroupBox8.Text = "Forward (Con-X-ion)"
        txtTravelDate1.BackColor = Color.Wheat
        comTerminal1.BackColor = Color.Wheat
        txtFlightNumber1.BackColor = Color.Wheat
        txtFlightTime1.BackColor = Color.Wheat

        labConForwardDate.ForeColor = Color.Red
        labConForwardTerminal.ForeColor = Color.Red


    End Sub
    ''' <summary>
    ''' Return-leg counterpart of guiConXionFirst. It applies the same caption change, wheat
    ''' backgrounds and red labels to the return group's controls.
    ''' </summary>
    Private Sub guiConXionReturn()


        GroupReturn.Text = "Return (Con-X-ion)"
        txtTravelDate2.BackColor = Color.Wheat
        comTerminal2.BackColor = Color.Wheat
        txtFlightNumber2.BackColor = Color.Wheat
        txtFlightTime2.BackColor = Color.Wheat

        labConReturnDate.ForeColor = Color.Red
        labConReturnTerminal.ForeColor = Color.Red


    End Sub
    ''' <summary>
    ''' Shared Enter handler for several combo boxes. When the typed text matches an
    ''' AutoCompleteCustomSource entry ignoring case, the text is replaced by that entry's stored
    ''' spelling, so typing main st becomes Main St if that is the stored entry. The first match
    ''' wins.
    ''' </summary>
    Private Sub comSuburb2_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles comSuburb2.Enter, comSuburb1.Enter, comStation.Enter, comAccommodation1.Enter, comAccommodation2.Enter, comTravelAgent.Enter

        Dim i As Integer
        Dim theText As String
        ' sender is converted to ComboBox, so only combo boxes can be wired to this handler.
        Dim box As ComboBox = sender

        theText = box.Text.ToUpper

        ' Blank text exits before the scan, so a cleared box is never snapped to an entry.
        If theText = "" Then Exit Sub

        For i = 0 To box.AutoCompleteCustomSource.Count - 1

            If theText = box.AutoCompleteCustomSource(i).ToUpper Then

                box.Text = box.AutoCompleteCustomSource(i)
                Exit For

            End If

        Next

    End Sub
    ''' <summary>
    ''' Fares are refreshed first. Then the station name is mirrored into labConStation and the form
    ''' is flagged as changed.
    ''' </summary>
    Private Sub comStation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comStation.SelectedIndexChanged

        retrieveFares()

        labConStation.Text = comStation.Text
        needsSaving = True

    End Sub
    ''' <summary>
    ''' A travel agent and an affiliate are mutually exclusive, so choosing an agent resets
    ''' comAffiliate to None before fares are reloaded.
    ''' </summary>
    Private Sub comTravelAgent_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comTravelAgent.SelectedIndexChanged

        ' loadFares works as a re-entry guard. It is True while the other combo is being reset, so
        ' if that reset raises this handler, the handler returns at once instead of resetting the
        ' affiliate in turn.
        If loadFares = True Then Exit Sub
        ' The flag is raised around the comAffiliate change so comAffiliate_SelectedIndexChanged,
        ' if it fires, exits at its own guard. The flag is lowered again before retrieveFares
        ' runs, so the fare reload itself is not suppressed.
        loadFares = True
        comAffiliate.Text = "None"
        loadFares = False
        retrieveFares()

        ' With no agent, a Reconciled status is cleared, and the credit-card group is re-enabled
        ' only when no payment status button is checked. Any named agent forces Reconciled and
        ' disables the credit-card group.
        If comTravelAgent.Text = "None" Then

            If rbReconciled.Checked = True Then
                rbReconciled.Checked = False
                labConPaymentStatus.Text = "None"
            End If

            If rbPaid.Checked = False And rbInvoiced.Checked = False And rbRefunded.Checked = False And rbCancelled.Checked = False And rbReconciled.Checked = False Then
                groupCreditCard.Enabled = True
            End If
        Else
            rbReconciled.Checked = True
            labConPaymentStatus.Text = "Reconciled"
            groupCreditCard.Enabled = False
        End If
        ' Ampersands are doubled because a WinForms label treats a single & as a mnemonic marker
        ' and hides it. An agent named A&B is set as A&&B so it displays as A&B.
        labConTravelAgent.Text = comTravelAgent.Text.Replace("&", "&&")

        needsSaving = True

    End Sub
    ''' <summary>
    ''' Mirror of the travel agent handler. Choosing an affiliate resets comTravelAgent to None
    ''' under the same loadFares guard, reloads fares, sets the booking method to Web and shows the
    ''' affiliate name in the agent label.
    ''' </summary>
    Private Sub comAffiliate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comAffiliate.SelectedIndexChanged

        If loadFares = True Then Exit Sub
        loadFares = True
        comTravelAgent.Text = "None"

        loadFares = False
        retrieveFares()
        comMethod.Text = "Web"


        labConTravelAgent.Text = comAffiliate.Text.Replace("&", "&&")

        needsSaving = True

    End Sub


    ''' <summary>
    ''' Forces portrait orientation at the start of each print job, before any page is drawn.
    ''' </summary>
    Private Sub PrintDocument1_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles PrintDocument1.BeginPrint
        PrintDocument1.DefaultPageSettings.Landscape = False
    End Sub
    ''' <summary>
    ''' Draws the one-page tax invoice onto the printer page. Positions are grid units scaled by
    ''' myPenWidth and myPenHeight, so the layout stretches to whatever paper size the default page
    ''' settings report.
    ''' </summary>
    Private Sub PrintDocument1_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage

        ' Set before any drawing, so every string on the page is rendered anti-aliased.
        e.Graphics.TextRenderingHint = Drawing.Text.TextRenderingHint.AntiAlias

        Dim size As Printing.PaperSize
        size = PrintDocument1.DefaultPageSettings.PaperSize


        ' Font names do not match their sizes: f8 starts as 10 pt regular and f10 as 12 pt bold.
        ' Both are disposed and replaced several times below.
        Dim f8 As New Font("Arial", 10, FontStyle.Regular, GraphicsUnit.Point)
        Dim f10 As New Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Point)
        Dim f16 As New Font("Arial", 16, FontStyle.Bold, GraphicsUnit.Point)


        Dim myPenWidth As Single
        ' One horizontal unit is a 210th of the paper width and one vertical unit a 297th of its
        ' height. For example, a width of 827 hundredths of an inch gives about 3.94 per unit, so
        ' x = 30 units lands near 118.
        myPenWidth = size.Width / 210

        Dim myPenHeight As Single
        myPenHeight = size.Height / 297
        size = Nothing

        'banner

        e.Graphics.DrawImage(My.Resources.Resource1.invoicetop, 10 * myPenWidth, 10 * myPenHeight, 190 * myPenWidth, 36 * myPenHeight)

        ' The bill-to block comes from the text boxes on frmReservationInvoice, each trimmed, one
        ' line every 5 units starting at y = 63.
        e.Graphics.DrawString("Bill To:", f8, Brushes.Black, 30 * myPenWidth, 56 * myPenHeight)

        e.Graphics.DrawString(frmReservationInvoice.txtName.Text.Trim, f10, Brushes.Black, 30 * myPenWidth, 63 * myPenHeight)
        e.Graphics.DrawString(frmReservationInvoice.txtAddress.Text.Trim, f10, Brushes.Black, 30 * myPenWidth, 68 * myPenHeight)
        e.Graphics.DrawString(frmReservationInvoice.txtSuburb.Text.Trim & " " & frmReservationInvoice.txtState.Text.Trim, f10, Brushes.Black, 30 * myPenWidth, 73 * myPenHeight)
        e.Graphics.DrawString(frmReservationInvoice.txtPostcode.Text.Trim, f10, Brushes.Black, 30 * myPenWidth, 78 * myPenHeight)


        e.Graphics.DrawString("Tax Invoice", f16, Brushes.Black, 78 * myPenWidth, 95 * myPenHeight)

        f16.Dispose()
        f10.Dispose()
        f10 = New Font("Arial", 10, FontStyle.Bold, GraphicsUnit.Point)

        e.Graphics.DrawString("Invoice#:", f10, Brushes.Black, 78 * myPenWidth, 102 * myPenHeight)
        e.Graphics.DrawString("Date:", f10, Brushes.Black, 78 * myPenWidth, 106 * myPenHeight)
        e.Graphics.DrawString("ABN:", f10, Brushes.Black, 78 * myPenWidth, 110 * myPenHeight)
        e.Graphics.DrawString("Order#:", f10, Brushes.Black, 78 * myPenWidth, 114 * myPenHeight)

        ' The invoice number is the reservation number prefixed with R. The date printed is the
        ' current date at print time, not a booking date.
        e.Graphics.DrawString("R" & labNumber.Text, f10, Brushes.Black, 104 * myPenWidth, 102 * myPenHeight)
        e.Graphics.DrawString(Now.ToString("dd/MM/yyyy"), f10, Brushes.Black, 104 * myPenWidth, 106 * myPenHeight)

        e.Graphics.DrawString("00 000 000 000", f10, Brushes.Black, 104 * myPenWidth, 110 * myPenHeight)

        e.Graphics.DrawString(frmReservationInvoice.txtOrderNumber.Text.Trim, f10, Brushes.Black, 104 * myPenWidth, 114 * myPenHeight)

        ' Frame for the description lines that the wrapping loop below writes inside, starting at
        ' y = 129 and stepping 4 units per line.
        e.Graphics.DrawRectangle(Pens.Black, 26 * myPenWidth, 124 * myPenHeight, 145 * myPenWidth, 29 * myPenHeight)

        'Lines
        Dim theArr() As String
        ' Each line feed becomes a standalone ^^^^^ token, so splitting on single spaces yields
        ' words plus explicit break markers. For example, Airport run, a line feed, then Two bags
        ' splits into Airport, run, ^^^^^, Two, bags.
        theArr = frmReservationInvoice.txtDescription.Text.Replace(vbLf, " ^^^^^ ").Trim.Split(" ")
        Dim strSentence As String = ""
        Dim intCount As Integer = 0
        Dim intLineCount As Integer = 0

        f8.Dispose()
        f8 = New Font("Arial", 10, FontStyle.Regular, GraphicsUnit.Point)
        ' The first word seeds the current line, so the loop starts at index 1. Split always
        ' returns at least one element, so theArr(0) exists even for empty text.
        strSentence = theArr(0)

        For intCount = 1 To theArr.GetUpperBound(0)


            ' A break marker prints the line built so far and starts an empty one. The next word
            ' is then appended as a space plus the word, and Trim removes that leading space when
            ' the line is drawn.
            If theArr(intCount) = "^^^^^" Then
                'force caridge return
                e.Graphics.DrawString(strSentence.Trim, f8, Brushes.Black, 28 * myPenWidth, 129 * myPenHeight + (intLineCount * 4 * myPenHeight))
                intLineCount = intLineCount + 1
                strSentence = ""

            Else
                ' Greedy wrap: if the next word would make the line wider than 141 units, the
                ' current line is drawn and the word starts the next one. A single word wider than
                ' 141 units is still drawn whole on its own line.
                If (e.Graphics.MeasureString(strSentence + " " + theArr(intCount), f8).Width > (myPenWidth * 141)) Then

                    e.Graphics.DrawString(strSentence.Trim, f8, Brushes.Black, 28 * myPenWidth, 129 * myPenHeight + (intLineCount * 4 * myPenHeight))
                    intLineCount = intLineCount + 1

                    strSentence = theArr(intCount)
                Else
                    strSentence = strSentence + " " + theArr(intCount)
                End If

            End If

        Next

        ' The last line is never drawn inside the loop, so it is drawn here once the loop ends.
        e.Graphics.DrawString(strSentence.Trim, f8, Brushes.Black, 28 * myPenWidth, 129 * myPenHeight + (intLineCount * 4 * myPenHeight))


        ' Totals box. Labels are right-aligned to x = 146 by subtracting their measured width, and
        ' amounts are right-aligned to x = 168 the same way.
        e.Graphics.DrawRectangle(Pens.Black, 120 * myPenWidth, 153 * myPenHeight, 51 * myPenWidth, 28 * myPenHeight)

        Dim intRightMargin As Single = 0

        intRightMargin = 0
        intRightMargin = e.Graphics.MeasureString("Amount:", f8).Width

        e.Graphics.DrawString("Amount:", f8, Brushes.Black, (146 * myPenWidth) - intRightMargin, 156 * myPenHeight)

        intRightMargin = e.Graphics.MeasureString("GST:", f8).Width
        e.Graphics.DrawString("GST:", f8, Brushes.Black, (146 * myPenWidth) - intRightMargin, 162 * myPenHeight)

        intRightMargin = e.Graphics.MeasureString("Total inc GST:", f8).Width
        e.Graphics.DrawString("Total inc GST:", f8, Brushes.Black, (146 * myPenWidth) - intRightMargin, 168 * myPenHeight)

        intRightMargin = e.Graphics.MeasureString("Balance Due:", f8).Width
        e.Graphics.DrawString("Balance Due:", f8, Brushes.Black, (146 * myPenWidth) - intRightMargin, 174.5 * myPenHeight)


        intRightMargin = e.Graphics.MeasureString("Terms:", f8).Width
        e.Graphics.DrawString("Terms:", f8, Brushes.Black, (146 * myPenWidth) - intRightMargin, 182 * myPenHeight)

        ' txtNett must hold a number for this implicit conversion, and it is treated as the
        ' GST-inclusive total. GST is one eleventh of it rounded to cents: 110.00 gives GST 10.00
        ' and Amount 100.00, and 55.50 gives 5.045…, which rounds to 5.05, leaving 50.45. Amount
        ' is the remainder, so the two add back to the total.
        Dim dubTotal As Double = txtNett.Text
        Dim dubGST As Double = Math.Round((dubTotal / 11) * 100) / 100
        Dim dubAmount As Double = dubTotal - dubGST

        Dim strValue As String

        strValue = "$" & dubAmount.ToString("0.00")
        intRightMargin = e.Graphics.MeasureString(strValue, f8).Width
        e.Graphics.DrawString(strValue, f8, Brushes.Black, (168 * myPenWidth) - intRightMargin, 156 * myPenHeight)

        strValue = "$" & dubGST.ToString("0.00")
        intRightMargin = e.Graphics.MeasureString(strValue, f8).Width
        e.Graphics.DrawString(strValue, f8, Brushes.Black, (168 * myPenWidth) - intRightMargin, 162 * myPenHeight)

        strValue = "$" & dubTotal.ToString("0.00")
        intRightMargin = e.Graphics.MeasureString(strValue, f8).Width
        e.Graphics.DrawString(strValue, f8, Brushes.Black, (168 * myPenWidth) - intRightMargin, 168 * myPenHeight)

        ' Balance Due prints the same total string again, remeasured in 12 pt bold so it still
        ' right-aligns at 168.
        f8.Dispose()
        f8 = New Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Point)
        intRightMargin = e.Graphics.MeasureString(strValue, f8).Width
        e.Graphics.DrawString(strValue, f8, Brushes.Black, (168 * myPenWidth) - intRightMargin, 174 * myPenHeight)

        f8.Dispose()
        f8 = New Font("Arial", 10, FontStyle.Bold, GraphicsUnit.Point)
        intRightMargin = e.Graphics.MeasureString("Net 14", f8).Width
        ' The Terms value is fixed as Net 14, matching the 14-day payment terms line printed
        ' further down.
        e.Graphics.DrawString("Net 14", f8, Brushes.Black, (168 * myPenWidth) - intRightMargin, 182 * myPenHeight)

        f8.Dispose()
        f8 = New Font("Arial", 12, FontStyle.Bold, GraphicsUnit.Point)
        ' The payment options section is fixed text. Only the fonts change between blocks, and
        ' each old font is disposed before its replacement is created.
        e.Graphics.DrawString("Payment Options:", f8, Brushes.Black, 30 * myPenWidth, 207 * myPenHeight)
        e.Graphics.DrawString("Payment Terms: 14 Days", f8, Brushes.Black, 30 * myPenWidth, 253 * myPenHeight)

        f8.Dispose()
        f8 = New Font("Arial", 10, FontStyle.Bold, GraphicsUnit.Point)
        e.Graphics.DrawString("(Please quote the Tax Invoice Number with all payments)", f8, Brushes.Black, 30 * myPenWidth, 212 * myPenHeight)

        f8.Dispose()
        f8 = New Font("Arial", 10, FontStyle.Regular, GraphicsUnit.Point)
        e.Graphics.DrawString("# Pay by Cheque:", f8, Brushes.Black, 30 * myPenWidth, 216 * myPenHeight)
        e.Graphics.DrawString("# Direct Deposit:", f8, Brushes.Black, 30 * myPenWidth, 224 * myPenHeight)
        e.Graphics.DrawString("# Pay by Credit Card:", f8, Brushes.Black, 30 * myPenWidth, 240 * myPenHeight)
        e.Graphics.DrawString("Card Number: ________________________________  Expiry Date: ___/___", f8, Brushes.Black, 30 * myPenWidth, 246 * myPenHeight)

        e.Graphics.DrawString("Made payable to Example Transit Ltd", f8, Brushes.Black, 70 * myPenWidth, 216 * myPenHeight)

        e.Graphics.DrawString("Account Name (Example Transit)", f8, Brushes.Black, 70 * myPenWidth, 224 * myPenHeight)
        e.Graphics.DrawString("BSB: 000 000", f8, Brushes.Black, 70 * myPenWidth, 228 * myPenHeight)
        e.Graphics.DrawString("Account: 0000 00000", f8, Brushes.Black, 70 * myPenWidth, 232 * myPenHeight)
        e.Graphics.DrawString("Please Fax back on (07) 5550 0199", f8, Brushes.Black, 70 * myPenWidth, 240 * myPenHeight)

        ' The two remaining fonts are disposed, and HasMorePages False ends the job after this
        ' single page.
        f8.Dispose()
        f10.Dispose()
        f8 = Nothing
        e.HasMorePages = False
    End Sub


    ''' <summary>
    ''' Builds the same invoice as PrintDocument1_PrintPage into a new PDF document and saves it to
    ''' fileName. Fixed scale factors replace the paper-derived ones. The description block starts
    ''' at y = 132, and the totals rows sit 4 units lower than on paper. The two methods share no
    ''' layout code, so a change to one does not reach the other.
    ''' </summary>
    Private Sub printPDFInvoice(ByVal fileName As String)


        ' These fixed units per grid step are used exactly as PrintPage uses its computed
        ' myPenWidth and myPenHeight. For example, x = 30 units becomes 30 × 2.8285713 ≈ 84.9 in
        ' page coordinates.
        Dim myPenWidth As Single = 2.8285713
        Dim myPenHeight As Single = 2.8282828

        Dim document As PdfSharp.Pdf.PdfDocument
        document = New PdfSharp.Pdf.PdfDocument

        Dim fn8 As New PdfSharp.Drawing.XFont("Arial", 10, PdfSharp.Drawing.XFontStyleEx.Regular)

        ' Create PDF page

        Dim page As PdfSharp.Pdf.PdfPage
        page = document.AddPage()
        ' The page size is set before an XGraphics is created from the page, so drawing uses the
        ' final page dimensions.
        page.Size = PdfSharp.PageSize.A4

        Dim gfx As PdfSharp.Drawing.XGraphics
        gfx = PdfSharp.Drawing.XGraphics.FromPdfPage(page)

        gfx.DrawString("Bill To:", fn8, PdfSharp.Drawing.XBrushes.Black, 30 * myPenWidth, 56 * myPenHeight)

        gfx.DrawImage(pdfImage(My.Resources.Resource1.invoicetop), 10 * myPenWidth, 10 * myPenHeight, 190 * myPenWidth, 36 * myPenHeight)


        fn8 = New PdfSharp.Drawing.XFont("Arial", 12, PdfSharp.Drawing.XFontStyleEx.Bold)

        gfx.DrawString(frmReservationInvoice.txtName.Text.Trim, fn8, PdfSharp.Drawing.XBrushes.Black, 30 * myPenWidth, 63 * myPenHeight)
        gfx.DrawString(frmReservationInvoice.txtAddress.Text.Trim, fn8, PdfSharp.Drawing.XBrushes.Black, 30 * myPenWidth, 68 * myPenHeight)
        gfx.DrawString(frmReservationInvoice.txtSuburb.Text.Trim & " " & frmReservationInvoice.txtState.Text.Trim, fn8, PdfSharp.Drawing.XBrushes.Black, 30 * myPenWidth, (73 * myPenHeight))
        gfx.DrawString(frmReservationInvoice.txtPostcode.Text.Trim, fn8, PdfSharp.Drawing.XBrushes.Black, 30 * myPenWidth, 78 * myPenHeight)

        fn8 = New PdfSharp.Drawing.XFont("Arial", 16, System.Drawing.FontStyle.Bold)

        gfx.DrawString("Tax Invoice", fn8, PdfSharp.Drawing.XBrushes.Black, 78 * myPenWidth, 95 * myPenHeight)

        fn8 = New PdfSharp.Drawing.XFont("Arial", 10, System.Drawing.FontStyle.Bold)


        gfx.DrawString("Invoice#:", fn8, PdfSharp.Drawing.XBrushes.Black, 78 * myPenWidth, 102 * myPenHeight)
        gfx.DrawString("Date:", fn8, PdfSharp.Drawing.XBrushes.Black, 78 * myPenWidth, 106 * myPenHeight)
        gfx.DrawString("ABN:", fn8, PdfSharp.Drawing.XBrushes.Black, 78 * myPenWidth, 110 * myPenHeight)
        gfx.DrawString("Order#:", fn8, PdfSharp.Drawing.XBrushes.Black, 78 * myPenWidth, 114 * myPenHeight)

        gfx.DrawString("R" & labNumber.Text, fn8, PdfSharp.Drawing.XBrushes.Black, 104 * myPenWidth, 102 * myPenHeight)
        gfx.DrawString(Now.ToString("dd/MM/yyyy"), fn8, PdfSharp.Drawing.XBrushes.Black, 104 * myPenWidth, 106 * myPenHeight)
        gfx.DrawString("00 000 000 000", fn8, PdfSharp.Drawing.XBrushes.Black, 104 * myPenWidth, 110 * myPenHeight)
        gfx.DrawString(frmReservationInvoice.txtOrderNumber.Text.Trim, fn8, PdfSharp.Drawing.XBrushes.Black, 104 * myPenWidth, 114 * myPenHeight)

        gfx.DrawRectangle(PdfSharp.Drawing.XPens.Black, 26 * myPenWidth, 124 * myPenHeight, 145 * myPenWidth, 29 * myPenHeight)

        'Lines

        Dim theArr() As String
        ' Same line-feed marker and greedy wrap as in PrintPage, measured with XGraphics and the
        ' 10 pt regular font set below. It wraps at 141 units and draws from y = 132.
        theArr = frmReservationInvoice.txtDescription.Text.Replace(vbLf, " ^^^^^ ").Trim.Split(" ")
        Dim strSentence As String = ""
        Dim intCount As Integer = 0
        Dim intLineCount As Integer = 0


        fn8 = New PdfSharp.Drawing.XFont("Arial", 10, System.Drawing.FontStyle.Regular)


        strSentence = theArr(0)


        For intCount = 1 To theArr.GetUpperBound(0)

            If theArr(intCount) = "^^^^^" Then
                'force caridge return
                gfx.DrawString(strSentence.Trim, fn8, PdfSharp.Drawing.XBrushes.Black, 28 * myPenWidth, 132 * myPenHeight + (intLineCount * 4 * myPenHeight))
                intLineCount = intLineCount + 1
                strSentence = ""
            Else


                If (gfx.MeasureString(strSentence + " " + theArr(intCount), fn8).Width > (myPenWidth * 141)) Then
                    'wrapping code
                    gfx.DrawString(strSentence.Trim, fn8, PdfSharp.Drawing.XBrushes.Black, 28 * myPenWidth, 132 * myPenHeight + (intLineCount * 4 * myPenHeight))
                    intLineCount = intLineCount + 1
                    strSentence = theArr(intCount)
                Else
                    strSentence = strSentence + " " + theArr(intCount)

                End If
            End If


        Next

        ' The final partial line is drawn after the loop, as in PrintPage.
        gfx.DrawString(strSentence.Trim, fn8, PdfSharp.Drawing.XBrushes.Black, 28 * myPenWidth, 132 * myPenHeight + (intLineCount * 4 * myPenHeight))

        gfx.DrawRectangle(PdfSharp.Drawing.XPens.Black, 120 * myPenWidth, 153 * myPenHeight, 51 * myPenWidth, 28 * myPenHeight)

        Dim intRightMargin As Single = 0
        intRightMargin = 0
        intRightMargin = gfx.MeasureString("Amount:", fn8).Width
        gfx.DrawString("Amount:", fn8, PdfSharp.Drawing.XBrushes.Black, (146 * myPenWidth) - intRightMargin, 160 * myPenHeight)
        intRightMargin = gfx.MeasureString("GST:", fn8).Width
        gfx.DrawString("GST:", fn8, PdfSharp.Drawing.XBrushes.Black, (146 * myPenWidth) - intRightMargin, 166 * myPenHeight)

        intRightMargin = gfx.MeasureString("Total inc GST:", fn8).Width
        gfx.DrawString("Total inc GST:", fn8, PdfSharp.Drawing.XBrushes.Black, (146 * myPenWidth) - intRightMargin, 172 * myPenHeight)
        intRightMargin = gfx.MeasureString("Balance Due:", fn8).Width
        gfx.DrawString("Balance Due:", fn8, PdfSharp.Drawing.XBrushes.Black, (146 * myPenWidth) - intRightMargin, 178.5 * myPenHeight)
        intRightMargin = gfx.MeasureString("Terms:", fn8).Width
        gfx.DrawString("Terms:", fn8, PdfSharp.Drawing.XBrushes.Black, (146 * myPenWidth) - intRightMargin, 186 * myPenHeight)

        Dim dubTotal As Double = txtNett.Text
        ' Same GST split as the printed invoice: one eleventh of txtNett rounded to cents, with
        ' the remainder as Amount.
        Dim dubGST As Double = Math.Round((dubTotal / 11) * 100) / 100
        Dim dubAmount As Double = dubTotal - dubGST

        Dim strValue As String

        strValue = "$" & dubAmount.ToString("0.00")
        intRightMargin = gfx.MeasureString(strValue, fn8).Width
        gfx.DrawString(strValue, fn8, PdfSharp.Drawing.XBrushes.Black, 168 * myPenWidth - intRightMargin, 160 * myPenHeight)

        strValue = "$" & dubGST.ToString("0.00")
        intRightMargin = gfx.MeasureString(strValue, fn8).Width
        gfx.DrawString(strValue, fn8, PdfSharp.Drawing.XBrushes.Black, 168 * myPenWidth - intRightMargin, 166 * myPenHeight)

        strValue = "$" & dubTotal.ToString("0.00")
        intRightMargin = gfx.MeasureString(strValue, fn8).Width
        gfx.DrawString(strValue, fn8, PdfSharp.Drawing.XBrushes.Black, 168 * myPenWidth - intRightMargin, 172 * myPenHeight)

        ' Balance Due again repeats the total, in 12 pt bold and right-aligned at 168.
        fn8 = New PdfSharp.Drawing.XFont("Arial", 12, System.Drawing.FontStyle.Bold)
        intRightMargin = gfx.MeasureString(strValue, fn8).Width
        gfx.DrawString(strValue, fn8, PdfSharp.Drawing.XBrushes.Black, 168 * myPenWidth - intRightMargin, 178 * myPenHeight)

        fn8 = New PdfSharp.Drawing.XFont("Arial", 10, System.Drawing.FontStyle.Bold)
        intRightMargin = gfx.MeasureString("Net 14", fn8).Width
        gfx.DrawString("Net 14", fn8, PdfSharp.Drawing.XBrushes.Black, 168 * myPenWidth - intRightMargin, 186 * myPenHeight)

        fn8 = New PdfSharp.Drawing.XFont("Arial", 12, System.Drawing.FontStyle.Bold)
        gfx.DrawString("Payment Options:", fn8, PdfSharp.Drawing.XBrushes.Black, 30 * myPenWidth, 207 * myPenHeight)
        gfx.DrawString("Payment Terms: 14 Days", fn8, PdfSharp.Drawing.XBrushes.Black, 30 * myPenWidth, 253 * myPenHeight)

        fn8 = New PdfSharp.Drawing.XFont("Arial", 10, System.Drawing.FontStyle.Bold)
        gfx.DrawString("(Please quote the Tax Invoice Number with all payments)", fn8, PdfSharp.Drawing.XBrushes.Black, 30 * myPenWidth, 212 * myPenHeight)

        fn8 = New PdfSharp.Drawing.XFont("Arial", 10, System.Drawing.FontStyle.Regular)
        gfx.DrawString("# Pay by Cheque:", fn8, PdfSharp.Drawing.XBrushes.Black, 30 * myPenWidth, 216 * myPenHeight)
        gfx.DrawString("# Direct Deposit:", fn8, PdfSharp.Drawing.XBrushes.Black, 30 * myPenWidth, 224 * myPenHeight)
        gfx.DrawString("# Pay by Credit Card:", fn8, PdfSharp.Drawing.XBrushes.Black, 30 * myPenWidth, 240 * myPenHeight)
        gfx.DrawString("Card Number: ________________________________  Expiry Date: ___/___", fn8, PdfSharp.Drawing.XBrushes.Black, 30 * myPenWidth, 246 * myPenHeight)

        gfx.DrawString("Made payable to Example Transit Ltd", fn8, PdfSharp.Drawing.XBrushes.Black, 70 * myPenWidth, 216 * myPenHeight)

        gfx.DrawString("Account Name (Example Transit)", fn8, PdfSharp.Drawing.XBrushes.Black, 70 * myPenWidth, 224 * myPenHeight)
        gfx.DrawString("BSB: 000 000", fn8, PdfSharp.Drawing.XBrushes.Black, 70 * myPenWidth, 228 * myPenHeight)
        gfx.DrawString("Account: 0000 00000", fn8, PdfSharp.Drawing.XBrushes.Black, 70 * myPenWidth, 232 * myPenHeight)
        gfx.DrawString("Please Fax back on (07) 5550 0199", fn8, PdfSharp.Drawing.XBrushes.Black, 70 * myPenWidth, 240 * myPenHeight)

        fn8 = Nothing

        ' The file is written only here, after all drawing is done. If Save throws, the Dispose on
        ' the next line is skipped.
        document.Save(fileName)
        document.Dispose()

    End Sub

End Class
