''' <summary>
''' A dialog for choosing a manifest display mode, kept as an integer from 0 to 6 in
''' My.Settings.manifestDisplayMode. On load, the radio button matching the stored number is
''' checked. OK writes the checked button's number back to the setting, and Cancel closes without
''' changing it.
''' </summary>
Public Class frmReservationManifestDisplay

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        Me.Close()

    End Sub

    ''' <summary>
    ''' The numbers written here must match the Case values in the Load handler, or the dialog will
    ''' reopen showing a different button. If no button is checked, the setting keeps its old value.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        'Set the relavent setting to the value of the selected option button
        If rbAll.Checked = True Then
            My.Settings.manifestDisplayMode = 0
        ElseIf rbDomestic.Checked = True Then
            My.Settings.manifestDisplayMode = 1
        ElseIf rbQANTAS.Checked = True Then
            My.Settings.manifestDisplayMode = 2
        ElseIf rbVirginBlue.Checked = True Then
            My.Settings.manifestDisplayMode = 3
        ElseIf rbJetStar.Checked = True Then
            My.Settings.manifestDisplayMode = 4
        ElseIf rbUnknown.Checked = True Then
            My.Settings.manifestDisplayMode = 5
        ElseIf rbInternational.Checked = True Then
            My.Settings.manifestDisplayMode = 6
        End If

        Me.Close()
    End Sub

    Private Sub frmReservationManifestDisplay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Set correct radio button
        Select Case My.Settings.manifestDisplayMode
            ' A stored value outside 0 to 6 matches no Case, so this code checks no button.
            Case 0
                rbAll.Checked = True
            Case 1
                rbDomestic.Checked = True
            Case 2
                rbQANTAS.Checked = True
            Case 3
                rbVirginBlue.Checked = True
            Case 4
                rbJetStar.Checked = True
            Case 5
                rbUnknown.Checked = True
            Case 6
                rbInternational.Checked = True

        End Select

    End Sub

End Class
