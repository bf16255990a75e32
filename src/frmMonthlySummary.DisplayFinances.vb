' Builds the monthly finance summary shown on this form from class-level totals and targets.
' displayFinances first resets the form, then calls four populate routines to fill the shared
' fields. It then writes walk-up, offline, gcpSales, cost, yield, trip, per-segment balance,
' five-year revenue and daily-average figures into labels, and redraws the prediction graph last.
' targetPercentage formats most of the actual-versus-target percentages. Changing comPrediction
' re-runs the whole calculation once a month is chosen, while switching to tab index 8 only
' redraws the graph.
Imports System.Data.SqlClient
Imports System.Math
Imports PdfSharp.Pdf
Imports PdfSharp.Drawing
Imports PdfSharp


Partial Public Class frmMonthlySummary
    Inherits Form

    ''' <summary>
    ''' Reads only class fields and controls, never the database directly. It expects comMonth to
    ''' hold a month (index 0 to 11), because DateTime.DaysInMonth near the end is passed
    ''' comMonth.SelectedIndex + 1.
    ''' </summary>
    Private Sub displayFinances()
        Cursor = Cursors.WaitCursor

        ' Runs before the populate calls so that every label written below comes from fields
        ' filled during this same pass.
        resetGUI()

        Dim walkupSales As Double = 0
        Dim offlineSales As Double = 0
        Dim gcpSales As Double = 0
        Dim costs As Double = 0
        ' grandFlyerTotal is built in three steps. First come the walk-up fares without weekly and
        ' transfers fares (46). Then come six offline fares, leaving out offline transfers and the
        ' two fares that drive the warning flag (73). Last come all costs (136).
        Dim grandFlyerTotal As Double = 0
        ' The warning flag only appends " **" to the offline total label and never changes any
        ' figure.
        Dim warnings As Boolean = False



        ' These four calls fill the fare, trip, target and cost fields that the rest of this
        ' method reads, so they must stay ahead of any arithmetic.
        populateTotals()
        populateNonTicketedTravel()
        populateGoldCoastOffice()
        populateCosts()


        ' Display Walkups
        labInboundCBD.Text = totalWalkupInBoundCBDAFare.ToString("#,###,##0")
        labOutboundCBD.Text = totalWalkupOutBoundCBDAFare.ToString("#,###,##0")
        labInboundGoldCoast.Text = totalWalkupInBoundGCAFare.ToString("#,###,##0")
        labOutboundGoldCoast.Text = totalWalkupOutBoundGCAFare.ToString("#,###,##0")
        labInboundSuburban.Text = totalWalkupInBoundSubAFare.ToString("#,###,##0")
        labOutboundSuburban.Text = totalWalkupOutBoundSubAFare.ToString("#,###,##0")
        labWeeklyTickets.Text = totalWalkupWeeklyAFare.ToString("#,###,##0")
        labTerminalTransfers.Text = totalWalkupTransfersAFare.ToString("#,###,##0")
        labJalnoniaConnect.Text = totalWalkupACAFare.ToString("#,###,##0")
        labGoCardNominals.Text = totalWalkupNominalFare.ToString("#,###,##0")
        labTouristCard.Text = totalWalkupTouristFare.ToString("#,###,##0")

        ' Sums exactly the eleven walk-up fares displayed above, so labWalkUpTotal equals the sum
        ' of those labels.
        walkupSales = totalWalkupInBoundCBDAFare + totalWalkupOutBoundCBDAFare + totalWalkupInBoundGCAFare + totalWalkupOutBoundGCAFare + totalWalkupInBoundSubAFare + totalWalkupOutBoundSubAFare + totalWalkupWeeklyAFare + totalWalkupTransfersAFare + totalWalkupACAFare + totalWalkupNominalFare + totalWalkupTouristFare
        ' Drops the weekly and transfers fares from the eleven, e.g. walk-up fares of 100000 with
        ' 8000 weekly and 12000 transfers start the flyer total at 80000.
        grandFlyerTotal = totalWalkupInBoundCBDAFare + totalWalkupOutBoundCBDAFare + totalWalkupInBoundGCAFare + totalWalkupOutBoundGCAFare + totalWalkupInBoundSubAFare + totalWalkupOutBoundSubAFare + totalWalkupACAFare + totalWalkupNominalFare + totalWalkupTouristFare

        labWalkUpTotal.Text = walkupSales.ToString("#,###,##0")


        ' Display the offline fares
        If tourEastCBD <> 0 Then
            ' When tourEastCBD is non-zero, the flag depends on the tour sum, e.g. -50 and 20 give
            ' -30, which raises no warning. Only when tourEastCBD is zero is the other fare total
            ' tested instead.
            If tourEastCBD + tourEastGoldCoast > 0 Then
                warnings = True
            End If
        Else
            If totalQantasFare > 0 Then
                warnings = True
            End If
        End If

        ' This check runs regardless of the branch above, so a positive value here always raises
        ' the flag.
        If totalVirginFare > 0 Then
            warnings = True
        End If

        labOfflineJalnoniaConnect.Text = totalOfflineACAFare.ToString("#,###,##0")
        labOfflineGoldCoast.Text = totalOfflineGCAFare.ToString("#,###,##0")
        labOfflineCBD.Text = totalOfflineCBDAFare.ToString("#,###,##0")
        labOfflineSuburban.Text = totalOfflineSubAFare.ToString("#,###,##0")
        labOfflineTerminalTransfers.Text = totalOfflineTransfersAFare.ToString("#,###,##0")

        ' offlineSales takes all nine offline amounts, including both tour figures and both
        ' warning fares.
        offlineSales = totalQantasFare + totalVirginFare + totalOfflineACAFare + totalOfflineGCAFare + totalOfflineCBDAFare + totalOfflineSubAFare + totalOfflineTransfersAFare + tourEastCBD + tourEastGoldCoast
        ' Adds only six of them: transfers and the two warning-tested fares stay out of the flyer
        ' total.
        grandFlyerTotal = grandFlyerTotal + totalOfflineACAFare + totalOfflineGCAFare + totalOfflineCBDAFare + totalOfflineSubAFare + tourEastCBD + tourEastGoldCoast

        If warnings = True Then
            labOfflineTotal.Text = offlineSales.ToString("#,###,##0") & " **"
        Else
            labOfflineTotal.Text = offlineSales.ToString("#,###,##0")
        End If

        ' Calculate gocard fares
        gcpSales = 0
        ' When labGCPTotal is hidden, gcpSales stays 0, so grandTotal and the tourMinus split
        ' below get nothing from it.
        If labGCPTotal.Visible = True Then
            If gcpTripsAvailable = 0 Then
                gcpSales = 0
                labGCPAvailable.Text = "0"
                labGCPTotal.Text = "0"
            Else
                Dim tripsUsed As Double
                ' Counts walk-up and offline GC and AC trips, less totalKidsTravelFreeTrips, as
                ' the trips drawn against gcpTripsAvailable.
                tripsUsed = totalWalkupInBoundGCTrips + totalWalkupOutBoundGCTrips + totalWalkupACTrips + totalOfflineGCTrips + totalOfflineACTrips - totalKidsTravelFreeTrips

                ' Sales are capped at the trips available. With 1000 available and an amount of
                ' 2.5, 1200 used gives 2500 and shows 0 left. With 800 used it gives 2000 and
                ' shows 200 left.
                If gcpTripsAvailable < tripsUsed Then
                    gcpSales = gcpTripsAvailable * gcpAmount
                    labGCPAvailable.Text = "0"
                Else
                    gcpSales = tripsUsed * gcpAmount
                    labGCPAvailable.Text = (gcpTripsAvailable - tripsUsed).ToString("#,##0")
                End If
                labGCPTotal.Text = gcpSales.ToString("#,##0")
            End If
        End If


        ' Calculate Actual Costs
        Dim totalLimo As Double
        Dim totalOperatorCharges As Double
        Dim totalAgentCommissions As Double
        Dim totalConxion As Double
        Dim totalSQDiscounts As Double
        Dim sqCorrection As Double
        Dim discountPercentage As Double

        ' Each cost total is negated here so it can simply be added into costs and grandTotal as a
        ' negative amount.
        totalLimo = -totalWalkupLimoFare - totalOfflineLimoFare
        totalOperatorCharges = -totalWalkupSmartPassFare - totalOfflineSmartPassFare - totalWalkupFunPassFare - totalOfflineFunPassFare - totalWalkupBrisPassFare - totalOfflineBrisPassFare
        totalAgentCommissions = -totalAgentCBDFare - totalAgentGCFare - totalAgentSubFare - totalAgentTransfersFare - totalAgentACFare
        totalConxion = -totalWalkupConxionFare - totalOfflineConxionFare
        totalSQDiscounts = 0
        ' One fifth of the two tour figures, e.g. 1000 and 500 give 300. It is subtracted from
        ' both the commissions label and costs, but appears in none of the segment balances below.
        sqCorrection = (tourEastCBD + tourEastGoldCoast) / 5

        ' Does Southern Queensland Travel go for 15 or 20%
        totalSouthernQueensland = totalSQCBDFare + totalSQGCFare + totalSQSubFare + totalSQTransfersFare + totalSQACFare

        ' Strictly greater than 50000. Exactly 50000 keeps 15 %, while 60000 gives -12000 and
        ' 40000 gives -6000. totalSouthernQueensland is a class field, not a local, so this sum
        ' stays on the form.
        If totalSouthernQueensland > 50000 Then
            discountPercentage = 0.2
            totalSQDiscounts = -totalSouthernQueensland * discountPercentage
        Else
            discountPercentage = 0.15
            totalSQDiscounts = -totalSouthernQueensland * discountPercentage
        End If

        ' gcoTotal is used as populated, unlike the other cost totals, which are negated above.
        labCostGCO.Text = gcoTotal.ToString("#,##0")
        labCostLimousine.Text = totalLimo.ToString("#,##0")
        ' Conxion charges are folded into the operator label, and the discounts and sqCorrection
        ' into the commissions label. The four cost labels therefore add up exactly to
        ' labTotalCosts.
        labCostOperatorCharges.Text = (totalOperatorCharges + totalConxion).ToString("#,##0")
        labCostAgentCommissions.Text = (totalAgentCommissions + totalSQDiscounts - sqCorrection).ToString("#,##0")
        costs = gcoTotal + totalLimo + totalOperatorCharges + totalAgentCommissions + totalConxion + totalSQDiscounts - sqCorrection
        grandFlyerTotal = grandFlyerTotal + costs
        labTotalCosts.Text = costs.ToString("#,###,##0")

        Dim grandTotal As Double = 0
        Dim totalTrips As Integer = 0
        Dim flyerTrips As Integer = 0
        Dim flyerYield As Double = 0
        Dim targetYield As Double = 0

        ' costs is normally negative, so it reduces the sales sum; gcpSales is included here but
        ' is not part of the flyer total.
        grandTotal = walkupSales + offlineSales + gcpSales + costs
        labTotalSales.Text = grandTotal.ToString("#,###,##0")
        labFlyerSales.Text = grandFlyerTotal.ToString("#,###,##0")
        labGrandTarget.Text = targetTotal.ToString("#,###,##0")
        ' Target percentage and difference here use grandFlyerTotal, whereas labTotalDifference
        ' and labTotalPercentage further down compare grandTotal with the same targetTotal.
        labGrandPercentage.Text = targetPercentage(grandFlyerTotal, targetTotal)
        labGrandDifference.Text = (grandFlyerTotal - targetTotal).ToString("#,###,##0")

        ' Guarded because previousActuals(0) is the divisor. This figure uses grandFlyerTotal,
        ' while labGrowth1 uses grandTotal against the same prior value.
        If previousActuals(0) = 0 Then
            labYearOnYear.Text = "0 %"
        Else
            Dim yearOnYear As Double = (grandFlyerTotal - previousActuals(0)) / previousActuals(0) * 100
            labYearOnYear.Text = yearOnYear.ToString("0.00") & " %"
        End If

        ' totalTrips includes weekly, transfers and the two warning-fare trip counts. flyerTrips
        ' leaves those out, mirroring which fares go into grandFlyerTotal.
        totalTrips = totalWalkupInBoundCBDTrips + totalWalkupOutBoundCBDTrips + totalWalkupInBoundGCTrips + totalWalkupOutBoundGCTrips + totalWalkupInBoundSubTrips + totalWalkupOutBoundSubTrips + totalWalkupWeeklyTrips + totalWalkupTransfersTrips + totalWalkupACTrips + totalWalkupNominalTrips + totalOfflineCBDTrips + totalOfflineGCTrips + totalOfflineSubTrips + totalOfflineTransfersTrips + totalOfflineACTrips + totalQantasTrips + totalVirginTrips + tourEastCBDTrips + tourEastGoldCoastTrips
        flyerTrips = totalWalkupInBoundCBDTrips + totalWalkupOutBoundCBDTrips + totalWalkupInBoundGCTrips + totalWalkupOutBoundGCTrips + totalWalkupInBoundSubTrips + totalWalkupOutBoundSubTrips + totalWalkupACTrips + totalWalkupNominalTrips + totalOfflineCBDTrips + totalOfflineGCTrips + totalOfflineSubTrips + totalOfflineACTrips + tourEastCBDTrips + tourEastGoldCoastTrips


        ' Average flyer revenue per flyer trip, e.g. 150000 over 10000 trips shows 15.00. With no
        ' trips, flyerYield stays 0 for the comparisons below.
        If flyerTrips > 0 Then
            flyerYield = grandFlyerTotal / (flyerTrips)
            labFlyerYield.Text = flyerYield.ToString("0.00")
        Else
            labFlyerYield.Text = "0.00"
            ' Both of these are written again further down, so their final text comes from the
            ' target-yield checks at 183 to 188.
            labYieldDifference.Text = "0.00"
            labYieldPercentage.Text = "0.00 %"
        End If


        ' targetYield stays 0 when there is no trip target, which makes the percentage below fall
        ' back to 0.00 %.
        If targetTrips > 0 Then
            targetYield = targetTotal / targetTrips
        End If

        If targetTrips > 0 Then
            labYieldTarget.Text = targetYield.ToString("0.00")
        Else
            labYieldTarget.Text = "0.00"
        End If

        If targetYield > 0 Then
            ' For example, a yield of 16.50 against a target of 15.00 shows 10.00 %.
            labYieldPercentage.Text = (((flyerYield - targetYield) / targetYield) * 100).ToString("0.00") & " %"
        Else
            labYieldPercentage.Text = "0.00 %"
        End If
        ' Written unconditionally, so with no flyer trips it shows the negated target yield.
        labYieldDifference.Text = (flyerYield - targetYield).ToString("0.00")

        labTotalTrips.Text = totalTrips.ToString("#,###,##0")
        labFlyerTrips.Text = flyerTrips.ToString("#,###,##0")

        labTripsTarget.Text = targetTrips.ToString("#,###,##0")
        labTripsDifference.Text = (flyerTrips - targetTrips).ToString("#,###,##0")
        If targetTrips > 0 Then
            ' For example, 11000 flyer trips against a target of 10000 shows 10.00 %.
            labTripsPercentage.Text = ((flyerTrips - targetTrips) / targetTrips * 100).ToString("0.00") & " %"
        Else
            labTripsPercentage.Text = "0.00 %"
        End If


        ' KEKKYO BALANCE LOGIC


        Dim tourMinus As Double = 0
        Dim tourMinusGC As Double = 0
        Dim tourMinusCBD As Double = 0
        Dim tourMinusACGC As Double = 0
        Dim tourMinusACCBD As Double = 0
        Dim tourMinusAC As Double = 0

        ' gcpSales is split in proportion to trips. With gcpSales 3000, 600 walk-up GC+AC trips
        ' and 400 offline GC+AC trips, tourMinus is 1800 and tourMinusGC is 1200. With no such
        ' trips at all, tourMinus is 0 and tourMinusGC keeps the whole gcpSales.
        If (totalWalkupInBoundGCTrips + totalWalkupOutBoundGCTrips + totalWalkupACTrips + totalOfflineGCTrips + totalOfflineACTrips) <> 0 Then
            tourMinus = gcpSales * (totalWalkupInBoundGCTrips + totalWalkupOutBoundGCTrips + totalWalkupACTrips) / (totalWalkupInBoundGCTrips + totalWalkupOutBoundGCTrips + totalWalkupACTrips + totalOfflineGCTrips + totalOfflineACTrips)
        End If
        tourMinusGC = gcpSales - tourMinus

        If (totalWalkupInBoundGCTrips + totalWalkupOutBoundGCTrips + totalWalkupACTrips) <> 0 Then
            ' Splits the walk-up share by GC trips against AC trips. With 450 GC and 150 AC trips,
            ' tourMinusACGC is 1350 and tourMinusCBD is 450.
            tourMinusACGC = tourMinus * (totalWalkupInBoundGCTrips + totalWalkupOutBoundGCTrips) / (totalWalkupInBoundGCTrips + totalWalkupOutBoundGCTrips + totalWalkupACTrips)
        End If
        tourMinusCBD = tourMinus - tourMinusACGC

        If (totalOfflineGCTrips + totalOfflineACTrips) <> 0 Then
            ' Splits the offline share the same way. With 300 GC and 100 AC trips, tourMinusAC is
            ' 900 and tourMinusACCBD is 300. The four pieces always add back to gcpSales.
            tourMinusAC = tourMinusGC * totalOfflineGCTrips / (totalOfflineGCTrips + totalOfflineACTrips)
        End If
        tourMinusACCBD = tourMinusGC - tourMinusAC


        ' Calculate the balances
        Dim workingAmount As Double = 0
        Dim workingAmountTarget As Double = 0

        ' Each segment takes its part of the same discount rate chosen above, as a positive
        ' product that is subtracted. The CBD balance also carries the nominal fares and pass
        ' deductions.
        workingAmount = totalWalkupInBoundCBDAFare + totalWalkupOutBoundCBDAFare + totalOfflineCBDAFare + totalWalkupNominalFare - totalWalkupBrisPassFare - totalOfflineBrisPassFare - totalAgentCBDFare - (totalSQCBDFare * discountPercentage)
        workingAmountTarget = targetWalkupCBD + targetOfflineCBD
        labCBDActual.Text = workingAmount.ToString("#,###,##0")
        labCBDTarget.Text = workingAmountTarget.ToString("#,###,##0")
        labCBDDifference.Text = (workingAmount - workingAmountTarget).ToString("#,###,##0")
        labCBDPercentage.Text = targetPercentage(workingAmount, workingAmountTarget)

        ' Receives the GC pieces of both the walk-up and offline gcpSales splits; the remaining
        ' pieces go to the balance at 282.
        workingAmount = totalWalkupInBoundGCAFare + totalWalkupOutBoundGCAFare + totalOfflineGCAFare - totalAgentGCFare - (totalSQGCFare * discountPercentage) + tourMinusACGC + tourMinusAC
        workingAmountTarget = targetWalkupGoldCoast + targetOfflineGoldCoast
        labGoldCoastActual.Text = workingAmount.ToString("#,###,##0")
        labGoldCoastTarget.Text = workingAmountTarget.ToString("#,###,##0")
        labGoldCoastDifference.Text = (workingAmount - workingAmountTarget).ToString("#,###,##0")
        labGoldCoastPercentage.Text = targetPercentage(workingAmount, workingAmountTarget)

        workingAmount = totalWalkupInBoundSubAFare + totalWalkupOutBoundSubAFare + totalOfflineSubAFare - totalAgentSubFare - (totalSQSubFare * discountPercentage)
        workingAmountTarget = targetWalkupSuburban + targetOfflineSuburban
        labSuburbanActual.Text = workingAmount.ToString("#,###,##0")
        labSuburbanTarget.Text = workingAmountTarget.ToString("#,###,##0")
        labSuburbanDifference.Text = (workingAmount - workingAmountTarget).ToString("#,###,##0")
        labSuburbanPercentage.Text = targetPercentage(workingAmount, workingAmountTarget)

        ' Transfers is the only segment that carries the two warning-tested fare totals.
        workingAmount = totalWalkupTransfersAFare + totalOfflineTransfersAFare + totalQantasFare + totalVirginFare - totalAgentTransfersFare - (totalSQTransfersFare * discountPercentage)
        workingAmountTarget = targetWalkupTerminalTransfers + targetOfflineTerminalTransfers
        labTransfersActual.Text = workingAmount.ToString("#,###,##0")
        labTransfersTarget.Text = workingAmountTarget.ToString("#,###,##0")
        labTransfersDifference.Text = (workingAmount - workingAmountTarget).ToString("#,###,##0")
        labTransfersPercentage.Text = targetPercentage(workingAmount, workingAmountTarget)

        ' Weekly and tourist figures have no offline part, so the same numbers fill both the
        ' balance rows and the walk-up rows.
        workingAmount = totalWalkupWeeklyAFare
        workingAmountTarget = targetWalkupWeeklies
        labWeeklyActual.Text = workingAmount.ToString("#,###,##0")
        labWalkupWeeklyActual.Text = workingAmount.ToString("#,###,##0")
        labWeeklyTarget.Text = workingAmountTarget.ToString("#,###,##0")
        labWalkupWeeklyTarget.Text = workingAmountTarget.ToString("#,###,##0")
        labWeeklyDifference.Text = (workingAmount - workingAmountTarget).ToString("#,###,##0")
        labWalkupWeeklyDifference.Text = (workingAmount - workingAmountTarget).ToString("#,###,##0")
        labWeeklyPercentage.Text = targetPercentage(workingAmount, workingAmountTarget)

        workingAmount = totalWalkupTouristFare
        workingAmountTarget = targetWalkupTouristCard
        labTouristActual.Text = workingAmount.ToString("#,###,##0")
        labWalkupTouristActual.Text = workingAmount.ToString("#,###,##0")
        labTouristTarget.Text = workingAmountTarget.ToString("#,###,##0")
        labWalkupTouristTarget.Text = workingAmountTarget.ToString("#,###,##0")
        labTouristDifference.Text = (workingAmount - workingAmountTarget).ToString("#,###,##0")
        labWalkupTouristDifference.Text = (workingAmount - workingAmountTarget).ToString("#,###,##0")
        labTouristPercentage.Text = targetPercentage(workingAmount, workingAmountTarget)

        ' The Jalnonia Connect balance carries limousine, operator, Conxion and the whole
        ' gcoTotal, plus both AC portions of pass sales.
        workingAmount = totalWalkupACAFare + totalOfflineACAFare - totalWalkupLimoFare - totalOfflineLimoFare - totalWalkupSmartPassFare - totalOfflineSmartPassFare - totalWalkupFunPassFare - totalOfflineFunPassFare - totalWalkupConxionFare - totalOfflineConxionFare - totalAgentACFare - (totalSQACFare * discountPercentage) + gcoTotal + tourMinusCBD + tourMinusACCBD
        workingAmountTarget = targetWalkupJalnoniaConnect + targetOfflineJalnoniaConnect
        labJalnoniaConnectActual.Text = workingAmount.ToString("#,###,##0")
        labJalnoniaConnectTarget.Text = workingAmountTarget.ToString("#,###,##0")
        labJalnoniaConnectDifference.Text = (workingAmount - workingAmountTarget).ToString("#,###,##0")
        labJalnoniaConnectPercentage.Text = targetPercentage(workingAmount, workingAmountTarget)

        labTotalActual.Text = grandTotal.ToString("#,###,##0")
        labTotalTarget.Text = targetTotal.ToString("#,###,##0")
        labTotalDifference.Text = (grandTotal - targetTotal).ToString("#,###,##0")
        Dim percent_difference As Double

        ' Same as (grandTotal - targetTotal) / targetTotal * 100, e.g. 110000 against 100000 gives
        ' 10.00 %. With no target it stays 0.
        If targetTotal <> 0 Then
            ' percent_difference starts at 0, so the guard alone produces the no-target case.
            percent_difference = ((grandTotal / targetTotal) * 100) - 100
        End If

        labTotalPercentage.Text = percent_difference.ToString("0.00") & " %"

        ' WALKUP
        '   CBD
        workingAmount = totalWalkupInBoundCBDAFare + totalWalkupOutBoundCBDAFare - totalWalkupBrisPassFare + totalWalkupNominalFare - (totalSQCBDFare * discountPercentage)
        labWalkupCBDActual.Text = workingAmount.ToString("#,###,##0")
        labWalkupCBDTarget.Text = targetWalkupCBD.ToString("#,###,##0")
        labWalkupCBDDifference.Text = (workingAmount - targetWalkupCBD).ToString("#,###,##0")

        ' GOLD COAST
        workingAmount = totalWalkupInBoundGCAFare + totalWalkupOutBoundGCAFare - (totalSQGCFare * discountPercentage) + tourMinusACGC
        labWalkupGoldCoastActual.Text = workingAmount.ToString("#,###,##0")
        labWalkupGoldCoastTarget.Text = targetWalkupGoldCoast.ToString("#,###,##0")
        labWalkupGoldCoastDifference.Text = (workingAmount - targetWalkupGoldCoast).ToString("#,###,##0")

        ' SUBURBAN
        workingAmount = totalWalkupInBoundSubAFare + totalWalkupOutBoundSubAFare - (totalSQSubFare * discountPercentage)
        labWalkupSuburbanActual.Text = workingAmount.ToString("#,###,##0")
        labWalkupSuburbanTarget.Text = targetWalkupSuburban.ToString("#,###,##0")
        labWalkupSuburbanDifference.Text = (workingAmount - targetWalkupSuburban).ToString("#,###,##0")

        ' TERMINAL TRANSFERS
        workingAmount = totalWalkupTransfersAFare - (totalSQTransfersFare * discountPercentage)
        labWalkupTransfersActual.Text = workingAmount.ToString("#,###,##0")
        labWalkupTransfersTarget.Text = targetWalkupTerminalTransfers.ToString("#,###,##0")
        labWalkupTransfersDifference.Text = (workingAmount - targetWalkupTerminalTransfers).ToString("#,###,##0")

        ' JALNONIA CONNECT
        workingAmount = totalWalkupACAFare - totalWalkupLimoFare - totalWalkupSmartPassFare - totalWalkupFunPassFare - totalWalkupConxionFare - (totalSQACFare * discountPercentage) + (gcoTotal / 2) + tourMinusCBD
        labWalkupJalnoniaConnectActual.Text = workingAmount.ToString("#,###,##0")
        labWalkupJalnoniaConnectTarget.Text = targetWalkupJalnoniaConnect.ToString("#,###,##0")
        labWalkupJalnoniaConnectDifference.Text = (workingAmount - targetWalkupJalnoniaConnect).ToString("#,###,##0")

        ' TOTAL WALKUP
        workingAmount = totalWalkupInBoundCBDAFare + totalWalkupOutBoundCBDAFare - totalWalkupBrisPassFare - (totalSQCBDFare * discountPercentage) _
                        + totalWalkupInBoundGCAFare + totalWalkupOutBoundGCAFare + totalWalkupWeeklyAFare + totalWalkupNominalFare - (totalSQGCFare * discountPercentage) _
                        + totalWalkupInBoundSubAFare + totalWalkupOutBoundSubAFare - (totalSQSubFare * discountPercentage) _
                        + totalWalkupTransfersAFare - (totalSQTransfersFare * discountPercentage) _
                        + totalWalkupACAFare - totalWalkupLimoFare - totalWalkupSmartPassFare - totalWalkupFunPassFare - totalWalkupConxionFare - (totalSQACFare * discountPercentage) + (gcoTotal / 2) + tourMinus + totalWalkupTouristFare
        workingAmountTarget = targetWalkupCBD + targetWalkupGoldCoast + targetWalkupSuburban + targetWalkupTerminalTransfers + targetWalkupJalnoniaConnect + targetWalkupWeeklies + targetWalkupTouristCard
        labWalkupActualTotal.Text = workingAmount.ToString("#,###,##0")
        labWalkupTargetTotal.Text = workingAmountTarget.ToString("#,###,##0")
        labWalkupDifferenceTotal.Text = (workingAmount - workingAmountTarget).ToString("#,###,##0")

        ' OFFLINE
        '   CBD
        workingAmount = totalOfflineCBDAFare - totalOfflineBrisPassFare - totalAgentCBDFare
        labOfflineCBDActual.Text = workingAmount.ToString("#,###,##0")
        labOfflineCBDTarget.Text = targetOfflineCBD.ToString("#,###,##0")
        labOfflineCBDDifference.Text = (workingAmount - targetOfflineCBD).ToString("#,###,##0")

        ' GOLD COAST
        workingAmount = totalOfflineGCAFare - totalAgentGCFare + tourMinusAC
        labOfflineGoldCoastActual.Text = workingAmount.ToString("#,###,##0")
        labOfflineGoldCoastTarget.Text = targetOfflineGoldCoast.ToString("#,###,##0")
        labOfflineGoldCoastDifference.Text = (workingAmount - targetOfflineGoldCoast).ToString("#,###,##0")

        ' SUBURBAN
        workingAmount = totalOfflineSubAFare - totalAgentSubFare
        labOfflineSuburbanActual.Text = workingAmount.ToString("#,###,##0")
        labOfflineSuburbanTarget.Text = targetOfflineSuburban.ToString("#,###,##0")
        labOfflineSuburbanDifference.Text = (workingAmount - targetOfflineSuburban).ToString("#,###,##0")

        ' TERMINAL TRANSFERS
        workingAmount = totalOfflineTransfersAFare + totalQantasFare + totalVirginFare - totalAgentTransfersFare
        labOfflineTransfersActual.Text = workingAmount.ToString("#,###,##0")
        labOfflineTransfersTarget.Text = targetOfflineTerminalTransfers.ToString("#,###,##0")
        labOfflineTransfersDifference.Text = (workingAmount - targetOfflineTerminalTransfers).ToString("#,###,##0")

        ' JALNONIA CONNECT
        workingAmount = totalOfflineACAFare - totalOfflineLimoFare - totalOfflineSmartPassFare - totalOfflineFunPassFare - totalOfflineConxionFare - totalAgentACFare + (gcoTotal / 2) + tourMinusACCBD
        labOfflineJalnoniaConnectActual.Text = workingAmount.ToString("#,###,##0")
        labOfflineJalnoniaConnectTarget.Text = targetOfflineJalnoniaConnect.ToString("#,###,##0")
        labOfflineJalnoniaConnectDifference.Text = (workingAmount - targetOfflineJalnoniaConnect).ToString("#,###,##0")

        ' TOTAL OFFLINE
        workingAmount = totalOfflineCBDAFare - totalOfflineBrisPassFare - totalAgentCBDFare _
                        + totalOfflineGCAFare - totalAgentGCFare _
                        + totalOfflineSubAFare - totalAgentSubFare _
                        + totalOfflineTransfersAFare + totalQantasFare + totalVirginFare - totalAgentTransfersFare _
                        + totalOfflineACAFare - totalOfflineLimoFare - totalOfflineSmartPassFare - totalOfflineFunPassFare - totalOfflineConxionFare - totalAgentACFare + (gcoTotal / 2) + tourMinusGC

        workingAmountTarget = targetOfflineCBD + targetOfflineGoldCoast + targetOfflineSuburban + targetOfflineTerminalTransfers + targetOfflineJalnoniaConnect
        labOfflineActualTotal.Text = workingAmount.ToString("#,###,##0")
        labOfflineTargetTotal.Text = workingAmountTarget.ToString("#,###,##0")
        labOfflineDifferenceTotal.Text = (workingAmount - workingAmountTarget).ToString("#,###,##0")

        ' DISPLAY EXECTIVE MONTHLY SUMMARY

        Dim growthFactor As Double

        ' previousActuals must hold at least five entries: four are shown as revenue, and index 4
        ' is used only as the divisor for labGrowth5.
        labRevenue1.Text = grandTotal.ToString("#,###,##0")
        labRevenue2.Text = previousActuals(0).ToString("#,###,##0")
        labRevenue3.Text = previousActuals(1).ToString("#,###,##0")
        labRevenue4.Text = previousActuals(2).ToString("#,###,##0")
        labRevenue5.Text = previousActuals(3).ToString("#,###,##0")

        If previousActuals(0) = 0 Then
            labGrowth1.Text = "0 %"
        Else
            ' Each growth figure compares one year with the one before it. A zero divisor shows "0
            ' %" instead of dividing.
            growthFactor = ((grandTotal - previousActuals(0)) / previousActuals(0)) * 100
            labGrowth1.Text = growthFactor.ToString("0.00") & " %"
        End If

        If previousActuals(1) = 0 Then
            labGrowth2.Text = "0 %"
        Else
            growthFactor = ((previousActuals(0) - previousActuals(1)) / previousActuals(1)) * 100
            labGrowth2.Text = growthFactor.ToString("0.00") & " %"
        End If

        If previousActuals(2) = 0 Then
            labGrowth3.Text = "0 %"
        Else
            growthFactor = ((previousActuals(1) - previousActuals(2)) / previousActuals(2)) * 100
            labGrowth3.Text = growthFactor.ToString("0.00") & " %"
        End If

        If previousActuals(3) = 0 Then
            labGrowth4.Text = "0 %"
        Else
            growthFactor = ((previousActuals(2) - previousActuals(3)) / previousActuals(3)) * 100
            labGrowth4.Text = growthFactor.ToString("0.00") & " %"
        End If

        If previousActuals(4) = 0 Then
            labGrowth5.Text = "0 %"
        Else
            growthFactor = ((previousActuals(3) - previousActuals(4)) / previousActuals(4)) * 100
            labGrowth5.Text = growthFactor.ToString("0.00") & " %"
        End If

        ' Six further actual and target pairs. Their sums form the SP row, whose percentage uses
        ' the same zero-target rule as the others.
        labDActual.Text = totalDomestic.ToString("#,###,##0")
        labQActual.Text = totalQantas.ToString("#,###,##0")
        labVActual.Text = totalVirgin.ToString("#,###,##0")
        labIActual.Text = totalInternational.ToString("#,###,##0")
        labCActual.Text = totalCounter.ToString("#,###,##0")
        labJActual.Text = totalJetStar.ToString("#,###,##0")

        workingAmount = totalDomestic + totalQantas + totalVirgin + totalInternational + totalCounter + totalJetStar
        labSPActual.Text = workingAmount.ToString("#,###,##0")

        labDTarget.Text = targetDomestic.ToString("#,###,##0")
        labQTarget.Text = targetQantas.ToString("#,###,##0")
        labVTarget.Text = targetVirgin.ToString("#,###,##0")
        labITarget.Text = targetInternational.ToString("#,###,##0")
        labCTarget.Text = targetCounter.ToString("#,###,##0")
        labJTarget.Text = targetJetStar.ToString("#,###,##0")

        workingAmountTarget = targetDomestic + targetQantas + targetVirgin + targetInternational + targetCounter + targetJetStar
        labSPTarget.Text = workingAmountTarget.ToString("#,###,##0")

        labDDifference.Text = (totalDomestic - targetDomestic).ToString("#,###,##0")
        labQDifference.Text = (totalQantas - targetQantas).ToString("#,###,##0")
        labVDifference.Text = (totalVirgin - targetVirgin).ToString("#,###,##0")
        labIDifference.Text = (totalInternational - targetInternational).ToString("#,###,##0")
        labCDifference.Text = (totalCounter - targetCounter).ToString("#,###,##0")
        labJDifference.Text = (totalJetStar - targetJetStar).ToString("#,###,##0")
        labSPDifference.Text = (workingAmount - workingAmountTarget).ToString("#,###,##0")

        labDPercentage.Text = targetPercentage(totalDomestic, targetDomestic)
        labQPercentage.Text = targetPercentage(totalQantas, targetQantas)
        labVPercentage.Text = targetPercentage(totalVirgin, targetVirgin)
        labIPercentage.Text = targetPercentage(totalInternational, targetInternational)
        labCPercentage.Text = targetPercentage(totalCounter, targetCounter)
        labJPercentage.Text = targetPercentage(totalJetStar, targetJetStar)
        labSPPercentage.Text = targetPercentage(workingAmount, workingAmountTarget)


        ' Calculate the daily average
        If comPrediction.SelectedIndex = 0 Then
            Dim counter As Integer = 0
            Dim totalDays As Integer = 0

            For counter = 0 To (daysInMonth - 1)
                If walkupInBoundCBDTrips(counter) <> 0 Then
                    totalDays = totalDays + 1
                Else
                    Exit For
                End If
            Next counter
            If totalDays = 0 Then
                labDailyAverage1.Text = "0"
            Else
                labDailyAverage1.Text = (grandTotal / totalDays).ToString("#,###,##0")
            End If
        Else
            labDailyAverage1.Text = (grandTotal / daysInMonth).ToString("#,###,##0")

        End If

        ' Starts one year before udYear and steps back a year per column. This lets DaysInMonth
        ' give 29 for a February in a leap year. DaysInMonth is only called when the matching
        ' prior value is non-zero.
        Dim correctYear As Integer = CInt(udYear.Value - 1)
        Dim daysInCurrentMonth As Integer = 0

        If previousActuals(0) = 0 Then
            labDailyAverage2.Text = "0"
        Else
            daysInCurrentMonth = DateTime.DaysInMonth(correctYear, comMonth.SelectedIndex + 1)
            labDailyAverage2.Text = (previousActuals(0) / daysInCurrentMonth).ToString("#,###,##0")
        End If

        correctYear = correctYear - 1
        If previousActuals(1) = 0 Then
            labDailyAverage3.Text = "0"
        Else
            daysInCurrentMonth = DateTime.DaysInMonth(correctYear, comMonth.SelectedIndex + 1)
            labDailyAverage3.Text = (previousActuals(1) / daysInCurrentMonth).ToString("#,###,##0")
        End If

        correctYear = correctYear - 1
        If previousActuals(2) = 0 Then
            labDailyAverage4.Text = "0"
        Else
            daysInCurrentMonth = DateTime.DaysInMonth(correctYear, comMonth.SelectedIndex + 1)
            labDailyAverage4.Text = (previousActuals(2) / daysInCurrentMonth).ToString("#,###,##0")
        End If

        correctYear = correctYear - 1
        If previousActuals(3) = 0 Then
            labDailyAverage5.Text = "0"
        Else
            daysInCurrentMonth = DateTime.DaysInMonth(correctYear, comMonth.SelectedIndex + 1)
            labDailyAverage5.Text = (previousActuals(3) / daysInCurrentMonth).ToString("#,###,##0")
        End If

        ' Called after every label is set; the tab handler below calls it on its own without
        ' recalculating.
        drawPredictionGraph()

        Cursor = Cursors.Default
    End Sub


    ' The actual's difference from its target as a percentage. With no target it shows 0.00 %,
    ' as the guarded figures do.
    Private Function targetPercentage(ByVal actual As Double, ByVal target As Double) As String
        If target = 0 Then Return "0.00 %"
        Return ((actual - target) / target * 100).ToString("0.00") & " %"
    End Function

    ''' <summary>
    ''' Re-runs the whole calculation because labDailyAverage1 depends on the prediction choice. It
    ''' does nothing until a month is selected, since DaysInMonth needs a valid month.
    ''' </summary>
    Private Sub comPrediction_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comPrediction.SelectedIndexChanged
        If comMonth.SelectedIndex = -1 Then
            Exit Sub
        End If
        displayFinances()
    End Sub

    ''' <summary>
    ''' Only reacts when tab index 8 becomes selected, and then only redraws the graph from the
    ''' existing fields.
    ''' </summary>
    Private Sub tc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tc.SelectedIndexChanged
        If tc.SelectedIndex <> 8 Then
            Exit Sub
        End If
        drawPredictionGraph()
    End Sub

End Class
