''' <summary>
''' Collects how many infant and child seats to prebook and writes them back to the form that opened
''' it. On load it takes the infant and child counts from the active frmPrebookedATCGC and enables
''' only the drop-downs with a non-zero count. On OK the selections are checked against those
''' counts, stored on the caller, and the dialog closes with OK.
''' </summary>
Public Class frmPrebookSeatsGC
    Private infantCount As Integer
    Private childrenCount As Integer
    Private myForm As frmPrebookedATCGC

    Private Sub cmdCancel_Click(sender As Object, e As EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub frmDRADETOWalkupSeats_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        comInfants04.SelectedIndex = 0
        comInfants64.SelectedIndex = 0
        comChildren47.SelectedIndex = 0

        ' Assumes the calling form is still active when Load runs; its counts drive both the
        ' enabling below and the OK checks.
        myForm = Form.ActiveForm
        infantCount = myForm.infantSeatCount
        childrenCount = myForm.childrenSeatCount

        ' With a zero count the drop-downs stay disabled at index 0, so 0 is written back.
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
            ' Indices serve as seat counts and must match exactly: for 2 infants, 1+1 passes but
            ' 2+1 fails.
            If comInfants04.SelectedIndex + comInfants64.SelectedIndex <> infantCount Then
                MsgBox("The number of infant seats selected is not the same as the infants recorded!", vbExclamation)
                Exit Sub
            End If
        End If

        If childrenCount > 0 Then
            ' Fewer child seats than children is allowed, more is not.
            If comChildren47.SelectedIndex > childrenCount Then
                MsgBox("The number of child seats selected is greater than the children recorded!", vbExclamation)
                Exit Sub
            End If
        End If

        ' Reached only after both checks pass; Cancel leaves the caller's values unchanged.
        myForm.infant06Seat = comInfants04.SelectedIndex
        myForm.infant64Seat = comInfants64.SelectedIndex
        myForm.children47Seat = comChildren47.SelectedIndex

        Me.DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()

    End Sub

End Class
