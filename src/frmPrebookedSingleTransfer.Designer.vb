<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrebookedSingleTransfer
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
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.txtComments = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.labChildren = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.labAdults = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.labVoucher = New System.Windows.Forms.Label()
        Me.labPayment = New System.Windows.Forms.Label()
        Me.labPartyName = New System.Windows.Forms.Label()
        Me.labBookingNumber = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtOC = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(294, 273)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(208, 273)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 23)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "Accept"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.txtOC)
        Me.GroupBox1.Controls.Add(Me.Label26)
        Me.GroupBox1.Controls.Add(Me.txtComments)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.labChildren)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.labAdults)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.labVoucher)
        Me.GroupBox1.Controls.Add(Me.labPayment)
        Me.GroupBox1.Controls.Add(Me.labPartyName)
        Me.GroupBox1.Controls.Add(Me.labBookingNumber)
        Me.GroupBox1.Controls.Add(Me.Label19)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.Label22)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(362, 254)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Transfer Details"
        '
        'txtComments
        '
        Me.txtComments.Enabled = False
        Me.txtComments.Location = New System.Drawing.Point(123, 186)
        Me.txtComments.Multiline = True
        Me.txtComments.Name = "txtComments"
        Me.txtComments.Size = New System.Drawing.Size(228, 54)
        Me.txtComments.TabIndex = 15
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(34, 189)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(83, 13)
        Me.Label6.TabIndex = 14
        Me.Label6.Text = "PAX Comments:"
        '
        'labChildren
        '
        Me.labChildren.AutoSize = True
        Me.labChildren.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labChildren.Location = New System.Drawing.Point(240, 80)
        Me.labChildren.Name = "labChildren"
        Me.labChildren.Size = New System.Drawing.Size(32, 13)
        Me.labChildren.TabIndex = 7
        Me.labChildren.Text = "Label"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(184, 80)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(50, 13)
        Me.Label12.TabIndex = 6
        Me.Label12.Text = "Children:"
        '
        'labAdults
        '
        Me.labAdults.AutoSize = True
        Me.labAdults.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labAdults.Location = New System.Drawing.Point(120, 80)
        Me.labAdults.Name = "labAdults"
        Me.labAdults.Size = New System.Drawing.Size(32, 13)
        Me.labAdults.TabIndex = 5
        Me.labAdults.Text = "Label"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(73, 80)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(41, 13)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "Adults:"
        '
        'labVoucher
        '
        Me.labVoucher.AutoSize = True
        Me.labVoucher.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labVoucher.Location = New System.Drawing.Point(120, 134)
        Me.labVoucher.Name = "labVoucher"
        Me.labVoucher.Size = New System.Drawing.Size(32, 13)
        Me.labVoucher.TabIndex = 11
        Me.labVoucher.Text = "Label"
        '
        'labPayment
        '
        Me.labPayment.AutoSize = True
        Me.labPayment.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labPayment.Location = New System.Drawing.Point(120, 107)
        Me.labPayment.Name = "labPayment"
        Me.labPayment.Size = New System.Drawing.Size(32, 13)
        Me.labPayment.TabIndex = 9
        Me.labPayment.Text = "Label"
        '
        'labPartyName
        '
        Me.labPartyName.AutoSize = True
        Me.labPartyName.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labPartyName.Location = New System.Drawing.Point(120, 53)
        Me.labPartyName.Name = "labPartyName"
        Me.labPartyName.Size = New System.Drawing.Size(32, 13)
        Me.labPartyName.TabIndex = 3
        Me.labPartyName.Text = "Label"
        '
        'labBookingNumber
        '
        Me.labBookingNumber.AutoSize = True
        Me.labBookingNumber.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labBookingNumber.Location = New System.Drawing.Point(120, 26)
        Me.labBookingNumber.Name = "labBookingNumber"
        Me.labBookingNumber.Size = New System.Drawing.Size(32, 13)
        Me.labBookingNumber.TabIndex = 1
        Me.labBookingNumber.Text = "Label"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(63, 134)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(50, 13)
        Me.Label19.TabIndex = 10
        Me.Label19.Text = "Voucher:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(26, 107)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(87, 13)
        Me.Label20.TabIndex = 8
        Me.Label20.Text = "Payment Status:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(47, 53)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(67, 13)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "Party Name:"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(26, 26)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(88, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Booking Number:"
        '
        'txtOC
        '
        Me.txtOC.Location = New System.Drawing.Point(123, 159)
        Me.txtOC.MaxLength = 9
        Me.txtOC.Name = "txtOC"
        Me.txtOC.Size = New System.Drawing.Size(129, 21)
        Me.txtOC.TabIndex = 13
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(20, 162)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(97, 13)
        Me.Label26.TabIndex = 12
        Me.Label26.Text = "OC Ticket Number:"
        '
        'frmPrebookedSingleTransfer
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(386, 305)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrebookedSingleTransfer"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Pre-Booked Single Terminal Transfer"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtComments As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents labChildren As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents labAdults As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents labVoucher As System.Windows.Forms.Label
    Friend WithEvents labPayment As System.Windows.Forms.Label
    Friend WithEvents labPartyName As System.Windows.Forms.Label
    Friend WithEvents labBookingNumber As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtOC As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
End Class
