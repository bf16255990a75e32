''' <summary>
''' Lists the off-peak Go Card trips with the gap between the full fare and the off-peak fare, in a
''' travel date range: the fare gap form with another sub-action and other column names.
''' </summary>
Public Class frmDWTTranslinkOffpeakGap
    Inherits frmDWTTranslinkFareGap

    Protected Overrides ReadOnly Property gapSubAction As String = "TranslinkOffpeakGap"
    Protected Overrides ReadOnly Property gapHeaders As String = "Off-Peak Fare|Off-Peak Gap"

    Public Sub New()
        MyBase.New()
        Me.Name = "frmDWTTranslinkOffpeakGap"
        Me.Text = "Data Warehouse - Translink: Off-Peak Gap"
    End Sub
End Class
