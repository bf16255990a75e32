''' <summary>
''' Lists the Translink devices' shift starts and ends in a sale date range: the Go Explore card form
''' with another sub-action and columns.
''' </summary>
Public Class frmDWTTranslinkShiftEvents
    Inherits frmDWTTranslinkGoExplore

    Protected Overrides ReadOnly Property listingSubAction As String = "TranslinkShiftEvents"
    Protected Overrides ReadOnly Property listingHeaders As String = "Event Date|Event Time|Facility ID|Device ID|Event|Jalnonia Staff"

    Public Sub New()
        MyBase.New()
        Me.Name = "frmDWTTranslinkShiftEvents"
        Me.Text = "Data Warehouse - Translink: Shift Events"
    End Sub
End Class
