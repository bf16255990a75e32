''' <summary>
''' Totals the Go Card trips by month: the EMV monthly totals form with the Go Card action.
''' </summary>
Public Class frmDWTGoMonthly
    Inherits frmDWTEMVMonthly

    Protected Overrides ReadOnly Property cardAction As String = "DWTGoCard"
    Protected Overrides ReadOnly Property cardSubAction As String = "GoMonthly"

    Public Sub New()
        MyBase.New()
        Me.Name = "frmDWTGoMonthly"
        Me.Text = "Data Warehouse - Go Card: Monthly Totals"
    End Sub
End Class
