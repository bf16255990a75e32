''' <summary>
''' Looks up reservations by voucher number through the Web helper and opens what it finds. OK sends
''' the escaped voucher as a Reservations/SearchVoucher request. A failed call shows the server's
''' message, and an empty reply means no match. Otherwise the reply holds one match per line, with
''' pipe-separated fields whose first field is the reservation ID. One match brings an already open
''' frmReservation with that ID to the front or opens a new one, and several matches go to
''' frmReservationMatches.
''' </summary>
Public Class frmReservationSearchVoucher
    Private Sub cmdCancel_Click(sender As System.Object, e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(sender As System.Object, e As System.EventArgs) Handles cmdOK.Click
        If txtVoucher.Text = "" Then
            MsgBox("Enter a voucher number to search for!", MsgBoxStyle.Exclamation)
            txtVoucher.Focus()
            Exit Sub
        End If
        Me.Cursor = Cursors.WaitCursor
        Dim web As New Web
        web.Action = "Reservations"
        ' Escaping stops reserved characters in the voucher from breaking the query, so "A&B" is
        ' sent as "A%26B".
        web.ExtraArgs = "&ResAction=SearchVoucher&Voucher=" & Uri.EscapeDataString(txtVoucher.Text)
        web.ConnectToWebServer()

        ' When result is False, serverMessage carries error text instead of match data.
        If web.result = False Then
            Me.Cursor = Cursors.Default
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            txtVoucher.Focus()
            Exit Sub
        End If
        If web.serverMessage = "" Then
            Me.Cursor = Cursors.Default
            MsgBox("There are no reservations with this voucher number!", MsgBoxStyle.Information)
            txtVoucher.Focus()
            Exit Sub
        End If
        Dim serverMessage As String = web.serverMessage
        web = Nothing

        Dim allMatches() As String = serverMessage.Split(vbLf)
        ' An upper bound of 0 means the reply had no line feed, so it is a single match line such
        ' as "123|...".
        If allMatches.GetUpperBound(0) = 0 Then 'only one match
            Dim onlyInfo() As String = allMatches(0).Split("|")
            Dim i As Integer
            Dim alreadyOpen As Boolean = False
            For i = 0 To My.Application.OpenForms.Count - 1
                If TypeOf My.Application.OpenForms(i) Is frmReservation Then
                    Dim f As frmReservation = My.Application.OpenForms(i)
                    If f.reservationID = onlyInfo(0) Then
                        f.BringToFront()
                        alreadyOpen = True
                        Exit For
                    End If
                End If
            Next i
            If alreadyOpen = False Then
                ' remoteID is set to the matched ID just before the new reservation form is
                ' created.
                remoteID = onlyInfo(0)
                Dim reserv As New frmReservation
                reserv.MdiParent = frmMain
                reserv.Show()
                reserv.BringToFront()
            End If
        Else
            ' The default form instance is reused, so repeated searches refill the same matches
            ' window.
            frmReservationMatches.MdiParent = frmMain
            frmReservationMatches.Show()
            frmReservationMatches.BringToFront()
            frmReservationMatches.showMatches(serverMessage)
        End If
        Me.Cursor = Cursors.Default
        ' Leaving the form open clears the box so the next voucher can be typed straight away.
        If chkLeaveOpen.Checked = True Then
            txtVoucher.Text = ""
            txtVoucher.Focus()
        Else
            Me.Close()
        End If
    End Sub

    Private Sub Me_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        txtVoucher.Text = ""
        chkLeaveOpen.Checked = False
    End Sub


    Private Sub frmReservationSearchNumber_Shown(sender As System.Object, e As System.EventArgs) Handles MyBase.Shown
        txtVoucher.Focus()
    End Sub
End Class
