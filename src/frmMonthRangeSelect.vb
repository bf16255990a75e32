''' <summary>
''' Lets the user choose an inclusive range of months, where each end is a month-list index (the
''' month number minus one) paired with a year. On load, both ends are set to the current month.
''' Each link fills all four controls with a preset range worked out from today's date. OK accepts
''' the range only after validation and sets DialogResult.OK. Cancel closes without setting it, so a
''' modal caller sees Cancel.
''' </summary>
Public Class frmMonthRangeSelect

   Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click
      Me.Close()
   End Sub

   Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click
      ' Years are compared first, and month indices matter only when both years are equal, so
      ' November of one year to February of the next passes.
      If udStartYear.Value > udEndYear.Value Then
         MsgBox("The start year is after the end year!")
         Exit Sub
      End If
      If udStartYear.Value = udEndYear.Value Then
         If comStartMonth.SelectedIndex > comEndMonth.SelectedIndex Then
            MsgBox("The start month is after the end month!")
            Exit Sub
         End If
      End If
      ' The year boxes allow up to 2100, and this check matches that range.
      If udStartYear.Value < 2001 Or udEndYear.Value > 2100 Then
         ' Only the start year's lower bound and the end year's upper bound are tested, because
         ' the order check above already guarantees start is at most end, which covers the other
         ' two bounds.
         MsgBox("Year values must be in the range 2001-2100!", MsgBoxStyle.Exclamation)
         Exit Sub
      End If

      ' This is reached only when every check passes, and setting DialogResult is what tells a
      ' ShowDialog caller the range was accepted.
      Me.DialogResult = Windows.Forms.DialogResult.OK
      Me.Close()
   End Sub

   Private Sub frmMonthRangeSelect_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
      'Set defaults to current month
      comStartMonth.SelectedIndex = Today.Month - 1
      comEndMonth.SelectedIndex = Today.Month - 1
      udStartYear.Value = Today.Year
      udEndYear.Value = Today.Year
   End Sub

   Private Sub linkCurrentMonth_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkCurrentMonth.LinkClicked
      comStartMonth.SelectedIndex = Today.Month - 1
      comEndMonth.SelectedIndex = comStartMonth.SelectedIndex
      udStartYear.Value = Today.Year
      udEndYear.Value = udStartYear.Value
   End Sub

   Private Sub linkLastMonth_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLastMonth.LinkClicked
      ' January has no earlier month in its year, so it wraps to December (index 11) of the
      ' previous year; otherwise month minus 2 is the previous month's index.
      If Today.Month = 1 Then
         comStartMonth.SelectedIndex = 11
         udStartYear.Value = Today.Year - 1
      Else
         comStartMonth.SelectedIndex = Today.Month - 2
         udStartYear.Value = Today.Year
      End If
      comEndMonth.SelectedIndex = comStartMonth.SelectedIndex
      udEndYear.Value = udStartYear.Value
   End Sub

   Private Sub linkThisYear_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkThisYear.LinkClicked
      ' This preset covers January through the current month of this year.
      comStartMonth.SelectedIndex = 0
      udStartYear.Value = Today.Year
      comEndMonth.SelectedIndex = Today.Month - 1
      udEndYear.Value = Today.Year
   End Sub

   Private Sub linkLastYear_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLastYear.LinkClicked
      comStartMonth.SelectedIndex = 0
      comEndMonth.SelectedIndex = 11
      udStartYear.Value = Today.Year - 1
      udEndYear.Value = Today.Year - 1
   End Sub

   Private Sub linkLast12_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLast12.LinkClicked
      comEndMonth.SelectedIndex = Today.Month - 1
      udEndYear.Value = Today.Year
      ' Starting at the month after the current one, a year back, gives 12 months inclusive; for
      ' example, in March it spans April last year through March. In December, index 11 + 1 would
      ' be past the list, so January of this year is used.
      If Today.Month = 12 Then
         comStartMonth.SelectedIndex = 0
         udStartYear.Value = Today.Year
      Else
         comStartMonth.SelectedIndex = comEndMonth.SelectedIndex + 1
         udStartYear.Value = udEndYear.Value - 1
      End If
   End Sub

   Private Sub linkLast13_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLast13.LinkClicked
      comEndMonth.SelectedIndex = Today.Month - 1
      udEndYear.Value = Today.Year
      ' Running from the same month a year earlier through this month spans 13 months inclusive.
      comStartMonth.SelectedIndex = comEndMonth.SelectedIndex
      udStartYear.Value = udEndYear.Value - 1
   End Sub

   Private Sub linkLast24_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles linkLast24.LinkClicked
      comEndMonth.SelectedIndex = Today.Month - 1
      udEndYear.Value = Today.Year
      ' This follows the 12-month pattern two years back: in March, April two years ago through
      ' March is 24 months, and December starts at January of last year.
      If Today.Month = 12 Then
         comStartMonth.SelectedIndex = 0
         udStartYear.Value = Today.Year - 1
      Else
         comStartMonth.SelectedIndex = comEndMonth.SelectedIndex + 1
         udStartYear.Value = udEndYear.Value - 2
      End If
   End Sub
End Class
