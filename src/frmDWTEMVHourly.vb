' Builds an hourly trip and revenue report from the data warehouse and saves it as a spreadsheet.
' On load it asks the web server for station, suburban line and ticket class lists to fill the
' filter combos. When OK is clicked, the travel dates are checked, a save file name is chosen, and
' the grouping, columns and filters are encoded as query arguments. A BackgroundWorker then
' fetches pipe-separated rows and writes them to the file. The completion handler re-enables the
' form, so every path out of the worker restores the UI. The three overridable properties let a
' derived form send a different action, sub-action and earliest allowed start date.
Imports System.ComponentModel

Public Class frmDWTEMVHourly

	' frmDWTGoHourly totals the Go Card trips the same way; they have no first day.
	Protected Overridable ReadOnly Property cardAction As String = "DWTEMV"
	Protected Overridable ReadOnly Property cardSubAction As String = "EMVHourly"
	Protected Overridable ReadOnly Property firstDay As Date = New Date(2023, 1, 1)

	Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

		Call Me.Close()

	End Sub

	''' <summary>
	''' Restores defaults: the five no-GST columns (items 0 to 4) are ticked and the four inc-GST
	''' columns are not. Both dates are set to today, no grouping is chosen, and every filter is
	''' enabled. Each list combo is reduced to the "Select One" placeholder, which Me_Load and
	''' cmdOK_Click depend on as item 0 and as the "no filter" value.
	''' </summary>
	Private Sub resetGUI()

		Call lbGo.SetItemChecked(0, True)
		Call lbGo.SetItemChecked(1, True)
		Call lbGo.SetItemChecked(2, True)
		Call lbGo.SetItemChecked(3, True)
		Call lbGo.SetItemChecked(4, True)
		Call lbGo.SetItemChecked(5, False)
		Call lbGo.SetItemChecked(6, False)
		Call lbGo.SetItemChecked(7, False)
		Call lbGo.SetItemChecked(8, False)
		txtTravelDate1.Text = Today.ToString("dd/MM/yyyy")
		txtTravelDate2.Text = Today.ToString("dd/MM/yyyy")
		rbNone.Checked = True
		rbSuburbanLine.Checked = False
		rbTicketClass.Checked = False
		rbTravelDirection.Checked = False
		rbPassengerType.Checked = False
		rbOriginStation.Checked = False
		rbDestinationStation.Checked = False
		rbDate.Checked = False
		Call comSuburbanLine.Items.Clear()
		Call comSuburbanLine.Items.Add("Select One")
		Call comTicketClass.Items.Clear()
		Call comTicketClass.Items.Add("Select One")
		Call comOriginStation.Items.Clear()
		Call comOriginStation.Items.Add("Select One")
		Call comDestinationStation.Items.Clear()
		Call comDestinationStation.Items.Add("Select One")
		comTravelDirection.SelectedIndex = 0
		comPassengerType.SelectedIndex = 0
		comSuburbanLine.Enabled = True
		comTicketClass.Enabled = True
		comOriginStation.Enabled = True
		comDestinationStation.Enabled = True
		comTravelDirection.Enabled = True
		comPassengerType.Enabled = True

	End Sub

	Private Sub Me_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

		Call resetGUI()

		Dim web As New Web()

		' LOAD FROM THE DATA WAREHOUSE.

		web.Action = "DWTQR"
		web.ExtraArgs = "&SubAction=LoadDWT"
		Call web.ConnectToWebServer()
		If web.result = False Then
			Call MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
			web = Nothing
		Else
			Dim listArray As String() = web.serverMessage.Split(vbLf)
			Dim dataArray As String()
			If listArray(0) <> "" Then
				dataArray = Split(listArray(0), "|")
				Call comOriginStation.Items.AddRange(dataArray)
				Call comDestinationStation.Items.AddRange(dataArray)
				Dim origin As New AutoCompleteStringCollection()
				origin.AddRange(dataArray)
				' The placeholder is added to the autocomplete source so typing it back still
				' matches a valid entry.
				origin.Add("Select One")
				comOriginStation.AutoCompleteCustomSource = origin
				comDestinationStation.AutoCompleteCustomSource = origin
				origin = Nothing
			End If
			If listArray(1) <> "" Then
				dataArray = Split(listArray(1), "|")
				Call comSuburbanLine.Items.AddRange(dataArray)
			End If
			If listArray(2) <> "" Then
				dataArray = Split(listArray(2), "|")
				Call comTicketClass.Items.AddRange(dataArray)
			End If
		End If
		web = Nothing

		' Runs whether or not the load succeeded, so each combo starts on the "Select One"
		' placeholder added by resetGUI.
		comSuburbanLine.SelectedIndex = 0
		comTicketClass.SelectedIndex = 0
		comOriginStation.SelectedIndex = 0
		comDestinationStation.SelectedIndex = 0

	End Sub

	Private Sub cmdDate1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate1.Click

		If frmDate.ShowDialog = Windows.Forms.DialogResult.OK Then
			txtTravelDate1.Text = remoteName
		End If

	End Sub

	''' <summary>
	''' Lets through only digits, '/' and control keys such as backspace, so typed dates stay close
	''' to dd/MM/yyyy before formatDate tidies them on leaving the box.
	''' </summary>
	Private Sub Date_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTravelDate1.KeyPress, txtTravelDate2.KeyPress

		If Char.IsControl(e.KeyChar) Then
			Exit Sub
		End If

		Select Case e.KeyChar
			Case "0"c To "9"c, "/"c
			Case Else
				e.Handled = True
		End Select

	End Sub

	Private Sub Date1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtTravelDate1.LostFocus, txtTravelDate2.LostFocus

		Call General.formatDate(CType(sender, TextBox))

	End Sub

	''' <summary>
	''' Sets start and end to the same day, giving a single-day report.
	''' </summary>
	Private Sub linkToday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkToday.LinkClicked

		txtTravelDate1.Text = Today.ToString("dd/MM/yyyy")
		txtTravelDate2.Text = txtTravelDate1.Text

	End Sub

	Private Sub linkYesterday_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkYesterday.LinkClicked

		txtTravelDate1.Text = Today.AddDays(-1).ToString("dd/MM/yyyy")
		txtTravelDate2.Text = txtTravelDate1.Text

	End Sub

	Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

		' Both boxes are reformatted first so the length, IsDate and year checks below see the
		' normalised text.
		Call General.formatDate(txtTravelDate1)
		Call General.formatDate(txtTravelDate2)

		' SANITY CHECKING ON DATES.

		If txtTravelDate1.Text = "" Then
			Call MsgBox("A sale start date has not been entered!", MsgBoxStyle.Exclamation)
			TabControl1.SelectedIndex = 0
			Call txtTravelDate1.Focus()
			Exit Sub
		End If
		' A formatted date must be exactly ten characters (dd/MM/yyyy); the same-year check below
		' relies on this by taking the characters from index 6.
		If txtTravelDate1.Text.Length <> 10 Then
			Call MsgBox("Invalid sale start date entered!", MsgBoxStyle.Exclamation)
			TabControl1.SelectedIndex = 0
			Call txtTravelDate1.Focus()
			Exit Sub
		End If
		If IsDate(txtTravelDate1.Text) = False Then
			Call MsgBox("Invalid sale start date entered!", MsgBoxStyle.Exclamation)
			TabControl1.SelectedIndex = 0
			Call txtTravelDate1.Focus()
			Exit Sub
		End If
		If txtTravelDate2.Text = "" Then
			Call MsgBox("A sale end date has not been entered!", MsgBoxStyle.Exclamation)
			TabControl1.SelectedIndex = 0
			Call txtTravelDate2.Focus()
			Exit Sub
		End If
		If txtTravelDate2.Text.Length <> 10 Then
			Call MsgBox("Invalid sale end date entered!", MsgBoxStyle.Exclamation)
			TabControl1.SelectedIndex = 0
			Call txtTravelDate2.Focus()
			Exit Sub
		End If
		If IsDate(txtTravelDate2.Text) = False Then
			Call MsgBox("Invalid sale end date entered!", MsgBoxStyle.Exclamation)
			TabControl1.SelectedIndex = 0
			Call txtTravelDate2.Focus()
			Exit Sub
		End If
		If CDate(txtTravelDate1.Text) > CDate(txtTravelDate2.Text) Then
			Call MsgBox("The start date is after the end date!", MsgBoxStyle.Exclamation)
			Call txtTravelDate2.Focus()
			Exit Sub
		End If
		' Substring(6) of a ten-character dd/MM/yyyy string is the four-digit year, so
		' "05/03/2024" and "20/11/2024" both give "2024" and pass, while a range crossing into the
		' next year is rejected.
		If txtTravelDate1.Text.Substring(6) <> txtTravelDate2.Text.Substring(6) Then
			Call MsgBox("Hourly listing for multiple days, can only occur in the same calendar year!", MsgBoxStyle.Exclamation)
			Exit Sub
		End If

		sd.DefaultExt = "*.xls"
		sd.FileName = ""
		sd.Filter = "Microsoft Excel Spreadsheet (*.xls)|*.xls"
		If sd.ShowDialog = Windows.Forms.DialogResult.Cancel Then
			Exit Sub
		End If

		' A derived form sets the earliest allowed start date through firstDay. The check runs
		' after the save dialog, so a rejected date is only reported once a file has been picked.
		Dim startEMVDay As Date = firstDay
		Dim origTravelDate1 As Date = CDate(txtTravelDate1.Text)
		If origTravelDate1 < startEMVDay Then
			MsgBox("EMV results start from 01/01/2023", MsgBoxStyle.Exclamation)
			Exit Sub
		End If

		' Locks the buttons and shows the wait cursor and progress bar while the worker runs;
		' thread_RunWorkerCompleted undoes all of this.
		cmdOK.Enabled = False
		cmdCancel.Enabled = False
		Me.Cursor = Cursors.WaitCursor
		Me.Refresh()

		Call frmMain.startProgressBar("Saving Data Warehouse results to spreadsheet ...")

		' NOW GOT A VALID DATE AND FILENAME, SO LET'S GO AND CALCULATE THE WORLD!

		Dim webArgs As String = "&SubAction=" & cardSubAction
		' Headings always start with "Time", then the group column if any, then one heading per
		' ticked value column, in the same order the T1 to T9 flags are added. For example,
		' grouping by ticket class with only items 0 and 1 ticked gives "Time|Ticket Class|Number
		' of Trips|Base Fare (no GST)" and "&Group=TicketClass&T1=Y&T2=Y".
		Dim reportHeadings As Object = "Time"

		' The grouping radio buttons are exclusive, so at most one Group argument is sent; "None"
		' adds no heading column.
		If rbNone.Checked = True Then
			webArgs &= "&Group=None"
		End If
		If rbSuburbanLine.Checked = True Then
			webArgs &= "&Group=SuburbanLine"
			reportHeadings &= "|QR Suburban Line"
		End If
		If rbTicketClass.Checked = True Then
			webArgs &= "&Group=TicketClass"
			reportHeadings &= "|Ticket Class"
		End If
		If rbTravelDirection.Checked = True Then
			webArgs &= "&Group=TravelDirection"
			reportHeadings &= "|Travel Direction"
		End If
		If rbPassengerType.Checked = True Then
			webArgs &= "&Group=PassengerType"
			reportHeadings &= "|Passenger Type"
		End If
		If rbOriginStation.Checked = True Then
			webArgs &= "&Group=OriginStation"
			reportHeadings &= "|Origin Station"
		End If
		If rbDestinationStation.Checked = True Then
			webArgs &= "&Group=DestinationStation"
			reportHeadings &= "|Destination Station"
		End If
		If rbDate.Checked = True Then
			webArgs &= "&Group=Date"
			reportHeadings &= "|Date"
		End If
		If lbGo.GetItemChecked(0) = True Then
			webArgs &= "&T1=Y"
			reportHeadings &= "|Number of Trips"
		End If
		If lbGo.GetItemChecked(1) = True Then
			webArgs &= "&T2=Y"
			reportHeadings &= "|Base Fare (no GST)"
		End If
		If lbGo.GetItemChecked(2) = True Then
			webArgs &= "&T3=Y"
			reportHeadings &= "|Loyalty (no GST)"
		End If
		If lbGo.GetItemChecked(3) = True Then
			webArgs &= "&T4=Y"
			reportHeadings &= "|Jalnonia Revenue (no GST)"
		End If
		If lbGo.GetItemChecked(4) = True Then
			webArgs &= "&T5=Y"
			reportHeadings &= "|Translink Revenue (no GST)"
		End If
		If lbGo.GetItemChecked(5) = True Then
			webArgs &= "&T6=Y"
			reportHeadings &= "|Base Fare (inc GST)"
		End If
		If lbGo.GetItemChecked(6) = True Then
			webArgs &= "&T7=Y"
			reportHeadings &= "|Loyalty (inc GST)"
		End If
		If lbGo.GetItemChecked(7) = True Then
			webArgs &= "&T8=Y"
			reportHeadings &= "|Jalnonia Revenue (inc GST)"
		End If
		If lbGo.GetItemChecked(8) = True Then
			webArgs &= "&T9=Y"
			reportHeadings &= "|Translink Revenue (inc GST)"
		End If
		' A filter is sent only when its combo is enabled and not on the placeholder. Grouping
		' choices disable the combos they conflict with, which drops those filters. Ampersands in
		' a value are swapped for '|' so they do not start a new argument in the query string.
		If comSuburbanLine.Enabled = True AndAlso comSuburbanLine.Text <> "Select One" Then
			webArgs &= "&SuburbanLine=" & comSuburbanLine.Text.Replace("&", "|")
		End If
		If comTicketClass.Enabled = True AndAlso comTicketClass.Text <> "Select One" Then
			webArgs &= "&TicketClass=" & comTicketClass.Text.Replace("&", "|")
		End If
		If comPassengerType.Enabled = True AndAlso comPassengerType.Text <> "Select One" Then
			webArgs &= "&PassengerType=" & comPassengerType.Text
		End If
		If comOriginStation.Enabled = True AndAlso comOriginStation.Text <> "Select One" Then
			webArgs &= "&OriginStation=" & comOriginStation.Text.Replace("&", "|")
		End If
		If comDestinationStation.Enabled = True AndAlso comDestinationStation.Text <> "Select One" Then
			webArgs &= "&DestinationStation=" & comDestinationStation.Text.Replace("&", "|")
		End If
		' Only the first character of the chosen direction is sent.
		If comTravelDirection.Enabled = True AndAlso comTravelDirection.Text <> "Select One" Then
			webArgs &= "&TravelDirection=" & comTravelDirection.Text.Substring(0, 1)
		End If

		webArgs &= "&SaleDate=" & txtTravelDate1.Text
		webArgs &= "&EndDate=" & txtTravelDate2.Text

		' The worker reads this array by position: 0 query arguments, 1 heading list, 2 file path,
		' 3 web action.
		Call thread.RunWorkerAsync(New String() {webArgs, CStr(reportHeadings), sd.FileName, cardAction})

	End Sub

	''' <summary>
	''' Runs on the worker thread: performs the report request, then writes headings to row 1 and
	''' each returned line to its own row starting at row 3, leaving row 2 blank. An empty reply or
	''' a failed request ends the work without creating a file.
	''' </summary>
	Private Sub thread_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork

		Dim parameters() As String = CType(e.Argument, String())

		Dim web As New Web()
		web.Action = parameters(3)
		web.ExtraArgs = parameters(0)
		Call web.ConnectToWebServer()

		If web.result = False Then
			Call MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
			web = Nothing
			Exit Sub
		Else
			If web.serverMessage = "" Then
				Call MsgBox("There are no matching rows in the database!", MsgBoxStyle.Exclamation)
				web = Nothing
				Exit Sub
			End If
			Dim serverMessage() As String = web.serverMessage.Split(vbLf)
			Dim row As Integer = 0
			Dim column As Integer = 0
			web = Nothing
			' Split on '|' so each heading lands in its own column, in the order built in
			' cmdOK_Click.
			Dim gridHeadingArray() As String = parameters(1).Split("|"c)
			Dim excel As New Excel()
			Dim returnValue As Boolean = excel.OpenSpreadsheet(parameters(2))
			If returnValue = True Then
				Call excel.PrintGridLines(False)
				Call excel.SetMargin(Excel.MarginTypes.xlsTopMargin, 1.5)
				Call excel.SetMargin(Excel.MarginTypes.xlsLeftMargin, 1.5)
				Call excel.SetMargin(Excel.MarginTypes.xlsRightMargin, 1.5)
				Call excel.SetMargin(Excel.MarginTypes.xlsBottomMargin, 1.5)
				Call excel.SetFont("Arial", 9, Excel.FontFormatting.xlsNoFormat)
				Call excel.SetFont("Arial", 9, Excel.FontFormatting.xlsBold)
				Call excel.SetColumnWidth(1, 11, 18)
				Call excel.SetFooter("Created using TABS")
				' PRINT HEADING ROW
				For row = 0 To gridHeadingArray.GetUpperBound(0)
					' Headings are centred and use xlsFont1; data cells below use xlsFont0 and
					' left alignment.
					Call excel.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont1, Excel.CellAlignment.xlsCentreAlign, Excel.CellHiddenLocked.xlsNormal, 1, row + 1, gridHeadingArray(row))
				Next
				For row = 0 To serverMessage.GetUpperBound(0)
					' The heading array variable is reused to hold the cells of each data line.
					' Cell index n goes to column n + 1, and server line r goes to sheet row r +
					' 3.
					gridHeadingArray = serverMessage(row).Split("|"c)
					For column = 0 To gridHeadingArray.GetUpperBound(0)
						' Numeric-looking cells are written as numbers so the spreadsheet can
						' total them; everything else is written as text.
						If IsNumeric(gridHeadingArray(column)) = True Then
							Call excel.WriteValue(Excel.ValueTypes.xlsNumber, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, row + 3, column + 1, gridHeadingArray(column))
						Else
							Call excel.WriteValue(Excel.ValueTypes.xlsText, Excel.CellFont.xlsFont0, Excel.CellAlignment.xlsLeftAlign, Excel.CellHiddenLocked.xlsNormal, row + 3, column + 1, gridHeadingArray(column))
						End If
					Next
				Next
				Call excel.CloseSpreadsheet()
				excel = Nothing
				' With the openExcelFile setting on, the saved file is handed to the shell to open
				' with its associated program.
				If My.Settings.openExcelFile = True Then
					Call Process.Start(parameters(2))
				End If
			End If
		End If

	End Sub

	''' <summary>
	''' Runs after DoWork ends by any path, including its early exits, and undoes the locking done
	''' in cmdOK_Click. An exception thrown inside DoWork arrives here as e.Error and is shown to
	''' the user.
	''' </summary>
	Private Sub thread_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted

		cmdOK.Enabled = True
		cmdCancel.Enabled = True
		Call frmMain.stopProgressBar()
		Me.Cursor = Cursors.Default
		If e.Error IsNot Nothing Then
			Call MsgBox(e.Error.Message, MsgBoxStyle.Exclamation)
		End If

	End Sub

	''' <summary>
	''' Each grouping radio button sets which filter combos stay enabled; cmdOK_Click sends filters
	''' only from enabled combos. These handlers act only on the button becoming checked, since the
	''' one being unchecked also raises CheckedChanged.
	''' </summary>
	Private Sub rbNone_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbNone.CheckedChanged

		If rbNone.Checked = True Then
			comSuburbanLine.Enabled = True
			comTicketClass.Enabled = True
			comOriginStation.Enabled = True
			comDestinationStation.Enabled = True
			comTravelDirection.Enabled = True
			comPassengerType.Enabled = True
		End If

	End Sub

	''' <summary>
	''' Grouping by suburban line disables the line and ticket class filters.
	''' </summary>
	Private Sub rbSuburbanLine_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbSuburbanLine.CheckedChanged

		If rbSuburbanLine.Checked = True Then
			comSuburbanLine.Enabled = False
			comTicketClass.Enabled = False
			comOriginStation.Enabled = True
			comDestinationStation.Enabled = True
			comTravelDirection.Enabled = True
			comPassengerType.Enabled = True
		End If

	End Sub

	''' <summary>
	''' Grouping by ticket class also disables the line and both station filters, leaving only
	''' direction and passenger type.
	''' </summary>
	Private Sub rbTicketClass_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbTicketClass.CheckedChanged

		If rbTicketClass.Checked = True Then
			comSuburbanLine.Enabled = False
			comTicketClass.Enabled = False
			comOriginStation.Enabled = False
			comDestinationStation.Enabled = False
			comTravelDirection.Enabled = True
			comPassengerType.Enabled = True
		End If

	End Sub

	Private Sub rbTravelDirection_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbTravelDirection.CheckedChanged

		If rbTravelDirection.Checked = True Then
			comSuburbanLine.Enabled = True
			comTicketClass.Enabled = True
			comOriginStation.Enabled = True
			comDestinationStation.Enabled = True
			comTravelDirection.Enabled = False
			comPassengerType.Enabled = True
		End If

	End Sub

	Private Sub rbPassengerType_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbPassengerType.CheckedChanged

		If rbPassengerType.Checked = True Then
			comSuburbanLine.Enabled = True
			comTicketClass.Enabled = True
			comOriginStation.Enabled = True
			comDestinationStation.Enabled = True
			comTravelDirection.Enabled = True
			comPassengerType.Enabled = False
		End If

	End Sub

	''' <summary>
	''' Sets the end date from remoteName when the date dialog returns OK, as cmdDate1_Click does
	''' for the start date.
	''' </summary>
	Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

		If frmDate.ShowDialog = Windows.Forms.DialogResult.OK Then
			txtTravelDate2.Text = remoteName
		End If

	End Sub

	''' <summary>
	''' Grouping by origin leaves only the destination and passenger type filters enabled.
	''' </summary>
	Private Sub rbOriginStation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbOriginStation.CheckedChanged

		If rbOriginStation.Checked = True Then
			comSuburbanLine.Enabled = False
			comTicketClass.Enabled = False
			comOriginStation.Enabled = False
			comDestinationStation.Enabled = True
			comTravelDirection.Enabled = False
			comPassengerType.Enabled = True
		End If

	End Sub

	''' <summary>
	''' Grouping by destination leaves only the origin and passenger type filters enabled.
	''' </summary>
	Private Sub rbDestinationStation_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDestinationStation.CheckedChanged

		If rbDestinationStation.Checked = True Then
			comSuburbanLine.Enabled = False
			comTicketClass.Enabled = False
			comOriginStation.Enabled = True
			comDestinationStation.Enabled = False
			comTravelDirection.Enabled = False
			comPassengerType.Enabled = True
		End If

	End Sub

	''' <summary>
	''' Grouping by date keeps every filter available, as rbNone does.
	''' </summary>
	Private Sub rbDate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDate.CheckedChanged

		If rbDate.Checked = True Then
			comSuburbanLine.Enabled = True
			comTicketClass.Enabled = True
			comOriginStation.Enabled = True
			comDestinationStation.Enabled = True
			comTravelDirection.Enabled = True
			comPassengerType.Enabled = True
		End If

	End Sub

End Class
