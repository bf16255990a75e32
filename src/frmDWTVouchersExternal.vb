''' <summary>
''' Data Warehouse > Vouchers > External Products: the external product sales recorded in a sale date
''' range, on the donations form.
''' </summary>
Public Class frmDWTVouchersExternal
    Inherits frmDWTReservationsDonations

    Protected Overrides ReadOnly Property listSubAction As String = "ExternalVouchers"
    Protected Overrides ReadOnly Property listHeadings As String = "Sale Date|External Product|Amount (inc GST)|Commission|Seller Name"

    Public Sub New()
        MyBase.New()
        Me.Name = "frmDWTVouchersExternal"
        Me.Text = "Data Warehouse - Vouchers: External Products"
        Me.Label1.Text = "Sale Date:"
    End Sub
End Class
