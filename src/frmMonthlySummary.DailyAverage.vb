' Builds one row per day of the month, plus a closing Total row, in the four list views
' lvDailySales, lvTrips, lvOfflineSales and lvOfflineTrips, using per-day arrays held by the form.
' A first pass looks only at days whose walkupInBoundCBDAFare is nonzero. It sorts each of those
' days into busy days, or idle days (a Saturday, a Sunday or a date found in publicHolidays), and
' then averages every series within each class. A second pass writes each day's actual values.
' When that day's walkupInBoundCBDAFare is zero, it writes the matching class average in grey
' italics instead. The same pass rebuilds the form-level total fields that feed the Total rows.
' The form's startDate, daysInMonth, holidayCount, publicHolidays and every per-day array must be
' filled before dailyAverage is called.
Partial Public Class frmMonthlySummary
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rows are appended with Items.Add and nothing here removes existing items, so the four list
    ''' views must be empty beforehand for them to hold exactly one month plus one Total row. The
    ''' form fields it changes are the total* fields it resets and rebuilds.
    ''' </summary>
    Private Sub dailyAverage()

        ' dateCount is the zero-based day index into every per-day array, so each array needs at
        ' least daysInMonth elements or indexing throws IndexOutOfRangeException.
        Dim dateCount As Integer = 0
        ' Index into publicHolidays; only the first holidayCount entries are ever read.
        Dim holidayIndex As Integer = 0
        ' totalDate starts at startDate and advances one day per iteration, so startDate is
        ' treated as the date of array index 0; it is set back to startDate before each of the two
        ' passes.
        Dim totalDate As Date = startDate
        ' The three fonts carry meaning: italic marks an estimated day row, bold marks a Total row
        ' built only from real data, and bold italic marks a Total row that includes at least one
        ' estimated day.
        Dim fBold As New Font("Tahoma", 8, FontStyle.Bold)
        Dim fItalic As New Font("Tahoma", 8, FontStyle.Italic)
        Dim fBoth As New Font("Tahoma", 8, FontStyle.Bold Or FontStyle.Italic)
        ' walkupSaleTotal, walkupTripTotal, offlineSaleTotal and offlineTripTotal are overwritten
        ' for each day and become the first numeric column of that day's row; the matching total*
        ' locals add those row sums up for the Total row.
        Dim walkupSaleTotal As Double = 0.0
        Dim totalWalkupSaleTotal As Double = 0.0
        Dim walkupTripTotal As Double = 0.0
        Dim totalWalkupSaleTrips As Double = 0.0
        Dim offlineSaleTotal As Double = 0.0
        Dim totalOfflineSaleTotal As Double = 0.0
        Dim offlineTripTotal As Double = 0.0
        Dim totalOfflineTripTotal As Double = 0.0
        Dim dayName As String = ""
        Dim dateString As String = ""

        ' Each handle points at the row most recently added to its list view; it is reassigned for
        ' every day and finally to the Total row, so sub-items always go to the newest row.
        Dim lvDailySalesTotal As System.Windows.Forms.ListViewItem = Nothing
        Dim lvTripsTotal As System.Windows.Forms.ListViewItem = Nothing
        Dim lvDailyOfflineSalesTotal As System.Windows.Forms.ListViewItem = Nothing
        Dim lvOfflineTripsTotal As System.Windows.Forms.ListViewItem = Nothing

        ' The busyDay* and idleDay* variables first hold sums over qualifying days and, after the
        ' division blocks, per-day averages; the same variables serve both roles, so nothing after
        ' those blocks may treat them as sums.
        Dim busyDayAdcbdFare As Double = 0.0
        Dim busyDayAocbdFare As Double = 0.0
        Dim busyDayAgcFare As Double = 0.0
        Dim busyDayAogcFare As Double = 0.0
        Dim busyDayAsdFare As Double = 0.0
        Dim busyDayAosdFare As Double = 0.0
        Dim busyDayAwklyFare As Double = 0.0
        Dim busyDayAtrFare As Double = 0.0
        Dim busyDayAnominalFare As Double = 0.0
        Dim busyDayAtouristFare As Double = 0.0
        ' busyDayCounter and idleDayCounter count only days with a nonzero walkupInBoundCBDAFare;
        ' they are the divisors for the averages and later decide the Total row font.
        Dim busyDayCounter As Integer = 0
        Dim idleDayAdcbdFare As Double = 0.0
        Dim idleDayAocbdFare As Double = 0.0
        Dim idleDayAgcFare As Double = 0.0
        Dim idleDayAogcFare As Double = 0.0
        Dim idleDayAsdFare As Double = 0.0
        Dim idleDayAosdFare As Double = 0.0
        Dim idleDayAwklyFare As Double = 0.0
        Dim idleDayAtrFare As Double = 0.0
        Dim idleDayAnominalFare As Double = 0.0
        Dim idleDayAtouristFare As Double = 0.0
        Dim idleDayCounter As Integer = 0

        ' Trip accumulators are Double, so averages keep their fractions; for example 100 trips
        ' over 3 days averages 33.33..., which the grid shows rounded as 33.
        Dim busyDayCbdTrips As Double = 0.0
        Dim busyDayOCbdTrips As Double = 0.0
        Dim busyDayGcTrips As Double = 0.0
        Dim busyDayOgcTrips As Double = 0.0
        Dim busyDaySubTrips As Double = 0.0
        Dim busyDayOSubTrips As Double = 0.0
        Dim busyDayWklyTrips As Double = 0.0
        Dim busyDayTrTrips As Double = 0.0
        Dim busyDayNominalTrips As Double = 0.0
        Dim idleDayCbdTrips As Double = 0.0
        Dim idleDayOCbdTrips As Double = 0.0
        Dim idleDayGcTrips As Double = 0.0
        Dim idleDayOgcTrips As Double = 0.0
        Dim idleDaySubTrips As Double = 0.0
        Dim idleDayOSubTrips As Double = 0.0
        Dim idleDayWklyTrips As Double = 0.0
        Dim idleDayTrTrips As Double = 0.0
        Dim idleDayNominalTrips As Double = 0.0

        ' The Ac accumulators (walkupACAFare, walkupACTrips) are added into the walk-up row sums,
        ' and the Off ones (offlineACAFare, offlineACTrips) into the offline row sums.
        Dim busyDayAcTotal As Double = 0.0
        Dim busyDayOffTotal As Double = 0.0
        Dim busyDayAcTrips As Double = 0.0
        Dim busyDayOffTrips As Double = 0.0
        Dim idleDayAcTotal As Double = 0.0
        Dim idleDayOffTotal As Double = 0.0
        Dim idleDayAcTrips As Double = 0.0
        Dim idleDayOffTrips As Double = 0.0

        ' Offline fare and trip accumulators, split into the same busy and idle classes as the
        ' walk-up ones, feed lvOfflineSales and lvOfflineTrips.
        Dim busyDayOffCbdFare As Double = 0.0
        Dim busyDayOffGcFare As Double = 0.0
        Dim busyDayOffSubFare As Double = 0.0
        Dim busyDayOffTrFare As Double = 0.0
        Dim idleDayOffCbdFare As Double = 0.0
        Dim idleDayOffGcFare As Double = 0.0
        Dim idleDayOffSubFare As Double = 0.0
        Dim idleDayOffTrFare As Double = 0.0

        Dim busyDayOffCbdTrips As Double = 0.0
        Dim busyDayOffGcTrips As Double = 0.0
        Dim busyDayOffSubTrips As Double = 0.0
        Dim busyDayOffTrTrips As Double = 0.0
        Dim idleDayOffCbdTrips As Double = 0.0
        Dim idleDayOffGcTrips As Double = 0.0
        Dim idleDayOffSubTrips As Double = 0.0
        Dim idleDayOffTrTrips As Double = 0.0

        ' The fare* series and kidsTravelFreeTrips are averaged like every other series, but no
        ' column in this method shows them; they only reach the form-level total fields reset
        ' further down.
        Dim busyDayFareDomestic As Double = 0.0
        Dim busyDayFareQantaslink As Double = 0.0
        Dim busyDayFareVirginAustralia As Double = 0.0
        Dim busyDayFareInternational As Double = 0.0
        Dim busyDayFareCounter As Double = 0.0
        Dim busyDayFareJetStar As Double = 0.0
        Dim idleDayFareDomestic As Double = 0.0
        Dim idleDayFareQantaslink As Double = 0.0
        Dim idleDayFareVirginAustralia As Double = 0.0
        Dim idleDayFareInternational As Double = 0.0
        Dim idleDayFareCounter As Double = 0.0
        Dim idleDayFareJetStar As Double = 0.0
        Dim busyDayKidsTravelFree As Double = 0.0
        Dim idleDayKidsTravelFree As Double = 0.0

        ' Despite its name, this flag is true for weekends as well as listed holidays; true means
        ' the day belongs to the idle class.
        Dim publicHoliday As Boolean = False

        totalDate = startDate

        ' First pass: classify and sum. A day whose walkupInBoundCBDAFare is exactly 0.0 is
        ' skipped entirely, so none of its other series count toward any average, even if they are
        ' nonzero.
        For dateCount = 0 To daysInMonth - 1
            ' The dddd format yields the day name in the current culture, so the Saturday and
            ' Sunday comparisons only match when that culture produces English names; otherwise
            ' weekends count as busy unless they appear in publicHolidays.
            dayName = totalDate.ToString("dddd")
            ' In a custom date format the slash is replaced by the current culture's date
            ' separator, so publicHolidays entries must use the same day/month/year order and
            ' separator to match; day 7 of month 3 becomes 07/03 followed by the four-digit year.
            dateString = totalDate.ToString("dd/MM/yyyy")
            publicHoliday = False

            ' Weekends are idle without consulting the holiday list; VB's Or evaluates both
            ' comparisons, which has no side effects here.
            If (dayName = "Saturday") Or (dayName = "Sunday") Then
                publicHoliday = True
            Else

                ' Linear scan with an exact string comparison; with holidayCount 0 the loop body
                ' never runs and a weekday stays busy, and an entry with extra spaces or another
                ' format never matches.
                For holidayIndex = 0 To holidayCount - 1
                    If publicHolidays(holidayIndex) = dateString Then
                        publicHoliday = True
                        Exit For
                    End If
                Next

            End If

            ' Only days with a nonzero walkupInBoundCBDAFare feed the averages, so this one series
            ' acts as the marker that the day has data; the second pass uses the same test to
            ' decide whether a row shows actual values or an estimate.
            If walkupInBoundCBDAFare(dateCount) <> 0.0 Then
                ' The idle branch adds every series for this day; its list of series has to match
                ' the busy branch below, or one class would average series the other leaves at
                ' zero.
                If (publicHoliday) Then
                    'Idle Day

                    idleDayAdcbdFare = idleDayAdcbdFare + walkupInBoundCBDAFare(dateCount)
                    idleDayAocbdFare = idleDayAocbdFare + walkupOutBoundCBDAFare(dateCount)
                    idleDayAgcFare = idleDayAgcFare + walkupInBoundGCAFare(dateCount)
                    idleDayAogcFare = idleDayAogcFare + walkupOutBoundGCAFare(dateCount)
                    idleDayAsdFare = idleDayAsdFare + walkupInBoundSubAFare(dateCount)
                    idleDayAosdFare = idleDayAosdFare + walkupOutBoundSubAFare(dateCount)
                    idleDayAwklyFare = idleDayAwklyFare + walkupWeeklyAFare(dateCount)
                    idleDayAtrFare = idleDayAtrFare + walkupTransfersAFare(dateCount)
                    idleDayAnominalFare = idleDayAnominalFare + goCardNominalFare(dateCount)
                    idleDayAtouristFare = idleDayAtouristFare + walkupTouristFare(dateCount)
                    idleDayCbdTrips = idleDayCbdTrips + walkupInBoundCBDTrips(dateCount)
                    idleDayOCbdTrips = idleDayOCbdTrips + walkupOutBoundCBDTrips(dateCount)
                    idleDayGcTrips = idleDayGcTrips + walkupInBoundGCTrips(dateCount)
                    idleDayOgcTrips = idleDayOgcTrips + walkupOutBoundGCTrips(dateCount)
                    idleDaySubTrips = idleDaySubTrips + walkupInBoundSubTrips(dateCount)
                    idleDayOSubTrips = idleDayOSubTrips + walkupOutBoundSubTrips(dateCount)
                    idleDayWklyTrips = idleDayWklyTrips + walkupWeeklyTrips(dateCount)
                    idleDayTrTrips = idleDayTrTrips + walkupTransfersTrips(dateCount)
                    idleDayNominalTrips = idleDayNominalTrips + goCardNominalTrips(dateCount)

                    idleDayAcTotal = idleDayAcTotal + walkupACAFare(dateCount)
                    idleDayOffTotal = idleDayOffTotal + offlineACAFare(dateCount)
                    idleDayAcTrips = idleDayAcTrips + walkupACTrips(dateCount)
                    idleDayOffTrips = idleDayOffTrips + offlineACTrips(dateCount)
                    idleDayOffCbdFare = idleDayOffCbdFare + offlineCBDAFare(dateCount)
                    idleDayOffGcFare = idleDayOffGcFare + offlineGCAFare(dateCount)
                    idleDayOffSubFare = idleDayOffSubFare + offlineSubAFare(dateCount)
                    idleDayOffTrFare = idleDayOffTrFare + offlineTransfersAFare(dateCount)
                    idleDayOffCbdTrips = idleDayOffCbdTrips + offlineCBDTrips(dateCount)
                    idleDayOffGcTrips = idleDayOffGcTrips + offlineGCTrips(dateCount)
                    idleDayOffSubTrips = idleDayOffSubTrips + offlineSubTrips(dateCount)
                    idleDayOffTrTrips = idleDayOffTrTrips + offlineTransfersTrips(dateCount)

                    ' Fare series are summed per class like the rest, even though this method only
                    ' accumulates them into totals.
                    idleDayFareDomestic = idleDayFareDomestic + fareDomestic(dateCount)
                    idleDayFareQantaslink = idleDayFareQantaslink + fareQantas(dateCount)
                    idleDayFareVirginAustralia = idleDayFareVirginAustralia + fareVirgin(dateCount)
                    idleDayFareInternational = idleDayFareInternational + fareInternational(dateCount)
                    idleDayFareCounter = idleDayFareCounter + fareCounter(dateCount)
                    idleDayFareJetStar = idleDayFareJetStar + fareJetStar(dateCount)
                    idleDayKidsTravelFree = idleDayKidsTravelFree + kidsTravelFreeTrips(dateCount)
                    ' Incremented once per idle day with data; the division and fallback blocks
                    ' rely on it.
                    idleDayCounter = idleDayCounter + 1
                Else
                    'Busy Day

                    busyDayAdcbdFare = busyDayAdcbdFare + walkupInBoundCBDAFare(dateCount)
                    ' The busy branch mirrors the idle branch series for series; a new series must
                    ' be added here, in the idle branch, in both division blocks, in both fallback
                    ' blocks and in all three display branches.
                    busyDayAocbdFare = busyDayAocbdFare + walkupOutBoundCBDAFare(dateCount)
                    busyDayAgcFare = busyDayAgcFare + walkupInBoundGCAFare(dateCount)
                    busyDayAogcFare = busyDayAogcFare + walkupOutBoundGCAFare(dateCount)
                    busyDayAsdFare = busyDayAsdFare + walkupInBoundSubAFare(dateCount)
                    busyDayAosdFare = busyDayAosdFare + walkupOutBoundSubAFare(dateCount)
                    busyDayAwklyFare = busyDayAwklyFare + walkupWeeklyAFare(dateCount)
                    busyDayAtrFare = busyDayAtrFare + walkupTransfersAFare(dateCount)
                    busyDayAnominalFare = busyDayAnominalFare + goCardNominalFare(dateCount)
                    busyDayAtouristFare = busyDayAtouristFare + walkupTouristFare(dateCount)
                    busyDayCbdTrips = busyDayCbdTrips + walkupInBoundCBDTrips(dateCount)
                    busyDayOCbdTrips = busyDayOCbdTrips + walkupOutBoundCBDTrips(dateCount)
                    busyDayGcTrips = busyDayGcTrips + walkupInBoundGCTrips(dateCount)
                    busyDayOgcTrips = busyDayOgcTrips + walkupOutBoundGCTrips(dateCount)
                    busyDaySubTrips = busyDaySubTrips + walkupInBoundSubTrips(dateCount)
                    busyDayOSubTrips = busyDayOSubTrips + walkupOutBoundSubTrips(dateCount)
                    busyDayWklyTrips = busyDayWklyTrips + walkupWeeklyTrips(dateCount)
                    busyDayTrTrips = busyDayTrTrips + walkupTransfersTrips(dateCount)
                    busyDayNominalTrips = busyDayNominalTrips + goCardNominalTrips(dateCount)

                    busyDayAcTotal = busyDayAcTotal + walkupACAFare(dateCount)
                    busyDayOffTotal = busyDayOffTotal + offlineACAFare(dateCount)
                    busyDayAcTrips = busyDayAcTrips + walkupACTrips(dateCount)
                    busyDayOffTrips = busyDayOffTrips + offlineACTrips(dateCount)
                    busyDayOffCbdFare = busyDayOffCbdFare + offlineCBDAFare(dateCount)
                    busyDayOffGcFare = busyDayOffGcFare + offlineGCAFare(dateCount)
                    busyDayOffSubFare = busyDayOffSubFare + offlineSubAFare(dateCount)
                    busyDayOffTrFare = busyDayOffTrFare + offlineTransfersAFare(dateCount)
                    busyDayOffCbdTrips = busyDayOffCbdTrips + offlineCBDTrips(dateCount)
                    busyDayOffGcTrips = busyDayOffGcTrips + offlineGCTrips(dateCount)
                    busyDayOffSubTrips = busyDayOffSubTrips + offlineSubTrips(dateCount)
                    busyDayOffTrTrips = busyDayOffTrTrips + offlineTransfersTrips(dateCount)

                    busyDayFareDomestic = busyDayFareDomestic + fareDomestic(dateCount)
                    busyDayFareQantaslink = busyDayFareQantaslink + fareQantas(dateCount)
                    busyDayFareVirginAustralia = busyDayFareVirginAustralia + fareVirgin(dateCount)
                    busyDayFareInternational = busyDayFareInternational + fareInternational(dateCount)
                    busyDayFareCounter = busyDayFareCounter + fareCounter(dateCount)
                    busyDayFareJetStar = busyDayFareJetStar + fareJetStar(dateCount)
                    busyDayKidsTravelFree = busyDayKidsTravelFree + kidsTravelFreeTrips(dateCount)
                    ' Incremented once per busy day with data; the busy averages are divided by
                    ' it.
                    busyDayCounter = busyDayCounter + 1
                End If

            End If

            ' Advances the date whether or not the day had data, keeping totalDate in step with
            ' dateCount.
            totalDate = totalDate.AddDays(1)

        Next

        ' Sums become averages. For example, busy days with walkupInBoundCBDAFare of 1000, 1200
        ' and 1400 give busyDayCounter 3 and busyDayAdcbdFare 3600 / 3 = 1200. With no busy days
        ' the block is skipped, so the values stay 0.0 instead of 0 / 0, which would give NaN.
        If busyDayCounter > 0 Then
            busyDayAdcbdFare = busyDayAdcbdFare / busyDayCounter
            busyDayAocbdFare = busyDayAocbdFare / busyDayCounter
            busyDayAgcFare = busyDayAgcFare / busyDayCounter
            busyDayAogcFare = busyDayAogcFare / busyDayCounter
            busyDayAsdFare = busyDayAsdFare / busyDayCounter
            busyDayAosdFare = busyDayAosdFare / busyDayCounter
            busyDayAwklyFare = busyDayAwklyFare / busyDayCounter
            busyDayAtrFare = busyDayAtrFare / busyDayCounter
            busyDayAnominalFare = busyDayAnominalFare / busyDayCounter
            busyDayAtouristFare = busyDayAtouristFare / busyDayCounter
            busyDayCbdTrips = busyDayCbdTrips / busyDayCounter
            busyDayOCbdTrips = busyDayOCbdTrips / busyDayCounter
            busyDayGcTrips = busyDayGcTrips / busyDayCounter
            busyDayOgcTrips = busyDayOgcTrips / busyDayCounter
            busyDaySubTrips = busyDaySubTrips / busyDayCounter
            busyDayOSubTrips = busyDayOSubTrips / busyDayCounter
            busyDayWklyTrips = busyDayWklyTrips / busyDayCounter
            busyDayTrTrips = busyDayTrTrips / busyDayCounter
            busyDayNominalTrips = busyDayNominalTrips / busyDayCounter

            ' Ac and Off accumulators are divided by the same counter, so they become per-day
            ' averages on the same basis as the fares above.
            busyDayAcTotal = busyDayAcTotal / busyDayCounter
            busyDayOffTotal = busyDayOffTotal / busyDayCounter
            busyDayAcTrips = busyDayAcTrips / busyDayCounter
            busyDayOffTrips = busyDayOffTrips / busyDayCounter
            busyDayOffCbdFare = busyDayOffCbdFare / busyDayCounter
            busyDayOffGcFare = busyDayOffGcFare / busyDayCounter
            busyDayOffSubFare = busyDayOffSubFare / busyDayCounter
            busyDayOffTrFare = busyDayOffTrFare / busyDayCounter
            busyDayOffCbdTrips = busyDayOffCbdTrips / busyDayCounter
            busyDayOffGcTrips = busyDayOffGcTrips / busyDayCounter
            busyDayOffSubTrips = busyDayOffSubTrips / busyDayCounter
            busyDayOffTrTrips = busyDayOffTrTrips / busyDayCounter

            ' Fare and kids averages are divided by the same counter so the estimates added to the
            ' form totals are per-day values.
            busyDayFareDomestic = busyDayFareDomestic / busyDayCounter
            busyDayFareQantaslink = busyDayFareQantaslink / busyDayCounter
            busyDayFareVirginAustralia = busyDayFareVirginAustralia / busyDayCounter
            busyDayFareInternational = busyDayFareInternational / busyDayCounter
            busyDayFareCounter = busyDayFareCounter / busyDayCounter
            busyDayFareJetStar = busyDayFareJetStar / busyDayCounter
            busyDayKidsTravelFree = busyDayKidsTravelFree / busyDayCounter
        End If

        ' Same conversion for idle days; for example, 8 idle days summing 16,000 give an idle
        ' average of 2,000.
        If idleDayCounter > 0 Then
            idleDayAdcbdFare = idleDayAdcbdFare / idleDayCounter
            idleDayAocbdFare = idleDayAocbdFare / idleDayCounter
            idleDayAgcFare = idleDayAgcFare / idleDayCounter
            idleDayAogcFare = idleDayAogcFare / idleDayCounter
            idleDayAsdFare = idleDayAsdFare / idleDayCounter
            idleDayAosdFare = idleDayAosdFare / idleDayCounter
            idleDayAwklyFare = idleDayAwklyFare / idleDayCounter
            idleDayAtrFare = idleDayAtrFare / idleDayCounter
            idleDayAnominalFare = idleDayAnominalFare / idleDayCounter
            idleDayAtouristFare = idleDayAtouristFare / idleDayCounter
            idleDayCbdTrips = idleDayCbdTrips / idleDayCounter
            idleDayOCbdTrips = idleDayOCbdTrips / idleDayCounter
            idleDayGcTrips = idleDayGcTrips / idleDayCounter
            idleDayOgcTrips = idleDayOgcTrips / idleDayCounter
            idleDaySubTrips = idleDaySubTrips / idleDayCounter
            idleDayOSubTrips = idleDayOSubTrips / idleDayCounter
            idleDayWklyTrips = idleDayWklyTrips / idleDayCounter
            idleDayTrTrips = idleDayTrTrips / idleDayCounter
            idleDayNominalTrips = idleDayNominalTrips / idleDayCounter

            idleDayAcTotal = idleDayAcTotal / idleDayCounter
            idleDayOffTotal = idleDayOffTotal / idleDayCounter
            idleDayAcTrips = idleDayAcTrips / idleDayCounter
            idleDayOffTrips = idleDayOffTrips / idleDayCounter
            idleDayOffCbdFare = idleDayOffCbdFare / idleDayCounter
            idleDayOffGcFare = idleDayOffGcFare / idleDayCounter
            idleDayOffSubFare = idleDayOffSubFare / idleDayCounter
            idleDayOffTrFare = idleDayOffTrFare / idleDayCounter
            idleDayOffCbdTrips = idleDayOffCbdTrips / idleDayCounter
            idleDayOffGcTrips = idleDayOffGcTrips / idleDayCounter
            idleDayOffSubTrips = idleDayOffSubTrips / idleDayCounter
            idleDayOffTrTrips = idleDayOffTrTrips / idleDayCounter

            idleDayFareDomestic = idleDayFareDomestic / idleDayCounter
            idleDayFareQantaslink = idleDayFareQantaslink / idleDayCounter
            idleDayFareVirginAustralia = idleDayFareVirginAustralia / idleDayCounter
            idleDayFareInternational = idleDayFareInternational / idleDayCounter
            idleDayFareCounter = idleDayFareCounter / idleDayCounter
            idleDayFareJetStar = idleDayFareJetStar / idleDayCounter
            idleDayKidsTravelFree = idleDayKidsTravelFree / idleDayCounter

        End If

        ' When only busy days have data, idle days without data borrow the busy averages, so a
        ' missing weekend is estimated from weekdays instead of showing zero. This runs after both
        ' divisions, so it copies averages, not sums.
        If (busyDayCounter > 0 And idleDayCounter = 0) Then
            idleDayAdcbdFare = busyDayAdcbdFare
            idleDayAocbdFare = busyDayAocbdFare
            idleDayAgcFare = busyDayAgcFare
            idleDayAogcFare = busyDayAogcFare
            idleDayAsdFare = busyDayAsdFare
            idleDayAosdFare = busyDayAosdFare
            idleDayAwklyFare = busyDayAwklyFare
            idleDayAtrFare = busyDayAtrFare
            idleDayAnominalFare = busyDayAnominalFare
            idleDayAtouristFare = busyDayAtouristFare
            idleDayCbdTrips = busyDayCbdTrips
            idleDayOCbdTrips = busyDayOCbdTrips
            idleDayGcTrips = busyDayGcTrips
            idleDayOgcTrips = busyDayOgcTrips
            idleDaySubTrips = busyDaySubTrips
            idleDayOSubTrips = busyDayOSubTrips
            idleDayWklyTrips = busyDayWklyTrips
            idleDayTrTrips = busyDayTrTrips
            idleDayNominalTrips = busyDayNominalTrips

            idleDayAcTotal = busyDayAcTotal
            idleDayOffTotal = busyDayOffTotal
            idleDayAcTrips = busyDayAcTrips
            idleDayOffTrips = busyDayOffTrips
            idleDayOffCbdFare = busyDayOffCbdFare
            idleDayOffGcFare = busyDayOffGcFare
            idleDayOffSubFare = busyDayOffSubFare
            idleDayOffTrFare = busyDayOffTrFare
            idleDayOffCbdTrips = busyDayOffCbdTrips
            idleDayOffGcTrips = busyDayOffGcTrips
            idleDayOffSubTrips = busyDayOffSubTrips
            idleDayOffTrTrips = busyDayOffTrTrips

            idleDayFareDomestic = busyDayFareDomestic
            idleDayFareQantaslink = busyDayFareQantaslink
            idleDayFareVirginAustralia = busyDayFareVirginAustralia
            idleDayFareInternational = busyDayFareInternational
            idleDayFareCounter = busyDayFareCounter
            idleDayFareJetStar = busyDayFareJetStar
            idleDayKidsTravelFree = busyDayKidsTravelFree
        End If

        ' The reverse case: only idle days have data, so busy days borrow the idle averages. If
        ' both counters are 0, neither block runs and every estimate stays 0.0, so every row shows
        ' zeros in grey italics.
        If (idleDayCounter > 0 And busyDayCounter = 0) Then
            busyDayAdcbdFare = idleDayAdcbdFare
            busyDayAocbdFare = idleDayAocbdFare
            busyDayAgcFare = idleDayAgcFare
            busyDayAogcFare = idleDayAogcFare
            busyDayAsdFare = idleDayAsdFare
            busyDayAosdFare = idleDayAosdFare
            busyDayAwklyFare = idleDayAwklyFare
            busyDayAtrFare = idleDayAtrFare
            busyDayAnominalFare = idleDayAnominalFare
            busyDayAtouristFare = idleDayAtouristFare
            busyDayCbdTrips = idleDayCbdTrips
            busyDayOCbdTrips = idleDayOCbdTrips
            busyDayGcTrips = idleDayGcTrips
            busyDayOgcTrips = idleDayOgcTrips
            busyDaySubTrips = idleDaySubTrips
            busyDayOSubTrips = idleDayOSubTrips
            busyDayWklyTrips = idleDayWklyTrips
            busyDayTrTrips = idleDayTrTrips
            busyDayNominalTrips = idleDayNominalTrips

            busyDayAcTotal = idleDayAcTotal
            busyDayOffTotal = idleDayOffTotal
            busyDayAcTrips = idleDayAcTrips
            busyDayOffTrips = idleDayOffTrips
            busyDayOffCbdFare = idleDayOffCbdFare
            busyDayOffGcFare = idleDayOffGcFare
            busyDayOffSubFare = idleDayOffSubFare
            busyDayOffTrFare = idleDayOffTrFare
            busyDayOffCbdTrips = idleDayOffCbdTrips
            busyDayOffGcTrips = idleDayOffGcTrips
            busyDayOffSubTrips = idleDayOffSubTrips
            busyDayOffTrTrips = idleDayOffTrTrips

            busyDayFareDomestic = idleDayFareDomestic
            busyDayFareQantaslink = idleDayFareQantaslink
            busyDayFareVirginAustralia = idleDayFareVirginAustralia
            busyDayFareInternational = idleDayFareInternational
            busyDayFareCounter = idleDayFareCounter
            busyDayFareJetStar = idleDayFareJetStar
            busyDayKidsTravelFree = idleDayKidsTravelFree
        End If

        'Switch totals back to zeros to restart for the complete list
        totalWalkupInBoundCBDAFare = 0.0
        ' These form-level totals are cleared because the second pass rebuilds them from the
        ' values actually displayed, estimates included. After this method, they hold the month
        ' totals shown in the Total rows rather than raw sums of the arrays.
        totalWalkupOutBoundCBDAFare = 0.0
        totalWalkupInBoundGCAFare = 0.0
        totalWalkupOutBoundGCAFare = 0.0
        totalWalkupInBoundSubAFare = 0.0
        totalWalkupOutBoundSubAFare = 0.0
        totalWalkupWeeklyAFare = 0.0
        totalWalkupTransfersAFare = 0.0
        totalWalkupNominalFare = 0.0
        totalWalkupTouristFare = 0.0

        ' Every field reset here has to be added to in all three branches of the second pass, or
        ' its month total would miss the days handled by the branch that skips it.
        totalWalkupInBoundCBDTrips = 0
        totalWalkupOutBoundCBDTrips = 0
        totalWalkupInBoundGCTrips = 0
        totalWalkupOutBoundGCTrips = 0
        totalWalkupInBoundSubTrips = 0
        totalWalkupOutBoundSubTrips = 0
        totalWalkupWeeklyTrips = 0
        totalWalkupTransfersTrips = 0
        totalWalkupNominalTrips = 0
        totalWalkupACAFare = 0.0
        totalWalkupACTrips = 0

        totalOfflineACAFare = 0.0
        totalOfflineACTrips = 0
        totalOfflineCBDAFare = 0.0
        totalOfflineGCAFare = 0.0
        totalOfflineSubAFare = 0.0
        totalOfflineTransfersAFare = 0.0

        totalOfflineCBDTrips = 0
        totalOfflineGCTrips = 0
        totalOfflineSubTrips = 0
        totalOfflineTransfersTrips = 0
        ' The fare totals are reset and rebuilt too, although no list view in this method displays
        ' them.
        totalDomestic = 0.0
        totalQantas = 0.0
        totalVirgin = 0.0
        totalInternational = 0.0
        totalCounter = 0.0
        totalJetStar = 0.0

        totalKidsTravelFreeTrips = 0


        ' Second pass: totalDate restarts at startDate so the dates line up with dateCount again.
        totalDate = startDate
        publicHoliday = False
        ' Each iteration adds exactly one row to every list view, using the column order the Total
        ' row repeats after the loop.
        For dateCount = 0 To daysInMonth - 1
            dayName = totalDate.ToString("dddd")
            dateString = totalDate.ToString("dd/MM/yyyy")
            ' Items.Add(dayName) puts the day name in the first column and returns the new
            ' ListViewItem; the date goes in the next column, and the numeric sub-items follow.
            lvDailySalesTotal = lvDailySales.Items.Add(dayName)

            ' The date string is built with the same format as in the first pass, so it is also
            ' the key used for the holiday shading below.
            lvDailySalesTotal.SubItems.Add(dateString)
            lvTripsTotal = lvTrips.Items.Add(dayName)

            lvTripsTotal.SubItems.Add(dateString)
            lvDailyOfflineSalesTotal = lvOfflineSales.Items.Add(dayName)

            lvDailyOfflineSalesTotal.SubItems.Add(dateString)
            lvOfflineTripsTotal = lvOfflineTrips.Items.Add(dayName)

            lvOfflineTripsTotal.SubItems.Add(dateString)

            ' A walkupInBoundCBDAFare of exactly zero marks a day without data, and its row shows
            ' the class average instead. The first pass excluded this same day from the averages,
            ' so estimates are never built from other estimates.
            If walkupInBoundCBDAFare(dateCount) = 0 Then

                ' Dark grey italic flags the whole row as estimated in all four list views;
                ' background colour is set independently afterwards, so weekend and holiday
                ' shading still applies.
                lvDailySalesTotal.ForeColor = Color.DarkGray
                lvDailySalesTotal.Font = fItalic
                lvTripsTotal.ForeColor = Color.DarkGray
                lvTripsTotal.Font = fItalic
                lvDailyOfflineSalesTotal.ForeColor = Color.DarkGray
                lvDailyOfflineSalesTotal.Font = fItalic
                lvOfflineTripsTotal.ForeColor = Color.DarkGray
                lvOfflineTripsTotal.Font = fItalic

                ' This repeats the first pass's idle test because no per-day result was kept; both
                ' copies must stay identical, or a day could be excluded under one class and
                ' estimated from the other.
                publicHoliday = False
                If (dayName = "Saturday") Or (dayName = "Sunday") Then
                    publicHoliday = True
                Else

                    For holidayIndex = 0 To holidayCount - 1
                        If publicHolidays(holidayIndex) = dateString Then
                            publicHoliday = True
                            Exit For
                        End If
                    Next

                End If

                ' Idle estimate: the row takes the idle averages, which are the busy averages when
                ' the month had no idle days with data.
                If publicHoliday Then
                    'Idle Day

                    walkupSaleTotal = idleDayAdcbdFare + idleDayAocbdFare + idleDayAgcFare + idleDayAogcFare + idleDayAsdFare + idleDayAosdFare + idleDayAwklyFare + idleDayAtrFare + idleDayAcTotal + idleDayAnominalFare + idleDayAtouristFare
                    ' lvDailySales columns are the row sum followed by the same eleven series in
                    ' the order they are summed, with the Ac figure before nominal and tourist;
                    ' averages of 500 and 400 with zero elsewhere show 900, then 500 and 400.
                    lvDailySalesTotal.SubItems.Add(walkupSaleTotal.ToString("#,###,##0"))
                    lvDailySalesTotal.SubItems.Add(idleDayAdcbdFare.ToString("#,##0"))
                    lvDailySalesTotal.SubItems.Add(idleDayAocbdFare.ToString("#,##0"))
                    lvDailySalesTotal.SubItems.Add(idleDayAgcFare.ToString("#,##0"))
                    lvDailySalesTotal.SubItems.Add(idleDayAogcFare.ToString("#,##0"))
                    lvDailySalesTotal.SubItems.Add(idleDayAsdFare.ToString("#,##0"))
                    lvDailySalesTotal.SubItems.Add(idleDayAosdFare.ToString("#,##0"))
                    lvDailySalesTotal.SubItems.Add(idleDayAwklyFare.ToString("#,##0"))
                    lvDailySalesTotal.SubItems.Add(idleDayAtrFare.ToString("#,##0"))
                    lvDailySalesTotal.SubItems.Add(idleDayAcTotal.ToString("#,##0"))
                    lvDailySalesTotal.SubItems.Add(idleDayAnominalFare.ToString("#,##0"))
                    lvDailySalesTotal.SubItems.Add(idleDayAtouristFare.ToString("#,##0"))

                    ' Estimated values are added to the totals, so the Total row includes them;
                    ' the Total row's font at the end shows when this happened.
                    totalWalkupSaleTotal += walkupSaleTotal
                    totalWalkupInBoundCBDAFare += idleDayAdcbdFare
                    totalWalkupOutBoundCBDAFare += idleDayAocbdFare
                    totalWalkupInBoundGCAFare += idleDayAgcFare
                    totalWalkupOutBoundGCAFare += idleDayAogcFare
                    totalWalkupInBoundSubAFare += idleDayAsdFare
                    totalWalkupOutBoundSubAFare += idleDayAosdFare
                    totalWalkupWeeklyAFare += idleDayAwklyFare
                    totalWalkupTransfersAFare += idleDayAtrFare
                    totalWalkupACAFare += idleDayAcTotal
                    totalWalkupNominalFare += idleDayAnominalFare
                    totalWalkupTouristFare += idleDayAtouristFare

                    ' The trip row sum has ten terms and no tourist term, unlike the sales sum,
                    ' which includes the tourist fare.
                    walkupTripTotal = idleDayCbdTrips + idleDayOCbdTrips + idleDayGcTrips + idleDayOgcTrips + idleDaySubTrips + idleDayOSubTrips + idleDayWklyTrips + idleDayTrTrips + idleDayAcTrips + idleDayNominalTrips
                    lvTripsTotal.SubItems.Add(walkupTripTotal.ToString("#,###,##0"))
                    lvTripsTotal.SubItems.Add(idleDayCbdTrips.ToString("#,##0"))
                    lvTripsTotal.SubItems.Add(idleDayOCbdTrips.ToString("#,##0"))
                    lvTripsTotal.SubItems.Add(idleDayGcTrips.ToString("#,##0"))
                    lvTripsTotal.SubItems.Add(idleDayOgcTrips.ToString("#,##0"))
                    lvTripsTotal.SubItems.Add(idleDaySubTrips.ToString("#,##0"))
                    lvTripsTotal.SubItems.Add(idleDayOSubTrips.ToString("#,##0"))
                    lvTripsTotal.SubItems.Add(idleDayWklyTrips.ToString("#,##0"))
                    lvTripsTotal.SubItems.Add(idleDayTrTrips.ToString("#,##0"))
                    lvTripsTotal.SubItems.Add(idleDayAcTrips.ToString("#,##0"))
                    lvTripsTotal.SubItems.Add(idleDayNominalTrips.ToString("#,##0"))

                    ' Trip totals grow by the same estimated values that the row displays.
                    totalWalkupSaleTrips += walkupTripTotal
                    totalWalkupInBoundCBDTrips += idleDayCbdTrips
                    totalWalkupOutBoundCBDTrips += idleDayOCbdTrips
                    totalWalkupInBoundGCTrips += idleDayGcTrips
                    totalWalkupOutBoundGCTrips += idleDayOgcTrips
                    totalWalkupInBoundSubTrips += idleDaySubTrips
                    totalWalkupOutBoundSubTrips += idleDayOSubTrips
                    totalWalkupWeeklyTrips += idleDayWklyTrips
                    totalWalkupTransfersTrips += idleDayTrTrips
                    totalWalkupACTrips += idleDayAcTrips
                    totalWalkupNominalTrips += idleDayNominalTrips

                    ' The offline row sum is the four split fares plus the offline Ac figure,
                    ' which comes last in both the sum and the columns.
                    offlineSaleTotal = idleDayOffCbdFare + idleDayOffGcFare + idleDayOffSubFare + idleDayOffTrFare + idleDayOffTotal
                    lvDailyOfflineSalesTotal.SubItems.Add(offlineSaleTotal.ToString("#,###,##0"))
                    lvDailyOfflineSalesTotal.SubItems.Add(idleDayOffCbdFare.ToString("#,##0"))
                    lvDailyOfflineSalesTotal.SubItems.Add(idleDayOffGcFare.ToString("#,##0"))
                    lvDailyOfflineSalesTotal.SubItems.Add(idleDayOffSubFare.ToString("#,##0"))
                    lvDailyOfflineSalesTotal.SubItems.Add(idleDayOffTrFare.ToString("#,##0"))
                    lvDailyOfflineSalesTotal.SubItems.Add(idleDayOffTotal.ToString("#,##0"))

                    totalOfflineSaleTotal += offlineSaleTotal
                    totalOfflineCBDAFare += idleDayOffCbdFare
                    totalOfflineGCAFare += idleDayOffGcFare
                    totalOfflineSubAFare += idleDayOffSubFare
                    totalOfflineTransfersAFare += idleDayOffTrFare
                    totalOfflineACAFare += idleDayOffTotal

                    ' The offline trip sum follows the same layout: four split trip counts, then
                    ' the offline Ac trips.
                    offlineTripTotal = idleDayOffCbdTrips + idleDayOffGcTrips + idleDayOffSubTrips + idleDayOffTrTrips + idleDayOffTrips
                    lvOfflineTripsTotal.SubItems.Add(offlineTripTotal.ToString("#,###,##0"))
                    lvOfflineTripsTotal.SubItems.Add(idleDayOffCbdTrips.ToString("#,##0"))
                    lvOfflineTripsTotal.SubItems.Add(idleDayOffGcTrips.ToString("#,##0"))
                    lvOfflineTripsTotal.SubItems.Add(idleDayOffSubTrips.ToString("#,##0"))
                    lvOfflineTripsTotal.SubItems.Add(idleDayOffTrTrips.ToString("#,##0"))
                    lvOfflineTripsTotal.SubItems.Add(idleDayOffTrips.ToString("#,##0"))

                    totalOfflineTripTotal += offlineTripTotal
                    totalOfflineCBDTrips += idleDayOffCbdTrips
                    totalOfflineGCTrips += idleDayOffGcTrips
                    totalOfflineSubTrips += idleDayOffSubTrips
                    totalOfflineTransfersTrips += idleDayOffTrTrips
                    totalOfflineACTrips += idleDayOffTrips

                    ' Fare and kids estimates go only into the form totals; this method shows
                    ' nothing for them.
                    totalDomestic += idleDayFareDomestic
                    totalQantas += idleDayFareQantaslink
                    totalVirgin += idleDayFareVirginAustralia
                    totalInternational += idleDayFareInternational
                    totalCounter += idleDayFareCounter
                    totalJetStar += idleDayFareJetStar
                    totalKidsTravelFreeTrips += idleDayKidsTravelFree

                Else
                    'Busy Day

                    walkupSaleTotal = busyDayAdcbdFare + busyDayAocbdFare + busyDayAgcFare + busyDayAogcFare + busyDayAsdFare + busyDayAosdFare + busyDayAwklyFare + busyDayAtrFare + busyDayAcTotal + busyDayAnominalFare + busyDayAtouristFare
                    ' The busy estimate mirrors the idle block using the busy averages; columns
                    ' and totals must stay in the same order in both blocks.
                    lvDailySalesTotal.SubItems.Add(walkupSaleTotal.ToString("#,###,##0"))
                    lvDailySalesTotal.SubItems.Add(busyDayAdcbdFare.ToString("#,##0"))
                    lvDailySalesTotal.SubItems.Add(busyDayAocbdFare.ToString("#,##0"))
                    lvDailySalesTotal.SubItems.Add(busyDayAgcFare.ToString("#,##0"))
                    lvDailySalesTotal.SubItems.Add(busyDayAogcFare.ToString("#,##0"))
                    lvDailySalesTotal.SubItems.Add(busyDayAsdFare.ToString("#,##0"))
                    lvDailySalesTotal.SubItems.Add(busyDayAosdFare.ToString("#,##0"))
                    lvDailySalesTotal.SubItems.Add(busyDayAwklyFare.ToString("#,##0"))
                    lvDailySalesTotal.SubItems.Add(busyDayAtrFare.ToString("#,##0"))
                    lvDailySalesTotal.SubItems.Add(busyDayAcTotal.ToString("#,##0"))
                    lvDailySalesTotal.SubItems.Add(busyDayAnominalFare.ToString("#,##0"))
                    lvDailySalesTotal.SubItems.Add(busyDayAtouristFare.ToString("#,##0"))

                    ' Busy estimates add to the same totals as idle estimates and actual days, so
                    ' the Total row covers every day of the month.
                    totalWalkupSaleTotal += walkupSaleTotal
                    totalWalkupInBoundCBDAFare += busyDayAdcbdFare
                    totalWalkupOutBoundCBDAFare += busyDayAocbdFare
                    totalWalkupInBoundGCAFare += busyDayAgcFare
                    totalWalkupOutBoundGCAFare += busyDayAogcFare
                    totalWalkupInBoundSubAFare += busyDayAsdFare
                    totalWalkupOutBoundSubAFare += busyDayAosdFare
                    totalWalkupWeeklyAFare += busyDayAwklyFare
                    totalWalkupTransfersAFare += busyDayAtrFare
                    totalWalkupACAFare += busyDayAcTotal
                    totalWalkupNominalFare += busyDayAnominalFare
                    totalWalkupTouristFare += busyDayAtouristFare

                    ' Same ten-term trip sum as the idle block, without a tourist term.
                    walkupTripTotal = busyDayCbdTrips + busyDayOCbdTrips + busyDayGcTrips + busyDayOgcTrips + busyDaySubTrips + busyDayOSubTrips + busyDayWklyTrips + busyDayTrTrips + busyDayAcTrips + busyDayNominalTrips
                    lvTripsTotal.SubItems.Add(walkupTripTotal.ToString("#,###,##0"))
                    lvTripsTotal.SubItems.Add(busyDayCbdTrips.ToString("#,##0"))
                    lvTripsTotal.SubItems.Add(busyDayOCbdTrips.ToString("#,##0"))
                    lvTripsTotal.SubItems.Add(busyDayGcTrips.ToString("#,##0"))
                    lvTripsTotal.SubItems.Add(busyDayOgcTrips.ToString("#,##0"))
                    lvTripsTotal.SubItems.Add(busyDaySubTrips.ToString("#,##0"))
                    lvTripsTotal.SubItems.Add(busyDayOSubTrips.ToString("#,##0"))
                    lvTripsTotal.SubItems.Add(busyDayWklyTrips.ToString("#,##0"))
                    lvTripsTotal.SubItems.Add(busyDayTrTrips.ToString("#,##0"))
                    lvTripsTotal.SubItems.Add(busyDayAcTrips.ToString("#,##0"))
                    lvTripsTotal.SubItems.Add(busyDayNominalTrips.ToString("#,##0"))

                    totalWalkupSaleTrips += walkupTripTotal
                    totalWalkupInBoundCBDTrips += busyDayCbdTrips
                    totalWalkupOutBoundCBDTrips += busyDayOCbdTrips
                    totalWalkupInBoundGCTrips += busyDayGcTrips
                    totalWalkupOutBoundGCTrips += busyDayOgcTrips
                    totalWalkupInBoundSubTrips += busyDaySubTrips
                    totalWalkupOutBoundSubTrips += busyDayOSubTrips
                    totalWalkupWeeklyTrips += busyDayWklyTrips
                    totalWalkupTransfersTrips += busyDayTrTrips
                    totalWalkupACTrips += busyDayAcTrips
                    totalWalkupNominalTrips += busyDayNominalTrips

                    ' Offline busy estimate, with the same five-term layout as the idle block.
                    offlineSaleTotal = busyDayOffCbdFare + busyDayOffGcFare + busyDayOffSubFare + busyDayOffTrFare + busyDayOffTotal
                    lvDailyOfflineSalesTotal.SubItems.Add(offlineSaleTotal.ToString("#,###,##0"))
                    lvDailyOfflineSalesTotal.SubItems.Add(busyDayOffCbdFare.ToString("#,##0"))
                    lvDailyOfflineSalesTotal.SubItems.Add(busyDayOffGcFare.ToString("#,##0"))
                    lvDailyOfflineSalesTotal.SubItems.Add(busyDayOffSubFare.ToString("#,##0"))
                    lvDailyOfflineSalesTotal.SubItems.Add(busyDayOffTrFare.ToString("#,##0"))
                    lvDailyOfflineSalesTotal.SubItems.Add(busyDayOffTotal.ToString("#,##0"))

                    totalOfflineSaleTotal += offlineSaleTotal
                    totalOfflineCBDAFare += busyDayOffCbdFare
                    totalOfflineGCAFare += busyDayOffGcFare
                    totalOfflineSubAFare += busyDayOffSubFare
                    totalOfflineTransfersAFare += busyDayOffTrFare
                    totalOfflineACAFare += busyDayOffTotal

                    ' Offline busy trips, with the offline Ac trips counted last.
                    offlineTripTotal = busyDayOffCbdTrips + busyDayOffGcTrips + busyDayOffSubTrips + busyDayOffTrTrips + busyDayOffTrips
                    lvOfflineTripsTotal.SubItems.Add(offlineTripTotal.ToString("#,###,##0"))
                    lvOfflineTripsTotal.SubItems.Add(busyDayOffCbdTrips.ToString("#,##0"))
                    lvOfflineTripsTotal.SubItems.Add(busyDayOffGcTrips.ToString("#,##0"))
                    lvOfflineTripsTotal.SubItems.Add(busyDayOffSubTrips.ToString("#,##0"))
                    lvOfflineTripsTotal.SubItems.Add(busyDayOffTrTrips.ToString("#,##0"))
                    lvOfflineTripsTotal.SubItems.Add(busyDayOffTrips.ToString("#,##0"))

                    totalOfflineTripTotal += offlineTripTotal
                    totalOfflineCBDTrips += busyDayOffCbdTrips
                    totalOfflineGCTrips += busyDayOffGcTrips
                    totalOfflineSubTrips += busyDayOffSubTrips
                    totalOfflineTransfersTrips += busyDayOffTrTrips
                    totalOfflineACTrips += busyDayOffTrips

                    ' Busy fare and kids estimates feed only the form totals.
                    totalDomestic += busyDayFareDomestic
                    totalQantas += busyDayFareQantaslink
                    totalVirgin += busyDayFareVirginAustralia
                    totalInternational += busyDayFareInternational
                    totalCounter += busyDayFareCounter
                    totalJetStar += busyDayFareJetStar
                    totalKidsTravelFreeTrips += busyDayKidsTravelFree
                End If
            Else
                'actual total

                walkupSaleTotal = walkupInBoundCBDAFare(dateCount) + walkupOutBoundCBDAFare(dateCount) + walkupInBoundGCAFare(dateCount) + walkupOutBoundGCAFare(dateCount) + walkupInBoundSubAFare(dateCount) + walkupOutBoundSubAFare(dateCount) + walkupWeeklyAFare(dateCount) + walkupTransfersAFare(dateCount) + walkupACAFare(dateCount) + goCardNominalFare(dateCount) + walkupTouristFare(dateCount)
                ' Actual data: row values come straight from the per-day arrays at dateCount and
                ' are rounded only for display, so the totals use unrounded values.
                lvDailySalesTotal.SubItems.Add(walkupSaleTotal.ToString("#,###,##0"))
                ' The #,##0 format shows a whole number with group separators, rounding the
                ' fraction; 1234.4 appears as 1,234, with the separator taken from the current
                ' culture.
                lvDailySalesTotal.SubItems.Add(walkupInBoundCBDAFare(dateCount).ToString("#,##0"))
                lvDailySalesTotal.SubItems.Add(walkupOutBoundCBDAFare(dateCount).ToString("#,##0"))
                lvDailySalesTotal.SubItems.Add(walkupInBoundGCAFare(dateCount).ToString("#,##0"))
                lvDailySalesTotal.SubItems.Add(walkupOutBoundGCAFare(dateCount).ToString("#,##0"))
                lvDailySalesTotal.SubItems.Add(walkupInBoundSubAFare(dateCount).ToString("#,##0"))
                lvDailySalesTotal.SubItems.Add(walkupOutBoundSubAFare(dateCount).ToString("#,##0"))
                lvDailySalesTotal.SubItems.Add(walkupWeeklyAFare(dateCount).ToString("#,##0"))
                lvDailySalesTotal.SubItems.Add(walkupTransfersAFare(dateCount).ToString("#,##0"))
                lvDailySalesTotal.SubItems.Add(walkupACAFare(dateCount).ToString("#,##0"))
                lvDailySalesTotal.SubItems.Add(goCardNominalFare(dateCount).ToString("#,##0"))
                lvDailySalesTotal.SubItems.Add(walkupTouristFare(dateCount).ToString("#,##0"))

                ' Actual values accumulate into the same totals that estimated rows use, so the
                ' Total row mixes both kinds of day when some are missing.
                totalWalkupSaleTotal += walkupSaleTotal
                totalWalkupInBoundCBDAFare += walkupInBoundCBDAFare(dateCount)
                totalWalkupOutBoundCBDAFare += walkupOutBoundCBDAFare(dateCount)
                totalWalkupInBoundGCAFare += walkupInBoundGCAFare(dateCount)
                totalWalkupOutBoundGCAFare += walkupOutBoundGCAFare(dateCount)
                totalWalkupInBoundSubAFare += walkupInBoundSubAFare(dateCount)
                totalWalkupOutBoundSubAFare += walkupOutBoundSubAFare(dateCount)
                totalWalkupWeeklyAFare += walkupWeeklyAFare(dateCount)
                totalWalkupTransfersAFare += walkupTransfersAFare(dateCount)
                totalWalkupACAFare += walkupACAFare(dateCount)
                totalWalkupNominalFare += goCardNominalFare(dateCount)
                totalWalkupTouristFare += walkupTouristFare(dateCount)

                ' The actual trip sum uses the same ten terms as the estimated rows, so the column
                ' meanings match across row types.
                walkupTripTotal = walkupInBoundCBDTrips(dateCount) + walkupOutBoundCBDTrips(dateCount) + walkupInBoundGCTrips(dateCount) + walkupOutBoundGCTrips(dateCount) + walkupInBoundSubTrips(dateCount) + walkupOutBoundSubTrips(dateCount) + walkupWeeklyTrips(dateCount) + walkupTransfersTrips(dateCount) + walkupACTrips(dateCount) + goCardNominalTrips(dateCount)
                lvTripsTotal.SubItems.Add(walkupTripTotal.ToString("#,###,##0"))
                lvTripsTotal.SubItems.Add(walkupInBoundCBDTrips(dateCount).ToString("#,##0"))
                lvTripsTotal.SubItems.Add(walkupOutBoundCBDTrips(dateCount).ToString("#,##0"))
                lvTripsTotal.SubItems.Add(walkupInBoundGCTrips(dateCount).ToString("#,##0"))
                lvTripsTotal.SubItems.Add(walkupOutBoundGCTrips(dateCount).ToString("#,##0"))
                lvTripsTotal.SubItems.Add(walkupInBoundSubTrips(dateCount).ToString("#,##0"))
                lvTripsTotal.SubItems.Add(walkupOutBoundSubTrips(dateCount).ToString("#,##0"))
                lvTripsTotal.SubItems.Add(walkupWeeklyTrips(dateCount).ToString("#,##0"))
                lvTripsTotal.SubItems.Add(walkupTransfersTrips(dateCount).ToString("#,##0"))
                lvTripsTotal.SubItems.Add(walkupACTrips(dateCount).ToString("#,##0"))
                lvTripsTotal.SubItems.Add(goCardNominalTrips(dateCount).ToString("#,##0"))

                totalWalkupSaleTrips += walkupTripTotal
                totalWalkupInBoundCBDTrips += walkupInBoundCBDTrips(dateCount)
                totalWalkupOutBoundCBDTrips += walkupOutBoundCBDTrips(dateCount)
                totalWalkupInBoundGCTrips += walkupInBoundGCTrips(dateCount)
                totalWalkupOutBoundGCTrips += walkupOutBoundGCTrips(dateCount)
                totalWalkupInBoundSubTrips += walkupInBoundSubTrips(dateCount)
                totalWalkupOutBoundSubTrips += walkupOutBoundSubTrips(dateCount)
                totalWalkupWeeklyTrips += walkupWeeklyTrips(dateCount)
                totalWalkupTransfersTrips += walkupTransfersTrips(dateCount)
                totalWalkupACTrips += walkupACTrips(dateCount)
                totalWalkupNominalTrips += goCardNominalTrips(dateCount)

                ' Actual offline sales: four split fares plus offlineACAFare, in the same column
                ' order as the estimated rows.
                offlineSaleTotal = offlineCBDAFare(dateCount) + offlineGCAFare(dateCount) + offlineSubAFare(dateCount) + offlineTransfersAFare(dateCount) + offlineACAFare(dateCount)
                lvDailyOfflineSalesTotal.SubItems.Add(offlineSaleTotal.ToString("#,###,##0"))
                ' Here #,###,##0 is used instead of #,##0; the extra commas do not change the
                ' output, which is still a grouped whole number.
                lvDailyOfflineSalesTotal.SubItems.Add(offlineCBDAFare(dateCount).ToString("#,###,##0"))
                lvDailyOfflineSalesTotal.SubItems.Add(offlineGCAFare(dateCount).ToString("#,###,##0"))
                lvDailyOfflineSalesTotal.SubItems.Add(offlineSubAFare(dateCount).ToString("#,###,##0"))
                lvDailyOfflineSalesTotal.SubItems.Add(offlineTransfersAFare(dateCount).ToString("#,###,##0"))
                lvDailyOfflineSalesTotal.SubItems.Add(offlineACAFare(dateCount).ToString("#,###,##0"))

                totalOfflineSaleTotal += offlineSaleTotal
                totalOfflineCBDAFare += offlineCBDAFare(dateCount)
                totalOfflineGCAFare += offlineGCAFare(dateCount)
                totalOfflineSubAFare += offlineSubAFare(dateCount)
                totalOfflineTransfersAFare += offlineTransfersAFare(dateCount)
                totalOfflineACAFare += offlineACAFare(dateCount)

                ' Actual offline trips, with offlineACTrips as the fifth and last term.
                offlineTripTotal = offlineCBDTrips(dateCount) + offlineGCTrips(dateCount) + offlineSubTrips(dateCount) + offlineTransfersTrips(dateCount) + offlineACTrips(dateCount)
                lvOfflineTripsTotal.SubItems.Add(offlineTripTotal.ToString("#,###,##0"))
                lvOfflineTripsTotal.SubItems.Add(offlineCBDTrips(dateCount).ToString("#,###,##0"))
                lvOfflineTripsTotal.SubItems.Add(offlineGCTrips(dateCount).ToString("#,###,##0"))
                lvOfflineTripsTotal.SubItems.Add(offlineSubTrips(dateCount).ToString("#,###,##0"))
                lvOfflineTripsTotal.SubItems.Add(offlineTransfersTrips(dateCount).ToString("#,###,##0"))
                lvOfflineTripsTotal.SubItems.Add(offlineACTrips(dateCount).ToString("#,###,##0"))

                totalOfflineTripTotal += offlineTripTotal

                totalOfflineCBDTrips += offlineCBDTrips(dateCount)
                totalOfflineGCTrips += offlineGCTrips(dateCount)
                totalOfflineSubTrips += offlineSubTrips(dateCount)
                totalOfflineTransfersTrips += offlineTransfersTrips(dateCount)
                totalOfflineACTrips += offlineACTrips(dateCount)


                ' Actual fare and kids values go only into the form totals, as in the estimated
                ' branches.
                totalDomestic += fareDomestic(dateCount)
                totalQantas += fareQantas(dateCount)
                totalVirgin += fareVirgin(dateCount)
                totalInternational += fareInternational(dateCount)
                totalCounter += fareCounter(dateCount)
                totalJetStar += fareJetStar(dateCount)
                totalKidsTravelFreeTrips += kidsTravelFreeTrips(dateCount)
            End If

            ' Shading is decided without regard to data. Weekends get LemonChiffon and weekday
            ' holidays get Bisque; a holiday that falls on a weekend stays LemonChiffon because
            ' the holiday list is not checked then.
            If (dayName = "Saturday") Or (dayName = "Sunday") Then
                lvDailySalesTotal.BackColor = Color.LemonChiffon
                lvTripsTotal.BackColor = Color.LemonChiffon
                lvDailyOfflineSalesTotal.BackColor = Color.LemonChiffon
                lvOfflineTripsTotal.BackColor = Color.LemonChiffon
            Else
                ' The first matching holiday entry stops the scan, so duplicate entries have no
                ' further effect.
                For holidayIndex = 0 To holidayCount - 1
                    If publicHolidays(holidayIndex) = dateString Then
                        lvDailySalesTotal.BackColor = Color.Bisque
                        lvTripsTotal.BackColor = Color.Bisque
                        lvDailyOfflineSalesTotal.BackColor = Color.Bisque
                        lvOfflineTripsTotal.BackColor = Color.Bisque
                        Exit For
                    End If
                Next
            End If

            ' Advances the date for the next row, keeping it in step with dateCount.
            totalDate = totalDate.AddDays(1)

        Next

        ' One Total row per list view, appended below the last day; the handles now point at these
        ' rows for the sub-items that follow.
        lvDailySalesTotal = lvDailySales.Items.Add("Total")
        lvTripsTotal = lvTrips.Items.Add("Total")
        lvDailyOfflineSalesTotal = lvOfflineSales.Items.Add("Total")
        lvOfflineTripsTotal = lvOfflineTrips.Items.Add("Total")

        ' Bold alone means every day had data, so the totals are real; bold italic means at least
        ' one day was estimated. For example, a 30-day month with 21 busy and 8 idle data days
        ' sums to 29, which gives bold italic.
        If (idleDayCounter + busyDayCounter) = daysInMonth Then
            lvDailySalesTotal.Font = fBold
            lvTripsTotal.Font = fBold
            lvDailyOfflineSalesTotal.Font = fBold
            lvOfflineTripsTotal.Font = fBold
        Else
            lvDailySalesTotal.Font = fBoth
            lvTripsTotal.Font = fBoth
            lvDailyOfflineSalesTotal.Font = fBoth
            lvOfflineTripsTotal.Font = fBoth
        End If

        ' Thistle sets the Total rows apart from the LemonChiffon and Bisque day shading.
        lvDailySalesTotal.BackColor = Color.Thistle

        ' The empty sub-item fills the date column so the totals line up under the daily numeric
        ' columns.
        lvDailySalesTotal.SubItems.Add("")
        ' The grand total is the sum of the row sums, so it equals the sum of the component totals
        ' that follow, though each displayed value is rounded on its own and may differ by a unit.
        lvDailySalesTotal.SubItems.Add(totalWalkupSaleTotal.ToString("#,###,##0"))

        lvDailySalesTotal.SubItems.Add(totalWalkupInBoundCBDAFare.ToString("#,###,##0"))
        lvDailySalesTotal.SubItems.Add(totalWalkupOutBoundCBDAFare.ToString("#,###,##0"))
        lvDailySalesTotal.SubItems.Add(totalWalkupInBoundGCAFare.ToString("#,###,##0"))
        lvDailySalesTotal.SubItems.Add(totalWalkupOutBoundGCAFare.ToString("#,###,##0"))
        lvDailySalesTotal.SubItems.Add(totalWalkupInBoundSubAFare.ToString("#,###,##0"))
        lvDailySalesTotal.SubItems.Add(totalWalkupOutBoundSubAFare.ToString("#,###,##0"))
        lvDailySalesTotal.SubItems.Add(totalWalkupWeeklyAFare.ToString("#,###,##0"))
        lvDailySalesTotal.SubItems.Add(totalWalkupTransfersAFare.ToString("#,###,##0"))
        lvDailySalesTotal.SubItems.Add(totalWalkupACAFare.ToString("#,###,##0"))
        lvDailySalesTotal.SubItems.Add(totalWalkupNominalFare.ToString("#,###,##0"))
        lvDailySalesTotal.SubItems.Add(totalWalkupTouristFare.ToString("#,###,##0"))

        lvTripsTotal.BackColor = Color.Thistle

        lvTripsTotal.SubItems.Add("")
        ' The trip Total row repeats the daily column order: grand total, then the ten trip
        ' series.
        lvTripsTotal.SubItems.Add(totalWalkupSaleTrips.ToString("#,###,##0"))

        lvTripsTotal.SubItems.Add(totalWalkupInBoundCBDTrips.ToString("#,###,##0"))
        lvTripsTotal.SubItems.Add(totalWalkupOutBoundCBDTrips.ToString("#,###,##0"))
        lvTripsTotal.SubItems.Add(totalWalkupInBoundGCTrips.ToString("#,###,##0"))
        lvTripsTotal.SubItems.Add(totalWalkupOutBoundGCTrips.ToString("#,###,##0"))
        lvTripsTotal.SubItems.Add(totalWalkupInBoundSubTrips.ToString("#,###,##0"))
        lvTripsTotal.SubItems.Add(totalWalkupOutBoundSubTrips.ToString("#,###,##0"))
        lvTripsTotal.SubItems.Add(totalWalkupWeeklyTrips.ToString("#,###,##0"))
        lvTripsTotal.SubItems.Add(totalWalkupTransfersTrips.ToString("#,###,##0"))
        lvTripsTotal.SubItems.Add(totalWalkupACTrips.ToString("#,###,##0"))
        lvTripsTotal.SubItems.Add(totalWalkupNominalTrips.ToString("#,###,##0"))
        lvDailyOfflineSalesTotal.BackColor = Color.Thistle

        lvDailyOfflineSalesTotal.SubItems.Add("")
        ' The offline sales Total row uses the same five-column layout as the daily offline rows.
        lvDailyOfflineSalesTotal.SubItems.Add(totalOfflineSaleTotal.ToString("#,###,##0"))

        lvDailyOfflineSalesTotal.SubItems.Add(totalOfflineCBDAFare.ToString("#,###,##0"))
        lvDailyOfflineSalesTotal.SubItems.Add(totalOfflineGCAFare.ToString("#,###,##0"))
        lvDailyOfflineSalesTotal.SubItems.Add(totalOfflineSubAFare.ToString("#,###,##0"))
        lvDailyOfflineSalesTotal.SubItems.Add(totalOfflineTransfersAFare.ToString("#,###,##0"))
        lvDailyOfflineSalesTotal.SubItems.Add(totalOfflineACAFare.ToString("#,###,##0"))

        lvOfflineTripsTotal.BackColor = Color.Thistle

        lvOfflineTripsTotal.SubItems.Add("")
        ' The offline trips Total row uses the five-column layout of its daily rows.
        lvOfflineTripsTotal.SubItems.Add(totalOfflineTripTotal.ToString("#,###,##0"))

        lvOfflineTripsTotal.SubItems.Add(totalOfflineCBDTrips.ToString("#,###,##0"))
        lvOfflineTripsTotal.SubItems.Add(totalOfflineGCTrips.ToString("#,###,##0"))
        lvOfflineTripsTotal.SubItems.Add(totalOfflineSubTrips.ToString("#,###,##0"))
        lvOfflineTripsTotal.SubItems.Add(totalOfflineTransfersTrips.ToString("#,###,##0"))
        ' No fare or kids column is added here; those month totals stay only in the form fields
        ' rebuilt above.
        lvOfflineTripsTotal.SubItems.Add(totalOfflineACTrips.ToString("#,###,##0"))


    End Sub


End Class
