''' <summary>
''' The promo codes that travel agents' customers enter for suburban web fares (frmTravelAgentWeb).
''' </summary>
Public Class frmTravelAgentWebSuburban
    Inherits frmTravelAgentWeb

    Protected Overrides ReadOnly Property product As String = "Suburban"

    Public Sub New()
        MyBase.New()
        Me.Name = "frmTravelAgentWebSuburban"
        Me.Text = "Travel Agent Promo Codes - Suburban"
    End Sub
End Class
