<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDWTATCTrips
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDWTATCTrips))
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.tc = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lbDRADETO4 = New System.Windows.Forms.CheckedListBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lbDRADETO3 = New System.Windows.Forms.CheckedListBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lbDRADETO2 = New System.Windows.Forms.CheckedListBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbDRADETO1 = New System.Windows.Forms.CheckedListBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cmdDate6 = New System.Windows.Forms.Button()
        Me.txtBookingDate2 = New System.Windows.Forms.TextBox()
        Me.cmdDate5 = New System.Windows.Forms.Button()
        Me.txtBookingDate1 = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cmdDate4 = New System.Windows.Forms.Button()
        Me.txtConfirmationDate2 = New System.Windows.Forms.TextBox()
        Me.cmdDate3 = New System.Windows.Forms.Button()
        Me.txtConfirmationDate1 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cmdDate2 = New System.Windows.Forms.Button()
        Me.txtTravelDate2 = New System.Windows.Forms.TextBox()
        Me.cmdDate1 = New System.Windows.Forms.Button()
        Me.txtTravelDate1 = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.comDirection = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.comStation = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.comDriver = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.comDRADETOZone = New System.Windows.Forms.ComboBox()
        Me.comCarType = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.comCompany = New System.Windows.Forms.ComboBox()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.comProduct = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.comMethod = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.comTravelAgent = New System.Windows.Forms.ComboBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.comSort2 = New System.Windows.Forms.ComboBox()
        Me.comSort1 = New System.Windows.Forms.ComboBox()
        Me.thread = New System.ComponentModel.BackgroundWorker()
        Me.sd = New System.Windows.Forms.SaveFileDialog()
        Me.tc.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(431, 397)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 10
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(345, 397)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 23)
        Me.cmdOK.TabIndex = 9
        Me.cmdOK.Text = "Save"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'tc
        '
        Me.tc.Controls.Add(Me.TabPage1)
        Me.tc.Controls.Add(Me.TabPage3)
        Me.tc.Controls.Add(Me.TabPage4)
        Me.tc.Location = New System.Drawing.Point(12, 11)
        Me.tc.Name = "tc"
        Me.tc.SelectedIndex = 0
        Me.tc.Size = New System.Drawing.Size(499, 380)
        Me.tc.TabIndex = 8
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(491, 354)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Fields"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lbDRADETO4)
        Me.GroupBox2.Location = New System.Drawing.Point(249, 179)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(237, 169)
        Me.GroupBox2.TabIndex = 6
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Reservations"
        '
        'lbDRADETO4
        '
        Me.lbDRADETO4.CheckOnClick = True
        Me.lbDRADETO4.FormattingEnabled = True
        Me.lbDRADETO4.Items.AddRange(New Object() {"Trip ID", "Travel Agent", "Sale Method", "Conference", "Voucher Number", "Booking Date", "Phone Number", "Mobile Number", "Email Address", "Passenger Comments"})
        Me.lbDRADETO4.Location = New System.Drawing.Point(6, 23)
        Me.lbDRADETO4.Name = "lbDRADETO4"
        Me.lbDRADETO4.Size = New System.Drawing.Size(225, 132)
        Me.lbDRADETO4.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lbDRADETO3)
        Me.GroupBox4.Location = New System.Drawing.Point(249, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(237, 167)
        Me.GroupBox4.TabIndex = 5
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Confirmations"
        '
        'lbDRADETO3
        '
        Me.lbDRADETO3.CheckOnClick = True
        Me.lbDRADETO3.FormattingEnabled = True
        Me.lbDRADETO3.Items.AddRange(New Object() {"Train Number", "Broken Journey", "Luggage Oversize", "Luggage Large", "Luggage Medium", "Luggage Small", "Luggage Comments", "Surfboards", "Golf Clubs", "Fishing Rods", "Pushbikes", "Prams", "Wheelchairs", "Confirmation Date"})
        Me.lbDRADETO3.Location = New System.Drawing.Point(6, 23)
        Me.lbDRADETO3.Name = "lbDRADETO3"
        Me.lbDRADETO3.Size = New System.Drawing.Size(225, 132)
        Me.lbDRADETO3.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lbDRADETO2)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 179)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(237, 169)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Jalnonia Connect"
        '
        'lbDRADETO2
        '
        Me.lbDRADETO2.CheckOnClick = True
        Me.lbDRADETO2.FormattingEnabled = True
        Me.lbDRADETO2.Items.AddRange(New Object() {"Limousine Company", "Limousine Driver", "Car Type", "Jalnonia Connect Zone", "Train Station", "Pickup Time", "Collect Voucher", "Issue Tickets", "Driver Instructions", "Accommodation Name", "Accommodation Address 1", "Accommodation Address 2", "Accommodation Suburb"})
        Me.lbDRADETO2.Location = New System.Drawing.Point(6, 23)
        Me.lbDRADETO2.Name = "lbDRADETO2"
        Me.lbDRADETO2.Size = New System.Drawing.Size(228, 132)
        Me.lbDRADETO2.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbDRADETO1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(237, 167)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Main"
        '
        'lbDRADETO1
        '
        Me.lbDRADETO1.CheckOnClick = True
        Me.lbDRADETO1.FormattingEnabled = True
        Me.lbDRADETO1.Items.AddRange(New Object() {"Job Number", "Reservation Number", "Party Name", "Product Type", "Travel Date", "Adults", "Children", "Infants", "Travel Direction", "Prorata Operator Charge (no GST)", "GST on Prorata Operator Charge", "Prorata Operator Charge (inc GST)"})
        Me.lbDRADETO1.Location = New System.Drawing.Point(6, 23)
        Me.lbDRADETO1.Name = "lbDRADETO1"
        Me.lbDRADETO1.Size = New System.Drawing.Size(225, 132)
        Me.lbDRADETO1.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox8)
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(491, 354)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Criteria 1"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label13)
        Me.GroupBox8.Controls.Add(Me.Label5)
        Me.GroupBox8.Controls.Add(Me.Label3)
        Me.GroupBox8.Controls.Add(Me.Label4)
        Me.GroupBox8.Controls.Add(Me.cmdDate6)
        Me.GroupBox8.Controls.Add(Me.txtBookingDate2)
        Me.GroupBox8.Controls.Add(Me.cmdDate5)
        Me.GroupBox8.Controls.Add(Me.txtBookingDate1)
        Me.GroupBox8.Controls.Add(Me.Label1)
        Me.GroupBox8.Controls.Add(Me.Label2)
        Me.GroupBox8.Controls.Add(Me.cmdDate4)
        Me.GroupBox8.Controls.Add(Me.txtConfirmationDate2)
        Me.GroupBox8.Controls.Add(Me.cmdDate3)
        Me.GroupBox8.Controls.Add(Me.txtConfirmationDate1)
        Me.GroupBox8.Controls.Add(Me.Label16)
        Me.GroupBox8.Controls.Add(Me.Label18)
        Me.GroupBox8.Controls.Add(Me.Label20)
        Me.GroupBox8.Controls.Add(Me.cmdDate2)
        Me.GroupBox8.Controls.Add(Me.txtTravelDate2)
        Me.GroupBox8.Controls.Add(Me.cmdDate1)
        Me.GroupBox8.Controls.Add(Me.txtTravelDate1)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 203)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(479, 108)
        Me.GroupBox8.TabIndex = 3
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Date Criteria"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label13.Location = New System.Drawing.Point(281, 82)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 13)
        Me.Label13.TabIndex = 26
        Me.Label13.Text = "End:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label5.Location = New System.Drawing.Point(281, 52)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 13)
        Me.Label5.TabIndex = 25
        Me.Label5.Text = "End:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(45, 78)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 13)
        Me.Label3.TabIndex = 19
        Me.Label3.Text = "Booking Date:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label4.Location = New System.Drawing.Point(125, 78)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 13)
        Me.Label4.TabIndex = 24
        Me.Label4.Text = "Start:"
        '
        'cmdDate6
        '
        Me.cmdDate6.Image = CType(resources.GetObject("cmdDate6.Image"), System.Drawing.Image)
        Me.cmdDate6.Location = New System.Drawing.Point(388, 74)
        Me.cmdDate6.Name = "cmdDate6"
        Me.cmdDate6.Size = New System.Drawing.Size(25, 23)
        Me.cmdDate6.TabIndex = 23
        Me.cmdDate6.TabStop = False
        Me.cmdDate6.UseVisualStyleBackColor = True
        '
        'txtBookingDate2
        '
        Me.txtBookingDate2.Location = New System.Drawing.Point(316, 75)
        Me.txtBookingDate2.MaxLength = 10
        Me.txtBookingDate2.Name = "txtBookingDate2"
        Me.txtBookingDate2.Size = New System.Drawing.Size(66, 21)
        Me.txtBookingDate2.TabIndex = 22
        '
        'cmdDate5
        '
        Me.cmdDate5.Image = CType(resources.GetObject("cmdDate5.Image"), System.Drawing.Image)
        Me.cmdDate5.Location = New System.Drawing.Point(238, 73)
        Me.cmdDate5.Name = "cmdDate5"
        Me.cmdDate5.Size = New System.Drawing.Size(25, 23)
        Me.cmdDate5.TabIndex = 21
        Me.cmdDate5.TabStop = False
        Me.cmdDate5.UseVisualStyleBackColor = True
        '
        'txtBookingDate1
        '
        Me.txtBookingDate1.Location = New System.Drawing.Point(166, 74)
        Me.txtBookingDate1.MaxLength = 10
        Me.txtBookingDate1.Name = "txtBookingDate1"
        Me.txtBookingDate1.Size = New System.Drawing.Size(66, 21)
        Me.txtBookingDate1.TabIndex = 20
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(21, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(98, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Confirmation Date:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label2.Location = New System.Drawing.Point(125, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Start:"
        '
        'cmdDate4
        '
        Me.cmdDate4.Image = CType(resources.GetObject("cmdDate4.Image"), System.Drawing.Image)
        Me.cmdDate4.Location = New System.Drawing.Point(388, 47)
        Me.cmdDate4.Name = "cmdDate4"
        Me.cmdDate4.Size = New System.Drawing.Size(25, 23)
        Me.cmdDate4.TabIndex = 17
        Me.cmdDate4.TabStop = False
        Me.cmdDate4.UseVisualStyleBackColor = True
        '
        'txtConfirmationDate2
        '
        Me.txtConfirmationDate2.Location = New System.Drawing.Point(316, 48)
        Me.txtConfirmationDate2.MaxLength = 10
        Me.txtConfirmationDate2.Name = "txtConfirmationDate2"
        Me.txtConfirmationDate2.Size = New System.Drawing.Size(66, 21)
        Me.txtConfirmationDate2.TabIndex = 16
        '
        'cmdDate3
        '
        Me.cmdDate3.Image = CType(resources.GetObject("cmdDate3.Image"), System.Drawing.Image)
        Me.cmdDate3.Location = New System.Drawing.Point(238, 46)
        Me.cmdDate3.Name = "cmdDate3"
        Me.cmdDate3.Size = New System.Drawing.Size(25, 23)
        Me.cmdDate3.TabIndex = 15
        Me.cmdDate3.TabStop = False
        Me.cmdDate3.UseVisualStyleBackColor = True
        '
        'txtConfirmationDate1
        '
        Me.txtConfirmationDate1.Location = New System.Drawing.Point(166, 47)
        Me.txtConfirmationDate1.MaxLength = 10
        Me.txtConfirmationDate1.Name = "txtConfirmationDate1"
        Me.txtConfirmationDate1.Size = New System.Drawing.Size(66, 21)
        Me.txtConfirmationDate1.TabIndex = 14
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(52, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(67, 13)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Travel Date:"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label18.Location = New System.Drawing.Point(281, 24)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(29, 13)
        Me.Label18.TabIndex = 12
        Me.Label18.Text = "End:"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label20.Location = New System.Drawing.Point(125, 24)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(35, 13)
        Me.Label20.TabIndex = 10
        Me.Label20.Text = "Start:"
        '
        'cmdDate2
        '
        Me.cmdDate2.Image = CType(resources.GetObject("cmdDate2.Image"), System.Drawing.Image)
        Me.cmdDate2.Location = New System.Drawing.Point(388, 20)
        Me.cmdDate2.Name = "cmdDate2"
        Me.cmdDate2.Size = New System.Drawing.Size(25, 23)
        Me.cmdDate2.TabIndex = 5
        Me.cmdDate2.TabStop = False
        Me.cmdDate2.UseVisualStyleBackColor = True
        '
        'txtTravelDate2
        '
        Me.txtTravelDate2.Location = New System.Drawing.Point(316, 21)
        Me.txtTravelDate2.MaxLength = 10
        Me.txtTravelDate2.Name = "txtTravelDate2"
        Me.txtTravelDate2.Size = New System.Drawing.Size(66, 21)
        Me.txtTravelDate2.TabIndex = 4
        '
        'cmdDate1
        '
        Me.cmdDate1.Image = CType(resources.GetObject("cmdDate1.Image"), System.Drawing.Image)
        Me.cmdDate1.Location = New System.Drawing.Point(238, 19)
        Me.cmdDate1.Name = "cmdDate1"
        Me.cmdDate1.Size = New System.Drawing.Size(25, 23)
        Me.cmdDate1.TabIndex = 3
        Me.cmdDate1.TabStop = False
        Me.cmdDate1.UseVisualStyleBackColor = True
        '
        'txtTravelDate1
        '
        Me.txtTravelDate1.Location = New System.Drawing.Point(166, 20)
        Me.txtTravelDate1.MaxLength = 10
        Me.txtTravelDate1.Name = "txtTravelDate1"
        Me.txtTravelDate1.Size = New System.Drawing.Size(66, 21)
        Me.txtTravelDate1.TabIndex = 2
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Me.comDirection)
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.comStation)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.comDriver)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.comDRADETOZone)
        Me.GroupBox6.Controls.Add(Me.comCarType)
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Controls.Add(Me.comCompany)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(479, 191)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Jalnonia Connect Criteria"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(51, 131)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(86, 13)
        Me.Label6.TabIndex = 30
        Me.Label6.Text = "Travel Direction:"
        '
        'comDirection
        '
        Me.comDirection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comDirection.FormattingEnabled = True
        Me.comDirection.Items.AddRange(New Object() {"Select One", "Airport to Gold Coast", "Gold Coast to Airport"})
        Me.comDirection.Location = New System.Drawing.Point(143, 128)
        Me.comDirection.Name = "comDirection"
        Me.comDirection.Size = New System.Drawing.Size(225, 21)
        Me.comDirection.TabIndex = 23
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(65, 104)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(72, 13)
        Me.Label7.TabIndex = 29
        Me.Label7.Text = "Train Station:"
        '
        'comStation
        '
        Me.comStation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comStation.FormattingEnabled = True
        Me.comStation.Items.AddRange(New Object() {"Select One", "Helensvale", "Nerang", "Robina"})
        Me.comStation.Location = New System.Drawing.Point(143, 101)
        Me.comStation.Name = "comStation"
        Me.comStation.Size = New System.Drawing.Size(225, 21)
        Me.comStation.TabIndex = 22
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(67, 50)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(70, 13)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "Driver Name:"
        '
        'comDriver
        '
        Me.comDriver.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comDriver.FormattingEnabled = True
        Me.comDriver.Items.AddRange(New Object() {"Select One", "Email", "Fax", "Phone", "Web"})
        Me.comDriver.Location = New System.Drawing.Point(143, 47)
        Me.comDriver.Name = "comDriver"
        Me.comDriver.Size = New System.Drawing.Size(225, 21)
        Me.comDriver.TabIndex = 20
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(21, 158)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(116, 13)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "Jalnonia Connect Zone:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(82, 77)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(55, 13)
        Me.Label9.TabIndex = 26
        Me.Label9.Text = "Car Type:"
        '
        'comDRADETOZone
        '
        Me.comDRADETOZone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comDRADETOZone.FormattingEnabled = True
        Me.comDRADETOZone.Items.AddRange(New Object() {"Select One", "1", "2", "3"})
        Me.comDRADETOZone.Location = New System.Drawing.Point(143, 155)
        Me.comDRADETOZone.Name = "comDRADETOZone"
        Me.comDRADETOZone.Size = New System.Drawing.Size(157, 21)
        Me.comDRADETOZone.TabIndex = 24
        '
        'comCarType
        '
        Me.comCarType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comCarType.FormattingEnabled = True
        Me.comCarType.Items.AddRange(New Object() {"Select One", "Sedan", "Van", "Minivan"})
        Me.comCarType.Location = New System.Drawing.Point(143, 74)
        Me.comCarType.Name = "comCarType"
        Me.comCarType.Size = New System.Drawing.Size(225, 21)
        Me.comCarType.TabIndex = 21
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(32, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(105, 13)
        Me.Label10.TabIndex = 25
        Me.Label10.Text = "Limousine Company:"
        '
        'comCompany
        '
        Me.comCompany.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comCompany.FormattingEnabled = True
        Me.comCompany.Items.AddRange(New Object() {"Select One"})
        Me.comCompany.Location = New System.Drawing.Point(143, 20)
        Me.comCompany.Name = "comCompany"
        Me.comCompany.Size = New System.Drawing.Size(225, 21)
        Me.comCompany.TabIndex = 19
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox5)
        Me.TabPage4.Controls.Add(Me.GroupBox7)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(491, 354)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Criteria 2"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label19)
        Me.GroupBox5.Controls.Add(Me.comProduct)
        Me.GroupBox5.Controls.Add(Me.Label22)
        Me.GroupBox5.Controls.Add(Me.comMethod)
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.comTravelAgent)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(479, 112)
        Me.GroupBox5.TabIndex = 6
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Reservations Criteria"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(62, 50)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(75, 13)
        Me.Label19.TabIndex = 28
        Me.Label19.Text = "Product Type:"
        '
        'comProduct
        '
        Me.comProduct.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comProduct.FormattingEnabled = True
        Me.comProduct.Items.AddRange(New Object() {"Select One", "Single Jalnonia Connect - Airport", "Single Jalnonia Connect - Gold Coast", "Return Jalnonia Connect - Airport", "Return Jalnonia Connect - Gold Coast", "3 Day SmartPass", "5 Day SmartPass", "7 Day SmartPass", "10 Day SmartPass", "14 Day SmartPass", "3 Day FunPass", "5 Day FunPass", "7 Day FunPass", "10 Day FunPass", "14 Day FunPass"})
        Me.comProduct.Location = New System.Drawing.Point(143, 47)
        Me.comProduct.Name = "comProduct"
        Me.comProduct.Size = New System.Drawing.Size(225, 21)
        Me.comProduct.TabIndex = 20
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(67, 77)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(70, 13)
        Me.Label22.TabIndex = 26
        Me.Label22.Text = "Sale Method:"
        '
        'comMethod
        '
        Me.comMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comMethod.FormattingEnabled = True
        Me.comMethod.Items.AddRange(New Object() {"Select One", "Any Pre-Booked Method", "Phone", "Email", "Web", "Fax", "Walk-Up", "Unannounced Voucher"})
        Me.comMethod.Location = New System.Drawing.Point(143, 74)
        Me.comMethod.Name = "comMethod"
        Me.comMethod.Size = New System.Drawing.Size(225, 21)
        Me.comMethod.TabIndex = 21
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(64, 23)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(73, 13)
        Me.Label23.TabIndex = 25
        Me.Label23.Text = "Travel Agent:"
        '
        'comTravelAgent
        '
        Me.comTravelAgent.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comTravelAgent.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comTravelAgent.FormattingEnabled = True
        Me.comTravelAgent.Items.AddRange(New Object() {"Select One", "CBD", "Gold Coast", "Ipswich", "Southbank"})
        Me.comTravelAgent.Location = New System.Drawing.Point(143, 20)
        Me.comTravelAgent.Name = "comTravelAgent"
        Me.comTravelAgent.Size = New System.Drawing.Size(225, 21)
        Me.comTravelAgent.TabIndex = 19
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label12)
        Me.GroupBox7.Controls.Add(Me.Label11)
        Me.GroupBox7.Controls.Add(Me.comSort2)
        Me.GroupBox7.Controls.Add(Me.comSort1)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 124)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(479, 53)
        Me.GroupBox7.TabIndex = 5
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Sort"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(275, 23)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 13)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Then:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(59, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(46, 13)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Sort By:"
        '
        'comSort2
        '
        Me.comSort2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comSort2.FormattingEnabled = True
        Me.comSort2.Location = New System.Drawing.Point(316, 20)
        Me.comSort2.Name = "comSort2"
        Me.comSort2.Size = New System.Drawing.Size(152, 21)
        Me.comSort2.Sorted = True
        Me.comSort2.TabIndex = 2
        '
        'comSort1
        '
        Me.comSort1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comSort1.FormattingEnabled = True
        Me.comSort1.Location = New System.Drawing.Point(111, 20)
        Me.comSort1.Name = "comSort1"
        Me.comSort1.Size = New System.Drawing.Size(152, 21)
        Me.comSort1.Sorted = True
        Me.comSort1.TabIndex = 1
        '
        'thread
        '
        '
        'sd
        '
        Me.sd.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        '
        'frmDWTATCTrips
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(523, 431)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.tc)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDWTATCTrips"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Data Warehouse - Jalnonia Connect: Trips"
        Me.tc.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents tc As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lbDRADETO2 As System.Windows.Forms.CheckedListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbDRADETO1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cmdDate2 As System.Windows.Forms.Button
    Friend WithEvents txtTravelDate2 As System.Windows.Forms.TextBox
    Friend WithEvents cmdDate1 As System.Windows.Forms.Button
    Friend WithEvents txtTravelDate1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbDRADETO4 As System.Windows.Forms.CheckedListBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lbDRADETO3 As System.Windows.Forms.CheckedListBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents comSort2 As System.Windows.Forms.ComboBox
    Friend WithEvents comSort1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents comDirection As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents comStation As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents comDriver As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents comDRADETOZone As System.Windows.Forms.ComboBox
    Friend WithEvents comCarType As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents comCompany As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cmdDate6 As System.Windows.Forms.Button
    Friend WithEvents txtBookingDate2 As System.Windows.Forms.TextBox
    Friend WithEvents cmdDate5 As System.Windows.Forms.Button
    Friend WithEvents txtBookingDate1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdDate4 As System.Windows.Forms.Button
    Friend WithEvents txtConfirmationDate2 As System.Windows.Forms.TextBox
    Friend WithEvents cmdDate3 As System.Windows.Forms.Button
    Friend WithEvents txtConfirmationDate1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents comProduct As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents comMethod As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents comTravelAgent As System.Windows.Forms.ComboBox
    Friend WithEvents thread As System.ComponentModel.BackgroundWorker
    Friend WithEvents sd As System.Windows.Forms.SaveFileDialog
End Class
