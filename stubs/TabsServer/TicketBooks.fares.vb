' Action=TicketBooks, the sub-actions of Fares > Ticket Books: the price of a ticket of each ticket
' book type (CBD, Gold Coast, Zone 1) over date ranges.
Partial Public Class TicketBooks
    Public Const FaresTables As String =
        "CREATE TABLE IF NOT EXISTS ticket_book_fares (id INTEGER PRIMARY KEY, TicketType TEXT NOT NULL, " &
        "StartDate TEXT, EndDate TEXT, Amount REAL);"

End Class
