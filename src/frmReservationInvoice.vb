''' <summary>
''' Bill-to details of a reservation invoice. The reservation form reads the boxes of this
''' (default) instance after the dialog closes with OK, to print, save and upload the invoice.
''' remoteID holds the travel agent's name when the dialog opens.
''' </summary>
Public Class frmReservationInvoice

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

    Private Sub frmReservationInvoice_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        ' Clear all the details
        txtName.Text = ""
        txtAddress.Text = ""
        txtSuburb.Text = ""
        txtState.Text = ""
        txtPostcode.Text = ""
        txtDescription.Text = ""
        txtOrderNumber.Text = "N/A"

        ' Default the description from the reservation that opened the dialog. The box starts
        ' checked when that booking's invoice has already been sent to MYOB.
        If TypeOf frmMain.ActiveMdiChild Is frmReservation Then
            Dim reservation As frmReservation = DirectCast(frmMain.ActiveMdiChild, frmReservation)
            txtDescription.Text = reservation.invoiceDescription()
            chkMYOB.Checked = reservation.invoiceGenerated
        Else
            chkMYOB.Checked = False
        End If

        ' Connect to the web server and get the travel agent's billing details
        Dim web As New Web
        web.Action = "Reservations"
        web.ExtraArgs = "&ResAction=TravelAgentInvoice&ContactName=" & remoteID.Replace("&", "|")
        web.ConnectToWebServer()
        If Not web.result Then
            MsgBox(web.serverMessage, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        ' Default the contact name
        txtName.Text = remoteID

        ' Address, suburb, state, postcode, name, then the suburb and state lists
        Dim parts() As String = web.serverMessage.Split(Microsoft.VisualBasic.vbLf)
        web = Nothing

        txtAddress.Text = parts(0)
        txtSuburb.Text = parts(1)
        txtState.Text = parts(2)
        txtPostcode.Text = parts(3)
        If parts(4) <> "" Then txtName.Text = parts(4)

        Dim suburbSource = New AutoCompleteStringCollection()
        suburbSource.AddRange(parts(5).Split("|"))
        Dim stateSource = New AutoCompleteStringCollection()
        stateSource.AddRange(parts(6).Split("|"))

        txtSuburb.AutoCompleteCustomSource = suburbSource
        txtState.AutoCompleteCustomSource = stateSource
        suburbSource = Nothing
        stateSource = Nothing

    End Sub

    Private Sub txtPostcode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPostcode.KeyPress

        ' Digits only; control keys such as Backspace pass through.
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
