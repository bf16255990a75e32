''' <summary>
''' Lists the cash each Translink device took each day, from ticket sales and other transactions: the
''' Go Explore card form with another sub-action and columns.
''' </summary>
Public Class frmDWTTranslinkCashTotals
    Inherits frmDWTTranslinkGoExplore

    Protected Overrides ReadOnly Property listingSubAction As String = "TranslinkCashTotals"
    Protected Overrides ReadOnly Property listingHeaders As String = "Sale Date|Facility ID|Device ID|Jalnonia Staff|Cash Total"

    Public Sub New()
        MyBase.New()
        Me.Name = "frmDWTTranslinkCashTotals"
        Me.Text = "Data Warehouse - Translink: Cash Totals"
    End Sub
End Class
