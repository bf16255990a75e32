Partial Class frmTouchScreen
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTouchScreen))
        '
        'cmdOCAC8
        '
        Me.cmdOCAC8.Location = New System.Drawing.Point(528, 88)
        Me.cmdOCAC8.Name = "cmdOCAC8"
        Me.cmdOCAC8.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCAC8.TabIndex = 75
        Me.cmdOCAC8.Tag = "8"
        Me.cmdOCAC8.Text = "8"
        Me.cmdOCAC8.UseVisualStyleBackColor = False
        '
        'cmdOCAC2
        '
        Me.cmdOCAC2.BackColor = System.Drawing.Color.Blue
        Me.cmdOCAC2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCAC2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCAC2.ForeColor = System.Drawing.Color.White
        Me.cmdOCAC2.Location = New System.Drawing.Point(528, 20)
        Me.cmdOCAC2.Name = "cmdOCAC2"
        Me.cmdOCAC2.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCAC2.TabIndex = 69
        Me.cmdOCAC2.Tag = "2"
        Me.cmdOCAC2.Text = "2"
        Me.cmdOCAC2.UseVisualStyleBackColor = False
        '
        'cmdOCAC7
        '
        Me.cmdOCAC7.BackColor = System.Drawing.Color.Blue
        Me.cmdOCAC7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCAC7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCAC7.ForeColor = System.Drawing.Color.White
        Me.cmdOCAC7.Location = New System.Drawing.Point(446, 88)
        Me.cmdOCAC7.Name = "cmdOCAC7"
        Me.cmdOCAC7.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCAC7.TabIndex = 74
        Me.cmdOCAC7.Tag = "7"
        Me.cmdOCAC7.Text = "7"
        Me.cmdOCAC7.UseVisualStyleBackColor = False
        '
        'cmdOCAC3
        '
        Me.cmdOCAC3.BackColor = System.Drawing.Color.Blue
        Me.cmdOCAC3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCAC3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCAC3.ForeColor = System.Drawing.Color.White
        Me.cmdOCAC3.Location = New System.Drawing.Point(610, 20)
        Me.cmdOCAC3.Name = "cmdOCAC3"
        Me.cmdOCAC3.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCAC3.TabIndex = 70
        Me.cmdOCAC3.Tag = "3"
        Me.cmdOCAC3.Text = "3"
        Me.cmdOCAC3.UseVisualStyleBackColor = False
        '
        'cmdOCAC6
        '
        Me.cmdOCAC6.BackColor = System.Drawing.Color.Blue
        Me.cmdOCAC6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCAC6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCAC6.ForeColor = System.Drawing.Color.White
        Me.cmdOCAC6.Location = New System.Drawing.Point(856, 20)
        Me.cmdOCAC6.Name = "cmdOCAC6"
        Me.cmdOCAC6.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCAC6.TabIndex = 73
        Me.cmdOCAC6.Tag = "6"
        Me.cmdOCAC6.Text = "6"
        Me.cmdOCAC6.UseVisualStyleBackColor = False
        '
        'cmdOCAC4
        '
        Me.cmdOCAC4.BackColor = System.Drawing.Color.Blue
        Me.cmdOCAC4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCAC4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCAC4.ForeColor = System.Drawing.Color.White
        Me.cmdOCAC4.Location = New System.Drawing.Point(692, 20)
        Me.cmdOCAC4.Name = "cmdOCAC4"
        Me.cmdOCAC4.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCAC4.TabIndex = 71
        Me.cmdOCAC4.Tag = "4"
        Me.cmdOCAC4.Text = "4"
        Me.cmdOCAC4.UseVisualStyleBackColor = False
        '
        'cmdFocusOCAC
        '
        Me.cmdFocusOCAC.BackColor = System.Drawing.Color.SlateGray
        Me.cmdFocusOCAC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdFocusOCAC.ForeColor = System.Drawing.Color.White
        Me.cmdFocusOCAC.Image = CType(resources.GetObject("cmdFocusOCAC.Image"), System.Drawing.Image)
        Me.cmdFocusOCAC.Location = New System.Drawing.Point(348, 56)
        Me.cmdFocusOCAC.Name = "cmdFocusOCAC"
        Me.cmdFocusOCAC.Size = New System.Drawing.Size(59, 50)
        Me.cmdFocusOCAC.TabIndex = 18
        Me.cmdFocusOCAC.Tag = "0"
        Me.cmdFocusOCAC.UseVisualStyleBackColor = False
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(26, 75)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(92, 13)
        Me.Label54.TabIndex = 16
        Me.Label54.Text = "Ticket Number:"
        '
        'txtOCAC
        '
        Me.txtOCAC.BackColor = System.Drawing.Color.Wheat
        Me.txtOCAC.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOCAC.Location = New System.Drawing.Point(137, 67)
        Me.txtOCAC.MaxLength = 9
        Me.txtOCAC.Name = "txtOCAC"
        Me.txtOCAC.Size = New System.Drawing.Size(192, 30)
        Me.txtOCAC.TabIndex = 14
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.labDRADETOLuggage)
        Me.GroupBox9.Controls.Add(Me.Label62)
        Me.GroupBox9.Controls.Add(Me.Button28)
        Me.GroupBox9.Controls.Add(Me.cmdComments)
        Me.GroupBox9.Controls.Add(Me.labComments)
        Me.GroupBox9.Controls.Add(Me.Label3)
        Me.GroupBox9.Controls.Add(Me.labBookingNumber)
        Me.GroupBox9.Controls.Add(Me.Label24)
        Me.GroupBox9.Controls.Add(Me.labConCollectVoucher)
        Me.GroupBox9.Controls.Add(Me.Label25)
        Me.GroupBox9.Controls.Add(Me.labConUpgradeAmount)
        Me.GroupBox9.Controls.Add(Me.Label23)
        Me.GroupBox9.Controls.Add(Me.labConFareAmount)
        Me.GroupBox9.Controls.Add(Me.Label15)
        Me.GroupBox9.Controls.Add(Me.labConStation)
        Me.GroupBox9.Controls.Add(Me.Label21)
        Me.GroupBox9.Controls.Add(Me.labConSuburb)
        Me.GroupBox9.Controls.Add(Me.labConAddress)
        Me.GroupBox9.Controls.Add(Me.labConAccommodation)
        Me.GroupBox9.Controls.Add(Me.Label19)
        Me.GroupBox9.Controls.Add(Me.labConInfants)
        Me.GroupBox9.Controls.Add(Me.Label20)
        Me.GroupBox9.Controls.Add(Me.labConChildren)
        Me.GroupBox9.Controls.Add(Me.Label18)
        Me.GroupBox9.Controls.Add(Me.labConAdults)
        Me.GroupBox9.Controls.Add(Me.Label16)
        Me.GroupBox9.Controls.Add(Me.labConMeetAndGreet)
        Me.GroupBox9.Controls.Add(Me.Label17)
        Me.GroupBox9.Controls.Add(Me.labConService)
        Me.GroupBox9.Controls.Add(Me.Label14)
        Me.GroupBox9.ForeColor = System.Drawing.Color.White
        Me.GroupBox9.Location = New System.Drawing.Point(19, 82)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(953, 322)
        Me.GroupBox9.TabIndex = 83
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Travel Confirmation"
        '
        'labDRADETOLuggage
        '
        Me.labDRADETOLuggage.Location = New System.Drawing.Point(195, 240)
        Me.labDRADETOLuggage.Name = "labDRADETOLuggage"
        Me.labDRADETOLuggage.Size = New System.Drawing.Size(616, 31)
        Me.labDRADETOLuggage.TabIndex = 112
        Me.labDRADETOLuggage.Text = "Luggage"
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.DarkGray
        Me.Label62.Location = New System.Drawing.Point(123, 239)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(58, 13)
        Me.Label62.TabIndex = 111
        Me.Label62.Text = "Luggage:"
        '
        'Button28
        '
        Me.Button28.BackColor = System.Drawing.Color.Navy
        Me.Button28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button28.ForeColor = System.Drawing.Color.White
        Me.Button28.Location = New System.Drawing.Point(826, 176)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(114, 64)
        Me.Button28.TabIndex = 110
        Me.Button28.Tag = "0"
        Me.Button28.Text = "Driver Instructions"
        Me.Button28.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button28.UseVisualStyleBackColor = False
        '
        'cmdComments
        '
        Me.cmdComments.BackColor = System.Drawing.Color.Navy
        Me.cmdComments.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdComments.ForeColor = System.Drawing.Color.White
        Me.cmdComments.Location = New System.Drawing.Point(826, 246)
        Me.cmdComments.Name = "cmdComments"
        Me.cmdComments.Size = New System.Drawing.Size(114, 64)
        Me.cmdComments.TabIndex = 109
        Me.cmdComments.Tag = "0"
        Me.cmdComments.Text = "Add Comments"
        Me.cmdComments.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdComments.UseVisualStyleBackColor = False
        '
        'labComments
        '
        Me.labComments.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.labComments.Location = New System.Drawing.Point(195, 274)
        Me.labComments.Name = "labComments"
        Me.labComments.Size = New System.Drawing.Size(618, 44)
        Me.labComments.TabIndex = 108
        Me.labComments.Text = "Comments"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.DarkGray
        Me.Label3.Location = New System.Drawing.Point(111, 274)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 13)
        Me.Label3.TabIndex = 107
        Me.Label3.Text = "Comments:"
        '
        'labBookingNumber
        '
        Me.labBookingNumber.AutoSize = True
        Me.labBookingNumber.Location = New System.Drawing.Point(196, 27)
        Me.labBookingNumber.Name = "labBookingNumber"
        Me.labBookingNumber.Size = New System.Drawing.Size(56, 13)
        Me.labBookingNumber.TabIndex = 106
        Me.labBookingNumber.Text = "2000000"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.DarkGray
        Me.Label24.Location = New System.Drawing.Point(56, 27)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(126, 13)
        Me.Label24.TabIndex = 105
        Me.Label24.Text = "Reservation Number:"
        '
        'labConCollectVoucher
        '
        Me.labConCollectVoucher.AutoSize = True
        Me.labConCollectVoucher.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labConCollectVoucher.ForeColor = System.Drawing.Color.Yellow
        Me.labConCollectVoucher.Location = New System.Drawing.Point(772, 120)
        Me.labConCollectVoucher.Name = "labConCollectVoucher"
        Me.labConCollectVoucher.Size = New System.Drawing.Size(70, 23)
        Me.labConCollectVoucher.TabIndex = 104
        Me.labConCollectVoucher.Text = "$ 0.00"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.ForeColor = System.Drawing.Color.DarkGray
        Me.Label25.Location = New System.Drawing.Point(664, 126)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(97, 13)
        Me.Label25.TabIndex = 103
        Me.Label25.Text = "Collect Voucher:"
        '
        'labConUpgradeAmount
        '
        Me.labConUpgradeAmount.AutoSize = True
        Me.labConUpgradeAmount.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labConUpgradeAmount.ForeColor = System.Drawing.Color.Yellow
        Me.labConUpgradeAmount.Location = New System.Drawing.Point(772, 80)
        Me.labConUpgradeAmount.Name = "labConUpgradeAmount"
        Me.labConUpgradeAmount.Size = New System.Drawing.Size(70, 23)
        Me.labConUpgradeAmount.TabIndex = 102
        Me.labConUpgradeAmount.Text = "$ 0.00"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.ForeColor = System.Drawing.Color.DarkGray
        Me.Label23.Location = New System.Drawing.Point(655, 86)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(106, 13)
        Me.Label23.TabIndex = 101
        Me.Label23.Text = "Upgrade Amount:"
        '
        'labConFareAmount
        '
        Me.labConFareAmount.AutoSize = True
        Me.labConFareAmount.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labConFareAmount.ForeColor = System.Drawing.Color.Yellow
        Me.labConFareAmount.Location = New System.Drawing.Point(772, 40)
        Me.labConFareAmount.Name = "labConFareAmount"
        Me.labConFareAmount.Size = New System.Drawing.Size(70, 23)
        Me.labConFareAmount.TabIndex = 100
        Me.labConFareAmount.Text = "$ 0.00"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.ForeColor = System.Drawing.Color.DarkGray
        Me.Label15.Location = New System.Drawing.Point(678, 46)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(83, 13)
        Me.Label15.TabIndex = 99
        Me.Label15.Text = "Fare Amount:"
        '
        'labConStation
        '
        Me.labConStation.AutoSize = True
        Me.labConStation.Location = New System.Drawing.Point(195, 207)
        Me.labConStation.Name = "labConStation"
        Me.labConStation.Size = New System.Drawing.Size(83, 13)
        Me.labConStation.TabIndex = 98
        Me.labConStation.Text = "Station Name"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.DarkGray
        Me.Label21.Location = New System.Drawing.Point(72, 207)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(110, 13)
        Me.Label21.TabIndex = 97
        Me.Label21.Text = "Debark at Station:"
        '
        'labConSuburb
        '
        Me.labConSuburb.AutoSize = True
        Me.labConSuburb.Location = New System.Drawing.Point(195, 173)
        Me.labConSuburb.Name = "labConSuburb"
        Me.labConSuburb.Size = New System.Drawing.Size(47, 13)
        Me.labConSuburb.TabIndex = 96
        Me.labConSuburb.Text = "Suburb"
        '
        'labConAddress
        '
        Me.labConAddress.AutoSize = True
        Me.labConAddress.Location = New System.Drawing.Point(195, 151)
        Me.labConAddress.Name = "labConAddress"
        Me.labConAddress.Size = New System.Drawing.Size(53, 13)
        Me.labConAddress.TabIndex = 95
        Me.labConAddress.Text = "Address"
        '
        'labConAccommodation
        '
        Me.labConAccommodation.AutoSize = True
        Me.labConAccommodation.Location = New System.Drawing.Point(195, 129)
        Me.labConAccommodation.Name = "labConAccommodation"
        Me.labConAccommodation.Size = New System.Drawing.Size(134, 13)
        Me.labConAccommodation.TabIndex = 94
        Me.labConAccommodation.Text = "Accommodation Name"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.DarkGray
        Me.Label19.Location = New System.Drawing.Point(79, 129)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(102, 13)
        Me.Label19.TabIndex = 93
        Me.Label19.Text = "Accommodation:"
        '
        'labConInfants
        '
        Me.labConInfants.AutoSize = True
        Me.labConInfants.Location = New System.Drawing.Point(565, 116)
        Me.labConInfants.Name = "labConInfants"
        Me.labConInfants.Size = New System.Drawing.Size(14, 13)
        Me.labConInfants.TabIndex = 92
        Me.labConInfants.Text = "0"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.DarkGray
        Me.Label20.Location = New System.Drawing.Point(501, 116)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(51, 13)
        Me.Label20.TabIndex = 91
        Me.Label20.Text = "Infants:"
        '
        'labConChildren
        '
        Me.labConChildren.AutoSize = True
        Me.labConChildren.Location = New System.Drawing.Point(565, 82)
        Me.labConChildren.Name = "labConChildren"
        Me.labConChildren.Size = New System.Drawing.Size(14, 13)
        Me.labConChildren.TabIndex = 90
        Me.labConChildren.Text = "0"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.DarkGray
        Me.Label18.Location = New System.Drawing.Point(495, 82)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(56, 13)
        Me.Label18.TabIndex = 89
        Me.Label18.Text = "Children:"
        '
        'labConAdults
        '
        Me.labConAdults.AutoSize = True
        Me.labConAdults.Location = New System.Drawing.Point(565, 48)
        Me.labConAdults.Name = "labConAdults"
        Me.labConAdults.Size = New System.Drawing.Size(14, 13)
        Me.labConAdults.TabIndex = 88
        Me.labConAdults.Text = "0"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DarkGray
        Me.Label16.Location = New System.Drawing.Point(505, 48)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(46, 13)
        Me.Label16.TabIndex = 87
        Me.Label16.Text = "Adults:"
        '
        'labConMeetAndGreet
        '
        Me.labConMeetAndGreet.AutoSize = True
        Me.labConMeetAndGreet.Location = New System.Drawing.Point(196, 95)
        Me.labConMeetAndGreet.Name = "labConMeetAndGreet"
        Me.labConMeetAndGreet.Size = New System.Drawing.Size(104, 13)
        Me.labConMeetAndGreet.TabIndex = 86
        Me.labConMeetAndGreet.Text = "Alex Sample"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.DarkGray
        Me.Label17.Location = New System.Drawing.Point(86, 95)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(96, 13)
        Me.Label17.TabIndex = 85
        Me.Label17.Text = "Traveller Name:"
        '
        'labConService
        '
        Me.labConService.AutoSize = True
        Me.labConService.Location = New System.Drawing.Point(196, 61)
        Me.labConService.Name = "labConService"
        Me.labConService.Size = New System.Drawing.Size(136, 13)
        Me.labConService.TabIndex = 84
        Me.labConService.Text = "Single Jalnonia Connect"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.DarkGray
        Me.Label14.Location = New System.Drawing.Point(130, 61)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(52, 13)
        Me.Label14.TabIndex = 83
        Me.Label14.Text = "Service:"
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(20, 14)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(350, 62)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 81
        Me.PictureBox1.TabStop = False
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.Color.Navy
        Me.Button19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button19.ForeColor = System.Drawing.Color.White
        Me.Button19.Location = New System.Drawing.Point(453, 609)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(114, 64)
        Me.Button19.TabIndex = 80
        Me.Button19.Tag = "0"
        Me.Button19.Text = "Restart"
        Me.Button19.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button19.UseVisualStyleBackColor = False
        '
        'Button20
        '
        Me.Button20.BackColor = System.Drawing.Color.Maroon
        Me.Button20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button20.ForeColor = System.Drawing.Color.White
        Me.Button20.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button20.Location = New System.Drawing.Point(874, 609)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(114, 64)
        Me.Button20.TabIndex = 79
        Me.Button20.Tag = "0"
        Me.Button20.Text = "Process"
        Me.Button20.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button20.UseVisualStyleBackColor = False
        '
        'Button21
        '
        Me.Button21.BackColor = System.Drawing.Color.Navy
        Me.Button21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button21.ForeColor = System.Drawing.Color.White
        Me.Button21.Image = CType(resources.GetObject("Button21.Image"), System.Drawing.Image)
        Me.Button21.Location = New System.Drawing.Point(753, 609)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(114, 64)
        Me.Button21.TabIndex = 78
        Me.Button21.Tag = "0"
        Me.Button21.Text = "Back"
        Me.Button21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button21.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button21.UseVisualStyleBackColor = False
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "Confirmation"
        '
        'panelPrivateAddress
        '
        Me.panelPrivateAddress.Controls.Add(Me.GroupBox14)
        Me.panelPrivateAddress.Controls.Add(Me.GroupBox13)
        Me.panelPrivateAddress.Controls.Add(Me.Button70)
        Me.panelPrivateAddress.Controls.Add(Me.Button71)
        Me.panelPrivateAddress.Controls.Add(Me.Button77)
        Me.panelPrivateAddress.Controls.Add(Me.GroupBox10)
        Me.panelPrivateAddress.Controls.Add(Me.GroupBox11)
        Me.panelPrivateAddress.Controls.Add(Me.GroupBox12)
        Me.panelPrivateAddress.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panelPrivateAddress.Location = New System.Drawing.Point(12, 11)
        Me.panelPrivateAddress.Name = "panelPrivateAddress"
        Me.panelPrivateAddress.Size = New System.Drawing.Size(992, 676)
        Me.panelPrivateAddress.TabIndex = 6
        Me.panelPrivateAddress.Visible = False
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.cmdPASubLetter6)
        Me.GroupBox14.Controls.Add(Me.cmdPASubLetter5)
        Me.GroupBox14.Controls.Add(Me.cmdPASubLetter3)
        Me.GroupBox14.Controls.Add(Me.cmdPASubLetter2)
        Me.GroupBox14.Controls.Add(Me.cmdPASubLetter9)
        Me.GroupBox14.Controls.Add(Me.cmdPASubLetter8)
        Me.GroupBox14.Controls.Add(Me.cmdPASubLetter7)
        Me.GroupBox14.Controls.Add(Me.cmdPASubLetter4)
        Me.GroupBox14.Controls.Add(Me.cmdPASubLetter1)
        Me.GroupBox14.ForeColor = System.Drawing.Color.White
        Me.GroupBox14.Location = New System.Drawing.Point(3, 447)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(285, 221)
        Me.GroupBox14.TabIndex = 84
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Suburbs"
        '
        'cmdPASubLetter6
        '
        Me.cmdPASubLetter6.BackColor = System.Drawing.Color.DarkGreen
        Me.cmdPASubLetter6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPASubLetter6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPASubLetter6.ForeColor = System.Drawing.Color.White
        Me.cmdPASubLetter6.Location = New System.Drawing.Point(188, 83)
        Me.cmdPASubLetter6.Name = "cmdPASubLetter6"
        Me.cmdPASubLetter6.Size = New System.Drawing.Size(76, 62)
        Me.cmdPASubLetter6.TabIndex = 89
        Me.cmdPASubLetter6.Tag = "N|O|P"
        Me.cmdPASubLetter6.Text = "N - P"
        Me.cmdPASubLetter6.UseVisualStyleBackColor = False
        '
        'cmdPASubLetter5
        '
        Me.cmdPASubLetter5.BackColor = System.Drawing.Color.DarkGreen
        Me.cmdPASubLetter5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPASubLetter5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPASubLetter5.ForeColor = System.Drawing.Color.White
        Me.cmdPASubLetter5.Location = New System.Drawing.Point(106, 83)
        Me.cmdPASubLetter5.Name = "cmdPASubLetter5"
        Me.cmdPASubLetter5.Size = New System.Drawing.Size(76, 62)
        Me.cmdPASubLetter5.TabIndex = 88
        Me.cmdPASubLetter5.Tag = "M"
        Me.cmdPASubLetter5.Text = "M"
        Me.cmdPASubLetter5.UseVisualStyleBackColor = False
        '
        'cmdPASubLetter3
        '
        Me.cmdPASubLetter3.BackColor = System.Drawing.Color.DarkGreen
        Me.cmdPASubLetter3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPASubLetter3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPASubLetter3.ForeColor = System.Drawing.Color.White
        Me.cmdPASubLetter3.Location = New System.Drawing.Point(188, 15)
        Me.cmdPASubLetter3.Name = "cmdPASubLetter3"
        Me.cmdPASubLetter3.Size = New System.Drawing.Size(76, 62)
        Me.cmdPASubLetter3.TabIndex = 87
        Me.cmdPASubLetter3.Tag = "E|F|G"
        Me.cmdPASubLetter3.Text = "E - G"
        Me.cmdPASubLetter3.UseVisualStyleBackColor = False
        '
        'cmdPASubLetter2
        '
        Me.cmdPASubLetter2.BackColor = System.Drawing.Color.DarkGreen
        Me.cmdPASubLetter2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPASubLetter2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPASubLetter2.ForeColor = System.Drawing.Color.White
        Me.cmdPASubLetter2.Location = New System.Drawing.Point(106, 15)
        Me.cmdPASubLetter2.Name = "cmdPASubLetter2"
        Me.cmdPASubLetter2.Size = New System.Drawing.Size(76, 62)
        Me.cmdPASubLetter2.TabIndex = 86
        Me.cmdPASubLetter2.Tag = "C|D"
        Me.cmdPASubLetter2.Text = "C - D"
        Me.cmdPASubLetter2.UseVisualStyleBackColor = False
        '
        'cmdPASubLetter9
        '
        Me.cmdPASubLetter9.BackColor = System.Drawing.Color.DarkGreen
        Me.cmdPASubLetter9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPASubLetter9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPASubLetter9.ForeColor = System.Drawing.Color.White
        Me.cmdPASubLetter9.Location = New System.Drawing.Point(188, 151)
        Me.cmdPASubLetter9.Name = "cmdPASubLetter9"
        Me.cmdPASubLetter9.Size = New System.Drawing.Size(76, 62)
        Me.cmdPASubLetter9.TabIndex = 85
        Me.cmdPASubLetter9.Tag = "T|U|V|W|X|Y|Z"
        Me.cmdPASubLetter9.Text = "T - Z"
        Me.cmdPASubLetter9.UseVisualStyleBackColor = False
        '
        'cmdPASubLetter8
        '
        Me.cmdPASubLetter8.BackColor = System.Drawing.Color.DarkGreen
        Me.cmdPASubLetter8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPASubLetter8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPASubLetter8.ForeColor = System.Drawing.Color.White
        Me.cmdPASubLetter8.Location = New System.Drawing.Point(106, 151)
        Me.cmdPASubLetter8.Name = "cmdPASubLetter8"
        Me.cmdPASubLetter8.Size = New System.Drawing.Size(76, 62)
        Me.cmdPASubLetter8.TabIndex = 84
        Me.cmdPASubLetter8.Tag = "S"
        Me.cmdPASubLetter8.Text = "S"
        Me.cmdPASubLetter8.UseVisualStyleBackColor = False
        '
        'cmdPASubLetter7
        '
        Me.cmdPASubLetter7.BackColor = System.Drawing.Color.DarkGreen
        Me.cmdPASubLetter7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPASubLetter7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPASubLetter7.ForeColor = System.Drawing.Color.White
        Me.cmdPASubLetter7.Location = New System.Drawing.Point(24, 151)
        Me.cmdPASubLetter7.Name = "cmdPASubLetter7"
        Me.cmdPASubLetter7.Size = New System.Drawing.Size(76, 62)
        Me.cmdPASubLetter7.TabIndex = 83
        Me.cmdPASubLetter7.Tag = "R"
        Me.cmdPASubLetter7.Text = "R"
        Me.cmdPASubLetter7.UseVisualStyleBackColor = False
        '
        'cmdPASubLetter4
        '
        Me.cmdPASubLetter4.BackColor = System.Drawing.Color.DarkGreen
        Me.cmdPASubLetter4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPASubLetter4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPASubLetter4.ForeColor = System.Drawing.Color.White
        Me.cmdPASubLetter4.Location = New System.Drawing.Point(24, 83)
        Me.cmdPASubLetter4.Name = "cmdPASubLetter4"
        Me.cmdPASubLetter4.Size = New System.Drawing.Size(76, 62)
        Me.cmdPASubLetter4.TabIndex = 82
        Me.cmdPASubLetter4.Tag = "H|I|J|K|L"
        Me.cmdPASubLetter4.Text = "H - L"
        Me.cmdPASubLetter4.UseVisualStyleBackColor = False
        '
        'cmdPASubLetter1
        '
        Me.cmdPASubLetter1.BackColor = System.Drawing.Color.DarkGreen
        Me.cmdPASubLetter1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPASubLetter1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPASubLetter1.ForeColor = System.Drawing.Color.White
        Me.cmdPASubLetter1.Location = New System.Drawing.Point(24, 15)
        Me.cmdPASubLetter1.Name = "cmdPASubLetter1"
        Me.cmdPASubLetter1.Size = New System.Drawing.Size(76, 62)
        Me.cmdPASubLetter1.TabIndex = 81
        Me.cmdPASubLetter1.Tag = "A|B"
        Me.cmdPASubLetter1.Text = "A - B"
        Me.cmdPASubLetter1.UseVisualStyleBackColor = False
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.cmdPASuburb13)
        Me.GroupBox13.Controls.Add(Me.cmdPASuburb12)
        Me.GroupBox13.Controls.Add(Me.cmdPASuburb6)
        Me.GroupBox13.Controls.Add(Me.cmdPASuburb0)
        Me.GroupBox13.Controls.Add(Me.cmdPASuburb7)
        Me.GroupBox13.Controls.Add(Me.cmdPASuburb1)
        Me.GroupBox13.Controls.Add(Me.cmdPASuburb8)
        Me.GroupBox13.Controls.Add(Me.cmdPASuburb2)
        Me.GroupBox13.Controls.Add(Me.cmdPASuburb9)
        Me.GroupBox13.Controls.Add(Me.cmdPASuburb3)
        Me.GroupBox13.Controls.Add(Me.cmdPASuburb10)
        Me.GroupBox13.Controls.Add(Me.cmdPASuburb4)
        Me.GroupBox13.Controls.Add(Me.cmdPASuburb11)
        Me.GroupBox13.Controls.Add(Me.cmdPASuburb5)
        Me.GroupBox13.ForeColor = System.Drawing.Color.White
        Me.GroupBox13.Location = New System.Drawing.Point(294, 447)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(695, 156)
        Me.GroupBox13.TabIndex = 83
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Matching Suburbs"
        '
        'cmdPASuburb13
        '
        Me.cmdPASuburb13.BackColor = System.Drawing.Color.Teal
        Me.cmdPASuburb13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPASuburb13.ForeColor = System.Drawing.Color.White
        Me.cmdPASuburb13.Location = New System.Drawing.Point(589, 85)
        Me.cmdPASuburb13.Name = "cmdPASuburb13"
        Me.cmdPASuburb13.Size = New System.Drawing.Size(93, 62)
        Me.cmdPASuburb13.TabIndex = 28
        Me.cmdPASuburb13.Tag = "13"
        Me.cmdPASuburb13.Text = "Suburb"
        Me.cmdPASuburb13.UseVisualStyleBackColor = False
        '
        'cmdPASuburb12
        '
        Me.cmdPASuburb12.BackColor = System.Drawing.Color.Teal
        Me.cmdPASuburb12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPASuburb12.ForeColor = System.Drawing.Color.White
        Me.cmdPASuburb12.Location = New System.Drawing.Point(493, 85)
        Me.cmdPASuburb12.Name = "cmdPASuburb12"
        Me.cmdPASuburb12.Size = New System.Drawing.Size(93, 62)
        Me.cmdPASuburb12.TabIndex = 27
        Me.cmdPASuburb12.Tag = "12"
        Me.cmdPASuburb12.Text = "Suburb"
        Me.cmdPASuburb12.UseVisualStyleBackColor = False
        '
        'cmdPASuburb6
        '
        Me.cmdPASuburb6.BackColor = System.Drawing.Color.Teal
        Me.cmdPASuburb6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPASuburb6.ForeColor = System.Drawing.Color.White
        Me.cmdPASuburb6.Location = New System.Drawing.Point(589, 16)
        Me.cmdPASuburb6.Name = "cmdPASuburb6"
        Me.cmdPASuburb6.Size = New System.Drawing.Size(93, 62)
        Me.cmdPASuburb6.TabIndex = 26
        Me.cmdPASuburb6.Tag = "6"
        Me.cmdPASuburb6.Text = "Suburb"
        Me.cmdPASuburb6.UseVisualStyleBackColor = False
        '
        'cmdPASuburb0
        '
        Me.cmdPASuburb0.BackColor = System.Drawing.Color.Teal
        Me.cmdPASuburb0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPASuburb0.ForeColor = System.Drawing.Color.White
        Me.cmdPASuburb0.Location = New System.Drawing.Point(13, 16)
        Me.cmdPASuburb0.Name = "cmdPASuburb0"
        Me.cmdPASuburb0.Size = New System.Drawing.Size(93, 62)
        Me.cmdPASuburb0.TabIndex = 25
        Me.cmdPASuburb0.Tag = "0"
        Me.cmdPASuburb0.Text = "Suburb"
        Me.cmdPASuburb0.UseVisualStyleBackColor = False
        '
        'cmdPASuburb7
        '
        Me.cmdPASuburb7.BackColor = System.Drawing.Color.Teal
        Me.cmdPASuburb7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPASuburb7.ForeColor = System.Drawing.Color.White
        Me.cmdPASuburb7.Location = New System.Drawing.Point(13, 85)
        Me.cmdPASuburb7.Name = "cmdPASuburb7"
        Me.cmdPASuburb7.Size = New System.Drawing.Size(93, 62)
        Me.cmdPASuburb7.TabIndex = 24
        Me.cmdPASuburb7.Tag = "7"
        Me.cmdPASuburb7.Text = "Suburb"
        Me.cmdPASuburb7.UseVisualStyleBackColor = False
        '
        'cmdPASuburb1
        '
        Me.cmdPASuburb1.BackColor = System.Drawing.Color.Teal
        Me.cmdPASuburb1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPASuburb1.ForeColor = System.Drawing.Color.White
        Me.cmdPASuburb1.Location = New System.Drawing.Point(109, 16)
        Me.cmdPASuburb1.Name = "cmdPASuburb1"
        Me.cmdPASuburb1.Size = New System.Drawing.Size(93, 62)
        Me.cmdPASuburb1.TabIndex = 23
        Me.cmdPASuburb1.Tag = "1"
        Me.cmdPASuburb1.Text = "Suburb"
        Me.cmdPASuburb1.UseVisualStyleBackColor = False
        '
        'cmdPASuburb8
        '
        Me.cmdPASuburb8.BackColor = System.Drawing.Color.Teal
        Me.cmdPASuburb8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPASuburb8.ForeColor = System.Drawing.Color.White
        Me.cmdPASuburb8.Location = New System.Drawing.Point(109, 85)
        Me.cmdPASuburb8.Name = "cmdPASuburb8"
        Me.cmdPASuburb8.Size = New System.Drawing.Size(93, 62)
        Me.cmdPASuburb8.TabIndex = 8
        Me.cmdPASuburb8.Tag = "8"
        Me.cmdPASuburb8.Text = "Suburb"
        Me.cmdPASuburb8.UseVisualStyleBackColor = False
        '
        'cmdPASuburb2
        '
        Me.cmdPASuburb2.BackColor = System.Drawing.Color.Teal
        Me.cmdPASuburb2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPASuburb2.ForeColor = System.Drawing.Color.White
        Me.cmdPASuburb2.Location = New System.Drawing.Point(205, 16)
        Me.cmdPASuburb2.Name = "cmdPASuburb2"
        Me.cmdPASuburb2.Size = New System.Drawing.Size(93, 62)
        Me.cmdPASuburb2.TabIndex = 21
        Me.cmdPASuburb2.Tag = "2"
        Me.cmdPASuburb2.Text = "Suburb"
        Me.cmdPASuburb2.UseVisualStyleBackColor = False
        '
        'cmdPASuburb9
        '
        Me.cmdPASuburb9.BackColor = System.Drawing.Color.Teal
        Me.cmdPASuburb9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPASuburb9.ForeColor = System.Drawing.Color.White
        Me.cmdPASuburb9.Location = New System.Drawing.Point(205, 85)
        Me.cmdPASuburb9.Name = "cmdPASuburb9"
        Me.cmdPASuburb9.Size = New System.Drawing.Size(93, 62)
        Me.cmdPASuburb9.TabIndex = 9
        Me.cmdPASuburb9.Tag = "9"
        Me.cmdPASuburb9.Text = "Suburb"
        Me.cmdPASuburb9.UseVisualStyleBackColor = False
        '
        'cmdPASuburb3
        '
        Me.cmdPASuburb3.BackColor = System.Drawing.Color.Teal
        Me.cmdPASuburb3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPASuburb3.ForeColor = System.Drawing.Color.White
        Me.cmdPASuburb3.Location = New System.Drawing.Point(301, 16)
        Me.cmdPASuburb3.Name = "cmdPASuburb3"
        Me.cmdPASuburb3.Size = New System.Drawing.Size(93, 62)
        Me.cmdPASuburb3.TabIndex = 19
        Me.cmdPASuburb3.Tag = "3"
        Me.cmdPASuburb3.Text = "Suburb"
        Me.cmdPASuburb3.UseVisualStyleBackColor = False
        '
        'cmdPASuburb10
        '
        Me.cmdPASuburb10.BackColor = System.Drawing.Color.Teal
        Me.cmdPASuburb10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPASuburb10.ForeColor = System.Drawing.Color.White
        Me.cmdPASuburb10.Location = New System.Drawing.Point(301, 85)
        Me.cmdPASuburb10.Name = "cmdPASuburb10"
        Me.cmdPASuburb10.Size = New System.Drawing.Size(93, 62)
        Me.cmdPASuburb10.TabIndex = 18
        Me.cmdPASuburb10.Tag = "10"
        Me.cmdPASuburb10.Text = "Suburb"
        Me.cmdPASuburb10.UseVisualStyleBackColor = False
        '
        'cmdPASuburb4
        '
        Me.cmdPASuburb4.BackColor = System.Drawing.Color.Teal
        Me.cmdPASuburb4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPASuburb4.ForeColor = System.Drawing.Color.White
        Me.cmdPASuburb4.Location = New System.Drawing.Point(397, 16)
        Me.cmdPASuburb4.Name = "cmdPASuburb4"
        Me.cmdPASuburb4.Size = New System.Drawing.Size(93, 62)
        Me.cmdPASuburb4.TabIndex = 17
        Me.cmdPASuburb4.Tag = "4"
        Me.cmdPASuburb4.Text = "Suburb"
        Me.cmdPASuburb4.UseVisualStyleBackColor = False
        '
        'cmdPASuburb11
        '
        Me.cmdPASuburb11.BackColor = System.Drawing.Color.Teal
        Me.cmdPASuburb11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPASuburb11.ForeColor = System.Drawing.Color.White
        Me.cmdPASuburb11.Location = New System.Drawing.Point(397, 85)
        Me.cmdPASuburb11.Name = "cmdPASuburb11"
        Me.cmdPASuburb11.Size = New System.Drawing.Size(93, 62)
        Me.cmdPASuburb11.TabIndex = 16
        Me.cmdPASuburb11.Tag = "11"
        Me.cmdPASuburb11.Text = "Suburb"
        Me.cmdPASuburb11.UseVisualStyleBackColor = False
        '
        'cmdPASuburb5
        '
        Me.cmdPASuburb5.BackColor = System.Drawing.Color.Teal
        Me.cmdPASuburb5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPASuburb5.ForeColor = System.Drawing.Color.White
        Me.cmdPASuburb5.Location = New System.Drawing.Point(493, 16)
        Me.cmdPASuburb5.Name = "cmdPASuburb5"
        Me.cmdPASuburb5.Size = New System.Drawing.Size(93, 62)
        Me.cmdPASuburb5.TabIndex = 15
        Me.cmdPASuburb5.Tag = "5"
        Me.cmdPASuburb5.Text = "Suburb"
        Me.cmdPASuburb5.UseVisualStyleBackColor = False
        '
        'Button70
        '
        Me.Button70.BackColor = System.Drawing.Color.Navy
        Me.Button70.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button70.ForeColor = System.Drawing.Color.White
        Me.Button70.Image = CType(resources.GetObject("Button70.Image"), System.Drawing.Image)
        Me.Button70.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button70.Location = New System.Drawing.Point(875, 609)
        Me.Button70.Name = "Button70"
        Me.Button70.Size = New System.Drawing.Size(114, 64)
        Me.Button70.TabIndex = 82
        Me.Button70.Tag = "0"
        Me.Button70.Text = "Next"
        Me.Button70.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button70.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button70.UseVisualStyleBackColor = False
        '
        'Button71
        '
        Me.Button71.BackColor = System.Drawing.Color.Navy
        Me.Button71.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button71.ForeColor = System.Drawing.Color.White
        Me.Button71.Location = New System.Drawing.Point(453, 609)
        Me.Button71.Name = "Button71"
        Me.Button71.Size = New System.Drawing.Size(114, 64)
        Me.Button71.TabIndex = 81
        Me.Button71.Tag = "0"
        Me.Button71.Text = "Restart"
        Me.Button71.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button71.UseVisualStyleBackColor = False
        '
        'Button77
        '
        Me.Button77.BackColor = System.Drawing.Color.Navy
        Me.Button77.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button77.ForeColor = System.Drawing.Color.White
        Me.Button77.Image = CType(resources.GetObject("Button77.Image"), System.Drawing.Image)
        Me.Button77.Location = New System.Drawing.Point(757, 609)
        Me.Button77.Name = "Button77"
        Me.Button77.Size = New System.Drawing.Size(114, 64)
        Me.Button77.TabIndex = 80
        Me.Button77.Tag = "0"
        Me.Button77.Text = "Back"
        Me.Button77.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button77.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button77.UseVisualStyleBackColor = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.cmdPAZ)
        Me.GroupBox10.Controls.Add(Me.cmdPAY)
        Me.GroupBox10.Controls.Add(Me.cmdPAX)
        Me.GroupBox10.Controls.Add(Me.cmdPAW)
        Me.GroupBox10.Controls.Add(Me.cmdPAV)
        Me.GroupBox10.Controls.Add(Me.cmdPAT)
        Me.GroupBox10.Controls.Add(Me.cmdPAS)
        Me.GroupBox10.Controls.Add(Me.cmdPAR)
        Me.GroupBox10.Controls.Add(Me.cmdPAQ)
        Me.GroupBox10.Controls.Add(Me.cmdPAP)
        Me.GroupBox10.Controls.Add(Me.cmdPAO)
        Me.GroupBox10.Controls.Add(Me.cmdPAN)
        Me.GroupBox10.Controls.Add(Me.cmdPAM)
        Me.GroupBox10.Controls.Add(Me.cmdPAL)
        Me.GroupBox10.Controls.Add(Me.cmdPAJ)
        Me.GroupBox10.Controls.Add(Me.cmdPAI)
        Me.GroupBox10.Controls.Add(Me.cmdPAH)
        Me.GroupBox10.Controls.Add(Me.cmdPAG)
        Me.GroupBox10.Controls.Add(Me.cmdPAF)
        Me.GroupBox10.Controls.Add(Me.cmdPAFullStop)
        Me.GroupBox10.Controls.Add(Me.cmdPAComma)
        Me.GroupBox10.Controls.Add(Me.cmdPAQuote)
        Me.GroupBox10.Controls.Add(Me.cmdPAAmpersand)
        Me.GroupBox10.Controls.Add(Me.cmdPAClear)
        Me.GroupBox10.Controls.Add(Me.cmdPASpace)
        Me.GroupBox10.Controls.Add(Me.cmdPA0)
        Me.GroupBox10.Controls.Add(Me.cmdPA9)
        Me.GroupBox10.Controls.Add(Me.cmdPA8)
        Me.GroupBox10.Controls.Add(Me.cmdPA7)
        Me.GroupBox10.Controls.Add(Me.cmdPA6)
        Me.GroupBox10.Controls.Add(Me.cmdPA5)
        Me.GroupBox10.Controls.Add(Me.cmdPA4)
        Me.GroupBox10.Controls.Add(Me.cmdPA3)
        Me.GroupBox10.Controls.Add(Me.cmdPA2)
        Me.GroupBox10.Controls.Add(Me.cmdPA1)
        Me.GroupBox10.Controls.Add(Me.cmdPAU)
        Me.GroupBox10.Controls.Add(Me.cmdPAK)
        Me.GroupBox10.Controls.Add(Me.cmdPAE)
        Me.GroupBox10.Controls.Add(Me.cmdPAD)
        Me.GroupBox10.Controls.Add(Me.cmdPAC)
        Me.GroupBox10.Controls.Add(Me.cmdPAB)
        Me.GroupBox10.Controls.Add(Me.cmdPAA)
        Me.GroupBox10.ForeColor = System.Drawing.Color.White
        Me.GroupBox10.Location = New System.Drawing.Point(3, 77)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(864, 364)
        Me.GroupBox10.TabIndex = 5
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Letter Pad"
        '
        'cmdPAZ
        '
        Me.cmdPAZ.BackColor = System.Drawing.Color.Navy
        Me.cmdPAZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAZ.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPAZ.ForeColor = System.Drawing.Color.White
        Me.cmdPAZ.Location = New System.Drawing.Point(434, 157)
        Me.cmdPAZ.Name = "cmdPAZ"
        Me.cmdPAZ.Size = New System.Drawing.Size(76, 62)
        Me.cmdPAZ.TabIndex = 83
        Me.cmdPAZ.Tag = "z"
        Me.cmdPAZ.Text = "Z"
        Me.cmdPAZ.UseVisualStyleBackColor = False
        '
        'cmdPAY
        '
        Me.cmdPAY.BackColor = System.Drawing.Color.Navy
        Me.cmdPAY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAY.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPAY.ForeColor = System.Drawing.Color.White
        Me.cmdPAY.Location = New System.Drawing.Point(352, 156)
        Me.cmdPAY.Name = "cmdPAY"
        Me.cmdPAY.Size = New System.Drawing.Size(76, 62)
        Me.cmdPAY.TabIndex = 82
        Me.cmdPAY.Tag = "y"
        Me.cmdPAY.Text = "Y"
        Me.cmdPAY.UseVisualStyleBackColor = False
        '
        'cmdPAX
        '
        Me.cmdPAX.BackColor = System.Drawing.Color.Navy
        Me.cmdPAX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAX.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPAX.ForeColor = System.Drawing.Color.White
        Me.cmdPAX.Location = New System.Drawing.Point(270, 156)
        Me.cmdPAX.Name = "cmdPAX"
        Me.cmdPAX.Size = New System.Drawing.Size(76, 62)
        Me.cmdPAX.TabIndex = 81
        Me.cmdPAX.Tag = "x"
        Me.cmdPAX.Text = "X"
        Me.cmdPAX.UseVisualStyleBackColor = False
        '
        'cmdPAW
        '
        Me.cmdPAW.BackColor = System.Drawing.Color.Navy
        Me.cmdPAW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAW.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPAW.ForeColor = System.Drawing.Color.White
        Me.cmdPAW.Location = New System.Drawing.Point(188, 156)
        Me.cmdPAW.Name = "cmdPAW"
        Me.cmdPAW.Size = New System.Drawing.Size(76, 62)
        Me.cmdPAW.TabIndex = 80
        Me.cmdPAW.Tag = "w"
        Me.cmdPAW.Text = "W"
        Me.cmdPAW.UseVisualStyleBackColor = False
        '
        'cmdPAV
        '
        Me.cmdPAV.BackColor = System.Drawing.Color.Navy
        Me.cmdPAV.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAV.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPAV.ForeColor = System.Drawing.Color.White
        Me.cmdPAV.Location = New System.Drawing.Point(106, 156)
        Me.cmdPAV.Name = "cmdPAV"
        Me.cmdPAV.Size = New System.Drawing.Size(76, 62)
        Me.cmdPAV.TabIndex = 79
        Me.cmdPAV.Tag = "v"
        Me.cmdPAV.Text = "V"
        Me.cmdPAV.UseVisualStyleBackColor = False
        '
        'cmdPAT
        '
        Me.cmdPAT.BackColor = System.Drawing.Color.Navy
        Me.cmdPAT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPAT.ForeColor = System.Drawing.Color.White
        Me.cmdPAT.Location = New System.Drawing.Point(762, 88)
        Me.cmdPAT.Name = "cmdPAT"
        Me.cmdPAT.Size = New System.Drawing.Size(76, 62)
        Me.cmdPAT.TabIndex = 78
        Me.cmdPAT.Tag = "t"
        Me.cmdPAT.Text = "T"
        Me.cmdPAT.UseVisualStyleBackColor = False
        '
        'cmdPAS
        '
        Me.cmdPAS.BackColor = System.Drawing.Color.Navy
        Me.cmdPAS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAS.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPAS.ForeColor = System.Drawing.Color.White
        Me.cmdPAS.Location = New System.Drawing.Point(680, 88)
        Me.cmdPAS.Name = "cmdPAS"
        Me.cmdPAS.Size = New System.Drawing.Size(76, 62)
        Me.cmdPAS.TabIndex = 77
        Me.cmdPAS.Tag = "s"
        Me.cmdPAS.Text = "S"
        Me.cmdPAS.UseVisualStyleBackColor = False
        '
        'cmdPAR
        '
        Me.cmdPAR.BackColor = System.Drawing.Color.Navy
        Me.cmdPAR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAR.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPAR.ForeColor = System.Drawing.Color.White
        Me.cmdPAR.Location = New System.Drawing.Point(598, 88)
        Me.cmdPAR.Name = "cmdPAR"
        Me.cmdPAR.Size = New System.Drawing.Size(76, 62)
        Me.cmdPAR.TabIndex = 76
        Me.cmdPAR.Tag = "r"
        Me.cmdPAR.Text = "R"
        Me.cmdPAR.UseVisualStyleBackColor = False
        '
        'cmdPAQ
        '
        Me.cmdPAQ.BackColor = System.Drawing.Color.Navy
        Me.cmdPAQ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAQ.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPAQ.ForeColor = System.Drawing.Color.White
        Me.cmdPAQ.Location = New System.Drawing.Point(516, 88)
        Me.cmdPAQ.Name = "cmdPAQ"
        Me.cmdPAQ.Size = New System.Drawing.Size(76, 62)
        Me.cmdPAQ.TabIndex = 75
        Me.cmdPAQ.Tag = "q"
        Me.cmdPAQ.Text = "Q"
        Me.cmdPAQ.UseVisualStyleBackColor = False
        '
        'cmdPAP
        '
        Me.cmdPAP.BackColor = System.Drawing.Color.Navy
        Me.cmdPAP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAP.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPAP.ForeColor = System.Drawing.Color.White
        Me.cmdPAP.Location = New System.Drawing.Point(434, 88)
        Me.cmdPAP.Name = "cmdPAP"
        Me.cmdPAP.Size = New System.Drawing.Size(76, 62)
        Me.cmdPAP.TabIndex = 74
        Me.cmdPAP.Tag = "p"
        Me.cmdPAP.Text = "P"
        Me.cmdPAP.UseVisualStyleBackColor = False
        '
        'cmdPAO
        '
        Me.cmdPAO.BackColor = System.Drawing.Color.Navy
        Me.cmdPAO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAO.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPAO.ForeColor = System.Drawing.Color.White
        Me.cmdPAO.Location = New System.Drawing.Point(352, 88)
        Me.cmdPAO.Name = "cmdPAO"
        Me.cmdPAO.Size = New System.Drawing.Size(76, 62)
        Me.cmdPAO.TabIndex = 73
        Me.cmdPAO.Tag = "o"
        Me.cmdPAO.Text = "O"
        Me.cmdPAO.UseVisualStyleBackColor = False
        '
        'cmdPAN
        '
        Me.cmdPAN.BackColor = System.Drawing.Color.Navy
        Me.cmdPAN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAN.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPAN.ForeColor = System.Drawing.Color.White
        Me.cmdPAN.Location = New System.Drawing.Point(270, 88)
        Me.cmdPAN.Name = "cmdPAN"
        Me.cmdPAN.Size = New System.Drawing.Size(76, 62)
        Me.cmdPAN.TabIndex = 72
        Me.cmdPAN.Tag = "n"
        Me.cmdPAN.Text = "N"
        Me.cmdPAN.UseVisualStyleBackColor = False
        '
        'cmdPAM
        '
        Me.cmdPAM.BackColor = System.Drawing.Color.Navy
        Me.cmdPAM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAM.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPAM.ForeColor = System.Drawing.Color.White
        Me.cmdPAM.Location = New System.Drawing.Point(188, 88)
        Me.cmdPAM.Name = "cmdPAM"
        Me.cmdPAM.Size = New System.Drawing.Size(76, 62)
        Me.cmdPAM.TabIndex = 71
        Me.cmdPAM.Tag = "m"
        Me.cmdPAM.Text = "M"
        Me.cmdPAM.UseVisualStyleBackColor = False
        '
        'cmdPAL
        '
        Me.cmdPAL.BackColor = System.Drawing.Color.Navy
        Me.cmdPAL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAL.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPAL.ForeColor = System.Drawing.Color.White
        Me.cmdPAL.Location = New System.Drawing.Point(106, 88)
        Me.cmdPAL.Name = "cmdPAL"
        Me.cmdPAL.Size = New System.Drawing.Size(76, 62)
        Me.cmdPAL.TabIndex = 70
        Me.cmdPAL.Tag = "l"
        Me.cmdPAL.Text = "L"
        Me.cmdPAL.UseVisualStyleBackColor = False
        '
        'cmdPAJ
        '
        Me.cmdPAJ.BackColor = System.Drawing.Color.Navy
        Me.cmdPAJ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAJ.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPAJ.ForeColor = System.Drawing.Color.White
        Me.cmdPAJ.Location = New System.Drawing.Point(762, 20)
        Me.cmdPAJ.Name = "cmdPAJ"
        Me.cmdPAJ.Size = New System.Drawing.Size(76, 62)
        Me.cmdPAJ.TabIndex = 69
        Me.cmdPAJ.Tag = "j"
        Me.cmdPAJ.Text = "J"
        Me.cmdPAJ.UseVisualStyleBackColor = False
        '
        'cmdPAI
        '
        Me.cmdPAI.BackColor = System.Drawing.Color.Navy
        Me.cmdPAI.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAI.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPAI.ForeColor = System.Drawing.Color.White
        Me.cmdPAI.Location = New System.Drawing.Point(680, 20)
        Me.cmdPAI.Name = "cmdPAI"
        Me.cmdPAI.Size = New System.Drawing.Size(76, 62)
        Me.cmdPAI.TabIndex = 68
        Me.cmdPAI.Tag = "i"
        Me.cmdPAI.Text = "I"
        Me.cmdPAI.UseVisualStyleBackColor = False
        '
        'cmdPAH
        '
        Me.cmdPAH.BackColor = System.Drawing.Color.Navy
        Me.cmdPAH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAH.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPAH.ForeColor = System.Drawing.Color.White
        Me.cmdPAH.Location = New System.Drawing.Point(598, 20)
        Me.cmdPAH.Name = "cmdPAH"
        Me.cmdPAH.Size = New System.Drawing.Size(76, 62)
        Me.cmdPAH.TabIndex = 67
        Me.cmdPAH.Tag = "h"
        Me.cmdPAH.Text = "H"
        Me.cmdPAH.UseVisualStyleBackColor = False
        '
        'cmdPAG
        '
        Me.cmdPAG.BackColor = System.Drawing.Color.Navy
        Me.cmdPAG.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAG.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPAG.ForeColor = System.Drawing.Color.White
        Me.cmdPAG.Location = New System.Drawing.Point(516, 20)
        Me.cmdPAG.Name = "cmdPAG"
        Me.cmdPAG.Size = New System.Drawing.Size(76, 62)
        Me.cmdPAG.TabIndex = 66
        Me.cmdPAG.Tag = "g"
        Me.cmdPAG.Text = "G"
        Me.cmdPAG.UseVisualStyleBackColor = False
        '
        'cmdPAF
        '
        Me.cmdPAF.BackColor = System.Drawing.Color.Navy
        Me.cmdPAF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAF.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPAF.ForeColor = System.Drawing.Color.White
        Me.cmdPAF.Location = New System.Drawing.Point(434, 20)
        Me.cmdPAF.Name = "cmdPAF"
        Me.cmdPAF.Size = New System.Drawing.Size(76, 62)
        Me.cmdPAF.TabIndex = 65
        Me.cmdPAF.Tag = "f"
        Me.cmdPAF.Text = "F"
        Me.cmdPAF.UseVisualStyleBackColor = False
        '
        'cmdPAFullStop
        '
        Me.cmdPAFullStop.BackColor = System.Drawing.Color.RoyalBlue
        Me.cmdPAFullStop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAFullStop.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPAFullStop.ForeColor = System.Drawing.Color.White
        Me.cmdPAFullStop.Location = New System.Drawing.Point(762, 156)
        Me.cmdPAFullStop.Name = "cmdPAFullStop"
        Me.cmdPAFullStop.Size = New System.Drawing.Size(76, 62)
        Me.cmdPAFullStop.TabIndex = 64
        Me.cmdPAFullStop.Tag = "."
        Me.cmdPAFullStop.Text = "."
        Me.cmdPAFullStop.UseVisualStyleBackColor = False
        '
        'cmdPAComma
        '
        Me.cmdPAComma.BackColor = System.Drawing.Color.RoyalBlue
        Me.cmdPAComma.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAComma.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
End Class
