Imports TABS.Utility.Constants

''' <summary>
''' Touch-screen child seat dialog: splits the infants and children that frmTouchScreen recorded
''' into seat age bands. Results reach frmTouchScreen only when OK passes validation; Cancel writes
''' nothing back.
''' </summary>
Public Class frmTouchScreenSeats
    ''' <summary>
    ''' Each ButtonArray holds ten count buttons for one age band, with index i being the button for
    ''' count i, so a band can show 0 to 9.
    ''' </summary>
    Dim infants04Buttons As New ButtonArray
    Dim infants64Buttons As New ButtonArray
    Dim children47Buttons As New ButtonArray
    Dim childrenOldButtons As New ButtonArray

    ''' <summary>
    ''' Group totals copied from frmTouchScreen at each Load; each band of a group is limited to its
    ''' group's total, and the bands must add up to it.
    ''' </summary>
    Dim infantCount As Integer
    Dim childrenCount As Integer
    ''' <summary>
    ''' Working copies of the band counts; frmTouchScreen sees them only after OK writes them back.
    ''' </summary>
    Dim infants04 As Integer
    Dim infants64 As Integer
    Dim children47 As Integer
    Dim childrenOld As Integer 'Children over 7, who need no seat

    ''' <summary>
    ''' Nothing is written back here, and the next Load reloads every count from frmTouchScreen, so
    ''' a cancelled edit does not carry over.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Close()
    End Sub

    Private Sub frmTouchScreenSeats_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Load runs again each time the dialog is shown, so the buttons are added only once: a
        ' button added twice would run its handler twice.
        If infants04Buttons.Count = 0 Then
            ' Add order sets the index: Item(i) must be the button showing count i.
            infants04Buttons.Add(cmdInfants040, infantSeat1_Button)
            infants04Buttons.Add(cmdInfants041, infantSeat1_Button)
            infants04Buttons.Add(cmdInfants042, infantSeat1_Button)
            infants04Buttons.Add(cmdInfants043, infantSeat1_Button)
            infants04Buttons.Add(cmdInfants044, infantSeat1_Button)
            infants04Buttons.Add(cmdInfants045, infantSeat1_Button)
            infants04Buttons.Add(cmdInfants046, infantSeat1_Button)
            infants04Buttons.Add(cmdInfants047, infantSeat1_Button)
            infants04Buttons.Add(cmdInfants048, infantSeat1_Button)
            infants04Buttons.Add(cmdInfants049, infantSeat1_Button)

            infants64Buttons.Add(cmdInfants640, infantSeat2_Button)
            infants64Buttons.Add(cmdInfants641, infantSeat2_Button)
            infants64Buttons.Add(cmdInfants642, infantSeat2_Button)
            infants64Buttons.Add(cmdInfants643, infantSeat2_Button)
            infants64Buttons.Add(cmdInfants644, infantSeat2_Button)
            infants64Buttons.Add(cmdInfants645, infantSeat2_Button)
            infants64Buttons.Add(cmdInfants646, infantSeat2_Button)
            infants64Buttons.Add(cmdInfants647, infantSeat2_Button)
            infants64Buttons.Add(cmdInfants648, infantSeat2_Button)
            infants64Buttons.Add(cmdInfants649, infantSeat2_Button)

            children47Buttons.Add(cmdChildren470, childSeat_Button)
            children47Buttons.Add(cmdChildren471, childSeat_Button)
            children47Buttons.Add(cmdChildren472, childSeat_Button)
            children47Buttons.Add(cmdChildren473, childSeat_Button)
            children47Buttons.Add(cmdChildren474, childSeat_Button)
            children47Buttons.Add(cmdChildren475, childSeat_Button)
            children47Buttons.Add(cmdChildren476, childSeat_Button)
            children47Buttons.Add(cmdChildren477, childSeat_Button)
            children47Buttons.Add(cmdChildren478, childSeat_Button)
            children47Buttons.Add(cmdChildren479, childSeat_Button)

            childrenOldButtons.Add(cmdChildrenOld0, oldSeat_Button)
            childrenOldButtons.Add(cmdChildrenOld1, oldSeat_Button)
            childrenOldButtons.Add(cmdChildrenOld2, oldSeat_Button)
            childrenOldButtons.Add(cmdChildrenOld3, oldSeat_Button)
            childrenOldButtons.Add(cmdChildrenOld4, oldSeat_Button)
            childrenOldButtons.Add(cmdChildrenOld5, oldSeat_Button)
            childrenOldButtons.Add(cmdChildrenOld6, oldSeat_Button)
            childrenOldButtons.Add(cmdChildrenOld7, oldSeat_Button)
            childrenOldButtons.Add(cmdChildrenOld8, oldSeat_Button)
            childrenOldButtons.Add(cmdChildrenOld9, oldSeat_Button)
        End If

        ' Read on each Load, so a change on the main screen between showings is picked up.
        infantCount = frmTouchScreen.infantSeatCount
        childrenCount = frmTouchScreen.childrenSeatCount

        ' Start from the seats already chosen for this sale. Bands of a group that is now empty
        ' start at 0.
        infants04 = 0
        infants64 = 0
        If infantCount > 0 Then
            ' Both infant bands keep their stored values even if these no longer add up to
            ' infantCount; OK then refuses until the user corrects them.
            infants04 = frmTouchScreen.infant06Seat
            infants64 = frmTouchScreen.infant64Seat
        End If
        children47 = 0
        childrenOld = 0
        ' Only the 4-7 band is stored on frmTouchScreen; the older band is whatever remains, e.g.
        ' 5 children with 2 aged 4-7 gives 3.
        If childrenCount > 0 Then
            children47 = frmTouchScreen.children47Seat
            childrenOld = childrenCount - children47
            ' A stored children47 larger than the current total (3 stored, total now 2, giving -1)
            ' would be negative here, so it is floored at 0 and OK rejects the mismatch until
            ' corrected.
            If childrenOld < 0 Then childrenOld = 0
        End If

        ' A disabled group keeps its bands at 0, and OK skips that group's check.
        GroupInfants04.Enabled = (infantCount > 0)
        GroupInfants64.Enabled = (infantCount > 0)
        GroupChildren47.Enabled = (childrenCount > 0)
        GroupChildrenOld.Enabled = (childrenCount > 0)

        showSeats(infants04Buttons, infants04, infantCount)
        showSeats(infants64Buttons, infants64, infantCount)
        showSeats(children47Buttons, children47, childrenCount)
        showSeats(childrenOldButtons, childrenOld, childrenCount)

    End Sub

    ''' <summary>
    ''' Lights the chosen count. A band can not hold more than the group recorded, so higher
    ''' counts are disabled.
    ''' </summary>
    Private Sub showSeats(ByVal buttons As ButtonArray, ByVal count As Integer, ByVal maximum As Integer)
        ' With maximum 3, buttons 0 to 3 are enabled and 4 to 9 disabled; a count above 9 lights
        ' no button.
        For i As Integer = 0 To 9
            buttons.Item(i).Enabled = (i <= maximum)
            If i = count Then
                buttons.Item(i).BackColor = Color.DodgerBlue
            Else
                buttons.Item(i).BackColor = Color.Navy
            End If
        Next
    End Sub

    ''' <summary>
    ''' The pressed button's Tag holds its count as text, read late-bound and converted by CInt.
    ''' Only this band is redrawn; the other infant band is not adjusted, so a mismatch is caught
    ''' only at OK.
    ''' </summary>
    Public Sub InfantButton1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        infants04 = CInt(sender.tag)
        showSeats(infants04Buttons, infants04, infantCount)
    End Sub

    Public Sub InfantButton2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        infants64 = CInt(sender.tag)
        showSeats(infants64Buttons, infants64, infantCount)
    End Sub

    ''' <summary>
    ''' Choosing this band does not change the older band; the user sets both so they match
    ''' childrenCount.
    ''' </summary>
    Public Sub ChildButton(ByVal sender As System.Object, ByVal e As System.EventArgs)
        children47 = CInt(sender.tag)
        showSeats(children47Buttons, children47, childrenCount)
    End Sub

    Public Sub OldButton(ByVal sender As System.Object, ByVal e As System.EventArgs)
        childrenOld = CInt(sender.tag)
        showSeats(childrenOldButtons, childrenOld, childrenCount)
    End Sub

    ''' <summary>
    ''' All checks run before any write-back, so a failed check leaves frmTouchScreen unchanged and
    ''' the dialog stays open with its choices.
    ''' </summary>
    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' Each group's bands must add up to the group recorded: with 3 infants, 2+1 passes and
        ' 2+0 fails.
        If infantCount > 0 Then
            If infants04 + infants64 <> infantCount Then
                MsgBox("The number of infant seats selected is not the same as the infants recorded!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        If childrenCount > 0 Then
            If children47 + childrenOld <> childrenCount Then
                MsgBox("The number of children selected is not the same as the children recorded!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If

        ' The older children band is not stored; the next Load rebuilds it as childrenCount minus
        ' children47. When a group is empty its bands are written as the 0s set at Load.
        frmTouchScreen.infant06Seat = infants04
        frmTouchScreen.infant64Seat = infants64
        frmTouchScreen.children47Seat = children47
        ' Setting OK lets the caller tell a confirmed result from Cancel or the window being
        ' closed.
        DialogResult = DialogResult.OK
        Close()

    End Sub
End Class
