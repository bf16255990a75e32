<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSMSSettings
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.labCBDCharacters = New System.Windows.Forms.Label()
        Me.txtCBD = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.labAirportCharacters = New System.Windows.Forms.Label()
        Me.txtAirport = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.labJalnoniaConnectCharacters = New System.Windows.Forms.Label()
        Me.txtJalnoniaConnect = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.chkNoMessages = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.labCBDCharacters)
        Me.GroupBox1.Controls.Add(Me.txtCBD)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(608, 107)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Train Only Airport to CBD/Suburban"
        '
        'labCBDCharacters
        '
        Me.labCBDCharacters.AutoSize = True
        Me.labCBDCharacters.ForeColor = System.Drawing.Color.Gray
        Me.labCBDCharacters.Location = New System.Drawing.Point(82, 85)
        Me.labCBDCharacters.Name = "labCBDCharacters"
        Me.labCBDCharacters.Size = New System.Drawing.Size(38, 13)
        Me.labCBDCharacters.TabIndex = 2
        Me.labCBDCharacters.Text = "Label4"
        '
        'txtCBD
        '
        Me.txtCBD.AcceptsReturn = True
        Me.txtCBD.Location = New System.Drawing.Point(82, 27)
        Me.txtCBD.Multiline = True
        Me.txtCBD.Name = "txtCBD"
        Me.txtCBD.Size = New System.Drawing.Size(509, 55)
        Me.txtCBD.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "SMS Text:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.labAirportCharacters)
        Me.GroupBox2.Controls.Add(Me.txtAirport)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 125)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(608, 107)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Train Only CBD/Suburban to Airport"
        '
        'labAirportCharacters
        '
        Me.labAirportCharacters.AutoSize = True
        Me.labAirportCharacters.ForeColor = System.Drawing.Color.Gray
        Me.labAirportCharacters.Location = New System.Drawing.Point(82, 85)
        Me.labAirportCharacters.Name = "labAirportCharacters"
        Me.labAirportCharacters.Size = New System.Drawing.Size(38, 13)
        Me.labAirportCharacters.TabIndex = 2
        Me.labAirportCharacters.Text = "Label5"
        '
        'txtAirport
        '
        Me.txtAirport.AcceptsReturn = True
        Me.txtAirport.Location = New System.Drawing.Point(82, 27)
        Me.txtAirport.Multiline = True
        Me.txtAirport.Name = "txtAirport"
        Me.txtAirport.Size = New System.Drawing.Size(509, 55)
        Me.txtAirport.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "SMS Text:"
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.labJalnoniaConnectCharacters)
        Me.GroupBox3.Controls.Add(Me.txtJalnoniaConnect)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 238)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(608, 107)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "JalnoniaConnect Airport to Gold Coast"
        '
        'labJalnoniaConnectCharacters
        '
        Me.labJalnoniaConnectCharacters.AutoSize = True
        Me.labJalnoniaConnectCharacters.ForeColor = System.Drawing.Color.Gray
        Me.labJalnoniaConnectCharacters.Location = New System.Drawing.Point(82, 85)
        Me.labJalnoniaConnectCharacters.Name = "labJalnoniaConnectCharacters"
        Me.labJalnoniaConnectCharacters.Size = New System.Drawing.Size(38, 13)
        Me.labJalnoniaConnectCharacters.TabIndex = 2
        Me.labJalnoniaConnectCharacters.Text = "Label6"
        '
        'txtJalnoniaConnect
        '
        Me.txtJalnoniaConnect.AcceptsReturn = True
        Me.txtJalnoniaConnect.Location = New System.Drawing.Point(82, 27)
        Me.txtJalnoniaConnect.Multiline = True
        Me.txtJalnoniaConnect.Name = "txtJalnoniaConnect"
        Me.txtJalnoniaConnect.Size = New System.Drawing.Size(509, 55)
        Me.txtJalnoniaConnect.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(20, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "SMS Text:"
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(540, 371)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 5
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(454, 371)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 23)
        Me.cmdOK.TabIndex = 4
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'chkNoMessages
        '
        Me.chkNoMessages.AutoSize = True
        Me.chkNoMessages.Location = New System.Drawing.Point(97, 351)
        Me.chkNoMessages.Name = "chkNoMessages"
        Me.chkNoMessages.Size = New System.Drawing.Size(228, 17)
        Me.chkNoMessages.TabIndex = 3
        Me.chkNoMessages.Text = "Turn off nightly automated SMS messages"
        Me.chkNoMessages.UseVisualStyleBackColor = True
        '
        'frmSMSSettings
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(632, 406)
        Me.Controls.Add(Me.chkNoMessages)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSMSSettings"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Welcome Messages"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents labCBDCharacters As System.Windows.Forms.Label
    Friend WithEvents txtCBD As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents labAirportCharacters As System.Windows.Forms.Label
    Friend WithEvents txtAirport As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents labJalnoniaConnectCharacters As System.Windows.Forms.Label
    Friend WithEvents txtJalnoniaConnect As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents chkNoMessages As System.Windows.Forms.CheckBox
End Class
