''' <summary>
''' Totals the ticket sales by the hour of the day over a sale date range: the daily totals form
''' with another sub-action and a time column in place of the date.
''' </summary>
Public Class frmDWTQRHourly
    Inherits frmDWTQRDaily

    Protected Overrides ReadOnly Property totalsSubAction As String = "QRHourly"
    Protected Overrides ReadOnly Property periodColumn As String = "Time"

    Public Sub New()
        MyBase.New()
        Me.Name = "frmDWTQRHourly"
        Me.Text = "Data Warehouse - QR Tickets: Hourly Totals"
    End Sub
End Class
