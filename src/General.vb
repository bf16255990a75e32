''' <summary>
''' Holds shared session state and utility routines for a Windows Forms MDI client. The logged-in
''' user's name, password, ID, server address and training flag sit in module-level fields, which
''' importQRFile reads to authenticate each upload it posts. Text-box helpers rewrite short typed
''' dates, times and amounts into fixed forms, and ConvertToHTML turns a RichTextBox's styling into
''' HTML. Other helpers export a ListView to a spreadsheet and refresh open reservation or product
''' forms. The load* routines search My.Application.OpenForms to reuse a matching window, or else
''' open a new child of frmMain. importQRFile sends a semicolon-delimited ticket file to the server
''' by HTTP POST in twenty batches.
''' </summary>
Module General
    ''' <summary>
    ''' tabsUserName, tabsPassword and tabsUserID are URL-encoded into every QR upload request, so
    ''' they must be set before importQRFile runs.
    ''' </summary>
    Public tabsUserName As String
    Public tabsPassword As String
    Public tabsUserID As String
    ''' <summary>
    ''' importQRFile appends a path that starts with a slash directly to this value, so a trailing
    ''' slash here would give a doubled slash in the request URL.
    ''' </summary>
    Public tabsWebServer As String
    Public tabsFullName As String
    ''' <summary>
    ''' When True, each QR upload request gets an extra Training=Yes form field.
    ''' </summary>
    Public tabsTrainingDatabase As Boolean
    Public tabsUserLevel As Integer

    Public Const TABS_ADMINUSER = 0
    Public Const TABS_EDITUSER = 1

    ''' <summary>
    ''' In VB.NET the trailing As String applies to all three names, so remoteID, remoteName and
    ''' remoteFileName are all Strings.
    ''' </summary>
    Public remoteID, remoteName, remoteFileName As String
    Public remoteEdit As Integer

    Public lastReservation As String
    ''' <summary>
    ''' Both objects are created when the module is first touched and are then shared by every
    ''' caller of the module.
    ''' </summary>
    Public buckets As New Bucket
    Public tabsAlerts As New Alerts

    Public Const GREENHOUSE_CBD As Single = 0.43
    Public Const GREENHOUSE_GOLDCOAST As Single = 2.71
    Public Const GREENHOUSE_SOUTHBANK As Single = 0.54
    Public Const GREENHOUSE_IPSWICH As Single = 1.59
    Public Const GREENHOUSE_TRANSFER As Single = 0.043

    ''' <summary>
    ''' The luggage kinds are consecutive zero-based values, so they can serve directly as list or
    ''' array indices.
    ''' </summary>
    Public Const LUGGAGE_SURFBOARDS = 0
    Public Const LUGGAGE_GOLFCLUBS = 1
    Public Const LUGGAGE_FISHINGRODS = 2
    Public Const LUGGAGE_PUSHBIKES = 3
    Public Const LUGGAGE_PRAMS = 4
    Public Const LUGGAGE_WHEELCHAIRS = 5

    ''' <summary>
    ''' Selects one character at a time and reads SelectionFont. A tag is written only where bold,
    ''' italic, underline, font family or size differs from the previous character, so a run of
    ''' same-styled text costs one set of tags. The box's selection is moved throughout, and the
    ''' routine ends with the whole text selected.
    ''' </summary>
    Function ConvertToHTML(ByVal Box As RichTextBox) As String


        Dim strHTML As String
        Dim strFontName As String
        Dim dblFontSize As Double
        Dim blnB As Boolean
        Dim blnI As Boolean
        Dim blnU As Boolean
        Dim intLoopCount As Integer
        Dim intOriginalStart As Long
        Dim intOriginalLength As Long

        ConvertToHTML = ""
        strHTML = ""

        ' An empty box returns an empty string at once, without changing the selection.
        If Box.Text.Length = 0 Then
            Exit Function
        End If
        intOriginalStart = 0
        intOriginalLength = Box.TextLength
        ' The first character opens the span and style tags from its own font, which is why the
        ' loop below starts at the second character.
        Box.Select(0, 1)

        blnB = Box.SelectionFont.Bold
        blnI = Box.SelectionFont.Italic
        blnU = Box.SelectionFont.Underline
        strFontName = Box.SelectionFont.FontFamily.Name
        dblFontSize = Box.SelectionFont.Size

        strHTML = strHTML & "<span style=""font-family: " & strFontName & "; font-size: " & dblFontSize & "pt;"" > "

        If blnB Then strHTML = strHTML & "<b>"
        If blnI Then strHTML = strHTML & "<i>"
        If blnU Then strHTML = strHTML & "<u>"

        ' The ampersand is replaced first so that the ampersands inside the lt and gt entities
        ' made by the later replacements are not escaped a second time.
        strHTML = strHTML & Box.Text.Substring(0, 1).Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;")

        ' intLoopCount is one-based, so Select uses intLoopCount - 1 and Mid uses intLoopCount.
        ' For "ab" the loop runs once with 2, selects index 1 and appends "b".
        For intLoopCount = 2 To Box.Text.Length
            Box.Select(intLoopCount - 1, 1)

            ' A line feed adds a paragraph tag before it, and the line feed character itself is
            ' still appended below.
            If Box.Text.Substring(intLoopCount - 1, 1) = Convert.ToChar(10) Then
                strHTML = strHTML & "<p>"
            End If
            ' A change of family or size closes the current span and opens a new one. Bold, italic
            ' and underline are tracked separately and are not reopened here.
            If Box.SelectionFont.FontFamily.Name <> strFontName Or Box.SelectionFont.Size <> dblFontSize Then
                strHTML = strHTML & "</span><span style=""font-family: " & Box.SelectionFont.FontFamily.Name & "; font-size: " & Box.SelectionFont.Size & "pt;"">"
            End If
            ' Underline, italic and bold are each compared with the previous character, and a tag
            ' is written only on a change: a closing tag when the style turns off, an opening tag
            ' when it turns on.
            If Box.SelectionFont.Underline <> blnU Then
                If Box.SelectionFont.Underline = False Then
                    strHTML = strHTML & "</u>"
                Else
                    strHTML = strHTML & "<u>"
                End If
            End If
            If Box.SelectionFont.Italic <> blnI Then
                If Box.SelectionFont.Italic = False Then
                    strHTML = strHTML & "</i>"
                Else
                    strHTML = strHTML & "<i>"
                End If
            End If
            If Box.SelectionFont.Bold <> blnB Then
                If Box.SelectionFont.Bold = False Then
                    strHTML = strHTML & "</b>"
                Else
                    strHTML = strHTML & "<b>"
                End If
            End If
            strHTML = strHTML & Mid(Box.Text, intLoopCount, 1).Replace("&", "&amp;").Replace("<", "&lt;").Replace(">", "&gt;")
            ' This character's style becomes the baseline that the next character is compared
            ' against.
            blnB = Box.SelectionFont.Bold
            blnI = Box.SelectionFont.Italic
            blnU = Box.SelectionFont.Underline
            strFontName = Box.SelectionFont.FontFamily.Name
            dblFontSize = Box.SelectionFont.Size
        Next intLoopCount

        ' Any style still on at the end of the text is closed, followed by the last span.
        If blnU Then strHTML = strHTML & "</u>"
        If blnB Then strHTML = strHTML & "</b>"
        If blnI Then strHTML = strHTML & "</i>"
        strHTML = strHTML & "</span>"

        ' The selection is set back to start 0 with the full text length, which leaves the whole
        ' text selected.
        Box.Select(intOriginalStart, intOriginalLength)
        ConvertToHTML = strHTML
    End Function

    ''' <summary>
    ''' Chooses a rewrite by text length and then by slash positions. A missing year becomes the
    ''' current year, and a two-digit year gets a "20" prefix. Text that fits no pattern is written
    ''' back as typed, and digits are never checked.
    ''' </summary>
    Sub formatDate(ByVal myBox As TextBox)

        Dim strDate As String
        strDate = myBox.Text

        If strDate = "" Then Exit Sub
        ' Ten characters are taken to be a complete date already.
        If strDate.Length = 10 Then Exit Sub

        Select Case strDate.Length

            ' "1/2" becomes "01/02/" followed by the current year. A leading "0", as in "0/5", is
            ' left unchanged.
            Case 3
                '1/2 or 1.2
                If strDate.Substring(1, 1) = "/" Then  '1/2
                    If strDate.Substring(0, 1) <> "/" And strDate.Substring(0, 1) <> "0" Then
                        If strDate.Substring(2, 1) <> "/" And strDate.Substring(0, 1) <> "0" Then
                            strDate = "0" + strDate.Substring(0, 1) + "/0" + strDate.Substring(2, 1) + "/" & Date.Now.Year.ToString
                        End If
                    End If
                End If

            ' "1/23" becomes "01/23/" plus the current year, "12/3" becomes "12/03/" plus the
            ' year, and four digits with no slash, such as "1234", become "12/34/" plus the year.
            Case 4
                '1/23,1/2/3,12/3,12/33
                If strDate.Substring(1, 1) = "/" Then  '1/23
                    If strDate.Substring(0, 1) <> "/" And strDate.Substring(0, 1) <> "0" Then
                        If strDate.Substring(2, 1) <> "/" And strDate.Substring(3, 1) <> "/" Then
                            strDate = "0" + strDate.Substring(0, 1) + "/" + strDate.Substring(2, 2) + "/" & Date.Now.Year.ToString
                        End If
                    End If

                ElseIf strDate.Substring(2, 1) = "/" Then    '1/2/3 or 12/3
                    ' Reached only when the second character is not a slash, so the form here is
                    ' two characters, a slash, then one non-zero character.
                    If strDate.Substring(0, 1) <> "/" And strDate.Substring(1, 1) <> "/" Then
                        If strDate.Substring(3, 1) <> "/" And strDate.Substring(3, 1) <> "0" Then
                            strDate = strDate.Substring(0, 2) + "/0" + strDate.Substring(3, 1) & "/" & Date.Now.Year.ToString
                        End If
                    End If

                ElseIf InStr(strDate, "/") = 0 Then
                    '1234
                    strDate = strDate.Substring(0, 2) + "/" + strDate.Substring(2, 2) + "/" & Now.Year.ToString
                End If

            ' With a slash in the third place, "12/34" keeps the two characters on each side of
            ' the slash and adds "/" and the current year.
            Case 5
                '1234/ or &123/
                If strDate.Substring(2, 1) = "/" Then
                    strDate = strDate.Substring(0, 2) + "/" + strDate.Substring(3, 2) + "/" & Date.Now.Year.ToString
                End If

            ' Six characters with no slash, "ddmmyy", become "dd/mm/20yy". The slashed form
            ' "d/m/yy" becomes "0d/0m/20yy".
            Case 6
                '12345
                If InStr(strDate, "/") = 0 Then
                    '123456
                    strDate = strDate.Substring(0, 2) + "/" + strDate.Substring(2, 2) + "/" + "20" + strDate.Substring(4, 2)

                ElseIf strDate.Substring(1, 1) = "/" Then 'Length=6 - 1/2/3/
                    ' The slashes must sit at positions 1 and 3, and the day and month characters
                    ' must be non-zero, so "0/5/12" is left as typed.
                    If strDate.Substring(3, 1) = "/" Then
                        If strDate.Substring(0, 1) <> "/" And strDate.Substring(0, 1) <> "0" Then
                            If strDate.Substring(2, 1) <> "/" And strDate.Substring(2, 1) <> "0" Then
                                If strDate.Substring(4, 1) <> "/" And strDate.Substring(5, 1) <> "/" Then
                                    strDate = "0" + strDate.Substring(0, 1) + "/0" + strDate.Substring(2, 1) + "/" + "20" + strDate.Substring(4, 2)
                                End If
                            End If
                        End If
                    End If
                End If

            ' Needs a slash in position 4. A slash also at position 1 means "d/mm/yy", and a slash
            ' at position 2 means "dd/m/yy".
            Case 7
                'X/X/XXXX, or XX/X/XXX or XX/XX/XX
                If strDate.Substring(4, 1) = "/" Then  'XX/X/XXX or X/X/XXXX
                    If strDate.Substring(1, 1) = "/" Then  'X/X/XXXX
                        If strDate.Substring(0, 1) <> "/" And strDate.Substring(0, 1) <> "0" Then
                            If strDate.Substring(2, 1) <> "/" And strDate.Substring(3, 1) <> "/" Then
                                If strDate.Substring(5, 1) <> "/" And strDate.Substring(6, 1) <> "/" Then
                                    ' "d/mm/yy" gets a leading "0", keeps its first five
                                    ' characters, then adds "20" and the year, giving
                                    ' "0d/mm/20yy".
                                    strDate = "0" + strDate.Substring(0, 5) + "20" & strDate.Substring(5, 2)
                                End If
                            End If
                        End If

                    ElseIf strDate.Substring(2, 1) = "/" Then  'XX/X/XXX
                        If strDate.Substring(0, 1) <> "/" And strDate.Substring(1, 1) <> "/" Then
                            If strDate.Substring(3, 1) <> "/" And strDate.Substring(3, 1) <> "0" Then
                                If strDate.Substring(5, 1) <> "/" And strDate.Substring(6, 1) <> "/" Then
                                    ' "dd/m/yy" gets a "0" before the month and "20" before the
                                    ' year, giving "dd/0m/20yy".
                                    strDate = strDate.Substring(0, 3) + "0" + strDate.Substring(3, 1) + "/" + "20" + strDate.Substring(5, 2)
                                End If
                            End If
                        End If
                    End If
                End If

            ' Eight digits, "ddmmyyyy", become "dd/mm/yyyy". The form "d/m/yyyy" gets a zero
            ' before the day and another before the month, and "dd/mm/yy" gets "20" before the
            ' year.
            Case 8
                'X/X/XXXX or XX/XX/XX 
                If InStr(strDate, "/") = 0 Then
                    'XXXXXXXX
                    strDate = strDate.Substring(0, 2) + "/" + strDate.Substring(2, 2) + "/" + strDate.Substring(4, 4)

                ElseIf strDate.Substring(1, 1) = "/" Then
                    'X/X/XXXX
                    If strDate.Substring(3, 1) = "/" Then
                        If strDate.Substring(0, 1) <> "/" And strDate.Substring(0, 1) <> "0" Then
                            If strDate.Substring(2, 1) <> "/" And strDate.Substring(2, 1) <> "0" Then
                                If strDate.Substring(4, 1) <> "/" And strDate.Substring(5, 1) <> "/" Then
                                    If strDate.Substring(6, 1) <> "/" And strDate.Substring(7, 1) <> "/" Then
                                        ' "d/m/yyyy" becomes "0" + "d/" + "0" + "m/yyyy", which is
                                        ' "0d/0m/yyyy".
                                        strDate = "0" + strDate.Substring(0, 2) + "0" + strDate.Substring(2, 6)
                                    End If
                                End If
                            End If
                        End If
                    End If

                ElseIf strDate.Substring(2, 1) = "/" And strDate.Substring(5, 1) = "/" Then
                    'XX/XX/XX
                    If strDate.Substring(0, 1) <> "/" And strDate.Substring(1, 1) <> "/" Then
                        If strDate.Substring(3, 1) <> "/" And strDate.Substring(4, 1) <> "/" Then
                            If strDate.Substring(6, 1) <> "/" And strDate.Substring(7, 1) <> "/" Then
                                ' "dd/mm/yy" keeps its first six characters and adds "20" before
                                ' the last two.
                                strDate = strDate.Substring(0, 6) + "20" + strDate.Substring(6, 2)
                            End If
                        End If
                    End If
                End If
            ' Nine characters with slashes at 1 and 4, "d/mm/yyyy", only need a leading "0". With
            ' slashes at 2 and 4, "dd/m/yyyy" needs a "0" before the month.
            Case 9
                'X/X/XXXXX
                If strDate.Substring(4, 1) = "/" Then
                    If strDate.Substring(1, 1) = "/" Then
                        If strDate.Substring(0, 1) <> "/" And strDate.Substring(0, 1) <> "0" Then
                            If strDate.Substring(2, 1) <> "/" And strDate.Substring(3, 1) <> "/" Then
                                If strDate.Substring(5, 1) <> "/" And strDate.Substring(6, 1) <> "/" Then
                                    If strDate.Substring(7, 1) <> "/" And strDate.Substring(8, 1) <> "/" Then
                                        strDate = "0" + strDate
                                    End If
                                End If
                            End If
                        End If
                    ElseIf strDate.Substring(2, 1) = "/" Then
                        If strDate.Substring(0, 1) <> "/" And strDate.Substring(1, 1) <> "/" Then
                            If strDate.Substring(3, 1) <> "/" And strDate.Substring(3, 1) <> "0" Then
                                If strDate.Substring(5, 1) <> "/" And strDate.Substring(6, 1) <> "/" Then
                                    If strDate.Substring(7, 1) <> "/" And strDate.Substring(8, 1) <> "/" Then
                                        ' "dd/m/yyyy" becomes the first three characters + "0" +
                                        ' the rest, which is "dd/0m/yyyy".
                                        strDate = strDate.Substring(0, 3) + "0" + strDate.Substring(3, 6)
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
        End Select
        ' The box is always rewritten, even when no pattern matched and the text is unchanged.
        myBox.Text = strDate
    End Sub

    ''' <summary>
    ''' CDbl parses with the current culture, so "12.5" becomes "12.50". Non-numeric text makes CDbl
    ''' throw InvalidCastException, which passes to the caller. An empty box is left alone.
    ''' </summary>
    Sub formatMoney(ByVal myBox As TextBox)
        Dim strMoney As String
        strMoney = myBox.Text
        If strMoney = "" Then Exit Sub
        strMoney = CDbl(strMoney).ToString("0.00")
        myBox.Text = strMoney
    End Sub
    ''' <summary>
    ''' Same as formatMoney but with three decimals, so "0.5" becomes "0.500".
    ''' </summary>
    Sub formatMoney3(ByVal myBox As TextBox)
        Dim strMoney As String
        strMoney = myBox.Text
        If strMoney = "" Then Exit Sub
        strMoney = CDbl(strMoney).ToString("0.000")
        myBox.Text = strMoney
    End Sub

    ''' <summary>
    ''' Expands short typed times to the five-character "hh:mm" form. Five characters are taken as
    ''' already complete, and an empty box is left alone.
    ''' </summary>
    Sub formatTime(ByVal myBox As TextBox)
        Dim strTime As String
        strTime = myBox.Text
        If strTime = "" Then Exit Sub
        If strTime.Length = 5 Then Exit Sub
        Select Case strTime.Length

            Case 1
                ' A single digit such as "7" becomes "07:00". A lone colon is left as typed.
                If strTime <> ":" Then strTime = "0" + strTime + ":00"

            Case 2
                ' "14" becomes "14:00". Two characters that include a colon are left as typed.
                If InStr(strTime, ":") = 0 Then
                    strTime = strTime + ":00"
                End If

            Case 3
                ' "930" becomes "09:30", taking the first digit as the hour.
                If InStr(strTime, ":") = 0 Then
                    strTime = "0" + strTime.Substring(0, 1) + ":" + strTime.Substring(1, 2)
                End If

            Case 4
                If InStr(strTime, ":") = 0 Then
                    ' "1230" becomes "12:30". With a colon only in the second place, "9:30"
                    ' becomes "09:30".
                    strTime = strTime.Substring(0, 2) + ":" + strTime.Substring(2, 2)
                Else
                    If strTime.Substring(1, 1) = ":" Then
                        If strTime.Substring(0, 1) <> ":" And strTime.Substring(2, 1) <> ":" And strTime.Substring(3, 1) <> ":" Then
                            strTime = "0" + strTime
                        End If
                    End If
                End If
        End Select
        myBox.Text = strTime
    End Sub

    Sub faresHaveChanged()
        Dim intLoopCount As Integer
        ' The loop walks from the last index down, so a form leaving the collection during the
        ' loop does not shift the indices still to be visited.
        For intLoopCount = My.Application.OpenForms.Count - 1 To 0 Step -1
            If TypeOf My.Application.OpenForms.Item(intLoopCount) Is frmReservation Then
                Dim myForm As frmReservation
                myForm = My.Application.OpenForms.Item(intLoopCount)
                ' Every open reservation form reloads its fares, not just the active one.
                myForm.retrieveFares()
            End If
        Next

    End Sub
    ''' <summary>
    ''' Same backward walk as faresHaveChanged, but it refreshes open external-product forms
    ''' instead.
    ''' </summary>
    Sub externalProductsHaveChanged()
        Dim intLoopCount As Integer
        For intLoopCount = My.Application.OpenForms.Count - 1 To 0 Step -1
            If TypeOf My.Application.OpenForms.Item(intLoopCount) Is frmExternalProduct Then
                Dim myForm As frmExternalProduct
                myForm = My.Application.OpenForms.Item(intLoopCount)
                myForm.retrieveFares()
            End If
        Next

    End Sub
    ''' <summary>
    ''' Column titles go on row 1 in the bold underlined font, and item values start on row 3,
    ''' leaving row 2 blank. Spreadsheet rows and columns are one-based. If OpenSpreadsheet returns
    ''' False the routine returns without writing anything or telling the user.
    ''' </summary>
    Sub saveListViewContents(ByVal myLV As ListView, ByVal fileName As String, ByVal title As String)

        Dim myExcel As Excel = New Excel
        Dim intRowCount, intColumnCount As Integer
        If Not myExcel.OpenSpreadsheet(fileName) Then Exit Sub

        'Set Options
        myExcel.PrintGridLines(False)
        myExcel.SetMargin(Excel.MarginTypes.xlsTopMargin, 1.5)
        myExcel.SetMargin(Excel.MarginTypes.xlsLeftMargin, 1.5)
        myExcel.SetMargin(Excel.MarginTypes.xlsRightMargin, 1.5)
        myExcel.SetMargin(Excel.MarginTypes.xlsBottomMargin, 1.5)

        ' Data cells below use xlsFont0 and heading cells use xlsFont1; the plain font is
        ' registered first and the bold underlined one second.
        myExcel.SetFont("Arial", 10, Excel.FontFormatting.xlsNoFormat)
        myExcel.SetFont("Arial", 10, Excel.FontFormatting.xlsBold Or Excel.FontFormatting.xlsUnderline)

        ' Every column from 1 to the ListView's column count gets a width of 18.
        myExcel.SetColumnWidth(1, myLV.Columns.Count, 18)
        myExcel.SetHeader(title)
        myExcel.SetFooter("Created using TABS")

        ' Despite its name, intRowCount is a column index here; column i is written to spreadsheet
        ' column i + 1.
        For intRowCount = 0 To myLV.Columns.Count - 1
            myExcel.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont1, Excel.CellAlignment.xlsCentreAlign, Excel.CellHiddenLocked.xlsNormal, 1, intRowCount + 1, myLV.Columns.Item(intRowCount).Text)
        Next

        For intRowCount = 0 To myLV.Items.Count - 1

            Dim myString As String
            ' Column 0 is read from the item's Text and the others from SubItems. Each item must
            ' have a subitem for every column, or the indexer throws.
            For intColumnCount = 0 To myLV.Columns.Count - 1

                If intColumnCount = 0 Then
                    myString = myLV.Items.Item(intRowCount).Text.Trim
                Else
                    myString = myLV.Items.Item(intRowCount).SubItems(intColumnCount).Text.Trim
                End If

                ' IsNumeric picks the cell type per value, so "12.50" is stored as a number and
                ' "N/A" as text. Both are passed as the trimmed string.
                If IsNumeric(myString) Then
                    'Decimal
                    myExcel.WriteValue(Excel.ValueTypes.xlsNumber, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, intRowCount + 3, intColumnCount + 1, myString)
                Else
                    myExcel.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, intRowCount + 3, intColumnCount + 1, myString)
                End If
            Next

        Next

        ' The file is finished only by CloseSpreadsheet, so an exception earlier in this routine
        ' leaves it unclosed.
        myExcel.CloseSpreadsheet()
        myExcel = Nothing
    End Sub

    Sub checkConnectivity()
        ' The wait cursor stays on while the request runs and until the message box is dismissed.
        frmMain.Cursor = Cursors.WaitCursor
        Dim myWeb As New Web

        myWeb.Action = "CheckConnectivity"
        myWeb.ConnectToWebServer()
        ' result is read only after ConnectToWebServer returns, and False gives the failure
        ' message.
        If myWeb.result = False Then
            MsgBox("Unable to connect to TABS web server!", MsgBoxStyle.Critical)
        Else
            MsgBox("Successfully connected with the TABS web server!", MsgBoxStyle.Information)
        End If
        myWeb = Nothing
        frmMain.Cursor = Cursors.Default
    End Sub
    ''' <summary>
    ''' A card already open for the same contactID is brought forward instead of opening a second
    ''' one. Otherwise a new card opens as a child of frmMain.
    ''' </summary>
    Sub loadContactCard(ByVal contactID As String)
        Dim myForm As frmUserCard
        Dim intLoopCount As Integer = 0
        For intLoopCount = 0 To My.Application.OpenForms.Count - 1
            If TypeOf My.Application.OpenForms.Item(intLoopCount) Is frmUserCard Then
                myForm = My.Application.OpenForms.Item(intLoopCount)
                If myForm.contactID = contactID Then
                    myForm.BringToFront()
                    Exit Sub
                End If
            End If
        Next

        myForm = New frmUserCard
        myForm.MdiParent = frmMain
        myForm.Show()
        ' setContact is called after Show, so the form is already visible when the contact is
        ' loaded into it.
        myForm.setContact(contactID)

    End Sub
    ''' <summary>
    ''' Reuse is decided by contactID alone, so contactName is used only when a new journal form is
    ''' created.
    ''' </summary>
    Sub loadContactJournal(ByVal contactName As String, ByVal contactID As String)
        Dim myForm As frmUserJournal
        Dim intLoopCount As Integer
        For intLoopCount = 0 To My.Application.OpenForms.Count - 1
            If TypeOf My.Application.OpenForms.Item(intLoopCount) Is frmUserJournal Then
                myForm = My.Application.OpenForms.Item(intLoopCount)
                If myForm.contactID = contactID Then
                    myForm.BringToFront()
                    Exit Sub
                End If
            End If
        Next

        myForm = New frmUserJournal
        myForm.MdiParent = frmMain
        myForm.Show()
        myForm.setContact(contactName, contactID)

    End Sub
    ''' <summary>
    ''' Uses the same find-or-create pattern as loadContactJournal, but for alias forms.
    ''' </summary>
    Sub loadContactAliases(ByVal contactName As String, ByVal contactID As String)
        Dim myForm As frmUserAlias
        Dim intLoopCount As Integer
        For intLoopCount = 0 To My.Application.OpenForms.Count - 1
            If TypeOf My.Application.OpenForms.Item(intLoopCount) Is frmUserAlias Then
                myForm = My.Application.OpenForms.Item(intLoopCount)
                If myForm.contactID = contactID Then
                    myForm.BringToFront()
                    Exit Sub
                End If
            End If
        Next

        myForm = New frmUserAlias
        myForm.MdiParent = frmMain
        myForm.Show()
        myForm.setContact(contactName, contactID)

    End Sub
    ''' <summary>
    ''' Uses the same find-or-create pattern, but for attachment forms keyed by contactID.
    ''' </summary>
    Sub loadContactAttachments(ByVal contactName As String, ByVal contactID As String)
        Dim myForm As frmUserFiles
        Dim intLoopCount As Integer
        For intLoopCount = 0 To My.Application.OpenForms.Count - 1
            If TypeOf My.Application.OpenForms.Item(intLoopCount) Is frmUserFiles Then
                myForm = My.Application.OpenForms.Item(intLoopCount)
                If myForm.contactID = contactID Then
                    myForm.BringToFront()
                    Exit Sub
                End If
            End If
        Next

        myForm = New frmUserFiles
        myForm.MdiParent = frmMain
        myForm.Show()
        myForm.setContact(contactName, contactID)

    End Sub
    ''' <summary>
    ''' Uses the same find-or-create pattern, but for keyword forms keyed by contactID.
    ''' </summary>
    Sub loadContactKeywords(ByVal contactName As String, ByVal contactID As String)
        Dim myForm As frmUserKeywords
        Dim intLoopCount As Integer
        For intLoopCount = 0 To My.Application.OpenForms.Count - 1
            If TypeOf My.Application.OpenForms.Item(intLoopCount) Is frmUserKeywords Then
                myForm = My.Application.OpenForms.Item(intLoopCount)
                If myForm.contactID = contactID Then
                    myForm.BringToFront()
                    Exit Sub
                End If
            End If
        Next

        myForm = New frmUserKeywords
        myForm.MdiParent = frmMain
        myForm.Show()
        myForm.setContact(contactName, contactID)

    End Sub
    ''' <summary>
    ''' Windows are matched on report title. A match is brought forward and given the new text, so a
    ''' report title has at most one window opened through this routine.
    ''' </summary>
    Sub loadReport(ByVal rTitle As String, ByVal rText As String)

        Dim intLoopCount As Integer = 0
        Dim myForm As frmReports

        For intLoopCount = 0 To My.Application.OpenForms.Count - 1
            If TypeOf My.Application.OpenForms.Item(intLoopCount) Is frmReports Then
                myForm = My.Application.OpenForms.Item(intLoopCount)
                If myForm.reportType = rTitle Then
                    myForm.BringToFront()
                    ' An existing window is reloaded with rText rather than keeping its earlier
                    ' contents.
                    myForm.setReportType(rTitle, rText)
                    Exit Sub
                End If
            End If
        Next
        frmMain.Cursor = Cursors.WaitCursor
        myForm = New frmReports
        myForm.MdiParent = frmMain
        myForm.Show()
        myForm.BringToFront()
        myForm.setReportType(rTitle, rText)
        frmMain.Cursor = Cursors.Default

    End Sub
    ''' <summary>
    ''' Reads the file twice: the first pass counts lines to size twenty batches, and the second
    ''' parses each semicolon-delimited line into a pipe-joined record. Each non-empty batch is
    ''' posted to the server, and the progress bar advances five points per batch. Any failure stops
    ''' the import with a message, and batches already sent are not resent or withdrawn here.
    ''' </summary>
    Sub importQRFile(ByVal fileName As String)

        Dim ticketRecords As Integer = 0
        Dim myLoopCount As Integer = 0
        Dim intLoopCount As Integer = 0
        Dim tempString As String = ""

        frmMain.Refresh()

        ' FileShare.Read lets other programs keep reading the file while it is open here.
        Dim myStream As New System.IO.FileStream(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.Read)
        Dim myReader As New System.IO.StreamReader(myStream)

        Do
            tempString = myReader.ReadLine()
            If tempString Is Nothing Then
                Exit Do
            End If
            ' Every line is counted, including blank ones, which would later fail to parse.
            ticketRecords = ticketRecords + 1
        Loop

        myStream.Close()
        myStream.Dispose()
        myReader.Dispose()

        frmMain.showProgressBar("Uploading QR Ticket File to TABS database...")
        frmMain.Refresh()

        myStream = New System.IO.FileStream(fileName, System.IO.FileMode.Open, System.IO.FileAccess.Read, System.IO.FileShare.Read)
        myReader = New System.IO.StreamReader(myStream)

        Dim strRecord() As String
        ' Integer division sets the batch size. With 47 lines, batches 1 to 19 take 2 lines each
        ' (38) and batch 20 reads the remaining 9. With fewer than 20 lines the size is 0, so
        ' batches 1 to 19 post nothing and every line goes in the last batch.
        Dim entryCount As Integer = ticketRecords \ 20

        Dim myCache As String = ""
        Dim myPrefix As String = ""

        Try
        For myLoopCount = 1 To 20

            myCache = ""
            myPrefix = ""

            If myLoopCount <> 20 Then

                For intLoopCount = 1 To entryCount
                    tempString = myReader.ReadLine
                    ' Fields up to index 27 are read, so each line needs at least 28 fields.
                    ' Shorter lines throw and are caught by the outer Catch.
                    strRecord = tempString.Split(";")
                    '5.6 - date
                    strRecord(5) = strRecord(5).Trim.Replace(".", "/")
                    '6.4 - time
                    strRecord(6) = strRecord(6).Substring(0, 5).Replace(".", ":")
                    '7 - Duration - Mins
                    strRecord(7) = CInt(strRecord(7)).ToString
                    '10 + 12 - numTickets
                    strRecord(10) = (CInt(strRecord(10)) + CInt(strRecord(12))).ToString

                    ' The first eleven output fields are joined with pipes, and later records in
                    ' the batch are preceded by myPrefix.
                    myCache = myCache & myPrefix & strRecord(0).Trim & "|" & strRecord(1).Trim & "|" & strRecord(2).Trim & "|" & strRecord(3).Trim & "|" & _
                        strRecord(4).Trim & "|" & strRecord(5) & "|" & strRecord(6) & "|" & _
                        strRecord(7).Trim & "|" & strRecord(8).Trim & "|" & strRecord(9).Trim & "|" & strRecord(10).Trim

                    ' These amounts are divided by 100, so "1250" becomes "12.50". Field 27 is
                    ' appended below as read, without trimming.
                    strRecord(19) = (CDbl(strRecord(19)) / 100).ToString("0.00")
                    strRecord(20) = (CDbl(strRecord(20)) / 100).ToString("0.00")
                    strRecord(21) = (CDbl(strRecord(21)) / 100).ToString("0.00")
                    strRecord(23) = (CDbl(strRecord(23)) / 100).ToString("0.00")

                    myCache = myCache & "|" & strRecord(19) & "|" & strRecord(20) & "|" & strRecord(21) & "|" & strRecord(23) & "|" & strRecord(27)

                    ' Every record after the first in a batch is preceded by a carriage return and
                    ' "!". The prefix is reset at the start of each batch, so a batch never starts
                    ' with a separator.
                    myPrefix = vbCr + "!"

                Next intLoopCount

            Else 'Last 20th entry

                ' The last batch reads until the end of the file, which picks up the remainder
                ' left by the integer division.
                Do
                    tempString = myReader.ReadLine()
                    If tempString Is Nothing Then
                        Exit Do
                    End If
                    strRecord = tempString.Split(";")
                    '5.6 - date
                    strRecord(5) = strRecord(5).Trim.Replace(".", "/")
                    '6.4 - time
                    strRecord(6) = strRecord(6).Substring(0, 5).Replace(".", ":")
                    '7 - Duration - Mins
                    strRecord(7) = CInt(strRecord(7)).ToString
                    '10 + 12 - numTickets
                    strRecord(10) = (CInt(strRecord(10)) + CInt(strRecord(12))).ToString

                    myCache = myCache & myPrefix & strRecord(0).Trim & "|" & strRecord(1).Trim & "|" & strRecord(2).Trim & "|" & strRecord(3).Trim & "|" & _
                        strRecord(4).Trim & "|" & strRecord(5) & "|" & strRecord(6) & "|" & _
                        strRecord(7).Trim & "|" & strRecord(8).Trim & "|" & strRecord(9).Trim & "|" & strRecord(10).Trim

                    strRecord(19) = (CDbl(strRecord(19)) / 100).ToString("0.00")
                    strRecord(20) = (CDbl(strRecord(20)) / 100).ToString("0.00")
                    strRecord(21) = (CDbl(strRecord(21)) / 100).ToString("0.00")
                    strRecord(23) = (CDbl(strRecord(23)) / 100).ToString("0.00")

                    myCache = myCache & "|" & strRecord(19) & "|" & strRecord(20) & "|" & strRecord(21) & "|" & strRecord(23) & "|" & strRecord(27)

                    myPrefix = vbCr + "!"
                Loop

            End If

            ' A batch with no records, as happens when the file has fewer than 20 lines, sends no
            ' request.
            If myCache <> "" Then

                Dim outString As String

                ' Credentials and the whole batch are URL-encoded, so the body is plain ASCII form
                ' data.
                outString = "UserName=" & System.Net.WebUtility.UrlEncode(tabsUserName) & "&Password=" & System.Net.WebUtility.UrlEncode(tabsPassword) & "&UserID=" & System.Net.WebUtility.UrlEncode(tabsUserID) & "&Action=QRFile" & "&TicketCache=" & System.Net.WebUtility.UrlEncode(myCache)
                If tabsTrainingDatabase Then
                    outString = outString & "&Training=Yes"
                End If

                Dim httpWRequest As System.Net.WebRequest
                Dim httpWResponse As System.Net.HttpWebResponse

                httpWRequest = System.Net.HttpWebRequest.Create(tabsWebServer & "/tabs9.0/start.php")
                httpWRequest.Method = "POST"
                ' ContentLength is a character count. It equals the byte count written below
                ' because URL-encoded text is ASCII, and the same holds for the default UTF-8
                ' encoding of the StreamWriter.
                httpWRequest.ContentLength = outString.Length

                httpWRequest.ContentType = "application/x-www-form-urlencoded"

                Dim streamWriter As System.IO.StreamWriter = New System.IO.StreamWriter(httpWRequest.GetRequestStream())
                streamWriter.Write(outString)
                ' Closing the writer ends the request body, which has to happen before GetResponse
                ' is called.
                streamWriter.Close()
                streamWriter.Dispose()
                streamWriter = Nothing

                Try
                    ' A WebException, raised for example by an error HTTP status or an unreachable
                    ' server, shows its message, stops the progress bar, closes the file and ends
                    ' the import.
                    httpWResponse = httpWRequest.GetResponse()
                Catch ex As System.Net.WebException
                    MsgBox(ex.Message, MsgBoxStyle.Critical)
                    frmMain.stopProgressBar()

                    myStream.Close()
                    myStream.Dispose()
                    myReader.Dispose()
                    Exit Sub
                End Try

                Dim responseStream As System.IO.Stream
                responseStream = httpWResponse.GetResponseStream()

                Dim streamReader As System.IO.StreamReader = New System.IO.StreamReader(responseStream, System.Text.Encoding.ASCII)

                ' The first response line is the status and the rest is the message. "OK"
                ' continues, "Error" shows the message alone, and any other status is shown with
                ' the message; the last two end the import.
                Dim strStatus As String = streamReader.ReadLine
                Dim strMessage As String = streamReader.ReadToEnd
                httpWResponse.Close()
                streamReader = Nothing

                If strStatus <> "OK" Then
                    If strStatus = "Error" Then
                        Call MsgBox(strMessage, MsgBoxStyle.Exclamation)
                        frmMain.stopProgressBar()

                        myStream.Close()
                        myStream.Dispose()
                        myReader.Dispose()
                        Exit Sub
                    Else
                        Call MsgBox(strStatus & vbCrLf & strMessage, MsgBoxStyle.Exclamation)
                        frmMain.stopProgressBar()

                        myStream.Close()
                        myStream.Dispose()
                        myReader.Dispose()
                        Exit Sub
                    End If
                End If

            End If

            ' Batch n sets the bar to n * 5, so batch 20 reaches 100.
            frmMain.sbpg.Value = myLoopCount * (100 \ 20)

            frmMain.Refresh()

        Next myLoopCount
        Catch ex As Exception
            ' Parsing failures land here and end the whole import, such as a non-numeric amount,
            ' too few fields or a short time field.
            MsgBox(ex.Message, MsgBoxStyle.Critical)
            frmMain.stopProgressBar()

            myStream.Close()
            myStream.Dispose()
            myReader.Dispose()
            Exit Sub
        End Try

        frmMain.stopProgressBar()

        myStream.Close()
        myStream.Dispose()
        myReader.Dispose()

        ' The count shown is the line count from the first pass, not a count the server reported
        ' back.
        Call MsgBox("Uploaded " & ticketRecords & " QR tickets into TABS!", MsgBoxStyle.Information)

    End Sub
    ''' <summary>
    ''' PDFsharp 6 draws only its own XImage, so a bitmap goes in as PNG.
    ''' </summary>
    Function pdfImage(ByVal picture As Image) As PdfSharp.Drawing.XImage
        Dim ms As New IO.MemoryStream
        picture.Save(ms, System.Drawing.Imaging.ImageFormat.Png)
        ' The stream is rewound so FromStream reads the PNG from the start rather than from the
        ' end where Save left it.
        ms.Position = 0
        Return PdfSharp.Drawing.XImage.FromStream(ms)
    End Function

End Module
