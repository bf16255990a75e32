' Declares the form's shared state: a three-slot train array and one ButtonArray or LabelArray
' object for each group of on-screen controls, all created as soon as the form instance is. It
' also holds the constructor and disposal logic.
Imports TABS.Utility.Constants
Imports TABS.Utility.Enumerations

Partial Public Class frmTouchScreen
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' In VB the 2 is the upper index, so this array holds three elements, indices 0 to 2.
    ''' </summary>
    Private trainIDs(2) As frmTouchScreen.trainType

    ' Control arrays
    Private startButtons As New ButtonArray
    Private upgradeButtons As New ButtonArray
    Private numberButtons1 As New ButtonArray
    Private letterButtons1 As New ButtonArray
    Private returnButtons1 As New ButtonArray
    Private accomLetters As New ButtonArray
    Private accomButtons As New ButtonArray
    Private oversizeButtons As New ButtonArray
    Private largeButtons As New ButtonArray
    Private mediumButtons As New ButtonArray
    Private smallButtons As New ButtonArray
    Private trainButtons As New ButtonArray
    Private letterButtons2 As New ButtonArray
    Private suburbLetters As New ButtonArray
    Private suburbButtons As New ButtonArray
    Private returnButtons2 As New ButtonArray
    Private postButtons As New ButtonArray
    Private scanButtons As New ButtonArray
    Private adultButtons1 As New ButtonArray
    Private childButtons1 As New ButtonArray
    Private infantButtons1 As New ButtonArray
    Private specialButtons As New ButtonArray
    Private qrSpecialButtons As New ButtonArray

    Private startName As New LabelArray
    Private startTime As New LabelArray
    Private startFlight As New LabelArray
    Private accomName As New LabelArray
    Private accomAddress As New LabelArray
    Private accomSuburb As New LabelArray
    Private trainStations As New LabelArray
    Private trainTimes As New LabelArray
    Private specialDates As New LabelArray

    ''' <summary>
    ''' Field initializers above run before InitializeComponent, so every control-array object
    ''' already exists when the designer code runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose call, where disposing is True, and
        ' only when it was created.
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        ' The base call always runs, even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub
End Class
