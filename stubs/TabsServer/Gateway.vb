' Stand-in for the bank's card payment gateway (the vpcdps address the reservation window posts card
' payments to; its setting paymentGateway points runs and tests here). A card payment is a billing
' service that can't be had: this one declines every payment, or an expired card, unless a test's
' own call has set Approving.
Public Class Gateway
    Public Shared Approving As Boolean
    Private Shared lastReceipt As Integer

    ' The gateway's reply to a payment, in its name=value form.
    Public Shared Function Answer(ByVal values As Dictionary(Of String, String)) As String
        Dim card As String = "", expiry As String = ""
        values.TryGetValue("vpc_CardNum", card)
        values.TryGetValue("vpc_CardExp", expiry)
        Dim code = "2", message = "Declined"
        ' The expiry comes as YYMM; a card is good to the end of its month.
        If expiry.Length <> 4 OrElse New Date(2000 + CInt(expiry.Substring(0, 2)), CInt(expiry.Substring(2, 2)), 1).AddMonths(1) <= Today Then
            code = "4"
            message = "Expired Card"
        ElseIf Approving Then
            code = "0"
            message = "Approved"
        End If
        Dim kind = If(card.StartsWith("4"), "VC", If(card.StartsWith("5"), "MC", If(card.StartsWith("34") Or card.StartsWith("37"), "AE", "BC")))
        lastReceipt += 1
        Return "vpc_TxnResponseCode=" & code & "&vpc_Message=" & message & "&vpc_Card=" & kind &
            If(code = "0", "&vpc_ReceiptNo=" & (100000 + lastReceipt) & "&vpc_TransactionNo=" & lastReceipt, "")
    End Function
End Class
