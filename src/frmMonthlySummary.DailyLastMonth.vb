' Fills the list views lvDailySales, lvTrips, lvOfflineSales and lvOfflineTrips with one row for
' each day of the month and a closing Total row, using per-day arrays kept on the form. A first
' pass averages every series over the days that hold actual data. Days without data then get
' forecast values built from those averages and that day's lastMonthFigures entry, placed within
' the span from lastMonthMinimum to lastMonthMaximum. A second pass writes the actual and forecast
' rows and colours weekends and publicHolidays dates. It also rebuilds the form's total fields, so
' after the call they hold actual plus forecast month totals.
Partial Public Class frmMonthlySummary
    Inherits Form

    ''' <summary>
    ''' Works in two passes over the days 0 to daysInMonth - 1, starting at startDate. The first
    ''' pass only accumulates, and it must finish before any row is written, because forecast rows
    ''' need averages taken over the whole month. The second pass adds rows to lists it never
    ''' clears, so each call appends a full month of rows after whatever the lists already hold. All
    ''' per-day arrays must have at least daysInMonth entries.
    ''' </summary>
    Private Sub dailyLastMonth()
        Dim day, holidayIndex, workdayCount As Integer
        Dim dateLoop As Date
        ' The italic font marks forecast rows. On the Total row, bold means every day had actual
        ' data and bold-italic means forecasts are mixed in.
        Dim fontBold As New Font("Tahoma", 8, FontStyle.Bold, GraphicsUnit.Point)
        Dim fontItalic As New Font("Tahoma", 8, FontStyle.Italic, GraphicsUnit.Point)
        Dim fontBoldItalic As New Font("Tahoma", 8, FontStyle.Bold + FontStyle.Italic, GraphicsUnit.Point)

        ' The daily values are recomputed for each row and are the first numeric column of that
        ' row. The workday totals collect those row sums across the month for the first numeric
        ' column of each list's Total row.
        Dim dailyTotal, dailyTripTotal, dailyOfflineTotal, dailyOfflineTripTotal As Double
        Dim workdayTotal As Double = 0
        Dim workdayTripTotal As Double = 0
        Dim workdayOfflineTotal As Double = 0
        Dim workdayOfflineTripTotal As Double = 0

        ' Despite its name, this ends up as the mean of the non-zero lastMonthFigures entries, not
        ' a count of days. It is the divisor in every scaling step below, and it is also used as
        ' the figure for any day whose lastMonthFigures entry is zero.
        Dim lastMonthWorkingDays As Double = 0
        Dim lastMonthWorkdayTotal As Double = 0

        Dim dayOfWeek, dateNumber As String
        Dim itmx, itmx1, itmx2, itmx3 As ListViewItem

        ' workdayFareCount counts days treated as actual (non-zero walkupInBoundCBDAFare) and
        ' divides the first-pass sums into averages. lastMonthFareCount counts non-zero
        ' lastMonthFigures entries for the mean above. The two counts are kept independently, so
        ' they can differ.
        Dim workdayFareCount, lastMonthFareCount As Integer
        workdayFareCount = 0
        lastMonthFareCount = 0

        ' These form-level totals are used twice. First they hold sums over actual days, which are
        ' used only to derive averages. After the second reset further down, they hold the month
        ' totals shown on the Total rows. Resetting here keeps a second call from adding onto the
        ' previous month's figures.
        totalWalkupInBoundCBDAFare = 0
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

        ' After the first pass these hold per-day averages over actual days only. Both the
        ' forecast baselines and the forecast slopes are derived from them.
        Dim workdayWalkupInBoundCBDAFare, workdayWalkupOutBoundCBDAFare, workdayWalkupInBoundGCAFare, workdayWalkupOutBoundGCAFare, workdayWalkupInBoundSubAFare, workdayWalkupOutBoundSubAFare, workdayWalkupWeeklyAFare, workdayWalkupTransfersAFare, workdayWalkupNominalFare, workdayWalkupTouristFare As Double
        Dim workdayWalkupInBoundCBDCBDTrips, workdayWalkupOutBoundCBDTrips, workdayWalkupInBoundGCTrips, workdayWalkupOutBoundGCTrips, workdayWalkupInBoundSubTrips, workdayWalkupOutBoundSubTrips, workdayWalkupWeeklyTrips, workdayWalkupTransfersTrips, workdayWalkupNominalTrips As Double
        Dim workdayWalkupACAFare, workdayOfflineACAFare, workdayWalkupACTrips, workdayOfflineACTrips As Double
        Dim workdayOfflineCBDAFare, workdayOfflineGCAFare, workdayOfflineSubAFare, workdayOfflineTransfersAFare As Double
        Dim workdayOfflineCBDTrips, workdayOfflineGCTrips, workdayOfflineSubTrips, workdayOfflineTransfersTrips As Double
        Dim workdayDomestic, workdayQantas, workdayVirgin, workdayInternational, workdayCounter, workdayJetStar As Double

        ' For each series, the Scaled value is (lastMonthMaximum - lastMonthMinimum) / mean of
        ' lastMonthFigures * series average, and the matching Total value is the average minus
        ' half of Scaled. Both stay zero when there are no actual days or the mean is not
        ' positive. In that case every forecast amount below comes out as zero.
        Dim workdayWalkupInBoundCBDAFareScaled, workdayWalkupOutBoundCBDAFareScaled, workdayWalkupInBoundGCAFareScaled, workdayWalkupOutBoundGCAFareScaled, workdayWalkupInBoundSubAFareScaled, workdayWalkupOutBoundSubAFareScaled, workdayWalkupWeeklyAFareScaled, workdayWalkupTransfersAFareScaled, workdayWalkupNominalFareScaled, workdayWalkupTouristFareScaled As Double
        Dim walkupInBoundCBDAFareTotal, walkupOutBoundCBDAFareTotal, walkupInBoundGCAFareTotal, walkupOutBoundGCAFareTotal, walkupInBoundSubAFareTotal, walkupOutBoundSubAFareTotal, walkupWeeklyAFareTotal, walkupTransfersAFareTotal, walkupNominalFareTotal, walkupTouristFareTotal As Double
        Dim workdayWalkupInBoundCBDCBDTripsScaled, workdayWalkupOutBoundCBDTripsScaled, workdayWalkupInBoundGCTripsScaled, workdayWalkupOutBoundGCTripsScaled, workdayWalkupInBoundSubTripsScaled, workdayWalkupOutBoundSubTripsScaled, workdayWalkupWeeklyTripsScaled, workdayWalkupTransfersTripsScaled, workdayWalkupNominalTripsScaled As Double
        Dim walkupInBoundCBDTripsTotal, walkupOutBoundCBDTripsTotal, walkupInBoundGCTripsTotal, walkupOutBoundGCTripsTotal, walkupInBoundSubTripsTotal, walkupOutBoundSubTripsTotal, walkupWeeklyTripsTotal, walkupTransfersTripsTotal, walkupNominalTripsTotal As Double
        Dim workdayWalkupACAFareScaled, workdayOfflineACAFareScaled, workdayWalkupACTripsScaled, workdayOfflineACTripsScaled As Double
        Dim walkupACAFareTotal, offlineACAFareTotal, walkupACTripsTotal, offlineACTripsTotal As Double
        Dim workdayOfflineCBDAFareScaled, workdayOfflineGCAFareScaled, workdayOfflineSubAFareScaled, workdayOfflineTransfersAFareScaled As Double
        Dim offlineCBDAFareTotal, offlineGCAFareTotal, offlineSubAFareTotal, offlineTransfersAFareTotal As Double
        Dim workdayOfflineCBDTripsScaled, workdayOfflineGCTripsScaled, workdayOfflineSubTripsScaled, workdayOfflineTransfersTripsScaled As Double
        Dim offlineCBDTripsTotal, offlineGCTripsTotal, offlineSubTripsTotal, offlineTransfersTripsTotal As Double
        Dim workdayDomesticScaled, workdayQantasScaled, workdayVirginScaled, workdayInternationalScaled, workdayCounterScaled, workdayJetStarScaled As Double
        Dim workdayDomesticTotal, workdayQantasTotal, workdayVirginTotal, workdayInternationalTotal, workdayCounterTotal, workdayJetStarTotal As Double
        Dim kidsTravelFreeTripsAverage, kidsTravelFreeTripsScaled, kidsTravelFreeTripsTotal As Double
        Dim scaleOfficeSales As Double
        workdayOfflineTripTotal = 0

        dateLoop = startDate

        ' First pass: reads the arrays and accumulates sums only. No rows are added here.
        For day = 0 To daysInMonth - 1
            ' Last month's figures are summed for every non-zero entry, whether or not the day has
            ' actual data in this month.
            If lastMonthFigures(day) <> 0 Then
                lastMonthFareCount += 1
                lastMonthWorkdayTotal += lastMonthFigures(day)
            End If
            ' A day counts as actual only when walkupInBoundCBDAFare is non-zero. Every other
            ' series for that day is then added even if it is zero. A day whose inbound CBD fare
            ' is zero is left out of all averages, whatever the other arrays hold. The second pass
            ' uses the same test, so the days averaged here are exactly the days later shown as
            ' actual.
            If walkupInBoundCBDAFare(day) <> 0 Then
                workdayFareCount += 1

                totalWalkupInBoundCBDAFare += walkupInBoundCBDAFare(day)
                totalWalkupOutBoundCBDAFare += walkupOutBoundCBDAFare(day)
                totalWalkupInBoundGCAFare += walkupInBoundGCAFare(day)
                totalWalkupOutBoundGCAFare += walkupOutBoundGCAFare(day)
                totalWalkupInBoundSubAFare += walkupInBoundSubAFare(day)
                totalWalkupOutBoundSubAFare += walkupOutBoundSubAFare(day)
                totalWalkupWeeklyAFare += walkupWeeklyAFare(day)
                totalWalkupTransfersAFare += walkupTransfersAFare(day)
                totalWalkupNominalFare += goCardNominalFare(day)
                totalWalkupTouristFare += walkupTouristFare(day)

                totalWalkupInBoundCBDTrips += walkupInBoundCBDTrips(day)
                totalWalkupOutBoundCBDTrips += walkupOutBoundCBDTrips(day)
                totalWalkupInBoundGCTrips += walkupInBoundGCTrips(day)
                totalWalkupOutBoundGCTrips += walkupOutBoundGCTrips(day)
                totalWalkupInBoundSubTrips += walkupInBoundSubTrips(day)
                totalWalkupOutBoundSubTrips += walkupOutBoundSubTrips(day)
                totalWalkupWeeklyTrips += walkupWeeklyTrips(day)
                totalWalkupTransfersTrips += walkupTransfersTrips(day)
                totalWalkupNominalTrips += goCardNominalTrips(day)
                totalWalkupACAFare += walkupACAFare(day)
                totalOfflineACAFare += offlineACAFare(day)
                totalWalkupACTrips += walkupACTrips(day)
                totalOfflineACTrips += offlineACTrips(day)

                totalOfflineCBDAFare += offlineCBDAFare(day)
                totalOfflineGCAFare += offlineGCAFare(day)
                totalOfflineSubAFare += offlineSubAFare(day)
                totalOfflineTransfersAFare += offlineTransfersAFare(day)
                totalOfflineCBDTrips += offlineCBDTrips(day)
                totalOfflineGCTrips += offlineGCTrips(day)
                totalOfflineSubTrips += offlineSubTrips(day)
                totalOfflineTransfersTrips += offlineTransfersTrips(day)

                totalDomestic += fareDomestic(day)
                totalQantas += fareQantas(day)
                totalVirgin += fareVirgin(day)
                totalInternational += fareInternational(day)
                totalCounter += fareCounter(day)
                totalJetStar += fareJetStar(day)
                totalKidsTravelFreeTrips += kidsTravelFreeTrips(day)
            End If
        Next

        ' last monthAverage
        lastMonthWorkingDays = 0
        ' The guard avoids dividing by zero when last month has no non-zero figures. The mean then
        ' stays 0, which later switches off all scaling.
        If lastMonthFareCount > 0 Then
            lastMonthWorkingDays = lastMonthWorkdayTotal / lastMonthFareCount
        End If

        ' scale to County's scale
        scaleOfficeSales = (lastMonthMaximum - lastMonthMinimum)


        ' With no actual day, no average is computed, every average, Scaled and Total value stays
        ' zero, and any forecast rows come out as zeros.
        If workdayFareCount > 0 Then

            ' average values - fare type
            workdayWalkupInBoundCBDAFare = totalWalkupInBoundCBDAFare / workdayFareCount
            ' Each series average is its sum over actual days divided by the number of actual
            ' days. For example, inbound CBD fares of 400, 500 and 600 on three actual days give
            ' 500.
            workdayWalkupOutBoundCBDAFare = totalWalkupOutBoundCBDAFare / workdayFareCount
            workdayWalkupInBoundGCAFare = totalWalkupInBoundGCAFare / workdayFareCount
            workdayWalkupOutBoundGCAFare = totalWalkupOutBoundGCAFare / workdayFareCount
            workdayWalkupInBoundSubAFare = totalWalkupInBoundSubAFare / workdayFareCount
            workdayWalkupOutBoundSubAFare = totalWalkupOutBoundSubAFare / workdayFareCount
            workdayWalkupWeeklyAFare = totalWalkupWeeklyAFare / workdayFareCount
            workdayWalkupTransfersAFare = totalWalkupTransfersAFare / workdayFareCount
            workdayWalkupNominalFare = totalWalkupNominalFare / workdayFareCount
            workdayWalkupTouristFare = totalWalkupTouristFare / workdayFareCount

            workdayWalkupInBoundCBDCBDTrips = totalWalkupInBoundCBDTrips / workdayFareCount
            workdayWalkupOutBoundCBDTrips = totalWalkupOutBoundCBDTrips / workdayFareCount
            workdayWalkupInBoundGCTrips = totalWalkupInBoundGCTrips / workdayFareCount
            workdayWalkupOutBoundGCTrips = totalWalkupOutBoundGCTrips / workdayFareCount
            workdayWalkupInBoundSubTrips = totalWalkupInBoundSubTrips / workdayFareCount
            workdayWalkupOutBoundSubTrips = totalWalkupOutBoundSubTrips / workdayFareCount
            workdayWalkupWeeklyTrips = totalWalkupWeeklyTrips / workdayFareCount
            workdayWalkupTransfersTrips = totalWalkupTransfersTrips / workdayFareCount
            workdayWalkupNominalTrips = totalWalkupNominalTrips / workdayFareCount
            workdayWalkupACAFare = totalWalkupACAFare / workdayFareCount
            workdayOfflineACAFare = totalOfflineACAFare / workdayFareCount
            workdayWalkupACTrips = totalWalkupACTrips / workdayFareCount
            workdayOfflineACTrips = totalOfflineACTrips / workdayFareCount

            workdayOfflineCBDAFare = totalOfflineCBDAFare / workdayFareCount
            workdayOfflineGCAFare = totalOfflineGCAFare / workdayFareCount
            workdayOfflineSubAFare = totalOfflineSubAFare / workdayFareCount
            workdayOfflineTransfersAFare = totalOfflineTransfersAFare / workdayFareCount
            workdayOfflineCBDTrips = totalOfflineCBDTrips / workdayFareCount
            workdayOfflineGCTrips = totalOfflineGCTrips / workdayFareCount
            workdayOfflineSubTrips = totalOfflineSubTrips / workdayFareCount
            workdayOfflineTransfersTrips = totalOfflineTransfersTrips / workdayFareCount

            workdayDomestic = totalDomestic / workdayFareCount
            workdayQantas = totalQantas / workdayFareCount
            workdayVirgin = totalVirgin / workdayFareCount
            workdayInternational = totalInternational / workdayFareCount
            workdayCounter = totalCounter / workdayFareCount
            workdayJetStar = totalJetStar / workdayFareCount

            kidsTravelFreeTripsAverage = totalKidsTravelFreeTrips / workdayFareCount

            ' scale last month values ready for workday average incrementation
            If lastMonthWorkingDays > 0 Then
                ' The scaled value is the slope of the forecast: how far a series moves as a day's
                ' figure runs from lastMonthMinimum to lastMonthMaximum. For example, with minimum
                ' 80, maximum 120 (span 40), mean 100 and series average 500, scaled = 40 / 100 *
                ' 500 = 200.
                workdayWalkupInBoundCBDAFareScaled = scaleOfficeSales / lastMonthWorkingDays * workdayWalkupInBoundCBDAFare
                workdayWalkupOutBoundCBDAFareScaled = scaleOfficeSales / lastMonthWorkingDays * workdayWalkupOutBoundCBDAFare
                workdayWalkupInBoundGCAFareScaled = scaleOfficeSales / lastMonthWorkingDays * workdayWalkupInBoundGCAFare
                workdayWalkupOutBoundGCAFareScaled = scaleOfficeSales / lastMonthWorkingDays * workdayWalkupOutBoundGCAFare
                workdayWalkupInBoundSubAFareScaled = scaleOfficeSales / lastMonthWorkingDays * workdayWalkupInBoundSubAFare
                workdayWalkupOutBoundSubAFareScaled = scaleOfficeSales / lastMonthWorkingDays * workdayWalkupOutBoundSubAFare
                workdayWalkupWeeklyAFareScaled = scaleOfficeSales / lastMonthWorkingDays * workdayWalkupWeeklyAFare
                workdayWalkupTransfersAFareScaled = scaleOfficeSales / lastMonthWorkingDays * workdayWalkupTransfersAFare
                workdayWalkupNominalFareScaled = scaleOfficeSales / lastMonthWorkingDays * workdayWalkupNominalFare
                workdayWalkupTouristFareScaled = scaleOfficeSales / lastMonthWorkingDays * workdayWalkupTouristFare

                ' Subtracting half the scaled value gives the forecast baseline at
                ' lastMonthMinimum. This makes a day sitting halfway through last month's span
                ' forecast exactly the series average. With average 500 and scaled 200, the
                ' baseline is 500 - 100 = 400, and halfway gives 400 + 50% of 200 = 500.
                walkupInBoundCBDAFareTotal = workdayWalkupInBoundCBDAFare - (workdayWalkupInBoundCBDAFareScaled / 2)
                walkupOutBoundCBDAFareTotal = workdayWalkupOutBoundCBDAFare - (workdayWalkupOutBoundCBDAFareScaled / 2)
                walkupInBoundGCAFareTotal = workdayWalkupInBoundGCAFare - (workdayWalkupInBoundGCAFareScaled / 2)
                walkupOutBoundGCAFareTotal = workdayWalkupOutBoundGCAFare - (workdayWalkupOutBoundGCAFareScaled / 2)
                walkupInBoundSubAFareTotal = workdayWalkupInBoundSubAFare - (workdayWalkupInBoundSubAFareScaled / 2)
                walkupOutBoundSubAFareTotal = workdayWalkupOutBoundSubAFare - (workdayWalkupOutBoundSubAFareScaled / 2)
                walkupWeeklyAFareTotal = workdayWalkupWeeklyAFare - (workdayWalkupWeeklyAFareScaled / 2)
                walkupTransfersAFareTotal = workdayWalkupTransfersAFare - (workdayWalkupTransfersAFareScaled / 2)
                walkupNominalFareTotal = workdayWalkupNominalFare - (workdayWalkupNominalFareScaled / 2)
                walkupTouristFareTotal = workdayWalkupTouristFare - (workdayWalkupTouristFareScaled / 2)


                ' Trip series use the same slope-and-baseline formula as the fare series, each
                ' from its own daily average.
                workdayWalkupInBoundCBDCBDTripsScaled = scaleOfficeSales / lastMonthWorkingDays * workdayWalkupInBoundCBDCBDTrips
                workdayWalkupOutBoundCBDTripsScaled = scaleOfficeSales / lastMonthWorkingDays * workdayWalkupOutBoundCBDTrips
                workdayWalkupInBoundGCTripsScaled = scaleOfficeSales / lastMonthWorkingDays * workdayWalkupInBoundGCTrips
                workdayWalkupOutBoundGCTripsScaled = scaleOfficeSales / lastMonthWorkingDays * workdayWalkupOutBoundGCTrips
                workdayWalkupInBoundSubTripsScaled = scaleOfficeSales / lastMonthWorkingDays * workdayWalkupInBoundSubTrips
                workdayWalkupOutBoundSubTripsScaled = scaleOfficeSales / lastMonthWorkingDays * workdayWalkupOutBoundSubTrips
                workdayWalkupWeeklyTripsScaled = scaleOfficeSales / lastMonthWorkingDays * workdayWalkupWeeklyTrips
                workdayWalkupTransfersTripsScaled = scaleOfficeSales / lastMonthWorkingDays * workdayWalkupTransfersTrips
                workdayWalkupNominalTripsScaled = scaleOfficeSales / lastMonthWorkingDays * workdayWalkupNominalTrips

                walkupInBoundCBDTripsTotal = workdayWalkupInBoundCBDCBDTrips - (workdayWalkupInBoundCBDCBDTripsScaled / 2)
                walkupOutBoundCBDTripsTotal = workdayWalkupOutBoundCBDTrips - (workdayWalkupOutBoundCBDTripsScaled / 2)
                walkupInBoundGCTripsTotal = workdayWalkupInBoundGCTrips - (workdayWalkupInBoundGCTripsScaled / 2)
                walkupOutBoundGCTripsTotal = workdayWalkupOutBoundGCTrips - (workdayWalkupOutBoundGCTripsScaled / 2)
                walkupInBoundSubTripsTotal = workdayWalkupInBoundSubTrips - (workdayWalkupInBoundSubTripsScaled / 2)
                walkupOutBoundSubTripsTotal = workdayWalkupOutBoundSubTrips - (workdayWalkupOutBoundSubTripsScaled / 2)
                walkupWeeklyTripsTotal = workdayWalkupWeeklyTrips - (workdayWalkupWeeklyTripsScaled / 2)
                walkupTransfersTripsTotal = workdayWalkupTransfersTrips - (workdayWalkupTransfersTripsScaled / 2)
                walkupNominalTripsTotal = workdayWalkupNominalTrips - (workdayWalkupNominalTripsScaled / 2)

                ' The AC fare and trip series, walk-up and offline, follow the same formula. Their
                ' forecasts feed the AC columns of all four lists.
                workdayWalkupACAFareScaled = scaleOfficeSales / lastMonthWorkingDays * workdayWalkupACAFare
                workdayOfflineACAFareScaled = scaleOfficeSales / lastMonthWorkingDays * workdayOfflineACAFare
                workdayWalkupACTripsScaled = scaleOfficeSales / lastMonthWorkingDays * workdayWalkupACTrips
                workdayOfflineACTripsScaled = scaleOfficeSales / lastMonthWorkingDays * workdayOfflineACTrips

                walkupACAFareTotal = workdayWalkupACAFare - (workdayWalkupACAFareScaled / 2)
                offlineACAFareTotal = workdayOfflineACAFare - (workdayOfflineACAFareScaled / 2)
                walkupACTripsTotal = workdayWalkupACTrips - (workdayWalkupACTripsScaled / 2)
                offlineACTripsTotal = workdayOfflineACTrips - (workdayOfflineACTripsScaled / 2)

                ' Offline fare and trip series get the same treatment, so the offline lists are
                ' forecast with the same figure-based percentage as the walk-up lists.
                workdayOfflineCBDAFareScaled = scaleOfficeSales / lastMonthWorkingDays * workdayOfflineCBDAFare
                workdayOfflineGCAFareScaled = scaleOfficeSales / lastMonthWorkingDays * workdayOfflineGCAFare
                workdayOfflineSubAFareScaled = scaleOfficeSales / lastMonthWorkingDays * workdayOfflineSubAFare
                workdayOfflineTransfersAFareScaled = scaleOfficeSales / lastMonthWorkingDays * workdayOfflineTransfersAFare
                offlineCBDAFareTotal = workdayOfflineCBDAFare - (workdayOfflineCBDAFareScaled / 2)
                offlineGCAFareTotal = workdayOfflineGCAFare - (workdayOfflineGCAFareScaled / 2)
                offlineSubAFareTotal = workdayOfflineSubAFare - (workdayOfflineSubAFareScaled / 2)
                offlineTransfersAFareTotal = workdayOfflineTransfersAFare - (workdayOfflineTransfersAFareScaled / 2)

                workdayOfflineCBDTripsScaled = scaleOfficeSales / lastMonthWorkingDays * workdayOfflineCBDTrips
                workdayOfflineGCTripsScaled = scaleOfficeSales / lastMonthWorkingDays * workdayOfflineGCTrips
                workdayOfflineSubTripsScaled = scaleOfficeSales / lastMonthWorkingDays * workdayOfflineSubTrips
                workdayOfflineTransfersTripsScaled = scaleOfficeSales / lastMonthWorkingDays * workdayOfflineTransfersTrips
                offlineCBDTripsTotal = workdayOfflineCBDTrips - (workdayOfflineCBDTripsScaled / 2)
                offlineGCTripsTotal = workdayOfflineGCTrips - (workdayOfflineGCTripsScaled / 2)
                offlineSubTripsTotal = workdayOfflineSubTrips - (workdayOfflineSubTripsScaled / 2)
                offlineTransfersTripsTotal = workdayOfflineTransfersTrips - (workdayOfflineTransfersTripsScaled / 2)

                ' fareDomestic and the other five fare arrays are scaled the same way. Their
                ' forecasts only feed the form-level totals and never appear in a list.
                workdayDomesticScaled = scaleOfficeSales / lastMonthWorkingDays * workdayDomestic
                workdayQantasScaled = scaleOfficeSales / lastMonthWorkingDays * workdayQantas
                workdayVirginScaled = scaleOfficeSales / lastMonthWorkingDays * workdayVirgin
                workdayInternationalScaled = scaleOfficeSales / lastMonthWorkingDays * workdayInternational
                workdayCounterScaled = scaleOfficeSales / lastMonthWorkingDays * workdayCounter
                workdayJetStarScaled = scaleOfficeSales / lastMonthWorkingDays * workdayJetStar
                workdayDomesticTotal = workdayDomestic - (workdayDomesticScaled / 2)
                workdayQantasTotal = workdayQantas - (workdayQantasScaled / 2)
                workdayVirginTotal = workdayVirgin - (workdayVirginScaled / 2)
                workdayInternationalTotal = workdayInternational - (workdayInternationalScaled / 2)
                workdayCounterTotal = workdayCounter - (workdayCounterScaled / 2)
                workdayJetStarTotal = workdayJetStar - (workdayJetStarScaled / 2)

                ' Kids-travel-free trips use the same formula and also feed only the form-level
                ' total.
                kidsTravelFreeTripsScaled = scaleOfficeSales / lastMonthWorkingDays * kidsTravelFreeTripsAverage
                kidsTravelFreeTripsTotal = kidsTravelFreeTripsAverage - (kidsTravelFreeTripsScaled / 2)
            End If
        End If

        ' The second reset makes the totals built in the next pass combine actual values with
        ' forecast values. These are what the Total rows show and what the fields hold after the
        ' call returns.
        totalWalkupInBoundCBDAFare = 0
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


        ' Second pass: adds one row per day to each of the four lists and fills it with either
        ' actual or forecast values.
        dateLoop = startDate

        For day = 0 To daysInMonth - 1
            ' Add records to the listviews for each day
            dayOfWeek = dateLoop.ToString("dddd")
            ' The date text is shown in the second column and is also the key matched against
            ' publicHolidays.
            dateNumber = dateLoop.ToString("dd/MM/yyyy")

            ' Each list gets a row for every day, holding the day name and the date. Further
            ' columns are added only when the day is actual or a forecast can be computed.
            itmx = lvDailySales.Items.Add(dayOfWeek)
            itmx.SubItems.Add(dateNumber)

            itmx1 = lvTrips.Items.Add(dayOfWeek)
            itmx1.SubItems.Add(dateNumber)

            itmx2 = lvOfflineSales.Items.Add(dayOfWeek)
            itmx2.SubItems.Add(dateNumber)

            itmx3 = lvOfflineTrips.Items.Add(dayOfWeek)
            itmx3.SubItems.Add(dateNumber)

            ' This test matches the first pass, so a day counted in the averages is always shown
            ' with its actual values.
            If walkupInBoundCBDAFare(day) <> 0 Then

                ' The row total adds eleven fare series, and the columns that follow appear in the
                ' same order. With two equal formats used here, each value is rounded to whole
                ' units with thousands separators.
                dailyTotal = walkupInBoundCBDAFare(day) + walkupOutBoundCBDAFare(day) + walkupInBoundGCAFare(day) + walkupOutBoundGCAFare(day) + walkupInBoundSubAFare(day) + walkupOutBoundSubAFare(day) + walkupWeeklyAFare(day) + walkupTransfersAFare(day) + walkupACAFare(day) + goCardNominalFare(day) + walkupTouristFare(day)
                itmx.SubItems.Add(dailyTotal.ToString("#,###,##0"))
                itmx.SubItems.Add(walkupInBoundCBDAFare(day).ToString("#,###,##0"))
                itmx.SubItems.Add(walkupOutBoundCBDAFare(day).ToString("#,###,##0"))
                itmx.SubItems.Add(walkupInBoundGCAFare(day).ToString("#,###,##0"))
                itmx.SubItems.Add(walkupOutBoundGCAFare(day).ToString("#,###,##0"))
                itmx.SubItems.Add(walkupInBoundSubAFare(day).ToString("#,###,##0"))
                itmx.SubItems.Add(walkupOutBoundSubAFare(day).ToString("#,###,##0"))
                itmx.SubItems.Add(walkupWeeklyAFare(day).ToString("#,###,##0"))
                itmx.SubItems.Add(walkupTransfersAFare(day).ToString("#,###,##0"))
                itmx.SubItems.Add(walkupACAFare(day).ToString("#,###,##0"))
                itmx.SubItems.Add(goCardNominalFare(day).ToString("#,###,##0"))
                itmx.SubItems.Add(walkupTouristFare(day).ToString("#,###,##0"))
                ' Actual row totals and their parts go into the same totals that forecast rows add
                ' to. This gives one set of month totals covering both kinds of day.
                workdayTotal += dailyTotal

                totalWalkupInBoundCBDAFare += walkupInBoundCBDAFare(day)
                totalWalkupOutBoundCBDAFare += walkupOutBoundCBDAFare(day)
                totalWalkupInBoundGCAFare += walkupInBoundGCAFare(day)
                totalWalkupOutBoundGCAFare += walkupOutBoundGCAFare(day)
                totalWalkupInBoundSubAFare += walkupInBoundSubAFare(day)
                totalWalkupOutBoundSubAFare += walkupOutBoundSubAFare(day)
                totalWalkupWeeklyAFare += walkupWeeklyAFare(day)
                totalWalkupTransfersAFare += walkupTransfersAFare(day)
                totalWalkupACAFare += walkupACAFare(day)
                totalWalkupNominalFare += goCardNominalFare(day)
                totalWalkupTouristFare += walkupTouristFare(day)

                ' The trips row total covers ten series. There is no tourist trips series, so
                ' lvTrips has one column fewer than lvDailySales.
                dailyTripTotal = walkupInBoundCBDTrips(day) + walkupOutBoundCBDTrips(day) + walkupInBoundGCTrips(day) + walkupOutBoundGCTrips(day) + walkupInBoundSubTrips(day) + walkupOutBoundSubTrips(day) + walkupWeeklyTrips(day) + walkupTransfersTrips(day) + walkupACTrips(day) + goCardNominalTrips(day)
                itmx1.SubItems.Add(dailyTripTotal.ToString("#,###,##0"))
                itmx1.SubItems.Add(walkupInBoundCBDTrips(day).ToString("#,###,##0"))
                itmx1.SubItems.Add(walkupOutBoundCBDTrips(day).ToString("#,###,##0"))
                itmx1.SubItems.Add(walkupInBoundGCTrips(day).ToString("#,###,##0"))
                itmx1.SubItems.Add(walkupOutBoundGCTrips(day).ToString("#,###,##0"))
                itmx1.SubItems.Add(walkupInBoundSubTrips(day).ToString("#,###,##0"))
                itmx1.SubItems.Add(walkupOutBoundSubTrips(day).ToString("#,###,##0"))
                itmx1.SubItems.Add(walkupWeeklyTrips(day).ToString("#,###,##0"))
                itmx1.SubItems.Add(walkupTransfersTrips(day).ToString("#,###,##0"))
                itmx1.SubItems.Add(walkupACTrips(day).ToString("#,###,##0"))
                itmx1.SubItems.Add(goCardNominalTrips(day).ToString("#,###,##0"))
                workdayTripTotal += dailyTripTotal
                totalWalkupInBoundCBDTrips += walkupInBoundCBDTrips(day)
                totalWalkupOutBoundCBDTrips += walkupOutBoundCBDTrips(day)
                totalWalkupInBoundGCTrips += walkupInBoundGCTrips(day)
                totalWalkupOutBoundGCTrips += walkupOutBoundGCTrips(day)
                totalWalkupInBoundSubTrips += walkupInBoundSubTrips(day)
                totalWalkupOutBoundSubTrips += walkupOutBoundSubTrips(day)
                totalWalkupWeeklyTrips += walkupWeeklyTrips(day)
                totalWalkupTransfersTrips += walkupTransfersTrips(day)
                totalWalkupACTrips += walkupACTrips(day)
                totalWalkupNominalTrips += goCardNominalTrips(day)

                ' Offline sales add five series, AC last, matching the order of the offline
                ' columns.
                dailyOfflineTotal = offlineCBDAFare(day) + offlineGCAFare(day) + offlineSubAFare(day) + offlineTransfersAFare(day) + offlineACAFare(day)
                itmx2.SubItems.Add(dailyOfflineTotal.ToString("#,###,##0"))
                itmx2.SubItems.Add(offlineCBDAFare(day).ToString("#,###,##0"))
                itmx2.SubItems.Add(offlineGCAFare(day).ToString("#,###,##0"))
                itmx2.SubItems.Add(offlineSubAFare(day).ToString("#,###,##0"))
                itmx2.SubItems.Add(offlineTransfersAFare(day).ToString("#,###,##0"))
                itmx2.SubItems.Add(offlineACAFare(day).ToString("#,###,##0"))
                workdayOfflineTotal += dailyOfflineTotal
                totalOfflineCBDAFare += offlineCBDAFare(day)
                totalOfflineGCAFare += offlineGCAFare(day)
                totalOfflineSubAFare += offlineSubAFare(day)
                totalOfflineTransfersAFare += offlineTransfersAFare(day)
                totalOfflineACAFare += offlineACAFare(day)

                dailyOfflineTripTotal = offlineCBDTrips(day) + offlineGCTrips(day) + offlineSubTrips(day) + offlineTransfersTrips(day) + offlineACTrips(day)
                itmx3.SubItems.Add(dailyOfflineTripTotal.ToString("#,###,##0"))
                itmx3.SubItems.Add(offlineCBDTrips(day).ToString("#,###,##0"))
                itmx3.SubItems.Add(offlineGCTrips(day).ToString("#,###,##0"))
                itmx3.SubItems.Add(offlineSubTrips(day).ToString("#,###,##0"))
                itmx3.SubItems.Add(offlineTransfersTrips(day).ToString("#,###,##0"))
                itmx3.SubItems.Add(offlineACTrips(day).ToString("#,###,##0"))
                workdayOfflineTripTotal += dailyOfflineTripTotal
                totalOfflineCBDTrips += offlineCBDTrips(day)
                totalOfflineGCTrips += offlineGCTrips(day)
                totalOfflineSubTrips += offlineSubTrips(day)
                totalOfflineTransfersTrips += offlineTransfersTrips(day)
                totalOfflineACTrips += offlineACTrips(day)

                ' These series are not shown in any list. They only build the form-level totals
                ' for actual days.
                totalDomestic += fareDomestic(day)
                totalQantas += fareQantas(day)
                totalVirgin += fareVirgin(day)
                totalInternational += fareInternational(day)
                totalCounter += fareCounter(day)
                totalJetStar += fareJetStar(day)
                totalKidsTravelFreeTrips += kidsTravelFreeTrips(day)
            Else
                ' *** No walkup sales but maybe there is a forecast ***
                itmx.ForeColor = Color.DarkGray
                ' A forecast row is drawn in dark grey italics in all four lists, so it stands
                ' apart from actual rows.
                itmx.Font = fontItalic
                itmx1.ForeColor = Color.DarkGray
                itmx1.Font = fontItalic
                itmx2.ForeColor = Color.DarkGray
                itmx2.Font = fontItalic
                itmx3.ForeColor = Color.DarkGray
                itmx3.Font = fontItalic

                Dim walkupInBoundCBDAFareAmount, walkupOutBoundCBDAFareAmount, walkupInBoundGCAFareAmount, walkupOutBoundGCAFareAmount, walkupInBoundSubAFareAmount, walkupOutBoundSubAFareAmount, walkupWeeklyAFareAmount, walkupTransfersAFareAmount As Double
                Dim walkupInBoundCBDTripsAmount, walkupOutBoundCBDTripsAmount, walkupInBoundGCTripsAmount, walkupOutBoundGCTripsAmount, walkupInBoundSubTripsAmount, walkupOutBoundSubTripsAmount, walkupWeeklyTripsAmount, walkupTransfersTripsAmount As Double
                Dim walkupACAFareAmount, offlineACAFareAmount, walkupACTripsAmount, offlineACTripsAmount As Double
                Dim offlineCBDAFareAmount, offlineGCAFareAmount, offlineSubAFareAmount, offlineTransfersAFareAmount As Double
                Dim offlineCBDTripsAmount, offlineGCTripsAmount, offlineSubTripsAmount, offlineTransfersTripsAmount As Double
                Dim walkupNominalFareAmount, walkupTouristFareAmount, domesticAmount, qantasAmount, virginAmount, internationalAmount, counterAmount, jetStarAmount As Double
                Dim walkupNominalTripsAmount, kidsTravelFreeTripsAmount As Double

                ' When last month's maximum is not above its minimum, there is no span to place
                ' the day in. The row keeps only its day name and date, and the day adds nothing
                ' to any total.
                If scaleOfficeSales > 0 Then
                    ' The percentage is where the day's figure sits in last month's span, using
                    ' the mean when the entry is zero. With minimum 80, maximum 120 and figure
                    ' 110, it is (110 - 80) / 40 * 100 = 75. A zero entry with mean 100 gives 50.
                    ' Figures outside the span give values below 0 or above 100, and the forecast
                    ' extends past the span.
                    Dim percentage As Double = ((If(lastMonthFigures(day) = 0, lastMonthWorkingDays, lastMonthFigures(day)) - lastMonthMinimum) / scaleOfficeSales * 100)


                    Dim percentageAdjustment As Double = 0

                    ' work out the adjusted dollar values based on percentage of scale

                    walkupInBoundCBDAFareAmount = walkupInBoundCBDAFareTotal + (percentage * workdayWalkupInBoundCBDAFareScaled / 100)
                    ' The amount is baseline + percentage% of scaled, which works out to average *
                    ' (1 + (figure - span midpoint) / mean). Continuing the example, 400 + 75 *
                    ' 200 / 100 = 550, the same as 500 * (1 + (110 - 100) / 100).
                    walkupOutBoundCBDAFareAmount = walkupOutBoundCBDAFareTotal + (percentage * workdayWalkupOutBoundCBDAFareScaled / 100)
                    walkupInBoundGCAFareAmount = walkupInBoundGCAFareTotal + (percentage * workdayWalkupInBoundGCAFareScaled / 100)
                    walkupOutBoundGCAFareAmount = walkupOutBoundGCAFareTotal + (percentage * workdayWalkupOutBoundGCAFareScaled / 100)
                    walkupInBoundSubAFareAmount = walkupInBoundSubAFareTotal + (percentage * workdayWalkupInBoundSubAFareScaled / 100)
                    walkupOutBoundSubAFareAmount = walkupOutBoundSubAFareTotal + (percentage * workdayWalkupOutBoundSubAFareScaled / 100)
                    walkupWeeklyAFareAmount = walkupWeeklyAFareTotal + (percentage * workdayWalkupWeeklyAFareScaled / 100)
                    walkupTransfersAFareAmount = walkupTransfersAFareTotal + (percentage * workdayWalkupTransfersAFareScaled / 100)
                    walkupACAFareAmount = walkupACAFareTotal + (percentage * workdayWalkupACAFareScaled / 100)
                    walkupNominalFareAmount = walkupNominalFareTotal + (percentage * workdayWalkupNominalFareScaled / 100)
                    walkupTouristFareAmount = walkupTouristFareTotal + (percentage * workdayWalkupTouristFareScaled / 100)

                    ' The forecast row total is the sum of the forecast parts, so it equals the
                    ' sum of the cells shown, apart from rounding.
                    dailyTotal = walkupInBoundCBDAFareAmount + walkupOutBoundCBDAFareAmount + walkupInBoundGCAFareAmount + walkupOutBoundGCAFareAmount + walkupInBoundSubAFareAmount + walkupOutBoundSubAFareAmount + walkupWeeklyAFareAmount + walkupTransfersAFareAmount + walkupACAFareAmount + walkupNominalFareAmount + walkupTouristFareAmount
                    itmx.SubItems.Add(dailyTotal.ToString("#,###,##0"))
                    itmx.SubItems.Add(walkupInBoundCBDAFareAmount.ToString("#,##0"))
                    itmx.SubItems.Add(walkupOutBoundCBDAFareAmount.ToString("#,##0"))
                    itmx.SubItems.Add(walkupInBoundGCAFareAmount.ToString("#,##0"))
                    itmx.SubItems.Add(walkupOutBoundGCAFareAmount.ToString("#,##0"))
                    itmx.SubItems.Add(walkupInBoundSubAFareAmount.ToString("#,##0"))
                    itmx.SubItems.Add(walkupOutBoundSubAFareAmount.ToString("#,##0"))
                    itmx.SubItems.Add(walkupWeeklyAFareAmount.ToString("#,##0"))
                    itmx.SubItems.Add(walkupTransfersAFareAmount.ToString("#,##0"))
                    itmx.SubItems.Add(walkupACAFareAmount.ToString("#,##0"))
                    itmx.SubItems.Add(walkupNominalFareAmount.ToString("#,##0"))
                    itmx.SubItems.Add(walkupTouristFareAmount.ToString("#,##0"))
                    ' Forecast values feed the same running totals as actual days, so the Total
                    ' row mixes both. The italic Total font signals this.
                    workdayTotal += dailyTotal
                    totalWalkupInBoundCBDAFare += walkupInBoundCBDAFareAmount
                    totalWalkupOutBoundCBDAFare += walkupOutBoundCBDAFareAmount
                    totalWalkupInBoundGCAFare += walkupInBoundGCAFareAmount
                    totalWalkupOutBoundGCAFare += walkupOutBoundGCAFareAmount
                    totalWalkupInBoundSubAFare += walkupInBoundSubAFareAmount
                    totalWalkupOutBoundSubAFare += walkupOutBoundSubAFareAmount
                    totalWalkupWeeklyAFare += walkupWeeklyAFareAmount
                    totalWalkupTransfersAFare += walkupTransfersAFareAmount
                    totalWalkupACAFare += walkupACAFareAmount
                    totalWalkupNominalFare += walkupNominalFareAmount
                    totalWalkupTouristFare += walkupTouristFareAmount


                    ' Trip forecasts use the same percentage as the fares, so every series on a
                    ' forecast day moves together with that day's figure.
                    walkupInBoundCBDTripsAmount = walkupInBoundCBDTripsTotal + (percentage * workdayWalkupInBoundCBDCBDTripsScaled / 100)
                    walkupOutBoundCBDTripsAmount = walkupOutBoundCBDTripsTotal + (percentage * workdayWalkupOutBoundCBDTripsScaled / 100)
                    walkupInBoundGCTripsAmount = walkupInBoundGCTripsTotal + (percentage * workdayWalkupInBoundGCTripsScaled / 100)
                    walkupOutBoundGCTripsAmount = walkupOutBoundGCTripsTotal + (percentage * workdayWalkupOutBoundGCTripsScaled / 100)
                    walkupInBoundSubTripsAmount = walkupInBoundSubTripsTotal + (percentage * workdayWalkupInBoundSubTripsScaled / 100)
                    walkupOutBoundSubTripsAmount = walkupOutBoundSubTripsTotal + (percentage * workdayWalkupOutBoundSubTripsScaled / 100)
                    walkupWeeklyTripsAmount = walkupWeeklyTripsTotal + (percentage * workdayWalkupWeeklyTripsScaled / 100)
                    walkupTransfersTripsAmount = walkupTransfersTripsTotal + (percentage * workdayWalkupTransfersTripsScaled / 100)
                    walkupACTripsAmount = walkupACTripsTotal + (percentage * workdayWalkupACTripsScaled / 100)
                    walkupNominalTripsAmount = walkupNominalTripsTotal + (percentage * workdayWalkupNominalTripsScaled / 100)


                    dailyTripTotal = walkupInBoundCBDTripsAmount + walkupOutBoundCBDTripsAmount + walkupInBoundGCTripsAmount + walkupOutBoundGCTripsAmount + walkupInBoundSubTripsAmount + walkupOutBoundSubTripsAmount + walkupWeeklyTripsAmount + walkupTransfersTripsAmount + walkupACTripsAmount + walkupNominalTripsAmount
                    itmx1.SubItems.Add(dailyTripTotal.ToString("#,###,##0"))
                    itmx1.SubItems.Add(walkupInBoundCBDTripsAmount.ToString("#,##0"))
                    itmx1.SubItems.Add(walkupOutBoundCBDTripsAmount.ToString("#,##0"))
                    itmx1.SubItems.Add(walkupInBoundGCTripsAmount.ToString("#,##0"))
                    itmx1.SubItems.Add(walkupOutBoundGCTripsAmount.ToString("#,##0"))
                    itmx1.SubItems.Add(walkupInBoundSubTripsAmount.ToString("#,##0"))
                    itmx1.SubItems.Add(walkupOutBoundSubTripsAmount.ToString("#,##0"))
                    itmx1.SubItems.Add(walkupWeeklyTripsAmount.ToString("#,##0"))
                    itmx1.SubItems.Add(walkupTransfersTripsAmount.ToString("#,##0"))
                    itmx1.SubItems.Add(walkupACTripsAmount.ToString("#,##0"))
                    itmx1.SubItems.Add(walkupNominalTripsAmount.ToString("#,##0"))
                    workdayTripTotal += dailyTripTotal
                    totalWalkupInBoundCBDTrips += walkupInBoundCBDTripsAmount
                    totalWalkupOutBoundCBDTrips += walkupOutBoundCBDTripsAmount
                    totalWalkupInBoundGCTrips += walkupInBoundGCTripsAmount
                    totalWalkupOutBoundGCTrips += walkupOutBoundGCTripsAmount
                    totalWalkupInBoundSubTrips += walkupInBoundSubTripsAmount
                    totalWalkupOutBoundSubTrips += walkupOutBoundSubTripsAmount
                    totalWalkupWeeklyTrips += walkupWeeklyTripsAmount
                    totalWalkupTransfersTrips += walkupTransfersTripsAmount
                    totalWalkupACTrips += walkupACTripsAmount
                    totalWalkupNominalTrips += walkupNominalTripsAmount


                    ' Offline fare forecasts come from the offline averages but use the same day
                    ' percentage as the walk-up forecasts.
                    offlineCBDAFareAmount = offlineCBDAFareTotal + (percentage * workdayOfflineCBDAFareScaled / 100)
                    offlineGCAFareAmount = offlineGCAFareTotal + (percentage * workdayOfflineGCAFareScaled / 100)
                    offlineSubAFareAmount = offlineSubAFareTotal + (percentage * workdayOfflineSubAFareScaled / 100)
                    offlineTransfersAFareAmount = offlineTransfersAFareTotal + (percentage * workdayOfflineTransfersAFareScaled / 100)

                    offlineACAFareAmount = offlineACAFareTotal + (percentage * workdayOfflineACAFareScaled / 100)

                    dailyOfflineTotal = offlineCBDAFareAmount + offlineGCAFareAmount + offlineSubAFareAmount + offlineTransfersAFareAmount + offlineACAFareAmount
                    itmx2.SubItems.Add(dailyOfflineTotal.ToString("#,###,##0"))
                    itmx2.SubItems.Add(offlineCBDAFareAmount.ToString("#,##0"))
                    itmx2.SubItems.Add(offlineGCAFareAmount.ToString("#,##0"))
                    itmx2.SubItems.Add(offlineSubAFareAmount.ToString("#,##0"))
                    itmx2.SubItems.Add(offlineTransfersAFareAmount.ToString("#,##0"))
                    itmx2.SubItems.Add(offlineACAFareAmount.ToString("#,##0"))
                    workdayOfflineTotal += dailyOfflineTotal
                    totalOfflineCBDAFare += offlineCBDAFareAmount
                    totalOfflineGCAFare += offlineGCAFareAmount
                    totalOfflineSubAFare += offlineSubAFareAmount
                    totalOfflineTransfersAFare += offlineTransfersAFareAmount
                    totalOfflineACAFare += offlineACAFareAmount

                    ' Offline trip forecasts follow the same pattern. Their sum is the first
                    ' numeric column of the lvOfflineTrips row.
                    offlineCBDTripsAmount = offlineCBDTripsTotal + (percentage * workdayOfflineCBDTripsScaled / 100)
                    offlineGCTripsAmount = offlineGCTripsTotal + (percentage * workdayOfflineGCTripsScaled / 100)
                    offlineSubTripsAmount = offlineSubTripsTotal + (percentage * workdayOfflineSubTripsScaled / 100)
                    offlineTransfersTripsAmount = offlineTransfersTripsTotal + (percentage * workdayOfflineTransfersTripsScaled / 100)
                    offlineACTripsAmount = offlineACTripsTotal + (percentage * workdayOfflineACTripsScaled / 100)

                    dailyOfflineTripTotal = offlineCBDTripsAmount + offlineGCTripsAmount + offlineSubTripsAmount + offlineTransfersTripsAmount + offlineACTripsAmount

                    itmx3.SubItems.Add(dailyOfflineTripTotal.ToString("#,###,##0"))
                    itmx3.SubItems.Add(offlineCBDTripsAmount.ToString("#,##0"))
                    itmx3.SubItems.Add(offlineGCTripsAmount.ToString("#,##0"))
                    itmx3.SubItems.Add(offlineSubTripsAmount.ToString("#,##0"))
                    itmx3.SubItems.Add(offlineTransfersTripsAmount.ToString("#,##0"))
                    itmx3.SubItems.Add(offlineACTripsAmount.ToString("#,##0"))
                    workdayOfflineTripTotal += dailyOfflineTripTotal
                    totalOfflineCBDTrips += offlineCBDTripsAmount
                    totalOfflineGCTrips += offlineGCTripsAmount
                    totalOfflineSubTrips += offlineSubTripsAmount
                    totalOfflineTransfersTrips += offlineTransfersTripsAmount
                    totalOfflineACTrips += offlineACTripsAmount


                    ' Domestic, Qantas, Virgin, international, counter and JetStar forecasts only
                    ' feed the class-level totals and are not shown in the lists.
                    domesticAmount = workdayDomesticTotal + (percentage * workdayDomesticScaled / 100)

                    qantasAmount = workdayQantasTotal + (percentage * workdayQantasScaled / 100)
                    virginAmount = workdayVirginTotal + (percentage * workdayVirginScaled / 100)
                    internationalAmount = workdayInternationalTotal + (percentage * workdayInternationalScaled / 100)
                    counterAmount = workdayCounterTotal + (percentage * workdayCounterScaled / 100)
                    jetStarAmount = workdayJetStarTotal + (percentage * workdayJetStarScaled / 100)

                    ' These forecasts are added to the same totals that collect actual values for
                    ' these series in the branch above.
                    totalDomestic += domesticAmount
                    totalQantas += qantasAmount
                    totalVirgin += virginAmount
                    totalInternational += internationalAmount
                    totalCounter += counterAmount
                    totalJetStar += jetStarAmount

                    ' The kids-travel-free forecast is added only to its form-level total. It is
                    ' never displayed here.
                    kidsTravelFreeTripsAmount = kidsTravelFreeTripsTotal + (percentage * kidsTravelFreeTripsScaled / 100)
                    totalKidsTravelFreeTrips += kidsTravelFreeTripsAmount

                End If
            End If


            ' Weekends are found by comparing the formatted day name, which comes from the current
            ' culture, with these English names. The weekend colour takes priority: a public
            ' holiday that falls on a weekend keeps the weekend colour, because the holiday search
            ' runs only in the Else branch.
            If dayOfWeek = "Saturday" Or dayOfWeek = "Sunday" Then
                itmx.BackColor = Color.LemonChiffon
                itmx1.BackColor = Color.LemonChiffon
                itmx2.BackColor = Color.LemonChiffon
                itmx3.BackColor = Color.LemonChiffon
            Else
                ' If a holiday, change color
                For holidayIndex = 0 To holidayCount - 1
                    ' Holidays match by exact string equality with the dd/MM/yyyy text of the
                    ' date, over the first holidayCount entries. The search stops at the first
                    ' match.
                    If publicHolidays(holidayIndex) = dateNumber Then
                        itmx.BackColor = Color.Bisque
                        itmx1.BackColor = Color.Bisque
                        itmx2.BackColor = Color.Bisque
                        itmx3.BackColor = Color.Bisque
                        Exit For
                    End If
                Next
            End If


            ' Moving forward one calendar day keeps dateLoop in step with the day index used for
            ' every array.
            dateLoop = dateLoop.AddDays(1)
        Next

        ' A Total row closes each list after the daily rows, which are already in place.
        itmx = lvDailySales.Items.Add("Total")
        itmx1 = lvTrips.Items.Add("Total")
        itmx2 = lvOfflineSales.Items.Add("Total")
        itmx3 = lvOfflineTrips.Items.Add("Total")

        ' Plain bold appears only when every day of the month was actual. Any forecast or blank
        ' day makes the Total rows bold-italic.
        If workdayFareCount = daysInMonth Then
            itmx.Font = fontBold
            itmx1.Font = fontBold
            itmx2.Font = fontBold
            itmx3.Font = fontBold
        Else
            itmx.Font = fontBoldItalic
            itmx1.Font = fontBoldItalic
            itmx2.Font = fontBoldItalic
            itmx3.Font = fontBoldItalic
        End If

        itmx.BackColor = Color.Thistle
        ' The empty cell sits under the date column, so the totals line up under the daily
        ' columns.
        itmx.SubItems.Add("")
        itmx.SubItems.Add(workdayTotal.ToString("#,###,##0"))
        itmx.SubItems.Add(totalWalkupInBoundCBDAFare.ToString("#,###,##0"))
        itmx.SubItems.Add(totalWalkupOutBoundCBDAFare.ToString("#,###,##0"))
        itmx.SubItems.Add(totalWalkupInBoundGCAFare.ToString("#,###,##0"))
        itmx.SubItems.Add(totalWalkupOutBoundGCAFare.ToString("#,###,##0"))
        itmx.SubItems.Add(totalWalkupInBoundSubAFare.ToString("#,###,##0"))
        itmx.SubItems.Add(totalWalkupOutBoundSubAFare.ToString("#,###,##0"))
        itmx.SubItems.Add(totalWalkupWeeklyAFare.ToString("#,###,##0"))
        itmx.SubItems.Add(totalWalkupTransfersAFare.ToString("#,###,##0"))
        ' AC comes before Nominal and Tourist here, matching the column order of the daily rows
        ' above.
        itmx.SubItems.Add(totalWalkupACAFare.ToString("#,###,##0"))
        itmx.SubItems.Add(totalWalkupNominalFare.ToString("#,###,##0"))
        itmx.SubItems.Add(totalWalkupTouristFare.ToString("#,###,##0"))

        itmx1.BackColor = Color.Thistle
        itmx1.SubItems.Add("")
        ' The trip Total row follows the lvTrips columns: row-total sum first, then the ten trip
        ' series in daily-row order.
        itmx1.SubItems.Add(workdayTripTotal.ToString("#,###,##0"))
        itmx1.SubItems.Add(totalWalkupInBoundCBDTrips.ToString("#,###,##0"))
        itmx1.SubItems.Add(totalWalkupOutBoundCBDTrips.ToString("#,###,##0"))
        itmx1.SubItems.Add(totalWalkupInBoundGCTrips.ToString("#,###,##0"))
        itmx1.SubItems.Add(totalWalkupOutBoundGCTrips.ToString("#,###,##0"))
        itmx1.SubItems.Add(totalWalkupInBoundSubTrips.ToString("#,###,##0"))
        itmx1.SubItems.Add(totalWalkupOutBoundSubTrips.ToString("#,###,##0"))
        itmx1.SubItems.Add(totalWalkupWeeklyTrips.ToString("#,###,##0"))
        itmx1.SubItems.Add(totalWalkupTransfersTrips.ToString("#,###,##0"))
        itmx1.SubItems.Add(totalWalkupACTrips.ToString("#,###,##0"))
        itmx1.SubItems.Add(totalWalkupNominalTrips.ToString("#,###,##0"))

        itmx2.BackColor = Color.Thistle
        itmx2.SubItems.Add("")
        ' The offline Total rows use the same layout: the blank date cell, the sum of the row
        ' totals, then the five series with AC last.
        itmx2.SubItems.Add(workdayOfflineTotal.ToString("#,###,##0"))
        itmx2.SubItems.Add(totalOfflineCBDAFare.ToString("#,###,##0"))
        itmx2.SubItems.Add(totalOfflineGCAFare.ToString("#,###,##0"))
        itmx2.SubItems.Add(totalOfflineSubAFare.ToString("#,###,##0"))
        itmx2.SubItems.Add(totalOfflineTransfersAFare.ToString("#,###,##0"))
        itmx2.SubItems.Add(totalOfflineACAFare.ToString("#,###,##0"))

        itmx3.BackColor = Color.Thistle
        itmx3.SubItems.Add("")
        itmx3.SubItems.Add(workdayOfflineTripTotal.ToString("#,###,##0"))
        itmx3.SubItems.Add(totalOfflineCBDTrips.ToString("#,###,##0"))
        itmx3.SubItems.Add(totalOfflineGCTrips.ToString("#,###,##0"))
        itmx3.SubItems.Add(totalOfflineSubTrips.ToString("#,###,##0"))
        itmx3.SubItems.Add(totalOfflineTransfersTrips.ToString("#,###,##0"))
        itmx3.SubItems.Add(totalOfflineACTrips.ToString("#,###,##0"))
    End Sub

End Class
