Imports System.Globalization

' Action=QRFile: a batch of a QR ticket file (General.importQRFile), one ticket sale a record, the
' records separated by CR and "!", their fields by "|": origin, destination, machine type, machine
' number, selling station, sale date, sale time, ticket number, ticket type, passenger type,
' passengers, paid fare, calculated fare, QR fare, Jalnonia fare and trips. Stored in dwt_tickets.
Public Module QRFile
    Public Function Handle(ByVal req As Request) As String
        Dim records = req("TicketCache").Split({vbCr & "!"}, StringSplitOptions.RemoveEmptyEntries)
        Dim sales As New List(Of Object())
        For Each record In records
            Dim f = record.Split("|"c)
            Dim saleDate As DateTime
            If f.Length <> 16 OrElse Not DateTime.TryParseExact(f(5), {"dd/MM/yyyy", "d/M/yyyy", "dd/MM/yy", "yyyy/MM/dd"}, CultureInfo.InvariantCulture, DateTimeStyles.None, saleDate) Then
                Return Request.Failed("Invalid QR ticket record: " & record)
            End If
            sales.Add({saleDate.ToString("yyyy-MM-dd"), f(6), f(0), f(1), f(2), f(3), f(4), f(7), f(8), f(9), CInt(f(10)),
                       Val(f(11)), Val(f(12)), Val(f(13)), Val(f(14)), CInt(f(15))})
        Next
        ' Every record is checked before any is stored.
        For Each sale In sales
            req.Execute("INSERT INTO dwt_tickets (saledate, saletime, origin, destination, machinetype, machinenumber, sellingstation, " &
                        "ticketnumber, tickettype, passengertype, passengers, paidfare, calculatedfare, qrfare, jalnoniafare, trips) " &
                        "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14, @p15)", sale)
        Next
        Return Request.Ok(sales.Count & " QR tickets stored")
    End Function
End Module
