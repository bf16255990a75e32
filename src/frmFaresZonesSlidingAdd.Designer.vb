<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFaresZonesSlidingAdd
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
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtA1Single = New System.Windows.Forms.TextBox()
        Me.txtA1Return = New System.Windows.Forms.TextBox()
        Me.txtC1Single = New System.Windows.Forms.TextBox()
        Me.txtC1Return = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtA2Single = New System.Windows.Forms.TextBox()
        Me.txtA2Return = New System.Windows.Forms.TextBox()
        Me.txtC2Single = New System.Windows.Forms.TextBox()
        Me.txtC2Return = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtA3Single = New System.Windows.Forms.TextBox()
        Me.txtA3Return = New System.Windows.Forms.TextBox()
        Me.txtC3Single = New System.Windows.Forms.TextBox()
        Me.txtC3Return = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtA4Single = New System.Windows.Forms.TextBox()
        Me.txtA4Return = New System.Windows.Forms.TextBox()
        Me.txtC4Single = New System.Windows.Forms.TextBox()
        Me.txtC4Return = New System.Windows.Forms.TextBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmdDate = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtEndDate = New System.Windows.Forms.TextBox()
        Me.txtStartDate = New System.Windows.Forms.TextBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.txtName)
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtA1Single)
        Me.GroupBox1.Controls.Add(Me.txtA1Return)
        Me.GroupBox1.Controls.Add(Me.txtC1Single)
        Me.GroupBox1.Controls.Add(Me.txtC1Return)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.txtA2Single)
        Me.GroupBox1.Controls.Add(Me.txtA2Return)
        Me.GroupBox1.Controls.Add(Me.txtC2Single)
        Me.GroupBox1.Controls.Add(Me.txtC2Return)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.txtA3Single)
        Me.GroupBox1.Controls.Add(Me.txtA3Return)
        Me.GroupBox1.Controls.Add(Me.txtC3Single)
        Me.GroupBox1.Controls.Add(Me.txtC3Return)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtA4Single)
        Me.GroupBox1.Controls.Add(Me.txtA4Return)
        Me.GroupBox1.Controls.Add(Me.txtC4Single)
        Me.GroupBox1.Controls.Add(Me.txtC4Return)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(516, 180)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Fare Details"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(11, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Fare Name:"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(80, 20)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(418, 21)
        Me.txtName.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Blue
        Me.Label11.Location = New System.Drawing.Point(80, 50)
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 2
        Me.Label11.Text = "Adult Single"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Blue
        Me.Label12.Location = New System.Drawing.Point(186, 50)
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Adult Return"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Blue
        Me.Label13.Location = New System.Drawing.Point(292, 50)
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 2
        Me.Label13.Text = "Child Single"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Blue
        Me.Label14.Location = New System.Drawing.Point(398, 50)
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 2
        Me.Label14.Text = "Child Return"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(58, 69)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "1:"
        '
        'txtA1Single
        '
        Me.txtA1Single.Location = New System.Drawing.Point(80, 66)
        Me.txtA1Single.Name = "txtA1Single"
        Me.txtA1Single.Size = New System.Drawing.Size(100, 21)
        Me.txtA1Single.TabIndex = 11
        '
        'txtA1Return
        '
        Me.txtA1Return.Location = New System.Drawing.Point(186, 66)
        Me.txtA1Return.Name = "txtA1Return"
        Me.txtA1Return.Size = New System.Drawing.Size(100, 21)
        Me.txtA1Return.TabIndex = 12
        '
        'txtC1Single
        '
        Me.txtC1Single.Location = New System.Drawing.Point(292, 66)
        Me.txtC1Single.Name = "txtC1Single"
        Me.txtC1Single.Size = New System.Drawing.Size(100, 21)
        Me.txtC1Single.TabIndex = 13
        '
        'txtC1Return
        '
        Me.txtC1Return.Location = New System.Drawing.Point(398, 66)
        Me.txtC1Return.Name = "txtC1Return"
        Me.txtC1Return.Size = New System.Drawing.Size(100, 21)
        Me.txtC1Return.TabIndex = 14
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(58, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "2:"
        '
        'txtA2Single
        '
        Me.txtA2Single.Location = New System.Drawing.Point(80, 93)
        Me.txtA2Single.Name = "txtA2Single"
        Me.txtA2Single.Size = New System.Drawing.Size(100, 21)
        Me.txtA2Single.TabIndex = 16
        '
        'txtA2Return
        '
        Me.txtA2Return.Location = New System.Drawing.Point(186, 93)
        Me.txtA2Return.Name = "txtA2Return"
        Me.txtA2Return.Size = New System.Drawing.Size(100, 21)
        Me.txtA2Return.TabIndex = 17
        '
        'txtC2Single
        '
        Me.txtC2Single.Location = New System.Drawing.Point(292, 93)
        Me.txtC2Single.Name = "txtC2Single"
        Me.txtC2Single.Size = New System.Drawing.Size(100, 21)
        Me.txtC2Single.TabIndex = 18
        '
        'txtC2Return
        '
        Me.txtC2Return.Location = New System.Drawing.Point(398, 93)
        Me.txtC2Return.Name = "txtC2Return"
        Me.txtC2Return.Size = New System.Drawing.Size(100, 21)
        Me.txtC2Return.TabIndex = 19
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(58, 123)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "3:"
        '
        'txtA3Single
        '
        Me.txtA3Single.Location = New System.Drawing.Point(80, 120)
        Me.txtA3Single.Name = "txtA3Single"
        Me.txtA3Single.Size = New System.Drawing.Size(100, 21)
        Me.txtA3Single.TabIndex = 21
        '
        'txtA3Return
        '
        Me.txtA3Return.Location = New System.Drawing.Point(186, 120)
        Me.txtA3Return.Name = "txtA3Return"
        Me.txtA3Return.Size = New System.Drawing.Size(100, 21)
        Me.txtA3Return.TabIndex = 22
        '
        'txtC3Single
        '
        Me.txtC3Single.Location = New System.Drawing.Point(292, 120)
        Me.txtC3Single.Name = "txtC3Single"
        Me.txtC3Single.Size = New System.Drawing.Size(100, 21)
        Me.txtC3Single.TabIndex = 23
        '
        'txtC3Return
        '
        Me.txtC3Return.Location = New System.Drawing.Point(398, 120)
        Me.txtC3Return.Name = "txtC3Return"
        Me.txtC3Return.Size = New System.Drawing.Size(100, 21)
        Me.txtC3Return.TabIndex = 24
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(58, 150)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "4:"
        '
        'txtA4Single
        '
        Me.txtA4Single.Location = New System.Drawing.Point(80, 147)
        Me.txtA4Single.Name = "txtA4Single"
        Me.txtA4Single.Size = New System.Drawing.Size(100, 21)
        Me.txtA4Single.TabIndex = 26
        '
        'txtA4Return
        '
        Me.txtA4Return.Location = New System.Drawing.Point(186, 147)
        Me.txtA4Return.Name = "txtA4Return"
        Me.txtA4Return.Size = New System.Drawing.Size(100, 21)
        Me.txtA4Return.TabIndex = 27
        '
        'txtC4Single
        '
        Me.txtC4Single.Location = New System.Drawing.Point(292, 147)
        Me.txtC4Single.Name = "txtC4Single"
        Me.txtC4Single.Size = New System.Drawing.Size(100, 21)
        Me.txtC4Single.TabIndex = 28
        '
        'txtC4Return
        '
        Me.txtC4Return.Location = New System.Drawing.Point(398, 147)
        Me.txtC4Return.Name = "txtC4Return"
        Me.txtC4Return.Size = New System.Drawing.Size(100, 21)
        Me.txtC4Return.TabIndex = 29
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.Button1)
        Me.GroupBox2.Controls.Add(Me.cmdDate)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtEndDate)
        Me.GroupBox2.Controls.Add(Me.txtStartDate)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 198)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(516, 56)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Date Availability"
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(399, 20)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(25, 23)
        Me.Button1.TabIndex = 5
        Me.Button1.TabStop = False
        Me.Button1.Text = "..."
        Me.Button1.UseVisualStyleBackColor = True
        '
        'cmdDate
        '
        Me.cmdDate.Location = New System.Drawing.Point(186, 19)
        Me.cmdDate.Name = "cmdDate"
        Me.cmdDate.Size = New System.Drawing.Size(25, 23)
        Me.cmdDate.TabIndex = 4
        Me.cmdDate.TabStop = False
        Me.cmdDate.Text = "..."
        Me.cmdDate.UseVisualStyleBackColor = True
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(232, 24)
        Me.Label7.Name = "Label7"
        Me.Label7.TabIndex = 2
        Me.Label7.Text = "End Date:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(13, 23)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "Start Date:"
        '
        'txtEndDate
        '
        Me.txtEndDate.Location = New System.Drawing.Point(293, 21)
        Me.txtEndDate.MaxLength = 10
        Me.txtEndDate.Name = "txtEndDate"
        Me.txtEndDate.Size = New System.Drawing.Size(100, 21)
        Me.txtEndDate.TabIndex = 3
        '
        'txtStartDate
        '
        Me.txtStartDate.Location = New System.Drawing.Point(80, 20)
        Me.txtStartDate.MaxLength = 10
        Me.txtStartDate.Name = "txtStartDate"
        Me.txtStartDate.Size = New System.Drawing.Size(100, 21)
        Me.txtStartDate.TabIndex = 1
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(362, 260)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 23)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(448, 260)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'frmFaresZonesSlidingAdd
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(541, 294)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFaresZonesSlidingAdd"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Suburban Zone Sliding Fare"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtA1Single As System.Windows.Forms.TextBox
    Friend WithEvents txtA1Return As System.Windows.Forms.TextBox
    Friend WithEvents txtC1Single As System.Windows.Forms.TextBox
    Friend WithEvents txtC1Return As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtA2Single As System.Windows.Forms.TextBox
    Friend WithEvents txtA2Return As System.Windows.Forms.TextBox
    Friend WithEvents txtC2Single As System.Windows.Forms.TextBox
    Friend WithEvents txtC2Return As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtA3Single As System.Windows.Forms.TextBox
    Friend WithEvents txtA3Return As System.Windows.Forms.TextBox
    Friend WithEvents txtC3Single As System.Windows.Forms.TextBox
    Friend WithEvents txtC3Return As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtA4Single As System.Windows.Forms.TextBox
    Friend WithEvents txtA4Return As System.Windows.Forms.TextBox
    Friend WithEvents txtC4Single As System.Windows.Forms.TextBox
    Friend WithEvents txtC4Return As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cmdDate As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtEndDate As System.Windows.Forms.TextBox
    Friend WithEvents txtStartDate As System.Windows.Forms.TextBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
