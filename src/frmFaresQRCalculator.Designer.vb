<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFaresQRCalculator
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
        Me.labStation = New System.Windows.Forms.Label
        Me.comStation = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.labCGoCard = New System.Windows.Forms.Label
        Me.labSGoCard = New System.Windows.Forms.Label
        Me.labAGoCard = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.labCReturn = New System.Windows.Forms.Label
        Me.labSReturn = New System.Windows.Forms.Label
        Me.labAReturn = New System.Windows.Forms.Label
        Me.labCSingle = New System.Windows.Forms.Label
        Me.labSSingle = New System.Windows.Forms.Label
        Me.labASingle = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdClose = New System.Windows.Forms.Button
        Me.Label6 = New System.Windows.Forms.Label
        Me.labCOffPeak = New System.Windows.Forms.Label
        Me.labSOffPeak = New System.Windows.Forms.Label
        Me.labAOffPeak = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.labStation)
        Me.GroupBox1.Controls.Add(Me.comStation)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(429, 59)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Station"
        '
        'labStation
        '
        Me.labStation.AutoSize = True
        Me.labStation.Location = New System.Drawing.Point(12, 23)
        Me.labStation.Name = "labStation"
        Me.labStation.Size = New System.Drawing.Size(94, 13)
        Me.labStation.TabIndex = 23
        Me.labStation.Text = "Suburban Station:"
        '
        'comStation
        '
        Me.comStation.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comStation.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comStation.FormattingEnabled = True
        Me.comStation.Location = New System.Drawing.Point(112, 20)
        Me.comStation.Name = "comStation"
        Me.comStation.Size = New System.Drawing.Size(233, 21)
        Me.comStation.TabIndex = 22
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.labCOffPeak)
        Me.GroupBox2.Controls.Add(Me.labSOffPeak)
        Me.GroupBox2.Controls.Add(Me.labAOffPeak)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.labCGoCard)
        Me.GroupBox2.Controls.Add(Me.labSGoCard)
        Me.GroupBox2.Controls.Add(Me.labAGoCard)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.labCReturn)
        Me.GroupBox2.Controls.Add(Me.labSReturn)
        Me.GroupBox2.Controls.Add(Me.labAReturn)
        Me.GroupBox2.Controls.Add(Me.labCSingle)
        Me.GroupBox2.Controls.Add(Me.labSSingle)
        Me.GroupBox2.Controls.Add(Me.labASingle)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 77)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(427, 118)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Fares"
        '
        'labCGoCard
        '
        Me.labCGoCard.AutoSize = True
        Me.labCGoCard.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCGoCard.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labCGoCard.Location = New System.Drawing.Point(264, 89)
        Me.labCGoCard.Name = "labCGoCard"
        Me.labCGoCard.Size = New System.Drawing.Size(41, 13)
        Me.labCGoCard.TabIndex = 16
        Me.labCGoCard.Text = "$ 0.00"
        '
        'labSGoCard
        '
        Me.labSGoCard.AutoSize = True
        Me.labSGoCard.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSGoCard.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labSGoCard.Location = New System.Drawing.Point(264, 67)
        Me.labSGoCard.Name = "labSGoCard"
        Me.labSGoCard.Size = New System.Drawing.Size(41, 13)
        Me.labSGoCard.TabIndex = 15
        Me.labSGoCard.Text = "$ 0.00"
        '
        'labAGoCard
        '
        Me.labAGoCard.AutoSize = True
        Me.labAGoCard.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAGoCard.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labAGoCard.Location = New System.Drawing.Point(264, 45)
        Me.labAGoCard.Name = "labAGoCard"
        Me.labAGoCard.Size = New System.Drawing.Size(41, 13)
        Me.labAGoCard.TabIndex = 14
        Me.labAGoCard.Text = "$ 0.00"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label9.Location = New System.Drawing.Point(264, 21)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(46, 13)
        Me.Label9.TabIndex = 13
        Me.Label9.Text = "Go Card"
        '
        'labCReturn
        '
        Me.labCReturn.AutoSize = True
        Me.labCReturn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCReturn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labCReturn.Location = New System.Drawing.Point(188, 89)
        Me.labCReturn.Name = "labCReturn"
        Me.labCReturn.Size = New System.Drawing.Size(41, 13)
        Me.labCReturn.TabIndex = 12
        Me.labCReturn.Text = "$ 0.00"
        '
        'labSReturn
        '
        Me.labSReturn.AutoSize = True
        Me.labSReturn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSReturn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labSReturn.Location = New System.Drawing.Point(188, 67)
        Me.labSReturn.Name = "labSReturn"
        Me.labSReturn.Size = New System.Drawing.Size(41, 13)
        Me.labSReturn.TabIndex = 11
        Me.labSReturn.Text = "$ 0.00"
        '
        'labAReturn
        '
        Me.labAReturn.AutoSize = True
        Me.labAReturn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAReturn.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labAReturn.Location = New System.Drawing.Point(188, 45)
        Me.labAReturn.Name = "labAReturn"
        Me.labAReturn.Size = New System.Drawing.Size(41, 13)
        Me.labAReturn.TabIndex = 10
        Me.labAReturn.Text = "$ 0.00"
        '
        'labCSingle
        '
        Me.labCSingle.AutoSize = True
        Me.labCSingle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCSingle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labCSingle.Location = New System.Drawing.Point(112, 89)
        Me.labCSingle.Name = "labCSingle"
        Me.labCSingle.Size = New System.Drawing.Size(41, 13)
        Me.labCSingle.TabIndex = 9
        Me.labCSingle.Text = "$ 0.00"
        '
        'labSSingle
        '
        Me.labSSingle.AutoSize = True
        Me.labSSingle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSSingle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labSSingle.Location = New System.Drawing.Point(112, 67)
        Me.labSSingle.Name = "labSSingle"
        Me.labSSingle.Size = New System.Drawing.Size(41, 13)
        Me.labSSingle.TabIndex = 8
        Me.labSSingle.Text = "$ 0.00"
        '
        'labASingle
        '
        Me.labASingle.AutoSize = True
        Me.labASingle.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labASingle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labASingle.Location = New System.Drawing.Point(112, 45)
        Me.labASingle.Name = "labASingle"
        Me.labASingle.Size = New System.Drawing.Size(41, 13)
        Me.labASingle.TabIndex = 7
        Me.labASingle.Text = "$ 0.00"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label5.Location = New System.Drawing.Point(188, 21)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Return"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label4.Location = New System.Drawing.Point(112, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Single"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label3.Location = New System.Drawing.Point(53, 89)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(34, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Child:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label2.Location = New System.Drawing.Point(22, 67)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 13)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "Concession:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label1.Location = New System.Drawing.Point(51, 45)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(36, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Adult:"
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Location = New System.Drawing.Point(359, 206)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(80, 23)
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label6.Location = New System.Drawing.Point(340, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Go Off Peak"
        '
        'labCOffPeak
        '
        Me.labCOffPeak.AutoSize = True
        Me.labCOffPeak.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCOffPeak.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labCOffPeak.Location = New System.Drawing.Point(340, 89)
        Me.labCOffPeak.Name = "labCOffPeak"
        Me.labCOffPeak.Size = New System.Drawing.Size(41, 13)
        Me.labCOffPeak.TabIndex = 20
        Me.labCOffPeak.Text = "$ 0.00"
        '
        'labSOffPeak
        '
        Me.labSOffPeak.AutoSize = True
        Me.labSOffPeak.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSOffPeak.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labSOffPeak.Location = New System.Drawing.Point(340, 67)
        Me.labSOffPeak.Name = "labSOffPeak"
        Me.labSOffPeak.Size = New System.Drawing.Size(41, 13)
        Me.labSOffPeak.TabIndex = 19
        Me.labSOffPeak.Text = "$ 0.00"
        '
        'labAOffPeak
        '
        Me.labAOffPeak.AutoSize = True
        Me.labAOffPeak.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labAOffPeak.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labAOffPeak.Location = New System.Drawing.Point(340, 45)
        Me.labAOffPeak.Name = "labAOffPeak"
        Me.labAOffPeak.Size = New System.Drawing.Size(41, 13)
        Me.labAOffPeak.TabIndex = 18
        Me.labAOffPeak.Text = "$ 0.00"
        '
        'frmFaresQRCalculator
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(453, 241)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFaresQRCalculator"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "QR Fare Calculator"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents labStation As System.Windows.Forms.Label
    Friend WithEvents comStation As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents labCReturn As System.Windows.Forms.Label
    Friend WithEvents labSReturn As System.Windows.Forms.Label
    Friend WithEvents labAReturn As System.Windows.Forms.Label
    Friend WithEvents labCSingle As System.Windows.Forms.Label
    Friend WithEvents labSSingle As System.Windows.Forms.Label
    Friend WithEvents labASingle As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents labCGoCard As System.Windows.Forms.Label
    Friend WithEvents labSGoCard As System.Windows.Forms.Label
    Friend WithEvents labAGoCard As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents labCOffPeak As System.Windows.Forms.Label
    Friend WithEvents labSOffPeak As System.Windows.Forms.Label
    Friend WithEvents labAOffPeak As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
