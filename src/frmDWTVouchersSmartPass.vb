''' <summary>
''' Data Warehouse > Vouchers > SmartPass: the SmartPass bookings made in a booking date range with
''' their voucher numbers, on the donations form.
''' </summary>
Public Class frmDWTVouchersSmartPass
    Inherits frmDWTReservationsDonations

    Protected Overrides ReadOnly Property listSubAction As String = "SmartPassVouchers"
    Protected Overrides ReadOnly Property listHeadings As String = "Booking Number|Booking Date|Product Type|Voucher Number|Party Name|Total Charge (inc GST)"

    Public Sub New()
        MyBase.New()
        Me.Name = "frmDWTVouchersSmartPass"
        Me.Text = "Data Warehouse - Vouchers: SmartPass"
    End Sub
End Class
