''' <summary>
''' Lists the value added to cards and the deposits taken by the Translink devices: the Go Explore
''' card form with another sub-action and columns.
''' </summary>
Public Class frmDWTTranslinkAddValues
    Inherits frmDWTTranslinkGoExplore

    Protected Overrides ReadOnly Property listingSubAction As String = "TranslinkAddValues"
    Protected Overrides ReadOnly Property listingHeaders As String = "Sale Date|Sale Time|Facility ID|Device ID|Transaction|Nett Value|Jalnonia Staff|Card Type|Payment"

    Public Sub New()
        MyBase.New()
        Me.Name = "frmDWTTranslinkAddValues"
        Me.Text = "Data Warehouse - Translink: Add Values & Deposits"
    End Sub
End Class
