Partial Class frmTouchScreen
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTouchScreen))
        Me.ButtonPN1.BackColor = System.Drawing.Color.MediumBlue
        Me.ButtonPN1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPN1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPN1.ForeColor = System.Drawing.Color.White
        Me.ButtonPN1.Location = New System.Drawing.Point(24, 224)
        Me.ButtonPN1.Name = "ButtonPN1"
        Me.ButtonPN1.Size = New System.Drawing.Size(76, 62)
        Me.ButtonPN1.TabIndex = 49
        Me.ButtonPN1.Tag = "1"
        Me.ButtonPN1.Text = "1"
        Me.ButtonPN1.UseVisualStyleBackColor = False
        '
        'ButtonU
        '
        Me.ButtonU.BackColor = System.Drawing.Color.Navy
        Me.ButtonU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonU.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonU.ForeColor = System.Drawing.Color.White
        Me.ButtonU.Location = New System.Drawing.Point(24, 156)
        Me.ButtonU.Name = "ButtonU"
        Me.ButtonU.Size = New System.Drawing.Size(76, 62)
        Me.ButtonU.TabIndex = 41
        Me.ButtonU.Tag = "u"
        Me.ButtonU.Text = "U"
        Me.ButtonU.UseVisualStyleBackColor = False
        '
        'ButtonK
        '
        Me.ButtonK.BackColor = System.Drawing.Color.Navy
        Me.ButtonK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonK.ForeColor = System.Drawing.Color.White
        Me.ButtonK.Location = New System.Drawing.Point(24, 88)
        Me.ButtonK.Name = "ButtonK"
        Me.ButtonK.Size = New System.Drawing.Size(76, 62)
        Me.ButtonK.TabIndex = 31
        Me.ButtonK.Tag = "k"
        Me.ButtonK.Text = "K"
        Me.ButtonK.UseVisualStyleBackColor = False
        '
        'ButtonE
        '
        Me.ButtonE.BackColor = System.Drawing.Color.Navy
        Me.ButtonE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonE.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonE.ForeColor = System.Drawing.Color.White
        Me.ButtonE.Location = New System.Drawing.Point(352, 20)
        Me.ButtonE.Name = "ButtonE"
        Me.ButtonE.Size = New System.Drawing.Size(76, 62)
        Me.ButtonE.TabIndex = 25
        Me.ButtonE.Tag = "e"
        Me.ButtonE.Text = "E"
        Me.ButtonE.UseVisualStyleBackColor = False
        '
        'ButtonD
        '
        Me.ButtonD.BackColor = System.Drawing.Color.Navy
        Me.ButtonD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonD.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonD.ForeColor = System.Drawing.Color.White
        Me.ButtonD.Location = New System.Drawing.Point(270, 20)
        Me.ButtonD.Name = "ButtonD"
        Me.ButtonD.Size = New System.Drawing.Size(76, 62)
        Me.ButtonD.TabIndex = 24
        Me.ButtonD.Tag = "d"
        Me.ButtonD.Text = "D"
        Me.ButtonD.UseVisualStyleBackColor = False
        '
        'ButtonC
        '
        Me.ButtonC.BackColor = System.Drawing.Color.Navy
        Me.ButtonC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonC.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonC.ForeColor = System.Drawing.Color.White
        Me.ButtonC.Location = New System.Drawing.Point(188, 20)
        Me.ButtonC.Name = "ButtonC"
        Me.ButtonC.Size = New System.Drawing.Size(76, 62)
        Me.ButtonC.TabIndex = 23
        Me.ButtonC.Tag = "c"
        Me.ButtonC.Text = "C"
        Me.ButtonC.UseVisualStyleBackColor = False
        '
        'ButtonB
        '
        Me.ButtonB.BackColor = System.Drawing.Color.Navy
        Me.ButtonB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonB.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonB.ForeColor = System.Drawing.Color.White
        Me.ButtonB.Location = New System.Drawing.Point(106, 20)
        Me.ButtonB.Name = "ButtonB"
        Me.ButtonB.Size = New System.Drawing.Size(76, 62)
        Me.ButtonB.TabIndex = 22
        Me.ButtonB.Tag = "b"
        Me.ButtonB.Text = "B"
        Me.ButtonB.UseVisualStyleBackColor = False
        '
        'ButtonA
        '
        Me.ButtonA.BackColor = System.Drawing.Color.Navy
        Me.ButtonA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonA.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonA.ForeColor = System.Drawing.Color.White
        Me.ButtonA.Location = New System.Drawing.Point(24, 20)
        Me.ButtonA.Name = "ButtonA"
        Me.ButtonA.Size = New System.Drawing.Size(76, 62)
        Me.ButtonA.TabIndex = 21
        Me.ButtonA.Tag = "a"
        Me.ButtonA.Text = "A"
        Me.ButtonA.UseVisualStyleBackColor = False
        '
        'groupSalutations
        '
        Me.groupSalutations.Controls.Add(Me.Button7)
        Me.groupSalutations.Controls.Add(Me.Button6)
        Me.groupSalutations.Controls.Add(Me.Button5)
        Me.groupSalutations.Controls.Add(Me.Button4)
        Me.groupSalutations.Controls.Add(Me.Button3)
        Me.groupSalutations.Controls.Add(Me.Button2)
        Me.groupSalutations.Controls.Add(Me.Button1)
        Me.groupSalutations.ForeColor = System.Drawing.Color.White
        Me.groupSalutations.Location = New System.Drawing.Point(3, 142)
        Me.groupSalutations.Name = "groupSalutations"
        Me.groupSalutations.Size = New System.Drawing.Size(111, 531)
        Me.groupSalutations.TabIndex = 1
        Me.groupSalutations.TabStop = False
        Me.groupSalutations.Text = "Salutations"
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Maroon
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.ForeColor = System.Drawing.Color.White
        Me.Button7.Location = New System.Drawing.Point(7, 449)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(98, 62)
        Me.Button7.TabIndex = 16
        Me.Button7.Tag = "0"
        Me.Button7.Text = "Party"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Maroon
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.ForeColor = System.Drawing.Color.White
        Me.Button6.Location = New System.Drawing.Point(6, 381)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(98, 62)
        Me.Button6.TabIndex = 15
        Me.Button6.Tag = "0"
        Me.Button6.Text = "Family"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Purple
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.ForeColor = System.Drawing.Color.White
        Me.Button5.Location = New System.Drawing.Point(6, 292)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(98, 62)
        Me.Button5.TabIndex = 14
        Me.Button5.Tag = "0"
        Me.Button5.Text = "Doctor"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Purple
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.ForeColor = System.Drawing.Color.White
        Me.Button4.Location = New System.Drawing.Point(6, 224)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(98, 62)
        Me.Button4.TabIndex = 13
        Me.Button4.Tag = "0"
        Me.Button4.Text = "Miss"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Purple
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.ForeColor = System.Drawing.Color.White
        Me.Button3.Location = New System.Drawing.Point(6, 156)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(98, 62)
        Me.Button3.TabIndex = 12
        Me.Button3.Tag = "0"
        Me.Button3.Text = "Mrs"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Purple
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.ForeColor = System.Drawing.Color.White
        Me.Button2.Location = New System.Drawing.Point(6, 88)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(98, 62)
        Me.Button2.TabIndex = 11
        Me.Button2.Tag = "0"
        Me.Button2.Text = "Mr"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Purple
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.White
        Me.Button1.Location = New System.Drawing.Point(6, 20)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(98, 62)
        Me.Button1.TabIndex = 10
        Me.Button1.Tag = "0"
        Me.Button1.Text = "Mr && Mrs"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.cmdPartyNameDown)
        Me.GroupBox3.Controls.Add(Me.cmdPartyNameUp)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.cmdTerminal1I)
        Me.GroupBox3.Controls.Add(Me.cmdTerminal1D)
        Me.GroupBox3.Controls.Add(Me.labVoucherType)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.txtVoucher)
        Me.GroupBox3.Controls.Add(Me.txtMobile)
        Me.GroupBox3.Controls.Add(Me.txtMeetAndGreet)
        Me.GroupBox3.ForeColor = System.Drawing.Color.White
        Me.GroupBox3.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(986, 133)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Travellers"
        '
        'cmdPartyNameDown
        '
        Me.cmdPartyNameDown.BackColor = System.Drawing.Color.SlateGray
        Me.cmdPartyNameDown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPartyNameDown.ForeColor = System.Drawing.Color.White
        Me.cmdPartyNameDown.Image = CType(resources.GetObject("cmdPartyNameDown.Image"), System.Drawing.Image)
        Me.cmdPartyNameDown.Location = New System.Drawing.Point(587, 72)
        Me.cmdPartyNameDown.Name = "cmdPartyNameDown"
        Me.cmdPartyNameDown.Size = New System.Drawing.Size(59, 50)
        Me.cmdPartyNameDown.TabIndex = 12
        Me.cmdPartyNameDown.Tag = "0"
        Me.cmdPartyNameDown.UseVisualStyleBackColor = False
        '
        'cmdPartyNameUp
        '
        Me.cmdPartyNameUp.BackColor = System.Drawing.Color.SlateGray
        Me.cmdPartyNameUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPartyNameUp.ForeColor = System.Drawing.Color.White
        Me.cmdPartyNameUp.Image = CType(resources.GetObject("cmdPartyNameUp.Image"), System.Drawing.Image)
        Me.cmdPartyNameUp.Location = New System.Drawing.Point(587, 20)
        Me.cmdPartyNameUp.Name = "cmdPartyNameUp"
        Me.cmdPartyNameUp.Size = New System.Drawing.Size(59, 50)
        Me.cmdPartyNameUp.TabIndex = 11
        Me.cmdPartyNameUp.Tag = "0"
        Me.cmdPartyNameUp.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(733, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(68, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Arrived At:"
        '
        'cmdTerminal1I
        '
        Me.cmdTerminal1I.BackColor = System.Drawing.Color.Navy
        Me.cmdTerminal1I.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTerminal1I.ForeColor = System.Drawing.Color.White
        Me.cmdTerminal1I.Location = New System.Drawing.Point(856, 36)
        Me.cmdTerminal1I.Name = "cmdTerminal1I"
        Me.cmdTerminal1I.Size = New System.Drawing.Size(114, 64)
        Me.cmdTerminal1I.TabIndex = 9
        Me.cmdTerminal1I.Tag = "0"
        Me.cmdTerminal1I.Text = "International Terminal"
        Me.cmdTerminal1I.UseVisualStyleBackColor = False
        '
        'cmdTerminal1D
        '
        Me.cmdTerminal1D.BackColor = System.Drawing.Color.DodgerBlue
        Me.cmdTerminal1D.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTerminal1D.ForeColor = System.Drawing.Color.White
        Me.cmdTerminal1D.Location = New System.Drawing.Point(736, 36)
        Me.cmdTerminal1D.Name = "cmdTerminal1D"
        Me.cmdTerminal1D.Size = New System.Drawing.Size(114, 64)
        Me.cmdTerminal1D.TabIndex = 8
        Me.cmdTerminal1D.Tag = "0"
        Me.cmdTerminal1D.Text = "Domestic Terminal"
        Me.cmdTerminal1D.UseVisualStyleBackColor = False
        '
        'labVoucherType
        '
        Me.labVoucherType.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.labVoucherType.Location = New System.Drawing.Point(64, 103)
        Me.labVoucherType.Name = "labVoucherType"
        Me.labVoucherType.Size = New System.Drawing.Size(136, 13)
        Me.labVoucherType.TabIndex = 5
        Me.labVoucherType.Text = "Unannounced Voucher:"
        Me.labVoucherType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(115, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 13)
        Me.Label2.TabIndex = 4
        Me.Label2.Text = "Mobile Phone:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(67, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Meet and Greet Name:"
        '
        'txtVoucher
        '
        Me.txtVoucher.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVoucher.Location = New System.Drawing.Point(206, 92)
        Me.txtVoucher.Name = "txtVoucher"
        Me.txtVoucher.Size = New System.Drawing.Size(375, 30)
        Me.txtVoucher.TabIndex = 2
        '
        'txtMobile
        '
        Me.txtMobile.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMobile.Location = New System.Drawing.Point(206, 56)
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(375, 30)
        Me.txtMobile.TabIndex = 1
        '
        'txtMeetAndGreet
        '
        Me.txtMeetAndGreet.BackColor = System.Drawing.Color.Wheat
        Me.txtMeetAndGreet.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMeetAndGreet.Location = New System.Drawing.Point(206, 20)
        Me.txtMeetAndGreet.Name = "txtMeetAndGreet"
        Me.txtMeetAndGreet.Size = New System.Drawing.Size(375, 30)
        Me.txtMeetAndGreet.TabIndex = 0
        '
        'panelPax
        '
        Me.panelPax.Controls.Add(Me.cmdConvertSingle1)
        Me.panelPax.Controls.Add(Me.cmdConvertReturn1)
        Me.panelPax.Controls.Add(Me.GroupSpecials)
        Me.panelPax.Controls.Add(Me.Button10)
        Me.panelPax.Controls.Add(Me.Button8)
        Me.panelPax.Controls.Add(Me.Button9)
        Me.panelPax.Controls.Add(Me.GroupBox4)
        Me.panelPax.Controls.Add(Me.GroupReturn)
        Me.panelPax.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panelPax.Location = New System.Drawing.Point(12, 12)
        Me.panelPax.Name = "panelPax"
        Me.panelPax.Size = New System.Drawing.Size(992, 676)
        Me.panelPax.TabIndex = 2
        Me.panelPax.Visible = False
        '
        'cmdConvertSingle1
        '
        Me.cmdConvertSingle1.BackColor = System.Drawing.Color.Green
        Me.cmdConvertSingle1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdConvertSingle1.ForeColor = System.Drawing.Color.White
        Me.cmdConvertSingle1.Location = New System.Drawing.Point(333, 609)
        Me.cmdConvertSingle1.Name = "cmdConvertSingle1"
        Me.cmdConvertSingle1.Size = New System.Drawing.Size(114, 64)
        Me.cmdConvertSingle1.TabIndex = 76
        Me.cmdConvertSingle1.Tag = "0"
        Me.cmdConvertSingle1.Text = "Convert to Single JalnoniaConnect"
        Me.cmdConvertSingle1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdConvertSingle1.UseVisualStyleBackColor = False
        '
        'cmdConvertReturn1
        '
        Me.cmdConvertReturn1.BackColor = System.Drawing.Color.Green
        Me.cmdConvertReturn1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdConvertReturn1.ForeColor = System.Drawing.Color.White
        Me.cmdConvertReturn1.Location = New System.Drawing.Point(573, 609)
        Me.cmdConvertReturn1.Name = "cmdConvertReturn1"
        Me.cmdConvertReturn1.Size = New System.Drawing.Size(114, 64)
        Me.cmdConvertReturn1.TabIndex = 75
        Me.cmdConvertReturn1.Tag = "0"
        Me.cmdConvertReturn1.Text = "Convert to  Return JalnoniaConnect"
        Me.cmdConvertReturn1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdConvertReturn1.UseVisualStyleBackColor = False
        '
        'GroupSpecials
        '
        Me.GroupSpecials.Controls.Add(Me.labSpecial6)
        Me.GroupSpecials.Controls.Add(Me.labSpecial5)
        Me.GroupSpecials.Controls.Add(Me.labSpecial4)
        Me.GroupSpecials.Controls.Add(Me.labSpecial3)
        Me.GroupSpecials.Controls.Add(Me.labSpecial2)
        Me.GroupSpecials.Controls.Add(Me.labSpecial1)
        Me.GroupSpecials.Controls.Add(Me.cmdSpecial6)
        Me.GroupSpecials.Controls.Add(Me.cmdSpecial5)
        Me.GroupSpecials.Controls.Add(Me.cmdSpecial4)
        Me.GroupSpecials.Controls.Add(Me.cmdSpecial3)
        Me.GroupSpecials.Controls.Add(Me.cmdSpecial2)
        Me.GroupSpecials.Controls.Add(Me.cmdSpecial1)
        Me.GroupSpecials.ForeColor = System.Drawing.Color.White
        Me.GroupSpecials.Location = New System.Drawing.Point(677, 250)
        Me.GroupSpecials.Name = "GroupSpecials"
        Me.GroupSpecials.Size = New System.Drawing.Size(312, 326)
        Me.GroupSpecials.TabIndex = 74
        Me.GroupSpecials.TabStop = False
        Me.GroupSpecials.Text = "Specials"
        '
        'labSpecial6
        '
        Me.labSpecial6.AutoSize = True
        Me.labSpecial6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSpecial6.Location = New System.Drawing.Point(162, 283)
        Me.labSpecial6.Name = "labSpecial6"
        Me.labSpecial6.Size = New System.Drawing.Size(64, 13)
        Me.labSpecial6.TabIndex = 85
        Me.labSpecial6.Text = "Date Range"
        '
        'labSpecial5
        '
        Me.labSpecial5.AutoSize = True
        Me.labSpecial5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSpecial5.Location = New System.Drawing.Point(34, 283)
        Me.labSpecial5.Name = "labSpecial5"
        Me.labSpecial5.Size = New System.Drawing.Size(64, 13)
        Me.labSpecial5.TabIndex = 84
        Me.labSpecial5.Text = "Date Range"
        '
        'labSpecial4
        '
        Me.labSpecial4.AutoSize = True
        Me.labSpecial4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSpecial4.Location = New System.Drawing.Point(162, 195)
        Me.labSpecial4.Name = "labSpecial4"
        Me.labSpecial4.Size = New System.Drawing.Size(64, 13)
        Me.labSpecial4.TabIndex = 83
        Me.labSpecial4.Text = "Date Range"
        '
        'labSpecial3
        '
        Me.labSpecial3.AutoSize = True
        Me.labSpecial3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSpecial3.Location = New System.Drawing.Point(34, 195)
        Me.labSpecial3.Name = "labSpecial3"
        Me.labSpecial3.Size = New System.Drawing.Size(64, 13)
        Me.labSpecial3.TabIndex = 82
        Me.labSpecial3.Text = "Date Range"
        '
        'labSpecial2
        '
        Me.labSpecial2.AutoSize = True
        Me.labSpecial2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSpecial2.Location = New System.Drawing.Point(162, 106)
        Me.labSpecial2.Name = "labSpecial2"
        Me.labSpecial2.Size = New System.Drawing.Size(64, 13)
        Me.labSpecial2.TabIndex = 81
        Me.labSpecial2.Text = "Date Range"
        '
        'labSpecial1
        '
        Me.labSpecial1.AutoSize = True
        Me.labSpecial1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSpecial1.Location = New System.Drawing.Point(34, 106)
        Me.labSpecial1.Name = "labSpecial1"
        Me.labSpecial1.Size = New System.Drawing.Size(64, 13)
        Me.labSpecial1.TabIndex = 80
        Me.labSpecial1.Text = "Date Range"
        '
        'cmdSpecial6
        '
        Me.cmdSpecial6.BackColor = System.Drawing.Color.Purple
        Me.cmdSpecial6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSpecial6.ForeColor = System.Drawing.Color.White
        Me.cmdSpecial6.Location = New System.Drawing.Point(163, 214)
        Me.cmdSpecial6.Name = "cmdSpecial6"
        Me.cmdSpecial6.Size = New System.Drawing.Size(114, 64)
        Me.cmdSpecial6.TabIndex = 79
        Me.cmdSpecial6.Tag = "5"
        Me.cmdSpecial6.Text = "Special 6"
        Me.cmdSpecial6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdSpecial6.UseVisualStyleBackColor = False
        '
        'cmdSpecial5
        '
        Me.cmdSpecial5.BackColor = System.Drawing.Color.Purple
        Me.cmdSpecial5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSpecial5.ForeColor = System.Drawing.Color.White
        Me.cmdSpecial5.Location = New System.Drawing.Point(34, 214)
        Me.cmdSpecial5.Name = "cmdSpecial5"
        Me.cmdSpecial5.Size = New System.Drawing.Size(114, 64)
        Me.cmdSpecial5.TabIndex = 78
        Me.cmdSpecial5.Tag = "4"
        Me.cmdSpecial5.Text = "Special 5"
        Me.cmdSpecial5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdSpecial5.UseVisualStyleBackColor = False
        '
        'cmdSpecial4
        '
        Me.cmdSpecial4.BackColor = System.Drawing.Color.Purple
        Me.cmdSpecial4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSpecial4.ForeColor = System.Drawing.Color.White
        Me.cmdSpecial4.Location = New System.Drawing.Point(163, 126)
        Me.cmdSpecial4.Name = "cmdSpecial4"
        Me.cmdSpecial4.Size = New System.Drawing.Size(114, 64)
        Me.cmdSpecial4.TabIndex = 77
        Me.cmdSpecial4.Tag = "3"
        Me.cmdSpecial4.Text = "Special 4"
        Me.cmdSpecial4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdSpecial4.UseVisualStyleBackColor = False
        '
        'cmdSpecial3
        '
        Me.cmdSpecial3.BackColor = System.Drawing.Color.Purple
        Me.cmdSpecial3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSpecial3.ForeColor = System.Drawing.Color.White
        Me.cmdSpecial3.Location = New System.Drawing.Point(34, 126)
        Me.cmdSpecial3.Name = "cmdSpecial3"
        Me.cmdSpecial3.Size = New System.Drawing.Size(114, 64)
        Me.cmdSpecial3.TabIndex = 76
        Me.cmdSpecial3.Tag = "2"
        Me.cmdSpecial3.Text = "Special 3"
        Me.cmdSpecial3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdSpecial3.UseVisualStyleBackColor = False
        '
        'cmdSpecial2
        '
        Me.cmdSpecial2.BackColor = System.Drawing.Color.Purple
        Me.cmdSpecial2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSpecial2.ForeColor = System.Drawing.Color.White
        Me.cmdSpecial2.Location = New System.Drawing.Point(163, 36)
        Me.cmdSpecial2.Name = "cmdSpecial2"
        Me.cmdSpecial2.Size = New System.Drawing.Size(114, 64)
        Me.cmdSpecial2.TabIndex = 75
        Me.cmdSpecial2.Tag = "1"
        Me.cmdSpecial2.Text = "Special 2"
        Me.cmdSpecial2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdSpecial2.UseVisualStyleBackColor = False
        '
        'cmdSpecial1
        '
        Me.cmdSpecial1.BackColor = System.Drawing.Color.Purple
        Me.cmdSpecial1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSpecial1.ForeColor = System.Drawing.Color.White
        Me.cmdSpecial1.Location = New System.Drawing.Point(34, 36)
        Me.cmdSpecial1.Name = "cmdSpecial1"
        Me.cmdSpecial1.Size = New System.Drawing.Size(114, 64)
        Me.cmdSpecial1.TabIndex = 74
        Me.cmdSpecial1.Tag = "0"
        Me.cmdSpecial1.Text = "Special 1"
        Me.cmdSpecial1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdSpecial1.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Navy
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.ForeColor = System.Drawing.Color.White
        Me.Button10.Location = New System.Drawing.Point(453, 609)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(114, 64)
        Me.Button10.TabIndex = 73
        Me.Button10.Tag = "0"
        Me.Button10.Text = "Restart"
        Me.Button10.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Navy
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.ForeColor = System.Drawing.Color.White
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button8.Location = New System.Drawing.Point(875, 609)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(114, 64)
        Me.Button8.TabIndex = 72
        Me.Button8.Tag = "0"
        Me.Button8.Text = "Next"
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button8.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Navy
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.ForeColor = System.Drawing.Color.White
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.Location = New System.Drawing.Point(755, 609)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(114, 64)
        Me.Button9.TabIndex = 71
        Me.Button9.Tag = "0"
        Me.Button9.Text = "Back"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button9.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button9.UseVisualStyleBackColor = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.labInfant)
        Me.GroupBox4.Controls.Add(Me.Label6)
        Me.GroupBox4.Controls.Add(Me.Label5)
        Me.GroupBox4.Controls.Add(Me.cmdInfants5)
        Me.GroupBox4.Controls.Add(Me.cmdInfants1)
        Me.GroupBox4.Controls.Add(Me.cmdInfants2)
        Me.GroupBox4.Controls.Add(Me.cmdInfants3)
        Me.GroupBox4.Controls.Add(Me.cmdInfants4)
        Me.GroupBox4.Controls.Add(Me.cmdChild5)
        Me.GroupBox4.Controls.Add(Me.cmdChild9)
        Me.GroupBox4.Controls.Add(Me.cmdChild1)
        Me.GroupBox4.Controls.Add(Me.cmdChild8)
        Me.GroupBox4.Controls.Add(Me.cmdChild2)
        Me.GroupBox4.Controls.Add(Me.cmdChild7)
        Me.GroupBox4.Controls.Add(Me.cmdChild3)
        Me.GroupBox4.Controls.Add(Me.cmdChild6)
        Me.GroupBox4.Controls.Add(Me.cmdChild4)
        Me.GroupBox4.Controls.Add(Me.cmdAdult5)
        Me.GroupBox4.Controls.Add(Me.cmdAdult9)
        Me.GroupBox4.Controls.Add(Me.cmdAdult1)
        Me.GroupBox4.Controls.Add(Me.cmdAdult8)
        Me.GroupBox4.Controls.Add(Me.cmdAdult2)
        Me.GroupBox4.Controls.Add(Me.cmdAdult7)
        Me.GroupBox4.Controls.Add(Me.cmdAdult3)
        Me.GroupBox4.Controls.Add(Me.cmdAdult6)
        Me.GroupBox4.Controls.Add(Me.cmdAdult4)
        Me.GroupBox4.ForeColor = System.Drawing.Color.White
        Me.GroupBox4.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(986, 238)
        Me.GroupBox4.TabIndex = 69
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Passengers"
        '
        'labInfant
        '
        Me.labInfant.AutoSize = True
        Me.labInfant.Location = New System.Drawing.Point(43, 182)
        Me.labInfant.Name = "labInfant"
        Me.labInfant.Size = New System.Drawing.Size(112, 13)
        Me.labInfant.TabIndex = 84
        Me.labInfant.Text = "Number of Infants:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(38, 112)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 13)
        Me.Label6.TabIndex = 83
        Me.Label6.Text = "Number of Children:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(48, 44)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(107, 13)
        Me.Label5.TabIndex = 82
        Me.Label5.Text = "Number of Adults:"
        '
        'cmdInfants5
        '
        Me.cmdInfants5.BackColor = System.Drawing.Color.Navy
        Me.cmdInfants5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdInfants5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInfants5.ForeColor = System.Drawing.Color.White
        Me.cmdInfants5.Location = New System.Drawing.Point(505, 156)
        Me.cmdInfants5.Name = "cmdInfants5"
        Me.cmdInfants5.Size = New System.Drawing.Size(76, 62)
        Me.cmdInfants5.TabIndex = 81
        Me.cmdInfants5.Tag = "5"
        Me.cmdInfants5.Text = "5"
        Me.cmdInfants5.UseVisualStyleBackColor = False
        '
        'cmdInfants1
        '
        Me.cmdInfants1.BackColor = System.Drawing.Color.Navy
        Me.cmdInfants1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdInfants1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInfants1.ForeColor = System.Drawing.Color.White
        Me.cmdInfants1.Location = New System.Drawing.Point(177, 156)
        Me.cmdInfants1.Name = "cmdInfants1"
        Me.cmdInfants1.Size = New System.Drawing.Size(76, 62)
        Me.cmdInfants1.TabIndex = 77
        Me.cmdInfants1.Tag = "1"
        Me.cmdInfants1.Text = "1"
        Me.cmdInfants1.UseVisualStyleBackColor = False
        '
        'cmdInfants2
        '
        Me.cmdInfants2.BackColor = System.Drawing.Color.Navy
        Me.cmdInfants2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdInfants2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInfants2.ForeColor = System.Drawing.Color.White
        Me.cmdInfants2.Location = New System.Drawing.Point(259, 156)
        Me.cmdInfants2.Name = "cmdInfants2"
        Me.cmdInfants2.Size = New System.Drawing.Size(76, 62)
        Me.cmdInfants2.TabIndex = 78
        Me.cmdInfants2.Tag = "2"
        Me.cmdInfants2.Text = "2"
        Me.cmdInfants2.UseVisualStyleBackColor = False
        '
        'cmdInfants3
        '
        Me.cmdInfants3.BackColor = System.Drawing.Color.Navy
        Me.cmdInfants3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdInfants3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInfants3.ForeColor = System.Drawing.Color.White
        Me.cmdInfants3.Location = New System.Drawing.Point(341, 156)
        Me.cmdInfants3.Name = "cmdInfants3"
        Me.cmdInfants3.Size = New System.Drawing.Size(76, 62)
        Me.cmdInfants3.TabIndex = 79
        Me.cmdInfants3.Tag = "3"
        Me.cmdInfants3.Text = "3"
        Me.cmdInfants3.UseVisualStyleBackColor = False
        '
        'cmdInfants4
        '
        Me.cmdInfants4.BackColor = System.Drawing.Color.Navy
        Me.cmdInfants4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdInfants4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInfants4.ForeColor = System.Drawing.Color.White
        Me.cmdInfants4.Location = New System.Drawing.Point(423, 156)
        Me.cmdInfants4.Name = "cmdInfants4"
        Me.cmdInfants4.Size = New System.Drawing.Size(76, 62)
        Me.cmdInfants4.TabIndex = 80
        Me.cmdInfants4.Tag = "4"
        Me.cmdInfants4.Text = "4"
        Me.cmdInfants4.UseVisualStyleBackColor = False
        '
        'cmdChild5
        '
        Me.cmdChild5.BackColor = System.Drawing.Color.Navy
        Me.cmdChild5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdChild5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChild5.ForeColor = System.Drawing.Color.White
        Me.cmdChild5.Location = New System.Drawing.Point(505, 88)
        Me.cmdChild5.Name = "cmdChild5"
        Me.cmdChild5.Size = New System.Drawing.Size(76, 62)
        Me.cmdChild5.TabIndex = 72
        Me.cmdChild5.Tag = "5"
        Me.cmdChild5.Text = "5"
        Me.cmdChild5.UseVisualStyleBackColor = False
        '
        'cmdChild9
        '
        Me.cmdChild9.BackColor = System.Drawing.Color.Navy
        Me.cmdChild9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdChild9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChild9.ForeColor = System.Drawing.Color.White
        Me.cmdChild9.Location = New System.Drawing.Point(833, 88)
        Me.cmdChild9.Name = "cmdChild9"
        Me.cmdChild9.Size = New System.Drawing.Size(76, 62)
        Me.cmdChild9.TabIndex = 76
        Me.cmdChild9.Tag = "9"
        Me.cmdChild9.Text = "9"
        Me.cmdChild9.UseVisualStyleBackColor = False
        '
        'cmdChild1
        '
        Me.cmdChild1.BackColor = System.Drawing.Color.Navy
        Me.cmdChild1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdChild1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChild1.ForeColor = System.Drawing.Color.White
        Me.cmdChild1.Location = New System.Drawing.Point(177, 88)
        Me.cmdChild1.Name = "cmdChild1"
        Me.cmdChild1.Size = New System.Drawing.Size(76, 62)
        Me.cmdChild1.TabIndex = 68
        Me.cmdChild1.Tag = "1"
        Me.cmdChild1.Text = "1"
        Me.cmdChild1.UseVisualStyleBackColor = False
        '
        'cmdChild8
        '
        Me.cmdChild8.BackColor = System.Drawing.Color.Navy
        Me.cmdChild8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdChild8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChild8.ForeColor = System.Drawing.Color.White
        Me.cmdChild8.Location = New System.Drawing.Point(751, 88)
        Me.cmdChild8.Name = "cmdChild8"
        Me.cmdChild8.Size = New System.Drawing.Size(76, 62)
        Me.cmdChild8.TabIndex = 75
        Me.cmdChild8.Tag = "8"
        Me.cmdChild8.Text = "8"
        Me.cmdChild8.UseVisualStyleBackColor = False
        '
        'cmdChild2
        '
        Me.cmdChild2.BackColor = System.Drawing.Color.Navy
        Me.cmdChild2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdChild2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChild2.ForeColor = System.Drawing.Color.White
        Me.cmdChild2.Location = New System.Drawing.Point(259, 88)
        Me.cmdChild2.Name = "cmdChild2"
        Me.cmdChild2.Size = New System.Drawing.Size(76, 62)
        Me.cmdChild2.TabIndex = 69
        Me.cmdChild2.Tag = "2"
        Me.cmdChild2.Text = "2"
        Me.cmdChild2.UseVisualStyleBackColor = False
        '
        'cmdChild7
        '
        Me.cmdChild7.BackColor = System.Drawing.Color.Navy
        Me.cmdChild7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdChild7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChild7.ForeColor = System.Drawing.Color.White
        Me.cmdChild7.Location = New System.Drawing.Point(669, 88)
        Me.cmdChild7.Name = "cmdChild7"
        Me.cmdChild7.Size = New System.Drawing.Size(76, 62)
        Me.cmdChild7.TabIndex = 74
        Me.cmdChild7.Tag = "7"
        Me.cmdChild7.Text = "7"
        Me.cmdChild7.UseVisualStyleBackColor = False
        '
        'cmdChild3
        '
        Me.cmdChild3.BackColor = System.Drawing.Color.Navy
        Me.cmdChild3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdChild3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChild3.ForeColor = System.Drawing.Color.White
        Me.cmdChild3.Location = New System.Drawing.Point(341, 88)
        Me.cmdChild3.Name = "cmdChild3"
        Me.cmdChild3.Size = New System.Drawing.Size(76, 62)
        Me.cmdChild3.TabIndex = 70
        Me.cmdChild3.Tag = "3"
        Me.cmdChild3.Text = "3"
        Me.cmdChild3.UseVisualStyleBackColor = False
        '
        'cmdChild6
        '
        Me.cmdChild6.BackColor = System.Drawing.Color.Navy
        Me.cmdChild6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdChild6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChild6.ForeColor = System.Drawing.Color.White
        Me.cmdChild6.Location = New System.Drawing.Point(587, 88)
        Me.cmdChild6.Name = "cmdChild6"
        Me.cmdChild6.Size = New System.Drawing.Size(76, 62)
        Me.cmdChild6.TabIndex = 73
        Me.cmdChild6.Tag = "6"
        Me.cmdChild6.Text = "6"
        Me.cmdChild6.UseVisualStyleBackColor = False
        '
        'cmdChild4
        '
        Me.cmdChild4.BackColor = System.Drawing.Color.Navy
        Me.cmdChild4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdChild4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChild4.ForeColor = System.Drawing.Color.White
        Me.cmdChild4.Location = New System.Drawing.Point(423, 88)
        Me.cmdChild4.Name = "cmdChild4"
        Me.cmdChild4.Size = New System.Drawing.Size(76, 62)
        Me.cmdChild4.TabIndex = 71
        Me.cmdChild4.Tag = "4"
        Me.cmdChild4.Text = "4"
        Me.cmdChild4.UseVisualStyleBackColor = False
        '
        'cmdAdult5
        '
        Me.cmdAdult5.BackColor = System.Drawing.Color.Navy
        Me.cmdAdult5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAdult5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdult5.ForeColor = System.Drawing.Color.White
        Me.cmdAdult5.Location = New System.Drawing.Point(505, 20)
        Me.cmdAdult5.Name = "cmdAdult5"
        Me.cmdAdult5.Size = New System.Drawing.Size(76, 62)
        Me.cmdAdult5.TabIndex = 63
        Me.cmdAdult5.Tag = "5"
        Me.cmdAdult5.Text = "5"
        Me.cmdAdult5.UseVisualStyleBackColor = False
        '
        'cmdAdult9
        '
        Me.cmdAdult9.BackColor = System.Drawing.Color.Navy
        Me.cmdAdult9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAdult9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdult9.ForeColor = System.Drawing.Color.White
        Me.cmdAdult9.Location = New System.Drawing.Point(833, 20)
        Me.cmdAdult9.Name = "cmdAdult9"
        Me.cmdAdult9.Size = New System.Drawing.Size(76, 62)
        Me.cmdAdult9.TabIndex = 67
        Me.cmdAdult9.Tag = "9"
        Me.cmdAdult9.Text = "9"
        Me.cmdAdult9.UseVisualStyleBackColor = False
        '
        'cmdAdult1
        '
        Me.cmdAdult1.BackColor = System.Drawing.Color.Navy
        Me.cmdAdult1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAdult1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdult1.ForeColor = System.Drawing.Color.White
        Me.cmdAdult1.Location = New System.Drawing.Point(177, 20)
        Me.cmdAdult1.Name = "cmdAdult1"
        Me.cmdAdult1.Size = New System.Drawing.Size(76, 62)
        Me.cmdAdult1.TabIndex = 59
        Me.cmdAdult1.Tag = "1"
        Me.cmdAdult1.Text = "1"
        Me.cmdAdult1.UseVisualStyleBackColor = False
        '
        'cmdAdult8
        '
        Me.cmdAdult8.BackColor = System.Drawing.Color.Navy
        Me.cmdAdult8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAdult8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdult8.ForeColor = System.Drawing.Color.White
        Me.cmdAdult8.Location = New System.Drawing.Point(751, 20)
        Me.cmdAdult8.Name = "cmdAdult8"
        Me.cmdAdult8.Size = New System.Drawing.Size(76, 62)
        Me.cmdAdult8.TabIndex = 66
        Me.cmdAdult8.Tag = "8"
        Me.cmdAdult8.Text = "8"
        Me.cmdAdult8.UseVisualStyleBackColor = False
        '
        'cmdAdult2
        '
        Me.cmdAdult2.BackColor = System.Drawing.Color.Navy
        Me.cmdAdult2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAdult2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdult2.ForeColor = System.Drawing.Color.White
        Me.cmdAdult2.Location = New System.Drawing.Point(259, 20)
        Me.cmdAdult2.Name = "cmdAdult2"
        Me.cmdAdult2.Size = New System.Drawing.Size(76, 62)
        Me.cmdAdult2.TabIndex = 60
        Me.cmdAdult2.Tag = "2"
        Me.cmdAdult2.Text = "2"
        Me.cmdAdult2.UseVisualStyleBackColor = False
        '
        'cmdAdult7
        '
        Me.cmdAdult7.BackColor = System.Drawing.Color.Navy
        Me.cmdAdult7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAdult7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdult7.ForeColor = System.Drawing.Color.White
        Me.cmdAdult7.Location = New System.Drawing.Point(669, 20)
        Me.cmdAdult7.Name = "cmdAdult7"
        Me.cmdAdult7.Size = New System.Drawing.Size(76, 62)
        Me.cmdAdult7.TabIndex = 65
        Me.cmdAdult7.Tag = "7"
        Me.cmdAdult7.Text = "7"
        Me.cmdAdult7.UseVisualStyleBackColor = False
        '
        'cmdAdult3
        '
        Me.cmdAdult3.BackColor = System.Drawing.Color.Navy
        Me.cmdAdult3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAdult3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdult3.ForeColor = System.Drawing.Color.White
        Me.cmdAdult3.Location = New System.Drawing.Point(341, 20)
        Me.cmdAdult3.Name = "cmdAdult3"
        Me.cmdAdult3.Size = New System.Drawing.Size(76, 62)
        Me.cmdAdult3.TabIndex = 61
        Me.cmdAdult3.Tag = "3"
        Me.cmdAdult3.Text = "3"
        Me.cmdAdult3.UseVisualStyleBackColor = False
        '
        'cmdAdult6
        '
        Me.cmdAdult6.BackColor = System.Drawing.Color.Navy
        Me.cmdAdult6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAdult6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdult6.ForeColor = System.Drawing.Color.White
        Me.cmdAdult6.Location = New System.Drawing.Point(587, 20)
        Me.cmdAdult6.Name = "cmdAdult6"
        Me.cmdAdult6.Size = New System.Drawing.Size(76, 62)
        Me.cmdAdult6.TabIndex = 64
        Me.cmdAdult6.Tag = "6"
        Me.cmdAdult6.Text = "6"
        Me.cmdAdult6.UseVisualStyleBackColor = False
        '
        'cmdAdult4
        '
        Me.cmdAdult4.BackColor = System.Drawing.Color.Navy
        Me.cmdAdult4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAdult4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdult4.ForeColor = System.Drawing.Color.White
        Me.cmdAdult4.Location = New System.Drawing.Point(423, 20)
        Me.cmdAdult4.Name = "cmdAdult4"
        Me.cmdAdult4.Size = New System.Drawing.Size(76, 62)
        Me.cmdAdult4.TabIndex = 62
        Me.cmdAdult4.Tag = "4"
        Me.cmdAdult4.Text = "4"
        Me.cmdAdult4.UseVisualStyleBackColor = False
        '
        'GroupReturn
        '
        Me.GroupReturn.Controls.Add(Me.cmdPaxNoReturn)
        Me.GroupReturn.Controls.Add(Me.Button13)
        Me.GroupReturn.Controls.Add(Me.cmdTravel0)
        Me.GroupReturn.Controls.Add(Me.cmdTravel5)
        Me.GroupReturn.Controls.Add(Me.cmdTravel9)
        Me.GroupReturn.Controls.Add(Me.cmdTravel1)
        Me.GroupReturn.Controls.Add(Me.cmdTravel8)
        Me.GroupReturn.Controls.Add(Me.cmdTravel2)
        Me.GroupReturn.Controls.Add(Me.cmdTravel7)
        Me.GroupReturn.Controls.Add(Me.cmdTravel3)
        Me.GroupReturn.Controls.Add(Me.cmdTravel6)
        Me.GroupReturn.Controls.Add(Me.cmdTravel4)
        Me.GroupReturn.Controls.Add(Me.Button11)
        Me.GroupReturn.Controls.Add(Me.Button12)
        Me.GroupReturn.Controls.Add(Me.Label9)
        Me.GroupReturn.Controls.Add(Me.Label10)
        Me.GroupReturn.Controls.Add(Me.txtFlightTime)
        Me.GroupReturn.Controls.Add(Me.txtReturnDate)
        Me.GroupReturn.Controls.Add(Me.Label8)
        Me.GroupReturn.Controls.Add(Me.cmdTerminal2I)
        Me.GroupReturn.Controls.Add(Me.cmdTerminal2D)
        Me.GroupReturn.ForeColor = System.Drawing.Color.White
        Me.GroupReturn.Location = New System.Drawing.Point(3, 250)
        Me.GroupReturn.Name = "GroupReturn"
        Me.GroupReturn.Size = New System.Drawing.Size(662, 326)
        Me.GroupReturn.TabIndex = 70
        Me.GroupReturn.TabStop = False
        Me.GroupReturn.Text = "Return Travel"
        '
        'cmdPaxNoReturn
        '
        Me.cmdPaxNoReturn.BackColor = System.Drawing.Color.Maroon
        Me.cmdPaxNoReturn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPaxNoReturn.ForeColor = System.Drawing.Color.White
        Me.cmdPaxNoReturn.Location = New System.Drawing.Point(532, 212)
        Me.cmdPaxNoReturn.Name = "cmdPaxNoReturn"
        Me.cmdPaxNoReturn.Size = New System.Drawing.Size(114, 64)
        Me.cmdPaxNoReturn.TabIndex = 80
        Me.cmdPaxNoReturn.Tag = "0"
        Me.cmdPaxNoReturn.Text = "Pax Not Returning by Jalnonia Connect"
        Me.cmdPaxNoReturn.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.ForeColor = System.Drawing.Color.White
        Me.Button13.Location = New System.Drawing.Point(352, 247)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(158, 62)
        Me.Button13.TabIndex = 78
        Me.Button13.Tag = "0"
        Me.Button13.Text = "Clear"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'cmdTravel0
        '
        Me.cmdTravel0.BackColor = System.Drawing.Color.Blue
        Me.cmdTravel0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTravel0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTravel0.ForeColor = System.Drawing.Color.White
        Me.cmdTravel0.Location = New System.Drawing.Point(270, 247)
        Me.cmdTravel0.Name = "cmdTravel0"
        Me.cmdTravel0.Size = New System.Drawing.Size(76, 62)
        Me.cmdTravel0.TabIndex = 77
        Me.cmdTravel0.Tag = "0"
        Me.cmdTravel0.Text = "0"
        Me.cmdTravel0.UseVisualStyleBackColor = False
        '
        'cmdTravel5
        '
        Me.cmdTravel5.BackColor = System.Drawing.Color.Blue
        Me.cmdTravel5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTravel5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTravel5.ForeColor = System.Drawing.Color.White
        Me.cmdTravel5.Location = New System.Drawing.Point(352, 179)
        Me.cmdTravel5.Name = "cmdTravel5"
        Me.cmdTravel5.Size = New System.Drawing.Size(76, 62)
        Me.cmdTravel5.TabIndex = 72
        Me.cmdTravel5.Tag = "5"
        Me.cmdTravel5.Text = "5"
        Me.cmdTravel5.UseVisualStyleBackColor = False
        '
        'cmdTravel9
        '
        Me.cmdTravel9.BackColor = System.Drawing.Color.Blue
        Me.cmdTravel9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTravel9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTravel9.ForeColor = System.Drawing.Color.White
        Me.cmdTravel9.Location = New System.Drawing.Point(188, 247)
        Me.cmdTravel9.Name = "cmdTravel9"
        Me.cmdTravel9.Size = New System.Drawing.Size(76, 62)
        Me.cmdTravel9.TabIndex = 76
        Me.cmdTravel9.Tag = "9"
        Me.cmdTravel9.Text = "9"
        Me.cmdTravel9.UseVisualStyleBackColor = False
        '
        'cmdTravel1
        '
        Me.cmdTravel1.BackColor = System.Drawing.Color.Blue
        Me.cmdTravel1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTravel1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTravel1.ForeColor = System.Drawing.Color.White
        Me.cmdTravel1.Location = New System.Drawing.Point(24, 179)
        Me.cmdTravel1.Name = "cmdTravel1"
        Me.cmdTravel1.Size = New System.Drawing.Size(76, 62)
        Me.cmdTravel1.TabIndex = 68
        Me.cmdTravel1.Tag = "1"
        Me.cmdTravel1.Text = "1"
        Me.cmdTravel1.UseVisualStyleBackColor = False
        '
        'cmdTravel8
        '
        Me.cmdTravel8.BackColor = System.Drawing.Color.Blue
        Me.cmdTravel8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTravel8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTravel8.ForeColor = System.Drawing.Color.White
        Me.cmdTravel8.Location = New System.Drawing.Point(106, 247)
        Me.cmdTravel8.Name = "cmdTravel8"
        Me.cmdTravel8.Size = New System.Drawing.Size(76, 62)
        Me.cmdTravel8.TabIndex = 75
        Me.cmdTravel8.Tag = "8"
        Me.cmdTravel8.Text = "8"
        Me.cmdTravel8.UseVisualStyleBackColor = False
        '
        'cmdTravel2
        '
        Me.cmdTravel2.BackColor = System.Drawing.Color.Blue
        Me.cmdTravel2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTravel2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTravel2.ForeColor = System.Drawing.Color.White
        Me.cmdTravel2.Location = New System.Drawing.Point(106, 179)
        Me.cmdTravel2.Name = "cmdTravel2"
        Me.cmdTravel2.Size = New System.Drawing.Size(76, 62)
        Me.cmdTravel2.TabIndex = 69
        Me.cmdTravel2.Tag = "2"
        Me.cmdTravel2.Text = "2"
        Me.cmdTravel2.UseVisualStyleBackColor = False
        '
        'cmdTravel7
        '
        Me.cmdTravel7.BackColor = System.Drawing.Color.Blue
        Me.cmdTravel7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTravel7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTravel7.ForeColor = System.Drawing.Color.White
        Me.cmdTravel7.Location = New System.Drawing.Point(24, 247)
        Me.cmdTravel7.Name = "cmdTravel7"
        Me.cmdTravel7.Size = New System.Drawing.Size(76, 62)
        Me.cmdTravel7.TabIndex = 74
        Me.cmdTravel7.Tag = "7"
        Me.cmdTravel7.Text = "7"
        Me.cmdTravel7.UseVisualStyleBackColor = False
        '
        'cmdTravel3
        '
        Me.cmdTravel3.BackColor = System.Drawing.Color.Blue
        Me.cmdTravel3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTravel3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTravel3.ForeColor = System.Drawing.Color.White
        Me.cmdTravel3.Location = New System.Drawing.Point(188, 179)
        Me.cmdTravel3.Name = "cmdTravel3"
        Me.cmdTravel3.Size = New System.Drawing.Size(76, 62)
        Me.cmdTravel3.TabIndex = 70
        Me.cmdTravel3.Tag = "3"
        Me.cmdTravel3.Text = "3"
        Me.cmdTravel3.UseVisualStyleBackColor = False
        '
        'cmdTravel6
        '
        Me.cmdTravel6.BackColor = System.Drawing.Color.Blue
        Me.cmdTravel6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTravel6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTravel6.ForeColor = System.Drawing.Color.White
        Me.cmdTravel6.Location = New System.Drawing.Point(434, 179)
        Me.cmdTravel6.Name = "cmdTravel6"
        Me.cmdTravel6.Size = New System.Drawing.Size(76, 62)
        Me.cmdTravel6.TabIndex = 73
        Me.cmdTravel6.Tag = "6"
        Me.cmdTravel6.Text = "6"
        Me.cmdTravel6.UseVisualStyleBackColor = False
        '
        'cmdTravel4
        '
        Me.cmdTravel4.BackColor = System.Drawing.Color.Blue
        Me.cmdTravel4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTravel4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTravel4.ForeColor = System.Drawing.Color.White
        Me.cmdTravel4.Location = New System.Drawing.Point(270, 179)
        Me.cmdTravel4.Name = "cmdTravel4"
        Me.cmdTravel4.Size = New System.Drawing.Size(76, 62)
        Me.cmdTravel4.TabIndex = 71
        Me.cmdTravel4.Tag = "4"
        Me.cmdTravel4.Text = "4"
        Me.cmdTravel4.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.SlateGray
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.ForeColor = System.Drawing.Color.White
        Me.Button11.Image = CType(resources.GetObject("Button11.Image"), System.Drawing.Image)
        Me.Button11.Location = New System.Drawing.Point(388, 93)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(59, 50)
        Me.Button11.TabIndex = 19
        Me.Button11.Tag = "0"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.SlateGray
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.ForeColor = System.Drawing.Color.White
        Me.Button12.Image = CType(resources.GetObject("Button12.Image"), System.Drawing.Image)
        Me.Button12.Location = New System.Drawing.Point(388, 34)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(59, 50)
        Me.Button12.TabIndex = 18
        Me.Button12.Tag = "0"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(83, 115)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(72, 13)
        Me.Label9.TabIndex = 17
        Me.Label9.Text = "Flight Time:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(76, 53)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 13)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "Return Date:"
        '
        'txtFlightTime
        '
        Me.txtFlightTime.BackColor = System.Drawing.Color.White
        Me.txtFlightTime.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFlightTime.Location = New System.Drawing.Point(177, 107)
        Me.txtFlightTime.MaxLength = 5
        Me.txtFlightTime.Name = "txtFlightTime"
        Me.txtFlightTime.Size = New System.Drawing.Size(192, 30)
        Me.txtFlightTime.TabIndex = 15
        '
        'txtReturnDate
        '
        Me.txtReturnDate.BackColor = System.Drawing.Color.Wheat
        Me.txtReturnDate.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReturnDate.Location = New System.Drawing.Point(177, 45)
        Me.txtReturnDate.MaxLength = 10
        Me.txtReturnDate.Name = "txtReturnDate"
        Me.txtReturnDate.Size = New System.Drawing.Size(192, 30)
        Me.txtReturnDate.TabIndex = 14
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(528, 17)
    End Sub
End Class
