<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTouchScreenSpecials
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.GroupPax = New System.Windows.Forms.GroupBox()
        Me.cmdPax1 = New System.Windows.Forms.Button()
        Me.cmdPax2 = New System.Windows.Forms.Button()
        Me.cmdPax3 = New System.Windows.Forms.Button()
        Me.cmdPax4 = New System.Windows.Forms.Button()
        Me.cmdPax5 = New System.Windows.Forms.Button()
        Me.cmdPax6 = New System.Windows.Forms.Button()
        Me.cmdPax7 = New System.Windows.Forms.Button()
        Me.cmdPax8 = New System.Windows.Forms.Button()
        Me.cmdPax9 = New System.Windows.Forms.Button()
        Me.cmdPax10 = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.GroupPax.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupPax
        '
        Me.GroupPax.Controls.Add(Me.cmdPax1)
        Me.GroupPax.Controls.Add(Me.cmdPax2)
        Me.GroupPax.Controls.Add(Me.cmdPax3)
        Me.GroupPax.Controls.Add(Me.cmdPax4)
        Me.GroupPax.Controls.Add(Me.cmdPax5)
        Me.GroupPax.Controls.Add(Me.cmdPax6)
        Me.GroupPax.Controls.Add(Me.cmdPax7)
        Me.GroupPax.Controls.Add(Me.cmdPax8)
        Me.GroupPax.Controls.Add(Me.cmdPax9)
        Me.GroupPax.Controls.Add(Me.cmdPax10)
        Me.GroupPax.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupPax.ForeColor = System.Drawing.Color.White
        Me.GroupPax.Location = New System.Drawing.Point(14, 12)
        Me.GroupPax.Name = "GroupPax"
        Me.GroupPax.Size = New System.Drawing.Size(510, 169)
        Me.GroupPax.TabIndex = 1
        Me.GroupPax.TabStop = False
        Me.GroupPax.Text = "Special"
        '
        'cmdPax1
        '
        Me.cmdPax1.BackColor = System.Drawing.Color.Navy
        Me.cmdPax1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPax1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPax1.ForeColor = System.Drawing.Color.White
        Me.cmdPax1.Location = New System.Drawing.Point(18, 22)
        Me.cmdPax1.Name = "cmdPax1"
        Me.cmdPax1.Size = New System.Drawing.Size(89, 62)
        Me.cmdPax1.TabIndex = 2
        Me.cmdPax1.Tag = "1"
        Me.cmdPax1.Text = "1"
        Me.cmdPax1.UseVisualStyleBackColor = False
        '
        'cmdPax2
        '
        Me.cmdPax2.BackColor = System.Drawing.Color.Navy
        Me.cmdPax2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPax2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPax2.ForeColor = System.Drawing.Color.White
        Me.cmdPax2.Location = New System.Drawing.Point(114, 22)
        Me.cmdPax2.Name = "cmdPax2"
        Me.cmdPax2.Size = New System.Drawing.Size(89, 62)
        Me.cmdPax2.TabIndex = 3
        Me.cmdPax2.Tag = "2"
        Me.cmdPax2.Text = "2"
        Me.cmdPax2.UseVisualStyleBackColor = False
        '
        'cmdPax3
        '
        Me.cmdPax3.BackColor = System.Drawing.Color.Navy
        Me.cmdPax3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPax3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPax3.ForeColor = System.Drawing.Color.White
        Me.cmdPax3.Location = New System.Drawing.Point(210, 22)
        Me.cmdPax3.Name = "cmdPax3"
        Me.cmdPax3.Size = New System.Drawing.Size(89, 62)
        Me.cmdPax3.TabIndex = 4
        Me.cmdPax3.Tag = "3"
        Me.cmdPax3.Text = "3"
        Me.cmdPax3.UseVisualStyleBackColor = False
        '
        'cmdPax4
        '
        Me.cmdPax4.BackColor = System.Drawing.Color.Navy
        Me.cmdPax4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPax4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPax4.ForeColor = System.Drawing.Color.White
        Me.cmdPax4.Location = New System.Drawing.Point(306, 22)
        Me.cmdPax4.Name = "cmdPax4"
        Me.cmdPax4.Size = New System.Drawing.Size(89, 62)
        Me.cmdPax4.TabIndex = 5
        Me.cmdPax4.Tag = "4"
        Me.cmdPax4.Text = "4"
        Me.cmdPax4.UseVisualStyleBackColor = False
        '
        'cmdPax5
        '
        Me.cmdPax5.BackColor = System.Drawing.Color.Navy
        Me.cmdPax5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPax5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPax5.ForeColor = System.Drawing.Color.White
        Me.cmdPax5.Location = New System.Drawing.Point(402, 22)
        Me.cmdPax5.Name = "cmdPax5"
        Me.cmdPax5.Size = New System.Drawing.Size(89, 62)
        Me.cmdPax5.TabIndex = 6
        Me.cmdPax5.Tag = "5"
        Me.cmdPax5.Text = "5"
        Me.cmdPax5.UseVisualStyleBackColor = False
        '
        'cmdPax6
        '
        Me.cmdPax6.BackColor = System.Drawing.Color.Navy
        Me.cmdPax6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPax6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPax6.ForeColor = System.Drawing.Color.White
        Me.cmdPax6.Location = New System.Drawing.Point(18, 90)
        Me.cmdPax6.Name = "cmdPax6"
        Me.cmdPax6.Size = New System.Drawing.Size(89, 62)
        Me.cmdPax6.TabIndex = 7
        Me.cmdPax6.Tag = "6"
        Me.cmdPax6.Text = "6"
        Me.cmdPax6.UseVisualStyleBackColor = False
        '
        'cmdPax7
        '
        Me.cmdPax7.BackColor = System.Drawing.Color.Navy
        Me.cmdPax7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPax7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPax7.ForeColor = System.Drawing.Color.White
        Me.cmdPax7.Location = New System.Drawing.Point(114, 90)
        Me.cmdPax7.Name = "cmdPax7"
        Me.cmdPax7.Size = New System.Drawing.Size(89, 62)
        Me.cmdPax7.TabIndex = 8
        Me.cmdPax7.Tag = "7"
        Me.cmdPax7.Text = "7"
        Me.cmdPax7.UseVisualStyleBackColor = False
        '
        'cmdPax8
        '
        Me.cmdPax8.BackColor = System.Drawing.Color.Navy
        Me.cmdPax8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPax8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPax8.ForeColor = System.Drawing.Color.White
        Me.cmdPax8.Location = New System.Drawing.Point(210, 90)
        Me.cmdPax8.Name = "cmdPax8"
        Me.cmdPax8.Size = New System.Drawing.Size(89, 62)
        Me.cmdPax8.TabIndex = 9
        Me.cmdPax8.Tag = "8"
        Me.cmdPax8.Text = "8"
        Me.cmdPax8.UseVisualStyleBackColor = False
        '
        'cmdPax9
        '
        Me.cmdPax9.BackColor = System.Drawing.Color.Navy
        Me.cmdPax9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPax9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPax9.ForeColor = System.Drawing.Color.White
        Me.cmdPax9.Location = New System.Drawing.Point(306, 90)
        Me.cmdPax9.Name = "cmdPax9"
        Me.cmdPax9.Size = New System.Drawing.Size(89, 62)
        Me.cmdPax9.TabIndex = 10
        Me.cmdPax9.Tag = "9"
        Me.cmdPax9.Text = "9"
        Me.cmdPax9.UseVisualStyleBackColor = False
        '
        'cmdPax10
        '
        Me.cmdPax10.BackColor = System.Drawing.Color.Navy
        Me.cmdPax10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPax10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPax10.ForeColor = System.Drawing.Color.White
        Me.cmdPax10.Location = New System.Drawing.Point(402, 90)
        Me.cmdPax10.Name = "cmdPax10"
        Me.cmdPax10.Size = New System.Drawing.Size(89, 62)
        Me.cmdPax10.TabIndex = 11
        Me.cmdPax10.Tag = "10"
        Me.cmdPax10.Text = "10"
        Me.cmdPax10.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.BackColor = System.Drawing.Color.Navy
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCancel.ForeColor = System.Drawing.Color.White
        Me.cmdCancel.Location = New System.Drawing.Point(391, 196)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(133, 64)
        Me.cmdCancel.TabIndex = 12
        Me.cmdCancel.Tag = "0"
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.BackColor = System.Drawing.Color.Navy
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOK.ForeColor = System.Drawing.Color.White
        Me.cmdOK.Location = New System.Drawing.Point(251, 196)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(133, 64)
        Me.cmdOK.TabIndex = 13
        Me.cmdOK.Tag = "0"
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'frmTouchScreenSpecials
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(540, 276)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.GroupPax)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTouchScreenSpecials"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Special Passengers"
        Me.GroupPax.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupPax As System.Windows.Forms.GroupBox
    Friend WithEvents cmdPax1 As System.Windows.Forms.Button
    Friend WithEvents cmdPax2 As System.Windows.Forms.Button
    Friend WithEvents cmdPax3 As System.Windows.Forms.Button
    Friend WithEvents cmdPax4 As System.Windows.Forms.Button
    Friend WithEvents cmdPax5 As System.Windows.Forms.Button
    Friend WithEvents cmdPax6 As System.Windows.Forms.Button
    Friend WithEvents cmdPax7 As System.Windows.Forms.Button
    Friend WithEvents cmdPax8 As System.Windows.Forms.Button
    Friend WithEvents cmdPax9 As System.Windows.Forms.Button
    Friend WithEvents cmdPax10 As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
End Class
