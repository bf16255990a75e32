' Designer-generated half of a Windows Forms class, declaring combo box and label controls plus
' private booking, trip, payment and fare fields that the class's other partial code shares.
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrebookedDRADETO
   Inherits System.Windows.Forms.Form

   'Required by the Windows Form Designer
   Private components As System.ComponentModel.IContainer

   ''' <summary>
   ''' WithEvents lets handlers in this class bind to these combo boxes through Handles clauses.
   ''' </summary>
   Friend WithEvents comPrams As System.Windows.Forms.ComboBox
   Friend WithEvents comPushBikes As System.Windows.Forms.ComboBox
   Friend WithEvents comFishingRods As System.Windows.Forms.ComboBox
   Friend WithEvents comGolfClubs As System.Windows.Forms.ComboBox
   Friend WithEvents comSurfboards As System.Windows.Forms.ComboBox
   Friend WithEvents labConLuggageOversize As System.Windows.Forms.Label
   Friend WithEvents Label35 As System.Windows.Forms.Label

   Private myJourneyType As JourneyType
   Private myFares As FareType

   Private bookingID As String
   Private serviceID As String
   Private trip1ID As String
   Private trip2ID As String
   Private paymentAmount As Double
   Private upgradeCost As Double
   Private originalPayment As Double
   Private returnPickupTime As String
   Private arrivalTerminal As String
   Private voucherID As String

   ''' <summary>
   ''' This array stays Nothing until assigned, so callers must check it before indexing.
   ''' </summary>
   Private trainIDs() As String

   ''' <summary>
   ''' These public integer counts start at zero and can be set from outside the form.
   ''' </summary>
   Public infant06Seat As Integer
   Public infant64Seat As Integer
   Public children47Seat As Integer
   Public infantSeatCount As Integer
   Public childrenSeatCount As Integer

End Class
