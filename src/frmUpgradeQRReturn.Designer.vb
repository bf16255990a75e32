<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmUpgradeQRReturn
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
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.rbACReturn = New System.Windows.Forms.RadioButton
        Me.rbSP3 = New System.Windows.Forms.RadioButton
        Me.rbSP5 = New System.Windows.Forms.RadioButton
        Me.rbSP7 = New System.Windows.Forms.RadioButton
        Me.rbSP10 = New System.Windows.Forms.RadioButton
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(156, 156)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(70, 156)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 23)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.rbACReturn)
        Me.GroupBox1.Controls.Add(Me.rbSP3)
        Me.GroupBox1.Controls.Add(Me.rbSP5)
        Me.GroupBox1.Controls.Add(Me.rbSP7)
        Me.GroupBox1.Controls.Add(Me.rbSP10)
        Me.GroupBox1.Location = New System.Drawing.Point(14, 10)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(220, 140)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Upgrade To:"
        '
        'rbACReturn
        '
        Me.rbACReturn.AutoSize = True
        Me.rbACReturn.Location = New System.Drawing.Point(45, 21)
        Me.rbACReturn.Name = "rbACReturn"
        Me.rbACReturn.Size = New System.Drawing.Size(158, 17)
        Me.rbACReturn.TabIndex = 0
        Me.rbACReturn.Text = "Return Jalnonia Connect"
        Me.rbACReturn.UseVisualStyleBackColor = True
        '
        'rbSP3
        '
        Me.rbSP3.AutoSize = True
        Me.rbSP3.Location = New System.Drawing.Point(45, 43)
        Me.rbSP3.Name = "rbSP3"
        Me.rbSP3.Size = New System.Drawing.Size(110, 17)
        Me.rbSP3.TabIndex = 1
        Me.rbSP3.Text = "3 Day SmartPass"
        Me.rbSP3.UseVisualStyleBackColor = True
        '
        'rbSP5
        '
        Me.rbSP5.AutoSize = True
        Me.rbSP5.Location = New System.Drawing.Point(45, 65)
        Me.rbSP5.Name = "rbSP5"
        Me.rbSP5.Size = New System.Drawing.Size(110, 17)
        Me.rbSP5.TabIndex = 2
        Me.rbSP5.Text = "5 Day SmartPass"
        Me.rbSP5.UseVisualStyleBackColor = True
        '
        'rbSP7
        '
        Me.rbSP7.AutoSize = True
        Me.rbSP7.Location = New System.Drawing.Point(45, 87)
        Me.rbSP7.Name = "rbSP7"
        Me.rbSP7.Size = New System.Drawing.Size(110, 17)
        Me.rbSP7.TabIndex = 3
        Me.rbSP7.Text = "7 Day SmartPass"
        Me.rbSP7.UseVisualStyleBackColor = True
        '
        'rbSP10
        '
        Me.rbSP10.AutoSize = True
        Me.rbSP10.Location = New System.Drawing.Point(45, 109)
        Me.rbSP10.Name = "rbSP10"
        Me.rbSP10.Size = New System.Drawing.Size(116, 17)
        Me.rbSP10.TabIndex = 4
        Me.rbSP10.Text = "10 Day SmartPass"
        Me.rbSP10.UseVisualStyleBackColor = True
        '
        'frmUpgradeQRReturn
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(248, 187)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmUpgradeQRReturn"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Upgrade QR Return Suburban"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbACReturn As System.Windows.Forms.RadioButton
    Friend WithEvents rbSP3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbSP5 As System.Windows.Forms.RadioButton
    Friend WithEvents rbSP7 As System.Windows.Forms.RadioButton
    Friend WithEvents rbSP10 As System.Windows.Forms.RadioButton
End Class
