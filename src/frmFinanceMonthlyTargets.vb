''' <summary>
''' The targets of each month that the monthly summary measures the month against: walk-up and
''' offline sales (ex GST) and trips by segment, and the sales of each sale point.
''' </summary>
Public Class frmFinanceMonthlyTargets
    Inherits frmFinanceMonthFigures

    Private Sub frmFinanceMonthlyTargets_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The boxes in the order the monthly summary reads the targets.
        Dim boxes() As TextBox = {txtWalkupCBD, txtWalkupGoldCoast, txtWalkupSuburban, txtWalkupJalnoniaConnect, txtWalkupTransfers,
                                  txtOfflineCBD, txtOfflineGoldCoast, txtOfflineSuburban, txtOfflineJalnoniaConnect, txtOfflineTransfers,
                                  txtWalkupWeeklies, txtWalkupTrips, txtOfflineTrips, txtWalkupTouristCard,
                                  txtDomestic, txtQantas, txtVirgin, txtInternational, txtInternationalDesk, txtJetStar}
        loadFigures(comMonth, udYear, boxes, cmdOK, cmdCancel,
                    "ListTargets", "SaveTargets", "TargetMonths", Enumerable.Range(0, boxes.Length).Select(Function(i) "Target" & i).ToArray())
    End Sub
End Class
