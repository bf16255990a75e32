Partial Class frmMain
    Inherits System.Windows.Forms.Form

    Friend WithEvents ETicketScannedEventsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator80 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuManageETickets As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEndOfMonthSep As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents MultiplePassengersWebBookingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTourEastSales As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ETicketNumberToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUserNotifications As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimerNotification As System.Windows.Forms.Timer
    Friend WithEvents WalkUpSpecialsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UnscannedETicketsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCBDGroupFare As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTrackworkDates As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuQueryETickets As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents DailyWebsiteRevenueAndTripsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MonthlyWebsiteRevenueTripsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator98 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuQueryTicketBookTicket As System.Windows.Forms.ToolStripMenuItem

    Friend WithEvents ScanEventsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents UnusedTicketsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator99 As ToolStripSeparator
    Friend WithEvents ETicketsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents DailyTotalsToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents MonthlyTotalsToolStripMenuItem3 As ToolStripMenuItem
    Friend WithEvents mnuTravelAgents As ToolStripMenuItem
    Friend WithEvents mnuAgentCommissions As ToolStripMenuItem
    Friend WithEvents mnuAgentCommissionSpecials As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator100 As ToolStripSeparator
    Friend WithEvents mnuAgentIncentives As ToolStripMenuItem
    Friend WithEvents TravelAgentsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents CBDWebFaresToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SuburbanFaresToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents JalnoniaConnectWebFaresToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator72 As ToolStripSeparator
    Friend WithEvents SuburbanStationsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents mnuSuburbanSlidingFare As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator85 As ToolStripSeparator
    Friend WithEvents mnuAgentMonthlyRebates As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator13 As ToolStripSeparator
    Friend WithEvents FareGapToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents OffPeakGapToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator73 As ToolStripSeparator
    Friend WithEvents mnuTramGap As ToolStripMenuItem
    Friend WithEvents GoExploreCardToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents mnuSMS As ToolStripMenuItem
    Friend WithEvents mnuSMSSep As ToolStripSeparator
End Class
