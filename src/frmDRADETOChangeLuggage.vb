''' <summary>
''' Loads one trip's luggage details from the web server, lets the user edit them, and sends the
''' changes back. On load, the six item combos are reset to their first entry. A "ShowLuggage"
''' request keyed by remoteName then returns newline-separated fields, which fill the four count
''' boxes, the comments and the combos. OK checks the counts, builds a "ChangeLuggage" query string
''' from the controls and closes with DialogResult OK only if the server reports success. Both
''' requests use Web the same way: set Action and ExtraArgs, call ConnectToWebServer, then read
''' result and serverMessage.
''' </summary>
Public Class frmDRADETOChangeLuggage

    ''' <summary>
    ''' Shared by the four count boxes. Control keys such as backspace still work, so a box can be
    ''' cleared to empty.
    ''' </summary>
    Private Sub Number_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles txtLuggageOversize.KeyPress, _
        txtLuggageLarge.KeyPress, _
        txtLuggageMedium.KeyPress, _
        txtLuggageSmall.KeyPress

        ' Only allow control characters and digits.

        If Char.IsControl(e.KeyChar) Then
            ' Allow all control characters.
        Else
            Select Case e.KeyChar
                Case "0"c To "9"c  ' Allow digits.
                Case Else
                    ' If it was a character we didn't allow, then
                    ' set Handled to true. This cancels the keypress.
                    e.Handled = True
            End Select
        End If

    End Sub

    Private Sub frmDRADETOChangeLuggage_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim Data() As String

        ' First entries are the defaults, so an item the server sends as empty or "N" keeps them.
        comSurfboards.SelectedIndex = 0
        comGolfClubs.SelectedIndex = 0
        comFishingRods.SelectedIndex = 0
        comPushBikes.SelectedIndex = 0
        comPrams.SelectedIndex = 0
        comWheelchairs.SelectedIndex = 0

        Dim Web As New Web
        Web.Action = "DRADETOJobs"
        Web.ExtraArgs = "&" & "SubAction=ShowLuggage" & "&" & "TripID=" & remoteName
        Web.ConnectToWebServer()

        If Not Web.result Then
            MsgBox(Web.serverMessage, MsgBoxStyle.Exclamation)
            Web = Nothing
            Exit Sub
        End If

        ' The reply must hold at least twelve lines (indexes 0 to 11), or the indexing below
        ' throws.
        Data = Web.serverMessage.Split(Chr(10))
        Web = Nothing

        txtLuggageOversize.Text = Data(0)
        txtLuggageLarge.Text = Data(1)
        txtLuggageMedium.Text = Data(2)
        txtLuggageSmall.Text = Data(3)
        txtLuggageComments.Text = Data(4)
        chkNoLuggage.Checked = False
        ' Ticked only when all four counts are empty. A count of "0" is not empty, so it leaves
        ' the box clear.
        If txtLuggageOversize.Text = "" And txtLuggageLarge.Text = "" And txtLuggageMedium.Text = "" And txtLuggageSmall.Text = "" Then chkNoLuggage.Checked = True

        ' For each item field, empty or "N" keeps the default and "Y" selects the second entry.
        ' Any other value, such as "2", is written straight into the combo text.
        If Data(5) <> "" And Data(5) <> "N" Then If Data(5) = "Y" Then comSurfboards.SelectedIndex = 1 Else comSurfboards.Text = Data(5)
        If Data(6) <> "" And Data(6) <> "N" Then If Data(6) = "Y" Then comGolfClubs.SelectedIndex = 1 Else comGolfClubs.Text = Data(6)
        If Data(7) <> "" And Data(7) <> "N" Then If Data(7) = "Y" Then comFishingRods.SelectedIndex = 1 Else comFishingRods.Text = Data(7)
        If Data(8) <> "" And Data(8) <> "N" Then If Data(8) = "Y" Then comPushBikes.SelectedIndex = 1 Else comPushBikes.Text = Data(8)
        If Data(9) <> "" And Data(9) <> "N" Then If Data(9) = "Y" Then comPrams.SelectedIndex = 1 Else comPrams.Text = Data(9)
        If Data(10) <> "" And Data(10) <> "N" Then If Data(10) = "Y" Then comWheelchairs.SelectedIndex = 1 Else comWheelchairs.Text = Data(10)

        ' This overwrites the comments set from Data(4), so the twelfth line wins.
        txtLuggageComments.Text = Data(11)

    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        Me.Close()
        Exit Sub

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        Dim ExtraArgs As String

        ' With no-luggage ticked, the counts may be blank and are sent as they are. Otherwise at
        ' least one count is needed.
        If chkNoLuggage.Checked = False Then
            If txtLuggageOversize.Text = "" And txtLuggageLarge.Text = "" And txtLuggageMedium.Text = "" And txtLuggageSmall.Text = "" Then
                MsgBox("Luggage details have not been entered!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        Me.Cursor = Cursors.WaitCursor
        ExtraArgs = "&" & "SubAction=ChangeLuggage" & "&" & "TripID=" & remoteName

        ExtraArgs = ExtraArgs & "&" & "LuggageOversize=" & txtLuggageOversize.Text
        ExtraArgs = ExtraArgs & "&" & "LuggageLarge=" & txtLuggageLarge.Text
        ExtraArgs = ExtraArgs & "&" & "LuggageMedium=" & txtLuggageMedium.Text
        ExtraArgs = ExtraArgs & "&" & "LuggageSmall=" & txtLuggageSmall.Text
        ' Ampersands become "|" so the comments cannot split the "&"-separated arguments. Line
        ' breaks become spaces, and the text is upper-cased.
        ExtraArgs = ExtraArgs & "&" & "LuggageComments=" & txtLuggageComments.Text.ToUpper.Replace("&", "|").Replace(vbCrLf, " ")
        ExtraArgs = ExtraArgs & "&" & "Surfboards=" & comSurfboards.Text
        ExtraArgs = ExtraArgs & "&" & "GolfClubs=" & comGolfClubs.Text
        ExtraArgs = ExtraArgs & "&" & "FishingRods=" & comFishingRods.Text
        ExtraArgs = ExtraArgs & "&" & "Pushbikes=" & comPushBikes.Text
        ExtraArgs = ExtraArgs & "&" & "Prams=" & comPrams.Text
        ExtraArgs = ExtraArgs & "&" & "Wheelchairs=" & comWheelchairs.Text

        Dim Web As New Web
        Web.Action = "DRADETOJobs"
        Web.ExtraArgs = ExtraArgs
        Web.ConnectToWebServer()

        ' On failure the form stays open with the user's edits and shows the server's message.
        If Not Web.result Then
            MsgBox(Web.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        Me.Cursor = Cursors.Default

        ' Tells the caller the change was saved. Cancel closes without setting this.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
        Exit Sub

    End Sub
End Class
