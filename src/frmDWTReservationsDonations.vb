''' <summary>
''' Exports a donation-related reservation listing from a web server to an .xls spreadsheet, with an
''' optional booking date range. cmdOK_Click checks the dates, asks for a file name, disables the
''' buttons and passes a three-element array (query arguments, headings, file path) to the
''' background worker. thread_DoWork queries the server and writes the rows.
''' thread_RunWorkerCompleted then restores the buttons, cursor and progress bar and reports any
''' exception thrown by the worker. Derived forms reuse this whole flow by overriding listSubAction
''' and listHeadings.
''' </summary>
Public Class frmDWTReservationsDonations

    ' The web mailing list and the voucher listings are this form with another sub-action and
    ' headings.
    Protected Overridable ReadOnly Property listSubAction As String = "ReservationsDonations"
    ''' <summary>
    ''' Split on "|" in thread_DoWork, so each segment becomes one heading cell in row 1. The four
    ''' default segments also make columns 1 to 4 the ones sized.
    ''' </summary>
    Protected Overridable ReadOnly Property listHeadings As String = "Booking Number|Booking Date|Payment Method|Donation Amount"

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Both dates start empty, and empty dates are left out of the query, so by default no date
    ''' range is sent.
    ''' </summary>
    Private Sub frmDWTReservationsItemised_Load(sender As Object, e As EventArgs) Handles Me.Load
        txtBookingDate1.Text = ""
        txtBookingDate2.Text = ""
    End Sub

    Private Sub cmdDate3_Click(sender As Object, e As EventArgs) Handles cmdDate3.Click

        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The chosen date is read from remoteName only when the picker returns OK.
            txtBookingDate1.Text = remoteName
        End If

    End Sub

    Private Sub cmdDate4_Click(sender As Object, e As EventArgs) Handles cmdDate4.Click

        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtBookingDate2.Text = remoteName
        End If

    End Sub

    Private Sub Date_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtBookingDate1.KeyPress, txtBookingDate2.KeyPress

        ' Backspace and other control keys pass through untouched.
        If Char.IsControl(e.KeyChar) Then 'allow backspace
            Exit Sub
        End If

        Select Case e.KeyChar
            ' An empty branch accepts the key. Anything other than a digit or a slash is swallowed
            ' by setting Handled.
            Case "/"c, "0"c To "9"c
            Case Else
                e.Handled = True
        End Select

    End Sub

    Private Sub txtCreationDate1_LostFocus(sender As Object, e As EventArgs) Handles txtBookingDate1.LostFocus, txtBookingDate2.LostFocus

        formatDate(CType(sender, TextBox))

    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        ' Formatted again here so the checks below see the same form LostFocus produces.
        formatDate(txtBookingDate1)
        formatDate(txtBookingDate2)

        If txtBookingDate1.Text <> "" Then
            ' A date must be exactly ten characters long and must also parse with IsDate. On
            ' failure the focus goes back to the field and no export starts.
            If txtBookingDate1.Text.Length <> 10 Then
                MsgBox("Invalid booking start date entered!", MsgBoxStyle.Exclamation)
                txtBookingDate1.Focus()
                Exit Sub
            Else
                If Not IsDate(txtBookingDate1.Text) Then
                    MsgBox("Invalid booking start date entered!", MsgBoxStyle.Exclamation)
                    txtBookingDate1.Focus()
                    Exit Sub
                End If
            End If
        End If

        If txtBookingDate2.Text <> "" Then
            If txtBookingDate2.Text.Length <> 10 Then
                MsgBox("Invalid booking end date entered!", MsgBoxStyle.Exclamation)
                txtBookingDate2.Focus()
                Exit Sub
            Else
                If Not IsDate(txtBookingDate2.Text) Then
                    MsgBox("Invalid booking end date entered!", MsgBoxStyle.Exclamation)
                    txtBookingDate2.Focus()
                    Exit Sub
                End If
            End If
        End If

        sd.DefaultExt = "*.xls"
        sd.FileName = ""
        sd.Filter = "Microsoft Excel Spreadsheet (*.xls)|*.xls"

        If sd.ShowDialog() = Windows.Forms.DialogResult.Cancel Then Exit Sub

        ' Buttons stay disabled until RunWorkerCompleted, so a second run cannot be started while
        ' the worker is busy.
        cmdOK.Enabled = False
        cmdCancel.Enabled = False

        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()

        frmMain.startProgressBar("Saving Data Warehouse results to spreadsheet ...")

        ' For example, with only a start date this becomes
        ' "&SubAction=ReservationsDonations&BookingDate1=" followed by that date.
        Dim args As String = "&SubAction=" & listSubAction
        Dim fileData As String = ""

        If txtBookingDate1.Text <> "" Then args &= "&BookingDate1=" & txtBookingDate1.Text
        If txtBookingDate2.Text <> "" Then args &= "&BookingDate2=" & txtBookingDate2.Text

        ' run the query in another thread so the GUI isn't blocked
        Dim args2(2) As String
        args2(0) = args
        args2(1) = listHeadings
        args2(2) = sd.FileName

        thread.RunWorkerAsync(args2)

    End Sub

    Private Sub thread_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork

        ' Unpacks the array built in cmdOK_Click: 0 is the query arguments, 1 the headings and 2
        ' the file path.
        Dim args() As String = CType(e.Argument, Array)
        Dim web As New Web

        web.Action = "DWTReservations"
        web.ExtraArgs = args(0)
        web.ConnectToWebServer()

        ' On these early exits the worker ends without an exception, so RunWorkerCompleted
        ' restores the form and shows no second message.
        If Not web.result Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            web = Nothing
            Exit Sub
        ElseIf web.serverMessage = "" Then
            MsgBox("There are no matching rows in the database!", MsgBoxStyle.Exclamation)
            web = Nothing
            Exit Sub
        End If

        ' Each line of the reply is one row, and its fields are separated by "|".
        Dim lines() As String = web.serverMessage.Split(vbLf)
        Dim i As Integer = 0
        Dim x As Integer = 0

        web = Nothing

        Dim headers() As String = args(1).Split("|")

        Dim excelFile As New Excel

        If Not excelFile.OpenSpreadsheet(args(2)) Then
            ' The exception ends the worker and reaches RunWorkerCompleted through e.Error, where
            ' its message is shown.
            Throw New IO.IOException("The spreadsheet file could not be opened!")
        Else
            excelFile.PrintGridLines(False)
            excelFile.SetMargin(Excel.MarginTypes.xlsTopMargin, 1.5)
            excelFile.SetMargin(Excel.MarginTypes.xlsLeftMargin, 1.5)
            excelFile.SetMargin(Excel.MarginTypes.xlsRightMargin, 1.5)
            excelFile.SetMargin(Excel.MarginTypes.xlsBottomMargin, 1.5)

            excelFile.SetFont("Arial", 9, Excel.FontFormatting.xlsNoFormat)
            ' Headings are written with xlsFont1 and details with xlsFont0, which matches the
            ' order of these two calls.
            excelFile.SetFont("Arial", 9, Excel.FontFormatting.xlsBold)
            excelFile.SetColumnWidth(1, CByte(headers.GetUpperBound(0) + 1), 18)

            excelFile.SetFooter("Created using TABS")

            ' write headers
            With excelFile
                For i = 0 To headers.GetUpperBound(0)
                    .WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont1, Excel.CellAlignment.xlsCentreAlign, Excel.CellHiddenLocked.xlsNormal, 1L, i + 1, headers(i))
                Next
            End With

            ' write details
            With excelFile
                For i = 0 To lines.GetUpperBound(0)
                    ' The headers array is reused to hold the fields of the current line.
                    headers = lines(i).Split("|")

                    For x = 0 To headers.GetUpperBound(0)
                        If IsNumeric(headers(x)) Then
                            .WriteValue(Excel.ValueTypes.xlsNumber, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, i + 3, x + 1, headers(x))
                        Else
                            .WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, i + 3, x + 1, headers(x))
                        End If
                    Next
                Next
            End With

            excelFile.CloseSpreadsheet()
            excelFile = Nothing

            If My.Settings.openExcelFile Then
                ' The saved file is opened afterwards only when the openExcelFile setting is on.
                Process.Start(args(2))
            End If
        End If

    End Sub

    Private Sub thread_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted

        cmdOK.Enabled = True
        cmdCancel.Enabled = True

        frmMain.stopProgressBar()
        Me.Cursor = Cursors.Default

        ' Covers the IOException from DoWork and any other unhandled error in the worker.
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message, MsgBoxStyle.Exclamation)
        End If

    End Sub

End Class
