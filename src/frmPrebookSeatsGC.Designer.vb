<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrebookSeatsGC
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.comChildren47 = New System.Windows.Forms.ComboBox()
        Me.comInfants64 = New System.Windows.Forms.ComboBox()
        Me.comInfants04 = New System.Windows.Forms.ComboBox()
        Me.labChildren47 = New System.Windows.Forms.Label()
        Me.labInfants64 = New System.Windows.Forms.Label()
        Me.labInfants04 = New System.Windows.Forms.Label()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.comChildren47)
        Me.GroupBox1.Controls.Add(Me.comInfants64)
        Me.GroupBox1.Controls.Add(Me.comInfants04)
        Me.GroupBox1.Controls.Add(Me.labChildren47)
        Me.GroupBox1.Controls.Add(Me.labInfants64)
        Me.GroupBox1.Controls.Add(Me.labInfants04)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(339, 112)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Seat Types"
        '
        'comChildren47
        '
        Me.comChildren47.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comChildren47.FormattingEnabled = True
        Me.comChildren47.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.comChildren47.Location = New System.Drawing.Point(188, 77)
        Me.comChildren47.Name = "comChildren47"
        Me.comChildren47.Size = New System.Drawing.Size(121, 21)
        Me.comChildren47.TabIndex = 5
        '
        'comInfants64
        '
        Me.comInfants64.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comInfants64.FormattingEnabled = True
        Me.comInfants64.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.comInfants64.Location = New System.Drawing.Point(188, 50)
        Me.comInfants64.Name = "comInfants64"
        Me.comInfants64.Size = New System.Drawing.Size(121, 21)
        Me.comInfants64.TabIndex = 4
        '
        'comInfants04
        '
        Me.comInfants04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comInfants04.FormattingEnabled = True
        Me.comInfants04.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.comInfants04.Location = New System.Drawing.Point(188, 23)
        Me.comInfants04.Name = "comInfants04"
        Me.comInfants04.Size = New System.Drawing.Size(121, 21)
        Me.comInfants04.TabIndex = 3
        '
        'labChildren47
        '
        Me.labChildren47.AutoSize = True
        Me.labChildren47.Location = New System.Drawing.Point(33, 80)
        Me.labChildren47.Name = "labChildren47"
        Me.labChildren47.Size = New System.Drawing.Size(149, 13)
        Me.labChildren47.TabIndex = 2
        Me.labChildren47.Text = "Children (4 Years to 7 Years):"
        '
        'labInfants64
        '
        Me.labInfants64.AutoSize = True
        Me.labInfants64.Location = New System.Drawing.Point(29, 53)
        Me.labInfants64.Name = "labInfants64"
        Me.labInfants64.Size = New System.Drawing.Size(153, 13)
        Me.labInfants64.TabIndex = 1
        Me.labInfants64.Text = "Infants (6 Months to 4 Years):"
        '
        'labInfants04
        '
        Me.labInfants04.AutoSize = True
        Me.labInfants04.Location = New System.Drawing.Point(59, 26)
        Me.labInfants04.Name = "labInfants04"
        Me.labInfants04.Size = New System.Drawing.Size(123, 13)
        Me.labInfants04.TabIndex = 0
        Me.labInfants04.Text = "Infants (0 to 6 Months):"
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(271, 133)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 6
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(185, 133)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 23)
        Me.cmdOK.TabIndex = 5
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'frmPrebookSeatsGC
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(363, 168)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrebookSeatsGC"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Gold Coast Departure Child Seats"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents comChildren47 As ComboBox
    Friend WithEvents comInfants64 As ComboBox
    Friend WithEvents comInfants04 As ComboBox
    Friend WithEvents labChildren47 As Label
    Friend WithEvents labInfants64 As Label
    Friend WithEvents labInfants04 As Label
    Friend WithEvents cmdCancel As Button
    Friend WithEvents cmdOK As Button
End Class
