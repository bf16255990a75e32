<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDWTWebRTDaily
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDWTWebRTDaily))
        Me.thread = New System.ComponentModel.BackgroundWorker()
        Me.sd = New System.Windows.Forms.SaveFileDialog()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.linkLast120 = New System.Windows.Forms.LinkLabel()
        Me.linkLast90 = New System.Windows.Forms.LinkLabel()
        Me.linkLast60 = New System.Windows.Forms.LinkLabel()
        Me.linkLast30 = New System.Windows.Forms.LinkLabel()
        Me.linkLastMonth = New System.Windows.Forms.LinkLabel()
        Me.linkThisMonth = New System.Windows.Forms.LinkLabel()
        Me.linkToday = New System.Windows.Forms.LinkLabel()
        Me.linkYesterday = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmdDate2 = New System.Windows.Forms.Button()
        Me.txtTravelDate2 = New System.Windows.Forms.TextBox()
        Me.cmdDate1 = New System.Windows.Forms.Button()
        Me.txtTravelDate1 = New System.Windows.Forms.TextBox()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'sd
        '
        Me.sd.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(410, 117)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(324, 117)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 23)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "Save"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox8.Controls.Add(Me.linkLast120)
        Me.GroupBox8.Controls.Add(Me.linkLast90)
        Me.GroupBox8.Controls.Add(Me.linkLast60)
        Me.GroupBox8.Controls.Add(Me.linkLast30)
        Me.GroupBox8.Controls.Add(Me.linkLastMonth)
        Me.GroupBox8.Controls.Add(Me.linkThisMonth)
        Me.GroupBox8.Controls.Add(Me.linkToday)
        Me.GroupBox8.Controls.Add(Me.linkYesterday)
        Me.GroupBox8.Controls.Add(Me.Label1)
        Me.GroupBox8.Controls.Add(Me.Label16)
        Me.GroupBox8.Controls.Add(Me.cmdDate2)
        Me.GroupBox8.Controls.Add(Me.txtTravelDate2)
        Me.GroupBox8.Controls.Add(Me.cmdDate1)
        Me.GroupBox8.Controls.Add(Me.txtTravelDate1)
        Me.GroupBox8.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(478, 94)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Date Range"
        '
        'linkLast120
        '
        Me.linkLast120.AutoSize = True
        Me.linkLast120.Location = New System.Drawing.Point(381, 71)
        Me.linkLast120.Name = "linkLast120"
        Me.linkLast120.Size = New System.Drawing.Size(75, 13)
        Me.linkLast120.TabIndex = 35
        Me.linkLast120.TabStop = True
        Me.linkLast120.Text = "Last 120 Days"
        '
        'linkLast90
        '
        Me.linkLast90.AutoSize = True
        Me.linkLast90.Location = New System.Drawing.Point(381, 53)
        Me.linkLast90.Name = "linkLast90"
        Me.linkLast90.Size = New System.Drawing.Size(69, 13)
        Me.linkLast90.TabIndex = 34
        Me.linkLast90.TabStop = True
        Me.linkLast90.Text = "Last 90 Days"
        '
        'linkLast60
        '
        Me.linkLast60.AutoSize = True
        Me.linkLast60.Location = New System.Drawing.Point(381, 35)
        Me.linkLast60.Name = "linkLast60"
        Me.linkLast60.Size = New System.Drawing.Size(69, 13)
        Me.linkLast60.TabIndex = 33
        Me.linkLast60.TabStop = True
        Me.linkLast60.Text = "Last 60 Days"
        '
        'linkLast30
        '
        Me.linkLast30.AutoSize = True
        Me.linkLast30.Location = New System.Drawing.Point(381, 17)
        Me.linkLast30.Name = "linkLast30"
        Me.linkLast30.Size = New System.Drawing.Size(69, 13)
        Me.linkLast30.TabIndex = 32
        Me.linkLast30.TabStop = True
        Me.linkLast30.Text = "Last 30 Days"
        '
        'linkLastMonth
        '
        Me.linkLastMonth.AutoSize = True
        Me.linkLastMonth.Location = New System.Drawing.Point(266, 71)
        Me.linkLastMonth.Name = "linkLastMonth"
        Me.linkLastMonth.Size = New System.Drawing.Size(60, 13)
        Me.linkLastMonth.TabIndex = 31
        Me.linkLastMonth.TabStop = True
        Me.linkLastMonth.Text = "Last Month"
        '
        'linkThisMonth
        '
        Me.linkThisMonth.AutoSize = True
        Me.linkThisMonth.Location = New System.Drawing.Point(266, 53)
        Me.linkThisMonth.Name = "linkThisMonth"
        Me.linkThisMonth.Size = New System.Drawing.Size(90, 13)
        Me.linkThisMonth.TabIndex = 30
        Me.linkThisMonth.TabStop = True
        Me.linkThisMonth.Text = "This Month so far"
        '
        'linkToday
        '
        Me.linkToday.AutoSize = True
        Me.linkToday.Location = New System.Drawing.Point(266, 35)
        Me.linkToday.Name = "linkToday"
        Me.linkToday.Size = New System.Drawing.Size(37, 13)
        Me.linkToday.TabIndex = 29
        Me.linkToday.TabStop = True
        Me.linkToday.Text = "Today"
        '
        'linkYesterday
        '
        Me.linkYesterday.AutoSize = True
        Me.linkYesterday.Location = New System.Drawing.Point(266, 17)
        Me.linkYesterday.Name = "linkYesterday"
        Me.linkYesterday.Size = New System.Drawing.Size(56, 13)
        Me.linkYesterday.TabIndex = 28
        Me.linkYesterday.TabStop = True
        Me.linkYesterday.Text = "Yesterday"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(38, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 27
        Me.Label1.Text = "Sale End Date:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(32, 30)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(84, 13)
        Me.Label16.TabIndex = 22
        Me.Label16.Text = "Sale Start Date:"
        '
        'cmdDate2
        '
        Me.cmdDate2.Image = CType(resources.GetObject("cmdDate2.Image"), System.Drawing.Image)
        Me.cmdDate2.Location = New System.Drawing.Point(194, 52)
        Me.cmdDate2.Name = "cmdDate2"
        Me.cmdDate2.Size = New System.Drawing.Size(25, 23)
        Me.cmdDate2.TabIndex = 26
        Me.cmdDate2.TabStop = False
        Me.cmdDate2.UseVisualStyleBackColor = True
        '
        'txtTravelDate2
        '
        Me.txtTravelDate2.Location = New System.Drawing.Point(122, 53)
        Me.txtTravelDate2.MaxLength = 10
        Me.txtTravelDate2.Name = "txtTravelDate2"
        Me.txtTravelDate2.Size = New System.Drawing.Size(66, 21)
        Me.txtTravelDate2.TabIndex = 25
        '
        'cmdDate1
        '
        Me.cmdDate1.Image = CType(resources.GetObject("cmdDate1.Image"), System.Drawing.Image)
        Me.cmdDate1.Location = New System.Drawing.Point(194, 25)
        Me.cmdDate1.Name = "cmdDate1"
        Me.cmdDate1.Size = New System.Drawing.Size(25, 23)
        Me.cmdDate1.TabIndex = 24
        Me.cmdDate1.TabStop = False
        Me.cmdDate1.UseVisualStyleBackColor = True
        '
        'txtTravelDate1
        '
        Me.txtTravelDate1.Location = New System.Drawing.Point(122, 26)
        Me.txtTravelDate1.MaxLength = 10
        Me.txtTravelDate1.Name = "txtTravelDate1"
        Me.txtTravelDate1.Size = New System.Drawing.Size(66, 21)
        Me.txtTravelDate1.TabIndex = 23
        '
        'frmDWTWebRTDaily
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(502, 150)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDWTWebRTDaily"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Data Warehouse - Daily Website Revenue & Trips"
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents thread As System.ComponentModel.BackgroundWorker
    Friend WithEvents sd As System.Windows.Forms.SaveFileDialog
    Friend WithEvents cmdCancel As Button
    Friend WithEvents cmdOK As Button
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents linkLast120 As LinkLabel
    Friend WithEvents linkLast90 As LinkLabel
    Friend WithEvents linkLast60 As LinkLabel
    Friend WithEvents linkLast30 As LinkLabel
    Friend WithEvents linkLastMonth As LinkLabel
    Friend WithEvents linkThisMonth As LinkLabel
    Friend WithEvents linkToday As LinkLabel
    Friend WithEvents linkYesterday As LinkLabel
    Friend WithEvents Label1 As Label
    Friend WithEvents Label16 As Label
    Friend WithEvents cmdDate2 As Button
    Friend WithEvents txtTravelDate2 As TextBox
    Friend WithEvents cmdDate1 As Button
    Friend WithEvents txtTravelDate1 As TextBox
End Class
