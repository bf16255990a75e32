Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator47 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents WebMailingListToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CBDVsSuburbanMonthylToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CBDVsSuburbanByStationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator51 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuChangeTicketBook As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ArrivalsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator52 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SinglesVsReturnsMonthlyToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SinglesVsReturnsByStationToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CBDVsSuburbanToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents HourlyPrcentagesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DailyPercentagesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonthlyPercentagesToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RefundsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRefundsSpecify As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRefundsReservations As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator59 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents GreenTicketsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGreenTickets As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GreenTicketsToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LimousineSurchargesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator34 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuTicketEditor As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTicketMaintenance As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TranslinkToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShiftEvToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CashTotalsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CancelledTicketsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AddValuesDepositsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator44 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LimousineTicketsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WorkersWeeklyToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WorkersBookOf20ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator60 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents DailyTakingsToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PostcodeCaptureToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator63 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents CBDTicketBookTripCountToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TravelByHourToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SalesByDistributionPointToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MultiplePassengersToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator79 As System.Windows.Forms.ToolStripSeparator
End Class
