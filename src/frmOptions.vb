' Loads, validates and saves the options: local choices live in My.Settings, while alert
' subscriptions are read from and written to the server through the Web helper, with Action
' "Alerts" and a SubAction of List or Save. Load fills the controls from both sources. OK checks
' that every ticked interval alert has a value, then writes settings and posts the alert list. The
' accounting connection test runs on a BackgroundWorker: the click handler builds the ODBC string,
' DoWork opens and closes the connection and returns a message, and RunWorkerCompleted turns that
' message into the canUseMYOB setting that gates the invoice alert checkbox.
Imports System.Data.Odbc
Imports System.ComponentModel
Public Class frmOptions
    ''' <summary>
    ''' Used only during the background test: created in DoWork, read by GetADONETError for its
    ''' description lookup, and set back to Nothing once the test ends.
    ''' </summary>
    Private myODBC As OdbcConnection

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()

    End Sub

    Private Sub frmOptions_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'First of all, lets check out what has already been selected...
        chkExcel.Checked = My.Settings.openExcelFile
        'Timetable 24 Hour option...
        chkTimetable24Hour.Checked = My.Settings.timetable24Hours
        'MYOB stuff
        txtMYOBDataFile.Text = My.Settings.myobDataFile
        txtMYOBExecutable.Text = My.Settings.myobExecutable
        txtMYOBUserName.Text = My.Settings.myobUserName
        txtMYOBPassword.Text = My.Settings.myobPassword
        'Alerts
        txtWavFile.Text = My.Settings.alertWAVFile
        ' The play button is switched on here only when a sound file was saved earlier; otherwise
        ' it waits for the browse handler.
        If txtWavFile.Text <> "" Then cmdWAVPlay.Enabled = True
        'OK, load the alerts and see if they have been enabled...get it from the server
        Dim c As New Web
        c.Action = "Alerts"
        c.ExtraArgs = "&SubAction=List"
        ' The server reply is expected as one alert per line, with fields split by a bar: the
        ' alert number, then an optional interval.
        c.ConnectToWebServer()
        ' On failure the method leaves early, so the invoice alert checkbox keeps whatever enabled
        ' state the designer gave it.
        If Not c.result Then
            MsgBox(c.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        Dim data As String = c.serverMessage
        c = Nothing
        If data = "" Then
            'Report cannot be run...no alerts yet...therefore MYOB invoice alert cannot be checked!
            'Still need to enable myob option on form...
            If My.Settings.canUseMYOB = True Then
                'Only enable if MYOB settings have been correctly completed as per testConnection
                chkAlertMYOBInvoices.Enabled = True
            End If
        Else
            ' Example: a reply of "2" & vbLf & "6|30" ticks the ticket entry alert and the ticket
            ' book alert with 30 in its box; numbers not listed below, including an empty trailing
            ' line, fall through untouched.
            Dim lines() As String = data.Split(vbLf)
            Dim p As Integer
            For p = 0 To lines.GetUpperBound(0)
                Dim arg() As String = lines(p).Split("|")
                Select Case arg(0)
                    Case "1"
                        chkAlertMYOBInvoices.Checked = True
                        chkAlertMYOBInvoices.Enabled = True
                    Case "2"
                        chkAlertOCTicketEntries.Checked = True
                    Case "3"
                        chkAlertWebSiteReservations.Checked = True
                    Case "5"
                        chkAlertNewJalnoniaConnect.Checked = True
                    Case "6"
                        ' Setting Checked fires the matching CheckedChanged handler, which enables
                        ' this interval box and its label.
                        chkAlertTicketBookInactivity.Checked = True
                        txtAlertTicketBook.Text = arg(1)
                    Case "7"
                        chkAlertReservationInactivity.Checked = True
                        txtAlertReservation.Text = arg(1)
                    Case "8"
                        chkAlertDelayedTrainDeparture.Checked = True
                        txtAlertDelayedTrain.Text = arg(1)
                    Case "9"
                        chkAlertDeletedTrainDeparture.Checked = True
                    Case "11"
                        chkAlertUnannouncedVouchers.Checked = True
                End Select
            Next
            'Ok, check if MYOB settings have been answered as they are required for invoices...
            If My.Settings.canUseMYOB = True Then
                'Only enable if MYOB settings have been correctly completed as per testConnection
                chkAlertMYOBInvoices.Enabled = True
            End If
        End If
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click
        'A Few conditional validations
        If chkAlertTicketBookInactivity.Checked = True Then
            If txtAlertTicketBook.Text = "" Then
                MsgBox("A ticket book inactivity length has not been entered!", MsgBoxStyle.Exclamation)
                ts.SelectedIndex = 2
                txtAlertTicketBook.Focus()
                Exit Sub
            End If
        End If
        If chkAlertReservationInactivity.Checked = True Then
            If txtAlertReservation.Text = "" Then
                MsgBox("A reservation inactivity length has not been entered!", MsgBoxStyle.Exclamation)
                ts.SelectedIndex = 2
                txtAlertReservation.Focus()
                Exit Sub
            End If
        End If
        If chkAlertDelayedTrainDeparture.Checked = True Then
            If txtAlertDelayedTrain.Text = "" Then
                MsgBox("A train delay time length has not been entered!", MsgBoxStyle.Exclamation)
                ts.SelectedIndex = 2
                txtAlertDelayedTrain.Focus()
                Exit Sub
            End If
        End If
        'Save all settings
        Dim currentSpinOption As Boolean = My.Settings.timetable24Hours
        My.Settings.openExcelFile = chkExcel.Checked
        My.Settings.timetable24Hours = chkTimetable24Hour.Checked
        My.Settings.myobDataFile = txtMYOBDataFile.Text
        My.Settings.myobExecutable = txtMYOBExecutable.Text
        My.Settings.myobUserName = txtMYOBUserName.Text
        My.Settings.myobPassword = txtMYOBPassword.Text
        My.Settings.alertWAVFile = txtWavFile.Text
        If currentSpinOption <> chkTimetable24Hour.Checked Then
            'Timetable forms to be spun
            Dim x As Integer
            ' For each open form of the three timetable types, loadTimetable is called on that
            ' type's default instance; other open forms are skipped.
            For x = 0 To My.Application.OpenForms.Count - 1
                If TypeOf My.Application.OpenForms(x) Is frmTimetableFull Then
                    frmTimetableFull.loadTimetable()
                ElseIf TypeOf My.Application.OpenForms(x) Is frmTimetableTodaysArrivals Then
                    frmTimetableTodaysArrivals.loadTimetable()
                ElseIf TypeOf My.Application.OpenForms(x) Is frmTimetableTodaysDepartures Then
                    frmTimetableTodaysDepartures.loadTimetable()
                End If
            Next
        End If

        Dim c As New Web
        c.Action = "Alerts"
        ' Only ticked alerts are sent, so an unticked alert is expressed by its absence. Example:
        ' ticket entries plus ticket book at 30 gives
        ' "&SubAction=Save&Alert2=true&Alert6=true&Interval6=30".
        Dim a As String = "&SubAction=Save"
        If chkAlertMYOBInvoices.Checked Then a &= "&Alert1=true"
        If chkAlertOCTicketEntries.Checked Then a &= "&Alert2=true"
        If chkAlertWebSiteReservations.Checked Then a &= "&Alert3=true"
        If chkAlertNewJalnoniaConnect.Checked Then a &= "&Alert5=true"
        If chkAlertTicketBookInactivity.Checked Then a &= "&Alert6=true&Interval6=" & txtAlertTicketBook.Text
        If chkAlertReservationInactivity.Checked Then a &= "&Alert7=true&Interval7=" & txtAlertReservation.Text
        If chkAlertDelayedTrainDeparture.Checked Then a &= "&Alert8=true&Interval8=" & txtAlertDelayedTrain.Text
        If chkAlertDeletedTrainDeparture.Checked Then a &= "&Alert9=true"
        If chkAlertUnannouncedVouchers.Checked Then a &= "&Alert11=true"
        c.ExtraArgs = a
        c.ConnectToWebServer()
        ' The local settings are already assigned by this point, so on a server failure the form
        ' stays open with them changed but the alerts unsaved.
        If Not c.result Then
            MsgBox(c.serverMessage, MsgBoxStyle.Exclamation)
        Else
            c = Nothing
            Me.Close()
        End If
    End Sub

    Private Sub cmdTestConnection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTestConnection.Click
        ' The data file, executable and user name are required; the password may be empty.
        If txtMYOBDataFile.Text = "" Then
            MsgBox("A myob company data file has not been selected!", MsgBoxStyle.Exclamation)
            Exit Sub
        ElseIf txtMYOBExecutable.Text = "" Then
            MsgBox("A path to your MYOB Premier executable has not been entered!", MsgBoxStyle.Exclamation)
            Exit Sub
        ElseIf txtMYOBUserName.Text.Trim = "" Then
            MsgBox("A MYOB user name has not been entered!", MsgBoxStyle.Exclamation)
            txtMYOBUserName.Focus()
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        ' These buttons stay disabled until RunWorkerCompleted re-enables them, so a second test
        ' or a close cannot start while the worker runs.
        cmdTestConnection.Enabled = False
        cmdOK.Enabled = False
        cmdCancel.Enabled = False
        ' Built from the form fields plus a key file under the program's Resources folder, and
        ' handed to DoWork as e.Argument.
        Dim connect As String = "Driver=MYOAU1001;Database=" & txtMYOBDataFile.Text & ";TYPE=MYOB;UID=" & txtMYOBUserName.Text & ";PWD=" & txtMYOBPassword.Text & ";KEY=" & My.Application.Info.DirectoryPath & "\Resources\MYOB.key" & ";ACCESS_TYPE=READ_WRITE;HOST_EXE_PATH=" & txtMYOBExecutable.Text & ";DRIVER_COMPLETION=DRIVER_PROMPT;SQL_LOGIN_TIMEOUT=30;SUPPRESS_WARNINGS=false;"
        Me.Cursor = Cursors.WaitCursor
        frmMain.startProgressBar("Attempting to connect to MYOB data file...")
        thread.RunWorkerAsync(connect)

    End Sub

    Private Sub cmdBrowseDataFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBrowseDataFile.Click
        od.DefaultExt = "*.myo"
        od.CheckFileExists = True
        od.FileName = ""
        od.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        od.Filter = "MYOB Data File|*.myo"
        ' Cancelling leaves the existing path in the text box unchanged.
        If od.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        txtMYOBDataFile.Text = od.FileName

    End Sub

    Private Sub cmdBrowseExecutable_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBrowseExecutable.Click
        od.DefaultExt = "*.exe"
        od.CheckFileExists = True
        od.FileName = ""
        od.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        od.Filter = "MYOB Premier Executable|*.exe"
        If od.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        txtMYOBExecutable.Text = od.FileName

    End Sub

    ''' <summary>
    ''' Turns an ODBC exception into a readable message. It returns "" when there are no errors.
    ''' Otherwise it takes the native code of the first error ending in "Transaction rollback".
    ''' Codes 10000-19999 are looked up as import errors after subtracting 10000, 1-9999 as import
    ''' warnings, and 20000 and up as internal errors. Any other code, including 0 when no rollback
    ''' error exists, returns the first error's message. Example: native 10042 yields "Error: 10042
    ''' " followed by the description for ImportErrorID 42.
    ''' </summary>
    Private Function GetADONETError(ByVal ex As OdbcException) As String
        '  Enumerate OdbcException Collection                               
        '    If no values in ex.Errors then no Import Errors                
        Dim Code As Long = 0
        Dim strMessage As String = ""
        Dim msg As String
        If ex.Errors.Count = 0 Then
            GetADONETError = strMessage
            Exit Function
        End If
        Dim odbcError As OdbcError
        For Each odbcError In ex.Errors
            strMessage = odbcError.Message
            If strMessage.EndsWith("Transaction rollback") Then
                Code = odbcError.NativeError
                Exit For
            End If
        Next

        If Code >= 10000 And Code < 20000 Then
            strMessage = "Error: " & Code.ToString & " "
            Code = Code - 10000
            msg = "Select Description from ImportErrors where ImportErrorID = " & Code.ToString
        ElseIf Code >= 1 And Code < 10000 Then
            msg = "Select Description from ImportWarnings where ImportWarningID = " & Code.ToString
            strMessage = "Warning: " & Code.ToString & " "
        ElseIf Code >= 20000 Then
            msg = "Select Description from InternalODBCErrors where NativeErrorNumber = " & Code.ToString
            strMessage = Code.ToString & " "
        Else  ' Not an MYOB Premier Import Error, so return formatted message  
            For Each odbcError In ex.Errors
                strMessage = odbcError.Message
                Exit For
            Next
            Return strMessage
        End If
        ' The lookup queries over myODBC, and any description rows are appended after the prefix;
        ' the fill uses one table name whichever table was queried.
        Dim da As New OdbcDataAdapter(msg, myODBC)
        Dim ds As New DataSet
        da.Fill(ds, "ImportWarnings")
        Dim r As DataRow
        For Each r In ds.Tables("ImportWarnings").Rows
            strMessage = strMessage & r("Description")
        Next
        Return strMessage
    End Function

    Private Sub thread_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles thread.DoWork
        ' Runs on the worker thread, so it touches no controls; its only output is e.Result.
        Dim connectString As String = e.Argument
        Dim message As String = ""
        Try
            myODBC = New OdbcConnection
            myODBC.ConnectionString = connectString
            myODBC.Open()
        Catch ex As OdbcException
            ' If the description lookup itself throws, the raw ODBC message is used instead.
            Try
                message = GetADONETError(ex)
            Catch lookupEx As Exception
                message = ex.Message
            End Try
        Catch ex As Exception
            message = ex.Message
        Finally
            ' Close runs whether or not Open succeeded, so a successful test does not leave the
            ' connection open.
            myODBC.Close()
        End Try
        myODBC.Dispose()
        myODBC = Nothing
        ' An empty message means Open succeeded. RunWorkerCompleted compares against this exact
        ' text to decide success, so the two strings must stay identical.
        If message = "" Then message = "Successfully connected to the MYOB data file!"
        e.Result = message
    End Sub

    Private Sub thread_RunWorkerCompleted(ByVal sender As Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles thread.RunWorkerCompleted
        frmMain.stopProgressBar()
        Dim result As String = e.Result
        cmdTestConnection.Enabled = True
        cmdOK.Enabled = True
        cmdCancel.Enabled = True
        ' Any other text counts as failure: it unticks and disables the invoice alert and stores
        ' canUseMYOB as False for the next load.
        If result = "Successfully connected to the MYOB data file!" Then
            MsgBox(result, MsgBoxStyle.Information)
            My.Settings.canUseMYOB = True
            chkAlertMYOBInvoices.Enabled = True
        Else
            MsgBox(result, MsgBoxStyle.Critical)
            My.Settings.canUseMYOB = False
            chkAlertMYOBInvoices.Checked = False
            chkAlertMYOBInvoices.Enabled = False
        End If
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub Alert_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAlertDelayedTrain.KeyPress, txtAlertReservation.KeyPress, txtAlertTicketBook.KeyPress
        ' Control characters such as backspace pass through, so the box can still be edited.
        If Char.IsControl(e.KeyChar) Then Exit Sub
        Select Case e.KeyChar.ToString
            Case "0", "1", "2", "3", "4", "5", "6", "7", "8", "9"
            Case Else
                ' Marking the key handled stops a non-digit from reaching the text box.
                e.Handled = True
                Exit Select
        End Select
    End Sub

    Private Sub chkAlertTicketBookInactivity_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAlertTicketBookInactivity.CheckedChanged
        ' Keeps the interval box and its label usable only while the alert is ticked; this also
        ' fires when Load ticks the alert from server data.
        txtAlertTicketBook.Enabled = chkAlertTicketBookInactivity.Checked
        labAlertTicketBook.Enabled = chkAlertTicketBookInactivity.Checked
    End Sub

    Private Sub chkAlertReservationInactivity_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAlertReservationInactivity.CheckedChanged
        txtAlertReservation.Enabled = chkAlertReservationInactivity.Checked
        labAlertReservation.Enabled = chkAlertReservationInactivity.Checked
    End Sub

    Private Sub chkAlertDelayedTrainDeparture_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAlertDelayedTrainDeparture.CheckedChanged
        txtAlertDelayedTrain.Enabled = chkAlertDelayedTrainDeparture.Checked
        labAlertDelayedTrain.Enabled = chkAlertDelayedTrainDeparture.Checked
    End Sub

    Private Sub cmdBrowseWAV_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdBrowseWAV.Click
        od.DefaultExt = "*.wav"
        od.CheckFileExists = True
        od.FileName = ""
        od.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        od.Filter = "Sound File (*.wav)|*.wav"
        If od.ShowDialog = Windows.Forms.DialogResult.Cancel Then Exit Sub
        txtWavFile.Text = od.FileName
        ' Unlike Load, choosing a file here enables playback at once.
        cmdWAVPlay.Enabled = True
    End Sub

    Private Sub cmdWAVPlay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdWAVPlay.Click
        Try
            ' Background mode returns immediately while the sound plays; any error from the file
            ' is caught and ignored.
            My.Computer.Audio.Play(txtWavFile.Text, AudioPlayMode.Background)
        Catch ex As Exception

        End Try
    End Sub
End Class
