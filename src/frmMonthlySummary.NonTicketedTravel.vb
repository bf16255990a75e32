' Fills the transfers list view with one row per day of the month plus a Total row, using one of
' four routines: recorded trips only, estimates scaled from last month's or last year's daily
' figures, or weekday and weekend averages for days without trips. Each routine steps a date from
' startDate through daysInMonth days and reads every per-day array at the same zero-based offset,
' so those arrays must hold at least daysInMonth entries. Rows are appended to lvTransfers without
' clearing it. Each routine ends by storing the month's trip and fare totals for both operators in
' form fields for later use. The last two routines prorate the office expense by the days that
' have inbound trips, and sum the per-day fare arrays into monthly fields.
Imports System.Drawing.Drawing2D
Imports PdfSharp
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf

Partial Public Class frmMonthlySummary
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lists recorded trips only. Every day gets a row built straight from the two operators' trip
    ''' arrays, and each fare is that operator's trips times its transfer fare. Running sums feed
    ''' the Total row and the form's monthly trip and fare fields.
    ''' </summary>
    Private Sub nttActual()

        Dim x As Integer
        Dim y As Integer

        ' The date advances one day per loop pass, so row x shows startDate plus x days and
        ' matches index x of every per-day array.
        Dim currentDate As Date = startDate

        ' Only the Total row uses this bold font; day rows keep the list view's default font.
        Dim dayTextFont As New Font("Tahoma", 8, FontStyle.Bold, GraphicsUnit.Point)

        Dim dayText As String = ""
        Dim dateText As String = ""

        Dim dateLine As ListViewItem = Nothing

        ' These accumulate over the loop and are written both to the Total row and to the form's
        ' monthly fields at the end.
        Dim totalTrips As Integer = 0
        Dim totalFare As Double = 0

        Dim qantasTripTotal As Integer = 0
        Dim qantasFareTotal As Double = 0
        Dim virginTripTotal As Integer = 0
        Dim virginFareTotal As Double = 0

        Dim dayTrips As Integer
        Dim dayFare As Double

        ' When the second operator is billed a fixed monthly amount, that amount is spread evenly
        ' over the days for the daily rows; for example 3,100 over 31 days gives 100 per day
        ' whatever the trip count.
        Dim perDayVirginFare As Double = virginTransferFare / daysInMonth


        For x = 0 To daysInMonth - 1

            dayText = currentDate.ToString("dddd")
            dateText = currentDate.ToString("dd/MM/yyyy")

            dateLine = lvTransfers.Items.Add(dayText)
            dateLine.SubItems.Add(dateText)

            ' The day's trip column is the plain sum of both operators' trips for that index.
            dayTrips = qantasTrips(x) + virginTrips(x)

            ' In fixed-amount mode the second operator's share of the day fare is the flat per-day
            ' slice, not trips times fare, so a day with no trips for that operator still carries
            ' the slice.
            If Not virginFixedAmount Then
                dayFare = (qantasTrips(x) * qantasTransferFare) + (virginTrips(x) * virginTransferFare)
            Else
                dayFare = (qantasTrips(x) * qantasTransferFare) + perDayVirginFare
            End If

            ' Column order is total trips, total fare, first operator trips and fare, then second
            ' operator trips and fare; the Total row adds its values in the same order after an
            ' empty date cell, so the two must stay aligned with the list view's columns.
            dateLine.SubItems.Add(dayTrips.ToString("#,##0"))
            dateLine.SubItems.Add(dayFare.ToString("#,##0"))

            dateLine.SubItems.Add(qantasTrips(x).ToString("#,##0"))
            dateLine.SubItems.Add((qantasTrips(x) * qantasTransferFare).ToString("#,##0"))

            dateLine.SubItems.Add(virginTrips(x).ToString("#,##0"))

            If Not virginFixedAmount Then
                dateLine.SubItems.Add((virginTrips(x) * virginTransferFare).ToString("#,##0"))
            Else
                dateLine.SubItems.Add(perDayVirginFare.ToString("#,##0"))
            End If

            totalTrips = totalTrips + dayTrips
            totalFare = totalFare + dayFare

            qantasTripTotal = qantasTripTotal + qantasTrips(x)
            qantasFareTotal = qantasFareTotal + (qantasTrips(x) * qantasTransferFare)

            virginTripTotal = virginTripTotal + virginTrips(x)
            ' This sum is trips times fare even in fixed-amount mode; after the loop it is
            ' replaced when that mode is on, so the loop value only matters in per-trip mode.
            virginFareTotal = virginFareTotal + (virginTrips(x) * virginTransferFare)

            ' Weekends take precedence over holidays: a holiday falling on a weekend keeps the
            ' weekend colour because the holiday scan only runs on other days. The test compares
            ' the full day name produced by the current culture, so it depends on that culture
            ' giving English names.
            If dayText = "Saturday" Or dayText = "Sunday" Then
                dateLine.BackColor = Color.LemonChiffon
            Else

                For y = 0 To holidayCount - 1
                    ' Holidays match by exact string comparison with the dd/MM/yyyy text, so
                    ' entries in publicHolidays must be stored in that same format.
                    If publicHolidays(y) = dateText Then
                        dateLine.BackColor = Color.Bisque
                        Exit For
                    End If
                Next
            End If

            currentDate = currentDate.AddDays(1)

        Next

        ' In fixed-amount mode the second operator's month fare becomes the whole fixed amount,
        ' and the grand total is rebuilt from it so that it equals the first operator's fares plus
        ' that amount.
        If virginFixedAmount Then

            virginFareTotal = virginTransferFare
            totalFare = qantasFareTotal + virginFareTotal

        End If

        ' The first cell holds the label and the date cell is left empty so the totals line up
        ' under the daily columns.
        dateLine = lvTransfers.Items.Add("Total")
        dateLine.Font = dayTextFont
        dateLine.BackColor = Color.Thistle
        dateLine.SubItems.Add("")
        dateLine.SubItems.Add(totalTrips.ToString("#,###,##0"))
        dateLine.SubItems.Add(totalFare.ToString("#,###,##0"))
        dateLine.SubItems.Add(qantasTripTotal.ToString("#,###,##0"))
        dateLine.SubItems.Add(qantasFareTotal.ToString("#,###,##0"))
        dateLine.SubItems.Add(virginTripTotal.ToString("#,###,##0"))
        dateLine.SubItems.Add(virginFareTotal.ToString("#,###,##0"))

        totalQantasTrips = qantasTripTotal
        totalVirginTrips = virginTripTotal

        ' CInt rounds to the nearest integer with halves going to the even neighbour, so a fare
        ' sum of 1,234.5 is stored as 1,234 and 1,235.5 as 1,236.
        totalQantasFare = CInt(qantasFareTotal)
        totalVirginFare = CInt(virginFareTotal)

    End Sub


    ''' <summary>
    ''' Uses recorded trips where a day has any, and estimates the remaining days from last month's
    ''' daily figures. Days with a nonzero last-month figure give an average figure, and days with a
    ''' nonzero walkup fare give average trips per operator. Each estimated day is then placed
    ''' between a low and a high trip level according to where its last-month figure sits between
    ''' lastMonthMinimum and lastMonthMaximum. Estimated rows are grey italic and turn the Total row
    ''' bold italic.
    ''' </summary>
    Private Sub nttLastMonth()

        Dim x As Integer
        Dim y As Integer

        Dim currentDate As Date = startDate

        Dim dayTextFont As New Font("Tahoma", 8, FontStyle.Bold, GraphicsUnit.Point)
        Dim tripsTextFont As New Font("Tahoma", 8, FontStyle.Italic, GraphicsUnit.Point)
        ' Adding the two style flags combines them because each style value is a separate bit,
        ' giving a bold italic font.
        Dim bothTextFont As New Font("Tahoma", 8, FontStyle.Bold + FontStyle.Italic, GraphicsUnit.Point)

        Dim dayText As String = ""
        Dim dateText As String = ""

        Dim dateLine As ListViewItem = Nothing

        ' The first pass sums the nonzero last-month figures and counts the days that have one;
        ' totalrentTrips counts the days with a nonzero walkupInBoundCBDAFare.
        Dim totalLastMonth As Double = 0
        Dim totalrentTrips As Integer = 0
        Dim totalWalkuptrips As Integer = 0
        Dim totalTrips As Integer = 0
        Dim totalFare As Double = 0

        Dim qantasTripTotal As Integer = 0
        Dim qantasFareTotal As Double = 0
        Dim virginTripTotal As Integer = 0
        Dim virginFareTotal As Double = 0

        Dim dayTrips As Integer = 0
        Dim dayFare As Double = 0

        ' Average trips per operator over the walkup-fare days; these are the centre of each
        ' operator's estimate range.
        Dim virginPredictedTripDay As Double = 0
        Dim qantasPredictedTripDay As Double = 0

        ' Width of each operator's estimate range in trips, scaled from the figure spread relative
        ' to the average figure.
        Dim virginPredictedTripDayShift As Double = 0
        Dim qantasPredictedTripDayShift As Double = 0

        ' These hold trip counts, not fares: the low end of each operator's estimate range.
        Dim virginPredictedFareTotal As Double = 0
        Dim qantasPredictedFareTotal As Double = 0

        Dim unitDifference As Double = 0

        Dim perDayVirginFare As Double = virginTransferFare / daysInMonth

        Dim anyPredicted As Boolean = False

        ' Gather data about last month and walkup activity

        currentDate = startDate

        ' First pass: no rows are written here, only the sums and counts that the estimates need.
        For x = 0 To daysInMonth - 1

            ' A zero figure is treated as missing and left out of both the sum and the count, so
            ' missing days do not pull the average down.
            If Not lastMonthFigures(x) = 0 Then
                totalWalkuptrips = totalWalkuptrips + 1
                totalLastMonth = totalLastMonth + lastMonthFigures(x)
            End If

            ' Trips are summed only for days with a nonzero walkup fare, so the per-day average
            ' comes from those days alone rather than from every day that has trips.
            If Not walkupInBoundCBDAFare(x) = 0 Then
                totalrentTrips = totalrentTrips + 1
                qantasTripTotal = qantasTripTotal + qantasTrips(x)
                virginTripTotal = virginTripTotal + virginTrips(x)
            End If

        Next x

        ' If there are walkups then calculate
        ' the average number of units each month
        Dim avgLastMonth As Double = 0

        If totalWalkuptrips > 0 Then
            ' For example, figures of 90, 100 and 110 on three days and zero elsewhere give an
            ' average of 300 / 3 = 100.
            avgLastMonth = totalLastMonth / totalWalkuptrips
        End If

        ' Calculate the unit difference between max and min
        unitDifference = lastMonthMaximum - lastMonthMinimum

        ' Calculate trip average for both operators
        If totalrentTrips > 0 Then

            ' The / operator gives a Double even for integer operands, so 50 trips over 5 such
            ' days yields exactly 10, and 52 over 5 yields 10.4.
            qantasPredictedTripDay = qantasTripTotal / totalrentTrips   'total trips divided by number of days of rental
            virginPredictedTripDay = virginTripTotal / totalrentTrips


            ' With no last-month figures the average is 0, and the shift and low end stay 0, so
            ' every estimate works out to 0 trips.
            If avgLastMonth > 0 Then

                ' With average 100, lastMonthMinimum 70 and lastMonthMaximum 130 (spread 60), and
                ' 10 trips per day, the shift is 60 / 100 × 10 = 6 trips.
                qantasPredictedTripDayShift = unitDifference / avgLastMonth * qantasPredictedTripDay
                virginPredictedTripDayShift = unitDifference / avgLastMonth * virginPredictedTripDay

                ' The low end is the average trips minus half the shift: 10 − 3 = 7 with the
                ' numbers above, so estimates run from 7 trips at the minimum figure up to 13 at
                ' the maximum.
                qantasPredictedFareTotal = qantasPredictedTripDay - (qantasPredictedTripDayShift / 2)
                virginPredictedFareTotal = virginPredictedTripDay - (virginPredictedTripDayShift / 2)

            End If

        End If

        ' The first pass used these as sums for averaging; they are cleared so the second pass can
        ' reuse them as the month's running totals.
        qantasTripTotal = 0
        virginTripTotal = 0

        currentDate = startDate

        For x = 0 To daysInMonth - 1

            dayText = currentDate.ToString("dddd")
            dateText = currentDate.ToString("dd/MM/yyyy")

            dateLine = lvTransfers.Items.Add(dayText)
            dateLine.SubItems.Add(dateText)

            ' A day counts as recorded when either operator has trips, and then its real values
            ' are shown even if it also has a last-month figure. Only when both are zero is the
            ' day estimated.
            If virginTrips(x) > 0 Or qantasTrips(x) > 0 Then

                dayTrips = qantasTrips(x) + virginTrips(x)

                If Not virginFixedAmount Then
                    dayFare = (qantasTrips(x) * qantasTransferFare) + (virginTrips(x) * virginTransferFare)
                Else
                    dayFare = (qantasTrips(x) * qantasTransferFare) + perDayVirginFare
                End If

                dateLine.SubItems.Add(dayTrips.ToString("#,##0"))
                dateLine.SubItems.Add(dayFare.ToString("#,##0"))

                dateLine.SubItems.Add(qantasTrips(x).ToString("#,##0"))
                dateLine.SubItems.Add((qantasTrips(x) * qantasTransferFare).ToString("#,##0"))

                dateLine.SubItems.Add(virginTrips(x).ToString("#,##0"))

                If Not virginFixedAmount Then
                    dateLine.SubItems.Add((virginTrips(x) * virginTransferFare).ToString("#,##0"))
                Else
                    dateLine.SubItems.Add(perDayVirginFare.ToString("#,##0"))
                End If

                totalTrips = totalTrips + dayTrips
                totalFare = totalFare + dayFare

                qantasTripTotal = qantasTripTotal + qantasTrips(x)
                qantasFareTotal = qantasFareTotal + (qantasTrips(x) * qantasTransferFare)

                virginTripTotal = virginTripTotal + virginTrips(x)
                virginFareTotal = virginFareTotal + (virginTrips(x) * virginTransferFare)

            Else    ' Must be a walkup so calculate the predicted value

                ' The flag is set before the spread check, so a day with no recorded trips marks
                ' the Total row as estimated even when no estimate is written for it.
                anyPredicted = True
                dateLine.ForeColor = Color.DarkGray
                dateLine.Font = tripsTextFont

                ' Both corrections stay 0 unless the spread is positive; in that case the row
                ' keeps only its day and date columns and adds nothing to any total.
                Dim virginPredictedTripDayShiftCorrection As Double = 0
                Dim qantasPredictedTripDayShiftCorrection As Double = 0

                ' If correct then adjust the mean offset by the difference between actual and average
                If unitDifference > 0 Then

                    ' Gives the day's position within the spread as a percentage, and a missing
                    ' figure (0) uses the average instead. With minimum 70 and spread 60, a figure
                    ' of 130 gives 100, 70 gives 0, and a missing day with average 100 gives 50.
                    ' Figures outside the range give values below 0 or above 100, which push the
                    ' estimate beyond the range ends.
                    Dim differencePercentage As Double = (If(lastMonthFigures(x) = 0, avgLastMonth, lastMonthFigures(x)) - lastMonthMinimum) / unitDifference * 100
                    Dim differenceCorrection As Double = 0

                    ' Estimated trips are the low end plus that percentage of the shift. With low
                    ' end 7 and shift 6, 100% gives 13, 50% gives 10 and 0% gives 7. Fractions are
                    ' kept here and rounded only for display and in the running totals.
                    qantasPredictedTripDayShiftCorrection = qantasPredictedFareTotal + (((differencePercentage * qantasPredictedTripDayShift) / 100))
                    virginPredictedTripDayShiftCorrection = virginPredictedFareTotal + (((differencePercentage * virginPredictedTripDayShift) / 100))

                    ' Rounding is applied once to the summed estimate, e.g. 10.4 + 5.3 = 15.7
                    ' gives 16, so the day total can differ by one from the two separately rounded
                    ' operator columns.
                    dayTrips = CInt(qantasPredictedTripDayShiftCorrection + virginPredictedTripDayShiftCorrection)

                    If Not virginFixedAmount Then
                        ' Fractional estimated trips are priced as they stand, so estimated fares
                        ' are not multiples of the transfer fare.
                        dayFare = (qantasPredictedTripDayShiftCorrection * qantasTransferFare) + (virginPredictedTripDayShiftCorrection * virginTransferFare)
                    Else
                        dayFare = (qantasPredictedTripDayShiftCorrection * qantasTransferFare) + perDayVirginFare
                    End If

                    dateLine.SubItems.Add(dayTrips.ToString("#,##0"))
                    dateLine.SubItems.Add(dayFare.ToString("#,##0"))

                    dateLine.SubItems.Add(qantasPredictedTripDayShiftCorrection.ToString("#,##0"))
                    dateLine.SubItems.Add((qantasPredictedTripDayShiftCorrection * qantasTransferFare).ToString("#,##0"))

                    dateLine.SubItems.Add(virginPredictedTripDayShiftCorrection.ToString("#,##0"))

                    If Not virginFixedAmount Then
                        dateLine.SubItems.Add((virginPredictedTripDayShiftCorrection * virginTransferFare).ToString("#,##0"))
                    Else
                        dateLine.SubItems.Add(perDayVirginFare.ToString("#,##0"))
                    End If

                    totalTrips = totalTrips + dayTrips
                    totalFare = totalFare + dayFare

                    ' The trip totals are rounded after every addition, e.g. 20 + 10.5 becomes 20,
                    ' so the Total trip columns can differ from the sum of the displayed daily
                    ' values; the fare totals keep their fractions.
                    qantasTripTotal = CInt(qantasTripTotal + qantasPredictedTripDayShiftCorrection)
                    qantasFareTotal = qantasFareTotal + (qantasPredictedTripDayShiftCorrection * qantasTransferFare)

                    virginTripTotal = CInt(virginTripTotal + virginPredictedTripDayShiftCorrection)
                    virginFareTotal = virginFareTotal + (virginPredictedTripDayShiftCorrection * virginTransferFare)

                End If

            End If

            If dayText = "Saturday" Or dayText = "Sunday" Then
                dateLine.BackColor = Color.LemonChiffon
            Else

                For y = 0 To holidayCount - 1
                    If publicHolidays(y) = dateText Then
                        dateLine.BackColor = Color.Bisque
                        Exit For
                    End If
                Next
            End If

            currentDate = currentDate.AddDays(1)

        Next

        ' The fixed amount replaces whatever the loop accumulated, including days skipped by the
        ' spread check, so the second operator's month fare is always the full amount in this
        ' mode.
        If virginFixedAmount Then

            virginFareTotal = virginTransferFare
            totalFare = qantasFareTotal + virginFareTotal

        End If

        dateLine = lvTransfers.Items.Add("Total")
        ' Make all text in the total line bold italic if any day was predicted
        If Not anyPredicted Then
            ' Plain bold only when no row was estimated by the trips test that decides which
            ' rows are estimated.
            dateLine.Font = dayTextFont
        Else
            ' Bold italic tells the reader that the totals include estimated days.
            dateLine.Font = bothTextFont
        End If

        dateLine.BackColor = Color.Thistle
        dateLine.SubItems.Add("")
        dateLine.SubItems.Add(totalTrips.ToString("#,###,##0"))
        dateLine.SubItems.Add(totalFare.ToString("#,###,##0"))
        dateLine.SubItems.Add(qantasTripTotal.ToString("#,###,##0"))
        dateLine.SubItems.Add(qantasFareTotal.ToString("#,###,##0"))
        dateLine.SubItems.Add(virginTripTotal.ToString("#,###,##0"))
        dateLine.SubItems.Add(virginFareTotal.ToString("#,###,##0"))

        ' Both trip totals already include rounded estimates, so later users of these fields
        ' receive blended recorded and estimated counts.
        totalQantasTrips = qantasTripTotal
        totalVirginTrips = virginTripTotal

        totalQantasFare = CInt(qantasFareTotal)
        totalVirginFare = CInt(virginFareTotal)

    End Sub


    ''' <summary>
    ''' Works the same way as the last-month estimate, but the reference figures and range come from
    ''' lastYearFigures, lastYearMinimum and lastYearMaximum. The trip averages are still taken from
    ''' this month's own walkup-fare days. The sum and average of the reference figures keep their
    ''' last-month variable names here.
    ''' </summary>
    Private Sub nttLastYear()

        Dim x As Integer
        Dim y As Integer

        Dim currentDate As Date = startDate

        Dim dayTextFont As New Font("Tahoma", 8, FontStyle.Bold, GraphicsUnit.Point)
        Dim tripsTextFont As New Font("Tahoma", 8, FontStyle.Italic, GraphicsUnit.Point)
        Dim bothTextFont As New Font("Tahoma", 8, FontStyle.Bold + FontStyle.Italic, GraphicsUnit.Point)

        Dim dayText As String = ""
        Dim dateText As String = ""

        Dim dateLine As ListViewItem = Nothing

        Dim totalLastMonth As Double = 0
        Dim totalrentTrips As Integer = 0
        Dim totalWalkuptrips As Integer = 0
        Dim totalTrips As Integer = 0
        Dim totalFare As Double = 0

        Dim qantasTripTotal As Integer = 0
        Dim qantasFareTotal As Double = 0
        Dim virginTripTotal As Integer = 0
        Dim virginFareTotal As Double = 0

        Dim dayTrips As Integer = 0
        Dim dayFare As Double = 0

        Dim virginPredictedTripDay As Double = 0
        Dim qantasPredictedTripDay As Double = 0

        Dim virginPredictedTripDayShift As Double = 0
        Dim qantasPredictedTripDayShift As Double = 0

        Dim virginPredictedFareTotal As Double = 0
        Dim qantasPredictedFareTotal As Double = 0

        Dim unitDifference As Double = 0

        ' Same even spread of the fixed monthly amount as in the other routines, used for both
        ' recorded and estimated rows.
        Dim perDayVirginFare As Double = virginTransferFare / daysInMonth

        Dim anyPredicted As Boolean = False

        ' Gather data about last year and walkup activity

        currentDate = startDate

        ' First pass over last year's figures: only sums and counts are gathered, and no rows are
        ' added.
        For x = 0 To daysInMonth - 1

            ' Zero last-year figures count as missing and do not lower the average.
            If Not lastYearFigures(x) = 0 Then
                totalWalkuptrips = totalWalkuptrips + 1
                totalLastMonth = totalLastMonth + lastYearFigures(x)
            End If

            ' Days with a nonzero walkup fare supply the per-operator trip averages; days with
            ' trips but no such fare are ignored for averaging.
            If Not walkupInBoundCBDAFare(x) = 0 Then
                totalrentTrips = totalrentTrips + 1
                qantasTripTotal = qantasTripTotal + qantasTrips(x)
                virginTripTotal = virginTripTotal + virginTrips(x)
            End If

        Next x

        ' If there are walkups then calculate
        ' the average number of units each month
        Dim avgLastMonth As Double = 0

        If totalWalkuptrips > 0 Then
            ' The average covers only the days whose last-year figure is nonzero.
            avgLastMonth = totalLastMonth / totalWalkuptrips
        End If

        ' Calculate the unit difference between max and min
        unitDifference = lastYearMaximum - lastYearMinimum

        ' Calculate trip average for both operators
        If totalrentTrips > 0 Then

            qantasPredictedTripDay = qantasTripTotal / totalrentTrips   'total trips divided by number of days of rental
            virginPredictedTripDay = virginTripTotal / totalrentTrips


            ' Skipping this when the average is 0 avoids dividing by zero and leaves every
            ' estimate at 0 trips.
            If avgLastMonth > 0 Then

                ' The shift is the spread as a fraction of the average figure, applied to the
                ' average trips; a spread equal to half the average gives a shift of half the
                ' daily trips.
                qantasPredictedTripDayShift = unitDifference / avgLastMonth * qantasPredictedTripDay
                virginPredictedTripDayShift = unitDifference / avgLastMonth * virginPredictedTripDay

                ' This is the low end of the trip range: half the shift below the average, so a
                ' day whose figure sits at the middle of the range is estimated at the average
                ' trips.
                qantasPredictedFareTotal = qantasPredictedTripDay - (qantasPredictedTripDayShift / 2)
                virginPredictedFareTotal = virginPredictedTripDay - (virginPredictedTripDayShift / 2)

            End If

        End If

        ' Cleared so the second pass starts its month totals from zero instead of from the
        ' averaging sums.
        qantasTripTotal = 0
        virginTripTotal = 0

        currentDate = startDate

        For x = 0 To daysInMonth - 1

            dayText = currentDate.ToString("dddd")
            dateText = currentDate.ToString("dd/MM/yyyy")

            dateLine = lvTransfers.Items.Add(dayText)
            dateLine.SubItems.Add(dateText)

            ' Real trips from either operator always win over an estimate.
            If virginTrips(x) > 0 Or qantasTrips(x) > 0 Then

                dayTrips = qantasTrips(x) + virginTrips(x)

                If Not virginFixedAmount Then
                    dayFare = (qantasTrips(x) * qantasTransferFare) + (virginTrips(x) * virginTransferFare)
                Else
                    dayFare = (qantasTrips(x) * qantasTransferFare) + perDayVirginFare
                End If

                dateLine.SubItems.Add(dayTrips.ToString("#,##0"))
                dateLine.SubItems.Add(dayFare.ToString("#,##0"))

                dateLine.SubItems.Add(qantasTrips(x).ToString("#,##0"))
                dateLine.SubItems.Add((qantasTrips(x) * qantasTransferFare).ToString("#,##0"))

                dateLine.SubItems.Add(virginTrips(x).ToString("#,##0"))

                If Not virginFixedAmount Then
                    dateLine.SubItems.Add((virginTrips(x) * virginTransferFare).ToString("#,##0"))
                Else
                    dateLine.SubItems.Add(perDayVirginFare.ToString("#,##0"))
                End If

                totalTrips = totalTrips + dayTrips
                totalFare = totalFare + dayFare

                qantasTripTotal = qantasTripTotal + qantasTrips(x)
                qantasFareTotal = qantasFareTotal + (qantasTrips(x) * qantasTransferFare)

                virginTripTotal = virginTripTotal + virginTrips(x)
                virginFareTotal = virginFareTotal + (virginTrips(x) * virginTransferFare)

            Else    ' Must be a walkup so calculate the predicted value

                ' A single estimated day is enough to switch the Total row to bold italic.
                anyPredicted = True
                dateLine.ForeColor = Color.DarkGray
                dateLine.Font = tripsTextFont

                Dim virginPredictedTripDayShiftCorrection As Double = 0
                Dim qantasPredictedTripDayShiftCorrection As Double = 0

                ' If correct then adjust the mean offset by the difference between actual and average
                If unitDifference > 0 Then

                    ' Percentage position of the day's last-year figure between lastYearMinimum
                    ' and lastYearMaximum; a missing figure takes the average, e.g. average 100
                    ' with minimum 70 and spread 60 gives 50.
                    Dim differencePercentage As Double = (If(lastYearFigures(x) = 0, avgLastMonth, lastYearFigures(x)) - lastYearMinimum) / unitDifference * 100
                    Dim differenceCorrection As Double = 0

                    ' Each operator's estimate moves from its low end by the percentage of its own
                    ' shift, so both operators keep the same proportion of their averages.
                    qantasPredictedTripDayShiftCorrection = qantasPredictedFareTotal + (((differencePercentage * qantasPredictedTripDayShift) / 100))
                    virginPredictedTripDayShiftCorrection = virginPredictedFareTotal + (((differencePercentage * virginPredictedTripDayShift) / 100))

                    ' The day total is rounded to whole trips, while the operator columns below
                    ' show the unrounded estimates formatted to whole numbers.
                    dayTrips = CInt(qantasPredictedTripDayShiftCorrection + virginPredictedTripDayShiftCorrection)

                    If Not virginFixedAmount Then
                        dayFare = (qantasPredictedTripDayShiftCorrection * qantasTransferFare) + (virginPredictedTripDayShiftCorrection * virginTransferFare)
                    Else
                        dayFare = (qantasPredictedTripDayShiftCorrection * qantasTransferFare) + perDayVirginFare
                    End If

                    dateLine.SubItems.Add(dayTrips.ToString("#,##0"))
                    dateLine.SubItems.Add(dayFare.ToString("#,##0"))

                    dateLine.SubItems.Add(qantasPredictedTripDayShiftCorrection.ToString("#,##0"))
                    dateLine.SubItems.Add((qantasPredictedTripDayShiftCorrection * qantasTransferFare).ToString("#,##0"))

                    dateLine.SubItems.Add(virginPredictedTripDayShiftCorrection.ToString("#,##0"))

                    If Not virginFixedAmount Then
                        dateLine.SubItems.Add((virginPredictedTripDayShiftCorrection * virginTransferFare).ToString("#,##0"))
                    Else
                        dateLine.SubItems.Add(perDayVirginFare.ToString("#,##0"))
                    End If

                    totalTrips = totalTrips + dayTrips
                    totalFare = totalFare + dayFare

                    ' Trip totals are rounded at each step, so repeated fractional estimates can
                    ' drift from the displayed daily values; fare totals are not rounded until
                    ' they are stored in the form fields.
                    qantasTripTotal = CInt(qantasTripTotal + qantasPredictedTripDayShiftCorrection)
                    qantasFareTotal = qantasFareTotal + (qantasPredictedTripDayShiftCorrection * qantasTransferFare)

                    virginTripTotal = CInt(virginTripTotal + virginPredictedTripDayShiftCorrection)
                    virginFareTotal = virginFareTotal + (virginPredictedTripDayShiftCorrection * virginTransferFare)

                End If

            End If

            If dayText = "Saturday" Or dayText = "Sunday" Then
                dateLine.BackColor = Color.LemonChiffon
            Else

                For y = 0 To holidayCount - 1
                    If publicHolidays(y) = dateText Then
                        dateLine.BackColor = Color.Bisque
                        Exit For
                    End If
                Next
            End If

            currentDate = currentDate.AddDays(1)

        Next

        ' The whole fixed amount replaces the loop's trips-times-fare sum, and the grand total is
        ' recomputed from it.
        If virginFixedAmount Then

            virginFareTotal = virginTransferFare
            totalFare = qantasFareTotal + virginFareTotal

        End If

        ' The Total row's font shows whether any day in the month was estimated.
        dateLine = lvTransfers.Items.Add("Total")
        ' Make all text in the total line bold italic if any day was predicted
        If Not anyPredicted Then
            dateLine.Font = dayTextFont
        Else
            dateLine.Font = bothTextFont
        End If

        dateLine.BackColor = Color.Thistle
        dateLine.SubItems.Add("")
        dateLine.SubItems.Add(totalTrips.ToString("#,###,##0"))
        dateLine.SubItems.Add(totalFare.ToString("#,###,##0"))
        dateLine.SubItems.Add(qantasTripTotal.ToString("#,###,##0"))
        dateLine.SubItems.Add(qantasFareTotal.ToString("#,###,##0"))
        dateLine.SubItems.Add(virginTripTotal.ToString("#,###,##0"))
        dateLine.SubItems.Add(virginFareTotal.ToString("#,###,##0"))

        ' These month totals go to the same form fields that the other routines fill, so whichever
        ' routine ran last decides their values.
        totalQantasTrips = qantasTripTotal
        totalVirginTrips = virginTripTotal

        totalQantasFare = CInt(qantasFareTotal)
        totalVirginFare = CInt(virginFareTotal)

    End Sub

    ''' <summary>
    ''' Fills days that have no trips from either operator using per-operator averages of the
    ''' recorded days, with weekdays kept apart from weekends and public holidays. The first pass
    ''' classifies each day and sums trips only for days that have some; the second pass writes the
    ''' rows, showing real trips where present and the matching average otherwise.
    ''' </summary>
    Private Sub nttDailyAverage()

        Dim x As Integer
        Dim y As Integer

        Dim currentDate As Date = startDate

        Dim dayTextFont As New Font("Tahoma", 8, FontStyle.Bold, GraphicsUnit.Point)
        Dim tripsTextFont As New Font("Tahoma", 8, FontStyle.Italic, GraphicsUnit.Point)
        Dim bothTextFont As New Font("Tahoma", 8, FontStyle.Bold + FontStyle.Italic, GraphicsUnit.Point)

        Dim dayText As String = ""
        Dim dateText As String = ""

        Dim dateLine As ListViewItem = Nothing

        ' These start as sums over the recorded days and are overwritten in place with per-day
        ' averages after the first pass.
        Dim totalWeekdayTrips As Double = 0
        Dim totalWeekdayVirginTrips As Double = 0
        Dim totalWeekdayDays As Integer = 0

        Dim totalWeekendsAndHolidayTrips As Double = 0
        Dim totalWeekendsAndHolidayVirginTrips As Double = 0
        Dim totalWeekendsAndHolidayDays As Integer = 0

        ' Marks weekend or holiday days; it is reset for every day because it would otherwise
        ' carry over from the day before.
        Dim weekend As Boolean = False

        Dim perDayVirginFare As Double = virginTransferFare / daysInMonth

        ' Gather total data about trips

        currentDate = startDate

        Dim dayTrips As Integer
        Dim dayFare As Double

        For x = 0 To daysInMonth - 1

            dayText = currentDate.ToString("dddd")
            dateText = currentDate.ToString("dd/MM/yyyy")
            ' Cleared at the start of each day so that a Saturday does not leave the following
            ' Monday marked.
            weekend = False

            If dayText = "Saturday" Or dayText = "Sunday" Then
                weekend = True
            Else
                For y = 0 To holidayCount - 1
                    If publicHolidays(y) = dateText Then
                        weekend = True
                        Exit For
                    End If
                Next
            End If


            ' Only days with trips enter the averages, so empty days do not pull them down.
            If virginTrips(x) > 0 Or qantasTrips(x) > 0 Then
                If weekend Then
                    totalWeekendsAndHolidayTrips = totalWeekendsAndHolidayTrips + qantasTrips(x)
                    totalWeekendsAndHolidayVirginTrips = totalWeekendsAndHolidayVirginTrips + virginTrips(x)
                    totalWeekendsAndHolidayDays += 1
                Else
                    totalWeekdayTrips = totalWeekdayTrips + qantasTrips(x)
                    totalWeekdayVirginTrips = totalWeekdayVirginTrips + virginTrips(x)
                    totalWeekdayDays += 1
                End If
            End If

            currentDate = currentDate.AddDays(1)

        Next

        If totalWeekdayDays > 0 Then
            ' For example, 120 first-operator trips over 12 recorded weekdays give an average of
            ' 10 per weekday.
            totalWeekdayTrips = (totalWeekdayTrips / totalWeekdayDays)
            totalWeekdayVirginTrips = (totalWeekdayVirginTrips / totalWeekdayDays)
        End If

        If totalWeekendsAndHolidayDays > 0 Then
            totalWeekendsAndHolidayTrips = (totalWeekendsAndHolidayTrips / totalWeekendsAndHolidayDays)
            totalWeekendsAndHolidayVirginTrips = (totalWeekendsAndHolidayVirginTrips / totalWeekendsAndHolidayDays)
        End If

        ' When one class of day has no recorded days, it borrows the other class's averages; when
        ' neither has any, both stay 0 and every empty day is estimated at 0 trips.
        If totalWeekdayDays > 0 And totalWeekendsAndHolidayDays = 0 Then
            totalWeekendsAndHolidayTrips = totalWeekdayTrips
            totalWeekendsAndHolidayVirginTrips = totalWeekdayVirginTrips
        End If
        If totalWeekendsAndHolidayDays > 0 And totalWeekdayDays = 0 Then
            totalWeekdayTrips = totalWeekendsAndHolidayTrips
            totalWeekdayVirginTrips = totalWeekendsAndHolidayVirginTrips
        End If


        ' Return to for x to loop

        Dim totalTrips As Integer = 0
        Dim totalFare As Double = 0

        Dim qantasTripTotal As Integer = 0
        Dim qantasFareTotal As Double = 0
        Dim virginTripTotal As Integer = 0
        Dim virginFareTotal As Double = 0

        ' Day values and totals start from zero for the second pass, which writes the rows.
        dayTrips = 0
        dayFare = 0

        currentDate = startDate
        weekend = False

        For x = 0 To daysInMonth - 1

            dayText = currentDate.ToString("dddd")
            dateText = currentDate.ToString("dd/MM/yyyy")

            dateLine = lvTransfers.Items.Add(dayText)
            dateLine.SubItems.Add(dateText)

            ' Days with zero trips for both operators are estimated. The weekend and holiday test
            ' is repeated here because the first pass kept no per-day flag.
            If qantasTrips(x) = 0 And virginTrips(x) = 0 Then

                dateLine.ForeColor = Color.DarkGray
                dateLine.Font = tripsTextFont

                weekend = False

                If dayText = "Saturday" Or dayText = "Sunday" Then
                    weekend = True
                Else
                    For y = 0 To holidayCount - 1
                        If publicHolidays(y) = dateText Then
                            weekend = True
                            Exit For
                        End If
                    Next
                End If

                If weekend Then

                    ' The two averages are summed and then rounded, e.g. 10.5 + 4.25 = 14.75 gives
                    ' 15 trips for the day.
                    dayTrips = CInt(totalWeekendsAndHolidayTrips + totalWeekendsAndHolidayVirginTrips)

                    If Not virginFixedAmount Then
                        ' Averages are priced without rounding, so an estimated day's fare is
                        ' average trips times each operator's fare.
                        dayFare = (totalWeekendsAndHolidayTrips * qantasTransferFare) + (totalWeekendsAndHolidayVirginTrips * virginTransferFare)
                    Else
                        dayFare = (totalWeekendsAndHolidayTrips * qantasTransferFare) + perDayVirginFare
                    End If

                    dateLine.SubItems.Add(dayTrips.ToString("#,##0"))
                    dateLine.SubItems.Add(dayFare.ToString("#,##0"))

                    dateLine.SubItems.Add(totalWeekendsAndHolidayTrips.ToString("#,##0"))
                    dateLine.SubItems.Add((totalWeekendsAndHolidayTrips * qantasTransferFare).ToString("#,##0"))

                    dateLine.SubItems.Add(totalWeekendsAndHolidayVirginTrips.ToString("#,##0"))

                    If Not virginFixedAmount Then
                        dateLine.SubItems.Add((totalWeekendsAndHolidayVirginTrips * virginTransferFare).ToString("#,##0"))
                    Else
                        dateLine.SubItems.Add(perDayVirginFare.ToString("#,##0"))
                    End If


                    totalTrips = totalTrips + dayTrips
                    totalFare = totalFare + dayFare

                    ' Each addition is rounded to whole trips, so after several estimated days the
                    ' total can differ from the sum of the rounded daily columns.
                    qantasTripTotal = CInt(qantasTripTotal + totalWeekendsAndHolidayTrips)
                    qantasFareTotal = qantasFareTotal + (totalWeekendsAndHolidayTrips * qantasTransferFare)

                    virginTripTotal = CInt(virginTripTotal + totalWeekendsAndHolidayVirginTrips)
                    virginFareTotal = virginFareTotal + (totalWeekendsAndHolidayVirginTrips * virginTransferFare)

                Else

                    ' Weekdays use the weekday averages, which may be borrowed weekend averages
                    ' when no weekday had trips.
                    dayTrips = CInt(totalWeekdayTrips + totalWeekdayVirginTrips)

                    If Not virginFixedAmount Then
                        dayFare = (totalWeekdayTrips * qantasTransferFare) + (totalWeekdayVirginTrips * virginTransferFare)
                    Else
                        dayFare = (totalWeekdayTrips * qantasTransferFare) + perDayVirginFare
                    End If


                    dateLine.SubItems.Add(dayTrips.ToString("#,##0"))
                    dateLine.SubItems.Add(dayFare.ToString("#,##0"))

                    dateLine.SubItems.Add(totalWeekdayTrips.ToString("#,##0"))
                    dateLine.SubItems.Add((totalWeekdayTrips * qantasTransferFare).ToString("#,##0"))

                    dateLine.SubItems.Add(totalWeekdayVirginTrips.ToString("#,##0"))

                    If Not virginFixedAmount Then
                        dateLine.SubItems.Add((totalWeekdayVirginTrips * virginTransferFare).ToString("#,##0"))
                    Else
                        dateLine.SubItems.Add(perDayVirginFare.ToString("#,##0"))
                    End If

                    totalTrips = totalTrips + dayTrips
                    totalFare = totalFare + dayFare

                    qantasTripTotal = CInt(qantasTripTotal + totalWeekdayTrips)
                    qantasFareTotal = qantasFareTotal + (totalWeekdayTrips * qantasTransferFare)

                    virginTripTotal = CInt(virginTripTotal + totalWeekdayVirginTrips)
                    virginFareTotal = virginFareTotal + (totalWeekdayVirginTrips * virginTransferFare)

                End If

            Else

                ' Recorded days show their real trips, exactly as in the recorded-only listing.
                dayTrips = qantasTrips(x) + virginTrips(x)

                If Not virginFixedAmount Then
                    dayFare = (qantasTrips(x) * qantasTransferFare) + (virginTrips(x) * virginTransferFare)
                Else
                    dayFare = (qantasTrips(x) * qantasTransferFare) + perDayVirginFare
                End If

                dateLine.SubItems.Add(dayTrips.ToString("#,##0"))
                dateLine.SubItems.Add(dayFare.ToString("#,##0"))

                dateLine.SubItems.Add(qantasTrips(x).ToString("#,##0"))
                dateLine.SubItems.Add((qantasTrips(x) * qantasTransferFare).ToString("#,##0"))

                dateLine.SubItems.Add(virginTrips(x).ToString("#,##0"))

                If Not virginFixedAmount Then
                    dateLine.SubItems.Add((virginTrips(x) * virginTransferFare).ToString("#,##0"))
                Else
                    dateLine.SubItems.Add(perDayVirginFare.ToString("#,##0"))
                End If


                totalTrips = totalTrips + dayTrips
                totalFare = totalFare + dayFare

                qantasTripTotal = qantasTripTotal + qantasTrips(x)
                qantasFareTotal = qantasFareTotal + (qantasTrips(x) * qantasTransferFare)

                virginTripTotal = virginTripTotal + virginTrips(x)
                virginFareTotal = virginFareTotal + (virginTrips(x) * virginTransferFare)


            End If


            If dayText = "Saturday" Or dayText = "Sunday" Then
                dateLine.BackColor = Color.LemonChiffon
            Else

                For y = 0 To holidayCount - 1
                    If publicHolidays(y) = dateText Then
                        dateLine.BackColor = Color.Bisque
                        Exit For
                    End If
                Next
            End If

            currentDate = currentDate.AddDays(1)

        Next

        ' In fixed-amount mode the month total for the second operator is the fixed amount itself,
        ' not the accumulated trips times fare.
        If virginFixedAmount Then

            virginFareTotal = virginTransferFare
            totalFare = qantasFareTotal + virginFareTotal

        End If

        dateLine = lvTransfers.Items.Add("Total")

        ' The two counts together equal daysInMonth only when every day had recorded trips;
        ' otherwise some rows are averages and the Total row turns bold italic.
        If totalWeekdayDays + totalWeekendsAndHolidayDays = daysInMonth Then
            dateLine.Font = dayTextFont
        Else
            dateLine.Font = bothTextFont
        End If

        dateLine.BackColor = Color.Thistle
        dateLine.SubItems.Add("")
        dateLine.SubItems.Add(totalTrips.ToString("#,###,##0"))
        dateLine.SubItems.Add(totalFare.ToString("#,###,##0"))
        dateLine.SubItems.Add(qantasTripTotal.ToString("#,###,##0"))
        dateLine.SubItems.Add(qantasFareTotal.ToString("#,###,##0"))
        dateLine.SubItems.Add(virginTripTotal.ToString("#,###,##0"))
        dateLine.SubItems.Add(virginFareTotal.ToString("#,###,##0"))

        ' These fields receive totals that mix real trips with rounded averages whenever any day
        ' was estimated.
        totalQantasTrips = qantasTripTotal
        totalVirginTrips = virginTripTotal

        totalQantasFare = CInt(qantasFareTotal)
        totalVirginFare = CInt(virginFareTotal)

    End Sub

    ''' <summary>
    ''' Sets gcoTotal from gcoExpense. With the first prediction option selected, the expense is
    ''' prorated by the share of days that have nonzero walkupInBoundCBDTrips; with any other
    ''' selection the full expense is used.
    ''' </summary>
    Private Sub populateGoldCoastOffice()

        ' total will either be expense total divided by number of days or expense total
        ' depending upon the prediction selected

        If comPrediction.SelectedIndex = 0 Then

            Dim x As Integer = 0
            Dim totalGoldCoasttrips As Integer = 0

            ' adjust by the number of days where a trip occured
            For x = 0 To daysInMonth - 1

                ' Only days with nonzero inbound trips count, whatever their size.
                If walkupInBoundCBDTrips(x) <> 0 Then

                    totalGoldCoasttrips = totalGoldCoasttrips + 1

                End If

            Next

            ' For example, an expense of 3,000 in a 30-day month with 12 such days gives 3,000 /
            ' 30 × 12 = 1,200. With no such days the total is 0. The / operator divides in
            ' floating point, so the division is not truncated before the multiply.
            gcoTotal = gcoExpense / daysInMonth * totalGoldCoasttrips

        Else
            gcoTotal = gcoExpense
        End If

    End Sub


    ''' <summary>
    ''' Recomputes the monthly totals of every walkup, offline, sq and agent fare category by
    ''' summing each per-day array over the month.
    ''' </summary>
    Private Sub costActual()

        Dim x As Integer

        ' The totals are form fields, so they are zeroed first; without this a second call would
        ' add onto the previous sums.
        totalWalkupLimoFare = 0
        totalOfflineLimoFare = 0

        totalWalkupSmartPassFare = 0
        totalOfflineSmartPassFare = 0
        totalWalkupFunPassFare = 0
        totalOfflineFunPassFare = 0
        totalWalkupBrisPassFare = 0
        totalOfflineBrisPassFare = 0
        totalWalkupConxionFare = 0
        totalOfflineConxionFare = 0

        totalSQCBDFare = 0
        totalSQGCFare = 0
        totalSQSubFare = 0
        totalSQTransfersFare = 0
        totalSQACFare = 0

        totalAgentCBDFare = 0
        totalAgentGCFare = 0
        totalAgentSubFare = 0
        totalAgentTransfersFare = 0
        totalAgentACFare = 0

        ' Every array is read at indexes 0 to daysInMonth − 1, so each must hold at least that
        ' many entries.
        For x = 0 To daysInMonth - 1
            totalWalkupLimoFare = totalWalkupLimoFare + walkupLimoFare(x)
            totalOfflineLimoFare = totalOfflineLimoFare + offlineLimoFare(x)

            totalWalkupSmartPassFare = totalWalkupSmartPassFare + walkupSmartPassFare(x)
            totalOfflineSmartPassFare = totalOfflineSmartPassFare + offlineSmartPassFare(x)
            totalWalkupFunPassFare = totalWalkupFunPassFare + walkupFunPassFare(x)
            totalOfflineFunPassFare = totalOfflineFunPassFare + offlineFunPassFare(x)
            totalWalkupBrisPassFare = totalWalkupBrisPassFare + walkupBrisPassFare(x)
            totalOfflineBrisPassFare = totalOfflineBrisPassFare + offlineBrisPassFare(x)
            totalWalkupConxionFare = totalWalkupConxionFare + walkupConxionFare(x)
            totalOfflineConxionFare = totalOfflineConxionFare + offlineConxionFare(x)

            totalSQCBDFare = totalSQCBDFare + sqCBDFare(x)
            totalSQGCFare = totalSQGCFare + sqGCFare(x)
            totalSQSubFare = totalSQSubFare + sqSubFare(x)
            totalSQTransfersFare = totalSQTransfersFare + sqTransfersFare(x)
            totalSQACFare = totalSQACFare + sqACFare(x)

            totalAgentCBDFare = totalAgentCBDFare + agentCBDFare(x)
            totalAgentGCFare = totalAgentGCFare + agentGCFare(x)
            totalAgentSubFare = totalAgentSubFare + agentSubFare(x)
            totalAgentTransfersFare = totalAgentTransfersFare + agentTransfersFare(x)
            totalAgentACFare = totalAgentACFare + agentACFare(x)

        Next

    End Sub

End Class
