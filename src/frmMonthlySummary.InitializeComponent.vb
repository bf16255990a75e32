Imports System.Threading
Imports System.ComponentModel

Partial Public Class frmMonthlySummary
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.groupPrediction = New System.Windows.Forms.GroupBox()
        Me.comPrediction = New System.Windows.Forms.ComboBox()
        Me.tc = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.labTotalTrips = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.labTotalSales = New System.Windows.Forms.Label()
        Me.labTouristCard = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.labTripsDifference = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.labTripsTarget = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.labTripsPercentage = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.labYieldDifference = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.labYieldTarget = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.labYieldPercentage = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.labGrandDifference = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.labGrandTarget = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.labGoCardNominals = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.labJalnoniaConnect = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.labFlyerTrips = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.labGrandPercentage = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.labOfflineTerminalTransfers = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.labYearOnYear = New System.Windows.Forms.Label()
        Me.labFlyerYield = New System.Windows.Forms.Label()
        Me.labFlyerSales = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.labTotalCosts = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.labCostAgentCommissions = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.labCostOperatorCharges = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.labCostLimousine = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.labCostGCO = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.labGCPTotal = New System.Windows.Forms.Label()
        Me.labTotalGCP = New System.Windows.Forms.Label()
        Me.labGCPAvailable = New System.Windows.Forms.Label()
        Me.labGCPTransfersAvailable = New System.Windows.Forms.Label()
        Me.labOfflineJalnoniaConnect = New System.Windows.Forms.Label()
        Me.labOfflineGoldCoast = New System.Windows.Forms.Label()
        Me.labOfflineCBD = New System.Windows.Forms.Label()
        Me.labOfflineSuburban = New System.Windows.Forms.Label()
        Me.labOfflineTotal = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.labInboundCBD = New System.Windows.Forms.Label()
        Me.labOutboundCBD = New System.Windows.Forms.Label()
        Me.labInboundGoldCoast = New System.Windows.Forms.Label()
        Me.labOutboundGoldCoast = New System.Windows.Forms.Label()
        Me.labInboundSuburban = New System.Windows.Forms.Label()
        Me.labOutboundSuburban = New System.Windows.Forms.Label()
        Me.labWeeklyTickets = New System.Windows.Forms.Label()
        Me.labTerminalTransfers = New System.Windows.Forms.Label()
        Me.labWalkUpTotal = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.labGCPTitle = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage7 = New System.Windows.Forms.TabPage()
        Me.labWalkupTouristDifference = New System.Windows.Forms.Label()
        Me.labWalkupTouristTarget = New System.Windows.Forms.Label()
        Me.labWalkupTouristActual = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.labTouristPercentage = New System.Windows.Forms.Label()
        Me.labTouristDifference = New System.Windows.Forms.Label()
        Me.labTouristTarget = New System.Windows.Forms.Label()
        Me.labTouristActual = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.labWalkupWeeklyDifference = New System.Windows.Forms.Label()
        Me.labWalkupWeeklyTarget = New System.Windows.Forms.Label()
        Me.labWalkupWeeklyActual = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.labWeeklyPercentage = New System.Windows.Forms.Label()
        Me.labWeeklyDifference = New System.Windows.Forms.Label()
        Me.labWeeklyTarget = New System.Windows.Forms.Label()
        Me.labWeeklyActual = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.labOfflineDifferenceTotal = New System.Windows.Forms.Label()
        Me.labOfflineJalnoniaConnectDifference = New System.Windows.Forms.Label()
        Me.labOfflineTransfersDifference = New System.Windows.Forms.Label()
        Me.labOfflineSuburbanDifference = New System.Windows.Forms.Label()
        Me.labOfflineGoldCoastDifference = New System.Windows.Forms.Label()
        Me.labOfflineCBDDifference = New System.Windows.Forms.Label()
        Me.labOfflineTargetTotal = New System.Windows.Forms.Label()
        Me.labOfflineJalnoniaConnectTarget = New System.Windows.Forms.Label()
        Me.labOfflineTransfersTarget = New System.Windows.Forms.Label()
        Me.labOfflineSuburbanTarget = New System.Windows.Forms.Label()
        Me.labOfflineGoldCoastTarget = New System.Windows.Forms.Label()
        Me.labOfflineCBDTarget = New System.Windows.Forms.Label()
        Me.labOfflineActualTotal = New System.Windows.Forms.Label()
        Me.labOfflineJalnoniaConnectActual = New System.Windows.Forms.Label()
        Me.labOfflineTransfersActual = New System.Windows.Forms.Label()
        Me.labOfflineSuburbanActual = New System.Windows.Forms.Label()
        Me.labOfflineGoldCoastActual = New System.Windows.Forms.Label()
        Me.labOfflineCBDActual = New System.Windows.Forms.Label()
        Me.labWalkupDifferenceTotal = New System.Windows.Forms.Label()
        Me.labWalkupJalnoniaConnectDifference = New System.Windows.Forms.Label()
        Me.labWalkupTransfersDifference = New System.Windows.Forms.Label()
        Me.labWalkupSuburbanDifference = New System.Windows.Forms.Label()
        Me.labWalkupGoldCoastDifference = New System.Windows.Forms.Label()
        Me.labWalkupCBDDifference = New System.Windows.Forms.Label()
        Me.labWalkupTargetTotal = New System.Windows.Forms.Label()
        Me.labWalkupJalnoniaConnectTarget = New System.Windows.Forms.Label()
        Me.labWalkupTransfersTarget = New System.Windows.Forms.Label()
        Me.labWalkupSuburbanTarget = New System.Windows.Forms.Label()
        Me.labWalkupGoldCoastTarget = New System.Windows.Forms.Label()
        Me.labWalkupCBDTarget = New System.Windows.Forms.Label()
        Me.labWalkupActualTotal = New System.Windows.Forms.Label()
        Me.labWalkupJalnoniaConnectActual = New System.Windows.Forms.Label()
        Me.labWalkupTransfersActual = New System.Windows.Forms.Label()
        Me.labWalkupSuburbanActual = New System.Windows.Forms.Label()
        Me.labWalkupGoldCoastActual = New System.Windows.Forms.Label()
        Me.labWalkupCBDActual = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.labDailyAverage5 = New System.Windows.Forms.Label()
        Me.labAvgYear5 = New System.Windows.Forms.Label()
        Me.labDailyAverage4 = New System.Windows.Forms.Label()
        Me.labAvgYear4 = New System.Windows.Forms.Label()
        Me.labDailyAverage3 = New System.Windows.Forms.Label()
        Me.labAvgYear3 = New System.Windows.Forms.Label()
        Me.labDailyAverage2 = New System.Windows.Forms.Label()
        Me.labAvgYear2 = New System.Windows.Forms.Label()
        Me.labDailyAverage1 = New System.Windows.Forms.Label()
        Me.labAvgYear1 = New System.Windows.Forms.Label()
        Me.labGrowth5 = New System.Windows.Forms.Label()
        Me.labRevenue5 = New System.Windows.Forms.Label()
        Me.labYear5 = New System.Windows.Forms.Label()
        Me.labGrowth4 = New System.Windows.Forms.Label()
        Me.labRevenue4 = New System.Windows.Forms.Label()
        Me.labYear4 = New System.Windows.Forms.Label()
        Me.labGrowth3 = New System.Windows.Forms.Label()
        Me.labRevenue3 = New System.Windows.Forms.Label()
        Me.labYear3 = New System.Windows.Forms.Label()
        Me.labGrowth2 = New System.Windows.Forms.Label()
        Me.labRevenue2 = New System.Windows.Forms.Label()
        Me.labYear2 = New System.Windows.Forms.Label()
        Me.labGrowth1 = New System.Windows.Forms.Label()
        Me.labRevenue1 = New System.Windows.Forms.Label()
        Me.labYear1 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.labTotalPercentage = New System.Windows.Forms.Label()
        Me.labTotalDifference = New System.Windows.Forms.Label()
        Me.labTotalTarget = New System.Windows.Forms.Label()
        Me.labTotalActual = New System.Windows.Forms.Label()
        Me.labJalnoniaConnectPercentage = New System.Windows.Forms.Label()
        Me.labTransfersPercentage = New System.Windows.Forms.Label()
        Me.labSuburbanPercentage = New System.Windows.Forms.Label()
        Me.labGoldCoastPercentage = New System.Windows.Forms.Label()
        Me.labCBDPercentage = New System.Windows.Forms.Label()
        Me.labJalnoniaConnectDifference = New System.Windows.Forms.Label()
        Me.labTransfersDifference = New System.Windows.Forms.Label()
        Me.labSuburbanDifference = New System.Windows.Forms.Label()
        Me.labGoldCoastDifference = New System.Windows.Forms.Label()
        Me.labCBDDifference = New System.Windows.Forms.Label()
        Me.labJalnoniaConnectTarget = New System.Windows.Forms.Label()
        Me.labTransfersTarget = New System.Windows.Forms.Label()
        Me.labSuburbanTarget = New System.Windows.Forms.Label()
        Me.labGoldCoastTarget = New System.Windows.Forms.Label()
        Me.labCBDTarget = New System.Windows.Forms.Label()
        Me.labJalnoniaConnectActual = New System.Windows.Forms.Label()
        Me.labTransfersActual = New System.Windows.Forms.Label()
        Me.labSuburbanActual = New System.Windows.Forms.Label()
        Me.labGoldCoastActual = New System.Windows.Forms.Label()
        Me.labCBDActual = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.labJPercentage = New System.Windows.Forms.Label()
        Me.labJDifference = New System.Windows.Forms.Label()
        Me.labJTarget = New System.Windows.Forms.Label()
        Me.labJActual = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.labSPPercentage = New System.Windows.Forms.Label()
        Me.labSPDifference = New System.Windows.Forms.Label()
        Me.labSPTarget = New System.Windows.Forms.Label()
        Me.labSPActual = New System.Windows.Forms.Label()
        Me.labCPercentage = New System.Windows.Forms.Label()
        Me.labIPercentage = New System.Windows.Forms.Label()
        Me.labVPercentage = New System.Windows.Forms.Label()
        Me.labQPercentage = New System.Windows.Forms.Label()
        Me.labDPercentage = New System.Windows.Forms.Label()
        Me.labCDifference = New System.Windows.Forms.Label()
        Me.labIDifference = New System.Windows.Forms.Label()
        Me.labVDifference = New System.Windows.Forms.Label()
        Me.labQDifference = New System.Windows.Forms.Label()
        Me.labDDifference = New System.Windows.Forms.Label()
        Me.labCTarget = New System.Windows.Forms.Label()
        Me.labITarget = New System.Windows.Forms.Label()
        Me.labVTarget = New System.Windows.Forms.Label()
        Me.labQTarget = New System.Windows.Forms.Label()
        Me.labDTarget = New System.Windows.Forms.Label()
        Me.labCActual = New System.Windows.Forms.Label()
        Me.labIActual = New System.Windows.Forms.Label()
        Me.labVActual = New System.Windows.Forms.Label()
        Me.labQActual = New System.Windows.Forms.Label()
        Me.labDActual = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.lvDailySales = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader5 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader6 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader7 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader8 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader9 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader10 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader11 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader37 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader31 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader33 = New System.Windows.Forms.ColumnHeader()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.lvTrips = New System.Windows.Forms.ListView()
        Me.ColumnHeader12 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader13 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader14 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader15 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader16 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader17 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader18 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader19 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader20 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader21 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader22 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader38 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader32 = New System.Windows.Forms.ColumnHeader()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.lvOfflineSales = New System.Windows.Forms.ListView()
        Me.ColumnHeader39 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader40 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader41 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader42 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader44 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader46 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader49 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader50 = New System.Windows.Forms.ColumnHeader()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.lvOfflineTrips = New System.Windows.Forms.ListView()
        Me.ColumnHeader43 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader45 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader47 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader48 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader52 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader54 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader57 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader58 = New System.Windows.Forms.ColumnHeader()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.lvTransfers = New System.Windows.Forms.ListView()
        Me.ColumnHeader23 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader24 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader25 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader26 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader27 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader28 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader29 = New System.Windows.Forms.ColumnHeader()
        Me.ColumnHeader30 = New System.Windows.Forms.ColumnHeader()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.pbGraph = New System.Windows.Forms.PictureBox()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.groupMonth = New System.Windows.Forms.GroupBox()
        Me.udYear = New System.Windows.Forms.NumericUpDown()
        Me.comMonth = New System.Windows.Forms.ComboBox()
        Me.labProgress = New System.Windows.Forms.Label()
        Me.pbProgress = New System.Windows.Forms.ProgressBar()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.thread = New System.ComponentModel.BackgroundWorker()
        Me.groupPrediction.SuspendLayout()
        Me.tc.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage7.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage9.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        CType(Me.pbGraph, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.groupMonth.SuspendLayout()
        CType(Me.udYear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'groupPrediction
        '
        Me.groupPrediction.Controls.Add(Me.comPrediction)
        Me.groupPrediction.Location = New System.Drawing.Point(214, 12)
        Me.groupPrediction.Name = "groupPrediction"
        Me.groupPrediction.Size = New System.Drawing.Size(307, 57)
        Me.groupPrediction.TabIndex = 1
        Me.groupPrediction.TabStop = False
        Me.groupPrediction.Text = "Prediction Method"
        '
        'comPrediction
        '
        Me.comPrediction.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comPrediction.FormattingEnabled = True
        Me.comPrediction.Items.AddRange(New Object() {"Actual", "Trend of Previous Month", "Trend from the Month in the Previous Year", "Daily Average"})
        Me.comPrediction.Location = New System.Drawing.Point(16, 20)
        Me.comPrediction.Name = "comPrediction"
        Me.comPrediction.Size = New System.Drawing.Size(276, 21)
        Me.comPrediction.TabIndex = 0
        '
        'tc
        '
        Me.tc.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.tc.Controls.Add(Me.TabPage1)
        Me.tc.Controls.Add(Me.TabPage7)
        Me.tc.Controls.Add(Me.TabPage6)
        Me.tc.Controls.Add(Me.TabPage2)
        Me.tc.Controls.Add(Me.TabPage3)
        Me.tc.Controls.Add(Me.TabPage5)
        Me.tc.Controls.Add(Me.TabPage9)
        Me.tc.Controls.Add(Me.TabPage4)
        Me.tc.Controls.Add(Me.TabPage8)
        Me.tc.Location = New System.Drawing.Point(12, 75)
        Me.tc.Name = "tc"
        Me.tc.SelectedIndex = 0
        Me.tc.Size = New System.Drawing.Size(796, 395)
        Me.tc.TabIndex = 2
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label78)
        Me.TabPage1.Controls.Add(Me.labTotalTrips)
        Me.TabPage1.Controls.Add(Me.Label25)
        Me.TabPage1.Controls.Add(Me.labTotalSales)
        Me.TabPage1.Controls.Add(Me.labTouristCard)
        Me.TabPage1.Controls.Add(Me.Label28)
        Me.TabPage1.Controls.Add(Me.Label81)
        Me.TabPage1.Controls.Add(Me.labTripsDifference)
        Me.TabPage1.Controls.Add(Me.Label83)
        Me.TabPage1.Controls.Add(Me.labTripsTarget)
        Me.TabPage1.Controls.Add(Me.Label85)
        Me.TabPage1.Controls.Add(Me.labTripsPercentage)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.labYieldDifference)
        Me.TabPage1.Controls.Add(Me.Label29)
        Me.TabPage1.Controls.Add(Me.labYieldTarget)
        Me.TabPage1.Controls.Add(Me.Label77)
        Me.TabPage1.Controls.Add(Me.labYieldPercentage)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.labGrandDifference)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.labGrandTarget)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.labGoCardNominals)
        Me.TabPage1.Controls.Add(Me.Label75)
        Me.TabPage1.Controls.Add(Me.labJalnoniaConnect)
        Me.TabPage1.Controls.Add(Me.Label76)
        Me.TabPage1.Controls.Add(Me.labFlyerTrips)
        Me.TabPage1.Controls.Add(Me.Label45)
        Me.TabPage1.Controls.Add(Me.labGrandPercentage)
        Me.TabPage1.Controls.Add(Me.Label43)
        Me.TabPage1.Controls.Add(Me.labOfflineTerminalTransfers)
        Me.TabPage1.Controls.Add(Me.Label37)
        Me.TabPage1.Controls.Add(Me.labYearOnYear)
        Me.TabPage1.Controls.Add(Me.labFlyerYield)
        Me.TabPage1.Controls.Add(Me.labFlyerSales)
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TabPage1.Controls.Add(Me.Label31)
        Me.TabPage1.Controls.Add(Me.labTotalCosts)
        Me.TabPage1.Controls.Add(Me.Label40)
        Me.TabPage1.Controls.Add(Me.labCostAgentCommissions)
        Me.TabPage1.Controls.Add(Me.Label38)
        Me.TabPage1.Controls.Add(Me.labCostOperatorCharges)
        Me.TabPage1.Controls.Add(Me.Label34)
        Me.TabPage1.Controls.Add(Me.labCostLimousine)
        Me.TabPage1.Controls.Add(Me.Label32)
        Me.TabPage1.Controls.Add(Me.labCostGCO)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.labGCPTotal)
        Me.TabPage1.Controls.Add(Me.labTotalGCP)
        Me.TabPage1.Controls.Add(Me.labGCPAvailable)
        Me.TabPage1.Controls.Add(Me.labGCPTransfersAvailable)
        Me.TabPage1.Controls.Add(Me.labOfflineJalnoniaConnect)
        Me.TabPage1.Controls.Add(Me.labOfflineGoldCoast)
        Me.TabPage1.Controls.Add(Me.labOfflineCBD)
        Me.TabPage1.Controls.Add(Me.labOfflineSuburban)
        Me.TabPage1.Controls.Add(Me.labOfflineTotal)
        Me.TabPage1.Controls.Add(Me.Label26)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.Label23)
        Me.TabPage1.Controls.Add(Me.Label22)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.labInboundCBD)
        Me.TabPage1.Controls.Add(Me.labOutboundCBD)
        Me.TabPage1.Controls.Add(Me.labInboundGoldCoast)
        Me.TabPage1.Controls.Add(Me.labOutboundGoldCoast)
        Me.TabPage1.Controls.Add(Me.labInboundSuburban)
        Me.TabPage1.Controls.Add(Me.labOutboundSuburban)
        Me.TabPage1.Controls.Add(Me.labWeeklyTickets)
        Me.TabPage1.Controls.Add(Me.labTerminalTransfers)
        Me.TabPage1.Controls.Add(Me.labWalkUpTotal)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.Label11)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.labGCPTitle)
        Me.TabPage1.Controls.Add(Me.Label6)
        Me.TabPage1.Controls.Add(Me.Label5)
        Me.TabPage1.Controls.Add(Me.Label4)
        Me.TabPage1.Controls.Add(Me.Label3)
        Me.TabPage1.Controls.Add(Me.Label2)
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(788, 369)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Forecast"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.BackColor = System.Drawing.Color.Maroon
        Me.Label78.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.White
        Me.Label78.Location = New System.Drawing.Point(523, 46)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(70, 13)
        Me.Label78.TabIndex = 105
        Me.Label78.Text = "Total Trips:"
        '
        'labTotalTrips
        '
        Me.labTotalTrips.AutoSize = True
        Me.labTotalTrips.BackColor = System.Drawing.Color.Maroon
        Me.labTotalTrips.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTotalTrips.ForeColor = System.Drawing.Color.White
        Me.labTotalTrips.Location = New System.Drawing.Point(643, 46)
        Me.labTotalTrips.Name = "labTotalTrips"
        Me.labTotalTrips.Size = New System.Drawing.Size(14, 13)
        Me.labTotalTrips.TabIndex = 104
        Me.labTotalTrips.Text = "0"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Maroon
        Me.Label25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.White
        Me.Label25.Location = New System.Drawing.Point(523, 24)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(72, 13)
        Me.Label25.TabIndex = 103
        Me.Label25.Text = "Total Sales:"
        '
        'labTotalSales
        '
        Me.labTotalSales.AutoSize = True
        Me.labTotalSales.BackColor = System.Drawing.Color.Maroon
        Me.labTotalSales.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTotalSales.ForeColor = System.Drawing.Color.White
        Me.labTotalSales.Location = New System.Drawing.Point(643, 24)
        Me.labTotalSales.Name = "labTotalSales"
        Me.labTotalSales.Size = New System.Drawing.Size(14, 13)
        Me.labTotalSales.TabIndex = 102
        Me.labTotalSales.Text = "0"
        '
        'labTouristCard
        '
        Me.labTouristCard.AutoSize = True
        Me.labTouristCard.BackColor = System.Drawing.Color.MidnightBlue
        Me.labTouristCard.ForeColor = System.Drawing.Color.White
        Me.labTouristCard.Location = New System.Drawing.Point(143, 228)
        Me.labTouristCard.Name = "labTouristCard"
        Me.labTouristCard.Size = New System.Drawing.Size(13, 13)
        Me.labTouristCard.TabIndex = 101
        Me.labTouristCard.Text = "0"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.MidnightBlue
        Me.Label28.ForeColor = System.Drawing.Color.White
        Me.Label28.Location = New System.Drawing.Point(17, 228)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(70, 13)
        Me.Label28.TabIndex = 100
        Me.Label28.Text = "Tourist Card:"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.BackColor = System.Drawing.Color.Maroon
        Me.Label81.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.White
        Me.Label81.Location = New System.Drawing.Point(524, 299)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(35, 13)
        Me.Label81.TabIndex = 99
        Me.Label81.Text = "(+/-):"
        '
        'labTripsDifference
        '
        Me.labTripsDifference.AutoSize = True
        Me.labTripsDifference.BackColor = System.Drawing.Color.Maroon
        Me.labTripsDifference.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTripsDifference.ForeColor = System.Drawing.Color.White
        Me.labTripsDifference.Location = New System.Drawing.Point(644, 299)
        Me.labTripsDifference.Name = "labTripsDifference"
        Me.labTripsDifference.Size = New System.Drawing.Size(13, 13)
        Me.labTripsDifference.TabIndex = 98
        Me.labTripsDifference.Text = "0"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.BackColor = System.Drawing.Color.Maroon
        Me.Label83.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.White
        Me.Label83.Location = New System.Drawing.Point(524, 280)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(43, 13)
        Me.Label83.TabIndex = 97
        Me.Label83.Text = "Target:"
        '
        'labTripsTarget
        '
        Me.labTripsTarget.AutoSize = True
        Me.labTripsTarget.BackColor = System.Drawing.Color.Maroon
        Me.labTripsTarget.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTripsTarget.ForeColor = System.Drawing.Color.White
        Me.labTripsTarget.Location = New System.Drawing.Point(644, 280)
        Me.labTripsTarget.Name = "labTripsTarget"
        Me.labTripsTarget.Size = New System.Drawing.Size(13, 13)
        Me.labTripsTarget.TabIndex = 96
        Me.labTripsTarget.Text = "0"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.BackColor = System.Drawing.Color.Maroon
        Me.Label85.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.White
        Me.Label85.Location = New System.Drawing.Point(525, 318)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(66, 13)
        Me.Label85.TabIndex = 95
        Me.Label85.Text = "Percentage:"
        '
        'labTripsPercentage
        '
        Me.labTripsPercentage.AutoSize = True
        Me.labTripsPercentage.BackColor = System.Drawing.Color.Maroon
        Me.labTripsPercentage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTripsPercentage.ForeColor = System.Drawing.Color.White
        Me.labTripsPercentage.Location = New System.Drawing.Point(644, 318)
        Me.labTripsPercentage.Name = "labTripsPercentage"
        Me.labTripsPercentage.Size = New System.Drawing.Size(27, 13)
        Me.labTripsPercentage.TabIndex = 94
        Me.labTripsPercentage.Text = "0 %"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Maroon
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.White
        Me.Label27.Location = New System.Drawing.Point(523, 216)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(35, 13)
        Me.Label27.TabIndex = 93
        Me.Label27.Text = "(+/-):"
        '
        'labYieldDifference
        '
        Me.labYieldDifference.AutoSize = True
        Me.labYieldDifference.BackColor = System.Drawing.Color.Maroon
        Me.labYieldDifference.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labYieldDifference.ForeColor = System.Drawing.Color.White
        Me.labYieldDifference.Location = New System.Drawing.Point(643, 216)
        Me.labYieldDifference.Name = "labYieldDifference"
        Me.labYieldDifference.Size = New System.Drawing.Size(13, 13)
        Me.labYieldDifference.TabIndex = 92
        Me.labYieldDifference.Text = "0"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Maroon
        Me.Label29.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(523, 197)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(43, 13)
        Me.Label29.TabIndex = 91
        Me.Label29.Text = "Target:"
        '
        'labYieldTarget
        '
        Me.labYieldTarget.AutoSize = True
        Me.labYieldTarget.BackColor = System.Drawing.Color.Maroon
        Me.labYieldTarget.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labYieldTarget.ForeColor = System.Drawing.Color.White
        Me.labYieldTarget.Location = New System.Drawing.Point(643, 197)
        Me.labYieldTarget.Name = "labYieldTarget"
        Me.labYieldTarget.Size = New System.Drawing.Size(13, 13)
        Me.labYieldTarget.TabIndex = 90
        Me.labYieldTarget.Text = "0"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.BackColor = System.Drawing.Color.Maroon
        Me.Label77.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.White
        Me.Label77.Location = New System.Drawing.Point(524, 235)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(66, 13)
        Me.Label77.TabIndex = 89
        Me.Label77.Text = "Percentage:"
        '
        'labYieldPercentage
        '
        Me.labYieldPercentage.AutoSize = True
        Me.labYieldPercentage.BackColor = System.Drawing.Color.Maroon
        Me.labYieldPercentage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labYieldPercentage.ForeColor = System.Drawing.Color.White
        Me.labYieldPercentage.Location = New System.Drawing.Point(643, 235)
        Me.labYieldPercentage.Name = "labYieldPercentage"
        Me.labYieldPercentage.Size = New System.Drawing.Size(27, 13)
        Me.labYieldPercentage.TabIndex = 88
        Me.labYieldPercentage.Text = "0 %"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Maroon
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.White
        Me.Label21.Location = New System.Drawing.Point(522, 114)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(35, 13)
        Me.Label21.TabIndex = 87
        Me.Label21.Text = "(+/-):"
        '
        'labGrandDifference
        '
        Me.labGrandDifference.AutoSize = True
        Me.labGrandDifference.BackColor = System.Drawing.Color.Maroon
        Me.labGrandDifference.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGrandDifference.ForeColor = System.Drawing.Color.White
        Me.labGrandDifference.Location = New System.Drawing.Point(642, 114)
        Me.labGrandDifference.Name = "labGrandDifference"
        Me.labGrandDifference.Size = New System.Drawing.Size(13, 13)
        Me.labGrandDifference.TabIndex = 86
        Me.labGrandDifference.Text = "0"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Maroon
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(522, 95)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(43, 13)
        Me.Label9.TabIndex = 85
        Me.Label9.Text = "Target:"
        '
        'labGrandTarget
        '
        Me.labGrandTarget.AutoSize = True
        Me.labGrandTarget.BackColor = System.Drawing.Color.Maroon
        Me.labGrandTarget.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGrandTarget.ForeColor = System.Drawing.Color.White
        Me.labGrandTarget.Location = New System.Drawing.Point(642, 95)
        Me.labGrandTarget.Name = "labGrandTarget"
        Me.labGrandTarget.Size = New System.Drawing.Size(13, 13)
        Me.labGrandTarget.TabIndex = 84
        Me.labGrandTarget.Text = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Maroon
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Yellow
        Me.Label7.Location = New System.Drawing.Point(522, 75)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(71, 13)
        Me.Label7.TabIndex = 83
        Me.Label7.Text = "Flyer Sales:"
        '
        'labGoCardNominals
        '
        Me.labGoCardNominals.AutoSize = True
        Me.labGoCardNominals.BackColor = System.Drawing.Color.MidnightBlue
        Me.labGoCardNominals.ForeColor = System.Drawing.Color.White
        Me.labGoCardNominals.Location = New System.Drawing.Point(143, 210)
        Me.labGoCardNominals.Name = "labGoCardNominals"
        Me.labGoCardNominals.Size = New System.Drawing.Size(13, 13)
        Me.labGoCardNominals.TabIndex = 82
        Me.labGoCardNominals.Text = "0"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.BackColor = System.Drawing.Color.MidnightBlue
        Me.Label75.ForeColor = System.Drawing.Color.White
        Me.Label75.Location = New System.Drawing.Point(17, 210)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(119, 13)
        Me.Label75.TabIndex = 81
        Me.Label75.Text = "EMV/Go Card Nominals:"
        '
        'labJalnoniaConnect
        '
        Me.labJalnoniaConnect.AutoSize = True
        Me.labJalnoniaConnect.BackColor = System.Drawing.Color.MidnightBlue
        Me.labJalnoniaConnect.ForeColor = System.Drawing.Color.White
        Me.labJalnoniaConnect.Location = New System.Drawing.Point(143, 192)
        Me.labJalnoniaConnect.Name = "labJalnoniaConnect"
        Me.labJalnoniaConnect.Size = New System.Drawing.Size(13, 13)
        Me.labJalnoniaConnect.TabIndex = 80
        Me.labJalnoniaConnect.Text = "0"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.BackColor = System.Drawing.Color.MidnightBlue
        Me.Label76.ForeColor = System.Drawing.Color.White
        Me.Label76.Location = New System.Drawing.Point(17, 192)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(89, 13)
        Me.Label76.TabIndex = 79
        Me.Label76.Text = "Jalnonia Connect:"
        '
        'labFlyerTrips
        '
        Me.labFlyerTrips.AutoSize = True
        Me.labFlyerTrips.BackColor = System.Drawing.Color.Maroon
        Me.labFlyerTrips.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFlyerTrips.ForeColor = System.Drawing.Color.Yellow
        Me.labFlyerTrips.Location = New System.Drawing.Point(642, 260)
        Me.labFlyerTrips.Name = "labFlyerTrips"
        Me.labFlyerTrips.Size = New System.Drawing.Size(14, 13)
        Me.labFlyerTrips.TabIndex = 78
        Me.labFlyerTrips.Text = "0"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Maroon
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.White
        Me.Label45.Location = New System.Drawing.Point(523, 133)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(66, 13)
        Me.Label45.TabIndex = 76
        Me.Label45.Text = "Percentage:"
        '
        'labGrandPercentage
        '
        Me.labGrandPercentage.AutoSize = True
        Me.labGrandPercentage.BackColor = System.Drawing.Color.Maroon
        Me.labGrandPercentage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGrandPercentage.ForeColor = System.Drawing.Color.White
        Me.labGrandPercentage.Location = New System.Drawing.Point(642, 133)
        Me.labGrandPercentage.Name = "labGrandPercentage"
        Me.labGrandPercentage.Size = New System.Drawing.Size(27, 13)
        Me.labGrandPercentage.TabIndex = 75
        Me.labGrandPercentage.Text = "0 %"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Maroon
        Me.Label43.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Yellow
        Me.Label43.Location = New System.Drawing.Point(522, 260)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(69, 13)
        Me.Label43.TabIndex = 74
        Me.Label43.Text = "Flyer Trips:"
        '
        'labOfflineTerminalTransfers
        '
        Me.labOfflineTerminalTransfers.AutoSize = True
        Me.labOfflineTerminalTransfers.BackColor = System.Drawing.Color.DarkSlateGray
        Me.labOfflineTerminalTransfers.ForeColor = System.Drawing.Color.White
        Me.labOfflineTerminalTransfers.Location = New System.Drawing.Point(372, 120)
        Me.labOfflineTerminalTransfers.Name = "labOfflineTerminalTransfers"
        Me.labOfflineTerminalTransfers.Size = New System.Drawing.Size(13, 13)
        Me.labOfflineTerminalTransfers.TabIndex = 73
        Me.labOfflineTerminalTransfers.Text = "0"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Label37.ForeColor = System.Drawing.Color.White
        Me.Label37.Location = New System.Drawing.Point(257, 120)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(106, 13)
        Me.Label37.TabIndex = 72
        Me.Label37.Text = "Terminal Transfers*:"
        '
        'labYearOnYear
        '
        Me.labYearOnYear.AutoSize = True
        Me.labYearOnYear.BackColor = System.Drawing.Color.Maroon
        Me.labYearOnYear.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labYearOnYear.ForeColor = System.Drawing.Color.White
        Me.labYearOnYear.Location = New System.Drawing.Point(642, 152)
        Me.labYearOnYear.Name = "labYearOnYear"
        Me.labYearOnYear.Size = New System.Drawing.Size(27, 13)
        Me.labYearOnYear.TabIndex = 71
        Me.labYearOnYear.Text = "0 %"
        '
        'labFlyerYield
        '
        Me.labFlyerYield.AutoSize = True
        Me.labFlyerYield.BackColor = System.Drawing.Color.Maroon
        Me.labFlyerYield.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFlyerYield.ForeColor = System.Drawing.Color.Yellow
        Me.labFlyerYield.Location = New System.Drawing.Point(642, 177)
        Me.labFlyerYield.Name = "labFlyerYield"
        Me.labFlyerYield.Size = New System.Drawing.Size(14, 13)
        Me.labFlyerYield.TabIndex = 70
        Me.labFlyerYield.Text = "0"
        '
        'labFlyerSales
        '
        Me.labFlyerSales.AutoSize = True
        Me.labFlyerSales.BackColor = System.Drawing.Color.Maroon
        Me.labFlyerSales.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labFlyerSales.ForeColor = System.Drawing.Color.Yellow
        Me.labFlyerSales.Location = New System.Drawing.Point(642, 75)
        Me.labFlyerSales.Name = "labFlyerSales"
        Me.labFlyerSales.Size = New System.Drawing.Size(14, 13)
        Me.labFlyerSales.TabIndex = 69
        Me.labFlyerSales.Text = "0"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Maroon
        Me.Label33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(523, 152)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(111, 13)
        Me.Label33.TabIndex = 68
        Me.Label33.Text = "Year on Year Growth:"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Maroon
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Yellow
        Me.Label31.Location = New System.Drawing.Point(523, 177)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(68, 13)
        Me.Label31.TabIndex = 67
        Me.Label31.Text = "Flyer Yield:"
        '
        'labTotalCosts
        '
        Me.labTotalCosts.AutoSize = True
        Me.labTotalCosts.BackColor = System.Drawing.Color.DarkSlateGray
        Me.labTotalCosts.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTotalCosts.ForeColor = System.Drawing.Color.Yellow
        Me.labTotalCosts.Location = New System.Drawing.Point(372, 262)
        Me.labTotalCosts.Name = "labTotalCosts"
        Me.labTotalCosts.Size = New System.Drawing.Size(14, 13)
        Me.labTotalCosts.TabIndex = 63
        Me.labTotalCosts.Text = "0"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Yellow
        Me.Label40.Location = New System.Drawing.Point(257, 262)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(73, 13)
        Me.Label40.TabIndex = 62
        Me.Label40.Text = "Total Costs:"
        '
        'labCostAgentCommissions
        '
        Me.labCostAgentCommissions.AutoSize = True
        Me.labCostAgentCommissions.BackColor = System.Drawing.Color.DarkSlateGray
        Me.labCostAgentCommissions.ForeColor = System.Drawing.Color.White
        Me.labCostAgentCommissions.Location = New System.Drawing.Point(372, 242)
        Me.labCostAgentCommissions.Name = "labCostAgentCommissions"
        Me.labCostAgentCommissions.Size = New System.Drawing.Size(13, 13)
        Me.labCostAgentCommissions.TabIndex = 61
        Me.labCostAgentCommissions.Text = "0"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(257, 242)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(103, 13)
        Me.Label38.TabIndex = 60
        Me.Label38.Text = "Agent Commissions:"
        '
        'labCostOperatorCharges
        '
        Me.labCostOperatorCharges.AutoSize = True
        Me.labCostOperatorCharges.BackColor = System.Drawing.Color.DarkSlateGray
        Me.labCostOperatorCharges.ForeColor = System.Drawing.Color.White
        Me.labCostOperatorCharges.Location = New System.Drawing.Point(372, 224)
        Me.labCostOperatorCharges.Name = "labCostOperatorCharges"
        Me.labCostOperatorCharges.Size = New System.Drawing.Size(13, 13)
        Me.labCostOperatorCharges.TabIndex = 57
        Me.labCostOperatorCharges.Text = "0"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(257, 224)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(98, 13)
        Me.Label34.TabIndex = 56
        Me.Label34.Text = "Operator Charges:"
        '
        'labCostLimousine
        '
        Me.labCostLimousine.AutoSize = True
        Me.labCostLimousine.BackColor = System.Drawing.Color.DarkSlateGray
        Me.labCostLimousine.ForeColor = System.Drawing.Color.White
        Me.labCostLimousine.Location = New System.Drawing.Point(372, 206)
        Me.labCostLimousine.Name = "labCostLimousine"
        Me.labCostLimousine.Size = New System.Drawing.Size(13, 13)
        Me.labCostLimousine.TabIndex = 55
        Me.labCostLimousine.Text = "0"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(257, 206)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(87, 13)
        Me.Label32.TabIndex = 54
        Me.Label32.Text = "Limousine Costs:"
        '
        'labCostGCO
        '
        Me.labCostGCO.AutoSize = True
        Me.labCostGCO.BackColor = System.Drawing.Color.DarkSlateGray
        Me.labCostGCO.ForeColor = System.Drawing.Color.White
        Me.labCostGCO.Location = New System.Drawing.Point(372, 188)
        Me.labCostGCO.Name = "labCostGCO"
        Me.labCostGCO.Size = New System.Drawing.Size(13, 13)
        Me.labCostGCO.TabIndex = 53
        Me.labCostGCO.Text = "0"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(257, 188)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(101, 13)
        Me.Label30.TabIndex = 52
        Me.Label30.Text = "Refunds / Rebates:"
        '
        'labGCPTotal
        '
        Me.labGCPTotal.AutoSize = True
        Me.labGCPTotal.BackColor = System.Drawing.Color.MidnightBlue
        Me.labGCPTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGCPTotal.ForeColor = System.Drawing.Color.Yellow
        Me.labGCPTotal.Location = New System.Drawing.Point(143, 315)
        Me.labGCPTotal.Name = "labGCPTotal"
        Me.labGCPTotal.Size = New System.Drawing.Size(14, 13)
        Me.labGCPTotal.TabIndex = 49
        Me.labGCPTotal.Text = "0"
        '
        'labTotalGCP
        '
        Me.labTotalGCP.AutoSize = True
        Me.labTotalGCP.BackColor = System.Drawing.Color.MidnightBlue
        Me.labTotalGCP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTotalGCP.ForeColor = System.Drawing.Color.Yellow
        Me.labTotalGCP.Location = New System.Drawing.Point(18, 315)
        Me.labTotalGCP.Name = "labTotalGCP"
        Me.labTotalGCP.Size = New System.Drawing.Size(64, 13)
        Me.labTotalGCP.TabIndex = 48
        Me.labTotalGCP.Text = "Total GCP:"
        '
        'labGCPAvailable
        '
        Me.labGCPAvailable.AutoSize = True
        Me.labGCPAvailable.BackColor = System.Drawing.Color.MidnightBlue
        Me.labGCPAvailable.ForeColor = System.Drawing.Color.White
        Me.labGCPAvailable.Location = New System.Drawing.Point(143, 295)
        Me.labGCPAvailable.Name = "labGCPAvailable"
        Me.labGCPAvailable.Size = New System.Drawing.Size(13, 13)
        Me.labGCPAvailable.TabIndex = 47
        Me.labGCPAvailable.Text = "0"
        '
        'labGCPTransfersAvailable
        '
        Me.labGCPTransfersAvailable.AutoSize = True
        Me.labGCPTransfersAvailable.BackColor = System.Drawing.Color.MidnightBlue
        Me.labGCPTransfersAvailable.ForeColor = System.Drawing.Color.White
        Me.labGCPTransfersAvailable.Location = New System.Drawing.Point(17, 295)
        Me.labGCPTransfersAvailable.Name = "labGCPTransfersAvailable"
        Me.labGCPTransfersAvailable.Size = New System.Drawing.Size(103, 13)
        Me.labGCPTransfersAvailable.TabIndex = 46
        Me.labGCPTransfersAvailable.Text = "Transfers Available:"
        '
        'labOfflineJalnoniaConnect
        '
        Me.labOfflineJalnoniaConnect.AutoSize = True
        Me.labOfflineJalnoniaConnect.BackColor = System.Drawing.Color.DarkSlateGray
        Me.labOfflineJalnoniaConnect.ForeColor = System.Drawing.Color.White
        Me.labOfflineJalnoniaConnect.Location = New System.Drawing.Point(372, 48)
        Me.labOfflineJalnoniaConnect.Name = "labOfflineJalnoniaConnect"
        Me.labOfflineJalnoniaConnect.Size = New System.Drawing.Size(13, 13)
        Me.labOfflineJalnoniaConnect.TabIndex = 43
        Me.labOfflineJalnoniaConnect.Text = "0"
        '
        'labOfflineGoldCoast
        '
        Me.labOfflineGoldCoast.AutoSize = True
        Me.labOfflineGoldCoast.BackColor = System.Drawing.Color.DarkSlateGray
        Me.labOfflineGoldCoast.ForeColor = System.Drawing.Color.White
        Me.labOfflineGoldCoast.Location = New System.Drawing.Point(372, 66)
        Me.labOfflineGoldCoast.Name = "labOfflineGoldCoast"
        Me.labOfflineGoldCoast.Size = New System.Drawing.Size(13, 13)
        Me.labOfflineGoldCoast.TabIndex = 42
        Me.labOfflineGoldCoast.Text = "0"
        '
        'labOfflineCBD
        '
        Me.labOfflineCBD.AutoSize = True
        Me.labOfflineCBD.BackColor = System.Drawing.Color.DarkSlateGray
        Me.labOfflineCBD.ForeColor = System.Drawing.Color.White
        Me.labOfflineCBD.Location = New System.Drawing.Point(372, 84)
        Me.labOfflineCBD.Name = "labOfflineCBD"
        Me.labOfflineCBD.Size = New System.Drawing.Size(13, 13)
        Me.labOfflineCBD.TabIndex = 41
        Me.labOfflineCBD.Text = "0"
        '
        'labOfflineSuburban
        '
        Me.labOfflineSuburban.AutoSize = True
        Me.labOfflineSuburban.BackColor = System.Drawing.Color.DarkSlateGray
        Me.labOfflineSuburban.ForeColor = System.Drawing.Color.White
        Me.labOfflineSuburban.Location = New System.Drawing.Point(372, 102)
        Me.labOfflineSuburban.Name = "labOfflineSuburban"
        Me.labOfflineSuburban.Size = New System.Drawing.Size(13, 13)
        Me.labOfflineSuburban.TabIndex = 39
        Me.labOfflineSuburban.Text = "0"
        '
        'labOfflineTotal
        '
        Me.labOfflineTotal.AutoSize = True
        Me.labOfflineTotal.BackColor = System.Drawing.Color.DarkSlateGray
        Me.labOfflineTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labOfflineTotal.ForeColor = System.Drawing.Color.Yellow
        Me.labOfflineTotal.Location = New System.Drawing.Point(372, 141)
        Me.labOfflineTotal.Name = "labOfflineTotal"
        Me.labOfflineTotal.Size = New System.Drawing.Size(14, 13)
        Me.labOfflineTotal.TabIndex = 38
        Me.labOfflineTotal.Text = "0"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Yellow
        Me.Label26.Location = New System.Drawing.Point(257, 141)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(111, 13)
        Me.Label26.TabIndex = 37
        Me.Label26.Text = "Total Offline Sales:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(257, 102)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(106, 13)
        Me.Label24.TabIndex = 36
        Me.Label24.Text = "Suburban Transfers:"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Label23.ForeColor = System.Drawing.Color.White
        Me.Label23.Location = New System.Drawing.Point(257, 66)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(112, 13)
        Me.Label23.TabIndex = 35
        Me.Label23.Text = "Gold Coast Transfers:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(257, 84)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(80, 13)
        Me.Label22.TabIndex = 34
        Me.Label22.Text = "CBD Transfers:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Label20.ForeColor = System.Drawing.Color.White
        Me.Label20.Location = New System.Drawing.Point(257, 48)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(89, 13)
        Me.Label20.TabIndex = 32
        Me.Label20.Text = "Jalnonia Connect:"
        '
        'labInboundCBD
        '
        Me.labInboundCBD.AutoSize = True
        Me.labInboundCBD.BackColor = System.Drawing.Color.MidnightBlue
        Me.labInboundCBD.ForeColor = System.Drawing.Color.White
        Me.labInboundCBD.Location = New System.Drawing.Point(143, 48)
        Me.labInboundCBD.Name = "labInboundCBD"
        Me.labInboundCBD.Size = New System.Drawing.Size(13, 13)
        Me.labInboundCBD.TabIndex = 29
        Me.labInboundCBD.Text = "0"
        '
        'labOutboundCBD
        '
        Me.labOutboundCBD.AutoSize = True
        Me.labOutboundCBD.BackColor = System.Drawing.Color.MidnightBlue
        Me.labOutboundCBD.ForeColor = System.Drawing.Color.White
        Me.labOutboundCBD.Location = New System.Drawing.Point(143, 66)
        Me.labOutboundCBD.Name = "labOutboundCBD"
        Me.labOutboundCBD.Size = New System.Drawing.Size(13, 13)
        Me.labOutboundCBD.TabIndex = 28
        Me.labOutboundCBD.Text = "0"
        '
        'labInboundGoldCoast
        '
        Me.labInboundGoldCoast.AutoSize = True
        Me.labInboundGoldCoast.BackColor = System.Drawing.Color.MidnightBlue
        Me.labInboundGoldCoast.ForeColor = System.Drawing.Color.White
        Me.labInboundGoldCoast.Location = New System.Drawing.Point(143, 84)
        Me.labInboundGoldCoast.Name = "labInboundGoldCoast"
        Me.labInboundGoldCoast.Size = New System.Drawing.Size(13, 13)
        Me.labInboundGoldCoast.TabIndex = 27
        Me.labInboundGoldCoast.Text = "0"
        '
        'labOutboundGoldCoast
        '
        Me.labOutboundGoldCoast.AutoSize = True
        Me.labOutboundGoldCoast.BackColor = System.Drawing.Color.MidnightBlue
        Me.labOutboundGoldCoast.ForeColor = System.Drawing.Color.White
        Me.labOutboundGoldCoast.Location = New System.Drawing.Point(143, 102)
        Me.labOutboundGoldCoast.Name = "labOutboundGoldCoast"
        Me.labOutboundGoldCoast.Size = New System.Drawing.Size(13, 13)
        Me.labOutboundGoldCoast.TabIndex = 26
        Me.labOutboundGoldCoast.Text = "0"
        '
        'labInboundSuburban
        '
        Me.labInboundSuburban.AutoSize = True
        Me.labInboundSuburban.BackColor = System.Drawing.Color.MidnightBlue
        Me.labInboundSuburban.ForeColor = System.Drawing.Color.White
        Me.labInboundSuburban.Location = New System.Drawing.Point(143, 120)
        Me.labInboundSuburban.Name = "labInboundSuburban"
        Me.labInboundSuburban.Size = New System.Drawing.Size(13, 13)
        Me.labInboundSuburban.TabIndex = 25
        Me.labInboundSuburban.Text = "0"
        '
        'labOutboundSuburban
        '
        Me.labOutboundSuburban.AutoSize = True
        Me.labOutboundSuburban.BackColor = System.Drawing.Color.MidnightBlue
        Me.labOutboundSuburban.ForeColor = System.Drawing.Color.White
        Me.labOutboundSuburban.Location = New System.Drawing.Point(143, 138)
        Me.labOutboundSuburban.Name = "labOutboundSuburban"
        Me.labOutboundSuburban.Size = New System.Drawing.Size(13, 13)
        Me.labOutboundSuburban.TabIndex = 24
        Me.labOutboundSuburban.Text = "0"
        '
        'labWeeklyTickets
        '
        Me.labWeeklyTickets.AutoSize = True
        Me.labWeeklyTickets.BackColor = System.Drawing.Color.MidnightBlue
        Me.labWeeklyTickets.ForeColor = System.Drawing.Color.White
        Me.labWeeklyTickets.Location = New System.Drawing.Point(143, 156)
        Me.labWeeklyTickets.Name = "labWeeklyTickets"
        Me.labWeeklyTickets.Size = New System.Drawing.Size(13, 13)
        Me.labWeeklyTickets.TabIndex = 23
        Me.labWeeklyTickets.Text = "0"
        '
        'labTerminalTransfers
        '
        Me.labTerminalTransfers.AutoSize = True
        Me.labTerminalTransfers.BackColor = System.Drawing.Color.MidnightBlue
        Me.labTerminalTransfers.ForeColor = System.Drawing.Color.White
        Me.labTerminalTransfers.Location = New System.Drawing.Point(143, 174)
        Me.labTerminalTransfers.Name = "labTerminalTransfers"
        Me.labTerminalTransfers.Size = New System.Drawing.Size(13, 13)
        Me.labTerminalTransfers.TabIndex = 22
        Me.labTerminalTransfers.Text = "0"
        '
        'labWalkUpTotal
        '
        Me.labWalkUpTotal.AutoSize = True
        Me.labWalkUpTotal.BackColor = System.Drawing.Color.MidnightBlue
        Me.labWalkUpTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWalkUpTotal.ForeColor = System.Drawing.Color.Yellow
        Me.labWalkUpTotal.Location = New System.Drawing.Point(143, 249)
        Me.labWalkUpTotal.Name = "labWalkUpTotal"
        Me.labWalkUpTotal.Size = New System.Drawing.Size(14, 13)
        Me.labWalkUpTotal.TabIndex = 21
        Me.labWalkUpTotal.Text = "0"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.MidnightBlue
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Yellow
        Me.Label17.Location = New System.Drawing.Point(17, 249)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(121, 13)
        Me.Label17.TabIndex = 20
        Me.Label17.Text = "Total Walk Up Sales:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.MidnightBlue
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(17, 174)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(106, 13)
        Me.Label16.TabIndex = 19
        Me.Label16.Text = "Terminal Transfers*:"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.MidnightBlue
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(17, 156)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(88, 13)
        Me.Label15.TabIndex = 18
        Me.Label15.Text = "Weekly Tickets*:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.MidnightBlue
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(17, 138)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(108, 13)
        Me.Label14.TabIndex = 17
        Me.Label14.Text = "Outbound Suburban:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.MidnightBlue
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(17, 120)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(100, 13)
        Me.Label13.TabIndex = 16
        Me.Label13.Text = "Inbound Suburban:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.MidnightBlue
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(17, 102)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(114, 13)
        Me.Label12.TabIndex = 15
        Me.Label12.Text = "Outbound Gold Coast:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.MidnightBlue
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(17, 84)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(106, 13)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "Inbound Gold Coast:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.MidnightBlue
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(17, 66)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(82, 13)
        Me.Label10.TabIndex = 13
        Me.Label10.Text = "Outbound CBD:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.White
        Me.Label8.Location = New System.Drawing.Point(257, 164)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(123, 13)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Costs / Adjustments"
        '
        'labGCPTitle
        '
        Me.labGCPTitle.AutoSize = True
        Me.labGCPTitle.BackColor = System.Drawing.Color.MidnightBlue
        Me.labGCPTitle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGCPTitle.ForeColor = System.Drawing.Color.White
        Me.labGCPTitle.Location = New System.Drawing.Point(17, 271)
        Me.labGCPTitle.Name = "labGCPTitle"
        Me.labGCPTitle.Size = New System.Drawing.Size(121, 13)
        Me.labGCPTitle.TabIndex = 10
        Me.labGCPTitle.Text = "Gold Coast Premium"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(257, 24)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(76, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Offline Sales"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.MidnightBlue
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(17, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(86, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Walk Up Sales"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.MidnightBlue
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(17, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(74, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Inbound CBD:"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Maroon
        Me.Label3.Location = New System.Drawing.Point(486, 12)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(296, 330)
        Me.Label3.TabIndex = 6
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Label2.Location = New System.Drawing.Point(247, 12)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(233, 330)
        Me.Label2.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.MidnightBlue
        Me.Label1.Location = New System.Drawing.Point(8, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(233, 330)
        Me.Label1.TabIndex = 0
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.labWalkupTouristDifference)
        Me.TabPage7.Controls.Add(Me.labWalkupTouristTarget)
        Me.TabPage7.Controls.Add(Me.labWalkupTouristActual)
        Me.TabPage7.Controls.Add(Me.Label82)
        Me.TabPage7.Controls.Add(Me.labTouristPercentage)
        Me.TabPage7.Controls.Add(Me.labTouristDifference)
        Me.TabPage7.Controls.Add(Me.labTouristTarget)
        Me.TabPage7.Controls.Add(Me.labTouristActual)
        Me.TabPage7.Controls.Add(Me.Label84)
        Me.TabPage7.Controls.Add(Me.labWalkupWeeklyDifference)
        Me.TabPage7.Controls.Add(Me.labWalkupWeeklyTarget)
        Me.TabPage7.Controls.Add(Me.labWalkupWeeklyActual)
        Me.TabPage7.Controls.Add(Me.Label79)
        Me.TabPage7.Controls.Add(Me.labWeeklyPercentage)
        Me.TabPage7.Controls.Add(Me.labWeeklyDifference)
        Me.TabPage7.Controls.Add(Me.labWeeklyTarget)
        Me.TabPage7.Controls.Add(Me.labWeeklyActual)
        Me.TabPage7.Controls.Add(Me.Label80)
        Me.TabPage7.Controls.Add(Me.Label111)
        Me.TabPage7.Controls.Add(Me.labOfflineDifferenceTotal)
        Me.TabPage7.Controls.Add(Me.labOfflineJalnoniaConnectDifference)
        Me.TabPage7.Controls.Add(Me.labOfflineTransfersDifference)
        Me.TabPage7.Controls.Add(Me.labOfflineSuburbanDifference)
        Me.TabPage7.Controls.Add(Me.labOfflineGoldCoastDifference)
        Me.TabPage7.Controls.Add(Me.labOfflineCBDDifference)
        Me.TabPage7.Controls.Add(Me.labOfflineTargetTotal)
        Me.TabPage7.Controls.Add(Me.labOfflineJalnoniaConnectTarget)
        Me.TabPage7.Controls.Add(Me.labOfflineTransfersTarget)
        Me.TabPage7.Controls.Add(Me.labOfflineSuburbanTarget)
        Me.TabPage7.Controls.Add(Me.labOfflineGoldCoastTarget)
        Me.TabPage7.Controls.Add(Me.labOfflineCBDTarget)
        Me.TabPage7.Controls.Add(Me.labOfflineActualTotal)
        Me.TabPage7.Controls.Add(Me.labOfflineJalnoniaConnectActual)
        Me.TabPage7.Controls.Add(Me.labOfflineTransfersActual)
        Me.TabPage7.Controls.Add(Me.labOfflineSuburbanActual)
        Me.TabPage7.Controls.Add(Me.labOfflineGoldCoastActual)
        Me.TabPage7.Controls.Add(Me.labOfflineCBDActual)
        Me.TabPage7.Controls.Add(Me.labWalkupDifferenceTotal)
        Me.TabPage7.Controls.Add(Me.labWalkupJalnoniaConnectDifference)
        Me.TabPage7.Controls.Add(Me.labWalkupTransfersDifference)
        Me.TabPage7.Controls.Add(Me.labWalkupSuburbanDifference)
        Me.TabPage7.Controls.Add(Me.labWalkupGoldCoastDifference)
        Me.TabPage7.Controls.Add(Me.labWalkupCBDDifference)
        Me.TabPage7.Controls.Add(Me.labWalkupTargetTotal)
        Me.TabPage7.Controls.Add(Me.labWalkupJalnoniaConnectTarget)
        Me.TabPage7.Controls.Add(Me.labWalkupTransfersTarget)
        Me.TabPage7.Controls.Add(Me.labWalkupSuburbanTarget)
        Me.TabPage7.Controls.Add(Me.labWalkupGoldCoastTarget)
        Me.TabPage7.Controls.Add(Me.labWalkupCBDTarget)
        Me.TabPage7.Controls.Add(Me.labWalkupActualTotal)
        Me.TabPage7.Controls.Add(Me.labWalkupJalnoniaConnectActual)
        Me.TabPage7.Controls.Add(Me.labWalkupTransfersActual)
        Me.TabPage7.Controls.Add(Me.labWalkupSuburbanActual)
        Me.TabPage7.Controls.Add(Me.labWalkupGoldCoastActual)
        Me.TabPage7.Controls.Add(Me.labWalkupCBDActual)
        Me.TabPage7.Controls.Add(Me.Label68)
        Me.TabPage7.Controls.Add(Me.Label44)
        Me.TabPage7.Controls.Add(Me.Label69)
        Me.TabPage7.Controls.Add(Me.Label70)
        Me.TabPage7.Controls.Add(Me.Label71)
        Me.TabPage7.Controls.Add(Me.Label72)
        Me.TabPage7.Controls.Add(Me.Label73)
        Me.TabPage7.Controls.Add(Me.Label74)
        Me.TabPage7.Controls.Add(Me.Label67)
        Me.TabPage7.Controls.Add(Me.Label66)
        Me.TabPage7.Controls.Add(Me.Label65)
        Me.TabPage7.Controls.Add(Me.Label64)
        Me.TabPage7.Controls.Add(Me.Label63)
        Me.TabPage7.Controls.Add(Me.Label62)
        Me.TabPage7.Controls.Add(Me.labDailyAverage5)
        Me.TabPage7.Controls.Add(Me.labAvgYear5)
        Me.TabPage7.Controls.Add(Me.labDailyAverage4)
        Me.TabPage7.Controls.Add(Me.labAvgYear4)
        Me.TabPage7.Controls.Add(Me.labDailyAverage3)
        Me.TabPage7.Controls.Add(Me.labAvgYear3)
        Me.TabPage7.Controls.Add(Me.labDailyAverage2)
        Me.TabPage7.Controls.Add(Me.labAvgYear2)
        Me.TabPage7.Controls.Add(Me.labDailyAverage1)
        Me.TabPage7.Controls.Add(Me.labAvgYear1)
        Me.TabPage7.Controls.Add(Me.labGrowth5)
        Me.TabPage7.Controls.Add(Me.labRevenue5)
        Me.TabPage7.Controls.Add(Me.labYear5)
        Me.TabPage7.Controls.Add(Me.labGrowth4)
        Me.TabPage7.Controls.Add(Me.labRevenue4)
        Me.TabPage7.Controls.Add(Me.labYear4)
        Me.TabPage7.Controls.Add(Me.labGrowth3)
        Me.TabPage7.Controls.Add(Me.labRevenue3)
        Me.TabPage7.Controls.Add(Me.labYear3)
        Me.TabPage7.Controls.Add(Me.labGrowth2)
        Me.TabPage7.Controls.Add(Me.labRevenue2)
        Me.TabPage7.Controls.Add(Me.labYear2)
        Me.TabPage7.Controls.Add(Me.labGrowth1)
        Me.TabPage7.Controls.Add(Me.labRevenue1)
        Me.TabPage7.Controls.Add(Me.labYear1)
        Me.TabPage7.Controls.Add(Me.Label61)
        Me.TabPage7.Controls.Add(Me.Label60)
        Me.TabPage7.Controls.Add(Me.Label59)
        Me.TabPage7.Controls.Add(Me.Label58)
        Me.TabPage7.Controls.Add(Me.Label57)
        Me.TabPage7.Controls.Add(Me.labTotalPercentage)
        Me.TabPage7.Controls.Add(Me.labTotalDifference)
        Me.TabPage7.Controls.Add(Me.labTotalTarget)
        Me.TabPage7.Controls.Add(Me.labTotalActual)
        Me.TabPage7.Controls.Add(Me.labJalnoniaConnectPercentage)
        Me.TabPage7.Controls.Add(Me.labTransfersPercentage)
        Me.TabPage7.Controls.Add(Me.labSuburbanPercentage)
        Me.TabPage7.Controls.Add(Me.labGoldCoastPercentage)
        Me.TabPage7.Controls.Add(Me.labCBDPercentage)
        Me.TabPage7.Controls.Add(Me.labJalnoniaConnectDifference)
        Me.TabPage7.Controls.Add(Me.labTransfersDifference)
        Me.TabPage7.Controls.Add(Me.labSuburbanDifference)
        Me.TabPage7.Controls.Add(Me.labGoldCoastDifference)
        Me.TabPage7.Controls.Add(Me.labCBDDifference)
        Me.TabPage7.Controls.Add(Me.labJalnoniaConnectTarget)
        Me.TabPage7.Controls.Add(Me.labTransfersTarget)
        Me.TabPage7.Controls.Add(Me.labSuburbanTarget)
        Me.TabPage7.Controls.Add(Me.labGoldCoastTarget)
        Me.TabPage7.Controls.Add(Me.labCBDTarget)
        Me.TabPage7.Controls.Add(Me.labJalnoniaConnectActual)
        Me.TabPage7.Controls.Add(Me.labTransfersActual)
        Me.TabPage7.Controls.Add(Me.labSuburbanActual)
        Me.TabPage7.Controls.Add(Me.labGoldCoastActual)
        Me.TabPage7.Controls.Add(Me.labCBDActual)
        Me.TabPage7.Controls.Add(Me.Label56)
        Me.TabPage7.Controls.Add(Me.Label55)
        Me.TabPage7.Controls.Add(Me.Label54)
        Me.TabPage7.Controls.Add(Me.Label53)
        Me.TabPage7.Controls.Add(Me.Label52)
        Me.TabPage7.Controls.Add(Me.Label51)
        Me.TabPage7.Controls.Add(Me.Label50)
        Me.TabPage7.Controls.Add(Me.Label49)
        Me.TabPage7.Controls.Add(Me.Label48)
        Me.TabPage7.Controls.Add(Me.Label47)
        Me.TabPage7.Controls.Add(Me.Label42)
        Me.TabPage7.Controls.Add(Me.Label46)
        Me.TabPage7.Controls.Add(Me.Label41)
        Me.TabPage7.Controls.Add(Me.Label39)
        Me.TabPage7.Controls.Add(Me.Label35)
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(788, 369)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "Targets"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'labWalkupTouristDifference
        '
        Me.labWalkupTouristDifference.AutoSize = True
        Me.labWalkupTouristDifference.BackColor = System.Drawing.Color.LightGreen
        Me.labWalkupTouristDifference.ForeColor = System.Drawing.Color.Black
        Me.labWalkupTouristDifference.Location = New System.Drawing.Point(276, 321)
        Me.labWalkupTouristDifference.Name = "labWalkupTouristDifference"
        Me.labWalkupTouristDifference.Size = New System.Drawing.Size(13, 13)
        Me.labWalkupTouristDifference.TabIndex = 148
        Me.labWalkupTouristDifference.Text = "0"
        '
        'labWalkupTouristTarget
        '
        Me.labWalkupTouristTarget.AutoSize = True
        Me.labWalkupTouristTarget.BackColor = System.Drawing.Color.LightGreen
        Me.labWalkupTouristTarget.ForeColor = System.Drawing.Color.Black
        Me.labWalkupTouristTarget.Location = New System.Drawing.Point(203, 321)
        Me.labWalkupTouristTarget.Name = "labWalkupTouristTarget"
        Me.labWalkupTouristTarget.Size = New System.Drawing.Size(13, 13)
        Me.labWalkupTouristTarget.TabIndex = 147
        Me.labWalkupTouristTarget.Text = "0"
        '
        'labWalkupTouristActual
        '
        Me.labWalkupTouristActual.AutoSize = True
        Me.labWalkupTouristActual.BackColor = System.Drawing.Color.LightGreen
        Me.labWalkupTouristActual.ForeColor = System.Drawing.Color.Black
        Me.labWalkupTouristActual.Location = New System.Drawing.Point(130, 321)
        Me.labWalkupTouristActual.Name = "labWalkupTouristActual"
        Me.labWalkupTouristActual.Size = New System.Drawing.Size(13, 13)
        Me.labWalkupTouristActual.TabIndex = 146
        Me.labWalkupTouristActual.Text = "0"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.BackColor = System.Drawing.Color.LightGreen
        Me.Label82.ForeColor = System.Drawing.Color.Black
        Me.Label82.Location = New System.Drawing.Point(20, 321)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(70, 13)
        Me.Label82.TabIndex = 145
        Me.Label82.Text = "Tourist Card:"
        '
        'labTouristPercentage
        '
        Me.labTouristPercentage.AutoSize = True
        Me.labTouristPercentage.BackColor = System.Drawing.Color.BurlyWood
        Me.labTouristPercentage.ForeColor = System.Drawing.Color.Black
        Me.labTouristPercentage.Location = New System.Drawing.Point(449, 146)
        Me.labTouristPercentage.Name = "labTouristPercentage"
        Me.labTouristPercentage.Size = New System.Drawing.Size(27, 13)
        Me.labTouristPercentage.TabIndex = 144
        Me.labTouristPercentage.Text = "0 %"
        '
        'labTouristDifference
        '
        Me.labTouristDifference.AutoSize = True
        Me.labTouristDifference.BackColor = System.Drawing.Color.BurlyWood
        Me.labTouristDifference.ForeColor = System.Drawing.Color.Black
        Me.labTouristDifference.Location = New System.Drawing.Point(363, 146)
        Me.labTouristDifference.Name = "labTouristDifference"
        Me.labTouristDifference.Size = New System.Drawing.Size(13, 13)
        Me.labTouristDifference.TabIndex = 143
        Me.labTouristDifference.Text = "0"
        '
        'labTouristTarget
        '
        Me.labTouristTarget.AutoSize = True
        Me.labTouristTarget.BackColor = System.Drawing.Color.BurlyWood
        Me.labTouristTarget.ForeColor = System.Drawing.Color.Black
        Me.labTouristTarget.Location = New System.Drawing.Point(266, 146)
        Me.labTouristTarget.Name = "labTouristTarget"
        Me.labTouristTarget.Size = New System.Drawing.Size(13, 13)
        Me.labTouristTarget.TabIndex = 142
        Me.labTouristTarget.Text = "0"
        '
        'labTouristActual
        '
        Me.labTouristActual.AutoSize = True
        Me.labTouristActual.BackColor = System.Drawing.Color.BurlyWood
        Me.labTouristActual.ForeColor = System.Drawing.Color.Black
        Me.labTouristActual.Location = New System.Drawing.Point(168, 146)
        Me.labTouristActual.Name = "labTouristActual"
        Me.labTouristActual.Size = New System.Drawing.Size(13, 13)
        Me.labTouristActual.TabIndex = 141
        Me.labTouristActual.Text = "0"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.BackColor = System.Drawing.Color.BurlyWood
        Me.Label84.ForeColor = System.Drawing.Color.Black
        Me.Label84.Location = New System.Drawing.Point(19, 146)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(70, 13)
        Me.Label84.TabIndex = 140
        Me.Label84.Text = "Tourist Card:"
        '
        'labWalkupWeeklyDifference
        '
        Me.labWalkupWeeklyDifference.AutoSize = True
        Me.labWalkupWeeklyDifference.BackColor = System.Drawing.Color.LightGreen
        Me.labWalkupWeeklyDifference.ForeColor = System.Drawing.Color.Black
        Me.labWalkupWeeklyDifference.Location = New System.Drawing.Point(276, 304)
        Me.labWalkupWeeklyDifference.Name = "labWalkupWeeklyDifference"
        Me.labWalkupWeeklyDifference.Size = New System.Drawing.Size(13, 13)
        Me.labWalkupWeeklyDifference.TabIndex = 139
        Me.labWalkupWeeklyDifference.Text = "0"
        '
        'labWalkupWeeklyTarget
        '
        Me.labWalkupWeeklyTarget.AutoSize = True
        Me.labWalkupWeeklyTarget.BackColor = System.Drawing.Color.LightGreen
        Me.labWalkupWeeklyTarget.ForeColor = System.Drawing.Color.Black
        Me.labWalkupWeeklyTarget.Location = New System.Drawing.Point(203, 304)
        Me.labWalkupWeeklyTarget.Name = "labWalkupWeeklyTarget"
        Me.labWalkupWeeklyTarget.Size = New System.Drawing.Size(13, 13)
        Me.labWalkupWeeklyTarget.TabIndex = 138
        Me.labWalkupWeeklyTarget.Text = "0"
        '
        'labWalkupWeeklyActual
        '
        Me.labWalkupWeeklyActual.AutoSize = True
        Me.labWalkupWeeklyActual.BackColor = System.Drawing.Color.LightGreen
        Me.labWalkupWeeklyActual.ForeColor = System.Drawing.Color.Black
        Me.labWalkupWeeklyActual.Location = New System.Drawing.Point(130, 304)
        Me.labWalkupWeeklyActual.Name = "labWalkupWeeklyActual"
        Me.labWalkupWeeklyActual.Size = New System.Drawing.Size(13, 13)
        Me.labWalkupWeeklyActual.TabIndex = 137
        Me.labWalkupWeeklyActual.Text = "0"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.BackColor = System.Drawing.Color.LightGreen
        Me.Label79.ForeColor = System.Drawing.Color.Black
        Me.Label79.Location = New System.Drawing.Point(20, 304)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(53, 13)
        Me.Label79.TabIndex = 136
        Me.Label79.Text = "Weeklies:"
        '
        'labWeeklyPercentage
        '
        Me.labWeeklyPercentage.AutoSize = True
        Me.labWeeklyPercentage.BackColor = System.Drawing.Color.BurlyWood
        Me.labWeeklyPercentage.ForeColor = System.Drawing.Color.Black
        Me.labWeeklyPercentage.Location = New System.Drawing.Point(449, 129)
        Me.labWeeklyPercentage.Name = "labWeeklyPercentage"
        Me.labWeeklyPercentage.Size = New System.Drawing.Size(27, 13)
        Me.labWeeklyPercentage.TabIndex = 135
        Me.labWeeklyPercentage.Text = "0 %"
        '
        'labWeeklyDifference
        '
        Me.labWeeklyDifference.AutoSize = True
        Me.labWeeklyDifference.BackColor = System.Drawing.Color.BurlyWood
        Me.labWeeklyDifference.ForeColor = System.Drawing.Color.Black
        Me.labWeeklyDifference.Location = New System.Drawing.Point(363, 129)
        Me.labWeeklyDifference.Name = "labWeeklyDifference"
        Me.labWeeklyDifference.Size = New System.Drawing.Size(13, 13)
        Me.labWeeklyDifference.TabIndex = 134
        Me.labWeeklyDifference.Text = "0"
        '
        'labWeeklyTarget
        '
        Me.labWeeklyTarget.AutoSize = True
        Me.labWeeklyTarget.BackColor = System.Drawing.Color.BurlyWood
        Me.labWeeklyTarget.ForeColor = System.Drawing.Color.Black
        Me.labWeeklyTarget.Location = New System.Drawing.Point(266, 129)
        Me.labWeeklyTarget.Name = "labWeeklyTarget"
        Me.labWeeklyTarget.Size = New System.Drawing.Size(13, 13)
        Me.labWeeklyTarget.TabIndex = 133
        Me.labWeeklyTarget.Text = "0"
        '
        'labWeeklyActual
        '
        Me.labWeeklyActual.AutoSize = True
        Me.labWeeklyActual.BackColor = System.Drawing.Color.BurlyWood
        Me.labWeeklyActual.ForeColor = System.Drawing.Color.Black
        Me.labWeeklyActual.Location = New System.Drawing.Point(168, 129)
        Me.labWeeklyActual.Name = "labWeeklyActual"
        Me.labWeeklyActual.Size = New System.Drawing.Size(13, 13)
        Me.labWeeklyActual.TabIndex = 132
        Me.labWeeklyActual.Text = "0"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.BackColor = System.Drawing.Color.BurlyWood
        Me.Label80.ForeColor = System.Drawing.Color.Black
        Me.Label80.Location = New System.Drawing.Point(19, 129)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(53, 13)
        Me.Label80.TabIndex = 131
        Me.Label80.Text = "Weeklies:"
        '
        'Label111
        '
        Me.Label111.Location = New System.Drawing.Point(115, 189)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(3, 169)
        Me.Label111.TabIndex = 130
        '
        'labOfflineDifferenceTotal
        '
        Me.labOfflineDifferenceTotal.AutoSize = True
        Me.labOfflineDifferenceTotal.BackColor = System.Drawing.Color.LightGreen
        Me.labOfflineDifferenceTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labOfflineDifferenceTotal.ForeColor = System.Drawing.Color.Navy
        Me.labOfflineDifferenceTotal.Location = New System.Drawing.Point(495, 339)
        Me.labOfflineDifferenceTotal.Name = "labOfflineDifferenceTotal"
        Me.labOfflineDifferenceTotal.Size = New System.Drawing.Size(14, 13)
        Me.labOfflineDifferenceTotal.TabIndex = 129
        Me.labOfflineDifferenceTotal.Text = "0"
        '
        'labOfflineJalnoniaConnectDifference
        '
        Me.labOfflineJalnoniaConnectDifference.AutoSize = True
        Me.labOfflineJalnoniaConnectDifference.BackColor = System.Drawing.Color.LightGreen
        Me.labOfflineJalnoniaConnectDifference.ForeColor = System.Drawing.Color.Black
        Me.labOfflineJalnoniaConnectDifference.Location = New System.Drawing.Point(495, 287)
        Me.labOfflineJalnoniaConnectDifference.Name = "labOfflineJalnoniaConnectDifference"
        Me.labOfflineJalnoniaConnectDifference.Size = New System.Drawing.Size(13, 13)
        Me.labOfflineJalnoniaConnectDifference.TabIndex = 128
        Me.labOfflineJalnoniaConnectDifference.Text = "0"
        '
        'labOfflineTransfersDifference
        '
        Me.labOfflineTransfersDifference.AutoSize = True
        Me.labOfflineTransfersDifference.BackColor = System.Drawing.Color.LightGreen
        Me.labOfflineTransfersDifference.ForeColor = System.Drawing.Color.Black
        Me.labOfflineTransfersDifference.Location = New System.Drawing.Point(495, 270)
        Me.labOfflineTransfersDifference.Name = "labOfflineTransfersDifference"
        Me.labOfflineTransfersDifference.Size = New System.Drawing.Size(13, 13)
        Me.labOfflineTransfersDifference.TabIndex = 127
        Me.labOfflineTransfersDifference.Text = "0"
        '
        'labOfflineSuburbanDifference
        '
        Me.labOfflineSuburbanDifference.AutoSize = True
        Me.labOfflineSuburbanDifference.BackColor = System.Drawing.Color.LightGreen
        Me.labOfflineSuburbanDifference.ForeColor = System.Drawing.Color.Black
        Me.labOfflineSuburbanDifference.Location = New System.Drawing.Point(495, 253)
        Me.labOfflineSuburbanDifference.Name = "labOfflineSuburbanDifference"
        Me.labOfflineSuburbanDifference.Size = New System.Drawing.Size(13, 13)
        Me.labOfflineSuburbanDifference.TabIndex = 126
        Me.labOfflineSuburbanDifference.Text = "0"
        '
        'labOfflineGoldCoastDifference
        '
        Me.labOfflineGoldCoastDifference.AutoSize = True
        Me.labOfflineGoldCoastDifference.BackColor = System.Drawing.Color.LightGreen
        Me.labOfflineGoldCoastDifference.ForeColor = System.Drawing.Color.Black
        Me.labOfflineGoldCoastDifference.Location = New System.Drawing.Point(495, 236)
        Me.labOfflineGoldCoastDifference.Name = "labOfflineGoldCoastDifference"
        Me.labOfflineGoldCoastDifference.Size = New System.Drawing.Size(13, 13)
        Me.labOfflineGoldCoastDifference.TabIndex = 125
        Me.labOfflineGoldCoastDifference.Text = "0"
        '
        'labOfflineCBDDifference
        '
        Me.labOfflineCBDDifference.AutoSize = True
        Me.labOfflineCBDDifference.BackColor = System.Drawing.Color.LightGreen
        Me.labOfflineCBDDifference.ForeColor = System.Drawing.Color.Black
        Me.labOfflineCBDDifference.Location = New System.Drawing.Point(495, 219)
        Me.labOfflineCBDDifference.Name = "labOfflineCBDDifference"
        Me.labOfflineCBDDifference.Size = New System.Drawing.Size(13, 13)
        Me.labOfflineCBDDifference.TabIndex = 124
        Me.labOfflineCBDDifference.Text = "0"
        '
        'labOfflineTargetTotal
        '
        Me.labOfflineTargetTotal.AutoSize = True
        Me.labOfflineTargetTotal.BackColor = System.Drawing.Color.LightGreen
        Me.labOfflineTargetTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labOfflineTargetTotal.ForeColor = System.Drawing.Color.Navy
        Me.labOfflineTargetTotal.Location = New System.Drawing.Point(422, 339)
        Me.labOfflineTargetTotal.Name = "labOfflineTargetTotal"
        Me.labOfflineTargetTotal.Size = New System.Drawing.Size(14, 13)
        Me.labOfflineTargetTotal.TabIndex = 123
        Me.labOfflineTargetTotal.Text = "0"
        '
        'labOfflineJalnoniaConnectTarget
        '
        Me.labOfflineJalnoniaConnectTarget.AutoSize = True
        Me.labOfflineJalnoniaConnectTarget.BackColor = System.Drawing.Color.LightGreen
        Me.labOfflineJalnoniaConnectTarget.ForeColor = System.Drawing.Color.Black
        Me.labOfflineJalnoniaConnectTarget.Location = New System.Drawing.Point(422, 287)
        Me.labOfflineJalnoniaConnectTarget.Name = "labOfflineJalnoniaConnectTarget"
        Me.labOfflineJalnoniaConnectTarget.Size = New System.Drawing.Size(13, 13)
        Me.labOfflineJalnoniaConnectTarget.TabIndex = 122
        Me.labOfflineJalnoniaConnectTarget.Text = "0"
        '
        'labOfflineTransfersTarget
        '
        Me.labOfflineTransfersTarget.AutoSize = True
        Me.labOfflineTransfersTarget.BackColor = System.Drawing.Color.LightGreen
        Me.labOfflineTransfersTarget.ForeColor = System.Drawing.Color.Black
        Me.labOfflineTransfersTarget.Location = New System.Drawing.Point(422, 270)
        Me.labOfflineTransfersTarget.Name = "labOfflineTransfersTarget"
        Me.labOfflineTransfersTarget.Size = New System.Drawing.Size(13, 13)
        Me.labOfflineTransfersTarget.TabIndex = 121
        Me.labOfflineTransfersTarget.Text = "0"
        '
        'labOfflineSuburbanTarget
        '
        Me.labOfflineSuburbanTarget.AutoSize = True
        Me.labOfflineSuburbanTarget.BackColor = System.Drawing.Color.LightGreen
        Me.labOfflineSuburbanTarget.ForeColor = System.Drawing.Color.Black
        Me.labOfflineSuburbanTarget.Location = New System.Drawing.Point(422, 253)
        Me.labOfflineSuburbanTarget.Name = "labOfflineSuburbanTarget"
        Me.labOfflineSuburbanTarget.Size = New System.Drawing.Size(13, 13)
        Me.labOfflineSuburbanTarget.TabIndex = 120
        Me.labOfflineSuburbanTarget.Text = "0"
        '
        'labOfflineGoldCoastTarget
        '
        Me.labOfflineGoldCoastTarget.AutoSize = True
        Me.labOfflineGoldCoastTarget.BackColor = System.Drawing.Color.LightGreen
        Me.labOfflineGoldCoastTarget.ForeColor = System.Drawing.Color.Black
        Me.labOfflineGoldCoastTarget.Location = New System.Drawing.Point(422, 236)
        Me.labOfflineGoldCoastTarget.Name = "labOfflineGoldCoastTarget"
        Me.labOfflineGoldCoastTarget.Size = New System.Drawing.Size(13, 13)
        Me.labOfflineGoldCoastTarget.TabIndex = 119
        Me.labOfflineGoldCoastTarget.Text = "0"
        '
        'labOfflineCBDTarget
        '
        Me.labOfflineCBDTarget.AutoSize = True
        Me.labOfflineCBDTarget.BackColor = System.Drawing.Color.LightGreen
        Me.labOfflineCBDTarget.ForeColor = System.Drawing.Color.Black
        Me.labOfflineCBDTarget.Location = New System.Drawing.Point(422, 219)
        Me.labOfflineCBDTarget.Name = "labOfflineCBDTarget"
        Me.labOfflineCBDTarget.Size = New System.Drawing.Size(13, 13)
        Me.labOfflineCBDTarget.TabIndex = 118
        Me.labOfflineCBDTarget.Text = "0"
        '
        'labOfflineActualTotal
        '
        Me.labOfflineActualTotal.AutoSize = True
        Me.labOfflineActualTotal.BackColor = System.Drawing.Color.LightGreen
        Me.labOfflineActualTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labOfflineActualTotal.ForeColor = System.Drawing.Color.Navy
        Me.labOfflineActualTotal.Location = New System.Drawing.Point(349, 339)
        Me.labOfflineActualTotal.Name = "labOfflineActualTotal"
        Me.labOfflineActualTotal.Size = New System.Drawing.Size(14, 13)
        Me.labOfflineActualTotal.TabIndex = 117
        Me.labOfflineActualTotal.Text = "0"
        '
        'labOfflineJalnoniaConnectActual
        '
        Me.labOfflineJalnoniaConnectActual.AutoSize = True
        Me.labOfflineJalnoniaConnectActual.BackColor = System.Drawing.Color.LightGreen
        Me.labOfflineJalnoniaConnectActual.ForeColor = System.Drawing.Color.Black
        Me.labOfflineJalnoniaConnectActual.Location = New System.Drawing.Point(349, 287)
        Me.labOfflineJalnoniaConnectActual.Name = "labOfflineJalnoniaConnectActual"
        Me.labOfflineJalnoniaConnectActual.Size = New System.Drawing.Size(13, 13)
        Me.labOfflineJalnoniaConnectActual.TabIndex = 116
        Me.labOfflineJalnoniaConnectActual.Text = "0"
        '
        'labOfflineTransfersActual
        '
        Me.labOfflineTransfersActual.AutoSize = True
        Me.labOfflineTransfersActual.BackColor = System.Drawing.Color.LightGreen
        Me.labOfflineTransfersActual.ForeColor = System.Drawing.Color.Black
        Me.labOfflineTransfersActual.Location = New System.Drawing.Point(349, 270)
        Me.labOfflineTransfersActual.Name = "labOfflineTransfersActual"
        Me.labOfflineTransfersActual.Size = New System.Drawing.Size(13, 13)
        Me.labOfflineTransfersActual.TabIndex = 115
        Me.labOfflineTransfersActual.Text = "0"
        '
        'labOfflineSuburbanActual
        '
        Me.labOfflineSuburbanActual.AutoSize = True
        Me.labOfflineSuburbanActual.BackColor = System.Drawing.Color.LightGreen
        Me.labOfflineSuburbanActual.ForeColor = System.Drawing.Color.Black
        Me.labOfflineSuburbanActual.Location = New System.Drawing.Point(349, 253)
        Me.labOfflineSuburbanActual.Name = "labOfflineSuburbanActual"
        Me.labOfflineSuburbanActual.Size = New System.Drawing.Size(13, 13)
        Me.labOfflineSuburbanActual.TabIndex = 114
        Me.labOfflineSuburbanActual.Text = "0"
        '
        'labOfflineGoldCoastActual
        '
        Me.labOfflineGoldCoastActual.AutoSize = True
        Me.labOfflineGoldCoastActual.BackColor = System.Drawing.Color.LightGreen
        Me.labOfflineGoldCoastActual.ForeColor = System.Drawing.Color.Black
        Me.labOfflineGoldCoastActual.Location = New System.Drawing.Point(349, 236)
        Me.labOfflineGoldCoastActual.Name = "labOfflineGoldCoastActual"
        Me.labOfflineGoldCoastActual.Size = New System.Drawing.Size(13, 13)
        Me.labOfflineGoldCoastActual.TabIndex = 113
        Me.labOfflineGoldCoastActual.Text = "0"
        '
        'labOfflineCBDActual
        '
        Me.labOfflineCBDActual.AutoSize = True
        Me.labOfflineCBDActual.BackColor = System.Drawing.Color.LightGreen
        Me.labOfflineCBDActual.ForeColor = System.Drawing.Color.Black
        Me.labOfflineCBDActual.Location = New System.Drawing.Point(349, 219)
        Me.labOfflineCBDActual.Name = "labOfflineCBDActual"
        Me.labOfflineCBDActual.Size = New System.Drawing.Size(13, 13)
        Me.labOfflineCBDActual.TabIndex = 112
        Me.labOfflineCBDActual.Text = "0"
        '
        'labWalkupDifferenceTotal
        '
        Me.labWalkupDifferenceTotal.AutoSize = True
        Me.labWalkupDifferenceTotal.BackColor = System.Drawing.Color.LightGreen
        Me.labWalkupDifferenceTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWalkupDifferenceTotal.ForeColor = System.Drawing.Color.Navy
        Me.labWalkupDifferenceTotal.Location = New System.Drawing.Point(276, 339)
        Me.labWalkupDifferenceTotal.Name = "labWalkupDifferenceTotal"
        Me.labWalkupDifferenceTotal.Size = New System.Drawing.Size(14, 13)
        Me.labWalkupDifferenceTotal.TabIndex = 111
        Me.labWalkupDifferenceTotal.Text = "0"
        '
        'labWalkupJalnoniaConnectDifference
        '
        Me.labWalkupJalnoniaConnectDifference.AutoSize = True
        Me.labWalkupJalnoniaConnectDifference.BackColor = System.Drawing.Color.LightGreen
        Me.labWalkupJalnoniaConnectDifference.ForeColor = System.Drawing.Color.Black
        Me.labWalkupJalnoniaConnectDifference.Location = New System.Drawing.Point(276, 287)
        Me.labWalkupJalnoniaConnectDifference.Name = "labWalkupJalnoniaConnectDifference"
        Me.labWalkupJalnoniaConnectDifference.Size = New System.Drawing.Size(13, 13)
        Me.labWalkupJalnoniaConnectDifference.TabIndex = 110
        Me.labWalkupJalnoniaConnectDifference.Text = "0"
        '
        'labWalkupTransfersDifference
        '
        Me.labWalkupTransfersDifference.AutoSize = True
        Me.labWalkupTransfersDifference.BackColor = System.Drawing.Color.LightGreen
        Me.labWalkupTransfersDifference.ForeColor = System.Drawing.Color.Black
        Me.labWalkupTransfersDifference.Location = New System.Drawing.Point(276, 270)
        Me.labWalkupTransfersDifference.Name = "labWalkupTransfersDifference"
        Me.labWalkupTransfersDifference.Size = New System.Drawing.Size(13, 13)
        Me.labWalkupTransfersDifference.TabIndex = 109
        Me.labWalkupTransfersDifference.Text = "0"
        '
        'labWalkupSuburbanDifference
        '
        Me.labWalkupSuburbanDifference.AutoSize = True
        Me.labWalkupSuburbanDifference.BackColor = System.Drawing.Color.LightGreen
        Me.labWalkupSuburbanDifference.ForeColor = System.Drawing.Color.Black
        Me.labWalkupSuburbanDifference.Location = New System.Drawing.Point(276, 253)
        Me.labWalkupSuburbanDifference.Name = "labWalkupSuburbanDifference"
        Me.labWalkupSuburbanDifference.Size = New System.Drawing.Size(13, 13)
        Me.labWalkupSuburbanDifference.TabIndex = 108
        Me.labWalkupSuburbanDifference.Text = "0"
        '
        'labWalkupGoldCoastDifference
        '
        Me.labWalkupGoldCoastDifference.AutoSize = True
        Me.labWalkupGoldCoastDifference.BackColor = System.Drawing.Color.LightGreen
        Me.labWalkupGoldCoastDifference.ForeColor = System.Drawing.Color.Black
        Me.labWalkupGoldCoastDifference.Location = New System.Drawing.Point(276, 236)
        Me.labWalkupGoldCoastDifference.Name = "labWalkupGoldCoastDifference"
        Me.labWalkupGoldCoastDifference.Size = New System.Drawing.Size(13, 13)
        Me.labWalkupGoldCoastDifference.TabIndex = 107
        Me.labWalkupGoldCoastDifference.Text = "0"
        '
        'labWalkupCBDDifference
        '
        Me.labWalkupCBDDifference.AutoSize = True
        Me.labWalkupCBDDifference.BackColor = System.Drawing.Color.LightGreen
        Me.labWalkupCBDDifference.ForeColor = System.Drawing.Color.Black
        Me.labWalkupCBDDifference.Location = New System.Drawing.Point(276, 219)
        Me.labWalkupCBDDifference.Name = "labWalkupCBDDifference"
        Me.labWalkupCBDDifference.Size = New System.Drawing.Size(13, 13)
        Me.labWalkupCBDDifference.TabIndex = 106
        Me.labWalkupCBDDifference.Text = "0"
        '
        'labWalkupTargetTotal
        '
        Me.labWalkupTargetTotal.AutoSize = True
        Me.labWalkupTargetTotal.BackColor = System.Drawing.Color.LightGreen
        Me.labWalkupTargetTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWalkupTargetTotal.ForeColor = System.Drawing.Color.Navy
        Me.labWalkupTargetTotal.Location = New System.Drawing.Point(203, 339)
        Me.labWalkupTargetTotal.Name = "labWalkupTargetTotal"
        Me.labWalkupTargetTotal.Size = New System.Drawing.Size(14, 13)
        Me.labWalkupTargetTotal.TabIndex = 105
        Me.labWalkupTargetTotal.Text = "0"
        '
        'labWalkupJalnoniaConnectTarget
        '
        Me.labWalkupJalnoniaConnectTarget.AutoSize = True
        Me.labWalkupJalnoniaConnectTarget.BackColor = System.Drawing.Color.LightGreen
        Me.labWalkupJalnoniaConnectTarget.ForeColor = System.Drawing.Color.Black
        Me.labWalkupJalnoniaConnectTarget.Location = New System.Drawing.Point(203, 287)
        Me.labWalkupJalnoniaConnectTarget.Name = "labWalkupJalnoniaConnectTarget"
        Me.labWalkupJalnoniaConnectTarget.Size = New System.Drawing.Size(13, 13)
        Me.labWalkupJalnoniaConnectTarget.TabIndex = 104
        Me.labWalkupJalnoniaConnectTarget.Text = "0"
        '
        'labWalkupTransfersTarget
        '
        Me.labWalkupTransfersTarget.AutoSize = True
        Me.labWalkupTransfersTarget.BackColor = System.Drawing.Color.LightGreen
        Me.labWalkupTransfersTarget.ForeColor = System.Drawing.Color.Black
        Me.labWalkupTransfersTarget.Location = New System.Drawing.Point(203, 270)
        Me.labWalkupTransfersTarget.Name = "labWalkupTransfersTarget"
        Me.labWalkupTransfersTarget.Size = New System.Drawing.Size(13, 13)
        Me.labWalkupTransfersTarget.TabIndex = 103
        Me.labWalkupTransfersTarget.Text = "0"
        '
        'labWalkupSuburbanTarget
        '
        Me.labWalkupSuburbanTarget.AutoSize = True
        Me.labWalkupSuburbanTarget.BackColor = System.Drawing.Color.LightGreen
        Me.labWalkupSuburbanTarget.ForeColor = System.Drawing.Color.Black
        Me.labWalkupSuburbanTarget.Location = New System.Drawing.Point(203, 253)
        Me.labWalkupSuburbanTarget.Name = "labWalkupSuburbanTarget"
        Me.labWalkupSuburbanTarget.Size = New System.Drawing.Size(13, 13)
        Me.labWalkupSuburbanTarget.TabIndex = 102
        Me.labWalkupSuburbanTarget.Text = "0"
        '
        'labWalkupGoldCoastTarget
        '
        Me.labWalkupGoldCoastTarget.AutoSize = True
        Me.labWalkupGoldCoastTarget.BackColor = System.Drawing.Color.LightGreen
        Me.labWalkupGoldCoastTarget.ForeColor = System.Drawing.Color.Black
        Me.labWalkupGoldCoastTarget.Location = New System.Drawing.Point(203, 236)
        Me.labWalkupGoldCoastTarget.Name = "labWalkupGoldCoastTarget"
        Me.labWalkupGoldCoastTarget.Size = New System.Drawing.Size(13, 13)
        Me.labWalkupGoldCoastTarget.TabIndex = 101
        Me.labWalkupGoldCoastTarget.Text = "0"
        '
        'labWalkupCBDTarget
        '
        Me.labWalkupCBDTarget.AutoSize = True
        Me.labWalkupCBDTarget.BackColor = System.Drawing.Color.LightGreen
        Me.labWalkupCBDTarget.ForeColor = System.Drawing.Color.Black
        Me.labWalkupCBDTarget.Location = New System.Drawing.Point(203, 219)
        Me.labWalkupCBDTarget.Name = "labWalkupCBDTarget"
        Me.labWalkupCBDTarget.Size = New System.Drawing.Size(13, 13)
        Me.labWalkupCBDTarget.TabIndex = 100
        Me.labWalkupCBDTarget.Text = "0"
        '
        'labWalkupActualTotal
        '
        Me.labWalkupActualTotal.AutoSize = True
        Me.labWalkupActualTotal.BackColor = System.Drawing.Color.LightGreen
        Me.labWalkupActualTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labWalkupActualTotal.ForeColor = System.Drawing.Color.Navy
        Me.labWalkupActualTotal.Location = New System.Drawing.Point(130, 339)
        Me.labWalkupActualTotal.Name = "labWalkupActualTotal"
        Me.labWalkupActualTotal.Size = New System.Drawing.Size(14, 13)
        Me.labWalkupActualTotal.TabIndex = 99
        Me.labWalkupActualTotal.Text = "0"
        '
        'labWalkupJalnoniaConnectActual
        '
        Me.labWalkupJalnoniaConnectActual.AutoSize = True
        Me.labWalkupJalnoniaConnectActual.BackColor = System.Drawing.Color.LightGreen
        Me.labWalkupJalnoniaConnectActual.ForeColor = System.Drawing.Color.Black
        Me.labWalkupJalnoniaConnectActual.Location = New System.Drawing.Point(130, 287)
        Me.labWalkupJalnoniaConnectActual.Name = "labWalkupJalnoniaConnectActual"
        Me.labWalkupJalnoniaConnectActual.Size = New System.Drawing.Size(13, 13)
        Me.labWalkupJalnoniaConnectActual.TabIndex = 98
        Me.labWalkupJalnoniaConnectActual.Text = "0"
        '
        'labWalkupTransfersActual
        '
        Me.labWalkupTransfersActual.AutoSize = True
        Me.labWalkupTransfersActual.BackColor = System.Drawing.Color.LightGreen
        Me.labWalkupTransfersActual.ForeColor = System.Drawing.Color.Black
        Me.labWalkupTransfersActual.Location = New System.Drawing.Point(130, 270)
        Me.labWalkupTransfersActual.Name = "labWalkupTransfersActual"
        Me.labWalkupTransfersActual.Size = New System.Drawing.Size(13, 13)
        Me.labWalkupTransfersActual.TabIndex = 97
        Me.labWalkupTransfersActual.Text = "0"
        '
        'labWalkupSuburbanActual
        '
        Me.labWalkupSuburbanActual.AutoSize = True
        Me.labWalkupSuburbanActual.BackColor = System.Drawing.Color.LightGreen
        Me.labWalkupSuburbanActual.ForeColor = System.Drawing.Color.Black
        Me.labWalkupSuburbanActual.Location = New System.Drawing.Point(130, 253)
        Me.labWalkupSuburbanActual.Name = "labWalkupSuburbanActual"
        Me.labWalkupSuburbanActual.Size = New System.Drawing.Size(13, 13)
        Me.labWalkupSuburbanActual.TabIndex = 96
        Me.labWalkupSuburbanActual.Text = "0"
        '
        'labWalkupGoldCoastActual
        '
        Me.labWalkupGoldCoastActual.AutoSize = True
        Me.labWalkupGoldCoastActual.BackColor = System.Drawing.Color.LightGreen
        Me.labWalkupGoldCoastActual.ForeColor = System.Drawing.Color.Black
        Me.labWalkupGoldCoastActual.Location = New System.Drawing.Point(130, 236)
        Me.labWalkupGoldCoastActual.Name = "labWalkupGoldCoastActual"
        Me.labWalkupGoldCoastActual.Size = New System.Drawing.Size(13, 13)
        Me.labWalkupGoldCoastActual.TabIndex = 95
        Me.labWalkupGoldCoastActual.Text = "0"
        '
        'labWalkupCBDActual
        '
        Me.labWalkupCBDActual.AutoSize = True
        Me.labWalkupCBDActual.BackColor = System.Drawing.Color.LightGreen
        Me.labWalkupCBDActual.ForeColor = System.Drawing.Color.Black
        Me.labWalkupCBDActual.Location = New System.Drawing.Point(130, 219)
        Me.labWalkupCBDActual.Name = "labWalkupCBDActual"
        Me.labWalkupCBDActual.Size = New System.Drawing.Size(13, 13)
        Me.labWalkupCBDActual.TabIndex = 94
        Me.labWalkupCBDActual.Text = "0"
        '
        'Label68
        '
        Me.Label68.Location = New System.Drawing.Point(334, 188)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(3, 169)
        Me.Label68.TabIndex = 93
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.LightGreen
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(18, 198)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(58, 13)
        Me.Label44.TabIndex = 92
        Me.Label44.Text = "Segment"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.BackColor = System.Drawing.Color.LightGreen
        Me.Label69.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Navy
        Me.Label69.Location = New System.Drawing.Point(20, 339)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(39, 13)
        Me.Label69.TabIndex = 91
        Me.Label69.Text = "Total:"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.LightGreen
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(20, 287)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(89, 13)
        Me.Label70.TabIndex = 90
        Me.Label70.Text = "Jalnonia Connect:"
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.Color.LightGreen
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(20, 270)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(57, 13)
        Me.Label71.TabIndex = 89
        Me.Label71.Text = "Transfers:"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.LightGreen
        Me.Label72.ForeColor = System.Drawing.Color.Black
        Me.Label72.Location = New System.Drawing.Point(19, 253)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(57, 13)
        Me.Label72.TabIndex = 88
        Me.Label72.Text = "Suburban:"
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.BackColor = System.Drawing.Color.LightGreen
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Location = New System.Drawing.Point(19, 236)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(63, 13)
        Me.Label73.TabIndex = 87
        Me.Label73.Text = "Gold Coast:"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.BackColor = System.Drawing.Color.LightGreen
        Me.Label74.ForeColor = System.Drawing.Color.Black
        Me.Label74.Location = New System.Drawing.Point(19, 219)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(31, 13)
        Me.Label74.TabIndex = 86
        Me.Label74.Text = "CBD:"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.LightGreen
        Me.Label67.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(495, 198)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(37, 13)
        Me.Label67.TabIndex = 84
        Me.Label67.Text = "(+/-)"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.LightGreen
        Me.Label66.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Black
        Me.Label66.Location = New System.Drawing.Point(422, 198)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(45, 13)
        Me.Label66.TabIndex = 83
        Me.Label66.Text = "Target"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.LightGreen
        Me.Label65.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(349, 198)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(43, 13)
        Me.Label65.TabIndex = 82
        Me.Label65.Text = "Offline"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.LightGreen
        Me.Label64.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(276, 198)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(37, 13)
        Me.Label64.TabIndex = 81
        Me.Label64.Text = "(+/-)"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.LightGreen
        Me.Label63.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.Location = New System.Drawing.Point(203, 198)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(45, 13)
        Me.Label63.TabIndex = 80
        Me.Label63.Text = "Target"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.LightGreen
        Me.Label62.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(130, 198)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(55, 13)
        Me.Label62.TabIndex = 79
        Me.Label62.Text = "Walk-Up"
        '
        'labDailyAverage5
        '
        Me.labDailyAverage5.AutoSize = True
        Me.labDailyAverage5.BackColor = System.Drawing.Color.Pink
        Me.labDailyAverage5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDailyAverage5.ForeColor = System.Drawing.Color.Black
        Me.labDailyAverage5.Location = New System.Drawing.Point(630, 278)
        Me.labDailyAverage5.Name = "labDailyAverage5"
        Me.labDailyAverage5.Size = New System.Drawing.Size(13, 13)
        Me.labDailyAverage5.TabIndex = 78
        Me.labDailyAverage5.Text = "0"
        '
        'labAvgYear5
        '
        Me.labAvgYear5.AutoSize = True
        Me.labAvgYear5.BackColor = System.Drawing.Color.Pink
        Me.labAvgYear5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAvgYear5.ForeColor = System.Drawing.Color.Black
        Me.labAvgYear5.Location = New System.Drawing.Point(569, 278)
        Me.labAvgYear5.Name = "labAvgYear5"
        Me.labAvgYear5.Size = New System.Drawing.Size(13, 13)
        Me.labAvgYear5.TabIndex = 77
        Me.labAvgYear5.Text = "0"
        '
        'labDailyAverage4
        '
        Me.labDailyAverage4.AutoSize = True
        Me.labDailyAverage4.BackColor = System.Drawing.Color.Pink
        Me.labDailyAverage4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDailyAverage4.ForeColor = System.Drawing.Color.Black
        Me.labDailyAverage4.Location = New System.Drawing.Point(630, 259)
        Me.labDailyAverage4.Name = "labDailyAverage4"
        Me.labDailyAverage4.Size = New System.Drawing.Size(13, 13)
        Me.labDailyAverage4.TabIndex = 76
        Me.labDailyAverage4.Text = "0"
        '
        'labAvgYear4
        '
        Me.labAvgYear4.AutoSize = True
        Me.labAvgYear4.BackColor = System.Drawing.Color.Pink
        Me.labAvgYear4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAvgYear4.ForeColor = System.Drawing.Color.Black
        Me.labAvgYear4.Location = New System.Drawing.Point(569, 259)
        Me.labAvgYear4.Name = "labAvgYear4"
        Me.labAvgYear4.Size = New System.Drawing.Size(13, 13)
        Me.labAvgYear4.TabIndex = 75
        Me.labAvgYear4.Text = "0"
        '
        'labDailyAverage3
        '
        Me.labDailyAverage3.AutoSize = True
        Me.labDailyAverage3.BackColor = System.Drawing.Color.Pink
        Me.labDailyAverage3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDailyAverage3.ForeColor = System.Drawing.Color.Black
        Me.labDailyAverage3.Location = New System.Drawing.Point(630, 240)
        Me.labDailyAverage3.Name = "labDailyAverage3"
        Me.labDailyAverage3.Size = New System.Drawing.Size(13, 13)
        Me.labDailyAverage3.TabIndex = 74
        Me.labDailyAverage3.Text = "0"
        '
        'labAvgYear3
        '
        Me.labAvgYear3.AutoSize = True
        Me.labAvgYear3.BackColor = System.Drawing.Color.Pink
        Me.labAvgYear3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAvgYear3.ForeColor = System.Drawing.Color.Black
        Me.labAvgYear3.Location = New System.Drawing.Point(569, 240)
        Me.labAvgYear3.Name = "labAvgYear3"
        Me.labAvgYear3.Size = New System.Drawing.Size(13, 13)
        Me.labAvgYear3.TabIndex = 73
        Me.labAvgYear3.Text = "0"
        '
        'labDailyAverage2
        '
        Me.labDailyAverage2.AutoSize = True
        Me.labDailyAverage2.BackColor = System.Drawing.Color.Pink
        Me.labDailyAverage2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDailyAverage2.ForeColor = System.Drawing.Color.Black
        Me.labDailyAverage2.Location = New System.Drawing.Point(630, 221)
        Me.labDailyAverage2.Name = "labDailyAverage2"
        Me.labDailyAverage2.Size = New System.Drawing.Size(13, 13)
        Me.labDailyAverage2.TabIndex = 72
        Me.labDailyAverage2.Text = "0"
        '
        'labAvgYear2
        '
        Me.labAvgYear2.AutoSize = True
        Me.labAvgYear2.BackColor = System.Drawing.Color.Pink
        Me.labAvgYear2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAvgYear2.ForeColor = System.Drawing.Color.Black
        Me.labAvgYear2.Location = New System.Drawing.Point(569, 221)
        Me.labAvgYear2.Name = "labAvgYear2"
        Me.labAvgYear2.Size = New System.Drawing.Size(13, 13)
        Me.labAvgYear2.TabIndex = 71
        Me.labAvgYear2.Text = "0"
        '
        'labDailyAverage1
        '
        Me.labDailyAverage1.AutoSize = True
        Me.labDailyAverage1.BackColor = System.Drawing.Color.Pink
        Me.labDailyAverage1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDailyAverage1.ForeColor = System.Drawing.Color.Black
        Me.labDailyAverage1.Location = New System.Drawing.Point(630, 202)
        Me.labDailyAverage1.Name = "labDailyAverage1"
        Me.labDailyAverage1.Size = New System.Drawing.Size(13, 13)
        Me.labDailyAverage1.TabIndex = 70
        Me.labDailyAverage1.Text = "0"
        '
        'labAvgYear1
        '
        Me.labAvgYear1.AutoSize = True
        Me.labAvgYear1.BackColor = System.Drawing.Color.Pink
        Me.labAvgYear1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAvgYear1.ForeColor = System.Drawing.Color.Black
        Me.labAvgYear1.Location = New System.Drawing.Point(569, 202)
        Me.labAvgYear1.Name = "labAvgYear1"
        Me.labAvgYear1.Size = New System.Drawing.Size(13, 13)
        Me.labAvgYear1.TabIndex = 69
        Me.labAvgYear1.Text = "0"
        '
        'labGrowth5
        '
        Me.labGrowth5.AutoSize = True
        Me.labGrowth5.BackColor = System.Drawing.Color.Pink
        Me.labGrowth5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGrowth5.ForeColor = System.Drawing.Color.Black
        Me.labGrowth5.Location = New System.Drawing.Point(718, 141)
        Me.labGrowth5.Name = "labGrowth5"
        Me.labGrowth5.Size = New System.Drawing.Size(27, 13)
        Me.labGrowth5.TabIndex = 68
        Me.labGrowth5.Text = "0 %"
        '
        'labRevenue5
        '
        Me.labRevenue5.AutoSize = True
        Me.labRevenue5.BackColor = System.Drawing.Color.Pink
        Me.labRevenue5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRevenue5.ForeColor = System.Drawing.Color.Black
        Me.labRevenue5.Location = New System.Drawing.Point(630, 141)
        Me.labRevenue5.Name = "labRevenue5"
        Me.labRevenue5.Size = New System.Drawing.Size(13, 13)
        Me.labRevenue5.TabIndex = 67
        Me.labRevenue5.Text = "0"
        '
        'labYear5
        '
        Me.labYear5.AutoSize = True
        Me.labYear5.BackColor = System.Drawing.Color.Pink
        Me.labYear5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labYear5.ForeColor = System.Drawing.Color.Black
        Me.labYear5.Location = New System.Drawing.Point(569, 141)
        Me.labYear5.Name = "labYear5"
        Me.labYear5.Size = New System.Drawing.Size(13, 13)
        Me.labYear5.TabIndex = 66
        Me.labYear5.Text = "0"
        '
        'labGrowth4
        '
        Me.labGrowth4.AutoSize = True
        Me.labGrowth4.BackColor = System.Drawing.Color.Pink
        Me.labGrowth4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGrowth4.ForeColor = System.Drawing.Color.Black
        Me.labGrowth4.Location = New System.Drawing.Point(718, 122)
        Me.labGrowth4.Name = "labGrowth4"
        Me.labGrowth4.Size = New System.Drawing.Size(27, 13)
        Me.labGrowth4.TabIndex = 65
        Me.labGrowth4.Text = "0 %"
        '
        'labRevenue4
        '
        Me.labRevenue4.AutoSize = True
        Me.labRevenue4.BackColor = System.Drawing.Color.Pink
        Me.labRevenue4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRevenue4.ForeColor = System.Drawing.Color.Black
        Me.labRevenue4.Location = New System.Drawing.Point(630, 122)
        Me.labRevenue4.Name = "labRevenue4"
        Me.labRevenue4.Size = New System.Drawing.Size(13, 13)
        Me.labRevenue4.TabIndex = 64
        Me.labRevenue4.Text = "0"
        '
        'labYear4
        '
        Me.labYear4.AutoSize = True
        Me.labYear4.BackColor = System.Drawing.Color.Pink
        Me.labYear4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labYear4.ForeColor = System.Drawing.Color.Black
        Me.labYear4.Location = New System.Drawing.Point(569, 122)
        Me.labYear4.Name = "labYear4"
        Me.labYear4.Size = New System.Drawing.Size(13, 13)
        Me.labYear4.TabIndex = 63
        Me.labYear4.Text = "0"
        '
        'labGrowth3
        '
        Me.labGrowth3.AutoSize = True
        Me.labGrowth3.BackColor = System.Drawing.Color.Pink
        Me.labGrowth3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGrowth3.ForeColor = System.Drawing.Color.Black
        Me.labGrowth3.Location = New System.Drawing.Point(718, 103)
        Me.labGrowth3.Name = "labGrowth3"
        Me.labGrowth3.Size = New System.Drawing.Size(27, 13)
        Me.labGrowth3.TabIndex = 62
        Me.labGrowth3.Text = "0 %"
        '
        'labRevenue3
        '
        Me.labRevenue3.AutoSize = True
        Me.labRevenue3.BackColor = System.Drawing.Color.Pink
        Me.labRevenue3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRevenue3.ForeColor = System.Drawing.Color.Black
        Me.labRevenue3.Location = New System.Drawing.Point(630, 103)
        Me.labRevenue3.Name = "labRevenue3"
        Me.labRevenue3.Size = New System.Drawing.Size(13, 13)
        Me.labRevenue3.TabIndex = 61
        Me.labRevenue3.Text = "0"
        '
        'labYear3
        '
        Me.labYear3.AutoSize = True
        Me.labYear3.BackColor = System.Drawing.Color.Pink
        Me.labYear3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labYear3.ForeColor = System.Drawing.Color.Black
        Me.labYear3.Location = New System.Drawing.Point(569, 103)
        Me.labYear3.Name = "labYear3"
        Me.labYear3.Size = New System.Drawing.Size(13, 13)
        Me.labYear3.TabIndex = 60
        Me.labYear3.Text = "0"
        '
        'labGrowth2
        '
        Me.labGrowth2.AutoSize = True
        Me.labGrowth2.BackColor = System.Drawing.Color.Pink
        Me.labGrowth2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGrowth2.ForeColor = System.Drawing.Color.Black
        Me.labGrowth2.Location = New System.Drawing.Point(718, 84)
        Me.labGrowth2.Name = "labGrowth2"
        Me.labGrowth2.Size = New System.Drawing.Size(27, 13)
        Me.labGrowth2.TabIndex = 59
        Me.labGrowth2.Text = "0 %"
        '
        'labRevenue2
        '
        Me.labRevenue2.AutoSize = True
        Me.labRevenue2.BackColor = System.Drawing.Color.Pink
        Me.labRevenue2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRevenue2.ForeColor = System.Drawing.Color.Black
        Me.labRevenue2.Location = New System.Drawing.Point(630, 84)
        Me.labRevenue2.Name = "labRevenue2"
        Me.labRevenue2.Size = New System.Drawing.Size(13, 13)
        Me.labRevenue2.TabIndex = 58
        Me.labRevenue2.Text = "0"
        '
        'labYear2
        '
        Me.labYear2.AutoSize = True
        Me.labYear2.BackColor = System.Drawing.Color.Pink
        Me.labYear2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labYear2.ForeColor = System.Drawing.Color.Black
        Me.labYear2.Location = New System.Drawing.Point(569, 84)
        Me.labYear2.Name = "labYear2"
        Me.labYear2.Size = New System.Drawing.Size(13, 13)
        Me.labYear2.TabIndex = 57
        Me.labYear2.Text = "0"
        '
        'labGrowth1
        '
        Me.labGrowth1.AutoSize = True
        Me.labGrowth1.BackColor = System.Drawing.Color.Pink
        Me.labGrowth1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labGrowth1.ForeColor = System.Drawing.Color.Black
        Me.labGrowth1.Location = New System.Drawing.Point(718, 65)
        Me.labGrowth1.Name = "labGrowth1"
        Me.labGrowth1.Size = New System.Drawing.Size(27, 13)
        Me.labGrowth1.TabIndex = 56
        Me.labGrowth1.Text = "0 %"
        '
        'labRevenue1
        '
        Me.labRevenue1.AutoSize = True
        Me.labRevenue1.BackColor = System.Drawing.Color.Pink
        Me.labRevenue1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labRevenue1.ForeColor = System.Drawing.Color.Black
        Me.labRevenue1.Location = New System.Drawing.Point(630, 65)
        Me.labRevenue1.Name = "labRevenue1"
        Me.labRevenue1.Size = New System.Drawing.Size(13, 13)
        Me.labRevenue1.TabIndex = 55
        Me.labRevenue1.Text = "0"
        '
        'labYear1
        '
        Me.labYear1.AutoSize = True
        Me.labYear1.BackColor = System.Drawing.Color.Pink
        Me.labYear1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labYear1.ForeColor = System.Drawing.Color.Black
        Me.labYear1.Location = New System.Drawing.Point(569, 65)
        Me.labYear1.Name = "labYear1"
        Me.labYear1.Size = New System.Drawing.Size(13, 13)
        Me.labYear1.TabIndex = 54
        Me.labYear1.Text = "0"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.Pink
        Me.Label61.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(630, 179)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(86, 13)
        Me.Label61.TabIndex = 53
        Me.Label61.Text = "Daily Average"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.Pink
        Me.Label60.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Black
        Me.Label60.Location = New System.Drawing.Point(569, 179)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(33, 13)
        Me.Label60.TabIndex = 52
        Me.Label60.Text = "Year"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Pink
        Me.Label59.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(718, 46)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(48, 13)
        Me.Label59.TabIndex = 51
        Me.Label59.Text = "Growth"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.Pink
        Me.Label58.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Black
        Me.Label58.Location = New System.Drawing.Point(630, 46)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(57, 13)
        Me.Label58.TabIndex = 50
        Me.Label58.Text = "Revenue"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Pink
        Me.Label57.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(569, 46)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(33, 13)
        Me.Label57.TabIndex = 49
        Me.Label57.Text = "Year"
        '
        'labTotalPercentage
        '
        Me.labTotalPercentage.AutoSize = True
        Me.labTotalPercentage.BackColor = System.Drawing.Color.BurlyWood
        Me.labTotalPercentage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTotalPercentage.ForeColor = System.Drawing.Color.Navy
        Me.labTotalPercentage.Location = New System.Drawing.Point(448, 164)
        Me.labTotalPercentage.Name = "labTotalPercentage"
        Me.labTotalPercentage.Size = New System.Drawing.Size(30, 13)
        Me.labTotalPercentage.TabIndex = 48
        Me.labTotalPercentage.Text = "0 %"
        '
        'labTotalDifference
        '
        Me.labTotalDifference.AutoSize = True
        Me.labTotalDifference.BackColor = System.Drawing.Color.BurlyWood
        Me.labTotalDifference.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTotalDifference.ForeColor = System.Drawing.Color.Navy
        Me.labTotalDifference.Location = New System.Drawing.Point(362, 164)
        Me.labTotalDifference.Name = "labTotalDifference"
        Me.labTotalDifference.Size = New System.Drawing.Size(14, 13)
        Me.labTotalDifference.TabIndex = 47
        Me.labTotalDifference.Text = "0"
        '
        'labTotalTarget
        '
        Me.labTotalTarget.AutoSize = True
        Me.labTotalTarget.BackColor = System.Drawing.Color.BurlyWood
        Me.labTotalTarget.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTotalTarget.ForeColor = System.Drawing.Color.Navy
        Me.labTotalTarget.Location = New System.Drawing.Point(265, 164)
        Me.labTotalTarget.Name = "labTotalTarget"
        Me.labTotalTarget.Size = New System.Drawing.Size(14, 13)
        Me.labTotalTarget.TabIndex = 46
        Me.labTotalTarget.Text = "0"
        '
        'labTotalActual
        '
        Me.labTotalActual.AutoSize = True
        Me.labTotalActual.BackColor = System.Drawing.Color.BurlyWood
        Me.labTotalActual.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTotalActual.ForeColor = System.Drawing.Color.Navy
        Me.labTotalActual.Location = New System.Drawing.Point(167, 164)
        Me.labTotalActual.Name = "labTotalActual"
        Me.labTotalActual.Size = New System.Drawing.Size(14, 13)
        Me.labTotalActual.TabIndex = 45
        Me.labTotalActual.Text = "0"
        '
        'labJalnoniaConnectPercentage
        '
        Me.labJalnoniaConnectPercentage.AutoSize = True
        Me.labJalnoniaConnectPercentage.BackColor = System.Drawing.Color.BurlyWood
        Me.labJalnoniaConnectPercentage.ForeColor = System.Drawing.Color.Black
        Me.labJalnoniaConnectPercentage.Location = New System.Drawing.Point(449, 112)
        Me.labJalnoniaConnectPercentage.Name = "labJalnoniaConnectPercentage"
        Me.labJalnoniaConnectPercentage.Size = New System.Drawing.Size(27, 13)
        Me.labJalnoniaConnectPercentage.TabIndex = 44
        Me.labJalnoniaConnectPercentage.Text = "0 %"
        '
        'labTransfersPercentage
        '
        Me.labTransfersPercentage.AutoSize = True
        Me.labTransfersPercentage.BackColor = System.Drawing.Color.BurlyWood
        Me.labTransfersPercentage.ForeColor = System.Drawing.Color.Black
        Me.labTransfersPercentage.Location = New System.Drawing.Point(449, 95)
        Me.labTransfersPercentage.Name = "labTransfersPercentage"
        Me.labTransfersPercentage.Size = New System.Drawing.Size(27, 13)
        Me.labTransfersPercentage.TabIndex = 43
        Me.labTransfersPercentage.Text = "0 %"
        '
        'labSuburbanPercentage
        '
        Me.labSuburbanPercentage.AutoSize = True
        Me.labSuburbanPercentage.BackColor = System.Drawing.Color.BurlyWood
        Me.labSuburbanPercentage.ForeColor = System.Drawing.Color.Black
        Me.labSuburbanPercentage.Location = New System.Drawing.Point(449, 79)
        Me.labSuburbanPercentage.Name = "labSuburbanPercentage"
        Me.labSuburbanPercentage.Size = New System.Drawing.Size(27, 13)
        Me.labSuburbanPercentage.TabIndex = 42
        Me.labSuburbanPercentage.Text = "0 %"
        '
        'labGoldCoastPercentage
        '
        Me.labGoldCoastPercentage.AutoSize = True
        Me.labGoldCoastPercentage.BackColor = System.Drawing.Color.BurlyWood
        Me.labGoldCoastPercentage.ForeColor = System.Drawing.Color.Black
        Me.labGoldCoastPercentage.Location = New System.Drawing.Point(449, 61)
        Me.labGoldCoastPercentage.Name = "labGoldCoastPercentage"
        Me.labGoldCoastPercentage.Size = New System.Drawing.Size(27, 13)
        Me.labGoldCoastPercentage.TabIndex = 41
        Me.labGoldCoastPercentage.Text = "0 %"
        '
        'labCBDPercentage
        '
        Me.labCBDPercentage.AutoSize = True
        Me.labCBDPercentage.BackColor = System.Drawing.Color.BurlyWood
        Me.labCBDPercentage.ForeColor = System.Drawing.Color.Black
        Me.labCBDPercentage.Location = New System.Drawing.Point(449, 44)
        Me.labCBDPercentage.Name = "labCBDPercentage"
        Me.labCBDPercentage.Size = New System.Drawing.Size(27, 13)
        Me.labCBDPercentage.TabIndex = 40
        Me.labCBDPercentage.Text = "0 %"
        '
        'labJalnoniaConnectDifference
        '
        Me.labJalnoniaConnectDifference.AutoSize = True
        Me.labJalnoniaConnectDifference.BackColor = System.Drawing.Color.BurlyWood
        Me.labJalnoniaConnectDifference.ForeColor = System.Drawing.Color.Black
        Me.labJalnoniaConnectDifference.Location = New System.Drawing.Point(363, 112)
        Me.labJalnoniaConnectDifference.Name = "labJalnoniaConnectDifference"
        Me.labJalnoniaConnectDifference.Size = New System.Drawing.Size(13, 13)
        Me.labJalnoniaConnectDifference.TabIndex = 39
        Me.labJalnoniaConnectDifference.Text = "0"
        '
        'labTransfersDifference
        '
        Me.labTransfersDifference.AutoSize = True
        Me.labTransfersDifference.BackColor = System.Drawing.Color.BurlyWood
        Me.labTransfersDifference.ForeColor = System.Drawing.Color.Black
        Me.labTransfersDifference.Location = New System.Drawing.Point(363, 95)
        Me.labTransfersDifference.Name = "labTransfersDifference"
        Me.labTransfersDifference.Size = New System.Drawing.Size(13, 13)
        Me.labTransfersDifference.TabIndex = 38
        Me.labTransfersDifference.Text = "0"
        '
        'labSuburbanDifference
        '
        Me.labSuburbanDifference.AutoSize = True
        Me.labSuburbanDifference.BackColor = System.Drawing.Color.BurlyWood
        Me.labSuburbanDifference.ForeColor = System.Drawing.Color.Black
        Me.labSuburbanDifference.Location = New System.Drawing.Point(363, 79)
        Me.labSuburbanDifference.Name = "labSuburbanDifference"
        Me.labSuburbanDifference.Size = New System.Drawing.Size(13, 13)
        Me.labSuburbanDifference.TabIndex = 37
        Me.labSuburbanDifference.Text = "0"
        '
        'labGoldCoastDifference
        '
        Me.labGoldCoastDifference.AutoSize = True
        Me.labGoldCoastDifference.BackColor = System.Drawing.Color.BurlyWood
        Me.labGoldCoastDifference.ForeColor = System.Drawing.Color.Black
        Me.labGoldCoastDifference.Location = New System.Drawing.Point(363, 61)
        Me.labGoldCoastDifference.Name = "labGoldCoastDifference"
        Me.labGoldCoastDifference.Size = New System.Drawing.Size(13, 13)
        Me.labGoldCoastDifference.TabIndex = 36
        Me.labGoldCoastDifference.Text = "0"
        '
        'labCBDDifference
        '
        Me.labCBDDifference.AutoSize = True
        Me.labCBDDifference.BackColor = System.Drawing.Color.BurlyWood
        Me.labCBDDifference.ForeColor = System.Drawing.Color.Black
        Me.labCBDDifference.Location = New System.Drawing.Point(363, 44)
        Me.labCBDDifference.Name = "labCBDDifference"
        Me.labCBDDifference.Size = New System.Drawing.Size(13, 13)
        Me.labCBDDifference.TabIndex = 35
        Me.labCBDDifference.Text = "0"
        '
        'labJalnoniaConnectTarget
        '
        Me.labJalnoniaConnectTarget.AutoSize = True
        Me.labJalnoniaConnectTarget.BackColor = System.Drawing.Color.BurlyWood
        Me.labJalnoniaConnectTarget.ForeColor = System.Drawing.Color.Black
        Me.labJalnoniaConnectTarget.Location = New System.Drawing.Point(266, 112)
        Me.labJalnoniaConnectTarget.Name = "labJalnoniaConnectTarget"
        Me.labJalnoniaConnectTarget.Size = New System.Drawing.Size(13, 13)
        Me.labJalnoniaConnectTarget.TabIndex = 34
        Me.labJalnoniaConnectTarget.Text = "0"
        '
        'labTransfersTarget
        '
        Me.labTransfersTarget.AutoSize = True
        Me.labTransfersTarget.BackColor = System.Drawing.Color.BurlyWood
        Me.labTransfersTarget.ForeColor = System.Drawing.Color.Black
        Me.labTransfersTarget.Location = New System.Drawing.Point(266, 95)
        Me.labTransfersTarget.Name = "labTransfersTarget"
        Me.labTransfersTarget.Size = New System.Drawing.Size(13, 13)
        Me.labTransfersTarget.TabIndex = 33
        Me.labTransfersTarget.Text = "0"
        '
        'labSuburbanTarget
        '
        Me.labSuburbanTarget.AutoSize = True
        Me.labSuburbanTarget.BackColor = System.Drawing.Color.BurlyWood
        Me.labSuburbanTarget.ForeColor = System.Drawing.Color.Black
        Me.labSuburbanTarget.Location = New System.Drawing.Point(266, 79)
        Me.labSuburbanTarget.Name = "labSuburbanTarget"
        Me.labSuburbanTarget.Size = New System.Drawing.Size(13, 13)
        Me.labSuburbanTarget.TabIndex = 32
        Me.labSuburbanTarget.Text = "0"
        '
        'labGoldCoastTarget
        '
        Me.labGoldCoastTarget.AutoSize = True
        Me.labGoldCoastTarget.BackColor = System.Drawing.Color.BurlyWood
        Me.labGoldCoastTarget.ForeColor = System.Drawing.Color.Black
        Me.labGoldCoastTarget.Location = New System.Drawing.Point(266, 61)
        Me.labGoldCoastTarget.Name = "labGoldCoastTarget"
        Me.labGoldCoastTarget.Size = New System.Drawing.Size(13, 13)
        Me.labGoldCoastTarget.TabIndex = 31
        Me.labGoldCoastTarget.Text = "0"
        '
        'labCBDTarget
        '
        Me.labCBDTarget.AutoSize = True
        Me.labCBDTarget.BackColor = System.Drawing.Color.BurlyWood
        Me.labCBDTarget.ForeColor = System.Drawing.Color.Black
        Me.labCBDTarget.Location = New System.Drawing.Point(266, 44)
        Me.labCBDTarget.Name = "labCBDTarget"
        Me.labCBDTarget.Size = New System.Drawing.Size(13, 13)
        Me.labCBDTarget.TabIndex = 30
        Me.labCBDTarget.Text = "0"
        '
        'labJalnoniaConnectActual
        '
        Me.labJalnoniaConnectActual.AutoSize = True
        Me.labJalnoniaConnectActual.BackColor = System.Drawing.Color.BurlyWood
        Me.labJalnoniaConnectActual.ForeColor = System.Drawing.Color.Black
        Me.labJalnoniaConnectActual.Location = New System.Drawing.Point(168, 112)
        Me.labJalnoniaConnectActual.Name = "labJalnoniaConnectActual"
        Me.labJalnoniaConnectActual.Size = New System.Drawing.Size(13, 13)
        Me.labJalnoniaConnectActual.TabIndex = 29
        Me.labJalnoniaConnectActual.Text = "0"
        '
        'labTransfersActual
        '
        Me.labTransfersActual.AutoSize = True
        Me.labTransfersActual.BackColor = System.Drawing.Color.BurlyWood
        Me.labTransfersActual.ForeColor = System.Drawing.Color.Black
        Me.labTransfersActual.Location = New System.Drawing.Point(168, 95)
        Me.labTransfersActual.Name = "labTransfersActual"
        Me.labTransfersActual.Size = New System.Drawing.Size(13, 13)
        Me.labTransfersActual.TabIndex = 28
        Me.labTransfersActual.Text = "0"
        '
        'labSuburbanActual
        '
        Me.labSuburbanActual.AutoSize = True
        Me.labSuburbanActual.BackColor = System.Drawing.Color.BurlyWood
        Me.labSuburbanActual.ForeColor = System.Drawing.Color.Black
        Me.labSuburbanActual.Location = New System.Drawing.Point(168, 79)
        Me.labSuburbanActual.Name = "labSuburbanActual"
        Me.labSuburbanActual.Size = New System.Drawing.Size(13, 13)
        Me.labSuburbanActual.TabIndex = 27
        Me.labSuburbanActual.Text = "0"
        '
        'labGoldCoastActual
        '
        Me.labGoldCoastActual.AutoSize = True
        Me.labGoldCoastActual.BackColor = System.Drawing.Color.BurlyWood
        Me.labGoldCoastActual.ForeColor = System.Drawing.Color.Black
        Me.labGoldCoastActual.Location = New System.Drawing.Point(168, 61)
        Me.labGoldCoastActual.Name = "labGoldCoastActual"
        Me.labGoldCoastActual.Size = New System.Drawing.Size(13, 13)
        Me.labGoldCoastActual.TabIndex = 26
        Me.labGoldCoastActual.Text = "0"
        '
        'labCBDActual
        '
        Me.labCBDActual.AutoSize = True
        Me.labCBDActual.BackColor = System.Drawing.Color.BurlyWood
        Me.labCBDActual.ForeColor = System.Drawing.Color.Black
        Me.labCBDActual.Location = New System.Drawing.Point(168, 44)
        Me.labCBDActual.Name = "labCBDActual"
        Me.labCBDActual.Size = New System.Drawing.Size(13, 13)
        Me.labCBDActual.TabIndex = 25
        Me.labCBDActual.Text = "0"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.BurlyWood
        Me.Label56.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Black
        Me.Label56.Location = New System.Drawing.Point(449, 23)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(72, 13)
        Me.Label56.TabIndex = 24
        Me.Label56.Text = "Percentage"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.BurlyWood
        Me.Label55.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(363, 23)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(37, 13)
        Me.Label55.TabIndex = 23
        Me.Label55.Text = "(+/-)"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.BurlyWood
        Me.Label54.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(266, 23)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(45, 13)
        Me.Label54.TabIndex = 22
        Me.Label54.Text = "Target"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.BurlyWood
        Me.Label53.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(168, 23)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(43, 13)
        Me.Label53.TabIndex = 21
        Me.Label53.Text = "Actual"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.BurlyWood
        Me.Label52.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Navy
        Me.Label52.Location = New System.Drawing.Point(18, 164)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(39, 13)
        Me.Label52.TabIndex = 20
        Me.Label52.Text = "Total:"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.BurlyWood
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(19, 112)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(89, 13)
        Me.Label51.TabIndex = 19
        Me.Label51.Text = "Jalnonia Connect:"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.BurlyWood
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(19, 95)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(57, 13)
        Me.Label50.TabIndex = 18
        Me.Label50.Text = "Transfers:"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.BurlyWood
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(18, 79)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(57, 13)
        Me.Label49.TabIndex = 17
        Me.Label49.Text = "Suburban:"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.BurlyWood
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(18, 61)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(63, 13)
        Me.Label48.TabIndex = 16
        Me.Label48.Text = "Gold Coast:"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.BurlyWood
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(18, 44)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(31, 13)
        Me.Label47.TabIndex = 15
        Me.Label47.Text = "CBD:"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Pink
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(569, 23)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(161, 13)
        Me.Label42.TabIndex = 14
        Me.Label42.Text = "Previous Years Comparison"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.BurlyWood
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(18, 23)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(58, 13)
        Me.Label46.TabIndex = 12
        Me.Label46.Text = "Segment"
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Pink
        Me.Label41.Location = New System.Drawing.Point(558, 12)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(220, 345)
        Me.Label41.TabIndex = 3
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.LightGreen
        Me.Label39.Location = New System.Drawing.Point(8, 189)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(544, 168)
        Me.Label39.TabIndex = 2
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.BurlyWood
        Me.Label35.Location = New System.Drawing.Point(8, 12)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(544, 171)
        Me.Label35.TabIndex = 1
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.labJPercentage)
        Me.TabPage6.Controls.Add(Me.labJDifference)
        Me.TabPage6.Controls.Add(Me.labJTarget)
        Me.TabPage6.Controls.Add(Me.labJActual)
        Me.TabPage6.Controls.Add(Me.Label89)
        Me.TabPage6.Controls.Add(Me.labSPPercentage)
        Me.TabPage6.Controls.Add(Me.labSPDifference)
        Me.TabPage6.Controls.Add(Me.labSPTarget)
        Me.TabPage6.Controls.Add(Me.labSPActual)
        Me.TabPage6.Controls.Add(Me.labCPercentage)
        Me.TabPage6.Controls.Add(Me.labIPercentage)
        Me.TabPage6.Controls.Add(Me.labVPercentage)
        Me.TabPage6.Controls.Add(Me.labQPercentage)
        Me.TabPage6.Controls.Add(Me.labDPercentage)
        Me.TabPage6.Controls.Add(Me.labCDifference)
        Me.TabPage6.Controls.Add(Me.labIDifference)
        Me.TabPage6.Controls.Add(Me.labVDifference)
        Me.TabPage6.Controls.Add(Me.labQDifference)
        Me.TabPage6.Controls.Add(Me.labDDifference)
        Me.TabPage6.Controls.Add(Me.labCTarget)
        Me.TabPage6.Controls.Add(Me.labITarget)
        Me.TabPage6.Controls.Add(Me.labVTarget)
        Me.TabPage6.Controls.Add(Me.labQTarget)
        Me.TabPage6.Controls.Add(Me.labDTarget)
        Me.TabPage6.Controls.Add(Me.labCActual)
        Me.TabPage6.Controls.Add(Me.labIActual)
        Me.TabPage6.Controls.Add(Me.labVActual)
        Me.TabPage6.Controls.Add(Me.labQActual)
        Me.TabPage6.Controls.Add(Me.labDActual)
        Me.TabPage6.Controls.Add(Me.Label100)
        Me.TabPage6.Controls.Add(Me.Label101)
        Me.TabPage6.Controls.Add(Me.Label102)
        Me.TabPage6.Controls.Add(Me.Label103)
        Me.TabPage6.Controls.Add(Me.Label104)
        Me.TabPage6.Controls.Add(Me.Label105)
        Me.TabPage6.Controls.Add(Me.Label106)
        Me.TabPage6.Controls.Add(Me.Label107)
        Me.TabPage6.Controls.Add(Me.Label108)
        Me.TabPage6.Controls.Add(Me.Label109)
        Me.TabPage6.Controls.Add(Me.Label110)
        Me.TabPage6.Controls.Add(Me.Label112)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(788, 369)
        Me.TabPage6.TabIndex = 10
        Me.TabPage6.Text = "Sale Points"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'labJPercentage
        '
        Me.labJPercentage.AutoSize = True
        Me.labJPercentage.BackColor = System.Drawing.Color.Violet
        Me.labJPercentage.ForeColor = System.Drawing.Color.Black
        Me.labJPercentage.Location = New System.Drawing.Point(486, 103)
        Me.labJPercentage.Name = "labJPercentage"
        Me.labJPercentage.Size = New System.Drawing.Size(27, 13)
        Me.labJPercentage.TabIndex = 89
        Me.labJPercentage.Text = "0 %"
        '
        'labJDifference
        '
        Me.labJDifference.AutoSize = True
        Me.labJDifference.BackColor = System.Drawing.Color.Violet
        Me.labJDifference.ForeColor = System.Drawing.Color.Black
        Me.labJDifference.Location = New System.Drawing.Point(400, 103)
        Me.labJDifference.Name = "labJDifference"
        Me.labJDifference.Size = New System.Drawing.Size(13, 13)
        Me.labJDifference.TabIndex = 88
        Me.labJDifference.Text = "0"
        '
        'labJTarget
        '
        Me.labJTarget.AutoSize = True
        Me.labJTarget.BackColor = System.Drawing.Color.Violet
        Me.labJTarget.ForeColor = System.Drawing.Color.Black
        Me.labJTarget.Location = New System.Drawing.Point(303, 103)
        Me.labJTarget.Name = "labJTarget"
        Me.labJTarget.Size = New System.Drawing.Size(13, 13)
        Me.labJTarget.TabIndex = 87
        Me.labJTarget.Text = "0"
        '
        'labJActual
        '
        Me.labJActual.AutoSize = True
        Me.labJActual.BackColor = System.Drawing.Color.Violet
        Me.labJActual.ForeColor = System.Drawing.Color.Black
        Me.labJActual.Location = New System.Drawing.Point(205, 103)
        Me.labJActual.Name = "labJActual"
        Me.labJActual.Size = New System.Drawing.Size(13, 13)
        Me.labJActual.TabIndex = 86
        Me.labJActual.Text = "0"
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.BackColor = System.Drawing.Color.Violet
        Me.Label89.ForeColor = System.Drawing.Color.Black
        Me.Label89.Location = New System.Drawing.Point(18, 103)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(88, 13)
        Me.Label89.TabIndex = 85
        Me.Label89.Text = "JetStar Counter:"
        '
        'labSPPercentage
        '
        Me.labSPPercentage.AutoSize = True
        Me.labSPPercentage.BackColor = System.Drawing.Color.Violet
        Me.labSPPercentage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSPPercentage.ForeColor = System.Drawing.Color.Navy
        Me.labSPPercentage.Location = New System.Drawing.Point(485, 160)
        Me.labSPPercentage.Name = "labSPPercentage"
        Me.labSPPercentage.Size = New System.Drawing.Size(30, 13)
        Me.labSPPercentage.TabIndex = 84
        Me.labSPPercentage.Text = "0 %"
        '
        'labSPDifference
        '
        Me.labSPDifference.AutoSize = True
        Me.labSPDifference.BackColor = System.Drawing.Color.Violet
        Me.labSPDifference.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSPDifference.ForeColor = System.Drawing.Color.Navy
        Me.labSPDifference.Location = New System.Drawing.Point(399, 160)
        Me.labSPDifference.Name = "labSPDifference"
        Me.labSPDifference.Size = New System.Drawing.Size(14, 13)
        Me.labSPDifference.TabIndex = 83
        Me.labSPDifference.Text = "0"
        '
        'labSPTarget
        '
        Me.labSPTarget.AutoSize = True
        Me.labSPTarget.BackColor = System.Drawing.Color.Violet
        Me.labSPTarget.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSPTarget.ForeColor = System.Drawing.Color.Navy
        Me.labSPTarget.Location = New System.Drawing.Point(302, 160)
        Me.labSPTarget.Name = "labSPTarget"
        Me.labSPTarget.Size = New System.Drawing.Size(14, 13)
        Me.labSPTarget.TabIndex = 82
        Me.labSPTarget.Text = "0"
        '
        'labSPActual
        '
        Me.labSPActual.AutoSize = True
        Me.labSPActual.BackColor = System.Drawing.Color.Violet
        Me.labSPActual.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSPActual.ForeColor = System.Drawing.Color.Navy
        Me.labSPActual.Location = New System.Drawing.Point(204, 160)
        Me.labSPActual.Name = "labSPActual"
        Me.labSPActual.Size = New System.Drawing.Size(14, 13)
        Me.labSPActual.TabIndex = 81
        Me.labSPActual.Text = "0"
        '
        'labCPercentage
        '
        Me.labCPercentage.AutoSize = True
        Me.labCPercentage.BackColor = System.Drawing.Color.Violet
        Me.labCPercentage.ForeColor = System.Drawing.Color.Black
        Me.labCPercentage.Location = New System.Drawing.Point(486, 141)
        Me.labCPercentage.Name = "labCPercentage"
        Me.labCPercentage.Size = New System.Drawing.Size(27, 13)
        Me.labCPercentage.TabIndex = 80
        Me.labCPercentage.Text = "0 %"
        '
        'labIPercentage
        '
        Me.labIPercentage.AutoSize = True
        Me.labIPercentage.BackColor = System.Drawing.Color.Violet
        Me.labIPercentage.ForeColor = System.Drawing.Color.Black
        Me.labIPercentage.Location = New System.Drawing.Point(486, 122)
        Me.labIPercentage.Name = "labIPercentage"
        Me.labIPercentage.Size = New System.Drawing.Size(27, 13)
        Me.labIPercentage.TabIndex = 79
        Me.labIPercentage.Text = "0 %"
        '
        'labVPercentage
        '
        Me.labVPercentage.AutoSize = True
        Me.labVPercentage.BackColor = System.Drawing.Color.Violet
        Me.labVPercentage.ForeColor = System.Drawing.Color.Black
        Me.labVPercentage.Location = New System.Drawing.Point(486, 84)
        Me.labVPercentage.Name = "labVPercentage"
        Me.labVPercentage.Size = New System.Drawing.Size(27, 13)
        Me.labVPercentage.TabIndex = 78
        Me.labVPercentage.Text = "0 %"
        '
        'labQPercentage
        '
        Me.labQPercentage.AutoSize = True
        Me.labQPercentage.BackColor = System.Drawing.Color.Violet
        Me.labQPercentage.ForeColor = System.Drawing.Color.Black
        Me.labQPercentage.Location = New System.Drawing.Point(486, 65)
        Me.labQPercentage.Name = "labQPercentage"
        Me.labQPercentage.Size = New System.Drawing.Size(27, 13)
        Me.labQPercentage.TabIndex = 77
        Me.labQPercentage.Text = "0 %"
        '
        'labDPercentage
        '
        Me.labDPercentage.AutoSize = True
        Me.labDPercentage.BackColor = System.Drawing.Color.Violet
        Me.labDPercentage.ForeColor = System.Drawing.Color.Black
        Me.labDPercentage.Location = New System.Drawing.Point(486, 46)
        Me.labDPercentage.Name = "labDPercentage"
        Me.labDPercentage.Size = New System.Drawing.Size(27, 13)
        Me.labDPercentage.TabIndex = 76
        Me.labDPercentage.Text = "0 %"
        '
        'labCDifference
        '
        Me.labCDifference.AutoSize = True
        Me.labCDifference.BackColor = System.Drawing.Color.Violet
        Me.labCDifference.ForeColor = System.Drawing.Color.Black
        Me.labCDifference.Location = New System.Drawing.Point(400, 141)
        Me.labCDifference.Name = "labCDifference"
        Me.labCDifference.Size = New System.Drawing.Size(13, 13)
        Me.labCDifference.TabIndex = 75
        Me.labCDifference.Text = "0"
        '
        'labIDifference
        '
        Me.labIDifference.AutoSize = True
        Me.labIDifference.BackColor = System.Drawing.Color.Violet
        Me.labIDifference.ForeColor = System.Drawing.Color.Black
        Me.labIDifference.Location = New System.Drawing.Point(400, 122)
        Me.labIDifference.Name = "labIDifference"
        Me.labIDifference.Size = New System.Drawing.Size(13, 13)
        Me.labIDifference.TabIndex = 74
        Me.labIDifference.Text = "0"
        '
        'labVDifference
        '
        Me.labVDifference.AutoSize = True
        Me.labVDifference.BackColor = System.Drawing.Color.Violet
        Me.labVDifference.ForeColor = System.Drawing.Color.Black
        Me.labVDifference.Location = New System.Drawing.Point(400, 84)
        Me.labVDifference.Name = "labVDifference"
        Me.labVDifference.Size = New System.Drawing.Size(13, 13)
        Me.labVDifference.TabIndex = 73
        Me.labVDifference.Text = "0"
        '
        'labQDifference
        '
        Me.labQDifference.AutoSize = True
        Me.labQDifference.BackColor = System.Drawing.Color.Violet
        Me.labQDifference.ForeColor = System.Drawing.Color.Black
        Me.labQDifference.Location = New System.Drawing.Point(400, 65)
        Me.labQDifference.Name = "labQDifference"
        Me.labQDifference.Size = New System.Drawing.Size(13, 13)
        Me.labQDifference.TabIndex = 72
        Me.labQDifference.Text = "0"
        '
        'labDDifference
        '
        Me.labDDifference.AutoSize = True
        Me.labDDifference.BackColor = System.Drawing.Color.Violet
        Me.labDDifference.ForeColor = System.Drawing.Color.Black
        Me.labDDifference.Location = New System.Drawing.Point(400, 46)
        Me.labDDifference.Name = "labDDifference"
        Me.labDDifference.Size = New System.Drawing.Size(13, 13)
        Me.labDDifference.TabIndex = 71
        Me.labDDifference.Text = "0"
        '
        'labCTarget
        '
        Me.labCTarget.AutoSize = True
        Me.labCTarget.BackColor = System.Drawing.Color.Violet
        Me.labCTarget.ForeColor = System.Drawing.Color.Black
        Me.labCTarget.Location = New System.Drawing.Point(303, 141)
        Me.labCTarget.Name = "labCTarget"
        Me.labCTarget.Size = New System.Drawing.Size(13, 13)
        Me.labCTarget.TabIndex = 70
        Me.labCTarget.Text = "0"
        '
        'labITarget
        '
        Me.labITarget.AutoSize = True
        Me.labITarget.BackColor = System.Drawing.Color.Violet
        Me.labITarget.ForeColor = System.Drawing.Color.Black
        Me.labITarget.Location = New System.Drawing.Point(303, 122)
        Me.labITarget.Name = "labITarget"
        Me.labITarget.Size = New System.Drawing.Size(13, 13)
        Me.labITarget.TabIndex = 69
        Me.labITarget.Text = "0"
        '
        'labVTarget
        '
        Me.labVTarget.AutoSize = True
        Me.labVTarget.BackColor = System.Drawing.Color.Violet
        Me.labVTarget.ForeColor = System.Drawing.Color.Black
        Me.labVTarget.Location = New System.Drawing.Point(303, 84)
        Me.labVTarget.Name = "labVTarget"
        Me.labVTarget.Size = New System.Drawing.Size(13, 13)
        Me.labVTarget.TabIndex = 68
        Me.labVTarget.Text = "0"
        '
        'labQTarget
        '
        Me.labQTarget.AutoSize = True
        Me.labQTarget.BackColor = System.Drawing.Color.Violet
        Me.labQTarget.ForeColor = System.Drawing.Color.Black
        Me.labQTarget.Location = New System.Drawing.Point(303, 65)
        Me.labQTarget.Name = "labQTarget"
        Me.labQTarget.Size = New System.Drawing.Size(13, 13)
        Me.labQTarget.TabIndex = 67
        Me.labQTarget.Text = "0"
        '
        'labDTarget
        '
        Me.labDTarget.AutoSize = True
        Me.labDTarget.BackColor = System.Drawing.Color.Violet
        Me.labDTarget.ForeColor = System.Drawing.Color.Black
        Me.labDTarget.Location = New System.Drawing.Point(303, 46)
        Me.labDTarget.Name = "labDTarget"
        Me.labDTarget.Size = New System.Drawing.Size(13, 13)
        Me.labDTarget.TabIndex = 66
        Me.labDTarget.Text = "0"
        '
        'labCActual
        '
        Me.labCActual.AutoSize = True
        Me.labCActual.BackColor = System.Drawing.Color.Violet
        Me.labCActual.ForeColor = System.Drawing.Color.Black
        Me.labCActual.Location = New System.Drawing.Point(205, 141)
        Me.labCActual.Name = "labCActual"
        Me.labCActual.Size = New System.Drawing.Size(13, 13)
        Me.labCActual.TabIndex = 65
        Me.labCActual.Text = "0"
        '
        'labIActual
        '
        Me.labIActual.AutoSize = True
        Me.labIActual.BackColor = System.Drawing.Color.Violet
        Me.labIActual.ForeColor = System.Drawing.Color.Black
        Me.labIActual.Location = New System.Drawing.Point(205, 122)
        Me.labIActual.Name = "labIActual"
        Me.labIActual.Size = New System.Drawing.Size(13, 13)
        Me.labIActual.TabIndex = 64
        Me.labIActual.Text = "0"
        '
        'labVActual
        '
        Me.labVActual.AutoSize = True
        Me.labVActual.BackColor = System.Drawing.Color.Violet
        Me.labVActual.ForeColor = System.Drawing.Color.Black
        Me.labVActual.Location = New System.Drawing.Point(205, 84)
        Me.labVActual.Name = "labVActual"
        Me.labVActual.Size = New System.Drawing.Size(13, 13)
        Me.labVActual.TabIndex = 63
        Me.labVActual.Text = "0"
        '
        'labQActual
        '
        Me.labQActual.AutoSize = True
        Me.labQActual.BackColor = System.Drawing.Color.Violet
        Me.labQActual.ForeColor = System.Drawing.Color.Black
        Me.labQActual.Location = New System.Drawing.Point(205, 65)
        Me.labQActual.Name = "labQActual"
        Me.labQActual.Size = New System.Drawing.Size(13, 13)
        Me.labQActual.TabIndex = 62
        Me.labQActual.Text = "0"
        '
        'labDActual
        '
        Me.labDActual.AutoSize = True
        Me.labDActual.BackColor = System.Drawing.Color.Violet
        Me.labDActual.ForeColor = System.Drawing.Color.Black
        Me.labDActual.Location = New System.Drawing.Point(205, 46)
        Me.labDActual.Name = "labDActual"
        Me.labDActual.Size = New System.Drawing.Size(13, 13)
        Me.labDActual.TabIndex = 61
        Me.labDActual.Text = "0"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.BackColor = System.Drawing.Color.Violet
        Me.Label100.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.Black
        Me.Label100.Location = New System.Drawing.Point(486, 23)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(72, 13)
        Me.Label100.TabIndex = 60
        Me.Label100.Text = "Percentage"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.BackColor = System.Drawing.Color.Violet
        Me.Label101.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.Black
        Me.Label101.Location = New System.Drawing.Point(400, 23)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(37, 13)
        Me.Label101.TabIndex = 59
        Me.Label101.Text = "(+/-)"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.BackColor = System.Drawing.Color.Violet
        Me.Label102.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.Black
        Me.Label102.Location = New System.Drawing.Point(303, 23)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(45, 13)
        Me.Label102.TabIndex = 58
        Me.Label102.Text = "Target"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.BackColor = System.Drawing.Color.Violet
        Me.Label103.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.Black
        Me.Label103.Location = New System.Drawing.Point(205, 23)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(43, 13)
        Me.Label103.TabIndex = 57
        Me.Label103.Text = "Actual"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.BackColor = System.Drawing.Color.Violet
        Me.Label104.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.Navy
        Me.Label104.Location = New System.Drawing.Point(18, 160)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(39, 13)
        Me.Label104.TabIndex = 56
        Me.Label104.Text = "Total:"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.BackColor = System.Drawing.Color.Violet
        Me.Label105.ForeColor = System.Drawing.Color.Black
        Me.Label105.Location = New System.Drawing.Point(19, 141)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(99, 13)
        Me.Label105.TabIndex = 55
        Me.Label105.Text = "International Desk:"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.BackColor = System.Drawing.Color.Violet
        Me.Label106.ForeColor = System.Drawing.Color.Black
        Me.Label106.Location = New System.Drawing.Point(19, 122)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(136, 13)
        Me.Label106.TabIndex = 54
        Me.Label106.Text = "International Ticket Office:"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.BackColor = System.Drawing.Color.Violet
        Me.Label107.ForeColor = System.Drawing.Color.Black
        Me.Label107.Location = New System.Drawing.Point(18, 84)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(102, 13)
        Me.Label107.TabIndex = 53
        Me.Label107.Text = "Virgin Blue Counter:"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.BackColor = System.Drawing.Color.Violet
        Me.Label108.ForeColor = System.Drawing.Color.Black
        Me.Label108.Location = New System.Drawing.Point(18, 65)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(94, 13)
        Me.Label108.TabIndex = 52
        Me.Label108.Text = "QANTAS Counter:"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.BackColor = System.Drawing.Color.Violet
        Me.Label109.ForeColor = System.Drawing.Color.Black
        Me.Label109.Location = New System.Drawing.Point(18, 46)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(117, 13)
        Me.Label109.TabIndex = 51
        Me.Label109.Text = "Domestic Ticket Office:"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.BackColor = System.Drawing.Color.Violet
        Me.Label110.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.Black
        Me.Label110.Location = New System.Drawing.Point(18, 23)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(63, 13)
        Me.Label110.TabIndex = 50
        Me.Label110.Text = "Sale Point"
        '
        'Label112
        '
        Me.Label112.BackColor = System.Drawing.Color.Violet
        Me.Label112.Location = New System.Drawing.Point(8, 12)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(578, 175)
        Me.Label112.TabIndex = 49
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.lvDailySales)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(788, 369)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Walkup Sales"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lvDailySales
        '
        Me.lvDailySales.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.lvDailySales.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6, Me.ColumnHeader7, Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader37, Me.ColumnHeader31, Me.ColumnHeader33})
        Me.lvDailySales.FullRowSelect = True
        Me.lvDailySales.GridLines = True
        Me.lvDailySales.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvDailySales.HideSelection = False
        Me.lvDailySales.Location = New System.Drawing.Point(6, 6)
        Me.lvDailySales.MultiSelect = False
        Me.lvDailySales.Name = "lvDailySales"
        Me.lvDailySales.Size = New System.Drawing.Size(776, 357)
        Me.lvDailySales.TabIndex = 0
        Me.lvDailySales.UseCompatibleStateImageBehavior = False
        Me.lvDailySales.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Day"
        Me.ColumnHeader1.Width = 80
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Date"
        Me.ColumnHeader2.Width = 80
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Total"
        Me.ColumnHeader3.Width = 80
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "In CBD"
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Out CBD"
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "In GC"
        '
        'ColumnHeader7
        '
        Me.ColumnHeader7.Text = "Out GC"
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "In Sub"
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Out Sub"
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Weekly"
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Transfers"
        '
        'ColumnHeader37
        '
        Me.ColumnHeader37.Text = "Jalnonia Connect"
        '
        'ColumnHeader31
        '
        Me.ColumnHeader31.Text = "Nominal"
        '
        'ColumnHeader33
        '
        Me.ColumnHeader33.Text = "Tourist Card"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.lvTrips)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(788, 369)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Walkup Trips"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'lvTrips
        '
        Me.lvTrips.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.lvTrips.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14, Me.ColumnHeader15, Me.ColumnHeader16, Me.ColumnHeader17, Me.ColumnHeader18, Me.ColumnHeader19, Me.ColumnHeader20, Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader38, Me.ColumnHeader32})
        Me.lvTrips.FullRowSelect = True
        Me.lvTrips.GridLines = True
        Me.lvTrips.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvTrips.HideSelection = False
        Me.lvTrips.Location = New System.Drawing.Point(6, 6)
        Me.lvTrips.MultiSelect = False
        Me.lvTrips.Name = "lvTrips"
        Me.lvTrips.Size = New System.Drawing.Size(776, 357)
        Me.lvTrips.TabIndex = 1
        Me.lvTrips.UseCompatibleStateImageBehavior = False
        Me.lvTrips.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Day"
        Me.ColumnHeader12.Width = 80
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Date"
        Me.ColumnHeader13.Width = 80
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Total"
        Me.ColumnHeader14.Width = 80
        '
        'ColumnHeader15
        '
        Me.ColumnHeader15.Text = "In CBD"
        '
        'ColumnHeader16
        '
        Me.ColumnHeader16.Text = "Out CBD"
        '
        'ColumnHeader17
        '
        Me.ColumnHeader17.Text = "In GC"
        '
        'ColumnHeader18
        '
        Me.ColumnHeader18.Text = "Out GC"
        '
        'ColumnHeader19
        '
        Me.ColumnHeader19.Text = "In Sub"
        '
        'ColumnHeader20
        '
        Me.ColumnHeader20.Text = "Out Sub"
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "Weekly"
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "Transfers"
        '
        'ColumnHeader38
        '
        Me.ColumnHeader38.Text = "Jalnonia Connect"
        '
        'ColumnHeader32
        '
        Me.ColumnHeader32.Text = "Nominal"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.lvOfflineSales)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(788, 369)
        Me.TabPage5.TabIndex = 8
        Me.TabPage5.Text = "Offline Sales"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'lvOfflineSales
        '
        Me.lvOfflineSales.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.lvOfflineSales.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader39, Me.ColumnHeader40, Me.ColumnHeader41, Me.ColumnHeader42, Me.ColumnHeader44, Me.ColumnHeader46, Me.ColumnHeader49, Me.ColumnHeader50})
        Me.lvOfflineSales.FullRowSelect = True
        Me.lvOfflineSales.GridLines = True
        Me.lvOfflineSales.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvOfflineSales.HideSelection = False
        Me.lvOfflineSales.Location = New System.Drawing.Point(6, 6)
        Me.lvOfflineSales.MultiSelect = False
        Me.lvOfflineSales.Name = "lvOfflineSales"
        Me.lvOfflineSales.Size = New System.Drawing.Size(776, 357)
        Me.lvOfflineSales.TabIndex = 1
        Me.lvOfflineSales.UseCompatibleStateImageBehavior = False
        Me.lvOfflineSales.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader39
        '
        Me.ColumnHeader39.Text = "Day"
        Me.ColumnHeader39.Width = 80
        '
        'ColumnHeader40
        '
        Me.ColumnHeader40.Text = "Date"
        Me.ColumnHeader40.Width = 80
        '
        'ColumnHeader41
        '
        Me.ColumnHeader41.Text = "Total"
        Me.ColumnHeader41.Width = 80
        '
        'ColumnHeader42
        '
        Me.ColumnHeader42.Text = "CBD"
        Me.ColumnHeader42.Width = 80
        '
        'ColumnHeader44
        '
        Me.ColumnHeader44.Text = "Gold Coast"
        Me.ColumnHeader44.Width = 80
        '
        'ColumnHeader46
        '
        Me.ColumnHeader46.Text = "Suburban"
        Me.ColumnHeader46.Width = 80
        '
        'ColumnHeader49
        '
        Me.ColumnHeader49.Text = "Transfers"
        Me.ColumnHeader49.Width = 80
        '
        'ColumnHeader50
        '
        Me.ColumnHeader50.Text = "Jalnonia Connect"
        Me.ColumnHeader50.Width = 80
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.lvOfflineTrips)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(788, 369)
        Me.TabPage9.TabIndex = 9
        Me.TabPage9.Text = "Offline Trips"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'lvOfflineTrips
        '
        Me.lvOfflineTrips.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.lvOfflineTrips.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader43, Me.ColumnHeader45, Me.ColumnHeader47, Me.ColumnHeader48, Me.ColumnHeader52, Me.ColumnHeader54, Me.ColumnHeader57, Me.ColumnHeader58})
        Me.lvOfflineTrips.FullRowSelect = True
        Me.lvOfflineTrips.GridLines = True
        Me.lvOfflineTrips.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvOfflineTrips.HideSelection = False
        Me.lvOfflineTrips.Location = New System.Drawing.Point(6, 6)
        Me.lvOfflineTrips.MultiSelect = False
        Me.lvOfflineTrips.Name = "lvOfflineTrips"
        Me.lvOfflineTrips.Size = New System.Drawing.Size(776, 357)
        Me.lvOfflineTrips.TabIndex = 2
        Me.lvOfflineTrips.UseCompatibleStateImageBehavior = False
        Me.lvOfflineTrips.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader43
        '
        Me.ColumnHeader43.Text = "Day"
        Me.ColumnHeader43.Width = 80
        '
        'ColumnHeader45
        '
        Me.ColumnHeader45.Text = "Date"
        Me.ColumnHeader45.Width = 80
        '
        'ColumnHeader47
        '
        Me.ColumnHeader47.Text = "Total"
        Me.ColumnHeader47.Width = 80
        '
        'ColumnHeader48
        '
        Me.ColumnHeader48.Text = "CBD"
        Me.ColumnHeader48.Width = 80
        '
        'ColumnHeader52
        '
        Me.ColumnHeader52.Text = "Gold Coast"
        Me.ColumnHeader52.Width = 80
        '
        'ColumnHeader54
        '
        Me.ColumnHeader54.Text = "Suburban"
        Me.ColumnHeader54.Width = 80
        '
        'ColumnHeader57
        '
        Me.ColumnHeader57.Text = "Transfers"
        Me.ColumnHeader57.Width = 80
        '
        'ColumnHeader58
        '
        Me.ColumnHeader58.Text = "Jalnonia Connect"
        Me.ColumnHeader58.Width = 80
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.lvTransfers)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(788, 369)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Transfers"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'lvTransfers
        '
        Me.lvTransfers.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.lvTransfers.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader23, Me.ColumnHeader24, Me.ColumnHeader25, Me.ColumnHeader26, Me.ColumnHeader27, Me.ColumnHeader28, Me.ColumnHeader29, Me.ColumnHeader30})
        Me.lvTransfers.FullRowSelect = True
        Me.lvTransfers.GridLines = True
        Me.lvTransfers.HeaderStyle = System.Windows.Forms.ColumnHeaderStyle.Nonclickable
        Me.lvTransfers.HideSelection = False
        Me.lvTransfers.Location = New System.Drawing.Point(6, 6)
        Me.lvTransfers.MultiSelect = False
        Me.lvTransfers.Name = "lvTransfers"
        Me.lvTransfers.Size = New System.Drawing.Size(776, 357)
        Me.lvTransfers.TabIndex = 2
        Me.lvTransfers.UseCompatibleStateImageBehavior = False
        Me.lvTransfers.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "Day"
        Me.ColumnHeader23.Width = 80
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "Date"
        Me.ColumnHeader24.Width = 80
        '
        'ColumnHeader25
        '
        Me.ColumnHeader25.Text = "Total Trips"
        Me.ColumnHeader25.Width = 80
        '
        'ColumnHeader26
        '
        Me.ColumnHeader26.Text = "Total Fare"
        Me.ColumnHeader26.Width = 80
        '
        'ColumnHeader27
        '
        Me.ColumnHeader27.Text = "T/E Trips"
        Me.ColumnHeader27.Width = 80
        '
        'ColumnHeader28
        '
        Me.ColumnHeader28.Text = "T/E Fare"
        Me.ColumnHeader28.Width = 80
        '
        'ColumnHeader29
        '
        Me.ColumnHeader29.Text = "Virgin Trips"
        Me.ColumnHeader29.Width = 80
        '
        'ColumnHeader30
        '
        Me.ColumnHeader30.Text = "Virgin Fare"
        Me.ColumnHeader30.Width = 80
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.pbGraph)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(788, 369)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Prediction Graph"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'pbGraph
        '
        Me.pbGraph.Anchor = System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.pbGraph.BackColor = System.Drawing.Color.White
        Me.pbGraph.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pbGraph.Location = New System.Drawing.Point(6, 6)
        Me.pbGraph.Name = "pbGraph"
        Me.pbGraph.Size = New System.Drawing.Size(776, 357)
        Me.pbGraph.TabIndex = 0
        Me.pbGraph.TabStop = False
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Location = New System.Drawing.Point(724, 476)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(80, 23)
        Me.cmdClose.TabIndex = 5
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'groupMonth
        '
        Me.groupMonth.Controls.Add(Me.udYear)
        Me.groupMonth.Controls.Add(Me.comMonth)
        Me.groupMonth.Location = New System.Drawing.Point(12, 12)
        Me.groupMonth.Name = "groupMonth"
        Me.groupMonth.Size = New System.Drawing.Size(196, 57)
        Me.groupMonth.TabIndex = 0
        Me.groupMonth.TabStop = False
        Me.groupMonth.Text = "Month"
        '
        'udYear
        '
        Me.udYear.BackColor = System.Drawing.Color.White
        Me.udYear.Location = New System.Drawing.Point(127, 20)
        Me.udYear.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.udYear.Minimum = New Decimal(New Integer() {2005, 0, 0, 0})
        Me.udYear.Name = "udYear"
        Me.udYear.ReadOnly = True
        Me.udYear.Size = New System.Drawing.Size(54, 21)
        Me.udYear.TabIndex = 1
        Me.udYear.Value = New Decimal(New Integer() {2005, 0, 0, 0})
        '
        'comMonth
        '
        Me.comMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comMonth.FormattingEnabled = True
        Me.comMonth.Items.AddRange(New Object() {"January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"})
        Me.comMonth.Location = New System.Drawing.Point(15, 20)
        Me.comMonth.Name = "comMonth"
        Me.comMonth.Size = New System.Drawing.Size(102, 21)
        Me.comMonth.TabIndex = 0
        '
        'labProgress
        '
        Me.labProgress.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left
        Me.labProgress.AutoSize = True
        Me.labProgress.Location = New System.Drawing.Point(13, 481)
        Me.labProgress.Name = "labProgress"
        Me.labProgress.Size = New System.Drawing.Size(74, 13)
        Me.labProgress.TabIndex = 3
        Me.labProgress.Text = "Loading Data:"
        Me.labProgress.Visible = False
        '
        'pbProgress
        '
        Me.pbProgress.Anchor = System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left Or System.Windows.Forms.AnchorStyles.Right
        Me.pbProgress.Location = New System.Drawing.Point(93, 481)
        Me.pbProgress.Name = "pbProgress"
        Me.pbProgress.Size = New System.Drawing.Size(601, 14)
        Me.pbProgress.TabIndex = 4
        Me.pbProgress.Visible = False
        '
        'frmMonthlySummary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(820, 511)
        Me.Controls.Add(Me.pbProgress)
        Me.Controls.Add(Me.labProgress)
        Me.Controls.Add(Me.groupMonth)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.tc)
        Me.Controls.Add(Me.groupPrediction)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(836, 549)
        Me.Name = "frmMonthlySummary"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "Monthly Summary"
        Me.groupPrediction.ResumeLayout(False)
        Me.tc.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage8.ResumeLayout(False)
        CType(Me.pbGraph, System.ComponentModel.ISupportInitialize).EndInit()
        Me.groupMonth.ResumeLayout(False)
        CType(Me.udYear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
