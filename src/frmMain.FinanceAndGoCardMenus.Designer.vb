Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents NonJalnoniaTicketsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TravelByStationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAirlineTransfers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuNonTicketedTransfers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator87 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NonTicketedTravelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuMonthlyActuals As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator88 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuMonthlyTargets As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsMonthlyTargets As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator14 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuExternalProductCommissions As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExternalProductSales As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator89 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator91 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsExternalProductRecordSale As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator92 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ExternalProductsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExternalProductRecordSale As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuExternalProductMonthlyProgress As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsExternalProductMonthlyProgress As System.Windows.Forms.ToolStripButton
    Friend WithEvents BalanceSheetToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator70 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DailyTakingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GoCardToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HoulyTotalsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DailyTotalsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonthlyTotalsToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator71 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DailyListingToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator94 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents NominalTripsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator95 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton11 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton35 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator97 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator96 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButton37 As System.Windows.Forms.ToolStripButton
    Friend WithEvents PostcodesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WorkersWeeklyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TravelByAirportStationsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SinglesVsReturnsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HourlyPercentagesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DailyPercentagesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonthlyPercentagesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAffiliateProgram As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DailyExceptionsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
