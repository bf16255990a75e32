' Part resv: the reservation searches, manifest, conferences, end of month, SMS, stop-sell and
' trackwork screens, each opened from the main window after a login.
Public Class ResvTests

    <Fact>
    Public Sub WelcomeMessagesAreKeptWithTheirLines()
        UI.Run(Sub()
                   Dim main = UI.LogIn()
                   main.WelcomeMessagesToolStripMenuItem.PerformClick()
                   Dim form = Global.TABS.My.MyProject.Forms.frmSMSSettings
                   Assert.Equal("", form.txtCBD.Text)
                   Assert.False(form.chkNoMessages.Checked)
                   form.txtCBD.Text = "Welcome aboard!" & vbLf & "Your train leaves at 9"
                   form.txtAirport.Text = "Your train to the airport"
                   form.txtJalnoniaConnect.Text = "Your coach to the Gold Coast"
                   form.chkNoMessages.Checked = True
                   form.cmdOK.PerformClick()
                   Assert.True(form.IsDisposed)
                   main.WelcomeMessagesToolStripMenuItem.PerformClick()
                   form = Global.TABS.My.MyProject.Forms.frmSMSSettings
                   Assert.Equal("Welcome aboard!" & vbLf & "Your train leaves at 9", form.txtCBD.Text)
                   Assert.Equal("Your coach to the Gold Coast", form.txtJalnoniaConnect.Text)
                   Assert.True(form.chkNoMessages.Checked)
                   ' An empty message is refused and nothing is sent.
                   form.txtAirport.Text = " "
                   form.cmdOK.PerformClick()
                   Assert.Equal({"A train only message to the airport has not been entered!"}, UI.Messages.ToArray())
                   Assert.False(form.IsDisposed)
               End Sub)
    End Sub

End Class
