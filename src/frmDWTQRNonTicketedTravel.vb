''' <summary>
''' Lists the travel that the ticket systems recorded without a ticket number, in a sale date range:
''' the non-Jalnonia tickets form with another sub-action.
''' </summary>
Public Class frmDWTQRNonTicketedTravel
    Inherits frmDWTQRNonJalnoniaTickets

    Protected Overrides ReadOnly Property listingSubAction As String = "QRNonTicketed"

    Public Sub New()
        MyBase.New()
        Me.Name = "frmDWTQRNonTicketedTravel"
        Me.Text = "Data Warehouse - Tickets: Non-Ticketed Travel"
    End Sub
End Class
