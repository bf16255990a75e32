Partial Class frmTouchScreen
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTouchScreen))
        '
        'Label8
        '
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(83, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "Returning To:"
        '
        'cmdTerminal2I
        '
        Me.cmdTerminal2I.BackColor = System.Drawing.Color.Navy
        Me.cmdTerminal2I.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTerminal2I.ForeColor = System.Drawing.Color.White
        Me.cmdTerminal2I.Location = New System.Drawing.Point(531, 109)
        Me.cmdTerminal2I.Name = "cmdTerminal2I"
        Me.cmdTerminal2I.Size = New System.Drawing.Size(114, 64)
        Me.cmdTerminal2I.TabIndex = 12
        Me.cmdTerminal2I.Tag = "0"
        Me.cmdTerminal2I.Text = "International Terminal"
        Me.cmdTerminal2I.UseVisualStyleBackColor = False
        '
        'cmdTerminal2D
        '
        Me.cmdTerminal2D.BackColor = System.Drawing.Color.DodgerBlue
        Me.cmdTerminal2D.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTerminal2D.ForeColor = System.Drawing.Color.White
        Me.cmdTerminal2D.Location = New System.Drawing.Point(531, 36)
        Me.cmdTerminal2D.Name = "cmdTerminal2D"
        Me.cmdTerminal2D.Size = New System.Drawing.Size(114, 64)
        Me.cmdTerminal2D.TabIndex = 11
        Me.cmdTerminal2D.Tag = "0"
        Me.cmdTerminal2D.Text = "Domestic Terminal"
        Me.cmdTerminal2D.UseVisualStyleBackColor = False
        '
        'panelAccommodation
        '
        Me.panelAccommodation.Controls.Add(Me.cmdConvertSingle2)
        Me.panelAccommodation.Controls.Add(Me.cmdConvertReturn2)
        Me.panelAccommodation.Controls.Add(Me.cmdMoreAccom)
        Me.panelAccommodation.Controls.Add(Me.cmdPreviousAccom)
        Me.panelAccommodation.Controls.Add(Me.cmdAccomNext)
        Me.panelAccommodation.Controls.Add(Me.GroupBox6)
        Me.panelAccommodation.Controls.Add(Me.GroupBox5)
        Me.panelAccommodation.Controls.Add(Me.Button14)
        Me.panelAccommodation.Controls.Add(Me.Button16)
        Me.panelAccommodation.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panelAccommodation.Location = New System.Drawing.Point(12, 12)
        Me.panelAccommodation.Name = "panelAccommodation"
        Me.panelAccommodation.Size = New System.Drawing.Size(992, 676)
        Me.panelAccommodation.TabIndex = 3
        Me.panelAccommodation.Visible = False
        '
        'cmdConvertSingle2
        '
        Me.cmdConvertSingle2.BackColor = System.Drawing.Color.Green
        Me.cmdConvertSingle2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdConvertSingle2.ForeColor = System.Drawing.Color.White
        Me.cmdConvertSingle2.Location = New System.Drawing.Point(333, 609)
        Me.cmdConvertSingle2.Name = "cmdConvertSingle2"
        Me.cmdConvertSingle2.Size = New System.Drawing.Size(114, 64)
        Me.cmdConvertSingle2.TabIndex = 83
        Me.cmdConvertSingle2.Tag = "0"
        Me.cmdConvertSingle2.Text = "Convert to Single JalnoniaConnect"
        Me.cmdConvertSingle2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdConvertSingle2.UseVisualStyleBackColor = False
        '
        'cmdConvertReturn2
        '
        Me.cmdConvertReturn2.BackColor = System.Drawing.Color.Green
        Me.cmdConvertReturn2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdConvertReturn2.ForeColor = System.Drawing.Color.White
        Me.cmdConvertReturn2.Location = New System.Drawing.Point(573, 609)
        Me.cmdConvertReturn2.Name = "cmdConvertReturn2"
        Me.cmdConvertReturn2.Size = New System.Drawing.Size(114, 64)
        Me.cmdConvertReturn2.TabIndex = 82
        Me.cmdConvertReturn2.Tag = "0"
        Me.cmdConvertReturn2.Text = "Convert to  Return JalnoniaConnect"
        Me.cmdConvertReturn2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdConvertReturn2.UseVisualStyleBackColor = False
        '
        'cmdMoreAccom
        '
        Me.cmdMoreAccom.BackColor = System.Drawing.Color.Blue
        Me.cmdMoreAccom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdMoreAccom.ForeColor = System.Drawing.Color.White
        Me.cmdMoreAccom.Image = CType(resources.GetObject("cmdMoreAccom.Image"), System.Drawing.Image)
        Me.cmdMoreAccom.Location = New System.Drawing.Point(130, 609)
        Me.cmdMoreAccom.Name = "cmdMoreAccom"
        Me.cmdMoreAccom.Size = New System.Drawing.Size(114, 64)
        Me.cmdMoreAccom.TabIndex = 81
        Me.cmdMoreAccom.Tag = "0"
        Me.cmdMoreAccom.Text = "More Accommodation"
        Me.cmdMoreAccom.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdMoreAccom.UseVisualStyleBackColor = False
        '
        'cmdPreviousAccom
        '
        Me.cmdPreviousAccom.BackColor = System.Drawing.Color.Blue
        Me.cmdPreviousAccom.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPreviousAccom.ForeColor = System.Drawing.Color.White
        Me.cmdPreviousAccom.Image = CType(resources.GetObject("cmdPreviousAccom.Image"), System.Drawing.Image)
        Me.cmdPreviousAccom.Location = New System.Drawing.Point(10, 609)
        Me.cmdPreviousAccom.Name = "cmdPreviousAccom"
        Me.cmdPreviousAccom.Size = New System.Drawing.Size(114, 64)
        Me.cmdPreviousAccom.TabIndex = 80
        Me.cmdPreviousAccom.Tag = "0"
        Me.cmdPreviousAccom.Text = "Previous Accommodation"
        Me.cmdPreviousAccom.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdPreviousAccom.UseVisualStyleBackColor = False
        '
        'cmdAccomNext
        '
        Me.cmdAccomNext.BackColor = System.Drawing.Color.Navy
        Me.cmdAccomNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccomNext.ForeColor = System.Drawing.Color.White
        Me.cmdAccomNext.Image = CType(resources.GetObject("cmdAccomNext.Image"), System.Drawing.Image)
        Me.cmdAccomNext.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdAccomNext.Location = New System.Drawing.Point(874, 609)
        Me.cmdAccomNext.Name = "cmdAccomNext"
        Me.cmdAccomNext.Size = New System.Drawing.Size(114, 64)
        Me.cmdAccomNext.TabIndex = 79
        Me.cmdAccomNext.Tag = "0"
        Me.cmdAccomNext.Text = "Next"
        Me.cmdAccomNext.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdAccomNext.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.cmdAccomNext.UseVisualStyleBackColor = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.labSuburb11)
        Me.GroupBox6.Controls.Add(Me.labAddress11)
        Me.GroupBox6.Controls.Add(Me.labAccom11)
        Me.GroupBox6.Controls.Add(Me.labSuburb10)
        Me.GroupBox6.Controls.Add(Me.labAddress10)
        Me.GroupBox6.Controls.Add(Me.labAccom10)
        Me.GroupBox6.Controls.Add(Me.labSuburb9)
        Me.GroupBox6.Controls.Add(Me.labAddress9)
        Me.GroupBox6.Controls.Add(Me.labAccom9)
        Me.GroupBox6.Controls.Add(Me.labSuburb8)
        Me.GroupBox6.Controls.Add(Me.labAddress8)
        Me.GroupBox6.Controls.Add(Me.labAccom8)
        Me.GroupBox6.Controls.Add(Me.labSuburb7)
        Me.GroupBox6.Controls.Add(Me.labAddress7)
        Me.GroupBox6.Controls.Add(Me.labAccom7)
        Me.GroupBox6.Controls.Add(Me.labSuburb6)
        Me.GroupBox6.Controls.Add(Me.labAddress6)
        Me.GroupBox6.Controls.Add(Me.labAccom6)
        Me.GroupBox6.Controls.Add(Me.labSuburb17)
        Me.GroupBox6.Controls.Add(Me.labAddress17)
        Me.GroupBox6.Controls.Add(Me.labAccom17)
        Me.GroupBox6.Controls.Add(Me.labSuburb16)
        Me.GroupBox6.Controls.Add(Me.labAddress16)
        Me.GroupBox6.Controls.Add(Me.labAccom16)
        Me.GroupBox6.Controls.Add(Me.labSuburb15)
        Me.GroupBox6.Controls.Add(Me.labAddress15)
        Me.GroupBox6.Controls.Add(Me.labAccom15)
        Me.GroupBox6.Controls.Add(Me.labSuburb14)
        Me.GroupBox6.Controls.Add(Me.labAddress14)
        Me.GroupBox6.Controls.Add(Me.labAccom14)
        Me.GroupBox6.Controls.Add(Me.labSuburb13)
        Me.GroupBox6.Controls.Add(Me.labAddress13)
        Me.GroupBox6.Controls.Add(Me.labAccom13)
        Me.GroupBox6.Controls.Add(Me.labSuburb12)
        Me.GroupBox6.Controls.Add(Me.labAddress12)
        Me.GroupBox6.Controls.Add(Me.labAccom12)
        Me.GroupBox6.Controls.Add(Me.labSuburb5)
        Me.GroupBox6.Controls.Add(Me.labAddress5)
        Me.GroupBox6.Controls.Add(Me.labAccom5)
        Me.GroupBox6.Controls.Add(Me.labSuburb4)
        Me.GroupBox6.Controls.Add(Me.labAddress4)
        Me.GroupBox6.Controls.Add(Me.labAccom4)
        Me.GroupBox6.Controls.Add(Me.labSuburb3)
        Me.GroupBox6.Controls.Add(Me.labAddress3)
        Me.GroupBox6.Controls.Add(Me.labAccom3)
        Me.GroupBox6.Controls.Add(Me.labSuburb2)
        Me.GroupBox6.Controls.Add(Me.labAddress2)
        Me.GroupBox6.Controls.Add(Me.labAccom2)
        Me.GroupBox6.Controls.Add(Me.labSuburb1)
        Me.GroupBox6.Controls.Add(Me.labAddress1)
        Me.GroupBox6.Controls.Add(Me.labAccom1)
        Me.GroupBox6.Controls.Add(Me.labSuburb0)
        Me.GroupBox6.Controls.Add(Me.labAddress0)
        Me.GroupBox6.Controls.Add(Me.labAccom0)
        Me.GroupBox6.Controls.Add(Me.cmdAccom17)
        Me.GroupBox6.Controls.Add(Me.cmdAccom16)
        Me.GroupBox6.Controls.Add(Me.cmdAccom15)
        Me.GroupBox6.Controls.Add(Me.cmdAccom14)
        Me.GroupBox6.Controls.Add(Me.cmdAccom13)
        Me.GroupBox6.Controls.Add(Me.cmdAccom12)
        Me.GroupBox6.Controls.Add(Me.cmdAccom11)
        Me.GroupBox6.Controls.Add(Me.cmdAccom10)
        Me.GroupBox6.Controls.Add(Me.cmdAccom9)
        Me.GroupBox6.Controls.Add(Me.cmdAccom8)
        Me.GroupBox6.Controls.Add(Me.cmdAccom7)
        Me.GroupBox6.Controls.Add(Me.cmdAccom6)
        Me.GroupBox6.Controls.Add(Me.cmdAccom5)
        Me.GroupBox6.Controls.Add(Me.cmdAccom4)
        Me.GroupBox6.Controls.Add(Me.cmdAccom3)
        Me.GroupBox6.Controls.Add(Me.cmdAccom2)
        Me.GroupBox6.Controls.Add(Me.cmdAccom1)
        Me.GroupBox6.Controls.Add(Me.cmdAccom0)
        Me.GroupBox6.ForeColor = System.Drawing.Color.White
        Me.GroupBox6.Location = New System.Drawing.Point(3, 175)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(985, 428)
        Me.GroupBox6.TabIndex = 78
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Matching Accommodation"
        '
        'labSuburb11
        '
        Me.labSuburb11.AutoEllipsis = True
        Me.labSuburb11.AutoSize = True
        Me.labSuburb11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSuburb11.Location = New System.Drawing.Point(418, 401)
        Me.labSuburb11.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labSuburb11.Name = "labSuburb11"
        Me.labSuburb11.Size = New System.Drawing.Size(41, 13)
        Me.labSuburb11.TabIndex = 156
        Me.labSuburb11.Text = "Suburb"
        '
        'labAddress11
        '
        Me.labAddress11.AutoEllipsis = True
        Me.labAddress11.AutoSize = True
        Me.labAddress11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAddress11.Location = New System.Drawing.Point(418, 385)
        Me.labAddress11.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAddress11.Name = "labAddress11"
        Me.labAddress11.Size = New System.Drawing.Size(46, 13)
        Me.labAddress11.TabIndex = 155
        Me.labAddress11.Text = "Address"
        '
        'labAccom11
        '
        Me.labAccom11.AutoEllipsis = True
        Me.labAccom11.AutoSize = True
        Me.labAccom11.Location = New System.Drawing.Point(418, 369)
        Me.labAccom11.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAccom11.Name = "labAccom11"
        Me.labAccom11.Size = New System.Drawing.Size(134, 13)
        Me.labAccom11.TabIndex = 154
        Me.labAccom11.Text = "Accommodation Name"
        '
        'labSuburb10
        '
        Me.labSuburb10.AutoEllipsis = True
        Me.labSuburb10.AutoSize = True
        Me.labSuburb10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSuburb10.Location = New System.Drawing.Point(418, 332)
        Me.labSuburb10.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labSuburb10.Name = "labSuburb10"
        Me.labSuburb10.Size = New System.Drawing.Size(41, 13)
        Me.labSuburb10.TabIndex = 153
        Me.labSuburb10.Text = "Suburb"
        '
        'labAddress10
        '
        Me.labAddress10.AutoEllipsis = True
        Me.labAddress10.AutoSize = True
        Me.labAddress10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAddress10.Location = New System.Drawing.Point(418, 316)
        Me.labAddress10.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAddress10.Name = "labAddress10"
        Me.labAddress10.Size = New System.Drawing.Size(46, 13)
        Me.labAddress10.TabIndex = 152
        Me.labAddress10.Text = "Address"
        '
        'labAccom10
        '
        Me.labAccom10.AutoEllipsis = True
        Me.labAccom10.AutoSize = True
        Me.labAccom10.Location = New System.Drawing.Point(418, 300)
        Me.labAccom10.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAccom10.Name = "labAccom10"
        Me.labAccom10.Size = New System.Drawing.Size(134, 13)
        Me.labAccom10.TabIndex = 151
        Me.labAccom10.Text = "Accommodation Name"
        '
        'labSuburb9
        '
        Me.labSuburb9.AutoEllipsis = True
        Me.labSuburb9.AutoSize = True
        Me.labSuburb9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSuburb9.Location = New System.Drawing.Point(418, 267)
        Me.labSuburb9.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labSuburb9.Name = "labSuburb9"
        Me.labSuburb9.Size = New System.Drawing.Size(41, 13)
        Me.labSuburb9.TabIndex = 150
        Me.labSuburb9.Text = "Suburb"
        '
        'labAddress9
        '
        Me.labAddress9.AutoEllipsis = True
        Me.labAddress9.AutoSize = True
        Me.labAddress9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAddress9.Location = New System.Drawing.Point(418, 251)
        Me.labAddress9.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAddress9.Name = "labAddress9"
        Me.labAddress9.Size = New System.Drawing.Size(46, 13)
        Me.labAddress9.TabIndex = 149
        Me.labAddress9.Text = "Address"
        '
        'labAccom9
        '
        Me.labAccom9.AutoEllipsis = True
        Me.labAccom9.AutoSize = True
        Me.labAccom9.Location = New System.Drawing.Point(418, 235)
        Me.labAccom9.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAccom9.Name = "labAccom9"
        Me.labAccom9.Size = New System.Drawing.Size(134, 13)
        Me.labAccom9.TabIndex = 148
        Me.labAccom9.Text = "Accommodation Name"
        '
        'labSuburb8
        '
        Me.labSuburb8.AutoEllipsis = True
        Me.labSuburb8.AutoSize = True
        Me.labSuburb8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSuburb8.Location = New System.Drawing.Point(418, 200)
        Me.labSuburb8.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labSuburb8.Name = "labSuburb8"
        Me.labSuburb8.Size = New System.Drawing.Size(41, 13)
        Me.labSuburb8.TabIndex = 147
        Me.labSuburb8.Text = "Suburb"
        '
        'labAddress8
        '
        Me.labAddress8.AutoEllipsis = True
        Me.labAddress8.AutoSize = True
        Me.labAddress8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAddress8.Location = New System.Drawing.Point(418, 184)
        Me.labAddress8.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAddress8.Name = "labAddress8"
        Me.labAddress8.Size = New System.Drawing.Size(46, 13)
        Me.labAddress8.TabIndex = 146
        Me.labAddress8.Text = "Address"
        '
        'labAccom8
        '
        Me.labAccom8.AutoEllipsis = True
        Me.labAccom8.AutoSize = True
        Me.labAccom8.Location = New System.Drawing.Point(418, 168)
        Me.labAccom8.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAccom8.Name = "labAccom8"
        Me.labAccom8.Size = New System.Drawing.Size(134, 13)
        Me.labAccom8.TabIndex = 145
        Me.labAccom8.Text = "Accommodation Name"
        '
        'labSuburb7
        '
        Me.labSuburb7.AutoEllipsis = True
        Me.labSuburb7.AutoSize = True
        Me.labSuburb7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSuburb7.Location = New System.Drawing.Point(418, 133)
        Me.labSuburb7.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labSuburb7.Name = "labSuburb7"
        Me.labSuburb7.Size = New System.Drawing.Size(41, 13)
        Me.labSuburb7.TabIndex = 144
        Me.labSuburb7.Text = "Suburb"
        '
        'labAddress7
        '
        Me.labAddress7.AutoEllipsis = True
        Me.labAddress7.AutoSize = True
        Me.labAddress7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAddress7.Location = New System.Drawing.Point(418, 117)
        Me.labAddress7.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAddress7.Name = "labAddress7"
        Me.labAddress7.Size = New System.Drawing.Size(46, 13)
        Me.labAddress7.TabIndex = 143
        Me.labAddress7.Text = "Address"
        '
        'labAccom7
        '
        Me.labAccom7.AutoEllipsis = True
        Me.labAccom7.AutoSize = True
        Me.labAccom7.Location = New System.Drawing.Point(418, 101)
        Me.labAccom7.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAccom7.Name = "labAccom7"
        Me.labAccom7.Size = New System.Drawing.Size(134, 13)
        Me.labAccom7.TabIndex = 142
        Me.labAccom7.Text = "Accommodation Name"
        '
        'labSuburb6
        '
        Me.labSuburb6.AutoEllipsis = True
        Me.labSuburb6.AutoSize = True
        Me.labSuburb6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSuburb6.Location = New System.Drawing.Point(418, 64)
        Me.labSuburb6.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labSuburb6.Name = "labSuburb6"
        Me.labSuburb6.Size = New System.Drawing.Size(41, 13)
        Me.labSuburb6.TabIndex = 141
        Me.labSuburb6.Text = "Suburb"
        '
        'labAddress6
        '
        Me.labAddress6.AutoEllipsis = True
        Me.labAddress6.AutoSize = True
        Me.labAddress6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAddress6.Location = New System.Drawing.Point(418, 48)
        Me.labAddress6.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAddress6.Name = "labAddress6"
        Me.labAddress6.Size = New System.Drawing.Size(46, 13)
        Me.labAddress6.TabIndex = 140
        Me.labAddress6.Text = "Address"
        '
        'labAccom6
        '
        Me.labAccom6.AutoEllipsis = True
        Me.labAccom6.AutoSize = True
        Me.labAccom6.Location = New System.Drawing.Point(418, 32)
        Me.labAccom6.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAccom6.Name = "labAccom6"
        Me.labAccom6.Size = New System.Drawing.Size(134, 13)
        Me.labAccom6.TabIndex = 139
        Me.labAccom6.Text = "Accommodation Name"
        '
        'labSuburb17
        '
        Me.labSuburb17.AutoEllipsis = True
        Me.labSuburb17.AutoSize = True
        Me.labSuburb17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSuburb17.Location = New System.Drawing.Point(746, 401)
        Me.labSuburb17.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labSuburb17.Name = "labSuburb17"
        Me.labSuburb17.Size = New System.Drawing.Size(41, 13)
        Me.labSuburb17.TabIndex = 138
        Me.labSuburb17.Text = "Suburb"
        '
        'labAddress17
        '
        Me.labAddress17.AutoEllipsis = True
        Me.labAddress17.AutoSize = True
        Me.labAddress17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAddress17.Location = New System.Drawing.Point(746, 385)
        Me.labAddress17.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAddress17.Name = "labAddress17"
        Me.labAddress17.Size = New System.Drawing.Size(46, 13)
        Me.labAddress17.TabIndex = 137
        Me.labAddress17.Text = "Address"
        '
        'labAccom17
        '
        Me.labAccom17.AutoEllipsis = True
        Me.labAccom17.AutoSize = True
        Me.labAccom17.Location = New System.Drawing.Point(746, 369)
        Me.labAccom17.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAccom17.Name = "labAccom17"
        Me.labAccom17.Size = New System.Drawing.Size(134, 13)
        Me.labAccom17.TabIndex = 136
        Me.labAccom17.Text = "Accommodation Name"
        '
        'labSuburb16
        '
        Me.labSuburb16.AutoEllipsis = True
        Me.labSuburb16.AutoSize = True
        Me.labSuburb16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSuburb16.Location = New System.Drawing.Point(746, 332)
        Me.labSuburb16.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labSuburb16.Name = "labSuburb16"
        Me.labSuburb16.Size = New System.Drawing.Size(41, 13)
        Me.labSuburb16.TabIndex = 135
        Me.labSuburb16.Text = "Suburb"
        '
        'labAddress16
        '
        Me.labAddress16.AutoEllipsis = True
        Me.labAddress16.AutoSize = True
        Me.labAddress16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAddress16.Location = New System.Drawing.Point(746, 316)
        Me.labAddress16.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAddress16.Name = "labAddress16"
        Me.labAddress16.Size = New System.Drawing.Size(46, 13)
        Me.labAddress16.TabIndex = 134
        Me.labAddress16.Text = "Address"
        '
        'labAccom16
        '
        Me.labAccom16.AutoEllipsis = True
        Me.labAccom16.AutoSize = True
        Me.labAccom16.Location = New System.Drawing.Point(746, 300)
        Me.labAccom16.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAccom16.Name = "labAccom16"
        Me.labAccom16.Size = New System.Drawing.Size(134, 13)
        Me.labAccom16.TabIndex = 133
        Me.labAccom16.Text = "Accommodation Name"
        '
        'labSuburb15
        '
        Me.labSuburb15.AutoEllipsis = True
        Me.labSuburb15.AutoSize = True
        Me.labSuburb15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSuburb15.Location = New System.Drawing.Point(746, 267)
        Me.labSuburb15.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labSuburb15.Name = "labSuburb15"
        Me.labSuburb15.Size = New System.Drawing.Size(41, 13)
        Me.labSuburb15.TabIndex = 132
        Me.labSuburb15.Text = "Suburb"
        '
        'labAddress15
        '
        Me.labAddress15.AutoEllipsis = True
        Me.labAddress15.AutoSize = True
        Me.labAddress15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAddress15.Location = New System.Drawing.Point(746, 251)
        Me.labAddress15.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAddress15.Name = "labAddress15"
        Me.labAddress15.Size = New System.Drawing.Size(46, 13)
        Me.labAddress15.TabIndex = 131
        Me.labAddress15.Text = "Address"
        '
        'labAccom15
        '
        Me.labAccom15.AutoEllipsis = True
        Me.labAccom15.AutoSize = True
        Me.labAccom15.Location = New System.Drawing.Point(746, 235)
        Me.labAccom15.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAccom15.Name = "labAccom15"
        Me.labAccom15.Size = New System.Drawing.Size(134, 13)
        Me.labAccom15.TabIndex = 130
        Me.labAccom15.Text = "Accommodation Name"
        '
        'labSuburb14
        '
        Me.labSuburb14.AutoEllipsis = True
        Me.labSuburb14.AutoSize = True
        Me.labSuburb14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSuburb14.Location = New System.Drawing.Point(746, 200)
        Me.labSuburb14.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labSuburb14.Name = "labSuburb14"
        Me.labSuburb14.Size = New System.Drawing.Size(41, 13)
        Me.labSuburb14.TabIndex = 129
        Me.labSuburb14.Text = "Suburb"
        '
        'labAddress14
        '
        Me.labAddress14.AutoEllipsis = True
        Me.labAddress14.AutoSize = True
        Me.labAddress14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAddress14.Location = New System.Drawing.Point(746, 184)
        Me.labAddress14.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAddress14.Name = "labAddress14"
        Me.labAddress14.Size = New System.Drawing.Size(46, 13)
        Me.labAddress14.TabIndex = 128
        Me.labAddress14.Text = "Address"
        '
        'labAccom14
        '
        Me.labAccom14.AutoEllipsis = True
        Me.labAccom14.AutoSize = True
        Me.labAccom14.Location = New System.Drawing.Point(746, 168)
        Me.labAccom14.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAccom14.Name = "labAccom14"
        Me.labAccom14.Size = New System.Drawing.Size(134, 13)
        Me.labAccom14.TabIndex = 127
        Me.labAccom14.Text = "Accommodation Name"
        '
        'labSuburb13
        '
        Me.labSuburb13.AutoEllipsis = True
        Me.labSuburb13.AutoSize = True
        Me.labSuburb13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSuburb13.Location = New System.Drawing.Point(746, 133)
        Me.labSuburb13.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labSuburb13.Name = "labSuburb13"
        Me.labSuburb13.Size = New System.Drawing.Size(41, 13)
        Me.labSuburb13.TabIndex = 126
        Me.labSuburb13.Text = "Suburb"
        '
        'labAddress13
        '
        Me.labAddress13.AutoEllipsis = True
        Me.labAddress13.AutoSize = True
        Me.labAddress13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAddress13.Location = New System.Drawing.Point(746, 117)
        Me.labAddress13.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAddress13.Name = "labAddress13"
        Me.labAddress13.Size = New System.Drawing.Size(46, 13)
        Me.labAddress13.TabIndex = 125
        Me.labAddress13.Text = "Address"
        '
        'labAccom13
        '
        Me.labAccom13.AutoEllipsis = True
        Me.labAccom13.AutoSize = True
        Me.labAccom13.Location = New System.Drawing.Point(746, 101)
        Me.labAccom13.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAccom13.Name = "labAccom13"
        Me.labAccom13.Size = New System.Drawing.Size(134, 13)
        Me.labAccom13.TabIndex = 124
        Me.labAccom13.Text = "Accommodation Name"
        '
        'labSuburb12
        '
        Me.labSuburb12.AutoEllipsis = True
        Me.labSuburb12.AutoSize = True
        Me.labSuburb12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSuburb12.Location = New System.Drawing.Point(746, 64)
        Me.labSuburb12.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labSuburb12.Name = "labSuburb12"
        Me.labSuburb12.Size = New System.Drawing.Size(41, 13)
        Me.labSuburb12.TabIndex = 123
        Me.labSuburb12.Text = "Suburb"
        '
        'labAddress12
        '
        Me.labAddress12.AutoEllipsis = True
        Me.labAddress12.AutoSize = True
        Me.labAddress12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAddress12.Location = New System.Drawing.Point(746, 48)
        Me.labAddress12.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAddress12.Name = "labAddress12"
        Me.labAddress12.Size = New System.Drawing.Size(46, 13)
        Me.labAddress12.TabIndex = 122
        Me.labAddress12.Text = "Address"
        '
        'labAccom12
        '
        Me.labAccom12.AutoEllipsis = True
        Me.labAccom12.AutoSize = True
        Me.labAccom12.Location = New System.Drawing.Point(746, 32)
        Me.labAccom12.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAccom12.Name = "labAccom12"
        Me.labAccom12.Size = New System.Drawing.Size(134, 13)
        Me.labAccom12.TabIndex = 121
        Me.labAccom12.Text = "Accommodation Name"
        '
        'labSuburb5
        '
        Me.labSuburb5.AutoEllipsis = True
        Me.labSuburb5.AutoSize = True
        Me.labSuburb5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSuburb5.Location = New System.Drawing.Point(88, 401)
        Me.labSuburb5.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labSuburb5.Name = "labSuburb5"
        Me.labSuburb5.Size = New System.Drawing.Size(41, 13)
        Me.labSuburb5.TabIndex = 120
        Me.labSuburb5.Text = "Suburb"
        '
        'labAddress5
        '
        Me.labAddress5.AutoEllipsis = True
        Me.labAddress5.AutoSize = True
        Me.labAddress5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAddress5.Location = New System.Drawing.Point(88, 385)
        Me.labAddress5.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAddress5.Name = "labAddress5"
        Me.labAddress5.Size = New System.Drawing.Size(46, 13)
        Me.labAddress5.TabIndex = 119
        Me.labAddress5.Text = "Address"
        '
        'labAccom5
        '
        Me.labAccom5.AutoEllipsis = True
        Me.labAccom5.AutoSize = True
        Me.labAccom5.Location = New System.Drawing.Point(88, 369)
        Me.labAccom5.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAccom5.Name = "labAccom5"
        Me.labAccom5.Size = New System.Drawing.Size(134, 13)
        Me.labAccom5.TabIndex = 118
        Me.labAccom5.Text = "Accommodation Name"
        '
        'labSuburb4
        '
        Me.labSuburb4.AutoEllipsis = True
        Me.labSuburb4.AutoSize = True
        Me.labSuburb4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSuburb4.Location = New System.Drawing.Point(88, 332)
        Me.labSuburb4.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labSuburb4.Name = "labSuburb4"
        Me.labSuburb4.Size = New System.Drawing.Size(41, 13)
        Me.labSuburb4.TabIndex = 117
        Me.labSuburb4.Text = "Suburb"
        '
        'labAddress4
        '
        Me.labAddress4.AutoEllipsis = True
        Me.labAddress4.AutoSize = True
        Me.labAddress4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAddress4.Location = New System.Drawing.Point(88, 316)
        Me.labAddress4.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAddress4.Name = "labAddress4"
        Me.labAddress4.Size = New System.Drawing.Size(46, 13)
        Me.labAddress4.TabIndex = 116
        Me.labAddress4.Text = "Address"
        '
        'labAccom4
        '
        Me.labAccom4.AutoEllipsis = True
        Me.labAccom4.AutoSize = True
        Me.labAccom4.Location = New System.Drawing.Point(88, 300)
        Me.labAccom4.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAccom4.Name = "labAccom4"
        Me.labAccom4.Size = New System.Drawing.Size(134, 13)
        Me.labAccom4.TabIndex = 115
        Me.labAccom4.Text = "Accommodation Name"
        '
        'labSuburb3
        '
        Me.labSuburb3.AutoEllipsis = True
        Me.labSuburb3.AutoSize = True
        Me.labSuburb3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSuburb3.Location = New System.Drawing.Point(88, 267)
        Me.labSuburb3.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labSuburb3.Name = "labSuburb3"
        Me.labSuburb3.Size = New System.Drawing.Size(41, 13)
        Me.labSuburb3.TabIndex = 114
        Me.labSuburb3.Text = "Suburb"
        '
        'labAddress3
        '
        Me.labAddress3.AutoEllipsis = True
        Me.labAddress3.AutoSize = True
        Me.labAddress3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAddress3.Location = New System.Drawing.Point(88, 251)
        Me.labAddress3.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAddress3.Name = "labAddress3"
        Me.labAddress3.Size = New System.Drawing.Size(46, 13)
        Me.labAddress3.TabIndex = 113
        Me.labAddress3.Text = "Address"
        '
        'labAccom3
        '
        Me.labAccom3.AutoEllipsis = True
        Me.labAccom3.AutoSize = True
        Me.labAccom3.Location = New System.Drawing.Point(88, 235)
        Me.labAccom3.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAccom3.Name = "labAccom3"
        Me.labAccom3.Size = New System.Drawing.Size(134, 13)
        Me.labAccom3.TabIndex = 112
        Me.labAccom3.Text = "Accommodation Name"
        '
        'labSuburb2
        '
        Me.labSuburb2.AutoEllipsis = True
        Me.labSuburb2.AutoSize = True
        Me.labSuburb2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSuburb2.Location = New System.Drawing.Point(88, 200)
        Me.labSuburb2.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labSuburb2.Name = "labSuburb2"
        Me.labSuburb2.Size = New System.Drawing.Size(41, 13)
        Me.labSuburb2.TabIndex = 111
        Me.labSuburb2.Text = "Suburb"
        '
        'labAddress2
        '
        Me.labAddress2.AutoEllipsis = True
        Me.labAddress2.AutoSize = True
        Me.labAddress2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAddress2.Location = New System.Drawing.Point(88, 184)
        Me.labAddress2.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAddress2.Name = "labAddress2"
        Me.labAddress2.Size = New System.Drawing.Size(46, 13)
        Me.labAddress2.TabIndex = 110
        Me.labAddress2.Text = "Address"
        '
        'labAccom2
        '
        Me.labAccom2.AutoEllipsis = True
        Me.labAccom2.AutoSize = True
        Me.labAccom2.Location = New System.Drawing.Point(88, 168)
        Me.labAccom2.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAccom2.Name = "labAccom2"
        Me.labAccom2.Size = New System.Drawing.Size(134, 13)
        Me.labAccom2.TabIndex = 109
        Me.labAccom2.Text = "Accommodation Name"
        '
        'labSuburb1
        '
        Me.labSuburb1.AutoEllipsis = True
        Me.labSuburb1.AutoSize = True
        Me.labSuburb1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSuburb1.Location = New System.Drawing.Point(88, 133)
        Me.labSuburb1.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labSuburb1.Name = "labSuburb1"
        Me.labSuburb1.Size = New System.Drawing.Size(41, 13)
        Me.labSuburb1.TabIndex = 108
        Me.labSuburb1.Text = "Suburb"
        '
        'labAddress1
        '
        Me.labAddress1.AutoEllipsis = True
        Me.labAddress1.AutoSize = True
        Me.labAddress1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAddress1.Location = New System.Drawing.Point(88, 117)
        Me.labAddress1.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAddress1.Name = "labAddress1"
        Me.labAddress1.Size = New System.Drawing.Size(46, 13)
        Me.labAddress1.TabIndex = 107
        Me.labAddress1.Text = "Address"
        '
        'labAccom1
        '
        Me.labAccom1.AutoEllipsis = True
        Me.labAccom1.AutoSize = True
        Me.labAccom1.Location = New System.Drawing.Point(88, 101)
        Me.labAccom1.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAccom1.Name = "labAccom1"
        Me.labAccom1.Size = New System.Drawing.Size(134, 13)
        Me.labAccom1.TabIndex = 106
        Me.labAccom1.Text = "Accommodation Name"
        '
        'labSuburb0
        '
        Me.labSuburb0.AutoEllipsis = True
        Me.labSuburb0.AutoSize = True
        Me.labSuburb0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSuburb0.Location = New System.Drawing.Point(88, 64)
        Me.labSuburb0.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labSuburb0.Name = "labSuburb0"
        Me.labSuburb0.Size = New System.Drawing.Size(41, 13)
        Me.labSuburb0.TabIndex = 105
        Me.labSuburb0.Text = "Suburb"
        '
        'labAddress0
        '
        Me.labAddress0.AutoEllipsis = True
        Me.labAddress0.AutoSize = True
        Me.labAddress0.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAddress0.Location = New System.Drawing.Point(88, 48)
        Me.labAddress0.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAddress0.Name = "labAddress0"
        Me.labAddress0.Size = New System.Drawing.Size(46, 13)
        Me.labAddress0.TabIndex = 104
        Me.labAddress0.Text = "Address"
        '
        'labAccom0
        '
        Me.labAccom0.AutoEllipsis = True
        Me.labAccom0.AutoSize = True
        Me.labAccom0.Location = New System.Drawing.Point(88, 32)
        Me.labAccom0.MaximumSize = New System.Drawing.Size(250, 14)
        Me.labAccom0.Name = "labAccom0"
        Me.labAccom0.Size = New System.Drawing.Size(134, 13)
        Me.labAccom0.TabIndex = 103
        Me.labAccom0.Text = "Accommodation Name"
        '
        'cmdAccom17
        '
        Me.cmdAccom17.BackColor = System.Drawing.Color.DarkMagenta
        Me.cmdAccom17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccom17.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccom17.ForeColor = System.Drawing.Color.White
        Me.cmdAccom17.Location = New System.Drawing.Point(665, 358)
        Me.cmdAccom17.Name = "cmdAccom17"
        Me.cmdAccom17.Size = New System.Drawing.Size(76, 62)
        Me.cmdAccom17.TabIndex = 102
        Me.cmdAccom17.Tag = "17"
        Me.cmdAccom17.UseVisualStyleBackColor = False
        '
        'cmdAccom16
        '
        Me.cmdAccom16.BackColor = System.Drawing.Color.DarkMagenta
        Me.cmdAccom16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccom16.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccom16.ForeColor = System.Drawing.Color.White
        Me.cmdAccom16.Location = New System.Drawing.Point(665, 291)
        Me.cmdAccom16.Name = "cmdAccom16"
        Me.cmdAccom16.Size = New System.Drawing.Size(76, 62)
        Me.cmdAccom16.TabIndex = 101
        Me.cmdAccom16.Tag = "16"
        Me.cmdAccom16.UseVisualStyleBackColor = False
        '
        'cmdAccom15
        '
        Me.cmdAccom15.BackColor = System.Drawing.Color.DarkMagenta
        Me.cmdAccom15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccom15.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccom15.ForeColor = System.Drawing.Color.White
        Me.cmdAccom15.Location = New System.Drawing.Point(665, 224)
        Me.cmdAccom15.Name = "cmdAccom15"
        Me.cmdAccom15.Size = New System.Drawing.Size(76, 62)
        Me.cmdAccom15.TabIndex = 100
        Me.cmdAccom15.Tag = "15"
        Me.cmdAccom15.UseVisualStyleBackColor = False
        '
        'cmdAccom14
        '
        Me.cmdAccom14.BackColor = System.Drawing.Color.DarkMagenta
        Me.cmdAccom14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccom14.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccom14.ForeColor = System.Drawing.Color.White
        Me.cmdAccom14.Location = New System.Drawing.Point(665, 157)
        Me.cmdAccom14.Name = "cmdAccom14"
        Me.cmdAccom14.Size = New System.Drawing.Size(76, 62)
        Me.cmdAccom14.TabIndex = 99
        Me.cmdAccom14.Tag = "14"
        Me.cmdAccom14.UseVisualStyleBackColor = False
        '
        'cmdAccom13
        '
        Me.cmdAccom13.BackColor = System.Drawing.Color.DarkMagenta
        Me.cmdAccom13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccom13.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccom13.ForeColor = System.Drawing.Color.White
        Me.cmdAccom13.Location = New System.Drawing.Point(665, 90)
        Me.cmdAccom13.Name = "cmdAccom13"
        Me.cmdAccom13.Size = New System.Drawing.Size(76, 62)
        Me.cmdAccom13.TabIndex = 98
        Me.cmdAccom13.Tag = "13"
        Me.cmdAccom13.UseVisualStyleBackColor = False
        '
        'cmdAccom12
        '
        Me.cmdAccom12.BackColor = System.Drawing.Color.DarkMagenta
        Me.cmdAccom12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccom12.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccom12.ForeColor = System.Drawing.Color.White
        Me.cmdAccom12.Location = New System.Drawing.Point(665, 23)
        Me.cmdAccom12.Name = "cmdAccom12"
        Me.cmdAccom12.Size = New System.Drawing.Size(76, 62)
        Me.cmdAccom12.TabIndex = 97
        Me.cmdAccom12.Tag = "12"
        Me.cmdAccom12.UseVisualStyleBackColor = False
        '
        'cmdAccom11
        '
        Me.cmdAccom11.BackColor = System.Drawing.Color.DarkMagenta
        Me.cmdAccom11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccom11.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccom11.ForeColor = System.Drawing.Color.White
        Me.cmdAccom11.Location = New System.Drawing.Point(336, 358)
        Me.cmdAccom11.Name = "cmdAccom11"
        Me.cmdAccom11.Size = New System.Drawing.Size(76, 62)
        Me.cmdAccom11.TabIndex = 96
        Me.cmdAccom11.Tag = "11"
        Me.cmdAccom11.UseVisualStyleBackColor = False
        '
        'cmdAccom10
        '
        Me.cmdAccom10.BackColor = System.Drawing.Color.DarkMagenta
        Me.cmdAccom10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccom10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccom10.ForeColor = System.Drawing.Color.White
        Me.cmdAccom10.Location = New System.Drawing.Point(336, 291)
        Me.cmdAccom10.Name = "cmdAccom10"
        Me.cmdAccom10.Size = New System.Drawing.Size(76, 62)
        Me.cmdAccom10.TabIndex = 95
        Me.cmdAccom10.Tag = "10"
        Me.cmdAccom10.UseVisualStyleBackColor = False
        '
        'cmdAccom9
        '
        Me.cmdAccom9.BackColor = System.Drawing.Color.DarkMagenta
        Me.cmdAccom9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccom9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccom9.ForeColor = System.Drawing.Color.White
        Me.cmdAccom9.Location = New System.Drawing.Point(336, 224)
        Me.cmdAccom9.Name = "cmdAccom9"
        Me.cmdAccom9.Size = New System.Drawing.Size(76, 62)
        Me.cmdAccom9.TabIndex = 94
        Me.cmdAccom9.Tag = "9"
        Me.cmdAccom9.UseVisualStyleBackColor = False
        '
        'cmdAccom8
        '
        Me.cmdAccom8.BackColor = System.Drawing.Color.DarkMagenta
        Me.cmdAccom8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccom8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccom8.ForeColor = System.Drawing.Color.White
        Me.cmdAccom8.Location = New System.Drawing.Point(336, 157)
        Me.cmdAccom8.Name = "cmdAccom8"
        Me.cmdAccom8.Size = New System.Drawing.Size(76, 62)
        Me.cmdAccom8.TabIndex = 93
        Me.cmdAccom8.Tag = "8"
        Me.cmdAccom8.UseVisualStyleBackColor = False
        '
        'cmdAccom7
        '
        Me.cmdAccom7.BackColor = System.Drawing.Color.DarkMagenta
        Me.cmdAccom7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccom7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccom7.ForeColor = System.Drawing.Color.White
        Me.cmdAccom7.Location = New System.Drawing.Point(336, 90)
        Me.cmdAccom7.Name = "cmdAccom7"
        Me.cmdAccom7.Size = New System.Drawing.Size(76, 62)
        Me.cmdAccom7.TabIndex = 92
        Me.cmdAccom7.Tag = "7"
        Me.cmdAccom7.UseVisualStyleBackColor = False
        '
        'cmdAccom6
        '
        Me.cmdAccom6.BackColor = System.Drawing.Color.DarkMagenta
        Me.cmdAccom6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccom6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccom6.ForeColor = System.Drawing.Color.White
        Me.cmdAccom6.Location = New System.Drawing.Point(336, 23)
        Me.cmdAccom6.Name = "cmdAccom6"
        Me.cmdAccom6.Size = New System.Drawing.Size(76, 62)
        Me.cmdAccom6.TabIndex = 91
        Me.cmdAccom6.Tag = "6"
        Me.cmdAccom6.UseVisualStyleBackColor = False
        '
        'cmdAccom5
        '
        Me.cmdAccom5.BackColor = System.Drawing.Color.DarkMagenta
        Me.cmdAccom5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccom5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccom5.ForeColor = System.Drawing.Color.White
        Me.cmdAccom5.Location = New System.Drawing.Point(7, 358)
        Me.cmdAccom5.Name = "cmdAccom5"
        Me.cmdAccom5.Size = New System.Drawing.Size(76, 62)
        Me.cmdAccom5.TabIndex = 90
        Me.cmdAccom5.Tag = "5"
        Me.cmdAccom5.UseVisualStyleBackColor = False
        '
        'cmdAccom4
        '
        Me.cmdAccom4.BackColor = System.Drawing.Color.DarkMagenta
        Me.cmdAccom4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccom4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccom4.ForeColor = System.Drawing.Color.White
        Me.cmdAccom4.Location = New System.Drawing.Point(7, 291)
        Me.cmdAccom4.Name = "cmdAccom4"
        Me.cmdAccom4.Size = New System.Drawing.Size(76, 62)
        Me.cmdAccom4.TabIndex = 89
        Me.cmdAccom4.Tag = "4"
        Me.cmdAccom4.UseVisualStyleBackColor = False
        '
        'cmdAccom3
        '
        Me.cmdAccom3.BackColor = System.Drawing.Color.DarkMagenta
        Me.cmdAccom3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccom3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccom3.ForeColor = System.Drawing.Color.White
        Me.cmdAccom3.Location = New System.Drawing.Point(7, 224)
        Me.cmdAccom3.Name = "cmdAccom3"
        Me.cmdAccom3.Size = New System.Drawing.Size(76, 62)
        Me.cmdAccom3.TabIndex = 88
        Me.cmdAccom3.Tag = "3"
        Me.cmdAccom3.UseVisualStyleBackColor = False
        '
        'cmdAccom2
        '
        Me.cmdAccom2.BackColor = System.Drawing.Color.DarkMagenta
        Me.cmdAccom2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccom2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccom2.ForeColor = System.Drawing.Color.White
        Me.cmdAccom2.Location = New System.Drawing.Point(7, 157)
        Me.cmdAccom2.Name = "cmdAccom2"
        Me.cmdAccom2.Size = New System.Drawing.Size(76, 62)
        Me.cmdAccom2.TabIndex = 87
        Me.cmdAccom2.Tag = "2"
        Me.cmdAccom2.UseVisualStyleBackColor = False
        '
        'cmdAccom1
        '
        Me.cmdAccom1.BackColor = System.Drawing.Color.DarkMagenta
        Me.cmdAccom1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccom1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccom1.ForeColor = System.Drawing.Color.White
        Me.cmdAccom1.Location = New System.Drawing.Point(7, 90)
        Me.cmdAccom1.Name = "cmdAccom1"
        Me.cmdAccom1.Size = New System.Drawing.Size(76, 62)
        Me.cmdAccom1.TabIndex = 86
        Me.cmdAccom1.Tag = "1"
        Me.cmdAccom1.UseVisualStyleBackColor = False
        '
        'cmdAccom0
        '
        Me.cmdAccom0.BackColor = System.Drawing.Color.DarkMagenta
        Me.cmdAccom0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccom0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccom0.ForeColor = System.Drawing.Color.White
        Me.cmdAccom0.Location = New System.Drawing.Point(7, 23)
        Me.cmdAccom0.Name = "cmdAccom0"
        Me.cmdAccom0.Size = New System.Drawing.Size(76, 62)
        Me.cmdAccom0.TabIndex = 85
        Me.cmdAccom0.Tag = "0"
        Me.cmdAccom0.UseVisualStyleBackColor = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Controls.Add(Me.labNotificationSuburb)
        Me.GroupBox5.Controls.Add(Me.labNotificationAddress)
        Me.GroupBox5.Controls.Add(Me.labNotificationAccommodation)
        Me.GroupBox5.Controls.Add(Me.cmdAccomM)
        Me.GroupBox5.Controls.Add(Me.cmdAccomL)
        Me.GroupBox5.Controls.Add(Me.cmdAccomJ)
        Me.GroupBox5.Controls.Add(Me.cmdAccomI)
        Me.GroupBox5.Controls.Add(Me.cmdAccomH)
        Me.GroupBox5.Controls.Add(Me.cmdAccomG)
        Me.GroupBox5.Controls.Add(Me.cmdAccomF)
        Me.GroupBox5.Controls.Add(Me.Button35)
        Me.GroupBox5.Controls.Add(Me.cmdAccomK)
        Me.GroupBox5.Controls.Add(Me.cmdAccomE)
        Me.GroupBox5.Controls.Add(Me.cmdAccomD)
        Me.GroupBox5.Controls.Add(Me.cmdAccomC)
        Me.GroupBox5.Controls.Add(Me.cmdAccomB)
        Me.GroupBox5.Controls.Add(Me.cmdAccomA)
        Me.GroupBox5.ForeColor = System.Drawing.Color.White
        Me.GroupBox5.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(985, 166)
        Me.GroupBox5.TabIndex = 77
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "List Accommodation Houses"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(238, 119)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(106, 13)
        Me.Label28.TabIndex = 102
        Me.Label28.Text = "Drop-off Address:"
        '
        'labNotificationSuburb
        '
        Me.labNotificationSuburb.AutoSize = True
        Me.labNotificationSuburb.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labNotificationSuburb.ForeColor = System.Drawing.Color.Yellow
        Me.labNotificationSuburb.Location = New System.Drawing.Point(356, 136)
        Me.labNotificationSuburb.Name = "labNotificationSuburb"
        Me.labNotificationSuburb.Size = New System.Drawing.Size(41, 13)
        Me.labNotificationSuburb.TabIndex = 101
        Me.labNotificationSuburb.Text = "Suburb"
        '
        'labNotificationAddress
        '
        Me.labNotificationAddress.AutoSize = True
        Me.labNotificationAddress.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labNotificationAddress.ForeColor = System.Drawing.Color.Yellow
        Me.labNotificationAddress.Location = New System.Drawing.Point(356, 119)
        Me.labNotificationAddress.Name = "labNotificationAddress"
        Me.labNotificationAddress.Size = New System.Drawing.Size(46, 13)
        Me.labNotificationAddress.TabIndex = 100
        Me.labNotificationAddress.Text = "Address"
        '
        'labNotificationAccommodation
        '
        Me.labNotificationAccommodation.AutoSize = True
        Me.labNotificationAccommodation.ForeColor = System.Drawing.Color.Yellow
        Me.labNotificationAccommodation.Location = New System.Drawing.Point(356, 102)
        Me.labNotificationAccommodation.Name = "labNotificationAccommodation"
        Me.labNotificationAccommodation.Size = New System.Drawing.Size(134, 13)
        Me.labNotificationAccommodation.TabIndex = 99
        Me.labNotificationAccommodation.Text = "Accommodation Name"
        '
        'cmdAccomM
        '
        Me.cmdAccomM.BackColor = System.Drawing.Color.Navy
        Me.cmdAccomM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccomM.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccomM.ForeColor = System.Drawing.Color.White
        Me.cmdAccomM.Location = New System.Drawing.Point(127, 92)
        Me.cmdAccomM.Name = "cmdAccomM"
        Me.cmdAccomM.Size = New System.Drawing.Size(76, 62)
        Me.cmdAccomM.TabIndex = 98
        Me.cmdAccomM.Tag = "U|V|W|X|Y|Z"
        Me.cmdAccomM.Text = "U - Z"
        Me.cmdAccomM.UseVisualStyleBackColor = False
        '
        'cmdAccomL
        '
        Me.cmdAccomL.BackColor = System.Drawing.Color.Navy
        Me.cmdAccomL.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccomL.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccomL.ForeColor = System.Drawing.Color.White
        Me.cmdAccomL.Location = New System.Drawing.Point(45, 92)
        Me.cmdAccomL.Name = "cmdAccomL"
        Me.cmdAccomL.Size = New System.Drawing.Size(76, 62)
        Me.cmdAccomL.TabIndex = 97
        Me.cmdAccomL.Tag = "T"
        Me.cmdAccomL.Text = "T"
        Me.cmdAccomL.UseVisualStyleBackColor = False
        '
        'cmdAccomJ
        '
        Me.cmdAccomJ.BackColor = System.Drawing.Color.Navy
        Me.cmdAccomJ.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccomJ.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccomJ.ForeColor = System.Drawing.Color.White
        Me.cmdAccomJ.Location = New System.Drawing.Point(783, 24)
        Me.cmdAccomJ.Name = "cmdAccomJ"
        Me.cmdAccomJ.Size = New System.Drawing.Size(76, 62)
        Me.cmdAccomJ.TabIndex = 96
        Me.cmdAccomJ.Tag = "Q|R"
        Me.cmdAccomJ.Text = "Q - R"
        Me.cmdAccomJ.UseVisualStyleBackColor = False
        '
        'cmdAccomI
        '
        Me.cmdAccomI.BackColor = System.Drawing.Color.Navy
        Me.cmdAccomI.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccomI.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccomI.ForeColor = System.Drawing.Color.White
        Me.cmdAccomI.Location = New System.Drawing.Point(701, 24)
        Me.cmdAccomI.Name = "cmdAccomI"
        Me.cmdAccomI.Size = New System.Drawing.Size(76, 62)
        Me.cmdAccomI.TabIndex = 95
        Me.cmdAccomI.Tag = "P"
        Me.cmdAccomI.Text = "P"
        Me.cmdAccomI.UseVisualStyleBackColor = False
        '
        'cmdAccomH
        '
        Me.cmdAccomH.BackColor = System.Drawing.Color.Navy
        Me.cmdAccomH.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccomH.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccomH.ForeColor = System.Drawing.Color.White
        Me.cmdAccomH.Location = New System.Drawing.Point(619, 24)
        Me.cmdAccomH.Name = "cmdAccomH"
        Me.cmdAccomH.Size = New System.Drawing.Size(76, 62)
        Me.cmdAccomH.TabIndex = 94
        Me.cmdAccomH.Tag = "N|O"
        Me.cmdAccomH.Text = "N - O"
        Me.cmdAccomH.UseVisualStyleBackColor = False
        '
        'cmdAccomG
        '
        Me.cmdAccomG.BackColor = System.Drawing.Color.Navy
        Me.cmdAccomG.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccomG.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccomG.ForeColor = System.Drawing.Color.White
        Me.cmdAccomG.Location = New System.Drawing.Point(537, 24)
        Me.cmdAccomG.Name = "cmdAccomG"
        Me.cmdAccomG.Size = New System.Drawing.Size(76, 62)
        Me.cmdAccomG.TabIndex = 93
        Me.cmdAccomG.Tag = "M"
        Me.cmdAccomG.Text = "M"
        Me.cmdAccomG.UseVisualStyleBackColor = False
        '
        'cmdAccomF
        '
        Me.cmdAccomF.BackColor = System.Drawing.Color.Navy
        Me.cmdAccomF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccomF.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccomF.ForeColor = System.Drawing.Color.White
        Me.cmdAccomF.Location = New System.Drawing.Point(455, 24)
        Me.cmdAccomF.Name = "cmdAccomF"
    End Sub

End Class
