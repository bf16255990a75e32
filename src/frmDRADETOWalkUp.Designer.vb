Partial Class frmDRADETOWalkUp
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDRADETOWalkUp))
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdNext = New System.Windows.Forms.Button
        Me.cmdBack = New System.Windows.Forms.Button
        Me.panelMain = New System.Windows.Forms.Panel
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.chkPaxNoReturn = New System.Windows.Forms.CheckBox
        Me.rbACReturn = New System.Windows.Forms.RadioButton
        Me.rbACSingle = New System.Windows.Forms.RadioButton
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.panelLuggage = New System.Windows.Forms.Panel
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.txtLuggageComments = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.comWheelchairs = New System.Windows.Forms.ComboBox
        Me.comPrams = New System.Windows.Forms.ComboBox
        Me.comPushBikes = New System.Windows.Forms.ComboBox
        Me.comFishingRods = New System.Windows.Forms.ComboBox
        Me.comGolfClubs = New System.Windows.Forms.ComboBox
        Me.comSurfboards = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtLuggageOversize = New System.Windows.Forms.TextBox
        Me.chkNoLuggage = New System.Windows.Forms.CheckBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtLuggageSmall = New System.Windows.Forms.TextBox
        Me.txtLuggageMedium = New System.Windows.Forms.TextBox
        Me.txtLuggageLarge = New System.Windows.Forms.TextBox
        Me.panelTravel = New System.Windows.Forms.Panel
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.labVoucher = New System.Windows.Forms.Label
        Me.txtVoucher = New System.Windows.Forms.TextBox
        Me.chkUnannounced = New System.Windows.Forms.CheckBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.comTerminal1 = New System.Windows.Forms.ComboBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.labInfants = New System.Windows.Forms.Label
        Me.txtInfants = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtChildren = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtAdults = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtMeetAndGreet = New System.Windows.Forms.TextBox
        Me.GroupReturn = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtFlightTime2 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtFlightNumber2 = New System.Windows.Forms.TextBox
        Me.comTerminal2 = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtTravelDate2 = New System.Windows.Forms.TextBox
        Me.panelAccommodation = New System.Windows.Forms.Panel
        Me.GroupReturnAddress = New System.Windows.Forms.GroupBox
        Me.labSuburb2 = New System.Windows.Forms.Label
        Me.comSuburb2 = New System.Windows.Forms.ComboBox
        Me.txtAddress4 = New System.Windows.Forms.TextBox
        Me.labStreetAddress2 = New System.Windows.Forms.Label
        Me.txtAddress3 = New System.Windows.Forms.TextBox
        Me.labAccommodation2 = New System.Windows.Forms.Label
        Me.comAccommodation2 = New System.Windows.Forms.ComboBox
        Me.chkUseSameAddress = New System.Windows.Forms.CheckBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.labSuburb1 = New System.Windows.Forms.Label
        Me.comSuburb1 = New System.Windows.Forms.ComboBox
        Me.labStreetAddress1 = New System.Windows.Forms.Label
        Me.txtAddress2 = New System.Windows.Forms.TextBox
        Me.txtAddress1 = New System.Windows.Forms.TextBox
        Me.labAccommodation1 = New System.Windows.Forms.Label
        Me.comAccommodation1 = New System.Windows.Forms.ComboBox
        Me.panelPassengers = New System.Windows.Forms.Panel
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.comSpecials = New System.Windows.Forms.ComboBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txtPassengerComments = New System.Windows.Forms.TextBox
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtMobile = New System.Windows.Forms.TextBox
        Me.txtPhone = New System.Windows.Forms.TextBox
        Me.panelConfirmation = New System.Windows.Forms.Panel
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.labConLuggageOversize = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtOC = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.labConStation = New System.Windows.Forms.Label
        Me.labConLuggageSmall = New System.Windows.Forms.Label
        Me.labConLuggageMedium = New System.Windows.Forms.Label
        Me.labConLuggageLarge = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.labConFareAmount = New System.Windows.Forms.Label
        Me.labConSuburb = New System.Windows.Forms.Label
        Me.labConStreetAddress = New System.Windows.Forms.Label
        Me.labConAccommodation = New System.Windows.Forms.Label
        Me.labConNumberInfants = New System.Windows.Forms.Label
        Me.labConNumberChildren = New System.Windows.Forms.Label
        Me.labConNumberAdults = New System.Windows.Forms.Label
        Me.labConMeetAndGreet = New System.Windows.Forms.Label
        Me.labConService = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.panelTrain = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.chkDoNotDoubleUp = New System.Windows.Forms.CheckBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.labDestination3 = New System.Windows.Forms.Label
        Me.labDestination2 = New System.Windows.Forms.Label
        Me.labDestination1 = New System.Windows.Forms.Label
        Me.labInternational3 = New System.Windows.Forms.Label
        Me.labInternational2 = New System.Windows.Forms.Label
        Me.labInternational1 = New System.Windows.Forms.Label
        Me.labDomestic3 = New System.Windows.Forms.Label
        Me.labDomestic2 = New System.Windows.Forms.Label
        Me.labDomestic1 = New System.Windows.Forms.Label
        Me.labDestination = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.chkBrokenJourney = New System.Windows.Forms.CheckBox
        Me.rbTrain3 = New System.Windows.Forms.RadioButton
        Me.rbTrain2 = New System.Windows.Forms.RadioButton
        Me.rbTrain1 = New System.Windows.Forms.RadioButton
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.panelMain.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelLuggage.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.panelTravel.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupReturn.SuspendLayout()
        Me.panelAccommodation.SuspendLayout()
        Me.GroupReturnAddress.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.panelPassengers.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.panelConfirmation.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.panelTrain.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(350, 332)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 13
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(264, 332)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 23)
        Me.cmdOK.TabIndex = 12
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdNext
        '
        Me.cmdNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNext.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdNext.Image = CType(resources.GetObject("cmdNext.Image"), System.Drawing.Image)
        Me.cmdNext.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdNext.Location = New System.Drawing.Point(178, 332)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(80, 23)
        Me.cmdNext.TabIndex = 11
        Me.cmdNext.Text = "Next"
        Me.cmdNext.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdNext.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.cmdNext.UseVisualStyleBackColor = True
        '
        'cmdBack
        '
        Me.cmdBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdBack.Image = CType(resources.GetObject("cmdBack.Image"), System.Drawing.Image)
        Me.cmdBack.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdBack.Location = New System.Drawing.Point(92, 332)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.Size = New System.Drawing.Size(80, 23)
        Me.cmdBack.TabIndex = 10
        Me.cmdBack.Text = "Back"
        Me.cmdBack.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdBack.UseVisualStyleBackColor = True
        '
        'panelMain
        '
        Me.panelMain.BackColor = System.Drawing.Color.Transparent
        Me.panelMain.Controls.Add(Me.GroupBox2)
        Me.panelMain.Location = New System.Drawing.Point(12, 12)
        Me.panelMain.Name = "panelMain"
        Me.panelMain.Size = New System.Drawing.Size(417, 310)
        Me.panelMain.TabIndex = 2
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.chkPaxNoReturn)
        Me.GroupBox2.Controls.Add(Me.rbACReturn)
        Me.GroupBox2.Controls.Add(Me.rbACSingle)
        Me.GroupBox2.Controls.Add(Me.PictureBox3)
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(410, 181)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Product Type"
        '
        'chkPaxNoReturn
        '
        Me.chkPaxNoReturn.AutoSize = True
        Me.chkPaxNoReturn.Location = New System.Drawing.Point(34, 149)
        Me.chkPaxNoReturn.Name = "chkPaxNoReturn"
        Me.chkPaxNoReturn.Size = New System.Drawing.Size(174, 17)
        Me.chkPaxNoReturn.TabIndex = 58
        Me.chkPaxNoReturn.Text = "Passenger will not be returning"
        Me.chkPaxNoReturn.UseVisualStyleBackColor = True
        '
        'rbACReturn
        '
        Me.rbACReturn.AutoSize = True
        Me.rbACReturn.Location = New System.Drawing.Point(51, 73)
        Me.rbACReturn.Name = "rbACReturn"
        Me.rbACReturn.Size = New System.Drawing.Size(138, 17)
        Me.rbACReturn.TabIndex = 2
        Me.rbACReturn.Text = "Return from the Airport"
        Me.rbACReturn.UseVisualStyleBackColor = True
        '
        'rbACSingle
        '
        Me.rbACSingle.AutoSize = True
        Me.rbACSingle.Location = New System.Drawing.Point(51, 51)
        Me.rbACSingle.Name = "rbACSingle"
        Me.rbACSingle.Size = New System.Drawing.Size(133, 17)
        Me.rbACSingle.TabIndex = 1
        Me.rbACSingle.Text = "Single from the Airport"
        Me.rbACSingle.UseVisualStyleBackColor = True
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(33, 75)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(12, 12)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 23
        Me.PictureBox3.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(33, 53)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(12, 12)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 21
        Me.PictureBox1.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(30, 30)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Jalnonia Connect"
        '
        'panelLuggage
        '
        Me.panelLuggage.Controls.Add(Me.GroupBox6)
        Me.panelLuggage.Controls.Add(Me.GroupBox3)
        Me.panelLuggage.Location = New System.Drawing.Point(12, 12)
        Me.panelLuggage.Name = "panelLuggage"
        Me.panelLuggage.Size = New System.Drawing.Size(417, 310)
        Me.panelLuggage.TabIndex = 7
        Me.panelLuggage.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.txtLuggageComments)
        Me.GroupBox6.Location = New System.Drawing.Point(3, 198)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(409, 100)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Luggage Comments"
        '
        'txtLuggageComments
        '
        Me.txtLuggageComments.Location = New System.Drawing.Point(7, 19)
        Me.txtLuggageComments.Multiline = True
        Me.txtLuggageComments.Name = "txtLuggageComments"
        Me.txtLuggageComments.Size = New System.Drawing.Size(396, 75)
        Me.txtLuggageComments.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label27)
        Me.GroupBox3.Controls.Add(Me.Label28)
        Me.GroupBox3.Controls.Add(Me.Label29)
        Me.GroupBox3.Controls.Add(Me.Label30)
        Me.GroupBox3.Controls.Add(Me.Label31)
        Me.GroupBox3.Controls.Add(Me.Label32)
        Me.GroupBox3.Controls.Add(Me.comWheelchairs)
        Me.GroupBox3.Controls.Add(Me.comPrams)
        Me.GroupBox3.Controls.Add(Me.comPushBikes)
        Me.GroupBox3.Controls.Add(Me.comFishingRods)
        Me.GroupBox3.Controls.Add(Me.comGolfClubs)
        Me.GroupBox3.Controls.Add(Me.comSurfboards)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.txtLuggageOversize)
        Me.GroupBox3.Controls.Add(Me.chkNoLuggage)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.txtLuggageSmall)
        Me.GroupBox3.Controls.Add(Me.txtLuggageMedium)
        Me.GroupBox3.Controls.Add(Me.txtLuggageLarge)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 4)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(409, 188)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Luggage"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(250, 158)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(69, 13)
        Me.Label27.TabIndex = 19
        Me.Label27.Text = "Wheelchairs:"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(238, 131)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(83, 13)
        Me.Label28.TabIndex = 17
        Me.Label28.Text = "Prams/Strollers:"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(263, 104)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(58, 13)
        Me.Label29.TabIndex = 15
        Me.Label29.Text = "Pushbikes:"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(250, 76)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(71, 13)
        Me.Label30.TabIndex = 13
        Me.Label30.Text = "Fishing Rods:"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(262, 49)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(59, 13)
        Me.Label31.TabIndex = 11
        Me.Label31.Text = "Golf Clubs:"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(255, 22)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(64, 13)
        Me.Label32.TabIndex = 9
        Me.Label32.Text = "Surfboards:"
        '
        'comWheelchairs
        '
        Me.comWheelchairs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comWheelchairs.FormattingEnabled = True
        Me.comWheelchairs.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.comWheelchairs.Location = New System.Drawing.Point(327, 155)
        Me.comWheelchairs.Name = "comWheelchairs"
        Me.comWheelchairs.Size = New System.Drawing.Size(64, 21)
        Me.comWheelchairs.TabIndex = 20
        '
        'comPrams
        '
        Me.comPrams.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comPrams.FormattingEnabled = True
        Me.comPrams.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.comPrams.Location = New System.Drawing.Point(327, 128)
        Me.comPrams.Name = "comPrams"
        Me.comPrams.Size = New System.Drawing.Size(64, 21)
        Me.comPrams.TabIndex = 18
        '
        'comPushBikes
        '
        Me.comPushBikes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comPushBikes.FormattingEnabled = True
        Me.comPushBikes.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.comPushBikes.Location = New System.Drawing.Point(327, 101)
        Me.comPushBikes.Name = "comPushBikes"
        Me.comPushBikes.Size = New System.Drawing.Size(64, 21)
        Me.comPushBikes.TabIndex = 16
        '
        'comFishingRods
        '
        Me.comFishingRods.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comFishingRods.FormattingEnabled = True
        Me.comFishingRods.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.comFishingRods.Location = New System.Drawing.Point(327, 73)
        Me.comFishingRods.Name = "comFishingRods"
        Me.comFishingRods.Size = New System.Drawing.Size(64, 21)
        Me.comFishingRods.TabIndex = 14
        '
        'comGolfClubs
        '
        Me.comGolfClubs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comGolfClubs.FormattingEnabled = True
        Me.comGolfClubs.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.comGolfClubs.Location = New System.Drawing.Point(327, 46)
        Me.comGolfClubs.Name = "comGolfClubs"
        Me.comGolfClubs.Size = New System.Drawing.Size(64, 21)
        Me.comGolfClubs.TabIndex = 12
        '
        'comSurfboards
        '
        Me.comSurfboards.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comSurfboards.FormattingEnabled = True
        Me.comSurfboards.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.comSurfboards.Location = New System.Drawing.Point(327, 19)
        Me.comSurfboards.Name = "comSurfboards"
        Me.comSurfboards.Size = New System.Drawing.Size(64, 21)
        Me.comSurfboards.TabIndex = 10
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(29, 23)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(93, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Number Oversize:"
        '
        'txtLuggageOversize
        '
        Me.txtLuggageOversize.Location = New System.Drawing.Point(128, 20)
        Me.txtLuggageOversize.MaxLength = 2
        Me.txtLuggageOversize.Name = "txtLuggageOversize"
        Me.txtLuggageOversize.Size = New System.Drawing.Size(56, 21)
        Me.txtLuggageOversize.TabIndex = 1
        '
        'chkNoLuggage
        '
        Me.chkNoLuggage.AutoSize = True
        Me.chkNoLuggage.Location = New System.Drawing.Point(37, 152)
        Me.chkNoLuggage.Name = "chkNoLuggage"
        Me.chkNoLuggage.Size = New System.Drawing.Size(126, 17)
        Me.chkNoLuggage.TabIndex = 8
        Me.chkNoLuggage.Text = "No stowable luggage"
        Me.chkNoLuggage.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(47, 105)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(75, 13)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "Number Small:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(35, 77)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(87, 13)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "Number Medium:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(44, 50)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Number Large:"
        '
        'txtLuggageSmall
        '
        Me.txtLuggageSmall.Location = New System.Drawing.Point(128, 101)
        Me.txtLuggageSmall.MaxLength = 2
        Me.txtLuggageSmall.Name = "txtLuggageSmall"
        Me.txtLuggageSmall.Size = New System.Drawing.Size(56, 21)
        Me.txtLuggageSmall.TabIndex = 7
        '
        'txtLuggageMedium
        '
        Me.txtLuggageMedium.Location = New System.Drawing.Point(128, 74)
        Me.txtLuggageMedium.MaxLength = 2
        Me.txtLuggageMedium.Name = "txtLuggageMedium"
        Me.txtLuggageMedium.Size = New System.Drawing.Size(56, 21)
        Me.txtLuggageMedium.TabIndex = 5
        '
        'txtLuggageLarge
        '
        Me.txtLuggageLarge.Location = New System.Drawing.Point(128, 47)
        Me.txtLuggageLarge.MaxLength = 2
        Me.txtLuggageLarge.Name = "txtLuggageLarge"
        Me.txtLuggageLarge.Size = New System.Drawing.Size(56, 21)
        Me.txtLuggageLarge.TabIndex = 3
        '
        'panelTravel
        '
        Me.panelTravel.Controls.Add(Me.GroupBox8)
        Me.panelTravel.Controls.Add(Me.GroupBox7)
        Me.panelTravel.Controls.Add(Me.GroupReturn)
        Me.panelTravel.Location = New System.Drawing.Point(12, 12)
        Me.panelTravel.Name = "panelTravel"
        Me.panelTravel.Size = New System.Drawing.Size(417, 310)
        Me.panelTravel.TabIndex = 3
        Me.panelTravel.Visible = False
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.labVoucher)
        Me.GroupBox8.Controls.Add(Me.txtVoucher)
        Me.GroupBox8.Controls.Add(Me.chkUnannounced)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 140)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(407, 74)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Unannounced Voucher"
        '
        'labVoucher
        '
        Me.labVoucher.AutoSize = True
        Me.labVoucher.Enabled = False
        Me.labVoucher.Location = New System.Drawing.Point(31, 46)
        Me.labVoucher.Name = "labVoucher"
        Me.labVoucher.Size = New System.Drawing.Size(90, 13)
        Me.labVoucher.TabIndex = 14
        Me.labVoucher.Text = "Voucher Number:"
        '
        'txtVoucher
        '
        Me.txtVoucher.Enabled = False
        Me.txtVoucher.Location = New System.Drawing.Point(127, 43)
        Me.txtVoucher.Name = "txtVoucher"
        Me.txtVoucher.Size = New System.Drawing.Size(153, 21)
        Me.txtVoucher.TabIndex = 13
        '
        'chkUnannounced
        '
        Me.chkUnannounced.AutoSize = True
        Me.chkUnannounced.Location = New System.Drawing.Point(31, 20)
        Me.chkUnannounced.Name = "chkUnannounced"
        Me.chkUnannounced.Size = New System.Drawing.Size(329, 17)
        Me.chkUnannounced.TabIndex = 0
        Me.chkUnannounced.Text = "Passenger has presented a voucher that is not on the Manifest"
        Me.chkUnannounced.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.comTerminal1)
        Me.GroupBox7.Controls.Add(Me.Label18)
        Me.GroupBox7.Controls.Add(Me.labInfants)
        Me.GroupBox7.Controls.Add(Me.txtInfants)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.txtChildren)
        Me.GroupBox7.Controls.Add(Me.Label10)
        Me.GroupBox7.Controls.Add(Me.txtAdults)
        Me.GroupBox7.Controls.Add(Me.Label9)
        Me.GroupBox7.Controls.Add(Me.txtMeetAndGreet)
        Me.GroupBox7.Location = New System.Drawing.Point(5, 3)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(408, 131)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Group Details"
        '
        'comTerminal1
        '
        Me.comTerminal1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comTerminal1.FormattingEnabled = True
        Me.comTerminal1.Items.AddRange(New Object() {"Domestic", "International"})
        Me.comTerminal1.Location = New System.Drawing.Point(121, 100)
        Me.comTerminal1.Name = "comTerminal1"
        Me.comTerminal1.Size = New System.Drawing.Size(104, 21)
        Me.comTerminal1.TabIndex = 10
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(30, 103)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(85, 13)
        Me.Label18.TabIndex = 16
        Me.Label18.Text = "Arrival Terminal:"
        '
        'labInfants
        '
        Me.labInfants.AutoSize = True
        Me.labInfants.Location = New System.Drawing.Point(198, 50)
        Me.labInfants.Name = "labInfants"
        Me.labInfants.Size = New System.Drawing.Size(86, 13)
        Me.labInfants.TabIndex = 10
        Me.labInfants.Text = "Number Infants:"
        '
        'txtInfants
        '
        Me.txtInfants.Location = New System.Drawing.Point(290, 47)
        Me.txtInfants.MaxLength = 3
        Me.txtInfants.Name = "txtInfants"
        Me.txtInfants.Size = New System.Drawing.Size(48, 21)
        Me.txtInfants.TabIndex = 3
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(25, 76)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(90, 13)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "Number Children:"
        '
        'txtChildren
        '
        Me.txtChildren.Location = New System.Drawing.Point(121, 73)
        Me.txtChildren.MaxLength = 3
        Me.txtChildren.Name = "txtChildren"
        Me.txtChildren.Size = New System.Drawing.Size(48, 21)
        Me.txtChildren.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(34, 50)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(81, 13)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Number Adults:"
        '
        'txtAdults
        '
        Me.txtAdults.Location = New System.Drawing.Point(121, 47)
        Me.txtAdults.MaxLength = 3
        Me.txtAdults.Name = "txtAdults"
        Me.txtAdults.Size = New System.Drawing.Size(48, 21)
        Me.txtAdults.TabIndex = 1
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(105, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Meet && Greet Name:"
        '
        'txtMeetAndGreet
        '
        Me.txtMeetAndGreet.Location = New System.Drawing.Point(121, 20)
        Me.txtMeetAndGreet.Name = "txtMeetAndGreet"
        Me.txtMeetAndGreet.Size = New System.Drawing.Size(278, 21)
        Me.txtMeetAndGreet.TabIndex = 0
        '
        'GroupReturn
        '
        Me.GroupReturn.Controls.Add(Me.Button1)
        Me.GroupReturn.Controls.Add(Me.Label21)
        Me.GroupReturn.Controls.Add(Me.txtFlightTime2)
        Me.GroupReturn.Controls.Add(Me.Label22)
        Me.GroupReturn.Controls.Add(Me.txtFlightNumber2)
        Me.GroupReturn.Controls.Add(Me.comTerminal2)
        Me.GroupReturn.Controls.Add(Me.Label23)
        Me.GroupReturn.Controls.Add(Me.Label24)
        Me.GroupReturn.Controls.Add(Me.txtTravelDate2)
        Me.GroupReturn.Location = New System.Drawing.Point(5, 220)
        Me.GroupReturn.Name = "GroupReturn"
        Me.GroupReturn.Size = New System.Drawing.Size(408, 77)
        Me.GroupReturn.TabIndex = 2
        Me.GroupReturn.TabStop = False
        Me.GroupReturn.Text = "Return"
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(193, 19)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(25, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.TabStop = False
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(222, 49)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(62, 13)
        Me.Label21.TabIndex = 19
        Me.Label21.Text = "Flight Time:"
        '
        'txtFlightTime2
        '
        Me.txtFlightTime2.Location = New System.Drawing.Point(290, 46)
        Me.txtFlightTime2.MaxLength = 5
        Me.txtFlightTime2.Name = "txtFlightTime2"
        Me.txtFlightTime2.Size = New System.Drawing.Size(66, 21)
        Me.txtFlightTime2.TabIndex = 18
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(38, 50)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(77, 13)
        Me.Label22.TabIndex = 17
        Me.Label22.Text = "Flight Number:"
        '
        'txtFlightNumber2
        '
        Me.txtFlightNumber2.Location = New System.Drawing.Point(121, 47)
        Me.txtFlightNumber2.Name = "txtFlightNumber2"
        Me.txtFlightNumber2.Size = New System.Drawing.Size(66, 21)
        Me.txtFlightNumber2.TabIndex = 16
        '
        'comTerminal2
        '
        Me.comTerminal2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comTerminal2.FormattingEnabled = True
        Me.comTerminal2.Items.AddRange(New Object() {"Domestic", "International"})
        Me.comTerminal2.Location = New System.Drawing.Point(290, 20)
        Me.comTerminal2.Name = "comTerminal2"
        Me.comTerminal2.Size = New System.Drawing.Size(104, 21)
        Me.comTerminal2.TabIndex = 15
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(233, 23)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(51, 13)
        Me.Label23.TabIndex = 14
        Me.Label23.Text = "Terminal:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(48, 23)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(67, 13)
        Me.Label24.TabIndex = 13
        Me.Label24.Text = "Travel Date:"
        '
        'txtTravelDate2
        '
        Me.txtTravelDate2.Location = New System.Drawing.Point(121, 20)
        Me.txtTravelDate2.MaxLength = 10
        Me.txtTravelDate2.Name = "txtTravelDate2"
        Me.txtTravelDate2.Size = New System.Drawing.Size(66, 21)
        Me.txtTravelDate2.TabIndex = 0
        '
        'panelAccommodation
        '
        Me.panelAccommodation.Controls.Add(Me.GroupReturnAddress)
        Me.panelAccommodation.Controls.Add(Me.GroupBox9)
        Me.panelAccommodation.Location = New System.Drawing.Point(12, 12)
        Me.panelAccommodation.Name = "panelAccommodation"
        Me.panelAccommodation.Size = New System.Drawing.Size(417, 310)
        Me.panelAccommodation.TabIndex = 4
        Me.panelAccommodation.Visible = False
        '
        'GroupReturnAddress
        '
        Me.GroupReturnAddress.Controls.Add(Me.labSuburb2)
        Me.GroupReturnAddress.Controls.Add(Me.comSuburb2)
        Me.GroupReturnAddress.Controls.Add(Me.txtAddress4)
        Me.GroupReturnAddress.Controls.Add(Me.labStreetAddress2)
        Me.GroupReturnAddress.Controls.Add(Me.txtAddress3)
        Me.GroupReturnAddress.Controls.Add(Me.labAccommodation2)
        Me.GroupReturnAddress.Controls.Add(Me.comAccommodation2)
        Me.GroupReturnAddress.Controls.Add(Me.chkUseSameAddress)
        Me.GroupReturnAddress.Location = New System.Drawing.Point(6, 148)
        Me.GroupReturnAddress.Name = "GroupReturnAddress"
        Me.GroupReturnAddress.Size = New System.Drawing.Size(408, 162)
        Me.GroupReturnAddress.TabIndex = 1
        Me.GroupReturnAddress.TabStop = False
        Me.GroupReturnAddress.Text = "Return Segment Address"
        '
        'labSuburb2
        '
        Me.labSuburb2.AutoSize = True
        Me.labSuburb2.Enabled = False
        Me.labSuburb2.Location = New System.Drawing.Point(69, 129)
        Me.labSuburb2.Name = "labSuburb2"
        Me.labSuburb2.Size = New System.Drawing.Size(45, 13)
        Me.labSuburb2.TabIndex = 9
        Me.labSuburb2.Text = "Suburb:"
        '
        'comSuburb2
        '
        Me.comSuburb2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comSuburb2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comSuburb2.Enabled = False
        Me.comSuburb2.FormattingEnabled = True
        Me.comSuburb2.Location = New System.Drawing.Point(120, 125)
        Me.comSuburb2.Name = "comSuburb2"
        Me.comSuburb2.Size = New System.Drawing.Size(278, 21)
        Me.comSuburb2.Sorted = True
        Me.comSuburb2.TabIndex = 8
        '
        'txtAddress4
        '
        Me.txtAddress4.Enabled = False
        Me.txtAddress4.Location = New System.Drawing.Point(120, 98)
        Me.txtAddress4.Name = "txtAddress4"
        Me.txtAddress4.Size = New System.Drawing.Size(278, 21)
        Me.txtAddress4.TabIndex = 7
        '
        'labStreetAddress2
        '
        Me.labStreetAddress2.AutoSize = True
        Me.labStreetAddress2.Enabled = False
        Me.labStreetAddress2.Location = New System.Drawing.Point(31, 74)
        Me.labStreetAddress2.Name = "labStreetAddress2"
        Me.labStreetAddress2.Size = New System.Drawing.Size(83, 13)
        Me.labStreetAddress2.TabIndex = 6
        Me.labStreetAddress2.Text = "Street Address:"
        '
        'txtAddress3
        '
        Me.txtAddress3.Enabled = False
        Me.txtAddress3.Location = New System.Drawing.Point(120, 71)
        Me.txtAddress3.Name = "txtAddress3"
        Me.txtAddress3.Size = New System.Drawing.Size(278, 21)
        Me.txtAddress3.TabIndex = 5
        '
        'labAccommodation2
        '
        Me.labAccommodation2.AutoSize = True
        Me.labAccommodation2.Enabled = False
        Me.labAccommodation2.Location = New System.Drawing.Point(28, 47)
        Me.labAccommodation2.Name = "labAccommodation2"
        Me.labAccommodation2.Size = New System.Drawing.Size(86, 13)
        Me.labAccommodation2.TabIndex = 3
        Me.labAccommodation2.Text = "Accommodation:"
        '
        'comAccommodation2
        '
        Me.comAccommodation2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comAccommodation2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comAccommodation2.Enabled = False
        Me.comAccommodation2.FormattingEnabled = True
        Me.comAccommodation2.Location = New System.Drawing.Point(120, 44)
        Me.comAccommodation2.Name = "comAccommodation2"
        Me.comAccommodation2.Size = New System.Drawing.Size(278, 21)
        Me.comAccommodation2.Sorted = True
        Me.comAccommodation2.TabIndex = 2
        '
        'chkUseSameAddress
        '
        Me.chkUseSameAddress.AutoSize = True
        Me.chkUseSameAddress.Checked = True
        Me.chkUseSameAddress.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUseSameAddress.Location = New System.Drawing.Point(120, 20)
        Me.chkUseSameAddress.Name = "chkUseSameAddress"
        Me.chkUseSameAddress.Size = New System.Drawing.Size(251, 17)
        Me.chkUseSameAddress.TabIndex = 0
        Me.chkUseSameAddress.Text = "Use the Same Address for the Return Segment"
        Me.chkUseSameAddress.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.labSuburb1)
        Me.GroupBox9.Controls.Add(Me.comSuburb1)
        Me.GroupBox9.Controls.Add(Me.labStreetAddress1)
        Me.GroupBox9.Controls.Add(Me.txtAddress2)
        Me.GroupBox9.Controls.Add(Me.txtAddress1)
        Me.GroupBox9.Controls.Add(Me.labAccommodation1)
        Me.GroupBox9.Controls.Add(Me.comAccommodation1)
        Me.GroupBox9.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(408, 139)
        Me.GroupBox9.TabIndex = 0
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "First Segment Address"
        '
        'labSuburb1
        '
        Me.labSuburb1.AutoSize = True
        Me.labSuburb1.Location = New System.Drawing.Point(69, 104)
        Me.labSuburb1.Name = "labSuburb1"
        Me.labSuburb1.Size = New System.Drawing.Size(45, 13)
        Me.labSuburb1.TabIndex = 6
        Me.labSuburb1.Text = "Suburb:"
        '
        'comSuburb1
        '
        Me.comSuburb1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comSuburb1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comSuburb1.FormattingEnabled = True
        Me.comSuburb1.Location = New System.Drawing.Point(120, 100)
        Me.comSuburb1.Name = "comSuburb1"
        Me.comSuburb1.Size = New System.Drawing.Size(278, 21)
        Me.comSuburb1.Sorted = True
        Me.comSuburb1.TabIndex = 5
        '
        'labStreetAddress1
        '
        Me.labStreetAddress1.AutoSize = True
        Me.labStreetAddress1.Location = New System.Drawing.Point(31, 50)
        Me.labStreetAddress1.Name = "labStreetAddress1"
        Me.labStreetAddress1.Size = New System.Drawing.Size(83, 13)
        Me.labStreetAddress1.TabIndex = 4
        Me.labStreetAddress1.Text = "Street Address:"
        '
        'txtAddress2
        '
        Me.txtAddress2.Location = New System.Drawing.Point(120, 73)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(278, 21)
        Me.txtAddress2.TabIndex = 3
        '
        'txtAddress1
        '
        Me.txtAddress1.Location = New System.Drawing.Point(120, 47)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(278, 21)
        Me.txtAddress1.TabIndex = 2
        '
        'labAccommodation1
        '
        Me.labAccommodation1.AutoSize = True
        Me.labAccommodation1.Location = New System.Drawing.Point(28, 23)
        Me.labAccommodation1.Name = "labAccommodation1"
        Me.labAccommodation1.Size = New System.Drawing.Size(86, 13)
        Me.labAccommodation1.TabIndex = 1
        Me.labAccommodation1.Text = "Accommodation:"
        '
        'comAccommodation1
        '
        Me.comAccommodation1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comAccommodation1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comAccommodation1.FormattingEnabled = True
        Me.comAccommodation1.Location = New System.Drawing.Point(120, 20)
        Me.comAccommodation1.Name = "comAccommodation1"
        Me.comAccommodation1.Size = New System.Drawing.Size(278, 21)
        Me.comAccommodation1.Sorted = True
        Me.comAccommodation1.TabIndex = 0
        '
        'panelPassengers
        '
        Me.panelPassengers.Controls.Add(Me.GroupBox11)
        Me.panelPassengers.Controls.Add(Me.GroupBox4)
        Me.panelPassengers.Controls.Add(Me.GroupBox10)
        Me.panelPassengers.Location = New System.Drawing.Point(12, 12)
        Me.panelPassengers.Name = "panelPassengers"
        Me.panelPassengers.Size = New System.Drawing.Size(417, 310)
        Me.panelPassengers.TabIndex = 5
        Me.panelPassengers.Visible = False
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.Label20)
        Me.GroupBox11.Controls.Add(Me.comSpecials)
        Me.GroupBox11.Location = New System.Drawing.Point(3, 194)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(409, 60)
        Me.GroupBox11.TabIndex = 2
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "Specials"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(54, 23)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(44, 13)
        Me.Label20.TabIndex = 5
        Me.Label20.Text = "Special:"
        '
        'comSpecials
        '
        Me.comSpecials.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comSpecials.FormattingEnabled = True
        Me.comSpecials.Location = New System.Drawing.Point(101, 20)
        Me.comSpecials.Name = "comSpecials"
        Me.comSpecials.Size = New System.Drawing.Size(224, 21)
        Me.comSpecials.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtPassengerComments)
        Me.GroupBox4.Location = New System.Drawing.Point(3, 90)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(409, 100)
        Me.GroupBox4.TabIndex = 1
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Passenger Comments"
        '
        'txtPassengerComments
        '
        Me.txtPassengerComments.Location = New System.Drawing.Point(7, 19)
        Me.txtPassengerComments.Multiline = True
        Me.txtPassengerComments.Name = "txtPassengerComments"
        Me.txtPassengerComments.Size = New System.Drawing.Size(396, 75)
        Me.txtPassengerComments.TabIndex = 0
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.Label19)
        Me.GroupBox10.Controls.Add(Me.Label14)
        Me.GroupBox10.Controls.Add(Me.txtMobile)
        Me.GroupBox10.Controls.Add(Me.txtPhone)
        Me.GroupBox10.Location = New System.Drawing.Point(4, 3)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(409, 81)
        Me.GroupBox10.TabIndex = 0
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Traveller Contact"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(53, 50)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(41, 13)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "Mobile:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(53, 23)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(41, 13)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Phone:"
        '
        'txtMobile
        '
        Me.txtMobile.Location = New System.Drawing.Point(100, 47)
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(100, 21)
        Me.txtMobile.TabIndex = 1
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(100, 20)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(100, 21)
        Me.txtPhone.TabIndex = 0
        '
        'panelConfirmation
        '
        Me.panelConfirmation.Controls.Add(Me.GroupBox15)
        Me.panelConfirmation.Location = New System.Drawing.Point(12, 12)
        Me.panelConfirmation.Name = "panelConfirmation"
        Me.panelConfirmation.Size = New System.Drawing.Size(417, 310)
        Me.panelConfirmation.TabIndex = 9
        Me.panelConfirmation.Visible = False
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.labConLuggageOversize)
        Me.GroupBox15.Controls.Add(Me.Label34)
        Me.GroupBox15.Controls.Add(Me.txtOC)
        Me.GroupBox15.Controls.Add(Me.Label26)
        Me.GroupBox15.Controls.Add(Me.labConStation)
        Me.GroupBox15.Controls.Add(Me.labConLuggageSmall)
        Me.GroupBox15.Controls.Add(Me.labConLuggageMedium)
        Me.GroupBox15.Controls.Add(Me.labConLuggageLarge)
        Me.GroupBox15.Controls.Add(Me.Label6)
        Me.GroupBox15.Controls.Add(Me.Label5)
        Me.GroupBox15.Controls.Add(Me.Label4)
        Me.GroupBox15.Controls.Add(Me.Label2)
        Me.GroupBox15.Controls.Add(Me.Label1)
        Me.GroupBox15.Controls.Add(Me.labConFareAmount)
        Me.GroupBox15.Controls.Add(Me.labConSuburb)
        Me.GroupBox15.Controls.Add(Me.labConStreetAddress)
        Me.GroupBox15.Controls.Add(Me.labConAccommodation)
        Me.GroupBox15.Controls.Add(Me.labConNumberInfants)
        Me.GroupBox15.Controls.Add(Me.labConNumberChildren)
        Me.GroupBox15.Controls.Add(Me.labConNumberAdults)
        Me.GroupBox15.Controls.Add(Me.labConMeetAndGreet)
        Me.GroupBox15.Controls.Add(Me.labConService)
        Me.GroupBox15.Controls.Add(Me.Label58)
        Me.GroupBox15.Controls.Add(Me.Label54)
        Me.GroupBox15.Controls.Add(Me.Label55)
        Me.GroupBox15.Controls.Add(Me.Label56)
        Me.GroupBox15.Controls.Add(Me.Label53)
        Me.GroupBox15.Controls.Add(Me.Label46)
        Me.GroupBox15.Controls.Add(Me.Label44)
        Me.GroupBox15.Controls.Add(Me.Label42)
        Me.GroupBox15.Controls.Add(Me.Label41)
        Me.GroupBox15.Controls.Add(Me.Label40)
        Me.GroupBox15.Controls.Add(Me.Label39)
        Me.GroupBox15.Location = New System.Drawing.Point(4, 3)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(409, 263)
        Me.GroupBox15.TabIndex = 0
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Confirmation"
        '
        'labConLuggageOversize
        '
        Me.labConLuggageOversize.AutoSize = True
        Me.labConLuggageOversize.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConLuggageOversize.Location = New System.Drawing.Point(126, 150)
        Me.labConLuggageOversize.Name = "labConLuggageOversize"
        Me.labConLuggageOversize.Size = New System.Drawing.Size(0, 13)
        Me.labConLuggageOversize.TabIndex = 50
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(23, 149)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(97, 13)
        Me.Label34.TabIndex = 49
        Me.Label34.Text = "Luggage Oversize:"
        '
        'txtOC
        '
        Me.txtOC.Location = New System.Drawing.Point(127, 221)
        Me.txtOC.MaxLength = 9
        Me.txtOC.Name = "txtOC"
        Me.txtOC.Size = New System.Drawing.Size(129, 21)
        Me.txtOC.TabIndex = 48
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(19, 224)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(102, 13)
        Me.Label26.TabIndex = 47
        Me.Label26.Text = "TOT Ticket Number:"
        '
        'labConStation
        '
        Me.labConStation.AutoSize = True
        Me.labConStation.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConStation.Location = New System.Drawing.Point(129, 169)
        Me.labConStation.Name = "labConStation"
        Me.labConStation.Size = New System.Drawing.Size(0, 13)
        Me.labConStation.TabIndex = 46
        '
        'labConLuggageSmall
        '
        Me.labConLuggageSmall.AutoSize = True
        Me.labConLuggageSmall.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConLuggageSmall.Location = New System.Drawing.Point(364, 149)
        Me.labConLuggageSmall.Name = "labConLuggageSmall"
        Me.labConLuggageSmall.Size = New System.Drawing.Size(0, 13)
        Me.labConLuggageSmall.TabIndex = 45
        '
        'labConLuggageMedium
        '
        Me.labConLuggageMedium.AutoSize = True
        Me.labConLuggageMedium.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConLuggageMedium.Location = New System.Drawing.Point(291, 149)
        Me.labConLuggageMedium.Name = "labConLuggageMedium"
        Me.labConLuggageMedium.Size = New System.Drawing.Size(0, 13)
        Me.labConLuggageMedium.TabIndex = 44
        '
        'labConLuggageLarge
        '
        Me.labConLuggageLarge.AutoSize = True
        Me.labConLuggageLarge.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConLuggageLarge.Location = New System.Drawing.Point(206, 149)
        Me.labConLuggageLarge.Name = "labConLuggageLarge"
        Me.labConLuggageLarge.Size = New System.Drawing.Size(0, 13)
        Me.labConLuggageLarge.TabIndex = 43
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(78, 169)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(45, 13)
        Me.Label6.TabIndex = 42
        Me.Label6.Text = "Station:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(323, 149)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 13)
        Me.Label5.TabIndex = 41
        Me.Label5.Text = "Small:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(238, 149)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(47, 13)
        Me.Label4.TabIndex = 40
        Me.Label4.Text = "Medium:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(162, 149)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 13)
        Me.Label2.TabIndex = 39
        Me.Label2.Text = "Large:"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Silver
        Me.Label1.Location = New System.Drawing.Point(4, 192)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(392, 1)
        Me.Label1.TabIndex = 38
        '
        'labConFareAmount
        '
        Me.labConFareAmount.AutoSize = True
        Me.labConFareAmount.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConFareAmount.Location = New System.Drawing.Point(130, 198)
        Me.labConFareAmount.Name = "labConFareAmount"
        Me.labConFareAmount.Size = New System.Drawing.Size(38, 13)
        Me.labConFareAmount.TabIndex = 37
        Me.labConFareAmount.Text = "$ 0.00"
        '
        'labConSuburb
        '
        Me.labConSuburb.AutoSize = True
        Me.labConSuburb.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConSuburb.Location = New System.Drawing.Point(130, 124)
        Me.labConSuburb.Name = "labConSuburb"
        Me.labConSuburb.Size = New System.Drawing.Size(0, 13)
        Me.labConSuburb.TabIndex = 36
        '
        'labConStreetAddress
        '
        Me.labConStreetAddress.AutoSize = True
        Me.labConStreetAddress.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConStreetAddress.Location = New System.Drawing.Point(130, 104)
        Me.labConStreetAddress.Name = "labConStreetAddress"
        Me.labConStreetAddress.Size = New System.Drawing.Size(0, 13)
        Me.labConStreetAddress.TabIndex = 35
        '
        'labConAccommodation
        '
        Me.labConAccommodation.AutoSize = True
        Me.labConAccommodation.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConAccommodation.Location = New System.Drawing.Point(130, 84)
        Me.labConAccommodation.Name = "labConAccommodation"
        Me.labConAccommodation.Size = New System.Drawing.Size(0, 13)
        Me.labConAccommodation.TabIndex = 34
        '
        'labConNumberInfants
        '
        Me.labConNumberInfants.AutoSize = True
        Me.labConNumberInfants.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConNumberInfants.Location = New System.Drawing.Point(364, 59)
        Me.labConNumberInfants.Name = "labConNumberInfants"
        Me.labConNumberInfants.Size = New System.Drawing.Size(0, 13)
        Me.labConNumberInfants.TabIndex = 27
        '
        'labConNumberChildren
        '
        Me.labConNumberChildren.AutoSize = True
        Me.labConNumberChildren.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConNumberChildren.Location = New System.Drawing.Point(256, 59)
        Me.labConNumberChildren.Name = "labConNumberChildren"
        Me.labConNumberChildren.Size = New System.Drawing.Size(0, 13)
        Me.labConNumberChildren.TabIndex = 26
        '
        'labConNumberAdults
        '
        Me.labConNumberAdults.AutoSize = True
        Me.labConNumberAdults.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConNumberAdults.Location = New System.Drawing.Point(129, 57)
        Me.labConNumberAdults.Name = "labConNumberAdults"
        Me.labConNumberAdults.Size = New System.Drawing.Size(0, 13)
        Me.labConNumberAdults.TabIndex = 23
        '
        'labConMeetAndGreet
        '
        Me.labConMeetAndGreet.AutoSize = True
        Me.labConMeetAndGreet.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConMeetAndGreet.Location = New System.Drawing.Point(129, 37)
        Me.labConMeetAndGreet.Name = "labConMeetAndGreet"
        Me.labConMeetAndGreet.Size = New System.Drawing.Size(0, 13)
        Me.labConMeetAndGreet.TabIndex = 22
        '
        'labConService
        '
        Me.labConService.AutoSize = True
        Me.labConService.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConService.Location = New System.Drawing.Point(129, 17)
        Me.labConService.Name = "labConService"
        Me.labConService.Size = New System.Drawing.Size(0, 13)
        Me.labConService.TabIndex = 21
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(50, 198)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(73, 13)
        Me.Label58.TabIndex = 20
        Me.Label58.Text = "Fare Amount:"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(78, 124)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(45, 13)
        Me.Label54.TabIndex = 18
        Me.Label54.Text = "Suburb:"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(40, 104)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(83, 13)
        Me.Label55.TabIndex = 17
        Me.Label55.Text = "Street Address:"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(37, 84)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(86, 13)
        Me.Label56.TabIndex = 16
        Me.Label56.Text = "Accommodation:"
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.Silver
        Me.Label53.Location = New System.Drawing.Point(8, 142)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(392, 1)
        Me.Label53.TabIndex = 15
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Silver
        Me.Label46.Location = New System.Drawing.Point(8, 77)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(392, 1)
        Me.Label46.TabIndex = 8
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(312, 59)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(46, 13)
        Me.Label44.TabIndex = 6
        Me.Label44.Text = "Infants:"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(200, 58)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(50, 13)
        Me.Label42.TabIndex = 4
        Me.Label42.Text = "Children:"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(82, 57)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(41, 13)
        Me.Label41.TabIndex = 3
        Me.Label41.Text = "Adults:"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(7, 37)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(116, 13)
        Me.Label40.TabIndex = 2
        Me.Label40.Text = "Meet and Greet Name:"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(77, 17)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(46, 13)
        Me.Label39.TabIndex = 1
        Me.Label39.Text = "Service:"
        '
        'panelTrain
        '
        Me.panelTrain.Controls.Add(Me.GroupBox1)
        Me.panelTrain.Location = New System.Drawing.Point(12, 12)
        Me.panelTrain.Name = "panelTrain"
        Me.panelTrain.Size = New System.Drawing.Size(417, 310)
        Me.panelTrain.TabIndex = 14
        Me.panelTrain.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.chkDoNotDoubleUp)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.labDestination3)
        Me.GroupBox1.Controls.Add(Me.labDestination2)
        Me.GroupBox1.Controls.Add(Me.labDestination1)
        Me.GroupBox1.Controls.Add(Me.labInternational3)
        Me.GroupBox1.Controls.Add(Me.labInternational2)
        Me.GroupBox1.Controls.Add(Me.labInternational1)
        Me.GroupBox1.Controls.Add(Me.labDomestic3)
        Me.GroupBox1.Controls.Add(Me.labDomestic2)
        Me.GroupBox1.Controls.Add(Me.labDomestic1)
        Me.GroupBox1.Controls.Add(Me.labDestination)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.chkBrokenJourney)
        Me.GroupBox1.Controls.Add(Me.rbTrain3)
        Me.GroupBox1.Controls.Add(Me.rbTrain2)
        Me.GroupBox1.Controls.Add(Me.rbTrain1)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(411, 211)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Train Service"
        '
        'chkDoNotDoubleUp
        '
        Me.chkDoNotDoubleUp.AutoSize = True
        Me.chkDoNotDoubleUp.Location = New System.Drawing.Point(21, 176)
        Me.chkDoNotDoubleUp.Name = "chkDoNotDoubleUp"
        Me.chkDoNotDoubleUp.Size = New System.Drawing.Size(109, 17)
        Me.chkDoNotDoubleUp.TabIndex = 17
        Me.chkDoNotDoubleUp.Text = "Do not double-up"
        Me.chkDoNotDoubleUp.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label11.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label11.Location = New System.Drawing.Point(245, 32)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(1, 100)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "Label11"
        '
        'labDestination3
        '
        Me.labDestination3.AutoSize = True
        Me.labDestination3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labDestination3.Location = New System.Drawing.Point(272, 114)
        Me.labDestination3.Name = "labDestination3"
        Me.labDestination3.Size = New System.Drawing.Size(17, 13)
        Me.labDestination3.TabIndex = 15
        Me.labDestination3.Text = "??"
        '
        'labDestination2
        '
        Me.labDestination2.AutoSize = True
        Me.labDestination2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labDestination2.Location = New System.Drawing.Point(272, 87)
        Me.labDestination2.Name = "labDestination2"
        Me.labDestination2.Size = New System.Drawing.Size(17, 13)
        Me.labDestination2.TabIndex = 14
        Me.labDestination2.Text = "??"
        '
        'labDestination1
        '
        Me.labDestination1.AutoSize = True
        Me.labDestination1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labDestination1.Location = New System.Drawing.Point(272, 57)
        Me.labDestination1.Name = "labDestination1"
        Me.labDestination1.Size = New System.Drawing.Size(17, 13)
        Me.labDestination1.TabIndex = 13
        Me.labDestination1.Text = "??"
        '
        'labInternational3
        '
        Me.labInternational3.AutoSize = True
        Me.labInternational3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labInternational3.Location = New System.Drawing.Point(143, 114)
        Me.labInternational3.Name = "labInternational3"
        Me.labInternational3.Size = New System.Drawing.Size(29, 13)
        Me.labInternational3.TabIndex = 12
        Me.labInternational3.Text = "Time"
        '
        'labInternational2
        '
        Me.labInternational2.AutoSize = True
        Me.labInternational2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labInternational2.Location = New System.Drawing.Point(143, 87)
        Me.labInternational2.Name = "labInternational2"
        Me.labInternational2.Size = New System.Drawing.Size(29, 13)
        Me.labInternational2.TabIndex = 11
        Me.labInternational2.Text = "Time"
        '
        'labInternational1
        '
        Me.labInternational1.AutoSize = True
        Me.labInternational1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labInternational1.Location = New System.Drawing.Point(143, 57)
        Me.labInternational1.Name = "labInternational1"
        Me.labInternational1.Size = New System.Drawing.Size(29, 13)
        Me.labInternational1.TabIndex = 10
        Me.labInternational1.Text = "Time"
        '
        'labDomestic3
        '
        Me.labDomestic3.AutoSize = True
        Me.labDomestic3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labDomestic3.Location = New System.Drawing.Point(54, 114)
        Me.labDomestic3.Name = "labDomestic3"
        Me.labDomestic3.Size = New System.Drawing.Size(29, 13)
        Me.labDomestic3.TabIndex = 9
        Me.labDomestic3.Text = "Time"
        '
        'labDomestic2
        '
        Me.labDomestic2.AutoSize = True
        Me.labDomestic2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labDomestic2.Location = New System.Drawing.Point(54, 87)
        Me.labDomestic2.Name = "labDomestic2"
        Me.labDomestic2.Size = New System.Drawing.Size(29, 13)
        Me.labDomestic2.TabIndex = 8
        Me.labDomestic2.Text = "Time"
        '
        'labDomestic1
        '
        Me.labDomestic1.AutoSize = True
        Me.labDomestic1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labDomestic1.Location = New System.Drawing.Point(54, 57)
        Me.labDomestic1.Name = "labDomestic1"
        Me.labDomestic1.Size = New System.Drawing.Size(29, 13)
        Me.labDomestic1.TabIndex = 7
        Me.labDomestic1.Text = "Time"
        '
        'labDestination
        '
        Me.labDestination.AutoSize = True
        Me.labDestination.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDestination.Location = New System.Drawing.Point(272, 30)
        Me.labDestination.Name = "labDestination"
        Me.labDestination.Size = New System.Drawing.Size(72, 13)
        Me.labDestination.TabIndex = 6
        Me.labDestination.Text = "Destination"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(143, 30)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 13)
        Me.Label8.TabIndex = 5
        Me.Label8.Text = "International"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(54, 30)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(60, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Domestic"
        '
        'chkBrokenJourney
        '
        Me.chkBrokenJourney.AutoSize = True
        Me.chkBrokenJourney.Location = New System.Drawing.Point(21, 153)
        Me.chkBrokenJourney.Name = "chkBrokenJourney"
        Me.chkBrokenJourney.Size = New System.Drawing.Size(390, 17)
        Me.chkBrokenJourney.TabIndex = 3
        Me.chkBrokenJourney.Text = "This is a broken journey. Have the customer call the Jalnonia Connect office."
        Me.chkBrokenJourney.UseVisualStyleBackColor = True
        '
        'rbTrain3
        '
        Me.rbTrain3.AutoSize = True
        Me.rbTrain3.Location = New System.Drawing.Point(21, 114)
        Me.rbTrain3.Name = "rbTrain3"
        Me.rbTrain3.Size = New System.Drawing.Size(14, 13)
        Me.rbTrain3.TabIndex = 2
        Me.rbTrain3.TabStop = True
        Me.rbTrain3.UseVisualStyleBackColor = True
        '
        'rbTrain2
        '
        Me.rbTrain2.AutoSize = True
        Me.rbTrain2.Location = New System.Drawing.Point(21, 87)
        Me.rbTrain2.Name = "rbTrain2"
        Me.rbTrain2.Size = New System.Drawing.Size(14, 13)
        Me.rbTrain2.TabIndex = 1
        Me.rbTrain2.TabStop = True
        Me.rbTrain2.UseVisualStyleBackColor = True
        '
        'rbTrain1
        '
        Me.rbTrain1.AutoSize = True
        Me.rbTrain1.Location = New System.Drawing.Point(21, 58)
        Me.rbTrain1.Name = "rbTrain1"
        Me.rbTrain1.Size = New System.Drawing.Size(14, 13)
        Me.rbTrain1.TabIndex = 0
        Me.rbTrain1.TabStop = True
        Me.rbTrain1.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.AllowPrintToFile = False
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "Confirmation"
        '
        'frmDRADETOWalkUp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(442, 367)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.cmdBack)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.panelMain)
        Me.Controls.Add(Me.panelTrain)
        Me.Controls.Add(Me.panelLuggage)
        Me.Controls.Add(Me.panelPassengers)
        Me.Controls.Add(Me.panelConfirmation)
        Me.Controls.Add(Me.panelTravel)
        Me.Controls.Add(Me.panelAccommodation)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDRADETOWalkUp"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Walk Up Sale"
        Me.panelMain.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelLuggage.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.panelTravel.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupReturn.ResumeLayout(False)
        Me.GroupReturn.PerformLayout()
        Me.panelAccommodation.ResumeLayout(False)
        Me.GroupReturnAddress.ResumeLayout(False)
        Me.GroupReturnAddress.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.panelPassengers.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.panelConfirmation.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.panelTrain.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
