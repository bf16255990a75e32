<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrebookedReturnTransfer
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPrebookedReturnTransfer))
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.labUpgradeCost = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.labVoucher = New System.Windows.Forms.Label()
        Me.labPayment = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.labBookingNumber = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtPassengerComments = New System.Windows.Forms.TextBox()
        Me.GroupReturn = New System.Windows.Forms.GroupBox()
        Me.cmdDate = New System.Windows.Forms.Button()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtFlightTime2 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtFlightNumber2 = New System.Windows.Forms.TextBox()
        Me.comTerminal2 = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.txtTravelDate2 = New System.Windows.Forms.TextBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtChildren = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtAdults = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtMeetAndGreet = New System.Windows.Forms.TextBox()
        Me.txtOC = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.GroupBox4.SuspendLayout()
        Me.GroupReturn.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(341, 352)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 12
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(255, 352)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 23)
        Me.cmdOK.TabIndex = 11
        Me.cmdOK.Text = "Accept"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'labUpgradeCost
        '
        Me.labUpgradeCost.AutoSize = True
        Me.labUpgradeCost.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labUpgradeCost.Location = New System.Drawing.Point(302, 255)
        Me.labUpgradeCost.Name = "labUpgradeCost"
        Me.labUpgradeCost.Size = New System.Drawing.Size(38, 13)
        Me.labUpgradeCost.TabIndex = 10
        Me.labUpgradeCost.Text = "$ 0.00"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(219, 255)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(77, 13)
        Me.Label3.TabIndex = 9
        Me.Label3.Text = "Upgrade Cost:"
        '
        'labVoucher
        '
        Me.labVoucher.AutoSize = True
        Me.labVoucher.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labVoucher.Location = New System.Drawing.Point(133, 296)
        Me.labVoucher.Name = "labVoucher"
        Me.labVoucher.Size = New System.Drawing.Size(32, 13)
        Me.labVoucher.TabIndex = 8
        Me.labVoucher.Text = "Label"
        '
        'labPayment
        '
        Me.labPayment.AutoSize = True
        Me.labPayment.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labPayment.Location = New System.Drawing.Point(133, 276)
        Me.labPayment.Name = "labPayment"
        Me.labPayment.Size = New System.Drawing.Size(32, 13)
        Me.labPayment.TabIndex = 6
        Me.labPayment.Text = "Label"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(76, 296)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Voucher:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(39, 276)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(87, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Payment Status:"
        '
        'labBookingNumber
        '
        Me.labBookingNumber.AutoSize = True
        Me.labBookingNumber.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labBookingNumber.Location = New System.Drawing.Point(133, 255)
        Me.labBookingNumber.Name = "labBookingNumber"
        Me.labBookingNumber.Size = New System.Drawing.Size(32, 13)
        Me.labBookingNumber.TabIndex = 4
        Me.labBookingNumber.Text = "Label"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(39, 255)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Booking Number:"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtPassengerComments)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 181)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(409, 64)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Passenger Comments"
        '
        'txtPassengerComments
        '
        Me.txtPassengerComments.Location = New System.Drawing.Point(13, 19)
        Me.txtPassengerComments.Multiline = True
        Me.txtPassengerComments.Name = "txtPassengerComments"
        Me.txtPassengerComments.Size = New System.Drawing.Size(381, 37)
        Me.txtPassengerComments.TabIndex = 0
        '
        'GroupReturn
        '
        Me.GroupReturn.Controls.Add(Me.cmdDate)
        Me.GroupReturn.Controls.Add(Me.Label21)
        Me.GroupReturn.Controls.Add(Me.txtFlightTime2)
        Me.GroupReturn.Controls.Add(Me.Label22)
        Me.GroupReturn.Controls.Add(Me.txtFlightNumber2)
        Me.GroupReturn.Controls.Add(Me.comTerminal2)
        Me.GroupReturn.Controls.Add(Me.Label23)
        Me.GroupReturn.Controls.Add(Me.Label24)
        Me.GroupReturn.Controls.Add(Me.txtTravelDate2)
        Me.GroupReturn.Location = New System.Drawing.Point(12, 98)
        Me.GroupReturn.Name = "GroupReturn"
        Me.GroupReturn.Size = New System.Drawing.Size(408, 77)
        Me.GroupReturn.TabIndex = 1
        Me.GroupReturn.TabStop = False
        Me.GroupReturn.Text = "Return"
        '
        'cmdDate
        '
        Me.cmdDate.Image = CType(resources.GetObject("cmdDate.Image"), System.Drawing.Image)
        Me.cmdDate.Location = New System.Drawing.Point(193, 19)
        Me.cmdDate.Name = "cmdDate"
        Me.cmdDate.Size = New System.Drawing.Size(25, 23)
        Me.cmdDate.TabIndex = 2
        Me.cmdDate.TabStop = False
        Me.cmdDate.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(222, 49)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(62, 13)
        Me.Label21.TabIndex = 7
        Me.Label21.Text = "Flight Time:"
        '
        'txtFlightTime2
        '
        Me.txtFlightTime2.Location = New System.Drawing.Point(290, 46)
        Me.txtFlightTime2.MaxLength = 5
        Me.txtFlightTime2.Name = "txtFlightTime2"
        Me.txtFlightTime2.Size = New System.Drawing.Size(66, 21)
        Me.txtFlightTime2.TabIndex = 8
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(38, 50)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(77, 13)
        Me.Label22.TabIndex = 5
        Me.Label22.Text = "Flight Number:"
        '
        'txtFlightNumber2
        '
        Me.txtFlightNumber2.Location = New System.Drawing.Point(121, 47)
        Me.txtFlightNumber2.Name = "txtFlightNumber2"
        Me.txtFlightNumber2.Size = New System.Drawing.Size(66, 21)
        Me.txtFlightNumber2.TabIndex = 6
        '
        'comTerminal2
        '
        Me.comTerminal2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comTerminal2.FormattingEnabled = True
        Me.comTerminal2.Items.AddRange(New Object() {"Domestic", "International"})
        Me.comTerminal2.Location = New System.Drawing.Point(290, 20)
        Me.comTerminal2.Name = "comTerminal2"
        Me.comTerminal2.Size = New System.Drawing.Size(104, 21)
        Me.comTerminal2.TabIndex = 4
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(233, 23)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(51, 13)
        Me.Label23.TabIndex = 3
        Me.Label23.Text = "Terminal:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(48, 23)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(67, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Travel Date:"
        '
        'txtTravelDate2
        '
        Me.txtTravelDate2.Location = New System.Drawing.Point(121, 20)
        Me.txtTravelDate2.MaxLength = 10
        Me.txtTravelDate2.Name = "txtTravelDate2"
        Me.txtTravelDate2.Size = New System.Drawing.Size(66, 21)
        Me.txtTravelDate2.TabIndex = 1
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.txtChildren)
        Me.GroupBox7.Controls.Add(Me.Label10)
        Me.GroupBox7.Controls.Add(Me.txtAdults)
        Me.GroupBox7.Controls.Add(Me.Label9)
        Me.GroupBox7.Controls.Add(Me.txtMeetAndGreet)
        Me.GroupBox7.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(408, 80)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Group Details"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(194, 50)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(90, 13)
        Me.Label13.TabIndex = 4
        Me.Label13.Text = "Number Children:"
        '
        'txtChildren
        '
        Me.txtChildren.Location = New System.Drawing.Point(290, 47)
        Me.txtChildren.MaxLength = 3
        Me.txtChildren.Name = "txtChildren"
        Me.txtChildren.Size = New System.Drawing.Size(48, 21)
        Me.txtChildren.TabIndex = 5
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(34, 50)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(81, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Number Adults:"
        '
        'txtAdults
        '
        Me.txtAdults.Location = New System.Drawing.Point(121, 47)
        Me.txtAdults.MaxLength = 3
        Me.txtAdults.Name = "txtAdults"
        Me.txtAdults.Size = New System.Drawing.Size(48, 21)
        Me.txtAdults.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(105, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Meet && Greet Name:"
        '
        'txtMeetAndGreet
        '
        Me.txtMeetAndGreet.Location = New System.Drawing.Point(121, 20)
        Me.txtMeetAndGreet.Name = "txtMeetAndGreet"
        Me.txtMeetAndGreet.Size = New System.Drawing.Size(278, 21)
        Me.txtMeetAndGreet.TabIndex = 1
        '
        'txtOC
        '
        Me.txtOC.Location = New System.Drawing.Point(133, 317)
        Me.txtOC.MaxLength = 9
        Me.txtOC.Name = "txtOC"
        Me.txtOC.Size = New System.Drawing.Size(129, 21)
        Me.txtOC.TabIndex = 15
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(30, 320)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(97, 13)
        Me.Label26.TabIndex = 14
        Me.Label26.Text = "OC Ticket Number:"
        '
        'frmPrebookedReturnTransfer
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(432, 384)
        Me.Controls.Add(Me.txtOC)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.labUpgradeCost)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.labVoucher)
        Me.Controls.Add(Me.labPayment)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.labBookingNumber)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupReturn)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrebookedReturnTransfer"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Pre-Booked Return Terminal Transfer"
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupReturn.ResumeLayout(False)
        Me.GroupReturn.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdCancel As Button
    Friend WithEvents cmdOK As Button
    Friend WithEvents labUpgradeCost As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents labVoucher As Label
    Friend WithEvents labPayment As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents labBookingNumber As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents txtPassengerComments As TextBox
    Friend WithEvents GroupReturn As GroupBox
    Friend WithEvents cmdDate As Button
    Friend WithEvents Label21 As Label
    Friend WithEvents txtFlightTime2 As TextBox
    Friend WithEvents Label22 As Label
    Friend WithEvents txtFlightNumber2 As TextBox
    Friend WithEvents comTerminal2 As ComboBox
    Friend WithEvents Label23 As Label
    Friend WithEvents Label24 As Label
    Friend WithEvents txtTravelDate2 As TextBox
    Friend WithEvents GroupBox7 As GroupBox
    Friend WithEvents Label13 As Label
    Friend WithEvents txtChildren As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents txtAdults As TextBox
    Friend WithEvents Label9 As Label
    Friend WithEvents txtMeetAndGreet As TextBox
    Friend WithEvents txtOC As TextBox
    Friend WithEvents Label26 As Label
End Class
