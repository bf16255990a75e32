''' <summary>
''' Records where walk-up customers come from: an Australian postcode or, for visitors, a
''' country, with the service they travel on. Today's captures are listed below.
''' </summary>
Public Class frmPostcodeCapture

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub frmPostcodeCapture_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtPostcode.Text = ""
        ' Both combos start on their first entry, so a capture defaults to Australia and the first
        ' service.
        comCountry.SelectedIndex = 0
        comService.SelectedIndex = 0
        loadCaptures()
    End Sub

    Private Sub frmPostcodeCapture_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        ' Focus is set in Shown rather than Load, because the form is visible only then.
        txtPostcode.Focus()
    End Sub

    Private Sub loadCaptures()

        lv.Items.Clear()
        Me.Cursor = Cursors.WaitCursor

        Dim w As New Web
        w.Action = "ReservationUtils"
        ' Only captures dated today are asked for, with the date sent day first as dd/MM/yyyy.
        w.ExtraArgs = "&SubAction=ListPostcodes&CaptureDate=" & Today.ToString("dd/MM/yyyy")
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' Each line is time|postcode|country|service, the service as comService's index.
        If w.serverMessage <> "" Then
            Dim lines() As String = w.serverMessage.Split(ControlChars.Lf)
            lv.BeginUpdate()
            For n As Integer = 0 To lines.GetUpperBound(0)
                Dim f() As String = lines(n).Split("|"c)
                ' Each line goes through addCapture, the same path cmdSave uses for a new capture,
                ' so loaded rows and new rows look alike.
                addCapture(f(0), f(1), f(2), f(3))
            Next
            lv.EndUpdate()
        End If

        w = Nothing
        Me.Cursor = Cursors.Default

    End Sub

    ''' <summary>
    ''' The newest capture goes first.
    ''' </summary>
    Private Sub addCapture(ByVal captureTime As String, ByVal postcode As String, ByVal country As String, ByVal service As String)
        ' Inserting at index 0 reverses the order of the lines read: lines a, b, c are listed as
        ' c, b, a, and a capture saved in this session lands above them all.
        Dim li As ListViewItem = lv.Items.Insert(0, captureTime)
        ' One column holds the postcode, or the country when there is no postcode.
        If postcode <> "" Then li.SubItems.Add(postcode) Else li.SubItems.Add(country)
        ' The service index is mapped back to comService's text only when it is a number within
        ' the list. With four entries, "2" gives the third entry, while "7" or "x" leaves the
        ' column blank.
        If IsNumeric(service) AndAlso CInt(service) >= 0 AndAlso CInt(service) < comService.Items.Count Then
            li.SubItems.Add(comService.Items(CInt(service)).ToString)
        Else
            li.SubItems.Add("")
        End If
    End Sub

    Private Sub txtPostcode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPostcode.KeyPress
        ' Control keys such as Backspace pass, and any other key that is not a digit is dropped.
        If Char.IsControl(e.KeyChar) Then Exit Sub
        Select Case e.KeyChar
            Case "0"c To "9"c
            Case Else
                e.Handled = True
        End Select
    End Sub

    Private Sub comCountry_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles comCountry.SelectedIndexChanged
        ' Only Australian customers have a postcode; the first country is Australia.
        txtPostcode.Enabled = (comCountry.SelectedIndex = 0)
        If comCountry.SelectedIndex <> 0 Then txtPostcode.Text = ""
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        Dim postcode As String = ""
        Dim country As String = comCountry.Text

        If comCountry.SelectedIndex = 0 Then
            ' The key filter lets only digits in, so a length of four here means four digits.
            If txtPostcode.Text.Length <> 4 Then
                MsgBox("Enter a four digit postcode, or select the customer's country!", MsgBoxStyle.Exclamation)
                txtPostcode.Focus()
                Exit Sub
            End If
            postcode = txtPostcode.Text
        End If

        Me.Cursor = Cursors.WaitCursor

        Dim w As New Web
        w.Action = "ReservationUtils"
        ' The country text is sent for Australians too, so every record carries a country. The
        ' service goes as its index, which addCapture maps back to text.
        w.ExtraArgs = "&SubAction=SavePostcode" & _
            "&Postcode=" & postcode & _
            "&Country=" & Uri.EscapeDataString(country) & _
            "&Service=" & comService.SelectedIndex.ToString
        w.ConnectToWebServer()

        If w.result = False Then
            MsgBox(w.serverMessage, MsgBoxStyle.Exclamation)
            w = Nothing
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        w = Nothing
        ' The row is added locally with the current time rather than by reloading the list.
        addCapture(Now.ToString("HH:mm"), postcode, country, comService.SelectedIndex.ToString)

        ' The service is kept, as the next customer is often on the same one.
        txtPostcode.Text = ""
        ' Going back to index 0 re-enables the postcode box through
        ' comCountry_SelectedIndexChanged, ready for the next customer.
        comCountry.SelectedIndex = 0
        txtPostcode.Focus()
        Me.Cursor = Cursors.Default

    End Sub

End Class
