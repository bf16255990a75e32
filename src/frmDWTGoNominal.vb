''' <summary>
''' Lists the Go Card trips charged a nominal fare (no tap off): the EMV nominal fares form with the
''' Go Card action and no first day.
''' </summary>
Public Class frmDWTGoNominal
    Inherits frmDWTEMVNominal

    Protected Overrides ReadOnly Property cardAction As String = "DWTGoCard"
    Protected Overrides ReadOnly Property cardSubAction As String = "GoNominal"
    Protected Overrides ReadOnly Property firstDay As Date = Date.MinValue

    Public Sub New()
        MyBase.New()
        Me.Name = "frmDWTGoNominal"
        Me.Text = "Data Warehouse - Go Card: Nominal Trips"
    End Sub
End Class
