Partial Class frmTouchScreen
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTouchScreen))
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.DarkGray
        Me.Label70.Location = New System.Drawing.Point(111, 197)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(71, 13)
        Me.Label70.TabIndex = 107
        Me.Label70.Text = "Comments:"
        '
        'labTTRBookingNumber
        '
        Me.labTTRBookingNumber.AutoSize = True
        Me.labTTRBookingNumber.Location = New System.Drawing.Point(196, 27)
        Me.labTTRBookingNumber.Name = "labTTRBookingNumber"
        Me.labTTRBookingNumber.Size = New System.Drawing.Size(56, 13)
        Me.labTTRBookingNumber.TabIndex = 106
        Me.labTTRBookingNumber.Text = "2000000"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.DarkGray
        Me.Label64.Location = New System.Drawing.Point(56, 27)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(126, 13)
        Me.Label64.TabIndex = 105
        Me.Label64.Text = "Reservation Number:"
        '
        'labTTRVoucher
        '
        Me.labTTRVoucher.AutoSize = True
        Me.labTTRVoucher.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTTRVoucher.ForeColor = System.Drawing.Color.Yellow
        Me.labTTRVoucher.Location = New System.Drawing.Point(577, 122)
        Me.labTTRVoucher.Name = "labTTRVoucher"
        Me.labTTRVoucher.Size = New System.Drawing.Size(70, 23)
        Me.labTTRVoucher.TabIndex = 104
        Me.labTTRVoucher.Text = "$ 0.00"
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.ForeColor = System.Drawing.Color.DarkGray
        Me.Label76.Location = New System.Drawing.Point(469, 128)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(97, 13)
        Me.Label76.TabIndex = 103
        Me.Label76.Text = "Collect Voucher:"
        '
        'labTTRUpgrade
        '
        Me.labTTRUpgrade.AutoSize = True
        Me.labTTRUpgrade.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTTRUpgrade.ForeColor = System.Drawing.Color.Yellow
        Me.labTTRUpgrade.Location = New System.Drawing.Point(577, 82)
        Me.labTTRUpgrade.Name = "labTTRUpgrade"
        Me.labTTRUpgrade.Size = New System.Drawing.Size(70, 23)
        Me.labTTRUpgrade.TabIndex = 102
        Me.labTTRUpgrade.Text = "$ 0.00"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.ForeColor = System.Drawing.Color.DarkGray
        Me.Label81.Location = New System.Drawing.Point(460, 88)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(106, 13)
        Me.Label81.TabIndex = 101
        Me.Label81.Text = "Upgrade Amount:"
        '
        'labTTRPayment
        '
        Me.labTTRPayment.AutoSize = True
        Me.labTTRPayment.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTTRPayment.ForeColor = System.Drawing.Color.Yellow
        Me.labTTRPayment.Location = New System.Drawing.Point(577, 42)
        Me.labTTRPayment.Name = "labTTRPayment"
        Me.labTTRPayment.Size = New System.Drawing.Size(70, 23)
        Me.labTTRPayment.TabIndex = 100
        Me.labTTRPayment.Text = "$ 0.00"
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.ForeColor = System.Drawing.Color.DarkGray
        Me.Label90.Location = New System.Drawing.Point(483, 48)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(83, 13)
        Me.Label90.TabIndex = 99
        Me.Label90.Text = "Fare Amount:"
        '
        'labTTRChildren
        '
        Me.labTTRChildren.AutoSize = True
        Me.labTTRChildren.Location = New System.Drawing.Point(196, 163)
        Me.labTTRChildren.Name = "labTTRChildren"
        Me.labTTRChildren.Size = New System.Drawing.Size(14, 13)
        Me.labTTRChildren.TabIndex = 90
        Me.labTTRChildren.Text = "0"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.DarkGray
        Me.Label100.Location = New System.Drawing.Point(126, 163)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(56, 13)
        Me.Label100.TabIndex = 89
        Me.Label100.Text = "Children:"
        '
        'labTTRAdults
        '
        Me.labTTRAdults.AutoSize = True
        Me.labTTRAdults.Location = New System.Drawing.Point(196, 129)
        Me.labTTRAdults.Name = "labTTRAdults"
        Me.labTTRAdults.Size = New System.Drawing.Size(14, 13)
        Me.labTTRAdults.TabIndex = 88
        Me.labTTRAdults.Text = "0"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.DarkGray
        Me.Label102.Location = New System.Drawing.Point(136, 129)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(46, 13)
        Me.Label102.TabIndex = 87
        Me.Label102.Text = "Adults:"
        '
        'labTTRPartyName
        '
        Me.labTTRPartyName.AutoSize = True
        Me.labTTRPartyName.Location = New System.Drawing.Point(196, 95)
        Me.labTTRPartyName.Name = "labTTRPartyName"
        Me.labTTRPartyName.Size = New System.Drawing.Size(104, 13)
        Me.labTTRPartyName.TabIndex = 86
        Me.labTTRPartyName.Text = "Alex Sample"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.DarkGray
        Me.Label104.Location = New System.Drawing.Point(86, 95)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(96, 13)
        Me.Label104.TabIndex = 85
        Me.Label104.Text = "Traveller Name:"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(196, 61)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(150, 13)
        Me.Label105.TabIndex = 84
        Me.Label105.Text = "Return Terminal Transfer"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.DarkGray
        Me.Label106.Location = New System.Drawing.Point(130, 61)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(52, 13)
        Me.Label106.TabIndex = 83
        Me.Label106.Text = "Service:"
        '
        'GroupBox21
        '
        Me.GroupBox21.Controls.Add(Me.cmdTTClear)
        Me.GroupBox21.Controls.Add(Me.cmdTT0)
        Me.GroupBox21.Controls.Add(Me.cmdTT5)
        Me.GroupBox21.Controls.Add(Me.cmdTT9)
        Me.GroupBox21.Controls.Add(Me.cmdTT1)
        Me.GroupBox21.Controls.Add(Me.cmdTT8)
        Me.GroupBox21.Controls.Add(Me.cmdTT2)
        Me.GroupBox21.Controls.Add(Me.cmdTT7)
        Me.GroupBox21.Controls.Add(Me.cmdTT3)
        Me.GroupBox21.Controls.Add(Me.cmdTT6)
        Me.GroupBox21.Controls.Add(Me.cmdTT4)
        Me.GroupBox21.Controls.Add(Me.cmdFocusFlightTime2)
        Me.GroupBox21.Controls.Add(Me.cmdFocusReturnDate2)
        Me.GroupBox21.Controls.Add(Me.Label58)
        Me.GroupBox21.Controls.Add(Me.Label59)
        Me.GroupBox21.Controls.Add(Me.txtFlightTime2)
        Me.GroupBox21.Controls.Add(Me.txtReturnDate2)
        Me.GroupBox21.ForeColor = System.Drawing.Color.White
        Me.GroupBox21.Location = New System.Drawing.Point(18, 3)
        Me.GroupBox21.Name = "GroupBox21"
        Me.GroupBox21.Size = New System.Drawing.Size(953, 167)
        Me.GroupBox21.TabIndex = 71
        Me.GroupBox21.TabStop = False
        Me.GroupBox21.Text = "Return Travel"
        '
        'cmdTTClear
        '
        Me.cmdTTClear.BackColor = System.Drawing.Color.DarkSlateGray
        Me.cmdTTClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTTClear.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTTClear.ForeColor = System.Drawing.Color.White
        Me.cmdTTClear.Location = New System.Drawing.Point(774, 88)
        Me.cmdTTClear.Name = "cmdTTClear"
        Me.cmdTTClear.Size = New System.Drawing.Size(158, 62)
        Me.cmdTTClear.TabIndex = 78
        Me.cmdTTClear.Tag = "0"
        Me.cmdTTClear.Text = "Clear"
        Me.cmdTTClear.UseVisualStyleBackColor = False
        '
        'cmdTT0
        '
        Me.cmdTT0.BackColor = System.Drawing.Color.Blue
        Me.cmdTT0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTT0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTT0.ForeColor = System.Drawing.Color.White
        Me.cmdTT0.Location = New System.Drawing.Point(692, 88)
        Me.cmdTT0.Name = "cmdTT0"
        Me.cmdTT0.Size = New System.Drawing.Size(76, 62)
        Me.cmdTT0.TabIndex = 77
        Me.cmdTT0.Tag = "0"
        Me.cmdTT0.Text = "0"
        Me.cmdTT0.UseVisualStyleBackColor = False
        '
        'cmdTT5
        '
        Me.cmdTT5.BackColor = System.Drawing.Color.Blue
        Me.cmdTT5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTT5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTT5.ForeColor = System.Drawing.Color.White
        Me.cmdTT5.Location = New System.Drawing.Point(774, 20)
        Me.cmdTT5.Name = "cmdTT5"
        Me.cmdTT5.Size = New System.Drawing.Size(76, 62)
        Me.cmdTT5.TabIndex = 72
        Me.cmdTT5.Tag = "5"
        Me.cmdTT5.Text = "5"
        Me.cmdTT5.UseVisualStyleBackColor = False
        '
        'cmdTT9
        '
        Me.cmdTT9.BackColor = System.Drawing.Color.Blue
        Me.cmdTT9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTT9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTT9.ForeColor = System.Drawing.Color.White
        Me.cmdTT9.Location = New System.Drawing.Point(610, 88)
        Me.cmdTT9.Name = "cmdTT9"
        Me.cmdTT9.Size = New System.Drawing.Size(76, 62)
        Me.cmdTT9.TabIndex = 76
        Me.cmdTT9.Tag = "9"
        Me.cmdTT9.Text = "9"
        Me.cmdTT9.UseVisualStyleBackColor = False
        '
        'cmdTT1
        '
        Me.cmdTT1.BackColor = System.Drawing.Color.Blue
        Me.cmdTT1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTT1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTT1.ForeColor = System.Drawing.Color.White
        Me.cmdTT1.Location = New System.Drawing.Point(446, 20)
        Me.cmdTT1.Name = "cmdTT1"
        Me.cmdTT1.Size = New System.Drawing.Size(76, 62)
        Me.cmdTT1.TabIndex = 68
        Me.cmdTT1.Tag = "1"
        Me.cmdTT1.Text = "1"
        Me.cmdTT1.UseVisualStyleBackColor = False
        '
        'cmdTT8
        '
        Me.cmdTT8.BackColor = System.Drawing.Color.Blue
        Me.cmdTT8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTT8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTT8.ForeColor = System.Drawing.Color.White
        Me.cmdTT8.Location = New System.Drawing.Point(528, 88)
        Me.cmdTT8.Name = "cmdTT8"
        Me.cmdTT8.Size = New System.Drawing.Size(76, 62)
        Me.cmdTT8.TabIndex = 75
        Me.cmdTT8.Tag = "8"
        Me.cmdTT8.Text = "8"
        Me.cmdTT8.UseVisualStyleBackColor = False
        '
        'cmdTT2
        '
        Me.cmdTT2.BackColor = System.Drawing.Color.Blue
        Me.cmdTT2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTT2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTT2.ForeColor = System.Drawing.Color.White
        Me.cmdTT2.Location = New System.Drawing.Point(528, 20)
        Me.cmdTT2.Name = "cmdTT2"
        Me.cmdTT2.Size = New System.Drawing.Size(76, 62)
        Me.cmdTT2.TabIndex = 69
        Me.cmdTT2.Tag = "2"
        Me.cmdTT2.Text = "2"
        Me.cmdTT2.UseVisualStyleBackColor = False
        '
        'cmdTT7
        '
        Me.cmdTT7.BackColor = System.Drawing.Color.Blue
        Me.cmdTT7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTT7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTT7.ForeColor = System.Drawing.Color.White
        Me.cmdTT7.Location = New System.Drawing.Point(446, 88)
        Me.cmdTT7.Name = "cmdTT7"
        Me.cmdTT7.Size = New System.Drawing.Size(76, 62)
        Me.cmdTT7.TabIndex = 74
        Me.cmdTT7.Tag = "7"
        Me.cmdTT7.Text = "7"
        Me.cmdTT7.UseVisualStyleBackColor = False
        '
        'cmdTT3
        '
        Me.cmdTT3.BackColor = System.Drawing.Color.Blue
        Me.cmdTT3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTT3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTT3.ForeColor = System.Drawing.Color.White
        Me.cmdTT3.Location = New System.Drawing.Point(610, 20)
        Me.cmdTT3.Name = "cmdTT3"
        Me.cmdTT3.Size = New System.Drawing.Size(76, 62)
        Me.cmdTT3.TabIndex = 70
        Me.cmdTT3.Tag = "3"
        Me.cmdTT3.Text = "3"
        Me.cmdTT3.UseVisualStyleBackColor = False
        '
        'cmdTT6
        '
        Me.cmdTT6.BackColor = System.Drawing.Color.Blue
        Me.cmdTT6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTT6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTT6.ForeColor = System.Drawing.Color.White
        Me.cmdTT6.Location = New System.Drawing.Point(856, 20)
        Me.cmdTT6.Name = "cmdTT6"
        Me.cmdTT6.Size = New System.Drawing.Size(76, 62)
        Me.cmdTT6.TabIndex = 73
        Me.cmdTT6.Tag = "6"
        Me.cmdTT6.Text = "6"
        Me.cmdTT6.UseVisualStyleBackColor = False
        '
        'cmdTT4
        '
        Me.cmdTT4.BackColor = System.Drawing.Color.Blue
        Me.cmdTT4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTT4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTT4.ForeColor = System.Drawing.Color.White
        Me.cmdTT4.Location = New System.Drawing.Point(692, 20)
        Me.cmdTT4.Name = "cmdTT4"
        Me.cmdTT4.Size = New System.Drawing.Size(76, 62)
        Me.cmdTT4.TabIndex = 71
        Me.cmdTT4.Tag = "4"
        Me.cmdTT4.Text = "4"
        Me.cmdTT4.UseVisualStyleBackColor = False
        '
        'cmdFocusFlightTime2
        '
        Me.cmdFocusFlightTime2.BackColor = System.Drawing.Color.SlateGray
        Me.cmdFocusFlightTime2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdFocusFlightTime2.ForeColor = System.Drawing.Color.White
        Me.cmdFocusFlightTime2.Image = CType(resources.GetObject("cmdFocusFlightTime2.Image"), System.Drawing.Image)
        Me.cmdFocusFlightTime2.Location = New System.Drawing.Point(350, 86)
        Me.cmdFocusFlightTime2.Name = "cmdFocusFlightTime2"
        Me.cmdFocusFlightTime2.Size = New System.Drawing.Size(59, 50)
        Me.cmdFocusFlightTime2.TabIndex = 19
        Me.cmdFocusFlightTime2.Tag = "0"
        Me.cmdFocusFlightTime2.UseVisualStyleBackColor = False
        '
        'cmdFocusReturnDate2
        '
        Me.cmdFocusReturnDate2.BackColor = System.Drawing.Color.SlateGray
        Me.cmdFocusReturnDate2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdFocusReturnDate2.ForeColor = System.Drawing.Color.White
        Me.cmdFocusReturnDate2.Image = CType(resources.GetObject("cmdFocusReturnDate2.Image"), System.Drawing.Image)
        Me.cmdFocusReturnDate2.Location = New System.Drawing.Point(350, 27)
        Me.cmdFocusReturnDate2.Name = "cmdFocusReturnDate2"
        Me.cmdFocusReturnDate2.Size = New System.Drawing.Size(59, 50)
        Me.cmdFocusReturnDate2.TabIndex = 18
        Me.cmdFocusReturnDate2.Tag = "0"
        Me.cmdFocusReturnDate2.UseVisualStyleBackColor = False
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(45, 108)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(72, 13)
        Me.Label58.TabIndex = 17
        Me.Label58.Text = "Flight Time:"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(38, 46)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(79, 13)
        Me.Label59.TabIndex = 16
        Me.Label59.Text = "Return Date:"
        '
        'txtFlightTime2
        '
        Me.txtFlightTime2.BackColor = System.Drawing.Color.White
        Me.txtFlightTime2.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFlightTime2.Location = New System.Drawing.Point(139, 100)
        Me.txtFlightTime2.MaxLength = 5
        Me.txtFlightTime2.Name = "txtFlightTime2"
        Me.txtFlightTime2.Size = New System.Drawing.Size(192, 30)
        Me.txtFlightTime2.TabIndex = 15
        '
        'txtReturnDate2
        '
        Me.txtReturnDate2.BackColor = System.Drawing.Color.Wheat
        Me.txtReturnDate2.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReturnDate2.Location = New System.Drawing.Point(139, 38)
        Me.txtReturnDate2.MaxLength = 10
        Me.txtReturnDate2.Name = "txtReturnDate2"
        Me.txtReturnDate2.Size = New System.Drawing.Size(192, 30)
        Me.txtReturnDate2.TabIndex = 14
        '
        'panelPostcode
        '
        Me.panelPostcode.Controls.Add(Me.cmdSavePostcode)
        Me.panelPostcode.Controls.Add(Me.GroupBox25)
        Me.panelPostcode.Controls.Add(Me.Button27)
        Me.panelPostcode.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panelPostcode.Location = New System.Drawing.Point(12, 12)
        Me.panelPostcode.Name = "panelPostcode"
        Me.panelPostcode.Size = New System.Drawing.Size(992, 676)
        Me.panelPostcode.TabIndex = 17
        Me.panelPostcode.Visible = False
        '
        'cmdSavePostcode
        '
        Me.cmdSavePostcode.BackColor = System.Drawing.Color.Maroon
        Me.cmdSavePostcode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSavePostcode.ForeColor = System.Drawing.Color.White
        Me.cmdSavePostcode.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdSavePostcode.Location = New System.Drawing.Point(847, 410)
        Me.cmdSavePostcode.Name = "cmdSavePostcode"
        Me.cmdSavePostcode.Size = New System.Drawing.Size(114, 64)
        Me.cmdSavePostcode.TabIndex = 91
        Me.cmdSavePostcode.Tag = "0"
        Me.cmdSavePostcode.Text = "Process"
        Me.cmdSavePostcode.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.cmdSavePostcode.UseVisualStyleBackColor = False
        '
        'GroupBox25
        '
        Me.GroupBox25.Controls.Add(Me.Label7)
        Me.GroupBox25.Controls.Add(Me.cmdPCOther)
        Me.GroupBox25.Controls.Add(Me.cmdPCJapan)
        Me.GroupBox25.Controls.Add(Me.cmdPCMalaysia)
        Me.GroupBox25.Controls.Add(Me.cmdPCUnitedStates)
        Me.GroupBox25.Controls.Add(Me.cmdPCSingapore)
        Me.GroupBox25.Controls.Add(Me.cmdPCUnitedKingdom)
        Me.GroupBox25.Controls.Add(Me.cmdPostcodeJalnoniaConnect)
        Me.GroupBox25.Controls.Add(Me.cmdPostcodeSuburban)
        Me.GroupBox25.Controls.Add(Me.cmdPostCodeGoldCoast)
        Me.GroupBox25.Controls.Add(Me.cmdPostcodeCBD)
        Me.GroupBox25.Controls.Add(Me.Button75)
        Me.GroupBox25.Controls.Add(Me.cmdPost0)
        Me.GroupBox25.Controls.Add(Me.cmdPost5)
        Me.GroupBox25.Controls.Add(Me.cmdPost9)
        Me.GroupBox25.Controls.Add(Me.cmdPost1)
        Me.GroupBox25.Controls.Add(Me.cmdPost8)
        Me.GroupBox25.Controls.Add(Me.cmdPost2)
        Me.GroupBox25.Controls.Add(Me.cmdPost7)
        Me.GroupBox25.Controls.Add(Me.cmdPost3)
        Me.GroupBox25.Controls.Add(Me.cmdPost6)
        Me.GroupBox25.Controls.Add(Me.cmdPost4)
        Me.GroupBox25.Controls.Add(Me.Button88)
        Me.GroupBox25.Controls.Add(Me.Label66)
        Me.GroupBox25.Controls.Add(Me.txtPostcode)
        Me.GroupBox25.Controls.Add(Me.Label77)
        Me.GroupBox25.Controls.Add(Me.cmdPCHongKong)
        Me.GroupBox25.Controls.Add(Me.cmdPCNewZealand)
        Me.GroupBox25.ForeColor = System.Drawing.Color.White
        Me.GroupBox25.Location = New System.Drawing.Point(9, 12)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(978, 386)
        Me.GroupBox25.TabIndex = 70
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "Postcode Capture"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(724, 35)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 13)
        Me.Label7.TabIndex = 89
        Me.Label7.Text = "OR Select Country:"
        '
        'cmdPCOther
        '
        Me.cmdPCOther.BackColor = System.Drawing.Color.Navy
        Me.cmdPCOther.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPCOther.ForeColor = System.Drawing.Color.White
        Me.cmdPCOther.Location = New System.Drawing.Point(838, 282)
        Me.cmdPCOther.Name = "cmdPCOther"
        Me.cmdPCOther.Size = New System.Drawing.Size(114, 64)
        Me.cmdPCOther.TabIndex = 88
        Me.cmdPCOther.Tag = "0"
        Me.cmdPCOther.Text = "Other"
        Me.cmdPCOther.UseVisualStyleBackColor = False
        '
        'cmdPCJapan
        '
        Me.cmdPCJapan.BackColor = System.Drawing.Color.Navy
        Me.cmdPCJapan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPCJapan.ForeColor = System.Drawing.Color.White
        Me.cmdPCJapan.Location = New System.Drawing.Point(716, 282)
        Me.cmdPCJapan.Name = "cmdPCJapan"
        Me.cmdPCJapan.Size = New System.Drawing.Size(114, 64)
        Me.cmdPCJapan.TabIndex = 87
        Me.cmdPCJapan.Tag = "0"
        Me.cmdPCJapan.Text = "Japan"
        Me.cmdPCJapan.UseVisualStyleBackColor = False
        '
        'cmdPCMalaysia
        '
        Me.cmdPCMalaysia.BackColor = System.Drawing.Color.Navy
        Me.cmdPCMalaysia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPCMalaysia.ForeColor = System.Drawing.Color.White
        Me.cmdPCMalaysia.Location = New System.Drawing.Point(838, 209)
        Me.cmdPCMalaysia.Name = "cmdPCMalaysia"
        Me.cmdPCMalaysia.Size = New System.Drawing.Size(114, 64)
        Me.cmdPCMalaysia.TabIndex = 86
        Me.cmdPCMalaysia.Tag = "0"
        Me.cmdPCMalaysia.Text = "Malaysia"
        Me.cmdPCMalaysia.UseVisualStyleBackColor = False
        '
        'cmdPCUnitedStates
        '
        Me.cmdPCUnitedStates.BackColor = System.Drawing.Color.Navy
        Me.cmdPCUnitedStates.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPCUnitedStates.ForeColor = System.Drawing.Color.White
        Me.cmdPCUnitedStates.Location = New System.Drawing.Point(716, 209)
        Me.cmdPCUnitedStates.Name = "cmdPCUnitedStates"
        Me.cmdPCUnitedStates.Size = New System.Drawing.Size(114, 64)
        Me.cmdPCUnitedStates.TabIndex = 85
        Me.cmdPCUnitedStates.Tag = "0"
        Me.cmdPCUnitedStates.Text = "United States"
        Me.cmdPCUnitedStates.UseVisualStyleBackColor = False
        '
        'cmdPCSingapore
        '
        Me.cmdPCSingapore.BackColor = System.Drawing.Color.Navy
        Me.cmdPCSingapore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPCSingapore.ForeColor = System.Drawing.Color.White
        Me.cmdPCSingapore.Location = New System.Drawing.Point(838, 135)
        Me.cmdPCSingapore.Name = "cmdPCSingapore"
        Me.cmdPCSingapore.Size = New System.Drawing.Size(114, 64)
        Me.cmdPCSingapore.TabIndex = 84
        Me.cmdPCSingapore.Tag = "0"
        Me.cmdPCSingapore.Text = "Singapore"
        Me.cmdPCSingapore.UseVisualStyleBackColor = False
        '
        'cmdPCUnitedKingdom
        '
        Me.cmdPCUnitedKingdom.BackColor = System.Drawing.Color.Navy
        Me.cmdPCUnitedKingdom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPCUnitedKingdom.ForeColor = System.Drawing.Color.White
        Me.cmdPCUnitedKingdom.Location = New System.Drawing.Point(716, 135)
        Me.cmdPCUnitedKingdom.Name = "cmdPCUnitedKingdom"
        Me.cmdPCUnitedKingdom.Size = New System.Drawing.Size(114, 64)
        Me.cmdPCUnitedKingdom.TabIndex = 83
        Me.cmdPCUnitedKingdom.Tag = "0"
        Me.cmdPCUnitedKingdom.Text = "United Kingdom"
        Me.cmdPCUnitedKingdom.UseVisualStyleBackColor = False
        '
        'cmdPostcodeJalnoniaConnect
        '
        Me.cmdPostcodeJalnoniaConnect.BackColor = System.Drawing.Color.Purple
        Me.cmdPostcodeJalnoniaConnect.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPostcodeJalnoniaConnect.ForeColor = System.Drawing.Color.White
        Me.cmdPostcodeJalnoniaConnect.Location = New System.Drawing.Point(30, 282)
        Me.cmdPostcodeJalnoniaConnect.Name = "cmdPostcodeJalnoniaConnect"
        Me.cmdPostcodeJalnoniaConnect.Size = New System.Drawing.Size(114, 64)
        Me.cmdPostcodeJalnoniaConnect.TabIndex = 82
        Me.cmdPostcodeJalnoniaConnect.Tag = "0"
        Me.cmdPostcodeJalnoniaConnect.Text = "Jalnonia Connect"
        Me.cmdPostcodeJalnoniaConnect.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdPostcodeJalnoniaConnect.UseVisualStyleBackColor = False
        '
        'cmdPostcodeSuburban
        '
        Me.cmdPostcodeSuburban.BackColor = System.Drawing.Color.Purple
        Me.cmdPostcodeSuburban.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPostcodeSuburban.ForeColor = System.Drawing.Color.White
        Me.cmdPostcodeSuburban.Location = New System.Drawing.Point(30, 209)
        Me.cmdPostcodeSuburban.Name = "cmdPostcodeSuburban"
        Me.cmdPostcodeSuburban.Size = New System.Drawing.Size(114, 64)
        Me.cmdPostcodeSuburban.TabIndex = 81
        Me.cmdPostcodeSuburban.Tag = "0"
        Me.cmdPostcodeSuburban.Text = "Suburban"
        Me.cmdPostcodeSuburban.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdPostcodeSuburban.UseVisualStyleBackColor = False
        '
        'cmdPostCodeGoldCoast
        '
        Me.cmdPostCodeGoldCoast.BackColor = System.Drawing.Color.Purple
        Me.cmdPostCodeGoldCoast.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPostCodeGoldCoast.ForeColor = System.Drawing.Color.White
        Me.cmdPostCodeGoldCoast.Location = New System.Drawing.Point(30, 135)
        Me.cmdPostCodeGoldCoast.Name = "cmdPostCodeGoldCoast"
        Me.cmdPostCodeGoldCoast.Size = New System.Drawing.Size(114, 64)
        Me.cmdPostCodeGoldCoast.TabIndex = 80
        Me.cmdPostCodeGoldCoast.Tag = "0"
        Me.cmdPostCodeGoldCoast.Text = "Gold Coast"
        Me.cmdPostCodeGoldCoast.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdPostCodeGoldCoast.UseVisualStyleBackColor = False
        '
        'cmdPostcodeCBD
        '
        Me.cmdPostcodeCBD.BackColor = System.Drawing.Color.Purple
        Me.cmdPostcodeCBD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPostcodeCBD.ForeColor = System.Drawing.Color.White
        Me.cmdPostcodeCBD.Location = New System.Drawing.Point(30, 61)
        Me.cmdPostcodeCBD.Name = "cmdPostcodeCBD"
        Me.cmdPostcodeCBD.Size = New System.Drawing.Size(114, 64)
        Me.cmdPostcodeCBD.TabIndex = 79
        Me.cmdPostcodeCBD.Tag = "0"
        Me.cmdPostcodeCBD.Text = "CBD"
        Me.cmdPostcodeCBD.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdPostcodeCBD.UseVisualStyleBackColor = False
        '
        'Button75
        '
        Me.Button75.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Button75.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button75.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button75.ForeColor = System.Drawing.Color.White
        Me.Button75.Location = New System.Drawing.Point(518, 211)
        Me.Button75.Name = "Button75"
        Me.Button75.Size = New System.Drawing.Size(158, 62)
        Me.Button75.TabIndex = 78
        Me.Button75.Tag = "0"
        Me.Button75.Text = "Clear"
        Me.Button75.UseVisualStyleBackColor = False
        '
        'cmdPost0
        '
        Me.cmdPost0.BackColor = System.Drawing.Color.Blue
        Me.cmdPost0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPost0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPost0.ForeColor = System.Drawing.Color.White
        Me.cmdPost0.Location = New System.Drawing.Point(436, 211)
        Me.cmdPost0.Name = "cmdPost0"
        Me.cmdPost0.Size = New System.Drawing.Size(76, 62)
        Me.cmdPost0.TabIndex = 77
        Me.cmdPost0.Tag = "0"
        Me.cmdPost0.Text = "0"
        Me.cmdPost0.UseVisualStyleBackColor = False
        '
        'cmdPost5
        '
        Me.cmdPost5.BackColor = System.Drawing.Color.Blue
        Me.cmdPost5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPost5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPost5.ForeColor = System.Drawing.Color.White
        Me.cmdPost5.Location = New System.Drawing.Point(518, 143)
        Me.cmdPost5.Name = "cmdPost5"
        Me.cmdPost5.Size = New System.Drawing.Size(76, 62)
        Me.cmdPost5.TabIndex = 72
        Me.cmdPost5.Tag = "5"
        Me.cmdPost5.Text = "5"
        Me.cmdPost5.UseVisualStyleBackColor = False
        '
        'cmdPost9
        '
        Me.cmdPost9.BackColor = System.Drawing.Color.Blue
        Me.cmdPost9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPost9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPost9.ForeColor = System.Drawing.Color.White
        Me.cmdPost9.Location = New System.Drawing.Point(354, 211)
        Me.cmdPost9.Name = "cmdPost9"
        Me.cmdPost9.Size = New System.Drawing.Size(76, 62)
        Me.cmdPost9.TabIndex = 76
        Me.cmdPost9.Tag = "9"
        Me.cmdPost9.Text = "9"
        Me.cmdPost9.UseVisualStyleBackColor = False
        '
        'cmdPost1
        '
        Me.cmdPost1.BackColor = System.Drawing.Color.Blue
        Me.cmdPost1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPost1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPost1.ForeColor = System.Drawing.Color.White
        Me.cmdPost1.Location = New System.Drawing.Point(190, 143)
        Me.cmdPost1.Name = "cmdPost1"
        Me.cmdPost1.Size = New System.Drawing.Size(76, 62)
        Me.cmdPost1.TabIndex = 68
        Me.cmdPost1.Tag = "1"
        Me.cmdPost1.Text = "1"
        Me.cmdPost1.UseVisualStyleBackColor = False
        '
        'cmdPost8
        '
        Me.cmdPost8.BackColor = System.Drawing.Color.Blue
        Me.cmdPost8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPost8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPost8.ForeColor = System.Drawing.Color.White
        Me.cmdPost8.Location = New System.Drawing.Point(272, 211)
        Me.cmdPost8.Name = "cmdPost8"
        Me.cmdPost8.Size = New System.Drawing.Size(76, 62)
        Me.cmdPost8.TabIndex = 75
        Me.cmdPost8.Tag = "8"
        Me.cmdPost8.Text = "8"
        Me.cmdPost8.UseVisualStyleBackColor = False
        '
        'cmdPost2
        '
        Me.cmdPost2.BackColor = System.Drawing.Color.Blue
        Me.cmdPost2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPost2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPost2.ForeColor = System.Drawing.Color.White
        Me.cmdPost2.Location = New System.Drawing.Point(272, 143)
        Me.cmdPost2.Name = "cmdPost2"
        Me.cmdPost2.Size = New System.Drawing.Size(76, 62)
        Me.cmdPost2.TabIndex = 69
        Me.cmdPost2.Tag = "2"
        Me.cmdPost2.Text = "2"
        Me.cmdPost2.UseVisualStyleBackColor = False
        '
        'cmdPost7
        '
        Me.cmdPost7.BackColor = System.Drawing.Color.Blue
        Me.cmdPost7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPost7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPost7.ForeColor = System.Drawing.Color.White
        Me.cmdPost7.Location = New System.Drawing.Point(190, 211)
        Me.cmdPost7.Name = "cmdPost7"
        Me.cmdPost7.Size = New System.Drawing.Size(76, 62)
        Me.cmdPost7.TabIndex = 74
        Me.cmdPost7.Tag = "7"
        Me.cmdPost7.Text = "7"
        Me.cmdPost7.UseVisualStyleBackColor = False
        '
        'cmdPost3
        '
        Me.cmdPost3.BackColor = System.Drawing.Color.Blue
        Me.cmdPost3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPost3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPost3.ForeColor = System.Drawing.Color.White
        Me.cmdPost3.Location = New System.Drawing.Point(354, 143)
        Me.cmdPost3.Name = "cmdPost3"
        Me.cmdPost3.Size = New System.Drawing.Size(76, 62)
        Me.cmdPost3.TabIndex = 70
        Me.cmdPost3.Tag = "3"
        Me.cmdPost3.Text = "3"
        Me.cmdPost3.UseVisualStyleBackColor = False
        '
        'cmdPost6
        '
        Me.cmdPost6.BackColor = System.Drawing.Color.Blue
        Me.cmdPost6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPost6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPost6.ForeColor = System.Drawing.Color.White
        Me.cmdPost6.Location = New System.Drawing.Point(600, 143)
        Me.cmdPost6.Name = "cmdPost6"
        Me.cmdPost6.Size = New System.Drawing.Size(76, 62)
        Me.cmdPost6.TabIndex = 73
        Me.cmdPost6.Tag = "6"
        Me.cmdPost6.Text = "6"
        Me.cmdPost6.UseVisualStyleBackColor = False
        '
        'cmdPost4
        '
        Me.cmdPost4.BackColor = System.Drawing.Color.Blue
        Me.cmdPost4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPost4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPost4.ForeColor = System.Drawing.Color.White
        Me.cmdPost4.Location = New System.Drawing.Point(436, 143)
        Me.cmdPost4.Name = "cmdPost4"
        Me.cmdPost4.Size = New System.Drawing.Size(76, 62)
        Me.cmdPost4.TabIndex = 71
        Me.cmdPost4.Tag = "4"
        Me.cmdPost4.Text = "4"
        Me.cmdPost4.UseVisualStyleBackColor = False
        '
        'Button88
        '
        Me.Button88.BackColor = System.Drawing.Color.SlateGray
        Me.Button88.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button88.ForeColor = System.Drawing.Color.White
        Me.Button88.Image = CType(resources.GetObject("Button88.Image"), System.Drawing.Image)
        Me.Button88.Location = New System.Drawing.Point(548, 75)
        Me.Button88.Name = "Button88"
        Me.Button88.Size = New System.Drawing.Size(59, 50)
        Me.Button88.TabIndex = 18
        Me.Button88.Tag = "0"
        Me.Button88.UseVisualStyleBackColor = False
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(263, 94)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(62, 13)
        Me.Label66.TabIndex = 16
        Me.Label66.Text = "Postcode:"
        '
        'txtPostcode
        '
        Me.txtPostcode.BackColor = System.Drawing.Color.Wheat
        Me.txtPostcode.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPostcode.Location = New System.Drawing.Point(337, 86)
        Me.txtPostcode.MaxLength = 4
        Me.txtPostcode.Name = "txtPostcode"
        Me.txtPostcode.Size = New System.Drawing.Size(192, 30)
        Me.txtPostcode.TabIndex = 14
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(34, 35)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(92, 13)
        Me.Label77.TabIndex = 13
        Me.Label77.Text = "Select Product:"
        '
        'cmdPCHongKong
        '
        Me.cmdPCHongKong.BackColor = System.Drawing.Color.Navy
        Me.cmdPCHongKong.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPCHongKong.ForeColor = System.Drawing.Color.White
        Me.cmdPCHongKong.Location = New System.Drawing.Point(838, 61)
        Me.cmdPCHongKong.Name = "cmdPCHongKong"
        Me.cmdPCHongKong.Size = New System.Drawing.Size(114, 64)
        Me.cmdPCHongKong.TabIndex = 12
        Me.cmdPCHongKong.Tag = "0"
        Me.cmdPCHongKong.Text = "Hong Kong"
        Me.cmdPCHongKong.UseVisualStyleBackColor = False
        '
        'cmdPCNewZealand
        '
        Me.cmdPCNewZealand.BackColor = System.Drawing.Color.Navy
        Me.cmdPCNewZealand.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPCNewZealand.ForeColor = System.Drawing.Color.White
        Me.cmdPCNewZealand.Location = New System.Drawing.Point(716, 61)
        Me.cmdPCNewZealand.Name = "cmdPCNewZealand"
        Me.cmdPCNewZealand.Size = New System.Drawing.Size(114, 64)
        Me.cmdPCNewZealand.TabIndex = 11
        Me.cmdPCNewZealand.Tag = "0"
        Me.cmdPCNewZealand.Text = "New Zealand"
        Me.cmdPCNewZealand.UseVisualStyleBackColor = False
        '
        'Button27
        '
        Me.Button27.BackColor = System.Drawing.Color.Blue
        Me.Button27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button27.ForeColor = System.Drawing.Color.White
        Me.Button27.Location = New System.Drawing.Point(725, 410)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(114, 64)
        Me.Button27.TabIndex = 85
        Me.Button27.Tag = "0"
        Me.Button27.Text = "Display Bookings"
        Me.Button27.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button27.UseVisualStyleBackColor = False
        '
        'panelScan
        '
        Me.panelScan.Controls.Add(Me.GroupScanResults)
        Me.panelScan.Controls.Add(Me.Button32)
        Me.panelScan.Controls.Add(Me.GroupBox23)
        Me.panelScan.Controls.Add(Me.Button66)
        Me.panelScan.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panelScan.Location = New System.Drawing.Point(12, 12)
        Me.panelScan.Name = "panelScan"
        Me.panelScan.Size = New System.Drawing.Size(992, 676)
        Me.panelScan.TabIndex = 18
        Me.panelScan.Visible = False
        '
        'GroupScanResults
        '
        Me.GroupScanResults.Controls.Add(Me.labScanTrip2Scan2)
        Me.GroupScanResults.Controls.Add(Me.labScanTrip2Scan1)
        Me.GroupScanResults.Controls.Add(Me.labScanTrip1Scan2)
        Me.GroupScanResults.Controls.Add(Me.labScanTrip1Scan1)
        Me.GroupScanResults.Controls.Add(Me.labScanTrip2Travel2)
        Me.GroupScanResults.Controls.Add(Me.labScanTrip2Date2)
        Me.GroupScanResults.Controls.Add(Me.labScanTrip1Travel2)
        Me.GroupScanResults.Controls.Add(Me.labScanTrip1Date2)
        Me.GroupScanResults.Controls.Add(Me.labScanTrip2Travel1)
        Me.GroupScanResults.Controls.Add(Me.labScanTrip2Date1)
        Me.GroupScanResults.Controls.Add(Me.labScanChildren1)
        Me.GroupScanResults.Controls.Add(Me.labScanAdults1)
        Me.GroupScanResults.Controls.Add(Me.labScanPartyName1)
        Me.GroupScanResults.Controls.Add(Me.labScanBookingNumber1)
        Me.GroupScanResults.Controls.Add(Me.labScanTrip1Travel1)
        Me.GroupScanResults.Controls.Add(Me.labScanChildren2)
        Me.GroupScanResults.Controls.Add(Me.labScanAdults2)
        Me.GroupScanResults.Controls.Add(Me.labScanPartyName2)
        Me.GroupScanResults.Controls.Add(Me.labScanTrip1Date1)
        Me.GroupScanResults.Controls.Add(Me.labScanBookingNumber2)
        Me.GroupScanResults.Controls.Add(Me.cmdScanNoTicket)
        Me.GroupScanResults.Controls.Add(Me.cmdScanTrip2)
        Me.GroupScanResults.Controls.Add(Me.cmdScanTrip1)
        Me.GroupScanResults.ForeColor = System.Drawing.Color.White
        Me.GroupScanResults.Location = New System.Drawing.Point(546, 12)
        Me.GroupScanResults.Name = "GroupScanResults"
        Me.GroupScanResults.Size = New System.Drawing.Size(436, 368)
        Me.GroupScanResults.TabIndex = 92
        Me.GroupScanResults.TabStop = False
        Me.GroupScanResults.Text = "Scan Results"
        '
        'labScanTrip2Scan2
        '
        Me.labScanTrip2Scan2.AutoSize = True
        Me.labScanTrip2Scan2.Location = New System.Drawing.Point(216, 248)
        Me.labScanTrip2Scan2.Name = "labScanTrip2Scan2"
        Me.labScanTrip2Scan2.Size = New System.Drawing.Size(102, 13)
        Me.labScanTrip2Scan2.TabIndex = 119
        Me.labScanTrip2Scan2.Text = "Booking Number:"
        '
        'labScanTrip2Scan1
        '
        Me.labScanTrip2Scan1.AutoSize = True
        Me.labScanTrip2Scan1.ForeColor = System.Drawing.Color.DarkGray
        Me.labScanTrip2Scan1.Location = New System.Drawing.Point(155, 248)
        Me.labScanTrip2Scan1.Name = "labScanTrip2Scan1"
        Me.labScanTrip2Scan1.Size = New System.Drawing.Size(58, 13)
        Me.labScanTrip2Scan1.TabIndex = 118
        Me.labScanTrip2Scan1.Text = "Scanned:"
        '
        'labScanTrip1Scan2
        '
        Me.labScanTrip1Scan2.AutoSize = True
        Me.labScanTrip1Scan2.Location = New System.Drawing.Point(216, 167)
        Me.labScanTrip1Scan2.Name = "labScanTrip1Scan2"
        Me.labScanTrip1Scan2.Size = New System.Drawing.Size(102, 13)
        Me.labScanTrip1Scan2.TabIndex = 117
        Me.labScanTrip1Scan2.Text = "Booking Number:"
        '
        'labScanTrip1Scan1
        '
        Me.labScanTrip1Scan1.AutoSize = True
        Me.labScanTrip1Scan1.ForeColor = System.Drawing.Color.DarkGray
        Me.labScanTrip1Scan1.Location = New System.Drawing.Point(155, 167)
        Me.labScanTrip1Scan1.Name = "labScanTrip1Scan1"
        Me.labScanTrip1Scan1.Size = New System.Drawing.Size(58, 13)
        Me.labScanTrip1Scan1.TabIndex = 116
        Me.labScanTrip1Scan1.Text = "Scanned:"
        '
        'labScanTrip2Travel2
        '
        Me.labScanTrip2Travel2.AutoSize = True
        Me.labScanTrip2Travel2.Location = New System.Drawing.Point(216, 228)
        Me.labScanTrip2Travel2.Name = "labScanTrip2Travel2"
        Me.labScanTrip2Travel2.Size = New System.Drawing.Size(102, 13)
        Me.labScanTrip2Travel2.TabIndex = 115
        Me.labScanTrip2Travel2.Text = "Booking Number:"
        '
        'labScanTrip2Date2
        '
        Me.labScanTrip2Date2.AutoSize = True
        Me.labScanTrip2Date2.Location = New System.Drawing.Point(216, 208)
        Me.labScanTrip2Date2.Name = "labScanTrip2Date2"
        Me.labScanTrip2Date2.Size = New System.Drawing.Size(102, 13)
        Me.labScanTrip2Date2.TabIndex = 114
        Me.labScanTrip2Date2.Text = "Booking Number:"
        '
        'labScanTrip1Travel2
        '
        Me.labScanTrip1Travel2.AutoSize = True
        Me.labScanTrip1Travel2.Location = New System.Drawing.Point(216, 147)
        Me.labScanTrip1Travel2.Name = "labScanTrip1Travel2"
        Me.labScanTrip1Travel2.Size = New System.Drawing.Size(102, 13)
        Me.labScanTrip1Travel2.TabIndex = 113
        Me.labScanTrip1Travel2.Text = "Booking Number:"
        '
        'labScanTrip1Date2
        '
        Me.labScanTrip1Date2.AutoSize = True
        Me.labScanTrip1Date2.Location = New System.Drawing.Point(216, 127)
        Me.labScanTrip1Date2.Name = "labScanTrip1Date2"
        Me.labScanTrip1Date2.Size = New System.Drawing.Size(102, 13)
        Me.labScanTrip1Date2.TabIndex = 112
        Me.labScanTrip1Date2.Text = "Booking Number:"
        '
        'labScanTrip2Travel1
        '
        Me.labScanTrip2Travel1.AutoSize = True
        Me.labScanTrip2Travel1.ForeColor = System.Drawing.Color.DarkGray
        Me.labScanTrip2Travel1.Location = New System.Drawing.Point(155, 228)
        Me.labScanTrip2Travel1.Name = "labScanTrip2Travel1"
        Me.labScanTrip2Travel1.Size = New System.Drawing.Size(46, 13)
        Me.labScanTrip2Travel1.TabIndex = 111
        Me.labScanTrip2Travel1.Text = "Travel:"
        '
        'labScanTrip2Date1
        '
        Me.labScanTrip2Date1.AutoSize = True
        Me.labScanTrip2Date1.ForeColor = System.Drawing.Color.DarkGray
        Me.labScanTrip2Date1.Location = New System.Drawing.Point(155, 208)
        Me.labScanTrip2Date1.Name = "labScanTrip2Date1"
        Me.labScanTrip2Date1.Size = New System.Drawing.Size(37, 13)
        Me.labScanTrip2Date1.TabIndex = 110
        Me.labScanTrip2Date1.Text = "Date:"
        '
        'labScanChildren1
        '
        Me.labScanChildren1.AutoSize = True
        Me.labScanChildren1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labScanChildren1.ForeColor = System.Drawing.Color.DarkGray
        Me.labScanChildren1.Location = New System.Drawing.Point(37, 87)
        Me.labScanChildren1.Name = "labScanChildren1"
        Me.labScanChildren1.Size = New System.Drawing.Size(56, 13)
        Me.labScanChildren1.TabIndex = 109
        Me.labScanChildren1.Text = "Children:"
        '
        'labScanAdults1
        '
        Me.labScanAdults1.AutoSize = True
        Me.labScanAdults1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labScanAdults1.ForeColor = System.Drawing.Color.DarkGray
        Me.labScanAdults1.Location = New System.Drawing.Point(37, 67)
        Me.labScanAdults1.Name = "labScanAdults1"
        Me.labScanAdults1.Size = New System.Drawing.Size(46, 13)
        Me.labScanAdults1.TabIndex = 108
        Me.labScanAdults1.Text = "Adults:"
        '
        'labScanPartyName1
        '
        Me.labScanPartyName1.AutoSize = True
        Me.labScanPartyName1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labScanPartyName1.ForeColor = System.Drawing.Color.DarkGray
        Me.labScanPartyName1.Location = New System.Drawing.Point(38, 47)
        Me.labScanPartyName1.Name = "labScanPartyName1"
        Me.labScanPartyName1.Size = New System.Drawing.Size(76, 13)
        Me.labScanPartyName1.TabIndex = 107
        Me.labScanPartyName1.Text = "Party Name:"
        '
        'labScanBookingNumber1
        '
        Me.labScanBookingNumber1.AutoSize = True
        Me.labScanBookingNumber1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labScanBookingNumber1.ForeColor = System.Drawing.Color.DarkGray
        Me.labScanBookingNumber1.Location = New System.Drawing.Point(37, 27)
        Me.labScanBookingNumber1.Name = "labScanBookingNumber1"
        Me.labScanBookingNumber1.Size = New System.Drawing.Size(102, 13)
        Me.labScanBookingNumber1.TabIndex = 106
        Me.labScanBookingNumber1.Text = "Booking Number:"
        '
        'labScanTrip1Travel1
        '
        Me.labScanTrip1Travel1.AutoSize = True
        Me.labScanTrip1Travel1.ForeColor = System.Drawing.Color.DarkGray
        Me.labScanTrip1Travel1.Location = New System.Drawing.Point(155, 147)
        Me.labScanTrip1Travel1.Name = "labScanTrip1Travel1"
        Me.labScanTrip1Travel1.Size = New System.Drawing.Size(46, 13)
        Me.labScanTrip1Travel1.TabIndex = 94
        Me.labScanTrip1Travel1.Text = "Travel:"
        '
        'labScanChildren2
        '
        Me.labScanChildren2.AutoSize = True
        Me.labScanChildren2.Location = New System.Drawing.Point(155, 87)
        Me.labScanChildren2.Name = "labScanChildren2"
        Me.labScanChildren2.Size = New System.Drawing.Size(56, 13)
        Me.labScanChildren2.TabIndex = 93
        Me.labScanChildren2.Text = "Children:"
        '
        'labScanAdults2
        '
        Me.labScanAdults2.AutoSize = True
        Me.labScanAdults2.Location = New System.Drawing.Point(155, 67)
        Me.labScanAdults2.Name = "labScanAdults2"
        Me.labScanAdults2.Size = New System.Drawing.Size(46, 13)
        Me.labScanAdults2.TabIndex = 92
        Me.labScanAdults2.Text = "Adults:"
        '
        'labScanPartyName2
        '
        Me.labScanPartyName2.AutoSize = True
        Me.labScanPartyName2.Location = New System.Drawing.Point(155, 47)
        Me.labScanPartyName2.Name = "labScanPartyName2"
        Me.labScanPartyName2.Size = New System.Drawing.Size(76, 13)
        Me.labScanPartyName2.TabIndex = 91
        Me.labScanPartyName2.Text = "Party Name:"
        '
        'labScanTrip1Date1
        '
        Me.labScanTrip1Date1.AutoSize = True
        Me.labScanTrip1Date1.ForeColor = System.Drawing.Color.DarkGray
        Me.labScanTrip1Date1.Location = New System.Drawing.Point(155, 127)
        Me.labScanTrip1Date1.Name = "labScanTrip1Date1"
        Me.labScanTrip1Date1.Size = New System.Drawing.Size(37, 13)
        Me.labScanTrip1Date1.TabIndex = 90
        Me.labScanTrip1Date1.Text = "Date:"
        '
        'labScanBookingNumber2
        '
        Me.labScanBookingNumber2.AutoSize = True
        Me.labScanBookingNumber2.Location = New System.Drawing.Point(155, 27)
        Me.labScanBookingNumber2.Name = "labScanBookingNumber2"
        Me.labScanBookingNumber2.Size = New System.Drawing.Size(102, 13)
        Me.labScanBookingNumber2.TabIndex = 89
        Me.labScanBookingNumber2.Text = "Booking Number:"
        '
        'cmdScanNoTicket
        '
        Me.cmdScanNoTicket.BackColor = System.Drawing.Color.Maroon
        Me.cmdScanNoTicket.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdScanNoTicket.ForeColor = System.Drawing.Color.White
        Me.cmdScanNoTicket.Location = New System.Drawing.Point(15, 283)
        Me.cmdScanNoTicket.Name = "cmdScanNoTicket"
        Me.cmdScanNoTicket.Size = New System.Drawing.Size(114, 64)
        Me.cmdScanNoTicket.TabIndex = 88
        Me.cmdScanNoTicket.Tag = "0"
        Me.cmdScanNoTicket.Text = "Do Not Print Ticket"
        Me.cmdScanNoTicket.UseVisualStyleBackColor = False
        '
        'cmdScanTrip2
        '
        Me.cmdScanTrip2.BackColor = System.Drawing.Color.Green
        Me.cmdScanTrip2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdScanTrip2.ForeColor = System.Drawing.Color.White
        Me.cmdScanTrip2.Location = New System.Drawing.Point(15, 203)
        Me.cmdScanTrip2.Name = "cmdScanTrip2"
        Me.cmdScanTrip2.Size = New System.Drawing.Size(114, 64)
        Me.cmdScanTrip2.TabIndex = 87
        Me.cmdScanTrip2.Tag = "0"
        Me.cmdScanTrip2.Text = "Scan and Print Ticket"
        Me.cmdScanTrip2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdScanTrip2.UseVisualStyleBackColor = False
        '
        'cmdScanTrip1
        '
        Me.cmdScanTrip1.BackColor = System.Drawing.Color.Green
        Me.cmdScanTrip1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdScanTrip1.ForeColor = System.Drawing.Color.White
        Me.cmdScanTrip1.Location = New System.Drawing.Point(17, 122)
        Me.cmdScanTrip1.Name = "cmdScanTrip1"
        Me.cmdScanTrip1.Size = New System.Drawing.Size(114, 64)
        Me.cmdScanTrip1.TabIndex = 86
        Me.cmdScanTrip1.Tag = "0"
        Me.cmdScanTrip1.Text = "Scan and Print Ticket"
        Me.cmdScanTrip1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdScanTrip1.UseVisualStyleBackColor = False
        '
        'Button32
        '
        Me.Button32.BackColor = System.Drawing.Color.Maroon
        Me.Button32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button32.ForeColor = System.Drawing.Color.White
        Me.Button32.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button32.Location = New System.Drawing.Point(421, 263)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(114, 64)
        Me.Button32.TabIndex = 91
        Me.Button32.Tag = "0"
        Me.Button32.Text = "Process"
        Me.Button32.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button32.UseVisualStyleBackColor = False
        '
        'GroupBox23
        '
        Me.GroupBox23.Controls.Add(Me.Button52)
        Me.GroupBox23.Controls.Add(Me.cmdScan0)
        Me.GroupBox23.Controls.Add(Me.cmdScan5)
        Me.GroupBox23.Controls.Add(Me.cmdScan9)
        Me.GroupBox23.Controls.Add(Me.cmdScan1)
        Me.GroupBox23.Controls.Add(Me.cmdScan8)
        Me.GroupBox23.Controls.Add(Me.cmdScan2)
        Me.GroupBox23.Controls.Add(Me.cmdScan7)
        Me.GroupBox23.Controls.Add(Me.cmdScan3)
        Me.GroupBox23.Controls.Add(Me.cmdScan6)
        Me.GroupBox23.Controls.Add(Me.cmdScan4)
        Me.GroupBox23.Controls.Add(Me.Button63)
        Me.GroupBox23.Controls.Add(Me.Label60)
        Me.GroupBox23.Controls.Add(Me.txtScan)
        Me.GroupBox23.ForeColor = System.Drawing.Color.White
        Me.GroupBox23.Location = New System.Drawing.Point(9, 12)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(525, 242)
        Me.GroupBox23.TabIndex = 70
    End Sub

End Class
