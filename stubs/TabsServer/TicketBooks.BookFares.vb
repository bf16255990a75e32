' Action=TicketBooks, the sub-actions of Fares > Ticket Books: the price of a ticket of each ticket
' book type (CBD, Gold Coast, Zone 1) over date ranges.
Partial Public Class TicketBooks
    Public Const FaresTables As String =
        "CREATE TABLE IF NOT EXISTS ticket_book_fares (id INTEGER PRIMARY KEY, TicketType TEXT NOT NULL, " &
        "StartDate TEXT, EndDate TEXT, Amount REAL);"

    Private Shared ReadOnly FareColumns() As String = {"StartDate", "EndDate", "Amount"}

    Private Shared Function Fares(ByVal req As Request) As String
        Select Case req("SubAction")
            Case "ListFares" : Return QRFares.ListRows(req, "ticket_book_fares", FareColumns, "TicketType = @p0", req("TicketType"))
            Case "AddFare" : Return QRFares.AddRow(req, "ticket_book_fares", FareColumns, "TicketType", req("TicketType"))
            Case "UpdateFare" : Return QRFares.UpdateRow(req, "ticket_book_fares", FareColumns)
            Case "FareDetails" : Return QRFares.RowDetails(req, "ticket_book_fares", FareColumns)
        End Select
        Return QRFares.DeleteRow(req, "ticket_book_fares")
    End Function

End Class
