<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDRADETOScheduleJob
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDRADETOScheduleJob))
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.comZone = New System.Windows.Forms.ComboBox()
        Me.chkSingleDrop = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.comCarType = New System.Windows.Forms.ComboBox()
        Me.labTaxiFare = New System.Windows.Forms.Label()
        Me.txtAmount = New System.Windows.Forms.TextBox()
        Me.labJobNumber = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.labPassengers = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.labStation = New System.Windows.Forms.Label()
        Me.labStationType = New System.Windows.Forms.Label()
        Me.cmdJobSheet = New System.Windows.Forms.Button()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.comJobLength = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtPickupTime = New System.Windows.Forms.TextBox()
        Me.lv = New System.Windows.Forms.ListView()
        Me.cm = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.mnuViewBooking = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.printJobSheet = New System.Drawing.Printing.PrintDocument()
        Me.GroupBox2.SuspendLayout()
        Me.cm.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.comZone)
        Me.GroupBox2.Controls.Add(Me.chkSingleDrop)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Controls.Add(Me.comCarType)
        Me.GroupBox2.Controls.Add(Me.labTaxiFare)
        Me.GroupBox2.Controls.Add(Me.txtAmount)
        Me.GroupBox2.Controls.Add(Me.labJobNumber)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.labPassengers)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.labStation)
        Me.GroupBox2.Controls.Add(Me.labStationType)
        Me.GroupBox2.Controls.Add(Me.cmdJobSheet)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.comJobLength)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtPickupTime)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(504, 222)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Job Specifics"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(81, 132)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 12
        Me.Label3.Text = "Zone:"
        '
        'comZone
        '
        Me.comZone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comZone.FormattingEnabled = True
        Me.comZone.Items.AddRange(New Object() {"Zone 1", "Zone 2", "Zone 1 Extra", "Zone 2 Extra"})
        Me.comZone.Location = New System.Drawing.Point(125, 129)
        Me.comZone.Name = "comZone"
        Me.comZone.Size = New System.Drawing.Size(103, 21)
        Me.comZone.TabIndex = 13
        '
        'chkSingleDrop
        '
        Me.chkSingleDrop.AutoSize = True
        Me.chkSingleDrop.Location = New System.Drawing.Point(125, 187)
        Me.chkSingleDrop.Name = "chkSingleDrop"
        Me.chkSingleDrop.Size = New System.Drawing.Size(244, 17)
        Me.chkSingleDrop.TabIndex = 16
        Me.chkSingleDrop.Text = "All Parties Travelling to/from a Single Location"
        Me.chkSingleDrop.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(61, 78)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Car Type:"
        '
        'comCarType
        '
        Me.comCarType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comCarType.FormattingEnabled = True
        Me.comCarType.Items.AddRange(New Object() {"Sedan (2)", "B-7 Seater", "Stretch", "People Mover (13 Seater)", "People Mover (21 Seater)", "Taxi"})
        Me.comCarType.Location = New System.Drawing.Point(125, 75)
        Me.comCarType.Name = "comCarType"
        Me.comCarType.Size = New System.Drawing.Size(195, 21)
        Me.comCarType.TabIndex = 9
        '
        'labTaxiFare
        '
        Me.labTaxiFare.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.labTaxiFare.AutoSize = True
        Me.labTaxiFare.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTaxiFare.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labTaxiFare.Location = New System.Drawing.Point(259, 117)
        Me.labTaxiFare.Name = "labTaxiFare"
        Me.labTaxiFare.Size = New System.Drawing.Size(130, 13)
        Me.labTaxiFare.TabIndex = 17
        Me.labTaxiFare.Text = "Limousine Charge ($):"
        '
        'txtAmount
        '
        Me.txtAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtAmount.Location = New System.Drawing.Point(395, 114)
        Me.txtAmount.MaxLength = 5
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(103, 21)
        Me.txtAmount.TabIndex = 18
        '
        'labJobNumber
        '
        Me.labJobNumber.AutoSize = True
        Me.labJobNumber.Location = New System.Drawing.Point(122, 21)
        Me.labJobNumber.Name = "labJobNumber"
        Me.labJobNumber.Size = New System.Drawing.Size(13, 13)
        Me.labJobNumber.TabIndex = 1
        Me.labJobNumber.Text = "0"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(48, 21)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Job Number:"
        '
        'labPassengers
        '
        Me.labPassengers.AutoSize = True
        Me.labPassengers.Location = New System.Drawing.Point(308, 21)
        Me.labPassengers.Name = "labPassengers"
        Me.labPassengers.Size = New System.Drawing.Size(13, 13)
        Me.labPassengers.TabIndex = 3
        Me.labPassengers.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(209, 21)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(93, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Total Passengers:"
        '
        'labStation
        '
        Me.labStation.AutoSize = True
        Me.labStation.Location = New System.Drawing.Point(122, 44)
        Me.labStation.Name = "labStation"
        Me.labStation.Size = New System.Drawing.Size(41, 13)
        Me.labStation.TabIndex = 5
        Me.labStation.Text = "Station"
        '
        'labStationType
        '
        Me.labStationType.AutoSize = True
        Me.labStationType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labStationType.Location = New System.Drawing.Point(34, 44)
        Me.labStationType.Name = "labStationType"
        Me.labStationType.Size = New System.Drawing.Size(83, 13)
        Me.labStationType.TabIndex = 4
        Me.labStationType.Text = "Pick-Up Station:"
        '
        'cmdJobSheet
        '
        Me.cmdJobSheet.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdJobSheet.Image = CType(resources.GetObject("cmdJobSheet.Image"), System.Drawing.Image)
        Me.cmdJobSheet.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdJobSheet.Location = New System.Drawing.Point(445, 20)
        Me.cmdJobSheet.Name = "cmdJobSheet"
        Me.cmdJobSheet.Size = New System.Drawing.Size(53, 50)
        Me.cmdJobSheet.TabIndex = 19
        Me.cmdJobSheet.Text = "Print"
        Me.cmdJobSheet.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdJobSheet.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(52, 107)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 13)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Job Length:"
        '
        'comJobLength
        '
        Me.comJobLength.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comJobLength.FormattingEnabled = True
        Me.comJobLength.Items.AddRange(New Object() {"10 Mins", "15 Mins", "20 Mins", "25 Mins", "30 Mins", "35 Mins", "40 Mins", "45 Mins", "50 Mins", "55 Mins", "60 Mins"})
        Me.comJobLength.Location = New System.Drawing.Point(125, 102)
        Me.comJobLength.Name = "comJobLength"
        Me.comJobLength.Size = New System.Drawing.Size(103, 21)
        Me.comJobLength.TabIndex = 11
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label4.Location = New System.Drawing.Point(45, 159)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 13)
        Me.Label4.TabIndex = 14
        Me.Label4.Text = "Pick-Up Time:"
        '
        'txtPickupTime
        '
        Me.txtPickupTime.Location = New System.Drawing.Point(125, 156)
        Me.txtPickupTime.MaxLength = 5
        Me.txtPickupTime.Name = "txtPickupTime"
        Me.txtPickupTime.Size = New System.Drawing.Size(103, 21)
        Me.txtPickupTime.TabIndex = 15
        '
        'lv
        '
        Me.lv.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lv.ContextMenuStrip = Me.cm
        Me.lv.LargeImageList = Me.ImageList1
        Me.lv.Location = New System.Drawing.Point(12, 243)
        Me.lv.MultiSelect = False
        Me.lv.Name = "lv"
        Me.lv.Size = New System.Drawing.Size(505, 101)
        Me.lv.TabIndex = 1
        Me.lv.UseCompatibleStateImageBehavior = False
        '
        'cm
        '
        Me.cm.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuViewBooking})
        Me.cm.Name = "cm"
        Me.cm.Size = New System.Drawing.Size(147, 26)
        '
        'mnuViewBooking
        '
        Me.mnuViewBooking.Name = "mnuViewBooking"
        Me.mnuViewBooking.Size = New System.Drawing.Size(146, 22)
        Me.mnuViewBooking.Text = "&View Booking"
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "a1.bmp")
        Me.ImageList1.Images.SetKeyName(1, "a1_g.bmp")
        Me.ImageList1.Images.SetKeyName(2, "gc1.bmp")
        Me.ImageList1.Images.SetKeyName(3, "gc1_g.bmp")
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(436, 353)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.Location = New System.Drawing.Point(350, 353)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 23)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.Active = False
        Me.ToolTip1.AutoPopDelay = 32000
        Me.ToolTip1.InitialDelay = 500
        Me.ToolTip1.IsBalloon = True
        Me.ToolTip1.ReshowDelay = 100
        Me.ToolTip1.ToolTipIcon = System.Windows.Forms.ToolTipIcon.Info
        Me.ToolTip1.ToolTipTitle = "Transfer Details"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.AllowPrintToFile = False
        Me.PrintDialog1.Document = Me.printJobSheet
        Me.PrintDialog1.UseEXDialog = True
        '
        'printJobSheet
        '
        Me.printJobSheet.DocumentName = "Job Sheet"
        '
        'frmDRADETOScheduleJob
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(528, 384)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.lv)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDRADETOScheduleJob"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Schedule Jalnonia Connect Job"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.cm.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents lv As System.Windows.Forms.ListView
    Friend WithEvents Label5 As Label
    Friend WithEvents comJobLength As ComboBox
    Friend WithEvents Label4 As Label
    Friend WithEvents txtPickupTime As TextBox
    Friend WithEvents cmdCancel As Button
    Friend WithEvents cmdOK As Button
    Friend WithEvents cmdJobSheet As Button
    Friend WithEvents ImageList1 As ImageList
    Friend WithEvents ToolTip1 As ToolTip
    Friend WithEvents PrintDialog1 As PrintDialog
    Friend WithEvents printJobSheet As Printing.PrintDocument
    Friend WithEvents labStation As Label
    Friend WithEvents labStationType As Label
    Friend WithEvents labPassengers As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents cm As ContextMenuStrip
    Friend WithEvents mnuViewBooking As ToolStripMenuItem
    Friend WithEvents labJobNumber As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents labTaxiFare As Label
    Friend WithEvents txtAmount As TextBox
    Friend WithEvents Label1 As Label
    Friend WithEvents comCarType As ComboBox
    Friend WithEvents chkSingleDrop As CheckBox
    Friend WithEvents Label3 As Label
    Friend WithEvents comZone As ComboBox
End Class
