Partial Class frmTouchScreen
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTouchScreen))
        Me.cmdAccomF.Size = New System.Drawing.Size(76, 62)
        Me.cmdAccomF.TabIndex = 92
        Me.cmdAccomF.Tag = "J|K|L"
        Me.cmdAccomF.Text = "J - L"
        Me.cmdAccomF.UseVisualStyleBackColor = False
        '
        'Button35
        '
        Me.Button35.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Button35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button35.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button35.ForeColor = System.Drawing.Color.White
        Me.Button35.Location = New System.Drawing.Point(783, 92)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(158, 62)
        Me.Button35.TabIndex = 91
        Me.Button35.Tag = "0"
        Me.Button35.Text = "Private Address"
        Me.Button35.UseVisualStyleBackColor = False
        '
        'cmdAccomK
        '
        Me.cmdAccomK.BackColor = System.Drawing.Color.Navy
        Me.cmdAccomK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccomK.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccomK.ForeColor = System.Drawing.Color.White
        Me.cmdAccomK.Location = New System.Drawing.Point(865, 24)
        Me.cmdAccomK.Name = "cmdAccomK"
        Me.cmdAccomK.Size = New System.Drawing.Size(76, 62)
        Me.cmdAccomK.TabIndex = 89
        Me.cmdAccomK.Tag = "S"
        Me.cmdAccomK.Text = "S"
        Me.cmdAccomK.UseVisualStyleBackColor = False
        '
        'cmdAccomE
        '
        Me.cmdAccomE.BackColor = System.Drawing.Color.Navy
        Me.cmdAccomE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccomE.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccomE.ForeColor = System.Drawing.Color.White
        Me.cmdAccomE.Location = New System.Drawing.Point(373, 24)
        Me.cmdAccomE.Name = "cmdAccomE"
        Me.cmdAccomE.Size = New System.Drawing.Size(76, 62)
        Me.cmdAccomE.TabIndex = 88
        Me.cmdAccomE.Tag = "G|H|I"
        Me.cmdAccomE.Text = "G - I"
        Me.cmdAccomE.UseVisualStyleBackColor = False
        '
        'cmdAccomD
        '
        Me.cmdAccomD.BackColor = System.Drawing.Color.Navy
        Me.cmdAccomD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccomD.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccomD.ForeColor = System.Drawing.Color.White
        Me.cmdAccomD.Location = New System.Drawing.Point(291, 24)
        Me.cmdAccomD.Name = "cmdAccomD"
        Me.cmdAccomD.Size = New System.Drawing.Size(76, 62)
        Me.cmdAccomD.TabIndex = 87
        Me.cmdAccomD.Tag = "D|E|F"
        Me.cmdAccomD.Text = "D - F"
        Me.cmdAccomD.UseVisualStyleBackColor = False
        '
        'cmdAccomC
        '
        Me.cmdAccomC.BackColor = System.Drawing.Color.Navy
        Me.cmdAccomC.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccomC.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccomC.ForeColor = System.Drawing.Color.White
        Me.cmdAccomC.Location = New System.Drawing.Point(209, 24)
        Me.cmdAccomC.Name = "cmdAccomC"
        Me.cmdAccomC.Size = New System.Drawing.Size(76, 62)
        Me.cmdAccomC.TabIndex = 86
        Me.cmdAccomC.Tag = "C"
        Me.cmdAccomC.Text = "C"
        Me.cmdAccomC.UseVisualStyleBackColor = False
        '
        'cmdAccomB
        '
        Me.cmdAccomB.BackColor = System.Drawing.Color.Navy
        Me.cmdAccomB.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccomB.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccomB.ForeColor = System.Drawing.Color.White
        Me.cmdAccomB.Location = New System.Drawing.Point(127, 24)
        Me.cmdAccomB.Name = "cmdAccomB"
        Me.cmdAccomB.Size = New System.Drawing.Size(76, 62)
        Me.cmdAccomB.TabIndex = 85
        Me.cmdAccomB.Tag = "B"
        Me.cmdAccomB.Text = "B"
        Me.cmdAccomB.UseVisualStyleBackColor = False
        '
        'cmdAccomA
        '
        Me.cmdAccomA.BackColor = System.Drawing.Color.Navy
        Me.cmdAccomA.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdAccomA.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccomA.ForeColor = System.Drawing.Color.White
        Me.cmdAccomA.Location = New System.Drawing.Point(45, 24)
        Me.cmdAccomA.Name = "cmdAccomA"
        Me.cmdAccomA.Size = New System.Drawing.Size(76, 62)
        Me.cmdAccomA.TabIndex = 84
        Me.cmdAccomA.Tag = "A"
        Me.cmdAccomA.Text = "A"
        Me.cmdAccomA.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.Navy
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.ForeColor = System.Drawing.Color.White
        Me.Button14.Location = New System.Drawing.Point(453, 609)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(114, 64)
        Me.Button14.TabIndex = 76
        Me.Button14.Tag = "0"
        Me.Button14.Text = "Restart"
        Me.Button14.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.Navy
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.ForeColor = System.Drawing.Color.White
        Me.Button16.Image = CType(resources.GetObject("Button16.Image"), System.Drawing.Image)
        Me.Button16.Location = New System.Drawing.Point(755, 609)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(114, 64)
        Me.Button16.TabIndex = 74
        Me.Button16.Tag = "0"
        Me.Button16.Text = "Back"
        Me.Button16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button16.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button16.UseVisualStyleBackColor = False
        '
        'panelLuggage
        '
        Me.panelLuggage.Controls.Add(Me.cmdConvertSingle3)
        Me.panelLuggage.Controls.Add(Me.cmdConvertReturn3)
        Me.panelLuggage.Controls.Add(Me.cmdDoNotDoubleUp)
        Me.panelLuggage.Controls.Add(Me.cmdBrokenJourney)
        Me.panelLuggage.Controls.Add(Me.groupTrains)
        Me.panelLuggage.Controls.Add(Me.GroupBox8)
        Me.panelLuggage.Controls.Add(Me.Button15)
        Me.panelLuggage.Controls.Add(Me.Button17)
        Me.panelLuggage.Controls.Add(Me.Button18)
        Me.panelLuggage.Controls.Add(Me.GroupBox7)
        Me.panelLuggage.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panelLuggage.Location = New System.Drawing.Point(12, 12)
        Me.panelLuggage.Name = "panelLuggage"
        Me.panelLuggage.Size = New System.Drawing.Size(992, 676)
        Me.panelLuggage.TabIndex = 4
        '
        'cmdConvertSingle3
        '
        Me.cmdConvertSingle3.BackColor = System.Drawing.Color.Green
        Me.cmdConvertSingle3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdConvertSingle3.ForeColor = System.Drawing.Color.White
        Me.cmdConvertSingle3.Location = New System.Drawing.Point(333, 609)
        Me.cmdConvertSingle3.Name = "cmdConvertSingle3"
        Me.cmdConvertSingle3.Size = New System.Drawing.Size(114, 64)
        Me.cmdConvertSingle3.TabIndex = 85
        Me.cmdConvertSingle3.Tag = "0"
        Me.cmdConvertSingle3.Text = "Convert to Single JalnoniaConnect"
        Me.cmdConvertSingle3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdConvertSingle3.UseVisualStyleBackColor = False
        '
        'cmdConvertReturn3
        '
        Me.cmdConvertReturn3.BackColor = System.Drawing.Color.Green
        Me.cmdConvertReturn3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdConvertReturn3.ForeColor = System.Drawing.Color.White
        Me.cmdConvertReturn3.Location = New System.Drawing.Point(573, 609)
        Me.cmdConvertReturn3.Name = "cmdConvertReturn3"
        Me.cmdConvertReturn3.Size = New System.Drawing.Size(114, 64)
        Me.cmdConvertReturn3.TabIndex = 84
        Me.cmdConvertReturn3.Tag = "0"
        Me.cmdConvertReturn3.Text = "Convert to  Return JalnoniaConnect"
        Me.cmdConvertReturn3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdConvertReturn3.UseVisualStyleBackColor = False
        '
        'cmdDoNotDoubleUp
        '
        Me.cmdDoNotDoubleUp.BackColor = System.Drawing.Color.Maroon
        Me.cmdDoNotDoubleUp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdDoNotDoubleUp.ForeColor = System.Drawing.Color.White
        Me.cmdDoNotDoubleUp.Location = New System.Drawing.Point(10, 609)
        Me.cmdDoNotDoubleUp.Name = "cmdDoNotDoubleUp"
        Me.cmdDoNotDoubleUp.Size = New System.Drawing.Size(114, 64)
        Me.cmdDoNotDoubleUp.TabIndex = 81
        Me.cmdDoNotDoubleUp.Tag = "0"
        Me.cmdDoNotDoubleUp.Text = "Do Not Double-Up"
        Me.cmdDoNotDoubleUp.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdDoNotDoubleUp.UseVisualStyleBackColor = False
        '
        'cmdBrokenJourney
        '
        Me.cmdBrokenJourney.BackColor = System.Drawing.Color.Maroon
        Me.cmdBrokenJourney.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdBrokenJourney.ForeColor = System.Drawing.Color.White
        Me.cmdBrokenJourney.Location = New System.Drawing.Point(130, 609)
        Me.cmdBrokenJourney.Name = "cmdBrokenJourney"
        Me.cmdBrokenJourney.Size = New System.Drawing.Size(114, 64)
        Me.cmdBrokenJourney.TabIndex = 80
        Me.cmdBrokenJourney.Tag = "0"
        Me.cmdBrokenJourney.Text = "Broken Journey"
        Me.cmdBrokenJourney.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdBrokenJourney.UseVisualStyleBackColor = False
        '
        'groupTrains
        '
        Me.groupTrains.Controls.Add(Me.labTrain3)
        Me.groupTrains.Controls.Add(Me.labStation3)
        Me.groupTrains.Controls.Add(Me.labTrain2)
        Me.groupTrains.Controls.Add(Me.labStation2)
        Me.groupTrains.Controls.Add(Me.labTrain1)
        Me.groupTrains.Controls.Add(Me.labStation1)
        Me.groupTrains.Controls.Add(Me.cmdTrain3)
        Me.groupTrains.Controls.Add(Me.cmdTrain2)
        Me.groupTrains.Controls.Add(Me.cmdTrain1)
        Me.groupTrains.ForeColor = System.Drawing.Color.White
        Me.groupTrains.Location = New System.Drawing.Point(3, 441)
        Me.groupTrains.Name = "groupTrains"
        Me.groupTrains.Size = New System.Drawing.Size(986, 117)
        Me.groupTrains.TabIndex = 79
        Me.groupTrains.TabStop = False
        Me.groupTrains.Text = "Next Trains"
        '
        'labTrain3
        '
        Me.labTrain3.AutoSize = True
        Me.labTrain3.Location = New System.Drawing.Point(792, 68)
        Me.labTrain3.Name = "labTrain3"
        Me.labTrain3.Size = New System.Drawing.Size(35, 13)
        Me.labTrain3.TabIndex = 86
        Me.labTrain3.Text = "Time"
        '
        'labStation3
        '
        Me.labStation3.AutoSize = True
        Me.labStation3.Location = New System.Drawing.Point(792, 51)
        Me.labStation3.Name = "labStation3"
        Me.labStation3.Size = New System.Drawing.Size(157, 13)
        Me.labStation3.TabIndex = 85
        Me.labStation3.Text = "Arrives Helensvale Station"
        '
        'labTrain2
        '
        Me.labTrain2.AutoSize = True
        Me.labTrain2.Location = New System.Drawing.Point(480, 68)
        Me.labTrain2.Name = "labTrain2"
        Me.labTrain2.Size = New System.Drawing.Size(35, 13)
        Me.labTrain2.TabIndex = 84
        Me.labTrain2.Text = "Time"
        '
        'labStation2
        '
        Me.labStation2.AutoSize = True
        Me.labStation2.Location = New System.Drawing.Point(480, 51)
        Me.labStation2.Name = "labStation2"
        Me.labStation2.Size = New System.Drawing.Size(157, 13)
        Me.labStation2.TabIndex = 83
        Me.labStation2.Text = "Arrives Helensvale Station"
        '
        'labTrain1
        '
        Me.labTrain1.AutoSize = True
        Me.labTrain1.Location = New System.Drawing.Point(166, 68)
        Me.labTrain1.Name = "labTrain1"
        Me.labTrain1.Size = New System.Drawing.Size(35, 13)
        Me.labTrain1.TabIndex = 82
        Me.labTrain1.Text = "Time"
        '
        'labStation1
        '
        Me.labStation1.AutoSize = True
        Me.labStation1.Location = New System.Drawing.Point(166, 51)
        Me.labStation1.Name = "labStation1"
        Me.labStation1.Size = New System.Drawing.Size(157, 13)
        Me.labStation1.TabIndex = 81
        Me.labStation1.Text = "Arrives Helensvale Station"
        '
        'cmdTrain3
        '
        Me.cmdTrain3.BackColor = System.Drawing.Color.DarkSlateGray
        Me.cmdTrain3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTrain3.ForeColor = System.Drawing.Color.White
        Me.cmdTrain3.Location = New System.Drawing.Point(669, 32)
        Me.cmdTrain3.Name = "cmdTrain3"
        Me.cmdTrain3.Size = New System.Drawing.Size(114, 64)
        Me.cmdTrain3.TabIndex = 80
        Me.cmdTrain3.Tag = "2"
        Me.cmdTrain3.Text = "Departs: Time"
        Me.cmdTrain3.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdTrain3.UseVisualStyleBackColor = False
        '
        'cmdTrain2
        '
        Me.cmdTrain2.BackColor = System.Drawing.Color.DarkSlateGray
        Me.cmdTrain2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTrain2.ForeColor = System.Drawing.Color.White
        Me.cmdTrain2.Location = New System.Drawing.Point(360, 32)
        Me.cmdTrain2.Name = "cmdTrain2"
        Me.cmdTrain2.Size = New System.Drawing.Size(114, 64)
        Me.cmdTrain2.TabIndex = 79
        Me.cmdTrain2.Tag = "1"
        Me.cmdTrain2.Text = "Departs: Time"
        Me.cmdTrain2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdTrain2.UseVisualStyleBackColor = False
        '
        'cmdTrain1
        '
        Me.cmdTrain1.BackColor = System.Drawing.Color.DarkSlateGray
        Me.cmdTrain1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTrain1.ForeColor = System.Drawing.Color.White
        Me.cmdTrain1.Location = New System.Drawing.Point(46, 32)
        Me.cmdTrain1.Name = "cmdTrain1"
        Me.cmdTrain1.Size = New System.Drawing.Size(114, 64)
        Me.cmdTrain1.TabIndex = 78
        Me.cmdTrain1.Tag = "0"
        Me.cmdTrain1.Text = "Departs: Time"
        Me.cmdTrain1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdTrain1.UseVisualStyleBackColor = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.cmdWheelchairs)
        Me.GroupBox8.Controls.Add(Me.cmdPrams)
        Me.GroupBox8.Controls.Add(Me.cmdPushBikes)
        Me.GroupBox8.Controls.Add(Me.cmdFishingRods)
        Me.GroupBox8.Controls.Add(Me.cmdGolfClubs)
        Me.GroupBox8.Controls.Add(Me.cmdSurfboards)
        Me.GroupBox8.ForeColor = System.Drawing.Color.White
        Me.GroupBox8.Location = New System.Drawing.Point(3, 316)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(986, 116)
        Me.GroupBox8.TabIndex = 78
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Oversized Luggage"
        '
        'cmdWheelchairs
        '
        Me.cmdWheelchairs.BackColor = System.Drawing.Color.Purple
        Me.cmdWheelchairs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdWheelchairs.ForeColor = System.Drawing.Color.White
        Me.cmdWheelchairs.Location = New System.Drawing.Point(792, 30)
        Me.cmdWheelchairs.Name = "cmdWheelchairs"
        Me.cmdWheelchairs.Size = New System.Drawing.Size(114, 64)
        Me.cmdWheelchairs.TabIndex = 83
        Me.cmdWheelchairs.Tag = "0"
        Me.cmdWheelchairs.Text = "Wheelchairs"
        Me.cmdWheelchairs.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdWheelchairs.UseVisualStyleBackColor = False
        '
        'cmdPrams
        '
        Me.cmdPrams.BackColor = System.Drawing.Color.Purple
        Me.cmdPrams.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPrams.ForeColor = System.Drawing.Color.White
        Me.cmdPrams.Location = New System.Drawing.Point(669, 30)
        Me.cmdPrams.Name = "cmdPrams"
        Me.cmdPrams.Size = New System.Drawing.Size(114, 64)
        Me.cmdPrams.TabIndex = 82
        Me.cmdPrams.Tag = "0"
        Me.cmdPrams.Text = "Prams"
        Me.cmdPrams.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdPrams.UseVisualStyleBackColor = False
        '
        'cmdPushBikes
        '
        Me.cmdPushBikes.BackColor = System.Drawing.Color.Purple
        Me.cmdPushBikes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPushBikes.ForeColor = System.Drawing.Color.White
        Me.cmdPushBikes.Location = New System.Drawing.Point(546, 30)
        Me.cmdPushBikes.Name = "cmdPushBikes"
        Me.cmdPushBikes.Size = New System.Drawing.Size(114, 64)
        Me.cmdPushBikes.TabIndex = 81
        Me.cmdPushBikes.Tag = "0"
        Me.cmdPushBikes.Text = "Push Bikes"
        Me.cmdPushBikes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdPushBikes.UseVisualStyleBackColor = False
        '
        'cmdFishingRods
        '
        Me.cmdFishingRods.BackColor = System.Drawing.Color.Purple
        Me.cmdFishingRods.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdFishingRods.ForeColor = System.Drawing.Color.White
        Me.cmdFishingRods.Location = New System.Drawing.Point(423, 30)
        Me.cmdFishingRods.Name = "cmdFishingRods"
        Me.cmdFishingRods.Size = New System.Drawing.Size(114, 64)
        Me.cmdFishingRods.TabIndex = 80
        Me.cmdFishingRods.Tag = "0"
        Me.cmdFishingRods.Text = "Fishing Rods"
        Me.cmdFishingRods.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdFishingRods.UseVisualStyleBackColor = False
        '
        'cmdGolfClubs
        '
        Me.cmdGolfClubs.BackColor = System.Drawing.Color.Purple
        Me.cmdGolfClubs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdGolfClubs.ForeColor = System.Drawing.Color.White
        Me.cmdGolfClubs.Location = New System.Drawing.Point(300, 30)
        Me.cmdGolfClubs.Name = "cmdGolfClubs"
        Me.cmdGolfClubs.Size = New System.Drawing.Size(114, 64)
        Me.cmdGolfClubs.TabIndex = 79
        Me.cmdGolfClubs.Tag = "0"
        Me.cmdGolfClubs.Text = "Golf Clubs"
        Me.cmdGolfClubs.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdGolfClubs.UseVisualStyleBackColor = False
        '
        'cmdSurfboards
        '
        Me.cmdSurfboards.BackColor = System.Drawing.Color.Purple
        Me.cmdSurfboards.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSurfboards.ForeColor = System.Drawing.Color.White
        Me.cmdSurfboards.Location = New System.Drawing.Point(177, 30)
        Me.cmdSurfboards.Name = "cmdSurfboards"
        Me.cmdSurfboards.Size = New System.Drawing.Size(114, 64)
        Me.cmdSurfboards.TabIndex = 78
        Me.cmdSurfboards.Tag = "0"
        Me.cmdSurfboards.Text = "Surfboards"
        Me.cmdSurfboards.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdSurfboards.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.Navy
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.ForeColor = System.Drawing.Color.White
        Me.Button15.Location = New System.Drawing.Point(453, 609)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(114, 64)
        Me.Button15.TabIndex = 77
        Me.Button15.Tag = "0"
        Me.Button15.Text = "Restart"
        Me.Button15.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.Navy
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.ForeColor = System.Drawing.Color.White
        Me.Button17.Image = CType(resources.GetObject("Button17.Image"), System.Drawing.Image)
        Me.Button17.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button17.Location = New System.Drawing.Point(875, 609)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(114, 64)
        Me.Button17.TabIndex = 76
        Me.Button17.Tag = "0"
        Me.Button17.Text = "Next"
        Me.Button17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button17.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.Button17.UseVisualStyleBackColor = False
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.Navy
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.ForeColor = System.Drawing.Color.White
        Me.Button18.Image = CType(resources.GetObject("Button18.Image"), System.Drawing.Image)
        Me.Button18.Location = New System.Drawing.Point(755, 609)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(114, 64)
        Me.Button18.TabIndex = 75
        Me.Button18.Tag = "0"
        Me.Button18.Text = "Back"
        Me.Button18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button18.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.Button18.UseVisualStyleBackColor = False
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.cmdLO0)
        Me.GroupBox7.Controls.Add(Me.Label22)
        Me.GroupBox7.Controls.Add(Me.cmdLO5)
        Me.GroupBox7.Controls.Add(Me.cmdLO9)
        Me.GroupBox7.Controls.Add(Me.cmdLO1)
        Me.GroupBox7.Controls.Add(Me.cmdLO8)
        Me.GroupBox7.Controls.Add(Me.cmdLO2)
        Me.GroupBox7.Controls.Add(Me.cmdLO7)
        Me.GroupBox7.Controls.Add(Me.cmdLO3)
        Me.GroupBox7.Controls.Add(Me.cmdLO6)
        Me.GroupBox7.Controls.Add(Me.cmdLO4)
        Me.GroupBox7.Controls.Add(Me.cmdLS0)
        Me.GroupBox7.Controls.Add(Me.cmdLM0)
        Me.GroupBox7.Controls.Add(Me.cmdLL0)
        Me.GroupBox7.Controls.Add(Me.cmdLS9)
        Me.GroupBox7.Controls.Add(Me.cmdLS8)
        Me.GroupBox7.Controls.Add(Me.cmdLS7)
        Me.GroupBox7.Controls.Add(Me.cmdLS6)
        Me.GroupBox7.Controls.Add(Me.Label11)
        Me.GroupBox7.Controls.Add(Me.Label12)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.cmdLS5)
        Me.GroupBox7.Controls.Add(Me.cmdLS1)
        Me.GroupBox7.Controls.Add(Me.cmdLS2)
        Me.GroupBox7.Controls.Add(Me.cmdLS3)
        Me.GroupBox7.Controls.Add(Me.cmdLS4)
        Me.GroupBox7.Controls.Add(Me.cmdLM5)
        Me.GroupBox7.Controls.Add(Me.cmdLM9)
        Me.GroupBox7.Controls.Add(Me.cmdLM1)
        Me.GroupBox7.Controls.Add(Me.cmdLM8)
        Me.GroupBox7.Controls.Add(Me.cmdLM2)
        Me.GroupBox7.Controls.Add(Me.cmdLM7)
        Me.GroupBox7.Controls.Add(Me.cmdLM3)
        Me.GroupBox7.Controls.Add(Me.cmdLM6)
        Me.GroupBox7.Controls.Add(Me.cmdLM4)
        Me.GroupBox7.Controls.Add(Me.cmdLL5)
        Me.GroupBox7.Controls.Add(Me.cmdLL9)
        Me.GroupBox7.Controls.Add(Me.cmdLL1)
        Me.GroupBox7.Controls.Add(Me.cmdLL8)
        Me.GroupBox7.Controls.Add(Me.cmdLL2)
        Me.GroupBox7.Controls.Add(Me.cmdLL7)
        Me.GroupBox7.Controls.Add(Me.cmdLL3)
        Me.GroupBox7.Controls.Add(Me.cmdLL6)
        Me.GroupBox7.Controls.Add(Me.cmdLL4)
        Me.GroupBox7.ForeColor = System.Drawing.Color.White
        Me.GroupBox7.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(986, 304)
        Me.GroupBox7.TabIndex = 74
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Luggage"
        '
        'cmdLO0
        '
        Me.cmdLO0.BackColor = System.Drawing.Color.Navy
        Me.cmdLO0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLO0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLO0.ForeColor = System.Drawing.Color.White
        Me.cmdLO0.Location = New System.Drawing.Point(154, 20)
        Me.cmdLO0.Name = "cmdLO0"
        Me.cmdLO0.Size = New System.Drawing.Size(76, 62)
        Me.cmdLO0.TabIndex = 102
        Me.cmdLO0.Tag = "0"
        Me.cmdLO0.Text = "0"
        Me.cmdLO0.UseVisualStyleBackColor = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(37, 45)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(110, 13)
        Me.Label22.TabIndex = 101
        Me.Label22.Text = "Oversize Luggage:"
        '
        'cmdLO5
        '
        Me.cmdLO5.BackColor = System.Drawing.Color.Navy
        Me.cmdLO5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLO5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLO5.ForeColor = System.Drawing.Color.White
        Me.cmdLO5.Location = New System.Drawing.Point(564, 20)
        Me.cmdLO5.Name = "cmdLO5"
        Me.cmdLO5.Size = New System.Drawing.Size(76, 62)
        Me.cmdLO5.TabIndex = 96
        Me.cmdLO5.Tag = "5"
        Me.cmdLO5.Text = "5"
        Me.cmdLO5.UseVisualStyleBackColor = False
        '
        'cmdLO9
        '
        Me.cmdLO9.BackColor = System.Drawing.Color.Navy
        Me.cmdLO9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLO9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLO9.ForeColor = System.Drawing.Color.White
        Me.cmdLO9.Location = New System.Drawing.Point(892, 20)
        Me.cmdLO9.Name = "cmdLO9"
        Me.cmdLO9.Size = New System.Drawing.Size(76, 62)
        Me.cmdLO9.TabIndex = 100
        Me.cmdLO9.Tag = "9"
        Me.cmdLO9.Text = "9"
        Me.cmdLO9.UseVisualStyleBackColor = False
        '
        'cmdLO1
        '
        Me.cmdLO1.BackColor = System.Drawing.Color.Navy
        Me.cmdLO1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLO1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLO1.ForeColor = System.Drawing.Color.White
        Me.cmdLO1.Location = New System.Drawing.Point(236, 20)
        Me.cmdLO1.Name = "cmdLO1"
        Me.cmdLO1.Size = New System.Drawing.Size(76, 62)
        Me.cmdLO1.TabIndex = 92
        Me.cmdLO1.Tag = "1"
        Me.cmdLO1.Text = "1"
        Me.cmdLO1.UseVisualStyleBackColor = False
        '
        'cmdLO8
        '
        Me.cmdLO8.BackColor = System.Drawing.Color.Navy
        Me.cmdLO8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLO8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLO8.ForeColor = System.Drawing.Color.White
        Me.cmdLO8.Location = New System.Drawing.Point(810, 20)
        Me.cmdLO8.Name = "cmdLO8"
        Me.cmdLO8.Size = New System.Drawing.Size(76, 62)
        Me.cmdLO8.TabIndex = 99
        Me.cmdLO8.Tag = "8"
        Me.cmdLO8.Text = "8"
        Me.cmdLO8.UseVisualStyleBackColor = False
        '
        'cmdLO2
        '
        Me.cmdLO2.BackColor = System.Drawing.Color.Navy
        Me.cmdLO2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLO2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLO2.ForeColor = System.Drawing.Color.White
        Me.cmdLO2.Location = New System.Drawing.Point(318, 20)
        Me.cmdLO2.Name = "cmdLO2"
        Me.cmdLO2.Size = New System.Drawing.Size(76, 62)
        Me.cmdLO2.TabIndex = 93
        Me.cmdLO2.Tag = "2"
        Me.cmdLO2.Text = "2"
        Me.cmdLO2.UseVisualStyleBackColor = False
        '
        'cmdLO7
        '
        Me.cmdLO7.BackColor = System.Drawing.Color.Navy
        Me.cmdLO7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLO7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLO7.ForeColor = System.Drawing.Color.White
        Me.cmdLO7.Location = New System.Drawing.Point(728, 20)
        Me.cmdLO7.Name = "cmdLO7"
        Me.cmdLO7.Size = New System.Drawing.Size(76, 62)
        Me.cmdLO7.TabIndex = 98
        Me.cmdLO7.Tag = "7"
        Me.cmdLO7.Text = "7"
        Me.cmdLO7.UseVisualStyleBackColor = False
        '
        'cmdLO3
        '
        Me.cmdLO3.BackColor = System.Drawing.Color.Navy
        Me.cmdLO3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLO3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLO3.ForeColor = System.Drawing.Color.White
        Me.cmdLO3.Location = New System.Drawing.Point(400, 20)
        Me.cmdLO3.Name = "cmdLO3"
        Me.cmdLO3.Size = New System.Drawing.Size(76, 62)
        Me.cmdLO3.TabIndex = 94
        Me.cmdLO3.Tag = "3"
        Me.cmdLO3.Text = "3"
        Me.cmdLO3.UseVisualStyleBackColor = False
        '
        'cmdLO6
        '
        Me.cmdLO6.BackColor = System.Drawing.Color.Navy
        Me.cmdLO6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLO6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLO6.ForeColor = System.Drawing.Color.White
        Me.cmdLO6.Location = New System.Drawing.Point(646, 20)
        Me.cmdLO6.Name = "cmdLO6"
        Me.cmdLO6.Size = New System.Drawing.Size(76, 62)
        Me.cmdLO6.TabIndex = 97
        Me.cmdLO6.Tag = "6"
        Me.cmdLO6.Text = "6"
        Me.cmdLO6.UseVisualStyleBackColor = False
        '
        'cmdLO4
        '
        Me.cmdLO4.BackColor = System.Drawing.Color.Navy
        Me.cmdLO4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLO4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLO4.ForeColor = System.Drawing.Color.White
        Me.cmdLO4.Location = New System.Drawing.Point(482, 20)
        Me.cmdLO4.Name = "cmdLO4"
        Me.cmdLO4.Size = New System.Drawing.Size(76, 62)
        Me.cmdLO4.TabIndex = 95
        Me.cmdLO4.Tag = "4"
        Me.cmdLO4.Text = "4"
        Me.cmdLO4.UseVisualStyleBackColor = False
        '
        'cmdLS0
        '
        Me.cmdLS0.BackColor = System.Drawing.Color.Navy
        Me.cmdLS0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLS0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLS0.ForeColor = System.Drawing.Color.White
        Me.cmdLS0.Location = New System.Drawing.Point(155, 224)
        Me.cmdLS0.Name = "cmdLS0"
        Me.cmdLS0.Size = New System.Drawing.Size(76, 62)
        Me.cmdLS0.TabIndex = 91
        Me.cmdLS0.Tag = "0"
        Me.cmdLS0.Text = "0"
        Me.cmdLS0.UseVisualStyleBackColor = False
        '
        'cmdLM0
        '
        Me.cmdLM0.BackColor = System.Drawing.Color.Navy
        Me.cmdLM0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLM0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLM0.ForeColor = System.Drawing.Color.White
        Me.cmdLM0.Location = New System.Drawing.Point(155, 156)
        Me.cmdLM0.Name = "cmdLM0"
        Me.cmdLM0.Size = New System.Drawing.Size(76, 62)
        Me.cmdLM0.TabIndex = 90
        Me.cmdLM0.Tag = "0"
        Me.cmdLM0.Text = "0"
        Me.cmdLM0.UseVisualStyleBackColor = False
        '
        'cmdLL0
        '
        Me.cmdLL0.BackColor = System.Drawing.Color.Navy
        Me.cmdLL0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLL0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLL0.ForeColor = System.Drawing.Color.White
        Me.cmdLL0.Location = New System.Drawing.Point(155, 88)
        Me.cmdLL0.Name = "cmdLL0"
        Me.cmdLL0.Size = New System.Drawing.Size(76, 62)
        Me.cmdLL0.TabIndex = 89
        Me.cmdLL0.Tag = "0"
        Me.cmdLL0.Text = "0"
        Me.cmdLL0.UseVisualStyleBackColor = False
        '
        'cmdLS9
        '
        Me.cmdLS9.BackColor = System.Drawing.Color.Navy
        Me.cmdLS9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLS9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLS9.ForeColor = System.Drawing.Color.White
        Me.cmdLS9.Location = New System.Drawing.Point(893, 224)
        Me.cmdLS9.Name = "cmdLS9"
        Me.cmdLS9.Size = New System.Drawing.Size(76, 62)
        Me.cmdLS9.TabIndex = 88
        Me.cmdLS9.Tag = "9"
        Me.cmdLS9.Text = "9"
        Me.cmdLS9.UseVisualStyleBackColor = False
        '
        'cmdLS8
        '
        Me.cmdLS8.BackColor = System.Drawing.Color.Navy
        Me.cmdLS8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLS8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLS8.ForeColor = System.Drawing.Color.White
        Me.cmdLS8.Location = New System.Drawing.Point(811, 224)
        Me.cmdLS8.Name = "cmdLS8"
        Me.cmdLS8.Size = New System.Drawing.Size(76, 62)
        Me.cmdLS8.TabIndex = 87
        Me.cmdLS8.Tag = "8"
        Me.cmdLS8.Text = "8"
        Me.cmdLS8.UseVisualStyleBackColor = False
        '
        'cmdLS7
        '
        Me.cmdLS7.BackColor = System.Drawing.Color.Navy
        Me.cmdLS7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLS7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLS7.ForeColor = System.Drawing.Color.White
        Me.cmdLS7.Location = New System.Drawing.Point(729, 224)
        Me.cmdLS7.Name = "cmdLS7"
        Me.cmdLS7.Size = New System.Drawing.Size(76, 62)
        Me.cmdLS7.TabIndex = 86
        Me.cmdLS7.Tag = "7"
        Me.cmdLS7.Text = "7"
        Me.cmdLS7.UseVisualStyleBackColor = False
        '
        'cmdLS6
        '
        Me.cmdLS6.BackColor = System.Drawing.Color.Navy
        Me.cmdLS6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLS6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLS6.ForeColor = System.Drawing.Color.White
        Me.cmdLS6.Location = New System.Drawing.Point(647, 224)
        Me.cmdLS6.Name = "cmdLS6"
        Me.cmdLS6.Size = New System.Drawing.Size(76, 62)
        Me.cmdLS6.TabIndex = 85
        Me.cmdLS6.Tag = "6"
        Me.cmdLS6.Text = "6"
        Me.cmdLS6.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(55, 247)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(92, 13)
        Me.Label11.TabIndex = 84
        Me.Label11.Text = "Small Luggage:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(41, 179)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(106, 13)
        Me.Label12.TabIndex = 83
        Me.Label12.Text = "Medium Luggage:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(54, 112)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(93, 13)
        Me.Label13.TabIndex = 82
        Me.Label13.Text = "Large Luggage:"
        '
        'cmdLS5
        '
        Me.cmdLS5.BackColor = System.Drawing.Color.Navy
        Me.cmdLS5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLS5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLS5.ForeColor = System.Drawing.Color.White
        Me.cmdLS5.Location = New System.Drawing.Point(565, 224)
        Me.cmdLS5.Name = "cmdLS5"
        Me.cmdLS5.Size = New System.Drawing.Size(76, 62)
        Me.cmdLS5.TabIndex = 81
        Me.cmdLS5.Tag = "5"
        Me.cmdLS5.Text = "5"
        Me.cmdLS5.UseVisualStyleBackColor = False
        '
        'cmdLS1
        '
        Me.cmdLS1.BackColor = System.Drawing.Color.Navy
        Me.cmdLS1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLS1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLS1.ForeColor = System.Drawing.Color.White
        Me.cmdLS1.Location = New System.Drawing.Point(237, 224)
        Me.cmdLS1.Name = "cmdLS1"
        Me.cmdLS1.Size = New System.Drawing.Size(76, 62)
        Me.cmdLS1.TabIndex = 77
        Me.cmdLS1.Tag = "1"
        Me.cmdLS1.Text = "1"
        Me.cmdLS1.UseVisualStyleBackColor = False
        '
        'cmdLS2
        '
        Me.cmdLS2.BackColor = System.Drawing.Color.Navy
        Me.cmdLS2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLS2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLS2.ForeColor = System.Drawing.Color.White
        Me.cmdLS2.Location = New System.Drawing.Point(319, 224)
        Me.cmdLS2.Name = "cmdLS2"
        Me.cmdLS2.Size = New System.Drawing.Size(76, 62)
        Me.cmdLS2.TabIndex = 78
        Me.cmdLS2.Tag = "2"
        Me.cmdLS2.Text = "2"
        Me.cmdLS2.UseVisualStyleBackColor = False
        '
        'cmdLS3
        '
        Me.cmdLS3.BackColor = System.Drawing.Color.Navy
        Me.cmdLS3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLS3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLS3.ForeColor = System.Drawing.Color.White
        Me.cmdLS3.Location = New System.Drawing.Point(401, 224)
        Me.cmdLS3.Name = "cmdLS3"
        Me.cmdLS3.Size = New System.Drawing.Size(76, 62)
        Me.cmdLS3.TabIndex = 79
        Me.cmdLS3.Tag = "3"
        Me.cmdLS3.Text = "3"
        Me.cmdLS3.UseVisualStyleBackColor = False
        '
        'cmdLS4
        '
        Me.cmdLS4.BackColor = System.Drawing.Color.Navy
        Me.cmdLS4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLS4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLS4.ForeColor = System.Drawing.Color.White
        Me.cmdLS4.Location = New System.Drawing.Point(483, 224)
        Me.cmdLS4.Name = "cmdLS4"
        Me.cmdLS4.Size = New System.Drawing.Size(76, 62)
        Me.cmdLS4.TabIndex = 80
        Me.cmdLS4.Tag = "4"
        Me.cmdLS4.Text = "4"
        Me.cmdLS4.UseVisualStyleBackColor = False
        '
        'cmdLM5
        '
        Me.cmdLM5.BackColor = System.Drawing.Color.Navy
        Me.cmdLM5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLM5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLM5.ForeColor = System.Drawing.Color.White
        Me.cmdLM5.Location = New System.Drawing.Point(565, 156)
        Me.cmdLM5.Name = "cmdLM5"
        Me.cmdLM5.Size = New System.Drawing.Size(76, 62)
        Me.cmdLM5.TabIndex = 72
        Me.cmdLM5.Tag = "5"
        Me.cmdLM5.Text = "5"
        Me.cmdLM5.UseVisualStyleBackColor = False
        '
        'cmdLM9
        '
        Me.cmdLM9.BackColor = System.Drawing.Color.Navy
        Me.cmdLM9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLM9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLM9.ForeColor = System.Drawing.Color.White
        Me.cmdLM9.Location = New System.Drawing.Point(893, 156)
        Me.cmdLM9.Name = "cmdLM9"
        Me.cmdLM9.Size = New System.Drawing.Size(76, 62)
        Me.cmdLM9.TabIndex = 76
        Me.cmdLM9.Tag = "9"
        Me.cmdLM9.Text = "9"
        Me.cmdLM9.UseVisualStyleBackColor = False
        '
        'cmdLM1
        '
        Me.cmdLM1.BackColor = System.Drawing.Color.Navy
        Me.cmdLM1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLM1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLM1.ForeColor = System.Drawing.Color.White
        Me.cmdLM1.Location = New System.Drawing.Point(237, 156)
        Me.cmdLM1.Name = "cmdLM1"
        Me.cmdLM1.Size = New System.Drawing.Size(76, 62)
        Me.cmdLM1.TabIndex = 68
        Me.cmdLM1.Tag = "1"
        Me.cmdLM1.Text = "1"
        Me.cmdLM1.UseVisualStyleBackColor = False
        '
        'cmdLM8
        '
        Me.cmdLM8.BackColor = System.Drawing.Color.Navy
        Me.cmdLM8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLM8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLM8.ForeColor = System.Drawing.Color.White
        Me.cmdLM8.Location = New System.Drawing.Point(811, 156)
        Me.cmdLM8.Name = "cmdLM8"
        Me.cmdLM8.Size = New System.Drawing.Size(76, 62)
        Me.cmdLM8.TabIndex = 75
        Me.cmdLM8.Tag = "8"
        Me.cmdLM8.Text = "8"
        Me.cmdLM8.UseVisualStyleBackColor = False
        '
        'cmdLM2
        '
        Me.cmdLM2.BackColor = System.Drawing.Color.Navy
        Me.cmdLM2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLM2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLM2.ForeColor = System.Drawing.Color.White
        Me.cmdLM2.Location = New System.Drawing.Point(319, 156)
        Me.cmdLM2.Name = "cmdLM2"
        Me.cmdLM2.Size = New System.Drawing.Size(76, 62)
        Me.cmdLM2.TabIndex = 69
        Me.cmdLM2.Tag = "2"
        Me.cmdLM2.Text = "2"
        Me.cmdLM2.UseVisualStyleBackColor = False
        '
        'cmdLM7
        '
        Me.cmdLM7.BackColor = System.Drawing.Color.Navy
        Me.cmdLM7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLM7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLM7.ForeColor = System.Drawing.Color.White
        Me.cmdLM7.Location = New System.Drawing.Point(729, 156)
        Me.cmdLM7.Name = "cmdLM7"
        Me.cmdLM7.Size = New System.Drawing.Size(76, 62)
        Me.cmdLM7.TabIndex = 74
        Me.cmdLM7.Tag = "7"
        Me.cmdLM7.Text = "7"
        Me.cmdLM7.UseVisualStyleBackColor = False
        '
        'cmdLM3
        '
        Me.cmdLM3.BackColor = System.Drawing.Color.Navy
        Me.cmdLM3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLM3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLM3.ForeColor = System.Drawing.Color.White
        Me.cmdLM3.Location = New System.Drawing.Point(401, 156)
        Me.cmdLM3.Name = "cmdLM3"
        Me.cmdLM3.Size = New System.Drawing.Size(76, 62)
        Me.cmdLM3.TabIndex = 70
        Me.cmdLM3.Tag = "3"
        Me.cmdLM3.Text = "3"
        Me.cmdLM3.UseVisualStyleBackColor = False
        '
        'cmdLM6
        '
        Me.cmdLM6.BackColor = System.Drawing.Color.Navy
        Me.cmdLM6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLM6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLM6.ForeColor = System.Drawing.Color.White
        Me.cmdLM6.Location = New System.Drawing.Point(647, 156)
        Me.cmdLM6.Name = "cmdLM6"
        Me.cmdLM6.Size = New System.Drawing.Size(76, 62)
        Me.cmdLM6.TabIndex = 73
        Me.cmdLM6.Tag = "6"
        Me.cmdLM6.Text = "6"
        Me.cmdLM6.UseVisualStyleBackColor = False
        '
        'cmdLM4
        '
        Me.cmdLM4.BackColor = System.Drawing.Color.Navy
        Me.cmdLM4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLM4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLM4.ForeColor = System.Drawing.Color.White
        Me.cmdLM4.Location = New System.Drawing.Point(483, 156)
        Me.cmdLM4.Name = "cmdLM4"
        Me.cmdLM4.Size = New System.Drawing.Size(76, 62)
        Me.cmdLM4.TabIndex = 71
        Me.cmdLM4.Tag = "4"
        Me.cmdLM4.Text = "4"
        Me.cmdLM4.UseVisualStyleBackColor = False
        '
        'cmdLL5
        '
        Me.cmdLL5.BackColor = System.Drawing.Color.Navy
        Me.cmdLL5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLL5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLL5.ForeColor = System.Drawing.Color.White
        Me.cmdLL5.Location = New System.Drawing.Point(565, 88)
        Me.cmdLL5.Name = "cmdLL5"
        Me.cmdLL5.Size = New System.Drawing.Size(76, 62)
        Me.cmdLL5.TabIndex = 63
        Me.cmdLL5.Tag = "5"
        Me.cmdLL5.Text = "5"
        Me.cmdLL5.UseVisualStyleBackColor = False
        '
        'cmdLL9
        '
        Me.cmdLL9.BackColor = System.Drawing.Color.Navy
        Me.cmdLL9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLL9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLL9.ForeColor = System.Drawing.Color.White
        Me.cmdLL9.Location = New System.Drawing.Point(893, 88)
        Me.cmdLL9.Name = "cmdLL9"
        Me.cmdLL9.Size = New System.Drawing.Size(76, 62)
        Me.cmdLL9.TabIndex = 67
        Me.cmdLL9.Tag = "9"
        Me.cmdLL9.Text = "9"
        Me.cmdLL9.UseVisualStyleBackColor = False
        '
        'cmdLL1
        '
        Me.cmdLL1.BackColor = System.Drawing.Color.Navy
        Me.cmdLL1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLL1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLL1.ForeColor = System.Drawing.Color.White
        Me.cmdLL1.Location = New System.Drawing.Point(237, 88)
        Me.cmdLL1.Name = "cmdLL1"
        Me.cmdLL1.Size = New System.Drawing.Size(76, 62)
        Me.cmdLL1.TabIndex = 59
        Me.cmdLL1.Tag = "1"
        Me.cmdLL1.Text = "1"
        Me.cmdLL1.UseVisualStyleBackColor = False
        '
        'cmdLL8
        '
        Me.cmdLL8.BackColor = System.Drawing.Color.Navy
        Me.cmdLL8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLL8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLL8.ForeColor = System.Drawing.Color.White
        Me.cmdLL8.Location = New System.Drawing.Point(811, 88)
        Me.cmdLL8.Name = "cmdLL8"
        Me.cmdLL8.Size = New System.Drawing.Size(76, 62)
        Me.cmdLL8.TabIndex = 66
        Me.cmdLL8.Tag = "8"
        Me.cmdLL8.Text = "8"
        Me.cmdLL8.UseVisualStyleBackColor = False
        '
        'cmdLL2
        '
        Me.cmdLL2.BackColor = System.Drawing.Color.Navy
        Me.cmdLL2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLL2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLL2.ForeColor = System.Drawing.Color.White
        Me.cmdLL2.Location = New System.Drawing.Point(319, 88)
        Me.cmdLL2.Name = "cmdLL2"
        Me.cmdLL2.Size = New System.Drawing.Size(76, 62)
        Me.cmdLL2.TabIndex = 60
        Me.cmdLL2.Tag = "2"
        Me.cmdLL2.Text = "2"
        Me.cmdLL2.UseVisualStyleBackColor = False
        '
        'cmdLL7
        '
        Me.cmdLL7.BackColor = System.Drawing.Color.Navy
        Me.cmdLL7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLL7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLL7.ForeColor = System.Drawing.Color.White
        Me.cmdLL7.Location = New System.Drawing.Point(729, 88)
        Me.cmdLL7.Name = "cmdLL7"
        Me.cmdLL7.Size = New System.Drawing.Size(76, 62)
        Me.cmdLL7.TabIndex = 65
        Me.cmdLL7.Tag = "7"
        Me.cmdLL7.Text = "7"
        Me.cmdLL7.UseVisualStyleBackColor = False
        '
        'cmdLL3
        '
        Me.cmdLL3.BackColor = System.Drawing.Color.Navy
        Me.cmdLL3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLL3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLL3.ForeColor = System.Drawing.Color.White
        Me.cmdLL3.Location = New System.Drawing.Point(401, 88)
        Me.cmdLL3.Name = "cmdLL3"
        Me.cmdLL3.Size = New System.Drawing.Size(76, 62)
        Me.cmdLL3.TabIndex = 61
        Me.cmdLL3.Tag = "3"
        Me.cmdLL3.Text = "3"
        Me.cmdLL3.UseVisualStyleBackColor = False
        '
        'cmdLL6
        '
        Me.cmdLL6.BackColor = System.Drawing.Color.Navy
        Me.cmdLL6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLL6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLL6.ForeColor = System.Drawing.Color.White
        Me.cmdLL6.Location = New System.Drawing.Point(647, 88)
        Me.cmdLL6.Name = "cmdLL6"
        Me.cmdLL6.Size = New System.Drawing.Size(76, 62)
        Me.cmdLL6.TabIndex = 64
        Me.cmdLL6.Tag = "6"
        Me.cmdLL6.Text = "6"
        Me.cmdLL6.UseVisualStyleBackColor = False
        '
        'cmdLL4
        '
        Me.cmdLL4.BackColor = System.Drawing.Color.Navy
        Me.cmdLL4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLL4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLL4.ForeColor = System.Drawing.Color.White
        Me.cmdLL4.Location = New System.Drawing.Point(483, 88)
        Me.cmdLL4.Name = "cmdLL4"
        Me.cmdLL4.Size = New System.Drawing.Size(76, 62)
        Me.cmdLL4.TabIndex = 62
        Me.cmdLL4.Tag = "4"
        Me.cmdLL4.Text = "4"
        Me.cmdLL4.UseVisualStyleBackColor = False
        '
        'panelConfirmation
        '
        Me.panelConfirmation.Controls.Add(Me.cmdConvertSingle4)
        Me.panelConfirmation.Controls.Add(Me.cmdConvertReturn4)
        Me.panelConfirmation.Controls.Add(Me.GroupBox28)
        Me.panelConfirmation.Controls.Add(Me.GroupBox9)
        Me.panelConfirmation.Controls.Add(Me.PictureBox1)
        Me.panelConfirmation.Controls.Add(Me.Button19)
        Me.panelConfirmation.Controls.Add(Me.Button20)
        Me.panelConfirmation.Controls.Add(Me.Button21)
        Me.panelConfirmation.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.panelConfirmation.Location = New System.Drawing.Point(12, 11)
        Me.panelConfirmation.Name = "panelConfirmation"
        Me.panelConfirmation.Size = New System.Drawing.Size(992, 676)
        Me.panelConfirmation.TabIndex = 5
        '
        'cmdConvertSingle4
        '
        Me.cmdConvertSingle4.BackColor = System.Drawing.Color.Green
        Me.cmdConvertSingle4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdConvertSingle4.ForeColor = System.Drawing.Color.White
        Me.cmdConvertSingle4.Location = New System.Drawing.Point(333, 609)
        Me.cmdConvertSingle4.Name = "cmdConvertSingle4"
        Me.cmdConvertSingle4.Size = New System.Drawing.Size(114, 64)
        Me.cmdConvertSingle4.TabIndex = 108
        Me.cmdConvertSingle4.Tag = "0"
        Me.cmdConvertSingle4.Text = "Convert to Single JalnoniaConnect"
        Me.cmdConvertSingle4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdConvertSingle4.UseVisualStyleBackColor = False
        '
        'cmdConvertReturn4
        '
        Me.cmdConvertReturn4.BackColor = System.Drawing.Color.Green
        Me.cmdConvertReturn4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdConvertReturn4.ForeColor = System.Drawing.Color.White
        Me.cmdConvertReturn4.Location = New System.Drawing.Point(573, 609)
        Me.cmdConvertReturn4.Name = "cmdConvertReturn4"
        Me.cmdConvertReturn4.Size = New System.Drawing.Size(114, 64)
        Me.cmdConvertReturn4.TabIndex = 107
        Me.cmdConvertReturn4.Tag = "0"
        Me.cmdConvertReturn4.Text = "Convert to  Return JalnoniaConnect"
        Me.cmdConvertReturn4.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdConvertReturn4.UseVisualStyleBackColor = False
        '
        'GroupBox28
        '
        Me.GroupBox28.Controls.Add(Me.cmdOCACClear)
        Me.GroupBox28.Controls.Add(Me.cmdOCAC0)
        Me.GroupBox28.Controls.Add(Me.cmdOCAC5)
        Me.GroupBox28.Controls.Add(Me.cmdOCAC9)
        Me.GroupBox28.Controls.Add(Me.cmdOCAC1)
        Me.GroupBox28.Controls.Add(Me.cmdOCAC8)
        Me.GroupBox28.Controls.Add(Me.cmdOCAC2)
        Me.GroupBox28.Controls.Add(Me.cmdOCAC7)
        Me.GroupBox28.Controls.Add(Me.cmdOCAC3)
        Me.GroupBox28.Controls.Add(Me.cmdOCAC6)
        Me.GroupBox28.Controls.Add(Me.cmdOCAC4)
        Me.GroupBox28.Controls.Add(Me.cmdFocusOCAC)
        Me.GroupBox28.Controls.Add(Me.Label54)
        Me.GroupBox28.Controls.Add(Me.txtOCAC)
        Me.GroupBox28.ForeColor = System.Drawing.Color.White
        Me.GroupBox28.Location = New System.Drawing.Point(19, 410)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(953, 167)
        Me.GroupBox28.TabIndex = 106
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "Tot Ticket Number"
        '
        'cmdOCACClear
        '
        Me.cmdOCACClear.BackColor = System.Drawing.Color.DarkSlateGray
        Me.cmdOCACClear.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCACClear.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCACClear.ForeColor = System.Drawing.Color.White
        Me.cmdOCACClear.Location = New System.Drawing.Point(774, 88)
        Me.cmdOCACClear.Name = "cmdOCACClear"
        Me.cmdOCACClear.Size = New System.Drawing.Size(158, 62)
        Me.cmdOCACClear.TabIndex = 78
        Me.cmdOCACClear.Tag = "0"
        Me.cmdOCACClear.Text = "Clear"
        Me.cmdOCACClear.UseVisualStyleBackColor = False
        '
        'cmdOCAC0
        '
        Me.cmdOCAC0.BackColor = System.Drawing.Color.Blue
        Me.cmdOCAC0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCAC0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCAC0.ForeColor = System.Drawing.Color.White
        Me.cmdOCAC0.Location = New System.Drawing.Point(692, 88)
        Me.cmdOCAC0.Name = "cmdOCAC0"
        Me.cmdOCAC0.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCAC0.TabIndex = 77
        Me.cmdOCAC0.Tag = "0"
        Me.cmdOCAC0.Text = "0"
        Me.cmdOCAC0.UseVisualStyleBackColor = False
        '
        'cmdOCAC5
        '
        Me.cmdOCAC5.BackColor = System.Drawing.Color.Blue
        Me.cmdOCAC5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCAC5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCAC5.ForeColor = System.Drawing.Color.White
        Me.cmdOCAC5.Location = New System.Drawing.Point(774, 20)
        Me.cmdOCAC5.Name = "cmdOCAC5"
        Me.cmdOCAC5.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCAC5.TabIndex = 72
        Me.cmdOCAC5.Tag = "5"
        Me.cmdOCAC5.Text = "5"
        Me.cmdOCAC5.UseVisualStyleBackColor = False
        '
        'cmdOCAC9
        '
        Me.cmdOCAC9.BackColor = System.Drawing.Color.Blue
        Me.cmdOCAC9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCAC9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCAC9.ForeColor = System.Drawing.Color.White
        Me.cmdOCAC9.Location = New System.Drawing.Point(610, 88)
        Me.cmdOCAC9.Name = "cmdOCAC9"
        Me.cmdOCAC9.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCAC9.TabIndex = 76
        Me.cmdOCAC9.Tag = "9"
        Me.cmdOCAC9.Text = "9"
        Me.cmdOCAC9.UseVisualStyleBackColor = False
        '
        'cmdOCAC1
        '
        Me.cmdOCAC1.BackColor = System.Drawing.Color.Blue
        Me.cmdOCAC1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCAC1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCAC1.ForeColor = System.Drawing.Color.White
        Me.cmdOCAC1.Location = New System.Drawing.Point(446, 20)
        Me.cmdOCAC1.Name = "cmdOCAC1"
        Me.cmdOCAC1.Size = New System.Drawing.Size(76, 62)
        Me.cmdOCAC1.TabIndex = 68
        Me.cmdOCAC1.Tag = "1"
        Me.cmdOCAC1.Text = "1"
        Me.cmdOCAC1.UseVisualStyleBackColor = False
        '
        'cmdOCAC8
        '
        Me.cmdOCAC8.BackColor = System.Drawing.Color.Blue
        Me.cmdOCAC8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOCAC8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOCAC8.ForeColor = System.Drawing.Color.White
    End Sub
End Class
