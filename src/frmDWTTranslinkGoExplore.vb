Imports System.IO
Imports System.Data.OleDb
Imports System.Threading

Public Class frmDWTTranslinkGoExplore

    ' The shift events, cash totals and add values screens list the Translink devices' other
    ' transactions the same way.
    Protected Overridable ReadOnly Property listingSubAction As String = "TranslinkGoExplore"
    Protected Overridable ReadOnly Property listingHeaders As String = "Sale Date|Sale Time|Facility ID|Device ID|Nett Value|Jalnonia Staff|Card Type"

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    'Reset
    Private Sub resetGUI()
        ' Both dates default to today, which is a valid one-day range within a single year.
        txtTravelDate1.Text = Today.ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")

        ' The list is rebuilt with the placeholder first, so index 0 is always "Select One" once
        ' the server names are appended.
        comStaff.Items.Clear()
        comStaff.Items.Add("Select One")
        comSalePoint.SelectedIndex = 0

    End Sub

    'Setup form
    Private Sub Me_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim oWeb As Web
        Dim config() As String

        resetGUI()

        'Read the staff drop down list
        oWeb = New Web
        oWeb.Action = "DWTQR"
        oWeb.ExtraArgs = "&SubAction=LoadDWT"
        oWeb.ConnectToWebServer()
        If oWeb.result = False Then
            MsgBox(oWeb.serverMessage, MsgBoxStyle.Exclamation)
            oWeb = Nothing
            Exit Sub
        Else
            'Process the results
            config = oWeb.serverMessage.Split(vbLf)
            ' The fourth line of the reply holds the staff names separated by "|". If it is empty,
            ' the list keeps only "Select One".
            If config(3) <> "" Then
                Dim configs() As String
                configs = Split(config(3), "|")
                comStaff.Items.AddRange(configs)
                Dim source As New AutoCompleteStringCollection()
                source.AddRange(configs)
                ' The placeholder is also in the autocomplete list, so typing it back still means
                ' no staff filter.
                source.Add("Select One")
                comStaff.AutoCompleteCustomSource = source
                source = Nothing
            End If
            oWeb = Nothing
            comStaff.SelectedIndex = 0
        End If
    End Sub

    'Open the date form
    Private Sub cmdDate1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate1.Click
        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtTravelDate1.Text = remoteName
        End If
    End Sub

    'Get the user to enter the date in the correct format
    Private Sub Date_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTravelDate1.KeyPress, txtTravelDate2.KeyPress
        'Only allow control chars, slash chars and numbers
        If Char.IsControl(e.KeyChar) = False Then
            ' KeyPress only filters typed keys and pasted text gets past it, which is why
            ' cmdOK_Click checks both dates again.
            Select Case e.KeyChar
                Case "/", "0" To "9"
                Case Else
                    e.Handled = True
            End Select
        End If

    End Sub

    'Format the date correctly
    Private Sub Date1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTravelDate1.LostFocus, txtTravelDate2.LostFocus
        formatDate(CType(sender, TextBox))

    End Sub

    'Set the date to today, on both text boxes
    Private Sub linkToday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkToday.LinkClicked
        txtTravelDate1.Text = Today.ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")
    End Sub

    'Set the date to yesterday, on both text boxes
    Private Sub linkYesterday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkYesterday.LinkClicked
        txtTravelDate1.Text = Today.AddDays(-1).ToString("dd/MM/yyyy")
        txtTravelDate2.Text = Today.AddDays(-1).ToString("dd/MM/yyyy")
    End Sub

    'Save the transaction data
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim arr() As String
        Dim configs() As String

        'Perform the error checking first before saving to file
        'Check that the date has been entered, and it's in the correct format
        formatDate(txtTravelDate1)
        formatDate(txtTravelDate2)
        If txtTravelDate1.Text = "" Then
            MsgBox("A sale start date has not been entered!", MsgBoxStyle.Exclamation)
            txtTravelDate1.Focus()
            Exit Sub
        End If
        ' Exactly 10 characters is required so the year check below can read the year from
        ' position 6.
        If txtTravelDate1.Text.Length <> 10 Then
            MsgBox("Invalid sale start date entered!", MsgBoxStyle.Exclamation)
            txtTravelDate1.Focus()
            Exit Sub
        End If
        If Not IsDate(txtTravelDate1.Text) Then
            MsgBox("Invalid sale start date entered!", MsgBoxStyle.Exclamation)
            txtTravelDate1.Focus()
            Exit Sub
        End If
        If txtTravelDate2.Text = "" Then
            MsgBox("A sale end date has not been entered!", MsgBoxStyle.Exclamation)
            txtTravelDate2.Focus()
            Exit Sub
        End If
        If txtTravelDate2.Text.Length <> 10 Then
            MsgBox("Invalid sale end date entered!", MsgBoxStyle.Exclamation)
            txtTravelDate2.Focus()
            Exit Sub
        End If
        If Not IsDate(txtTravelDate2.Text) Then
            MsgBox("Invalid sale end date entered!", MsgBoxStyle.Exclamation)
            txtTravelDate2.Focus()
            Exit Sub
        End If
        If CDate(txtTravelDate1.Text) > CDate(txtTravelDate2.Text) Then
            MsgBox("The start date is after the end date!", MsgBoxStyle.Exclamation)
            txtTravelDate2.Focus()
            Exit Sub
        End If

        ' Substring(6) is the yyyy part of a dd/MM/yyyy date, which the length checks above
        ' guarantee. For example, "31/12/2023" to "05/01/2024" compares "2023" with "2024" and is
        ' rejected.
        If Not txtTravelDate1.Text.Substring(6) = txtTravelDate2.Text.Substring(6) Then
            MsgBox("Daily listing for multiple days, can only occur in the same calendar year!", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        'Everything seems ok so far, so now let's ask the user where the file should be saved to
        sd.DefaultExt = "*.xls"
        sd.FileName = ""
        sd.Filter = "Microsoft Excel Spreadsheet (*.xls)|*.xls"
        If sd.ShowDialog = Windows.Forms.DialogResult.Cancel Then
            Exit Sub
        End If

        'User has selected a file, so let's get the data
        cmdOK.Enabled = False
        cmdCancel.Enabled = False
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()

        frmMain.startProgressBar("Saving Data Warehouse results to spreadsheet ...")

        'Start to read the transaction data, whilst reading it also write the output to file
        Dim action As String
        action = "&SubAction=" & listingSubAction

        'Add form items to the action statement
        If comSalePoint.Text <> "Select One" Then
            action &= "&SalePoint=" & comSalePoint.Text
        End If
        If comStaff.Text <> "Select One" Then
            action &= "&Staff=" & comStaff.Text
        End If
        action &= "&SaleDate=" & txtTravelDate1.Text
        action &= "&EndDate=" & txtTravelDate2.Text

        'Add the headers to the first element of the array
        Dim headers As String
        headers = listingHeaders

        ' The worker reads this array by position: 0 holds the query arguments, 1 the header line
        ' and 2 the output file path.
        ReDim arr(3)
        arr(0) = action
        arr(1) = headers
        arr(2) = sd.FileName

        'Finally start the thread
        thread.RunWorkerAsync(arr)

    End Sub

    'Do the work in the thread
    Private Sub thread_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork
        'Cast the parameters into their actual type
        Dim arr() As String
        arr = CType(e.Argument, String())

        'Now we can do the actual read of data
        Dim oWeb As Web
        oWeb = New Web
        oWeb.Action = "DWTTL"
        oWeb.ExtraArgs = arr(0)
        oWeb.ConnectToWebServer()
        If oWeb.result = False Then
            ' Leaving DoWork early still raises RunWorkerCompleted, which re-enables the buttons
            ' and stops the progress bar.
            MsgBox(oWeb.serverMessage, MsgBoxStyle.Exclamation)
            oWeb = Nothing
            Exit Sub
        End If

        'Have we got any results?
        If oWeb.serverMessage = "" Then
            'No results, so show error message
            MsgBox("There are no matching rows in the database!", MsgBoxStyle.Exclamation)
            oWeb = Nothing
            Exit Sub
        End If

        'Results have been returned, so process them
        Dim res() As String
        ' Each line of the reply becomes one spreadsheet row, with its fields split on "|" in the
        ' same order as the headers built in cmdOK_Click.
        res = oWeb.serverMessage.Split(vbLf)
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim Data() As String
        oWeb = Nothing

        'And then write the results to the spreadsheet
        Dim xls As Excel
        Dim headers() As String
        headers = arr(1).Split("|")

        'Open the spreadsheet
        xls = New Excel
        ' If the file cannot be opened nothing is written, and the form is still restored by
        ' RunWorkerCompleted, which shows this error.
        If Not xls.OpenSpreadsheet(arr(2)) Then
            Throw New IO.IOException("The spreadsheet file could not be opened!")
        End If

        'Setup and write the headers
        xls.PrintGridLines(False)
        xls.SetMargin(Excel.MarginTypes.xlsTopMargin, 1.5)
        xls.SetMargin(Excel.MarginTypes.xlsLeftMargin, 1.5)
        xls.SetMargin(Excel.MarginTypes.xlsRightMargin, 1.5)
        xls.SetMargin(Excel.MarginTypes.xlsBottomMargin, 1.5)
        xls.SetFont("Arial", 9, Excel.FontFormatting.xlsNoFormat)
        xls.SetFont("Arial", 9, Excel.FontFormatting.xlsBold Or Excel.FontFormatting.xlsUnderline)
        xls.SetColumnWidth(1, 11, 18)
        xls.SetFooter("Created using TABS")

        'Write the headers
        For i = 0 To headers.GetUpperBound(0)
            ' Headers go in row 1, and columns are 1-based, so headers(0) goes in column 1.
            xls.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont1, Excel.CellAlignment.xlsCentreAlign, Excel.CellHiddenLocked.xlsNormal, 1, i + 1, headers(i))
        Next

        'Then loop through the results and write them out to the spreadsheet
        For i = 0 To res.GetUpperBound(0)
            ' Data rows start at row 3, so the first result line lands in row 3 and row 2 stays
            ' blank under the header row.
            Data = res(i).Split("|")
            For j = 0 To Data.GetUpperBound(0)
                ' Fields that pass IsNumeric, such as Nett Value, are written as number cells and
                ' everything else as text.
                If IsNumeric(Data(j)) Then
                    xls.WriteValue(Excel.ValueTypes.xlsNumber, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, i + 3, j + 1, Data(j))
                Else
                    xls.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, i + 3, j + 1, Data(j))
                End If
            Next
        Next

        'Close the spreadsheet
        xls.CloseSpreadsheet()
        xls = Nothing

        'Do we need to open the speadsheet?
        If My.Settings.openExcelFile Then
            ' This runs only after CloseSpreadsheet, so the file is complete before it is opened
            ' with its associated program.
            System.Diagnostics.Process.Start(arr(2))
        End If

    End Sub

    'Thread has finished
    Private Sub thread_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted
        cmdOK.Enabled = True
        cmdCancel.Enabled = True
        frmMain.stopProgressBar()
        Me.Cursor = Cursors.Default
        If e.Error IsNot Nothing Then
            MsgBox(e.Error.Message, MsgBoxStyle.Exclamation)
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If frmDate.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtTravelDate2.Text = remoteName
        End If
    End Sub
End Class
