' Estimates missing days in a month of per-day fare arrays and writes the selected tab's grid to a
' file. costDailyAverage walks the month twice from startDate. The first pass sums the twenty fare
' series for days whose walkupInBoundCBDAFare entry is nonzero, keeping Saturday, Sunday and
' holiday days apart from other days, and turns each group into per-day averages. The second pass
' rebuilds the form-level total fields, adding the recorded figures for days with data and the
' matching average for days without. It relies on startDate, daysInMonth, holidayCount,
' publicHolidays and the per-day arrays being filled beforehand, with each array indexed by the
' day's offset from startDate.
Partial Public Class frmMonthlySummary
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Results go only into the total fields, which are zeroed before the second pass, so running
    ''' it again on the same inputs gives the same totals. Example: 20 ordinary data days whose
    ''' walkup limo sums to 2000 and 4 weekend data days summing to 600 give averages of 100 and
    ''' 150. If one missing day is a Saturday and another a Tuesday, totalWalkupLimoFare becomes
    ''' 2000 + 600 + 150 + 100 = 2850.
    ''' </summary>
    Private Sub costDailyAverage()
        ' get total daily fares by vehicle type
        Dim index As Integer, index2 As Integer, d As Date, s As String = "", s2 As String = "", f As Double
        Dim limo As Double, smartpass As Double, funpass As Double, brispass As Double, conx As Double
        Dim sqcbd As Double, sqgc As Double, sqsub As Double, sqTransfers As Double, sqAC As Double
        Dim agentcbd As Double, agentgc As Double, agentsub As Double, agentTransfers As Double, agentac As Double
        Dim offlineLimo As Double, offlineSmartpass As Double, offlineFunpass As Double, offlineBrispass As Double, offlineConx As Double
        Dim sqcbd2 As Double, sqgc2 As Double, sqsub2 As Double, sqTransfers2 As Double, sqAC2 As Double
        Dim agentcbd2 As Double, agentgc2 As Double, agentsub2 As Double, agentTransfers2 As Double, agentac2 As Double
        Dim li As Integer, limo2 As Double, smartpass2 As Double, funpass2 As Double, brispass2 As Double, conx2 As Double
        Dim offlineLimo2 As Double, offlineSmartpass2 As Double, offlineFunpass2 As Double, offlineBrisPass2 As Double, offlineConx2 As Double
        ' li counts ordinary data days and offlineSalesDays counts weekend or holiday data days,
        ' and these are the divisors for the two sets of averages. Unsuffixed accumulators hold
        ' ordinary-day sums and those ending in 2 hold weekend or holiday sums.
        Dim offlineSalesDays As Integer, weekday As Boolean

        d = startDate : offlineSalesDays = 0 : li = 0 : weekday = False
        For index = 0 To daysInMonth - 1
            ' The "dddd" name follows the current culture, so the Saturday and Sunday test matches
            ' only when day names come out in English; otherwise only the holiday list flags a
            ' day.
            s = d.ToString("dddd")
            s2 = d.ToString("dd/MM/yyyy")
            weekday = False
            ' weekday ends True for a Saturday, a Sunday or a date found in publicHolidays, and
            ' False for every other day.
            If s = "Saturday" Or s = "Sunday" Then
                weekday = True
            Else
                ' Holidays are matched as text, so entries in publicHolidays must have the same
                ' dd/MM/yyyy form as s2; the loop stops at the first match.
                For index2 = 0 To holidayCount - 1
                    If publicHolidays(index2) = s2 Then
                        weekday = True
                        Exit For
                    End If
                Next
            End If
            ' Only days with a nonzero walkupInBoundCBDAFare count toward the averages. A zero
            ' there marks the day to be estimated in the second pass, even if other arrays hold
            ' values for it.
            If walkupInBoundCBDAFare(index) <> 0 Then
                If weekday = True Then
                    ' weekend or holiday
                    limo2 += walkupLimoFare(index)
                    offlineLimo2 += offlineLimoFare(index)
                    smartpass2 += walkupSmartPassFare(index)
                    offlineSmartpass2 += offlineSmartPassFare(index)
                    funpass2 += walkupFunPassFare(index)
                    offlineFunpass2 += offlineFunPassFare(index)
                    brispass2 += walkupBrisPassFare(index)
                    offlineBrisPass2 += offlineBrisPassFare(index)
                    conx2 += walkupConxionFare(index)
                    offlineConx2 += offlineConxionFare(index)
                    sqcbd2 += sqCBDFare(index)
                    sqgc2 += sqGCFare(index)
                    sqsub2 += sqSubFare(index)
                    sqTransfers2 += sqTransfersFare(index)
                    sqAC2 += sqACFare(index)
                    agentcbd2 += agentCBDFare(index)
                    agentgc2 += agentGCFare(index)
                    agentsub2 += agentSubFare(index)
                    agentTransfers2 += agentTransfersFare(index)
                    agentac2 += agentACFare(index)
                    ' Counts this weekend or holiday data day as a divisor for the suffixed
                    ' averages.
                    offlineSalesDays += 1
                Else
                    ' weekday
                    limo += walkupLimoFare(index)
                    offlineLimo += offlineLimoFare(index)
                    smartpass += walkupSmartPassFare(index)
                    offlineSmartpass += offlineSmartPassFare(index)
                    funpass += walkupFunPassFare(index)
                    offlineFunpass += offlineFunPassFare(index)
                    brispass += walkupBrisPassFare(index)
                    offlineBrispass += offlineBrisPassFare(index)
                    conx += walkupConxionFare(index)
                    offlineConx += offlineConxionFare(index)
                    sqcbd += sqCBDFare(index)
                    sqgc += sqGCFare(index)
                    sqsub += sqSubFare(index)
                    sqTransfers += sqTransfersFare(index)
                    sqAC += sqACFare(index)
                    agentcbd += agentCBDFare(index)
                    agentgc += agentGCFare(index)
                    agentsub += agentSubFare(index)
                    agentTransfers += agentTransfersFare(index)
                    agentac += agentACFare(index)
                    ' Counts this ordinary data day as a divisor for the unsuffixed averages.
                    li += 1
                End If
            End If
            ' The date advances with index so the day name and holiday test stay aligned with the
            ' array slot.
            d = d.AddDays(1)
        Next
        ' calculate daily averages
        If li > 0 Then
            ' The guard means a month with no ordinary data days keeps these sums at zero.
            ' Dividing a zero Double by zero would give NaN instead.
            limo /= li
            offlineLimo /= li
            smartpass /= li
            offlineSmartpass /= li
            funpass /= li
            offlineFunpass /= li
            brispass /= li
            offlineBrispass /= li
            conx /= li
            offlineConx /= li
            sqcbd /= li
            sqgc /= li
            sqsub /= li
            sqTransfers /= li
            sqAC /= li
            agentcbd /= li
            agentgc /= li
            agentsub /= li
            agentTransfers /= li
            agentac /= li
        End If
        If offlineSalesDays > 0 Then
            ' Same guard for the weekend and holiday group, so this group stays at zero when it
            ' has no data days.
            limo2 /= offlineSalesDays
            offlineLimo2 /= offlineSalesDays
            smartpass2 /= offlineSalesDays
            offlineSmartpass2 /= offlineSalesDays
            funpass2 /= offlineSalesDays
            offlineFunpass2 /= offlineSalesDays
            brispass2 /= offlineSalesDays
            offlineBrisPass2 /= offlineSalesDays
            conx2 /= offlineSalesDays
            offlineConx2 /= offlineSalesDays
            sqcbd2 /= offlineSalesDays
            sqgc2 /= offlineSalesDays
            sqsub2 /= offlineSalesDays
            sqTransfers2 /= offlineSalesDays
            sqAC2 /= offlineSalesDays
            agentcbd2 /= offlineSalesDays
            agentgc2 /= offlineSalesDays
            agentsub2 /= offlineSalesDays
            agentTransfers2 /= offlineSalesDays
            agentac2 /= offlineSalesDays
        End If
        If li > 0 And offlineSalesDays = 0 Then
            ' When only ordinary data days exist, their averages also serve as the weekend and
            ' holiday estimates, so a missing Saturday still gets a nonzero figure.
            limo2 = limo
            offlineLimo2 = offlineLimo
            smartpass2 = smartpass
            offlineSmartpass2 = offlineSmartpass
            funpass2 = funpass
            offlineFunpass2 = offlineFunpass
            brispass2 = brispass
            offlineBrisPass2 = offlineBrispass
            conx2 = conx
            offlineConx2 = offlineConx
            sqcbd2 = sqcbd
            sqgc2 = sqgc
            sqsub2 = sqsub
            sqTransfers2 = sqTransfers
            sqAC2 = sqAC
            agentcbd2 = agentcbd
            agentgc2 = agentgc
            agentsub2 = agentsub
            agentTransfers2 = agentTransfers
            agentac2 = agentac
        End If
        If offlineSalesDays > 0 And li = 0 Then
            ' The reverse case: weekend or holiday averages stand in for ordinary days. If neither
            ' group had data, all averages stay zero and missing days add nothing.
            limo = limo2
            offlineLimo = offlineLimo2
            smartpass = smartpass2
            offlineSmartpass = offlineSmartpass2
            funpass = funpass2
            offlineFunpass = offlineFunpass2
            brispass = brispass2
            offlineBrispass = offlineBrisPass2
            conx = conx2
            offlineConx = offlineConx2
            sqcbd = sqcbd2
            sqgc = sqgc2
            sqsub = sqsub2
            sqTransfers = sqTransfers2
            sqAC = sqAC2
            agentcbd = agentcbd2
            agentgc = agentgc2
            agentsub = agentsub2
            agentTransfers = agentTransfers2
            agentac = agentac2
        End If
        ' add daily averages to total for each vehicle type 
        totalWalkupLimoFare = 0 : totalOfflineLimoFare = 0 : totalWalkupSmartPassFare = 0 : totalOfflineSmartPassFare = 0 : totalWalkupFunPassFare = 0
        ' Together with the line above, this resets all twenty totals. These are form fields, so
        ' without the reset a second call would add onto the previous run's figures.
        totalOfflineFunPassFare = 0 : totalWalkupBrisPassFare = 0 : totalOfflineBrisPassFare = 0 : totalWalkupConxionFare = 0 : totalOfflineConxionFare = 0
        totalSQCBDFare = 0 : totalSQGCFare = 0 : totalSQSubFare = 0 : totalSQTransfersFare = 0 : totalSQACFare = 0 : totalAgentCBDFare = 0
        totalAgentGCFare = 0 : totalAgentSubFare = 0 : totalAgentTransfersFare = 0 : totalAgentACFare = 0
        ' The date walk restarts at startDate so the second pass lines up with the same array
        ' slots as the first.
        li = 0 : f = 0 : d = startDate : weekday = False
        For index = 0 To daysInMonth - 1
            s = d.ToString("dddd")
            s2 = d.ToString("dd/MM/yyyy")
            ' A zero here means the day has no recorded data and receives an estimate. The weekend
            ' and holiday test is repeated because the first pass kept no per-day flag.
            If walkupInBoundCBDAFare(index) = 0 Then
                weekday = False
                If s = "Saturday" Or s = "Sunday" Then
                    weekday = True
                Else
                    For index2 = 0 To holidayCount - 1
                        If publicHolidays(index2) = s2 Then
                            weekday = True
                            Exit For
                        End If
                    Next
                End If
                If weekday = True Then
                    ' weekend or public holiday
                    totalWalkupLimoFare += limo2
                    totalOfflineLimoFare += offlineLimo2
                    totalWalkupSmartPassFare += smartpass2
                    totalOfflineSmartPassFare += offlineSmartpass2
                    totalWalkupFunPassFare += funpass2
                    totalOfflineFunPassFare += offlineFunpass2
                    totalWalkupBrisPassFare += brispass2
                    totalOfflineBrisPassFare += offlineBrisPass2
                    totalWalkupConxionFare += conx2
                    totalOfflineConxionFare += offlineConx2
                    totalSQCBDFare += sqcbd2
                    totalSQGCFare += sqgc2
                    totalSQSubFare += sqsub2
                    totalSQTransfersFare += sqTransfers2
                    totalSQACFare += sqAC2
                    totalAgentCBDFare += agentcbd2
                    totalAgentGCFare += agentgc2
                    totalAgentSubFare += agentsub2
                    totalAgentTransfersFare += agentTransfers2
                    totalAgentACFare += agentac2
                Else
                    ' weekday
                    totalWalkupLimoFare += limo
                    totalOfflineLimoFare += offlineLimo
                    totalWalkupSmartPassFare += smartpass
                    totalOfflineSmartPassFare += offlineSmartpass
                    totalWalkupFunPassFare += funpass
                    totalOfflineFunPassFare += offlineFunpass
                    totalWalkupBrisPassFare += brispass
                    totalOfflineBrisPassFare += offlineBrispass
                    totalWalkupConxionFare += conx
                    totalOfflineConxionFare += offlineConx
                    totalSQCBDFare += sqcbd
                    totalSQGCFare += sqgc
                    totalSQSubFare += sqsub
                    totalSQTransfersFare += sqTransfers
                    totalSQACFare += sqAC
                    totalAgentCBDFare += agentcbd
                    totalAgentGCFare += agentgc
                    totalAgentSubFare += agentsub
                    totalAgentTransfersFare += agentTransfers
                    totalAgentACFare += agentac
                End If
            Else
                ' add daily total to total for each vehicle type 
                totalWalkupLimoFare += walkupLimoFare(index)
                totalOfflineLimoFare += offlineLimoFare(index)
                totalWalkupSmartPassFare += walkupSmartPassFare(index)
                totalOfflineSmartPassFare += offlineSmartPassFare(index)
                totalWalkupFunPassFare += walkupFunPassFare(index)
                totalOfflineFunPassFare += offlineFunPassFare(index)
                totalWalkupBrisPassFare += walkupBrisPassFare(index)
                totalOfflineBrisPassFare += offlineBrisPassFare(index)
                totalWalkupConxionFare += walkupConxionFare(index)
                totalOfflineConxionFare += offlineConxionFare(index)
                totalSQCBDFare += sqCBDFare(index)
                totalSQGCFare += sqGCFare(index)
                totalSQSubFare += sqSubFare(index)
                totalSQTransfersFare += sqTransfersFare(index)
                totalSQACFare += sqACFare(index)
                totalAgentCBDFare += agentCBDFare(index)
                totalAgentGCFare += agentGCFare(index)
                totalAgentSubFare += agentSubFare(index)
                totalAgentTransfersFare += agentTransfersFare(index)
                totalAgentACFare += agentACFare(index)
            End If
            d = d.AddDays(1)
        Next
    End Sub

    ''' <summary>
    ''' Saves the list view shown on the selected tab to fileName. Tabs 0, 1, 2 and 8 hold no grid,
    ''' so they get a message and return before the cursor changes.
    ''' </summary>
    Public Sub saveListView(fileName As String)
        ' ok to write to file
        If tc.SelectedIndex = 0 Or tc.SelectedIndex = 1 Or tc.SelectedIndex = 2 Or tc.SelectedIndex = 8 Then
            MsgBox("There are no grid boxes on the current tab to save!", vbExclamation)
            Exit Sub
        End If
        ' The wait cursor covers the write. Any index not refused above and not in 3 to 7 matches
        ' no Case, so nothing is saved and the cursor is simply restored.
        Cursor = Cursors.WaitCursor
        Select Case tc.SelectedIndex
            Case Is = 3
                ' Each tab index maps to one list view and a label string, and both are passed to
                ' General.saveListViewContents along with fileName.
                General.saveListViewContents(lvDailySales, fileName, "Walkup Sales")
            Case Is = 4
                General.saveListViewContents(lvTrips, fileName, "Walkup Trips")
            Case Is = 5
                General.saveListViewContents(lvOfflineSales, fileName, "Offline Sales")
            Case Is = 6
                General.saveListViewContents(lvOfflineTrips, fileName, "Offline Trips")
            Case Is = 7
                General.saveListViewContents(lvTransfers, fileName, "Transfers")
        End Select
        Cursor = Cursors.Default
    End Sub

End Class
