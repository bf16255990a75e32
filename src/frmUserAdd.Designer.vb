<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserAdd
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUserAdd))
        Me.tc = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtContact = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtWeb = New System.Windows.Forms.TextBox
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtMobile = New System.Windows.Forms.TextBox
        Me.txtFax = New System.Windows.Forms.TextBox
        Me.txtPhone = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtABN = New System.Windows.Forms.TextBox
        Me.txtIndividual = New System.Windows.Forms.TextBox
        Me.txtDepartment = New System.Windows.Forms.TextBox
        Me.txtOrganisation = New System.Windows.Forms.TextBox
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.labPACountry = New System.Windows.Forms.Label
        Me.labPAState = New System.Windows.Forms.Label
        Me.labPAPostcode = New System.Windows.Forms.Label
        Me.labPASuburb = New System.Windows.Forms.Label
        Me.labPA1 = New System.Windows.Forms.Label
        Me.chkSame = New System.Windows.Forms.CheckBox
        Me.txtPAPostcode = New System.Windows.Forms.TextBox
        Me.txtPACountry = New System.Windows.Forms.TextBox
        Me.txtPAState = New System.Windows.Forms.TextBox
        Me.txtPASuburb = New System.Windows.Forms.TextBox
        Me.txtPA2 = New System.Windows.Forms.TextBox
        Me.txtPA1 = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtBAPostcode = New System.Windows.Forms.TextBox
        Me.txtBACountry = New System.Windows.Forms.TextBox
        Me.txtBAState = New System.Windows.Forms.TextBox
        Me.txtBASuburb = New System.Windows.Forms.TextBox
        Me.txtBA2 = New System.Windows.Forms.TextBox
        Me.txtBA1 = New System.Windows.Forms.TextBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.labSegment = New System.Windows.Forms.Label
        Me.labCategory = New System.Windows.Forms.Label
        Me.cmdMarket = New System.Windows.Forms.Button
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.chkAffiliateProgram = New System.Windows.Forms.CheckBox
        Me.chkWorkersWeekly = New System.Windows.Forms.CheckBox
        Me.chkCorporate = New System.Windows.Forms.CheckBox
        Me.chkExternalProduct = New System.Windows.Forms.CheckBox
        Me.comLC = New System.Windows.Forms.ComboBox
        Me.labLC = New System.Windows.Forms.Label
        Me.chkTravelAgent = New System.Windows.Forms.CheckBox
        Me.chkTBSouthbank = New System.Windows.Forms.CheckBox
        Me.chkTBGoldCoast = New System.Windows.Forms.CheckBox
        Me.chkTBCBD = New System.Windows.Forms.CheckBox
        Me.chkLimousineDriver = New System.Windows.Forms.CheckBox
        Me.chkLimousineCompany = New System.Windows.Forms.CheckBox
        Me.chkGoldCoast = New System.Windows.Forms.CheckBox
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.labAPContact = New System.Windows.Forms.Label
        Me.txtAPContact = New System.Windows.Forms.TextBox
        Me.labAPEmail = New System.Windows.Forms.Label
        Me.txtAPEmail = New System.Windows.Forms.TextBox
        Me.labAPCountry = New System.Windows.Forms.Label
        Me.labAPState = New System.Windows.Forms.Label
        Me.labAPPostcode = New System.Windows.Forms.Label
        Me.labAPSuburb = New System.Windows.Forms.Label
        Me.labAP1 = New System.Windows.Forms.Label
        Me.chkSameAP = New System.Windows.Forms.CheckBox
        Me.txtAPPostcode = New System.Windows.Forms.TextBox
        Me.txtAPCountry = New System.Windows.Forms.TextBox
        Me.txtAPState = New System.Windows.Forms.TextBox
        Me.txtAPSuburb = New System.Windows.Forms.TextBox
        Me.txtAP2 = New System.Windows.Forms.TextBox
        Me.txtAP1 = New System.Windows.Forms.TextBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.comTABSUser = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtMYOBName = New System.Windows.Forms.TextBox
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.thread = New System.ComponentModel.BackgroundWorker
        Me.tc.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'tc
        '
        Me.tc.Controls.Add(Me.TabPage1)
        Me.tc.Controls.Add(Me.TabPage3)
        Me.tc.Controls.Add(Me.TabPage2)
        Me.tc.Controls.Add(Me.TabPage4)
        Me.tc.Location = New System.Drawing.Point(12, 12)
        Me.tc.Name = "tc"
        Me.tc.SelectedIndex = 0
        Me.tc.Size = New System.Drawing.Size(420, 400)
        Me.tc.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Label1)
        Me.TabPage1.Controls.Add(Me.txtContact)
        Me.TabPage1.Controls.Add(Me.GroupBox4)
        Me.TabPage1.Controls.Add(Me.GroupBox3)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(412, 374)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Contact"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(44, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 13)
        Me.Label1.TabIndex = 5
        Me.Label1.Text = "Contact Name:"
        '
        'txtContact
        '
        Me.txtContact.Location = New System.Drawing.Point(128, 15)
        Me.txtContact.Name = "txtContact"
        Me.txtContact.Size = New System.Drawing.Size(266, 21)
        Me.txtContact.TabIndex = 0
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Label9)
        Me.GroupBox4.Controls.Add(Me.txtWeb)
        Me.GroupBox4.Controls.Add(Me.txtEmail)
        Me.GroupBox4.Location = New System.Drawing.Point(6, 290)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(399, 78)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Web and Email"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(63, 50)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(54, 13)
        Me.Label10.TabIndex = 7
        Me.Label10.Text = "Web Site:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(82, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(35, 13)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Email:"
        '
        'txtWeb
        '
        Me.txtWeb.Location = New System.Drawing.Point(122, 47)
        Me.txtWeb.Name = "txtWeb"
        Me.txtWeb.Size = New System.Drawing.Size(266, 21)
        Me.txtWeb.TabIndex = 9
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(122, 20)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(266, 21)
        Me.txtEmail.TabIndex = 8
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.txtMobile)
        Me.GroupBox3.Controls.Add(Me.txtFax)
        Me.GroupBox3.Controls.Add(Me.txtPhone)
        Me.GroupBox3.Location = New System.Drawing.Point(6, 180)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(397, 104)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Contact Numbers"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(88, 77)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 13)
        Me.Label8.TabIndex = 8
        Me.Label8.Text = "Fax:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(76, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 13)
        Me.Label7.TabIndex = 7
        Me.Label7.Text = "Mobile:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(76, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Phone:"
        '
        'txtMobile
        '
        Me.txtMobile.Location = New System.Drawing.Point(122, 47)
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(114, 21)
        Me.txtMobile.TabIndex = 6
        '
        'txtFax
        '
        Me.txtFax.Location = New System.Drawing.Point(122, 74)
        Me.txtFax.Name = "txtFax"
        Me.txtFax.Size = New System.Drawing.Size(114, 21)
        Me.txtFax.TabIndex = 7
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(122, 20)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(114, 21)
        Me.txtPhone.TabIndex = 5
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtABN)
        Me.GroupBox2.Controls.Add(Me.txtIndividual)
        Me.GroupBox2.Controls.Add(Me.txtDepartment)
        Me.GroupBox2.Controls.Add(Me.txtOrganisation)
        Me.GroupBox2.Location = New System.Drawing.Point(6, 42)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(399, 132)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Organisation"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(86, 104)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "ABN:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(19, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(98, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Individual Contact:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(49, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(68, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Department:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(45, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Organisation:"
        '
        'txtABN
        '
        Me.txtABN.Location = New System.Drawing.Point(122, 101)
        Me.txtABN.Name = "txtABN"
        Me.txtABN.Size = New System.Drawing.Size(114, 21)
        Me.txtABN.TabIndex = 4
        '
        'txtIndividual
        '
        Me.txtIndividual.Location = New System.Drawing.Point(122, 74)
        Me.txtIndividual.Name = "txtIndividual"
        Me.txtIndividual.Size = New System.Drawing.Size(266, 21)
        Me.txtIndividual.TabIndex = 3
        '
        'txtDepartment
        '
        Me.txtDepartment.Location = New System.Drawing.Point(122, 47)
        Me.txtDepartment.Name = "txtDepartment"
        Me.txtDepartment.Size = New System.Drawing.Size(266, 21)
        Me.txtDepartment.TabIndex = 2
        '
        'txtOrganisation
        '
        Me.txtOrganisation.Location = New System.Drawing.Point(122, 20)
        Me.txtOrganisation.Name = "txtOrganisation"
        Me.txtOrganisation.Size = New System.Drawing.Size(266, 21)
        Me.txtOrganisation.TabIndex = 1
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Controls.Add(Me.GroupBox1)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(412, 374)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Addresses"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.labPACountry)
        Me.GroupBox5.Controls.Add(Me.labPAState)
        Me.GroupBox5.Controls.Add(Me.labPAPostcode)
        Me.GroupBox5.Controls.Add(Me.labPASuburb)
        Me.GroupBox5.Controls.Add(Me.labPA1)
        Me.GroupBox5.Controls.Add(Me.chkSame)
        Me.GroupBox5.Controls.Add(Me.txtPAPostcode)
        Me.GroupBox5.Controls.Add(Me.txtPACountry)
        Me.GroupBox5.Controls.Add(Me.txtPAState)
        Me.GroupBox5.Controls.Add(Me.txtPASuburb)
        Me.GroupBox5.Controls.Add(Me.txtPA2)
        Me.GroupBox5.Controls.Add(Me.txtPA1)
        Me.GroupBox5.Location = New System.Drawing.Point(6, 167)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(399, 181)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Postal Address"
        '
        'labPACountry
        '
        Me.labPACountry.AutoSize = True
        Me.labPACountry.Enabled = False
        Me.labPACountry.Location = New System.Drawing.Point(66, 152)
        Me.labPACountry.Name = "labPACountry"
        Me.labPACountry.Size = New System.Drawing.Size(50, 13)
        Me.labPACountry.TabIndex = 27
        Me.labPACountry.Text = "Country:"
        Me.labPACountry.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labPAState
        '
        Me.labPAState.AutoSize = True
        Me.labPAState.Enabled = False
        Me.labPAState.Location = New System.Drawing.Point(79, 125)
        Me.labPAState.Name = "labPAState"
        Me.labPAState.Size = New System.Drawing.Size(37, 13)
        Me.labPAState.TabIndex = 26
        Me.labPAState.Text = "State:"
        Me.labPAState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labPAPostcode
        '
        Me.labPAPostcode.AutoSize = True
        Me.labPAPostcode.Enabled = False
        Me.labPAPostcode.Location = New System.Drawing.Point(262, 125)
        Me.labPAPostcode.Name = "labPAPostcode"
        Me.labPAPostcode.Size = New System.Drawing.Size(55, 13)
        Me.labPAPostcode.TabIndex = 25
        Me.labPAPostcode.Text = "Postcode:"
        Me.labPAPostcode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labPASuburb
        '
        Me.labPASuburb.AutoSize = True
        Me.labPASuburb.Enabled = False
        Me.labPASuburb.Location = New System.Drawing.Point(71, 98)
        Me.labPASuburb.Name = "labPASuburb"
        Me.labPASuburb.Size = New System.Drawing.Size(45, 13)
        Me.labPASuburb.TabIndex = 24
        Me.labPASuburb.Text = "Suburb:"
        Me.labPASuburb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labPA1
        '
        Me.labPA1.AutoSize = True
        Me.labPA1.Enabled = False
        Me.labPA1.Location = New System.Drawing.Point(45, 44)
        Me.labPA1.Name = "labPA1"
        Me.labPA1.Size = New System.Drawing.Size(71, 13)
        Me.labPA1.TabIndex = 23
        Me.labPA1.Text = "Mail Address:"
        Me.labPA1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkSame
        '
        Me.chkSame.AutoSize = True
        Me.chkSame.Checked = True
        Me.chkSame.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSame.Location = New System.Drawing.Point(124, 18)
        Me.chkSame.Name = "chkSame"
        Me.chkSame.Size = New System.Drawing.Size(221, 17)
        Me.chkSame.TabIndex = 16
        Me.chkSame.Text = "Make Postal Address the Same as Above"
        Me.chkSame.UseVisualStyleBackColor = True
        '
        'txtPAPostcode
        '
        Me.txtPAPostcode.Enabled = False
        Me.txtPAPostcode.Location = New System.Drawing.Point(323, 122)
        Me.txtPAPostcode.Name = "txtPAPostcode"
        Me.txtPAPostcode.Size = New System.Drawing.Size(65, 21)
        Me.txtPAPostcode.TabIndex = 21
        '
        'txtPACountry
        '
        Me.txtPACountry.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtPACountry.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtPACountry.Enabled = False
        Me.txtPACountry.Location = New System.Drawing.Point(122, 149)
        Me.txtPACountry.Name = "txtPACountry"
        Me.txtPACountry.Size = New System.Drawing.Size(266, 21)
        Me.txtPACountry.TabIndex = 22
        '
        'txtPAState
        '
        Me.txtPAState.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtPAState.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtPAState.Enabled = False
        Me.txtPAState.Location = New System.Drawing.Point(122, 122)
        Me.txtPAState.Name = "txtPAState"
        Me.txtPAState.Size = New System.Drawing.Size(124, 21)
        Me.txtPAState.TabIndex = 20
        '
        'txtPASuburb
        '
        Me.txtPASuburb.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtPASuburb.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtPASuburb.Enabled = False
        Me.txtPASuburb.Location = New System.Drawing.Point(122, 95)
        Me.txtPASuburb.Name = "txtPASuburb"
        Me.txtPASuburb.Size = New System.Drawing.Size(266, 21)
        Me.txtPASuburb.TabIndex = 19
        '
        'txtPA2
        '
        Me.txtPA2.Enabled = False
        Me.txtPA2.Location = New System.Drawing.Point(122, 68)
        Me.txtPA2.Name = "txtPA2"
        Me.txtPA2.Size = New System.Drawing.Size(266, 21)
        Me.txtPA2.TabIndex = 18
        '
        'txtPA1
        '
        Me.txtPA1.Enabled = False
        Me.txtPA1.Location = New System.Drawing.Point(122, 41)
        Me.txtPA1.Name = "txtPA1"
        Me.txtPA1.Size = New System.Drawing.Size(266, 21)
        Me.txtPA1.TabIndex = 17
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label16)
        Me.GroupBox1.Controls.Add(Me.Label15)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txtBAPostcode)
        Me.GroupBox1.Controls.Add(Me.txtBACountry)
        Me.GroupBox1.Controls.Add(Me.txtBAState)
        Me.GroupBox1.Controls.Add(Me.txtBASuburb)
        Me.GroupBox1.Controls.Add(Me.txtBA2)
        Me.GroupBox1.Controls.Add(Me.txtBA1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(399, 158)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Business Address"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(66, 131)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(50, 13)
        Me.Label16.TabIndex = 20
        Me.Label16.Text = "Country:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(79, 104)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(37, 13)
        Me.Label15.TabIndex = 19
        Me.Label15.Text = "State:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(262, 104)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(55, 13)
        Me.Label14.TabIndex = 18
        Me.Label14.Text = "Postcode:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(71, 77)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(45, 13)
        Me.Label13.TabIndex = 17
        Me.Label13.Text = "Suburb:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(33, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(83, 13)
        Me.Label11.TabIndex = 16
        Me.Label11.Text = "Street Address:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBAPostcode
        '
        Me.txtBAPostcode.Location = New System.Drawing.Point(323, 101)
        Me.txtBAPostcode.Name = "txtBAPostcode"
        Me.txtBAPostcode.Size = New System.Drawing.Size(65, 21)
        Me.txtBAPostcode.TabIndex = 14
        '
        'txtBACountry
        '
        Me.txtBACountry.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtBACountry.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtBACountry.Location = New System.Drawing.Point(122, 128)
        Me.txtBACountry.Name = "txtBACountry"
        Me.txtBACountry.Size = New System.Drawing.Size(266, 21)
        Me.txtBACountry.TabIndex = 15
        '
        'txtBAState
        '
        Me.txtBAState.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtBAState.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtBAState.Location = New System.Drawing.Point(122, 101)
        Me.txtBAState.Name = "txtBAState"
        Me.txtBAState.Size = New System.Drawing.Size(124, 21)
        Me.txtBAState.TabIndex = 13
        '
        'txtBASuburb
        '
        Me.txtBASuburb.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtBASuburb.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtBASuburb.Location = New System.Drawing.Point(122, 74)
        Me.txtBASuburb.Name = "txtBASuburb"
        Me.txtBASuburb.Size = New System.Drawing.Size(266, 21)
        Me.txtBASuburb.TabIndex = 12
        '
        'txtBA2
        '
        Me.txtBA2.Location = New System.Drawing.Point(122, 47)
        Me.txtBA2.Name = "txtBA2"
        Me.txtBA2.Size = New System.Drawing.Size(266, 21)
        Me.txtBA2.TabIndex = 11
        '
        'txtBA1
        '
        Me.txtBA1.Location = New System.Drawing.Point(122, 20)
        Me.txtBA1.Name = "txtBA1"
        Me.txtBA1.Size = New System.Drawing.Size(266, 21)
        Me.txtBA1.TabIndex = 10
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.GroupBox7)
        Me.TabPage2.Controls.Add(Me.GroupBox6)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(412, 374)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Classes"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.labSegment)
        Me.GroupBox7.Controls.Add(Me.labCategory)
        Me.GroupBox7.Controls.Add(Me.cmdMarket)
        Me.GroupBox7.Controls.Add(Me.Label22)
        Me.GroupBox7.Controls.Add(Me.Label21)
        Me.GroupBox7.Location = New System.Drawing.Point(6, 229)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(399, 84)
        Me.GroupBox7.TabIndex = 2
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Market Segment"
        '
        'labSegment
        '
        Me.labSegment.AutoSize = True
        Me.labSegment.Location = New System.Drawing.Point(117, 50)
        Me.labSegment.Name = "labSegment"
        Me.labSegment.Size = New System.Drawing.Size(32, 13)
        Me.labSegment.TabIndex = 4
        Me.labSegment.Text = "None"
        '
        'labCategory
        '
        Me.labCategory.AutoSize = True
        Me.labCategory.Location = New System.Drawing.Point(117, 30)
        Me.labCategory.Name = "labCategory"
        Me.labCategory.Size = New System.Drawing.Size(32, 13)
        Me.labCategory.TabIndex = 3
        Me.labCategory.Text = "None"
        '
        'cmdMarket
        '
        Me.cmdMarket.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdMarket.Image = CType(resources.GetObject("cmdMarket.Image"), System.Drawing.Image)
        Me.cmdMarket.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdMarket.Location = New System.Drawing.Point(331, 20)
        Me.cmdMarket.Name = "cmdMarket"
        Me.cmdMarket.Size = New System.Drawing.Size(53, 50)
        Me.cmdMarket.TabIndex = 2
        Me.cmdMarket.Text = "Select"
        Me.cmdMarket.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdMarket.UseVisualStyleBackColor = True
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label22.Location = New System.Drawing.Point(22, 50)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(89, 13)
        Me.Label22.TabIndex = 1
        Me.Label22.Text = "Market Segment:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label21.Location = New System.Drawing.Point(19, 30)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(92, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Market Category:"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.chkAffiliateProgram)
        Me.GroupBox6.Controls.Add(Me.chkWorkersWeekly)
        Me.GroupBox6.Controls.Add(Me.chkCorporate)
        Me.GroupBox6.Controls.Add(Me.chkExternalProduct)
        Me.GroupBox6.Controls.Add(Me.comLC)
        Me.GroupBox6.Controls.Add(Me.labLC)
        Me.GroupBox6.Controls.Add(Me.chkTravelAgent)
        Me.GroupBox6.Controls.Add(Me.chkTBSouthbank)
        Me.GroupBox6.Controls.Add(Me.chkTBGoldCoast)
        Me.GroupBox6.Controls.Add(Me.chkTBCBD)
        Me.GroupBox6.Controls.Add(Me.chkLimousineDriver)
        Me.GroupBox6.Controls.Add(Me.chkLimousineCompany)
        Me.GroupBox6.Controls.Add(Me.chkGoldCoast)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(399, 220)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "TABS Classes"
        '
        'chkAffiliateProgram
        '
        Me.chkAffiliateProgram.AutoSize = True
        Me.chkAffiliateProgram.Location = New System.Drawing.Point(219, 119)
        Me.chkAffiliateProgram.Name = "chkAffiliateProgram"
        Me.chkAffiliateProgram.Size = New System.Drawing.Size(106, 17)
        Me.chkAffiliateProgram.TabIndex = 35
        Me.chkAffiliateProgram.Text = "Affiliate Program"
        Me.chkAffiliateProgram.UseVisualStyleBackColor = True
        '
        'chkWorkersWeekly
        '
        Me.chkWorkersWeekly.AutoSize = True
        Me.chkWorkersWeekly.Location = New System.Drawing.Point(219, 96)
        Me.chkWorkersWeekly.Name = "chkWorkersWeekly"
        Me.chkWorkersWeekly.Size = New System.Drawing.Size(104, 17)
        Me.chkWorkersWeekly.TabIndex = 34
        Me.chkWorkersWeekly.Text = "Workers Weekly"
        Me.chkWorkersWeekly.UseVisualStyleBackColor = True
        '
        'chkCorporate
        '
        Me.chkCorporate.AutoSize = True
        Me.chkCorporate.Location = New System.Drawing.Point(219, 73)
        Me.chkCorporate.Name = "chkCorporate"
        Me.chkCorporate.Size = New System.Drawing.Size(75, 17)
        Me.chkCorporate.TabIndex = 33
        Me.chkCorporate.Text = "Corporate"
        Me.chkCorporate.UseVisualStyleBackColor = True
        '
        'chkExternalProduct
        '
        Me.chkExternalProduct.AutoSize = True
        Me.chkExternalProduct.Location = New System.Drawing.Point(219, 50)
        Me.chkExternalProduct.Name = "chkExternalProduct"
        Me.chkExternalProduct.Size = New System.Drawing.Size(106, 17)
        Me.chkExternalProduct.TabIndex = 32
        Me.chkExternalProduct.Text = "External Product"
        Me.chkExternalProduct.UseVisualStyleBackColor = True
        '
        'comLC
        '
        Me.comLC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comLC.FormattingEnabled = True
        Me.comLC.Location = New System.Drawing.Point(152, 182)
        Me.comLC.Name = "comLC"
        Me.comLC.Size = New System.Drawing.Size(232, 21)
        Me.comLC.TabIndex = 31
        Me.comLC.Visible = False
        '
        'labLC
        '
        Me.labLC.AutoSize = True
        Me.labLC.Location = New System.Drawing.Point(9, 185)
        Me.labLC.Name = "labLC"
        Me.labLC.Size = New System.Drawing.Size(137, 13)
        Me.labLC.TabIndex = 8
        Me.labLC.Text = "Limousine Driver works for:"
        Me.labLC.Visible = False
        '
        'chkTravelAgent
        '
        Me.chkTravelAgent.AutoSize = True
        Me.chkTravelAgent.Location = New System.Drawing.Point(219, 27)
        Me.chkTravelAgent.Name = "chkTravelAgent"
        Me.chkTravelAgent.Size = New System.Drawing.Size(88, 17)
        Me.chkTravelAgent.TabIndex = 30
        Me.chkTravelAgent.Text = "Travel Agent"
        Me.chkTravelAgent.UseVisualStyleBackColor = True
        '
        'chkTBSouthbank
        '
        Me.chkTBSouthbank.AutoSize = True
        Me.chkTBSouthbank.Location = New System.Drawing.Point(29, 142)
        Me.chkTBSouthbank.Name = "chkTBSouthbank"
        Me.chkTBSouthbank.Size = New System.Drawing.Size(129, 17)
        Me.chkTBSouthbank.TabIndex = 29
        Me.chkTBSouthbank.Text = "Ticket Books (Zone 1)"
        Me.chkTBSouthbank.UseVisualStyleBackColor = True
        '
        'chkTBGoldCoast
        '
        Me.chkTBGoldCoast.AutoSize = True
        Me.chkTBGoldCoast.Location = New System.Drawing.Point(29, 119)
        Me.chkTBGoldCoast.Name = "chkTBGoldCoast"
        Me.chkTBGoldCoast.Size = New System.Drawing.Size(148, 17)
        Me.chkTBGoldCoast.TabIndex = 27
        Me.chkTBGoldCoast.Text = "Ticket Books (Gold Coast)"
        Me.chkTBGoldCoast.UseVisualStyleBackColor = True
        '
        'chkTBCBD
        '
        Me.chkTBCBD.AutoSize = True
        Me.chkTBCBD.Location = New System.Drawing.Point(29, 96)
        Me.chkTBCBD.Name = "chkTBCBD"
        Me.chkTBCBD.Size = New System.Drawing.Size(116, 17)
        Me.chkTBCBD.TabIndex = 26
        Me.chkTBCBD.Text = "Ticket Books (CBD)"
        Me.chkTBCBD.UseVisualStyleBackColor = True
        '
        'chkLimousineDriver
        '
        Me.chkLimousineDriver.AutoSize = True
        Me.chkLimousineDriver.Location = New System.Drawing.Point(29, 73)
        Me.chkLimousineDriver.Name = "chkLimousineDriver"
        Me.chkLimousineDriver.Size = New System.Drawing.Size(104, 17)
        Me.chkLimousineDriver.TabIndex = 25
        Me.chkLimousineDriver.Text = "Limousine Driver"
        Me.chkLimousineDriver.UseVisualStyleBackColor = True
        '
        'chkLimousineCompany
        '
        Me.chkLimousineCompany.AutoSize = True
        Me.chkLimousineCompany.Location = New System.Drawing.Point(29, 50)
        Me.chkLimousineCompany.Name = "chkLimousineCompany"
        Me.chkLimousineCompany.Size = New System.Drawing.Size(120, 17)
        Me.chkLimousineCompany.TabIndex = 24
        Me.chkLimousineCompany.Text = "Limousine Company"
        Me.chkLimousineCompany.UseVisualStyleBackColor = True
        '
        'chkGoldCoast
        '
        Me.chkGoldCoast.AutoSize = True
        Me.chkGoldCoast.Location = New System.Drawing.Point(29, 27)
        Me.chkGoldCoast.Name = "chkGoldCoast"
        Me.chkGoldCoast.Size = New System.Drawing.Size(156, 17)
        Me.chkGoldCoast.TabIndex = 23
        Me.chkGoldCoast.Text = "Gold Coast Accommodation"
        Me.chkGoldCoast.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.GroupBox10)
        Me.TabPage4.Controls.Add(Me.GroupBox9)
        Me.TabPage4.Controls.Add(Me.GroupBox8)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(412, 374)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Other"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.labAPContact)
        Me.GroupBox10.Controls.Add(Me.txtAPContact)
        Me.GroupBox10.Controls.Add(Me.labAPEmail)
        Me.GroupBox10.Controls.Add(Me.txtAPEmail)
        Me.GroupBox10.Controls.Add(Me.labAPCountry)
        Me.GroupBox10.Controls.Add(Me.labAPState)
        Me.GroupBox10.Controls.Add(Me.labAPPostcode)
        Me.GroupBox10.Controls.Add(Me.labAPSuburb)
        Me.GroupBox10.Controls.Add(Me.labAP1)
        Me.GroupBox10.Controls.Add(Me.chkSameAP)
        Me.GroupBox10.Controls.Add(Me.txtAPPostcode)
        Me.GroupBox10.Controls.Add(Me.txtAPCountry)
        Me.GroupBox10.Controls.Add(Me.txtAPState)
        Me.GroupBox10.Controls.Add(Me.txtAPSuburb)
        Me.GroupBox10.Controls.Add(Me.txtAP2)
        Me.GroupBox10.Controls.Add(Me.txtAP1)
        Me.GroupBox10.Location = New System.Drawing.Point(6, 129)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(399, 239)
        Me.GroupBox10.TabIndex = 2
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Accounts Payable"
        '
        'labAPContact
        '
        Me.labAPContact.AutoSize = True
        Me.labAPContact.Location = New System.Drawing.Point(38, 44)
        Me.labAPContact.Name = "labAPContact"
        Me.labAPContact.Size = New System.Drawing.Size(79, 13)
        Me.labAPContact.TabIndex = 1
        Me.labAPContact.Text = "Contact Name:"
        '
        'txtAPContact
        '
        Me.txtAPContact.Location = New System.Drawing.Point(122, 41)
        Me.txtAPContact.Name = "txtAPContact"
        Me.txtAPContact.Size = New System.Drawing.Size(266, 21)
        Me.txtAPContact.TabIndex = 2
        '
        'labAPEmail
        '
        Me.labAPEmail.AutoSize = True
        Me.labAPEmail.Location = New System.Drawing.Point(82, 206)
        Me.labAPEmail.Name = "labAPEmail"
        Me.labAPEmail.Size = New System.Drawing.Size(35, 13)
        Me.labAPEmail.TabIndex = 14
        Me.labAPEmail.Text = "Email:"
        '
        'txtAPEmail
        '
        Me.txtAPEmail.Location = New System.Drawing.Point(122, 203)
        Me.txtAPEmail.Name = "txtAPEmail"
        Me.txtAPEmail.Size = New System.Drawing.Size(266, 21)
        Me.txtAPEmail.TabIndex = 15
        '
        'labAPCountry
        '
        Me.labAPCountry.AutoSize = True
        Me.labAPCountry.Enabled = False
        Me.labAPCountry.Location = New System.Drawing.Point(66, 179)
        Me.labAPCountry.Name = "labAPCountry"
        Me.labAPCountry.Size = New System.Drawing.Size(50, 13)
        Me.labAPCountry.TabIndex = 12
        Me.labAPCountry.Text = "Country:"
        Me.labAPCountry.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labAPState
        '
        Me.labAPState.AutoSize = True
        Me.labAPState.Enabled = False
        Me.labAPState.Location = New System.Drawing.Point(79, 152)
        Me.labAPState.Name = "labAPState"
        Me.labAPState.Size = New System.Drawing.Size(37, 13)
        Me.labAPState.TabIndex = 8
        Me.labAPState.Text = "State:"
        Me.labAPState.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labAPPostcode
        '
        Me.labAPPostcode.AutoSize = True
        Me.labAPPostcode.Enabled = False
        Me.labAPPostcode.Location = New System.Drawing.Point(262, 152)
        Me.labAPPostcode.Name = "labAPPostcode"
        Me.labAPPostcode.Size = New System.Drawing.Size(55, 13)
        Me.labAPPostcode.TabIndex = 10
        Me.labAPPostcode.Text = "Postcode:"
        Me.labAPPostcode.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labAPSuburb
        '
        Me.labAPSuburb.AutoSize = True
        Me.labAPSuburb.Enabled = False
        Me.labAPSuburb.Location = New System.Drawing.Point(71, 125)
        Me.labAPSuburb.Name = "labAPSuburb"
        Me.labAPSuburb.Size = New System.Drawing.Size(45, 13)
        Me.labAPSuburb.TabIndex = 6
        Me.labAPSuburb.Text = "Suburb:"
        Me.labAPSuburb.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'labAP1
        '
        Me.labAP1.AutoSize = True
        Me.labAP1.Enabled = False
        Me.labAP1.Location = New System.Drawing.Point(45, 71)
        Me.labAP1.Name = "labAP1"
        Me.labAP1.Size = New System.Drawing.Size(71, 13)
        Me.labAP1.TabIndex = 3
        Me.labAP1.Text = "Mail Address:"
        Me.labAP1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkSameAP
        '
        Me.chkSameAP.AutoSize = True
        Me.chkSameAP.Checked = True
        Me.chkSameAP.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSameAP.Location = New System.Drawing.Point(124, 18)
        Me.chkSameAP.Name = "chkSameAP"
        Me.chkSameAP.Size = New System.Drawing.Size(119, 17)
        Me.chkSameAP.TabIndex = 0
        Me.chkSameAP.Text = "Use Existing Details"
        Me.chkSameAP.UseVisualStyleBackColor = True
        '
        'txtAPPostcode
        '
        Me.txtAPPostcode.Enabled = False
        Me.txtAPPostcode.Location = New System.Drawing.Point(323, 149)
        Me.txtAPPostcode.Name = "txtAPPostcode"
        Me.txtAPPostcode.Size = New System.Drawing.Size(65, 21)
        Me.txtAPPostcode.TabIndex = 11
        '
        'txtAPCountry
        '
        Me.txtAPCountry.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtAPCountry.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtAPCountry.Enabled = False
        Me.txtAPCountry.Location = New System.Drawing.Point(122, 176)
        Me.txtAPCountry.Name = "txtAPCountry"
        Me.txtAPCountry.Size = New System.Drawing.Size(266, 21)
        Me.txtAPCountry.TabIndex = 13
        '
        'txtAPState
        '
        Me.txtAPState.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtAPState.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtAPState.Enabled = False
        Me.txtAPState.Location = New System.Drawing.Point(122, 149)
        Me.txtAPState.Name = "txtAPState"
        Me.txtAPState.Size = New System.Drawing.Size(124, 21)
        Me.txtAPState.TabIndex = 9
        '
        'txtAPSuburb
        '
        Me.txtAPSuburb.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.txtAPSuburb.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.txtAPSuburb.Enabled = False
        Me.txtAPSuburb.Location = New System.Drawing.Point(122, 122)
        Me.txtAPSuburb.Name = "txtAPSuburb"
        Me.txtAPSuburb.Size = New System.Drawing.Size(266, 21)
        Me.txtAPSuburb.TabIndex = 7
        '
        'txtAP2
        '
        Me.txtAP2.Enabled = False
        Me.txtAP2.Location = New System.Drawing.Point(122, 95)
        Me.txtAP2.Name = "txtAP2"
        Me.txtAP2.Size = New System.Drawing.Size(266, 21)
        Me.txtAP2.TabIndex = 5
        '
        'txtAP1
        '
        Me.txtAP1.Enabled = False
        Me.txtAP1.Location = New System.Drawing.Point(122, 68)
        Me.txtAP1.Name = "txtAP1"
        Me.txtAP1.Size = New System.Drawing.Size(266, 21)
        Me.txtAP1.TabIndex = 4
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.comTABSUser)
        Me.GroupBox9.Controls.Add(Me.Label23)
        Me.GroupBox9.Location = New System.Drawing.Point(6, 66)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(399, 57)
        Me.GroupBox9.TabIndex = 1
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Link TABS User"
        '
        'comTABSUser
        '
        Me.comTABSUser.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comTABSUser.FormattingEnabled = True
        Me.comTABSUser.Location = New System.Drawing.Point(122, 20)
        Me.comTABSUser.Name = "comTABSUser"
        Me.comTABSUser.Size = New System.Drawing.Size(266, 21)
        Me.comTABSUser.TabIndex = 1
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(55, 23)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(61, 13)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "TABS User:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label27)
        Me.GroupBox8.Controls.Add(Me.txtMYOBName)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(399, 57)
        Me.GroupBox8.TabIndex = 0
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "MYOB"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(21, 23)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(95, 13)
        Me.Label27.TabIndex = 0
        Me.Label27.Text = "MYOB Card Name:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMYOBName
        '
        Me.txtMYOBName.Location = New System.Drawing.Point(122, 20)
        Me.txtMYOBName.Name = "txtMYOBName"
        Me.txtMYOBName.Size = New System.Drawing.Size(266, 21)
        Me.txtMYOBName.TabIndex = 1
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(266, 419)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 23)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(352, 419)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(66, 131)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(46, 13)
        Me.Label12.TabIndex = 20
        Me.Label12.Text = "Country:"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(79, 104)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(35, 13)
        Me.Label17.TabIndex = 19
        Me.Label17.Text = "State:"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(262, 104)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(55, 13)
        Me.Label18.TabIndex = 18
        Me.Label18.Text = "Postcode:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(71, 77)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(44, 13)
        Me.Label19.TabIndex = 17
        Me.Label19.Text = "Suburb:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(33, 23)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(79, 13)
        Me.Label20.TabIndex = 16
        Me.Label20.Text = "Street Address:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(323, 101)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(65, 20)
        Me.TextBox1.TabIndex = 14
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(122, 128)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(266, 20)
        Me.TextBox2.TabIndex = 15
        '
        'TextBox3
        '
        Me.TextBox3.Location = New System.Drawing.Point(122, 101)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(124, 20)
        Me.TextBox3.TabIndex = 13
        '
        'TextBox4
        '
        Me.TextBox4.Location = New System.Drawing.Point(122, 74)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(266, 20)
        Me.TextBox4.TabIndex = 12
        '
        'TextBox5
        '
        Me.TextBox5.Location = New System.Drawing.Point(122, 47)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(266, 20)
        Me.TextBox5.TabIndex = 11
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(122, 20)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(266, 20)
        Me.TextBox6.TabIndex = 10
        '
        'thread
        '
        '
        'frmUserAdd
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(442, 454)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.tc)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUserAdd"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Contact Details"
        Me.tc.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tc As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents txtContact As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtMobile As System.Windows.Forms.TextBox
    Friend WithEvents txtFax As System.Windows.Forms.TextBox
    Friend WithEvents txtPhone As System.Windows.Forms.TextBox
    Friend WithEvents txtIndividual As System.Windows.Forms.TextBox
    Friend WithEvents txtDepartment As System.Windows.Forms.TextBox
    Friend WithEvents txtOrganisation As System.Windows.Forms.TextBox
    Friend WithEvents txtABN As System.Windows.Forms.TextBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents txtWeb As System.Windows.Forms.TextBox
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents txtBAPostcode As System.Windows.Forms.TextBox
    Friend WithEvents txtBACountry As System.Windows.Forms.TextBox
    Friend WithEvents txtBAState As System.Windows.Forms.TextBox
    Friend WithEvents txtBASuburb As System.Windows.Forms.TextBox
    Friend WithEvents txtBA2 As System.Windows.Forms.TextBox
    Friend WithEvents txtBA1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents chkSame As System.Windows.Forms.CheckBox
    Friend WithEvents txtPAPostcode As System.Windows.Forms.TextBox
    Friend WithEvents txtPACountry As System.Windows.Forms.TextBox
    Friend WithEvents txtPAState As System.Windows.Forms.TextBox
    Friend WithEvents txtPASuburb As System.Windows.Forms.TextBox
    Friend WithEvents txtPA2 As System.Windows.Forms.TextBox
    Friend WithEvents txtPA1 As System.Windows.Forms.TextBox
    Friend WithEvents labPA1 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents labPACountry As System.Windows.Forms.Label
    Friend WithEvents labPAState As System.Windows.Forms.Label
    Friend WithEvents labPAPostcode As System.Windows.Forms.Label
    Friend WithEvents labPASuburb As System.Windows.Forms.Label
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents chkTBSouthbank As System.Windows.Forms.CheckBox
    Friend WithEvents chkTBGoldCoast As System.Windows.Forms.CheckBox
    Friend WithEvents chkTBCBD As System.Windows.Forms.CheckBox
    Friend WithEvents chkLimousineDriver As System.Windows.Forms.CheckBox
    Friend WithEvents chkLimousineCompany As System.Windows.Forms.CheckBox
    Friend WithEvents chkGoldCoast As System.Windows.Forms.CheckBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents labLC As System.Windows.Forms.Label
    Friend WithEvents comLC As System.Windows.Forms.ComboBox
    Friend WithEvents thread As System.ComponentModel.BackgroundWorker
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents labSegment As System.Windows.Forms.Label
    Friend WithEvents labCategory As System.Windows.Forms.Label
    Friend WithEvents cmdMarket As System.Windows.Forms.Button
    Friend WithEvents chkExternalProduct As System.Windows.Forms.CheckBox
    Friend WithEvents chkTravelAgent As System.Windows.Forms.CheckBox
    Friend WithEvents chkCorporate As System.Windows.Forms.CheckBox
    Friend WithEvents chkWorkersWeekly As System.Windows.Forms.CheckBox
    Friend WithEvents chkAffiliateProgram As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtMYOBName As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents comTABSUser As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents labAPCountry As System.Windows.Forms.Label
    Friend WithEvents labAPState As System.Windows.Forms.Label
    Friend WithEvents labAPPostcode As System.Windows.Forms.Label
    Friend WithEvents labAPSuburb As System.Windows.Forms.Label
    Friend WithEvents labAP1 As System.Windows.Forms.Label
    Friend WithEvents chkSameAP As System.Windows.Forms.CheckBox
    Friend WithEvents txtAPPostcode As System.Windows.Forms.TextBox
    Friend WithEvents txtAPCountry As System.Windows.Forms.TextBox
    Friend WithEvents txtAPState As System.Windows.Forms.TextBox
    Friend WithEvents txtAPSuburb As System.Windows.Forms.TextBox
    Friend WithEvents txtAP2 As System.Windows.Forms.TextBox
    Friend WithEvents txtAP1 As System.Windows.Forms.TextBox
    Friend WithEvents labAPContact As System.Windows.Forms.Label
    Friend WithEvents txtAPContact As System.Windows.Forms.TextBox
    Friend WithEvents labAPEmail As System.Windows.Forms.Label
    Friend WithEvents txtAPEmail As System.Windows.Forms.TextBox
End Class
