' Declares the controls and form-level state for one part of a designer-generated Windows Forms
' class. The label and print-document controls are declared WithEvents, so their events can be
' bound with Handles clauses. The fields keep values between event handlers: saved identifiers, a
' tick counter, arrays paired with count and page fields, and passenger, luggage, equipment and
' payment values. Because the class is partial, every member here is visible to all other parts of
' the form.
Imports TABS.Utility.Enumerations

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTouchScreen
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend lets code anywhere in the assembly reach these labels, and WithEvents lets a method
    ''' subscribe to their events with a Handles clause.
    ''' </summary>
    Friend WithEvents labScanTrip2Date2 As System.Windows.Forms.Label
    Friend WithEvents labScanTrip1Travel2 As System.Windows.Forms.Label
    Friend WithEvents labScanTrip1Date2 As System.Windows.Forms.Label
    Friend WithEvents labScanTrip2Travel1 As System.Windows.Forms.Label
    Friend WithEvents labScanTrip2Date1 As System.Windows.Forms.Label
    Friend WithEvents labScanChildren1 As System.Windows.Forms.Label
    Friend WithEvents labScanAdults1 As System.Windows.Forms.Label
    Friend WithEvents labScanPartyName1 As System.Windows.Forms.Label
    Friend WithEvents labScanTrip2Scan2 As System.Windows.Forms.Label
    Friend WithEvents labScanTrip2Scan1 As System.Windows.Forms.Label
    Friend WithEvents labScanTrip1Scan2 As System.Windows.Forms.Label
    Friend WithEvents labScanTrip1Scan1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Declared WithEvents like the labels, so a method can handle this print document's events
    ''' through a Handles clause.
    ''' </summary>
    Friend WithEvents PrintDocument2 As System.Drawing.Printing.PrintDocument
    Friend WithEvents labDRADETOLuggage As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label

    Dim myJourneyType As JourneyType
    Dim fw As FocusWidget
    '======================================================================='
    'Class level variables to keep track of where we were before the PB event
    Dim bookingID As String
    Dim serviceID As String
    Dim trip1ID As String
    Dim trip2ID As String
    Dim selectedServiceType As String
    '=======================================================================
    Dim tickSeconds As Integer       'Counter for making Start Buttons flash.
    '=======================================================================
    Dim allBookings() As bookType 'List of pending bookings
    Dim bookingCount As Integer     'Holds the number of current bookings
    Dim bookingPageCount As Integer  'Holds the current page number
    '=======================================================================
    Dim allAccom() As accomType
    Dim accomCount As Integer
    Dim accomPageCount As Integer
    '=======================================================================
    Dim allSpecials() As specialType
    Dim specialCount As Integer
    '=======================================================================
    Dim allQRSpecialIDs() As String
    Dim allQRSpecialNames() As String
    Dim specialQRCount As Integer
    '=======================================================================
    Dim suburbs() As String     'List of the suburbs belonging to each letter
    Dim suburbCount As Integer  'How many suburbs begin with current letter
    '=======================================================================
    Dim adults As Integer
    Dim children As Integer
    Dim infants As Integer
    Dim arrivalTerminal As String
    Dim returnTerminal As String
    Dim flightNumber2 As String

    Dim accommodationName As String
    Dim accommodationAddress As String
    Dim accommodationSuburb As String
    Dim retAccommodationName As String
    Dim retAccommodationAddress As String
    Dim retAccommodationSuburb As String
    Dim returnPickupTime As String

    Dim luggageOversize As Integer
    Dim luggageLarge As Integer
    Dim luggageMedium As Integer
    Dim luggageSmall As Integer

    ''' <summary>
    ''' These are Public, so code outside the form can set them directly. They hold String values,
    ''' not numbers.
    ''' </summary>
    Public surfboards As String
    Public golfclubs As String
    Public fishingrods As String
    Public pushbikes As String
    Public prams As String
    Public wheelchairs As String

    Dim stationID As String
    Dim stationName As String
    Dim selectedTrain As Integer
    Dim brokenJourney As String

    ''' <summary>
    ''' Double is binary floating point, so amounts such as 0.1 + 0.2 do not add to exactly 0.3.
    ''' Comparisons of these values need rounding.
    ''' </summary>
    Dim upgradeCost As Double
    Dim paymentAmount As Double
    Dim originalPayment As Double
    Dim scanSegmentOfTravel As Integer
    '=======================================================================
    Dim voucherID As String
    '=======================================================================
    Public driverInstructions As String
    '=======================================================================


    Public infant06Seat As Integer
    Public infant64Seat As Integer
    Public children47Seat As Integer
    Public infantSeatCount As Integer
    Public childrenSeatCount As Integer

End Class
