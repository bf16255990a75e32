' Action=DWTEMV: trips paid by tapping a bank card (EMV) from 1 January 2023, which reach the real
' server from the card system and here come from the seed file (table dwt_cardtrips, system EMV).
Public Module DWTEMV
    Private Const emvColumns As String =
        "strftime('%d/%m/%Y', saledate), saletime, origin, destination, fareinstrument, passengertype, tokentype, " &
        "printf('%.2f', basefare), printf('%.2f', jalnoniarevenue), printf('%.2f', translinkrevenue), printf('%.2f', loyalty), trips"

    Public Function Handle(ByVal req As Request) As String
        Return DWTGoCard.Cards(req, "EMV", "EMV", emvColumns)
    End Function
End Module
