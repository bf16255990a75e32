Public Class frmReservationSearchAgent

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        Me.Close()

    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        Dim entry As Web
        Dim items() As String
        Dim item() As String
        Dim I As Integer

        ' Both dates are formatted before validation, so the checks and the server request use the
        ' same text.
        formatDate(txtStartDate)
        formatDate(txtEndDate)

        ' Check if a travel agent name has been selected
        If comTravelAgent.Items.Count = 0 OrElse comTravelAgent.Text = "" Then
            ' This fires when the agent list or the agent box is empty. Any text typed in the box is searched,
            ' whether or not it is in the list.
            MsgBox("A travel agent has not been selected!", vbExclamation + vbOKOnly)
            Exit Sub
        End If

        ' Check if a valid start date has been entered
        If txtStartDate.Text <> "" Then
            If IsDate(txtStartDate.Text) = False Then
                MsgBox("Invalid start date entered. Dates must be in dd/mm/yyyy format!", vbExclamation + vbOKOnly)
                txtStartDate.Focus()
                Exit Sub
            End If
        End If

        ' Check if a valid end date has been entered
        If txtEndDate.Text <> "" Then
            If IsDate(txtEndDate.Text) = False Then
                MsgBox("Invalid end date entered. Dates must be in dd/mm/yyyy format!", vbExclamation + vbOKOnly)
                txtEndDate.Focus()
                Exit Sub
            End If
        End If

        ' Every exit path below resets the cursor before showing a message.
        Cursor = Cursors.WaitCursor

        entry = New Web
        entry.Action = "Reservations"
        ' The server reads arguments split on "&", so any "&" in an agent name is sent as "|", and the
        ' name is percent-encoded so that a "+" stays a "+".
        ' Empty dates are sent as empty values, which leaves that end of the range open.
        entry.ExtraArgs = "&ResAction=SearchAgent&TravelAgent=" & Uri.EscapeDataString(comTravelAgent.Text.Replace("&", "|")) & "&StartDate=" & txtStartDate.Text & "&EndDate=" & txtEndDate.Text
        entry.ConnectToWebServer()

        If entry.result = False Then
            Cursor = Cursors.Default
            MsgBox(entry.serverMessage, vbExclamation + vbOKOnly)
            comTravelAgent.Focus()
            Exit Sub
        End If

        ' Check that any reservations were returned
        If entry.serverMessage = "" Then
            Cursor = Cursors.Default
            MsgBox("There are no matching reservations for this travel agent!", vbInformation + vbOKOnly)
            comTravelAgent.Focus()
            Exit Sub
        End If

        ' The reply is copied out before the Web object is released. The whole unsplit text is
        ' also what the matches window receives.
        Dim matches As String = entry.serverMessage
        entry = Nothing

        ' Split the string returned by the server into an array
        items = matches.Split(Chr(10))

        ' Check if only one record was returned
        If items.GetUpperBound(0) = 0 Then

            ' Split the record into an array
            item = items(0).Split("|"c)

            ' Check if the reservation has already been opened
            Dim alreadyOpen As Boolean = False

            ' The first field of a single record is the reservation ID. A form already showing it
            ' is brought forward instead of opening a second copy.
            For I = 0 To My.Application.OpenForms.Count - 1
                If TypeOf My.Application.OpenForms(I) Is frmReservation Then
                    With CType(My.Application.OpenForms(I), frmReservation)
                        If .reservationID = item(0) Then

                            .BringToFront()

                            alreadyOpen = True

                            Exit For

                        End If
                    End With
                End If
            Next

            If Not alreadyOpen Then

                ' Set the global reservation ID and open the reservation
                remoteID = item(0)

                Dim frm As New frmReservation
                frm.MdiParent = frmMain
                frm.Show()
                frm.BringToFront()

            End If

        Else

            ' More than one record is returned, so show the list of names in the frmReservationMatches screen
            frmReservationMatches.MdiParent = frmMain
            ' This is the default instance, so a later multi-match search refills the same matches
            ' window.
            frmReservationMatches.Show()
            frmReservationMatches.BringToFront()
            frmReservationMatches.showMatches(matches)

        End If

        Cursor = Cursors.Default

        If chkLeaveOpen.Checked = True Then

            ' Leave the search form open so search again
            comTravelAgent.Focus()

        Else

            ' Close the search form
            Me.Close()

        End If

    End Sub

    Private Sub frmReservationSearchName_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim server As Web
        Dim result As String
        Dim items() As String
        Dim acList As AutoCompleteStringCollection

        comTravelAgent.Items.Clear()

        chkLeaveOpen.Checked = False

        txtStartDate.Text = ""
        txtEndDate.Text = ""

        server = New Web
        server.Action = "Reservations"
        server.ExtraArgs = "&ResAction=ListAgents"
        server.ConnectToWebServer()

        ' On failure the agent list stays empty, and OK then reports that no agent was selected.
        If server.result = False Then
            MsgBox(server.serverMessage, vbExclamation + vbOKOnly)
            Exit Sub
        End If

        If server.serverMessage = "" Then

            ' No travel agents are currently being used
            Exit Sub

        End If

        result = server.serverMessage

        items = result.Split(Chr(10))

        comTravelAgent.Items.AddRange(items)

        acList = New AutoCompleteStringCollection()
        acList.AddRange(items)

        comTravelAgent.AutoCompleteCustomSource = acList

        acList = Nothing

        ' This is reached only with a non-empty reply, so the list has at least one entry and
        ' index 0 is valid.
        comTravelAgent.SelectedIndex = 0

    End Sub

    Private Sub frmReservationSearchNumber_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

        ' Focus is set in Shown rather than Load because a control that is not yet visible cannot
        ' take focus.
        comTravelAgent.Focus()

    End Sub

    Private Sub Date_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtEndDate.KeyPress, txtStartDate.KeyPress

        ' Control keys such as Backspace pass through. Only digits and "/" are accepted as typed
        ' characters.
        If Char.IsControl(e.KeyChar) Then
            Exit Sub
        End If

        If e.KeyChar = "/" Then
            Exit Sub
        End If

        If InStr("0123456789", e.KeyChar) = 0 Then
            e.Handled = True
        End If

    End Sub

    Private Sub Date_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEndDate.LostFocus, txtStartDate.LostFocus
        formatDate(CType(sender, TextBox))
    End Sub

    Private Sub cmdDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDate.Click

        ' Show the date selection dialog
        If frmDate.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        ' Set the start date to the selected date
        txtStartDate.Text = remoteName

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Show the date selection dialog
        If frmDate.ShowDialog() <> Windows.Forms.DialogResult.OK Then
            Exit Sub
        End If

        ' Set the end date to the selected date
        txtEndDate.Text = remoteName

    End Sub

End Class
