Partial Public Class frmMonthlySummary
    Inherits Form

    ''' <summary>
    ''' Fills the four month lists (walk-up sales, walk-up trips, offline sales, offline trips) with
    ''' one row per day from startDate, then a totals row. Days without actual walk-up data get an
    ''' estimate built from this month's averages and shaped by last year's figure for the same day
    ''' position. Every daily array and lastYearFigures must hold at least daysInMonth entries, with
    ''' index 0 being startDate. lastYearMaximum and lastYearMinimum must already be set. Rows are
    ''' only appended here and the lists are never cleared.
    ''' </summary>
    Private Sub dailyLastYear()
        ' counter2 walks the day indexes from 0 to daysInMonth - 1 in both passes over the month.
        ' counter3 walks publicHolidays from 0 to holidayCount - 1, but only in the weekday
        ' holiday search near the end of the day loop.
        Dim counter2 As Integer
        Dim counter3 As Integer
        Dim tempDate As Date = startDate
        ' All three fonts are Tahoma 8 point. Italic marks day rows that lack actual data. Bold
        ' marks a Total row built only from actual days. Bold italic marks a Total row that
        ' includes other days. Each font object is created once per call and shared by all rows
        ' that use it.
        Dim boldFont As New Font("Tahoma", 8, FontStyle.Bold, GraphicsUnit.Point)
        Dim italicFont As New Font("Tahoma", 8, FontStyle.Italic, GraphicsUnit.Point)
        Dim boldItalicFont As New Font("Tahoma", 8, FontStyle.Bold Or FontStyle.Italic, GraphicsUnit.Point)
        ' totalSales, totalTrips, totalOfflineSales and totalOfflineTrips hold only the total of
        ' the row being written and are overwritten on every row. The matching names ending in 2
        ' accumulate those row totals across the month and feed the Total rows.
        Dim totalSales As Double = 0
        Dim totalOfflineSales As Double = 0
        Dim totalTrips As Double = 0
        Dim totalOfflineTrips As Double = 0
        ' These month accumulators are locals with initializers, so they start at 0 on every call.
        ' The category totals are form fields, which is why they need the explicit resets below.
        Dim totalSales2 As Double = 0
        Dim totalOfflineSales2 As Double = 0
        Dim totalTrips2 As Double = 0
        Dim totalOfflineTrips2 As Double = 0
        ' This is the sum of last year's non-zero daily figures. Divided by totalDaysWithSales it
        ' gives averageOfData, the reference mean used by the spread factor and by the fallback
        ' for a zero day in the estimate branch.
        Dim totalLastYearSales As Double = 0
        ' tempDate2 holds the day name that is shown in the first column and tested for weekends.
        ' tempDate3 holds the formatted date that is shown in the second column and compared with
        ' each publicHolidays entry.
        Dim tempDate2 As String = ""
        Dim tempDate3 As String = ""
        ' Each of the four variables points at the row currently being built in its own list.
        ' After the day loop the same variables are reused for the four Total rows.
        Dim dailySalesItem As ListViewItem = Nothing
        Dim tripsItem As ListViewItem = Nothing
        Dim offlineSalesItem As ListViewItem = Nothing
        Dim offlineTripsItem As ListViewItem = Nothing
        ' This counts this month's days that pass the non-zero walkupInBoundCBDAFare test. It is
        ' the divisor for every category average. Compared with daysInMonth at the end, it also
        ' chooses the Total row font.
        Dim totalDaysOfData As Integer = 0
        ' This counts last year's non-zero days. It is separate from totalDaysOfData because last
        ' year's days with sales and this month's data days need not coincide, so the two means
        ' can rest on different day counts.
        Dim totalDaysWithSales As Integer = 0
        ' Despite its name, averageOfData is the mean of last year's non-zero figures, not of this
        ' month's data. It stays 0 when last year has no such day.
        Dim averageOfData As Double = 0

        ' The total fields are used twice. First they sum the days with data to build the
        ' averages. Then, after the second reset further down, they collect the totals row. They
        ' are zeroed here so values from a previous call do not leak into the averages.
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
        ' AC totals exist for both walk-up and offline. The walk-up pair later fills the AC
        ' columns of the sales and trips lists, and the offline pair fills the offline lists.
        totalWalkupACAFare = 0
        totalWalkupACTrips = 0
        totalOfflineACAFare = 0
        totalOfflineACTrips = 0
        ' The offline categories have no inbound or outbound split. They are only CBD, GC, Sub and
        ' transfers, with AC kept in the fields above.
        totalOfflineCBDAFare = 0
        totalOfflineGCAFare = 0
        totalOfflineSubAFare = 0
        totalOfflineTransfersAFare = 0
        totalOfflineCBDTrips = 0
        totalOfflineGCTrips = 0
        totalOfflineSubTrips = 0
        totalOfflineTransfersTrips = 0
        ' The domestic, airline, counter and kids totals are reset with the list categories. The
        ' first pass averages them the same way, even though none of them is shown in a list by
        ' this method.
        totalDomestic = 0
        totalQantas = 0
        totalVirgin = 0
        totalInternational = 0
        totalCounter = 0
        totalJetStar = 0
        totalKidsTravelFreeTrips = 0

        ' Average, scaled and adjusted values.
        Dim averageWalkupInBoundCBDAFare As Double = 0
        ' Each category has three values. The plain value is the mean over days with data. Temp is
        ' that mean times the last-year spread-to-mean factor. Adjusted is the mean less half of
        ' Temp, which is the estimate for a day matching last year's minimum. All three stay 0
        ' when no day has data or when last year had no sales.
        Dim averageWalkupOutBoundCBDAFare As Double = 0
        Dim averageWalkupInBoundGCAFare As Double = 0
        Dim averageWalkupOutBoundGCAFare As Double = 0
        Dim averageWalkupInBoundSubAFare As Double = 0
        Dim averageWalkupOutBoundSubAFare As Double = 0
        Dim averageWalkupWeeklyAFare As Double = 0
        Dim averageWalkupTransfersAFare As Double = 0
        Dim averageWalkupNominalFare As Double = 0
        Dim averageWalkupTouristFare As Double = 0
        Dim averageWalkupInBoundCBDAFareTemp As Double = 0
        Dim averageWalkupOutBoundCBDAFareTemp As Double = 0
        Dim averageWalkupInBoundGCAFareTemp As Double = 0
        Dim averageWalkupOutBoundGCAFareTemp As Double = 0
        Dim averageWalkupInBoundSubAFareTemp As Double = 0
        Dim averageWalkupOutBoundSubAFareTemp As Double = 0
        Dim averageWalkupWeeklyAFareTemp As Double = 0
        Dim averageWalkupTransfersAFareTemp As Double = 0
        Dim averageWalkupNominalFareTemp As Double = 0
        Dim averageWalkupTouristFareTemp As Double = 0
        Dim averageWalkupInBoundCBDAFareAdjusted As Double = 0
        Dim averageWalkupOutBoundCBDAFareAdjusted As Double = 0
        Dim averageWalkupInBoundGCAFareAdjusted As Double = 0
        Dim averageWalkupOutBoundGCAFareAdjusted As Double = 0
        Dim averageWalkupInBoundSubAFareAdjusted As Double = 0
        Dim averageWalkupOutBoundSubAFareAdjusted As Double = 0
        Dim averageWalkupWeeklyAFareAdjusted As Double = 0
        Dim averageWalkupTransfersAFareAdjusted As Double = 0
        Dim averageWalkupNominalFareAdjusted As Double = 0
        Dim averageWalkupTouristFareAdjusted As Double = 0
        ' The trip categories mirror the fare ones, except that there is no tourist trips value.
        ' The walk-up trips set therefore has nine categories against ten for fares, and the trips
        ' list has one column fewer.
        Dim averageWalkupInBoundCBDTrips As Double = 0
        Dim averageWalkupOutBoundCBDTrips As Double = 0
        Dim averageWalkupInBoundGCTrips As Double = 0
        Dim averageWalkupOutBoundGCTrips As Double = 0
        Dim averageWalkupInBoundSubTrips As Double = 0
        Dim averageWalkupOutBoundSubTrips As Double = 0
        Dim averageWalkupWeeklyTrips As Double = 0
        Dim averageWalkupTransfersTrips As Double = 0
        Dim averageWalkupNominalTrips As Double = 0
        Dim averageWalkupInBoundCBDTripsTemp As Double = 0
        Dim averageWalkupOutBoundCBDTripsTemp As Double = 0
        Dim averageWalkupInBoundGCTripsTemp As Double = 0
        Dim averageWalkupOutBoundGCTripsTemp As Double = 0
        Dim averageWalkupInBoundSubTripsTemp As Double = 0
        Dim averageWalkupOutBoundSubTripsTemp As Double = 0
        Dim averageWalkupWeeklyTripsTemp As Double = 0
        Dim averageWalkupTransfersTripsTemp As Double = 0
        Dim averageWalkupNominalTripsTemp As Double = 0
        Dim averageWalkupInBoundCBDTripsAdjusted As Double = 0
        Dim averageWalkupOutBoundCBDTripsAdjusted As Double = 0
        Dim averageWalkupInBoundGCTripsAdjusted As Double = 0
        Dim averageWalkupOutBoundGCTripsAdjusted As Double = 0
        Dim averageWalkupInBoundSubTripsAdjusted As Double = 0
        Dim averageWalkupOutBoundSubTripsAdjusted As Double = 0
        Dim averageWalkupWeeklyTripsAdjusted As Double = 0
        Dim averageWalkupTransfersTripsAdjusted As Double = 0
        Dim averageWalkupNominalTripsAdjusted As Double = 0
        ' The AC averages sit apart from the walk-up and offline groups, but they go through the
        ' same Temp and Adjusted steps and the same day test.
        Dim averageWalkupACAFare As Double = 0
        Dim averageWalkupACTrips As Double = 0
        Dim averageOfflineACAFare As Double = 0
        Dim averageOfflineACTrips As Double = 0
        Dim averageWalkupACAFareTemp As Double = 0
        Dim averageWalkupACTripsTemp As Double = 0
        Dim averageOfflineACAFareTemp As Double = 0
        Dim averageOfflineACTripsTemp As Double = 0
        Dim averageWalkupACAFareAdjusted As Double = 0
        Dim averageWalkupACTripsAdjusted As Double = 0
        Dim averageOfflineACAFareAdjusted As Double = 0
        Dim averageOfflineACTripsAdjusted As Double = 0
        ' There are four offline fare averages and four offline trip averages, one per offline
        ' category. With the offline AC values above, they give the five value columns of each
        ' offline list.
        Dim averageOfflineCBDAFare As Double = 0
        Dim averageOfflineGCAFare As Double = 0
        Dim averageOfflineSubAFare As Double = 0
        Dim averageOfflineTransfersAFare As Double = 0
        Dim averageOfflineCBDAFareTemp As Double = 0
        Dim averageOfflineGCAFareTemp As Double = 0
        Dim averageOfflineSubAFareTemp As Double = 0
        Dim averageOfflineTransfersAFareTemp As Double = 0
        Dim averageOfflineCBDAFareAdjusted As Double = 0
        Dim averageOfflineGCAFareAdjusted As Double = 0
        Dim averageOfflineSubAFareAdjusted As Double = 0
        Dim averageOfflineTransfersAFareAdjusted As Double = 0
        Dim averageOfflineCBDTrips As Double = 0
        Dim averageOfflineGCTrips As Double = 0
        Dim averageOfflineSubTrips As Double = 0
        Dim averageOfflineTransfersTrips As Double = 0
        Dim averageOfflineCBDTripsTemp As Double = 0
        Dim averageOfflineGCTripsTemp As Double = 0
        Dim averageOfflineSubTripsTemp As Double = 0
        Dim averageOfflineTransfersTripsTemp As Double = 0
        Dim averageOfflineCBDTripsAdjusted As Double = 0
        Dim averageOfflineGCTripsAdjusted As Double = 0
        Dim averageOfflineSubTripsAdjusted As Double = 0
        Dim averageOfflineTransfersTripsAdjusted As Double = 0
        ' The domestic, airline and counter averages, and the kids trip average after them, are
        ' estimated like the rest. They only build the total fields and never reach a list here.
        Dim averageDomestic As Double = 0
        Dim averageQantas As Double = 0
        Dim averageVirgin As Double = 0
        Dim averageInternational As Double = 0
        Dim averageCounter As Double = 0
        Dim averageJetStar As Double = 0
        Dim averageDomesticTemp As Double = 0
        Dim averageQantasTemp As Double = 0
        Dim averageVirginTemp As Double = 0
        Dim averageInternationalTemp As Double = 0
        Dim averageCounterTemp As Double = 0
        Dim averageJetStarTemp As Double = 0
        Dim averageDomesticAdjusted As Double = 0
        Dim averageQantasAdjusted As Double = 0
        Dim averageVirginAdjusted As Double = 0
        Dim averageInternationalAdjusted As Double = 0
        Dim averageCounterAdjusted As Double = 0
        Dim averageJetStarAdjusted As Double = 0
        Dim averageKidsTravelFree As Double = 0
        Dim averageKidsTravelFreeTemp As Double = 0
        Dim averageKidsTravelFreeAdjusted As Double = 0

        tempDate = startDate
        ' Calculate the days with sales last year.
        ' Keep a tally of total sales value.
        For counter2 = 0 To daysInMonth - 1
            ' Zero days from last year are left out of both the count and the sum, so they do not
            ' pull averageOfData down. Example: figures 0, 900 and 1,100 give 2 days and an
            ' average of 1,000.
            If lastYearFigures(counter2) <> 0 Then
                ' Example: with last-year figures of 0, 900 and 1,100, only the second and third
                ' days reach this line, so totalDaysWithSales ends at 2.
                totalDaysWithSales += 1
                totalLastYearSales += lastYearFigures(counter2)
            End If
            ' A day counts as having data only when its walkupInBoundCBDAFare is non-zero. Every
            ' other category for that day is summed or skipped on this one test alone.
            If walkupInBoundCBDAFare(counter2) <> 0 Then

                ' This is the only place totalDaysOfData is incremented. The second pass repeats
                ' the same test, so the number of day rows shown without grey italic equals this
                ' count.
                totalDaysOfData += 1
                totalWalkupInBoundCBDAFare += walkupInBoundCBDAFare(counter2)
                totalWalkupOutBoundCBDAFare += walkupOutBoundCBDAFare(counter2)
                totalWalkupInBoundGCAFare += walkupInBoundGCAFare(counter2)
                totalWalkupOutBoundGCAFare += walkupOutBoundGCAFare(counter2)
                totalWalkupInBoundSubAFare += walkupInBoundSubAFare(counter2)
                totalWalkupOutBoundSubAFare += walkupOutBoundSubAFare(counter2)
                totalWalkupWeeklyAFare += walkupWeeklyAFare(counter2)
                totalWalkupTransfersAFare += walkupTransfersAFare(counter2)
                ' The nominal category is read from goCardNominalFare here, and from
                ' goCardNominalTrips for trips below. It accumulates into the walk-up nominal
                ' totals and later shows in the walk-up lists.
                totalWalkupNominalFare += goCardNominalFare(counter2)
                totalWalkupTouristFare += walkupTouristFare(counter2)
                totalWalkupInBoundCBDTrips += walkupInBoundCBDTrips(counter2)
                totalWalkupOutBoundCBDTrips += walkupOutBoundCBDTrips(counter2)
                totalWalkupInBoundGCTrips += walkupInBoundGCTrips(counter2)
                totalWalkupOutBoundGCTrips += walkupOutBoundGCTrips(counter2)
                totalWalkupInBoundSubTrips += walkupInBoundSubTrips(counter2)
                totalWalkupOutBoundSubTrips += walkupOutBoundSubTrips(counter2)
                totalWalkupWeeklyTrips += walkupWeeklyTrips(counter2)
                totalWalkupTransfersTrips += walkupTransfersTrips(counter2)
                totalWalkupNominalTrips += goCardNominalTrips(counter2)
                ' Both AC arrays, walk-up and offline, are summed under the walk-up inbound CBD
                ' test. An offline value on a day whose walkupInBoundCBDAFare is 0 is therefore
                ' left out of the averages.
                totalWalkupACAFare += walkupACAFare(counter2)
                totalOfflineACAFare += offlineACAFare(counter2)
                totalWalkupACTrips += walkupACTrips(counter2)
                totalOfflineACTrips += offlineACTrips(counter2)
                totalOfflineCBDAFare += offlineCBDAFare(counter2)
                totalOfflineGCAFare += offlineGCAFare(counter2)
                totalOfflineSubAFare += offlineSubAFare(counter2)
                totalOfflineTransfersAFare += offlineTransfersAFare(counter2)
                totalOfflineCBDTrips += offlineCBDTrips(counter2)
                totalOfflineGCTrips += offlineGCTrips(counter2)
                totalOfflineSubTrips += offlineSubTrips(counter2)
                totalOfflineTransfersTrips += offlineTransfersTrips(counter2)
                ' The domestic, airline and counter figures follow the same data-day test. Amounts
                ' on days that fail it are excluded from their averages.
                totalDomestic += fareDomestic(counter2)
                totalQantas += fareQantas(counter2)
                totalVirgin += fareVirgin(counter2)
                totalInternational += fareInternational(counter2)
                totalCounter += fareCounter(counter2)
                totalJetStar += fareJetStar(counter2)
                ' Zero values on data days still count in the divisor. Example: three data days
                ' with kids trips of 10, 0 and 20 average 10, not 15.
                totalKidsTravelFreeTrips += kidsTravelFreeTrips(counter2)

            End If
        Next

        ' Determine Average Sales for the month.
        averageOfData = 0
        ' This guards the division. With no non-zero last-year day, 0 / 0 on Doubles would give
        ' NaN instead of the 0 the later checks rely on.
        If totalDaysWithSales > 0 Then
            ' averageOfData stays 0 when last year has no non-zero day. The scaling block below is
            ' then skipped, and every Temp and Adjusted value remains 0.
            averageOfData = totalLastYearSales / totalDaysWithSales
        End If

        ' Calculate the difference between the highest and lowest values.
        Dim lastYearMaxMin As Double = lastYearMaximum - lastYearMinimum

        ' Calculate average values.
        If totalDaysOfData > 0 Then

            ' The divisor is the number of days with data, not daysInMonth, so these are per-day
            ' rates over the observed days only.
            averageWalkupInBoundCBDAFare = totalWalkupInBoundCBDAFare / totalDaysOfData
            ' Example: outbound CBD values of 300 and 500 on the two data days give 400, whatever
            ' the length of the month. An outbound value recorded on a day whose inbound CBD value
            ' is 0 never reaches this sum.
            averageWalkupOutBoundCBDAFare = totalWalkupOutBoundCBDAFare / totalDaysOfData
            averageWalkupInBoundGCAFare = totalWalkupInBoundGCAFare / totalDaysOfData
            averageWalkupOutBoundGCAFare = totalWalkupOutBoundGCAFare / totalDaysOfData
            averageWalkupInBoundSubAFare = totalWalkupInBoundSubAFare / totalDaysOfData
            averageWalkupOutBoundSubAFare = totalWalkupOutBoundSubAFare / totalDaysOfData
            averageWalkupWeeklyAFare = totalWalkupWeeklyAFare / totalDaysOfData
            averageWalkupTransfersAFare = totalWalkupTransfersAFare / totalDaysOfData
            averageWalkupNominalFare = totalWalkupNominalFare / totalDaysOfData
            averageWalkupTouristFare = totalWalkupTouristFare / totalDaysOfData
            averageWalkupInBoundCBDTrips = totalWalkupInBoundCBDTrips / totalDaysOfData
            averageWalkupOutBoundCBDTrips = totalWalkupOutBoundCBDTrips / totalDaysOfData
            averageWalkupInBoundGCTrips = totalWalkupInBoundGCTrips / totalDaysOfData
            averageWalkupOutBoundGCTrips = totalWalkupOutBoundGCTrips / totalDaysOfData
            averageWalkupInBoundSubTrips = totalWalkupInBoundSubTrips / totalDaysOfData
            averageWalkupOutBoundSubTrips = totalWalkupOutBoundSubTrips / totalDaysOfData
            averageWalkupWeeklyTrips = totalWalkupWeeklyTrips / totalDaysOfData
            averageWalkupTransfersTrips = totalWalkupTransfersTrips / totalDaysOfData
            averageWalkupNominalTrips = totalWalkupNominalTrips / totalDaysOfData
            ' Walk-up and offline AC share the same divisor, the number of walk-up data days, even
            ' though the offline values come from a different array.
            averageWalkupACAFare = totalWalkupACAFare / totalDaysOfData
            averageOfflineACAFare = totalOfflineACAFare / totalDaysOfData
            averageWalkupACTrips = totalWalkupACTrips / totalDaysOfData
            averageOfflineACTrips = totalOfflineACTrips / totalDaysOfData
            averageOfflineCBDAFare = totalOfflineCBDAFare / totalDaysOfData
            averageOfflineGCAFare = totalOfflineGCAFare / totalDaysOfData
            averageOfflineSubAFare = totalOfflineSubAFare / totalDaysOfData
            averageOfflineTransfersAFare = totalOfflineTransfersAFare / totalDaysOfData
            averageOfflineCBDTrips = totalOfflineCBDTrips / totalDaysOfData
            averageOfflineGCTrips = totalOfflineGCTrips / totalDaysOfData
            averageOfflineSubTrips = totalOfflineSubTrips / totalDaysOfData
            averageOfflineTransfersTrips = totalOfflineTransfersTrips / totalDaysOfData
            averageDomestic = totalDomestic / totalDaysOfData
            averageQantas = totalQantas / totalDaysOfData
            averageVirgin = totalVirgin / totalDaysOfData
            averageInternational = totalInternational / totalDaysOfData
            averageCounter = totalCounter / totalDaysOfData
            averageJetStar = totalJetStar / totalDaysOfData
            ' The kids trip average uses the same divisor. Its estimate only feeds
            ' totalKidsTravelFreeTrips, never a list column.
            averageKidsTravelFree = totalKidsTravelFreeTrips / totalDaysOfData

            ' Temp is (lastYearMaximum - lastYearMinimum) / averageOfData times the category
            ' average, so every category gets the same relative spread. Example: a max of 12,000,
            ' a min of 8,000 and an averageOfData of 10,000 give a factor of 0.4. A category
            ' average of 500 then gives a Temp of 200 and an Adjusted of 400. Estimates therefore
            ' run from average - Temp/2 on last year's minimum day to average + Temp/2 on its
            ' maximum day.
            If averageOfData > 0 Then
                ' The factor lastYearMaxMin / averageOfData depends only on last year's figures,
                ' so it is the same for every category. Changing averageOfData, lastYearMaximum or
                ' lastYearMinimum moves all estimates together. If lastYearMaximum is below
                ' lastYearMinimum the factor is negative, but the estimate branch later runs only
                ' when lastYearMaxMin is above 0.
                averageWalkupInBoundCBDAFareTemp = lastYearMaxMin / averageOfData * averageWalkupInBoundCBDAFare
                averageWalkupOutBoundCBDAFareTemp = lastYearMaxMin / averageOfData * averageWalkupOutBoundCBDAFare
                averageWalkupInBoundGCAFareTemp = lastYearMaxMin / averageOfData * averageWalkupInBoundGCAFare
                averageWalkupOutBoundGCAFareTemp = lastYearMaxMin / averageOfData * averageWalkupOutBoundGCAFare
                averageWalkupInBoundSubAFareTemp = lastYearMaxMin / averageOfData * averageWalkupInBoundSubAFare
                averageWalkupOutBoundSubAFareTemp = lastYearMaxMin / averageOfData * averageWalkupOutBoundSubAFare
                averageWalkupWeeklyAFareTemp = lastYearMaxMin / averageOfData * averageWalkupWeeklyAFare
                averageWalkupTransfersAFareTemp = lastYearMaxMin / averageOfData * averageWalkupTransfersAFare
                averageWalkupNominalFareTemp = lastYearMaxMin / averageOfData * averageWalkupNominalFare
                averageWalkupTouristFareTemp = lastYearMaxMin / averageOfData * averageWalkupTouristFare

                ' Adjusted equals average × (1 − factor / 2). It therefore stays at or above 0
                ' only while the factor is at most 2, that is, while last year's spread is no more
                ' than twice last year's mean.
                averageWalkupInBoundCBDAFareAdjusted = averageWalkupInBoundCBDAFare - (averageWalkupInBoundCBDAFareTemp / 2)
                averageWalkupOutBoundCBDAFareAdjusted = averageWalkupOutBoundCBDAFare - (averageWalkupOutBoundCBDAFareTemp / 2)
                averageWalkupInBoundGCAFareAdjusted = averageWalkupInBoundGCAFare - (averageWalkupInBoundGCAFareTemp / 2)
                averageWalkupOutBoundGCAFareAdjusted = averageWalkupOutBoundGCAFare - (averageWalkupOutBoundGCAFareTemp / 2)
                averageWalkupInBoundSubAFareAdjusted = averageWalkupInBoundSubAFare - (averageWalkupInBoundSubAFareTemp / 2)
                averageWalkupOutBoundSubAFareAdjusted = averageWalkupOutBoundSubAFare - (averageWalkupOutBoundSubAFareTemp / 2)
                averageWalkupWeeklyAFareAdjusted = averageWalkupWeeklyAFare - (averageWalkupWeeklyAFareTemp / 2)
                averageWalkupTransfersAFareAdjusted = averageWalkupTransfersAFare - (averageWalkupTransfersAFareTemp / 2)
                averageWalkupNominalFareAdjusted = averageWalkupNominalFare - (averageWalkupNominalFareTemp / 2)
                averageWalkupTouristFareAdjusted = averageWalkupTouristFare - (averageWalkupTouristFareTemp / 2)

                ' Trip Temp values use the same factor as the fares. On every estimated day, a
                ' category's fare and trip estimates therefore keep the same ratio as their
                ' averages.
                averageWalkupInBoundCBDTripsTemp = lastYearMaxMin / averageOfData * averageWalkupInBoundCBDTrips
                averageWalkupOutBoundCBDTripsTemp = lastYearMaxMin / averageOfData * averageWalkupOutBoundCBDTrips
                averageWalkupInBoundGCTripsTemp = lastYearMaxMin / averageOfData * averageWalkupInBoundGCTrips
                averageWalkupOutBoundGCTripsTemp = lastYearMaxMin / averageOfData * averageWalkupOutBoundGCTrips
                averageWalkupInBoundSubTripsTemp = lastYearMaxMin / averageOfData * averageWalkupInBoundSubTrips
                averageWalkupOutBoundSubTripsTemp = lastYearMaxMin / averageOfData * averageWalkupOutBoundSubTrips
                averageWalkupWeeklyTripsTemp = lastYearMaxMin / averageOfData * averageWalkupWeeklyTrips
                averageWalkupTransfersTripsTemp = lastYearMaxMin / averageOfData * averageWalkupTransfersTrips
                averageWalkupNominalTripsTemp = lastYearMaxMin / averageOfData * averageWalkupNominalTrips

                ' The trip Adjusted values follow the fare rule, average less half of Temp, so
                ' they are the trip estimate for a day that matched last year's minimum.
                averageWalkupInBoundCBDTripsAdjusted = averageWalkupInBoundCBDTrips - (averageWalkupInBoundCBDTripsTemp / 2)
                averageWalkupOutBoundCBDTripsAdjusted = averageWalkupOutBoundCBDTrips - (averageWalkupOutBoundCBDTripsTemp / 2)
                averageWalkupInBoundGCTripsAdjusted = averageWalkupInBoundGCTrips - (averageWalkupInBoundGCTripsTemp / 2)
                averageWalkupOutBoundGCTripsAdjusted = averageWalkupOutBoundGCTrips - (averageWalkupOutBoundGCTripsTemp / 2)
                averageWalkupInBoundSubTripsAdjusted = averageWalkupInBoundSubTrips - (averageWalkupInBoundSubTripsTemp / 2)
                averageWalkupOutBoundSubTripsAdjusted = averageWalkupOutBoundSubTrips - (averageWalkupOutBoundSubTripsTemp / 2)
                averageWalkupWeeklyTripsAdjusted = averageWalkupWeeklyTrips - (averageWalkupWeeklyTripsTemp / 2)
                averageWalkupTransfersTripsAdjusted = averageWalkupTransfersTrips - (averageWalkupTransfersTripsTemp / 2)
                averageWalkupNominalTripsAdjusted = averageWalkupNominalTrips - (averageWalkupNominalTripsTemp / 2)

                ' Walk-up and offline AC are scaled in one block. The walk-up estimates go to the
                ' sales and trips lists, and the offline estimates go to the two offline lists.
                averageWalkupACAFareTemp = lastYearMaxMin / averageOfData * averageWalkupACAFare
                averageOfflineACAFareTemp = lastYearMaxMin / averageOfData * averageOfflineACAFare
                averageWalkupACTripsTemp = lastYearMaxMin / averageOfData * averageWalkupACTrips
                averageOfflineACTripsTemp = lastYearMaxMin / averageOfData * averageOfflineACTrips
                averageWalkupACAFareAdjusted = averageWalkupACAFare - (averageWalkupACAFareTemp / 2)
                averageOfflineACAFareAdjusted = averageOfflineACAFare - (averageOfflineACAFareTemp / 2)
                averageWalkupACTripsAdjusted = averageWalkupACTrips - (averageWalkupACTripsTemp / 2)
                averageOfflineACTripsAdjusted = averageOfflineACTrips - (averageOfflineACTripsTemp / 2)

                ' Offline fares get the same Temp and Adjusted treatment. Each uses its own
                ' average, so a category with no offline data keeps 0 for all three values.
                averageOfflineCBDAFareTemp = lastYearMaxMin / averageOfData * averageOfflineCBDAFare
                averageOfflineGCAFareTemp = lastYearMaxMin / averageOfData * averageOfflineGCAFare
                averageOfflineSubAFareTemp = lastYearMaxMin / averageOfData * averageOfflineSubAFare
                averageOfflineTransfersAFareTemp = lastYearMaxMin / averageOfData * averageOfflineTransfersAFare
                averageOfflineCBDAFareAdjusted = averageOfflineCBDAFare - (averageOfflineCBDAFareTemp / 2)
                averageOfflineGCAFareAdjusted = averageOfflineGCAFare - (averageOfflineGCAFareTemp / 2)
                averageOfflineSubAFareAdjusted = averageOfflineSubAFare - (averageOfflineSubAFareTemp / 2)
                averageOfflineTransfersAFareAdjusted = averageOfflineTransfersAFare - (averageOfflineTransfersAFareTemp / 2)

                ' The offline trip values are computed in the same way. Together with the offline
                ' AC trips above they cover every offline trips column.
                averageOfflineCBDTripsTemp = lastYearMaxMin / averageOfData * averageOfflineCBDTrips
                averageOfflineGCTripsTemp = lastYearMaxMin / averageOfData * averageOfflineGCTrips
                averageOfflineSubTripsTemp = lastYearMaxMin / averageOfData * averageOfflineSubTrips
                averageOfflineTransfersTripsTemp = lastYearMaxMin / averageOfData * averageOfflineTransfersTrips
                averageOfflineCBDTripsAdjusted = averageOfflineCBDTrips - (averageOfflineCBDTripsTemp / 2)
                averageOfflineGCTripsAdjusted = averageOfflineGCTrips - (averageOfflineGCTripsTemp / 2)
                averageOfflineSubTripsAdjusted = averageOfflineSubTrips - (averageOfflineSubTripsTemp / 2)
                averageOfflineTransfersTripsAdjusted = averageOfflineTransfersTrips - (averageOfflineTransfersTripsTemp / 2)

                ' The domestic, airline and counter averages are scaled like the list categories,
                ' although their estimates reach only the total fields.
                averageDomesticTemp = lastYearMaxMin / averageOfData * averageDomestic
                averageQantasTemp = lastYearMaxMin / averageOfData * averageQantas
                averageVirginTemp = lastYearMaxMin / averageOfData * averageVirgin
                averageInternationalTemp = lastYearMaxMin / averageOfData * averageInternational
                averageCounterTemp = lastYearMaxMin / averageOfData * averageCounter
                averageJetStarTemp = lastYearMaxMin / averageOfData * averageJetStar
                averageDomesticAdjusted = averageDomestic - (averageDomesticTemp / 2)
                averageQantasAdjusted = averageQantas - (averageQantasTemp / 2)
                averageVirginAdjusted = averageVirgin - (averageVirginTemp / 2)
                averageInternationalAdjusted = averageInternational - (averageInternationalTemp / 2)
                averageCounterAdjusted = averageCounter - (averageCounterTemp / 2)
                averageJetStarAdjusted = averageJetStar - (averageJetStarTemp / 2)

                ' The kids trip value gets the same two steps. Like every Temp and Adjusted pair,
                ' it stays 0 whenever this block is skipped.
                averageKidsTravelFreeTemp = lastYearMaxMin / averageOfData * averageKidsTravelFree
                averageKidsTravelFreeAdjusted = averageKidsTravelFree - (averageKidsTravelFreeTemp / 2)
            End If
        End If

        ' From here the total fields collect exactly what the rows display, actual values plus
        ' estimates, so each totals cell adds up its own column. Without this second reset the
        ' days with data would be counted twice.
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
        ' In the second pass the walk-up AC totals sit between transfers and nominal in the sales
        ' and trips Total rows. The offline AC totals come last in the offline Total rows.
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
        ' These fields are cleared here too. After the method returns they hold this month's
        ' actual plus estimated values, not the data-day sums from the first pass.
        totalDomestic = 0
        totalQantas = 0
        totalVirgin = 0
        totalInternational = 0
        totalCounter = 0
        totalJetStar = 0
        totalKidsTravelFreeTrips = 0

        ' The date walk restarts here. tempDate advances once per row at the bottom of the loop,
        ' so row counter2 is startDate plus counter2 days.
        tempDate = startDate
        ' With daysInMonth of 0 the body never runs, and each list gets only its Total row with
        ' every value 0. Because totalDaysOfData then also equals 0, that row is bold.
        For counter2 = 0 To daysInMonth - 1
            ' "dddd" gives the day name in the current culture. The weekend test below compares it
            ' with "Saturday" and "Sunday", so weekends are shaded only when the culture yields
            ' those names.
            tempDate2 = tempDate.ToString("dddd")
            ' In a custom format "/" becomes the culture's date separator. publicHolidays entries
            ' must be written the same way for the holiday match to succeed.
            tempDate3 = tempDate.ToString("dd/MM/yyyy")

            ' Each day adds one row to all four lists, so the lists always keep the same row count
            ' and date order.
            dailySalesItem = lvDailySales.Items.Add(tempDate2)
            ' The item text is the day name and the first sub-item is the date. All value columns
            ' follow from there, so the Total rows add an empty date cell to keep the same
            ' positions.
            dailySalesItem.SubItems.Add(tempDate3)
            ' The trips, offline sales and offline trips rows repeat the same two leading cells.
            ' The four lists stay aligned row for row.
            tripsItem = lvTrips.Items.Add(tempDate2)
            tripsItem.SubItems.Add(tempDate3)
            offlineSalesItem = lvOfflineSales.Items.Add(tempDate2)
            offlineSalesItem.SubItems.Add(tempDate3)
            offlineTripsItem = lvOfflineTrips.Items.Add(tempDate2)
            offlineTripsItem.SubItems.Add(tempDate3)

            ' A nonzero value here, as in the first pass, makes the row show actual figures. A day
            ' without one goes to the estimate branch and is greyed.
            If walkupInBoundCBDAFare(counter2) <> 0 Then
                ' The day total includes AC, nominal and tourist, so it equals the sum of the
                ' eleven value columns that follow.
                totalSales = walkupInBoundCBDAFare(counter2) + _
                    walkupOutBoundCBDAFare(counter2) + walkupInBoundGCAFare(counter2) + walkupOutBoundGCAFare(counter2) + _
                    walkupInBoundSubAFare(counter2) + walkupOutBoundSubAFare(counter2) + _
                    walkupWeeklyAFare(counter2) + walkupTransfersAFare(counter2) + _
                    walkupACAFare(counter2) + goCardNominalFare(counter2) + walkupTouristFare(counter2)
                ' Column order is fixed: total, in/out CBD, in/out GC, in/out Sub, weekly,
                ' transfers, AC, nominal, tourist. The estimate rows and the totals row add their
                ' sub-items in this same order. A change here must be made in all three places or
                ' the columns will no longer line up.
                dailySalesItem.SubItems.Add(totalSales.ToString("#,###,##0"))
                ' #,###,##0 rounds to a whole number and inserts the culture's group separators,
                ' so 1234.6 shows as 1,235 under a culture that groups with commas. The fractional
                ' part is still kept in the running totals.
                dailySalesItem.SubItems.Add(walkupInBoundCBDAFare(counter2).ToString("#,###,##0"))
                dailySalesItem.SubItems.Add(walkupOutBoundCBDAFare(counter2).ToString("#,###,##0"))
                dailySalesItem.SubItems.Add(walkupInBoundGCAFare(counter2).ToString("#,###,##0"))
                dailySalesItem.SubItems.Add(walkupOutBoundGCAFare(counter2).ToString("#,###,##0"))
                dailySalesItem.SubItems.Add(walkupInBoundSubAFare(counter2).ToString("#,###,##0"))
                dailySalesItem.SubItems.Add(walkupOutBoundSubAFare(counter2).ToString("#,###,##0"))
                dailySalesItem.SubItems.Add(walkupWeeklyAFare(counter2).ToString("#,###,##0"))
                dailySalesItem.SubItems.Add(walkupTransfersAFare(counter2).ToString("#,###,##0"))
                dailySalesItem.SubItems.Add(walkupACAFare(counter2).ToString("#,###,##0"))
                dailySalesItem.SubItems.Add(goCardNominalFare(counter2).ToString("#,###,##0"))
                dailySalesItem.SubItems.Add(walkupTouristFare(counter2).ToString("#,###,##0"))
                ' totalSales2 and the category totals feed the totals row. totalSales itself holds
                ' only the current day.
                totalSales2 += totalSales
                ' The category totals add the raw values, not the shown text. A Total cell can
                ' differ slightly from the sum of the rounded day cells above it.
                totalWalkupInBoundCBDAFare += walkupInBoundCBDAFare(counter2)
                totalWalkupOutBoundCBDAFare += walkupOutBoundCBDAFare(counter2)
                totalWalkupInBoundGCAFare += walkupInBoundGCAFare(counter2)
                totalWalkupOutBoundGCAFare += walkupOutBoundGCAFare(counter2)
                totalWalkupInBoundSubAFare += walkupInBoundSubAFare(counter2)
                totalWalkupOutBoundSubAFare += walkupOutBoundSubAFare(counter2)
                totalWalkupWeeklyAFare += walkupWeeklyAFare(counter2)
                totalWalkupTransfersAFare += walkupTransfersAFare(counter2)
                totalWalkupACAFare += walkupACAFare(counter2)
                totalWalkupNominalFare += goCardNominalFare(counter2)
                totalWalkupTouristFare += walkupTouristFare(counter2)

                ' The trips list has no tourist column. AC comes before nominal, as in the sales
                ' list, and the estimate and totals rows follow the same order.
                totalTrips = walkupInBoundCBDTrips(counter2) + _
                    walkupOutBoundCBDTrips(counter2) + walkupInBoundGCTrips(counter2) + walkupOutBoundGCTrips(counter2) + _
                    walkupInBoundSubTrips(counter2) + walkupOutBoundSubTrips(counter2) + walkupWeeklyTrips(counter2) + _
                    walkupTransfersTrips(counter2) + walkupACTrips(counter2) + goCardNominalTrips(counter2)
                ' The trip day total covers ten values, AC and nominal included. It equals the sum
                ' of the ten trip columns written after it.
                tripsItem.SubItems.Add(totalTrips.ToString("#,###,##0"))
                tripsItem.SubItems.Add(walkupInBoundCBDTrips(counter2).ToString("#,###,##0"))
                tripsItem.SubItems.Add(walkupOutBoundCBDTrips(counter2).ToString("#,###,##0"))
                tripsItem.SubItems.Add(walkupInBoundGCTrips(counter2).ToString("#,###,##0"))
                tripsItem.SubItems.Add(walkupOutBoundGCTrips(counter2).ToString("#,###,##0"))
                tripsItem.SubItems.Add(walkupInBoundSubTrips(counter2).ToString("#,###,##0"))
                tripsItem.SubItems.Add(walkupOutBoundSubTrips(counter2).ToString("#,###,##0"))
                tripsItem.SubItems.Add(walkupWeeklyTrips(counter2).ToString("#,###,##0"))
                tripsItem.SubItems.Add(walkupTransfersTrips(counter2).ToString("#,###,##0"))
                tripsItem.SubItems.Add(walkupACTrips(counter2).ToString("#,###,##0"))
                tripsItem.SubItems.Add(goCardNominalTrips(counter2).ToString("#,###,##0"))
                ' totalTrips2 collects each day's trip total. The Total row shows it under the
                ' trip total column.
                totalTrips2 += totalTrips
                totalWalkupInBoundCBDTrips += walkupInBoundCBDTrips(counter2)
                totalWalkupOutBoundCBDTrips += walkupOutBoundCBDTrips(counter2)
                totalWalkupInBoundGCTrips += walkupInBoundGCTrips(counter2)
                totalWalkupOutBoundGCTrips += walkupOutBoundGCTrips(counter2)
                totalWalkupInBoundSubTrips += walkupInBoundSubTrips(counter2)
                totalWalkupOutBoundSubTrips += walkupOutBoundSubTrips(counter2)
                totalWalkupWeeklyTrips += walkupWeeklyTrips(counter2)
                totalWalkupTransfersTrips += walkupTransfersTrips(counter2)
                totalWalkupACTrips += walkupACTrips(counter2)
                totalWalkupNominalTrips += goCardNominalTrips(counter2)

                ' Offline columns are total, CBD, GC, Sub, transfers, AC. The estimate and totals
                ' rows use the same order.
                totalOfflineSales = offlineCBDAFare(counter2) + offlineGCAFare(counter2) + _
                    offlineSubAFare(counter2) + offlineTransfersAFare(counter2) + offlineACAFare(counter2)
                ' The offline day total sums the five offline fare values, with AC last, matching
                ' the five columns written after it.
                offlineSalesItem.SubItems.Add(totalOfflineSales.ToString("#,###,##0"))
                offlineSalesItem.SubItems.Add(offlineCBDAFare(counter2).ToString("#,###,##0"))
                offlineSalesItem.SubItems.Add(offlineGCAFare(counter2).ToString("#,###,##0"))
                offlineSalesItem.SubItems.Add(offlineSubAFare(counter2).ToString("#,###,##0"))
                offlineSalesItem.SubItems.Add(offlineTransfersAFare(counter2).ToString("#,###,##0"))
                offlineSalesItem.SubItems.Add(offlineACAFare(counter2).ToString("#,###,##0"))
                ' totalOfflineSales2 adds this actual day total. The estimate branch adds its own
                ' day totals, so the Total row covers both kinds of day.
                totalOfflineSales2 += totalOfflineSales
                totalOfflineCBDAFare += offlineCBDAFare(counter2)
                totalOfflineGCAFare += offlineGCAFare(counter2)
                totalOfflineSubAFare += offlineSubAFare(counter2)
                totalOfflineTransfersAFare += offlineTransfersAFare(counter2)
                totalOfflineACAFare += offlineACAFare(counter2)

                ' Offline values are written for this row only because the walk-up inbound CBD
                ' test passed. An offline figure on a day that fails that test is replaced by an
                ' estimate.
                totalOfflineTrips = offlineCBDTrips(counter2) + _
                    offlineGCTrips(counter2) + offlineSubTrips(counter2) + offlineTransfersTrips(counter2) + offlineACTrips(counter2)
                offlineTripsItem.SubItems.Add(totalOfflineTrips.ToString("#,###,##0"))
                offlineTripsItem.SubItems.Add(offlineCBDTrips(counter2).ToString("#,###,##0"))
                offlineTripsItem.SubItems.Add(offlineGCTrips(counter2).ToString("#,###,##0"))
                offlineTripsItem.SubItems.Add(offlineSubTrips(counter2).ToString("#,###,##0"))
                offlineTripsItem.SubItems.Add(offlineTransfersTrips(counter2).ToString("#,###,##0"))
                offlineTripsItem.SubItems.Add(offlineACTrips(counter2).ToString("#,###,##0"))
                ' totalOfflineTrips2 accumulates the offline trip day totals for the offline trips
                ' Total row.
                totalOfflineTrips2 += totalOfflineTrips
                totalOfflineCBDTrips += offlineCBDTrips(counter2)
                totalOfflineGCTrips += offlineGCTrips(counter2)
                totalOfflineSubTrips += offlineSubTrips(counter2)
                totalOfflineTransfersTrips += offlineTransfersTrips(counter2)
                totalOfflineACTrips += offlineACTrips(counter2)

                ' None of these totals is written to a list in this method. They are left in the
                ' fields after the method returns, and they include estimated days.
                totalDomestic += fareDomestic(counter2)
                ' These fields only accumulate. They appear in no sub-item, so their columns
                ' cannot fall out of step.
                totalQantas += fareQantas(counter2)
                totalVirgin += fareVirgin(counter2)
                totalInternational += fareInternational(counter2)
                totalCounter += fareCounter(counter2)
                totalJetStar += fareJetStar(counter2)
                totalKidsTravelFreeTrips += kidsTravelFreeTrips(counter2)
            Else
                ' Grey italic marks every row without actual data. It is set before the
                ' lastYearMaxMin check, so a day is greyed even when no estimate can be made for
                ' it.
                dailySalesItem.ForeColor = Color.DarkGray
                ' Each estimated row's items receive the same shared italicFont object. In the
                ' ListView the item's ForeColor and Font style the whole row while the default
                ' UseItemStyleForSubItems is in effect.
                dailySalesItem.Font = italicFont
                tripsItem.ForeColor = Color.DarkGray
                tripsItem.Font = italicFont
                offlineSalesItem.ForeColor = Color.DarkGray
                offlineSalesItem.Font = italicFont
                offlineTripsItem.ForeColor = Color.DarkGray
                offlineTripsItem.Font = italicFont

                ' These locals have initializers, so in VB they are set back to 0 on every pass of
                ' the loop. No value carries over from an earlier estimated day.
                Dim averageWalkupInBoundCBDAFareDaily As Double = 0
                Dim averageWalkupOutBoundCBDAFareDaily As Double = 0
                Dim averageWalkupInBoundGCAFareDaily As Double = 0
                Dim averageWalkupOutBoundGCAFareDaily As Double = 0
                Dim averageWalkupInBoundSubAFareDaily As Double = 0
                Dim averageWalkupOutBoundSubAFareDaily As Double = 0
                Dim averageWalkupWeeklyAFareDaily As Double = 0
                Dim averageWalkupTransfersAFareDaily As Double = 0
                Dim averageWalkupNominalFareDaily As Double = 0
                Dim averageWalkupTouristFareDaily As Double = 0
                Dim averageWalkupInBoundCBDTripsDaily As Double = 0
                Dim averageWalkupOutBoundCBDTripsDaily As Double = 0
                Dim averageWalkupInBoundGCTripsDaily As Double = 0
                Dim averageWalkupOutBoundGCTripsDaily As Double = 0
                Dim averageWalkupInBoundSubTripsDaily As Double = 0
                Dim averageWalkupOutBoundSubTripsDaily As Double = 0
                Dim averageWalkupWeeklyTripsDaily As Double = 0
                Dim averageWalkupTransfersTripsDaily As Double = 0
                Dim averageWalkupNominalTripsDaily As Double = 0
                Dim averageWalkupACAFareDaily As Double = 0
                Dim averageWalkupACTripsDaily As Double = 0
                Dim averageOfflineACAFareDaily As Double = 0
                Dim averageOfflineACTripsDaily As Double = 0
                Dim averageOfflineCBDAFareDaily As Double = 0
                Dim averageOfflineGCAFareDaily As Double = 0
                Dim averageOfflineSubAFareDaily As Double = 0
                Dim averageOfflineTransfersAFareDaily As Double = 0
                Dim averageOfflineCBDTripsDaily As Double = 0
                Dim averageOfflineGCTripsDaily As Double = 0
                Dim averageOfflineSubTripsDaily As Double = 0
                Dim averageOfflineTransfersTripsDaily As Double = 0
                Dim averageDomesticDaily As Double = 0
                Dim averageQantasDaily As Double = 0
                Dim averageVirginDaily As Double = 0
                Dim averageInternationalDaily As Double = 0
                Dim averageCounterDaily As Double = 0
                Dim averageJetStarDaily As Double = 0
                Dim averageKidsTravelFreeDaily As Double = 0

                ' When last year had no spread (lastYearMaxMin of 0 or less), nothing is
                ' estimated. The row keeps only its day and date columns and adds nothing to any
                ' total.
                If lastYearMaxMin > 0 Then
                    ' If last year's figure for this day is 0, averageOfData stands in, which
                    ' places the day at last year's mean. Example: a min of 8,000, a max of 12,000
                    ' and a mean of 10,000 give a ratio of 50. Adjusted plus half of Temp is the
                    ' category average, so every estimate for that day equals its average exactly.
                    Dim lastYearMaxMinRatio As Double

                    ' This gives the position of last year's figure for this day between last
                    ' year's minimum (0) and maximum (100). Example: a min of 8,000, a max of
                    ' 12,000 and a figure of 9,000 give 25. The ratio stays within 0 to 100 only
                    ' for figures inside that range.
                    lastYearMaxMinRatio = (If(lastYearFigures(counter2) = 0, averageOfData, lastYearFigures(counter2)) - lastYearMinimum) / lastYearMaxMin * 100

                    ' Daily Sales
                    averageWalkupInBoundCBDAFareDaily = averageWalkupInBoundCBDAFareAdjusted + lastYearMaxMinRatio * averageWalkupInBoundCBDAFareTemp / 100
                    ' Each estimate is Adjusted plus the ratio's percentage of Temp. Continuing
                    ' the example: 400 + 25 * 200 / 100 = 450, which is the average of 500 less
                    ' 10%.
                    averageWalkupOutBoundCBDAFareDaily = averageWalkupOutBoundCBDAFareAdjusted + lastYearMaxMinRatio * averageWalkupOutBoundCBDAFareTemp / 100
                    ' Written out, each estimate is average × (1 + (figure − midpoint of last
                    ' year's min and max) / averageOfData). Example: a figure of 9,000, a min of
                    ' 8,000, a max of 12,000 and a mean of 10,000 give −1,000 / 10,000, or 10%
                    ' below average.
                    averageWalkupInBoundGCAFareDaily = averageWalkupInBoundGCAFareAdjusted + lastYearMaxMinRatio * averageWalkupInBoundGCAFareTemp / 100
                    ' The ratio is not clamped. A figure of 13,000 with the same min and max gives
                    ' a ratio of 125, so an average of 500 becomes 400 + 125 × 200 / 100 = 650,
                    ' above the estimate for last year's maximum day.
                    averageWalkupOutBoundGCAFareDaily = averageWalkupOutBoundGCAFareAdjusted + lastYearMaxMinRatio * averageWalkupOutBoundGCAFareTemp / 100
                    ' When totalDaysOfData or averageOfData is 0, every Temp and Adjusted value is
                    ' still 0. Each estimate then comes out 0, and the grey row shows 0 in every
                    ' value column instead of staying blank.
                    averageWalkupInBoundSubAFareDaily = averageWalkupInBoundSubAFareAdjusted + lastYearMaxMinRatio * averageWalkupInBoundSubAFareTemp / 100
                    averageWalkupOutBoundSubAFareDaily = averageWalkupOutBoundSubAFareAdjusted + lastYearMaxMinRatio * averageWalkupOutBoundSubAFareTemp / 100
                    averageWalkupWeeklyAFareDaily = averageWalkupWeeklyAFareAdjusted + lastYearMaxMinRatio * averageWalkupWeeklyAFareTemp / 100
                    averageWalkupTransfersAFareDaily = averageWalkupTransfersAFareAdjusted + lastYearMaxMinRatio * averageWalkupTransfersAFareTemp / 100
                    ' AC enters the day total and the columns between transfers and nominal, the
                    ' same position it holds in the actual branch.
                    averageWalkupACAFareDaily = averageWalkupACAFareAdjusted + lastYearMaxMinRatio * averageWalkupACAFareTemp / 100
                    averageWalkupNominalFareDaily = averageWalkupNominalFareAdjusted + lastYearMaxMinRatio * averageWalkupNominalFareTemp / 100
                    averageWalkupTouristFareDaily = averageWalkupTouristFareAdjusted + lastYearMaxMinRatio * averageWalkupTouristFareTemp / 100
                    ' The day total is the sum of the unrounded estimates. Each column shows a
                    ' rounded whole number, so the shown parts can differ slightly from the shown
                    ' total.
                    totalSales = averageWalkupInBoundCBDAFareDaily + averageWalkupOutBoundCBDAFareDaily + _
                        averageWalkupInBoundGCAFareDaily + averageWalkupOutBoundGCAFareDaily + _
                        averageWalkupInBoundSubAFareDaily + averageWalkupOutBoundSubAFareDaily + _
                        averageWalkupWeeklyAFareDaily + averageWalkupTransfersAFareDaily + _
                        averageWalkupACAFareDaily + averageWalkupNominalFareDaily + averageWalkupTouristFareDaily
                    ' Sub-items are added in the same order as the actual-data branch, so
                    ' estimated and actual rows share columns.
                    dailySalesItem.SubItems.Add(totalSales.ToString("#,###,##0"))
                    ' The parts use #,##0 and the total uses #,###,##0. Both round to whole
                    ' numbers with group separators, so estimated cells render like actual ones.
                    dailySalesItem.SubItems.Add(averageWalkupInBoundCBDAFareDaily.ToString("#,##0"))
                    dailySalesItem.SubItems.Add(averageWalkupOutBoundCBDAFareDaily.ToString("#,##0"))
                    dailySalesItem.SubItems.Add(averageWalkupInBoundGCAFareDaily.ToString("#,##0"))
                    dailySalesItem.SubItems.Add(averageWalkupOutBoundGCAFareDaily.ToString("#,##0"))
                    dailySalesItem.SubItems.Add(averageWalkupInBoundSubAFareDaily.ToString("#,##0"))
                    dailySalesItem.SubItems.Add(averageWalkupOutBoundSubAFareDaily.ToString("#,##0"))
                    dailySalesItem.SubItems.Add(averageWalkupWeeklyAFareDaily.ToString("#,##0"))
                    dailySalesItem.SubItems.Add(averageWalkupTransfersAFareDaily.ToString("#,##0"))
                    dailySalesItem.SubItems.Add(averageWalkupACAFareDaily.ToString("#,##0"))
                    dailySalesItem.SubItems.Add(averageWalkupNominalFareDaily.ToString("#,##0"))
                    dailySalesItem.SubItems.Add(averageWalkupTouristFareDaily.ToString("#,##0"))
                    ' totalSales2 receives the unrounded estimate total. The Total row can differ
                    ' from a sum of the shown day totals by rounding.
                    totalSales2 += totalSales
                    totalWalkupInBoundCBDAFare += averageWalkupInBoundCBDAFareDaily
                    totalWalkupOutBoundCBDAFare += averageWalkupOutBoundCBDAFareDaily
                    totalWalkupInBoundGCAFare += averageWalkupInBoundGCAFareDaily
                    totalWalkupOutBoundGCAFare += averageWalkupOutBoundGCAFareDaily
                    totalWalkupInBoundSubAFare += averageWalkupInBoundSubAFareDaily
                    totalWalkupOutBoundSubAFare += averageWalkupOutBoundSubAFareDaily
                    totalWalkupWeeklyAFare += averageWalkupWeeklyAFareDaily
                    totalWalkupTransfersAFare += averageWalkupTransfersAFareDaily
                    totalWalkupACAFare += averageWalkupACAFareDaily
                    totalWalkupNominalFare += averageWalkupNominalFareDaily
                    totalWalkupTouristFare += averageWalkupTouristFareDaily

                    ' Trip estimates use the trip averages' own Temp and Adjusted values, scaled
                    ' by the same ratio as the sales.
                    averageWalkupInBoundCBDTripsDaily = averageWalkupInBoundCBDTripsAdjusted + lastYearMaxMinRatio * averageWalkupInBoundCBDTripsTemp / 100
                    averageWalkupOutBoundCBDTripsDaily = averageWalkupOutBoundCBDTripsAdjusted + lastYearMaxMinRatio * averageWalkupOutBoundCBDTripsTemp / 100
                    averageWalkupInBoundGCTripsDaily = averageWalkupInBoundGCTripsAdjusted + lastYearMaxMinRatio * averageWalkupInBoundGCTripsTemp / 100
                    averageWalkupOutBoundGCTripsDaily = averageWalkupOutBoundGCTripsAdjusted + lastYearMaxMinRatio * averageWalkupOutBoundGCTripsTemp / 100
                    averageWalkupInBoundSubTripsDaily = averageWalkupInBoundSubTripsAdjusted + lastYearMaxMinRatio * averageWalkupInBoundSubTripsTemp / 100
                    averageWalkupOutBoundSubTripsDaily = averageWalkupOutBoundSubTripsAdjusted + lastYearMaxMinRatio * averageWalkupOutBoundSubTripsTemp / 100
                    averageWalkupWeeklyTripsDaily = averageWalkupWeeklyTripsAdjusted + lastYearMaxMinRatio * averageWalkupWeeklyTripsTemp / 100
                    averageWalkupTransfersTripsDaily = averageWalkupTransfersTripsAdjusted + lastYearMaxMinRatio * averageWalkupTransfersTripsTemp / 100
                    averageWalkupNominalTripsDaily = averageWalkupNominalTripsAdjusted + lastYearMaxMinRatio * averageWalkupNominalTripsTemp / 100
                    ' The AC trips estimate comes from the walk-up AC trips average, the same
                    ' source the actual branch writes to this column.
                    averageWalkupACTripsDaily = averageWalkupACTripsAdjusted + lastYearMaxMinRatio * averageWalkupACTripsTemp / 100
                    ' The estimated trip total sums the ten trip estimates in the order they are
                    ' written, with AC before nominal.
                    totalTrips = averageWalkupInBoundCBDTripsDaily + averageWalkupOutBoundCBDTripsDaily + averageWalkupInBoundGCTripsDaily + averageWalkupOutBoundGCTripsDaily + averageWalkupInBoundSubTripsDaily + averageWalkupOutBoundSubTripsDaily + averageWalkupWeeklyTripsDaily + averageWalkupTransfersTripsDaily + averageWalkupACTripsDaily + averageWalkupNominalTripsDaily
                    tripsItem.SubItems.Add(totalTrips.ToString("#,###,##0"))
                    tripsItem.SubItems.Add(averageWalkupInBoundCBDTripsDaily.ToString("#,##0"))
                    tripsItem.SubItems.Add(averageWalkupOutBoundCBDTripsDaily.ToString("#,##0"))
                    tripsItem.SubItems.Add(averageWalkupInBoundGCTripsDaily.ToString("#,##0"))
                    tripsItem.SubItems.Add(averageWalkupOutBoundGCTripsDaily.ToString("#,##0"))
                    tripsItem.SubItems.Add(averageWalkupInBoundSubTripsDaily.ToString("#,##0"))
                    tripsItem.SubItems.Add(averageWalkupOutBoundSubTripsDaily.ToString("#,##0"))
                    tripsItem.SubItems.Add(averageWalkupWeeklyTripsDaily.ToString("#,##0"))
                    tripsItem.SubItems.Add(averageWalkupTransfersTripsDaily.ToString("#,##0"))
                    tripsItem.SubItems.Add(averageWalkupACTripsDaily.ToString("#,##0"))
                    tripsItem.SubItems.Add(averageWalkupNominalTripsDaily.ToString("#,##0"))
                    ' The trip totals receive unrounded estimates, just as the sales totals do.
                    totalTrips2 += totalTrips
                    totalWalkupInBoundCBDTrips += averageWalkupInBoundCBDTripsDaily
                    totalWalkupOutBoundCBDTrips += averageWalkupOutBoundCBDTripsDaily
                    totalWalkupInBoundGCTrips += averageWalkupInBoundGCTripsDaily
                    totalWalkupOutBoundGCTrips += averageWalkupOutBoundGCTripsDaily
                    totalWalkupInBoundSubTrips += averageWalkupInBoundSubTripsDaily
                    totalWalkupOutBoundSubTrips += averageWalkupOutBoundSubTripsDaily
                    totalWalkupWeeklyTrips += averageWalkupWeeklyTripsDaily
                    totalWalkupTransfersTrips += averageWalkupTransfersTripsDaily
                    totalWalkupACTrips += averageWalkupACTripsDaily
                    totalWalkupNominalTrips += averageWalkupNominalTripsDaily

                    ' Offline Sales
                    averageOfflineCBDAFareDaily = averageOfflineCBDAFareAdjusted + lastYearMaxMinRatio * averageOfflineCBDAFareTemp / 100
                    ' Offline estimates follow the same formula and ratio. Their column order
                    ' matches the actual offline rows.
                    averageOfflineGCAFareDaily = averageOfflineGCAFareAdjusted + lastYearMaxMinRatio * averageOfflineGCAFareTemp / 100
                    averageOfflineSubAFareDaily = averageOfflineSubAFareAdjusted + lastYearMaxMinRatio * averageOfflineSubAFareTemp / 100
                    averageOfflineTransfersAFareDaily = averageOfflineTransfersAFareAdjusted + lastYearMaxMinRatio * averageOfflineTransfersAFareTemp / 100
                    ' Offline AC uses the Temp and Adjusted values derived from offlineACAFare,
                    ' not the walk-up AC values.
                    averageOfflineACAFareDaily = averageOfflineACAFareAdjusted + lastYearMaxMinRatio * averageOfflineACAFareTemp / 100
                    totalOfflineSales = averageOfflineCBDAFareDaily + averageOfflineGCAFareDaily + _
                        averageOfflineSubAFareDaily + averageOfflineTransfersAFareDaily + averageOfflineACAFareDaily
                    offlineSalesItem.SubItems.Add(totalOfflineSales.ToString("#,###,##0"))
                    offlineSalesItem.SubItems.Add(averageOfflineCBDAFareDaily.ToString("#,##0"))
                    offlineSalesItem.SubItems.Add(averageOfflineGCAFareDaily.ToString("#,##0"))
                    offlineSalesItem.SubItems.Add(averageOfflineSubAFareDaily.ToString("#,##0"))
                    offlineSalesItem.SubItems.Add(averageOfflineTransfersAFareDaily.ToString("#,##0"))
                    offlineSalesItem.SubItems.Add(averageOfflineACAFareDaily.ToString("#,##0"))
                    ' totalOfflineSales2 joins actual and estimated offline day totals for the
                    ' offline sales Total row.
                    totalOfflineSales2 += totalOfflineSales
                    totalOfflineCBDAFare += averageOfflineCBDAFareDaily
                    totalOfflineGCAFare += averageOfflineGCAFareDaily
                    totalOfflineSubAFare += averageOfflineSubAFareDaily
                    totalOfflineTransfersAFare += averageOfflineTransfersAFareDaily
                    totalOfflineACAFare += averageOfflineACAFareDaily

                    ' The ratio is fixed for the day, so every estimate on this row, in all four
                    ' lists, sits the same percentage above or below its own average.
                    averageOfflineCBDTripsDaily = averageOfflineCBDTripsAdjusted + lastYearMaxMinRatio * averageOfflineCBDTripsTemp / 100
                    averageOfflineGCTripsDaily = averageOfflineGCTripsAdjusted + lastYearMaxMinRatio * averageOfflineGCTripsTemp / 100
                    averageOfflineSubTripsDaily = averageOfflineSubTripsAdjusted + lastYearMaxMinRatio * averageOfflineSubTripsTemp / 100
                    averageOfflineTransfersTripsDaily = averageOfflineTransfersTripsAdjusted + lastYearMaxMinRatio * averageOfflineTransfersTripsTemp / 100
                    averageOfflineACTripsDaily = averageOfflineACTripsAdjusted + lastYearMaxMinRatio * averageOfflineACTripsTemp / 100
                    totalOfflineTrips = averageOfflineCBDTripsDaily + averageOfflineGCTripsDaily + averageOfflineSubTripsDaily + averageOfflineTransfersTripsDaily + averageOfflineACTripsDaily
                    offlineTripsItem.SubItems.Add(totalOfflineTrips.ToString("#,###,##0"))
                    offlineTripsItem.SubItems.Add(averageOfflineCBDTripsDaily.ToString("#,##0"))
                    offlineTripsItem.SubItems.Add(averageOfflineGCTripsDaily.ToString("#,##0"))
                    offlineTripsItem.SubItems.Add(averageOfflineSubTripsDaily.ToString("#,##0"))
                    offlineTripsItem.SubItems.Add(averageOfflineTransfersTripsDaily.ToString("#,##0"))
                    offlineTripsItem.SubItems.Add(averageOfflineACTripsDaily.ToString("#,##0"))
                    ' After this line all four lists have the same number of value columns for an
                    ' estimated row as for an actual one.
                    totalOfflineTrips2 += totalOfflineTrips
                    totalOfflineCBDTrips += averageOfflineCBDTripsDaily
                    totalOfflineGCTrips += averageOfflineGCTripsDaily
                    totalOfflineSubTrips += averageOfflineSubTripsDaily
                    totalOfflineTransfersTrips += averageOfflineTransfersTripsDaily
                    totalOfflineACTrips += averageOfflineACTripsDaily

                    ' The domestic, airline and counter estimates use the same ratio. They feed
                    ' only the fields, not any list.
                    averageDomesticDaily = averageDomesticAdjusted + lastYearMaxMinRatio * averageDomesticTemp / 100
                    averageQantasDaily = averageQantasAdjusted + lastYearMaxMinRatio * averageQantasTemp / 100
                    averageVirginDaily = averageVirginAdjusted + lastYearMaxMinRatio * averageVirginTemp / 100
                    averageInternationalDaily = averageInternationalAdjusted + lastYearMaxMinRatio * averageInternationalTemp / 100
                    averageCounterDaily = averageCounterAdjusted + lastYearMaxMinRatio * averageCounterTemp / 100
                    averageJetStarDaily = averageJetStarAdjusted + lastYearMaxMinRatio * averageJetStarTemp / 100

                    ' Like the list totals, these fields now mix actual and estimated days.
                    totalDomestic += averageDomesticDaily
                    totalQantas += averageQantasDaily
                    totalVirgin += averageVirginDaily
                    totalInternational += averageInternationalDaily
                    totalCounter += averageCounterDaily
                    totalJetStar += averageJetStarDaily

                    ' The kids trip estimate likewise goes only into its total field.
                    averageKidsTravelFreeDaily = averageKidsTravelFreeAdjusted + lastYearMaxMinRatio * averageKidsTravelFreeTemp / 100
                    ' The kids trip field ends the method holding data-day values plus estimates
                    ' for days without data, and nothing from days skipped when lastYearMaxMin is
                    ' 0 or less.
                    totalKidsTravelFreeTrips += averageKidsTravelFreeDaily
                End If
            End If
            ' Add public holidays and weekends.
            If tempDate2 = "Saturday" Or tempDate2 = "Sunday" Then
                ' Weekend shading takes precedence. A holiday falling on a weekend stays
                ' LemonChiffon, and the holiday list is searched only on weekdays.
                dailySalesItem.BackColor = Color.LemonChiffon
                ' BackColor only changes the row background. An estimated weekend row keeps its
                ' grey italic text on the LemonChiffon shading.
                tripsItem.BackColor = Color.LemonChiffon
                offlineSalesItem.BackColor = Color.LemonChiffon
                offlineTripsItem.BackColor = Color.LemonChiffon
            Else
                ' holidayCount limits how many publicHolidays entries are checked. Exit For stops
                ' at the first match.
                For counter3 = 0 To holidayCount - 1
                    ' A match needs the entry's text to equal tempDate3 exactly. Day and month
                    ' must have two digits with leading zeros, the year four digits, and the
                    ' separator must be the one the culture produced.
                    If publicHolidays(counter3) = tempDate3 Then
                        ' Bisque, like the weekend colour, touches only the background, so an
                        ' estimated holiday row stays grey italic.
                        dailySalesItem.BackColor = Color.Bisque
                        tripsItem.BackColor = Color.Bisque
                        offlineSalesItem.BackColor = Color.Bisque
                        offlineTripsItem.BackColor = Color.Bisque
                        Exit For
                    End If
                Next
            End If
            ' This must stay last in the loop body, because the day name, the date and the shading
            ' above all read the current tempDate.
            tempDate = tempDate.AddDays(1)
        Next

        ' Add Totals
        dailySalesItem = lvDailySales.Items.Add("Total")
        ' Each list gets one totals row. "Total" sits in the day-name column.
        tripsItem = lvTrips.Items.Add("Total")
        offlineSalesItem = lvOfflineSales.Items.Add("Total")
        offlineTripsItem = lvOfflineTrips.Items.Add("Total")
        ' Bold means every day had actual data. Bold italic means the totals include estimated or
        ' empty days. totalDaysOfData comes from the first pass's non-zero test.
        If totalDaysOfData = daysInMonth Then
            ' Every day row passes the same test that sets totalDaysOfData. Equality here
            ' therefore means that no day row in this call was greyed.
            dailySalesItem.Font = boldFont
            tripsItem.Font = boldFont
            offlineSalesItem.Font = boldFont
            offlineTripsItem.Font = boldFont
        Else
            ' A month with even one greyed day takes this branch, whether or not that day received
            ' an estimate.
            dailySalesItem.Font = boldItalicFont
            tripsItem.Font = boldItalicFont
            offlineSalesItem.Font = boldItalicFont
            offlineTripsItem.Font = boldItalicFont
        End If

        ' Each totals row adds its sub-items in the same column order as the day rows above it.
        dailySalesItem.BackColor = Color.Thistle
        ' The empty sub-item fills the date column, so the totals line up under the value columns.
        dailySalesItem.SubItems.Add("")
        ' The first value column is the month total: the unrounded sum of the day totals written
        ' above, actual and estimated alike.
        dailySalesItem.SubItems.Add(totalSales2.ToString("#,###,##0"))
        dailySalesItem.SubItems.Add(totalWalkupInBoundCBDAFare.ToString("#,###,##0"))
        dailySalesItem.SubItems.Add(totalWalkupOutBoundCBDAFare.ToString("#,###,##0"))
        dailySalesItem.SubItems.Add(totalWalkupInBoundGCAFare.ToString("#,###,##0"))
        dailySalesItem.SubItems.Add(totalWalkupOutBoundGCAFare.ToString("#,###,##0"))
        dailySalesItem.SubItems.Add(totalWalkupInBoundSubAFare.ToString("#,###,##0"))
        dailySalesItem.SubItems.Add(totalWalkupOutBoundSubAFare.ToString("#,###,##0"))
        dailySalesItem.SubItems.Add(totalWalkupWeeklyAFare.ToString("#,###,##0"))
        dailySalesItem.SubItems.Add(totalWalkupTransfersAFare.ToString("#,###,##0"))
        ' AC sits between transfers and nominal, matching the day rows of this list.
        dailySalesItem.SubItems.Add(totalWalkupACAFare.ToString("#,###,##0"))
        dailySalesItem.SubItems.Add(totalWalkupNominalFare.ToString("#,###,##0"))
        dailySalesItem.SubItems.Add(totalWalkupTouristFare.ToString("#,###,##0"))

        ' Thistle marks each Total row. Weekend and holiday colours apply only to day rows.
        tripsItem.BackColor = Color.Thistle
        tripsItem.SubItems.Add("")
        ' totalTrips2 heads the trip totals, followed by the nine category totals, then AC and
        ' nominal, in day-row column order.
        tripsItem.SubItems.Add(totalTrips2.ToString("#,###,##0"))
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

        offlineSalesItem.BackColor = Color.Thistle
        offlineSalesItem.SubItems.Add("")
        ' The offline sales Total row starts with totalOfflineSales2, then CBD, GC, Sub, transfers
        ' and AC.
        offlineSalesItem.SubItems.Add(totalOfflineSales2.ToString("#,###,##0"))
        offlineSalesItem.SubItems.Add(totalOfflineCBDAFare.ToString("#,###,##0"))
        offlineSalesItem.SubItems.Add(totalOfflineGCAFare.ToString("#,###,##0"))
        offlineSalesItem.SubItems.Add(totalOfflineSubAFare.ToString("#,###,##0"))
        offlineSalesItem.SubItems.Add(totalOfflineTransfersAFare.ToString("#,###,##0"))
        offlineSalesItem.SubItems.Add(totalOfflineACAFare.ToString("#,###,##0"))

        offlineTripsItem.BackColor = Color.Thistle
        offlineTripsItem.SubItems.Add("")
        ' The offline trips Total row completes the output. Each list then holds daysInMonth day
        ' rows plus one Total row, added after whatever rows it had before the call.
        offlineTripsItem.SubItems.Add(totalOfflineTrips2.ToString("#,###,##0"))
        offlineTripsItem.SubItems.Add(totalOfflineCBDTrips.ToString("#,###,##0"))
        offlineTripsItem.SubItems.Add(totalOfflineGCTrips.ToString("#,###,##0"))
        offlineTripsItem.SubItems.Add(totalOfflineSubTrips.ToString("#,###,##0"))
        offlineTripsItem.SubItems.Add(totalOfflineTransfersTrips.ToString("#,###,##0"))
        offlineTripsItem.SubItems.Add(totalOfflineACTrips.ToString("#,###,##0"))
    End Sub

End Class
