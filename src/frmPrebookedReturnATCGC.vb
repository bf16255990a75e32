''' <summary>
''' Shows the airport leg of a pre-booked return from the Gold Coast and, on Accept, sends the
''' confirmed luggage with the entered OC ticket number.
''' </summary>
Public Class frmPrebookedReturnATCGC

    ''' <summary>
    ''' Both are taken from the confirm reply, fields 2 and 3, and cmdOK returns them unchanged.
    ''' </summary>
    Private serviceID As String
    Private trip2ID As String

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' This handler also covers txtOC, so the ticket number takes digits only.
    ''' </summary>
    Private Sub Number_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) _
        Handles txtLuggageOversize.KeyPress, txtLuggageLarge.KeyPress, txtLuggageMedium.KeyPress, txtLuggageSmall.KeyPress, txtOC.KeyPress

        ' Only digits and control keys go into the number fields.
        If Char.IsControl(e.KeyChar) Then
            Exit Sub
        End If

        Select Case e.KeyChar
            Case "0"c To "9"c
            Case Else
                e.Handled = True
        End Select

    End Sub

    Private Sub frmPrebookedReturnATCGC_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        labBookingNumber.Text = remoteID
        labPartyName.Text = ""
        labAdults.Text = ""
        labChildren.Text = ""
        labInfants.Text = ""
        labAccommodation.Text = ""
        labAddress.Text = ""
        labSuburb.Text = ""
        labTerminal.Text = ""
        txtLuggageOversize.Text = ""
        txtLuggageLarge.Text = ""
        txtLuggageMedium.Text = ""
        txtLuggageSmall.Text = ""
        chkNoLuggage.Checked = False
        ' Index 0 of each extras combo stands for none, which matches what setExtraItem picks for
        ' "N" or a blank.
        comSurfboards.SelectedIndex = 0
        comGolfClubs.SelectedIndex = 0
        comFishingRods.SelectedIndex = 0
        comPushBikes.SelectedIndex = 0
        comPrams.SelectedIndex = 0
        comWheelchairs.SelectedIndex = 0
        txtOC.Text = ""
        ' These start empty so that Accept after a failed fetch sends empty IDs rather than stale ones.
        serviceID = ""
        trip2ID = ""

        Dim myWeb As New Web
        myWeb.Action = "Prebook"
        ' The local time of loading is sent as HH:mm along with the booking number.
        myWeb.ExtraArgs = "&SubAction=ATCGCConfirm&BookingNumber=" & remoteID & "&Time=" & Now.ToString("HH:mm")
        myWeb.ConnectToWebServer()

        ' On failure the form stays open with blank labels and empty IDs, so nothing from an
        ' earlier booking remains.
        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
            myWeb = Nothing
            Exit Sub
        End If

        ' The same reply the touch screen reads: fields 2 to 22 by position, 0 and 1 not read.
        Dim s() As String = myWeb.serverMessage.Split(Chr(10))
        myWeb = Nothing

        ' Positions here are one higher than in frmPrebookedATCGC's departure reply, where the
        ' service ID is field 1 rather than 2.
        serviceID = s(2)
        trip2ID = s(3)
        labPartyName.Text = s(4)
        labAdults.Text = s(5)
        labChildren.Text = s(6)
        labInfants.Text = s(7)
        labAccommodation.Text = s(8)
        ' The two address fields are joined with a space, and Trim removes that space when either
        ' field is blank.
        labAddress.Text = Trim(s(9) & " " & s(10))
        labSuburb.Text = s(11)

        txtLuggageOversize.Text = s(12)
        txtLuggageLarge.Text = s(13)
        txtLuggageMedium.Text = s(14)
        txtLuggageSmall.Text = s(15)

        ' Each extras field goes through setExtraItem, so a "Y", an "N" or a count all end up as
        ' combo text that cmdOK can send.
        setExtraItem(comSurfboards, s(16))
        setExtraItem(comGolfClubs, s(17))
        setExtraItem(comFishingRods, s(18))
        setExtraItem(comPushBikes, s(19))
        setExtraItem(comPrams, s(20))
        setExtraItem(comWheelchairs, s(21))

        ' Unlike the departure form, this form shows an unknown terminal code as it is instead of
        ' as Domestic.
        If s(22) = "D" Then
            labTerminal.Text = "Domestic"
        ElseIf s(22) = "I" Then
            labTerminal.Text = "International"
        Else
            labTerminal.Text = s(22)
        End If

    End Sub

    ''' <summary>
    ''' "N" or blank means none and "Y" means one; any other value is the count itself.
    ''' </summary>
    Private Sub setExtraItem(ByVal myCombo As ComboBox, ByVal value As String)
        If value = "" Or value = "N" Then
            myCombo.SelectedIndex = 0
        ElseIf value = "Y" Then
            myCombo.SelectedIndex = 1
        Else
            ' Any other value is put in as the combo's text, so "3" for three surfboards shows as
            ' 3.
            myCombo.Text = value
        End If
    End Sub

    Private Sub frmPrebookedReturnATCGC_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        ' Focus starts on the OC ticket box, which is the one field that Load always leaves empty.
        txtOC.Focus()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' This is the same luggage rule as the departure form: at least one count is needed unless
        ' No luggage is ticked.
        If chkNoLuggage.Checked = False Then
            If txtLuggageOversize.Text = "" And txtLuggageLarge.Text = "" And txtLuggageMedium.Text = "" And txtLuggageSmall.Text = "" Then
                MsgBox("Luggage details have not been entered!", MsgBoxStyle.Exclamation)
                txtLuggageLarge.Focus()
                Exit Sub
            End If
        End If

        ' The OC ticket number must be present, and the key filter keeps it to digits.
        If txtOC.Text = "" Then
            MsgBox("An OC ticket number for this booking has not been entered!", MsgBoxStyle.Exclamation)
            txtOC.Focus()
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        Dim extra As String = "&SubAction=ATCGCProcess"
        extra = extra & "&BookingNumber=" & remoteID
        extra = extra & "&ServiceID=" & serviceID
        extra = extra & "&Trip2ID=" & trip2ID
        extra = extra & "&LuggageOversize=" & txtLuggageOversize.Text
        extra = extra & "&LuggageLarge=" & txtLuggageLarge.Text
        extra = extra & "&LuggageMedium=" & txtLuggageMedium.Text
        extra = extra & "&LuggageSmall=" & txtLuggageSmall.Text
        ' Each extra is sent as the combo's displayed text, not its index.
        extra = extra & "&Surfboards=" & comSurfboards.Text
        extra = extra & "&GolfClubs=" & comGolfClubs.Text
        extra = extra & "&FishingRods=" & comFishingRods.Text
        extra = extra & "&Pushbikes=" & comPushBikes.Text
        extra = extra & "&Prams=" & comPrams.Text
        extra = extra & "&Wheelchairs=" & comWheelchairs.Text
        extra = extra & "&OC=" & txtOC.Text

        Dim myWeb As New Web
        myWeb.Action = "Prebook"
        myWeb.ExtraArgs = extra
        myWeb.ConnectToWebServer()

        ' On failure the dialog stays open with the entered data so staff can retry.
        If myWeb.result = False Then
            MsgBox(myWeb.serverMessage, MsgBoxStyle.Exclamation)
            Me.Cursor = Cursors.Default
            myWeb = Nothing
            Exit Sub
        End If

        myWeb = Nothing
        Me.Cursor = Cursors.Default
        ' OK tells the caller that the return was accepted, while Cancel closes without setting
        ' it.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

End Class
