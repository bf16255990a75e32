''' <summary>
''' Data Warehouse > Reservations > Monthly Totals: each month's passenger trips and revenue of the
''' bookings by market segment, the monthly website form over every sale method.
''' </summary>
Public Class frmDWTReservationsMonthly
    Inherits frmDWTWebRTMonthly

    Protected Overrides ReadOnly Property totalsAction As String = "DWTReservations"
    Protected Overrides ReadOnly Property totalsSubAction As String = "ReservationsMonthly"

    Public Sub New()
        MyBase.New()
        Me.Name = "frmDWTReservationsMonthly"
        Me.Text = "Data Warehouse - Reservations: Monthly Totals"
    End Sub
End Class
