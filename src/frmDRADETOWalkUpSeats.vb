''' <summary>
''' Results reach the calling frmDRADETOWalkUp only when OK passes validation; Cancel writes nothing
''' back.
''' </summary>
Public Class frmDRADETOWalkupSeats
    ''' <summary>
    ''' infantCount and childrenCount are read from the caller once in Load and then bound the
    ''' checks in cmdOK_Click, so OK validates against the counts as they were when the dialog
    ''' opened.
    ''' </summary>
    Dim infantCount As Integer
    Dim childrenCount As Integer
    Dim myForm As frmDRADETOWalkUp
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub frmDRADETOWalkupSeats_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Each list's selected index is itself the seat count that cmdOK_Click writes back, so
        ' index 0 starts every list at zero seats.
        comInfants04.SelectedIndex = 0
        comInfants64.SelectedIndex = 0
        comChildren47.SelectedIndex = 0
        ' The calling frmDRADETOWalkUp is the owner when one is given, else the open frmDRADETOWalkUp.
        myForm = TryCast(Owner, frmDRADETOWalkUp)
        If myForm Is Nothing Then myForm = Application.OpenForms.OfType(Of frmDRADETOWalkUp)().FirstOrDefault()

        infantCount = myForm.infantSeatCount
        childrenCount = myForm.childrenSeatCount

        ' With no infants, both infant lists are disabled and keep index 0, so the infant check in
        ' cmdOK_Click is skipped and zero seats are written for both.
        If infantCount = 0 Then
            labInfants04.Enabled = False
            comInfants04.Enabled = False
            labInfants64.Enabled = False
            comInfants64.Enabled = False
        Else
            labInfants04.Enabled = True
            comInfants04.Enabled = True
            labInfants64.Enabled = True
            comInfants64.Enabled = True
        End If

        ' With no children, the child list is disabled at index 0 and its check in cmdOK_Click is
        ' skipped.
        If childrenCount = 0 Then
            labChildren47.Enabled = False
            comChildren47.Enabled = False
        Else
            labChildren47.Enabled = True
            comChildren47.Enabled = True
        End If

    End Sub

    Private Sub cmdOK_Click(sender As Object, e As EventArgs) Handles cmdOK.Click
        If infantCount > 0 Then
            ' The two infant lists together must match the infant count exactly: with 2 infants, 1
            ' + 1 or 2 + 0 passes, while 1 + 0 or 2 + 1 fails.
            If CInt(comInfants04.SelectedIndex) + CInt(comInfants64.SelectedIndex) <> infantCount Then
                MsgBox("The number of infant seats selected is not the same as the infants recorded!", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If


        If childrenCount > 0 Then
                ' Child seats only have an upper bound: with 3 children, any choice from 0 to 3
                ' passes and 4 fails.
                If comChildren47.SelectedIndex > childrenCount Then
                    MsgBox("The number of child seats selected is greater than the children recorded!", MsgBoxStyle.Exclamation)
                    Exit Sub
                End If
        End If


        ' These writes happen only after both checks pass, and setting DialogResult to OK lets a
        ' caller using ShowDialog tell acceptance from Cancel.
        myForm.infant06Seat = comInfants04.SelectedIndex
        myForm.infant64Seat = comInfants64.SelectedIndex
        myForm.children47Seat = comChildren47.SelectedIndex
        Me.DialogResult = DialogResult.OK
        Me.Close()


    End Sub
End Class
