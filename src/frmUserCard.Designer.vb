<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUserCard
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUserCard))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmdAliases = New System.Windows.Forms.Button()
        Me.cmdCO2 = New System.Windows.Forms.Button()
        Me.cmdKeywords = New System.Windows.Forms.Button()
        Me.cmdFiles = New System.Windows.Forms.Button()
        Me.cmdNotes = New System.Windows.Forms.Button()
        Me.cmdDelete = New System.Windows.Forms.Button()
        Me.cmdEdit = New System.Windows.Forms.Button()
        Me.labContact = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.labPhone = New System.Windows.Forms.Label()
        Me.labMobile = New System.Windows.Forms.Label()
        Me.labFax = New System.Windows.Forms.Label()
        Me.labABN = New System.Windows.Forms.Label()
        Me.labOrganisation = New System.Windows.Forms.Label()
        Me.labDepartment = New System.Windows.Forms.Label()
        Me.labIndividual = New System.Windows.Forms.Label()
        Me.labBA1 = New System.Windows.Forms.Label()
        Me.labBA2 = New System.Windows.Forms.Label()
        Me.labPA1 = New System.Windows.Forms.Label()
        Me.labPA2 = New System.Windows.Forms.Label()
        Me.labClasses = New System.Windows.Forms.Label()
        Me.labEmail = New System.Windows.Forms.LinkLabel()
        Me.labWeb = New System.Windows.Forms.LinkLabel()
        Me.labJournal = New System.Windows.Forms.Label()
        Me.labAttachments = New System.Windows.Forms.Label()
        Me.od = New System.Windows.Forms.OpenFileDialog()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.labCategory = New System.Windows.Forms.Label()
        Me.labSegment = New System.Windows.Forms.Label()
        Me.cmCO2 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.PrintChecklistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PDFChecklistToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EmailCarbonCertificateToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.labCreation = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmCO2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.cmdAliases)
        Me.GroupBox1.Controls.Add(Me.cmdCO2)
        Me.GroupBox1.Controls.Add(Me.cmdKeywords)
        Me.GroupBox1.Controls.Add(Me.cmdFiles)
        Me.GroupBox1.Controls.Add(Me.cmdNotes)
        Me.GroupBox1.Controls.Add(Me.cmdDelete)
        Me.GroupBox1.Controls.Add(Me.cmdEdit)
        Me.GroupBox1.Location = New System.Drawing.Point(341, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(123, 252)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Actions"
        '
        'cmdAliases
        '
        Me.cmdAliases.Image = CType(resources.GetObject("cmdAliases.Image"), System.Drawing.Image)
        Me.cmdAliases.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdAliases.Location = New System.Drawing.Point(65, 130)
        Me.cmdAliases.Name = "cmdAliases"
        Me.cmdAliases.Size = New System.Drawing.Size(53, 50)
        Me.cmdAliases.TabIndex = 5
        Me.cmdAliases.Text = "Aliases"
        Me.cmdAliases.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdAliases.UseVisualStyleBackColor = True
        '
        'cmdCO2
        '
        Me.cmdCO2.Image = CType(resources.GetObject("cmdCO2.Image"), System.Drawing.Image)
        Me.cmdCO2.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdCO2.Location = New System.Drawing.Point(6, 186)
        Me.cmdCO2.Name = "cmdCO2"
        Me.cmdCO2.Size = New System.Drawing.Size(53, 50)
        Me.cmdCO2.TabIndex = 6
        Me.cmdCO2.Text = "CO2"
        Me.cmdCO2.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdCO2.UseVisualStyleBackColor = True
        '
        'cmdKeywords
        '
        Me.cmdKeywords.Image = CType(resources.GetObject("cmdKeywords.Image"), System.Drawing.Image)
        Me.cmdKeywords.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdKeywords.Location = New System.Drawing.Point(6, 130)
        Me.cmdKeywords.Name = "cmdKeywords"
        Me.cmdKeywords.Size = New System.Drawing.Size(53, 50)
        Me.cmdKeywords.TabIndex = 4
        Me.cmdKeywords.Text = "Key Words"
        Me.cmdKeywords.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdKeywords.UseVisualStyleBackColor = True
        '
        'cmdFiles
        '
        Me.cmdFiles.Image = CType(resources.GetObject("cmdFiles.Image"), System.Drawing.Image)
        Me.cmdFiles.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdFiles.Location = New System.Drawing.Point(65, 76)
        Me.cmdFiles.Name = "cmdFiles"
        Me.cmdFiles.Size = New System.Drawing.Size(53, 50)
        Me.cmdFiles.TabIndex = 3
        Me.cmdFiles.Text = "Files"
        Me.cmdFiles.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdFiles.UseVisualStyleBackColor = True
        '
        'cmdNotes
        '
        Me.cmdNotes.Image = CType(resources.GetObject("cmdNotes.Image"), System.Drawing.Image)
        Me.cmdNotes.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdNotes.Location = New System.Drawing.Point(6, 76)
        Me.cmdNotes.Name = "cmdNotes"
        Me.cmdNotes.Size = New System.Drawing.Size(53, 50)
        Me.cmdNotes.TabIndex = 2
        Me.cmdNotes.Text = "Notes"
        Me.cmdNotes.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdNotes.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Image = CType(resources.GetObject("cmdDelete.Image"), System.Drawing.Image)
        Me.cmdDelete.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdDelete.Location = New System.Drawing.Point(65, 20)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(53, 50)
        Me.cmdDelete.TabIndex = 1
        Me.cmdDelete.Text = "Delete"
        Me.cmdDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdEdit
        '
        Me.cmdEdit.Image = CType(resources.GetObject("cmdEdit.Image"), System.Drawing.Image)
        Me.cmdEdit.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdEdit.Location = New System.Drawing.Point(6, 20)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(53, 50)
        Me.cmdEdit.TabIndex = 0
        Me.cmdEdit.Text = "Edit"
        Me.cmdEdit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdEdit.UseVisualStyleBackColor = True
        '
        'labContact
        '
        Me.labContact.AutoEllipsis = True
        Me.labContact.AutoSize = True
        Me.labContact.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labContact.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.labContact.Location = New System.Drawing.Point(12, 7)
        Me.labContact.MaximumSize = New System.Drawing.Size(318, 17)
        Me.labContact.Name = "labContact"
        Me.labContact.Size = New System.Drawing.Size(93, 14)
        Me.labContact.TabIndex = 1
        Me.labContact.Text = "Contact Name"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.LightGray
        Me.PictureBox1.Location = New System.Drawing.Point(12, 25)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(315, 5)
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.LightGray
        Me.PictureBox2.Location = New System.Drawing.Point(12, 107)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(315, 5)
        Me.PictureBox2.TabIndex = 3
        Me.PictureBox2.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.BackColor = System.Drawing.Color.LightGray
        Me.PictureBox3.Location = New System.Drawing.Point(12, 180)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(315, 5)
        Me.PictureBox3.TabIndex = 4
        Me.PictureBox3.TabStop = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label2.Location = New System.Drawing.Point(12, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 13)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Phone:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label3.Location = New System.Drawing.Point(170, 33)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Fax:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label4.Location = New System.Drawing.Point(12, 46)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(41, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Mobile:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label5.Location = New System.Drawing.Point(170, 46)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(31, 13)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "ABN:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label6.Location = New System.Drawing.Point(12, 91)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(79, 13)
        Me.Label6.TabIndex = 9
        Me.Label6.Text = "Contact Name:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label7.Location = New System.Drawing.Point(12, 78)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(68, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Department:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label8.Location = New System.Drawing.Point(12, 65)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 13)
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Organisation:"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label9.Location = New System.Drawing.Point(12, 115)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(74, 13)
        Me.Label9.TabIndex = 12
        Me.Label9.Text = "Bus. Address:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label11.Location = New System.Drawing.Point(12, 151)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(82, 13)
        Me.Label11.TabIndex = 14
        Me.Label11.Text = "Postal Address:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label10.Location = New System.Drawing.Point(12, 188)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(35, 13)
        Me.Label10.TabIndex = 15
        Me.Label10.Text = "Email:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label12.Location = New System.Drawing.Point(12, 201)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 13)
        Me.Label12.TabIndex = 16
        Me.Label12.Text = "Web:"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label13.Location = New System.Drawing.Point(12, 221)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(47, 13)
        Me.Label13.TabIndex = 17
        Me.Label13.Text = "Classes:"
        '
        'labPhone
        '
        Me.labPhone.AutoEllipsis = True
        Me.labPhone.AutoSize = True
        Me.labPhone.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labPhone.Location = New System.Drawing.Point(59, 33)
        Me.labPhone.MaximumSize = New System.Drawing.Size(97, 13)
        Me.labPhone.Name = "labPhone"
        Me.labPhone.Size = New System.Drawing.Size(0, 13)
        Me.labPhone.TabIndex = 18
        '
        'labMobile
        '
        Me.labMobile.AutoEllipsis = True
        Me.labMobile.AutoSize = True
        Me.labMobile.Location = New System.Drawing.Point(59, 46)
        Me.labMobile.MaximumSize = New System.Drawing.Size(97, 13)
        Me.labMobile.Name = "labMobile"
        Me.labMobile.Size = New System.Drawing.Size(0, 13)
        Me.labMobile.TabIndex = 19
        '
        'labFax
        '
        Me.labFax.AutoEllipsis = True
        Me.labFax.AutoSize = True
        Me.labFax.Location = New System.Drawing.Point(205, 33)
        Me.labFax.MaximumSize = New System.Drawing.Size(97, 13)
        Me.labFax.Name = "labFax"
        Me.labFax.Size = New System.Drawing.Size(0, 13)
        Me.labFax.TabIndex = 20
        '
        'labABN
        '
        Me.labABN.AutoEllipsis = True
        Me.labABN.AutoSize = True
        Me.labABN.Location = New System.Drawing.Point(205, 46)
        Me.labABN.MaximumSize = New System.Drawing.Size(97, 13)
        Me.labABN.Name = "labABN"
        Me.labABN.Size = New System.Drawing.Size(0, 13)
        Me.labABN.TabIndex = 21
        '
        'labOrganisation
        '
        Me.labOrganisation.AutoEllipsis = True
        Me.labOrganisation.AutoSize = True
        Me.labOrganisation.Location = New System.Drawing.Point(97, 65)
        Me.labOrganisation.MaximumSize = New System.Drawing.Size(229, 13)
        Me.labOrganisation.Name = "labOrganisation"
        Me.labOrganisation.Size = New System.Drawing.Size(0, 13)
        Me.labOrganisation.TabIndex = 22
        '
        'labDepartment
        '
        Me.labDepartment.AutoEllipsis = True
        Me.labDepartment.AutoSize = True
        Me.labDepartment.Location = New System.Drawing.Point(97, 78)
        Me.labDepartment.MaximumSize = New System.Drawing.Size(229, 13)
        Me.labDepartment.Name = "labDepartment"
        Me.labDepartment.Size = New System.Drawing.Size(0, 13)
        Me.labDepartment.TabIndex = 23
        '
        'labIndividual
        '
        Me.labIndividual.AutoEllipsis = True
        Me.labIndividual.AutoSize = True
        Me.labIndividual.Location = New System.Drawing.Point(97, 91)
        Me.labIndividual.MaximumSize = New System.Drawing.Size(229, 13)
        Me.labIndividual.Name = "labIndividual"
        Me.labIndividual.Size = New System.Drawing.Size(0, 13)
        Me.labIndividual.TabIndex = 24
        '
        'labBA1
        '
        Me.labBA1.AutoEllipsis = True
        Me.labBA1.AutoSize = True
        Me.labBA1.Location = New System.Drawing.Point(97, 115)
        Me.labBA1.MaximumSize = New System.Drawing.Size(229, 13)
        Me.labBA1.Name = "labBA1"
        Me.labBA1.Size = New System.Drawing.Size(0, 13)
        Me.labBA1.TabIndex = 25
        '
        'labBA2
        '
        Me.labBA2.AutoEllipsis = True
        Me.labBA2.AutoSize = True
        Me.labBA2.Location = New System.Drawing.Point(97, 128)
        Me.labBA2.MaximumSize = New System.Drawing.Size(229, 13)
        Me.labBA2.Name = "labBA2"
        Me.labBA2.Size = New System.Drawing.Size(0, 13)
        Me.labBA2.TabIndex = 26
        '
        'labPA1
        '
        Me.labPA1.AutoEllipsis = True
        Me.labPA1.AutoSize = True
        Me.labPA1.Location = New System.Drawing.Point(97, 151)
        Me.labPA1.MaximumSize = New System.Drawing.Size(229, 13)
        Me.labPA1.Name = "labPA1"
        Me.labPA1.Size = New System.Drawing.Size(0, 13)
        Me.labPA1.TabIndex = 27
        '
        'labPA2
        '
        Me.labPA2.AutoEllipsis = True
        Me.labPA2.AutoSize = True
        Me.labPA2.Location = New System.Drawing.Point(97, 164)
        Me.labPA2.MaximumSize = New System.Drawing.Size(229, 13)
        Me.labPA2.Name = "labPA2"
        Me.labPA2.Size = New System.Drawing.Size(0, 13)
        Me.labPA2.TabIndex = 28
        '
        'labClasses
        '
        Me.labClasses.AutoEllipsis = True
        Me.labClasses.AutoSize = True
        Me.labClasses.Location = New System.Drawing.Point(65, 221)
        Me.labClasses.MaximumSize = New System.Drawing.Size(265, 13)
        Me.labClasses.Name = "labClasses"
        Me.labClasses.Size = New System.Drawing.Size(0, 13)
        Me.labClasses.TabIndex = 29
        '
        'labEmail
        '
        Me.labEmail.AutoEllipsis = True
        Me.labEmail.AutoSize = True
        Me.labEmail.Location = New System.Drawing.Point(65, 188)
        Me.labEmail.MaximumSize = New System.Drawing.Size(265, 13)
        Me.labEmail.Name = "labEmail"
        Me.labEmail.Size = New System.Drawing.Size(0, 13)
        Me.labEmail.TabIndex = 30
        '
        'labWeb
        '
        Me.labWeb.AutoEllipsis = True
        Me.labWeb.AutoSize = True
        Me.labWeb.Location = New System.Drawing.Point(65, 201)
        Me.labWeb.MaximumSize = New System.Drawing.Size(265, 13)
        Me.labWeb.Name = "labWeb"
        Me.labWeb.Size = New System.Drawing.Size(0, 13)
        Me.labWeb.TabIndex = 31
        '
        'labJournal
        '
        Me.labJournal.AutoSize = True
        Me.labJournal.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labJournal.Location = New System.Drawing.Point(12, 267)
        Me.labJournal.Name = "labJournal"
        Me.labJournal.Size = New System.Drawing.Size(166, 13)
        Me.labJournal.TabIndex = 32
        Me.labJournal.Text = "This contact has 0 journal entries"
        '
        'labAttachments
        '
        Me.labAttachments.AutoSize = True
        Me.labAttachments.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labAttachments.Location = New System.Drawing.Point(12, 283)
        Me.labAttachments.Name = "labAttachments"
        Me.labAttachments.Size = New System.Drawing.Size(157, 13)
        Me.labAttachments.TabIndex = 33
        Me.labAttachments.Text = "This contact has 0 attachments"
        '
        'od
        '
        Me.od.FileName = "OpenFileDialog1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label1.Location = New System.Drawing.Point(12, 236)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(92, 13)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "Market Category:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label14.Location = New System.Drawing.Point(12, 251)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(89, 13)
        Me.Label14.TabIndex = 35
        Me.Label14.Text = "Market Segment:"
        '
        'labCategory
        '
        Me.labCategory.AutoEllipsis = True
        Me.labCategory.AutoSize = True
        Me.labCategory.Location = New System.Drawing.Point(110, 236)
        Me.labCategory.MaximumSize = New System.Drawing.Size(265, 13)
        Me.labCategory.Name = "labCategory"
        Me.labCategory.Size = New System.Drawing.Size(32, 13)
        Me.labCategory.TabIndex = 36
        Me.labCategory.Text = "None"
        '
        'labSegment
        '
        Me.labSegment.AutoEllipsis = True
        Me.labSegment.AutoSize = True
        Me.labSegment.Location = New System.Drawing.Point(110, 251)
        Me.labSegment.MaximumSize = New System.Drawing.Size(265, 13)
        Me.labSegment.Name = "labSegment"
        Me.labSegment.Size = New System.Drawing.Size(32, 13)
        Me.labSegment.TabIndex = 37
        Me.labSegment.Text = "None"
        '
        'cmCO2
        '
        Me.cmCO2.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.PrintChecklistToolStripMenuItem, Me.PDFChecklistToolStripMenuItem, Me.EmailCarbonCertificateToolStripMenuItem})
        Me.cmCO2.Name = "cmChecklist"
        Me.cmCO2.Size = New System.Drawing.Size(203, 70)
        '
        'PrintChecklistToolStripMenuItem
        '
        Me.PrintChecklistToolStripMenuItem.Image = CType(resources.GetObject("PrintChecklistToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PrintChecklistToolStripMenuItem.Name = "PrintChecklistToolStripMenuItem"
        Me.PrintChecklistToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.PrintChecklistToolStripMenuItem.Text = "Print Carbon Certificate"
        '
        'PDFChecklistToolStripMenuItem
        '
        Me.PDFChecklistToolStripMenuItem.Image = CType(resources.GetObject("PDFChecklistToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PDFChecklistToolStripMenuItem.Name = "PDFChecklistToolStripMenuItem"
        Me.PDFChecklistToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.PDFChecklistToolStripMenuItem.Text = "PDF Carbon Certificate"
        '
        'EmailCarbonCertificateToolStripMenuItem
        '
        Me.EmailCarbonCertificateToolStripMenuItem.Image = CType(resources.GetObject("EmailCarbonCertificateToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EmailCarbonCertificateToolStripMenuItem.Name = "EmailCarbonCertificateToolStripMenuItem"
        Me.EmailCarbonCertificateToolStripMenuItem.Size = New System.Drawing.Size(202, 22)
        Me.EmailCarbonCertificateToolStripMenuItem.Text = "Email Carbon Certificate"
        '
        'PrintDocument1
        '
        Me.PrintDocument1.DocumentName = "Carbon Certificate"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.AllowPrintToFile = False
        Me.PrintDialog1.UseEXDialog = True
        '
        'labCreation
        '
        Me.labCreation.AutoSize = True
        Me.labCreation.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labCreation.Location = New System.Drawing.Point(355, 279)
        Me.labCreation.Name = "labCreation"
        Me.labCreation.Size = New System.Drawing.Size(109, 13)
        Me.labCreation.TabIndex = 38
        Me.labCreation.Text = "Created: 27/12/2001"
        '
        'frmUserCard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(476, 301)
        Me.Controls.Add(Me.labCreation)
        Me.Controls.Add(Me.labSegment)
        Me.Controls.Add(Me.labCategory)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.labJournal)
        Me.Controls.Add(Me.labWeb)
        Me.Controls.Add(Me.labEmail)
        Me.Controls.Add(Me.labClasses)
        Me.Controls.Add(Me.labPA2)
        Me.Controls.Add(Me.labPA1)
        Me.Controls.Add(Me.labBA2)
        Me.Controls.Add(Me.labBA1)
        Me.Controls.Add(Me.labIndividual)
        Me.Controls.Add(Me.labDepartment)
        Me.Controls.Add(Me.labOrganisation)
        Me.Controls.Add(Me.labABN)
        Me.Controls.Add(Me.labFax)
        Me.Controls.Add(Me.labMobile)
        Me.Controls.Add(Me.labPhone)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.labContact)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.labAttachments)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUserCard"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Contact Card"
        Me.GroupBox1.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmCO2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents labContact As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents labPhone As System.Windows.Forms.Label
    Friend WithEvents labMobile As System.Windows.Forms.Label
    Friend WithEvents labFax As System.Windows.Forms.Label
    Friend WithEvents labABN As System.Windows.Forms.Label
    Friend WithEvents labOrganisation As System.Windows.Forms.Label
    Friend WithEvents labDepartment As System.Windows.Forms.Label
    Friend WithEvents labIndividual As System.Windows.Forms.Label
    Friend WithEvents labBA1 As System.Windows.Forms.Label
    Friend WithEvents labBA2 As System.Windows.Forms.Label
    Friend WithEvents labPA1 As System.Windows.Forms.Label
    Friend WithEvents labPA2 As System.Windows.Forms.Label
    Friend WithEvents labClasses As System.Windows.Forms.Label
    Friend WithEvents labEmail As System.Windows.Forms.LinkLabel
    Friend WithEvents labWeb As System.Windows.Forms.LinkLabel
    Friend WithEvents labJournal As System.Windows.Forms.Label
    Friend WithEvents labAttachments As System.Windows.Forms.Label
    Friend WithEvents cmdCO2 As System.Windows.Forms.Button
    Friend WithEvents cmdKeywords As System.Windows.Forms.Button
    Friend WithEvents cmdFiles As System.Windows.Forms.Button
    Friend WithEvents cmdNotes As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdEdit As System.Windows.Forms.Button
    Friend WithEvents cmdAliases As System.Windows.Forms.Button
    Friend WithEvents od As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents labCategory As System.Windows.Forms.Label
    Friend WithEvents labSegment As System.Windows.Forms.Label
    Friend WithEvents cmCO2 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents PrintChecklistToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PDFChecklistToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EmailCarbonCertificateToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents labCreation As System.Windows.Forms.Label
End Class
