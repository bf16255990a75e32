' Handles the end of the background work for the monthly summary and holds the helpers that
' prepare the form around it. When the BackgroundWorker named thread completes, its handler stops
' and hides the progress display, fills the totals through displayFinances, and only then calls
' ghostMenus with True. setProgressBar keeps the bar, its label and Timer1 in step from one flag,
' and resets the bar to zero each time it is toggled. resetGUI empties the five list views and
' returns every summary label to zero, relabelling the five year columns from the year selector.
Partial Public Class frmMonthlySummary
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Raised by the BackgroundWorker once its work ends, whether it finished or failed; e.Error
    ''' and e.Cancelled are not checked, so displayFinances runs in every case. The progress display
    ''' is stopped first so it is hidden before the totals are written, and ghostMenus(True) runs
    ''' last, after the form already shows the results.
    ''' </summary>
    Private Sub thread_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted
        ' stop the progress bar
        setProgressBar(False)

        ' display all the totals onto the form
        displayFinances()

        ghostMenus(True)
    End Sub

    ''' <summary>
    ''' One flag drives three things at once: passing True starts Timer1 and shows the bar and its
    ''' label, while False stops the timer and hides both, so the timer runs only while the bar is
    ''' on screen.
    ''' </summary>
    Private Sub setProgressBar(ByVal state As Boolean)
        ' function to control the visibility of the progress bar

        ' reset progress bar
        pbProgress.Value = 0

        ' Timer1 is switched on or off with the same flag that controls visibility, so it never
        ' keeps ticking after the bar is hidden.
        Timer1.Enabled = state

        ' toggle visiblity
        pbProgress.Visible = state
        labProgress.Visible = state
    End Sub

    ''' <summary>
    ''' Brings the form back to an empty state. Count labels become "0" and percentage labels become
    ''' "0 %", so a blank form uses the same formats that displayFinances is expected to fill.
    ''' </summary>
    Private Sub resetGUI()

        ' clear list views
        lvDailySales.Items.Clear()
        lvTrips.Items.Clear()
        lvOfflineSales.Items.Clear()
        lvOfflineTrips.Items.Clear()
        lvTransfers.Items.Clear()

        ' reset textboxes
        labInboundCBD.Text = "0"
        labOutboundCBD.Text = "0"
        labInboundGoldCoast.Text = "0"
        labOutboundGoldCoast.Text = "0"
        labInboundSuburban.Text = "0"
        labOutboundSuburban.Text = "0"
        labWeeklyTickets.Text = "0"
        labTerminalTransfers.Text = "0"
        labTouristCard.Text = "0"
        labWalkUpTotal.Text = "0"
        labOfflineJalnoniaConnect.Text = "0"
        labOfflineGoldCoast.Text = "0"
        labOfflineCBD.Text = "0"
        labOfflineSuburban.Text = "0"
        labOfflineTerminalTransfers.Text = "0"
        labOfflineTotal.Text = "0"
        labGCPAvailable.Text = "0"
        labGCPTotal.Text = "0"
        labCostGCO.Text = "0"
        labCostLimousine.Text = "0"
        labCostOperatorCharges.Text = "0"
        labCostAgentCommissions.Text = "0"
        labTotalCosts.Text = "0"
        labFlyerSales.Text = "0"
        labFlyerYield.Text = "0"
        ' Percentage labels are reset with the " %" suffix rather than a bare zero, and the same
        ' pattern holds for every Percentage and Growth label below.
        labYearOnYear.Text = "0 %"
        labCBDActual.Text = "0"
        labCBDTarget.Text = "0"
        labCBDDifference.Text = "0"
        labCBDPercentage.Text = "0 %"
        labGoldCoastActual.Text = "0"
        labGoldCoastTarget.Text = "0"
        labGoldCoastDifference.Text = "0"
        labGoldCoastPercentage.Text = "0 %"
        labSuburbanActual.Text = "0"
        labSuburbanTarget.Text = "0"
        labSuburbanDifference.Text = "0"
        labSuburbanPercentage.Text = "0 %"
        labJalnoniaConnectActual.Text = "0"
        labJalnoniaConnectTarget.Text = "0"
        labJalnoniaConnectDifference.Text = "0"
        labJalnoniaConnectPercentage.Text = "0 %"
        labTransfersActual.Text = "0"
        labTransfersTarget.Text = "0"
        labTransfersDifference.Text = "0"
        labTransfersPercentage.Text = "0 %"
        labWeeklyActual.Text = "0"
        labWeeklyTarget.Text = "0"
        labWeeklyDifference.Text = "0"
        labWeeklyPercentage.Text = "0 %"
        labTouristActual.Text = "0"
        labTouristTarget.Text = "0"
        labTouristDifference.Text = "0"
        labTouristPercentage.Text = "0 %"
        labTotalActual.Text = "0"
        labTotalTarget.Text = "0"
        labTotalDifference.Text = "0"
        labTotalPercentage.Text = "0 %"
        ' The year columns are not zeroed but numbered backwards from the selected year, which the
        ' assignment converts from the selector's Decimal value to an Integer. For a selector
        ' value of 10, labYear1 and labAvgYear1 read 10, then 9, 8 and 7, with labYear5 and
        ' labAvgYear5 reading 6.
        Dim i As Integer = udYear.Value
        labYear1.Text = i.ToString
        labAvgYear1.Text = i.ToString
        i = i - 1
        labYear2.Text = i.ToString
        labAvgYear2.Text = i.ToString
        i = i - 1
        labYear3.Text = i.ToString
        labAvgYear3.Text = i.ToString
        i = i - 1
        labYear4.Text = i.ToString
        labAvgYear4.Text = i.ToString
        i = i - 1
        labYear5.Text = i.ToString
        labAvgYear5.Text = i.ToString
        ' Revenue, growth and daily-average rows line up with the five year columns set just
        ' above, so the first entry of each row belongs to the selected year.
        labRevenue1.Text = "0"
        labRevenue2.Text = "0"
        labRevenue3.Text = "0"
        labRevenue4.Text = "0"
        labRevenue5.Text = "0"
        labGrowth1.Text = "0 %"
        labGrowth2.Text = "0 %"
        labGrowth3.Text = "0 %"
        labGrowth4.Text = "0 %"
        labGrowth5.Text = "0 %"
        labDailyAverage1.Text = "0"
        labDailyAverage2.Text = "0"
        labDailyAverage3.Text = "0"
        labDailyAverage4.Text = "0"
        labDailyAverage5.Text = "0"
        ' The walk-up section has seven rows (CBD, Gold Coast, Suburban, Transfers, Jalnonia
        ' Connect, Weekly, Tourist) plus a total. It has no percentage column, so only Actual,
        ' Target and Difference are reset.
        labWalkupCBDActual.Text = "0"
        labWalkupGoldCoastActual.Text = "0"
        labWalkupSuburbanActual.Text = "0"
        labWalkupTransfersActual.Text = "0"
        labWalkupJalnoniaConnectActual.Text = "0"
        labWalkupWeeklyActual.Text = "0"
        labWalkupTouristActual.Text = "0"
        labWalkupActualTotal.Text = "0"
        labWalkupCBDTarget.Text = "0"
        labWalkupGoldCoastTarget.Text = "0"
        labWalkupSuburbanTarget.Text = "0"
        labWalkupTransfersTarget.Text = "0"
        labWalkupJalnoniaConnectTarget.Text = "0"
        labWalkupWeeklyTarget.Text = "0"
        labWalkupTouristTarget.Text = "0"
        labWalkupTargetTotal.Text = "0"
        labWalkupCBDDifference.Text = "0"
        labWalkupGoldCoastDifference.Text = "0"
        labWalkupSuburbanDifference.Text = "0"
        labWalkupTransfersDifference.Text = "0"
        labWalkupJalnoniaConnectDifference.Text = "0"
        labWalkupWeeklyDifference.Text = "0"
        labWalkupTouristDifference.Text = "0"
        labWalkupDifferenceTotal.Text = "0"
        ' The offline section has five rows plus a total, covering CBD, Gold Coast, Suburban,
        ' Transfers and Jalnonia Connect. Like the walk-up section, it has no percentage column.
        labOfflineCBDActual.Text = "0"
        labOfflineGoldCoastActual.Text = "0"
        labOfflineSuburbanActual.Text = "0"
        labOfflineTransfersActual.Text = "0"
        labOfflineJalnoniaConnectActual.Text = "0"
        labOfflineActualTotal.Text = "0"
        labOfflineCBDTarget.Text = "0"
        labOfflineGoldCoastTarget.Text = "0"
        labOfflineSuburbanTarget.Text = "0"
        labOfflineTransfersTarget.Text = "0"
        labOfflineJalnoniaConnectTarget.Text = "0"
        labOfflineTargetTotal.Text = "0"
        labOfflineCBDDifference.Text = "0"
        labOfflineGoldCoastDifference.Text = "0"
        labOfflineSuburbanDifference.Text = "0"
        labOfflineTransfersDifference.Text = "0"
        labOfflineJalnoniaConnectDifference.Text = "0"
        labOfflineDifferenceTotal.Text = "0"
        ' The final block resets six rows. Each row has Actual, Target and Difference labels set
        ' to "0" and a Percentage label set to "0 %".
        labDActual.Text = "0"
        labQActual.Text = "0"
        labVActual.Text = "0"
        labIActual.Text = "0"
        labCActual.Text = "0"
        labSPActual.Text = "0"
        labDTarget.Text = "0"
        labQTarget.Text = "0"
        labVTarget.Text = "0"
        labITarget.Text = "0"
        labCTarget.Text = "0"
        labSPTarget.Text = "0"
        labDDifference.Text = "0"
        labQDifference.Text = "0"
        labVDifference.Text = "0"
        labIDifference.Text = "0"
        labCDifference.Text = "0"
        labSPDifference.Text = "0"
        labDPercentage.Text = "0 %"
        labQPercentage.Text = "0 %"
        labVPercentage.Text = "0 %"
        labIPercentage.Text = "0 %"
        labCPercentage.Text = "0 %"
        labSPPercentage.Text = "0 %"
    End Sub

End Class
