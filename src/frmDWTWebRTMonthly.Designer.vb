<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDWTWebRTMonthly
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
        Me.thread = New System.ComponentModel.BackgroundWorker()
        Me.sd = New System.Windows.Forms.SaveFileDialog()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.udEndYear = New System.Windows.Forms.NumericUpDown()
        Me.udStartYear = New System.Windows.Forms.NumericUpDown()
        Me.comEndMonth = New System.Windows.Forms.ComboBox()
        Me.comStartMonth = New System.Windows.Forms.ComboBox()
        Me.linkLast24 = New System.Windows.Forms.LinkLabel()
        Me.linkLast13 = New System.Windows.Forms.LinkLabel()
        Me.linkLast12 = New System.Windows.Forms.LinkLabel()
        Me.linkLastYear = New System.Windows.Forms.LinkLabel()
        Me.linkThisYear = New System.Windows.Forms.LinkLabel()
        Me.linkLastMonth = New System.Windows.Forms.LinkLabel()
        Me.linkCurrentMonth = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.GroupBox8.SuspendLayout()
        CType(Me.udEndYear, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udStartYear, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.cmdCancel.Location = New System.Drawing.Point(447, 119)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(361, 119)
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
        Me.GroupBox8.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(515, 94)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Date Range"
        '
        'udEndYear
        '
        Me.udEndYear.BackColor = System.Drawing.Color.White
        Me.udEndYear.Location = New System.Drawing.Point(219, 53)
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
        Me.udStartYear.Location = New System.Drawing.Point(219, 26)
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
        Me.comEndMonth.Location = New System.Drawing.Point(107, 53)
        Me.comEndMonth.Name = "comEndMonth"
        Me.comEndMonth.Size = New System.Drawing.Size(102, 21)
        Me.comEndMonth.TabIndex = 4
        '
        'comStartMonth
        '
        Me.comStartMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comStartMonth.FormattingEnabled = True
        Me.comStartMonth.Items.AddRange(New Object() {"January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"})
        Me.comStartMonth.Location = New System.Drawing.Point(107, 26)
        Me.comStartMonth.Name = "comStartMonth"
        Me.comStartMonth.Size = New System.Drawing.Size(102, 21)
        Me.comStartMonth.TabIndex = 1
        '
        'linkLast24
        '
        Me.linkLast24.AutoSize = True
        Me.linkLast24.Location = New System.Drawing.Point(410, 53)
        Me.linkLast24.Name = "linkLast24"
        Me.linkLast24.Size = New System.Drawing.Size(80, 13)
        Me.linkLast24.TabIndex = 12
        Me.linkLast24.TabStop = True
        Me.linkLast24.Text = "Last 24 Months"
        '
        'linkLast13
        '
        Me.linkLast13.AutoSize = True
        Me.linkLast13.Location = New System.Drawing.Point(410, 35)
        Me.linkLast13.Name = "linkLast13"
        Me.linkLast13.Size = New System.Drawing.Size(80, 13)
        Me.linkLast13.TabIndex = 11
        Me.linkLast13.TabStop = True
        Me.linkLast13.Text = "Last 13 Months"
        '
        'linkLast12
        '
        Me.linkLast12.AutoSize = True
        Me.linkLast12.Location = New System.Drawing.Point(410, 17)
        Me.linkLast12.Name = "linkLast12"
        Me.linkLast12.Size = New System.Drawing.Size(80, 13)
        Me.linkLast12.TabIndex = 10
        Me.linkLast12.TabStop = True
        Me.linkLast12.Text = "Last 12 Months"
        '
        'linkLastYear
        '
        Me.linkLastYear.AutoSize = True
        Me.linkLastYear.Location = New System.Drawing.Point(318, 71)
        Me.linkLastYear.Name = "linkLastYear"
        Me.linkLastYear.Size = New System.Drawing.Size(52, 13)
        Me.linkLastYear.TabIndex = 9
        Me.linkLastYear.TabStop = True
        Me.linkLastYear.Text = "Last Year"
        '
        'linkThisYear
        '
        Me.linkThisYear.AutoSize = True
        Me.linkThisYear.Location = New System.Drawing.Point(318, 53)
        Me.linkThisYear.Name = "linkThisYear"
        Me.linkThisYear.Size = New System.Drawing.Size(82, 13)
        Me.linkThisYear.TabIndex = 8
        Me.linkThisYear.TabStop = True
        Me.linkThisYear.Text = "This Year so far"
        '
        'linkLastMonth
        '
        Me.linkLastMonth.AutoSize = True
        Me.linkLastMonth.Location = New System.Drawing.Point(318, 35)
        Me.linkLastMonth.Name = "linkLastMonth"
        Me.linkLastMonth.Size = New System.Drawing.Size(60, 13)
        Me.linkLastMonth.TabIndex = 7
        Me.linkLastMonth.TabStop = True
        Me.linkLastMonth.Text = "Last Month"
        '
        'linkCurrentMonth
        '
        Me.linkCurrentMonth.AutoSize = True
        Me.linkCurrentMonth.Location = New System.Drawing.Point(318, 17)
        Me.linkCurrentMonth.Name = "linkCurrentMonth"
        Me.linkCurrentMonth.Size = New System.Drawing.Size(77, 13)
        Me.linkCurrentMonth.TabIndex = 6
        Me.linkCurrentMonth.TabStop = True
        Me.linkCurrentMonth.Text = "Current Month"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(39, 56)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(62, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "End Month:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(33, 28)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(68, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Start Month:"
        '
        'frmDWTWebRTMonthly
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(539, 152)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDWTWebRTMonthly"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Data Warehouse - Monthly Website Revenue & Trips"
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.udEndYear, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udStartYear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents thread As System.ComponentModel.BackgroundWorker
    Friend WithEvents sd As System.Windows.Forms.SaveFileDialog
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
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
End Class
