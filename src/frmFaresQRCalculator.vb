''' <summary>
''' Lists stations from the web server when the form loads, and shows the fares for the chosen
''' station. Loading fills the combo box and selects its first item, which raises
''' SelectedIndexChanged and fetches that station's fares at once. Each fare request sends today's
''' date and the station name, and gets back one value per line. The handler reads those lines by
''' fixed position into the A, S and C labels. Either request failing shows the server's message and
''' leaves the labels as they were.
''' </summary>
Public Class frmFaresQRCalculator
    Private Sub frmFaresQRCalculator_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Every price label starts at "$ 0.00", so the form shows zeros if the station list cannot
        ' be loaded.
        labASingle.Text = "$ 0.00"
        labSSingle.Text = "$ 0.00"
        labCSingle.Text = "$ 0.00"
        labAReturn.Text = "$ 0.00"
        labSReturn.Text = "$ 0.00"
        labCReturn.Text = "$ 0.00"
        labAGoCard.Text = "$ 0.00"
        labSGoCard.Text = "$ 0.00"
        labCGoCard.Text = "$ 0.00"
        labAOffPeak.Text = "$ 0.00"
        labSOffPeak.Text = "$ 0.00"
        labCOffPeak.Text = "$ 0.00"


        comStation.Items.Clear()
        Dim WebAccess As New Web
        WebAccess.Action = "QRStations"
        WebAccess.ExtraArgs = "&QRAction=ListStations"
        WebAccess.ConnectToWebServer()
        ' On failure serverMessage carries the error text, and the combo box stays empty.
        If WebAccess.result = False Then
            MsgBox(WebAccess.serverMessage, MsgBoxStyle.Exclamation)
            WebAccess = Nothing
            Exit Sub
        End If
        ' Stations arrive as one pipe-separated string, so "X|Y" gives two entries, used both for
        ' the list and for autocomplete; an empty message leaves the list empty.
        If WebAccess.serverMessage <> "" Then
            Dim ServerResponse() As String
            ServerResponse = WebAccess.serverMessage.Split("|"c)
            comStation.Items.AddRange(ServerResponse)
            comStation.AutoCompleteCustomSource.AddRange(ServerResponse)
            ' Choosing index 0 raises SelectedIndexChanged, so the first station's fares load
            ' right away.
            comStation.SelectedIndex = 0
        End If
        WebAccess = Nothing

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub comStation_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comStation.SelectedIndexChanged
        'Send Action request to the server
        Dim WebAccess As New Web
        WebAccess.Action = "Reservations"
        ' Ampersands in the station name become pipes, so they are not read as the "&" that
        ' separates arguments in ExtraArgs.
        WebAccess.ExtraArgs = "&ResAction=ListFares&Product=QRSingle&TravelAgent=None&TravelDate=" & Today.ToString("dd/MM/yyyy") & "&Station=" & comStation.Text.Replace("&", "|")
        WebAccess.ConnectToWebServer()
        If WebAccess.result = False Then
            MsgBox(WebAccess.serverMessage, MsgBoxStyle.Exclamation)
            WebAccess = Nothing
            Exit Sub
        End If
        Dim ServerResponse() As String
        ServerResponse = WebAccess.serverMessage.Split(Chr(10))
        WebAccess = Nothing
        'Show the fares on page 
        labASingle.Text = "$ " & CType(ServerResponse(3), Double).ToString("0.00")
        labAReturn.Text = "$ " & CType(ServerResponse(4), Double).ToString("0.00")
        labSSingle.Text = "$ " & CType(ServerResponse(7), Double).ToString("0.00")
        labSReturn.Text = "$ " & CType(ServerResponse(8), Double).ToString("0.00")
        labCSingle.Text = "$ " & CType(ServerResponse(5), Double).ToString("0.00")
        labCReturn.Text = "$ " & CType(ServerResponse(6), Double).ToString("0.00")
        If ServerResponse(23) = "" Then
            labAGoCard.Text = "N/A"
        Else
            labAGoCard.Text = "$ " & CType(ServerResponse(23), Double).ToString("0.00")
        End If
        If ServerResponse(24) = "" Then
            labSGoCard.Text = "N/A"
        Else
            labSGoCard.Text = "$ " & CType(ServerResponse(24), Double).ToString("0.00")
        End If
        If ServerResponse(25) = "" Then
            labCGoCard.Text = "N/A"
        Else
            labCGoCard.Text = "$ " & CType(ServerResponse(25), Double).ToString("0.00")
        End If
        If ServerResponse(26) = "" Then
            labAOffPeak.Text = "N/A"
        Else
            labAOffPeak.Text = "$ " & CType(ServerResponse(26), Double).ToString("0.00")
        End If
        If ServerResponse(27) = "" Then
            labSOffPeak.Text = "N/A"
        Else
            labSOffPeak.Text = "$ " & CType(ServerResponse(27), Double).ToString("0.00")
        End If
        If ServerResponse(28) = "" Then
            labCOffPeak.Text = "N/A"
        Else
            labCOffPeak.Text = "$ " & CType(ServerResponse(28), Double).ToString("0.00")
        End If
    End Sub
End Class
