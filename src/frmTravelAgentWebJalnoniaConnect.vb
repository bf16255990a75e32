''' <summary>
''' The promo codes that travel agents' customers enter for Jalnonia Connect web fares (frmTravelAgentWeb).
''' </summary>
Public Class frmTravelAgentWebJalnoniaConnect
    Inherits frmTravelAgentWeb

    Protected Overrides ReadOnly Property product As String = "JalnoniaConnect"

    Public Sub New()
        MyBase.New()
        Me.Name = "frmTravelAgentWebJalnoniaConnect"
        Me.Text = "Travel Agent Promo Codes - Jalnonia Connect"
    End Sub
End Class
