' Declares the state for a Windows Forms form: its result labels and the private fields that hold
' per-period fare and trip figures, targets and running totals. Because the class is Partial,
' these declarations merge with the form's other partial declarations into one class. Every Dim
' field is class-level, so each is private and shared by all members of one form instance for that
' form's lifetime. The PdfSharp import brings that library's namespace into scope for this file.
Imports PdfSharp

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMonthlySummary
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend makes each label reachable from anywhere in the assembly. WithEvents lets Handles
    ''' clauses bind event handlers to whichever control instance the field currently holds.
    ''' </summary>
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents labYieldDifference As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents labYieldTarget As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label
    Friend WithEvents labYieldPercentage As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents labGrandDifference As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents labGrandTarget As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents labTouristCard As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents labTouristPercentage As System.Windows.Forms.Label
    Friend WithEvents labTouristDifference As System.Windows.Forms.Label
    Friend WithEvents labTouristTarget As System.Windows.Forms.Label
    Friend WithEvents labTouristActual As System.Windows.Forms.Label
    ''' <summary>
    ''' The unqualified Label type resolves through the namespaces imported for the project, not
    ''' through the full path used in the declarations above.
    ''' </summary>
    Friend WithEvents Label84 As Label
    Friend WithEvents labWalkupTouristDifference As Label
    Friend WithEvents labWalkupTouristTarget As Label
    Friend WithEvents labWalkupTouristActual As Label
    Friend WithEvents Label82 As Label
    Friend WithEvents ColumnHeader33 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents labTotalSales As System.Windows.Forms.Label
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents labTotalTrips As System.Windows.Forms.Label
    Friend WithEvents labJPercentage As System.Windows.Forms.Label
    Friend WithEvents labJDifference As System.Windows.Forms.Label
    Friend WithEvents labJTarget As System.Windows.Forms.Label
    Friend WithEvents labJActual As System.Windows.Forms.Label
    Friend WithEvents Label89 As System.Windows.Forms.Label

    ''' <summary>
    ''' Arrays declared without bounds stay Nothing until they are assigned or ReDim'd. Indexing one
    ''' before that throws a NullReferenceException.
    ''' </summary>
    Dim lastMonthFigures() As Double
    Dim lastYearFigures() As Double
    Dim thisMonthFigures() As Double
    ''' <summary>
    ''' The Double minimum and maximum fields start at 0.0 until they are assigned, so a 0.0 here
    ''' can also mean the value was never set.
    ''' </summary>
    Dim lastMonthMinimum As Double
    Dim lastMonthMaximum As Double
    Dim lastYearMinimum As Double
    Dim lastYearMaximum As Double
    Dim thisMonthMinimum As Double
    Dim thisMonthMaximum As Double

    ''' <summary>
    ''' A bound of 4 allocates five zero-initialised elements, indices 0 through 4. Index 5 throws
    ''' IndexOutOfRangeException.
    ''' </summary>
    Dim previousActuals(4) As Double

    ''' <summary>
    ''' holidayCount is stored apart from publicHolidays, so nothing in the language keeps it equal
    ''' to the array's length.
    ''' </summary>
    Dim publicHolidays() As String
    Dim holidayCount As Integer
    Dim daysInMonth As Integer

    Dim gcpTripsAvailable As Integer
    Dim gcpAmount As Double
    Dim gcoExpense As Double

    ''' <summary>
    ''' Fare and trip arrays come in pairs: the fare array is Double and the trip array is Integer.
    ''' The language does not make paired arrays the same length.
    ''' </summary>
    Dim walkupInBoundCBDAFare() As Double
    Dim walkupInBoundCBDTrips() As Integer

    Dim walkupOutBoundCBDAFare() As Double
    Dim walkupOutBoundCBDTrips() As Integer

    Dim walkupInBoundGCAFare() As Double
    Dim walkupInBoundGCTrips() As Integer

    Dim walkupOutBoundGCAFare() As Double
    Dim walkupOutBoundGCTrips() As Integer

    Dim walkupInBoundSubAFare() As Double
    Dim walkupInBoundSubTrips() As Integer

    Dim walkupOutBoundSubAFare() As Double
    Dim walkupOutBoundSubTrips() As Integer

    Dim walkupWeeklyAFare() As Double
    Dim walkupWeeklyTrips() As Integer

    Dim walkupTransfersAFare() As Double
    Dim walkupTransfersTrips() As Integer

    Dim walkupACAFare() As Double
    Dim walkupACTrips() As Integer

    ''' <summary>
    ''' The tourist figures have a fare array but no matching trip array.
    ''' </summary>
    Dim walkupTouristFare() As Double

    ''' <summary>
    ''' goCardNominalTrips is typed Double, unlike the Integer trip arrays around it, so it can hold
    ''' fractional values.
    ''' </summary>
    Dim goCardNominalFare() As Double
    Dim goCardNominalTrips() As Double

    Dim offlineCBDAFare() As Double
    Dim offlineCBDTrips() As Integer

    Dim offlineGCAFare() As Double
    Dim offlineGCTrips() As Integer

    Dim offlineSubAFare() As Double
    Dim offlineSubTrips() As Integer

    Dim offlineTransfersAFare() As Double
    Dim offlineTransfersTrips() As Integer

    Dim offlineACAFare() As Double
    Dim offlineACTrips() As Integer

    Dim kidsTravelFreeTrips() As Integer

    ''' <summary>
    ''' virginFixedAmount is a Boolean and is False until it is assigned.
    ''' </summary>
    Dim qantasTransferFare As Double
    Dim virginTransferFare As Double
    Dim virginFixedAmount As Boolean
    Dim qantasTrips() As Integer
    Dim virginTrips() As Integer

    Dim walkupLimoFare() As Double
    Dim offlineLimoFare() As Double

    Dim walkupSmartPassFare() As Double
    Dim offlineSmartPassFare() As Double

    Dim walkupFunPassFare() As Double
    Dim offlineFunPassFare() As Double

    Dim walkupBrisPassFare() As Double
    Dim offlineBrisPassFare() As Double

    Dim walkupConxionFare() As Double
    Dim offlineConxionFare() As Double

    Dim sqCBDFare() As Double
    Dim sqGCFare() As Double
    Dim sqSubFare() As Double
    Dim sqTransfersFare() As Double
    Dim sqACFare() As Double

    Dim agentCBDFare() As Double
    Dim agentGCFare() As Double
    Dim agentSubFare() As Double
    Dim agentTransfersFare() As Double
    Dim agentACFare() As Double

    ''' <summary>
    ''' The walkup targets are single values, not per-day arrays. targetWalkupTrips is an Integer,
    ''' while the money targets are Double.
    ''' </summary>
    Dim targetWalkupCBD As Double
    Dim targetWalkupGoldCoast As Double
    Dim targetWalkupSuburban As Double
    Dim targetWalkupJalnoniaConnect As Double
    Dim targetWalkupTerminalTransfers As Double
    Dim targetWalkupWeeklies As Double
    Dim targetWalkupTouristCard As Double
    Dim targetWalkupTrips As Integer

    Dim targetOfflineCBD As Double
    Dim targetOfflineGoldCoast As Double
    Dim targetOfflineSuburban As Double
    Dim targetOfflineJalnoniaConnect As Double
    Dim targetOfflineTerminalTransfers As Double
    Dim targetOfflineTrips As Integer

    ''' <summary>
    ''' These four fields use scalar amounts and scalar trip counts rather than arrays.
    ''' </summary>
    Dim tourEastCBD As Double
    Dim tourEastGoldCoast As Double
    Dim tourEastCBDTrips As Integer
    Dim tourEastGoldCoastTrips As Integer

    Dim targetDomestic As Double
    Dim targetQantas As Double
    Dim targetVirgin As Double
    Dim targetInternational As Double
    Dim targetCounter As Double
    Dim targetJetStar As Double

    ''' <summary>
    ''' Each fare array here lines up by name with a target field above and a total field below.
    ''' </summary>
    Dim fareDomestic() As Double
    Dim fareQantas() As Double
    Dim fareVirgin() As Double
    Dim fareInternational() As Double
    Dim fareCounter() As Double
    Dim fareJetStar() As Double

    Dim totalDomestic As Double
    Dim totalQantas As Double
    Dim totalVirgin As Double
    Dim totalInternational As Double
    Dim totalCounter As Double
    Dim totalJetStar As Double

    ''' <summary>
    ''' The trip totals are Integer. VB checks integer arithmetic by default, so a sum above
    ''' 2,147,483,647 throws an OverflowException instead of wrapping.
    ''' </summary>
    Dim totalWalkupInBoundCBDAFare As Double
    Dim totalWalkupInBoundCBDTrips As Integer

    Dim totalWalkupOutBoundCBDAFare As Double
    Dim totalWalkupOutBoundCBDTrips As Integer

    Dim totalWalkupInBoundGCAFare As Double
    Dim totalWalkupInBoundGCTrips As Integer

    Dim totalWalkupOutBoundGCAFare As Double
    Dim totalWalkupOutBoundGCTrips As Integer

    Dim totalWalkupInBoundSubAFare As Double
    ''' <summary>
    ''' Only some categories carry a second fare total in addition to the A total.
    ''' </summary>
    Dim totalWalkupInBoundSubQFare As Double
    Dim totalWalkupInBoundSubTrips As Integer

    Dim totalWalkupOutBoundSubAFare As Double
    Dim totalWalkupOutBoundSubQFare As Double
    Dim totalWalkupOutBoundSubTrips As Integer

    Dim totalWalkupWeeklyAFare As Double
    Dim totalWalkupWeeklyTrips As Integer

    Dim totalWalkupTransfersAFare As Double
    Dim totalWalkupTransfersTrips As Integer

    Dim totalWalkupNominalFare As Double
    Dim totalWalkupNominalTrips As Integer

    Dim totalWalkupACAFare As Double
    Dim totalWalkupACQFare As Double
    Dim totalWalkupACTrips As Integer

    Dim totalWalkupTouristFare As Double

    Dim totalOfflineCBDAFare As Double
    Dim totalOfflineCBDTrips As Integer

    Dim totalOfflineGCAFare As Double
    Dim totalOfflineGCQFare As Double
    Dim totalOfflineGCTrips As Integer

    Dim totalOfflineSubAFare As Double
    Dim totalOfflineSubQFare As Double
    Dim totalOfflineSubTrips As Integer

    Dim totalOfflineTransfersAFare As Double
    Dim totalOfflineTransfersTrips As Integer

    Dim totalOfflineACAFare As Double
    Dim totalOfflineACQFare As Double
    Dim totalOfflineACTrips As Integer

    ''' <summary>
    ''' These two fare totals are Integer. Assigning a Double to them rounds to the nearest whole
    ''' number with ties going to the even neighbour, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Dim totalQantasFare As Integer
    Dim totalVirginFare As Integer

    Dim totalQantasTrips As Integer
    Dim totalVirginTrips As Integer

    ''' <summary>
    ''' This count has no matching fare array or fare total.
    ''' </summary>
    Dim totalKidsTravelFreeTrips As Integer

    Dim totalWalkupLimoFare As Double
    Dim totalOfflineLimoFare As Double

    Dim totalWalkupSmartPassFare As Double
    Dim totalOfflineSmartPassFare As Double

    Dim totalWalkupFunPassFare As Double
    Dim totalOfflineFunPassFare As Double

    Dim totalWalkupBrisPassFare As Double
    Dim totalOfflineBrisPassFare As Double

    Dim totalWalkupConxionFare As Double
    Dim totalOfflineConxionFare As Double

    ''' <summary>
    ''' totalSouthernQueensland sits beside the per-category totals as a separate field, so its
    ''' relation to them depends on whatever code assigns it.
    ''' </summary>
    Dim totalSQCBDFare As Double
    Dim totalSQGCFare As Double
    Dim totalSQSubFare As Double
    Dim totalSQTransfersFare As Double
    Dim totalSQACFare As Double
    Dim totalSouthernQueensland As Double

    Dim totalAgentCBDFare As Double
    Dim totalAgentGCFare As Double
    Dim totalAgentSubFare As Double
    Dim totalAgentTransfersFare As Double
    Dim totalAgentACFare As Double

    ''' <summary>
    ''' These combined targets are separate fields, not computed properties, so they hold whatever
    ''' was last assigned. targetTrips is an Integer, while the money targets are Double.
    ''' </summary>
    Dim targetWalkup As Double
    Dim targetOffline As Double
    Dim targetTrips As Integer
    Dim targetTotal As Double

    Dim gcoTotal As Double

    ''' <summary>
    ''' startDate holds Date's minimum value until it is assigned.
    ''' </summary>
    Dim startDate As Date

End Class
