''' <summary>
''' Tour East's sales for each month, for the CBD and the Gold Coast, in dollars (ex GST) and trips.
''' The monthly summary counts them with the offline sales and trips.
''' </summary>
Public Class frmFinanceTourEast
    Inherits frmFinanceMonthFigures

    Private Sub frmFinanceTourEast_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        loadFigures(comMonth, udYear, {txtCBD, txtCBDTrips, txtGoldCoast, txtGoldCoastTrips}, cmdOK, cmdCancel,
                    "ListTourEast", "SaveTourEast", "TourEastMonths", {"TourEastCBD", "TourEastCBDTrips", "TourEastGoldCoast", "TourEastGoldCoastTrips"})
    End Sub
End Class
