''' <summary>
''' Data Warehouse > Reservations > Web Mailing List: each email address that web bookings made in a
''' booking date range gave, on the donations form.
''' </summary>
Public Class frmDWTWebMailingList
    Inherits frmDWTReservationsDonations

    Protected Overrides ReadOnly Property listSubAction As String = "WebMailingList"
    Protected Overrides ReadOnly Property listHeadings As String = "Email|Party Name|Last Booking Date|Bookings"

    Public Sub New()
        MyBase.New()
        Me.Name = "frmDWTWebMailingList"
        Me.Text = "Data Warehouse - Reservations: Web Mailing List"
    End Sub
End Class
