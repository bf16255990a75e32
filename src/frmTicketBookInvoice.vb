Public Class frmTicketBookInvoice

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOK.Click

        ' Check the invoice name has been entered
        If txtName.Text.Trim = "" Then
            MsgBox("An invoice name has not been entered!", MsgBoxStyle.Exclamation)
            txtName.Focus()
            Exit Sub
        End If

        If txtDescription.Text.Trim = "" Then
            MsgBox("An invoice description has not been entered!", MsgBoxStyle.Exclamation)
            txtDescription.Focus()
            Exit Sub
        End If

        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Sub frmTicketBookInvoice_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Clear all the details
        txtName.Text = ""
        txtAddress.Text = ""
        txtSuburb.Text = ""
        txtState.Text = ""
        txtPostcode.Text = ""
        txtDescription.Text = ""
        txtOrderNumber.Text = "N/A"

        ' Connect to the web server and get the contact name details
        Dim web As New Web
        web.Action = "Reservations"
        ' Any "&" in the contact name would start a new query argument, so it is sent as "|"
        ' instead.
        web.ExtraArgs = "&ResAction=TravelAgentInvoice&ContactName=" & remoteID.Replace("&", "|")
        web.ConnectToWebServer()
        If Not web.result Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            ' On failure the fields stay blank, so OK is refused until a name and description are
            ' typed.
            Exit Sub
        End If

        ' Default the contact name
        txtName.Text = remoteID
        
        ' Get the first remote contact
        Dim parts() As String = web.serverMessage.Split(Microsoft.VisualBasic.vbLf)
        web = Nothing ' Trash the web instance

        ' Get the various parts
        txtAddress.Text = parts(0)
        txtSuburb.Text = parts(1)
        txtState.Text = parts(2)
        txtPostcode.Text = parts(3)
        ' If the name line is blank, remoteID stays as the name.
        If parts(4) <> "" Then txtName.Text = parts(4)
        Dim suburbs() As String = parts(5).Split("|")
        Dim states() As String = parts(6).Split("|")

        ' load the auto complete source code with cities and states
        Dim suburbSource = New AutoCompleteStringCollection()
        suburbSource.AddRange(suburbs)
        Dim stateSource = New AutoCompleteStringCollection()
        stateSource.AddRange(states)

        ' Build up the auto complete for easier entering
        txtSuburb.AutoCompleteCustomSource = suburbSource
        txtState.AutoCompleteCustomSource = stateSource
        suburbSource = Nothing
        stateSource = Nothing

        ' Default the description
        Dim desc As String = ""
        If TypeOf frmMain.ActiveMdiChild Is frmTicketBooks Then
            ' For example, a total of "10" and a type of "Adult" gives "10 x Adult Jalnonia rail
            ' tickets."
            desc = DirectCast(frmMain.ActiveMdiChild, frmTicketBooks).labTotal.Text & " x " & DirectCast(frmMain.ActiveMdiChild, frmTicketBooks).comTicketType.Text
            desc &= " Jalnonia rail tickets."

            ' Show the MYOB check
            chkMYOB.Visible = True

            ' The box starts checked when an invoice has already been generated.
            If frmTicketBooks.invoiceGenerated Then
                chkMYOB.Checked = True
            Else
                chkMYOB.Checked = False
            End If
        Else
            ' Hide the MYOB check
            chkMYOB.Visible = False

            ' Any other active child must be a frmTicketBookMonthly with a row selected, or this
            ' line throws.
            desc = DirectCast(frmMain.ActiveMdiChild, frmTicketBookMonthly).lv.SelectedItems.Item(0).SubItems(6).Text
            desc &= " x " & DirectCast(frmMain.ActiveMdiChild, frmTicketBookMonthly).lv.SelectedItems.Item(0).SubItems(5).Text & " Jalnonia rail tickets."
        End If

        txtDescription.Text = desc


    End Sub

    Private Sub txtPostcode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPostcode.KeyPress

        ' Control keys such as Backspace pass through. All other keys except digits are dropped.
        If Char.IsControl(e.KeyChar) Then Exit Sub

        Select Case e.KeyChar
            Case "0"c To "9"c
            Case Else : e.Handled = True
        End Select

    End Sub

    Private Sub frmReservationInvoice_Shown(sender As Object, e As System.EventArgs) Handles MyBase.Shown
        txtName.Focus()
    End Sub
End Class
