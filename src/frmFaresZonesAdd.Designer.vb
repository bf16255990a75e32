<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFaresZonesAdd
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
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtCOffPeak = New System.Windows.Forms.TextBox()
        Me.txtSOffPeak = New System.Windows.Forms.TextBox()
        Me.txtAOffPeak = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtCGoCard = New System.Windows.Forms.TextBox()
        Me.txtSGoCard = New System.Windows.Forms.TextBox()
        Me.txtAGocard = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtCReturn = New System.Windows.Forms.TextBox()
        Me.txtSReturn = New System.Windows.Forms.TextBox()
        Me.txtAReturn = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtCSingle = New System.Windows.Forms.TextBox()
        Me.txtSSingle = New System.Windows.Forms.TextBox()
        Me.txtASingle = New System.Windows.Forms.TextBox()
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
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.txtCOffPeak)
        Me.GroupBox1.Controls.Add(Me.txtSOffPeak)
        Me.GroupBox1.Controls.Add(Me.txtAOffPeak)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.txtCGoCard)
        Me.GroupBox1.Controls.Add(Me.txtSGoCard)
        Me.GroupBox1.Controls.Add(Me.txtAGocard)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtCReturn)
        Me.GroupBox1.Controls.Add(Me.txtSReturn)
        Me.GroupBox1.Controls.Add(Me.txtAReturn)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.txtCSingle)
        Me.GroupBox1.Controls.Add(Me.txtSSingle)
        Me.GroupBox1.Controls.Add(Me.txtASingle)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(556, 124)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Fare Details"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Blue
        Me.Label9.Location = New System.Drawing.Point(429, 17)
        Me.Label9.Name = "Label9"
        Me.Label9.TabIndex = 15
        Me.Label9.Text = "Go Card - Off Peak"
        '
        'txtCOffPeak
        '
        Me.txtCOffPeak.Location = New System.Drawing.Point(433, 89)
        Me.txtCOffPeak.Name = "txtCOffPeak"
        Me.txtCOffPeak.Size = New System.Drawing.Size(100, 21)
        Me.txtCOffPeak.TabIndex = 18
        '
        'txtSOffPeak
        '
        Me.txtSOffPeak.Location = New System.Drawing.Point(433, 62)
        Me.txtSOffPeak.Name = "txtSOffPeak"
        Me.txtSOffPeak.Size = New System.Drawing.Size(100, 21)
        Me.txtSOffPeak.TabIndex = 17
        '
        'txtAOffPeak
        '
        Me.txtAOffPeak.Location = New System.Drawing.Point(433, 35)
        Me.txtAOffPeak.Name = "txtAOffPeak"
        Me.txtAOffPeak.Size = New System.Drawing.Size(100, 21)
        Me.txtAOffPeak.TabIndex = 16
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Blue
        Me.Label8.Location = New System.Drawing.Point(340, 17)
        Me.Label8.Name = "Label8"
        Me.Label8.TabIndex = 11
        Me.Label8.Text = "Go Card"
        '
        'txtCGoCard
        '
        Me.txtCGoCard.Location = New System.Drawing.Point(316, 89)
        Me.txtCGoCard.Name = "txtCGoCard"
        Me.txtCGoCard.Size = New System.Drawing.Size(100, 21)
        Me.txtCGoCard.TabIndex = 14
        '
        'txtSGoCard
        '
        Me.txtSGoCard.Location = New System.Drawing.Point(316, 62)
        Me.txtSGoCard.Name = "txtSGoCard"
        Me.txtSGoCard.Size = New System.Drawing.Size(100, 21)
        Me.txtSGoCard.TabIndex = 13
        '
        'txtAGocard
        '
        Me.txtAGocard.Location = New System.Drawing.Point(316, 35)
        Me.txtAGocard.Name = "txtAGocard"
        Me.txtAGocard.Size = New System.Drawing.Size(100, 21)
        Me.txtAGocard.TabIndex = 12
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Blue
        Me.Label5.Location = New System.Drawing.Point(224, 17)
        Me.Label5.Name = "Label5"
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Return"
        '
        'txtCReturn
        '
        Me.txtCReturn.Location = New System.Drawing.Point(199, 89)
        Me.txtCReturn.Name = "txtCReturn"
        Me.txtCReturn.Size = New System.Drawing.Size(100, 21)
        Me.txtCReturn.TabIndex = 10
        '
        'txtSReturn
        '
        Me.txtSReturn.Location = New System.Drawing.Point(199, 62)
        Me.txtSReturn.Name = "txtSReturn"
        Me.txtSReturn.Size = New System.Drawing.Size(100, 21)
        Me.txtSReturn.TabIndex = 7
        '
        'txtAReturn
        '
        Me.txtAReturn.Location = New System.Drawing.Point(199, 35)
        Me.txtAReturn.Name = "txtAReturn"
        Me.txtAReturn.Size = New System.Drawing.Size(100, 21)
        Me.txtAReturn.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Blue
        Me.Label4.Location = New System.Drawing.Point(109, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Single"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(40, 92)
        Me.Label3.Name = "Label3"
        Me.Label3.TabIndex = 8
        Me.Label3.Text = "Child:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(33, 65)
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "Senior:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(38, 38)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "Adult:"
        '
        'txtCSingle
        '
        Me.txtCSingle.Location = New System.Drawing.Point(80, 89)
        Me.txtCSingle.Name = "txtCSingle"
        Me.txtCSingle.Size = New System.Drawing.Size(100, 21)
        Me.txtCSingle.TabIndex = 9
        '
        'txtSSingle
        '
        Me.txtSSingle.Location = New System.Drawing.Point(80, 62)
        Me.txtSSingle.Name = "txtSSingle"
        Me.txtSSingle.Size = New System.Drawing.Size(100, 21)
        Me.txtSSingle.TabIndex = 6
        '
        'txtASingle
        '
        Me.txtASingle.Location = New System.Drawing.Point(80, 35)
        Me.txtASingle.Name = "txtASingle"
        Me.txtASingle.Size = New System.Drawing.Size(100, 21)
        Me.txtASingle.TabIndex = 3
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
        Me.GroupBox2.Location = New System.Drawing.Point(12, 142)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(556, 56)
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
        Me.cmdOK.Location = New System.Drawing.Point(402, 204)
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
        Me.cmdCancel.Location = New System.Drawing.Point(488, 204)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'frmFaresZonesAdd
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(581, 238)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFaresZonesAdd"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Suburban Zone Base Fare"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtCOffPeak As System.Windows.Forms.TextBox
    Friend WithEvents txtSOffPeak As System.Windows.Forms.TextBox
    Friend WithEvents txtAOffPeak As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtCGoCard As System.Windows.Forms.TextBox
    Friend WithEvents txtSGoCard As System.Windows.Forms.TextBox
    Friend WithEvents txtAGocard As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtCReturn As System.Windows.Forms.TextBox
    Friend WithEvents txtSReturn As System.Windows.Forms.TextBox
    Friend WithEvents txtAReturn As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtCSingle As System.Windows.Forms.TextBox
    Friend WithEvents txtSSingle As System.Windows.Forms.TextBox
    Friend WithEvents txtASingle As System.Windows.Forms.TextBox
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
