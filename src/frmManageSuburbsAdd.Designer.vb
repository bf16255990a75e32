<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmManageSuburbsAdd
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbZone4 = New System.Windows.Forms.RadioButton
        Me.rbZone3 = New System.Windows.Forms.RadioButton
        Me.rbZone2 = New System.Windows.Forms.RadioButton
        Me.rbZone1 = New System.Windows.Forms.RadioButton
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtSuburb = New System.Windows.Forms.TextBox
        Me.thread = New System.ComponentModel.BackgroundWorker
        Me.cmdOK = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.rbZone4)
        Me.GroupBox1.Controls.Add(Me.rbZone3)
        Me.GroupBox1.Controls.Add(Me.rbZone2)
        Me.GroupBox1.Controls.Add(Me.rbZone1)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtSuburb)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(326, 105)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Suburb Details"
        '
        'rbZone4
        '
        Me.rbZone4.AutoSize = True
        Me.rbZone4.Location = New System.Drawing.Point(206, 70)
        Me.rbZone4.Name = "rbZone4"
        Me.rbZone4.Size = New System.Drawing.Size(87, 17)
        Me.rbZone4.TabIndex = 6
        Me.rbZone4.Text = "Zone 2 Extra"
        Me.rbZone4.UseVisualStyleBackColor = True
        '
        'rbZone3
        '
        Me.rbZone3.AutoSize = True
        Me.rbZone3.Location = New System.Drawing.Point(101, 70)
        Me.rbZone3.Name = "rbZone3"
        Me.rbZone3.Size = New System.Drawing.Size(87, 17)
        Me.rbZone3.TabIndex = 5
        Me.rbZone3.Text = "Zone 1 Extra"
        Me.rbZone3.UseVisualStyleBackColor = True
        '
        'rbZone2
        '
        Me.rbZone2.AutoSize = True
        Me.rbZone2.Location = New System.Drawing.Point(206, 47)
        Me.rbZone2.Name = "rbZone2"
        Me.rbZone2.Size = New System.Drawing.Size(58, 17)
        Me.rbZone2.TabIndex = 4
        Me.rbZone2.Text = "Zone 2"
        Me.rbZone2.UseVisualStyleBackColor = True
        '
        'rbZone1
        '
        Me.rbZone1.AutoSize = True
        Me.rbZone1.Checked = True
        Me.rbZone1.Location = New System.Drawing.Point(101, 47)
        Me.rbZone1.Name = "rbZone1"
        Me.rbZone1.Size = New System.Drawing.Size(58, 17)
        Me.rbZone1.TabIndex = 3
        Me.rbZone1.TabStop = True
        Me.rbZone1.Text = "Zone 1"
        Me.rbZone1.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(37, 49)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(58, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "DRADETO Zone:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(20, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Suburb Name:"
        '
        'txtSuburb
        '
        Me.txtSuburb.Location = New System.Drawing.Point(101, 20)
        Me.txtSuburb.Name = "txtSuburb"
        Me.txtSuburb.Size = New System.Drawing.Size(208, 21)
        Me.txtSuburb.TabIndex = 0
        '
        'thread
        '
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.None
        Me.cmdOK.Location = New System.Drawing.Point(198, 123)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(67, 23)
        Me.cmdOK.TabIndex = 4
        Me.cmdOK.Text = "OK"
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(271, 123)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(67, 23)
        Me.cmdCancel.TabIndex = 5
        Me.cmdCancel.Text = "Cancel"
        '
        'frmManageSuburbsAdd
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(350, 158)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmManageSuburbsAdd"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Add Suburb"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbZone1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtSuburb As System.Windows.Forms.TextBox
    Friend WithEvents thread As System.ComponentModel.BackgroundWorker
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents rbZone2 As System.Windows.Forms.RadioButton
    Friend WithEvents rbZone4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbZone3 As System.Windows.Forms.RadioButton
End Class
