Partial Class frmTouchScreen
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTouchScreen))
        Me.cmdUpgrade6.Image = CType(resources.GetObject("cmdUpgrade6.Image"), System.Drawing.Image)
        Me.cmdUpgrade6.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdUpgrade6.Location = New System.Drawing.Point(689, 63)
        Me.cmdUpgrade6.Name = "cmdUpgrade6"
        Me.cmdUpgrade6.Size = New System.Drawing.Size(32, 23)
        Me.cmdUpgrade6.TabIndex = 60
        Me.cmdUpgrade6.Tag = "5"
        Me.cmdUpgrade6.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdUpgrade6.UseVisualStyleBackColor = False
        '
        'cmdUpgrade5
        '
        Me.cmdUpgrade5.BackColor = System.Drawing.Color.Yellow
        Me.cmdUpgrade5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdUpgrade5.Image = CType(resources.GetObject("cmdUpgrade5.Image"), System.Drawing.Image)
        Me.cmdUpgrade5.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdUpgrade5.Location = New System.Drawing.Point(215, 343)
        Me.cmdUpgrade5.Name = "cmdUpgrade5"
        Me.cmdUpgrade5.Size = New System.Drawing.Size(32, 23)
        Me.cmdUpgrade5.TabIndex = 59
        Me.cmdUpgrade5.Tag = "4"
        Me.cmdUpgrade5.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdUpgrade5.UseVisualStyleBackColor = False
        '
        'cmdUpgrade4
        '
        Me.cmdUpgrade4.BackColor = System.Drawing.Color.Yellow
        Me.cmdUpgrade4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdUpgrade4.Image = CType(resources.GetObject("cmdUpgrade4.Image"), System.Drawing.Image)
        Me.cmdUpgrade4.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdUpgrade4.Location = New System.Drawing.Point(215, 273)
        Me.cmdUpgrade4.Name = "cmdUpgrade4"
        Me.cmdUpgrade4.Size = New System.Drawing.Size(32, 23)
        Me.cmdUpgrade4.TabIndex = 58
        Me.cmdUpgrade4.Tag = "3"
        Me.cmdUpgrade4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdUpgrade4.UseVisualStyleBackColor = False
        '
        'cmdUpgrade3
        '
        Me.cmdUpgrade3.BackColor = System.Drawing.Color.Yellow
        Me.cmdUpgrade3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdUpgrade3.Image = CType(resources.GetObject("cmdUpgrade3.Image"), System.Drawing.Image)
        Me.cmdUpgrade3.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdUpgrade3.Location = New System.Drawing.Point(215, 203)
        Me.cmdUpgrade3.Name = "cmdUpgrade3"
        Me.cmdUpgrade3.Size = New System.Drawing.Size(32, 23)
        Me.cmdUpgrade3.TabIndex = 57
        Me.cmdUpgrade3.Tag = "2"
        Me.cmdUpgrade3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdUpgrade3.UseVisualStyleBackColor = False
        '
        'cmdUpgrade2
        '
        Me.cmdUpgrade2.BackColor = System.Drawing.Color.Yellow
        Me.cmdUpgrade2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdUpgrade2.Image = CType(resources.GetObject("cmdUpgrade2.Image"), System.Drawing.Image)
        Me.cmdUpgrade2.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdUpgrade2.Location = New System.Drawing.Point(215, 133)
        Me.cmdUpgrade2.Name = "cmdUpgrade2"
        Me.cmdUpgrade2.Size = New System.Drawing.Size(32, 23)
        Me.cmdUpgrade2.TabIndex = 56
        Me.cmdUpgrade2.Tag = "1"
        Me.cmdUpgrade2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdUpgrade2.UseVisualStyleBackColor = False
        '
        'cmdUpgrade1
        '
        Me.cmdUpgrade1.BackColor = System.Drawing.Color.Yellow
        Me.cmdUpgrade1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdUpgrade1.Image = CType(resources.GetObject("cmdUpgrade1.Image"), System.Drawing.Image)
        Me.cmdUpgrade1.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdUpgrade1.Location = New System.Drawing.Point(215, 63)
        Me.cmdUpgrade1.Name = "cmdUpgrade1"
        Me.cmdUpgrade1.Size = New System.Drawing.Size(32, 23)
        Me.cmdUpgrade1.TabIndex = 55
        Me.cmdUpgrade1.Tag = "0"
        Me.cmdUpgrade1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdUpgrade1.UseVisualStyleBackColor = False
        '
        'labStartFlight10
        '
        Me.labStartFlight10.AutoSize = True
        Me.labStartFlight10.Location = New System.Drawing.Point(627, 352)
        Me.labStartFlight10.Name = "labStartFlight10"
        Me.labStartFlight10.Size = New System.Drawing.Size(38, 13)
        Me.labStartFlight10.TabIndex = 46
        Me.labStartFlight10.Text = "Flight"
        '
        'labStartTime10
        '
        Me.labStartTime10.AutoSize = True
        Me.labStartTime10.Location = New System.Drawing.Point(627, 337)
        Me.labStartTime10.Name = "labStartTime10"
        Me.labStartTime10.Size = New System.Drawing.Size(35, 13)
        Me.labStartTime10.TabIndex = 45
        Me.labStartTime10.Text = "Time"
        '
        'labStartName10
        '
        Me.labStartName10.AutoSize = True
        Me.labStartName10.Location = New System.Drawing.Point(627, 322)
        Me.labStartName10.Name = "labStartName10"
        Me.labStartName10.Size = New System.Drawing.Size(39, 13)
        Me.labStartName10.TabIndex = 44
        Me.labStartName10.Text = "Name"
        '
        'cmdStartPB10
        '
        Me.cmdStartPB10.BackColor = System.Drawing.Color.Navy
        Me.cmdStartPB10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdStartPB10.ForeColor = System.Drawing.Color.White
        Me.cmdStartPB10.Location = New System.Drawing.Point(498, 311)
        Me.cmdStartPB10.Name = "cmdStartPB10"
        Me.cmdStartPB10.Size = New System.Drawing.Size(114, 64)
        Me.cmdStartPB10.TabIndex = 43
        Me.cmdStartPB10.Tag = "9"
        Me.cmdStartPB10.Text = "Single Jalnonia Connect"
        Me.cmdStartPB10.UseVisualStyleBackColor = False
        '
        'labStartFlight9
        '
        Me.labStartFlight9.AutoSize = True
        Me.labStartFlight9.Location = New System.Drawing.Point(627, 282)
        Me.labStartFlight9.Name = "labStartFlight9"
        Me.labStartFlight9.Size = New System.Drawing.Size(38, 13)
        Me.labStartFlight9.TabIndex = 42
        Me.labStartFlight9.Text = "Flight"
        '
        'labStartTime9
        '
        Me.labStartTime9.AutoSize = True
        Me.labStartTime9.Location = New System.Drawing.Point(627, 267)
        Me.labStartTime9.Name = "labStartTime9"
        Me.labStartTime9.Size = New System.Drawing.Size(35, 13)
        Me.labStartTime9.TabIndex = 41
        Me.labStartTime9.Text = "Time"
        '
        'labStartName9
        '
        Me.labStartName9.AutoSize = True
        Me.labStartName9.Location = New System.Drawing.Point(627, 252)
        Me.labStartName9.Name = "labStartName9"
        Me.labStartName9.Size = New System.Drawing.Size(39, 13)
        Me.labStartName9.TabIndex = 40
        Me.labStartName9.Text = "Name"
        '
        'cmdStartPB9
        '
        Me.cmdStartPB9.BackColor = System.Drawing.Color.Navy
        Me.cmdStartPB9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdStartPB9.ForeColor = System.Drawing.Color.White
        Me.cmdStartPB9.Location = New System.Drawing.Point(498, 241)
        Me.cmdStartPB9.Name = "cmdStartPB9"
        Me.cmdStartPB9.Size = New System.Drawing.Size(114, 64)
        Me.cmdStartPB9.TabIndex = 39
        Me.cmdStartPB9.Tag = "8"
        Me.cmdStartPB9.Text = "Single Jalnonia Connect"
        Me.cmdStartPB9.UseVisualStyleBackColor = False
        '
        'labStartFlight8
        '
        Me.labStartFlight8.AutoSize = True
        Me.labStartFlight8.Location = New System.Drawing.Point(627, 212)
        Me.labStartFlight8.Name = "labStartFlight8"
        Me.labStartFlight8.Size = New System.Drawing.Size(38, 13)
        Me.labStartFlight8.TabIndex = 38
        Me.labStartFlight8.Text = "Flight"
        '
        'labStartTime8
        '
        Me.labStartTime8.AutoSize = True
        Me.labStartTime8.Location = New System.Drawing.Point(627, 197)
        Me.labStartTime8.Name = "labStartTime8"
        Me.labStartTime8.Size = New System.Drawing.Size(35, 13)
        Me.labStartTime8.TabIndex = 37
        Me.labStartTime8.Text = "Time"
        '
        'labStartName8
        '
        Me.labStartName8.AutoSize = True
        Me.labStartName8.Location = New System.Drawing.Point(627, 182)
        Me.labStartName8.Name = "labStartName8"
        Me.labStartName8.Size = New System.Drawing.Size(39, 13)
        Me.labStartName8.TabIndex = 36
        Me.labStartName8.Text = "Name"
        '
        'cmdStartPB8
        '
        Me.cmdStartPB8.BackColor = System.Drawing.Color.Navy
        Me.cmdStartPB8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdStartPB8.ForeColor = System.Drawing.Color.White
        Me.cmdStartPB8.Location = New System.Drawing.Point(498, 171)
        Me.cmdStartPB8.Name = "cmdStartPB8"
        Me.cmdStartPB8.Size = New System.Drawing.Size(114, 64)
        Me.cmdStartPB8.TabIndex = 35
        Me.cmdStartPB8.Tag = "7"
        Me.cmdStartPB8.Text = "Single Jalnonia Connect"
        Me.cmdStartPB8.UseVisualStyleBackColor = False
        '
        'labStartFlight7
        '
        Me.labStartFlight7.AutoSize = True
        Me.labStartFlight7.Location = New System.Drawing.Point(627, 142)
        Me.labStartFlight7.Name = "labStartFlight7"
        Me.labStartFlight7.Size = New System.Drawing.Size(38, 13)
        Me.labStartFlight7.TabIndex = 34
        Me.labStartFlight7.Text = "Flight"
        '
        'labStartTime7
        '
        Me.labStartTime7.AutoSize = True
        Me.labStartTime7.Location = New System.Drawing.Point(627, 127)
        Me.labStartTime7.Name = "labStartTime7"
        Me.labStartTime7.Size = New System.Drawing.Size(35, 13)
        Me.labStartTime7.TabIndex = 33
        Me.labStartTime7.Text = "Time"
        '
        'labStartName7
        '
        Me.labStartName7.AutoSize = True
        Me.labStartName7.Location = New System.Drawing.Point(627, 112)
        Me.labStartName7.Name = "labStartName7"
        Me.labStartName7.Size = New System.Drawing.Size(39, 13)
        Me.labStartName7.TabIndex = 32
        Me.labStartName7.Text = "Name"
        '
        'cmdStartPB7
        '
        Me.cmdStartPB7.BackColor = System.Drawing.Color.Navy
        Me.cmdStartPB7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdStartPB7.ForeColor = System.Drawing.Color.White
        Me.cmdStartPB7.Location = New System.Drawing.Point(498, 101)
        Me.cmdStartPB7.Name = "cmdStartPB7"
        Me.cmdStartPB7.Size = New System.Drawing.Size(114, 64)
        Me.cmdStartPB7.TabIndex = 31
        Me.cmdStartPB7.Tag = "6"
        Me.cmdStartPB7.Text = "Single Jalnonia Connect"
        Me.cmdStartPB7.UseVisualStyleBackColor = False
        '
        'labStartFlight6
        '
        Me.labStartFlight6.AutoSize = True
        Me.labStartFlight6.Location = New System.Drawing.Point(627, 72)
        Me.labStartFlight6.Name = "labStartFlight6"
        Me.labStartFlight6.Size = New System.Drawing.Size(38, 13)
        Me.labStartFlight6.TabIndex = 30
        Me.labStartFlight6.Text = "Flight"
        '
        'labStartTime6
        '
        Me.labStartTime6.AutoSize = True
        Me.labStartTime6.Location = New System.Drawing.Point(627, 57)
        Me.labStartTime6.Name = "labStartTime6"
        Me.labStartTime6.Size = New System.Drawing.Size(35, 13)
        Me.labStartTime6.TabIndex = 29
        Me.labStartTime6.Text = "Time"
        '
        'labStartName6
        '
        Me.labStartName6.AutoSize = True
        Me.labStartName6.Location = New System.Drawing.Point(627, 42)
        Me.labStartName6.Name = "labStartName6"
        Me.labStartName6.Size = New System.Drawing.Size(39, 13)
        Me.labStartName6.TabIndex = 28
        Me.labStartName6.Text = "Name"
        '
        'cmdStartPB6
        '
        Me.cmdStartPB6.BackColor = System.Drawing.Color.Navy
        Me.cmdStartPB6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdStartPB6.ForeColor = System.Drawing.Color.White
        Me.cmdStartPB6.Location = New System.Drawing.Point(498, 31)
        Me.cmdStartPB6.Name = "cmdStartPB6"
        Me.cmdStartPB6.Size = New System.Drawing.Size(114, 64)
        Me.cmdStartPB6.TabIndex = 27
        Me.cmdStartPB6.Tag = "5"
        Me.cmdStartPB6.Text = "Single Jalnonia Connect"
        Me.cmdStartPB6.UseVisualStyleBackColor = False
        '
        'labStartFlight5
        '
        Me.labStartFlight5.AutoSize = True
        Me.labStartFlight5.Location = New System.Drawing.Point(153, 352)
        Me.labStartFlight5.Name = "labStartFlight5"
        Me.labStartFlight5.Size = New System.Drawing.Size(38, 13)
        Me.labStartFlight5.TabIndex = 26
        Me.labStartFlight5.Text = "Flight"
        '
        'labStartTime5
        '
        Me.labStartTime5.AutoSize = True
        Me.labStartTime5.Location = New System.Drawing.Point(153, 337)
        Me.labStartTime5.Name = "labStartTime5"
        Me.labStartTime5.Size = New System.Drawing.Size(35, 13)
        Me.labStartTime5.TabIndex = 25
        Me.labStartTime5.Text = "Time"
        '
        'labStartName5
        '
        Me.labStartName5.AutoSize = True
        Me.labStartName5.Location = New System.Drawing.Point(153, 322)
        Me.labStartName5.Name = "labStartName5"
        Me.labStartName5.Size = New System.Drawing.Size(39, 13)
        Me.labStartName5.TabIndex = 24
        Me.labStartName5.Text = "Name"
        '
        'cmdStartPB5
        '
        Me.cmdStartPB5.BackColor = System.Drawing.Color.Navy
        Me.cmdStartPB5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdStartPB5.ForeColor = System.Drawing.Color.White
        Me.cmdStartPB5.Location = New System.Drawing.Point(24, 311)
        Me.cmdStartPB5.Name = "cmdStartPB5"
        Me.cmdStartPB5.Size = New System.Drawing.Size(114, 64)
        Me.cmdStartPB5.TabIndex = 23
        Me.cmdStartPB5.Tag = "4"
        Me.cmdStartPB5.Text = "Single Jalnonia Connect"
        Me.cmdStartPB5.UseVisualStyleBackColor = False
        '
        'labStartFlight4
        '
        Me.labStartFlight4.AutoSize = True
        Me.labStartFlight4.Location = New System.Drawing.Point(153, 282)
        Me.labStartFlight4.Name = "labStartFlight4"
        Me.labStartFlight4.Size = New System.Drawing.Size(38, 13)
        Me.labStartFlight4.TabIndex = 22
        Me.labStartFlight4.Text = "Flight"
        '
        'labStartTime4
        '
        Me.labStartTime4.AutoSize = True
        Me.labStartTime4.Location = New System.Drawing.Point(153, 267)
        Me.labStartTime4.Name = "labStartTime4"
        Me.labStartTime4.Size = New System.Drawing.Size(35, 13)
        Me.labStartTime4.TabIndex = 21
        Me.labStartTime4.Text = "Time"
        '
        'labStartName4
        '
        Me.labStartName4.AutoSize = True
        Me.labStartName4.Location = New System.Drawing.Point(153, 252)
        Me.labStartName4.Name = "labStartName4"
        Me.labStartName4.Size = New System.Drawing.Size(39, 13)
        Me.labStartName4.TabIndex = 20
        Me.labStartName4.Text = "Name"
        '
        'cmdStartPB4
        '
        Me.cmdStartPB4.BackColor = System.Drawing.Color.Navy
        Me.cmdStartPB4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdStartPB4.ForeColor = System.Drawing.Color.White
        Me.cmdStartPB4.Location = New System.Drawing.Point(24, 241)
        Me.cmdStartPB4.Name = "cmdStartPB4"
        Me.cmdStartPB4.Size = New System.Drawing.Size(114, 64)
        Me.cmdStartPB4.TabIndex = 19
        Me.cmdStartPB4.Tag = "3"
        Me.cmdStartPB4.Text = "Single Jalnonia Connect"
        Me.cmdStartPB4.UseVisualStyleBackColor = False
        '
        'labStartFlight3
        '
        Me.labStartFlight3.AutoSize = True
        Me.labStartFlight3.Location = New System.Drawing.Point(153, 212)
        Me.labStartFlight3.Name = "labStartFlight3"
        Me.labStartFlight3.Size = New System.Drawing.Size(38, 13)
        Me.labStartFlight3.TabIndex = 18
        Me.labStartFlight3.Text = "Flight"
        '
        'labStartTime3
        '
        Me.labStartTime3.AutoSize = True
        Me.labStartTime3.Location = New System.Drawing.Point(153, 197)
        Me.labStartTime3.Name = "labStartTime3"
        Me.labStartTime3.Size = New System.Drawing.Size(35, 13)
        Me.labStartTime3.TabIndex = 17
        Me.labStartTime3.Text = "Time"
        '
        'labStartName3
        '
        Me.labStartName3.AutoSize = True
        Me.labStartName3.Location = New System.Drawing.Point(153, 182)
        Me.labStartName3.Name = "labStartName3"
        Me.labStartName3.Size = New System.Drawing.Size(39, 13)
        Me.labStartName3.TabIndex = 16
        Me.labStartName3.Text = "Name"
        '
        'cmdStartPB3
        '
        Me.cmdStartPB3.BackColor = System.Drawing.Color.Navy
        Me.cmdStartPB3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdStartPB3.ForeColor = System.Drawing.Color.White
        Me.cmdStartPB3.Location = New System.Drawing.Point(24, 171)
        Me.cmdStartPB3.Name = "cmdStartPB3"
        Me.cmdStartPB3.Size = New System.Drawing.Size(114, 64)
        Me.cmdStartPB3.TabIndex = 15
        Me.cmdStartPB3.Tag = "2"
        Me.cmdStartPB3.Text = "Single Jalnonia Connect"
        Me.cmdStartPB3.UseVisualStyleBackColor = False
        '
        'labStartFlight2
        '
        Me.labStartFlight2.AutoSize = True
        Me.labStartFlight2.Location = New System.Drawing.Point(153, 142)
        Me.labStartFlight2.Name = "labStartFlight2"
        Me.labStartFlight2.Size = New System.Drawing.Size(38, 13)
        Me.labStartFlight2.TabIndex = 14
        Me.labStartFlight2.Text = "Flight"
        '
        'labStartTime2
        '
        Me.labStartTime2.AutoSize = True
        Me.labStartTime2.Location = New System.Drawing.Point(153, 127)
        Me.labStartTime2.Name = "labStartTime2"
        Me.labStartTime2.Size = New System.Drawing.Size(35, 13)
        Me.labStartTime2.TabIndex = 13
        Me.labStartTime2.Text = "Time"
        '
        'labStartName2
        '
        Me.labStartName2.AutoSize = True
        Me.labStartName2.Location = New System.Drawing.Point(153, 112)
        Me.labStartName2.Name = "labStartName2"
        Me.labStartName2.Size = New System.Drawing.Size(39, 13)
        Me.labStartName2.TabIndex = 12
        Me.labStartName2.Text = "Name"
        '
        'cmdStartPB2
        '
        Me.cmdStartPB2.BackColor = System.Drawing.Color.Navy
        Me.cmdStartPB2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdStartPB2.ForeColor = System.Drawing.Color.White
        Me.cmdStartPB2.Location = New System.Drawing.Point(24, 101)
        Me.cmdStartPB2.Name = "cmdStartPB2"
        Me.cmdStartPB2.Size = New System.Drawing.Size(114, 64)
        Me.cmdStartPB2.TabIndex = 11
        Me.cmdStartPB2.Tag = "1"
        Me.cmdStartPB2.Text = "Single Jalnonia Connect"
        Me.cmdStartPB2.UseVisualStyleBackColor = False
        '
        'labStartFlight1
        '
        Me.labStartFlight1.AutoSize = True
        Me.labStartFlight1.Location = New System.Drawing.Point(153, 72)
        Me.labStartFlight1.Name = "labStartFlight1"
        Me.labStartFlight1.Size = New System.Drawing.Size(38, 13)
        Me.labStartFlight1.TabIndex = 10
        Me.labStartFlight1.Text = "Flight"
        '
        'labStartTime1
        '
        Me.labStartTime1.AutoSize = True
        Me.labStartTime1.Location = New System.Drawing.Point(153, 57)
        Me.labStartTime1.Name = "labStartTime1"
        Me.labStartTime1.Size = New System.Drawing.Size(35, 13)
        Me.labStartTime1.TabIndex = 9
        Me.labStartTime1.Text = "Time"
        '
        'labStartName1
        '
        Me.labStartName1.AutoSize = True
        Me.labStartName1.Location = New System.Drawing.Point(153, 42)
        Me.labStartName1.Name = "labStartName1"
        Me.labStartName1.Size = New System.Drawing.Size(39, 13)
        Me.labStartName1.TabIndex = 8
        Me.labStartName1.Text = "Name"
        '
        'cmdStartPB1
        '
        Me.cmdStartPB1.BackColor = System.Drawing.Color.Navy
        Me.cmdStartPB1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdStartPB1.ForeColor = System.Drawing.Color.White
        Me.cmdStartPB1.Location = New System.Drawing.Point(24, 31)
        Me.cmdStartPB1.Name = "cmdStartPB1"
        Me.cmdStartPB1.Size = New System.Drawing.Size(114, 64)
        Me.cmdStartPB1.TabIndex = 7
        Me.cmdStartPB1.Tag = "0"
        Me.cmdStartPB1.Text = "Single Jalnonia Connect"
        Me.cmdStartPB1.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Button31)
        Me.GroupBox1.Controls.Add(Me.cmdQRSpecial8)
        Me.GroupBox1.Controls.Add(Me.cmdQRSpecial7)
        Me.GroupBox1.Controls.Add(Me.cmdQRSpecial6)
        Me.GroupBox1.Controls.Add(Me.cmdQRSpecial5)
        Me.GroupBox1.Controls.Add(Me.cmdQRSpecial4)
        Me.GroupBox1.Controls.Add(Me.cmdQRSpecial3)
        Me.GroupBox1.Controls.Add(Me.cmdQRSpecial2)
        Me.GroupBox1.Controls.Add(Me.cmdQRSpecial1)
        Me.GroupBox1.ForeColor = System.Drawing.Color.White
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(986, 192)
        Me.GroupBox1.TabIndex = 13
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Walk Up Sale"
        '
        'Button31
        '
        Me.Button31.BackColor = System.Drawing.Color.OrangeRed
        Me.Button31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button31.ForeColor = System.Drawing.Color.White
        Me.Button31.Location = New System.Drawing.Point(822, 31)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(109, 64)
        Me.Button31.TabIndex = 26
        Me.Button31.Text = "Scan E-Ticket"
        Me.Button31.UseVisualStyleBackColor = False
        '
        'cmdQRSpecial8
        '
        Me.cmdQRSpecial8.BackColor = System.Drawing.Color.LightSlateGray
        Me.cmdQRSpecial8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdQRSpecial8.ForeColor = System.Drawing.Color.White
        Me.cmdQRSpecial8.Location = New System.Drawing.Point(822, 107)
        Me.cmdQRSpecial8.Name = "cmdQRSpecial8"
        Me.cmdQRSpecial8.Size = New System.Drawing.Size(109, 64)
        Me.cmdQRSpecial8.TabIndex = 25
        Me.cmdQRSpecial8.Tag = "7"
        Me.cmdQRSpecial8.Text = "Special 8"
        Me.cmdQRSpecial8.UseMnemonic = False
        Me.cmdQRSpecial8.UseVisualStyleBackColor = False
        Me.cmdQRSpecial8.Visible = False
        '
        'cmdQRSpecial7
        '
        Me.cmdQRSpecial7.BackColor = System.Drawing.Color.LightSlateGray
        Me.cmdQRSpecial7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdQRSpecial7.ForeColor = System.Drawing.Color.White
        Me.cmdQRSpecial7.Location = New System.Drawing.Point(708, 107)
        Me.cmdQRSpecial7.Name = "cmdQRSpecial7"
        Me.cmdQRSpecial7.Size = New System.Drawing.Size(109, 64)
        Me.cmdQRSpecial7.TabIndex = 24
        Me.cmdQRSpecial7.Tag = "6"
        Me.cmdQRSpecial7.Text = "Special 7"
        Me.cmdQRSpecial7.UseMnemonic = False
        Me.cmdQRSpecial7.UseVisualStyleBackColor = False
        Me.cmdQRSpecial7.Visible = False
        '
        'cmdQRSpecial6
        '
        Me.cmdQRSpecial6.BackColor = System.Drawing.Color.LightSlateGray
        Me.cmdQRSpecial6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdQRSpecial6.ForeColor = System.Drawing.Color.White
        Me.cmdQRSpecial6.Location = New System.Drawing.Point(594, 107)
        Me.cmdQRSpecial6.Name = "cmdQRSpecial6"
        Me.cmdQRSpecial6.Size = New System.Drawing.Size(109, 64)
        Me.cmdQRSpecial6.TabIndex = 23
        Me.cmdQRSpecial6.Tag = "5"
        Me.cmdQRSpecial6.Text = "Special 6"
        Me.cmdQRSpecial6.UseMnemonic = False
        Me.cmdQRSpecial6.UseVisualStyleBackColor = False
        Me.cmdQRSpecial6.Visible = False
        '
        'cmdQRSpecial5
        '
        Me.cmdQRSpecial5.BackColor = System.Drawing.Color.LightSlateGray
        Me.cmdQRSpecial5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdQRSpecial5.ForeColor = System.Drawing.Color.White
        Me.cmdQRSpecial5.Location = New System.Drawing.Point(480, 107)
        Me.cmdQRSpecial5.Name = "cmdQRSpecial5"
        Me.cmdQRSpecial5.Size = New System.Drawing.Size(109, 64)
        Me.cmdQRSpecial5.TabIndex = 22
        Me.cmdQRSpecial5.Tag = "4"
        Me.cmdQRSpecial5.Text = "Special 5"
        Me.cmdQRSpecial5.UseMnemonic = False
        Me.cmdQRSpecial5.UseVisualStyleBackColor = False
        Me.cmdQRSpecial5.Visible = False
        '
        'cmdQRSpecial4
        '
        Me.cmdQRSpecial4.BackColor = System.Drawing.Color.LightSlateGray
        Me.cmdQRSpecial4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdQRSpecial4.ForeColor = System.Drawing.Color.White
        Me.cmdQRSpecial4.Location = New System.Drawing.Point(366, 107)
        Me.cmdQRSpecial4.Name = "cmdQRSpecial4"
        Me.cmdQRSpecial4.Size = New System.Drawing.Size(109, 64)
        Me.cmdQRSpecial4.TabIndex = 21
        Me.cmdQRSpecial4.Tag = "3"
        Me.cmdQRSpecial4.Text = "Special 4"
        Me.cmdQRSpecial4.UseMnemonic = False
        Me.cmdQRSpecial4.UseVisualStyleBackColor = False
        Me.cmdQRSpecial4.Visible = False
        '
        'cmdQRSpecial3
        '
        Me.cmdQRSpecial3.BackColor = System.Drawing.Color.LightSlateGray
        Me.cmdQRSpecial3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdQRSpecial3.ForeColor = System.Drawing.Color.White
        Me.cmdQRSpecial3.Location = New System.Drawing.Point(252, 107)
        Me.cmdQRSpecial3.Name = "cmdQRSpecial3"
        Me.cmdQRSpecial3.Size = New System.Drawing.Size(109, 64)
        Me.cmdQRSpecial3.TabIndex = 20
        Me.cmdQRSpecial3.Tag = "2"
        Me.cmdQRSpecial3.Text = "Special 3"
        Me.cmdQRSpecial3.UseMnemonic = False
        Me.cmdQRSpecial3.UseVisualStyleBackColor = False
        Me.cmdQRSpecial3.Visible = False
        '
        'cmdQRSpecial2
        '
        Me.cmdQRSpecial2.BackColor = System.Drawing.Color.LightSlateGray
        Me.cmdQRSpecial2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdQRSpecial2.ForeColor = System.Drawing.Color.White
        Me.cmdQRSpecial2.Location = New System.Drawing.Point(138, 107)
        Me.cmdQRSpecial2.Name = "cmdQRSpecial2"
        Me.cmdQRSpecial2.Size = New System.Drawing.Size(109, 64)
        Me.cmdQRSpecial2.TabIndex = 19
        Me.cmdQRSpecial2.Tag = "1"
        Me.cmdQRSpecial2.Text = "Special 2"
        Me.cmdQRSpecial2.UseMnemonic = False
        Me.cmdQRSpecial2.UseVisualStyleBackColor = False
        Me.cmdQRSpecial2.Visible = False
        '
        'cmdQRSpecial1
        '
        Me.cmdQRSpecial1.BackColor = System.Drawing.Color.LightSlateGray
        Me.cmdQRSpecial1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdQRSpecial1.ForeColor = System.Drawing.Color.White
        Me.cmdQRSpecial1.Location = New System.Drawing.Point(24, 107)
        Me.cmdQRSpecial1.Name = "cmdQRSpecial1"
        Me.cmdQRSpecial1.Size = New System.Drawing.Size(109, 64)
        Me.cmdQRSpecial1.TabIndex = 18
        Me.cmdQRSpecial1.Tag = "0"
        Me.cmdQRSpecial1.Text = "Special 1"
        Me.cmdQRSpecial1.UseMnemonic = False
        Me.cmdQRSpecial1.UseVisualStyleBackColor = False
        Me.cmdQRSpecial1.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'panelPartyName
        '
        Me.panelPartyName.Controls.Add(Me.groupCountries)
        Me.panelPartyName.Controls.Add(Me.Button51)
        Me.panelPartyName.Controls.Add(Me.Button50)
        Me.panelPartyName.Controls.Add(Me.groupSalutations)
        Me.panelPartyName.Controls.Add(Me.GroupBox3)
        Me.panelPartyName.Controls.Add(Me.groupLetters)
        Me.panelPartyName.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panelPartyName.Location = New System.Drawing.Point(12, 12)
        Me.panelPartyName.Name = "panelPartyName"
        Me.panelPartyName.Size = New System.Drawing.Size(992, 676)
        Me.panelPartyName.TabIndex = 1
        Me.panelPartyName.Visible = False
        '
        'groupCountries
        '
        Me.groupCountries.Controls.Add(Me.cmdMalaysia)
        Me.groupCountries.Controls.Add(Me.cmdSingapore)
        Me.groupCountries.Controls.Add(Me.cmdHongKong)
        Me.groupCountries.Controls.Add(Me.cmdJapan)
        Me.groupCountries.Controls.Add(Me.cmdUnitedKingdom)
        Me.groupCountries.Controls.Add(Me.cmdNewZealand)
        Me.groupCountries.Controls.Add(Me.cmdAustralia)
        Me.groupCountries.ForeColor = System.Drawing.Color.White
        Me.groupCountries.Location = New System.Drawing.Point(3, 142)
        Me.groupCountries.Name = "groupCountries"
        Me.groupCountries.Size = New System.Drawing.Size(111, 531)
        Me.groupCountries.TabIndex = 12
        Me.groupCountries.TabStop = False
        Me.groupCountries.Text = "Countries"
        '
        'cmdMalaysia
        '
        Me.cmdMalaysia.BackColor = System.Drawing.Color.Purple
        Me.cmdMalaysia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdMalaysia.ForeColor = System.Drawing.Color.White
        Me.cmdMalaysia.Location = New System.Drawing.Point(6, 428)
        Me.cmdMalaysia.Name = "cmdMalaysia"
        Me.cmdMalaysia.Size = New System.Drawing.Size(98, 62)
        Me.cmdMalaysia.TabIndex = 16
        Me.cmdMalaysia.Tag = "0"
        Me.cmdMalaysia.Text = "Malaysia"
        Me.cmdMalaysia.UseVisualStyleBackColor = False
        '
        'cmdSingapore
        '
        Me.cmdSingapore.BackColor = System.Drawing.Color.Purple
        Me.cmdSingapore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSingapore.ForeColor = System.Drawing.Color.White
        Me.cmdSingapore.Location = New System.Drawing.Point(6, 360)
        Me.cmdSingapore.Name = "cmdSingapore"
        Me.cmdSingapore.Size = New System.Drawing.Size(98, 62)
        Me.cmdSingapore.TabIndex = 15
        Me.cmdSingapore.Tag = "0"
        Me.cmdSingapore.Text = "Singapore"
        Me.cmdSingapore.UseVisualStyleBackColor = False
        '
        'cmdHongKong
        '
        Me.cmdHongKong.BackColor = System.Drawing.Color.Purple
        Me.cmdHongKong.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdHongKong.ForeColor = System.Drawing.Color.White
        Me.cmdHongKong.Location = New System.Drawing.Point(6, 292)
        Me.cmdHongKong.Name = "cmdHongKong"
        Me.cmdHongKong.Size = New System.Drawing.Size(98, 62)
        Me.cmdHongKong.TabIndex = 14
        Me.cmdHongKong.Tag = "0"
        Me.cmdHongKong.Text = "Hong Kong"
        Me.cmdHongKong.UseVisualStyleBackColor = False
        '
        'cmdJapan
        '
        Me.cmdJapan.BackColor = System.Drawing.Color.Purple
        Me.cmdJapan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdJapan.ForeColor = System.Drawing.Color.White
        Me.cmdJapan.Location = New System.Drawing.Point(6, 224)
        Me.cmdJapan.Name = "cmdJapan"
        Me.cmdJapan.Size = New System.Drawing.Size(98, 62)
        Me.cmdJapan.TabIndex = 13
        Me.cmdJapan.Tag = "0"
        Me.cmdJapan.Text = "Japan"
        Me.cmdJapan.UseVisualStyleBackColor = False
        '
        'cmdUnitedKingdom
        '
        Me.cmdUnitedKingdom.BackColor = System.Drawing.Color.Purple
        Me.cmdUnitedKingdom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdUnitedKingdom.ForeColor = System.Drawing.Color.White
        Me.cmdUnitedKingdom.Location = New System.Drawing.Point(6, 156)
        Me.cmdUnitedKingdom.Name = "cmdUnitedKingdom"
        Me.cmdUnitedKingdom.Size = New System.Drawing.Size(98, 62)
        Me.cmdUnitedKingdom.TabIndex = 12
        Me.cmdUnitedKingdom.Tag = "0"
        Me.cmdUnitedKingdom.Text = "United Kingdom"
        Me.cmdUnitedKingdom.UseVisualStyleBackColor = False
        '
        'cmdNewZealand
        '
        Me.cmdNewZealand.BackColor = System.Drawing.Color.Purple
        Me.cmdNewZealand.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdNewZealand.ForeColor = System.Drawing.Color.White
        Me.cmdNewZealand.Location = New System.Drawing.Point(6, 88)
        Me.cmdNewZealand.Name = "cmdNewZealand"
        Me.cmdNewZealand.Size = New System.Drawing.Size(98, 62)
        Me.cmdNewZealand.TabIndex = 11
        Me.cmdNewZealand.Tag = "0"
        Me.cmdNewZealand.Text = "New Zealand"
        Me.cmdNewZealand.UseVisualStyleBackColor = False
        '
        'cmdAustralia
        '
        Me.cmdAustralia.BackColor = System.Drawing.Color.Purple
        Me.cmdAustralia.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAustralia.ForeColor = System.Drawing.Color.White
        Me.cmdAustralia.ImageIndex = 0
        Me.cmdAustralia.Location = New System.Drawing.Point(6, 20)
        Me.cmdAustralia.Name = "cmdAustralia"
        Me.cmdAustralia.Size = New System.Drawing.Size(98, 62)
        Me.cmdAustralia.TabIndex = 10
        Me.cmdAustralia.Tag = "0"
        Me.cmdAustralia.Text = "Australia"
        Me.cmdAustralia.UseVisualStyleBackColor = False
        '
        'Button51
        '
        Me.Button51.BackColor = System.Drawing.Color.Navy
        Me.Button51.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button51.ForeColor = System.Drawing.Color.White
        Me.Button51.Image = CType(resources.GetObject("Button51.Image"), System.Drawing.Image)
        Me.Button51.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button51.Location = New System.Drawing.Point(874, 608)
        Me.Button51.Name = "Button51"
        Me.Button51.Size = New System.Drawing.Size(114, 64)
        Me.Button51.TabIndex = 11
        Me.Button51.Tag = "0"
        Me.Button51.Text = "Next"
        Me.Button51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button51.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button51.UseVisualStyleBackColor = False
        '
        'Button50
        '
        Me.Button50.BackColor = System.Drawing.Color.Navy
        Me.Button50.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button50.ForeColor = System.Drawing.Color.White
        Me.Button50.Location = New System.Drawing.Point(453, 607)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(114, 64)
        Me.Button50.TabIndex = 10
        Me.Button50.Tag = "0"
        Me.Button50.Text = "Restart"
        Me.Button50.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button50.UseVisualStyleBackColor = False
        '
        'groupLetters
        '
        Me.groupLetters.Controls.Add(Me.ButtonZ)
        Me.groupLetters.Controls.Add(Me.ButtonY)
        Me.groupLetters.Controls.Add(Me.ButtonX)
        Me.groupLetters.Controls.Add(Me.ButtonW)
        Me.groupLetters.Controls.Add(Me.ButtonV)
        Me.groupLetters.Controls.Add(Me.ButtonT)
        Me.groupLetters.Controls.Add(Me.ButtonS)
        Me.groupLetters.Controls.Add(Me.ButtonR)
        Me.groupLetters.Controls.Add(Me.ButtonQ)
        Me.groupLetters.Controls.Add(Me.ButtonP)
        Me.groupLetters.Controls.Add(Me.ButtonO)
        Me.groupLetters.Controls.Add(Me.ButtonN)
        Me.groupLetters.Controls.Add(Me.ButtonM)
        Me.groupLetters.Controls.Add(Me.ButtonL)
        Me.groupLetters.Controls.Add(Me.ButtonJ)
        Me.groupLetters.Controls.Add(Me.ButtonI)
        Me.groupLetters.Controls.Add(Me.ButtonH)
        Me.groupLetters.Controls.Add(Me.ButtonG)
        Me.groupLetters.Controls.Add(Me.ButtonF)
        Me.groupLetters.Controls.Add(Me.ButtonFullStop)
        Me.groupLetters.Controls.Add(Me.ButtonComma)
        Me.groupLetters.Controls.Add(Me.ButtonQuote)
        Me.groupLetters.Controls.Add(Me.ButtonAmpersand)
        Me.groupLetters.Controls.Add(Me.Button40)
        Me.groupLetters.Controls.Add(Me.Button41)
        Me.groupLetters.Controls.Add(Me.ButtonPN0)
        Me.groupLetters.Controls.Add(Me.ButtonPN9)
        Me.groupLetters.Controls.Add(Me.ButtonPN8)
        Me.groupLetters.Controls.Add(Me.ButtonPN7)
        Me.groupLetters.Controls.Add(Me.ButtonPN6)
        Me.groupLetters.Controls.Add(Me.ButtonPN5)
        Me.groupLetters.Controls.Add(Me.ButtonPN4)
        Me.groupLetters.Controls.Add(Me.ButtonPN3)
        Me.groupLetters.Controls.Add(Me.ButtonPN2)
        Me.groupLetters.Controls.Add(Me.ButtonPN1)
        Me.groupLetters.Controls.Add(Me.ButtonU)
        Me.groupLetters.Controls.Add(Me.ButtonK)
        Me.groupLetters.Controls.Add(Me.ButtonE)
        Me.groupLetters.Controls.Add(Me.ButtonD)
        Me.groupLetters.Controls.Add(Me.ButtonC)
        Me.groupLetters.Controls.Add(Me.ButtonB)
        Me.groupLetters.Controls.Add(Me.ButtonA)
        Me.groupLetters.ForeColor = System.Drawing.Color.White
        Me.groupLetters.Location = New System.Drawing.Point(121, 142)
        Me.groupLetters.Name = "groupLetters"
        Me.groupLetters.Size = New System.Drawing.Size(868, 364)
        Me.groupLetters.TabIndex = 2
        Me.groupLetters.TabStop = False
        Me.groupLetters.Text = "Letter Pad"
        '
        'ButtonZ
        '
        Me.ButtonZ.BackColor = System.Drawing.Color.Navy
        Me.ButtonZ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonZ.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonZ.ForeColor = System.Drawing.Color.White
        Me.ButtonZ.Location = New System.Drawing.Point(434, 157)
        Me.ButtonZ.Name = "ButtonZ"
        Me.ButtonZ.Size = New System.Drawing.Size(76, 62)
        Me.ButtonZ.TabIndex = 83
        Me.ButtonZ.Tag = "z"
        Me.ButtonZ.Text = "Z"
        Me.ButtonZ.UseVisualStyleBackColor = False
        '
        'ButtonY
        '
        Me.ButtonY.BackColor = System.Drawing.Color.Navy
        Me.ButtonY.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonY.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonY.ForeColor = System.Drawing.Color.White
        Me.ButtonY.Location = New System.Drawing.Point(352, 156)
        Me.ButtonY.Name = "ButtonY"
        Me.ButtonY.Size = New System.Drawing.Size(76, 62)
        Me.ButtonY.TabIndex = 82
        Me.ButtonY.Tag = "y"
        Me.ButtonY.Text = "Y"
        Me.ButtonY.UseVisualStyleBackColor = False
        '
        'ButtonX
        '
        Me.ButtonX.BackColor = System.Drawing.Color.Navy
        Me.ButtonX.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonX.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonX.ForeColor = System.Drawing.Color.White
        Me.ButtonX.Location = New System.Drawing.Point(270, 156)
        Me.ButtonX.Name = "ButtonX"
        Me.ButtonX.Size = New System.Drawing.Size(76, 62)
        Me.ButtonX.TabIndex = 81
        Me.ButtonX.Tag = "x"
        Me.ButtonX.Text = "X"
        Me.ButtonX.UseVisualStyleBackColor = False
        '
        'ButtonW
        '
        Me.ButtonW.BackColor = System.Drawing.Color.Navy
        Me.ButtonW.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonW.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonW.ForeColor = System.Drawing.Color.White
        Me.ButtonW.Location = New System.Drawing.Point(188, 156)
        Me.ButtonW.Name = "ButtonW"
        Me.ButtonW.Size = New System.Drawing.Size(76, 62)
        Me.ButtonW.TabIndex = 80
        Me.ButtonW.Tag = "w"
        Me.ButtonW.Text = "W"
        Me.ButtonW.UseVisualStyleBackColor = False
        '
        'ButtonV
        '
        Me.ButtonV.BackColor = System.Drawing.Color.Navy
        Me.ButtonV.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonV.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonV.ForeColor = System.Drawing.Color.White
        Me.ButtonV.Location = New System.Drawing.Point(106, 156)
        Me.ButtonV.Name = "ButtonV"
        Me.ButtonV.Size = New System.Drawing.Size(76, 62)
        Me.ButtonV.TabIndex = 79
        Me.ButtonV.Tag = "v"
        Me.ButtonV.Text = "V"
        Me.ButtonV.UseVisualStyleBackColor = False
        '
        'ButtonT
        '
        Me.ButtonT.BackColor = System.Drawing.Color.Navy
        Me.ButtonT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonT.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonT.ForeColor = System.Drawing.Color.White
        Me.ButtonT.Location = New System.Drawing.Point(762, 88)
        Me.ButtonT.Name = "ButtonT"
        Me.ButtonT.Size = New System.Drawing.Size(76, 62)
        Me.ButtonT.TabIndex = 78
        Me.ButtonT.Tag = "t"
        Me.ButtonT.Text = "T"
        Me.ButtonT.UseVisualStyleBackColor = False
        '
        'ButtonS
        '
        Me.ButtonS.BackColor = System.Drawing.Color.Navy
        Me.ButtonS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonS.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonS.ForeColor = System.Drawing.Color.White
        Me.ButtonS.Location = New System.Drawing.Point(680, 88)
        Me.ButtonS.Name = "ButtonS"
        Me.ButtonS.Size = New System.Drawing.Size(76, 62)
        Me.ButtonS.TabIndex = 77
        Me.ButtonS.Tag = "s"
        Me.ButtonS.Text = "S"
        Me.ButtonS.UseVisualStyleBackColor = False
        '
        'ButtonR
        '
        Me.ButtonR.BackColor = System.Drawing.Color.Navy
        Me.ButtonR.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonR.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonR.ForeColor = System.Drawing.Color.White
        Me.ButtonR.Location = New System.Drawing.Point(598, 88)
        Me.ButtonR.Name = "ButtonR"
        Me.ButtonR.Size = New System.Drawing.Size(76, 62)
        Me.ButtonR.TabIndex = 76
        Me.ButtonR.Tag = "r"
        Me.ButtonR.Text = "R"
        Me.ButtonR.UseVisualStyleBackColor = False
        '
        'ButtonQ
        '
        Me.ButtonQ.BackColor = System.Drawing.Color.Navy
        Me.ButtonQ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonQ.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonQ.ForeColor = System.Drawing.Color.White
        Me.ButtonQ.Location = New System.Drawing.Point(516, 88)
        Me.ButtonQ.Name = "ButtonQ"
        Me.ButtonQ.Size = New System.Drawing.Size(76, 62)
        Me.ButtonQ.TabIndex = 75
        Me.ButtonQ.Tag = "q"
        Me.ButtonQ.Text = "Q"
        Me.ButtonQ.UseVisualStyleBackColor = False
        '
        'ButtonP
        '
        Me.ButtonP.BackColor = System.Drawing.Color.Navy
        Me.ButtonP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonP.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonP.ForeColor = System.Drawing.Color.White
        Me.ButtonP.Location = New System.Drawing.Point(434, 88)
        Me.ButtonP.Name = "ButtonP"
        Me.ButtonP.Size = New System.Drawing.Size(76, 62)
        Me.ButtonP.TabIndex = 74
        Me.ButtonP.Tag = "p"
        Me.ButtonP.Text = "P"
        Me.ButtonP.UseVisualStyleBackColor = False
        '
        'ButtonO
        '
        Me.ButtonO.BackColor = System.Drawing.Color.Navy
        Me.ButtonO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonO.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonO.ForeColor = System.Drawing.Color.White
        Me.ButtonO.Location = New System.Drawing.Point(352, 88)
        Me.ButtonO.Name = "ButtonO"
        Me.ButtonO.Size = New System.Drawing.Size(76, 62)
        Me.ButtonO.TabIndex = 73
        Me.ButtonO.Tag = "o"
        Me.ButtonO.Text = "O"
        Me.ButtonO.UseVisualStyleBackColor = False
        '
        'ButtonN
        '
        Me.ButtonN.BackColor = System.Drawing.Color.Navy
        Me.ButtonN.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonN.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonN.ForeColor = System.Drawing.Color.White
        Me.ButtonN.Location = New System.Drawing.Point(270, 88)
        Me.ButtonN.Name = "ButtonN"
        Me.ButtonN.Size = New System.Drawing.Size(76, 62)
        Me.ButtonN.TabIndex = 72
        Me.ButtonN.Tag = "n"
        Me.ButtonN.Text = "N"
        Me.ButtonN.UseVisualStyleBackColor = False
        '
        'ButtonM
        '
        Me.ButtonM.BackColor = System.Drawing.Color.Navy
        Me.ButtonM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonM.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonM.ForeColor = System.Drawing.Color.White
        Me.ButtonM.Location = New System.Drawing.Point(188, 88)
        Me.ButtonM.Name = "ButtonM"
        Me.ButtonM.Size = New System.Drawing.Size(76, 62)
        Me.ButtonM.TabIndex = 71
        Me.ButtonM.Tag = "m"
        Me.ButtonM.Text = "M"
        Me.ButtonM.UseVisualStyleBackColor = False
        '
        'ButtonL
        '
        Me.ButtonL.BackColor = System.Drawing.Color.Navy
        Me.ButtonL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonL.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonL.ForeColor = System.Drawing.Color.White
        Me.ButtonL.Location = New System.Drawing.Point(106, 88)
        Me.ButtonL.Name = "ButtonL"
        Me.ButtonL.Size = New System.Drawing.Size(76, 62)
        Me.ButtonL.TabIndex = 70
        Me.ButtonL.Tag = "l"
        Me.ButtonL.Text = "L"
        Me.ButtonL.UseVisualStyleBackColor = False
        '
        'ButtonJ
        '
        Me.ButtonJ.BackColor = System.Drawing.Color.Navy
        Me.ButtonJ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonJ.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonJ.ForeColor = System.Drawing.Color.White
        Me.ButtonJ.Location = New System.Drawing.Point(762, 20)
        Me.ButtonJ.Name = "ButtonJ"
        Me.ButtonJ.Size = New System.Drawing.Size(76, 62)
        Me.ButtonJ.TabIndex = 69
        Me.ButtonJ.Tag = "j"
        Me.ButtonJ.Text = "J"
        Me.ButtonJ.UseVisualStyleBackColor = False
        '
        'ButtonI
        '
        Me.ButtonI.BackColor = System.Drawing.Color.Navy
        Me.ButtonI.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonI.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonI.ForeColor = System.Drawing.Color.White
        Me.ButtonI.Location = New System.Drawing.Point(680, 20)
        Me.ButtonI.Name = "ButtonI"
        Me.ButtonI.Size = New System.Drawing.Size(76, 62)
        Me.ButtonI.TabIndex = 68
        Me.ButtonI.Tag = "i"
        Me.ButtonI.Text = "I"
        Me.ButtonI.UseVisualStyleBackColor = False
        '
        'ButtonH
        '
        Me.ButtonH.BackColor = System.Drawing.Color.Navy
        Me.ButtonH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonH.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonH.ForeColor = System.Drawing.Color.White
        Me.ButtonH.Location = New System.Drawing.Point(598, 20)
        Me.ButtonH.Name = "ButtonH"
        Me.ButtonH.Size = New System.Drawing.Size(76, 62)
        Me.ButtonH.TabIndex = 67
        Me.ButtonH.Tag = "h"
        Me.ButtonH.Text = "H"
        Me.ButtonH.UseVisualStyleBackColor = False
        '
        'ButtonG
        '
        Me.ButtonG.BackColor = System.Drawing.Color.Navy
        Me.ButtonG.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonG.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonG.ForeColor = System.Drawing.Color.White
        Me.ButtonG.Location = New System.Drawing.Point(516, 20)
        Me.ButtonG.Name = "ButtonG"
        Me.ButtonG.Size = New System.Drawing.Size(76, 62)
        Me.ButtonG.TabIndex = 66
        Me.ButtonG.Tag = "g"
        Me.ButtonG.Text = "G"
        Me.ButtonG.UseVisualStyleBackColor = False
        '
        'ButtonF
        '
        Me.ButtonF.BackColor = System.Drawing.Color.Navy
        Me.ButtonF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonF.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonF.ForeColor = System.Drawing.Color.White
        Me.ButtonF.Location = New System.Drawing.Point(434, 20)
        Me.ButtonF.Name = "ButtonF"
        Me.ButtonF.Size = New System.Drawing.Size(76, 62)
        Me.ButtonF.TabIndex = 65
        Me.ButtonF.Tag = "f"
        Me.ButtonF.Text = "F"
        Me.ButtonF.UseVisualStyleBackColor = False
        '
        'ButtonFullStop
        '
        Me.ButtonFullStop.BackColor = System.Drawing.Color.RoyalBlue
        Me.ButtonFullStop.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonFullStop.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonFullStop.ForeColor = System.Drawing.Color.White
        Me.ButtonFullStop.Location = New System.Drawing.Point(762, 156)
        Me.ButtonFullStop.Name = "ButtonFullStop"
        Me.ButtonFullStop.Size = New System.Drawing.Size(76, 62)
        Me.ButtonFullStop.TabIndex = 64
        Me.ButtonFullStop.Tag = "."
        Me.ButtonFullStop.Text = "."
        Me.ButtonFullStop.UseVisualStyleBackColor = False
        '
        'ButtonComma
        '
        Me.ButtonComma.BackColor = System.Drawing.Color.RoyalBlue
        Me.ButtonComma.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonComma.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonComma.ForeColor = System.Drawing.Color.White
        Me.ButtonComma.Location = New System.Drawing.Point(680, 156)
        Me.ButtonComma.Name = "ButtonComma"
        Me.ButtonComma.Size = New System.Drawing.Size(76, 62)
        Me.ButtonComma.TabIndex = 63
        Me.ButtonComma.Tag = ","
        Me.ButtonComma.Text = ","
        Me.ButtonComma.UseVisualStyleBackColor = False
        '
        'ButtonQuote
        '
        Me.ButtonQuote.BackColor = System.Drawing.Color.RoyalBlue
        Me.ButtonQuote.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonQuote.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonQuote.ForeColor = System.Drawing.Color.White
        Me.ButtonQuote.Location = New System.Drawing.Point(598, 156)
        Me.ButtonQuote.Name = "ButtonQuote"
        Me.ButtonQuote.Size = New System.Drawing.Size(76, 62)
        Me.ButtonQuote.TabIndex = 62
        Me.ButtonQuote.Tag = "'"
        Me.ButtonQuote.Text = "'"
        Me.ButtonQuote.UseVisualStyleBackColor = False
        '
        'ButtonAmpersand
        '
        Me.ButtonAmpersand.BackColor = System.Drawing.Color.RoyalBlue
        Me.ButtonAmpersand.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonAmpersand.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonAmpersand.ForeColor = System.Drawing.Color.White
        Me.ButtonAmpersand.Location = New System.Drawing.Point(516, 156)
        Me.ButtonAmpersand.Name = "ButtonAmpersand"
        Me.ButtonAmpersand.Size = New System.Drawing.Size(76, 62)
        Me.ButtonAmpersand.TabIndex = 61
        Me.ButtonAmpersand.Tag = "&"
        Me.ButtonAmpersand.Text = "&&"
        Me.ButtonAmpersand.UseVisualStyleBackColor = False
        '
        'Button40
        '
        Me.Button40.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Button40.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button40.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button40.ForeColor = System.Drawing.Color.White
        Me.Button40.Location = New System.Drawing.Point(680, 292)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(158, 62)
        Me.Button40.TabIndex = 60
        Me.Button40.Tag = "0"
        Me.Button40.Text = "Clear"
        Me.Button40.UseVisualStyleBackColor = False
        '
        'Button41
        '
        Me.Button41.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Button41.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button41.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button41.ForeColor = System.Drawing.Color.White
        Me.Button41.Location = New System.Drawing.Point(516, 292)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(158, 62)
        Me.Button41.TabIndex = 59
        Me.Button41.Tag = "0"
        Me.Button41.Text = "Space"
        Me.Button41.UseVisualStyleBackColor = False
        '
        'ButtonPN0
        '
        Me.ButtonPN0.BackColor = System.Drawing.Color.MediumBlue
        Me.ButtonPN0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPN0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPN0.ForeColor = System.Drawing.Color.White
        Me.ButtonPN0.Location = New System.Drawing.Point(762, 224)
        Me.ButtonPN0.Name = "ButtonPN0"
        Me.ButtonPN0.Size = New System.Drawing.Size(76, 62)
        Me.ButtonPN0.TabIndex = 58
        Me.ButtonPN0.Tag = "0"
        Me.ButtonPN0.Text = "0"
        Me.ButtonPN0.UseVisualStyleBackColor = False
        '
        'ButtonPN9
        '
        Me.ButtonPN9.BackColor = System.Drawing.Color.MediumBlue
        Me.ButtonPN9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPN9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPN9.ForeColor = System.Drawing.Color.White
        Me.ButtonPN9.Location = New System.Drawing.Point(680, 224)
        Me.ButtonPN9.Name = "ButtonPN9"
        Me.ButtonPN9.Size = New System.Drawing.Size(76, 62)
        Me.ButtonPN9.TabIndex = 57
        Me.ButtonPN9.Tag = "9"
        Me.ButtonPN9.Text = "9"
        Me.ButtonPN9.UseVisualStyleBackColor = False
        '
        'ButtonPN8
        '
        Me.ButtonPN8.BackColor = System.Drawing.Color.MediumBlue
        Me.ButtonPN8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPN8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPN8.ForeColor = System.Drawing.Color.White
        Me.ButtonPN8.Location = New System.Drawing.Point(598, 224)
        Me.ButtonPN8.Name = "ButtonPN8"
        Me.ButtonPN8.Size = New System.Drawing.Size(76, 62)
        Me.ButtonPN8.TabIndex = 56
        Me.ButtonPN8.Tag = "8"
        Me.ButtonPN8.Text = "8"
        Me.ButtonPN8.UseVisualStyleBackColor = False
        '
        'ButtonPN7
        '
        Me.ButtonPN7.BackColor = System.Drawing.Color.MediumBlue
        Me.ButtonPN7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPN7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPN7.ForeColor = System.Drawing.Color.White
        Me.ButtonPN7.Location = New System.Drawing.Point(516, 224)
        Me.ButtonPN7.Name = "ButtonPN7"
        Me.ButtonPN7.Size = New System.Drawing.Size(76, 62)
        Me.ButtonPN7.TabIndex = 55
        Me.ButtonPN7.Tag = "7"
        Me.ButtonPN7.Text = "7"
        Me.ButtonPN7.UseVisualStyleBackColor = False
        '
        'ButtonPN6
        '
        Me.ButtonPN6.BackColor = System.Drawing.Color.MediumBlue
        Me.ButtonPN6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPN6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPN6.ForeColor = System.Drawing.Color.White
        Me.ButtonPN6.Location = New System.Drawing.Point(434, 224)
        Me.ButtonPN6.Name = "ButtonPN6"
        Me.ButtonPN6.Size = New System.Drawing.Size(76, 62)
        Me.ButtonPN6.TabIndex = 54
        Me.ButtonPN6.Tag = "6"
        Me.ButtonPN6.Text = "6"
        Me.ButtonPN6.UseVisualStyleBackColor = False
        '
        'ButtonPN5
        '
        Me.ButtonPN5.BackColor = System.Drawing.Color.MediumBlue
        Me.ButtonPN5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPN5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPN5.ForeColor = System.Drawing.Color.White
        Me.ButtonPN5.Location = New System.Drawing.Point(352, 224)
        Me.ButtonPN5.Name = "ButtonPN5"
        Me.ButtonPN5.Size = New System.Drawing.Size(76, 62)
        Me.ButtonPN5.TabIndex = 53
        Me.ButtonPN5.Tag = "5"
        Me.ButtonPN5.Text = "5"
        Me.ButtonPN5.UseVisualStyleBackColor = False
        '
        'ButtonPN4
        '
        Me.ButtonPN4.BackColor = System.Drawing.Color.MediumBlue
        Me.ButtonPN4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPN4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPN4.ForeColor = System.Drawing.Color.White
        Me.ButtonPN4.Location = New System.Drawing.Point(270, 224)
        Me.ButtonPN4.Name = "ButtonPN4"
        Me.ButtonPN4.Size = New System.Drawing.Size(76, 62)
        Me.ButtonPN4.TabIndex = 52
        Me.ButtonPN4.Tag = "4"
        Me.ButtonPN4.Text = "4"
        Me.ButtonPN4.UseVisualStyleBackColor = False
        '
        'ButtonPN3
        '
        Me.ButtonPN3.BackColor = System.Drawing.Color.MediumBlue
        Me.ButtonPN3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPN3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPN3.ForeColor = System.Drawing.Color.White
        Me.ButtonPN3.Location = New System.Drawing.Point(188, 224)
        Me.ButtonPN3.Name = "ButtonPN3"
        Me.ButtonPN3.Size = New System.Drawing.Size(76, 62)
        Me.ButtonPN3.TabIndex = 51
        Me.ButtonPN3.Tag = "3"
        Me.ButtonPN3.Text = "3"
        Me.ButtonPN3.UseVisualStyleBackColor = False
        '
        'ButtonPN2
        '
        Me.ButtonPN2.BackColor = System.Drawing.Color.MediumBlue
        Me.ButtonPN2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonPN2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonPN2.ForeColor = System.Drawing.Color.White
        Me.ButtonPN2.Location = New System.Drawing.Point(106, 224)
        Me.ButtonPN2.Name = "ButtonPN2"
        Me.ButtonPN2.Size = New System.Drawing.Size(76, 62)
        Me.ButtonPN2.TabIndex = 50
        Me.ButtonPN2.Tag = "2"
        Me.ButtonPN2.Text = "2"
        Me.ButtonPN2.UseVisualStyleBackColor = False
    End Sub

End Class
