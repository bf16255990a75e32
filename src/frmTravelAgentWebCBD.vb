''' <summary>
''' The promo codes that travel agents' customers enter for CBD web fares (frmTravelAgentWeb).
''' </summary>
Public Class frmTravelAgentWebCBD
    Inherits frmTravelAgentWeb

    Protected Overrides ReadOnly Property product As String = "CBD"

    Public Sub New()
        MyBase.New()
        Me.Name = "frmTravelAgentWebCBD"
        Me.Text = "Travel Agent Promo Codes - CBD"
    End Sub
End Class
