' Estimates month totals for twenty fare categories by combining recorded daily values with values
' filled in for unrecorded days, scaled against either last month's or last year's daily figures.
' costLastMonth and costLastYear run the same two passes over day indexes 0 to daysInMonth - 1.
' The first pass averages each category over days whose walkupInBoundCBDAFare is nonzero and
' builds a band around that average, sized by the reference period's range relative to its mean.
' The second pass rebuilds the totals: recorded values go in as they are, and an unrecorded day
' gets a point within the band placed where that day's reference figure sits between the reference
' minimum and maximum. Both methods reset and overwrite the same shared total fields, so whatever
' one leaves must be read before the other is called.
Partial Public Class frmMonthlySummary
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Per-day values for this category, indexed from 0 to daysInMonth - 1 like the other fare
    ''' arrays. A day's entry is added to totalWalkupQuareliaFare only when walkupInBoundCBDAFare
    ''' for that day is nonzero; otherwise the methods below replace it with an estimate.
    ''' </summary>
    Dim walkupQuareliaFare() As Double
    ''' <summary>
    ''' Companion to walkupQuareliaFare for the offline figures, read under the same recorded-day
    ''' test and with the same length requirement.
    ''' </summary>
    Dim offlineQuareliaFare() As Double

    ''' <summary>
    ''' Accumulator shared with the other category totals. Both methods zero it, sum recorded days
    ''' into it to form an average, and zero it again. When they return, it holds the month's
    ''' recorded plus estimated total.
    ''' </summary>
    Dim totalWalkupQuareliaFare As Double
    ''' <summary>
    ''' Offline counterpart of totalWalkupQuareliaFare, with the same reset-and-rebuild cycle in
    ''' both methods.
    ''' </summary>
    Dim totalOfflineQuareliaFare As Double

    ''' <summary>
    ''' Fills the shared category totals for the month, using last month's daily figures to shape
    ''' estimates for days with no recorded fares. The first loop yields per-category averages and a
    ''' band around each; the second loop rebuilds the totals from recorded values and band
    ''' estimates. lastMonthFigures and the fare arrays need at least daysInMonth entries, or
    ''' indexing raises IndexOutOfRangeException. lastMonthMaximum and lastMonthMinimum must be set
    ''' beforehand.
    ''' </summary>
    Private Sub costLastMonth()
        Dim g As Integer
        Dim count As Integer
        Dim runningDate As Date

        Dim lastMonthTotal As Double
        Dim lastMonthAverage As Double
        Dim totalLastMonthDays As Integer
        ' Number of days in this month whose walkupInBoundCBDAFare is nonzero. It is the divisor
        ' for every category average, so a day with no recorded fares does not dilute them.
        Dim totalDays As Integer

        ' Totals are zeroed before the first pass because they are shared state. Values left by an
        ' earlier call of this method or of costLastYear would otherwise be folded into the
        ' averages.
        totalWalkupLimoFare = 0
        totalOfflineLimoFare = 0
        totalWalkupSmartPassFare = 0
        totalOfflineSmartPassFare = 0
        totalWalkupFunPassFare = 0
        totalOfflineFunPassFare = 0
        totalWalkupBrisPassFare = 0
        totalOfflineBrisPassFare = 0
        totalWalkupQuareliaFare = 0
        totalOfflineQuareliaFare = 0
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

        ' Per-category averages over recorded days. They keep their default of zero when no day is
        ' recorded, which later makes every estimate zero.
        Dim averageWalkupLimoFare As Double
        Dim averageOfflineLimoFare As Double
        Dim averageWalkupSmartPassFare As Double
        Dim averageOfflineSmartPassFare As Double
        Dim averageWalkupFunPassFare As Double
        Dim averageOfflineFunPassFare As Double
        Dim averageWalkupBrisPassFare As Double
        Dim averageOfflineBrisPassFare As Double
        Dim averageWalkupQuareliaFare As Double
        Dim averageOfflineQuareliaFare As Double
        Dim averageSQCBDFare As Double
        Dim averageSQGCFare As Double
        Dim averageSQSubFare As Double
        Dim averageSQTransfersFare As Double
        Dim averageSQACFare As Double
        Dim averageAgentCBDFare As Double
        Dim averageAgentGCFare As Double
        Dim averageAgentSubFare As Double
        Dim averageAgentTransfersFare As Double
        Dim averageAgentACFare As Double

        ' Despite the name, this holds last month's range, maximum minus minimum. The per-category
        ' values below hold that range rescaled to each category; they are band widths, not
        ' statistical deviations.
        Dim standardDeviationLastMonth As Double
        Dim standardDeviationWalkupLimoFare As Double
        Dim standardDeviationOfflineLimoFare As Double
        Dim standardDeviationWalkupSmartPassFare As Double
        Dim standardDeviationOfflineSmartPassFare As Double
        Dim standardDeviationWalkupFunPassFare As Double
        Dim standardDeviationOfflineFunPassFare As Double
        Dim standardDeviationWalkupBrisPassFare As Double
        Dim standardDeviationOfflineBrisPassFare As Double
        Dim standardDeviationWalkupQuareliaFare As Double
        Dim standardDeviationOfflineQuareliaFare As Double

        Dim standardDeviationSQCBDFare As Double
        Dim standardDeviationSQGCFare As Double
        Dim standardDeviationSQSubFare As Double
        Dim standardDeviationSQTransfersFare As Double
        Dim standardDeviationSQACFare As Double

        Dim standardDeviationAgentCBDFare As Double
        Dim standardDeviationAgentGCFare As Double
        Dim standardDeviationAgentSubFare As Double
        Dim standardDeviationAgentTransfersFare As Double
        Dim standardDeviationAgentACFare As Double

        ' Lower edge of each category's band, half a band width below its average, so the band is
        ' centred on the average. These stay zero if the scaling block is skipped.
        Dim minimumWalkupLimoFare As Double
        Dim minimumOfflineLimoFare As Double
        Dim minimumWalkupSmartPassFare As Double
        Dim minimumOfflineSmartPassFare As Double
        Dim minimumWalkupFunPassFare As Double
        Dim minimumOfflineFunPassFare As Double
        Dim minimumWalkupBrisPassFare As Double
        Dim minimumOfflineBrisPassFare As Double
        Dim minimumWalkupQuareliaFare As Double
        Dim minimumOfflineQuareliaFare As Double


        Dim minimumSQCBDFare As Double
        Dim minimumSQGCFare As Double
        Dim minimumSQSubFare As Double
        Dim minimumSQTransfersFare As Double
        Dim minimumSQACFare As Double

        Dim minimumAgentCBDFare As Double
        Dim minimumAgentGCFare As Double
        Dim minimumAgentSubFare As Double
        Dim minimumAgentTransfersFare As Double
        Dim minimumAgentACFare As Double

        runningDate = startDate

        ' First pass: gathers the reference mean and this month's recorded-day sums in one walk
        ' over the month's day indexes.
        For count = 0 To daysInMonth - 1
            ' A zero figure is treated as no data and left out of both count and total, so the
            ' mean covers real days. For example, figures 80, 0 and 120 give 200 / 2 = 100, not
            ' 66.67.
            If lastMonthFigures(count) <> 0 Then
                totalLastMonthDays += 1
                lastMonthTotal += lastMonthFigures(count)

            End If
            ' One test decides for all twenty categories at once. On a recorded day, a category
            ' that happens to be zero still counts in totalDays and pulls its average down.
            If walkupInBoundCBDAFare(count) <> 0 Then
                totalDays += 1
                totalWalkupLimoFare += walkupLimoFare(count)
                totalOfflineLimoFare += offlineLimoFare(count)
                totalWalkupSmartPassFare += walkupSmartPassFare(count)
                totalOfflineSmartPassFare += offlineSmartPassFare(count)
                totalWalkupFunPassFare += walkupFunPassFare(count)
                totalOfflineFunPassFare += offlineFunPassFare(count)
                totalWalkupBrisPassFare += walkupBrisPassFare(count)
                totalOfflineBrisPassFare += offlineBrisPassFare(count)
                totalWalkupQuareliaFare += walkupQuareliaFare(count)
                totalOfflineQuareliaFare += offlineQuareliaFare(count)
                totalSQCBDFare += sqCBDFare(count)
                totalSQGCFare += sqGCFare(count)
                totalSQSubFare += sqSubFare(count)
                totalSQTransfersFare += sqTransfersFare(count)
                totalSQACFare += sqACFare(count)
                totalAgentCBDFare += agentCBDFare(count)
                totalAgentGCFare += agentGCFare(count)
                totalAgentSubFare += agentSubFare(count)
                totalAgentTransfersFare += agentTransfersFare(count)
                totalAgentACFare += agentACFare(count)
            End If
        Next
        ' Stays zero when last month has no nonzero figure, which later skips the band calculation
        ' and leaves every band width and minimum at zero.
        lastMonthAverage = 0
        If totalLastMonthDays > 0 Then
            lastMonthAverage = lastMonthTotal / totalLastMonthDays
        End If

        ' Range of last month's figures; for example, maximum 150 and minimum 50 give 100. It
        ' gates the estimates in the second pass: at zero or below, no unrecorded day gets an
        ' estimate.
        standardDeviationLastMonth = lastMonthMaximum - lastMonthMinimum

        ' Guards the divisions. With no recorded day this month, the averages, widths and minimums
        ' all remain zero.
        If totalDays > 0 Then
            ' A category's average is its recorded-day sum over totalDays; for example, 200 across
            ' 10 recorded days gives 20.
            averageWalkupLimoFare = totalWalkupLimoFare / totalDays
            averageOfflineLimoFare = totalOfflineLimoFare / totalDays
            averageWalkupSmartPassFare = totalWalkupSmartPassFare / totalDays
            averageOfflineSmartPassFare = totalOfflineSmartPassFare / totalDays
            averageWalkupFunPassFare = totalWalkupFunPassFare / totalDays
            averageOfflineFunPassFare = totalOfflineFunPassFare / totalDays
            averageWalkupBrisPassFare = totalWalkupBrisPassFare / totalDays
            averageOfflineBrisPassFare = totalOfflineBrisPassFare / totalDays
            averageWalkupQuareliaFare = totalWalkupQuareliaFare / totalDays
            averageOfflineQuareliaFare = totalOfflineQuareliaFare / totalDays
            averageSQCBDFare = totalSQCBDFare / totalDays
            averageSQGCFare = totalSQGCFare / totalDays
            averageSQSubFare = totalSQSubFare / totalDays
            averageSQTransfersFare = totalSQTransfersFare / totalDays
            averageSQACFare = totalSQACFare / totalDays
            averageAgentCBDFare = totalAgentCBDFare / totalDays
            averageAgentGCFare = totalAgentGCFare / totalDays
            averageAgentSubFare = totalAgentSubFare / totalDays
            averageAgentTransfersFare = totalAgentTransfersFare / totalDays
            averageAgentACFare = totalAgentACFare / totalDays

            ' Each category's band width is its average multiplied by last month's range-to-mean
            ' ratio, so categories vary in proportion to their own size. With range 100 and mean
            ' 100 the ratio is 1, and a category averaging 20 gets a width of 20. A non-positive
            ' mean skips this block and leaves the widths at zero.
            If lastMonthAverage > 0 Then
                standardDeviationWalkupLimoFare = (standardDeviationLastMonth / lastMonthAverage) * averageWalkupLimoFare
                standardDeviationOfflineLimoFare = (standardDeviationLastMonth / lastMonthAverage) * averageOfflineLimoFare
                standardDeviationWalkupSmartPassFare = (standardDeviationLastMonth / lastMonthAverage) * averageWalkupSmartPassFare
                standardDeviationOfflineSmartPassFare = (standardDeviationLastMonth / lastMonthAverage) * averageOfflineSmartPassFare
                standardDeviationWalkupFunPassFare = (standardDeviationLastMonth / lastMonthAverage) * averageWalkupFunPassFare
                standardDeviationOfflineFunPassFare = (standardDeviationLastMonth / lastMonthAverage) * averageOfflineFunPassFare
                standardDeviationWalkupBrisPassFare = (standardDeviationLastMonth / lastMonthAverage) * averageWalkupBrisPassFare
                standardDeviationOfflineBrisPassFare = (standardDeviationLastMonth / lastMonthAverage) * averageOfflineBrisPassFare
                standardDeviationWalkupQuareliaFare = (standardDeviationLastMonth / lastMonthAverage) * averageWalkupQuareliaFare
                standardDeviationOfflineQuareliaFare = (standardDeviationLastMonth / lastMonthAverage) * averageOfflineQuareliaFare
                standardDeviationSQCBDFare = (standardDeviationLastMonth / lastMonthAverage) * averageSQCBDFare
                standardDeviationSQGCFare = (standardDeviationLastMonth / lastMonthAverage) * averageSQGCFare
                standardDeviationSQSubFare = (standardDeviationLastMonth / lastMonthAverage) * averageSQSubFare
                standardDeviationSQTransfersFare = (standardDeviationLastMonth / lastMonthAverage) * averageSQTransfersFare
                standardDeviationSQACFare = (standardDeviationLastMonth / lastMonthAverage) * averageSQACFare
                standardDeviationAgentCBDFare = (standardDeviationLastMonth / lastMonthAverage) * averageAgentCBDFare
                standardDeviationAgentGCFare = (standardDeviationLastMonth / lastMonthAverage) * averageAgentGCFare
                standardDeviationAgentSubFare = (standardDeviationLastMonth / lastMonthAverage) * averageAgentSubFare
                standardDeviationAgentTransfersFare = (standardDeviationLastMonth / lastMonthAverage) * averageAgentTransfersFare
                standardDeviationAgentACFare = (standardDeviationLastMonth / lastMonthAverage) * averageAgentACFare

                ' Continuing the example, average 20 and width 20 give minimum 10. Estimates for
                ' this category then run from 10 at last month's minimum to 30 at its maximum.
                minimumWalkupLimoFare = averageWalkupLimoFare - (standardDeviationWalkupLimoFare / 2)
                minimumOfflineLimoFare = averageOfflineLimoFare - (standardDeviationOfflineLimoFare / 2)
                minimumWalkupSmartPassFare = averageWalkupSmartPassFare - (standardDeviationWalkupSmartPassFare / 2)
                minimumOfflineSmartPassFare = averageOfflineSmartPassFare - (standardDeviationOfflineSmartPassFare / 2)
                minimumWalkupFunPassFare = averageWalkupFunPassFare - (standardDeviationWalkupFunPassFare / 2)
                minimumOfflineFunPassFare = averageOfflineFunPassFare - (standardDeviationOfflineFunPassFare / 2)
                minimumWalkupBrisPassFare = averageWalkupBrisPassFare - (standardDeviationWalkupBrisPassFare / 2)
                minimumOfflineBrisPassFare = averageOfflineBrisPassFare - (standardDeviationOfflineBrisPassFare / 2)
                minimumWalkupQuareliaFare = averageWalkupQuareliaFare - (standardDeviationWalkupQuareliaFare / 2)
                minimumOfflineQuareliaFare = averageOfflineQuareliaFare - (standardDeviationOfflineQuareliaFare / 2)
                minimumSQCBDFare = averageSQCBDFare - (standardDeviationSQCBDFare / 2)
                minimumSQGCFare = averageSQGCFare - (standardDeviationSQGCFare / 2)
                minimumSQSubFare = averageSQSubFare - (standardDeviationSQSubFare / 2)
                minimumSQTransfersFare = averageSQTransfersFare - (standardDeviationSQTransfersFare / 2)
                minimumSQACFare = averageSQACFare - (standardDeviationSQACFare / 2)
                minimumAgentCBDFare = averageAgentCBDFare - (standardDeviationAgentCBDFare / 2)
                minimumAgentGCFare = averageAgentGCFare - (standardDeviationAgentGCFare / 2)
                minimumAgentSubFare = averageAgentSubFare - (standardDeviationAgentSubFare / 2)
                minimumAgentTransfersFare = averageAgentTransfersFare - (standardDeviationAgentTransfersFare / 2)
                minimumAgentACFare = averageAgentACFare - (standardDeviationAgentACFare / 2)
            End If

        End If
        ' Second reset: the first-pass sums have already been turned into averages, and the second
        ' pass rebuilds the totals from nothing. Without this reset, recorded days would be
        ' counted twice.
        totalWalkupLimoFare = 0
        totalOfflineLimoFare = 0
        totalWalkupSmartPassFare = 0
        totalOfflineSmartPassFare = 0
        totalWalkupFunPassFare = 0
        totalOfflineFunPassFare = 0
        totalWalkupBrisPassFare = 0
        totalOfflineBrisPassFare = 0
        totalWalkupQuareliaFare = 0
        totalOfflineQuareliaFare = 0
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
        runningDate = startDate
        ' Second pass: a recorded day contributes its actual values and an unrecorded day
        ' contributes band estimates. The totals left when the loop ends are the method's result.
        For count = 0 To daysInMonth - 1
            ' Any nonzero value counts as recorded, as in the first pass.
            If walkupInBoundCBDAFare(count) <> 0 Then
                ' On a recorded day the actual values enter the totals unchanged, and no estimate
                ' is made even if last month's figure for that day is zero.
                totalWalkupLimoFare += walkupLimoFare(count)
                totalOfflineLimoFare += offlineLimoFare(count)
                totalWalkupSmartPassFare += walkupSmartPassFare(count)
                totalOfflineSmartPassFare += offlineSmartPassFare(count)
                totalWalkupFunPassFare += walkupFunPassFare(count)
                totalOfflineFunPassFare += offlineFunPassFare(count)
                totalWalkupBrisPassFare += walkupBrisPassFare(count)
                totalOfflineBrisPassFare += offlineBrisPassFare(count)
                totalWalkupQuareliaFare += walkupQuareliaFare(count)
                totalOfflineQuareliaFare += offlineQuareliaFare(count)
                totalSQCBDFare += sqCBDFare(count)
                totalSQGCFare += sqGCFare(count)
                totalSQSubFare += sqSubFare(count)
                totalSQTransfersFare += sqTransfersFare(count)
                totalSQACFare += sqACFare(count)
                totalAgentCBDFare += agentCBDFare(count)
                totalAgentGCFare += agentGCFare(count)
                totalAgentSubFare += agentSubFare(count)
                totalAgentTransfersFare += agentTransfersFare(count)
                totalAgentACFare += agentACFare(count)
            Else
                ' Estimates start at zero for the day. When the range is not positive they are
                ' never added, so that day adds nothing to any total.
                Dim walkupLimo As Double = 0
                Dim offlineLimo As Double = 0
                Dim walkupSmartPass As Double = 0
                Dim offlineSmartPass As Double = 0
                Dim walkupFunPass As Double = 0
                Dim offlineFunPass As Double = 0
                Dim walkupBrisPass As Double = 0
                Dim offlineBrisPass As Double = 0
                Dim walkupQuarelia As Double = 0
                Dim offlineQuarelia As Double = 0
                Dim sqCBD As Double = 0
                Dim sqGC As Double = 0
                Dim sqSub As Double = 0
                Dim sqTransfers As Double = 0
                Dim sqAC As Double = 0
                Dim agentCBD As Double = 0
                Dim agentGC As Double = 0
                Dim agentSub As Double = 0
                Dim agentTransfers As Double = 0
                Dim agentAC As Double = 0
                ' The range is the divisor below, so this check prevents division by zero. A zero
                ' range arises when last month's maximum equals its minimum.
                If standardDeviationLastMonth > 0 Then
                    Dim percentageMonth As Double
                    Dim percentageFiguresAdd As Double
                    ' Places the day's reference figure within last month's range as a percentage,
                    ' substituting the mean when that day's figure is zero. With minimum 50 and
                    ' range 100, a figure of 150 gives 100, and a zero figure with mean 100 gives
                    ' 50. A figure outside the range gives a value below 0 or above 100, and the
                    ' estimate then falls outside the band.
                    percentageMonth = ((If(lastMonthFigures(count) = 0, lastMonthAverage, lastMonthFigures(count)) - lastMonthMinimum) / standardDeviationLastMonth) * 100
                    percentageFiguresAdd = 0


                    ' Maps the percentage onto each category's band: the minimum plus that share
                    ' of the width. In the running example, a 100 percent day gives 10 + 100 * 20
                    ' / 100 = 30, and a 50 percent day gives 20, the category average.
                    walkupLimo = minimumWalkupLimoFare + ((percentageMonth * standardDeviationWalkupLimoFare) / 100)
                    offlineLimo = minimumOfflineLimoFare + ((percentageMonth * standardDeviationOfflineLimoFare) / 100)
                    walkupSmartPass = minimumWalkupSmartPassFare + ((percentageMonth * standardDeviationWalkupSmartPassFare) / 100)
                    offlineSmartPass = minimumOfflineSmartPassFare + ((percentageMonth * standardDeviationOfflineSmartPassFare) / 100)
                    walkupFunPass = minimumWalkupFunPassFare + ((percentageMonth * standardDeviationWalkupFunPassFare) / 100)
                    offlineFunPass = minimumOfflineFunPassFare + ((percentageMonth * standardDeviationOfflineFunPassFare) / 100)
                    walkupBrisPass = minimumWalkupBrisPassFare + ((percentageMonth * standardDeviationWalkupBrisPassFare) / 100)
                    offlineBrisPass = minimumOfflineBrisPassFare + ((percentageMonth * standardDeviationOfflineBrisPassFare) / 100)
                    walkupQuarelia = minimumWalkupQuareliaFare + ((percentageMonth * standardDeviationWalkupQuareliaFare) / 100)
                    offlineQuarelia = minimumOfflineQuareliaFare + ((percentageMonth * standardDeviationOfflineQuareliaFare) / 100)
                    sqCBD = minimumSQCBDFare + ((percentageMonth * standardDeviationSQCBDFare) / 100)
                    sqGC = minimumSQGCFare + ((percentageMonth * standardDeviationSQGCFare) / 100)
                    sqSub = minimumSQSubFare + ((percentageMonth * standardDeviationSQSubFare) / 100)
                    sqTransfers = minimumSQTransfersFare + ((percentageMonth * standardDeviationSQTransfersFare) / 100)
                    sqAC = minimumSQACFare + ((percentageMonth * standardDeviationSQACFare) / 100)
                    agentCBD = minimumAgentCBDFare + ((percentageMonth * standardDeviationAgentCBDFare) / 100)
                    agentGC = minimumAgentGCFare + ((percentageMonth * standardDeviationAgentGCFare) / 100)
                    agentSub = minimumAgentSubFare + ((percentageMonth * standardDeviationAgentSubFare) / 100)
                    agentTransfers = minimumAgentTransfersFare + ((percentageMonth * standardDeviationAgentTransfersFare) / 100)
                    agentAC = minimumAgentACFare + ((percentageMonth * standardDeviationAgentACFare) / 100)

                    ' Estimates join the same totals as recorded values, so after the loop each
                    ' total is a full-month figure mixing actual and estimated days.
                    totalWalkupLimoFare += walkupLimo
                    totalOfflineLimoFare += offlineLimo
                    totalWalkupSmartPassFare += walkupSmartPass
                    totalOfflineSmartPassFare += offlineSmartPass
                    totalWalkupFunPassFare += walkupFunPass
                    totalOfflineFunPassFare += offlineFunPass
                    totalWalkupBrisPassFare += walkupBrisPass
                    totalOfflineBrisPassFare += offlineBrisPass
                    totalWalkupQuareliaFare += walkupQuarelia
                    totalOfflineQuareliaFare += offlineQuarelia
                    totalSQCBDFare += sqCBD
                    totalSQGCFare += sqGC
                    totalSQSubFare += sqSub
                    totalSQTransfersFare += sqTransfers
                    totalSQACFare += sqAC
                    totalAgentCBDFare += agentCBD
                    totalAgentGCFare += agentGC
                    totalAgentSubFare += agentSub
                    totalAgentTransfersFare += agentTransfers
                    totalAgentACFare += agentAC
                End If
            End If
            runningDate = runningDate.AddDays(1)
        Next
    End Sub

    ''' <summary>
    ''' Same two-pass estimate as costLastMonth, but the band and the placement of unrecorded days
    ''' come from lastYearFigures, lastYearMaximum and lastYearMinimum. It still walks this month's
    ''' daysInMonth days and the same fare arrays. It writes into the same shared totals, so it
    ''' replaces whatever costLastMonth left there.
    ''' </summary>
    Private Sub costLastYear()
        Dim g As Integer
        Dim count As Integer
        Dim runningDate As Date

        ' Sum and mean of last year's nonzero figures. The mean scales the band and stands in for
        ' a zero figure in the second pass.
        Dim lastYearTotal As Double
        Dim lastYearAverage As Double
        Dim totalLastYearDays As Integer
        Dim totalDays As Integer

        ' Reset for the same reason as in costLastMonth: these totals may still hold the result of
        ' a previous call.
        totalWalkupLimoFare = 0
        totalOfflineLimoFare = 0
        totalWalkupSmartPassFare = 0
        totalOfflineSmartPassFare = 0
        totalWalkupFunPassFare = 0
        totalOfflineFunPassFare = 0
        totalWalkupBrisPassFare = 0
        totalOfflineBrisPassFare = 0
        totalWalkupQuareliaFare = 0
        totalOfflineQuareliaFare = 0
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

        Dim averageWalkupLimoFare As Double
        Dim averageOfflineLimoFare As Double
        Dim averageWalkupSmartPassFare As Double
        Dim averageOfflineSmartPassFare As Double
        Dim averageWalkupFunPassFare As Double
        Dim averageOfflineFunPassFare As Double
        Dim averageWalkupBrisPassFare As Double
        Dim averageOfflineBrisPassFare As Double
        Dim averageWalkupQuareliaFare As Double
        Dim averageOfflineQuareliaFare As Double
        Dim averageSQCBDFare As Double
        Dim averageSQGCFare As Double
        Dim averageSQSubFare As Double
        Dim averageSQTransfersFare As Double
        Dim averageSQACFare As Double
        Dim averageAgentCBDFare As Double
        Dim averageAgentGCFare As Double
        Dim averageAgentSubFare As Double
        Dim averageAgentTransfersFare As Double
        Dim averageAgentACFare As Double

        ' Holds last year's range, not a statistical deviation. The per-category values are that
        ' range rescaled to each category as a band width.
        Dim standardDeviationLastYear As Double
        Dim standardDeviationWalkupLimoFare As Double
        Dim standardDeviationOfflineLimoFare As Double
        Dim standardDeviationWalkupSmartPassFare As Double
        Dim standardDeviationOfflineSmartPassFare As Double
        Dim standardDeviationWalkupFunPassFare As Double
        Dim standardDeviationOfflineFunPassFare As Double
        Dim standardDeviationWalkupBrisPassFare As Double
        Dim standardDeviationOfflineBrisPassFare As Double
        Dim standardDeviationWalkupQuareliaFare As Double
        Dim standardDeviationOfflineQuareliaFare As Double

        Dim standardDeviationSQCBDFare As Double
        Dim standardDeviationSQGCFare As Double
        Dim standardDeviationSQSubFare As Double
        Dim standardDeviationSQTransfersFare As Double
        Dim standardDeviationSQACFare As Double

        Dim standardDeviationAgentCBDFare As Double
        Dim standardDeviationAgentGCFare As Double
        Dim standardDeviationAgentSubFare As Double
        Dim standardDeviationAgentTransfersFare As Double
        Dim standardDeviationAgentACFare As Double

        ' Band lower edges; they remain zero if either the totalDays test or the lastYearAverage
        ' test fails.
        Dim minimumWalkupLimoFare As Double
        Dim minimumOfflineLimoFare As Double
        Dim minimumWalkupSmartPassFare As Double
        Dim minimumOfflineSmartPassFare As Double
        Dim minimumWalkupFunPassFare As Double
        Dim minimumOfflineFunPassFare As Double
        Dim minimumWalkupBrisPassFare As Double
        Dim minimumOfflineBrisPassFare As Double
        Dim minimumWalkupQuareliaFare As Double
        Dim minimumOfflineQuareliaFare As Double

        Dim minimumSQCBDFare As Double
        Dim minimumSQGCFare As Double
        Dim minimumSQSubFare As Double
        Dim minimumSQTransfersFare As Double
        Dim minimumSQACFare As Double

        Dim minimumAgentCBDFare As Double
        Dim minimumAgentGCFare As Double
        Dim minimumAgentSubFare As Double
        Dim minimumAgentTransfersFare As Double
        Dim minimumAgentACFare As Double

        runningDate = startDate

        ' lastYearFigures is read with this month's day index, so it must hold at least
        ' daysInMonth entries aligned with the fare arrays.
        For count = 0 To daysInMonth - 1
            ' Zero last-year figures are skipped, so lastYearAverage is a mean over days with
            ' data.
            If lastYearFigures(count) <> 0 Then
                totalLastYearDays += 1
                lastYearTotal += lastYearFigures(count)

            End If
            ' Same recorded-day test as costLastMonth, so both methods base their averages on the
            ' same set of days.
            If walkupInBoundCBDAFare(count) <> 0 Then
                ' totalDays counts recorded days only and is the sole divisor for the averages
                ' below.
                totalDays += 1
                totalWalkupLimoFare += walkupLimoFare(count)
                totalOfflineLimoFare += offlineLimoFare(count)
                totalWalkupSmartPassFare += walkupSmartPassFare(count)
                totalOfflineSmartPassFare += offlineSmartPassFare(count)
                totalWalkupFunPassFare += walkupFunPassFare(count)
                totalOfflineFunPassFare += offlineFunPassFare(count)
                totalWalkupBrisPassFare += walkupBrisPassFare(count)
                totalOfflineBrisPassFare += offlineBrisPassFare(count)
                totalWalkupQuareliaFare += walkupQuareliaFare(count)
                totalOfflineQuareliaFare += offlineQuareliaFare(count)
                totalSQCBDFare += sqCBDFare(count)
                totalSQGCFare += sqGCFare(count)
                totalSQSubFare += sqSubFare(count)
                totalSQTransfersFare += sqTransfersFare(count)
                totalSQACFare += sqACFare(count)
                totalAgentCBDFare += agentCBDFare(count)
                totalAgentGCFare += agentGCFare(count)
                totalAgentSubFare += agentSubFare(count)
                totalAgentTransfersFare += agentTransfersFare(count)
                totalAgentACFare += agentACFare(count)
            End If
        Next
        ' With no nonzero last-year figure the mean stays zero, the band calculation is skipped,
        ' and estimates fall to zero.
        lastYearAverage = 0
        If totalLastYearDays > 0 Then
            lastYearAverage = lastYearTotal / totalLastYearDays
        End If

        ' Range of last year's figures; for example, maximum 300 and minimum 100 give 200.
        standardDeviationLastYear = lastYearMaximum - lastYearMinimum

        ' These averages use the same days and fare arrays as costLastMonth. If the arrays are
        ' unchanged between the two calls, they equal that method's averages; only the band widths
        ' differ.
        If totalDays > 0 Then
            averageWalkupLimoFare = totalWalkupLimoFare / totalDays
            averageOfflineLimoFare = totalOfflineLimoFare / totalDays
            averageWalkupSmartPassFare = totalWalkupSmartPassFare / totalDays
            averageOfflineSmartPassFare = totalOfflineSmartPassFare / totalDays
            averageWalkupFunPassFare = totalWalkupFunPassFare / totalDays
            averageOfflineFunPassFare = totalOfflineFunPassFare / totalDays
            averageWalkupBrisPassFare = totalWalkupBrisPassFare / totalDays
            averageOfflineBrisPassFare = totalOfflineBrisPassFare / totalDays
            averageWalkupQuareliaFare = totalWalkupQuareliaFare / totalDays
            averageOfflineQuareliaFare = totalOfflineQuareliaFare / totalDays
            averageSQCBDFare = totalSQCBDFare / totalDays
            averageSQGCFare = totalSQGCFare / totalDays
            averageSQSubFare = totalSQSubFare / totalDays
            averageSQTransfersFare = totalSQTransfersFare / totalDays
            averageSQACFare = totalSQACFare / totalDays
            averageAgentCBDFare = totalAgentCBDFare / totalDays
            averageAgentGCFare = totalAgentGCFare / totalDays
            averageAgentSubFare = totalAgentSubFare / totalDays
            averageAgentTransfersFare = totalAgentTransfersFare / totalDays
            averageAgentACFare = totalAgentACFare / totalDays

            ' Scales each category by last year's range-to-mean ratio. With range 200 and mean 250
            ' the ratio is 0.8, so a category averaging 50 gets a band width of 40.
            If lastYearAverage > 0 Then
                standardDeviationWalkupLimoFare = (standardDeviationLastYear / lastYearAverage) * averageWalkupLimoFare
                standardDeviationOfflineLimoFare = (standardDeviationLastYear / lastYearAverage) * averageOfflineLimoFare
                standardDeviationWalkupSmartPassFare = (standardDeviationLastYear / lastYearAverage) * averageWalkupSmartPassFare
                standardDeviationOfflineSmartPassFare = (standardDeviationLastYear / lastYearAverage) * averageOfflineSmartPassFare
                standardDeviationWalkupFunPassFare = (standardDeviationLastYear / lastYearAverage) * averageWalkupFunPassFare
                standardDeviationOfflineFunPassFare = (standardDeviationLastYear / lastYearAverage) * averageOfflineFunPassFare
                standardDeviationWalkupBrisPassFare = (standardDeviationLastYear / lastYearAverage) * averageWalkupBrisPassFare
                standardDeviationOfflineBrisPassFare = (standardDeviationLastYear / lastYearAverage) * averageOfflineBrisPassFare
                standardDeviationWalkupQuareliaFare = (standardDeviationLastYear / lastYearAverage) * averageWalkupQuareliaFare
                standardDeviationOfflineQuareliaFare = (standardDeviationLastYear / lastYearAverage) * averageOfflineQuareliaFare
                standardDeviationSQCBDFare = (standardDeviationLastYear / lastYearAverage) * averageSQCBDFare
                standardDeviationSQGCFare = (standardDeviationLastYear / lastYearAverage) * averageSQGCFare
                standardDeviationSQSubFare = (standardDeviationLastYear / lastYearAverage) * averageSQSubFare
                standardDeviationSQTransfersFare = (standardDeviationLastYear / lastYearAverage) * averageSQTransfersFare
                standardDeviationSQACFare = (standardDeviationLastYear / lastYearAverage) * averageSQACFare
                standardDeviationAgentCBDFare = (standardDeviationLastYear / lastYearAverage) * averageAgentCBDFare
                standardDeviationAgentGCFare = (standardDeviationLastYear / lastYearAverage) * averageAgentGCFare
                standardDeviationAgentSubFare = (standardDeviationLastYear / lastYearAverage) * averageAgentSubFare
                standardDeviationAgentTransfersFare = (standardDeviationLastYear / lastYearAverage) * averageAgentTransfersFare
                standardDeviationAgentACFare = (standardDeviationLastYear / lastYearAverage) * averageAgentACFare

                ' Centres the band on the average: 50 - 40 / 2 = 30. Estimates then run from 30 at
                ' last year's minimum to 70 at its maximum.
                minimumWalkupLimoFare = averageWalkupLimoFare - (standardDeviationWalkupLimoFare / 2)
                minimumOfflineLimoFare = averageOfflineLimoFare - (standardDeviationOfflineLimoFare / 2)
                minimumWalkupSmartPassFare = averageWalkupSmartPassFare - (standardDeviationWalkupSmartPassFare / 2)
                minimumOfflineSmartPassFare = averageOfflineSmartPassFare - (standardDeviationOfflineSmartPassFare / 2)
                minimumWalkupFunPassFare = averageWalkupFunPassFare - (standardDeviationWalkupFunPassFare / 2)
                minimumOfflineFunPassFare = averageOfflineFunPassFare - (standardDeviationOfflineFunPassFare / 2)
                minimumWalkupBrisPassFare = averageWalkupBrisPassFare - (standardDeviationWalkupBrisPassFare / 2)
                minimumOfflineBrisPassFare = averageOfflineBrisPassFare - (standardDeviationOfflineBrisPassFare / 2)
                minimumWalkupQuareliaFare = averageWalkupQuareliaFare - (standardDeviationWalkupQuareliaFare / 2)
                minimumOfflineQuareliaFare = averageOfflineQuareliaFare - (standardDeviationOfflineQuareliaFare / 2)
                minimumSQCBDFare = averageSQCBDFare - (standardDeviationSQCBDFare / 2)
                minimumSQGCFare = averageSQGCFare - (standardDeviationSQGCFare / 2)
                minimumSQSubFare = averageSQSubFare - (standardDeviationSQSubFare / 2)
                minimumSQTransfersFare = averageSQTransfersFare - (standardDeviationSQTransfersFare / 2)
                minimumSQACFare = averageSQACFare - (standardDeviationSQACFare / 2)

                minimumAgentCBDFare = averageAgentCBDFare - (standardDeviationAgentCBDFare / 2)
                minimumAgentGCFare = averageAgentGCFare - (standardDeviationAgentGCFare / 2)
                minimumAgentSubFare = averageAgentSubFare - (standardDeviationAgentSubFare / 2)
                minimumAgentTransfersFare = averageAgentTransfersFare - (standardDeviationAgentTransfersFare / 2)
                minimumAgentACFare = averageAgentACFare - (standardDeviationAgentACFare / 2)
            End If

        End If
        ' Clears the first-pass sums so the second pass can rebuild the totals without counting
        ' recorded days twice.
        totalWalkupLimoFare = 0
        totalOfflineLimoFare = 0
        totalWalkupSmartPassFare = 0
        totalOfflineSmartPassFare = 0
        totalWalkupFunPassFare = 0
        totalOfflineFunPassFare = 0
        totalWalkupBrisPassFare = 0
        totalOfflineBrisPassFare = 0
        totalWalkupQuareliaFare = 0
        totalOfflineQuareliaFare = 0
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
        runningDate = startDate
        ' Second pass over the same days, producing the totals the caller reads after this method
        ' returns.
        For count = 0 To daysInMonth - 1
            ' Any nonzero value counts as recorded, as in the first pass.
            If walkupInBoundCBDAFare(count) <> 0 Then
                ' A recorded day's actual values go in unchanged; last year's figure for that day
                ' plays no part.
                totalWalkupLimoFare += walkupLimoFare(count)
                totalOfflineLimoFare += offlineLimoFare(count)
                totalWalkupSmartPassFare += walkupSmartPassFare(count)
                totalOfflineSmartPassFare += offlineSmartPassFare(count)
                totalWalkupFunPassFare += walkupFunPassFare(count)
                totalOfflineFunPassFare += offlineFunPassFare(count)
                totalWalkupBrisPassFare += walkupBrisPassFare(count)
                totalOfflineBrisPassFare += offlineBrisPassFare(count)
                totalWalkupQuareliaFare += walkupQuareliaFare(count)
                totalOfflineQuareliaFare += offlineQuareliaFare(count)
                totalSQCBDFare += sqCBDFare(count)
                totalSQGCFare += sqGCFare(count)
                totalSQSubFare += sqSubFare(count)
                totalSQTransfersFare += sqTransfersFare(count)
                totalSQACFare += sqACFare(count)
                totalAgentCBDFare += agentCBDFare(count)
                totalAgentGCFare += agentGCFare(count)
                totalAgentSubFare += agentSubFare(count)
                totalAgentTransfersFare += agentTransfersFare(count)
                totalAgentACFare += agentACFare(count)
            Else
                ' Zero starting values. If last year's range is not positive, these are never
                ' added and the unrecorded day contributes nothing.
                Dim walkupLimo As Double = 0
                Dim offlineLimo As Double = 0
                Dim walkupSmartPass As Double = 0
                Dim offlineSmartPass As Double = 0
                Dim walkupFunPass As Double = 0
                Dim offlineFunPass As Double = 0
                Dim walkupBrisPass As Double = 0
                Dim offlineBrisPass As Double = 0
                Dim walkupQuarelia As Double = 0
                Dim offlineQuarelia As Double = 0
                Dim sqCBD As Double = 0
                Dim sqGC As Double = 0
                Dim sqSub As Double = 0
                Dim sqTransfers As Double = 0
                Dim sqAC As Double = 0
                Dim agentCBD As Double = 0
                Dim agentGC As Double = 0
                Dim agentSub As Double = 0
                Dim agentTransfers As Double = 0
                Dim agentAC As Double = 0
                ' Prevents division by a zero range when last year's maximum equals its minimum.
                If standardDeviationLastYear > 0 Then
                    Dim percentageYear As Double
                    Dim percentageFiguresAdd As Double
                    ' Continuing the example with minimum 100 and range 200, a figure of 200 gives
                    ' (200 - 100) / 200 * 100 = 50. A zero figure uses the mean 250 instead and
                    ' gives 75.
                    percentageYear = ((If(lastYearFigures(count) = 0, lastYearAverage, lastYearFigures(count)) - lastYearMinimum) / standardDeviationLastYear) * 100
                    percentageFiguresAdd = 0


                    ' At 50 percent the category above gets 30 + 50 * 40 / 100 = 50, its average;
                    ' at 75 percent it gets 60.
                    walkupLimo = minimumWalkupLimoFare + ((percentageYear * standardDeviationWalkupLimoFare) / 100)
                    offlineLimo = minimumOfflineLimoFare + ((percentageYear * standardDeviationOfflineLimoFare) / 100)
                    walkupSmartPass = minimumWalkupSmartPassFare + ((percentageYear * standardDeviationWalkupSmartPassFare) / 100)
                    offlineSmartPass = minimumOfflineSmartPassFare + ((percentageYear * standardDeviationOfflineSmartPassFare) / 100)
                    walkupFunPass = minimumWalkupFunPassFare + ((percentageYear * standardDeviationWalkupFunPassFare) / 100)
                    offlineFunPass = minimumOfflineFunPassFare + ((percentageYear * standardDeviationOfflineFunPassFare) / 100)
                    walkupBrisPass = minimumWalkupBrisPassFare + ((percentageYear * standardDeviationWalkupBrisPassFare) / 100)
                    offlineBrisPass = minimumOfflineBrisPassFare + ((percentageYear * standardDeviationOfflineBrisPassFare) / 100)
                    walkupQuarelia = minimumWalkupQuareliaFare + ((percentageYear * standardDeviationWalkupQuareliaFare) / 100)
                    offlineQuarelia = minimumOfflineQuareliaFare + ((percentageYear * standardDeviationOfflineQuareliaFare) / 100)
                    sqCBD = minimumSQCBDFare + ((percentageYear * standardDeviationSQCBDFare) / 100)
                    sqGC = minimumSQGCFare + ((percentageYear * standardDeviationSQGCFare) / 100)
                    sqSub = minimumSQSubFare + ((percentageYear * standardDeviationSQSubFare) / 100)
                    sqTransfers = minimumSQTransfersFare + ((percentageYear * standardDeviationSQTransfersFare) / 100)
                    sqAC = minimumSQACFare + ((percentageYear * standardDeviationSQACFare) / 100)
                    agentCBD = minimumAgentCBDFare + ((percentageYear * standardDeviationAgentCBDFare) / 100)
                    agentGC = minimumAgentGCFare + ((percentageYear * standardDeviationAgentGCFare) / 100)
                    agentSub = minimumAgentSubFare + ((percentageYear * standardDeviationAgentSubFare) / 100)
                    agentTransfers = minimumAgentTransfersFare + ((percentageYear * standardDeviationAgentTransfersFare) / 100)
                    agentAC = minimumAgentACFare + ((percentageYear * standardDeviationAgentACFare) / 100)

                    ' Adds the estimates to the shared totals, which end up holding recorded plus
                    ' estimated values for the whole month.
                    totalWalkupLimoFare += walkupLimo
                    totalOfflineLimoFare += offlineLimo
                    totalWalkupSmartPassFare += walkupSmartPass
                    totalOfflineSmartPassFare += offlineSmartPass
                    totalWalkupFunPassFare += walkupFunPass
                    totalOfflineFunPassFare += offlineFunPass
                    totalWalkupBrisPassFare += walkupBrisPass
                    totalOfflineBrisPassFare += offlineBrisPass
                    totalWalkupQuareliaFare += walkupQuarelia
                    totalOfflineQuareliaFare += offlineQuarelia
                    totalSQCBDFare += sqCBD
                    totalSQGCFare += sqGC
                    totalSQSubFare += sqSub
                    totalSQTransfersFare += sqTransfers
                    totalSQACFare += sqAC
                    totalAgentCBDFare += agentCBD
                    totalAgentGCFare += agentGC
                    totalAgentSubFare += agentSub
                    totalAgentTransfersFare += agentTransfers
                    totalAgentACFare += agentAC
                End If
            End If
            runningDate = runningDate.AddDays(1)
        Next
    End Sub
End Class
