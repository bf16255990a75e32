' Declares part of the main window as a designer-generated partial Form class, holding its menu
' entries and separators as fields. The menu items are declared WithEvents so methods in the class
' can handle their clicks through Handles clauses. Two private integer counters sit alongside the
' controls as shared state.
Imports PdfSharp.Pdf
Imports PdfSharp
Imports System.Threading
Imports System.Security.Cryptography
Imports Microsoft.SqlServer.Server
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Nothing is assigned here, so the field stays Nothing until some code in the class sets it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' With WithEvents, assigning a new object to one of these fields moves any Handles-bound
    ''' handlers from the old object to the new one.
    ''' </summary>
    Friend WithEvents WelcomeMessagesToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As ToolStripSeparator
    Friend WithEvents IndividualBookingSMSToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator36 As ToolStripSeparator
    Friend WithEvents ToolStripSeparator41 As ToolStripSeparator
    Friend WithEvents MarketShareAnalysisToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents EMVToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents HourlyTotalsToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents DailyTotalsToolStripMenuItem4 As ToolStripMenuItem
    Friend WithEvents MonthlyTotalsToolStripMenuItem6 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator53 As ToolStripSeparator
    Friend WithEvents DailyListingToolStripMenuItem2 As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator74 As ToolStripSeparator
    Friend WithEvents NominalTripsToolStripMenuItem1 As ToolStripMenuItem
    Friend WithEvents TravelByTicketTypeToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents PaperTicketYieldToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ToolStripSeparator81 As ToolStripSeparator
    Friend WithEvents DonationsToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents SpecialFarePatronageToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents LaunchTouchscreenToolStripMenuItem1 As ToolStripMenuItem

    ''' <summary>
    ''' Both integers start at zero, and as Private fields they can be reached only from frmMain's
    ''' own partial declarations.
    ''' </summary>
    Private alertSecond As Integer
    Private notificationSecond As Integer
End Class
