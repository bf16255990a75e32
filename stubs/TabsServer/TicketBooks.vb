' Action=TicketBooks: ticket book sales, and (TicketBooks.fares.vb) the ticket book fares.
Partial Public Class TicketBooks

    Public Shared Function Handle(ByVal req As Request) As String
        Select Case req("SubAction")
            Case "ListFares", "AddFare", "UpdateFare", "FareDetails", "DeleteFare" : Return Fares(req)
        End Select
        Return Request.Failed("Unknown TicketBooks sub-action " & req("SubAction"))
    End Function

End Class
