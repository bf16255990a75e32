<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDWTQRMonthly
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
        Me.thread = New System.ComponentModel.BackgroundWorker
        Me.sd = New System.Windows.Forms.SaveFileDialog
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.udEndYear = New System.Windows.Forms.NumericUpDown
        Me.udStartYear = New System.Windows.Forms.NumericUpDown
        Me.comEndMonth = New System.Windows.Forms.ComboBox
        Me.comStartMonth = New System.Windows.Forms.ComboBox
        Me.linkLast24 = New System.Windows.Forms.LinkLabel
        Me.linkLast13 = New System.Windows.Forms.LinkLabel
        Me.linkLast12 = New System.Windows.Forms.LinkLabel
        Me.linkLastYear = New System.Windows.Forms.LinkLabel
        Me.linkThisYear = New System.Windows.Forms.LinkLabel
        Me.linkLastMonth = New System.Windows.Forms.LinkLabel
        Me.linkCurrentMonth = New System.Windows.Forms.LinkLabel
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbJalnoniaStaff = New System.Windows.Forms.RadioButton
        Me.rbWeekends = New System.Windows.Forms.RadioButton
        Me.rbDaysOfWeek = New System.Windows.Forms.RadioButton
        Me.rbDestinationStation = New System.Windows.Forms.RadioButton
        Me.rbOriginStation = New System.Windows.Forms.RadioButton
        Me.rbSalePoint = New System.Windows.Forms.RadioButton
        Me.rbTravelDirection = New System.Windows.Forms.RadioButton
        Me.rbTicketClass = New System.Windows.Forms.RadioButton
        Me.rbSuburbanLine = New System.Windows.Forms.RadioButton
        Me.rbPassengerType = New System.Windows.Forms.RadioButton
        Me.rbTicketType = New System.Windows.Forms.RadioButton
        Me.rbMachineType = New System.Windows.Forms.RadioButton
        Me.rbNone = New System.Windows.Forms.RadioButton
        Me.lbQR = New System.Windows.Forms.CheckedListBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.comStaff = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.comTicketPrice = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.comPassengerType = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.comSellingStation = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.comDestinationStation = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.comSalePoint = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.comMachineType = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.comTravelDirection = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.comOriginStation = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.comTicketClass = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.comTicketType = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.comSuburbanLine = New System.Windows.Forms.ComboBox
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.udEndYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udStartYear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'thread
        '
        '
        'sd
        '
        Me.sd.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(431, 471)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(345, 471)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 23)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "Save"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 9)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(499, 458)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox8)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(491, 432)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Fields"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.udEndYear)
        Me.GroupBox8.Controls.Add(Me.udStartYear)
        Me.GroupBox8.Controls.Add(Me.comEndMonth)
        Me.GroupBox8.Controls.Add(Me.comStartMonth)
        Me.GroupBox8.Controls.Add(Me.linkLast24)
        Me.GroupBox8.Controls.Add(Me.linkLast13)
        Me.GroupBox8.Controls.Add(Me.linkLast12)
        Me.GroupBox8.Controls.Add(Me.linkLastYear)
        Me.GroupBox8.Controls.Add(Me.linkThisYear)
        Me.GroupBox8.Controls.Add(Me.linkLastMonth)
        Me.GroupBox8.Controls.Add(Me.linkCurrentMonth)
        Me.GroupBox8.Controls.Add(Me.Label1)
        Me.GroupBox8.Controls.Add(Me.Label16)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 331)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(479, 94)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Date Range"
        '
        'udEndYear
        '
        Me.udEndYear.BackColor = System.Drawing.Color.White
        Me.udEndYear.Location = New System.Drawing.Point(204, 47)
        Me.udEndYear.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.udEndYear.Minimum = New Decimal(New Integer() {2001, 0, 0, 0})
        Me.udEndYear.Name = "udEndYear"
        Me.udEndYear.ReadOnly = True
        Me.udEndYear.Size = New System.Drawing.Size(54, 21)
        Me.udEndYear.TabIndex = 5
        Me.udEndYear.Value = New Decimal(New Integer() {2001, 0, 0, 0})
        '
        'udStartYear
        '
        Me.udStartYear.BackColor = System.Drawing.Color.White
        Me.udStartYear.Location = New System.Drawing.Point(204, 20)
        Me.udStartYear.Maximum = New Decimal(New Integer() {2100, 0, 0, 0})
        Me.udStartYear.Minimum = New Decimal(New Integer() {2001, 0, 0, 0})
        Me.udStartYear.Name = "udStartYear"
        Me.udStartYear.ReadOnly = True
        Me.udStartYear.Size = New System.Drawing.Size(54, 21)
        Me.udStartYear.TabIndex = 2
        Me.udStartYear.Value = New Decimal(New Integer() {2001, 0, 0, 0})
        '
        'comEndMonth
        '
        Me.comEndMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comEndMonth.FormattingEnabled = True
        Me.comEndMonth.Items.AddRange(New Object() {"January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"})
        Me.comEndMonth.Location = New System.Drawing.Point(92, 47)
        Me.comEndMonth.Name = "comEndMonth"
        Me.comEndMonth.Size = New System.Drawing.Size(102, 21)
        Me.comEndMonth.TabIndex = 4
        '
        'comStartMonth
        '
        Me.comStartMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comStartMonth.FormattingEnabled = True
        Me.comStartMonth.Items.AddRange(New Object() {"January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"})
        Me.comStartMonth.Location = New System.Drawing.Point(92, 20)
        Me.comStartMonth.Name = "comStartMonth"
        Me.comStartMonth.Size = New System.Drawing.Size(102, 21)
        Me.comStartMonth.TabIndex = 1
        '
        'linkLast24
        '
        Me.linkLast24.AutoSize = True
        Me.linkLast24.Location = New System.Drawing.Point(388, 53)
        Me.linkLast24.Name = "linkLast24"
        Me.linkLast24.Size = New System.Drawing.Size(80, 13)
        Me.linkLast24.TabIndex = 12
        Me.linkLast24.TabStop = True
        Me.linkLast24.Text = "Last 24 Months"
        '
        'linkLast13
        '
        Me.linkLast13.AutoSize = True
        Me.linkLast13.Location = New System.Drawing.Point(388, 35)
        Me.linkLast13.Name = "linkLast13"
        Me.linkLast13.Size = New System.Drawing.Size(80, 13)
        Me.linkLast13.TabIndex = 11
        Me.linkLast13.TabStop = True
        Me.linkLast13.Text = "Last 13 Months"
        '
        'linkLast12
        '
        Me.linkLast12.AutoSize = True
        Me.linkLast12.Location = New System.Drawing.Point(388, 17)
        Me.linkLast12.Name = "linkLast12"
        Me.linkLast12.Size = New System.Drawing.Size(80, 13)
        Me.linkLast12.TabIndex = 10
        Me.linkLast12.TabStop = True
        Me.linkLast12.Text = "Last 12 Months"
        '
        'linkLastYear
        '
        Me.linkLastYear.AutoSize = True
        Me.linkLastYear.Location = New System.Drawing.Point(296, 71)
        Me.linkLastYear.Name = "linkLastYear"
        Me.linkLastYear.Size = New System.Drawing.Size(52, 13)
        Me.linkLastYear.TabIndex = 9
        Me.linkLastYear.TabStop = True
        Me.linkLastYear.Text = "Last Year"
        '
        'linkThisYear
        '
        Me.linkThisYear.AutoSize = True
        Me.linkThisYear.Location = New System.Drawing.Point(296, 53)
        Me.linkThisYear.Name = "linkThisYear"
        Me.linkThisYear.Size = New System.Drawing.Size(82, 13)
        Me.linkThisYear.TabIndex = 8
        Me.linkThisYear.TabStop = True
        Me.linkThisYear.Text = "This Year so far"
        '
        'linkLastMonth
        '
        Me.linkLastMonth.AutoSize = True
        Me.linkLastMonth.Location = New System.Drawing.Point(296, 35)
        Me.linkLastMonth.Name = "linkLastMonth"
        Me.linkLastMonth.Size = New System.Drawing.Size(60, 13)
        Me.linkLastMonth.TabIndex = 7
        Me.linkLastMonth.TabStop = True
        Me.linkLastMonth.Text = "Last Month"
        '
        'linkCurrentMonth
        '
        Me.linkCurrentMonth.AutoSize = True
        Me.linkCurrentMonth.Location = New System.Drawing.Point(296, 17)
        Me.linkCurrentMonth.Name = "linkCurrentMonth"
        Me.linkCurrentMonth.Size = New System.Drawing.Size(77, 13)
        Me.linkCurrentMonth.TabIndex = 6
        Me.linkCurrentMonth.TabStop = True
        Me.linkCurrentMonth.Text = "Current Month"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 50)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "End Month:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(18, 22)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(68, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Start Month:"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbJalnoniaStaff)
        Me.GroupBox1.Controls.Add(Me.rbWeekends)
        Me.GroupBox1.Controls.Add(Me.rbDaysOfWeek)
        Me.GroupBox1.Controls.Add(Me.rbDestinationStation)
        Me.GroupBox1.Controls.Add(Me.rbOriginStation)
        Me.GroupBox1.Controls.Add(Me.rbSalePoint)
        Me.GroupBox1.Controls.Add(Me.rbTravelDirection)
        Me.GroupBox1.Controls.Add(Me.rbTicketClass)
        Me.GroupBox1.Controls.Add(Me.rbSuburbanLine)
        Me.GroupBox1.Controls.Add(Me.rbPassengerType)
        Me.GroupBox1.Controls.Add(Me.rbTicketType)
        Me.GroupBox1.Controls.Add(Me.rbMachineType)
        Me.GroupBox1.Controls.Add(Me.rbNone)
        Me.GroupBox1.Controls.Add(Me.lbQR)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(479, 319)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "QR Tickets"
        '
        'rbJalnoniaStaff
        '
        Me.rbJalnoniaStaff.AutoSize = True
        Me.rbJalnoniaStaff.Location = New System.Drawing.Point(269, 289)
        Me.rbJalnoniaStaff.Name = "rbJalnoniaStaff"
        Me.rbJalnoniaStaff.Size = New System.Drawing.Size(134, 17)
        Me.rbJalnoniaStaff.TabIndex = 17
        Me.rbJalnoniaStaff.Text = "Group by Jalnonia Staff"
        Me.rbJalnoniaStaff.UseVisualStyleBackColor = True
        '
        'rbWeekends
        '
        Me.rbWeekends.AutoSize = True
        Me.rbWeekends.Location = New System.Drawing.Point(270, 266)
        Me.rbWeekends.Name = "rbWeekends"
        Me.rbWeekends.Size = New System.Drawing.Size(176, 17)
        Me.rbWeekends.TabIndex = 16
        Me.rbWeekends.Text = "Group by Weekdays/Weekends"
        Me.rbWeekends.UseVisualStyleBackColor = True
        '
        'rbDaysOfWeek
        '
        Me.rbDaysOfWeek.AutoSize = True
        Me.rbDaysOfWeek.Location = New System.Drawing.Point(270, 243)
        Me.rbDaysOfWeek.Name = "rbDaysOfWeek"
        Me.rbDaysOfWeek.Size = New System.Drawing.Size(158, 17)
        Me.rbDaysOfWeek.TabIndex = 15
        Me.rbDaysOfWeek.Text = "Group by Days of the Week"
        Me.rbDaysOfWeek.UseVisualStyleBackColor = True
        '
        'rbDestinationStation
        '
        Me.rbDestinationStation.AutoSize = True
        Me.rbDestinationStation.Location = New System.Drawing.Point(270, 220)
        Me.rbDestinationStation.Name = "rbDestinationStation"
        Me.rbDestinationStation.Size = New System.Drawing.Size(163, 17)
        Me.rbDestinationStation.TabIndex = 14
        Me.rbDestinationStation.Text = "Group by Destination Station"
        Me.rbDestinationStation.UseVisualStyleBackColor = True
        '
        'rbOriginStation
        '
        Me.rbOriginStation.AutoSize = True
        Me.rbOriginStation.Location = New System.Drawing.Point(270, 197)
        Me.rbOriginStation.Name = "rbOriginStation"
        Me.rbOriginStation.Size = New System.Drawing.Size(137, 17)
        Me.rbOriginStation.TabIndex = 13
        Me.rbOriginStation.Text = "Group by Origin Station"
        Me.rbOriginStation.UseVisualStyleBackColor = True
        '
        'rbSalePoint
        '
        Me.rbSalePoint.AutoSize = True
        Me.rbSalePoint.Location = New System.Drawing.Point(270, 174)
        Me.rbSalePoint.Name = "rbSalePoint"
        Me.rbSalePoint.Size = New System.Drawing.Size(157, 17)
        Me.rbSalePoint.TabIndex = 11
        Me.rbSalePoint.Text = "Group by Jalnonia Sale Point"
        Me.rbSalePoint.UseVisualStyleBackColor = True
        '
        'rbTravelDirection
        '
        Me.rbTravelDirection.AutoSize = True
        Me.rbTravelDirection.Location = New System.Drawing.Point(270, 105)
        Me.rbTravelDirection.Name = "rbTravelDirection"
        Me.rbTravelDirection.Size = New System.Drawing.Size(147, 17)
        Me.rbTravelDirection.TabIndex = 7
        Me.rbTravelDirection.Text = "Group by Travel Direction"
        Me.rbTravelDirection.UseVisualStyleBackColor = True
        '
        'rbTicketClass
        '
        Me.rbTicketClass.AutoSize = True
        Me.rbTicketClass.Location = New System.Drawing.Point(270, 59)
        Me.rbTicketClass.Name = "rbTicketClass"
        Me.rbTicketClass.Size = New System.Drawing.Size(128, 17)
        Me.rbTicketClass.TabIndex = 5
        Me.rbTicketClass.Text = "Group by Ticket Class"
        Me.rbTicketClass.UseVisualStyleBackColor = True
        '
        'rbSuburbanLine
        '
        Me.rbSuburbanLine.AutoSize = True
        Me.rbSuburbanLine.Location = New System.Drawing.Point(270, 36)
        Me.rbSuburbanLine.Name = "rbSuburbanLine"
        Me.rbSuburbanLine.Size = New System.Drawing.Size(158, 17)
        Me.rbSuburbanLine.TabIndex = 4
        Me.rbSuburbanLine.Text = "Group by QR Suburban Line"
        Me.rbSuburbanLine.UseVisualStyleBackColor = True
        '
        'rbPassengerType
        '
        Me.rbPassengerType.AutoSize = True
        Me.rbPassengerType.Location = New System.Drawing.Point(270, 151)
        Me.rbPassengerType.Name = "rbPassengerType"
        Me.rbPassengerType.Size = New System.Drawing.Size(149, 17)
        Me.rbPassengerType.TabIndex = 10
        Me.rbPassengerType.Text = "Group by Passenger Type"
        Me.rbPassengerType.UseVisualStyleBackColor = True
        '
        'rbTicketType
        '
        Me.rbTicketType.AutoSize = True
        Me.rbTicketType.Location = New System.Drawing.Point(270, 82)
        Me.rbTicketType.Name = "rbTicketType"
        Me.rbTicketType.Size = New System.Drawing.Size(127, 17)
        Me.rbTicketType.TabIndex = 6
        Me.rbTicketType.Text = "Group by Ticket Type"
        Me.rbTicketType.UseVisualStyleBackColor = True
        '
        'rbMachineType
        '
        Me.rbMachineType.AutoSize = True
        Me.rbMachineType.Location = New System.Drawing.Point(270, 128)
        Me.rbMachineType.Name = "rbMachineType"
        Me.rbMachineType.Size = New System.Drawing.Size(138, 17)
        Me.rbMachineType.TabIndex = 9
        Me.rbMachineType.Text = "Group by Machine Type"
        Me.rbMachineType.UseVisualStyleBackColor = True
        '
        'rbNone
        '
        Me.rbNone.AutoSize = True
        Me.rbNone.Checked = True
        Me.rbNone.Location = New System.Drawing.Point(270, 13)
        Me.rbNone.Name = "rbNone"
        Me.rbNone.Size = New System.Drawing.Size(84, 17)
        Me.rbNone.TabIndex = 1
        Me.rbNone.TabStop = True
        Me.rbNone.Text = "No Grouping"
        Me.rbNone.UseVisualStyleBackColor = True
        '
        'lbQR
        '
        Me.lbQR.CheckOnClick = True
        Me.lbQR.FormattingEnabled = True
        Me.lbQR.Items.AddRange(New Object() {"Number of Tickets", "Number of Passengers", "Number of Trips", "Paid Fare (no GST)", "Calculated Fare (no GST)", "QR Fare Component (no GST)", "Jalnonia Fare Component (no GST)", "Paid Fare (inc GST)", "Calculated Fare (inc GST)", "QR Fare Component (inc GST)", "Jalnonia Fare Component (inc GST)", "GST on Paid Fare", "GST on Calculated Fare", "GST on QR Fare Component", "GST on Jalnonia Fare Component"})
        Me.lbQR.Location = New System.Drawing.Point(16, 30)
        Me.lbQR.Name = "lbQR"
        Me.lbQR.Size = New System.Drawing.Size(225, 260)
        Me.lbQR.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(491, 432)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Criteria"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.comStaff)
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.comTicketPrice)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.comPassengerType)
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.comSellingStation)
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Me.comDestinationStation)
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Controls.Add(Me.comSalePoint)
        Me.GroupBox6.Controls.Add(Me.Label5)
        Me.GroupBox6.Controls.Add(Me.comMachineType)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.comTravelDirection)
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Controls.Add(Me.comOriginStation)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.comTicketClass)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Controls.Add(Me.comTicketType)
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Controls.Add(Me.comSuburbanLine)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(479, 353)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "QR Ticket Criteria"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(66, 320)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(73, 13)
        Me.Label12.TabIndex = 24
        Me.Label12.Text = "Jalnonia Staff:"
        '
        'comStaff
        '
        Me.comStaff.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comStaff.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comStaff.FormattingEnabled = True
        Me.comStaff.Location = New System.Drawing.Point(145, 317)
        Me.comStaff.Name = "comStaff"
        Me.comStaff.Size = New System.Drawing.Size(225, 21)
        Me.comStaff.TabIndex = 25
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(74, 293)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 13)
        Me.Label11.TabIndex = 23
        Me.Label11.Text = "Ticket Price:"
        '
        'comTicketPrice
        '
        Me.comTicketPrice.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comTicketPrice.FormattingEnabled = True
        Me.comTicketPrice.Items.AddRange(New Object() {"Select One", "$0 Tickets", "Not $0 Tickets", "Paid Fare = Calculated Fare", "Paid Fare < Calculated Fare", "Paid Fare > Calculated Fare", "Paid Fare <> Calculated Fare"})
        Me.comTicketPrice.Location = New System.Drawing.Point(145, 290)
        Me.comTicketPrice.Name = "comTicketPrice"
        Me.comTicketPrice.Size = New System.Drawing.Size(225, 21)
        Me.comTicketPrice.TabIndex = 22
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(51, 212)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 13)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Passenger Type:"
        '
        'comPassengerType
        '
        Me.comPassengerType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comPassengerType.FormattingEnabled = True
        Me.comPassengerType.Items.AddRange(New Object() {"Select One", "Adult", "Child", "Concession"})
        Me.comPassengerType.Location = New System.Drawing.Point(145, 209)
        Me.comPassengerType.Name = "comPassengerType"
        Me.comPassengerType.Size = New System.Drawing.Size(225, 21)
        Me.comPassengerType.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(61, 131)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(78, 13)
        Me.Label7.TabIndex = 8
        Me.Label7.Text = "Selling Station:"
        '
        'comSellingStation
        '
        Me.comSellingStation.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comSellingStation.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comSellingStation.FormattingEnabled = True
        Me.comSellingStation.Location = New System.Drawing.Point(145, 128)
        Me.comSellingStation.Name = "comSellingStation"
        Me.comSellingStation.Size = New System.Drawing.Size(225, 21)
        Me.comSellingStation.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(37, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Destination Station:"
        '
        'comDestinationStation
        '
        Me.comDestinationStation.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comDestinationStation.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comDestinationStation.FormattingEnabled = True
        Me.comDestinationStation.Location = New System.Drawing.Point(145, 101)
        Me.comDestinationStation.Name = "comDestinationStation"
        Me.comDestinationStation.Size = New System.Drawing.Size(225, 21)
        Me.comDestinationStation.TabIndex = 7
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(43, 158)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 13)
        Me.Label4.TabIndex = 10
        Me.Label4.Text = "Jalnonia Sale Point:"
        '
        'comSalePoint
        '
        Me.comSalePoint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comSalePoint.FormattingEnabled = True
        Me.comSalePoint.Items.AddRange(New Object() {"Select One", "Any Jalnonia Sale Point", "Domestic Ticket Office", "Domestic TVMs", "International Desk", "International Ticket Office", "International TVMs", "QANTAS Counter", "Queensland Rail", "Southern Queensland", "Ticket Books", "Workers 20", "Virgin Blue Counter", "JetStar Counter"})
        Me.comSalePoint.Location = New System.Drawing.Point(145, 155)
        Me.comSalePoint.Name = "comSalePoint"
        Me.comSalePoint.Size = New System.Drawing.Size(225, 21)
        Me.comSalePoint.TabIndex = 11
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(62, 266)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 13)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Machine Type:"
        '
        'comMachineType
        '
        Me.comMachineType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comMachineType.FormattingEnabled = True
        Me.comMachineType.Items.AddRange(New Object() {"Select One", "AVVM", "OC", "TOT"})
        Me.comMachineType.Location = New System.Drawing.Point(145, 263)
        Me.comMachineType.Name = "comMachineType"
        Me.comMachineType.Size = New System.Drawing.Size(225, 21)
        Me.comMachineType.TabIndex = 19
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(53, 239)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Travel Direction:"
        '
        'comTravelDirection
        '
        Me.comTravelDirection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comTravelDirection.FormattingEnabled = True
        Me.comTravelDirection.Items.AddRange(New Object() {"Select One", "Airport to Station", "Station to Airport"})
        Me.comTravelDirection.Location = New System.Drawing.Point(145, 236)
        Me.comTravelDirection.Name = "comTravelDirection"
        Me.comTravelDirection.Size = New System.Drawing.Size(225, 21)
        Me.comTravelDirection.TabIndex = 17
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(63, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Origin Station:"
        '
        'comOriginStation
        '
        Me.comOriginStation.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comOriginStation.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comOriginStation.FormattingEnabled = True
        Me.comOriginStation.Location = New System.Drawing.Point(145, 74)
        Me.comOriginStation.Name = "comOriginStation"
        Me.comOriginStation.Size = New System.Drawing.Size(225, 21)
        Me.comOriginStation.TabIndex = 5
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(72, 50)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(67, 13)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Ticket Class:"
        '
        'comTicketClass
        '
        Me.comTicketClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comTicketClass.FormattingEnabled = True
        Me.comTicketClass.Location = New System.Drawing.Point(145, 47)
        Me.comTicketClass.Name = "comTicketClass"
        Me.comTicketClass.Size = New System.Drawing.Size(225, 21)
        Me.comTicketClass.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(73, 185)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 13)
        Me.Label8.TabIndex = 12
        Me.Label8.Text = "Ticket Type:"
        '
        'comTicketType
        '
        Me.comTicketType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comTicketType.FormattingEnabled = True
        Me.comTicketType.Items.AddRange(New Object() {"Select One", "Single", "Return", "Weekly", "Season-1M"})
        Me.comTicketType.Location = New System.Drawing.Point(145, 182)
        Me.comTicketType.Name = "comTicketType"
        Me.comTicketType.Size = New System.Drawing.Size(225, 21)
        Me.comTicketType.TabIndex = 13
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(42, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(97, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "QR Suburban Line:"
        '
        'comSuburbanLine
        '
        Me.comSuburbanLine.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comSuburbanLine.FormattingEnabled = True
        Me.comSuburbanLine.Location = New System.Drawing.Point(145, 20)
        Me.comSuburbanLine.Name = "comSuburbanLine"
        Me.comSuburbanLine.Size = New System.Drawing.Size(225, 21)
        Me.comSuburbanLine.TabIndex = 1
        '
        'frmDWTQRMonthly
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(523, 504)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDWTQRMonthly"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Data Warehouse - QR Tickets: Monthly Totals"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.udEndYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udStartYear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents thread As System.ComponentModel.BackgroundWorker
    Friend WithEvents sd As System.Windows.Forms.SaveFileDialog
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents udEndYear As System.Windows.Forms.NumericUpDown
    Friend WithEvents udStartYear As System.Windows.Forms.NumericUpDown
    Friend WithEvents comEndMonth As System.Windows.Forms.ComboBox
    Friend WithEvents comStartMonth As System.Windows.Forms.ComboBox
    Friend WithEvents linkLast24 As System.Windows.Forms.LinkLabel
    Friend WithEvents linkLast13 As System.Windows.Forms.LinkLabel
    Friend WithEvents linkLast12 As System.Windows.Forms.LinkLabel
    Friend WithEvents linkLastYear As System.Windows.Forms.LinkLabel
    Friend WithEvents linkThisYear As System.Windows.Forms.LinkLabel
    Friend WithEvents linkLastMonth As System.Windows.Forms.LinkLabel
    Friend WithEvents linkCurrentMonth As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbPassengerType As System.Windows.Forms.RadioButton
    Friend WithEvents rbTicketType As System.Windows.Forms.RadioButton
    Friend WithEvents rbMachineType As System.Windows.Forms.RadioButton
    Friend WithEvents rbNone As System.Windows.Forms.RadioButton
    Friend WithEvents lbQR As System.Windows.Forms.CheckedListBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents comTravelDirection As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents comOriginStation As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents comTicketClass As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents comTicketType As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents comSuburbanLine As System.Windows.Forms.ComboBox
    Friend WithEvents rbSuburbanLine As System.Windows.Forms.RadioButton
    Friend WithEvents rbTicketClass As System.Windows.Forms.RadioButton
    Friend WithEvents rbTravelDirection As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents comMachineType As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents comSalePoint As System.Windows.Forms.ComboBox
    Friend WithEvents rbSalePoint As System.Windows.Forms.RadioButton
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents comSellingStation As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents comDestinationStation As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents comPassengerType As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents comTicketPrice As System.Windows.Forms.ComboBox
    Friend WithEvents rbDestinationStation As System.Windows.Forms.RadioButton
    Friend WithEvents rbOriginStation As System.Windows.Forms.RadioButton
    Friend WithEvents rbWeekends As System.Windows.Forms.RadioButton
    Friend WithEvents rbDaysOfWeek As System.Windows.Forms.RadioButton
    Friend WithEvents rbJalnoniaStaff As System.Windows.Forms.RadioButton
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents comStaff As System.Windows.Forms.ComboBox
End Class
