<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDWTContacts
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDWTContacts))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lbClasses = New System.Windows.Forms.CheckedListBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lbContacts = New System.Windows.Forms.CheckedListBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.comSort2 = New System.Windows.Forms.ComboBox
        Me.comSort1 = New System.Windows.Forms.ComboBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmdDate4 = New System.Windows.Forms.Button
        Me.txtInactiveDate2 = New System.Windows.Forms.TextBox
        Me.cmdDate3 = New System.Windows.Forms.Button
        Me.txtInactiveDate1 = New System.Windows.Forms.TextBox
        Me.cmdDate2 = New System.Windows.Forms.Button
        Me.txtCreationDate2 = New System.Windows.Forms.TextBox
        Me.cmdDate1 = New System.Windows.Forms.Button
        Me.txtCreationDate1 = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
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
        Me.sd = New System.Windows.Forms.SaveFileDialog
        Me.thread = New System.ComponentModel.BackgroundWorker
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(499, 386)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(491, 360)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Fields"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lbClasses)
        Me.GroupBox2.Location = New System.Drawing.Point(248, 6)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(237, 246)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Classes"
        '
        'lbClasses
        '
        Me.lbClasses.CheckOnClick = True
        Me.lbClasses.FormattingEnabled = True
        Me.lbClasses.Items.AddRange(New Object() {"Accommodation - Gold Coast (Zone 1)", "Accommodation - Gold Coast (Zone 2)", "Limousine - Company", "Limousine - Driver", "Travel Agent", "Ticket Books - CBD", "Ticket Books - Gold Coast", "Ticket Books - Zone 1", "External Product", "Corporate", "Workers Weekly", "Affiliate Program"})
        Me.lbClasses.Location = New System.Drawing.Point(6, 20)
        Me.lbClasses.Name = "lbClasses"
        Me.lbClasses.Size = New System.Drawing.Size(225, 212)
        Me.lbClasses.TabIndex = 0
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbContacts)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(237, 348)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Contacts"
        '
        'lbContacts
        '
        Me.lbContacts.CheckOnClick = True
        Me.lbContacts.FormattingEnabled = True
        Me.lbContacts.Items.AddRange(New Object() {"Contact ID", "Name", "Location - Address 1", "Location - Address 2", "Location - Suburb", "Location - State", "Location - Country", "Location - Postcode", "Phone Number", "Mobile Number", "Fax Number", "Individual Contact", "Organisation", "Department", "ABN", "Postal - Address 1", "Postal - Address 2", "Postal - Suburb", "Postal - State", "Postal - Country", "Postal - Postcode", "Web Site", "Email Address", "MYOB Name", "TABS User Name", "Accounts - Contact", "Accounts - Address 1", "Accounts - Address 2", "Accounts - Suburb", "Accounts - State", "Accounts - Country", "Accounts - Postcode", "Accounts - Email", "Creation Date", "Inactive Date", "Active", "Market Category", "Market Segment"})
        Me.lbContacts.Location = New System.Drawing.Point(6, 20)
        Me.lbContacts.Name = "lbContacts"
        Me.lbContacts.Size = New System.Drawing.Size(225, 324)
        Me.lbContacts.TabIndex = 0
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Controls.Add(Me.GroupBox5)
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(491, 360)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Criteria"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.Label11)
        Me.GroupBox6.Controls.Add(Me.comSort2)
        Me.GroupBox6.Controls.Add(Me.comSort1)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 286)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(479, 53)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Sort"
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
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.Label10)
        Me.GroupBox5.Controls.Add(Me.Label9)
        Me.GroupBox5.Controls.Add(Me.Label8)
        Me.GroupBox5.Controls.Add(Me.Label7)
        Me.GroupBox5.Controls.Add(Me.Label6)
        Me.GroupBox5.Controls.Add(Me.Label5)
        Me.GroupBox5.Controls.Add(Me.cmdDate4)
        Me.GroupBox5.Controls.Add(Me.txtInactiveDate2)
        Me.GroupBox5.Controls.Add(Me.cmdDate3)
        Me.GroupBox5.Controls.Add(Me.txtInactiveDate1)
        Me.GroupBox5.Controls.Add(Me.cmdDate2)
        Me.GroupBox5.Controls.Add(Me.txtCreationDate2)
        Me.GroupBox5.Controls.Add(Me.cmdDate1)
        Me.GroupBox5.Controls.Add(Me.txtCreationDate1)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 196)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(479, 84)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Date Criteria"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(33, 52)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 13)
        Me.Label10.TabIndex = 14
        Me.Label10.Text = "Inactive Date:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(31, 24)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(78, 13)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Creation Date:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label8.Location = New System.Drawing.Point(281, 52)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 13)
        Me.Label8.TabIndex = 13
        Me.Label8.Text = "End:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label7.Location = New System.Drawing.Point(281, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 13)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "End:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label6.Location = New System.Drawing.Point(125, 52)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 13)
        Me.Label6.TabIndex = 11
        Me.Label6.Text = "Start:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label5.Location = New System.Drawing.Point(125, 24)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Start:"
        '
        'cmdDate4
        '
        Me.cmdDate4.Image = CType(resources.GetObject("cmdDate4.Image"), System.Drawing.Image)
        Me.cmdDate4.Location = New System.Drawing.Point(388, 47)
        Me.cmdDate4.Name = "cmdDate4"
        Me.cmdDate4.Size = New System.Drawing.Size(25, 23)
        Me.cmdDate4.TabIndex = 9
        Me.cmdDate4.TabStop = False
        Me.cmdDate4.UseVisualStyleBackColor = True
        '
        'txtInactiveDate2
        '
        Me.txtInactiveDate2.Location = New System.Drawing.Point(316, 48)
        Me.txtInactiveDate2.MaxLength = 10
        Me.txtInactiveDate2.Name = "txtInactiveDate2"
        Me.txtInactiveDate2.Size = New System.Drawing.Size(66, 21)
        Me.txtInactiveDate2.TabIndex = 8
        '
        'cmdDate3
        '
        Me.cmdDate3.Image = CType(resources.GetObject("cmdDate3.Image"), System.Drawing.Image)
        Me.cmdDate3.Location = New System.Drawing.Point(238, 46)
        Me.cmdDate3.Name = "cmdDate3"
        Me.cmdDate3.Size = New System.Drawing.Size(25, 23)
        Me.cmdDate3.TabIndex = 7
        Me.cmdDate3.TabStop = False
        Me.cmdDate3.UseVisualStyleBackColor = True
        '
        'txtInactiveDate1
        '
        Me.txtInactiveDate1.Location = New System.Drawing.Point(166, 47)
        Me.txtInactiveDate1.MaxLength = 10
        Me.txtInactiveDate1.Name = "txtInactiveDate1"
        Me.txtInactiveDate1.Size = New System.Drawing.Size(66, 21)
        Me.txtInactiveDate1.TabIndex = 6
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
        'txtCreationDate2
        '
        Me.txtCreationDate2.Location = New System.Drawing.Point(316, 21)
        Me.txtCreationDate2.MaxLength = 10
        Me.txtCreationDate2.Name = "txtCreationDate2"
        Me.txtCreationDate2.Size = New System.Drawing.Size(66, 21)
        Me.txtCreationDate2.TabIndex = 4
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
        'txtCreationDate1
        '
        Me.txtCreationDate1.Location = New System.Drawing.Point(166, 20)
        Me.txtCreationDate1.MaxLength = 10
        Me.txtCreationDate1.Name = "txtCreationDate1"
        Me.txtCreationDate1.Size = New System.Drawing.Size(66, 21)
        Me.txtCreationDate1.TabIndex = 2
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.comCategory)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.comClass)
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.Label3)
        Me.GroupBox4.Controls.Add(Me.Label2)
        Me.GroupBox4.Controls.Add(Me.Label1)
        Me.GroupBox4.Controls.Add(Me.comActive)
        Me.GroupBox4.Controls.Add(Me.comCountry)
        Me.GroupBox4.Controls.Add(Me.comState)
        Me.GroupBox4.Controls.Add(Me.comSuburb)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(479, 184)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Contact Criteria"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(17, 131)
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
        Me.comCategory.Location = New System.Drawing.Point(115, 128)
        Me.comCategory.Name = "comCategory"
        Me.comCategory.Size = New System.Drawing.Size(267, 21)
        Me.comCategory.TabIndex = 4
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(73, 104)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(36, 13)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "Class:"
        '
        'comClass
        '
        Me.comClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comClass.FormattingEnabled = True
        Me.comClass.Items.AddRange(New Object() {"Select One", "Accommodation - Gold Coast (Zone 1)", "Accommodation - Gold Coast (Zone 2)", "Accommodation - Gold Coast (Any)", "Travel Agent", "Limousine Company", "Limousine Driver", "Ticket Books - CBD", "Ticket Books - Gold Coast", "Ticket Books - Zone 1", "Ticket Books - (Any)", "External Product", "Corporate", "Workers Weekly", "Affiliate Program"})
        Me.comClass.Location = New System.Drawing.Point(115, 101)
        Me.comClass.Name = "comClass"
        Me.comClass.Size = New System.Drawing.Size(267, 21)
        Me.comClass.TabIndex = 3
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(68, 158)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Active:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(59, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Country:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(72, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(37, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "State:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(64, 23)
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
        Me.comActive.Location = New System.Drawing.Point(115, 155)
        Me.comActive.Name = "comActive"
        Me.comActive.Size = New System.Drawing.Size(143, 21)
        Me.comActive.TabIndex = 5
        '
        'comCountry
        '
        Me.comCountry.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comCountry.FormattingEnabled = True
        Me.comCountry.Location = New System.Drawing.Point(115, 74)
        Me.comCountry.Name = "comCountry"
        Me.comCountry.Size = New System.Drawing.Size(267, 21)
        Me.comCountry.Sorted = True
        Me.comCountry.TabIndex = 2
        '
        'comState
        '
        Me.comState.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comState.FormattingEnabled = True
        Me.comState.Location = New System.Drawing.Point(115, 47)
        Me.comState.Name = "comState"
        Me.comState.Size = New System.Drawing.Size(267, 21)
        Me.comState.Sorted = True
        Me.comState.TabIndex = 1
        '
        'comSuburb
        '
        Me.comSuburb.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comSuburb.FormattingEnabled = True
        Me.comSuburb.Location = New System.Drawing.Point(115, 20)
        Me.comSuburb.Name = "comSuburb"
        Me.comSuburb.Size = New System.Drawing.Size(267, 21)
        Me.comSuburb.Sorted = True
        Me.comSuburb.TabIndex = 0
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(431, 404)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 5
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(345, 404)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 23)
        Me.cmdOK.TabIndex = 4
        Me.cmdOK.Text = "Save"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'sd
        '
        Me.sd.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        '
        'thread
        '
        '
        'frmDWTContacts
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(523, 439)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDWTContacts"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Data Warehouse - Contacts"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lbClasses As System.Windows.Forms.CheckedListBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbContacts As System.Windows.Forms.CheckedListBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents comActive As System.Windows.Forms.ComboBox
    Friend WithEvents comCountry As System.Windows.Forms.ComboBox
    Friend WithEvents comState As System.Windows.Forms.ComboBox
    Friend WithEvents comSuburb As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cmdDate4 As System.Windows.Forms.Button
    Friend WithEvents txtInactiveDate2 As System.Windows.Forms.TextBox
    Friend WithEvents cmdDate3 As System.Windows.Forms.Button
    Friend WithEvents txtInactiveDate1 As System.Windows.Forms.TextBox
    Friend WithEvents cmdDate2 As System.Windows.Forms.Button
    Friend WithEvents txtCreationDate2 As System.Windows.Forms.TextBox
    Friend WithEvents cmdDate1 As System.Windows.Forms.Button
    Friend WithEvents txtCreationDate1 As System.Windows.Forms.TextBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents comSort2 As System.Windows.Forms.ComboBox
    Friend WithEvents comSort1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents comClass As System.Windows.Forms.ComboBox
    Friend WithEvents sd As System.Windows.Forms.SaveFileDialog
    Friend WithEvents thread As System.ComponentModel.BackgroundWorker
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents comCategory As System.Windows.Forms.ComboBox
End Class
