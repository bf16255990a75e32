Partial Class frmTouchScreen
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTouchScreen))
        '
        'cmdPAComma
        '
        Me.cmdPAComma.ForeColor = System.Drawing.Color.White
        Me.cmdPAComma.Location = New System.Drawing.Point(680, 156)
        Me.cmdPAComma.Name = "cmdPAComma"
        Me.cmdPAComma.Size = New System.Drawing.Size(76, 62)
        Me.cmdPAComma.TabIndex = 63
        Me.cmdPAComma.Tag = ","
        Me.cmdPAComma.Text = ","
        Me.cmdPAComma.UseVisualStyleBackColor = False
        '
        'cmdPAQuote
        '
        Me.cmdPAQuote.BackColor = System.Drawing.Color.RoyalBlue
        Me.cmdPAQuote.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAQuote.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPAQuote.ForeColor = System.Drawing.Color.White
        Me.cmdPAQuote.Location = New System.Drawing.Point(598, 156)
        Me.cmdPAQuote.Name = "cmdPAQuote"
        Me.cmdPAQuote.Size = New System.Drawing.Size(76, 62)
        Me.cmdPAQuote.TabIndex = 62
        Me.cmdPAQuote.Tag = "'"
        Me.cmdPAQuote.Text = "'"
        Me.cmdPAQuote.UseVisualStyleBackColor = False
        '
        'cmdPAAmpersand
        '
        Me.cmdPAAmpersand.BackColor = System.Drawing.Color.RoyalBlue
        Me.cmdPAAmpersand.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAAmpersand.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPAAmpersand.ForeColor = System.Drawing.Color.White
        Me.cmdPAAmpersand.Location = New System.Drawing.Point(516, 156)
        Me.cmdPAAmpersand.Name = "cmdPAAmpersand"
        Me.cmdPAAmpersand.Size = New System.Drawing.Size(76, 62)
        Me.cmdPAAmpersand.TabIndex = 61
        Me.cmdPAAmpersand.Tag = "&"
        Me.cmdPAAmpersand.Text = "&&"
        Me.cmdPAAmpersand.UseVisualStyleBackColor = False
        '
        'cmdPAClear
        '
        Me.cmdPAClear.BackColor = System.Drawing.Color.DarkSlateGray
        Me.cmdPAClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAClear.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPAClear.ForeColor = System.Drawing.Color.White
        Me.cmdPAClear.Location = New System.Drawing.Point(680, 292)
        Me.cmdPAClear.Name = "cmdPAClear"
        Me.cmdPAClear.Size = New System.Drawing.Size(158, 62)
        Me.cmdPAClear.TabIndex = 60
        Me.cmdPAClear.Tag = "0"
        Me.cmdPAClear.Text = "Clear"
        Me.cmdPAClear.UseVisualStyleBackColor = False
        '
        'cmdPASpace
        '
        Me.cmdPASpace.BackColor = System.Drawing.Color.DarkSlateGray
        Me.cmdPASpace.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPASpace.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPASpace.ForeColor = System.Drawing.Color.White
        Me.cmdPASpace.Location = New System.Drawing.Point(516, 292)
        Me.cmdPASpace.Name = "cmdPASpace"
        Me.cmdPASpace.Size = New System.Drawing.Size(158, 62)
        Me.cmdPASpace.TabIndex = 59
        Me.cmdPASpace.Tag = "0"
        Me.cmdPASpace.Text = "Space"
        Me.cmdPASpace.UseVisualStyleBackColor = False
        '
        'cmdPA0
        '
        Me.cmdPA0.BackColor = System.Drawing.Color.MediumBlue
        Me.cmdPA0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPA0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPA0.ForeColor = System.Drawing.Color.White
        Me.cmdPA0.Location = New System.Drawing.Point(762, 224)
        Me.cmdPA0.Name = "cmdPA0"
        Me.cmdPA0.Size = New System.Drawing.Size(76, 62)
        Me.cmdPA0.TabIndex = 58
        Me.cmdPA0.Tag = "0"
        Me.cmdPA0.Text = "0"
        Me.cmdPA0.UseVisualStyleBackColor = False
        '
        'cmdPA9
        '
        Me.cmdPA9.BackColor = System.Drawing.Color.MediumBlue
        Me.cmdPA9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPA9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPA9.ForeColor = System.Drawing.Color.White
        Me.cmdPA9.Location = New System.Drawing.Point(680, 224)
        Me.cmdPA9.Name = "cmdPA9"
        Me.cmdPA9.Size = New System.Drawing.Size(76, 62)
        Me.cmdPA9.TabIndex = 57
        Me.cmdPA9.Tag = "9"
        Me.cmdPA9.Text = "9"
        Me.cmdPA9.UseVisualStyleBackColor = False
        '
        'cmdPA8
        '
        Me.cmdPA8.BackColor = System.Drawing.Color.MediumBlue
        Me.cmdPA8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPA8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPA8.ForeColor = System.Drawing.Color.White
        Me.cmdPA8.Location = New System.Drawing.Point(598, 224)
        Me.cmdPA8.Name = "cmdPA8"
        Me.cmdPA8.Size = New System.Drawing.Size(76, 62)
        Me.cmdPA8.TabIndex = 56
        Me.cmdPA8.Tag = "8"
        Me.cmdPA8.Text = "8"
        Me.cmdPA8.UseVisualStyleBackColor = False
        '
        'cmdPA7
        '
        Me.cmdPA7.BackColor = System.Drawing.Color.MediumBlue
        Me.cmdPA7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPA7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPA7.ForeColor = System.Drawing.Color.White
        Me.cmdPA7.Location = New System.Drawing.Point(516, 224)
        Me.cmdPA7.Name = "cmdPA7"
        Me.cmdPA7.Size = New System.Drawing.Size(76, 62)
        Me.cmdPA7.TabIndex = 55
        Me.cmdPA7.Tag = "7"
        Me.cmdPA7.Text = "7"
        Me.cmdPA7.UseVisualStyleBackColor = False
        '
        'cmdPA6
        '
        Me.cmdPA6.BackColor = System.Drawing.Color.MediumBlue
        Me.cmdPA6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPA6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPA6.ForeColor = System.Drawing.Color.White
        Me.cmdPA6.Location = New System.Drawing.Point(434, 224)
        Me.cmdPA6.Name = "cmdPA6"
        Me.cmdPA6.Size = New System.Drawing.Size(76, 62)
        Me.cmdPA6.TabIndex = 54
        Me.cmdPA6.Tag = "6"
        Me.cmdPA6.Text = "6"
        Me.cmdPA6.UseVisualStyleBackColor = False
        '
        'cmdPA5
        '
        Me.cmdPA5.BackColor = System.Drawing.Color.MediumBlue
        Me.cmdPA5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPA5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPA5.ForeColor = System.Drawing.Color.White
        Me.cmdPA5.Location = New System.Drawing.Point(352, 224)
        Me.cmdPA5.Name = "cmdPA5"
        Me.cmdPA5.Size = New System.Drawing.Size(76, 62)
        Me.cmdPA5.TabIndex = 53
        Me.cmdPA5.Tag = "5"
        Me.cmdPA5.Text = "5"
        Me.cmdPA5.UseVisualStyleBackColor = False
        '
        'cmdPA4
        '
        Me.cmdPA4.BackColor = System.Drawing.Color.MediumBlue
        Me.cmdPA4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPA4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPA4.ForeColor = System.Drawing.Color.White
        Me.cmdPA4.Location = New System.Drawing.Point(270, 224)
        Me.cmdPA4.Name = "cmdPA4"
        Me.cmdPA4.Size = New System.Drawing.Size(76, 62)
        Me.cmdPA4.TabIndex = 52
        Me.cmdPA4.Tag = "4"
        Me.cmdPA4.Text = "4"
        Me.cmdPA4.UseVisualStyleBackColor = False
        '
        'cmdPA3
        '
        Me.cmdPA3.BackColor = System.Drawing.Color.MediumBlue
        Me.cmdPA3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPA3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPA3.ForeColor = System.Drawing.Color.White
        Me.cmdPA3.Location = New System.Drawing.Point(188, 224)
        Me.cmdPA3.Name = "cmdPA3"
        Me.cmdPA3.Size = New System.Drawing.Size(76, 62)
        Me.cmdPA3.TabIndex = 51
        Me.cmdPA3.Tag = "3"
        Me.cmdPA3.Text = "3"
        Me.cmdPA3.UseVisualStyleBackColor = False
        '
        'cmdPA2
        '
        Me.cmdPA2.BackColor = System.Drawing.Color.MediumBlue
        Me.cmdPA2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPA2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPA2.ForeColor = System.Drawing.Color.White
        Me.cmdPA2.Location = New System.Drawing.Point(106, 224)
        Me.cmdPA2.Name = "cmdPA2"
        Me.cmdPA2.Size = New System.Drawing.Size(76, 62)
        Me.cmdPA2.TabIndex = 50
        Me.cmdPA2.Tag = "2"
        Me.cmdPA2.Text = "2"
        Me.cmdPA2.UseVisualStyleBackColor = False
        '
        'cmdPA1
        '
        Me.cmdPA1.BackColor = System.Drawing.Color.MediumBlue
        Me.cmdPA1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPA1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPA1.ForeColor = System.Drawing.Color.White
        Me.cmdPA1.Location = New System.Drawing.Point(24, 224)
        Me.cmdPA1.Name = "cmdPA1"
        Me.cmdPA1.Size = New System.Drawing.Size(76, 62)
        Me.cmdPA1.TabIndex = 49
        Me.cmdPA1.Tag = "1"
        Me.cmdPA1.Text = "1"
        Me.cmdPA1.UseVisualStyleBackColor = False
        '
        'cmdPAU
        '
        Me.cmdPAU.BackColor = System.Drawing.Color.Navy
        Me.cmdPAU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAU.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPAU.ForeColor = System.Drawing.Color.White
        Me.cmdPAU.Location = New System.Drawing.Point(24, 156)
        Me.cmdPAU.Name = "cmdPAU"
        Me.cmdPAU.Size = New System.Drawing.Size(76, 62)
        Me.cmdPAU.TabIndex = 41
        Me.cmdPAU.Tag = "u"
        Me.cmdPAU.Text = "U"
        Me.cmdPAU.UseVisualStyleBackColor = False
        '
        'cmdPAK
        '
        Me.cmdPAK.BackColor = System.Drawing.Color.Navy
        Me.cmdPAK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPAK.ForeColor = System.Drawing.Color.White
        Me.cmdPAK.Location = New System.Drawing.Point(24, 88)
        Me.cmdPAK.Name = "cmdPAK"
        Me.cmdPAK.Size = New System.Drawing.Size(76, 62)
        Me.cmdPAK.TabIndex = 31
        Me.cmdPAK.Tag = "k"
        Me.cmdPAK.Text = "K"
        Me.cmdPAK.UseVisualStyleBackColor = False
        '
        'cmdPAE
        '
        Me.cmdPAE.BackColor = System.Drawing.Color.Navy
        Me.cmdPAE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAE.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPAE.ForeColor = System.Drawing.Color.White
        Me.cmdPAE.Location = New System.Drawing.Point(352, 20)
        Me.cmdPAE.Name = "cmdPAE"
        Me.cmdPAE.Size = New System.Drawing.Size(76, 62)
        Me.cmdPAE.TabIndex = 25
        Me.cmdPAE.Tag = "e"
        Me.cmdPAE.Text = "E"
        Me.cmdPAE.UseVisualStyleBackColor = False
        '
        'cmdPAD
        '
        Me.cmdPAD.BackColor = System.Drawing.Color.Navy
        Me.cmdPAD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAD.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPAD.ForeColor = System.Drawing.Color.White
        Me.cmdPAD.Location = New System.Drawing.Point(270, 20)
        Me.cmdPAD.Name = "cmdPAD"
        Me.cmdPAD.Size = New System.Drawing.Size(76, 62)
        Me.cmdPAD.TabIndex = 24
        Me.cmdPAD.Tag = "d"
        Me.cmdPAD.Text = "D"
        Me.cmdPAD.UseVisualStyleBackColor = False
        '
        'cmdPAC
        '
        Me.cmdPAC.BackColor = System.Drawing.Color.Navy
        Me.cmdPAC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAC.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPAC.ForeColor = System.Drawing.Color.White
        Me.cmdPAC.Location = New System.Drawing.Point(188, 20)
        Me.cmdPAC.Name = "cmdPAC"
        Me.cmdPAC.Size = New System.Drawing.Size(76, 62)
        Me.cmdPAC.TabIndex = 23
        Me.cmdPAC.Tag = "c"
        Me.cmdPAC.Text = "C"
        Me.cmdPAC.UseVisualStyleBackColor = False
        '
        'cmdPAB
        '
        Me.cmdPAB.BackColor = System.Drawing.Color.Navy
        Me.cmdPAB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAB.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPAB.ForeColor = System.Drawing.Color.White
        Me.cmdPAB.Location = New System.Drawing.Point(106, 20)
        Me.cmdPAB.Name = "cmdPAB"
        Me.cmdPAB.Size = New System.Drawing.Size(76, 62)
        Me.cmdPAB.TabIndex = 22
        Me.cmdPAB.Tag = "b"
        Me.cmdPAB.Text = "B"
        Me.cmdPAB.UseVisualStyleBackColor = False
        '
        'cmdPAA
        '
        Me.cmdPAA.BackColor = System.Drawing.Color.Navy
        Me.cmdPAA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAA.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPAA.ForeColor = System.Drawing.Color.White
        Me.cmdPAA.Location = New System.Drawing.Point(24, 20)
        Me.cmdPAA.Name = "cmdPAA"
        Me.cmdPAA.Size = New System.Drawing.Size(76, 62)
        Me.cmdPAA.TabIndex = 21
        Me.cmdPAA.Tag = "a"
        Me.cmdPAA.Text = "A"
        Me.cmdPAA.UseVisualStyleBackColor = False
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.cmdPACourt)
        Me.GroupBox11.Controls.Add(Me.cmdPADrive)
        Me.GroupBox11.Controls.Add(Me.cmdPAAvenue)
        Me.GroupBox11.Controls.Add(Me.cmdPARoad)
        Me.GroupBox11.Controls.Add(Me.cmdPAStreet)
        Me.GroupBox11.ForeColor = System.Drawing.Color.White
        Me.GroupBox11.Location = New System.Drawing.Point(878, 77)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(111, 364)
        Me.GroupBox11.TabIndex = 4
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Road Types"
        '
        'cmdPACourt
        '
        Me.cmdPACourt.BackColor = System.Drawing.Color.Purple
        Me.cmdPACourt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPACourt.ForeColor = System.Drawing.Color.White
        Me.cmdPACourt.Location = New System.Drawing.Point(6, 292)
        Me.cmdPACourt.Name = "cmdPACourt"
        Me.cmdPACourt.Size = New System.Drawing.Size(98, 62)
        Me.cmdPACourt.TabIndex = 14
        Me.cmdPACourt.Tag = "0"
        Me.cmdPACourt.Text = "Parade"
        Me.cmdPACourt.UseVisualStyleBackColor = False
        '
        'cmdPADrive
        '
        Me.cmdPADrive.BackColor = System.Drawing.Color.Purple
        Me.cmdPADrive.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPADrive.ForeColor = System.Drawing.Color.White
        Me.cmdPADrive.Location = New System.Drawing.Point(6, 224)
        Me.cmdPADrive.Name = "cmdPADrive"
        Me.cmdPADrive.Size = New System.Drawing.Size(98, 62)
        Me.cmdPADrive.TabIndex = 13
        Me.cmdPADrive.Tag = "0"
        Me.cmdPADrive.Text = "Drive"
        Me.cmdPADrive.UseVisualStyleBackColor = False
        '
        'cmdPAAvenue
        '
        Me.cmdPAAvenue.BackColor = System.Drawing.Color.Purple
        Me.cmdPAAvenue.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAAvenue.ForeColor = System.Drawing.Color.White
        Me.cmdPAAvenue.Location = New System.Drawing.Point(6, 156)
        Me.cmdPAAvenue.Name = "cmdPAAvenue"
        Me.cmdPAAvenue.Size = New System.Drawing.Size(98, 62)
        Me.cmdPAAvenue.TabIndex = 12
        Me.cmdPAAvenue.Tag = "0"
        Me.cmdPAAvenue.Text = "Avenue"
        Me.cmdPAAvenue.UseVisualStyleBackColor = False
        '
        'cmdPARoad
        '
        Me.cmdPARoad.BackColor = System.Drawing.Color.Purple
        Me.cmdPARoad.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPARoad.ForeColor = System.Drawing.Color.White
        Me.cmdPARoad.Location = New System.Drawing.Point(6, 88)
        Me.cmdPARoad.Name = "cmdPARoad"
        Me.cmdPARoad.Size = New System.Drawing.Size(98, 62)
        Me.cmdPARoad.TabIndex = 11
        Me.cmdPARoad.Tag = "0"
        Me.cmdPARoad.Text = "Road"
        Me.cmdPARoad.UseVisualStyleBackColor = False
        '
        'cmdPAStreet
        '
        Me.cmdPAStreet.BackColor = System.Drawing.Color.Purple
        Me.cmdPAStreet.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPAStreet.ForeColor = System.Drawing.Color.White
        Me.cmdPAStreet.Location = New System.Drawing.Point(6, 20)
        Me.cmdPAStreet.Name = "cmdPAStreet"
        Me.cmdPAStreet.Size = New System.Drawing.Size(98, 62)
        Me.cmdPAStreet.TabIndex = 10
        Me.cmdPAStreet.Tag = "0"
        Me.cmdPAStreet.Text = "Street"
        Me.cmdPAStreet.UseVisualStyleBackColor = False
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Label29)
        Me.GroupBox12.Controls.Add(Me.txtPrivateAddress)
        Me.GroupBox12.ForeColor = System.Drawing.Color.White
        Me.GroupBox12.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(986, 67)
        Me.GroupBox12.TabIndex = 3
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Travellers"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(33, 33)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(100, 13)
        Me.Label29.TabIndex = 3
        Me.Label29.Text = "Private Address:"
        '
        'txtPrivateAddress
        '
        Me.txtPrivateAddress.BackColor = System.Drawing.Color.Wheat
        Me.txtPrivateAddress.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrivateAddress.Location = New System.Drawing.Point(156, 25)
        Me.txtPrivateAddress.Name = "txtPrivateAddress"
        Me.txtPrivateAddress.Size = New System.Drawing.Size(375, 30)
        Me.txtPrivateAddress.TabIndex = 0
        '
        'panelQRSingle
        '
        Me.panelQRSingle.Controls.Add(Me.GroupBox26)
        Me.panelQRSingle.Controls.Add(Me.GroupBox16)
        Me.panelQRSingle.Controls.Add(Me.PictureBox3)
        Me.panelQRSingle.Controls.Add(Me.Button23)
        Me.panelQRSingle.Controls.Add(Me.Button24)
        Me.panelQRSingle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panelQRSingle.Location = New System.Drawing.Point(12, 11)
        Me.panelQRSingle.Name = "panelQRSingle"
        Me.panelQRSingle.Size = New System.Drawing.Size(992, 676)
        Me.panelQRSingle.TabIndex = 8
        Me.panelQRSingle.Visible = False
        '
        'GroupBox26
        '
        Me.GroupBox26.Controls.Add(Me.cmdOCSQRClear)
        Me.GroupBox26.Controls.Add(Me.cmdOCSQR0)
        Me.GroupBox26.Controls.Add(Me.cmdOCSQR5)
        Me.GroupBox26.Controls.Add(Me.cmdOCSQR9)
        Me.GroupBox26.Controls.Add(Me.cmdOCSQR1)
        Me.GroupBox26.Controls.Add(Me.cmdOCSQR8)
        Me.GroupBox26.Controls.Add(Me.cmdOCSQR2)
        Me.GroupBox26.Controls.Add(Me.cmdOCSQR7)
        Me.GroupBox26.Controls.Add(Me.cmdOCSQR3)
        Me.GroupBox26.Controls.Add(Me.cmdOCSQR6)
        Me.GroupBox26.Controls.Add(Me.cmdOCSQR4)
        Me.GroupBox26.Controls.Add(Me.cmdOCSQRFocus)
        Me.GroupBox26.Controls.Add(Me.Label43)
        Me.GroupBox26.Controls.Add(Me.txtOCSQR)
        Me.GroupBox26.ForeColor = System.Drawing.Color.White
        Me.GroupBox26.Location = New System.Drawing.Point(12, 403)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(968, 167)
        Me.GroupBox26.TabIndex = 104
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "Tot Ticket Number"
        '
        'cmdOCSQRClear
        '
        Me.cmdOCSQRClear.BackColor = System.Drawing.Color.DarkSlateGray
        Me.cmdOCSQRClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCSQRClear.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCSQRClear.ForeColor = System.Drawing.Color.White
        Me.cmdOCSQRClear.Location = New System.Drawing.Point(774, 88)
        Me.cmdOCSQRClear.Name = "cmdOCSQRClear"
        Me.cmdOCSQRClear.Size = New System.Drawing.Size(158, 62)
        Me.cmdOCSQRClear.TabIndex = 78
        Me.cmdOCSQRClear.Tag = "0"
        Me.cmdOCSQRClear.Text = "Clear"
        Me.cmdOCSQRClear.UseVisualStyleBackColor = False
        '
        'cmdOCSQR0
        '
        Me.cmdOCSQR0.BackColor = System.Drawing.Color.Blue
        Me.cmdOCSQR0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCSQR0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCSQR0.ForeColor = System.Drawing.Color.White
        Me.cmdOCSQR0.Location = New System.Drawing.Point(692, 88)
        Me.cmdOCSQR0.Name = "cmdOCSQR0"
        Me.cmdOCSQR0.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCSQR0.TabIndex = 77
        Me.cmdOCSQR0.Tag = "0"
        Me.cmdOCSQR0.Text = "0"
        Me.cmdOCSQR0.UseVisualStyleBackColor = False
        '
        'cmdOCSQR5
        '
        Me.cmdOCSQR5.BackColor = System.Drawing.Color.Blue
        Me.cmdOCSQR5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCSQR5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCSQR5.ForeColor = System.Drawing.Color.White
        Me.cmdOCSQR5.Location = New System.Drawing.Point(774, 20)
        Me.cmdOCSQR5.Name = "cmdOCSQR5"
        Me.cmdOCSQR5.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCSQR5.TabIndex = 72
        Me.cmdOCSQR5.Tag = "5"
        Me.cmdOCSQR5.Text = "5"
        Me.cmdOCSQR5.UseVisualStyleBackColor = False
        '
        'cmdOCSQR9
        '
        Me.cmdOCSQR9.BackColor = System.Drawing.Color.Blue
        Me.cmdOCSQR9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCSQR9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCSQR9.ForeColor = System.Drawing.Color.White
        Me.cmdOCSQR9.Location = New System.Drawing.Point(610, 88)
        Me.cmdOCSQR9.Name = "cmdOCSQR9"
        Me.cmdOCSQR9.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCSQR9.TabIndex = 76
        Me.cmdOCSQR9.Tag = "9"
        Me.cmdOCSQR9.Text = "9"
        Me.cmdOCSQR9.UseVisualStyleBackColor = False
        '
        'cmdOCSQR1
        '
        Me.cmdOCSQR1.BackColor = System.Drawing.Color.Blue
        Me.cmdOCSQR1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCSQR1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCSQR1.ForeColor = System.Drawing.Color.White
        Me.cmdOCSQR1.Location = New System.Drawing.Point(446, 20)
        Me.cmdOCSQR1.Name = "cmdOCSQR1"
        Me.cmdOCSQR1.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCSQR1.TabIndex = 68
        Me.cmdOCSQR1.Tag = "1"
        Me.cmdOCSQR1.Text = "1"
        Me.cmdOCSQR1.UseVisualStyleBackColor = False
        '
        'cmdOCSQR8
        '
        Me.cmdOCSQR8.BackColor = System.Drawing.Color.Blue
        Me.cmdOCSQR8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCSQR8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCSQR8.ForeColor = System.Drawing.Color.White
        Me.cmdOCSQR8.Location = New System.Drawing.Point(528, 88)
        Me.cmdOCSQR8.Name = "cmdOCSQR8"
        Me.cmdOCSQR8.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCSQR8.TabIndex = 75
        Me.cmdOCSQR8.Tag = "8"
        Me.cmdOCSQR8.Text = "8"
        Me.cmdOCSQR8.UseVisualStyleBackColor = False
        '
        'cmdOCSQR2
        '
        Me.cmdOCSQR2.BackColor = System.Drawing.Color.Blue
        Me.cmdOCSQR2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCSQR2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCSQR2.ForeColor = System.Drawing.Color.White
        Me.cmdOCSQR2.Location = New System.Drawing.Point(528, 20)
        Me.cmdOCSQR2.Name = "cmdOCSQR2"
        Me.cmdOCSQR2.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCSQR2.TabIndex = 69
        Me.cmdOCSQR2.Tag = "2"
        Me.cmdOCSQR2.Text = "2"
        Me.cmdOCSQR2.UseVisualStyleBackColor = False
        '
        'cmdOCSQR7
        '
        Me.cmdOCSQR7.BackColor = System.Drawing.Color.Blue
        Me.cmdOCSQR7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCSQR7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCSQR7.ForeColor = System.Drawing.Color.White
        Me.cmdOCSQR7.Location = New System.Drawing.Point(446, 88)
        Me.cmdOCSQR7.Name = "cmdOCSQR7"
        Me.cmdOCSQR7.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCSQR7.TabIndex = 74
        Me.cmdOCSQR7.Tag = "7"
        Me.cmdOCSQR7.Text = "7"
        Me.cmdOCSQR7.UseVisualStyleBackColor = False
        '
        'cmdOCSQR3
        '
        Me.cmdOCSQR3.BackColor = System.Drawing.Color.Blue
        Me.cmdOCSQR3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCSQR3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCSQR3.ForeColor = System.Drawing.Color.White
        Me.cmdOCSQR3.Location = New System.Drawing.Point(610, 20)
        Me.cmdOCSQR3.Name = "cmdOCSQR3"
        Me.cmdOCSQR3.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCSQR3.TabIndex = 70
        Me.cmdOCSQR3.Tag = "3"
        Me.cmdOCSQR3.Text = "3"
        Me.cmdOCSQR3.UseVisualStyleBackColor = False
        '
        'cmdOCSQR6
        '
        Me.cmdOCSQR6.BackColor = System.Drawing.Color.Blue
        Me.cmdOCSQR6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCSQR6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCSQR6.ForeColor = System.Drawing.Color.White
        Me.cmdOCSQR6.Location = New System.Drawing.Point(856, 20)
        Me.cmdOCSQR6.Name = "cmdOCSQR6"
        Me.cmdOCSQR6.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCSQR6.TabIndex = 73
        Me.cmdOCSQR6.Tag = "6"
        Me.cmdOCSQR6.Text = "6"
        Me.cmdOCSQR6.UseVisualStyleBackColor = False
        '
        'cmdOCSQR4
        '
        Me.cmdOCSQR4.BackColor = System.Drawing.Color.Blue
        Me.cmdOCSQR4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCSQR4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCSQR4.ForeColor = System.Drawing.Color.White
        Me.cmdOCSQR4.Location = New System.Drawing.Point(692, 20)
        Me.cmdOCSQR4.Name = "cmdOCSQR4"
        Me.cmdOCSQR4.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCSQR4.TabIndex = 71
        Me.cmdOCSQR4.Tag = "4"
        Me.cmdOCSQR4.Text = "4"
        Me.cmdOCSQR4.UseVisualStyleBackColor = False
        '
        'cmdOCSQRFocus
        '
        Me.cmdOCSQRFocus.BackColor = System.Drawing.Color.SlateGray
        Me.cmdOCSQRFocus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCSQRFocus.ForeColor = System.Drawing.Color.White
        Me.cmdOCSQRFocus.Image = CType(resources.GetObject("cmdOCSQRFocus.Image"), System.Drawing.Image)
        Me.cmdOCSQRFocus.Location = New System.Drawing.Point(348, 56)
        Me.cmdOCSQRFocus.Name = "cmdOCSQRFocus"
        Me.cmdOCSQRFocus.Size = New System.Drawing.Size(59, 50)
        Me.cmdOCSQRFocus.TabIndex = 18
        Me.cmdOCSQRFocus.Tag = "0"
        Me.cmdOCSQRFocus.UseVisualStyleBackColor = False
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(26, 75)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(92, 13)
        Me.Label43.TabIndex = 16
        Me.Label43.Text = "Ticket Number:"
        '
        'txtOCSQR
        '
        Me.txtOCSQR.BackColor = System.Drawing.Color.Wheat
        Me.txtOCSQR.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOCSQR.Location = New System.Drawing.Point(137, 67)
        Me.txtOCSQR.MaxLength = 9
        Me.txtOCSQR.Name = "txtOCSQR"
        Me.txtOCSQR.Size = New System.Drawing.Size(192, 30)
        Me.txtOCSQR.TabIndex = 14
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.labQRSeniors)
        Me.GroupBox16.Controls.Add(Me.Label31)
        Me.GroupBox16.Controls.Add(Me.labQRStation)
        Me.GroupBox16.Controls.Add(Me.Label27)
        Me.GroupBox16.Controls.Add(Me.labQRComments)
        Me.GroupBox16.Controls.Add(Me.labQRChildren)
        Me.GroupBox16.Controls.Add(Me.labQRBookingNumber)
        Me.GroupBox16.Controls.Add(Me.Label32)
        Me.GroupBox16.Controls.Add(Me.labQRVoucher)
        Me.GroupBox16.Controls.Add(Me.Label35)
        Me.GroupBox16.Controls.Add(Me.labQRPayment)
        Me.GroupBox16.Controls.Add(Me.Label37)
        Me.GroupBox16.Controls.Add(Me.Label38)
        Me.GroupBox16.Controls.Add(Me.Label39)
        Me.GroupBox16.Controls.Add(Me.labQRAdults)
        Me.GroupBox16.Controls.Add(Me.Label42)
        Me.GroupBox16.Controls.Add(Me.labQRPartyName)
        Me.GroupBox16.Controls.Add(Me.Label45)
        Me.GroupBox16.Controls.Add(Me.Label47)
        Me.GroupBox16.Controls.Add(Me.Label51)
        Me.GroupBox16.ForeColor = System.Drawing.Color.White
        Me.GroupBox16.Location = New System.Drawing.Point(12, 91)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(968, 309)
        Me.GroupBox16.TabIndex = 92
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Travel Confirmation"
        '
        'labQRSeniors
        '
        Me.labQRSeniors.AutoSize = True
        Me.labQRSeniors.Location = New System.Drawing.Point(196, 197)
        Me.labQRSeniors.Name = "labQRSeniors"
        Me.labQRSeniors.Size = New System.Drawing.Size(14, 13)
        Me.labQRSeniors.TabIndex = 112
        Me.labQRSeniors.Text = "0"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.DarkGray
        Me.Label31.Location = New System.Drawing.Point(127, 197)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(52, 13)
        Me.Label31.TabIndex = 111
        Me.Label31.Text = "Seniors:"
        '
        'labQRStation
        '
        Me.labQRStation.AutoSize = True
        Me.labQRStation.Location = New System.Drawing.Point(196, 129)
        Me.labQRStation.Name = "labQRStation"
        Me.labQRStation.Size = New System.Drawing.Size(83, 13)
        Me.labQRStation.TabIndex = 110
        Me.labQRStation.Text = "Station Name"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.DarkGray
        Me.Label27.Location = New System.Drawing.Point(131, 129)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(51, 13)
        Me.Label27.TabIndex = 109
        Me.Label27.Text = "Station:"
        '
        'labQRComments
        '
        Me.labQRComments.AutoSize = True
        Me.labQRComments.Location = New System.Drawing.Point(196, 265)
        Me.labQRComments.Name = "labQRComments"
        Me.labQRComments.Size = New System.Drawing.Size(14, 13)
        Me.labQRComments.TabIndex = 108
        Me.labQRComments.Text = "0"
        '
        'labQRChildren
        '
        Me.labQRChildren.AutoSize = True
        Me.labQRChildren.Location = New System.Drawing.Point(196, 231)
        Me.labQRChildren.Name = "labQRChildren"
        Me.labQRChildren.Size = New System.Drawing.Size(14, 13)
        Me.labQRChildren.TabIndex = 107
        Me.labQRChildren.Text = "0"
        '
        'labQRBookingNumber
        '
        Me.labQRBookingNumber.AutoSize = True
        Me.labQRBookingNumber.Location = New System.Drawing.Point(196, 27)
        Me.labQRBookingNumber.Name = "labQRBookingNumber"
        Me.labQRBookingNumber.Size = New System.Drawing.Size(56, 13)
        Me.labQRBookingNumber.TabIndex = 106
        Me.labQRBookingNumber.Text = "2000000"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.DarkGray
        Me.Label32.Location = New System.Drawing.Point(56, 27)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(126, 13)
        Me.Label32.TabIndex = 105
        Me.Label32.Text = "Reservation Number:"
        '
        'labQRVoucher
        '
        Me.labQRVoucher.AutoSize = True
        Me.labQRVoucher.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labQRVoucher.ForeColor = System.Drawing.Color.Yellow
        Me.labQRVoucher.Location = New System.Drawing.Point(590, 169)
        Me.labQRVoucher.Name = "labQRVoucher"
        Me.labQRVoucher.Size = New System.Drawing.Size(70, 23)
        Me.labQRVoucher.TabIndex = 104
        Me.labQRVoucher.Text = "$ 0.00"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.DarkGray
        Me.Label35.Location = New System.Drawing.Point(482, 175)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(97, 13)
        Me.Label35.TabIndex = 103
        Me.Label35.Text = "Collect Voucher:"
        '
        'labQRPayment
        '
        Me.labQRPayment.AutoSize = True
        Me.labQRPayment.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labQRPayment.ForeColor = System.Drawing.Color.Yellow
        Me.labQRPayment.Location = New System.Drawing.Point(590, 121)
        Me.labQRPayment.Name = "labQRPayment"
        Me.labQRPayment.Size = New System.Drawing.Size(70, 23)
        Me.labQRPayment.TabIndex = 100
        Me.labQRPayment.Text = "$ 0.00"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.DarkGray
        Me.Label37.Location = New System.Drawing.Point(478, 129)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(101, 13)
        Me.Label37.TabIndex = 99
        Me.Label37.Text = "Payment Status:"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.DarkGray
        Me.Label38.Location = New System.Drawing.Point(112, 265)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(71, 13)
        Me.Label38.TabIndex = 93
        Me.Label38.Text = "Comments:"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.DarkGray
        Me.Label39.Location = New System.Drawing.Point(126, 231)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(56, 13)
        Me.Label39.TabIndex = 89
        Me.Label39.Text = "Children:"
        '
        'labQRAdults
        '
        Me.labQRAdults.AutoSize = True
        Me.labQRAdults.Location = New System.Drawing.Point(196, 163)
        Me.labQRAdults.Name = "labQRAdults"
        Me.labQRAdults.Size = New System.Drawing.Size(14, 13)
        Me.labQRAdults.TabIndex = 88
        Me.labQRAdults.Text = "0"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.DarkGray
        Me.Label42.Location = New System.Drawing.Point(135, 163)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(46, 13)
        Me.Label42.TabIndex = 87
        Me.Label42.Text = "Adults:"
        '
        'labQRPartyName
        '
        Me.labQRPartyName.AutoSize = True
        Me.labQRPartyName.Location = New System.Drawing.Point(196, 95)
        Me.labQRPartyName.Name = "labQRPartyName"
        Me.labQRPartyName.Size = New System.Drawing.Size(104, 13)
        Me.labQRPartyName.TabIndex = 86
        Me.labQRPartyName.Text = "Sam Example"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.DarkGray
        Me.Label45.Location = New System.Drawing.Point(86, 95)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(96, 13)
        Me.Label45.TabIndex = 85
        Me.Label45.Text = "Traveller Name:"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(196, 61)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(117, 13)
        Me.Label47.TabIndex = 84
        Me.Label47.Text = "Single QR Suburban"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.DarkGray
        Me.Label51.Location = New System.Drawing.Point(130, 61)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(52, 13)
        Me.Label51.TabIndex = 83
        Me.Label51.Text = "Service:"
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(12, 9)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(350, 62)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 91
        Me.PictureBox3.TabStop = False
        '
        'Button23
        '
        Me.Button23.BackColor = System.Drawing.Color.Maroon
        Me.Button23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button23.ForeColor = System.Drawing.Color.White
        Me.Button23.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button23.Location = New System.Drawing.Point(866, 604)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(114, 64)
        Me.Button23.TabIndex = 90
        Me.Button23.Tag = "0"
        Me.Button23.Text = "Process"
        Me.Button23.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button23.UseVisualStyleBackColor = False
        '
        'Button24
        '
        Me.Button24.BackColor = System.Drawing.Color.Navy
        Me.Button24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button24.ForeColor = System.Drawing.Color.White
        Me.Button24.Image = CType(resources.GetObject("Button24.Image"), System.Drawing.Image)
        Me.Button24.Location = New System.Drawing.Point(746, 604)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(114, 64)
        Me.Button24.TabIndex = 89
        Me.Button24.Tag = "0"
        Me.Button24.Text = "Back"
        Me.Button24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button24.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button24.UseVisualStyleBackColor = False
        '
        'panelTTSingle
        '
        Me.panelTTSingle.Controls.Add(Me.GroupBox24)
        Me.panelTTSingle.Controls.Add(Me.GroupBox15)
        Me.panelTTSingle.Controls.Add(Me.PictureBox2)
        Me.panelTTSingle.Controls.Add(Me.Button25)
        Me.panelTTSingle.Controls.Add(Me.Button26)
        Me.panelTTSingle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panelTTSingle.Location = New System.Drawing.Point(12, 10)
        Me.panelTTSingle.Name = "panelTTSingle"
        Me.panelTTSingle.Size = New System.Drawing.Size(992, 676)
        Me.panelTTSingle.TabIndex = 9
        Me.panelTTSingle.Visible = False
        '
        'GroupBox24
        '
        Me.GroupBox24.Controls.Add(Me.cmdOCTTClear)
        Me.GroupBox24.Controls.Add(Me.cmdOCTT0)
        Me.GroupBox24.Controls.Add(Me.cmdOCTT5)
        Me.GroupBox24.Controls.Add(Me.cmdOCTT9)
        Me.GroupBox24.Controls.Add(Me.cmdOCTT1)
        Me.GroupBox24.Controls.Add(Me.cmdOCTT8)
        Me.GroupBox24.Controls.Add(Me.cmdOCTT2)
        Me.GroupBox24.Controls.Add(Me.cmdOCTT7)
        Me.GroupBox24.Controls.Add(Me.cmdOCTT3)
        Me.GroupBox24.Controls.Add(Me.cmdOCTT6)
        Me.GroupBox24.Controls.Add(Me.cmdOCTT4)
        Me.GroupBox24.Controls.Add(Me.cmdOCTTFocus)
        Me.GroupBox24.Controls.Add(Me.Label41)
        Me.GroupBox24.Controls.Add(Me.txtOCTT)
        Me.GroupBox24.ForeColor = System.Drawing.Color.White
        Me.GroupBox24.Location = New System.Drawing.Point(19, 354)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(953, 167)
        Me.GroupBox24.TabIndex = 103
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "Tot Ticket Number"
        '
        'cmdOCTTClear
        '
        Me.cmdOCTTClear.BackColor = System.Drawing.Color.DarkSlateGray
        Me.cmdOCTTClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCTTClear.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCTTClear.ForeColor = System.Drawing.Color.White
        Me.cmdOCTTClear.Location = New System.Drawing.Point(774, 88)
        Me.cmdOCTTClear.Name = "cmdOCTTClear"
        Me.cmdOCTTClear.Size = New System.Drawing.Size(158, 62)
        Me.cmdOCTTClear.TabIndex = 78
        Me.cmdOCTTClear.Tag = "0"
        Me.cmdOCTTClear.Text = "Clear"
        Me.cmdOCTTClear.UseVisualStyleBackColor = False
        '
        'cmdOCTT0
        '
        Me.cmdOCTT0.BackColor = System.Drawing.Color.Blue
        Me.cmdOCTT0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCTT0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCTT0.ForeColor = System.Drawing.Color.White
        Me.cmdOCTT0.Location = New System.Drawing.Point(692, 88)
        Me.cmdOCTT0.Name = "cmdOCTT0"
        Me.cmdOCTT0.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCTT0.TabIndex = 77
        Me.cmdOCTT0.Tag = "0"
        Me.cmdOCTT0.Text = "0"
        Me.cmdOCTT0.UseVisualStyleBackColor = False
        '
        'cmdOCTT5
        '
        Me.cmdOCTT5.BackColor = System.Drawing.Color.Blue
        Me.cmdOCTT5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCTT5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCTT5.ForeColor = System.Drawing.Color.White
        Me.cmdOCTT5.Location = New System.Drawing.Point(774, 20)
        Me.cmdOCTT5.Name = "cmdOCTT5"
        Me.cmdOCTT5.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCTT5.TabIndex = 72
        Me.cmdOCTT5.Tag = "5"
        Me.cmdOCTT5.Text = "5"
        Me.cmdOCTT5.UseVisualStyleBackColor = False
        '
        'cmdOCTT9
        '
        Me.cmdOCTT9.BackColor = System.Drawing.Color.Blue
        Me.cmdOCTT9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCTT9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCTT9.ForeColor = System.Drawing.Color.White
        Me.cmdOCTT9.Location = New System.Drawing.Point(610, 88)
        Me.cmdOCTT9.Name = "cmdOCTT9"
        Me.cmdOCTT9.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCTT9.TabIndex = 76
        Me.cmdOCTT9.Tag = "9"
        Me.cmdOCTT9.Text = "9"
        Me.cmdOCTT9.UseVisualStyleBackColor = False
        '
        'cmdOCTT1
        '
        Me.cmdOCTT1.BackColor = System.Drawing.Color.Blue
        Me.cmdOCTT1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCTT1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCTT1.ForeColor = System.Drawing.Color.White
        Me.cmdOCTT1.Location = New System.Drawing.Point(446, 20)
        Me.cmdOCTT1.Name = "cmdOCTT1"
        Me.cmdOCTT1.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCTT1.TabIndex = 68
        Me.cmdOCTT1.Tag = "1"
        Me.cmdOCTT1.Text = "1"
        Me.cmdOCTT1.UseVisualStyleBackColor = False
        '
        'cmdOCTT8
        '
        Me.cmdOCTT8.BackColor = System.Drawing.Color.Blue
        Me.cmdOCTT8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCTT8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCTT8.ForeColor = System.Drawing.Color.White
        Me.cmdOCTT8.Location = New System.Drawing.Point(528, 88)
        Me.cmdOCTT8.Name = "cmdOCTT8"
        Me.cmdOCTT8.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCTT8.TabIndex = 75
        Me.cmdOCTT8.Tag = "8"
        Me.cmdOCTT8.Text = "8"
        Me.cmdOCTT8.UseVisualStyleBackColor = False
        '
        'cmdOCTT2
        '
        Me.cmdOCTT2.BackColor = System.Drawing.Color.Blue
        Me.cmdOCTT2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCTT2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCTT2.ForeColor = System.Drawing.Color.White
        Me.cmdOCTT2.Location = New System.Drawing.Point(528, 20)
        Me.cmdOCTT2.Name = "cmdOCTT2"
        Me.cmdOCTT2.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCTT2.TabIndex = 69
        Me.cmdOCTT2.Tag = "2"
        Me.cmdOCTT2.Text = "2"
        Me.cmdOCTT2.UseVisualStyleBackColor = False
        '
        'cmdOCTT7
        '
        Me.cmdOCTT7.BackColor = System.Drawing.Color.Blue
        Me.cmdOCTT7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCTT7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCTT7.ForeColor = System.Drawing.Color.White
        Me.cmdOCTT7.Location = New System.Drawing.Point(446, 88)
        Me.cmdOCTT7.Name = "cmdOCTT7"
        Me.cmdOCTT7.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCTT7.TabIndex = 74
        Me.cmdOCTT7.Tag = "7"
        Me.cmdOCTT7.Text = "7"
        Me.cmdOCTT7.UseVisualStyleBackColor = False
        '
        'cmdOCTT3
        '
        Me.cmdOCTT3.BackColor = System.Drawing.Color.Blue
        Me.cmdOCTT3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCTT3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCTT3.ForeColor = System.Drawing.Color.White
        Me.cmdOCTT3.Location = New System.Drawing.Point(610, 20)
        Me.cmdOCTT3.Name = "cmdOCTT3"
        Me.cmdOCTT3.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCTT3.TabIndex = 70
        Me.cmdOCTT3.Tag = "3"
        Me.cmdOCTT3.Text = "3"
        Me.cmdOCTT3.UseVisualStyleBackColor = False
        '
        'cmdOCTT6
        '
        Me.cmdOCTT6.BackColor = System.Drawing.Color.Blue
        Me.cmdOCTT6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCTT6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCTT6.ForeColor = System.Drawing.Color.White
        Me.cmdOCTT6.Location = New System.Drawing.Point(856, 20)
        Me.cmdOCTT6.Name = "cmdOCTT6"
        Me.cmdOCTT6.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCTT6.TabIndex = 73
        Me.cmdOCTT6.Tag = "6"
        Me.cmdOCTT6.Text = "6"
        Me.cmdOCTT6.UseVisualStyleBackColor = False
        '
        'cmdOCTT4
        '
        Me.cmdOCTT4.BackColor = System.Drawing.Color.Blue
        Me.cmdOCTT4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCTT4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCTT4.ForeColor = System.Drawing.Color.White
        Me.cmdOCTT4.Location = New System.Drawing.Point(692, 20)
        Me.cmdOCTT4.Name = "cmdOCTT4"
        Me.cmdOCTT4.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCTT4.TabIndex = 71
        Me.cmdOCTT4.Tag = "4"
        Me.cmdOCTT4.Text = "4"
        Me.cmdOCTT4.UseVisualStyleBackColor = False
        '
        'cmdOCTTFocus
        '
        Me.cmdOCTTFocus.BackColor = System.Drawing.Color.SlateGray
        Me.cmdOCTTFocus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCTTFocus.ForeColor = System.Drawing.Color.White
        Me.cmdOCTTFocus.Image = CType(resources.GetObject("cmdOCTTFocus.Image"), System.Drawing.Image)
        Me.cmdOCTTFocus.Location = New System.Drawing.Point(348, 56)
        Me.cmdOCTTFocus.Name = "cmdOCTTFocus"
        Me.cmdOCTTFocus.Size = New System.Drawing.Size(59, 50)
        Me.cmdOCTTFocus.TabIndex = 18
        Me.cmdOCTTFocus.Tag = "0"
        Me.cmdOCTTFocus.UseVisualStyleBackColor = False
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(26, 75)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(92, 13)
        Me.Label41.TabIndex = 16
        Me.Label41.Text = "Ticket Number:"
        '
        'txtOCTT
        '
        Me.txtOCTT.BackColor = System.Drawing.Color.Wheat
        Me.txtOCTT.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOCTT.Location = New System.Drawing.Point(137, 67)
        Me.txtOCTT.MaxLength = 9
        Me.txtOCTT.Name = "txtOCTT"
        Me.txtOCTT.Size = New System.Drawing.Size(192, 30)
        Me.txtOCTT.TabIndex = 14
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.labTTComments)
        Me.GroupBox15.Controls.Add(Me.labTTChildren)
        Me.GroupBox15.Controls.Add(Me.labTTBookingNumber)
        Me.GroupBox15.Controls.Add(Me.Label26)
        Me.GroupBox15.Controls.Add(Me.labVoucher)
        Me.GroupBox15.Controls.Add(Me.Label30)
        Me.GroupBox15.Controls.Add(Me.labPayment)
        Me.GroupBox15.Controls.Add(Me.Label34)
        Me.GroupBox15.Controls.Add(Me.Label40)
        Me.GroupBox15.Controls.Add(Me.Label44)
        Me.GroupBox15.Controls.Add(Me.labTTAdults)
        Me.GroupBox15.Controls.Add(Me.Label46)
        Me.GroupBox15.Controls.Add(Me.labTTPartyName)
        Me.GroupBox15.Controls.Add(Me.Label48)
        Me.GroupBox15.Controls.Add(Me.Label49)
        Me.GroupBox15.Controls.Add(Me.Label50)
        Me.GroupBox15.ForeColor = System.Drawing.Color.White
        Me.GroupBox15.Location = New System.Drawing.Point(19, 115)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(953, 234)
        Me.GroupBox15.TabIndex = 92
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Travel Confirmation"
        '
        'labTTComments
        '
        Me.labTTComments.AutoSize = True
        Me.labTTComments.Location = New System.Drawing.Point(196, 197)
        Me.labTTComments.Name = "labTTComments"
        Me.labTTComments.Size = New System.Drawing.Size(14, 13)
        Me.labTTComments.TabIndex = 108
        Me.labTTComments.Text = "0"
        '
        'labTTChildren
        '
        Me.labTTChildren.AutoSize = True
        Me.labTTChildren.Location = New System.Drawing.Point(196, 163)
        Me.labTTChildren.Name = "labTTChildren"
        Me.labTTChildren.Size = New System.Drawing.Size(14, 13)
        Me.labTTChildren.TabIndex = 107
        Me.labTTChildren.Text = "0"
        '
        'labTTBookingNumber
        '
        Me.labTTBookingNumber.AutoSize = True
        Me.labTTBookingNumber.Location = New System.Drawing.Point(196, 27)
        Me.labTTBookingNumber.Name = "labTTBookingNumber"
        Me.labTTBookingNumber.Size = New System.Drawing.Size(56, 13)
        Me.labTTBookingNumber.TabIndex = 106
        Me.labTTBookingNumber.Text = "2000000"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.DarkGray
        Me.Label26.Location = New System.Drawing.Point(56, 27)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(126, 13)
        Me.Label26.TabIndex = 105
        Me.Label26.Text = "Reservation Number:"
        '
        'labVoucher
        '
        Me.labVoucher.AutoSize = True
        Me.labVoucher.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labVoucher.ForeColor = System.Drawing.Color.Yellow
        Me.labVoucher.Location = New System.Drawing.Point(590, 169)
        Me.labVoucher.Name = "labVoucher"
        Me.labVoucher.Size = New System.Drawing.Size(70, 23)
        Me.labVoucher.TabIndex = 104
        Me.labVoucher.Text = "$ 0.00"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.ForeColor = System.Drawing.Color.DarkGray
        Me.Label30.Location = New System.Drawing.Point(482, 175)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(97, 13)
        Me.Label30.TabIndex = 103
        Me.Label30.Text = "Collect Voucher:"
        '
        'labPayment
        '
        Me.labPayment.AutoSize = True
        Me.labPayment.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labPayment.ForeColor = System.Drawing.Color.Yellow
        Me.labPayment.Location = New System.Drawing.Point(590, 121)
        Me.labPayment.Name = "labPayment"
        Me.labPayment.Size = New System.Drawing.Size(70, 23)
        Me.labPayment.TabIndex = 100
        Me.labPayment.Text = "$ 0.00"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.ForeColor = System.Drawing.Color.DarkGray
        Me.Label34.Location = New System.Drawing.Point(478, 129)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(101, 13)
        Me.Label34.TabIndex = 99
        Me.Label34.Text = "Payment Status:"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.DarkGray
        Me.Label40.Location = New System.Drawing.Point(112, 197)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(71, 13)
        Me.Label40.TabIndex = 93
        Me.Label40.Text = "Comments:"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.DarkGray
        Me.Label44.Location = New System.Drawing.Point(126, 163)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(56, 13)
        Me.Label44.TabIndex = 89
        Me.Label44.Text = "Children:"
        '
        'labTTAdults
        '
        Me.labTTAdults.AutoSize = True
        Me.labTTAdults.Location = New System.Drawing.Point(196, 129)
        Me.labTTAdults.Name = "labTTAdults"
        Me.labTTAdults.Size = New System.Drawing.Size(14, 13)
        Me.labTTAdults.TabIndex = 88
        Me.labTTAdults.Text = "0"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.DarkGray
        Me.Label46.Location = New System.Drawing.Point(136, 129)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(46, 13)
        Me.Label46.TabIndex = 87
        Me.Label46.Text = "Adults:"
        '
        'labTTPartyName
        '
        Me.labTTPartyName.AutoSize = True
        Me.labTTPartyName.Location = New System.Drawing.Point(196, 95)
        Me.labTTPartyName.Name = "labTTPartyName"
        Me.labTTPartyName.Size = New System.Drawing.Size(104, 13)
        Me.labTTPartyName.TabIndex = 86
        Me.labTTPartyName.Text = "Sam Example"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.DarkGray
        Me.Label48.Location = New System.Drawing.Point(86, 95)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(96, 13)
        Me.Label48.TabIndex = 85
        Me.Label48.Text = "Traveller Name:"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(196, 61)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(145, 13)
        Me.Label49.TabIndex = 84
        Me.Label49.Text = "Single Terminal Transfer"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
    End Sub

End Class
