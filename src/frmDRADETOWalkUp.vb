' Prices a walk-up trip for the form's current party. retrieveFares reads the suburb boxes, the
' chosen special, the adult and child counts and myJourneyType, then asks the web service for the
' day's fares. It stores those fares in myFares and writes a party total to labConFareAmount.
' allSpecials and specialCount must be filled before a special can be matched by name.
Option Strict Off
Option Explicit On

Imports System.Math
Imports System.Data.SqlClient
Imports PdfSharp
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports PdfSharp.Fonts
Imports System.ComponentModel

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmDRADETOWalkUp
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents comSpecials As System.Windows.Forms.ComboBox
    Friend WithEvents chkPaxNoReturn As System.Windows.Forms.CheckBox
    Friend WithEvents txtOC As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtLuggageOversize As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents comWheelchairs As System.Windows.Forms.ComboBox
    Friend WithEvents comPrams As System.Windows.Forms.ComboBox
    Friend WithEvents comPushBikes As System.Windows.Forms.ComboBox
    Friend WithEvents comFishingRods As System.Windows.Forms.ComboBox
    Friend WithEvents comGolfClubs As System.Windows.Forms.ComboBox
    Friend WithEvents comSurfboards As System.Windows.Forms.ComboBox
    Friend WithEvents labConLuggageOversize As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label

    ''' <summary>
    ''' Only entries 0 to specialCount - 1 are searched, so specialCount must not exceed the array's
    ''' length.
    ''' </summary>
    Private allSpecials() As specialType

    Private specialCount As Integer

    Public infant06Seat As Integer
    Public infant64Seat As Integer
    Public children47Seat As Integer

    Public infantSeatCount As Integer
    Public childrenSeatCount As Integer

    Private myJourneyType As JourneyType
    Private myFares As FareType

    Private bookingID As String
    Private trainIDs() As String

    Private returnPickupTime As String

    Private voucherID As String

    ''' <summary>
    ''' Fetches today's Jalnonia Connect fares for the chosen suburbs and special into myFares and
    ''' shows the party's fare on the confirmation panel. Infants travel free.
    ''' </summary>
    Private Sub retrieveFares()

        ' With no first suburb, no request is made, and myFares and the shown fare keep their
        ' earlier values.
        If comSuburb1.Text = "" Then Exit Sub

        ' The second suburb defaults to the first, so a same-address trip or a blank second suburb
        ' is priced within one suburb.
        Dim suburb2 As String = comSuburb1.Text
        If chkUseSameAddress.Checked = False And comSuburb2.Text <> "" Then
            suburb2 = comSuburb2.Text
        End If

        ' The specials list is filtered by party size, so the special is found by its name.
        Dim fareID As String = ""
        ' Index 0 counts as no special. A name with no match also leaves fareID empty, and the
        ' empty value is still sent.
        If comSpecials.SelectedIndex > 0 Then
            For i As Integer = 0 To specialCount - 1
                If allSpecials(i).specialName = comSpecials.Text Then
                    fareID = allSpecials(i).fareID
                    Exit For
                End If
            Next
        End If

        Dim myWeb As New Web
        myWeb.Action = "JalnoniaConnectFares"
        ' The invariant culture keeps the date as day/month/year on any machine locale. A raw "&"
        ' in a suburb would start a new query argument, so "A & B" is sent as "A | B".
        myWeb.ExtraArgs = "&ACAction=WalkUpFares&TravelDate=" & Today.ToString("dd/MM/yyyy", System.Globalization.CultureInfo.InvariantCulture) & _
                          "&Suburb1=" & comSuburb1.Text.Replace("&", "|") & _
                          "&Suburb2=" & suburb2.Replace("&", "|") & _
                          "&FareID=" & fareID
        myWeb.ConnectToWebServer()

        ' On failure, the server's text is shown and myFares keeps its earlier values.
        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
            myWeb = Nothing
            Exit Sub
        End If

        ' One line, split on "|", in FareType order: adult, child and family single and return,
        ' then the first and return segment extras.
        Dim f() As String = myWeb.serverMessage.Split("|"c)
        myWeb = Nothing

        ' CDbl converts by the current culture. A reply with fewer than eight fields or a
        ' non-numeric field throws here, leaving myFares partly updated.
        myFares.adult1Single = CDbl(f(0))
        myFares.adult1Return = CDbl(f(1))
        myFares.child1Single = CDbl(f(2))
        myFares.child1Return = CDbl(f(3))
        myFares.family1Single = CDbl(f(4))
        myFares.family1Return = CDbl(f(5))
        myFares.firstSegmentExtra = CDbl(f(6))
        myFares.returnSegmentExtra = CDbl(f(7))

        Dim adults As Integer = 0
        Dim children As Integer = 0
        ' When parsing fails, TryParse sets the count to 0, so unreadable counts add nothing to
        ' the fare.
        If txtAdults.Text <> "" Then Integer.TryParse(txtAdults.Text, adults)
        If txtChildren.Text <> "" Then Integer.TryParse(txtChildren.Text, children)

        Dim fare As Double
        ' Family fares are stored but not used here. For example, 2 adults at 30 return and 1
        ' child at 15 return, with extras of 5 and 5, give 60 + 15 + 10 = 85.
        If myJourneyType = JourneyType.JalnoniaConnectReturnAirport Then
            fare = adults * myFares.adult1Return + children * myFares.child1Return + myFares.firstSegmentExtra + myFares.returnSegmentExtra
        Else
            fare = adults * myFares.adult1Single + children * myFares.child1Single + myFares.firstSegmentExtra
        End If

        ' "0.00" rounds to two places, using the current culture's decimal separator.
        labConFareAmount.Text = "$ " & fare.ToString("0.00")

    End Sub

End Class
