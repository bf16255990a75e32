<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTimetablePublicHolidays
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.cmdDeleteHoliday = New System.Windows.Forms.Button()
        Me.cmdNewHoliday = New System.Windows.Forms.Button()
        Me.lv = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.cmdDeleteTrackwork = New System.Windows.Forms.Button()
        Me.cmdNewTrackwork = New System.Windows.Forms.Button()
        Me.lvTrackwork = New System.Windows.Forms.ListView()
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.cmdDeleteHoliday)
        Me.GroupBox1.Controls.Add(Me.cmdNewHoliday)
        Me.GroupBox1.Controls.Add(Me.lv)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(160, 280)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Public Holidays"
        '
        'cmdDeleteHoliday
        '
        Me.cmdDeleteHoliday.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdDeleteHoliday.Location = New System.Drawing.Point(80, 249)
        Me.cmdDeleteHoliday.Name = "cmdDeleteHoliday"
        Me.cmdDeleteHoliday.Size = New System.Drawing.Size(68, 23)
        Me.cmdDeleteHoliday.TabIndex = 2
        Me.cmdDeleteHoliday.Text = "Delete"
        Me.cmdDeleteHoliday.UseVisualStyleBackColor = True
        '
        'cmdNewHoliday
        '
        Me.cmdNewHoliday.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdNewHoliday.Location = New System.Drawing.Point(6, 249)
        Me.cmdNewHoliday.Name = "cmdNewHoliday"
        Me.cmdNewHoliday.Size = New System.Drawing.Size(68, 23)
        Me.cmdNewHoliday.TabIndex = 1
        Me.cmdNewHoliday.Text = "New"
        Me.cmdNewHoliday.UseVisualStyleBackColor = True
        '
        'lv
        '
        Me.lv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1})
        Me.lv.FullRowSelect = True
        Me.lv.GridLines = True
        Me.lv.HideSelection = False
        Me.lv.Location = New System.Drawing.Point(6, 20)
        Me.lv.MultiSelect = False
        Me.lv.Name = "lv"
        Me.lv.Size = New System.Drawing.Size(142, 223)
        Me.lv.TabIndex = 0
        Me.lv.UseCompatibleStateImageBehavior = False
        Me.lv.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Date"
        Me.ColumnHeader1.Width = 110
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.cmdDeleteTrackwork)
        Me.GroupBox2.Controls.Add(Me.cmdNewTrackwork)
        Me.GroupBox2.Controls.Add(Me.lvTrackwork)
        Me.GroupBox2.Location = New System.Drawing.Point(178, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(420, 280)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Trackwork Dates"
        '
        'cmdDeleteTrackwork
        '
        Me.cmdDeleteTrackwork.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdDeleteTrackwork.Location = New System.Drawing.Point(80, 249)
        Me.cmdDeleteTrackwork.Name = "cmdDeleteTrackwork"
        Me.cmdDeleteTrackwork.Size = New System.Drawing.Size(68, 23)
        Me.cmdDeleteTrackwork.TabIndex = 2
        Me.cmdDeleteTrackwork.Text = "Delete"
        Me.cmdDeleteTrackwork.UseVisualStyleBackColor = True
        '
        'cmdNewTrackwork
        '
        Me.cmdNewTrackwork.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.cmdNewTrackwork.Location = New System.Drawing.Point(6, 249)
        Me.cmdNewTrackwork.Name = "cmdNewTrackwork"
        Me.cmdNewTrackwork.Size = New System.Drawing.Size(68, 23)
        Me.cmdNewTrackwork.TabIndex = 1
        Me.cmdNewTrackwork.Text = "New"
        Me.cmdNewTrackwork.UseVisualStyleBackColor = True
        '
        'lvTrackwork
        '
        Me.lvTrackwork.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvTrackwork.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lvTrackwork.FullRowSelect = True
        Me.lvTrackwork.GridLines = True
        Me.lvTrackwork.HideSelection = False
        Me.lvTrackwork.Location = New System.Drawing.Point(6, 20)
        Me.lvTrackwork.MultiSelect = False
        Me.lvTrackwork.Name = "lvTrackwork"
        Me.lvTrackwork.Size = New System.Drawing.Size(408, 223)
        Me.lvTrackwork.TabIndex = 0
        Me.lvTrackwork.UseCompatibleStateImageBehavior = False
        Me.lvTrackwork.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Travel Date"
        Me.ColumnHeader2.Width = 90
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Translink URL"
        Me.ColumnHeader3.Width = 290
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Location = New System.Drawing.Point(518, 300)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(80, 23)
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'frmTimetablePublicHolidays
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(610, 335)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Name = "frmTimetablePublicHolidays"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "Trackwork and Public Holidays"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdDeleteHoliday As System.Windows.Forms.Button
    Friend WithEvents cmdNewHoliday As System.Windows.Forms.Button
    Friend WithEvents lv As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdDeleteTrackwork As System.Windows.Forms.Button
    Friend WithEvents cmdNewTrackwork As System.Windows.Forms.Button
    Friend WithEvents lvTrackwork As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdClose As System.Windows.Forms.Button
End Class
