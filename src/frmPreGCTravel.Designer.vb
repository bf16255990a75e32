<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPreGCTravel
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPreGCTravel))
        Me.imSmall = New System.Windows.Forms.ImageList(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lv = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdProcess = New System.Windows.Forms.Button()
        Me.cmdDate = New System.Windows.Forms.Button()
        Me.cmdThisWeek = New System.Windows.Forms.Button()
        Me.cmdLastWeek = New System.Windows.Forms.Button()
        Me.cmdNextWeek = New System.Windows.Forms.Button()
        Me.labDate = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'imSmall
        '
        Me.imSmall.ImageStream = CType(resources.GetObject("imSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imSmall.TransparentColor = System.Drawing.Color.Transparent
        Me.imSmall.Images.SetKeyName(0, "red.gif")
        Me.imSmall.Images.SetKeyName(1, "blue.gif")
        Me.imSmall.Images.SetKeyName(2, "yellow.gif")
        Me.imSmall.Images.SetKeyName(3, "purple.gif")
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'lv
        '
        Me.lv.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lv.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5})
        Me.lv.FullRowSelect = True
        Me.lv.GridLines = True
        Me.lv.HideSelection = False
        Me.lv.Location = New System.Drawing.Point(12, 25)
        Me.lv.MultiSelect = False
        Me.lv.Name = "lv"
        Me.lv.Size = New System.Drawing.Size(689, 193)
        Me.lv.SmallImageList = Me.imSmall
        Me.lv.TabIndex = 0
        Me.lv.UseCompatibleStateImageBehavior = False
        Me.lv.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Reservation No."
        Me.ColumnHeader1.Width = 95
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Service"
        Me.ColumnHeader2.Width = 230
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Party Name"
        Me.ColumnHeader3.Width = 190
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Flight Time"
        Me.ColumnHeader4.Width = 70
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Terminal"
        Me.ColumnHeader5.Width = 80
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Image = CType(resources.GetObject("cmdClose.Image"), System.Drawing.Image)
        Me.cmdClose.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdClose.Location = New System.Drawing.Point(642, 224)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(58, 50)
        Me.cmdClose.TabIndex = 6
        Me.cmdClose.Text = "Close"
        Me.cmdClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'cmdProcess
        '
        Me.cmdProcess.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdProcess.Image = CType(resources.GetObject("cmdProcess.Image"), System.Drawing.Image)
        Me.cmdProcess.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdProcess.Location = New System.Drawing.Point(578, 224)
        Me.cmdProcess.Name = "cmdProcess"
        Me.cmdProcess.Size = New System.Drawing.Size(58, 50)
        Me.cmdProcess.TabIndex = 5
        Me.cmdProcess.Text = "Process"
        Me.cmdProcess.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdProcess.UseVisualStyleBackColor = True
        '
        'cmdDate
        '
        Me.cmdDate.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDate.Image = CType(resources.GetObject("cmdDate.Image"), System.Drawing.Image)
        Me.cmdDate.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdDate.Location = New System.Drawing.Point(514, 224)
        Me.cmdDate.Name = "cmdDate"
        Me.cmdDate.Size = New System.Drawing.Size(58, 50)
        Me.cmdDate.TabIndex = 4
        Me.cmdDate.Text = "Date"
        Me.cmdDate.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdDate.UseVisualStyleBackColor = True
        '
        'cmdThisWeek
        '
        Me.cmdThisWeek.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdThisWeek.Image = CType(resources.GetObject("cmdThisWeek.Image"), System.Drawing.Image)
        Me.cmdThisWeek.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdThisWeek.Location = New System.Drawing.Point(386, 224)
        Me.cmdThisWeek.Name = "cmdThisWeek"
        Me.cmdThisWeek.Size = New System.Drawing.Size(58, 50)
        Me.cmdThisWeek.TabIndex = 2
        Me.cmdThisWeek.Text = "Today"
        Me.cmdThisWeek.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdThisWeek.UseVisualStyleBackColor = True
        '
        'cmdLastWeek
        '
        Me.cmdLastWeek.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdLastWeek.Image = CType(resources.GetObject("cmdLastWeek.Image"), System.Drawing.Image)
        Me.cmdLastWeek.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdLastWeek.Location = New System.Drawing.Point(322, 224)
        Me.cmdLastWeek.Name = "cmdLastWeek"
        Me.cmdLastWeek.Size = New System.Drawing.Size(58, 50)
        Me.cmdLastWeek.TabIndex = 1
        Me.cmdLastWeek.Text = "Previous"
        Me.cmdLastWeek.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdLastWeek.UseVisualStyleBackColor = True
        '
        'cmdNextWeek
        '
        Me.cmdNextWeek.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNextWeek.Image = CType(resources.GetObject("cmdNextWeek.Image"), System.Drawing.Image)
        Me.cmdNextWeek.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdNextWeek.Location = New System.Drawing.Point(450, 224)
        Me.cmdNextWeek.Name = "cmdNextWeek"
        Me.cmdNextWeek.Size = New System.Drawing.Size(58, 50)
        Me.cmdNextWeek.TabIndex = 3
        Me.cmdNextWeek.Text = "Next"
        Me.cmdNextWeek.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdNextWeek.UseVisualStyleBackColor = True
        '
        'labDate
        '
        Me.labDate.AutoSize = True
        Me.labDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDate.ForeColor = System.Drawing.Color.Maroon
        Me.labDate.Location = New System.Drawing.Point(96, 9)
        Me.labDate.Name = "labDate"
        Me.labDate.Size = New System.Drawing.Size(34, 13)
        Me.labDate.TabIndex = 8
        Me.labDate.Text = "Date"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Manifest Date:"
        '
        'frmPreGCTravel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(712, 286)
        Me.Controls.Add(Me.labDate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdDate)
        Me.Controls.Add(Me.cmdThisWeek)
        Me.Controls.Add(Me.cmdLastWeek)
        Me.Controls.Add(Me.cmdNextWeek)
        Me.Controls.Add(Me.lv)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdProcess)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(573, 320)
        Me.Name = "frmPreGCTravel"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "Gold Coast Departures"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents imSmall As System.Windows.Forms.ImageList
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents lv As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdProcess As System.Windows.Forms.Button
    Friend WithEvents cmdDate As System.Windows.Forms.Button
    Friend WithEvents cmdThisWeek As System.Windows.Forms.Button
    Friend WithEvents cmdLastWeek As System.Windows.Forms.Button
    Friend WithEvents cmdNextWeek As System.Windows.Forms.Button
    Friend WithEvents labDate As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader5 As System.Windows.Forms.ColumnHeader
End Class
