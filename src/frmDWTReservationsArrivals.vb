''' <summary>
''' Data Warehouse > Reservations > Arrivals: the booked legs that leave the airport in a travel date
''' range, by flight time, on the daily form.
''' </summary>
Public Class frmDWTReservationsArrivals
    Inherits frmDWTWebRTDaily

    Protected Overrides ReadOnly Property dailyAction As String = "DWTReservations"
    Protected Overrides ReadOnly Property dailySubAction As String = "Arrivals"
    Protected Overrides ReadOnly Property dailyHeadings As String = "Travel Date|Flight Number|Flight Time|Reservation Number|Party Name|Passengers|Station / Accommodation|Suburb"

    Public Sub New()
        MyBase.New()
        Me.Name = "frmDWTReservationsArrivals"
        Me.Text = "Data Warehouse - Reservations: Arrivals"
        Me.Label16.Text = "Travel Start Date:"
        Me.Label1.Text = "Travel End Date:"
    End Sub
End Class
