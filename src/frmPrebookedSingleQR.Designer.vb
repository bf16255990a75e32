<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrebookedSingleQR
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.v = New System.Windows.Forms.GroupBox()
        Me.labStation = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.labSeniors = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtComments = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.labChildren = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.labAdults = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.labVoucher = New System.Windows.Forms.Label()
        Me.labPayment = New System.Windows.Forms.Label()
        Me.labPartyName = New System.Windows.Forms.Label()
        Me.labBookingNumber = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.txtOC = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.v.SuspendLayout()
        Me.SuspendLayout()
        '
        'v
        '
        Me.v.Controls.Add(Me.txtOC)
        Me.v.Controls.Add(Me.Label26)
        Me.v.Controls.Add(Me.labStation)
        Me.v.Controls.Add(Me.Label10)
        Me.v.Controls.Add(Me.labSeniors)
        Me.v.Controls.Add(Me.Label8)
        Me.v.Controls.Add(Me.txtComments)
        Me.v.Controls.Add(Me.Label3)
        Me.v.Controls.Add(Me.labChildren)
        Me.v.Controls.Add(Me.Label9)
        Me.v.Controls.Add(Me.labAdults)
        Me.v.Controls.Add(Me.Label7)
        Me.v.Controls.Add(Me.labVoucher)
        Me.v.Controls.Add(Me.labPayment)
        Me.v.Controls.Add(Me.labPartyName)
        Me.v.Controls.Add(Me.labBookingNumber)
        Me.v.Controls.Add(Me.Label5)
        Me.v.Controls.Add(Me.Label4)
        Me.v.Controls.Add(Me.Label2)
        Me.v.Controls.Add(Me.Label1)
        Me.v.Location = New System.Drawing.Point(12, 12)
        Me.v.Name = "v"
        Me.v.Size = New System.Drawing.Size(362, 253)
        Me.v.TabIndex = 0
        Me.v.TabStop = False
        Me.v.Text = "Travel Details"
        '
        'labStation
        '
        Me.labStation.AutoSize = True
        Me.labStation.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labStation.Location = New System.Drawing.Point(120, 90)
        Me.labStation.Name = "labStation"
        Me.labStation.Size = New System.Drawing.Size(32, 13)
        Me.labStation.TabIndex = 12
        Me.labStation.Text = "Label"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(51, 90)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(63, 13)
        Me.Label10.TabIndex = 11
        Me.Label10.Text = "QR Station:"
        '
        'labSeniors
        '
        Me.labSeniors.AutoSize = True
        Me.labSeniors.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labSeniors.Location = New System.Drawing.Point(210, 68)
        Me.labSeniors.Name = "labSeniors"
        Me.labSeniors.Size = New System.Drawing.Size(32, 13)
        Me.labSeniors.TabIndex = 7
        Me.labSeniors.Text = "Label"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(158, 68)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 13)
        Me.Label8.TabIndex = 6
        Me.Label8.Text = "Seniors:"
        '
        'txtComments
        '
        Me.txtComments.Enabled = False
        Me.txtComments.Location = New System.Drawing.Point(123, 186)
        Me.txtComments.Multiline = True
        Me.txtComments.Name = "txtComments"
        Me.txtComments.Size = New System.Drawing.Size(228, 54)
        Me.txtComments.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(34, 189)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 13)
        Me.Label3.TabIndex = 21
        Me.Label3.Text = "PAX Comments:"
        '
        'labChildren
        '
        Me.labChildren.AutoSize = True
        Me.labChildren.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labChildren.Location = New System.Drawing.Point(304, 68)
        Me.labChildren.Name = "labChildren"
        Me.labChildren.Size = New System.Drawing.Size(32, 13)
        Me.labChildren.TabIndex = 9
        Me.labChildren.Text = "Label"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(248, 68)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 13)
        Me.Label9.TabIndex = 10
        Me.Label9.Text = "Children:"
        '
        'labAdults
        '
        Me.labAdults.AutoSize = True
        Me.labAdults.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labAdults.Location = New System.Drawing.Point(120, 68)
        Me.labAdults.Name = "labAdults"
        Me.labAdults.Size = New System.Drawing.Size(32, 13)
        Me.labAdults.TabIndex = 5
        Me.labAdults.Text = "Label"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(73, 68)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Adults:"
        '
        'labVoucher
        '
        Me.labVoucher.AutoSize = True
        Me.labVoucher.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labVoucher.Location = New System.Drawing.Point(120, 134)
        Me.labVoucher.Name = "labVoucher"
        Me.labVoucher.Size = New System.Drawing.Size(32, 13)
        Me.labVoucher.TabIndex = 16
        Me.labVoucher.Text = "Label"
        '
        'labPayment
        '
        Me.labPayment.AutoSize = True
        Me.labPayment.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labPayment.Location = New System.Drawing.Point(120, 112)
        Me.labPayment.Name = "labPayment"
        Me.labPayment.Size = New System.Drawing.Size(32, 13)
        Me.labPayment.TabIndex = 14
        Me.labPayment.Text = "Label"
        '
        'labPartyName
        '
        Me.labPartyName.AutoSize = True
        Me.labPartyName.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labPartyName.Location = New System.Drawing.Point(120, 46)
        Me.labPartyName.Name = "labPartyName"
        Me.labPartyName.Size = New System.Drawing.Size(32, 13)
        Me.labPartyName.TabIndex = 3
        Me.labPartyName.Text = "Label"
        '
        'labBookingNumber
        '
        Me.labBookingNumber.AutoSize = True
        Me.labBookingNumber.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labBookingNumber.Location = New System.Drawing.Point(120, 24)
        Me.labBookingNumber.Name = "labBookingNumber"
        Me.labBookingNumber.Size = New System.Drawing.Size(32, 13)
        Me.labBookingNumber.TabIndex = 1
        Me.labBookingNumber.Text = "Label"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(63, 134)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 13)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Voucher:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(26, 112)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(87, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Payment Status:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(47, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Party Name:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Booking Number:"
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(294, 270)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(208, 270)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 23)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "Accept"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'txtOC
        '
        Me.txtOC.Location = New System.Drawing.Point(123, 159)
        Me.txtOC.MaxLength = 9
        Me.txtOC.Name = "txtOC"
        Me.txtOC.Size = New System.Drawing.Size(129, 21)
        Me.txtOC.TabIndex = 20
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(20, 162)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(97, 13)
        Me.Label26.TabIndex = 19
        Me.Label26.Text = "OC Ticket Number:"
        '
        'frmPrebookedSingleQR
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(386, 301)
        Me.Controls.Add(Me.v)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrebookedSingleQR"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Pre-Booked Single Suburban Station"
        Me.v.ResumeLayout(False)
        Me.v.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents v As System.Windows.Forms.GroupBox
    Friend WithEvents labStation As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents labSeniors As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtComments As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents labChildren As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents labAdults As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents labVoucher As System.Windows.Forms.Label
    Friend WithEvents labPayment As System.Windows.Forms.Label
    Friend WithEvents labPartyName As System.Windows.Forms.Label
    Friend WithEvents labBookingNumber As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents txtOC As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
End Class
