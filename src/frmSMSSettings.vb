''' <summary>
''' Edits three SMS message templates and an off flag that are stored on a web server, using the Web
''' class for each request. On load, one "ListSMSWelcome" request fetches all four values and fills
''' the form. On OK, one "SaveSMSWelcome" request sends them back, and the form closes only when the
''' server reports success. Newlines travel as "^^^^^" in both directions, and three count routines
''' keep a character label beside each box current as the user types.
''' </summary>
Public Class frmSMSSettings

    Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click

        Me.Close()

    End Sub

    Private Sub frmSMSSettings_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        Me.txtCBD.Focus()

    End Sub

    ''' <summary>
    ''' Counts the text as it would read with every "[URL]" replaced by a fixed sample link, so the
    ''' label includes the link's length rather than the placeholder's five characters. For example,
    ''' a 20-character text holding one placeholder counts as 15 plus the sample link's length.
    ''' </summary>
    Private Sub countCBD()

        Dim characters As Integer = Me.txtCBD.Text.Replace("[URL]", "https://links.booking.example/e?B=2222222_Ab12Cd").Length

        Me.labCBDCharacters.Text = characters.ToString + " characters"

    End Sub

    Private Sub countAirport()

        Dim characters As Integer = Me.txtAirport.Text.Replace("[URL]", "https://links.booking.example/e?B=2222222_Ab12Cd").Length

        Me.labAirportCharacters.Text = characters.ToString + " characters"

    End Sub

    Private Sub countJalnoniaConnect()

        Dim characters As Integer = Me.txtJalnoniaConnect.Text.Replace("[URL]", "https://links.booking.example/e?B=2222222_Ab12Cd").Length

        Me.labJalnoniaConnectCharacters.Text = characters.ToString + " characters"

    End Sub

    Private Sub frmSMSSettings_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        Dim WebAccess As New Web    'This is my class to handle web access
        WebAccess.Action = "Files"
        WebAccess.ExtraArgs = "&SubAction=ListSMSWelcome"
        WebAccess.ConnectToWebServer()
        ' On failure the server's message is shown, and the boxes and labels stay as designed.
        If WebAccess.result = False Then
            MsgBox(WebAccess.serverMessage, MsgBoxStyle.Exclamation)
            WebAccess = Nothing
            Exit Sub
        End If
        ' The reply holds one line per value: CBD, Airport, JalnoniaConnect, then the off flag.
        ' Each template's own newlines arrive as "^^^^^", so a template never spans lines.
        Dim items As String() = WebAccess.serverMessage.Split(CChar(vbLf))
        WebAccess = Nothing

        Me.txtCBD.Text = items(0).Replace("^^^^^", vbLf)
        Me.txtAirport.Text = items(1).Replace("^^^^^", vbLf)
        Me.txtJalnoniaConnect.Text = items(2).Replace("^^^^^", vbLf)
        ' Only the exact string "0" clears the box; any other fourth line, including an empty one,
        ' checks it.
        If items(3) = "0" Then
            Me.chkNoMessages.Checked = False
        Else
            Me.chkNoMessages.Checked = True
        End If

        ' Counts run after all boxes are filled, so the labels match the loaded text before any
        ' key is pressed.
        countCBD()
        countAirport()
        countJalnoniaConnect()

    End Sub

    ''' <summary>
    ''' KeyPress fires before the typed character reaches the box, so this count lags one key
    ''' behind; the KeyUp handler below recounts once the text has changed.
    ''' </summary>
    Private Sub txtCBD_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtCBD.KeyPress

        countCBD()

    End Sub

    Private Sub txtCBD_KeyUp(sender As Object, e As KeyEventArgs) Handles txtCBD.KeyUp

        countCBD()

    End Sub

    Private Sub txtAirport_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtAirport.KeyPress

        countAirport()

    End Sub

    Private Sub txtAirport_KeyUp(sender As Object, e As KeyEventArgs) Handles txtAirport.KeyUp

        countAirport()

    End Sub


    Private Sub txtJalnoniaConnect_KeyPress(sender As Object, e As KeyPressEventArgs) Handles txtJalnoniaConnect.KeyPress

        countJalnoniaConnect()

    End Sub

    Private Sub txtJalnoniaConnect_KeyUp(sender As Object, e As KeyEventArgs) Handles txtJalnoniaConnect.KeyUp

        countJalnoniaConnect()

    End Sub

    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click

        ' The boxes are checked in screen order, and focus goes to the first empty one; text of
        ' only spaces counts as empty.
        If Me.txtCBD.Text.Trim = "" Then
            MsgBox("A train only message from the airport has not been entered!", MsgBoxStyle.Exclamation)
            Me.txtCBD.Focus()
            Exit Sub
        End If
        If Me.txtAirport.Text.Trim = "" Then
            MsgBox("A train only message to the airport has not been entered!", MsgBoxStyle.Exclamation)
            Me.txtAirport.Focus()
            Exit Sub
        End If
        If Me.txtJalnoniaConnect.Text.Trim = "" Then
            MsgBox("An JalnoniaConnect message from the airport has not been entered!", MsgBoxStyle.Exclamation)
            Me.txtJalnoniaConnect.Focus()
            Exit Sub
        End If

        Me.Cursor = Cursors.WaitCursor

        ' Trimming before encoding drops leading and trailing blank lines, and each LF becomes the
        ' same marker that the Load handler turns back into a newline.
        Dim cbd As String = Me.txtCBD.Text.Trim.Replace(vbLf, "^^^^^")
        Dim airport As String = Me.txtAirport.Text.Trim.Replace(vbLf, "^^^^^")
        Dim jalnoniaconnect As String = Me.txtJalnoniaConnect.Text.Trim.Replace(vbLf, "^^^^^")
        Dim noMessages As String = "0"
        If Me.chkNoMessages.Checked = True Then
            noMessages = "1"
        End If

        Dim WebAccess As New Web    'This is my class to handle web access
        WebAccess.Action = "Files"
        ' EscapeDataString percent-encodes "&", "=" and spaces, so a template cannot split into
        ' extra query arguments.
        WebAccess.ExtraArgs = "&SubAction=SaveSMSWelcome" +
                                "&CBD=" + Uri.EscapeDataString(cbd) +
                                "&Airport=" + Uri.EscapeDataString(airport) +
                                "&JalnoniaConnect=" + Uri.EscapeDataString(jalnoniaconnect) +
                                "&MessageStatus=" + noMessages
        WebAccess.ConnectToWebServer()
        ' The cursor is restored on both paths, and the form stays open on failure so the edits
        ' are kept.
        If WebAccess.result = False Then
            MsgBox(WebAccess.serverMessage, MsgBoxStyle.Exclamation)
            WebAccess = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If
        WebAccess = Nothing

        Me.Cursor = Cursors.Default

        Me.Close()


    End Sub

End Class
