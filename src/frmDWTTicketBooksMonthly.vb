''' <summary>
''' Data Warehouse > Ticket Books > Monthly Totals: each month's sales, tickets and invoiced amount of
''' each ticket book type, on the monthly form.
''' </summary>
Public Class frmDWTTicketBooksMonthly
    Inherits frmDWTWebRTMonthly

    Protected Overrides ReadOnly Property totalsAction As String = "DWTTicketBooks"
    Protected Overrides ReadOnly Property totalsSubAction As String = "TicketBooksMonthly"
    Protected Overrides ReadOnly Property totalsHeadings As String = "Date|Ticket Book Type|Number of Sales|Number of Tickets|Invoiced Amount (inc GST)"

    Public Sub New()
        MyBase.New()
        Me.Name = "frmDWTTicketBooksMonthly"
        Me.Text = "Data Warehouse - Ticket Books: Monthly Totals"
    End Sub
End Class
