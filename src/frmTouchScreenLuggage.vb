Imports System.Windows.Forms
Public Class frmTouchScreenLuggage
    ''' <summary>
    ''' Holds the ten count buttons in the order added, so Item(i) is cmdLuggage i and position i
    ''' stands for a count of i.
    ''' </summary>
    Dim luggageButtons As New ButtonArray
    ''' <summary>
    ''' Loaded from frmTouchScreen on load, changed by button clicks, and copied back only when OK
    ''' is pressed.
    ''' </summary>
    Dim luggageCount As Integer 'store current counts up heres

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' Closes without copying luggageCount back, so frmTouchScreen keeps its earlier value.
        Close()
    End Sub

    Private Sub frmTouchScreenSeats_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' General.remoteEdit picks the luggage type, 0 to 5; any other value leaves luggageCount
        ' at 0 and the group caption unchanged.
        Select Case General.remoteEdit
            Case 0 'Surfs
                luggageCount = frmTouchScreen.surfboards
                GroupLuggage.Text = "Surfboards"
            Case 1 'Golf clubs
                luggageCount = frmTouchScreen.golfclubs
                GroupLuggage.Text = "Golf Clubs"
            Case 2 'fishing rods
                luggageCount = frmTouchScreen.fishingrods
                GroupLuggage.Text = "Fishing Rods"
            Case 3 'Push bikes
                luggageCount = frmTouchScreen.pushbikes
                GroupLuggage.Text = "Push Bikes"
            Case 4 'Prams
                luggageCount = frmTouchScreen.prams
                GroupLuggage.Text = "Prams"
            Case 5 'Wheelchairs
                luggageCount = frmTouchScreen.wheelchairs
                GroupLuggage.Text = "Wheelchairs"
        End Select


        luggageButtons.Add(cmdLuggage0, 34)
        luggageButtons.Add(cmdLuggage1, 34)
        luggageButtons.Add(cmdLuggage2, 34)
        luggageButtons.Add(cmdLuggage3, 34)
        luggageButtons.Add(cmdLuggage4, 34)
        luggageButtons.Add(cmdLuggage5, 34)
        luggageButtons.Add(cmdLuggage6, 34)
        luggageButtons.Add(cmdLuggage7, 34)
        luggageButtons.Add(cmdLuggage8, 34)
        luggageButtons.Add(cmdLuggage9, 34)

        Dim i As Integer = 0

        ' Resets every button to Navy, then marks the button whose index equals the current count;
        ' a count above 9 leaves none marked.
        For i = 0 To 9
            luggageButtons.Item(i).BackColor = Color.Navy

            If i = luggageCount Then 'set to 0 anyway
                luggageButtons.Item(i).BackColor = Color.DodgerBlue
            End If
        Next


    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        ' Uses the same remoteEdit value as Load, so the count goes back to the field it was read
        ' from.
        Select Case General.remoteEdit
            Case 0 'Surfs
                frmTouchScreen.surfboards = luggageCount.ToString
            Case 1 'Golf clubs
                frmTouchScreen.golfclubs = luggageCount.ToString
            Case 2 'fishing rods
                frmTouchScreen.fishingrods = luggageCount.ToString
            Case 3 'Push bikes
                frmTouchScreen.pushbikes = luggageCount.ToString
            Case 4 'Prams
                frmTouchScreen.prams = luggageCount.ToString
            Case 5 'Wheelchairs
                frmTouchScreen.wheelchairs = luggageCount.ToString
        End Select
        DialogResult = DialogResult.OK
        Close()
    End Sub

    Public Sub LuggageButton(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The button's Tag, converted to Integer, is the chosen count; it is also used as the
        ' index at the end, so each Tag must match the button's position, 0 to 9.
        Dim nums As Integer = sender.tag

        ' Clicking the already selected count changes nothing.
        If nums = luggageCount Then Exit Sub

        luggageCount = nums

        For i As Integer = 0 To 9
            luggageButtons.Item(i).BackColor = Color.Navy
        Next

        luggageButtons.Item(nums).BackColor = Color.DodgerBlue
    End Sub
End Class
