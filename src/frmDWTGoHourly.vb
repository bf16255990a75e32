''' <summary>
''' Totals the Go Card trips by the hour of the day: the EMV hourly totals form with the Go Card
''' action and no first day.
''' </summary>
Public Class frmDWTGoHourly
    Inherits frmDWTEMVHourly

    Protected Overrides ReadOnly Property cardAction As String = "DWTGoCard"
    Protected Overrides ReadOnly Property cardSubAction As String = "GoHourly"
    Protected Overrides ReadOnly Property firstDay As Date = Date.MinValue

    Public Sub New()
        MyBase.New()
        Me.Name = "frmDWTGoHourly"
        Me.Text = "Data Warehouse - Go Card: Hourly Totals"
    End Sub
End Class
