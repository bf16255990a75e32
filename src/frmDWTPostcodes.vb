''' <summary>
''' Data Warehouse > Postcodes: each month's postcode captures of each postcode (or a visitor's
''' country), on the monthly form.
''' </summary>
Public Class frmDWTPostcodes
    Inherits frmDWTWebRTMonthly

    Protected Overrides ReadOnly Property totalsAction As String = "DWTReservations"
    Protected Overrides ReadOnly Property totalsSubAction As String = "PostcodesMonthly"
    Protected Overrides ReadOnly Property totalsHeadings As String = "Date|Postcode / Country|Number of Captures"

    Public Sub New()
        MyBase.New()
        Me.Name = "frmDWTPostcodes"
        Me.Text = "Data Warehouse - Postcodes: Monthly Totals"
    End Sub
End Class
