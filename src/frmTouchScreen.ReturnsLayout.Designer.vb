Partial Class frmTouchScreen
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart8()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTouchScreen))
        Me.Label50.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.DarkGray
        Me.Label50.Location = New System.Drawing.Point(130, 61)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(52, 13)
        Me.Label50.TabIndex = 83
        Me.Label50.Text = "Service:"
        'PictureBox2
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(12, 9)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(350, 62)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 91
        Me.PictureBox2.TabStop = False
        'Button25
        Me.Button25.BackColor = System.Drawing.Color.Maroon
        Me.Button25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button25.ForeColor = System.Drawing.Color.White
        Me.Button25.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button25.Location = New System.Drawing.Point(873, 605)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(114, 64)
        Me.Button25.TabIndex = 90
        Me.Button25.Tag = "0"
        Me.Button25.Text = "Process"
        Me.Button25.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button25.UseVisualStyleBackColor = False
        'Button26
        Me.Button26.BackColor = System.Drawing.Color.Navy
        Me.Button26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button26.ForeColor = System.Drawing.Color.White
        Me.Button26.Image = CType(resources.GetObject("Button26.Image"), System.Drawing.Image)
        Me.Button26.Location = New System.Drawing.Point(753, 605)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(114, 64)
        Me.Button26.TabIndex = 89
        Me.Button26.Tag = "0"
        Me.Button26.Text = "Back"
        Me.Button26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button26.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button26.UseVisualStyleBackColor = False
        'panelQRReturn
        Me.panelQRReturn.Controls.Add(Me.GroupBox29)
        Me.panelQRReturn.Controls.Add(Me.GroupBox18)
        Me.panelQRReturn.Controls.Add(Me.PictureBox5)
        Me.panelQRReturn.Controls.Add(Me.Button29)
        Me.panelQRReturn.Controls.Add(Me.Button30)
        Me.panelQRReturn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panelQRReturn.Location = New System.Drawing.Point(12, 10)
        Me.panelQRReturn.Name = "panelQRReturn"
        Me.panelQRReturn.Size = New System.Drawing.Size(992, 676)
        Me.panelQRReturn.TabIndex = 11
        Me.panelQRReturn.Visible = False
        'GroupBox29
        Me.GroupBox29.Controls.Add(Me.cmdOCRQRClear)
        Me.GroupBox29.Controls.Add(Me.cmdOCRQR0)
        Me.GroupBox29.Controls.Add(Me.cmdOCRQR5)
        Me.GroupBox29.Controls.Add(Me.cmdOCRQR9)
        Me.GroupBox29.Controls.Add(Me.cmdOCRQR1)
        Me.GroupBox29.Controls.Add(Me.cmdOCRQR8)
        Me.GroupBox29.Controls.Add(Me.cmdOCRQR2)
        Me.GroupBox29.Controls.Add(Me.cmdOCRQR7)
        Me.GroupBox29.Controls.Add(Me.cmdOCRQR3)
        Me.GroupBox29.Controls.Add(Me.cmdOCRQR6)
        Me.GroupBox29.Controls.Add(Me.cmdOCRQR4)
        Me.GroupBox29.Controls.Add(Me.cmdFocusRQR)
        Me.GroupBox29.Controls.Add(Me.Label57)
        Me.GroupBox29.Controls.Add(Me.txtOCRQR)
        Me.GroupBox29.ForeColor = System.Drawing.Color.White
        Me.GroupBox29.Location = New System.Drawing.Point(12, 410)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(968, 167)
        Me.GroupBox29.TabIndex = 107
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "Tot Ticket Number"
        'cmdOCRQRClear
        Me.cmdOCRQRClear.BackColor = System.Drawing.Color.DarkSlateGray
        Me.cmdOCRQRClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCRQRClear.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCRQRClear.ForeColor = System.Drawing.Color.White
        Me.cmdOCRQRClear.Location = New System.Drawing.Point(774, 88)
        Me.cmdOCRQRClear.Name = "cmdOCRQRClear"
        Me.cmdOCRQRClear.Size = New System.Drawing.Size(158, 62)
        Me.cmdOCRQRClear.TabIndex = 78
        Me.cmdOCRQRClear.Tag = "0"
        Me.cmdOCRQRClear.Text = "Clear"
        Me.cmdOCRQRClear.UseVisualStyleBackColor = False
        'cmdOCRQR0
        Me.cmdOCRQR0.BackColor = System.Drawing.Color.Blue
        Me.cmdOCRQR0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCRQR0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCRQR0.ForeColor = System.Drawing.Color.White
        Me.cmdOCRQR0.Location = New System.Drawing.Point(692, 88)
        Me.cmdOCRQR0.Name = "cmdOCRQR0"
        Me.cmdOCRQR0.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCRQR0.TabIndex = 77
        Me.cmdOCRQR0.Tag = "0"
        Me.cmdOCRQR0.Text = "0"
        Me.cmdOCRQR0.UseVisualStyleBackColor = False
        'cmdOCRQR5
        Me.cmdOCRQR5.BackColor = System.Drawing.Color.Blue
        Me.cmdOCRQR5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCRQR5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCRQR5.ForeColor = System.Drawing.Color.White
        Me.cmdOCRQR5.Location = New System.Drawing.Point(774, 20)
        Me.cmdOCRQR5.Name = "cmdOCRQR5"
        Me.cmdOCRQR5.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCRQR5.TabIndex = 72
        Me.cmdOCRQR5.Tag = "5"
        Me.cmdOCRQR5.Text = "5"
        Me.cmdOCRQR5.UseVisualStyleBackColor = False
        'cmdOCRQR9
        Me.cmdOCRQR9.BackColor = System.Drawing.Color.Blue
        Me.cmdOCRQR9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCRQR9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCRQR9.ForeColor = System.Drawing.Color.White
        Me.cmdOCRQR9.Location = New System.Drawing.Point(610, 88)
        Me.cmdOCRQR9.Name = "cmdOCRQR9"
        Me.cmdOCRQR9.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCRQR9.TabIndex = 76
        Me.cmdOCRQR9.Tag = "9"
        Me.cmdOCRQR9.Text = "9"
        Me.cmdOCRQR9.UseVisualStyleBackColor = False
        'cmdOCRQR1
        Me.cmdOCRQR1.BackColor = System.Drawing.Color.Blue
        Me.cmdOCRQR1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCRQR1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCRQR1.ForeColor = System.Drawing.Color.White
        Me.cmdOCRQR1.Location = New System.Drawing.Point(446, 20)
        Me.cmdOCRQR1.Name = "cmdOCRQR1"
        Me.cmdOCRQR1.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCRQR1.TabIndex = 68
        Me.cmdOCRQR1.Tag = "1"
        Me.cmdOCRQR1.Text = "1"
        Me.cmdOCRQR1.UseVisualStyleBackColor = False
        'cmdOCRQR8
        Me.cmdOCRQR8.BackColor = System.Drawing.Color.Blue
        Me.cmdOCRQR8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCRQR8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCRQR8.ForeColor = System.Drawing.Color.White
        Me.cmdOCRQR8.Location = New System.Drawing.Point(528, 88)
        Me.cmdOCRQR8.Name = "cmdOCRQR8"
        Me.cmdOCRQR8.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCRQR8.TabIndex = 75
        Me.cmdOCRQR8.Tag = "8"
        Me.cmdOCRQR8.Text = "8"
        Me.cmdOCRQR8.UseVisualStyleBackColor = False
        'cmdOCRQR2
        Me.cmdOCRQR2.BackColor = System.Drawing.Color.Blue
        Me.cmdOCRQR2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCRQR2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCRQR2.ForeColor = System.Drawing.Color.White
        Me.cmdOCRQR2.Location = New System.Drawing.Point(528, 20)
        Me.cmdOCRQR2.Name = "cmdOCRQR2"
        Me.cmdOCRQR2.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCRQR2.TabIndex = 69
        Me.cmdOCRQR2.Tag = "2"
        Me.cmdOCRQR2.Text = "2"
        Me.cmdOCRQR2.UseVisualStyleBackColor = False
        'cmdOCRQR7
        Me.cmdOCRQR7.BackColor = System.Drawing.Color.Blue
        Me.cmdOCRQR7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCRQR7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCRQR7.ForeColor = System.Drawing.Color.White
        Me.cmdOCRQR7.Location = New System.Drawing.Point(446, 88)
        Me.cmdOCRQR7.Name = "cmdOCRQR7"
        Me.cmdOCRQR7.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCRQR7.TabIndex = 74
        Me.cmdOCRQR7.Tag = "7"
        Me.cmdOCRQR7.Text = "7"
        Me.cmdOCRQR7.UseVisualStyleBackColor = False
        'cmdOCRQR3
        Me.cmdOCRQR3.BackColor = System.Drawing.Color.Blue
        Me.cmdOCRQR3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCRQR3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCRQR3.ForeColor = System.Drawing.Color.White
        Me.cmdOCRQR3.Location = New System.Drawing.Point(610, 20)
        Me.cmdOCRQR3.Name = "cmdOCRQR3"
        Me.cmdOCRQR3.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCRQR3.TabIndex = 70
        Me.cmdOCRQR3.Tag = "3"
        Me.cmdOCRQR3.Text = "3"
        Me.cmdOCRQR3.UseVisualStyleBackColor = False
        'cmdOCRQR6
        Me.cmdOCRQR6.BackColor = System.Drawing.Color.Blue
        Me.cmdOCRQR6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCRQR6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCRQR6.ForeColor = System.Drawing.Color.White
        Me.cmdOCRQR6.Location = New System.Drawing.Point(856, 20)
        Me.cmdOCRQR6.Name = "cmdOCRQR6"
        Me.cmdOCRQR6.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCRQR6.TabIndex = 73
        Me.cmdOCRQR6.Tag = "6"
        Me.cmdOCRQR6.Text = "6"
        Me.cmdOCRQR6.UseVisualStyleBackColor = False
        'cmdOCRQR4
        Me.cmdOCRQR4.BackColor = System.Drawing.Color.Blue
        Me.cmdOCRQR4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCRQR4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCRQR4.ForeColor = System.Drawing.Color.White
        Me.cmdOCRQR4.Location = New System.Drawing.Point(692, 20)
        Me.cmdOCRQR4.Name = "cmdOCRQR4"
        Me.cmdOCRQR4.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCRQR4.TabIndex = 71
        Me.cmdOCRQR4.Tag = "4"
        Me.cmdOCRQR4.Text = "4"
        Me.cmdOCRQR4.UseVisualStyleBackColor = False
        'cmdFocusRQR
        Me.cmdFocusRQR.BackColor = System.Drawing.Color.SlateGray
        Me.cmdFocusRQR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdFocusRQR.ForeColor = System.Drawing.Color.White
        Me.cmdFocusRQR.Image = CType(resources.GetObject("cmdFocusRQR.Image"), System.Drawing.Image)
        Me.cmdFocusRQR.Location = New System.Drawing.Point(348, 56)
        Me.cmdFocusRQR.Name = "cmdFocusRQR"
        Me.cmdFocusRQR.Size = New System.Drawing.Size(59, 50)
        Me.cmdFocusRQR.TabIndex = 18
        Me.cmdFocusRQR.Tag = "0"
        Me.cmdFocusRQR.UseVisualStyleBackColor = False
        'Label57
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(26, 75)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(92, 13)
        Me.Label57.TabIndex = 16
        Me.Label57.Text = "Ticket Number:"
        'txtOCRQR
        Me.txtOCRQR.BackColor = System.Drawing.Color.Wheat
        Me.txtOCRQR.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOCRQR.Location = New System.Drawing.Point(137, 67)
        Me.txtOCRQR.MaxLength = 9
        Me.txtOCRQR.Name = "txtOCRQR"
        Me.txtOCRQR.Size = New System.Drawing.Size(192, 30)
        Me.txtOCRQR.TabIndex = 14
        'GroupBox18
        Me.GroupBox18.Controls.Add(Me.labQRRUpgrade)
        Me.GroupBox18.Controls.Add(Me.Label55)
        Me.GroupBox18.Controls.Add(Me.labQRRSeniors)
        Me.GroupBox18.Controls.Add(Me.Label53)
        Me.GroupBox18.Controls.Add(Me.labQRRStation)
        Me.GroupBox18.Controls.Add(Me.Label56)
        Me.GroupBox18.Controls.Add(Me.labQRRComments)
        Me.GroupBox18.Controls.Add(Me.labQRRChildren)
        Me.GroupBox18.Controls.Add(Me.labQRRBookingNumber)
        Me.GroupBox18.Controls.Add(Me.Label63)
        Me.GroupBox18.Controls.Add(Me.labQRRVoucher)
        Me.GroupBox18.Controls.Add(Me.Label65)
        Me.GroupBox18.Controls.Add(Me.labQRRPayment)
        Me.GroupBox18.Controls.Add(Me.Label67)
        Me.GroupBox18.Controls.Add(Me.Label68)
        Me.GroupBox18.Controls.Add(Me.Label69)
        Me.GroupBox18.Controls.Add(Me.labQRRAdults)
        Me.GroupBox18.Controls.Add(Me.Label71)
        Me.GroupBox18.Controls.Add(Me.labQRRPartyName)
        Me.GroupBox18.Controls.Add(Me.Label73)
        Me.GroupBox18.Controls.Add(Me.Label74)
        Me.GroupBox18.Controls.Add(Me.Label75)
        Me.GroupBox18.ForeColor = System.Drawing.Color.White
        Me.GroupBox18.Location = New System.Drawing.Point(12, 94)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(968, 309)
        Me.GroupBox18.TabIndex = 96
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Travel Confirmation"
        'labQRRUpgrade
        Me.labQRRUpgrade.AutoSize = True
        Me.labQRRUpgrade.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labQRRUpgrade.ForeColor = System.Drawing.Color.Yellow
        Me.labQRRUpgrade.Location = New System.Drawing.Point(590, 160)
        Me.labQRRUpgrade.Name = "labQRRUpgrade"
        Me.labQRRUpgrade.Size = New System.Drawing.Size(70, 23)
        Me.labQRRUpgrade.TabIndex = 114
        Me.labQRRUpgrade.Text = "$ 0.00"
        'Label55
        Me.Label55.AutoSize = True
        Me.Label55.ForeColor = System.Drawing.Color.DarkGray
        Me.Label55.Location = New System.Drawing.Point(473, 166)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(106, 13)
        Me.Label55.TabIndex = 113
        Me.Label55.Text = "Upgrade Amount:"
        'labQRRSeniors
        Me.labQRRSeniors.AutoSize = True
        Me.labQRRSeniors.Location = New System.Drawing.Point(196, 197)
        Me.labQRRSeniors.Name = "labQRRSeniors"
        Me.labQRRSeniors.Size = New System.Drawing.Size(14, 13)
        Me.labQRRSeniors.TabIndex = 112
        Me.labQRRSeniors.Text = "0"
        'Label53
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.DarkGray
        Me.Label53.Location = New System.Drawing.Point(127, 197)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(52, 13)
        Me.Label53.TabIndex = 111
        Me.Label53.Text = "Seniors:"
        'labQRRStation
        Me.labQRRStation.AutoSize = True
        Me.labQRRStation.Location = New System.Drawing.Point(196, 129)
        Me.labQRRStation.Name = "labQRRStation"
        Me.labQRRStation.Size = New System.Drawing.Size(83, 13)
        Me.labQRRStation.TabIndex = 110
        Me.labQRRStation.Text = "Station Name"
        'Label56
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.DarkGray
        Me.Label56.Location = New System.Drawing.Point(131, 129)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(51, 13)
        Me.Label56.TabIndex = 109
        Me.Label56.Text = "Station:"
        'labQRRComments
        Me.labQRRComments.AutoSize = True
        Me.labQRRComments.Location = New System.Drawing.Point(196, 265)
        Me.labQRRComments.Name = "labQRRComments"
        Me.labQRRComments.Size = New System.Drawing.Size(14, 13)
        Me.labQRRComments.TabIndex = 108
        Me.labQRRComments.Text = "0"
        'labQRRChildren
        Me.labQRRChildren.AutoSize = True
        Me.labQRRChildren.Location = New System.Drawing.Point(196, 231)
        Me.labQRRChildren.Name = "labQRRChildren"
        Me.labQRRChildren.Size = New System.Drawing.Size(14, 13)
        Me.labQRRChildren.TabIndex = 107
        Me.labQRRChildren.Text = "0"
        'labQRRBookingNumber
        Me.labQRRBookingNumber.AutoSize = True
        Me.labQRRBookingNumber.Location = New System.Drawing.Point(196, 27)
        Me.labQRRBookingNumber.Name = "labQRRBookingNumber"
        Me.labQRRBookingNumber.Size = New System.Drawing.Size(56, 13)
        Me.labQRRBookingNumber.TabIndex = 106
        Me.labQRRBookingNumber.Text = "2000000"
        'Label63
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.DarkGray
        Me.Label63.Location = New System.Drawing.Point(56, 27)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(126, 13)
        Me.Label63.TabIndex = 105
        Me.Label63.Text = "Reservation Number:"
        'labQRRVoucher
        Me.labQRRVoucher.AutoSize = True
        Me.labQRRVoucher.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labQRRVoucher.ForeColor = System.Drawing.Color.Yellow
        Me.labQRRVoucher.Location = New System.Drawing.Point(590, 202)
        Me.labQRRVoucher.Name = "labQRRVoucher"
        Me.labQRRVoucher.Size = New System.Drawing.Size(70, 23)
        Me.labQRRVoucher.TabIndex = 104
        Me.labQRRVoucher.Text = "$ 0.00"
        'Label65
        Me.Label65.AutoSize = True
        Me.Label65.ForeColor = System.Drawing.Color.DarkGray
        Me.Label65.Location = New System.Drawing.Point(482, 208)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(97, 13)
        Me.Label65.TabIndex = 103
        Me.Label65.Text = "Collect Voucher:"
        'labQRRPayment
        Me.labQRRPayment.AutoSize = True
        Me.labQRRPayment.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labQRRPayment.ForeColor = System.Drawing.Color.Yellow
        Me.labQRRPayment.Location = New System.Drawing.Point(590, 121)
        Me.labQRRPayment.Name = "labQRRPayment"
        Me.labQRRPayment.Size = New System.Drawing.Size(70, 23)
        Me.labQRRPayment.TabIndex = 100
        Me.labQRRPayment.Text = "$ 0.00"
        'Label67
        Me.Label67.AutoSize = True
        Me.Label67.ForeColor = System.Drawing.Color.DarkGray
        Me.Label67.Location = New System.Drawing.Point(478, 127)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(101, 13)
        Me.Label67.TabIndex = 99
        Me.Label67.Text = "Payment Status:"
        'Label68
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.DarkGray
        Me.Label68.Location = New System.Drawing.Point(112, 265)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(71, 13)
        Me.Label68.TabIndex = 93
        Me.Label68.Text = "Comments:"
        'Label69
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.DarkGray
        Me.Label69.Location = New System.Drawing.Point(126, 231)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(56, 13)
        Me.Label69.TabIndex = 89
        Me.Label69.Text = "Children:"
        'labQRRAdults
        Me.labQRRAdults.AutoSize = True
        Me.labQRRAdults.Location = New System.Drawing.Point(196, 163)
        Me.labQRRAdults.Name = "labQRRAdults"
        Me.labQRRAdults.Size = New System.Drawing.Size(14, 13)
        Me.labQRRAdults.TabIndex = 88
        Me.labQRRAdults.Text = "0"
        'Label71
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.DarkGray
        Me.Label71.Location = New System.Drawing.Point(135, 163)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(46, 13)
        Me.Label71.TabIndex = 87
        Me.Label71.Text = "Adults:"
        'labQRRPartyName
        Me.labQRRPartyName.AutoSize = True
        Me.labQRRPartyName.Location = New System.Drawing.Point(196, 95)
        Me.labQRRPartyName.Name = "labQRRPartyName"
        Me.labQRRPartyName.Size = New System.Drawing.Size(104, 13)
        Me.labQRRPartyName.TabIndex = 86
        Me.labQRRPartyName.Text = "Jane Sample"
        'Label73
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.DarkGray
        Me.Label73.Location = New System.Drawing.Point(86, 95)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(96, 13)
        Me.Label73.TabIndex = 85
        Me.Label73.Text = "Traveller Name:"
        'Label74
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(196, 61)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(122, 13)
        Me.Label74.TabIndex = 84
        Me.Label74.Text = "Return QR Suburban"
        'Label75
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.DarkGray
        Me.Label75.Location = New System.Drawing.Point(130, 61)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(52, 13)
        Me.Label75.TabIndex = 83
        Me.Label75.Text = "Service:"
        'PictureBox5
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(12, 9)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(350, 62)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 95
        Me.PictureBox5.TabStop = False
        'Button29
        Me.Button29.BackColor = System.Drawing.Color.Maroon
        Me.Button29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button29.ForeColor = System.Drawing.Color.White
        Me.Button29.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button29.Location = New System.Drawing.Point(866, 604)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(114, 64)
        Me.Button29.TabIndex = 94
        Me.Button29.Tag = "0"
        Me.Button29.Text = "Process"
        Me.Button29.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button29.UseVisualStyleBackColor = False
        'Button30
        Me.Button30.BackColor = System.Drawing.Color.Navy
        Me.Button30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button30.ForeColor = System.Drawing.Color.White
        Me.Button30.Image = CType(resources.GetObject("Button30.Image"), System.Drawing.Image)
        Me.Button30.Location = New System.Drawing.Point(746, 604)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(114, 64)
        Me.Button30.TabIndex = 93
        Me.Button30.Tag = "0"
        Me.Button30.Text = "Back"
        Me.Button30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button30.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button30.UseVisualStyleBackColor = False
        'panelTTReturn2
        Me.panelTTReturn2.Controls.Add(Me.GroupBox19)
        Me.panelTTReturn2.Controls.Add(Me.GroupBox20)
        Me.panelTTReturn2.Controls.Add(Me.PictureBox7)
        Me.panelTTReturn2.Controls.Add(Me.Button33)
        Me.panelTTReturn2.Controls.Add(Me.Button34)
        Me.panelTTReturn2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panelTTReturn2.Location = New System.Drawing.Point(12, 10)
        Me.panelTTReturn2.Name = "panelTTReturn2"
        Me.panelTTReturn2.Size = New System.Drawing.Size(992, 676)
        Me.panelTTReturn2.TabIndex = 13
        Me.panelTTReturn2.Visible = False
        'GroupBox19
        Me.GroupBox19.Controls.Add(Me.cmdRTTROCClear)
        Me.GroupBox19.Controls.Add(Me.cmdOCRTTR0)
        Me.GroupBox19.Controls.Add(Me.cmdOCRTTR5)
        Me.GroupBox19.Controls.Add(Me.cmdOCRTTR9)
        Me.GroupBox19.Controls.Add(Me.cmdOCRTTR1)
        Me.GroupBox19.Controls.Add(Me.cmdOCRTTR8)
        Me.GroupBox19.Controls.Add(Me.cmdOCRTTR2)
        Me.GroupBox19.Controls.Add(Me.cmdOCRTTR7)
        Me.GroupBox19.Controls.Add(Me.cmdOCRTTR3)
        Me.GroupBox19.Controls.Add(Me.cmdOCRTTR6)
        Me.GroupBox19.Controls.Add(Me.cmdOCRTTR4)
        Me.GroupBox19.Controls.Add(Me.cmdFocusRTTROC)
        Me.GroupBox19.Controls.Add(Me.Label33)
        Me.GroupBox19.Controls.Add(Me.txtRTTROC)
        Me.GroupBox19.ForeColor = System.Drawing.Color.White
        Me.GroupBox19.Location = New System.Drawing.Point(16, 354)
        Me.GroupBox19.Name = "GroupBox19"
        Me.GroupBox19.Size = New System.Drawing.Size(953, 167)
        Me.GroupBox19.TabIndex = 102
        Me.GroupBox19.TabStop = False
        Me.GroupBox19.Text = "Tot Ticket Number"
        'cmdRTTROCClear
        Me.cmdRTTROCClear.BackColor = System.Drawing.Color.DarkSlateGray
        Me.cmdRTTROCClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdRTTROCClear.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRTTROCClear.ForeColor = System.Drawing.Color.White
        Me.cmdRTTROCClear.Location = New System.Drawing.Point(774, 88)
        Me.cmdRTTROCClear.Name = "cmdRTTROCClear"
        Me.cmdRTTROCClear.Size = New System.Drawing.Size(158, 62)
        Me.cmdRTTROCClear.TabIndex = 78
        Me.cmdRTTROCClear.Tag = "0"
        Me.cmdRTTROCClear.Text = "Clear"
        Me.cmdRTTROCClear.UseVisualStyleBackColor = False
        'cmdOCRTTR0
        Me.cmdOCRTTR0.BackColor = System.Drawing.Color.Blue
        Me.cmdOCRTTR0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCRTTR0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCRTTR0.ForeColor = System.Drawing.Color.White
        Me.cmdOCRTTR0.Location = New System.Drawing.Point(692, 88)
        Me.cmdOCRTTR0.Name = "cmdOCRTTR0"
        Me.cmdOCRTTR0.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCRTTR0.TabIndex = 77
        Me.cmdOCRTTR0.Tag = "0"
        Me.cmdOCRTTR0.Text = "0"
        Me.cmdOCRTTR0.UseVisualStyleBackColor = False
        'cmdOCRTTR5
        Me.cmdOCRTTR5.BackColor = System.Drawing.Color.Blue
        Me.cmdOCRTTR5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCRTTR5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCRTTR5.ForeColor = System.Drawing.Color.White
        Me.cmdOCRTTR5.Location = New System.Drawing.Point(774, 20)
        Me.cmdOCRTTR5.Name = "cmdOCRTTR5"
        Me.cmdOCRTTR5.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCRTTR5.TabIndex = 72
        Me.cmdOCRTTR5.Tag = "5"
        Me.cmdOCRTTR5.Text = "5"
        Me.cmdOCRTTR5.UseVisualStyleBackColor = False
        'cmdOCRTTR9
        Me.cmdOCRTTR9.BackColor = System.Drawing.Color.Blue
        Me.cmdOCRTTR9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCRTTR9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCRTTR9.ForeColor = System.Drawing.Color.White
        Me.cmdOCRTTR9.Location = New System.Drawing.Point(610, 88)
        Me.cmdOCRTTR9.Name = "cmdOCRTTR9"
        Me.cmdOCRTTR9.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCRTTR9.TabIndex = 76
        Me.cmdOCRTTR9.Tag = "9"
        Me.cmdOCRTTR9.Text = "9"
        Me.cmdOCRTTR9.UseVisualStyleBackColor = False
        'cmdOCRTTR1
        Me.cmdOCRTTR1.BackColor = System.Drawing.Color.Blue
        Me.cmdOCRTTR1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCRTTR1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCRTTR1.ForeColor = System.Drawing.Color.White
        Me.cmdOCRTTR1.Location = New System.Drawing.Point(446, 20)
        Me.cmdOCRTTR1.Name = "cmdOCRTTR1"
        Me.cmdOCRTTR1.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCRTTR1.TabIndex = 68
        Me.cmdOCRTTR1.Tag = "1"
        Me.cmdOCRTTR1.Text = "1"
        Me.cmdOCRTTR1.UseVisualStyleBackColor = False
        'cmdOCRTTR8
        Me.cmdOCRTTR8.BackColor = System.Drawing.Color.Blue
        Me.cmdOCRTTR8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCRTTR8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCRTTR8.ForeColor = System.Drawing.Color.White
        Me.cmdOCRTTR8.Location = New System.Drawing.Point(528, 88)
        Me.cmdOCRTTR8.Name = "cmdOCRTTR8"
        Me.cmdOCRTTR8.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCRTTR8.TabIndex = 75
        Me.cmdOCRTTR8.Tag = "8"
        Me.cmdOCRTTR8.Text = "8"
        Me.cmdOCRTTR8.UseVisualStyleBackColor = False
        'cmdOCRTTR2
        Me.cmdOCRTTR2.BackColor = System.Drawing.Color.Blue
        Me.cmdOCRTTR2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCRTTR2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCRTTR2.ForeColor = System.Drawing.Color.White
        Me.cmdOCRTTR2.Location = New System.Drawing.Point(528, 20)
        Me.cmdOCRTTR2.Name = "cmdOCRTTR2"
        Me.cmdOCRTTR2.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCRTTR2.TabIndex = 69
        Me.cmdOCRTTR2.Tag = "2"
        Me.cmdOCRTTR2.Text = "2"
        Me.cmdOCRTTR2.UseVisualStyleBackColor = False
        'cmdOCRTTR7
        Me.cmdOCRTTR7.BackColor = System.Drawing.Color.Blue
        Me.cmdOCRTTR7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCRTTR7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCRTTR7.ForeColor = System.Drawing.Color.White
        Me.cmdOCRTTR7.Location = New System.Drawing.Point(446, 88)
        Me.cmdOCRTTR7.Name = "cmdOCRTTR7"
        Me.cmdOCRTTR7.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCRTTR7.TabIndex = 74
        Me.cmdOCRTTR7.Tag = "7"
        Me.cmdOCRTTR7.Text = "7"
        Me.cmdOCRTTR7.UseVisualStyleBackColor = False
        'cmdOCRTTR3
        Me.cmdOCRTTR3.BackColor = System.Drawing.Color.Blue
        Me.cmdOCRTTR3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCRTTR3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCRTTR3.ForeColor = System.Drawing.Color.White
        Me.cmdOCRTTR3.Location = New System.Drawing.Point(610, 20)
        Me.cmdOCRTTR3.Name = "cmdOCRTTR3"
        Me.cmdOCRTTR3.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCRTTR3.TabIndex = 70
        Me.cmdOCRTTR3.Tag = "3"
        Me.cmdOCRTTR3.Text = "3"
        Me.cmdOCRTTR3.UseVisualStyleBackColor = False
        'cmdOCRTTR6
        Me.cmdOCRTTR6.BackColor = System.Drawing.Color.Blue
        Me.cmdOCRTTR6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCRTTR6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCRTTR6.ForeColor = System.Drawing.Color.White
        Me.cmdOCRTTR6.Location = New System.Drawing.Point(856, 20)
        Me.cmdOCRTTR6.Name = "cmdOCRTTR6"
        Me.cmdOCRTTR6.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCRTTR6.TabIndex = 73
        Me.cmdOCRTTR6.Tag = "6"
        Me.cmdOCRTTR6.Text = "6"
        Me.cmdOCRTTR6.UseVisualStyleBackColor = False
        'cmdOCRTTR4
        Me.cmdOCRTTR4.BackColor = System.Drawing.Color.Blue
        Me.cmdOCRTTR4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCRTTR4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCRTTR4.ForeColor = System.Drawing.Color.White
        Me.cmdOCRTTR4.Location = New System.Drawing.Point(692, 20)
        Me.cmdOCRTTR4.Name = "cmdOCRTTR4"
        Me.cmdOCRTTR4.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCRTTR4.TabIndex = 71
        Me.cmdOCRTTR4.Tag = "4"
        Me.cmdOCRTTR4.Text = "4"
        Me.cmdOCRTTR4.UseVisualStyleBackColor = False
        'cmdFocusRTTROC
        Me.cmdFocusRTTROC.BackColor = System.Drawing.Color.SlateGray
        Me.cmdFocusRTTROC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdFocusRTTROC.ForeColor = System.Drawing.Color.White
        Me.cmdFocusRTTROC.Image = CType(resources.GetObject("cmdFocusRTTROC.Image"), System.Drawing.Image)
        Me.cmdFocusRTTROC.Location = New System.Drawing.Point(348, 56)
        Me.cmdFocusRTTROC.Name = "cmdFocusRTTROC"
        Me.cmdFocusRTTROC.Size = New System.Drawing.Size(59, 50)
        Me.cmdFocusRTTROC.TabIndex = 18
        Me.cmdFocusRTTROC.Tag = "0"
        Me.cmdFocusRTTROC.UseVisualStyleBackColor = False
        'Label33
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(26, 75)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(92, 13)
        Me.Label33.TabIndex = 16
        Me.Label33.Text = "Ticket Number:"
        'txtRTTROC
        Me.txtRTTROC.BackColor = System.Drawing.Color.Wheat
        Me.txtRTTROC.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRTTROC.Location = New System.Drawing.Point(137, 67)
        Me.txtRTTROC.MaxLength = 9
        Me.txtRTTROC.Name = "txtRTTROC"
        Me.txtRTTROC.Size = New System.Drawing.Size(192, 30)
        Me.txtRTTROC.TabIndex = 14
        'GroupBox20
        Me.GroupBox20.Controls.Add(Me.labTTR2Comments)
        Me.GroupBox20.Controls.Add(Me.labTTR2Children)
        Me.GroupBox20.Controls.Add(Me.labTTR2BookingNumber)
        Me.GroupBox20.Controls.Add(Me.Label61)
        Me.GroupBox20.Controls.Add(Me.Label79)
        Me.GroupBox20.Controls.Add(Me.Label80)
        Me.GroupBox20.Controls.Add(Me.labTTR2Adults)
        Me.GroupBox20.Controls.Add(Me.Label82)
        Me.GroupBox20.Controls.Add(Me.labTTR2PartyName)
        Me.GroupBox20.Controls.Add(Me.Label87)
        Me.GroupBox20.Controls.Add(Me.Label88)
        Me.GroupBox20.Controls.Add(Me.Label89)
        Me.GroupBox20.ForeColor = System.Drawing.Color.White
        Me.GroupBox20.Location = New System.Drawing.Point(16, 114)
        Me.GroupBox20.Name = "GroupBox20"
        Me.GroupBox20.Size = New System.Drawing.Size(953, 234)
        Me.GroupBox20.TabIndex = 96
        Me.GroupBox20.TabStop = False
        Me.GroupBox20.Text = "Travel Confirmation"
        'labTTR2Comments
        Me.labTTR2Comments.AutoSize = True
        Me.labTTR2Comments.Location = New System.Drawing.Point(196, 197)
        Me.labTTR2Comments.Name = "labTTR2Comments"
        Me.labTTR2Comments.Size = New System.Drawing.Size(14, 13)
        Me.labTTR2Comments.TabIndex = 108
        Me.labTTR2Comments.Text = "0"
        'labTTR2Children
        Me.labTTR2Children.AutoSize = True
        Me.labTTR2Children.Location = New System.Drawing.Point(196, 163)
        Me.labTTR2Children.Name = "labTTR2Children"
        Me.labTTR2Children.Size = New System.Drawing.Size(14, 13)
        Me.labTTR2Children.TabIndex = 107
        Me.labTTR2Children.Text = "0"
        'labTTR2BookingNumber
        Me.labTTR2BookingNumber.AutoSize = True
        Me.labTTR2BookingNumber.Location = New System.Drawing.Point(196, 27)
        Me.labTTR2BookingNumber.Name = "labTTR2BookingNumber"
        Me.labTTR2BookingNumber.Size = New System.Drawing.Size(56, 13)
        Me.labTTR2BookingNumber.TabIndex = 106
        Me.labTTR2BookingNumber.Text = "2000000"
        'Label61
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.DarkGray
        Me.Label61.Location = New System.Drawing.Point(56, 27)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(126, 13)
        Me.Label61.TabIndex = 105
        Me.Label61.Text = "Reservation Number:"
        'Label79
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.DarkGray
        Me.Label79.Location = New System.Drawing.Point(112, 197)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(71, 13)
        Me.Label79.TabIndex = 93
        Me.Label79.Text = "Comments:"
        'Label80
        Me.Label80.AutoSize = True
        Me.Label80.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.DarkGray
        Me.Label80.Location = New System.Drawing.Point(126, 163)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(56, 13)
        Me.Label80.TabIndex = 89
        Me.Label80.Text = "Children:"
        'labTTR2Adults
        Me.labTTR2Adults.AutoSize = True
        Me.labTTR2Adults.Location = New System.Drawing.Point(196, 129)
        Me.labTTR2Adults.Name = "labTTR2Adults"
        Me.labTTR2Adults.Size = New System.Drawing.Size(14, 13)
        Me.labTTR2Adults.TabIndex = 88
        Me.labTTR2Adults.Text = "0"
        'Label82
        Me.Label82.AutoSize = True
        Me.Label82.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.DarkGray
        Me.Label82.Location = New System.Drawing.Point(136, 129)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(46, 13)
        Me.Label82.TabIndex = 87
        Me.Label82.Text = "Adults:"
        'labTTR2PartyName
        Me.labTTR2PartyName.AutoSize = True
        Me.labTTR2PartyName.Location = New System.Drawing.Point(196, 95)
        Me.labTTR2PartyName.Name = "labTTR2PartyName"
        Me.labTTR2PartyName.Size = New System.Drawing.Size(104, 13)
        Me.labTTR2PartyName.TabIndex = 86
        Me.labTTR2PartyName.Text = "Jane Sample"
        'Label87
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.DarkGray
        Me.Label87.Location = New System.Drawing.Point(86, 95)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(96, 13)
        Me.Label87.TabIndex = 85
        Me.Label87.Text = "Traveller Name:"
        'Label88
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(196, 61)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(254, 13)
        Me.Label88.TabIndex = 84
        Me.Label88.Text = "Return Terminal Transfer - Return Segment"
        'Label89
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.DarkGray
        Me.Label89.Location = New System.Drawing.Point(130, 61)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(52, 13)
        Me.Label89.TabIndex = 83
        Me.Label89.Text = "Service:"
        'PictureBox7
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(9, 8)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(350, 62)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox7.TabIndex = 95
        Me.PictureBox7.TabStop = False
        'Button33
        Me.Button33.BackColor = System.Drawing.Color.Maroon
        Me.Button33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button33.ForeColor = System.Drawing.Color.White
        Me.Button33.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button33.Location = New System.Drawing.Point(870, 604)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(114, 64)
        Me.Button33.TabIndex = 94
        Me.Button33.Tag = "0"
        Me.Button33.Text = "Process"
        Me.Button33.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button33.UseVisualStyleBackColor = False
        'Button34
        Me.Button34.BackColor = System.Drawing.Color.Navy
        Me.Button34.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button34.ForeColor = System.Drawing.Color.White
        Me.Button34.Image = CType(resources.GetObject("Button34.Image"), System.Drawing.Image)
        Me.Button34.Location = New System.Drawing.Point(750, 604)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(114, 64)
        Me.Button34.TabIndex = 93
        Me.Button34.Tag = "0"
        Me.Button34.Text = "Back"
        Me.Button34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button34.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button34.UseVisualStyleBackColor = False
        'panelTTReturn
        Me.panelTTReturn.Controls.Add(Me.GroupBox17)
        Me.panelTTReturn.Controls.Add(Me.Button36)
        Me.panelTTReturn.Controls.Add(Me.Button37)
        Me.panelTTReturn.Controls.Add(Me.GroupBox22)
        Me.panelTTReturn.Controls.Add(Me.GroupBox21)
        Me.panelTTReturn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panelTTReturn.Location = New System.Drawing.Point(12, 10)
        Me.panelTTReturn.Name = "panelTTReturn"
        Me.panelTTReturn.Size = New System.Drawing.Size(992, 676)
        Me.panelTTReturn.TabIndex = 14
        Me.panelTTReturn.Visible = False
        'GroupBox17
        Me.GroupBox17.Controls.Add(Me.cmdTTROCClear)
        Me.GroupBox17.Controls.Add(Me.cmdOCTTR0)
        Me.GroupBox17.Controls.Add(Me.cmdOCTTR5)
        Me.GroupBox17.Controls.Add(Me.cmdOCTTR9)
        Me.GroupBox17.Controls.Add(Me.cmdOCTTR1)
        Me.GroupBox17.Controls.Add(Me.cmdOCTTR8)
        Me.GroupBox17.Controls.Add(Me.cmdOCTTR2)
        Me.GroupBox17.Controls.Add(Me.cmdOCTTR7)
        Me.GroupBox17.Controls.Add(Me.cmdOCTTR3)
        Me.GroupBox17.Controls.Add(Me.cmdOCTTR6)
        Me.GroupBox17.Controls.Add(Me.cmdOCTTR4)
        Me.GroupBox17.Controls.Add(Me.cmdFocusRTTOC)
        Me.GroupBox17.Controls.Add(Me.Label36)
        Me.GroupBox17.Controls.Add(Me.txtRTTOC)
        Me.GroupBox17.ForeColor = System.Drawing.Color.White
        Me.GroupBox17.Location = New System.Drawing.Point(18, 417)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(953, 167)
        Me.GroupBox17.TabIndex = 101
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Tot Ticket Number"
        'cmdTTROCClear
        Me.cmdTTROCClear.BackColor = System.Drawing.Color.DarkSlateGray
        Me.cmdTTROCClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTTROCClear.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTTROCClear.ForeColor = System.Drawing.Color.White
        Me.cmdTTROCClear.Location = New System.Drawing.Point(774, 88)
        Me.cmdTTROCClear.Name = "cmdTTROCClear"
        Me.cmdTTROCClear.Size = New System.Drawing.Size(158, 62)
        Me.cmdTTROCClear.TabIndex = 78
        Me.cmdTTROCClear.Tag = "0"
        Me.cmdTTROCClear.Text = "Clear"
        Me.cmdTTROCClear.UseVisualStyleBackColor = False
        'cmdOCTTR0
        Me.cmdOCTTR0.BackColor = System.Drawing.Color.Blue
        Me.cmdOCTTR0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCTTR0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCTTR0.ForeColor = System.Drawing.Color.White
        Me.cmdOCTTR0.Location = New System.Drawing.Point(692, 88)
        Me.cmdOCTTR0.Name = "cmdOCTTR0"
        Me.cmdOCTTR0.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCTTR0.TabIndex = 77
        Me.cmdOCTTR0.Tag = "0"
        Me.cmdOCTTR0.Text = "0"
        Me.cmdOCTTR0.UseVisualStyleBackColor = False
        'cmdOCTTR5
        Me.cmdOCTTR5.BackColor = System.Drawing.Color.Blue
        Me.cmdOCTTR5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCTTR5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCTTR5.ForeColor = System.Drawing.Color.White
        Me.cmdOCTTR5.Location = New System.Drawing.Point(774, 20)
        Me.cmdOCTTR5.Name = "cmdOCTTR5"
        Me.cmdOCTTR5.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCTTR5.TabIndex = 72
        Me.cmdOCTTR5.Tag = "5"
        Me.cmdOCTTR5.Text = "5"
        Me.cmdOCTTR5.UseVisualStyleBackColor = False
        'cmdOCTTR9
        Me.cmdOCTTR9.BackColor = System.Drawing.Color.Blue
        Me.cmdOCTTR9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCTTR9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCTTR9.ForeColor = System.Drawing.Color.White
        Me.cmdOCTTR9.Location = New System.Drawing.Point(610, 88)
        Me.cmdOCTTR9.Name = "cmdOCTTR9"
        Me.cmdOCTTR9.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCTTR9.TabIndex = 76
        Me.cmdOCTTR9.Tag = "9"
        Me.cmdOCTTR9.Text = "9"
        Me.cmdOCTTR9.UseVisualStyleBackColor = False
        'cmdOCTTR1
        Me.cmdOCTTR1.BackColor = System.Drawing.Color.Blue
        Me.cmdOCTTR1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCTTR1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCTTR1.ForeColor = System.Drawing.Color.White
        Me.cmdOCTTR1.Location = New System.Drawing.Point(446, 20)
        Me.cmdOCTTR1.Name = "cmdOCTTR1"
        Me.cmdOCTTR1.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCTTR1.TabIndex = 68
        Me.cmdOCTTR1.Tag = "1"
        Me.cmdOCTTR1.Text = "1"
        Me.cmdOCTTR1.UseVisualStyleBackColor = False
        'cmdOCTTR8
        Me.cmdOCTTR8.BackColor = System.Drawing.Color.Blue
        Me.cmdOCTTR8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCTTR8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCTTR8.ForeColor = System.Drawing.Color.White
        Me.cmdOCTTR8.Location = New System.Drawing.Point(528, 88)
        Me.cmdOCTTR8.Name = "cmdOCTTR8"
        Me.cmdOCTTR8.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCTTR8.TabIndex = 75
        Me.cmdOCTTR8.Tag = "8"
        Me.cmdOCTTR8.Text = "8"
        Me.cmdOCTTR8.UseVisualStyleBackColor = False
        'cmdOCTTR2
        Me.cmdOCTTR2.BackColor = System.Drawing.Color.Blue
        Me.cmdOCTTR2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCTTR2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCTTR2.ForeColor = System.Drawing.Color.White
        Me.cmdOCTTR2.Location = New System.Drawing.Point(528, 20)
        Me.cmdOCTTR2.Name = "cmdOCTTR2"
        Me.cmdOCTTR2.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCTTR2.TabIndex = 69
        Me.cmdOCTTR2.Tag = "2"
        Me.cmdOCTTR2.Text = "2"
        Me.cmdOCTTR2.UseVisualStyleBackColor = False
        'cmdOCTTR7
        Me.cmdOCTTR7.BackColor = System.Drawing.Color.Blue
        Me.cmdOCTTR7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCTTR7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCTTR7.ForeColor = System.Drawing.Color.White
        Me.cmdOCTTR7.Location = New System.Drawing.Point(446, 88)
        Me.cmdOCTTR7.Name = "cmdOCTTR7"
        Me.cmdOCTTR7.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCTTR7.TabIndex = 74
        Me.cmdOCTTR7.Tag = "7"
        Me.cmdOCTTR7.Text = "7"
        Me.cmdOCTTR7.UseVisualStyleBackColor = False
        'cmdOCTTR3
        Me.cmdOCTTR3.BackColor = System.Drawing.Color.Blue
        Me.cmdOCTTR3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCTTR3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCTTR3.ForeColor = System.Drawing.Color.White
        Me.cmdOCTTR3.Location = New System.Drawing.Point(610, 20)
        Me.cmdOCTTR3.Name = "cmdOCTTR3"
        Me.cmdOCTTR3.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCTTR3.TabIndex = 70
        Me.cmdOCTTR3.Tag = "3"
        Me.cmdOCTTR3.Text = "3"
        Me.cmdOCTTR3.UseVisualStyleBackColor = False
        'cmdOCTTR6
        Me.cmdOCTTR6.BackColor = System.Drawing.Color.Blue
        Me.cmdOCTTR6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCTTR6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCTTR6.ForeColor = System.Drawing.Color.White
        Me.cmdOCTTR6.Location = New System.Drawing.Point(856, 20)
        Me.cmdOCTTR6.Name = "cmdOCTTR6"
        Me.cmdOCTTR6.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCTTR6.TabIndex = 73
        Me.cmdOCTTR6.Tag = "6"
        Me.cmdOCTTR6.Text = "6"
        Me.cmdOCTTR6.UseVisualStyleBackColor = False
        'cmdOCTTR4
        Me.cmdOCTTR4.BackColor = System.Drawing.Color.Blue
        Me.cmdOCTTR4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCTTR4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCTTR4.ForeColor = System.Drawing.Color.White
        Me.cmdOCTTR4.Location = New System.Drawing.Point(692, 20)
        Me.cmdOCTTR4.Name = "cmdOCTTR4"
        Me.cmdOCTTR4.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCTTR4.TabIndex = 71
        Me.cmdOCTTR4.Tag = "4"
        Me.cmdOCTTR4.Text = "4"
        Me.cmdOCTTR4.UseVisualStyleBackColor = False
        'cmdFocusRTTOC
        Me.cmdFocusRTTOC.BackColor = System.Drawing.Color.SlateGray
        Me.cmdFocusRTTOC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdFocusRTTOC.ForeColor = System.Drawing.Color.White
        Me.cmdFocusRTTOC.Image = CType(resources.GetObject("cmdFocusRTTOC.Image"), System.Drawing.Image)
        Me.cmdFocusRTTOC.Location = New System.Drawing.Point(348, 56)
        Me.cmdFocusRTTOC.Name = "cmdFocusRTTOC"
        Me.cmdFocusRTTOC.Size = New System.Drawing.Size(59, 50)
        Me.cmdFocusRTTOC.TabIndex = 18
        Me.cmdFocusRTTOC.Tag = "0"
        Me.cmdFocusRTTOC.UseVisualStyleBackColor = False
        'Label36
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(26, 75)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(92, 13)
        Me.Label36.TabIndex = 16
        Me.Label36.Text = "Ticket Number:"
        'txtRTTOC
        Me.txtRTTOC.BackColor = System.Drawing.Color.Wheat
        Me.txtRTTOC.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRTTOC.Location = New System.Drawing.Point(137, 67)
        Me.txtRTTOC.MaxLength = 9
        Me.txtRTTOC.Name = "txtRTTOC"
        Me.txtRTTOC.Size = New System.Drawing.Size(192, 30)
        Me.txtRTTOC.TabIndex = 14
        'Button36
        Me.Button36.BackColor = System.Drawing.Color.Maroon
        Me.Button36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button36.ForeColor = System.Drawing.Color.White
        Me.Button36.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button36.Location = New System.Drawing.Point(873, 605)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(114, 64)
        Me.Button36.TabIndex = 100
        Me.Button36.Tag = "0"
        Me.Button36.Text = "Process"
        Me.Button36.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button36.UseVisualStyleBackColor = False
        'Button37
        Me.Button37.BackColor = System.Drawing.Color.Navy
        Me.Button37.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button37.ForeColor = System.Drawing.Color.White
        Me.Button37.Image = CType(resources.GetObject("Button37.Image"), System.Drawing.Image)
        Me.Button37.Location = New System.Drawing.Point(753, 605)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(114, 64)
        Me.Button37.TabIndex = 99
        Me.Button37.Tag = "0"
        Me.Button37.Text = "Back"
        Me.Button37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button37.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button37.UseVisualStyleBackColor = False
        'GroupBox22
        Me.GroupBox22.Controls.Add(Me.labTTRComments)
        Me.GroupBox22.Controls.Add(Me.Label70)
        Me.GroupBox22.Controls.Add(Me.labTTRBookingNumber)
        Me.GroupBox22.Controls.Add(Me.Label64)
        Me.GroupBox22.Controls.Add(Me.labTTRVoucher)
        Me.GroupBox22.Controls.Add(Me.Label76)
        Me.GroupBox22.Controls.Add(Me.labTTRUpgrade)
        Me.GroupBox22.Controls.Add(Me.Label81)
        Me.GroupBox22.Controls.Add(Me.labTTRPayment)
        Me.GroupBox22.Controls.Add(Me.Label90)
        Me.GroupBox22.Controls.Add(Me.labTTRChildren)
        Me.GroupBox22.Controls.Add(Me.Label100)
        Me.GroupBox22.Controls.Add(Me.labTTRAdults)
        Me.GroupBox22.Controls.Add(Me.Label102)
        Me.GroupBox22.Controls.Add(Me.labTTRPartyName)
        Me.GroupBox22.Controls.Add(Me.Label104)
        Me.GroupBox22.Controls.Add(Me.Label105)
        Me.GroupBox22.Controls.Add(Me.Label106)
        Me.GroupBox22.ForeColor = System.Drawing.Color.White
        Me.GroupBox22.Location = New System.Drawing.Point(18, 178)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(953, 233)
        Me.GroupBox22.TabIndex = 84
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "Travel Confirmation"
        'labTTRComments
        Me.labTTRComments.AutoSize = True
        Me.labTTRComments.Location = New System.Drawing.Point(196, 197)
        Me.labTTRComments.Name = "labTTRComments"
        Me.labTTRComments.Size = New System.Drawing.Size(14, 13)
        Me.labTTRComments.TabIndex = 108
        Me.labTTRComments.Text = "0"
    End Sub

End Class
