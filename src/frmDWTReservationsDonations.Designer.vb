<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDWTReservationsDonations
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDWTReservationsDonations))
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cmdDate4 = New System.Windows.Forms.Button()
        Me.txtBookingDate2 = New System.Windows.Forms.TextBox()
        Me.cmdDate3 = New System.Windows.Forms.Button()
        Me.txtBookingDate1 = New System.Windows.Forms.TextBox()
        Me.thread = New System.ComponentModel.BackgroundWorker()
        Me.sd = New System.Windows.Forms.SaveFileDialog()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(368, 79)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 10
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(282, 79)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 23)
        Me.cmdOK.TabIndex = 9
        Me.cmdOK.Text = "Save"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label1)
        Me.GroupBox8.Controls.Add(Me.Label2)
        Me.GroupBox8.Controls.Add(Me.Label3)
        Me.GroupBox8.Controls.Add(Me.cmdDate4)
        Me.GroupBox8.Controls.Add(Me.txtBookingDate2)
        Me.GroupBox8.Controls.Add(Me.cmdDate3)
        Me.GroupBox8.Controls.Add(Me.txtBookingDate1)
        Me.GroupBox8.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(435, 59)
        Me.GroupBox8.TabIndex = 3
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Date Criteria"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(31, 25)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 13
        Me.Label1.Text = "Booking Date:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label2.Location = New System.Drawing.Point(281, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(29, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "End:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label3.Location = New System.Drawing.Point(125, 24)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Start:"
        '
        'cmdDate4
        '
        Me.cmdDate4.Image = CType(resources.GetObject("cmdDate4.Image"), System.Drawing.Image)
        Me.cmdDate4.Location = New System.Drawing.Point(388, 20)
        Me.cmdDate4.Name = "cmdDate4"
        Me.cmdDate4.Size = New System.Drawing.Size(25, 23)
        Me.cmdDate4.TabIndex = 17
        Me.cmdDate4.TabStop = False
        Me.cmdDate4.UseVisualStyleBackColor = True
        '
        'txtBookingDate2
        '
        Me.txtBookingDate2.Location = New System.Drawing.Point(316, 21)
        Me.txtBookingDate2.MaxLength = 10
        Me.txtBookingDate2.Name = "txtBookingDate2"
        Me.txtBookingDate2.Size = New System.Drawing.Size(66, 21)
        Me.txtBookingDate2.TabIndex = 16
        '
        'cmdDate3
        '
        Me.cmdDate3.Image = CType(resources.GetObject("cmdDate3.Image"), System.Drawing.Image)
        Me.cmdDate3.Location = New System.Drawing.Point(238, 19)
        Me.cmdDate3.Name = "cmdDate3"
        Me.cmdDate3.Size = New System.Drawing.Size(25, 23)
        Me.cmdDate3.TabIndex = 15
        Me.cmdDate3.TabStop = False
        Me.cmdDate3.UseVisualStyleBackColor = True
        '
        'txtBookingDate1
        '
        Me.txtBookingDate1.Location = New System.Drawing.Point(166, 20)
        Me.txtBookingDate1.MaxLength = 10
        Me.txtBookingDate1.Name = "txtBookingDate1"
        Me.txtBookingDate1.Size = New System.Drawing.Size(66, 21)
        Me.txtBookingDate1.TabIndex = 14
        '
        'sd
        '
        Me.sd.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        '
        'frmDWTReservationsDonations
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(460, 114)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.cmdOK)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDWTReservationsDonations"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Data Warehouse - Reservations: Donations"
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents cmdCancel As Button
    Friend WithEvents cmdOK As Button
    Friend WithEvents GroupBox8 As GroupBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents cmdDate4 As Button
    Friend WithEvents txtBookingDate2 As TextBox
    Friend WithEvents cmdDate3 As Button
    Friend WithEvents txtBookingDate1 As TextBox
    Friend WithEvents thread As System.ComponentModel.BackgroundWorker
    Friend WithEvents sd As SaveFileDialog
End Class
