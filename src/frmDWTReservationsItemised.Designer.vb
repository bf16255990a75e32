<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDWTReservationsItemised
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDWTReservationsItemised))
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.lbRes2 = New System.Windows.Forms.CheckedListBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbRes1 = New System.Windows.Forms.CheckedListBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.lbRes4 = New System.Windows.Forms.CheckedListBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.lbRes3 = New System.Windows.Forms.CheckedListBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.comSort2 = New System.Windows.Forms.ComboBox()
        Me.comSort1 = New System.Windows.Forms.ComboBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdDate4 = New System.Windows.Forms.Button()
        Me.txtBookingDate2 = New System.Windows.Forms.TextBox()
        Me.cmdDate3 = New System.Windows.Forms.Button()
        Me.txtBookingDate1 = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cmdDate2 = New System.Windows.Forms.Button()
        Me.txtTravelDate2 = New System.Windows.Forms.TextBox()
        Me.cmdDate1 = New System.Windows.Forms.Button()
        Me.txtTravelDate1 = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.comPromoCode = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.comAffiliate = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.comProduct = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.comCategory = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.comTravelAgent = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.comActive = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.comMethod = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.comCreator = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.comPaymentStatus = New System.Windows.Forms.ComboBox()
        Me.thread = New System.ComponentModel.BackgroundWorker()
        Me.sd = New System.Windows.Forms.SaveFileDialog()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(431, 481)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 10
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(345, 481)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 23)
        Me.cmdOK.TabIndex = 9
        Me.cmdOK.Text = "Save"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 11)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(499, 464)
        Me.TabControl1.TabIndex = 8
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(491, 438)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Fields 1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lbRes2)
        Me.GroupBox3.Location = New System.Drawing.Point(249, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(237, 420)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "First Trip"
        '
        'lbRes2
        '
        Me.lbRes2.CheckOnClick = True
        Me.lbRes2.FormattingEnabled = True
        Me.lbRes2.Items.AddRange(New Object() {"Trip ID", "Travel Date", "Terminal", "Flight Number", "Flight Time", "Train Station", "Car Type", "Direction of Travel", "Accommodation Name", "Accommodation Address 1", "Accommodation Address 2", "Accommodation Suburb", "Travel by Con-X-ion"})
        Me.lbRes2.Location = New System.Drawing.Point(5, 18)
        Me.lbRes2.Name = "lbRes2"
        Me.lbRes2.Size = New System.Drawing.Size(228, 388)
        Me.lbRes2.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbRes1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(237, 420)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Main"
        '
        'lbRes1
        '
        Me.lbRes1.CheckOnClick = True
        Me.lbRes1.FormattingEnabled = True
        Me.lbRes1.Items.AddRange(New Object() {"Reservation Number", "Creator", "Booking Date", "Cancellation Date", "Cancellation Comments", "Active", "Travel Agent / Affiliate", "Market Category", "Market Segment", "Sale Method", "Product Type", "Voucher Number", "Party Name", "Adults", "Concession", "Children", "Infants", "Conference", "Phone Number", "Mobile Number", "Email", "Passenger Comments", "Promo Code"})
        Me.lbRes1.Location = New System.Drawing.Point(6, 18)
        Me.lbRes1.Name = "lbRes1"
        Me.lbRes1.Size = New System.Drawing.Size(225, 388)
        Me.lbRes1.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(491, 438)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Fields 2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lbRes4)
        Me.GroupBox2.Location = New System.Drawing.Point(248, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(237, 420)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Charges"
        '
        'lbRes4
        '
        Me.lbRes4.CheckOnClick = True
        Me.lbRes4.FormattingEnabled = True
        Me.lbRes4.Items.AddRange(New Object() {"Total Charge (no GST)", "GST on Total Charge", "Total Charge (inc GST)", "Calculated Charge (no GST)", "GST on Calculated Charge", "Calculated Charge (inc GST)", "Travel Agent Commission (no GST)", "GST on Travel Agent Commission", "Travel Agent Commission (inc GST)", "Invoiced Amount (no GST)", "GST on Invoiced Amount", "Invoiced Amount (inc GST)", "Payment Status", "Payment Comments", "Upgrade Amount (no GST)", "GST on Upgrade Amount", "Upgrade Amount (inc GST)", "Trip 1 Con-X-ion Charge (no GST)", "GST on Trip 1 Con-X-ionCharge", "Trip 1 Con-X-ion Charge (inc GST)", "Trip 2 Con-X-ion Charge (no GST)", "GST on Trip 2 Con-X-ion Charge", "Trip 2 Con-X-ion Charge (inc GST)", "Jalnonia Direct Operator Charge (no GST)", "GST on Jalnonia Direct Operator Charge", "Jalnonia Direct Operator Charge (inc GST)", "SmartPass Operator Charge (no GST)", "GST on SmartPass Operator Charge", "SmartPass Operator Charge (inc GST)", "FunPass Operator Charge (no GST)", "GST on FunPass Operator Charge", "FunPass Operator Charge (inc GST)", "Trip 1 Limousine Charge (no GST)", "GST on Trip 1 Limousine Charge", "Trip 1 Limousine Charge (inc GST)", "Trip 2 Limousine Charge (no GST)", "GST on Trip 2 Limousine Charge", "Trip 2 Limousine Charge (inc GST)", "BrisbanePass Operator Charge (no GST)", "GST on BrisbanePass Operator Charge", "BrisbanePass Operator Charge (inc GST)", "ToowoombaPass Operator Charge (no GST)", "GST on ToowoombaPass Operator Charge", "ToowoombaPass Operator Charge (inc GST)"})
        Me.lbRes4.Location = New System.Drawing.Point(6, 20)
        Me.lbRes4.Name = "lbRes4"
        Me.lbRes4.Size = New System.Drawing.Size(225, 388)
        Me.lbRes4.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lbRes3)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(237, 420)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Return Trip"
        '
        'lbRes3
        '
        Me.lbRes3.CheckOnClick = True
        Me.lbRes3.FormattingEnabled = True
        Me.lbRes3.Items.AddRange(New Object() {"Trip ID", "Travel Date", "Terminal", "Flight Number", "Flight Time", "Train Station", "Car Type", "Direction of Travel", "Accommodation Name", "Accommodation Address 1", "Accommodation Address 2", "Accommodation Suburb", "Travel by Con-X-ion"})
        Me.lbRes3.Location = New System.Drawing.Point(6, 20)
        Me.lbRes3.Name = "lbRes3"
        Me.lbRes3.Size = New System.Drawing.Size(225, 388)
        Me.lbRes3.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.TabPage3.Controls.Add(Me.GroupBox8)
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(491, 438)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Criteria"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label12)
        Me.GroupBox7.Controls.Add(Me.Label11)
        Me.GroupBox7.Controls.Add(Me.comSort2)
        Me.GroupBox7.Controls.Add(Me.comSort1)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 373)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(479, 53)
        Me.GroupBox7.TabIndex = 4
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
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label1)
        Me.GroupBox8.Controls.Add(Me.Label2)
        Me.GroupBox8.Controls.Add(Me.Label3)
        Me.GroupBox8.Controls.Add(Me.cmdDate4)
        Me.GroupBox8.Controls.Add(Me.txtBookingDate2)
        Me.GroupBox8.Controls.Add(Me.cmdDate3)
        Me.GroupBox8.Controls.Add(Me.txtBookingDate1)
        Me.GroupBox8.Controls.Add(Me.Label16)
        Me.GroupBox8.Controls.Add(Me.Label18)
        Me.GroupBox8.Controls.Add(Me.Label20)
        Me.GroupBox8.Controls.Add(Me.cmdDate2)
        Me.GroupBox8.Controls.Add(Me.txtTravelDate2)
        Me.GroupBox8.Controls.Add(Me.cmdDate1)
        Me.GroupBox8.Controls.Add(Me.txtTravelDate1)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 287)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(479, 80)
        Me.GroupBox8.TabIndex = 3
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Date Criteria"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(31, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Booking Date:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label2.Location = New System.Drawing.Point(281, 51)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "End:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label3.Location = New System.Drawing.Point(125, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Start:"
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
        'txtBookingDate2
        '
        Me.txtBookingDate2.Location = New System.Drawing.Point(316, 48)
        Me.txtBookingDate2.MaxLength = 10
        Me.txtBookingDate2.Name = "txtBookingDate2"
        Me.txtBookingDate2.Size = New System.Drawing.Size(66, 21)
        Me.txtBookingDate2.TabIndex = 16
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
        'txtBookingDate1
        '
        Me.txtBookingDate1.Location = New System.Drawing.Point(166, 47)
        Me.txtBookingDate1.MaxLength = 10
        Me.txtBookingDate1.Name = "txtBookingDate1"
        Me.txtBookingDate1.Size = New System.Drawing.Size(66, 21)
        Me.txtBookingDate1.TabIndex = 14
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(42, 25)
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
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Controls.Add(Me.comPromoCode)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.comAffiliate)
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Me.comProduct)
        Me.GroupBox6.Controls.Add(Me.Label14)
        Me.GroupBox6.Controls.Add(Me.comCategory)
        Me.GroupBox6.Controls.Add(Me.Label5)
        Me.GroupBox6.Controls.Add(Me.comTravelAgent)
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Controls.Add(Me.comActive)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.comMethod)
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.comCreator)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Controls.Add(Me.comPaymentStatus)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(479, 275)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Reservations Criteria"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(40, 240)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(69, 13)
        Me.Label10.TabIndex = 26
        Me.Label10.Text = "Promo Code:"
        '
        'comPromoCode
        '
        Me.comPromoCode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comPromoCode.FormattingEnabled = True
        Me.comPromoCode.Location = New System.Drawing.Point(115, 237)
        Me.comPromoCode.Name = "comPromoCode"
        Me.comPromoCode.Size = New System.Drawing.Size(267, 21)
        Me.comPromoCode.TabIndex = 25
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(61, 52)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 13)
        Me.Label9.TabIndex = 24
        Me.Label9.Text = "Affiliate:"
        '
        'comAffiliate
        '
        Me.comAffiliate.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comAffiliate.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comAffiliate.FormattingEnabled = True
        Me.comAffiliate.Location = New System.Drawing.Point(115, 49)
        Me.comAffiliate.Name = "comAffiliate"
        Me.comAffiliate.Size = New System.Drawing.Size(267, 21)
        Me.comAffiliate.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(34, 79)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(75, 13)
        Me.Label6.TabIndex = 22
        Me.Label6.Text = "Product Type:"
        '
        'comProduct
        '
        Me.comProduct.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comProduct.FormattingEnabled = True
        Me.comProduct.Items.AddRange(New Object() {"Select One", "Single Jalnonia Connect - Airport", "Single Jalnonia Connect - Gold Coast", "Return Jalnonia Connect - Airport", "Return Jalnonia Connect - Gold Coast", "Any Jalnonia Connect Product", "BrisbanePass", "3 Day FunPass", "5 Day FunPass", "7 Day FunPass", "10 Day FunPass", "14 Day FunPass", "Any FunPass Product", "3 Day SmartPass", "5 Day SmartPass", "7 Day SmartPass", "10 Day SmartPass", "14 Day SmartPass", "Any SmartPass Product", "Single QR Suburban", "Return QR Suburban", "Any QR Suburban", "Single Terminal Transfer", "Return Terminal Transfer", "Any Terminal Transfer", "Single E-Ticket Airport to Station", "Single E-Ticket Station to Airport", "Return E-Ticket Airport to Station", "Return E-Ticket Station to Airport", "Any E-Ticket Product", "Old Service"})
        Me.comProduct.Location = New System.Drawing.Point(115, 76)
        Me.comProduct.Name = "comProduct"
        Me.comProduct.Size = New System.Drawing.Size(267, 21)
        Me.comProduct.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(17, 186)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(92, 13)
        Me.Label14.TabIndex = 20
        Me.Label14.Text = "Market Category:"
        '
        'comCategory
        '
        Me.comCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comCategory.FormattingEnabled = True
        Me.comCategory.Location = New System.Drawing.Point(115, 183)
        Me.comCategory.Name = "comCategory"
        Me.comCategory.Size = New System.Drawing.Size(267, 21)
        Me.comCategory.TabIndex = 5
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(36, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 13)
        Me.Label5.TabIndex = 18
        Me.Label5.Text = "Travel Agent:"
        '
        'comTravelAgent
        '
        Me.comTravelAgent.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comTravelAgent.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comTravelAgent.FormattingEnabled = True
        Me.comTravelAgent.Location = New System.Drawing.Point(115, 22)
        Me.comTravelAgent.Name = "comTravelAgent"
        Me.comTravelAgent.Size = New System.Drawing.Size(267, 21)
        Me.comTravelAgent.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(68, 213)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Active:"
        '
        'comActive
        '
        Me.comActive.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comActive.FormattingEnabled = True
        Me.comActive.Items.AddRange(New Object() {"Select One", "Yes", "No"})
        Me.comActive.Location = New System.Drawing.Point(115, 210)
        Me.comActive.Name = "comActive"
        Me.comActive.Size = New System.Drawing.Size(143, 21)
        Me.comActive.TabIndex = 6
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(39, 105)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(70, 13)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "Sale Method:"
        '
        'comMethod
        '
        Me.comMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comMethod.FormattingEnabled = True
        Me.comMethod.Items.AddRange(New Object() {"Select One", "Any Pre-Booked Method", "Email", "Fax", "Phone", "Unannounced Voucher", "Walk-Up", "Web"})
        Me.comMethod.Location = New System.Drawing.Point(115, 102)
        Me.comMethod.Name = "comMethod"
        Me.comMethod.Size = New System.Drawing.Size(143, 21)
        Me.comMethod.TabIndex = 2
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(59, 159)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 13)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Creator:"
        '
        'comCreator
        '
        Me.comCreator.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comCreator.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comCreator.FormattingEnabled = True
        Me.comCreator.Location = New System.Drawing.Point(115, 156)
        Me.comCreator.Name = "comCreator"
        Me.comCreator.Size = New System.Drawing.Size(267, 21)
        Me.comCreator.TabIndex = 4
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(22, 132)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 13)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Payment Status:"
        '
        'comPaymentStatus
        '
        Me.comPaymentStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comPaymentStatus.FormattingEnabled = True
        Me.comPaymentStatus.Items.AddRange(New Object() {"Select One", "Cancelled", "Paid", "Invoiced", "Not Applicable", "Reconciled", "Refunded", "Unpaid"})
        Me.comPaymentStatus.Location = New System.Drawing.Point(115, 129)
        Me.comPaymentStatus.Name = "comPaymentStatus"
        Me.comPaymentStatus.Size = New System.Drawing.Size(143, 21)
        Me.comPaymentStatus.TabIndex = 3
        '
        'thread
        '
        '
        'sd
        '
        Me.sd.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        '
        'frmDWTReservationsItemised
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(523, 516)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDWTReservationsItemised"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Data Warehouse - Reservations: Itemised"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lbRes2 As System.Windows.Forms.CheckedListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbRes1 As System.Windows.Forms.CheckedListBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbRes4 As System.Windows.Forms.CheckedListBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lbRes3 As System.Windows.Forms.CheckedListBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents comSort2 As System.Windows.Forms.ComboBox
    Friend WithEvents comSort1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cmdDate2 As System.Windows.Forms.Button
    Friend WithEvents txtTravelDate2 As System.Windows.Forms.TextBox
    Friend WithEvents cmdDate1 As System.Windows.Forms.Button
    Friend WithEvents txtTravelDate1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents comMethod As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents comCreator As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents comPaymentStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdDate4 As System.Windows.Forms.Button
    Friend WithEvents txtBookingDate2 As System.Windows.Forms.TextBox
    Friend WithEvents cmdDate3 As System.Windows.Forms.Button
    Friend WithEvents txtBookingDate1 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents comProduct As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents comCategory As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents comTravelAgent As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents comActive As System.Windows.Forms.ComboBox
    Friend WithEvents thread As System.ComponentModel.BackgroundWorker
    Friend WithEvents sd As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label9 As Windows.Forms.Label
    Friend WithEvents comAffiliate As Windows.Forms.ComboBox
    Friend WithEvents Label10 As Windows.Forms.Label
    Friend WithEvents comPromoCode As Windows.Forms.ComboBox
End Class
