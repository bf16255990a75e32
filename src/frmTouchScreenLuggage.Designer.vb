<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTouchScreenLuggage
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
        Me.GroupLuggage = New System.Windows.Forms.GroupBox()
        Me.cmdLuggage0 = New System.Windows.Forms.Button()
        Me.cmdLuggage5 = New System.Windows.Forms.Button()
        Me.cmdLuggage9 = New System.Windows.Forms.Button()
        Me.cmdLuggage1 = New System.Windows.Forms.Button()
        Me.cmdLuggage8 = New System.Windows.Forms.Button()
        Me.cmdLuggage2 = New System.Windows.Forms.Button()
        Me.cmdLuggage7 = New System.Windows.Forms.Button()
        Me.cmdLuggage3 = New System.Windows.Forms.Button()
        Me.cmdLuggage6 = New System.Windows.Forms.Button()
        Me.cmdLuggage4 = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.GroupLuggage.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupLuggage
        '
        Me.GroupLuggage.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupLuggage.Controls.Add(Me.cmdLuggage0)
        Me.GroupLuggage.Controls.Add(Me.cmdLuggage5)
        Me.GroupLuggage.Controls.Add(Me.cmdLuggage9)
        Me.GroupLuggage.Controls.Add(Me.cmdLuggage1)
        Me.GroupLuggage.Controls.Add(Me.cmdLuggage8)
        Me.GroupLuggage.Controls.Add(Me.cmdLuggage2)
        Me.GroupLuggage.Controls.Add(Me.cmdLuggage7)
        Me.GroupLuggage.Controls.Add(Me.cmdLuggage3)
        Me.GroupLuggage.Controls.Add(Me.cmdLuggage6)
        Me.GroupLuggage.Controls.Add(Me.cmdLuggage4)
        Me.GroupLuggage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupLuggage.ForeColor = System.Drawing.Color.White
        Me.GroupLuggage.Location = New System.Drawing.Point(14, 12)
        Me.GroupLuggage.Name = "GroupLuggage"
        Me.GroupLuggage.Size = New System.Drawing.Size(510, 169)
        Me.GroupLuggage.TabIndex = 70
        Me.GroupLuggage.TabStop = False
        Me.GroupLuggage.Text = "Surfboards"
        '
        'cmdLuggage0
        '
        Me.cmdLuggage0.BackColor = System.Drawing.Color.Navy
        Me.cmdLuggage0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLuggage0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLuggage0.ForeColor = System.Drawing.Color.White
        Me.cmdLuggage0.Location = New System.Drawing.Point(18, 22)
        Me.cmdLuggage0.Name = "cmdLuggage0"
        Me.cmdLuggage0.Size = New System.Drawing.Size(89, 62)
        Me.cmdLuggage0.TabIndex = 83
        Me.cmdLuggage0.Tag = "0"
        Me.cmdLuggage0.Text = "0"
        Me.cmdLuggage0.UseVisualStyleBackColor = False
        '
        'cmdLuggage5
        '
        Me.cmdLuggage5.BackColor = System.Drawing.Color.Navy
        Me.cmdLuggage5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLuggage5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLuggage5.ForeColor = System.Drawing.Color.White
        Me.cmdLuggage5.Location = New System.Drawing.Point(18, 90)
        Me.cmdLuggage5.Name = "cmdLuggage5"
        Me.cmdLuggage5.Size = New System.Drawing.Size(89, 62)
        Me.cmdLuggage5.TabIndex = 63
        Me.cmdLuggage5.Tag = "5"
        Me.cmdLuggage5.Text = "5"
        Me.cmdLuggage5.UseVisualStyleBackColor = False
        '
        'cmdLuggage9
        '
        Me.cmdLuggage9.BackColor = System.Drawing.Color.Navy
        Me.cmdLuggage9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLuggage9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLuggage9.ForeColor = System.Drawing.Color.White
        Me.cmdLuggage9.Location = New System.Drawing.Point(401, 90)
        Me.cmdLuggage9.Name = "cmdLuggage9"
        Me.cmdLuggage9.Size = New System.Drawing.Size(89, 62)
        Me.cmdLuggage9.TabIndex = 67
        Me.cmdLuggage9.Tag = "9"
        Me.cmdLuggage9.Text = "9"
        Me.cmdLuggage9.UseVisualStyleBackColor = False
        '
        'cmdLuggage1
        '
        Me.cmdLuggage1.BackColor = System.Drawing.Color.Navy
        Me.cmdLuggage1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLuggage1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLuggage1.ForeColor = System.Drawing.Color.White
        Me.cmdLuggage1.Location = New System.Drawing.Point(114, 22)
        Me.cmdLuggage1.Name = "cmdLuggage1"
        Me.cmdLuggage1.Size = New System.Drawing.Size(89, 62)
        Me.cmdLuggage1.TabIndex = 59
        Me.cmdLuggage1.Tag = "1"
        Me.cmdLuggage1.Text = "1"
        Me.cmdLuggage1.UseVisualStyleBackColor = False
        '
        'cmdLuggage8
        '
        Me.cmdLuggage8.BackColor = System.Drawing.Color.Navy
        Me.cmdLuggage8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLuggage8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLuggage8.ForeColor = System.Drawing.Color.White
        Me.cmdLuggage8.Location = New System.Drawing.Point(305, 90)
        Me.cmdLuggage8.Name = "cmdLuggage8"
        Me.cmdLuggage8.Size = New System.Drawing.Size(89, 62)
        Me.cmdLuggage8.TabIndex = 66
        Me.cmdLuggage8.Tag = "8"
        Me.cmdLuggage8.Text = "8"
        Me.cmdLuggage8.UseVisualStyleBackColor = False
        '
        'cmdLuggage2
        '
        Me.cmdLuggage2.BackColor = System.Drawing.Color.Navy
        Me.cmdLuggage2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLuggage2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLuggage2.ForeColor = System.Drawing.Color.White
        Me.cmdLuggage2.Location = New System.Drawing.Point(209, 22)
        Me.cmdLuggage2.Name = "cmdLuggage2"
        Me.cmdLuggage2.Size = New System.Drawing.Size(89, 62)
        Me.cmdLuggage2.TabIndex = 60
        Me.cmdLuggage2.Tag = "2"
        Me.cmdLuggage2.Text = "2"
        Me.cmdLuggage2.UseVisualStyleBackColor = False
        '
        'cmdLuggage7
        '
        Me.cmdLuggage7.BackColor = System.Drawing.Color.Navy
        Me.cmdLuggage7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLuggage7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLuggage7.ForeColor = System.Drawing.Color.White
        Me.cmdLuggage7.Location = New System.Drawing.Point(209, 90)
        Me.cmdLuggage7.Name = "cmdLuggage7"
        Me.cmdLuggage7.Size = New System.Drawing.Size(89, 62)
        Me.cmdLuggage7.TabIndex = 65
        Me.cmdLuggage7.Tag = "7"
        Me.cmdLuggage7.Text = "7"
        Me.cmdLuggage7.UseVisualStyleBackColor = False
        '
        'cmdLuggage3
        '
        Me.cmdLuggage3.BackColor = System.Drawing.Color.Navy
        Me.cmdLuggage3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLuggage3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLuggage3.ForeColor = System.Drawing.Color.White
        Me.cmdLuggage3.Location = New System.Drawing.Point(305, 22)
        Me.cmdLuggage3.Name = "cmdLuggage3"
        Me.cmdLuggage3.Size = New System.Drawing.Size(89, 62)
        Me.cmdLuggage3.TabIndex = 61
        Me.cmdLuggage3.Tag = "3"
        Me.cmdLuggage3.Text = "3"
        Me.cmdLuggage3.UseVisualStyleBackColor = False
        '
        'cmdLuggage6
        '
        Me.cmdLuggage6.BackColor = System.Drawing.Color.Navy
        Me.cmdLuggage6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLuggage6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLuggage6.ForeColor = System.Drawing.Color.White
        Me.cmdLuggage6.Location = New System.Drawing.Point(114, 90)
        Me.cmdLuggage6.Name = "cmdLuggage6"
        Me.cmdLuggage6.Size = New System.Drawing.Size(89, 62)
        Me.cmdLuggage6.TabIndex = 64
        Me.cmdLuggage6.Tag = "6"
        Me.cmdLuggage6.Text = "6"
        Me.cmdLuggage6.UseVisualStyleBackColor = False
        '
        'cmdLuggage4
        '
        Me.cmdLuggage4.BackColor = System.Drawing.Color.Navy
        Me.cmdLuggage4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdLuggage4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLuggage4.ForeColor = System.Drawing.Color.White
        Me.cmdLuggage4.Location = New System.Drawing.Point(401, 22)
        Me.cmdLuggage4.Name = "cmdLuggage4"
        Me.cmdLuggage4.Size = New System.Drawing.Size(89, 62)
        Me.cmdLuggage4.TabIndex = 62
        Me.cmdLuggage4.Tag = "4"
        Me.cmdLuggage4.Text = "4"
        Me.cmdLuggage4.UseVisualStyleBackColor = False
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
        Me.cmdCancel.TabIndex = 74
        Me.cmdCancel.Tag = "0"
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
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
        Me.cmdOK.TabIndex = 75
        Me.cmdOK.Tag = "0"
        Me.cmdOK.Text = "OK"
        Me.cmdOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'frmTouchScreenLuggage
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(540, 276)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.GroupLuggage)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTouchScreenLuggage"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Luggage Quantity"
        Me.GroupLuggage.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupLuggage As System.Windows.Forms.GroupBox
    Friend WithEvents cmdLuggage5 As System.Windows.Forms.Button
    Friend WithEvents cmdLuggage9 As System.Windows.Forms.Button
    Friend WithEvents cmdLuggage1 As System.Windows.Forms.Button
    Friend WithEvents cmdLuggage8 As System.Windows.Forms.Button
    Friend WithEvents cmdLuggage2 As System.Windows.Forms.Button
    Friend WithEvents cmdLuggage7 As System.Windows.Forms.Button
    Friend WithEvents cmdLuggage3 As System.Windows.Forms.Button
    Friend WithEvents cmdLuggage6 As System.Windows.Forms.Button
    Friend WithEvents cmdLuggage4 As System.Windows.Forms.Button
    Friend WithEvents cmdLuggage0 As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
End Class
