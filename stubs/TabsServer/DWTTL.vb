' Action=DWTTL: the data warehouse as the Translink ticket system fills it from 1 November 2011: the
' ticket sub-actions of DWTQR with that system's columns, and the Translink devices' own
' transactions (shift events, Go Explore card sales, add values and deposits), which reach the real
' server from that system and here come from the seed file.
Public Module DWTTL
    Public Const Tables As String =
        "CREATE TABLE IF NOT EXISTS dwt_tl_transactions (id INTEGER PRIMARY KEY, saledate TEXT NOT NULL, saletime TEXT NOT NULL, " &
        "facilityid TEXT NOT NULL, salepoint TEXT NOT NULL, deviceid TEXT NOT NULL, staff TEXT NOT NULL DEFAULT '', " &
        "kind TEXT NOT NULL, cardtype TEXT NOT NULL DEFAULT '', amount REAL NOT NULL DEFAULT 0, payment TEXT NOT NULL DEFAULT '');"

    Private ReadOnly tlColumns As String =
        "strftime('%d/%m/%Y', saledate), saletime, facilityid, sellingstation, machinetype, machinenumber, originstop, origin, " &
        "destinationstop, destination, employeeid, ticketnumber, tickettype, passengertype, passengers, productname, " &
        "printf('%.2f', paidfare), printf('%.2f', calculatedfare), printf('%.2f', qrfare), printf('%.2f', jalnoniafare), trips, " &
        String.Join(", ", {1, 2, 3, 4}.Select(Function(n) "COALESCE(pay" & n & "desc, ''), " &
                                                 "CASE WHEN pay" & n & "amount IS NULL THEN '' ELSE printf('%.2f', pay" & n & "amount) END"))

    Private Const device As String = "strftime('%d/%m/%Y', saledate), saletime, facilityid, deviceid"

    Public Function Handle(ByVal req As Request) As String
        Dim transactions = "SELECT * FROM dwt_tl_transactions"
        Select Case req("SubAction")
            Case "DailyTakings" : Return DWTTakings.Handle(req)
            Case "TranslinkGoExplore"
                Return Request.Ok(DWT.Listing(req, transactions, device & ", printf('%.2f', amount), staff, cardtype", "kind = 'Go Explore'"))
            Case "TranslinkAddValues"
                Return Request.Ok(DWT.Listing(req, transactions, device & ", kind, printf('%.2f', amount), staff, cardtype, payment", "kind IN ('Add Value', 'Deposit')"))
            Case "TranslinkShiftEvents"
                Return Request.Ok(DWT.Listing(req, transactions, device & ", kind, staff", "kind IN ('Shift Start', 'Shift End')"))
            Case "TranslinkCashTotals"
                Return Request.Ok(DWT.Listing(req, CashSource(), "strftime('%d/%m/%Y', saledate), facilityid, deviceid, staff, printf('%.2f', cash)", "cash <> 0"))
            Case "TranslinkFareGap", "TranslinkOffpeakGap"
                ' Go Card trips charged less than the full fare, and what Translink pays for the gap.
                Dim condition = "basefare < fullfare" & If(req("SubAction") = "TranslinkOffpeakGap", " AND NOT " & DWT.Peak, "")
                Return Request.Ok(DWT.Listing(req, DWTGoCard.CardSource("GO"),
                    "strftime('%d/%m/%Y', saledate), saletime, origin, destination, passengertype, printf('%.2f', fullfare), " &
                    "printf('%.2f', basefare), printf('%.2f', fullfare - basefare), trips", condition))
        End Select
        Return DWTQR.Tickets(req, tlColumns)
    End Function

    ' The cash each device took in a day, from ticket sales paid in cash and cash transactions.
    Private Function CashSource() As String
        Dim ticketCash = String.Join(" + ", {1, 2, 3, 4}.Select(Function(n) "CASE WHEN pay" & n & "desc = 'Cash' THEN pay" & n & "amount ELSE 0 END"))
        Return "SELECT saledate, '' AS saletime, facilityid, deviceid, salepoint, staff, SUM(cash) AS cash FROM (" &
               "SELECT saledate, facilityid, machinenumber AS deviceid, salepoint, staff, " & ticketCash & " AS cash FROM (" & DWTQR.TicketSource() & ") " &
               "UNION ALL SELECT saledate, facilityid, deviceid, salepoint, staff, amount FROM dwt_tl_transactions WHERE payment = 'Cash') " &
               "GROUP BY saledate, facilityid, deviceid, salepoint, staff"
    End Function
End Module
