<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReservationManifestDisplay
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
        Me.rbInternational = New System.Windows.Forms.RadioButton
        Me.rbUnknown = New System.Windows.Forms.RadioButton
        Me.rbJetStar = New System.Windows.Forms.RadioButton
        Me.rbVirginBlue = New System.Windows.Forms.RadioButton
        Me.rbQANTAS = New System.Windows.Forms.RadioButton
        Me.rbDomestic = New System.Windows.Forms.RadioButton
        Me.rbAll = New System.Windows.Forms.RadioButton
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.rbInternational)
        Me.GroupBox1.Controls.Add(Me.rbUnknown)
        Me.GroupBox1.Controls.Add(Me.rbJetStar)
        Me.GroupBox1.Controls.Add(Me.rbVirginBlue)
        Me.GroupBox1.Controls.Add(Me.rbQANTAS)
        Me.GroupBox1.Controls.Add(Me.rbDomestic)
        Me.GroupBox1.Controls.Add(Me.rbAll)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(286, 225)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Display Modes"
        '
        'rbInternational
        '
        Me.rbInternational.AutoSize = True
        Me.rbInternational.Location = New System.Drawing.Point(35, 193)
        Me.rbInternational.Name = "rbInternational"
        Me.rbInternational.Size = New System.Drawing.Size(169, 17)
        Me.rbInternational.TabIndex = 6
        Me.rbInternational.TabStop = True
        Me.rbInternational.Text = "International Terminal Arrivals"
        Me.rbInternational.UseVisualStyleBackColor = True
        '
        'rbUnknown
        '
        Me.rbUnknown.AutoSize = True
        Me.rbUnknown.Location = New System.Drawing.Point(64, 155)
        Me.rbUnknown.Name = "rbUnknown"
        Me.rbUnknown.Size = New System.Drawing.Size(201, 17)
        Me.rbUnknown.TabIndex = 5
        Me.rbUnknown.TabStop = True
        Me.rbUnknown.Text = "Unknown Airlines (no flight specified)"
        Me.rbUnknown.UseVisualStyleBackColor = True
        '
        'rbJetStar
        '
        Me.rbJetStar.AutoSize = True
        Me.rbJetStar.Location = New System.Drawing.Point(64, 132)
        Me.rbJetStar.Name = "rbJetStar"
        Me.rbJetStar.Size = New System.Drawing.Size(99, 17)
        Me.rbJetStar.TabIndex = 4
        Me.rbJetStar.TabStop = True
        Me.rbJetStar.Text = "JetStar Arrivals"
        Me.rbJetStar.UseVisualStyleBackColor = True
        '
        'rbVirginBlue
        '
        Me.rbVirginBlue.AutoSize = True
        Me.rbVirginBlue.Location = New System.Drawing.Point(64, 109)
        Me.rbVirginBlue.Name = "rbVirginBlue"
        Me.rbVirginBlue.Size = New System.Drawing.Size(113, 17)
        Me.rbVirginBlue.TabIndex = 3
        Me.rbVirginBlue.TabStop = True
        Me.rbVirginBlue.Text = "Virgin Blue Arrivals"
        Me.rbVirginBlue.UseVisualStyleBackColor = True
        '
        'rbQANTAS
        '
        Me.rbQANTAS.AutoSize = True
        Me.rbQANTAS.Location = New System.Drawing.Point(64, 86)
        Me.rbQANTAS.Name = "rbQANTAS"
        Me.rbQANTAS.Size = New System.Drawing.Size(105, 17)
        Me.rbQANTAS.TabIndex = 2
        Me.rbQANTAS.TabStop = True
        Me.rbQANTAS.Text = "QANTAS Arrivals"
        Me.rbQANTAS.UseVisualStyleBackColor = True
        '
        'rbDomestic
        '
        Me.rbDomestic.AutoSize = True
        Me.rbDomestic.Location = New System.Drawing.Point(35, 63)
        Me.rbDomestic.Name = "rbDomestic"
        Me.rbDomestic.Size = New System.Drawing.Size(150, 17)
        Me.rbDomestic.TabIndex = 1
        Me.rbDomestic.TabStop = True
        Me.rbDomestic.Text = "Domestic Terminal Arrivals"
        Me.rbDomestic.UseVisualStyleBackColor = True
        '
        'rbAll
        '
        Me.rbAll.AutoSize = True
        Me.rbAll.Location = New System.Drawing.Point(35, 29)
        Me.rbAll.Name = "rbAll"
        Me.rbAll.Size = New System.Drawing.Size(75, 17)
        Me.rbAll.TabIndex = 0
        Me.rbAll.TabStop = True
        Me.rbAll.Text = "All Arrivals"
        Me.rbAll.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(218, 248)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.cmdOK.Location = New System.Drawing.Point(132, 248)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 23)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label1.Location = New System.Drawing.Point(41, 83)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(1, 80)
        Me.Label1.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label2.Location = New System.Drawing.Point(41, 94)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(18, 1)
        Me.Label2.TabIndex = 8
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label3.Location = New System.Drawing.Point(41, 116)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(18, 1)
        Me.Label3.TabIndex = 9
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label4.Location = New System.Drawing.Point(41, 139)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(18, 1)
        Me.Label4.TabIndex = 10
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.ControlDark
        Me.Label5.Location = New System.Drawing.Point(41, 162)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(18, 1)
        Me.Label5.TabIndex = 11
        '
        'frmReservationManifestDisplay
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(313, 283)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReservationManifestDisplay"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Select Manifest Display Mode"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbInternational As System.Windows.Forms.RadioButton
    Friend WithEvents rbUnknown As System.Windows.Forms.RadioButton
    Friend WithEvents rbJetStar As System.Windows.Forms.RadioButton
    Friend WithEvents rbVirginBlue As System.Windows.Forms.RadioButton
    Friend WithEvents rbQANTAS As System.Windows.Forms.RadioButton
    Friend WithEvents rbDomestic As System.Windows.Forms.RadioButton
    Friend WithEvents rbAll As System.Windows.Forms.RadioButton
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
