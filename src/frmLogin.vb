Imports System.IO
Imports System.Net
Imports System.ComponentModel

Public Class frmLogin

#Region "Form Events"

  Private Sub OK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles OK.Click

    Dim userName As String
    Dim password As String
    Dim serverAddress As String

    Dim strTestDB As String = ""

    userName = txtUserName.Text
    password = txtPassword.Text
    serverAddress = txtWebServer.Text.Trim

    '// Make sure a user name was entered
    If userName = "" Then
      MsgBox("Your TABS user name has not been entered!", MsgBoxStyle.Exclamation)
      txtUserName.Focus()
      Exit Sub
    End If


    '// Make sure a password was entered
    If password = "" Then
      MsgBox("Your TABS password has not been entered!", MsgBoxStyle.Exclamation)
      txtPassword.Focus()
      Exit Sub
    End If


    '// Make sure the password is at least 6 characters long
    If password.Length < 6 Then
      MsgBox("Invalid password entered!", MsgBoxStyle.Exclamation)
      txtPassword.Focus()
      Exit Sub
    End If


    '// Make sure a Web Server was entered
    If serverAddress = "" Then
      MsgBox("The TABS Web Server has not been entered!", MsgBoxStyle.Exclamation)
      txtWebServer.Focus()
      Exit Sub
    End If


    If chkTestDatabase.Checked = True Then
      strTestDB = "Yes"
    End If

    '// If here, we are ready to do the actual login
    Me.Cursor = Cursors.WaitCursor
    ghostButtons(False)

    'activate the background worker to run the heavy process
    'of connecting to the remote server
    Dim args() As String = {userName, password, serverAddress, strTestDB}
    BackgroundWorker1.RunWorkerAsync(args)

  End Sub


  Private Sub Cancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Cancel.Click
    Me.Close()
  End Sub

#End Region

#Region "Form Load"

  Private Sub ghostButtons(ByVal state As Boolean)

    OK.Enabled = state
    Cancel.Enabled = state

    txtUserName.Enabled = state
    txtPassword.Enabled = state
    txtWebServer.Enabled = state
    chkTestDatabase.Enabled = state


    Label2.Visible = Not state
    pg.Visible = Not state

    Timer1.Enabled = Not state

  End Sub


  Private Sub frmLogin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    '// If the previous user name is stored in the project settings, load it
    txtUserName.Text = My.Settings.UserName

    '// If a value for WebServer is stored in the application settings, then load it
    txtWebServer.Text = My.Settings.WebServer

  End Sub


  Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
    Dim pgValue As Integer
    pgValue = pg.Value()
    If pgValue = 100 Then pgValue = 0
    pgValue = pgValue + 1
    pg.Value = pgValue
  End Sub


  Private Sub frmLogin_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown

    If txtUserName.Text <> "" Then
      txtPassword.Focus()
    End If

  End Sub
#End Region

#Region "Background Worker"

  Private Sub BackgroundWorker1_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker1.DoWork
    Dim args() As String
    Dim returnArgs() As String
    Dim URL As String
    args = e.Argument
    returnArgs = New String(1) {}

    URL = args(2) & "/tabs9.0/start.php?Action=Login&UserName=" & Uri.EscapeDataString(args(0)) & "&Password=" & Uri.EscapeDataString(args(1))
    If Not args(3) = "" Then
      URL &= "&Training=Yes"
    End If

    Dim request As HttpWebRequest = CType(WebRequest.Create(URL), HttpWebRequest)
    request.Proxy.Credentials = CredentialCache.DefaultCredentials
    Dim response As HttpWebResponse
    Dim strResponse As Stream
    Dim sr As StreamReader
    Dim status As String
    Dim serverMessage As String

    Try
      response = CType(request.GetResponse(), HttpWebResponse)
    Catch ex As WebException
      returnArgs(0) = "Error"
      returnArgs(1) = ex.Message
      e.Result = returnArgs
      Exit Sub
    End Try

    Try
      strResponse = response.GetResponseStream()
      sr = New StreamReader(strResponse, System.Text.Encoding.ASCII)
      status = sr.ReadLine
      serverMessage = sr.ReadToEnd
    Finally
      response.Close()
    End Try
    sr = Nothing
    returnArgs(0) = status
    returnArgs(1) = serverMessage
    e.Result = returnArgs

  End Sub

  Private Sub LoginCompleted(ByVal sender As Object, ByVal e As RunWorkerCompletedEventArgs) Handles BackgroundWorker1.RunWorkerCompleted
    Dim returnArgs() As String
    Dim validData As Boolean
    Dim webAccess As Web

    If e.Error IsNot Nothing Then
      ghostButtons(True)
      MsgBox(e.Error.Message, MsgBoxStyle.Critical)
      Me.Cursor = Cursors.Default
      Exit Sub
    End If

    returnArgs = e.Result
    ' Test to see if we could connect to the TABS Web server
    If returnArgs(0) = "Error" Then
      ghostButtons(True)
      MsgBox(returnArgs(1), MsgBoxStyle.Critical)
      Me.Cursor = Cursors.Default
      Exit Sub
    End If

    ' Save the current user name and web server to the TABS settings
    ' file so it will automatically appear the next time we run TABS

    My.Settings.UserName = txtUserName.Text
    My.Settings.WebServer = txtWebServer.Text.Trim

    tabsUserID = returnArgs(1)
    tabsUserName = txtUserName.Text
    tabsPassword = txtPassword.Text
    tabsWebServer = txtWebServer.Text.Trim
    tabsTrainingDatabase = chkTestDatabase.Checked

    ' //  Get the staff member's full name
    webAccess = New Web
    webAccess.Action = "Files"
    webAccess.ExtraArgs = "&SubAction=GetUserName"

    Call webAccess.ConnectToWebServer()
    validData = webAccess.result
    If validData = False Then
      MsgBox(webAccess.serverMessage, MsgBoxStyle.Exclamation)
      ghostButtons(True)
      Me.Cursor = Cursors.Default
      Exit Sub
    End If

    tabsFullName = webAccess.serverMessage

    ' Retrieve the TABS user's access level
    webAccess.ExtraArgs = "&SubAction=GetUserRole"

    Call webAccess.ConnectToWebServer()
    validData = webAccess.result
    If validData = False Then
      MsgBox(webAccess.serverMessage, MsgBoxStyle.Exclamation)
      ghostButtons(True)
      Me.Cursor = Cursors.Default
      Exit Sub
    End If

    tabsUserLevel = CInt(webAccess.serverMessage)

    webAccess = Nothing

    ' Login succeeded, continue to the main TABS screen
    frmMain.Show()
    Me.Close()

  End Sub

#End Region

  Private Sub noSpaces(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPassword.KeyPress, txtUserName.KeyPress
    If e.KeyChar = " " Then
      e.Handled = True
    End If
  End Sub

End Class
