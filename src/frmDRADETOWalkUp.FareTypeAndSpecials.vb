' Fares of one product, shared by the reservation and walk-up forms.
    Public Structure FareType
        ''' <summary>
        ''' Each passenger class has a single price and a return price; the two segment extras
        ''' further down are kept separate from these per-passenger prices.
        ''' </summary>
        Dim adult1Single As Double
        Dim adult1Return As Double

        Dim child1Single As Double
        Dim child1Return As Double

        Dim family1Single As Double
        Dim family1Return As Double

        Dim firstSegmentExtra As Double
        Dim returnSegmentExtra As Double

        Dim concession1Single As Double
        Dim concession1Return As Double
    End Structure

Partial Public Class frmDRADETOWalkUp
    Inherits System.Windows.Forms.Form

#Region "Structures"
    ''' <summary>
    ''' loadSpecials builds its list only when myJourneyType is one of these two values.
    ''' </summary>
    Private Enum JourneyType As Integer
        JalnoniaConnectSingleAirport = 0
        JalnoniaConnectReturnAirport = 1
    End Enum

    ''' <summary>
    ''' loadSpecials offers a special only when the party meets both minAdults and minChildren.
    ''' </summary>
    Private Structure specialType
        Dim fareID As String
        Dim specialName As String
        Dim minAdults As Integer
        Dim minChildren As Integer
    End Structure
#End Region

#Region "Control Code"

    ''' <summary>
    ''' Clicking any label in row 1 selects rbTrain1, so the labels act as part of that radio
    ''' button; rows 2 and 3 follow the same pattern with their own buttons.
    ''' </summary>
    Private Sub labInternational1_Click(sender As Object, e As EventArgs) Handles labInternational1.Click
        rbTrain1.Checked = True
    End Sub

    Private Sub labDestination1_Click(sender As Object, e As EventArgs) Handles labDestination1.Click
        rbTrain1.Checked = True
    End Sub

    Private Sub labDomestic2_Click(sender As Object, e As EventArgs) Handles labDomestic2.Click
        rbTrain2.Checked = True
    End Sub

    Private Sub labInternational2_Click(sender As Object, e As EventArgs) Handles labInternational2.Click
        rbTrain2.Checked = True
    End Sub

    Private Sub labDestination2_Click(sender As Object, e As EventArgs) Handles labDestination2.Click
        rbTrain2.Checked = True
    End Sub

    Private Sub labDomestic3_Click(sender As Object, e As EventArgs) Handles labDomestic3.Click
        rbTrain3.Checked = True
    End Sub

    Private Sub labInternational3_Click(sender As Object, e As EventArgs) Handles labInternational3.Click
        rbTrain3.Checked = True
    End Sub

    Private Sub labDestination3_Click(sender As Object, e As EventArgs) Handles labDestination3.Click
        rbTrain3.Checked = True
    End Sub

    ''' <summary>
    ''' The method rebuilds comSpecials from allSpecials. It returns without changing the list when
    ''' there are no specials, a voucher is entered, or the journey type is not listed in
    ''' JourneyType, so the earlier list stays in place.
    ''' </summary>
    Private Sub loadSpecials()

        If specialCount = 0 Then Exit Sub

        If txtVoucher.Text <> "" Then Exit Sub


        If myJourneyType <> JourneyType.JalnoniaConnectSingleAirport And myJourneyType <> JourneyType.JalnoniaConnectReturnAirport Then Exit Sub

        comSpecials.Items.Clear()
        comSpecials.Items.Add("None")

        Dim allAdults As Integer = 0
        Dim allChildren As Integer = 0

        If txtAdults.Text <> "" Then
            ' Text that does not parse as a whole number counts as zero, as do empty boxes.
            Integer.TryParse(txtAdults.Text, allAdults)
        End If

        If txtChildren.Text <> "" Then
            Integer.TryParse(txtChildren.Text, allChildren)
        End If

        Dim i As Integer = 0

        For i = 0 To specialCount - 1
            ' Both minimums must be met: 2 adults and 1 child qualify for a special needing 2 and
            ' 1, but not for one needing 1 and 2.
            If allAdults >= allSpecials(i).minAdults And allChildren >= allSpecials(i).minChildren Then
                comSpecials.Items.Add(allSpecials(i).specialName)
            End If
        Next

        ' "None" is always added first, so index 0 exists and this resets the selection to no
        ' special.
        comSpecials.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' Changing the chosen special recalculates the fares through retrieveFares.
    ''' </summary>
    Private Sub comSpecials_SelectedIndexChanged(sender As Object, e As EventArgs)
        retrieveFares()
    End Sub

    Private Sub chkPaxNoReturn_CheckedChanged(sender As Object, e As EventArgs)

        If chkPaxNoReturn.Checked = True Then
            ' While the box is ticked, the return group's controls cannot be edited.
            GroupReturn.Enabled = False
        Else
            GroupReturn.Enabled = True
        End If

    End Sub

    Private Sub comSuburb2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comSuburb2.SelectedIndexChanged

        ' Fares are fetched again for a new second suburb only when chkUseSameAddress is unticked.
        If chkUseSameAddress.Checked = False Then
            retrieveFares()
        End If

    End Sub

#End Region

End Class
