<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAlertsDelayedTrain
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
        Me.cmdClose = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.labInternationalNew = New System.Windows.Forms.Label
        Me.labDomesticNew = New System.Windows.Forms.Label
        Me.labTrain = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.labDomesticOld = New System.Windows.Forms.Label
        Me.labInternationalOld = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdClose
        '
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Location = New System.Drawing.Point(254, 210)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(80, 23)
        Me.cmdClose.TabIndex = 5
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.labInternationalOld)
        Me.GroupBox1.Controls.Add(Me.labDomesticOld)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.labInternationalNew)
        Me.GroupBox1.Controls.Add(Me.labDomesticNew)
        Me.GroupBox1.Controls.Add(Me.labTrain)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(322, 192)
        Me.GroupBox1.TabIndex = 4
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "The following train has been delayed today"
        '
        'labInternationalNew
        '
        Me.labInternationalNew.AutoSize = True
        Me.labInternationalNew.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labInternationalNew.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.labInternationalNew.Location = New System.Drawing.Point(199, 129)
        Me.labInternationalNew.Name = "labInternationalNew"
        Me.labInternationalNew.Size = New System.Drawing.Size(0, 13)
        Me.labInternationalNew.TabIndex = 5
        '
        'labDomesticNew
        '
        Me.labDomesticNew.AutoSize = True
        Me.labDomesticNew.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDomesticNew.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.labDomesticNew.Location = New System.Drawing.Point(199, 62)
        Me.labDomesticNew.Name = "labDomesticNew"
        Me.labDomesticNew.Size = New System.Drawing.Size(0, 13)
        Me.labDomesticNew.TabIndex = 4
        '
        'labTrain
        '
        Me.labTrain.AutoSize = True
        Me.labTrain.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTrain.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.labTrain.Location = New System.Drawing.Point(199, 31)
        Me.labTrain.Name = "labTrain"
        Me.labTrain.Size = New System.Drawing.Size(0, 13)
        Me.labTrain.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(21, 129)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(172, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Now Departing from International:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(40, 62)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(153, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Now Departing from Domestic:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(109, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(75, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Train Number:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(69, 85)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 13)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Original Departure Time:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(69, 151)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(124, 13)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Original Departure Time:"
        '
        'labDomesticOld
        '
        Me.labDomesticOld.AutoSize = True
        Me.labDomesticOld.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDomesticOld.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.labDomesticOld.Location = New System.Drawing.Point(199, 85)
        Me.labDomesticOld.Name = "labDomesticOld"
        Me.labDomesticOld.Size = New System.Drawing.Size(0, 13)
        Me.labDomesticOld.TabIndex = 8
        '
        'labInternationalOld
        '
        Me.labInternationalOld.AutoSize = True
        Me.labInternationalOld.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labInternationalOld.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.labInternationalOld.Location = New System.Drawing.Point(199, 151)
        Me.labInternationalOld.Name = "labInternationalOld"
        Me.labInternationalOld.Size = New System.Drawing.Size(0, 13)
        Me.labInternationalOld.TabIndex = 9
        '
        'frmAlertsDelayedTrain
        '
        Me.AcceptButton = Me.cmdClose
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(347, 241)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAlertsDelayedTrain"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Delayed Train Details"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents labInternationalNew As System.Windows.Forms.Label
    Friend WithEvents labDomesticNew As System.Windows.Forms.Label
    Friend WithEvents labTrain As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents labInternationalOld As System.Windows.Forms.Label
    Friend WithEvents labDomesticOld As System.Windows.Forms.Label
End Class
