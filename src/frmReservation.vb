' Declares fields of a Windows Forms form: its controls and a BackgroundWorker are declared
' WithEvents so handlers can bind to them through Handles clauses, and private and public fields
' hold the current selections, string identifiers and Boolean flags.
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.Security
Imports System.Media
Imports System.Threading

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmReservation
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach to these controls, and assigning a new instance to
    ''' the field moves those handlers to it.
    ''' </summary>
    Friend WithEvents comAffiliate As System.Windows.Forms.ComboBox
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents comPassengerType As System.Windows.Forms.ComboBox
    Friend WithEvents rbETicketReturnC As System.Windows.Forms.RadioButton
    Friend WithEvents rbETicketSingleC As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents rbETicketReturnA As System.Windows.Forms.RadioButton
    Friend WithEvents rbETicketSingleA As System.Windows.Forms.RadioButton
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents cmdIndia As System.Windows.Forms.Button
    Friend WithEvents cmdUnitedStates As System.Windows.Forms.Button
    Friend WithEvents cmdChina As System.Windows.Forms.Button
    Friend WithEvents cmdGermany As System.Windows.Forms.Button
    Friend WithEvents cmdFrance As System.Windows.Forms.Button
    Friend WithEvents cmdTaiwan As System.Windows.Forms.Button
    Friend WithEvents cmdSouthKorea As System.Windows.Forms.Button
    Friend WithEvents cmdSMS As System.Windows.Forms.Button
    ''' <summary>
    ''' DoWork runs on a thread-pool thread, so controls should be updated only from ProgressChanged
    ''' or RunWorkerCompleted when the worker is started from the UI thread.
    ''' </summary>
    Friend WithEvents thread2 As System.ComponentModel.BackgroundWorker

    Private myTravelType As TravelType
    Private myJourneyType As JourneyType
    Private myFares As FareType
    Public invoiceGenerated As Boolean

    ''' <summary>
    ''' These strings start as Nothing, which VB's = operator treats as equal to "".
    ''' </summary>
    Public reservationID As String
    Private resActive As String
    Private serviceID As String
    Private trip1ID As String
    Private trip2ID As String

    ''' <summary>
    ''' Both flags start False until code sets them.
    ''' </summary>
    Private needsSaving As Boolean
    Private loadFares As Boolean

End Class
