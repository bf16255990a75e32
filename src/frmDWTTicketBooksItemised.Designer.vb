<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDWTTicketBooksItemised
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDWTTicketBooksItemised))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.lbOther = New System.Windows.Forms.CheckedListBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lbTicketBooks = New System.Windows.Forms.CheckedListBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lbClasses = New System.Windows.Forms.CheckedListBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.lbContacts = New System.Windows.Forms.CheckedListBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.comSort2 = New System.Windows.Forms.ComboBox
        Me.comSort1 = New System.Windows.Forms.ComboBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.cmdDate2 = New System.Windows.Forms.Button
        Me.txtSaleDate2 = New System.Windows.Forms.TextBox
        Me.cmdDate1 = New System.Windows.Forms.Button
        Me.txtSaleDate1 = New System.Windows.Forms.TextBox
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.comMethod = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtTicketNumber = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.comSellerName = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.comPaymentStatus = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.comTBActive = New System.Windows.Forms.ComboBox
        Me.comBookType = New System.Windows.Forms.ComboBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.comContactName = New System.Windows.Forms.ComboBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.comCategory = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.comClass = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.comActive = New System.Windows.Forms.ComboBox
        Me.comCountry = New System.Windows.Forms.ComboBox
        Me.comState = New System.Windows.Forms.ComboBox
        Me.comSuburb = New System.Windows.Forms.ComboBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.thread = New System.ComponentModel.BackgroundWorker
        Me.sd = New System.Windows.Forms.SaveFileDialog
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
        Me.TabPage4.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(499, 380)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(491, 354)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Ticket Book Fields"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.lbOther)
        Me.GroupBox3.Location = New System.Drawing.Point(249, 6)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(237, 81)
        Me.GroupBox3.TabIndex = 4
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Other"
        '
        'lbOther
        '
        Me.lbOther.CheckOnClick = True
        Me.lbOther.FormattingEnabled = True
        Me.lbOther.Items.AddRange(New Object() {"OC Entry Name", "OC Entry Date"})
        Me.lbOther.Location = New System.Drawing.Point(3, 17)
        Me.lbOther.Name = "lbOther"
        Me.lbOther.Size = New System.Drawing.Size(228, 52)
        Me.lbOther.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbTicketBooks)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(237, 333)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ticket Books"
        '
        'lbTicketBooks
        '
        Me.lbTicketBooks.CheckOnClick = True
        Me.lbTicketBooks.FormattingEnabled = True
        Me.lbTicketBooks.Items.AddRange(New Object() {"Sale ID", "Sale Date", "Ticket Book Type", "Sale Method", "Number of Tickets", "Start Ticket Number", "End Ticket Number", "Invoiced Amount (no GST)", "GST on Invoiced Amount", "Invoiced Amount (including GST)", "Calculated Amount (no GST)", "GST on Calculated Amount", "Calculated Amount (including GST)", "Payment Status", "Comments", "Payment Comments", "Seller Name", "Active"})
        Me.lbTicketBooks.Location = New System.Drawing.Point(6, 20)
        Me.lbTicketBooks.Name = "lbTicketBooks"
        Me.lbTicketBooks.Size = New System.Drawing.Size(225, 308)
        Me.lbTicketBooks.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(491, 354)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Contact Fields"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lbClasses)
        Me.GroupBox2.Location = New System.Drawing.Point(248, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(237, 192)
        Me.GroupBox2.TabIndex = 3
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Classes"
        '
        'lbClasses
        '
        Me.lbClasses.CheckOnClick = True
        Me.lbClasses.FormattingEnabled = True
        Me.lbClasses.Items.AddRange(New Object() {"Accommodation - Gold Coast (Zone 1)", "Accommodation - Gold Coast (Zone 2)", "Limousine - Company", "Limousine - Driver", "Travel Agent", "Ticket Books - CBD", "Ticket Books - Gold Coast", "Ticket Books - Zone 1"})
        Me.lbClasses.Location = New System.Drawing.Point(6, 20)
        Me.lbClasses.Name = "lbClasses"
        Me.lbClasses.Size = New System.Drawing.Size(225, 132)
        Me.lbClasses.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.lbContacts)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(237, 333)
        Me.GroupBox4.TabIndex = 2
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Contacts"
        '
        'lbContacts
        '
        Me.lbContacts.CheckOnClick = True
        Me.lbContacts.FormattingEnabled = True
        Me.lbContacts.Items.AddRange(New Object() {"Contact ID", "Contact Name", "Location - Address 1", "Location - Address 2", "Location - Suburb", "Location - State", "Location - Country", "Location - Postcode", "Phone Number", "Mobile Number", "Fax Number", "Individual Contact", "Organisation", "Department", "ABN", "Postal - Address 1", "Postal - Address 2", "Postal - Suburb", "Postal - State", "Postal - Country", "Postal - Postcode", "Web Site", "Email Address", "Creation Date", "Inactive Date", "Active", "Market Category", "Market Segment"})
        Me.lbContacts.Location = New System.Drawing.Point(6, 20)
        Me.lbContacts.Name = "lbContacts"
        Me.lbContacts.Size = New System.Drawing.Size(225, 308)
        Me.lbContacts.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.TabPage3.Controls.Add(Me.GroupBox8)
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(491, 354)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Ticket Book Criteria"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label12)
        Me.GroupBox7.Controls.Add(Me.Label11)
        Me.GroupBox7.Controls.Add(Me.comSort2)
        Me.GroupBox7.Controls.Add(Me.comSort1)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 265)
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
        Me.GroupBox8.Controls.Add(Me.Label16)
        Me.GroupBox8.Controls.Add(Me.Label18)
        Me.GroupBox8.Controls.Add(Me.Label20)
        Me.GroupBox8.Controls.Add(Me.cmdDate2)
        Me.GroupBox8.Controls.Add(Me.txtSaleDate2)
        Me.GroupBox8.Controls.Add(Me.cmdDate1)
        Me.GroupBox8.Controls.Add(Me.txtSaleDate1)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 203)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(479, 56)
        Me.GroupBox8.TabIndex = 3
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Date Criteria"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(52, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(57, 13)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Sale Date:"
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
        'txtSaleDate2
        '
        Me.txtSaleDate2.Location = New System.Drawing.Point(316, 21)
        Me.txtSaleDate2.MaxLength = 10
        Me.txtSaleDate2.Name = "txtSaleDate2"
        Me.txtSaleDate2.Size = New System.Drawing.Size(66, 21)
        Me.txtSaleDate2.TabIndex = 4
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
        'txtSaleDate1
        '
        Me.txtSaleDate1.Location = New System.Drawing.Point(166, 20)
        Me.txtSaleDate1.MaxLength = 10
        Me.txtSaleDate1.Name = "txtSaleDate1"
        Me.txtSaleDate1.Size = New System.Drawing.Size(66, 21)
        Me.txtSaleDate1.TabIndex = 2
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.comMethod)
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Me.txtTicketNumber)
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.comSellerName)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Controls.Add(Me.comPaymentStatus)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Controls.Add(Me.comTBActive)
        Me.GroupBox6.Controls.Add(Me.comBookType)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(479, 191)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Ticket Book Criteria"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(39, 52)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(70, 13)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "Sale Method:"
        '
        'comMethod
        '
        Me.comMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comMethod.FormattingEnabled = True
        Me.comMethod.Items.AddRange(New Object() {"Select One", "Email", "Fax", "Phone", "Web"})
        Me.comMethod.Location = New System.Drawing.Point(115, 49)
        Me.comMethod.Name = "comMethod"
        Me.comMethod.Size = New System.Drawing.Size(143, 21)
        Me.comMethod.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(30, 160)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 13)
        Me.Label6.TabIndex = 13
        Me.Label6.Text = "Ticket Number:"
        '
        'txtTicketNumber
        '
        Me.txtTicketNumber.Location = New System.Drawing.Point(115, 157)
        Me.txtTicketNumber.Name = "txtTicketNumber"
        Me.txtTicketNumber.Size = New System.Drawing.Size(143, 21)
        Me.txtTicketNumber.TabIndex = 5
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(42, 106)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(67, 13)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Seller Name:"
        '
        'comSellerName
        '
        Me.comSellerName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comSellerName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comSellerName.FormattingEnabled = True
        Me.comSellerName.Location = New System.Drawing.Point(115, 103)
        Me.comSellerName.Name = "comSellerName"
        Me.comSellerName.Size = New System.Drawing.Size(267, 21)
        Me.comSellerName.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(22, 79)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(87, 13)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Payment Status:"
        '
        'comPaymentStatus
        '
        Me.comPaymentStatus.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comPaymentStatus.FormattingEnabled = True
        Me.comPaymentStatus.Items.AddRange(New Object() {"Select One", "Paid", "Invoiced", "Not Applicable"})
        Me.comPaymentStatus.Location = New System.Drawing.Point(115, 76)
        Me.comPaymentStatus.Name = "comPaymentStatus"
        Me.comPaymentStatus.Size = New System.Drawing.Size(143, 21)
        Me.comPaymentStatus.TabIndex = 2
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(68, 133)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 13)
        Me.Label9.TabIndex = 7
        Me.Label9.Text = "Active:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(44, 25)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(66, 13)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "Ticket Type:"
        '
        'comTBActive
        '
        Me.comTBActive.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comTBActive.FormattingEnabled = True
        Me.comTBActive.Items.AddRange(New Object() {"Select One", "Yes", "No"})
        Me.comTBActive.Location = New System.Drawing.Point(115, 130)
        Me.comTBActive.Name = "comTBActive"
        Me.comTBActive.Size = New System.Drawing.Size(143, 21)
        Me.comTBActive.TabIndex = 4
        '
        'comBookType
        '
        Me.comBookType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comBookType.FormattingEnabled = True
        Me.comBookType.Items.AddRange(New Object() {"Select One", "CBD", "Gold Coast", "Zone 1"})
        Me.comBookType.Location = New System.Drawing.Point(115, 22)
        Me.comBookType.Name = "comBookType"
        Me.comBookType.Size = New System.Drawing.Size(143, 21)
        Me.comBookType.TabIndex = 0
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox5)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(491, 354)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Contact Criteria"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.comContactName)
        Me.GroupBox5.Controls.Add(Me.Label14)
        Me.GroupBox5.Controls.Add(Me.comCategory)
        Me.GroupBox5.Controls.Add(Me.Label13)
        Me.GroupBox5.Controls.Add(Me.comClass)
        Me.GroupBox5.Controls.Add(Me.Label4)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.comActive)
        Me.GroupBox5.Controls.Add(Me.comCountry)
        Me.GroupBox5.Controls.Add(Me.comState)
        Me.GroupBox5.Controls.Add(Me.comSuburb)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(479, 224)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Contact Criteria"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(30, 25)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(79, 13)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Contact Name:"
        '
        'comContactName
        '
        Me.comContactName.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comContactName.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comContactName.FormattingEnabled = True
        Me.comContactName.Location = New System.Drawing.Point(115, 22)
        Me.comContactName.Name = "comContactName"
        Me.comContactName.Size = New System.Drawing.Size(267, 21)
        Me.comContactName.TabIndex = 0
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(17, 160)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(92, 13)
        Me.Label14.TabIndex = 11
        Me.Label14.Text = "Market Category:"
        '
        'comCategory
        '
        Me.comCategory.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comCategory.FormattingEnabled = True
        Me.comCategory.Items.AddRange(New Object() {"Select One", "Accommodation - Gold Coast (Zone 1)", "Accommodation - Gold Coast (Zone 2)", "Accommodation - Gold Coast (Any)", "Travel Agent", "Limousine Company", "Limousine Driver", "Ticket Books - CBD", "Ticket Books - Gold Coast", "Ticket Books - Zone 1", "Ticket Books - (Any)"})
        Me.comCategory.Location = New System.Drawing.Point(115, 157)
        Me.comCategory.Name = "comCategory"
        Me.comCategory.Size = New System.Drawing.Size(267, 21)
        Me.comCategory.TabIndex = 5
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(73, 133)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(36, 13)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "Class:"
        '
        'comClass
        '
        Me.comClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comClass.FormattingEnabled = True
        Me.comClass.Items.AddRange(New Object() {"Select One", "Accommodation - Gold Coast (Zone 1)", "Accommodation - Gold Coast (Zone 2)", "Accommodation - Gold Coast (Any)", "Travel Agent", "Limousine Company", "Limousine Driver", "Ticket Books - CBD", "Ticket Books - Gold Coast", "Ticket Books - Zone 1", "Ticket Books - (Any)"})
        Me.comClass.Location = New System.Drawing.Point(115, 130)
        Me.comClass.Name = "comClass"
        Me.comClass.Size = New System.Drawing.Size(267, 21)
        Me.comClass.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(68, 187)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Active:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(59, 106)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Country:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(72, 79)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "State:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(64, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(45, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Suburb:"
        '
        'comActive
        '
        Me.comActive.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comActive.FormattingEnabled = True
        Me.comActive.Items.AddRange(New Object() {"Select One", "Yes", "No"})
        Me.comActive.Location = New System.Drawing.Point(115, 184)
        Me.comActive.Name = "comActive"
        Me.comActive.Size = New System.Drawing.Size(143, 21)
        Me.comActive.TabIndex = 6
        '
        'comCountry
        '
        Me.comCountry.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comCountry.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comCountry.FormattingEnabled = True
        Me.comCountry.Location = New System.Drawing.Point(115, 103)
        Me.comCountry.Name = "comCountry"
        Me.comCountry.Size = New System.Drawing.Size(267, 21)
        Me.comCountry.TabIndex = 3
        '
        'comState
        '
        Me.comState.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comState.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comState.FormattingEnabled = True
        Me.comState.Location = New System.Drawing.Point(115, 76)
        Me.comState.Name = "comState"
        Me.comState.Size = New System.Drawing.Size(267, 21)
        Me.comState.TabIndex = 2
        '
        'comSuburb
        '
        Me.comSuburb.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comSuburb.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comSuburb.FormattingEnabled = True
        Me.comSuburb.Location = New System.Drawing.Point(115, 49)
        Me.comSuburb.Name = "comSuburb"
        Me.comSuburb.Size = New System.Drawing.Size(267, 21)
        Me.comSuburb.TabIndex = 1
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(431, 398)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 7
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(345, 398)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 23)
        Me.cmdOK.TabIndex = 6
        Me.cmdOK.Text = "Save"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'thread
        '
        '
        'sd
        '
        Me.sd.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        '
        'frmDWTTicketBooksItemised
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(523, 431)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDWTTicketBooksItemised"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Data Warehouse - Ticket Books: Itemised"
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
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents lbOther As System.Windows.Forms.CheckedListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbTicketBooks As System.Windows.Forms.CheckedListBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbClasses As System.Windows.Forms.CheckedListBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents lbContacts As System.Windows.Forms.CheckedListBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents comCategory As System.Windows.Forms.ComboBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents comClass As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents comActive As System.Windows.Forms.ComboBox
    Friend WithEvents comCountry As System.Windows.Forms.ComboBox
    Friend WithEvents comState As System.Windows.Forms.ComboBox
    Friend WithEvents comSuburb As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtTicketNumber As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents comSellerName As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents comPaymentStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents comTBActive As System.Windows.Forms.ComboBox
    Friend WithEvents comBookType As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents comContactName As System.Windows.Forms.ComboBox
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
    Friend WithEvents txtSaleDate2 As System.Windows.Forms.TextBox
    Friend WithEvents cmdDate1 As System.Windows.Forms.Button
    Friend WithEvents txtSaleDate1 As System.Windows.Forms.TextBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents thread As System.ComponentModel.BackgroundWorker
    Friend WithEvents sd As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents comMethod As System.Windows.Forms.ComboBox
End Class
