' Drives the monthly summary window: on load it splits General.remoteID into a year and a month
' index, and setting the year spinner and month combo from them raises the change events that call
' loadMonthlyData. loadMonthlyData shows the GCP labels only for old periods, disables the input
' controls and passes the month and year as strings to the background worker. Timer1 cycles the
' progress bar while the query runs. The main form's Save menu is enabled only while this window
' is active.
Imports System.ComponentModel

Partial Public Class frmMonthlySummary
    Inherits System.Windows.Forms.Form

#Region "Close Click"

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

#End Region

    ''' <summary>
    ''' Turns the month and prediction groups, the tab control and the Close button on or off
    ''' together, so the query inputs cannot be changed while a query runs.
    ''' </summary>
    Private Sub ghostMenus(ByVal state As Boolean)

        Me.groupMonth.Enabled = state
        Me.groupPrediction.Enabled = state
        Me.tc.Enabled = state
        Me.cmdClose.Enabled = state

    End Sub

    Private Sub frmMonthlySummary_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated
        frmMain.mnuSave.Enabled = True
    End Sub
    Private Sub frmMonthlySummary_Deactivate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Deactivate
        frmMain.mnuSave.Enabled = False
    End Sub

#Region "Form Load"

    Private Sub frmMonthlySummary_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Starts with every input control enabled.
        Me.ghostMenus(True)

        'Initializes the screen 
        Me.resetGUI()

        'Initial selection for the Prediction's combo
        Me.comPrediction.SelectedIndex = 0

        ' Element 0 is the year and element 1 the zero-based month index, e.g. "2011|0" gives year
        ' 2011 and the first month of the combo.
        Dim remoteSplit() As String = General.remoteID.Split(New Char() {"|"c})

        Me.labGCPTitle.Visible = False
        Me.labGCPTransfersAvailable.Visible = False
        Me.labGCPAvailable.Visible = False
        Me.labTotalGCP.Visible = False
        Me.labGCPTotal.Visible = False

        ' The GCP labels show for any year up to 2010, or for 2011 only when the month index is 0.
        ' loadMonthlyData applies the same rule.
        If CInt(remoteSplit(0)) <= 2010 Then
            Me.labGCPTitle.Visible = True
            Me.labGCPTransfersAvailable.Visible = True
            Me.labGCPAvailable.Visible = True
            Me.labTotalGCP.Visible = True
            Me.labGCPTotal.Visible = True
        ElseIf CInt(remoteSplit(0)) = 2011 Then
            If CInt(remoteSplit(1)) = 0 Then
                Me.labGCPTitle.Visible = True
                Me.labGCPTransfersAvailable.Visible = True
                Me.labGCPAvailable.Visible = True
                Me.labTotalGCP.Visible = True
                Me.labGCPTotal.Visible = True
            End If
        End If

        'remoteID: Gets the current Year and Month (just in case the window is reset)
        Me.udYear.Value = CDec(remoteSplit(0))
        ' Changing the year or month raises the change events, so the query can start from here.
        Me.comMonth.SelectedIndex = CInt(remoteSplit(1))

    End Sub

#End Region

#Region "Month Changed"

    Private Sub comMonth_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles comMonth.SelectedIndexChanged

        Me.loadMonthlyData()

    End Sub

    Private Sub loadMonthlyData()
        ' Skips the query when no month is selected, e.g. when the year changes before the month
        ' combo has a selection.
        If Me.comMonth.SelectedIndex = -1 Then Exit Sub

        Me.labGCPTitle.Visible = False
        Me.labGCPTransfersAvailable.Visible = False
        Me.labGCPAvailable.Visible = False
        Me.labTotalGCP.Visible = False
        Me.labGCPTotal.Visible = False

        If Me.udYear.Value <= 2010 Then
            Me.labGCPTitle.Visible = True
            Me.labGCPTransfersAvailable.Visible = True
            Me.labGCPAvailable.Visible = True
            Me.labTotalGCP.Visible = True
            Me.labGCPTotal.Visible = True
        ElseIf Me.udYear.Value = 2011 Then
            If Me.comMonth.SelectedIndex = 0 Then
                Me.labGCPTitle.Visible = True
                Me.labGCPTransfersAvailable.Visible = True
                Me.labGCPAvailable.Visible = True
                Me.labTotalGCP.Visible = True
                Me.labGCPTotal.Visible = True
            End If
        End If

        'Disables Those Options and Performs the Query
        Me.ghostMenus(False)

        ' Refresh repaints now, so the wait cursor and disabled controls appear before the worker
        ' starts.
        Me.Cursor = Cursors.WaitCursor
        Me.Refresh()

        'Progress Bar
        Me.setProgressBar(True)

        Dim array(1) As String
        ' The query uses one-based months, e.g. index 2 becomes "3".
        array(0) = (Me.comMonth.SelectedIndex + 1).ToString 'Since indexes start from zero, we need to add one!
        array(1) = Me.udYear.Value.ToString

        ' The array arrives in the worker's DoWork handler as e.Argument. A BackgroundWorker
        ' raises an error if RunWorkerAsync is called while it is still busy.
        Me.thread.RunWorkerAsync(array)


    End Sub

#End Region

#Region "Year Changed"

    Private Sub udYear_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udYear.ValueChanged

        Me.loadMonthlyData()

    End Sub

#End Region

#Region "Progress Bar"

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        'This procedure, along with the Timer1 component perform a progress bar that does not really measure the progress of a task,
        'but it is very useful when it is not possible to retrieve the total value to measure progress.

        Dim i As Integer = Me.pbProgress.Value
        i += 1
        ' Wraps back to 0 after 100, so the bar keeps cycling through 0 to 100 for as long as the
        ' timer runs.
        If i = 101 Then
            i = 0
        End If
        Me.pbProgress.Value = i

    End Sub

#End Region


End Class
