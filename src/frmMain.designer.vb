Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.labStatus = New System.Windows.Forms.ToolStripStatusLabel
        Me.sbpg = New System.Windows.Forms.ToolStripProgressBar
        Me.tbMenu = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tbMenuJalnoniaConnect = New System.Windows.Forms.ToolStripMenuItem
        Me.tbMenuContacts = New System.Windows.Forms.ToolStripMenuItem
        Me.tbMenuDWT = New System.Windows.Forms.ToolStripMenuItem
        Me.tbMenuFinance = New System.Windows.Forms.ToolStripMenuItem
        Me.tbMenuReservations = New System.Windows.Forms.ToolStripMenuItem
        Me.tbMenuTimetable = New System.Windows.Forms.ToolStripMenuItem
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.tb = New System.Windows.Forms.ToolStripPanel
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSave = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSaveReport = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.SwapUserToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ChangePasswordToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ContactsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNewContact = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.SearchToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.NameSearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClassSearchToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.KeywordSearchToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.AnySearchToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuMarketSegments = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator62 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuBuckets = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBulkEmail = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuReactivateContact = New System.Windows.Forms.ToolStripMenuItem
        Me.ReservationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.NewReservationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator
        Me.ManifestToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator
        Me.SearchToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ReservationNumberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ETicketNumberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator
        Me.PassengerNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TravelAgentToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.VoucherNumberToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator
        Me.ForwardDateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.BookingDateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator
        Me.ConferenceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReloadReservation = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator39 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuTicketBooks = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTicketBookSale = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator55 = New System.Windows.Forms.ToolStripSeparator
        Me.MonthlyProgressToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator57 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuDeleteTicketbook = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuChangeTicketBook = New System.Windows.Forms.ToolStripMenuItem
        Me.GreenTicketsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.WorkersWeeklyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator
        Me.PostcodeCaptureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator54 = New System.Windows.Forms.ToolStripSeparator
        Me.QRFareCalculatorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator64 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuConferences = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuConferencesSep = New System.Windows.Forms.ToolStripSeparator
        Me.mnuStopSell = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTrackworkDates = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTrackworkSep = New System.Windows.Forms.ToolStripSeparator
        Me.mnuSMS = New System.Windows.Forms.ToolStripMenuItem
        Me.IndividualBookingSMSToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator
        Me.WelcomeMessagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSMSSep = New System.Windows.Forms.ToolStripSeparator
        Me.mnuQueryETickets = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuQueryTicketBookTicket = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuManageETickets = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEndOfMonthSep = New System.Windows.Forms.ToolStripSeparator
        Me.mnuEndOfMonth = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAffiliateProgram = New System.Windows.Forms.ToolStripMenuItem
        Me.TimetableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.FullTimetableToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator
        Me.TodaysScheduleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TodaysArrivalsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator
        Me.ReloadScheduleToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFares = New System.Windows.Forms.ToolStripMenuItem
        Me.SuburbanStationFaresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCBDGroupFare = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSuburbanBaseFare = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator
        Me.WalkUpSpecialsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator73 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuTramGap = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuTicketBookFare = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuExternalProductCommissions = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTravelAgents = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAgentCommissions = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAgentCommissionSpecials = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator85 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuAgentMonthlyRebates = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAgentIncentives = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator100 = New System.Windows.Forms.ToolStripSeparator
        Me.TravelAgentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CBDWebFaresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SuburbanFaresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JalnoniaConnectWebFaresToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator72 = New System.Windows.Forms.ToolStripSeparator
        Me.SuburbanStationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSuburbanSlidingFare = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFinance = New System.Windows.Forms.ToolStripMenuItem
        Me.Button1ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMonthlyActuals = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMonthlyTargets = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator88 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuNonTicketedTransfers = New System.Windows.Forms.ToolStripMenuItem
        Me.LimousineSurchargesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.RefundsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRefundsSpecify = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRefundsReservations = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTourEastSales = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator59 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuExternalProductSales = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExternalProductRecordSale = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExternalProductMonthlyProgress = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator89 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuAirlineTransfers = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuTicketEditor = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTicketMaintenance = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator70 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuGreenTickets = New System.Windows.Forms.ToolStripMenuItem
        Me.WorkersWeeklyToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDataWarehouseTool = New System.Windows.Forms.ToolStripMenuItem
        Me.QRTicketsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HourlyTotalsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DailyTotalsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MonthlyTotalsToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator68 = New System.Windows.Forms.ToolStripSeparator
        Me.DailyListingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.DailyExceptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator90 = New System.Windows.Forms.ToolStripSeparator
        Me.NonJalnoniaTicketsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CancelledTicketsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator87 = New System.Windows.Forms.ToolStripSeparator
        Me.NonTicketedTravelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GoCardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HoulyTotalsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DailyTotalsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MonthlyTotalsToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator71 = New System.Windows.Forms.ToolStripSeparator
        Me.DailyListingToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator94 = New System.Windows.Forms.ToolStripSeparator
        Me.NominalTripsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.EMVToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HourlyTotalsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.DailyTotalsToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem
        Me.MonthlyTotalsToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator53 = New System.Windows.Forms.ToolStripSeparator
        Me.DailyListingToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator74 = New System.Windows.Forms.ToolStripSeparator
        Me.NominalTripsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ETicketsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DailyTotalsToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.MonthlyTotalsToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.TranslinkToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ShiftEvToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CashTotalsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AddValuesDepositsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GoExploreCardToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.FareGapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.OffPeakGapToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CBDVsSuburbanToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HourlyPrcentagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DailyPercentagesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MonthlyPercentagesToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.SinglesVsReturnsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HourlyPercentagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.DailyPercentagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MonthlyPercentagesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SpecialFarePatronageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator40 = New System.Windows.Forms.ToolStripSeparator
        Me.ReservationsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ItemisedListingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MonthlyTotalsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator47 = New System.Windows.Forms.ToolStripSeparator
        Me.ETicketScannedEventsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UnscannedETicketsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator80 = New System.Windows.Forms.ToolStripSeparator
        Me.DailyWebsiteRevenueAndTripsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MonthlyWebsiteRevenueTripsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator98 = New System.Windows.Forms.ToolStripSeparator
        Me.ArrivalsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator52 = New System.Windows.Forms.ToolStripSeparator
        Me.WebMailingListToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator81 = New System.Windows.Forms.ToolStripSeparator
        Me.DonationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TicketBooksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ItemisedListingToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.MonthlyTotalsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator44 = New System.Windows.Forms.ToolStripSeparator
        Me.ScanEventsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.UnusedTicketsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator99 = New System.Windows.Forms.ToolStripSeparator
        Me.LimousineTicketsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator60 = New System.Windows.Forms.ToolStripSeparator
        Me.WorkersBookOf20ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.GreenTicketsToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.DailyTakingsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator
        Me.VouchersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SmartPassToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator92 = New System.Windows.Forms.ToolStripSeparator
        Me.ExternalProductsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator
        Me.ContactsToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator97 = New System.Windows.Forms.ToolStripSeparator
        Me.PostcodesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator78 = New System.Windows.Forms.ToolStripSeparator
        Me.TableExportToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ReportsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MarketSegmentTripsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CustomerSalesAnalysisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CBDTicketBooksToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CBDTicketBookTripCountToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator75 = New System.Windows.Forms.ToolStripSeparator
        Me.JalnoniaConnectToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.SmartPassToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator76 = New System.Windows.Forms.ToolStripSeparator
        Me.BrisbanePassToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator
        Me.TravelByLineToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TravelByAirportStationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TravelByStationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TravelByHourToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SalesByDistributionPointToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TravelByTicketTypeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator83 = New System.Windows.Forms.ToolStripSeparator
        Me.MultiplePassengersToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.MultiplePassengersWebBookingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator79 = New System.Windows.Forms.ToolStripSeparator
        Me.BalanceSheetToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.QRReimbursementToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator86 = New System.Windows.Forms.ToolStripSeparator
        Me.CBDVsSuburbanMonthylToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CBDVsSuburbanByStationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator51 = New System.Windows.Forms.ToolStripSeparator
        Me.SinglesVsReturnsMonthlyToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SinglesVsReturnsByStationToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator63 = New System.Windows.Forms.ToolStripSeparator
        Me.DailyTakingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.PaperTicketYieldToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator41 = New System.Windows.Forms.ToolStripSeparator
        Me.MarketShareAnalysisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuQRStationsSep = New System.Windows.Forms.ToolStripSeparator
        Me.mnuQRStations = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuQRStationList = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator82 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuQRSuburbanLines = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuQRStationClasses = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPlasmaManifestSep = New System.Windows.Forms.ToolStripSeparator
        Me.mnuUserAdmin = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUserNotifications = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolbarsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTBContacts = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTBDWT = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTBFinance = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTBReservations = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTBTimetable = New System.Windows.Forms.ToolStripMenuItem
        Me.OptionsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.WindowsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.CascadeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TileVerticalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.TileHorizontalToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ObtanixITHomePageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.JalnoniaHomePageToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tbContacts = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel
        Me.tbNewContact = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripSplitButton
        Me.ByNameToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ClassSearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.KeywordSearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.AnySearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton
        Me.tbTimetable = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripButton13 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton
        Me.tbReservations = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton
        Me.tsConferences = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton8 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator56 = New System.Windows.Forms.ToolStripSeparator
        Me.tsTicketBookSale = New System.Windows.Forms.ToolStripButton
        Me.tsTicketBookMonthlyProgress = New System.Windows.Forms.ToolStripButton
        Me.tsTicketBookSep = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton26 = New System.Windows.Forms.ToolStripButton
        Me.tbFinance = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripButton36 = New System.Windows.Forms.ToolStripButton
        Me.tsMonthlyTargets = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator
        Me.tsNonTicketedTransfers = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator91 = New System.Windows.Forms.ToolStripSeparator
        Me.tsExternalProductRecordSale = New System.Windows.Forms.ToolStripButton
        Me.tsExternalProductMonthlyProgress = New System.Windows.Forms.ToolStripButton
        Me.tbDWT = New System.Windows.Forms.ToolStrip
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton5 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton27 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator66 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton24 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton29 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton28 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton33 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator95 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton11 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton35 = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator96 = New System.Windows.Forms.ToolStripSeparator
        Me.ToolStripButton37 = New System.Windows.Forms.ToolStripButton
        Me.thread = New System.ComponentModel.BackgroundWorker
        Me.sd = New System.Windows.Forms.SaveFileDialog
        Me.timerAlert = New System.Windows.Forms.Timer(Me.components)
        Me.tray = New System.Windows.Forms.NotifyIcon(Me.components)
        Me.menuAlerts = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuViewAlerts = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator
        Me.CheckConnectivityToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.qrfilethread = New System.ComponentModel.BackgroundWorker
        Me.TimerNotification = New System.Windows.Forms.Timer(Me.components)
        Me.LaunchTouchscreenToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip.SuspendLayout()
        Me.tbMenu.SuspendLayout()
        Me.tb.SuspendLayout()
        Me.MenuStrip.SuspendLayout()
        Me.tbContacts.SuspendLayout()
        Me.tbTimetable.SuspendLayout()
        Me.tbReservations.SuspendLayout()
        Me.tbFinance.SuspendLayout()
        Me.tbDWT.SuspendLayout()
        Me.menuAlerts.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.labStatus, Me.sbpg})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 525)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(881, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'labStatus
        '
        Me.labStatus.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.labStatus.Name = "labStatus"
        Me.labStatus.Size = New System.Drawing.Size(48, 17)
        Me.labStatus.Text = "Ready..."
        '
        'sbpg
        '
        Me.sbpg.Name = "sbpg"
        Me.sbpg.Size = New System.Drawing.Size(200, 16)
        Me.sbpg.Visible = False
        '
        'tbMenu
        '
        Me.tbMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tbMenuJalnoniaConnect, Me.tbMenuContacts, Me.tbMenuDWT, Me.tbMenuFinance, Me.tbMenuReservations, Me.tbMenuTimetable})
        Me.tbMenu.Name = "tbMenu"
        Me.tbMenu.Size = New System.Drawing.Size(162, 136)
        '
        'tbMenuJalnoniaConnect
        '
        Me.tbMenuJalnoniaConnect.CheckOnClick = True
        Me.tbMenuJalnoniaConnect.Name = "tbMenuJalnoniaConnect"
        Me.tbMenuJalnoniaConnect.Size = New System.Drawing.Size(161, 22)
        Me.tbMenuJalnoniaConnect.Text = "Jalnonia Connect"
        '
        'tbMenuContacts
        '
        Me.tbMenuContacts.CheckOnClick = True
        Me.tbMenuContacts.Name = "tbMenuContacts"
        Me.tbMenuContacts.Size = New System.Drawing.Size(161, 22)
        Me.tbMenuContacts.Text = "Contacts"
        '
        'tbMenuDWT
        '
        Me.tbMenuDWT.CheckOnClick = True
        Me.tbMenuDWT.Name = "tbMenuDWT"
        Me.tbMenuDWT.Size = New System.Drawing.Size(161, 22)
        Me.tbMenuDWT.Text = "Data Warehouse"
        '
        'tbMenuFinance
        '
        Me.tbMenuFinance.CheckOnClick = True
        Me.tbMenuFinance.Name = "tbMenuFinance"
        Me.tbMenuFinance.Size = New System.Drawing.Size(161, 22)
        Me.tbMenuFinance.Text = "Finance"
        '
        'tbMenuReservations
        '
        Me.tbMenuReservations.CheckOnClick = True
        Me.tbMenuReservations.Name = "tbMenuReservations"
        Me.tbMenuReservations.Size = New System.Drawing.Size(161, 22)
        Me.tbMenuReservations.Text = "Reservations"
        '
        'tbMenuTimetable
        '
        Me.tbMenuTimetable.CheckOnClick = True
        Me.tbMenuTimetable.Name = "tbMenuTimetable"
        Me.tbMenuTimetable.Size = New System.Drawing.Size(161, 22)
        Me.tbMenuTimetable.Text = "Timetable"
        '
        'Timer1
        '
        Me.Timer1.Interval = 50
        '
        'tb
        '
        Me.tb.ContextMenuStrip = Me.tbMenu
        Me.tb.Controls.Add(Me.MenuStrip)
        Me.tb.Controls.Add(Me.tbContacts)
        Me.tb.Controls.Add(Me.tbTimetable)
        Me.tb.Controls.Add(Me.tbReservations)
        Me.tb.Controls.Add(Me.tbFinance)
        Me.tb.Controls.Add(Me.tbDWT)
        Me.tb.Dock = System.Windows.Forms.DockStyle.Top
        Me.tb.Location = New System.Drawing.Point(0, 0)
        Me.tb.Name = "tb"
        Me.tb.Orientation = System.Windows.Forms.Orientation.Horizontal
        Me.tb.RowMargin = New System.Windows.Forms.Padding(3, 0, 0, 0)
        Me.tb.Size = New System.Drawing.Size(881, 74)
        '
        'MenuStrip
        '
        Me.MenuStrip.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.MenuStrip.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.ContactsToolStripMenuItem, Me.ReservationsToolStripMenuItem, Me.TimetableToolStripMenuItem, Me.mnuFares, Me.mnuTravelAgents, Me.mnuFinance, Me.ToolsMenu, Me.WindowsMenu, Me.HelpMenu})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.WindowsMenu
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.MenuStrip.Size = New System.Drawing.Size(881, 24)
        Me.MenuStrip.TabIndex = 6
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSave, Me.mnuSaveReport, Me.ToolStripSeparator4, Me.mnuPrint, Me.ToolStripSeparator5, Me.SwapUserToolStripMenuItem, Me.ChangePasswordToolStripMenuItem, Me.ToolStripSeparator2, Me.ExitToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(37, 20)
        Me.FileMenu.Text = "&File"
        '
        'mnuSave
        '
        Me.mnuSave.Enabled = False
        Me.mnuSave.Image = CType(resources.GetObject("mnuSave.Image"), System.Drawing.Image)
        Me.mnuSave.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuSave.Name = "mnuSave"
        Me.mnuSave.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.mnuSave.Size = New System.Drawing.Size(219, 22)
        Me.mnuSave.Text = "&Save to Spreadsheet"
        '
        'mnuSaveReport
        '
        Me.mnuSaveReport.Enabled = False
        Me.mnuSaveReport.Name = "mnuSaveReport"
        Me.mnuSaveReport.Size = New System.Drawing.Size(219, 22)
        Me.mnuSaveReport.Text = "Save &Report"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(216, 6)
        '
        'mnuPrint
        '
        Me.mnuPrint.Enabled = False
        Me.mnuPrint.Image = CType(resources.GetObject("mnuPrint.Image"), System.Drawing.Image)
        Me.mnuPrint.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuPrint.Name = "mnuPrint"
        Me.mnuPrint.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuPrint.Size = New System.Drawing.Size(219, 22)
        Me.mnuPrint.Text = "&Print"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(216, 6)
        '
        'SwapUserToolStripMenuItem
        '
        Me.SwapUserToolStripMenuItem.Name = "SwapUserToolStripMenuItem"
        Me.SwapUserToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.SwapUserToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.SwapUserToolStripMenuItem.Text = "Swap &User"
        '
        'ChangePasswordToolStripMenuItem
        '
        Me.ChangePasswordToolStripMenuItem.Name = "ChangePasswordToolStripMenuItem"
        Me.ChangePasswordToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.ChangePasswordToolStripMenuItem.Text = "&Change Password"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(216, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'ContactsToolStripMenuItem
        '
        Me.ContactsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuNewContact, Me.ToolStripSeparator9, Me.SearchToolStripMenuItem1, Me.ToolStripSeparator10, Me.mnuMarketSegments, Me.ToolStripSeparator62, Me.mnuBuckets, Me.mnuBulkEmail, Me.ToolStripSeparator11, Me.mnuReactivateContact})
        Me.ContactsToolStripMenuItem.Name = "ContactsToolStripMenuItem"
        Me.ContactsToolStripMenuItem.Size = New System.Drawing.Size(66, 20)
        Me.ContactsToolStripMenuItem.Text = "&Contacts"
        '
        'mnuNewContact
        '
        Me.mnuNewContact.Image = CType(resources.GetObject("mnuNewContact.Image"), System.Drawing.Image)
        Me.mnuNewContact.Name = "mnuNewContact"
        Me.mnuNewContact.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.mnuNewContact.Size = New System.Drawing.Size(186, 22)
        Me.mnuNewContact.Text = "&New Contact"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(183, 6)
        '
        'SearchToolStripMenuItem1
        '
        Me.SearchToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NameSearchToolStripMenuItem, Me.ClassSearchToolStripMenuItem1, Me.KeywordSearchToolStripMenuItem1, Me.AnySearchToolStripMenuItem1})
        Me.SearchToolStripMenuItem1.Image = CType(resources.GetObject("SearchToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.SearchToolStripMenuItem1.Name = "SearchToolStripMenuItem1"
        Me.SearchToolStripMenuItem1.Size = New System.Drawing.Size(186, 22)
        Me.SearchToolStripMenuItem1.Text = "&Search"
        '
        'NameSearchToolStripMenuItem
        '
        Me.NameSearchToolStripMenuItem.Name = "NameSearchToolStripMenuItem"
        Me.NameSearchToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.NameSearchToolStripMenuItem.Text = "&Name Search"
        '
        'ClassSearchToolStripMenuItem1
        '
        Me.ClassSearchToolStripMenuItem1.Name = "ClassSearchToolStripMenuItem1"
        Me.ClassSearchToolStripMenuItem1.Size = New System.Drawing.Size(158, 22)
        Me.ClassSearchToolStripMenuItem1.Text = "&Class Search"
        '
        'KeywordSearchToolStripMenuItem1
        '
        Me.KeywordSearchToolStripMenuItem1.Name = "KeywordSearchToolStripMenuItem1"
        Me.KeywordSearchToolStripMenuItem1.Size = New System.Drawing.Size(158, 22)
        Me.KeywordSearchToolStripMenuItem1.Text = "&Keyword Search"
        '
        'AnySearchToolStripMenuItem1
        '
        Me.AnySearchToolStripMenuItem1.Name = "AnySearchToolStripMenuItem1"
        Me.AnySearchToolStripMenuItem1.Size = New System.Drawing.Size(158, 22)
        Me.AnySearchToolStripMenuItem1.Text = "&Locality Search"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(183, 6)
        '
        'mnuMarketSegments
        '
        Me.mnuMarketSegments.Name = "mnuMarketSegments"
        Me.mnuMarketSegments.Size = New System.Drawing.Size(186, 22)
        Me.mnuMarketSegments.Text = "&Market Segments"
        '
        'ToolStripSeparator62
        '
        Me.ToolStripSeparator62.Name = "ToolStripSeparator62"
        Me.ToolStripSeparator62.Size = New System.Drawing.Size(183, 6)
        '
        'mnuBuckets
        '
        Me.mnuBuckets.Image = CType(resources.GetObject("mnuBuckets.Image"), System.Drawing.Image)
        Me.mnuBuckets.Name = "mnuBuckets"
        Me.mnuBuckets.Size = New System.Drawing.Size(186, 22)
        Me.mnuBuckets.Text = "&Buckets"
        '
        'mnuBulkEmail
        '
        Me.mnuBulkEmail.Name = "mnuBulkEmail"
        Me.mnuBulkEmail.Size = New System.Drawing.Size(186, 22)
        Me.mnuBulkEmail.Text = "Bulk &Email"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(183, 6)
        '
        'mnuReactivateContact
        '
        Me.mnuReactivateContact.Name = "mnuReactivateContact"
        Me.mnuReactivateContact.Size = New System.Drawing.Size(186, 22)
        Me.mnuReactivateContact.Text = "&Reactivate Contact"
        '
        'ReservationsToolStripMenuItem
        '
        Me.ReservationsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NewReservationToolStripMenuItem, Me.ToolStripSeparator25, Me.ManifestToolStripMenuItem, Me.ToolStripSeparator32, Me.SearchToolStripMenuItem2, Me.mnuReloadReservation, Me.ToolStripSeparator39, Me.mnuTicketBooks, Me.GreenTicketsToolStripMenuItem1, Me.WorkersWeeklyToolStripMenuItem, Me.ToolStripSeparator36, Me.PostcodeCaptureToolStripMenuItem, Me.ToolStripSeparator54, Me.QRFareCalculatorToolStripMenuItem, Me.ToolStripSeparator64, Me.mnuConferences, Me.mnuConferencesSep, Me.mnuStopSell, Me.mnuTrackworkDates, Me.mnuTrackworkSep, Me.mnuSMS, Me.mnuSMSSep, Me.mnuQueryETickets, Me.mnuQueryTicketBookTicket, Me.mnuManageETickets, Me.mnuEndOfMonthSep, Me.mnuEndOfMonth, Me.mnuAffiliateProgram})
        Me.ReservationsToolStripMenuItem.Name = "ReservationsToolStripMenuItem"
        Me.ReservationsToolStripMenuItem.Size = New System.Drawing.Size(85, 20)
        Me.ReservationsToolStripMenuItem.Text = "&Reservations"
        '
        'NewReservationToolStripMenuItem
        '
        Me.NewReservationToolStripMenuItem.Image = CType(resources.GetObject("NewReservationToolStripMenuItem.Image"), System.Drawing.Image)
        Me.NewReservationToolStripMenuItem.Name = "NewReservationToolStripMenuItem"
        Me.NewReservationToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.R), System.Windows.Forms.Keys)
        Me.NewReservationToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.NewReservationToolStripMenuItem.Text = "&New Reservation"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(237, 6)
        '
        'ManifestToolStripMenuItem
        '
        Me.ManifestToolStripMenuItem.Image = CType(resources.GetObject("ManifestToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ManifestToolStripMenuItem.Name = "ManifestToolStripMenuItem"
        Me.ManifestToolStripMenuItem.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.M), System.Windows.Forms.Keys)
        Me.ManifestToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.ManifestToolStripMenuItem.Text = "Online &Manifest"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(237, 6)
        '
        'SearchToolStripMenuItem2
        '
        Me.SearchToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ReservationNumberToolStripMenuItem, Me.ETicketNumberToolStripMenuItem, Me.ToolStripSeparator30, Me.PassengerNameToolStripMenuItem, Me.TravelAgentToolStripMenuItem, Me.VoucherNumberToolStripMenuItem, Me.ToolStripSeparator31, Me.ForwardDateToolStripMenuItem, Me.BookingDateToolStripMenuItem, Me.ToolStripSeparator35, Me.ConferenceToolStripMenuItem})
        Me.SearchToolStripMenuItem2.Name = "SearchToolStripMenuItem2"
        Me.SearchToolStripMenuItem2.Size = New System.Drawing.Size(240, 22)
        Me.SearchToolStripMenuItem2.Text = "&Search"
        '
        'ReservationNumberToolStripMenuItem
        '
        Me.ReservationNumberToolStripMenuItem.Image = CType(resources.GetObject("ReservationNumberToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ReservationNumberToolStripMenuItem.Name = "ReservationNumberToolStripMenuItem"
        Me.ReservationNumberToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.ReservationNumberToolStripMenuItem.Text = "&Reservation Number"
        '
        'ETicketNumberToolStripMenuItem
        '
        Me.ETicketNumberToolStripMenuItem.Name = "ETicketNumberToolStripMenuItem"
        Me.ETicketNumberToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.ETicketNumberToolStripMenuItem.Text = "E-Ticket Number"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(179, 6)
        '
        'PassengerNameToolStripMenuItem
        '
        Me.PassengerNameToolStripMenuItem.Image = CType(resources.GetObject("PassengerNameToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PassengerNameToolStripMenuItem.Name = "PassengerNameToolStripMenuItem"
        Me.PassengerNameToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.PassengerNameToolStripMenuItem.Text = "&Passenger Name"
        '
        'TravelAgentToolStripMenuItem
        '
        Me.TravelAgentToolStripMenuItem.Name = "TravelAgentToolStripMenuItem"
        Me.TravelAgentToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.TravelAgentToolStripMenuItem.Text = "&Travel Agent"
        '
        'VoucherNumberToolStripMenuItem
        '
        Me.VoucherNumberToolStripMenuItem.Name = "VoucherNumberToolStripMenuItem"
        Me.VoucherNumberToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.VoucherNumberToolStripMenuItem.Text = "&Voucher Number"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(179, 6)
        '
        'ForwardDateToolStripMenuItem
        '
        Me.ForwardDateToolStripMenuItem.Image = CType(resources.GetObject("ForwardDateToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ForwardDateToolStripMenuItem.Name = "ForwardDateToolStripMenuItem"
        Me.ForwardDateToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.ForwardDateToolStripMenuItem.Text = "&Date of Travel"
        '
        'BookingDateToolStripMenuItem
        '
        Me.BookingDateToolStripMenuItem.Name = "BookingDateToolStripMenuItem"
        Me.BookingDateToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.BookingDateToolStripMenuItem.Text = "&Booking Date"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(179, 6)
        '
        'ConferenceToolStripMenuItem
        '
        Me.ConferenceToolStripMenuItem.Image = CType(resources.GetObject("ConferenceToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ConferenceToolStripMenuItem.Name = "ConferenceToolStripMenuItem"
        Me.ConferenceToolStripMenuItem.Size = New System.Drawing.Size(182, 22)
        Me.ConferenceToolStripMenuItem.Text = "&Conference"
        '
        'mnuReloadReservation
        '
        Me.mnuReloadReservation.Enabled = False
        Me.mnuReloadReservation.Name = "mnuReloadReservation"
        Me.mnuReloadReservation.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.L), System.Windows.Forms.Keys)
        Me.mnuReloadReservation.Size = New System.Drawing.Size(240, 22)
        Me.mnuReloadReservation.Text = "Re&load Last Reservation"
        '
        'ToolStripSeparator39
        '
        Me.ToolStripSeparator39.Name = "ToolStripSeparator39"
        Me.ToolStripSeparator39.Size = New System.Drawing.Size(237, 6)
        '
        'mnuTicketBooks
        '
        Me.mnuTicketBooks.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTicketBookSale, Me.ToolStripSeparator55, Me.MonthlyProgressToolStripMenuItem, Me.ToolStripSeparator57, Me.mnuDeleteTicketbook, Me.mnuChangeTicketBook})
        Me.mnuTicketBooks.Name = "mnuTicketBooks"
        Me.mnuTicketBooks.Size = New System.Drawing.Size(240, 22)
        Me.mnuTicketBooks.Text = "Ticket &Books"
        '
        'mnuTicketBookSale
        '
        Me.mnuTicketBookSale.Image = CType(resources.GetObject("mnuTicketBookSale.Image"), System.Drawing.Image)
        Me.mnuTicketBookSale.Name = "mnuTicketBookSale"
        Me.mnuTicketBookSale.Size = New System.Drawing.Size(186, 22)
        Me.mnuTicketBookSale.Text = "&Record Sale"
        '
        'ToolStripSeparator55
        '
        Me.ToolStripSeparator55.Name = "ToolStripSeparator55"
        Me.ToolStripSeparator55.Size = New System.Drawing.Size(183, 6)
        '
        'MonthlyProgressToolStripMenuItem
        '
        Me.MonthlyProgressToolStripMenuItem.Image = CType(resources.GetObject("MonthlyProgressToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MonthlyProgressToolStripMenuItem.Name = "MonthlyProgressToolStripMenuItem"
        Me.MonthlyProgressToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.MonthlyProgressToolStripMenuItem.Text = "&Monthly Progress"
        '
        'ToolStripSeparator57
        '
        Me.ToolStripSeparator57.Name = "ToolStripSeparator57"
        Me.ToolStripSeparator57.Size = New System.Drawing.Size(183, 6)
        '
        'mnuDeleteTicketbook
        '
        Me.mnuDeleteTicketbook.Enabled = False
        Me.mnuDeleteTicketbook.Name = "mnuDeleteTicketbook"
        Me.mnuDeleteTicketbook.Size = New System.Drawing.Size(186, 22)
        Me.mnuDeleteTicketbook.Text = "&Delete Transaction"
        '
        'mnuChangeTicketBook
        '
        Me.mnuChangeTicketBook.Enabled = False
        Me.mnuChangeTicketBook.Name = "mnuChangeTicketBook"
        Me.mnuChangeTicketBook.Size = New System.Drawing.Size(186, 22)
        Me.mnuChangeTicketBook.Text = "&Change Sale Number"
        '
        'GreenTicketsToolStripMenuItem1
        '
        Me.GreenTicketsToolStripMenuItem1.Name = "GreenTicketsToolStripMenuItem1"
        Me.GreenTicketsToolStripMenuItem1.Size = New System.Drawing.Size(240, 22)
        Me.GreenTicketsToolStripMenuItem1.Text = "Green &Tickets"
        '
        'WorkersWeeklyToolStripMenuItem
        '
        Me.WorkersWeeklyToolStripMenuItem.Name = "WorkersWeeklyToolStripMenuItem"
        Me.WorkersWeeklyToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.WorkersWeeklyToolStripMenuItem.Text = "&Workers Book of 20"
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(237, 6)
        '
        'PostcodeCaptureToolStripMenuItem
        '
        Me.PostcodeCaptureToolStripMenuItem.Name = "PostcodeCaptureToolStripMenuItem"
        Me.PostcodeCaptureToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.PostcodeCaptureToolStripMenuItem.Text = "&Postcode Capture"
        '
        'ToolStripSeparator54
        '
        Me.ToolStripSeparator54.Name = "ToolStripSeparator54"
        Me.ToolStripSeparator54.Size = New System.Drawing.Size(237, 6)
        '
        'QRFareCalculatorToolStripMenuItem
        '
        Me.QRFareCalculatorToolStripMenuItem.Image = CType(resources.GetObject("QRFareCalculatorToolStripMenuItem.Image"), System.Drawing.Image)
        Me.QRFareCalculatorToolStripMenuItem.Name = "QRFareCalculatorToolStripMenuItem"
        Me.QRFareCalculatorToolStripMenuItem.Size = New System.Drawing.Size(240, 22)
        Me.QRFareCalculatorToolStripMenuItem.Text = "&QR Fare Calculator"
        '
        'ToolStripSeparator64
        '
        Me.ToolStripSeparator64.Name = "ToolStripSeparator64"
        Me.ToolStripSeparator64.Size = New System.Drawing.Size(237, 6)
        '
        'mnuConferences
        '
        Me.mnuConferences.Image = CType(resources.GetObject("mnuConferences.Image"), System.Drawing.Image)
        Me.mnuConferences.Name = "mnuConferences"
        Me.mnuConferences.Size = New System.Drawing.Size(240, 22)
        Me.mnuConferences.Text = "&Conferences"
        '
        'mnuConferencesSep
        '
        Me.mnuConferencesSep.Name = "mnuConferencesSep"
        Me.mnuConferencesSep.Size = New System.Drawing.Size(237, 6)
        '
        'mnuStopSell
        '
        Me.mnuStopSell.Name = "mnuStopSell"
        Me.mnuStopSell.Size = New System.Drawing.Size(240, 22)
        Me.mnuStopSell.Text = "St&op-Sell Travel Dates"
        '
        'mnuTrackworkDates
        '
        Me.mnuTrackworkDates.Name = "mnuTrackworkDates"
        Me.mnuTrackworkDates.Size = New System.Drawing.Size(240, 22)
        Me.mnuTrackworkDates.Text = "Trackwork and Public Holidays"
        '
        'mnuTrackworkSep
        '
        Me.mnuTrackworkSep.Name = "mnuTrackworkSep"
        Me.mnuTrackworkSep.Size = New System.Drawing.Size(237, 6)
        '
        'mnuSMS
        '
        Me.mnuSMS.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IndividualBookingSMSToolStripMenuItem, Me.ToolStripMenuItem1, Me.ToolStripSeparator7, Me.WelcomeMessagesToolStripMenuItem})
        Me.mnuSMS.Name = "mnuSMS"
        Me.mnuSMS.Size = New System.Drawing.Size(240, 22)
        Me.mnuSMS.Text = "SMS"
        '
        'IndividualBookingSMSToolStripMenuItem
        '
        Me.IndividualBookingSMSToolStripMenuItem.Name = "IndividualBookingSMSToolStripMenuItem"
        Me.IndividualBookingSMSToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.IndividualBookingSMSToolStripMenuItem.Text = "Individual Booking SMS"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(199, 22)
        Me.ToolStripMenuItem1.Text = "Broadcast SMS"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(196, 6)
        '
        'WelcomeMessagesToolStripMenuItem
        '
        Me.WelcomeMessagesToolStripMenuItem.Name = "WelcomeMessagesToolStripMenuItem"
        Me.WelcomeMessagesToolStripMenuItem.Size = New System.Drawing.Size(199, 22)
        Me.WelcomeMessagesToolStripMenuItem.Text = "Welcome Messages"
        '
        'mnuSMSSep
        '
        Me.mnuSMSSep.Name = "mnuSMSSep"
        Me.mnuSMSSep.Size = New System.Drawing.Size(237, 6)
        '
        'mnuQueryETickets
        '
        Me.mnuQueryETickets.Name = "mnuQueryETickets"
        Me.mnuQueryETickets.Size = New System.Drawing.Size(240, 22)
        Me.mnuQueryETickets.Text = "Q&uery E-Tickets"
        '
        'mnuQueryTicketBookTicket
        '
        Me.mnuQueryTicketBookTicket.Name = "mnuQueryTicketBookTicket"
        Me.mnuQueryTicketBookTicket.Size = New System.Drawing.Size(240, 22)
        Me.mnuQueryTicketBookTicket.Text = "Query Ticket Book Ticket"
        '
        'mnuManageETickets
        '
        Me.mnuManageETickets.Name = "mnuManageETickets"
        Me.mnuManageETickets.Size = New System.Drawing.Size(240, 22)
        Me.mnuManageETickets.Text = "Manage E-Tic&kets"
        '
        'mnuEndOfMonthSep
        '
        Me.mnuEndOfMonthSep.Name = "mnuEndOfMonthSep"
        Me.mnuEndOfMonthSep.Size = New System.Drawing.Size(237, 6)
        '
        'mnuEndOfMonth
        '
        Me.mnuEndOfMonth.Name = "mnuEndOfMonth"
        Me.mnuEndOfMonth.Size = New System.Drawing.Size(240, 22)
        Me.mnuEndOfMonth.Text = "&End of Month Invoicing"
        '
        'mnuAffiliateProgram
        '
        Me.mnuAffiliateProgram.Name = "mnuAffiliateProgram"
        Me.mnuAffiliateProgram.Size = New System.Drawing.Size(240, 22)
        Me.mnuAffiliateProgram.Text = "End of Month A&ffiliate Program"
        '
        'TimetableToolStripMenuItem
        '
        Me.TimetableToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FullTimetableToolStripMenuItem, Me.ToolStripSeparator37, Me.TodaysScheduleToolStripMenuItem, Me.TodaysArrivalsToolStripMenuItem, Me.ToolStripSeparator18, Me.ReloadScheduleToolStripMenuItem, Me.LaunchTouchscreenToolStripMenuItem1})
        Me.TimetableToolStripMenuItem.Name = "TimetableToolStripMenuItem"
        Me.TimetableToolStripMenuItem.Size = New System.Drawing.Size(71, 20)
        Me.TimetableToolStripMenuItem.Text = "&Timetable"
        '
        'FullTimetableToolStripMenuItem
        '
        Me.FullTimetableToolStripMenuItem.Image = CType(resources.GetObject("FullTimetableToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FullTimetableToolStripMenuItem.Name = "FullTimetableToolStripMenuItem"
        Me.FullTimetableToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.FullTimetableToolStripMenuItem.Text = "&Full Timetable"
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(187, 6)
        '
        'TodaysScheduleToolStripMenuItem
        '
        Me.TodaysScheduleToolStripMenuItem.Image = CType(resources.GetObject("TodaysScheduleToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TodaysScheduleToolStripMenuItem.Name = "TodaysScheduleToolStripMenuItem"
        Me.TodaysScheduleToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.TodaysScheduleToolStripMenuItem.Text = "&Today's Departures"
        '
        'TodaysArrivalsToolStripMenuItem
        '
        Me.TodaysArrivalsToolStripMenuItem.Image = CType(resources.GetObject("TodaysArrivalsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TodaysArrivalsToolStripMenuItem.Name = "TodaysArrivalsToolStripMenuItem"
        Me.TodaysArrivalsToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.TodaysArrivalsToolStripMenuItem.Text = "Today's &Arrivals"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(187, 6)
        '
        'ReloadScheduleToolStripMenuItem
        '
        Me.ReloadScheduleToolStripMenuItem.Name = "ReloadScheduleToolStripMenuItem"
        Me.ReloadScheduleToolStripMenuItem.Size = New System.Drawing.Size(190, 22)
        Me.ReloadScheduleToolStripMenuItem.Text = "&Reload Daily Schedule"
        '
        'mnuFares
        '
        Me.mnuFares.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SuburbanStationFaresToolStripMenuItem, Me.ToolStripSeparator12, Me.mnuTicketBookFare, Me.ToolStripSeparator16, Me.mnuExternalProductCommissions})
        Me.mnuFares.Name = "mnuFares"
        Me.mnuFares.Size = New System.Drawing.Size(46, 20)
        Me.mnuFares.Text = "Far&es"
        '
        'SuburbanStationFaresToolStripMenuItem
        '
        Me.SuburbanStationFaresToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCBDGroupFare, Me.mnuSuburbanBaseFare, Me.ToolStripSeparator33, Me.WalkUpSpecialsToolStripMenuItem, Me.ToolStripSeparator73, Me.mnuTramGap})
        Me.SuburbanStationFaresToolStripMenuItem.Name = "SuburbanStationFaresToolStripMenuItem"
        Me.SuburbanStationFaresToolStripMenuItem.Size = New System.Drawing.Size(236, 22)
        Me.SuburbanStationFaresToolStripMenuItem.Text = "&Suburban Stations"
        '
        'mnuCBDGroupFare
        '
        Me.mnuCBDGroupFare.Name = "mnuCBDGroupFare"
        Me.mnuCBDGroupFare.Size = New System.Drawing.Size(196, 22)
        Me.mnuCBDGroupFare.Text = "&CBD Group Fare"
        '
        'mnuSuburbanBaseFare
        '
        Me.mnuSuburbanBaseFare.Name = "mnuSuburbanBaseFare"
        Me.mnuSuburbanBaseFare.Size = New System.Drawing.Size(196, 22)
        Me.mnuSuburbanBaseFare.Text = "&Base Fare"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(193, 6)
        '
        'WalkUpSpecialsToolStripMenuItem
        '
        Me.WalkUpSpecialsToolStripMenuItem.Name = "WalkUpSpecialsToolStripMenuItem"
        Me.WalkUpSpecialsToolStripMenuItem.Size = New System.Drawing.Size(196, 22)
        Me.WalkUpSpecialsToolStripMenuItem.Text = "&Walk-Up Specials"
        '
        'ToolStripSeparator73
        '
        Me.ToolStripSeparator73.Name = "ToolStripSeparator73"
        Me.ToolStripSeparator73.Size = New System.Drawing.Size(193, 6)
        '
        'mnuTramGap
        '
        Me.mnuTramGap.Name = "mnuTramGap"
        Me.mnuTramGap.Size = New System.Drawing.Size(196, 22)
        Me.mnuTramGap.Text = "&Tram Gap (Zone 1) Fare"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(233, 6)
        '
        'mnuTicketBookFare
        '
        Me.mnuTicketBookFare.Name = "mnuTicketBookFare"
        Me.mnuTicketBookFare.Size = New System.Drawing.Size(236, 22)
        Me.mnuTicketBookFare.Text = "&Ticket Books"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(233, 6)
        '
        'mnuExternalProductCommissions
        '
        Me.mnuExternalProductCommissions.Name = "mnuExternalProductCommissions"
        Me.mnuExternalProductCommissions.Size = New System.Drawing.Size(236, 22)
        Me.mnuExternalProductCommissions.Text = "E&xternal Product Commissions"
        '
        'mnuTravelAgents
        '
        Me.mnuTravelAgents.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAgentCommissions, Me.mnuAgentCommissionSpecials, Me.ToolStripSeparator85, Me.mnuAgentMonthlyRebates, Me.mnuAgentIncentives, Me.ToolStripSeparator100, Me.TravelAgentsToolStripMenuItem, Me.ToolStripSeparator72, Me.SuburbanStationsToolStripMenuItem})
        Me.mnuTravelAgents.Name = "mnuTravelAgents"
        Me.mnuTravelAgents.Size = New System.Drawing.Size(89, 20)
        Me.mnuTravelAgents.Text = "Travel Agents"
        '
        'mnuAgentCommissions
        '
        Me.mnuAgentCommissions.Name = "mnuAgentCommissions"
        Me.mnuAgentCommissions.Size = New System.Drawing.Size(186, 22)
        Me.mnuAgentCommissions.Text = "&Commissions"
        '
        'mnuAgentCommissionSpecials
        '
        Me.mnuAgentCommissionSpecials.Name = "mnuAgentCommissionSpecials"
        Me.mnuAgentCommissionSpecials.Size = New System.Drawing.Size(186, 22)
        Me.mnuAgentCommissionSpecials.Text = "Commission &Specials"
        '
        'ToolStripSeparator85
        '
        Me.ToolStripSeparator85.Name = "ToolStripSeparator85"
        Me.ToolStripSeparator85.Size = New System.Drawing.Size(183, 6)
        '
        'mnuAgentMonthlyRebates
        '
        Me.mnuAgentMonthlyRebates.Name = "mnuAgentMonthlyRebates"
        Me.mnuAgentMonthlyRebates.Size = New System.Drawing.Size(186, 22)
        Me.mnuAgentMonthlyRebates.Text = "Monthly &Rebates"
        '
        'mnuAgentIncentives
        '
        Me.mnuAgentIncentives.Name = "mnuAgentIncentives"
        Me.mnuAgentIncentives.Size = New System.Drawing.Size(186, 22)
        Me.mnuAgentIncentives.Text = "Incenti&ves"
        '
        'ToolStripSeparator100
        '
        Me.ToolStripSeparator100.Name = "ToolStripSeparator100"
        Me.ToolStripSeparator100.Size = New System.Drawing.Size(183, 6)
        '
        'TravelAgentsToolStripMenuItem
        '
        Me.TravelAgentsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CBDWebFaresToolStripMenuItem, Me.SuburbanFaresToolStripMenuItem, Me.JalnoniaConnectWebFaresToolStripMenuItem})
        Me.TravelAgentsToolStripMenuItem.Name = "TravelAgentsToolStripMenuItem"
        Me.TravelAgentsToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.TravelAgentsToolStripMenuItem.Text = "&Promo Codes"
        '
        'CBDWebFaresToolStripMenuItem
        '
        Me.CBDWebFaresToolStripMenuItem.Name = "CBDWebFaresToolStripMenuItem"
        Me.CBDWebFaresToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.CBDWebFaresToolStripMenuItem.Text = "&CBD"
        '
        'SuburbanFaresToolStripMenuItem
        '
        Me.SuburbanFaresToolStripMenuItem.Name = "SuburbanFaresToolStripMenuItem"
        Me.SuburbanFaresToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.SuburbanFaresToolStripMenuItem.Text = "S&uburban"
        '
        'JalnoniaConnectWebFaresToolStripMenuItem
        '
        Me.JalnoniaConnectWebFaresToolStripMenuItem.Name = "JalnoniaConnectWebFaresToolStripMenuItem"
        Me.JalnoniaConnectWebFaresToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.JalnoniaConnectWebFaresToolStripMenuItem.Text = "&JalnoniaConnect"
        '
        'ToolStripSeparator72
        '
        Me.ToolStripSeparator72.Name = "ToolStripSeparator72"
        Me.ToolStripSeparator72.Size = New System.Drawing.Size(183, 6)
        '
        'SuburbanStationsToolStripMenuItem
        '
        Me.SuburbanStationsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSuburbanSlidingFare})
        Me.SuburbanStationsToolStripMenuItem.Name = "SuburbanStationsToolStripMenuItem"
        Me.SuburbanStationsToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.SuburbanStationsToolStripMenuItem.Text = "S&uburban Stations"
        '
        'mnuSuburbanSlidingFare
        '
        Me.mnuSuburbanSlidingFare.Name = "mnuSuburbanSlidingFare"
        Me.mnuSuburbanSlidingFare.Size = New System.Drawing.Size(165, 22)
        Me.mnuSuburbanSlidingFare.Text = "&Sliding Scale Fare"
        '
        'mnuFinance
        '
        Me.mnuFinance.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Button1ToolStripMenuItem, Me.mnuMonthlyActuals, Me.mnuMonthlyTargets, Me.ToolStripSeparator88, Me.mnuNonTicketedTransfers, Me.LimousineSurchargesToolStripMenuItem, Me.RefundsToolStripMenuItem, Me.mnuTourEastSales, Me.ToolStripSeparator59, Me.mnuExternalProductSales, Me.ToolStripSeparator89, Me.mnuAirlineTransfers, Me.ToolStripSeparator34, Me.mnuTicketEditor, Me.mnuTicketMaintenance, Me.ToolStripSeparator70, Me.mnuGreenTickets, Me.WorkersWeeklyToolStripMenuItem2})
        Me.mnuFinance.Name = "mnuFinance"
        Me.mnuFinance.Size = New System.Drawing.Size(60, 20)
        Me.mnuFinance.Text = "Fi&nance"
        '
        'Button1ToolStripMenuItem
        '
        Me.Button1ToolStripMenuItem.Image = CType(resources.GetObject("Button1ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.Button1ToolStripMenuItem.Name = "Button1ToolStripMenuItem"
        Me.Button1ToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.Button1ToolStripMenuItem.Text = "&Monthly Summary"
        '
        'mnuMonthlyActuals
        '
        Me.mnuMonthlyActuals.Name = "mnuMonthlyActuals"
        Me.mnuMonthlyActuals.Size = New System.Drawing.Size(195, 22)
        Me.mnuMonthlyActuals.Text = "Monthly &Actuals"
        '
        'mnuMonthlyTargets
        '
        Me.mnuMonthlyTargets.Image = CType(resources.GetObject("mnuMonthlyTargets.Image"), System.Drawing.Image)
        Me.mnuMonthlyTargets.Name = "mnuMonthlyTargets"
        Me.mnuMonthlyTargets.Size = New System.Drawing.Size(195, 22)
        Me.mnuMonthlyTargets.Text = "M&onthly Targets"
        '
        'ToolStripSeparator88
        '
        Me.ToolStripSeparator88.Name = "ToolStripSeparator88"
        Me.ToolStripSeparator88.Size = New System.Drawing.Size(192, 6)
        '
        'mnuNonTicketedTransfers
        '
        Me.mnuNonTicketedTransfers.Image = CType(resources.GetObject("mnuNonTicketedTransfers.Image"), System.Drawing.Image)
        Me.mnuNonTicketedTransfers.Name = "mnuNonTicketedTransfers"
        Me.mnuNonTicketedTransfers.Size = New System.Drawing.Size(195, 22)
        Me.mnuNonTicketedTransfers.Text = "&Non-Ticketed Transfers"
        '
        'LimousineSurchargesToolStripMenuItem
        '
        Me.LimousineSurchargesToolStripMenuItem.Name = "LimousineSurchargesToolStripMenuItem"
        Me.LimousineSurchargesToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.LimousineSurchargesToolStripMenuItem.Text = "&Limousine Surcharges"
        '
        'RefundsToolStripMenuItem
        '
        Me.RefundsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRefundsSpecify, Me.mnuRefundsReservations})
        Me.RefundsToolStripMenuItem.Name = "RefundsToolStripMenuItem"
        Me.RefundsToolStripMenuItem.Size = New System.Drawing.Size(195, 22)
        Me.RefundsToolStripMenuItem.Text = "&Refunds"
        '
        'mnuRefundsSpecify
        '
        Me.mnuRefundsSpecify.Name = "mnuRefundsSpecify"
        Me.mnuRefundsSpecify.Size = New System.Drawing.Size(205, 22)
        Me.mnuRefundsSpecify.Text = "&Specify Refund Amounts"
        '
        'mnuRefundsReservations
        '
        Me.mnuRefundsReservations.Name = "mnuRefundsReservations"
        Me.mnuRefundsReservations.Size = New System.Drawing.Size(205, 22)
        Me.mnuRefundsReservations.Text = "&Reservation Refunds"
        '
        'mnuTourEastSales
        '
        Me.mnuTourEastSales.Name = "mnuTourEastSales"
        Me.mnuTourEastSales.Size = New System.Drawing.Size(195, 22)
        Me.mnuTourEastSales.Text = "Tour East Sales"
        '
        'ToolStripSeparator59
        '
        Me.ToolStripSeparator59.Name = "ToolStripSeparator59"
        Me.ToolStripSeparator59.Size = New System.Drawing.Size(192, 6)
        '
        'mnuExternalProductSales
        '
        Me.mnuExternalProductSales.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuExternalProductRecordSale, Me.mnuExternalProductMonthlyProgress})
        Me.mnuExternalProductSales.Name = "mnuExternalProductSales"
        Me.mnuExternalProductSales.Size = New System.Drawing.Size(195, 22)
        Me.mnuExternalProductSales.Text = "E&xternal Product Sales"
        '
        'mnuExternalProductRecordSale
        '
        Me.mnuExternalProductRecordSale.Image = CType(resources.GetObject("mnuExternalProductRecordSale.Image"), System.Drawing.Image)
        Me.mnuExternalProductRecordSale.Name = "mnuExternalProductRecordSale"
        Me.mnuExternalProductRecordSale.Size = New System.Drawing.Size(167, 22)
        Me.mnuExternalProductRecordSale.Text = "&Record Sale"
        '
        'mnuExternalProductMonthlyProgress
        '
        Me.mnuExternalProductMonthlyProgress.Image = CType(resources.GetObject("mnuExternalProductMonthlyProgress.Image"), System.Drawing.Image)
        Me.mnuExternalProductMonthlyProgress.Name = "mnuExternalProductMonthlyProgress"
        Me.mnuExternalProductMonthlyProgress.Size = New System.Drawing.Size(167, 22)
        Me.mnuExternalProductMonthlyProgress.Text = "&Monthly Progress"
        '
        'ToolStripSeparator89
        '
        Me.ToolStripSeparator89.Name = "ToolStripSeparator89"
        Me.ToolStripSeparator89.Size = New System.Drawing.Size(192, 6)
        '
        'mnuAirlineTransfers
        '
        Me.mnuAirlineTransfers.Name = "mnuAirlineTransfers"
        Me.mnuAirlineTransfers.Size = New System.Drawing.Size(195, 22)
        Me.mnuAirlineTransfers.Text = "Airline Trans&fer Fares"
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(192, 6)
        '
        'mnuTicketEditor
        '
        Me.mnuTicketEditor.Name = "mnuTicketEditor"
        Me.mnuTicketEditor.Size = New System.Drawing.Size(195, 22)
        Me.mnuTicketEditor.Text = "Ticket &Editor"
        '
        'mnuTicketMaintenance
        '
        Me.mnuTicketMaintenance.Name = "mnuTicketMaintenance"
        Me.mnuTicketMaintenance.Size = New System.Drawing.Size(195, 22)
        Me.mnuTicketMaintenance.Text = "Ti&cket Maintenance"
        Me.mnuTicketMaintenance.Visible = False
        '
        'ToolStripSeparator70
        '
        Me.ToolStripSeparator70.Name = "ToolStripSeparator70"
        Me.ToolStripSeparator70.Size = New System.Drawing.Size(192, 6)
        '
        'mnuGreenTickets
        '
        Me.mnuGreenTickets.Name = "mnuGreenTickets"
        Me.mnuGreenTickets.Size = New System.Drawing.Size(195, 22)
        Me.mnuGreenTickets.Text = "&Green Tickets"
        '
        'WorkersWeeklyToolStripMenuItem2
        '
        Me.WorkersWeeklyToolStripMenuItem2.Name = "WorkersWeeklyToolStripMenuItem2"
        Me.WorkersWeeklyToolStripMenuItem2.Size = New System.Drawing.Size(195, 22)
        Me.WorkersWeeklyToolStripMenuItem2.Text = "&Workers Book of 20"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDataWarehouseTool, Me.ReportsToolStripMenuItem, Me.mnuQRStationsSep, Me.mnuQRStations, Me.mnuPlasmaManifestSep, Me.mnuUserAdmin, Me.mnuUserNotifications, Me.ToolStripSeparator6, Me.ToolbarsToolStripMenuItem, Me.OptionsToolStripMenuItem})
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.Size = New System.Drawing.Size(46, 20)
        Me.ToolsMenu.Text = "Tool&s"
        '
        'mnuDataWarehouseTool
        '
        Me.mnuDataWarehouseTool.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.QRTicketsToolStripMenuItem, Me.GoCardToolStripMenuItem, Me.EMVToolStripMenuItem, Me.ETicketsToolStripMenuItem, Me.TranslinkToolStripMenuItem, Me.CBDVsSuburbanToolStripMenuItem, Me.SinglesVsReturnsToolStripMenuItem, Me.SpecialFarePatronageToolStripMenuItem, Me.ToolStripSeparator40, Me.ReservationsToolStripMenuItem1, Me.TicketBooksToolStripMenuItem, Me.ToolStripSeparator60, Me.WorkersBookOf20ToolStripMenuItem, Me.GreenTicketsToolStripMenuItem2, Me.DailyTakingsToolStripMenuItem1, Me.ToolStripSeparator20, Me.VouchersToolStripMenuItem, Me.ToolStripSeparator19, Me.ContactsToolStripMenuItem1, Me.ToolStripSeparator97, Me.PostcodesToolStripMenuItem, Me.ToolStripSeparator78, Me.TableExportToolStripMenuItem})
        Me.mnuDataWarehouseTool.Name = "mnuDataWarehouseTool"
        Me.mnuDataWarehouseTool.Size = New System.Drawing.Size(208, 22)
        Me.mnuDataWarehouseTool.Text = "&Data Warehouse"
        '
        'QRTicketsToolStripMenuItem
        '
        Me.QRTicketsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HourlyTotalsToolStripMenuItem, Me.DailyTotalsToolStripMenuItem, Me.MonthlyTotalsToolStripMenuItem4, Me.ToolStripSeparator68, Me.DailyListingToolStripMenuItem, Me.ToolStripSeparator8, Me.DailyExceptionsToolStripMenuItem, Me.ToolStripSeparator90, Me.NonJalnoniaTicketsToolStripMenuItem, Me.CancelledTicketsToolStripMenuItem, Me.ToolStripSeparator87, Me.NonTicketedTravelToolStripMenuItem})
        Me.QRTicketsToolStripMenuItem.Name = "QRTicketsToolStripMenuItem"
        Me.QRTicketsToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.QRTicketsToolStripMenuItem.Text = "Tic&kets"
        '
        'HourlyTotalsToolStripMenuItem
        '
        Me.HourlyTotalsToolStripMenuItem.Name = "HourlyTotalsToolStripMenuItem"
        Me.HourlyTotalsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.HourlyTotalsToolStripMenuItem.Text = "&Hourly Totals"
        '
        'DailyTotalsToolStripMenuItem
        '
        Me.DailyTotalsToolStripMenuItem.Image = CType(resources.GetObject("DailyTotalsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DailyTotalsToolStripMenuItem.Name = "DailyTotalsToolStripMenuItem"
        Me.DailyTotalsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.DailyTotalsToolStripMenuItem.Text = "&Daily Totals"
        '
        'MonthlyTotalsToolStripMenuItem4
        '
        Me.MonthlyTotalsToolStripMenuItem4.Image = CType(resources.GetObject("MonthlyTotalsToolStripMenuItem4.Image"), System.Drawing.Image)
        Me.MonthlyTotalsToolStripMenuItem4.Name = "MonthlyTotalsToolStripMenuItem4"
        Me.MonthlyTotalsToolStripMenuItem4.Size = New System.Drawing.Size(180, 22)
        Me.MonthlyTotalsToolStripMenuItem4.Text = "&Monthly Totals"
        '
        'ToolStripSeparator68
        '
        Me.ToolStripSeparator68.Name = "ToolStripSeparator68"
        Me.ToolStripSeparator68.Size = New System.Drawing.Size(177, 6)
        '
        'DailyListingToolStripMenuItem
        '
        Me.DailyListingToolStripMenuItem.Name = "DailyListingToolStripMenuItem"
        Me.DailyListingToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.DailyListingToolStripMenuItem.Text = "Daily &Listing"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(177, 6)
        '
        'DailyExceptionsToolStripMenuItem
        '
        Me.DailyExceptionsToolStripMenuItem.Name = "DailyExceptionsToolStripMenuItem"
        Me.DailyExceptionsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.DailyExceptionsToolStripMenuItem.Text = "Daily E&xceptions"
        '
        'ToolStripSeparator90
        '
        Me.ToolStripSeparator90.Name = "ToolStripSeparator90"
        Me.ToolStripSeparator90.Size = New System.Drawing.Size(177, 6)
        '
        'NonJalnoniaTicketsToolStripMenuItem
        '
        Me.NonJalnoniaTicketsToolStripMenuItem.Name = "NonJalnoniaTicketsToolStripMenuItem"
        Me.NonJalnoniaTicketsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.NonJalnoniaTicketsToolStripMenuItem.Text = "&Non-Jalnonia Tickets"
        '
        'CancelledTicketsToolStripMenuItem
        '
        Me.CancelledTicketsToolStripMenuItem.Name = "CancelledTicketsToolStripMenuItem"
        Me.CancelledTicketsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.CancelledTicketsToolStripMenuItem.Text = "&Cancelled Tickets"
        '
        'ToolStripSeparator87
        '
        Me.ToolStripSeparator87.Name = "ToolStripSeparator87"
        Me.ToolStripSeparator87.Size = New System.Drawing.Size(177, 6)
        '
        'NonTicketedTravelToolStripMenuItem
        '
        Me.NonTicketedTravelToolStripMenuItem.Name = "NonTicketedTravelToolStripMenuItem"
        Me.NonTicketedTravelToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.NonTicketedTravelToolStripMenuItem.Text = "N&on-Ticketed Travel"
        '
        'GoCardToolStripMenuItem
        '
        Me.GoCardToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HoulyTotalsToolStripMenuItem, Me.DailyTotalsToolStripMenuItem1, Me.MonthlyTotalsToolStripMenuItem5, Me.ToolStripSeparator71, Me.DailyListingToolStripMenuItem1, Me.ToolStripSeparator94, Me.NominalTripsToolStripMenuItem})
        Me.GoCardToolStripMenuItem.Name = "GoCardToolStripMenuItem"
        Me.GoCardToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.GoCardToolStripMenuItem.Text = "&Go Card"
        '
        'HoulyTotalsToolStripMenuItem
        '
        Me.HoulyTotalsToolStripMenuItem.Name = "HoulyTotalsToolStripMenuItem"
        Me.HoulyTotalsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.HoulyTotalsToolStripMenuItem.Text = "&Hourly Totals"
        '
        'DailyTotalsToolStripMenuItem1
        '
        Me.DailyTotalsToolStripMenuItem1.Image = CType(resources.GetObject("DailyTotalsToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.DailyTotalsToolStripMenuItem1.Name = "DailyTotalsToolStripMenuItem1"
        Me.DailyTotalsToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.DailyTotalsToolStripMenuItem1.Text = "&Daily Totals"
        '
        'MonthlyTotalsToolStripMenuItem5
        '
        Me.MonthlyTotalsToolStripMenuItem5.Image = CType(resources.GetObject("MonthlyTotalsToolStripMenuItem5.Image"), System.Drawing.Image)
        Me.MonthlyTotalsToolStripMenuItem5.Name = "MonthlyTotalsToolStripMenuItem5"
        Me.MonthlyTotalsToolStripMenuItem5.Size = New System.Drawing.Size(152, 22)
        Me.MonthlyTotalsToolStripMenuItem5.Text = "&Monthly Totals"
        '
        'ToolStripSeparator71
        '
        Me.ToolStripSeparator71.Name = "ToolStripSeparator71"
        Me.ToolStripSeparator71.Size = New System.Drawing.Size(149, 6)
        '
        'DailyListingToolStripMenuItem1
        '
        Me.DailyListingToolStripMenuItem1.Name = "DailyListingToolStripMenuItem1"
        Me.DailyListingToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.DailyListingToolStripMenuItem1.Text = "Daily &Listing"
        '
        'ToolStripSeparator94
        '
        Me.ToolStripSeparator94.Name = "ToolStripSeparator94"
        Me.ToolStripSeparator94.Size = New System.Drawing.Size(149, 6)
        '
        'NominalTripsToolStripMenuItem
        '
        Me.NominalTripsToolStripMenuItem.Name = "NominalTripsToolStripMenuItem"
        Me.NominalTripsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.NominalTripsToolStripMenuItem.Text = "&Nominal Trips"
        '
        'EMVToolStripMenuItem
        '
        Me.EMVToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HourlyTotalsToolStripMenuItem1, Me.DailyTotalsToolStripMenuItem4, Me.MonthlyTotalsToolStripMenuItem6, Me.ToolStripSeparator53, Me.DailyListingToolStripMenuItem2, Me.ToolStripSeparator74, Me.NominalTripsToolStripMenuItem1})
        Me.EMVToolStripMenuItem.Name = "EMVToolStripMenuItem"
        Me.EMVToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.EMVToolStripMenuItem.Text = "E&MV"
        '
        'HourlyTotalsToolStripMenuItem1
        '
        Me.HourlyTotalsToolStripMenuItem1.Name = "HourlyTotalsToolStripMenuItem1"
        Me.HourlyTotalsToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.HourlyTotalsToolStripMenuItem1.Text = "&Hourly Totals"
        '
        'DailyTotalsToolStripMenuItem4
        '
        Me.DailyTotalsToolStripMenuItem4.Name = "DailyTotalsToolStripMenuItem4"
        Me.DailyTotalsToolStripMenuItem4.Size = New System.Drawing.Size(152, 22)
        Me.DailyTotalsToolStripMenuItem4.Text = "&Daily Totals"
        '
        'MonthlyTotalsToolStripMenuItem6
        '
        Me.MonthlyTotalsToolStripMenuItem6.Name = "MonthlyTotalsToolStripMenuItem6"
        Me.MonthlyTotalsToolStripMenuItem6.Size = New System.Drawing.Size(152, 22)
        Me.MonthlyTotalsToolStripMenuItem6.Text = "&Monthly Totals"
        '
        'ToolStripSeparator53
        '
        Me.ToolStripSeparator53.Name = "ToolStripSeparator53"
        Me.ToolStripSeparator53.Size = New System.Drawing.Size(149, 6)
        '
        'DailyListingToolStripMenuItem2
        '
        Me.DailyListingToolStripMenuItem2.Name = "DailyListingToolStripMenuItem2"
        Me.DailyListingToolStripMenuItem2.Size = New System.Drawing.Size(152, 22)
        Me.DailyListingToolStripMenuItem2.Text = "Daily &Listing"
        '
        'ToolStripSeparator74
        '
        Me.ToolStripSeparator74.Name = "ToolStripSeparator74"
        Me.ToolStripSeparator74.Size = New System.Drawing.Size(149, 6)
        '
        'NominalTripsToolStripMenuItem1
        '
        Me.NominalTripsToolStripMenuItem1.Name = "NominalTripsToolStripMenuItem1"
        Me.NominalTripsToolStripMenuItem1.Size = New System.Drawing.Size(152, 22)
        Me.NominalTripsToolStripMenuItem1.Text = "&Nominal Trips"
        '
        'ETicketsToolStripMenuItem
        '
        Me.ETicketsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.DailyTotalsToolStripMenuItem3, Me.MonthlyTotalsToolStripMenuItem3})
        Me.ETicketsToolStripMenuItem.Name = "ETicketsToolStripMenuItem"
        Me.ETicketsToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.ETicketsToolStripMenuItem.Text = "E-T&ickets"
        '
        'DailyTotalsToolStripMenuItem3
        '
        Me.DailyTotalsToolStripMenuItem3.Name = "DailyTotalsToolStripMenuItem3"
        Me.DailyTotalsToolStripMenuItem3.Size = New System.Drawing.Size(152, 22)
        Me.DailyTotalsToolStripMenuItem3.Text = "&Daily Totals"
        '
        'MonthlyTotalsToolStripMenuItem3
        '
        Me.MonthlyTotalsToolStripMenuItem3.Name = "MonthlyTotalsToolStripMenuItem3"
        Me.MonthlyTotalsToolStripMenuItem3.Size = New System.Drawing.Size(152, 22)
        Me.MonthlyTotalsToolStripMenuItem3.Text = "&Monthly Totals"
        '
        'TranslinkToolStripMenuItem
        '
        Me.TranslinkToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ShiftEvToolStripMenuItem, Me.CashTotalsToolStripMenuItem, Me.AddValuesDepositsToolStripMenuItem, Me.GoExploreCardToolStripMenuItem, Me.ToolStripSeparator13, Me.FareGapToolStripMenuItem, Me.OffPeakGapToolStripMenuItem})
        Me.TranslinkToolStripMenuItem.Name = "TranslinkToolStripMenuItem"
        Me.TranslinkToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.TranslinkToolStripMenuItem.Text = "Transli&nk"
        '
        'ShiftEvToolStripMenuItem
        '
        Me.ShiftEvToolStripMenuItem.Name = "ShiftEvToolStripMenuItem"
        Me.ShiftEvToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.ShiftEvToolStripMenuItem.Text = "&Shift Events"
        '
        'CashTotalsToolStripMenuItem
        '
        Me.CashTotalsToolStripMenuItem.Name = "CashTotalsToolStripMenuItem"
        Me.CashTotalsToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.CashTotalsToolStripMenuItem.Text = "&Cash Totals"
        '
        'AddValuesDepositsToolStripMenuItem
        '
        Me.AddValuesDepositsToolStripMenuItem.Name = "AddValuesDepositsToolStripMenuItem"
        Me.AddValuesDepositsToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.AddValuesDepositsToolStripMenuItem.Text = "&Add Values && Deposits"
        '
        'GoExploreCardToolStripMenuItem
        '
        Me.GoExploreCardToolStripMenuItem.Name = "GoExploreCardToolStripMenuItem"
        Me.GoExploreCardToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.GoExploreCardToolStripMenuItem.Text = "&Go Explore Card"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(190, 6)
        '
        'FareGapToolStripMenuItem
        '
        Me.FareGapToolStripMenuItem.Name = "FareGapToolStripMenuItem"
        Me.FareGapToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.FareGapToolStripMenuItem.Text = "&Fare Gap"
        '
        'OffPeakGapToolStripMenuItem
        '
        Me.OffPeakGapToolStripMenuItem.Name = "OffPeakGapToolStripMenuItem"
        Me.OffPeakGapToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.OffPeakGapToolStripMenuItem.Text = "&Off-Peak Gap"
        '
        'CBDVsSuburbanToolStripMenuItem
        '
        Me.CBDVsSuburbanToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HourlyPrcentagesToolStripMenuItem, Me.DailyPercentagesToolStripMenuItem1, Me.MonthlyPercentagesToolStripMenuItem1})
        Me.CBDVsSuburbanToolStripMenuItem.Name = "CBDVsSuburbanToolStripMenuItem"
        Me.CBDVsSuburbanToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.CBDVsSuburbanToolStripMenuItem.Text = "C&BD vs. Suburban"
        '
        'HourlyPrcentagesToolStripMenuItem
        '
        Me.HourlyPrcentagesToolStripMenuItem.Name = "HourlyPrcentagesToolStripMenuItem"
        Me.HourlyPrcentagesToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.HourlyPrcentagesToolStripMenuItem.Text = "&Hourly Percentages"
        '
        'DailyPercentagesToolStripMenuItem1
        '
        Me.DailyPercentagesToolStripMenuItem1.Name = "DailyPercentagesToolStripMenuItem1"
        Me.DailyPercentagesToolStripMenuItem1.Size = New System.Drawing.Size(186, 22)
        Me.DailyPercentagesToolStripMenuItem1.Text = "&Daily Percentages"
        '
        'MonthlyPercentagesToolStripMenuItem1
        '
        Me.MonthlyPercentagesToolStripMenuItem1.Name = "MonthlyPercentagesToolStripMenuItem1"
        Me.MonthlyPercentagesToolStripMenuItem1.Size = New System.Drawing.Size(186, 22)
        Me.MonthlyPercentagesToolStripMenuItem1.Text = "&Monthly Percentages"
        '
        'SinglesVsReturnsToolStripMenuItem
        '
        Me.SinglesVsReturnsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.HourlyPercentagesToolStripMenuItem, Me.DailyPercentagesToolStripMenuItem, Me.MonthlyPercentagesToolStripMenuItem})
        Me.SinglesVsReturnsToolStripMenuItem.Name = "SinglesVsReturnsToolStripMenuItem"
        Me.SinglesVsReturnsToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.SinglesVsReturnsToolStripMenuItem.Text = "&Singles vs. Returns"
        '
        'HourlyPercentagesToolStripMenuItem
        '
        Me.HourlyPercentagesToolStripMenuItem.Name = "HourlyPercentagesToolStripMenuItem"
        Me.HourlyPercentagesToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.HourlyPercentagesToolStripMenuItem.Text = "&Hourly Percentages"
        '
        'DailyPercentagesToolStripMenuItem
        '
        Me.DailyPercentagesToolStripMenuItem.Name = "DailyPercentagesToolStripMenuItem"
        Me.DailyPercentagesToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.DailyPercentagesToolStripMenuItem.Text = "&Daily Percentages"
        '
        'MonthlyPercentagesToolStripMenuItem
        '
        Me.MonthlyPercentagesToolStripMenuItem.Name = "MonthlyPercentagesToolStripMenuItem"
        Me.MonthlyPercentagesToolStripMenuItem.Size = New System.Drawing.Size(186, 22)
        Me.MonthlyPercentagesToolStripMenuItem.Text = "&Monthly Percentages"
        '
        'SpecialFarePatronageToolStripMenuItem
        '
        Me.SpecialFarePatronageToolStripMenuItem.Name = "SpecialFarePatronageToolStripMenuItem"
        Me.SpecialFarePatronageToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.SpecialFarePatronageToolStripMenuItem.Text = "Special Fare Patronage"
        '
        'ToolStripSeparator40
        '
        Me.ToolStripSeparator40.Name = "ToolStripSeparator40"
        Me.ToolStripSeparator40.Size = New System.Drawing.Size(190, 6)
        '
        'ReservationsToolStripMenuItem1
        '
        Me.ReservationsToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ItemisedListingToolStripMenuItem, Me.MonthlyTotalsToolStripMenuItem, Me.ToolStripSeparator47, Me.ETicketScannedEventsToolStripMenuItem, Me.UnscannedETicketsToolStripMenuItem, Me.ToolStripSeparator80, Me.DailyWebsiteRevenueAndTripsToolStripMenuItem, Me.MonthlyWebsiteRevenueTripsToolStripMenuItem, Me.ToolStripSeparator98, Me.ArrivalsToolStripMenuItem, Me.ToolStripSeparator52, Me.WebMailingListToolStripMenuItem, Me.ToolStripSeparator81, Me.DonationsToolStripMenuItem})
        Me.ReservationsToolStripMenuItem1.Name = "ReservationsToolStripMenuItem1"
        Me.ReservationsToolStripMenuItem1.Size = New System.Drawing.Size(193, 22)
        Me.ReservationsToolStripMenuItem1.Text = "&Reservations"
        '
        'ItemisedListingToolStripMenuItem
        '
        Me.ItemisedListingToolStripMenuItem.Image = CType(resources.GetObject("ItemisedListingToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ItemisedListingToolStripMenuItem.Name = "ItemisedListingToolStripMenuItem"
        Me.ItemisedListingToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.ItemisedListingToolStripMenuItem.Text = "Itemised &Listing"
        '
        'MonthlyTotalsToolStripMenuItem
        '
        Me.MonthlyTotalsToolStripMenuItem.Image = CType(resources.GetObject("MonthlyTotalsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.MonthlyTotalsToolStripMenuItem.Name = "MonthlyTotalsToolStripMenuItem"
        Me.MonthlyTotalsToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.MonthlyTotalsToolStripMenuItem.Text = "&Monthly Totals"
        '
        'ToolStripSeparator47
        '
        Me.ToolStripSeparator47.Name = "ToolStripSeparator47"
        Me.ToolStripSeparator47.Size = New System.Drawing.Size(249, 6)
        '
        'ETicketScannedEventsToolStripMenuItem
        '
        Me.ETicketScannedEventsToolStripMenuItem.Name = "ETicketScannedEventsToolStripMenuItem"
        Me.ETicketScannedEventsToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.ETicketScannedEventsToolStripMenuItem.Text = "&E-Ticket Scan Events"
        '
        'UnscannedETicketsToolStripMenuItem
        '
        Me.UnscannedETicketsToolStripMenuItem.Name = "UnscannedETicketsToolStripMenuItem"
        Me.UnscannedETicketsToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.UnscannedETicketsToolStripMenuItem.Text = "&Unused E-Tickets"
        '
        'ToolStripSeparator80
        '
        Me.ToolStripSeparator80.Name = "ToolStripSeparator80"
        Me.ToolStripSeparator80.Size = New System.Drawing.Size(249, 6)
        '
        'DailyWebsiteRevenueAndTripsToolStripMenuItem
        '
        Me.DailyWebsiteRevenueAndTripsToolStripMenuItem.Name = "DailyWebsiteRevenueAndTripsToolStripMenuItem"
        Me.DailyWebsiteRevenueAndTripsToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.DailyWebsiteRevenueAndTripsToolStripMenuItem.Text = "&Daily Website Revenue && Trips"
        '
        'MonthlyWebsiteRevenueTripsToolStripMenuItem
        '
        Me.MonthlyWebsiteRevenueTripsToolStripMenuItem.Name = "MonthlyWebsiteRevenueTripsToolStripMenuItem"
        Me.MonthlyWebsiteRevenueTripsToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.MonthlyWebsiteRevenueTripsToolStripMenuItem.Text = "M&onthly Website Revenue && Trips"
        '
        'ToolStripSeparator98
        '
        Me.ToolStripSeparator98.Name = "ToolStripSeparator98"
        Me.ToolStripSeparator98.Size = New System.Drawing.Size(249, 6)
        '
        'ArrivalsToolStripMenuItem
        '
        Me.ArrivalsToolStripMenuItem.Name = "ArrivalsToolStripMenuItem"
        Me.ArrivalsToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.ArrivalsToolStripMenuItem.Text = "&Arrivals"
        '
        'ToolStripSeparator52
        '
        Me.ToolStripSeparator52.Name = "ToolStripSeparator52"
        Me.ToolStripSeparator52.Size = New System.Drawing.Size(249, 6)
        '
        'WebMailingListToolStripMenuItem
        '
        Me.WebMailingListToolStripMenuItem.Name = "WebMailingListToolStripMenuItem"
        Me.WebMailingListToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.WebMailingListToolStripMenuItem.Text = "&Web Mailing List"
        '
        'ToolStripSeparator81
        '
        Me.ToolStripSeparator81.Name = "ToolStripSeparator81"
        Me.ToolStripSeparator81.Size = New System.Drawing.Size(249, 6)
        '
        'DonationsToolStripMenuItem
        '
        Me.DonationsToolStripMenuItem.Name = "DonationsToolStripMenuItem"
        Me.DonationsToolStripMenuItem.Size = New System.Drawing.Size(252, 22)
        Me.DonationsToolStripMenuItem.Text = "Do&nations"
        '
        'TicketBooksToolStripMenuItem
        '
        Me.TicketBooksToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ItemisedListingToolStripMenuItem1, Me.MonthlyTotalsToolStripMenuItem1, Me.ToolStripSeparator44, Me.ScanEventsToolStripMenuItem, Me.UnusedTicketsToolStripMenuItem, Me.ToolStripSeparator99, Me.LimousineTicketsToolStripMenuItem})
        Me.TicketBooksToolStripMenuItem.Name = "TicketBooksToolStripMenuItem"
        Me.TicketBooksToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.TicketBooksToolStripMenuItem.Text = "&Ticket Books"
        '
        'ItemisedListingToolStripMenuItem1
        '
        Me.ItemisedListingToolStripMenuItem1.Image = CType(resources.GetObject("ItemisedListingToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ItemisedListingToolStripMenuItem1.Name = "ItemisedListingToolStripMenuItem1"
        Me.ItemisedListingToolStripMenuItem1.Size = New System.Drawing.Size(168, 22)
        Me.ItemisedListingToolStripMenuItem1.Text = "Itemised &Listing"
        '
        'MonthlyTotalsToolStripMenuItem1
        '
        Me.MonthlyTotalsToolStripMenuItem1.Image = CType(resources.GetObject("MonthlyTotalsToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.MonthlyTotalsToolStripMenuItem1.Name = "MonthlyTotalsToolStripMenuItem1"
        Me.MonthlyTotalsToolStripMenuItem1.Size = New System.Drawing.Size(168, 22)
        Me.MonthlyTotalsToolStripMenuItem1.Text = "&Monthly Totals"
        '
        'ToolStripSeparator44
        '
        Me.ToolStripSeparator44.Name = "ToolStripSeparator44"
        Me.ToolStripSeparator44.Size = New System.Drawing.Size(165, 6)
        '
        'ScanEventsToolStripMenuItem
        '
        Me.ScanEventsToolStripMenuItem.Name = "ScanEventsToolStripMenuItem"
        Me.ScanEventsToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.ScanEventsToolStripMenuItem.Text = "&Scan Events"
        '
        'UnusedTicketsToolStripMenuItem
        '
        Me.UnusedTicketsToolStripMenuItem.Name = "UnusedTicketsToolStripMenuItem"
        Me.UnusedTicketsToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.UnusedTicketsToolStripMenuItem.Text = "&Unused Tickets"
        '
        'ToolStripSeparator99
        '
        Me.ToolStripSeparator99.Name = "ToolStripSeparator99"
        Me.ToolStripSeparator99.Size = New System.Drawing.Size(165, 6)
        '
        'LimousineTicketsToolStripMenuItem
        '
        Me.LimousineTicketsToolStripMenuItem.Name = "LimousineTicketsToolStripMenuItem"
        Me.LimousineTicketsToolStripMenuItem.Size = New System.Drawing.Size(168, 22)
        Me.LimousineTicketsToolStripMenuItem.Text = "&Limousine Tickets"
        '
        'ToolStripSeparator60
        '
        Me.ToolStripSeparator60.Name = "ToolStripSeparator60"
        Me.ToolStripSeparator60.Size = New System.Drawing.Size(190, 6)
        '
        'WorkersBookOf20ToolStripMenuItem
        '
        Me.WorkersBookOf20ToolStripMenuItem.Name = "WorkersBookOf20ToolStripMenuItem"
        Me.WorkersBookOf20ToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.WorkersBookOf20ToolStripMenuItem.Text = "&Workers Book of 20"
        '
        'GreenTicketsToolStripMenuItem2
        '
        Me.GreenTicketsToolStripMenuItem2.Name = "GreenTicketsToolStripMenuItem2"
        Me.GreenTicketsToolStripMenuItem2.Size = New System.Drawing.Size(193, 22)
        Me.GreenTicketsToolStripMenuItem2.Text = "Gr&een Tickets"
        '
        'DailyTakingsToolStripMenuItem1
        '
        Me.DailyTakingsToolStripMenuItem1.Name = "DailyTakingsToolStripMenuItem1"
        Me.DailyTakingsToolStripMenuItem1.Size = New System.Drawing.Size(193, 22)
        Me.DailyTakingsToolStripMenuItem1.Text = "Dai&ly Takings"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(190, 6)
        '
        'VouchersToolStripMenuItem
        '
        Me.VouchersToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SmartPassToolStripMenuItem2, Me.ToolStripSeparator92, Me.ExternalProductsToolStripMenuItem})
        Me.VouchersToolStripMenuItem.Name = "VouchersToolStripMenuItem"
        Me.VouchersToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.VouchersToolStripMenuItem.Text = "&Vouchers"
        '
        'SmartPassToolStripMenuItem2
        '
        Me.SmartPassToolStripMenuItem2.Name = "SmartPassToolStripMenuItem2"
        Me.SmartPassToolStripMenuItem2.Size = New System.Drawing.Size(180, 22)
        Me.SmartPassToolStripMenuItem2.Text = "&SmartPass"
        '
        'ToolStripSeparator92
        '
        Me.ToolStripSeparator92.Name = "ToolStripSeparator92"
        Me.ToolStripSeparator92.Size = New System.Drawing.Size(177, 6)
        '
        'ExternalProductsToolStripMenuItem
        '
        Me.ExternalProductsToolStripMenuItem.Name = "ExternalProductsToolStripMenuItem"
        Me.ExternalProductsToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.ExternalProductsToolStripMenuItem.Text = "E&xternal Products"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(190, 6)
        '
        'ContactsToolStripMenuItem1
        '
        Me.ContactsToolStripMenuItem1.Image = CType(resources.GetObject("ContactsToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ContactsToolStripMenuItem1.Name = "ContactsToolStripMenuItem1"
        Me.ContactsToolStripMenuItem1.Size = New System.Drawing.Size(193, 22)
        Me.ContactsToolStripMenuItem1.Text = "&Contacts"
        '
        'ToolStripSeparator97
        '
        Me.ToolStripSeparator97.Name = "ToolStripSeparator97"
        Me.ToolStripSeparator97.Size = New System.Drawing.Size(190, 6)
        '
        'PostcodesToolStripMenuItem
        '
        Me.PostcodesToolStripMenuItem.Image = CType(resources.GetObject("PostcodesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PostcodesToolStripMenuItem.Name = "PostcodesToolStripMenuItem"
        Me.PostcodesToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.PostcodesToolStripMenuItem.Text = "&Postcodes"
        '
        'ToolStripSeparator78
        '
        Me.ToolStripSeparator78.Name = "ToolStripSeparator78"
        Me.ToolStripSeparator78.Size = New System.Drawing.Size(190, 6)
        '
        'TableExportToolStripMenuItem
        '
        Me.TableExportToolStripMenuItem.Name = "TableExportToolStripMenuItem"
        Me.TableExportToolStripMenuItem.Size = New System.Drawing.Size(193, 22)
        Me.TableExportToolStripMenuItem.Text = "Ta&ble Export"
        '
        'ReportsToolStripMenuItem
        '
        Me.ReportsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.MarketSegmentTripsToolStripMenuItem, Me.CustomerSalesAnalysisToolStripMenuItem, Me.ToolStripSeparator17, Me.TravelByLineToolStripMenuItem, Me.TravelByAirportStationsToolStripMenuItem, Me.TravelByStationToolStripMenuItem, Me.TravelByHourToolStripMenuItem, Me.SalesByDistributionPointToolStripMenuItem, Me.TravelByTicketTypeToolStripMenuItem, Me.ToolStripSeparator83, Me.MultiplePassengersToolStripMenuItem, Me.MultiplePassengersWebBookingsToolStripMenuItem, Me.ToolStripSeparator79, Me.BalanceSheetToolStripMenuItem, Me.QRReimbursementToolStripMenuItem, Me.ToolStripSeparator86, Me.CBDVsSuburbanMonthylToolStripMenuItem, Me.CBDVsSuburbanByStationToolStripMenuItem, Me.ToolStripSeparator51, Me.SinglesVsReturnsMonthlyToolStripMenuItem, Me.SinglesVsReturnsByStationToolStripMenuItem, Me.ToolStripSeparator63, Me.DailyTakingsToolStripMenuItem, Me.PaperTicketYieldToolStripMenuItem, Me.ToolStripSeparator41, Me.MarketShareAnalysisToolStripMenuItem})
        Me.ReportsToolStripMenuItem.Name = "ReportsToolStripMenuItem"
        Me.ReportsToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.ReportsToolStripMenuItem.Text = "&Reports"
        '
        'MarketSegmentTripsToolStripMenuItem
        '
        Me.MarketSegmentTripsToolStripMenuItem.Name = "MarketSegmentTripsToolStripMenuItem"
        Me.MarketSegmentTripsToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.MarketSegmentTripsToolStripMenuItem.Text = "&Offline Sales"
        '
        'CustomerSalesAnalysisToolStripMenuItem
        '
        Me.CustomerSalesAnalysisToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CBDTicketBooksToolStripMenuItem, Me.CBDTicketBookTripCountToolStripMenuItem, Me.ToolStripSeparator75, Me.JalnoniaConnectToolStripMenuItem3, Me.SmartPassToolStripMenuItem1, Me.ToolStripSeparator76, Me.BrisbanePassToolStripMenuItem2})
        Me.CustomerSalesAnalysisToolStripMenuItem.Name = "CustomerSalesAnalysisToolStripMenuItem"
        Me.CustomerSalesAnalysisToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.CustomerSalesAnalysisToolStripMenuItem.Text = "&Customer Sales History"
        '
        'CBDTicketBooksToolStripMenuItem
        '
        Me.CBDTicketBooksToolStripMenuItem.Name = "CBDTicketBooksToolStripMenuItem"
        Me.CBDTicketBooksToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.CBDTicketBooksToolStripMenuItem.Text = "&CBD Ticket Books"
        '
        'CBDTicketBookTripCountToolStripMenuItem
        '
        Me.CBDTicketBookTripCountToolStripMenuItem.Name = "CBDTicketBookTripCountToolStripMenuItem"
        Me.CBDTicketBookTripCountToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.CBDTicketBookTripCountToolStripMenuItem.Text = "CBD Ticket Book Trip Count"
        '
        'ToolStripSeparator75
        '
        Me.ToolStripSeparator75.Name = "ToolStripSeparator75"
        Me.ToolStripSeparator75.Size = New System.Drawing.Size(216, 6)
        '
        'JalnoniaConnectToolStripMenuItem3
        '
        Me.JalnoniaConnectToolStripMenuItem3.Name = "JalnoniaConnectToolStripMenuItem3"
        Me.JalnoniaConnectToolStripMenuItem3.Size = New System.Drawing.Size(219, 22)
        Me.JalnoniaConnectToolStripMenuItem3.Text = "&Jalnonia Connect"
        '
        'SmartPassToolStripMenuItem1
        '
        Me.SmartPassToolStripMenuItem1.Name = "SmartPassToolStripMenuItem1"
        Me.SmartPassToolStripMenuItem1.Size = New System.Drawing.Size(219, 22)
        Me.SmartPassToolStripMenuItem1.Text = "&SmartPass"
        '
        'ToolStripSeparator76
        '
        Me.ToolStripSeparator76.Name = "ToolStripSeparator76"
        Me.ToolStripSeparator76.Size = New System.Drawing.Size(216, 6)
        '
        'BrisbanePassToolStripMenuItem2
        '
        Me.BrisbanePassToolStripMenuItem2.Name = "BrisbanePassToolStripMenuItem2"
        Me.BrisbanePassToolStripMenuItem2.Size = New System.Drawing.Size(219, 22)
        Me.BrisbanePassToolStripMenuItem2.Text = "&BrisbanePass"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(263, 6)
        '
        'TravelByLineToolStripMenuItem
        '
        Me.TravelByLineToolStripMenuItem.Name = "TravelByLineToolStripMenuItem"
        Me.TravelByLineToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.TravelByLineToolStripMenuItem.Text = "&Travel By Line"
        '
        'TravelByAirportStationsToolStripMenuItem
        '
        Me.TravelByAirportStationsToolStripMenuItem.Name = "TravelByAirportStationsToolStripMenuItem"
        Me.TravelByAirportStationsToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.TravelByAirportStationsToolStripMenuItem.Text = "Tra&vel By Airport Stations"
        '
        'TravelByStationToolStripMenuItem
        '
        Me.TravelByStationToolStripMenuItem.Name = "TravelByStationToolStripMenuItem"
        Me.TravelByStationToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.TravelByStationToolStripMenuItem.Text = "Travel &By All Stations"
        '
        'TravelByHourToolStripMenuItem
        '
        Me.TravelByHourToolStripMenuItem.Name = "TravelByHourToolStripMenuItem"
        Me.TravelByHourToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.TravelByHourToolStripMenuItem.Text = "Travel By &Hour"
        '
        'SalesByDistributionPointToolStripMenuItem
        '
        Me.SalesByDistributionPointToolStripMenuItem.Name = "SalesByDistributionPointToolStripMenuItem"
        Me.SalesByDistributionPointToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.SalesByDistributionPointToolStripMenuItem.Text = "Trav&el By Sales Point"
        '
        'TravelByTicketTypeToolStripMenuItem
        '
        Me.TravelByTicketTypeToolStripMenuItem.Name = "TravelByTicketTypeToolStripMenuItem"
        Me.TravelByTicketTypeToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.TravelByTicketTypeToolStripMenuItem.Text = "Travel By Ticket Type"
        '
        'ToolStripSeparator83
        '
        Me.ToolStripSeparator83.Name = "ToolStripSeparator83"
        Me.ToolStripSeparator83.Size = New System.Drawing.Size(263, 6)
        '
        'MultiplePassengersToolStripMenuItem
        '
        Me.MultiplePassengersToolStripMenuItem.Name = "MultiplePassengersToolStripMenuItem"
        Me.MultiplePassengersToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.MultiplePassengersToolStripMenuItem.Text = "&Multiple Passengers"
        '
        'MultiplePassengersWebBookingsToolStripMenuItem
        '
        Me.MultiplePassengersWebBookingsToolStripMenuItem.Name = "MultiplePassengersWebBookingsToolStripMenuItem"
        Me.MultiplePassengersWebBookingsToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.MultiplePassengersWebBookingsToolStripMenuItem.Text = "Multiple Passengers (Web Bookings)"
        '
        'ToolStripSeparator79
        '
        Me.ToolStripSeparator79.Name = "ToolStripSeparator79"
        Me.ToolStripSeparator79.Size = New System.Drawing.Size(263, 6)
        '
        'BalanceSheetToolStripMenuItem
        '
        Me.BalanceSheetToolStripMenuItem.Name = "BalanceSheetToolStripMenuItem"
        Me.BalanceSheetToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.BalanceSheetToolStripMenuItem.Text = "&Nett Revenue"
        '
        'QRReimbursementToolStripMenuItem
        '
        Me.QRReimbursementToolStripMenuItem.Name = "QRReimbursementToolStripMenuItem"
        Me.QRReimbursementToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.QRReimbursementToolStripMenuItem.Text = "&QR-Translink Invoice"
        '
        'ToolStripSeparator86
        '
        Me.ToolStripSeparator86.Name = "ToolStripSeparator86"
        Me.ToolStripSeparator86.Size = New System.Drawing.Size(263, 6)
        '
        'CBDVsSuburbanMonthylToolStripMenuItem
        '
        Me.CBDVsSuburbanMonthylToolStripMenuItem.Name = "CBDVsSuburbanMonthylToolStripMenuItem"
        Me.CBDVsSuburbanMonthylToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.CBDVsSuburbanMonthylToolStripMenuItem.Text = "CBD &vs Suburban Monthy"
        '
        'CBDVsSuburbanByStationToolStripMenuItem
        '
        Me.CBDVsSuburbanByStationToolStripMenuItem.Name = "CBDVsSuburbanByStationToolStripMenuItem"
        Me.CBDVsSuburbanByStationToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.CBDVsSuburbanByStationToolStripMenuItem.Text = "CBD vs Suburban by Stat&ion"
        '
        'ToolStripSeparator51
        '
        Me.ToolStripSeparator51.Name = "ToolStripSeparator51"
        Me.ToolStripSeparator51.Size = New System.Drawing.Size(263, 6)
        '
        'SinglesVsReturnsMonthlyToolStripMenuItem
        '
        Me.SinglesVsReturnsMonthlyToolStripMenuItem.Name = "SinglesVsReturnsMonthlyToolStripMenuItem"
        Me.SinglesVsReturnsMonthlyToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.SinglesVsReturnsMonthlyToolStripMenuItem.Text = "Sin&gles vs Returns Monthly"
        '
        'SinglesVsReturnsByStationToolStripMenuItem
        '
        Me.SinglesVsReturnsByStationToolStripMenuItem.Name = "SinglesVsReturnsByStationToolStripMenuItem"
        Me.SinglesVsReturnsByStationToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.SinglesVsReturnsByStationToolStripMenuItem.Text = "Singles vs Ret&urns by Station"
        '
        'ToolStripSeparator63
        '
        Me.ToolStripSeparator63.Name = "ToolStripSeparator63"
        Me.ToolStripSeparator63.Size = New System.Drawing.Size(263, 6)
        '
        'DailyTakingsToolStripMenuItem
        '
        Me.DailyTakingsToolStripMenuItem.Name = "DailyTakingsToolStripMenuItem"
        Me.DailyTakingsToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.DailyTakingsToolStripMenuItem.Text = "Daily Ta&kings"
        '
        'PaperTicketYieldToolStripMenuItem
        '
        Me.PaperTicketYieldToolStripMenuItem.Name = "PaperTicketYieldToolStripMenuItem"
        Me.PaperTicketYieldToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.PaperTicketYieldToolStripMenuItem.Text = "Paper Ticket Yield"
        '
        'ToolStripSeparator41
        '
        Me.ToolStripSeparator41.Name = "ToolStripSeparator41"
        Me.ToolStripSeparator41.Size = New System.Drawing.Size(263, 6)
        '
        'MarketShareAnalysisToolStripMenuItem
        '
        Me.MarketShareAnalysisToolStripMenuItem.Name = "MarketShareAnalysisToolStripMenuItem"
        Me.MarketShareAnalysisToolStripMenuItem.Size = New System.Drawing.Size(266, 22)
        Me.MarketShareAnalysisToolStripMenuItem.Text = "Market Share Analysis"
        '
        'mnuQRStationsSep
        '
        Me.mnuQRStationsSep.Name = "mnuQRStationsSep"
        Me.mnuQRStationsSep.Size = New System.Drawing.Size(205, 6)
        '
        'mnuQRStations
        '
        Me.mnuQRStations.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuQRStationList, Me.ToolStripSeparator82, Me.mnuQRSuburbanLines, Me.mnuQRStationClasses})
        Me.mnuQRStations.Name = "mnuQRStations"
        Me.mnuQRStations.Size = New System.Drawing.Size(208, 22)
        Me.mnuQRStations.Text = "&QR Stations"
        '
        'mnuQRStationList
        '
        Me.mnuQRStationList.Name = "mnuQRStationList"
        Me.mnuQRStationList.Size = New System.Drawing.Size(155, 22)
        Me.mnuQRStationList.Text = "&Station List"
        '
        'ToolStripSeparator82
        '
        Me.ToolStripSeparator82.Name = "ToolStripSeparator82"
        Me.ToolStripSeparator82.Size = New System.Drawing.Size(152, 6)
        '
        'mnuQRSuburbanLines
        '
        Me.mnuQRSuburbanLines.Name = "mnuQRSuburbanLines"
        Me.mnuQRSuburbanLines.Size = New System.Drawing.Size(155, 22)
        Me.mnuQRSuburbanLines.Text = "Suburban Lines"
        '
        'mnuQRStationClasses
        '
        Me.mnuQRStationClasses.Name = "mnuQRStationClasses"
        Me.mnuQRStationClasses.Size = New System.Drawing.Size(155, 22)
        Me.mnuQRStationClasses.Text = "Station Classes"
        '
        'mnuPlasmaManifestSep
        '
        Me.mnuPlasmaManifestSep.Name = "mnuPlasmaManifestSep"
        Me.mnuPlasmaManifestSep.Size = New System.Drawing.Size(205, 6)
        '
        'mnuUserAdmin
        '
        Me.mnuUserAdmin.Name = "mnuUserAdmin"
        Me.mnuUserAdmin.Size = New System.Drawing.Size(208, 22)
        Me.mnuUserAdmin.Text = "TABS &User Administration"
        '
        'mnuUserNotifications
        '
        Me.mnuUserNotifications.Name = "mnuUserNotifications"
        Me.mnuUserNotifications.Size = New System.Drawing.Size(208, 22)
        Me.mnuUserNotifications.Text = "&Notifications"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(205, 6)
        '
        'ToolbarsToolStripMenuItem
        '
        Me.ToolbarsToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTBContacts, Me.mnuTBDWT, Me.mnuTBFinance, Me.mnuTBReservations, Me.mnuTBTimetable})
        Me.ToolbarsToolStripMenuItem.Name = "ToolbarsToolStripMenuItem"
        Me.ToolbarsToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.ToolbarsToolStripMenuItem.Text = "&Toolbars"
        '
        'mnuTBContacts
        '
        Me.mnuTBContacts.CheckOnClick = True
        Me.mnuTBContacts.Name = "mnuTBContacts"
        Me.mnuTBContacts.Size = New System.Drawing.Size(180, 22)
        Me.mnuTBContacts.Text = "&Contacts"
        '
        'mnuTBDWT
        '
        Me.mnuTBDWT.CheckOnClick = True
        Me.mnuTBDWT.Name = "mnuTBDWT"
        Me.mnuTBDWT.Size = New System.Drawing.Size(180, 22)
        Me.mnuTBDWT.Text = "&Data Warehouse"
        '
        'mnuTBFinance
        '
        Me.mnuTBFinance.CheckOnClick = True
        Me.mnuTBFinance.Name = "mnuTBFinance"
        Me.mnuTBFinance.Size = New System.Drawing.Size(180, 22)
        Me.mnuTBFinance.Text = "&Finance"
        '
        'mnuTBReservations
        '
        Me.mnuTBReservations.CheckOnClick = True
        Me.mnuTBReservations.Name = "mnuTBReservations"
        Me.mnuTBReservations.Size = New System.Drawing.Size(180, 22)
        Me.mnuTBReservations.Text = "&Reservations"
        '
        'mnuTBTimetable
        '
        Me.mnuTBTimetable.CheckOnClick = True
        Me.mnuTBTimetable.Name = "mnuTBTimetable"
        Me.mnuTBTimetable.Size = New System.Drawing.Size(180, 22)
        Me.mnuTBTimetable.Text = "Ti&metable"
        '
        'OptionsToolStripMenuItem
        '
        Me.OptionsToolStripMenuItem.Name = "OptionsToolStripMenuItem"
        Me.OptionsToolStripMenuItem.Size = New System.Drawing.Size(208, 22)
        Me.OptionsToolStripMenuItem.Text = "&Options"
        '
        'WindowsMenu
        '
        Me.WindowsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CascadeToolStripMenuItem, Me.TileVerticalToolStripMenuItem, Me.TileHorizontalToolStripMenuItem, Me.CloseAllToolStripMenuItem})
        Me.WindowsMenu.Name = "WindowsMenu"
        Me.WindowsMenu.Size = New System.Drawing.Size(68, 20)
        Me.WindowsMenu.Text = "&Windows"
        '
        'CascadeToolStripMenuItem
        '
        Me.CascadeToolStripMenuItem.Name = "CascadeToolStripMenuItem"
        Me.CascadeToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.CascadeToolStripMenuItem.Text = "&Cascade"
        '
        'TileVerticalToolStripMenuItem
        '
        Me.TileVerticalToolStripMenuItem.Name = "TileVerticalToolStripMenuItem"
        Me.TileVerticalToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.TileVerticalToolStripMenuItem.Text = "Tile &Vertical"
        '
        'TileHorizontalToolStripMenuItem
        '
        Me.TileHorizontalToolStripMenuItem.Name = "TileHorizontalToolStripMenuItem"
        Me.TileHorizontalToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.TileHorizontalToolStripMenuItem.Text = "Tile &Horizontal"
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        Me.CloseAllToolStripMenuItem.Size = New System.Drawing.Size(180, 22)
        Me.CloseAllToolStripMenuItem.Text = "C&lose All"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ObtanixITHomePageToolStripMenuItem, Me.JalnoniaHomePageToolStripMenuItem, Me.ToolStripSeparator1, Me.AboutToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(44, 20)
        Me.HelpMenu.Text = "&Help"
        '
        'ObtanixITHomePageToolStripMenuItem
        '
        Me.ObtanixITHomePageToolStripMenuItem.Name = "ObtanixITHomePageToolStripMenuItem"
        Me.ObtanixITHomePageToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.ObtanixITHomePageToolStripMenuItem.Text = "&Obtanix I.T. Home Page"
        '
        'JalnoniaHomePageToolStripMenuItem
        '
        Me.JalnoniaHomePageToolStripMenuItem.Name = "JalnoniaHomePageToolStripMenuItem"
        Me.JalnoniaHomePageToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.JalnoniaHomePageToolStripMenuItem.Text = "Jalnonia &Home Page"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(212, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(215, 22)
        Me.AboutToolStripMenuItem.Text = "&About TABS"
        '
        'tbContacts
        '
        Me.tbContacts.Dock = System.Windows.Forms.DockStyle.None
        Me.tbContacts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel1, Me.tbNewContact, Me.ToolStripSeparator26, Me.ToolStripDropDownButton1, Me.ToolStripSeparator27, Me.ToolStripButton1})
        Me.tbContacts.Location = New System.Drawing.Point(3, 24)
        Me.tbContacts.Name = "tbContacts"
        Me.tbContacts.Size = New System.Drawing.Size(156, 25)
        Me.tbContacts.TabIndex = 15
        Me.tbContacts.Text = "ToolStrip1"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Size = New System.Drawing.Size(54, 22)
        Me.ToolStripLabel1.Text = "Contacts:"
        '
        'tbNewContact
        '
        Me.tbNewContact.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tbNewContact.Image = CType(resources.GetObject("tbNewContact.Image"), System.Drawing.Image)
        Me.tbNewContact.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbNewContact.Name = "tbNewContact"
        Me.tbNewContact.Size = New System.Drawing.Size(23, 22)
        Me.tbNewContact.Text = "New"
        Me.tbNewContact.ToolTipText = "New"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ByNameToolStripMenuItem, Me.ClassSearchToolStripMenuItem, Me.KeywordSearchToolStripMenuItem, Me.AnySearchToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(32, 22)
        Me.ToolStripDropDownButton1.Text = "Search"
        '
        'ByNameToolStripMenuItem
        '
        Me.ByNameToolStripMenuItem.Name = "ByNameToolStripMenuItem"
        Me.ByNameToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.ByNameToolStripMenuItem.Text = "&Name Search"
        '
        'ClassSearchToolStripMenuItem
        '
        Me.ClassSearchToolStripMenuItem.Name = "ClassSearchToolStripMenuItem"
        Me.ClassSearchToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.ClassSearchToolStripMenuItem.Text = "&Class Search"
        '
        'KeywordSearchToolStripMenuItem
        '
        Me.KeywordSearchToolStripMenuItem.Name = "KeywordSearchToolStripMenuItem"
        Me.KeywordSearchToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.KeywordSearchToolStripMenuItem.Text = "&Keyword Search"
        '
        'AnySearchToolStripMenuItem
        '
        Me.AnySearchToolStripMenuItem.Name = "AnySearchToolStripMenuItem"
        Me.AnySearchToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.AnySearchToolStripMenuItem.Text = "&Locality Search"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        Me.ToolStripButton1.ToolTipText = "Buckets"
        '
        'tbTimetable
        '
        Me.tbTimetable.Dock = System.Windows.Forms.DockStyle.None
        Me.tbTimetable.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel2, Me.ToolStripButton13, Me.ToolStripSeparator38, Me.ToolStripButton2, Me.ToolStripButton3})
        Me.tbTimetable.Location = New System.Drawing.Point(159, 24)
        Me.tbTimetable.Name = "tbTimetable"
        Me.tbTimetable.Size = New System.Drawing.Size(144, 25)
        Me.tbTimetable.TabIndex = 16
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Size = New System.Drawing.Size(57, 22)
        Me.ToolStripLabel2.Text = "Timetable:"
        '
        'ToolStripButton13
        '
        Me.ToolStripButton13.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton13.Image = CType(resources.GetObject("ToolStripButton13.Image"), System.Drawing.Image)
        Me.ToolStripButton13.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton13.Name = "ToolStripButton13"
        Me.ToolStripButton13.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton13.Text = "ToolStripButton13"
        Me.ToolStripButton13.ToolTipText = "Full Timetable"
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton2.Text = "ToolStripButton2"
        Me.ToolStripButton2.ToolTipText = "Today's Departures"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton3.Text = "ToolStripButton3"
        Me.ToolStripButton3.ToolTipText = "Today's Arrivals"
        '
        'tbReservations
        '
        Me.tbReservations.Dock = System.Windows.Forms.DockStyle.None
        Me.tbReservations.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel3, Me.ToolStripButton6, Me.ToolStripButton7, Me.tsConferences, Me.ToolStripSeparator28, Me.ToolStripButton8, Me.ToolStripButton9, Me.ToolStripButton10, Me.ToolStripButton12, Me.ToolStripSeparator56, Me.tsTicketBookSale, Me.tsTicketBookMonthlyProgress, Me.tsTicketBookSep, Me.ToolStripButton26})
        Me.tbReservations.Location = New System.Drawing.Point(303, 24)
        Me.tbReservations.Name = "tbReservations"
        Me.tbReservations.Size = New System.Drawing.Size(334, 25)
        Me.tbReservations.TabIndex = 19
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Size = New System.Drawing.Size(74, 22)
        Me.ToolStripLabel3.Text = "Reservations:"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton6.Text = "ToolStripButton6"
        Me.ToolStripButton6.ToolTipText = "New Reservation"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton7.Text = "ToolStripButton7"
        Me.ToolStripButton7.ToolTipText = "Online Manifest"
        '
        'tsConferences
        '
        Me.tsConferences.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsConferences.Image = CType(resources.GetObject("tsConferences.Image"), System.Drawing.Image)
        Me.tsConferences.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsConferences.Name = "tsConferences"
        Me.tsConferences.Size = New System.Drawing.Size(23, 22)
        Me.tsConferences.Text = "ToolStripButton11"
        Me.tsConferences.ToolTipText = "Conferences"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton8
        '
        Me.ToolStripButton8.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton8.Image = CType(resources.GetObject("ToolStripButton8.Image"), System.Drawing.Image)
        Me.ToolStripButton8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton8.Name = "ToolStripButton8"
        Me.ToolStripButton8.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton8.Text = "ToolStripButton8"
        Me.ToolStripButton8.ToolTipText = "Search by Reservation Number"
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton9.Text = "ToolStripButton9"
        Me.ToolStripButton9.ToolTipText = "Search by Passenger Name"
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton10.Image = CType(resources.GetObject("ToolStripButton10.Image"), System.Drawing.Image)
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton10.Text = "ToolStripButton10"
        Me.ToolStripButton10.ToolTipText = "Search by Date of Travel"
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton12.Image = CType(resources.GetObject("ToolStripButton12.Image"), System.Drawing.Image)
        Me.ToolStripButton12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton12.Text = "ToolStripButton12"
        Me.ToolStripButton12.ToolTipText = "Search by Conference"
        '
        'ToolStripSeparator56
        '
        Me.ToolStripSeparator56.Name = "ToolStripSeparator56"
        Me.ToolStripSeparator56.Size = New System.Drawing.Size(6, 25)
        '
        'tsTicketBookSale
        '
        Me.tsTicketBookSale.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsTicketBookSale.Image = CType(resources.GetObject("tsTicketBookSale.Image"), System.Drawing.Image)
        Me.tsTicketBookSale.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsTicketBookSale.Name = "tsTicketBookSale"
        Me.tsTicketBookSale.Size = New System.Drawing.Size(23, 22)
        Me.tsTicketBookSale.Text = "ToolStripButton21"
        Me.tsTicketBookSale.ToolTipText = "Ticket Book Sale"
        '
        'tsTicketBookMonthlyProgress
        '
        Me.tsTicketBookMonthlyProgress.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsTicketBookMonthlyProgress.Image = CType(resources.GetObject("tsTicketBookMonthlyProgress.Image"), System.Drawing.Image)
        Me.tsTicketBookMonthlyProgress.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsTicketBookMonthlyProgress.Name = "tsTicketBookMonthlyProgress"
        Me.tsTicketBookMonthlyProgress.Size = New System.Drawing.Size(23, 22)
        Me.tsTicketBookMonthlyProgress.Text = "ToolStripButton23"
        Me.tsTicketBookMonthlyProgress.ToolTipText = "Ticket Books Monthly Progress"
        '
        'tsTicketBookSep
        '
        Me.tsTicketBookSep.Name = "tsTicketBookSep"
        Me.tsTicketBookSep.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton26
        '
        Me.ToolStripButton26.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton26.Image = CType(resources.GetObject("ToolStripButton26.Image"), System.Drawing.Image)
        Me.ToolStripButton26.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton26.Name = "ToolStripButton26"
        Me.ToolStripButton26.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton26.Text = "QR Fare Calculator"
        '
        'tbFinance
        '
        Me.tbFinance.Dock = System.Windows.Forms.DockStyle.None
        Me.tbFinance.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel6, Me.ToolStripButton36, Me.tsMonthlyTargets, Me.ToolStripSeparator14, Me.tsNonTicketedTransfers, Me.ToolStripSeparator91, Me.tsExternalProductRecordSale, Me.tsExternalProductMonthlyProgress})
        Me.tbFinance.Location = New System.Drawing.Point(3, 49)
        Me.tbFinance.Name = "tbFinance"
        Me.tbFinance.Size = New System.Drawing.Size(190, 25)
        Me.tbFinance.TabIndex = 22
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Size = New System.Drawing.Size(51, 22)
        Me.ToolStripLabel6.Text = "Finance:"
        '
        'ToolStripButton36
        '
        Me.ToolStripButton36.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton36.Image = CType(resources.GetObject("ToolStripButton36.Image"), System.Drawing.Image)
        Me.ToolStripButton36.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton36.Name = "ToolStripButton36"
        Me.ToolStripButton36.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton36.Text = "ToolStripButton36"
        Me.ToolStripButton36.ToolTipText = "Monthly Summary"
        '
        'tsMonthlyTargets
        '
        Me.tsMonthlyTargets.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsMonthlyTargets.Image = CType(resources.GetObject("tsMonthlyTargets.Image"), System.Drawing.Image)
        Me.tsMonthlyTargets.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsMonthlyTargets.Name = "tsMonthlyTargets"
        Me.tsMonthlyTargets.Size = New System.Drawing.Size(23, 22)
        Me.tsMonthlyTargets.Text = "ToolStripButton11"
        Me.tsMonthlyTargets.ToolTipText = "Monthly Targets"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(6, 25)
        '
        'tsNonTicketedTransfers
        '
        Me.tsNonTicketedTransfers.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsNonTicketedTransfers.Image = CType(resources.GetObject("tsNonTicketedTransfers.Image"), System.Drawing.Image)
        Me.tsNonTicketedTransfers.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsNonTicketedTransfers.Name = "tsNonTicketedTransfers"
        Me.tsNonTicketedTransfers.Size = New System.Drawing.Size(23, 22)
        Me.tsNonTicketedTransfers.Text = "ToolStripButton41"
        Me.tsNonTicketedTransfers.ToolTipText = "Non-Ticketed Transfers"
        '
        'ToolStripSeparator91
        '
        Me.ToolStripSeparator91.Name = "ToolStripSeparator91"
        Me.ToolStripSeparator91.Size = New System.Drawing.Size(6, 25)
        '
        'tsExternalProductRecordSale
        '
        Me.tsExternalProductRecordSale.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsExternalProductRecordSale.Image = CType(resources.GetObject("tsExternalProductRecordSale.Image"), System.Drawing.Image)
        Me.tsExternalProductRecordSale.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsExternalProductRecordSale.Name = "tsExternalProductRecordSale"
        Me.tsExternalProductRecordSale.Size = New System.Drawing.Size(23, 22)
        Me.tsExternalProductRecordSale.Text = "ToolStripButton11"
        Me.tsExternalProductRecordSale.ToolTipText = "Record External Product Sales"
        '
        'tsExternalProductMonthlyProgress
        '
        Me.tsExternalProductMonthlyProgress.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.tsExternalProductMonthlyProgress.Image = CType(resources.GetObject("tsExternalProductMonthlyProgress.Image"), System.Drawing.Image)
        Me.tsExternalProductMonthlyProgress.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsExternalProductMonthlyProgress.Name = "tsExternalProductMonthlyProgress"
        Me.tsExternalProductMonthlyProgress.Size = New System.Drawing.Size(23, 22)
        Me.tsExternalProductMonthlyProgress.Text = "ToolStripButton11"
        Me.tsExternalProductMonthlyProgress.ToolTipText = "External Product Monthly Progress"
        '
        'tbDWT
        '
        Me.tbDWT.Dock = System.Windows.Forms.DockStyle.None
        Me.tbDWT.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel5, Me.ToolStripButton4, Me.ToolStripSeparator21, Me.ToolStripButton5, Me.ToolStripButton27, Me.ToolStripSeparator66, Me.ToolStripButton24, Me.ToolStripButton29, Me.ToolStripSeparator22, Me.ToolStripButton28, Me.ToolStripButton33, Me.ToolStripSeparator95, Me.ToolStripButton11, Me.ToolStripButton35, Me.ToolStripSeparator96, Me.ToolStripButton37})
        Me.tbDWT.Location = New System.Drawing.Point(193, 49)
        Me.tbDWT.Name = "tbDWT"
        Me.tbDWT.Size = New System.Drawing.Size(307, 25)
        Me.tbDWT.TabIndex = 21
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Size = New System.Drawing.Size(35, 22)
        Me.ToolStripLabel5.Text = "DWT:"
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton4.Text = "ToolStripButton4"
        Me.ToolStripButton4.ToolTipText = "Contacts"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton5
        '
        Me.ToolStripButton5.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton5.Image = CType(resources.GetObject("ToolStripButton5.Image"), System.Drawing.Image)
        Me.ToolStripButton5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton5.Name = "ToolStripButton5"
        Me.ToolStripButton5.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton5.Text = "ToolStripButton5"
        Me.ToolStripButton5.ToolTipText = "Reservations - Itemised Listing"
        '
        'ToolStripButton27
        '
        Me.ToolStripButton27.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton27.Image = CType(resources.GetObject("ToolStripButton27.Image"), System.Drawing.Image)
        Me.ToolStripButton27.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton27.Name = "ToolStripButton27"
        Me.ToolStripButton27.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton27.Text = "ToolStripButton27"
        Me.ToolStripButton27.ToolTipText = "Reservations - Monthly Totals"
        '
        'ToolStripSeparator66
        '
        Me.ToolStripSeparator66.Name = "ToolStripSeparator66"
        Me.ToolStripSeparator66.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton24
        '
        Me.ToolStripButton24.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton24.Image = CType(resources.GetObject("ToolStripButton24.Image"), System.Drawing.Image)
        Me.ToolStripButton24.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton24.Name = "ToolStripButton24"
        Me.ToolStripButton24.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton24.Text = "ToolStripButton24"
        Me.ToolStripButton24.ToolTipText = "Ticket Books - Itemised Listing"
        '
        'ToolStripButton29
        '
        Me.ToolStripButton29.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton29.Image = CType(resources.GetObject("ToolStripButton29.Image"), System.Drawing.Image)
        Me.ToolStripButton29.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton29.Name = "ToolStripButton29"
        Me.ToolStripButton29.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton29.Text = "ToolStripButton29"
        Me.ToolStripButton29.ToolTipText = "Ticket Books - Monthly Totals"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton28
        '
        Me.ToolStripButton28.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton28.Image = CType(resources.GetObject("ToolStripButton28.Image"), System.Drawing.Image)
        Me.ToolStripButton28.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton28.Name = "ToolStripButton28"
        Me.ToolStripButton28.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton28.Text = "ToolStripButton28"
        Me.ToolStripButton28.ToolTipText = "QR Tickets - Daily Totals"
        '
        'ToolStripButton33
        '
        Me.ToolStripButton33.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton33.Image = CType(resources.GetObject("ToolStripButton33.Image"), System.Drawing.Image)
        Me.ToolStripButton33.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton33.Name = "ToolStripButton33"
        Me.ToolStripButton33.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton33.Text = "ToolStripButton33"
        Me.ToolStripButton33.ToolTipText = "QR Tickets - Monthly Totals"
        '
        'ToolStripSeparator95
        '
        Me.ToolStripSeparator95.Name = "ToolStripSeparator95"
        Me.ToolStripSeparator95.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton11
        '
        Me.ToolStripButton11.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton11.Image = CType(resources.GetObject("ToolStripButton11.Image"), System.Drawing.Image)
        Me.ToolStripButton11.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton11.Name = "ToolStripButton11"
        Me.ToolStripButton11.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton11.Text = "ToolStripButton11"
        Me.ToolStripButton11.ToolTipText = "Go Card - Daily Totals"
        '
        'ToolStripButton35
        '
        Me.ToolStripButton35.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton35.Image = CType(resources.GetObject("ToolStripButton35.Image"), System.Drawing.Image)
        Me.ToolStripButton35.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton35.Name = "ToolStripButton35"
        Me.ToolStripButton35.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton35.Text = "Go Card - Monthly Totals"
        '
        'ToolStripSeparator96
        '
        Me.ToolStripSeparator96.Name = "ToolStripSeparator96"
        Me.ToolStripSeparator96.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton37
        '
        Me.ToolStripButton37.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton37.Image = CType(resources.GetObject("ToolStripButton37.Image"), System.Drawing.Image)
        Me.ToolStripButton37.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton37.Name = "ToolStripButton37"
        Me.ToolStripButton37.Size = New System.Drawing.Size(23, 22)
        Me.ToolStripButton37.Text = "Postcodes"
        Me.ToolStripButton37.ToolTipText = "Postcodes - Monthly Totals"
        '
        'sd
        '
        Me.sd.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        '
        'timerAlert
        '
        Me.timerAlert.Enabled = True
        Me.timerAlert.Interval = 1000
        '
        'tray
        '
        Me.tray.BalloonTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.tray.ContextMenuStrip = Me.menuAlerts
        Me.tray.Icon = CType(resources.GetObject("tray.Icon"), System.Drawing.Icon)
        Me.tray.Text = "Hi! it's TABS. I'm fine today - thanks for asking."
        Me.tray.Visible = True
        '
        'menuAlerts
        '
        Me.menuAlerts.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuViewAlerts, Me.ToolStripSeparator29, Me.CheckConnectivityToolStripMenuItem})
        Me.menuAlerts.Name = "menuAlerts"
        Me.menuAlerts.Size = New System.Drawing.Size(178, 54)
        '
        'mnuViewAlerts
        '
        Me.mnuViewAlerts.Enabled = False
        Me.mnuViewAlerts.Image = CType(resources.GetObject("mnuViewAlerts.Image"), System.Drawing.Image)
        Me.mnuViewAlerts.Name = "mnuViewAlerts"
        Me.mnuViewAlerts.ShowShortcutKeys = False
        Me.mnuViewAlerts.Size = New System.Drawing.Size(177, 22)
        Me.mnuViewAlerts.Text = "&View Alerts"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(174, 6)
        '
        'CheckConnectivityToolStripMenuItem
        '
        Me.CheckConnectivityToolStripMenuItem.Name = "CheckConnectivityToolStripMenuItem"
        Me.CheckConnectivityToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.CheckConnectivityToolStripMenuItem.Text = "&Check Connectivity"
        '
        'TimerNotification
        '
        Me.TimerNotification.Enabled = True
        Me.TimerNotification.Interval = 1000
        '
        'LaunchTouchscreenToolStripMenuItem1
        '
        Me.LaunchTouchscreenToolStripMenuItem1.Name = "LaunchTouchscreenToolStripMenuItem1"
        Me.LaunchTouchscreenToolStripMenuItem1.Size = New System.Drawing.Size(190, 22)
        Me.LaunchTouchscreenToolStripMenuItem1.Text = "&Launch Touchscreen"
        '
        'frmMain
        '
        Me.AllowDrop = True
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.ControlDarkDark
        Me.ClientSize = New System.Drawing.Size(881, 547)
        Me.Controls.Add(Me.tb)
        Me.Controls.Add(Me.StatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frmMain"
        Me.Text = " TABS 9.0.3"
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.tbMenu.ResumeLayout(False)
        Me.tb.ResumeLayout(False)
        Me.tb.PerformLayout()
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.tbContacts.ResumeLayout(False)
        Me.tbContacts.PerformLayout()
        Me.tbTimetable.ResumeLayout(False)
        Me.tbTimetable.PerformLayout()
        Me.tbReservations.ResumeLayout(False)
        Me.tbReservations.PerformLayout()
        Me.tbFinance.ResumeLayout(False)
        Me.tbFinance.PerformLayout()
        Me.tbDWT.ResumeLayout(False)
        Me.tbDWT.PerformLayout()
        Me.menuAlerts.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
