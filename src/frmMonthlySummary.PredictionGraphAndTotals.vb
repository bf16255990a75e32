' Draws the graph tab's three daily-sales curves (same month last year, previous month and the
' current month) over weekend and holiday shading, and fills the daily list views with per-day
' rows and monthly totals. drawPredictionGraph reads form-level state: the per-day figure arrays
' with their minimum and maximum, startDate, daysInMonth and the first holidayCount entries of
' publicHolidays. It runs again on every resize. populateTotals, populateNonTicketedTravel and
' populateCosts each pick one of four routines by comPrediction's selected index. dailyActual,
' case 0 of populateTotals, resets the shared total fields and then sums into them, so those
' fields hold this month's values only after it has run.
Imports System.Data.OleDb
Imports PdfSharp.Pdf
Imports PdfSharp
Imports PdfSharp.Drawing

Partial Public Class frmMonthlySummary
	Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

	' operator percentages

	' draws prediction graph for daily sales!
	Private Sub drawPredictionGraph()

		' only draw if the graph tab is the current tab
		If Not (tc.SelectedIndex = 8) Then Exit Sub
		' A minimized form can report a zero-sized client area, and a zero-sized Bitmap cannot be
		' created, so drawing stops here.
		If WindowState = FormWindowState.Minimized Then Exit Sub

		' get the areas available
		Dim graphWidth As Integer = pbGraph.ClientSize.Width - 80
		' A 40-pixel margin is kept on every side, so a 680x480 picture box gives a 600x400 plot
		' area.
		Dim graphHeight As Integer = pbGraph.ClientSize.Height - 80

		' create bitmap image we will be drawing into
		Dim img As New Bitmap(pbGraph.ClientSize.Width, pbGraph.ClientSize.Height)
		' Everything is drawn into an offscreen bitmap that is swapped into pbGraph in one step at
		' the end, so the box never shows a half-drawn graph.
		Dim gh As Graphics = Graphics.FromImage(img)
		gh.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias

		' create fonts to use
		Dim fontText As New Font("Verdana", 8, FontStyle.Regular, GraphicsUnit.Point)

		' count is reused as the day index in each loop below, and holidayNo as the index into
		' publicHolidays.
		Dim count As Integer = 0
		Dim holidayNo As Integer = 0
		Dim x, y As Integer

		' determine width of bar
		Dim barWidth As Integer = CInt(graphWidth / (daysInMonth + 1))

		' initialize x
		x = 40 + CInt(barWidth / 2)

		' barWidth is graphWidth / (daysInMonth + 1): 600 / 32 = 18.75, which CInt rounds to 19.
		' The first column then starts at 40 + CInt(9.5) = 50, and 31 columns end at 639, inside
		' the 640 right edge.
		Dim currentDay As Date = startDate
		Dim dayOfWeek As String = ""
		Dim theDate As String = ""

		' draw the background colouring to denote weekends and public holidays
		For count = 0 To daysInMonth - 1

			' determine what weekday it is - colour weekends and holidays accordingly
			dayOfWeek = currentDay.ToString("dddd")
			' Holidays are matched as text, so publicHolidays entries must use exactly this
			' day/month/year format for a day to be shaded.
			theDate = currentDay.ToString("dd/MM/yyyy")
			' "dddd" yields the current culture's day name, so this test only matches when the
			' culture gives English names. Weekends take priority: a holiday that falls on a
			' weekend keeps the weekend colour.
			If dayOfWeek = "Saturday" Or dayOfWeek = "Sunday" Then
				gh.FillRectangle(Brushes.LemonChiffon, x, 40, barWidth, graphHeight)
			Else
				' check public holidays
				For holidayNo = 0 To holidayCount - 1
					' The first matching holiday shades the column and ends the scan; the
					' remaining entries are not checked.
					If publicHolidays(holidayNo) = theDate Then
						gh.FillRectangle(Brushes.Bisque, x, 40, barWidth, graphHeight)
						Exit For
					End If
				Next
			End If

			' x advances for every day, shaded or not, so each column stays aligned with its day
			' index.
			currentDay = currentDay.AddDays(1)
			x = x + barwidth
		Next

		' draw axes
		gh.DrawLine(Pens.Black, 40, 40, 40, pbGraph.ClientSize.Height - 40)
		' The vertical axis sits at x = 40 and the horizontal axis runs along the bottom margin at
		' height - 40.
		gh.DrawLine(Pens.Black, 40, pbGraph.ClientSize.Height - 40, pbGraph.ClientSize.Width - 40, pbGraph.ClientSize.Height - 40)

		' get the number of units in the y-axis that we have space for...
		Dim unitsY As Double
		' valY is the number of data units represented by one pixel.
		Dim valY As Double = 0.0

		' set up ranges and calibrate against graph sizes
		' LAST YEAR ..............................................................................
		unitsY = (lastYearMaximum - lastYearMinimum)
		' When maximum equals minimum there is no range to scale, so the whole series is skipped.
		' This also avoids a zero valY, which is divided by below.
		If unitsY <> 0 Then
			' Scaling over height - 160 pixels puts the minimum at y = height - 80 and the maximum
			' at y = 80. For example, height 480, minimum 1000 and maximum 5000 give valY = 4000 /
			' 320 = 12.5, so a value of 3000 plots at 480 - 80 - 160 = 240.
			valY = CDbl(unitsY / (pbGraph.ClientSize.Height - 160))

			' initialize array
			Dim myPoints(0) As Point
			' The (0,0) seed is overwritten by day 0, because ReDim Preserve myPoints(0) keeps
			' index 0 and the loop writes it first. If day 0's figure is zero, the array keeps
			' only this origin point.
			myPoints(0).X = 0
			myPoints(0).Y = 0

			' calculate y coordinates for values
			x = 40
			' The first zero figure ends the curve, so days after a zero-sales day are never
			' plotted, even if they have figures.
			For count = 0 To daysInMonth - 1

				' if the figure is zero...stop processing now!
				If lastYearFigures(count) = 0 Then Exit For

				' passes a day...increment x-axis for point	
				x = x + barWidth

				' increase the size of the coordinates array by 1
				ReDim Preserve myPoints(count)

				' add x and y coordinates to the array
				myPoints(count).X = x
				' x for day count is 40 + (count + 1) * barWidth, roughly the centre of that day's
				' shaded column. Larger values give smaller y, because screen y grows downward.
				myPoints(count).Y = CInt(pbGraph.ClientSize.Height - 80 - (lastYearFigures(count) - lastYearMinimum) / valY)
			Next

			' draw curve in graph
			Try
				' Any drawing error, for example from too few points, is discarded; that series is
				' simply missing while the rest of the graph still renders.
				gh.DrawCurve(Pens.LightBlue, myPoints)
			Catch ex As Exception

			End Try

		End If

		' LAST MONTH ..............................................................................
		unitsY = (lastMonthMaximum - lastMonthMinimum)
		If unitsY <> 0 Then
			' Each series is scaled by its own minimum and maximum, so every curve fills the full
			' height and the three curves do not share a vertical scale.
			valY = CDbl(unitsY / (pbGraph.ClientSize.Height - 160))

			' initialize array...with the first coordinate and make it zero and zero
			Dim myPoints(0) As Point
			myPoints(0).X = 0
			myPoints(0).Y = 0

			' calculate y coordinates for values
			x = 40
			' Same truncation rule as above: the previous month's curve stops at its first zero
			' day.
			For count = 0 To daysInMonth - 1

				' if the figure is zero...stop processing now!
				If lastMonthFigures(count) = 0 Then Exit For

				' passes a day...increment x-axis for point	
				x = x + barWidth

				' increase the size of the coordinates array by 1
				ReDim Preserve myPoints(count)

				' add x and y coordinates to the array
				myPoints(count).X = x
				' Same mapping as the last-year curve, using lastMonthMinimum as the baseline.
				myPoints(count).Y = CInt(pbGraph.ClientSize.Height - 80 - (lastMonthFigures(count) - lastMonthMinimum) / valY)
			Next

			' draw curve in graph
			Try
				gh.DrawCurve(Pens.LightPink, myPoints)
			Catch ex As Exception

			End Try

		End If

		' THIS MONTH ..............................................................................
		unitsY = (thisMonthMaximum - thisMonthMinimum)
		If unitsY <> 0 Then
			' The current month uses the same independent scaling as the other two curves.
			valY = CDbl(unitsY / (pbGraph.ClientSize.Height - 160))

			' initialize array...with the first coordinate
			Dim myPoints(0) As Point
			myPoints(0).X = 0
			myPoints(0).Y = 0

			' calculate y coordinates for values
			x = 40
			' For the month in progress, the loop stops at the first day whose figure is still
			' zero.
			For count = 0 To daysInMonth - 1

				' if the figure is zero...stop processing now!
				If thisMonthFigures(count) = 0 Then Exit For

				' passes a day...increment x-axis for point	
				x = x + barWidth

				' increase the size of the coordinates array by 1
				ReDim Preserve myPoints(count)

				' add x and y coordinates to the array
				myPoints(count).X = x
				myPoints(count).Y = CInt(pbGraph.ClientSize.Height - 80 - (thisMonthFigures(count) - thisMonthMinimum) / valY)
			Next

			' draw curve in graph
			Try
				' This curve is drawn last, so it lies on top where the curves overlap.
				gh.DrawCurve(Pens.Blue, myPoints)
			Catch ex As Exception

			End Try

		End If

		' draw legends
		Dim thisMonthCount As String = Me.comMonth.Text + " " + udYear.Value.ToString
		' The last-year label uses the same month name with the year minus one.
		Dim lastYearMonth As String = Me.comMonth.Text + " " + (udYear.Value - 1).ToString
		Dim lastMonth As String = ""

		' January (index 0) wraps to December of the previous year. Any other month takes the
		' preceding comMonth item with the same year, which relies on the items being listed in
		' calendar order starting at January.
		If comMonth.SelectedIndex = 0 Then
			lastMonth = "December " + (udYear.Value - 1).ToString
		Else
			lastMonth = comMonth.Items(comMonth.SelectedIndex - 1).ToString + " " + udYear.Value.ToString
		End If

		' The legend row sits 20 pixels above the bottom, below the x axis. Its three entries
		' start at fixed x positions 40, 200 and 360, each a 10-pixel colour swatch followed by
		' text raised 8 pixels to centre it on the line.
		y = pbGraph.ClientSize.Height - 20
		gh.DrawLine(Pens.LightBlue, 40, y, 50, y)
		gh.DrawString(lastYearMonth, fontText, Brushes.Black, 52, y - 8)

		gh.DrawLine(Pens.LightPink, 200, y, 210, y)
		gh.DrawString(lastMonth, fontText, Brushes.Black, 212, y - 8)

		gh.DrawLine(Pens.Blue, 360, y, 370, y)
		gh.DrawString(thisMonthCount, fontText, Brushes.Black, 372, y - 8)

		' draw into picture box
		Dim oldImage As Image = pbGraph.Image
		' The old image is disposed only after the new one is assigned, so the picture box never
		' refers to a disposed bitmap.
		pbGraph.Image = img
		If oldImage IsNot Nothing Then oldImage.Dispose()

		' img is not disposed here because pbGraph now displays it; it is released on the next
		' redraw.
		gh.Dispose()
		fontText.Dispose()

	End Sub
	''' <summary>
	''' Redrawing on resize keeps the bitmap the same size as the new client area.
	''' drawPredictionGraph returns early when its tab is not selected or the form is minimized.
	''' </summary>
	Private Sub frmMonthlySummary_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

		drawPredictionGraph()

	End Sub
	Private Sub populateTotals()

		' Indexes 0 to 3 each select one routine; any other index, including -1 when nothing is
		' selected, leaves the lists untouched.
		Select Case comPrediction.SelectedIndex
			Case 0
				dailyActual()
			Case 1
				dailyLastMonth()
			Case 2
				dailyLastYear()
			Case 3
				dailyAverage()
		End Select

	End Sub
	Private Sub populateNonTicketedTravel()

		' Same index-to-routine mapping as populateTotals, applied to the non-ticketed travel
		' lists.
		Select Case comPrediction.SelectedIndex
			Case 0
				nttActual()
			Case 1
				nttLastMonth()
			Case 2
				nttLastYear()
			Case 3
				nttDailyAverage()
		End Select

		' add totals from transfers - to include Tour East CBD and Tour East GC
		If tourEastCBD <> 0 Or tourEastGoldCoast <> 0 Then
			' The last two rows of lvTransfers are treated as total rows, so the list needs at
			' least two rows with six sub-items each. A non-zero CBD or Gold Coast fare triggers
			' this block.
			Dim rowCount As Integer = lvTransfers.Items.Count
			' Columns 4 and 5 of both total rows are overwritten, not added to, with the combined
			' trips and fares.
			lvTransfers.Items.Item(rowCount - 2).SubItems.Item(4).Text = (tourEastCBDTrips + tourEastGoldCoastTrips).ToString("#,##0")
			lvTransfers.Items.Item(rowCount - 2).SubItems.Item(5).Text = (tourEastCBD + tourEastGoldCoast).ToString("#,##0")
			lvTransfers.Items.Item(rowCount - 1).SubItems.Item(4).Text = (tourEastCBDTrips + tourEastGoldCoastTrips).ToString("#,##0")
			lvTransfers.Items.Item(rowCount - 1).SubItems.Item(5).Text = (tourEastCBD + tourEastGoldCoast).ToString("#,##0")

			Dim tempNumber As Integer = 0
			' Columns 2 and 3 are added to: the current text is parsed with its thousands
			' separators removed and the extra figures are added. For example, "12,345" plus 100 +
			' 50 trips becomes "12,495". This block must therefore run only once per fresh fill of
			' lvTransfers, and any non-numeric text in these cells makes CInt throw.
			tempNumber = CInt(lvTransfers.Items.Item(rowCount - 2).SubItems.Item(2).Text.Replace(",", ""))
			lvTransfers.Items.Item(rowCount - 2).SubItems.Item(2).Text = (tempNumber + tourEastCBDTrips + tourEastGoldCoastTrips).ToString("#,##0")
			tempNumber = CInt(lvTransfers.Items.Item(rowCount - 1).SubItems.Item(2).Text.Replace(",", ""))
			lvTransfers.Items.Item(rowCount - 1).SubItems.Item(2).Text = (tempNumber + tourEastCBDTrips + tourEastGoldCoastTrips).ToString("#,##0")

			' Column 3 receives the same parse-and-add treatment, using the combined fares instead
			' of trips.
			tempNumber = CInt(lvTransfers.Items.Item(rowCount - 2).SubItems.Item(3).Text.Replace(",", ""))
			lvTransfers.Items.Item(rowCount - 2).SubItems.Item(3).Text = (tempNumber + tourEastCBD + tourEastGoldCoast).ToString("#,##0")
			tempNumber = CInt(lvTransfers.Items.Item(rowCount - 1).SubItems.Item(3).Text.Replace(",", ""))
			lvTransfers.Items.Item(rowCount - 1).SubItems.Item(3).Text = (tempNumber + tourEastCBD + tourEastGoldCoast).ToString("#,##0")
		End If

	End Sub
	Private Sub populateCosts()

		' Same index-to-routine mapping for the cost lists.
		Select Case comPrediction.SelectedIndex
			Case 0
				costActual()
			Case 1
				costLastMonth()
			Case 2
				costLastYear()
			Case 3
				costDailyAverage()
		End Select

	End Sub

	''' <summary>
	''' Appends one row per day to each of four lists, so the lists are expected to be cleared
	''' before this runs. A bold Total row follows the day rows in each list.
	''' </summary>
	Private Sub dailyActual()

		Dim count, holidayNo As Integer
		Dim currentDay As Date = startDate
		Dim font As New Font("Tahoma", 8, FontStyle.Bold, GraphicsUnit.Point)

		' The monthly sums are locals that start at zero on each call, unlike the shared total
		' fields reset below.
		Dim fareForDay, tripsForDay As Double
		Dim monthlyFare, monthlyTrips As Double
		Dim offlineFare, offlineTrips As Double
		Dim monthlyOfflineFare, monthlyOfflineTrips As Double
		Dim dayOfWeek As String = ""
		Dim theDate As String = ""

		Dim fareItem As ListViewItem = Nothing
		Dim tripsItem As ListViewItem = Nothing
		Dim offlineFareItem As ListViewItem = Nothing
		Dim offlineTripsItem As ListViewItem = Nothing

		' initialise totals
		totalWalkupInBoundCBDAFare = 0
		' These totals are form fields that are accumulated with += in the loop; without this
		' reset, a second call would add the month again.
		totalWalkupOutBoundCBDAFare = 0
		totalWalkupInBoundGCAFare = 0
		totalWalkupOutBoundGCAFare = 0
		totalWalkupInBoundSubAFare = 0
		totalWalkupOutBoundSubAFare = 0
		totalWalkupWeeklyAFare = 0
		totalWalkupTransfersAFare = 0
		totalWalkupNominalFare = 0
		totalWalkupTouristFare = 0

		totalWalkupInBoundCBDTrips = 0
		totalWalkupOutBoundCBDTrips = 0
		totalWalkupInBoundGCTrips = 0
		totalWalkupOutBoundGCTrips = 0
		totalWalkupInBoundSubTrips = 0
		totalWalkupOutBoundSubTrips = 0
		totalWalkupWeeklyTrips = 0
		totalWalkupTransfersTrips = 0
		totalWalkupNominalTrips = 0

		totalWalkupACAFare = 0
		totalWalkupACTrips = 0
		totalOfflineACAFare = 0
		totalOfflineACTrips = 0

		totalOfflineCBDAFare = 0
		totalOfflineGCAFare = 0
		totalOfflineSubAFare = 0
		totalOfflineTransfersAFare = 0
		totalOfflineCBDTrips = 0
		totalOfflineGCTrips = 0
		totalOfflineSubTrips = 0
		totalOfflineTransfersTrips = 0

		totalDomestic = 0
		totalQantas = 0
		totalVirgin = 0
		totalInternational = 0
		totalCounter = 0
		totalJetStar = 0
		totalKidsTravelFreeTrips = 0

		' loop through total number of days
		For count = 0 To daysInMonth - 1

			' determine what weekday it is - colour weekends and holidays accordingly
			dayOfWeek = currentDay.ToString("dddd")
			' Uses the same culture-dependent day name and date text rules as the graph shading.
			theDate = currentDay.ToString("dd/MM/yyyy")

			' add items
			fareItem = lvDailySales.Items.Add(dayOfWeek)
			' Every row starts with the day name and date, so the figures begin at column 2. The
			' Total rows add a blank second sub-item to keep the same alignment.
			fareItem.SubItems.Add(theDate)

			tripsItem = lvTrips.Items.Add(dayOfWeek)
			tripsItem.SubItems.Add(theDate)

			offlineFareItem = lvOfflineSales.Items.Add(dayOfWeek)
			offlineFareItem.SubItems.Add(theDate)

			offlineTripsItem = lvOfflineTrips.Items.Add(dayOfWeek)
			offlineTripsItem.SubItems.Add(theDate)

			' add fare
			fareForDay = _
			walkupInBoundCBDAFare(count) + walkupOutBoundCBDAFare(count) + _
			walkupInBoundGCAFare(count) + walkupOutBoundGCAFare(count) + _
			walkupInBoundSubAFare(count) + walkupOutBoundSubAFare(count) + _
			walkupWeeklyAFare(count) + walkupTransfersAFare(count) + _
			walkupACAFare(count) + goCardNominalFare(count) + walkupTouristFare(count)
			' The day's fare is the sum of eleven walk-up components, including the nominal card
			' fare and the tourist fare. The row shows this sum first, then each component in the
			' same order as the sum.
			fareItem.SubItems.Add(fareForDay.ToString("#,###,##0"))

			fareItem.SubItems.Add(walkupInBoundCBDAFare(count).ToString("#,###,##0"))
			fareItem.SubItems.Add(walkupOutBoundCBDAFare(count).ToString("#,###,##0"))

			fareItem.SubItems.Add(walkupInBoundGCAFare(count).ToString("#,###,##0"))
			fareItem.SubItems.Add(walkupOutBoundGCAFare(count).ToString("#,###,##0"))

			fareItem.SubItems.Add(walkupInBoundSubAFare(count).ToString("#,###,##0"))
			fareItem.SubItems.Add(walkupOutBoundSubAFare(count).ToString("#,###,##0"))

			fareItem.SubItems.Add(walkupWeeklyAFare(count).ToString("#,###,##0"))
			fareItem.SubItems.Add(walkupTransfersAFare(count).ToString("#,###,##0"))
			fareItem.SubItems.Add(walkupACAFare(count).ToString("#,###,##0"))
			fareItem.SubItems.Add(goCardNominalFare(count).ToString("#,###,##0"))
			fareItem.SubItems.Add(walkupTouristFare(count).ToString("#,###,##0"))

			monthlyFare += fareForDay
			totalWalkupInBoundCBDAFare += walkupInBoundCBDAFare(count)
			totalWalkupOutBoundCBDAFare += walkupOutBoundCBDAFare(count)
			totalWalkupInBoundGCAFare += walkupInBoundGCAFare(count)
			totalWalkupOutBoundGCAFare += walkupOutBoundGCAFare(count)
			totalWalkupInBoundSubAFare += walkupInBoundSubAFare(count)
			totalWalkupOutBoundSubAFare += walkupOutBoundSubAFare(count)
			totalWalkupWeeklyAFare += walkupWeeklyAFare(count)
			totalWalkupTransfersAFare += walkupTransfersAFare(count)
			totalWalkupACAFare += walkupACAFare(count)
			totalWalkupNominalFare += goCardNominalFare(count)
			totalWalkupTouristFare += walkupTouristFare(count)

			' add trips
			tripsForDay = _
			(walkupInBoundCBDTrips(count) + walkupOutBoundCBDTrips(count) + _
			 walkupInBoundGCTrips(count) + walkupOutBoundGCTrips(count) + _
			walkupInBoundSubTrips(count) + walkupOutBoundSubTrips(count) + _
			walkupWeeklyTrips(count) + walkupTransfersTrips(count) + _
			walkupACTrips(count)) + goCardNominalTrips(count)
			' The trips sum has ten components, with no tourist counterpart, so lvTrips has one
			' fewer figure column than lvDailySales.
			tripsItem.SubItems.Add(tripsForDay.ToString("#,###,##0"))

			tripsItem.SubItems.Add(walkupInBoundCBDTrips(count).ToString("#,###,##0"))
			tripsItem.SubItems.Add(walkupOutBoundCBDTrips(count).ToString("#,###,##0"))

			tripsItem.SubItems.Add(walkupInBoundGCTrips(count).ToString("#,###,##0"))
			tripsItem.SubItems.Add(walkupOutBoundGCTrips(count).ToString("#,###,##0"))

			tripsItem.SubItems.Add(walkupInBoundSubTrips(count).ToString("#,###,##0"))
			tripsItem.SubItems.Add(walkupOutBoundSubTrips(count).ToString("#,###,##0"))

			tripsItem.SubItems.Add(walkupWeeklyTrips(count).ToString("#,###,##0"))
			tripsItem.SubItems.Add(walkupTransfersTrips(count).ToString("#,###,##0"))
			tripsItem.SubItems.Add(walkupACTrips(count).ToString("#,###,##0"))
			tripsItem.SubItems.Add(goCardNominalTrips(count).ToString("#,###,##0"))

			monthlyTrips += tripsForDay

			totalWalkupInBoundCBDTrips += walkupInBoundCBDTrips(count)
			totalWalkupOutBoundCBDTrips += walkupOutBoundCBDTrips(count)
			totalWalkupInBoundGCTrips += walkupInBoundGCTrips(count)
			totalWalkupOutBoundGCTrips += walkupOutBoundGCTrips(count)
			totalWalkupInBoundSubTrips += walkupInBoundSubTrips(count)
			totalWalkupOutBoundSubTrips += walkupOutBoundSubTrips(count)
			totalWalkupWeeklyTrips += walkupWeeklyTrips(count)
			totalWalkupTransfersTrips += walkupTransfersTrips(count)
			totalWalkupACTrips += walkupACTrips(count)
			totalWalkupNominalTrips += goCardNominalTrips(count)

			'.............................................................................................

			' get offline details
			offlineFare = (offlineCBDAFare(count) + _
			 offlineGCAFare(count) + _
			offlineSubAFare(count) + _
			offlineTransfersAFare(count)) + _
			offlineACAFare(count)
			' Offline fare is the sum of five components: CBD, GC, Sub, transfers and AC. They are
			' listed after the sum in that order.
			offlineFareItem.SubItems.Add(offlineFare.ToString("#,###,##0"))

			offlineFareItem.SubItems.Add(offlineCBDAFare(count).ToString("#,###,##0"))
			offlineFareItem.SubItems.Add(offlineGCAFare(count).ToString("#,###,##0"))
			offlineFareItem.SubItems.Add(offlineSubAFare(count).ToString("#,###,##0"))
			offlineFareItem.SubItems.Add(offlineTransfersAFare(count).ToString("#,###,##0"))
			offlineFareItem.SubItems.Add(offlineACAFare(count).ToString("#,###,##0"))

			monthlyOfflineFare += offlineFare

			totalOfflineCBDAFare += offlineCBDAFare(count)
			totalOfflineGCAFare += offlineGCAFare(count)
			totalOfflineSubAFare += offlineSubAFare(count)
			totalOfflineTransfersAFare += offlineTransfersAFare(count)
			totalOfflineACAFare += offlineACAFare(count)

			' get offline details
			offlineTrips = (offlineCBDTrips(count) + _
			offlineGCTrips(count) + offlineSubTrips(count) + _
			offlineTransfersTrips(count)) + _
			offlineACTrips(count)
			' Offline trips mirror the five offline fare components in the same column order.
			offlineTripsItem.SubItems.Add(offlineTrips.ToString("#,###,##0"))

			offlineTripsItem.SubItems.Add(offlineCBDTrips(count).ToString("#,###,##0"))
			offlineTripsItem.SubItems.Add(offlineGCTrips(count).ToString("#,###,##0"))
			offlineTripsItem.SubItems.Add(offlineSubTrips(count).ToString("#,###,##0"))
			offlineTripsItem.SubItems.Add(offlineTransfersTrips(count).ToString("#,###,##0"))
			offlineTripsItem.SubItems.Add(offlineACTrips(count).ToString("#,###,##0"))

			monthlyOfflineTrips += offlineTrips

			totalOfflineCBDTrips += offlineCBDTrips(count)
			totalOfflineGCTrips += offlineGCTrips(count)
			totalOfflineSubTrips += offlineSubTrips(count)
			totalOfflineTransfersTrips += offlineTransfersTrips(count)
			totalOfflineACTrips += offlineACTrips(count)

			' get percentages for operators
			totalDomestic += fareDomestic(count)
			' The operator fares are only accumulated into shared fields here and are not added to
			' any of these lists.
			totalQantas += fareQantas(count)
			totalVirgin += fareVirgin(count)
			totalInternational += fareInternational(count)
			totalCounter += fareCounter(count)
			totalJetStar += fareJetStar(count)

			' add kids travel free trips
			totalKidsTravelFreeTrips += kidsTravelFreeTrips(count)

			' check weekday
			If dayOfWeek = "Saturday" Or dayOfWeek = "Sunday" Then
				' Applies the same weekend colouring as the graph, to all four rows for the day.
				fareItem.BackColor = Color.LemonChiffon
				tripsItem.BackColor = Color.LemonChiffon
				offlineFareItem.BackColor = Color.LemonChiffon
				offlineTripsItem.BackColor = Color.LemonChiffon

			Else

				' check public holidays
				For holidayNo = 0 To holidayCount - 1
					If publicHolidays(holidayNo) = theDate Then
						fareItem.BackColor = Color.Bisque
						tripsItem.BackColor = Color.Bisque
						offlineFareItem.BackColor = Color.Bisque
						offlineTripsItem.BackColor = Color.Bisque
						Exit For
					End If
				Next
			End If

			' Advancing the date keeps currentDay in step with the index into the per-day arrays.
			currentDay = currentDay.AddDays(1)
		Next

		' add totals
		fareItem = lvDailySales.Items.Add("Total")
		' The Total row is bold on a Thistle background, which sets it apart from the day rows and
		' their weekend or holiday colours.
		fareItem.Font = font
		fareItem.BackColor = Color.Thistle
		fareItem.SubItems.Add("")
		fareItem.SubItems.Add(monthlyFare.ToString("#,###,##0"))

		fareItem.SubItems.Add(totalWalkupInBoundCBDAFare.ToString("#,###,##0"))
		fareItem.SubItems.Add(totalWalkupOutBoundCBDAFare.ToString("#,###,##0"))

		fareItem.SubItems.Add(totalWalkupInBoundGCAFare.ToString("#,###,##0"))
		fareItem.SubItems.Add(totalWalkupOutBoundGCAFare.ToString("#,###,##0"))

		fareItem.SubItems.Add(totalWalkupInBoundSubAFare.ToString("#,###,##0"))
		fareItem.SubItems.Add(totalWalkupOutBoundSubAFare.ToString("#,###,##0"))

		fareItem.SubItems.Add(totalWalkupWeeklyAFare.ToString("#,###,##0"))
		fareItem.SubItems.Add(totalWalkupTransfersAFare.ToString("#,###,##0"))
		fareItem.SubItems.Add(totalWalkupACAFare.ToString("#,###,##0"))
		fareItem.SubItems.Add(totalWalkupNominalFare.ToString("#,###,##0"))
		fareItem.SubItems.Add(totalWalkupTouristFare.ToString("#,###,##0"))

		tripsItem = lvTrips.Items.Add("Total")
		tripsItem.Font = font
		tripsItem.BackColor = Color.Thistle
		tripsItem.SubItems.Add("")
		tripsItem.SubItems.Add(monthlyTrips.ToString("#,###,##0"))

		tripsItem.SubItems.Add(totalWalkupInBoundCBDTrips.ToString("#,###,##0"))
		tripsItem.SubItems.Add(totalWalkupOutBoundCBDTrips.ToString("#,###,##0"))

		tripsItem.SubItems.Add(totalWalkupInBoundGCTrips.ToString("#,###,##0"))
		tripsItem.SubItems.Add(totalWalkupOutBoundGCTrips.ToString("#,###,##0"))

		tripsItem.SubItems.Add(totalWalkupInBoundSubTrips.ToString("#,###,##0"))
		tripsItem.SubItems.Add(totalWalkupOutBoundSubTrips.ToString("#,###,##0"))

		tripsItem.SubItems.Add(totalWalkupWeeklyTrips.ToString("#,###,##0"))
		tripsItem.SubItems.Add(totalWalkupTransfersTrips.ToString("#,###,##0"))
		tripsItem.SubItems.Add(totalWalkupACTrips.ToString("#,###,##0"))
		tripsItem.SubItems.Add(totalWalkupNominalTrips.ToString("#,###,##0"))

		' get offline totals
		offlineFareItem = lvOfflineSales.Items.Add("Total")
		offlineFareItem.Font = font
		offlineFareItem.BackColor = Color.Thistle
		offlineFareItem.SubItems.Add("")
		offlineFareItem.SubItems.Add(monthlyOfflineFare.ToString("#,###,##0"))

		offlineFareItem.SubItems.Add(totalOfflineCBDAFare.ToString("#,###,##0"))
		offlineFareItem.SubItems.Add(totalOfflineGCAFare.ToString("#,###,##0"))
		offlineFareItem.SubItems.Add(totalOfflineSubAFare.ToString("#,###,##0"))
		offlineFareItem.SubItems.Add(totalOfflineTransfersAFare.ToString("#,###,##0"))
		offlineFareItem.SubItems.Add(totalOfflineACAFare.ToString("#,###,##0"))

		offlineTripsItem = lvOfflineTrips.Items.Add("Total")
		offlineTripsItem.Font = font
		offlineTripsItem.BackColor = Color.Thistle
		offlineTripsItem.SubItems.Add("")
		offlineTripsItem.SubItems.Add(monthlyOfflineTrips.ToString("#,###,##0"))

		offlineTripsItem.SubItems.Add(totalOfflineCBDTrips.ToString("#,###,##0"))
		offlineTripsItem.SubItems.Add(totalOfflineGCTrips.ToString("#,###,##0"))
		offlineTripsItem.SubItems.Add(totalOfflineSubTrips.ToString("#,###,##0"))
		offlineTripsItem.SubItems.Add(totalOfflineTransfersTrips.ToString("#,###,##0"))
		offlineTripsItem.SubItems.Add(totalOfflineACTrips.ToString("#,###,##0"))

	End Sub

End Class
