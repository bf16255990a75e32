''' <summary>
''' Totals the Go Card trips by day: the EMV daily totals form with the Go Card action and no first
''' day.
''' </summary>
Public Class frmDWTGoDaily
    Inherits frmDWTEMVDaily

    Protected Overrides ReadOnly Property cardAction As String = "DWTGoCard"
    Protected Overrides ReadOnly Property cardSubAction As String = "GoDaily"
    Protected Overrides ReadOnly Property firstDay As Date = Date.MinValue

    Public Sub New()
        MyBase.New()
        Me.Name = "frmDWTGoDaily"
        Me.Text = "Data Warehouse - Go Card: Daily Totals"
    End Sub
End Class
