<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDWTATCJobs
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDWTATCJobs))
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lbDRADETO = New System.Windows.Forms.CheckedListBox()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.comSort2 = New System.Windows.Forms.ComboBox()
        Me.comSort1 = New System.Windows.Forms.ComboBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmdDate2 = New System.Windows.Forms.Button()
        Me.txtSaleDate2 = New System.Windows.Forms.TextBox()
        Me.cmdDate1 = New System.Windows.Forms.Button()
        Me.txtSaleDate1 = New System.Windows.Forms.TextBox()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.comDirection = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.comStation = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.comDriver = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.comDRADETOZone = New System.Windows.Forms.ComboBox()
        Me.comCarType = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.comCompany = New System.Windows.Forms.ComboBox()
        Me.thread = New System.ComponentModel.BackgroundWorker()
        Me.sd = New System.Windows.Forms.SaveFileDialog()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(521, 378)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 10
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(435, 378)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 23)
        Me.cmdOK.TabIndex = 9
        Me.cmdOK.Text = "Save"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lbDRADETO)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(207, 387)
        Me.GroupBox1.TabIndex = 3
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ticket Books"
        '
        'lbDRADETO
        '
        Me.lbDRADETO.CheckOnClick = True
        Me.lbDRADETO.FormattingEnabled = True
        Me.lbDRADETO.Items.AddRange(New Object() {"Job Number", "Limousine Company", "Limousine Driver", "Travel Date", "Car Type", "Jalnonia Connect Zone", "Number of Parties (Stops)", "Total Passengers", "Adults", "Children", "Infants", "Train Station", "Travel Direction", "Pickup Time", "Completion Time", "Expected Job Time", "Operator Charge (no GST)", "GST on Operator Charge", "Operator Charge (inc GST)", "Booking ID", "Party Name"})
        Me.lbDRADETO.Location = New System.Drawing.Point(9, 20)
        Me.lbDRADETO.Name = "lbDRADETO"
        Me.lbDRADETO.Size = New System.Drawing.Size(189, 356)
        Me.lbDRADETO.TabIndex = 0
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label12)
        Me.GroupBox7.Controls.Add(Me.Label11)
        Me.GroupBox7.Controls.Add(Me.comSort2)
        Me.GroupBox7.Controls.Add(Me.comSort1)
        Me.GroupBox7.Location = New System.Drawing.Point(225, 293)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(376, 79)
        Me.GroupBox7.TabIndex = 4
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Sort"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(95, 50)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 13)
        Me.Label12.TabIndex = 4
        Me.Label12.Text = "Then:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(84, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(46, 13)
        Me.Label11.TabIndex = 3
        Me.Label11.Text = "Sort By:"
        '
        'comSort2
        '
        Me.comSort2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comSort2.FormattingEnabled = True
        Me.comSort2.Location = New System.Drawing.Point(136, 47)
        Me.comSort2.Name = "comSort2"
        Me.comSort2.Size = New System.Drawing.Size(225, 21)
        Me.comSort2.Sorted = True
        Me.comSort2.TabIndex = 2
        '
        'comSort1
        '
        Me.comSort1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comSort1.FormattingEnabled = True
        Me.comSort1.Location = New System.Drawing.Point(136, 20)
        Me.comSort1.Name = "comSort1"
        Me.comSort1.Size = New System.Drawing.Size(225, 21)
        Me.comSort1.Sorted = True
        Me.comSort1.TabIndex = 1
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label3)
        Me.GroupBox8.Controls.Add(Me.Label16)
        Me.GroupBox8.Controls.Add(Me.cmdDate2)
        Me.GroupBox8.Controls.Add(Me.txtSaleDate2)
        Me.GroupBox8.Controls.Add(Me.cmdDate1)
        Me.GroupBox8.Controls.Add(Me.txtSaleDate1)
        Me.GroupBox8.Location = New System.Drawing.Point(225, 209)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(376, 78)
        Me.GroupBox8.TabIndex = 3
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Travel Date"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(75, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(55, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "End Date:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(69, 23)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(61, 13)
        Me.Label16.TabIndex = 1
        Me.Label16.Text = "Start Date:"
        '
        'cmdDate2
        '
        Me.cmdDate2.Image = CType(resources.GetObject("cmdDate2.Image"), System.Drawing.Image)
        Me.cmdDate2.Location = New System.Drawing.Point(208, 46)
        Me.cmdDate2.Name = "cmdDate2"
        Me.cmdDate2.Size = New System.Drawing.Size(25, 23)
        Me.cmdDate2.TabIndex = 5
        Me.cmdDate2.TabStop = False
        Me.cmdDate2.UseVisualStyleBackColor = True
        '
        'txtSaleDate2
        '
        Me.txtSaleDate2.Location = New System.Drawing.Point(136, 47)
        Me.txtSaleDate2.MaxLength = 10
        Me.txtSaleDate2.Name = "txtSaleDate2"
        Me.txtSaleDate2.Size = New System.Drawing.Size(66, 21)
        Me.txtSaleDate2.TabIndex = 4
        '
        'cmdDate1
        '
        Me.cmdDate1.Image = CType(resources.GetObject("cmdDate1.Image"), System.Drawing.Image)
        Me.cmdDate1.Location = New System.Drawing.Point(209, 19)
        Me.cmdDate1.Name = "cmdDate1"
        Me.cmdDate1.Size = New System.Drawing.Size(25, 23)
        Me.cmdDate1.TabIndex = 3
        Me.cmdDate1.TabStop = False
        Me.cmdDate1.UseVisualStyleBackColor = True
        '
        'txtSaleDate1
        '
        Me.txtSaleDate1.Location = New System.Drawing.Point(137, 20)
        Me.txtSaleDate1.MaxLength = 10
        Me.txtSaleDate1.Name = "txtSaleDate1"
        Me.txtSaleDate1.Size = New System.Drawing.Size(66, 21)
        Me.txtSaleDate1.TabIndex = 2
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.comDirection)
        Me.GroupBox6.Controls.Add(Me.Label1)
        Me.GroupBox6.Controls.Add(Me.comStation)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.comDriver)
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Controls.Add(Me.comDRADETOZone)
        Me.GroupBox6.Controls.Add(Me.comCarType)
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Controls.Add(Me.comCompany)
        Me.GroupBox6.Location = New System.Drawing.Point(225, 12)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(376, 191)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Ticket Book Criteria"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(44, 133)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 13)
        Me.Label2.TabIndex = 18
        Me.Label2.Text = "Travel Direction:"
        '
        'comDirection
        '
        Me.comDirection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comDirection.FormattingEnabled = True
        Me.comDirection.Items.AddRange(New Object() {"Select One", "Airport to Gold Coast", "Gold Coast to Airport"})
        Me.comDirection.Location = New System.Drawing.Point(136, 130)
        Me.comDirection.Name = "comDirection"
        Me.comDirection.Size = New System.Drawing.Size(225, 21)
        Me.comDirection.TabIndex = 4
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(58, 106)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(72, 13)
        Me.Label1.TabIndex = 16
        Me.Label1.Text = "Train Station:"
        '
        'comStation
        '
        Me.comStation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comStation.FormattingEnabled = True
        Me.comStation.Items.AddRange(New Object() {"Select One", "Helensvale", "Nerang", "Robina"})
        Me.comStation.Location = New System.Drawing.Point(136, 103)
        Me.comStation.Name = "comStation"
        Me.comStation.Size = New System.Drawing.Size(225, 21)
        Me.comStation.TabIndex = 3
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(60, 52)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(70, 13)
        Me.Label15.TabIndex = 14
        Me.Label15.Text = "Driver Name:"
        '
        'comDriver
        '
        Me.comDriver.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comDriver.FormattingEnabled = True
        Me.comDriver.Items.AddRange(New Object() {"Select One", "Email", "Fax", "Phone", "Web"})
        Me.comDriver.Location = New System.Drawing.Point(136, 49)
        Me.comDriver.Name = "comDriver"
        Me.comDriver.Size = New System.Drawing.Size(225, 21)
        Me.comDriver.TabIndex = 1
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(14, 160)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(116, 13)
        Me.Label7.TabIndex = 11
        Me.Label7.Text = "Jalnonia Connect Zone:"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(75, 79)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(55, 13)
        Me.Label8.TabIndex = 9
        Me.Label8.Text = "Car Type:"
        '
        'comDRADETOZone
        '
        Me.comDRADETOZone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comDRADETOZone.FormattingEnabled = True
        Me.comDRADETOZone.Items.AddRange(New Object() {"Select One", "1", "2", "3"})
        Me.comDRADETOZone.Location = New System.Drawing.Point(136, 157)
        Me.comDRADETOZone.Name = "comDRADETOZone"
        Me.comDRADETOZone.Size = New System.Drawing.Size(157, 21)
        Me.comDRADETOZone.TabIndex = 5
        '
        'comCarType
        '
        Me.comCarType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comCarType.FormattingEnabled = True
        Me.comCarType.Items.AddRange(New Object() {"Select One", "Sedan (2)", "B-7 Seater", "Stretch", "People Mover (13 Seater)", "People Mover (21 Seater)", "Taxi"})
        Me.comCarType.Location = New System.Drawing.Point(136, 76)
        Me.comCarType.Name = "comCarType"
        Me.comCarType.Size = New System.Drawing.Size(225, 21)
        Me.comCarType.TabIndex = 2
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(25, 25)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(105, 13)
        Me.Label10.TabIndex = 6
        Me.Label10.Text = "Limousine Company:"
        '
        'comCompany
        '
        Me.comCompany.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comCompany.FormattingEnabled = True
        Me.comCompany.Items.AddRange(New Object() {"Select One"})
        Me.comCompany.Location = New System.Drawing.Point(136, 22)
        Me.comCompany.Name = "comCompany"
        Me.comCompany.Size = New System.Drawing.Size(225, 21)
        Me.comCompany.TabIndex = 0
        '
        'thread
        '
        '
        'sd
        '
        Me.sd.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        '
        'frmDWTATCJobs
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(613, 414)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.cmdOK)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDWTATCJobs"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Data Warehouse - Jalnonia Connect: Itemised Jobs"
        Me.GroupBox1.ResumeLayout(False)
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
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbDRADETO As System.Windows.Forms.CheckedListBox
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents comSort2 As System.Windows.Forms.ComboBox
    Friend WithEvents comSort1 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmdDate2 As System.Windows.Forms.Button
    Friend WithEvents txtSaleDate2 As System.Windows.Forms.TextBox
    Friend WithEvents cmdDate1 As System.Windows.Forms.Button
    Friend WithEvents txtSaleDate1 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents comDriver As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents comDRADETOZone As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents comCarType As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents comCompany As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents comDirection As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents comStation As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents thread As System.ComponentModel.BackgroundWorker
    Friend WithEvents sd As System.Windows.Forms.SaveFileDialog
End Class
