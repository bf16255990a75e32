<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTouchUpgrade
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
        Me.GroupUpgrade = New System.Windows.Forms.GroupBox()
        Me.cmdQRReturn = New System.Windows.Forms.Button()
        Me.cmdACSingle = New System.Windows.Forms.Button()
        Me.cmdACReturn = New System.Windows.Forms.Button()
        Me.cmdTTReturn = New System.Windows.Forms.Button()
        Me.cmdSP3 = New System.Windows.Forms.Button()
        Me.cmdSP5 = New System.Windows.Forms.Button()
        Me.cmdSP7 = New System.Windows.Forms.Button()
        Me.cmdSP10 = New System.Windows.Forms.Button()
        Me.labNoUpgrade = New System.Windows.Forms.Label()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.GroupUpgrade.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupUpgrade
        '
        Me.GroupUpgrade.Controls.Add(Me.cmdQRReturn)
        Me.GroupUpgrade.Controls.Add(Me.cmdACSingle)
        Me.GroupUpgrade.Controls.Add(Me.cmdACReturn)
        Me.GroupUpgrade.Controls.Add(Me.cmdTTReturn)
        Me.GroupUpgrade.Controls.Add(Me.cmdSP3)
        Me.GroupUpgrade.Controls.Add(Me.cmdSP5)
        Me.GroupUpgrade.Controls.Add(Me.cmdSP7)
        Me.GroupUpgrade.Controls.Add(Me.cmdSP10)
        Me.GroupUpgrade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupUpgrade.ForeColor = System.Drawing.Color.White
        Me.GroupUpgrade.Location = New System.Drawing.Point(14, 12)
        Me.GroupUpgrade.Name = "GroupUpgrade"
        Me.GroupUpgrade.Size = New System.Drawing.Size(510, 300)
        Me.GroupUpgrade.TabIndex = 1
        Me.GroupUpgrade.TabStop = False
        Me.GroupUpgrade.Text = "Upgrade To:"
        '
        'cmdQRReturn
        '
        Me.cmdQRReturn.BackColor = System.Drawing.Color.Navy
        Me.cmdQRReturn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdQRReturn.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdQRReturn.ForeColor = System.Drawing.Color.White
        Me.cmdQRReturn.Location = New System.Drawing.Point(18, 22)
        Me.cmdQRReturn.Name = "cmdQRReturn"
        Me.cmdQRReturn.Size = New System.Drawing.Size(240, 62)
        Me.cmdQRReturn.TabIndex = 2
        Me.cmdQRReturn.Tag = "9"
        Me.cmdQRReturn.Text = "Return QR Suburban"
        Me.cmdQRReturn.UseVisualStyleBackColor = False
        '
        'cmdACSingle
        '
        Me.cmdACSingle.BackColor = System.Drawing.Color.Navy
        Me.cmdACSingle.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdACSingle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdACSingle.ForeColor = System.Drawing.Color.White
        Me.cmdACSingle.Location = New System.Drawing.Point(18, 90)
        Me.cmdACSingle.Name = "cmdACSingle"
        Me.cmdACSingle.Size = New System.Drawing.Size(240, 62)
        Me.cmdACSingle.TabIndex = 3
        Me.cmdACSingle.Tag = "0"
        Me.cmdACSingle.Text = "Single Jalnonia Connect"
        Me.cmdACSingle.UseVisualStyleBackColor = False
        '
        'cmdACReturn
        '
        Me.cmdACReturn.BackColor = System.Drawing.Color.Navy
        Me.cmdACReturn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdACReturn.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdACReturn.ForeColor = System.Drawing.Color.White
        Me.cmdACReturn.Location = New System.Drawing.Point(18, 158)
        Me.cmdACReturn.Name = "cmdACReturn"
        Me.cmdACReturn.Size = New System.Drawing.Size(240, 62)
        Me.cmdACReturn.TabIndex = 4
        Me.cmdACReturn.Tag = "2"
        Me.cmdACReturn.Text = "Return Jalnonia Connect"
        Me.cmdACReturn.UseVisualStyleBackColor = False
        '
        'cmdTTReturn
        '
        Me.cmdTTReturn.BackColor = System.Drawing.Color.Navy
        Me.cmdTTReturn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdTTReturn.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTTReturn.ForeColor = System.Drawing.Color.White
        Me.cmdTTReturn.Location = New System.Drawing.Point(18, 226)
        Me.cmdTTReturn.Name = "cmdTTReturn"
        Me.cmdTTReturn.Size = New System.Drawing.Size(240, 62)
        Me.cmdTTReturn.TabIndex = 5
        Me.cmdTTReturn.Tag = "16"
        Me.cmdTTReturn.Text = "Return Terminal Transfer"
        Me.cmdTTReturn.UseVisualStyleBackColor = False
        '
        'cmdSP3
        '
        Me.cmdSP3.BackColor = System.Drawing.Color.Navy
        Me.cmdSP3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSP3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSP3.ForeColor = System.Drawing.Color.White
        Me.cmdSP3.Location = New System.Drawing.Point(264, 22)
        Me.cmdSP3.Name = "cmdSP3"
        Me.cmdSP3.Size = New System.Drawing.Size(240, 62)
        Me.cmdSP3.TabIndex = 6
        Me.cmdSP3.Tag = "10"
        Me.cmdSP3.Text = "3 Day SmartPass"
        Me.cmdSP3.UseVisualStyleBackColor = False
        '
        'cmdSP5
        '
        Me.cmdSP5.BackColor = System.Drawing.Color.Navy
        Me.cmdSP5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSP5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSP5.ForeColor = System.Drawing.Color.White
        Me.cmdSP5.Location = New System.Drawing.Point(264, 90)
        Me.cmdSP5.Name = "cmdSP5"
        Me.cmdSP5.Size = New System.Drawing.Size(240, 62)
        Me.cmdSP5.TabIndex = 7
        Me.cmdSP5.Tag = "11"
        Me.cmdSP5.Text = "5 Day SmartPass"
        Me.cmdSP5.UseVisualStyleBackColor = False
        '
        'cmdSP7
        '
        Me.cmdSP7.BackColor = System.Drawing.Color.Navy
        Me.cmdSP7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSP7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSP7.ForeColor = System.Drawing.Color.White
        Me.cmdSP7.Location = New System.Drawing.Point(264, 158)
        Me.cmdSP7.Name = "cmdSP7"
        Me.cmdSP7.Size = New System.Drawing.Size(240, 62)
        Me.cmdSP7.TabIndex = 8
        Me.cmdSP7.Tag = "12"
        Me.cmdSP7.Text = "7 Day SmartPass"
        Me.cmdSP7.UseVisualStyleBackColor = False
        '
        'cmdSP10
        '
        Me.cmdSP10.BackColor = System.Drawing.Color.Navy
        Me.cmdSP10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdSP10.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSP10.ForeColor = System.Drawing.Color.White
        Me.cmdSP10.Location = New System.Drawing.Point(264, 226)
        Me.cmdSP10.Name = "cmdSP10"
        Me.cmdSP10.Size = New System.Drawing.Size(240, 62)
        Me.cmdSP10.TabIndex = 9
        Me.cmdSP10.Tag = "13"
        Me.cmdSP10.Text = "10 Day SmartPass"
        Me.cmdSP10.UseVisualStyleBackColor = False
        '
        'labNoUpgrade
        '
        Me.labNoUpgrade.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labNoUpgrade.ForeColor = System.Drawing.Color.White
        Me.labNoUpgrade.Location = New System.Drawing.Point(14, 318)
        Me.labNoUpgrade.Name = "labNoUpgrade"
        Me.labNoUpgrade.Size = New System.Drawing.Size(510, 20)
        Me.labNoUpgrade.TabIndex = 10
        Me.labNoUpgrade.Text = "This service type can not be upgraded"
        Me.labNoUpgrade.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.labNoUpgrade.Visible = False
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.BackColor = System.Drawing.Color.Navy
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCancel.ForeColor = System.Drawing.Color.White
        Me.cmdCancel.Location = New System.Drawing.Point(391, 348)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(133, 64)
        Me.cmdCancel.TabIndex = 11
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
        Me.cmdOK.Location = New System.Drawing.Point(251, 348)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(133, 64)
        Me.cmdOK.TabIndex = 12
        Me.cmdOK.Tag = "0"
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'frmTouchUpgrade
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(540, 424)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.labNoUpgrade)
        Me.Controls.Add(Me.GroupUpgrade)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTouchUpgrade"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Upgrade Service"
        Me.GroupUpgrade.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupUpgrade As System.Windows.Forms.GroupBox
    Friend WithEvents cmdQRReturn As System.Windows.Forms.Button
    Friend WithEvents cmdACSingle As System.Windows.Forms.Button
    Friend WithEvents cmdACReturn As System.Windows.Forms.Button
    Friend WithEvents cmdTTReturn As System.Windows.Forms.Button
    Friend WithEvents cmdSP3 As System.Windows.Forms.Button
    Friend WithEvents cmdSP5 As System.Windows.Forms.Button
    Friend WithEvents cmdSP7 As System.Windows.Forms.Button
    Friend WithEvents cmdSP10 As System.Windows.Forms.Button
    Friend WithEvents labNoUpgrade As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
End Class
