<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrebookedReturnTransfer2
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
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.v = New System.Windows.Forms.GroupBox()
        Me.txtComments = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.labChildren = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.labAdults = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.labPartyName = New System.Windows.Forms.Label()
        Me.labBookingNumber = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtOC = New System.Windows.Forms.TextBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.v.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(306, 215)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(220, 215)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 23)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "Accept"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'v
        '
        Me.v.Controls.Add(Me.txtOC)
        Me.v.Controls.Add(Me.Label26)
        Me.v.Controls.Add(Me.txtComments)
        Me.v.Controls.Add(Me.Label3)
        Me.v.Controls.Add(Me.labChildren)
        Me.v.Controls.Add(Me.Label9)
        Me.v.Controls.Add(Me.labAdults)
        Me.v.Controls.Add(Me.Label7)
        Me.v.Controls.Add(Me.labPartyName)
        Me.v.Controls.Add(Me.labBookingNumber)
        Me.v.Controls.Add(Me.Label2)
        Me.v.Controls.Add(Me.Label1)
        Me.v.Location = New System.Drawing.Point(12, 9)
        Me.v.Name = "v"
        Me.v.Size = New System.Drawing.Size(374, 199)
        Me.v.TabIndex = 0
        Me.v.TabStop = False
        Me.v.Text = "Return Transfer Details"
        '
        'txtComments
        '
        Me.txtComments.Enabled = False
        Me.txtComments.Location = New System.Drawing.Point(120, 132)
        Me.txtComments.Multiline = True
        Me.txtComments.Name = "txtComments"
        Me.txtComments.Size = New System.Drawing.Size(238, 54)
        Me.txtComments.TabIndex = 11
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(31, 135)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(83, 13)
        Me.Label3.TabIndex = 10
        Me.Label3.Text = "PAX Comments:"
        '
        'labChildren
        '
        Me.labChildren.AutoSize = True
        Me.labChildren.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labChildren.Location = New System.Drawing.Point(240, 80)
        Me.labChildren.Name = "labChildren"
        Me.labChildren.Size = New System.Drawing.Size(32, 13)
        Me.labChildren.TabIndex = 7
        Me.labChildren.Text = "Label"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(184, 80)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 13)
        Me.Label9.TabIndex = 6
        Me.Label9.Text = "Children:"
        '
        'labAdults
        '
        Me.labAdults.AutoSize = True
        Me.labAdults.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labAdults.Location = New System.Drawing.Point(120, 80)
        Me.labAdults.Name = "labAdults"
        Me.labAdults.Size = New System.Drawing.Size(32, 13)
        Me.labAdults.TabIndex = 5
        Me.labAdults.Text = "Label"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(73, 80)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 13)
        Me.Label7.TabIndex = 4
        Me.Label7.Text = "Adults:"
        '
        'labPartyName
        '
        Me.labPartyName.AutoSize = True
        Me.labPartyName.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labPartyName.Location = New System.Drawing.Point(120, 53)
        Me.labPartyName.Name = "labPartyName"
        Me.labPartyName.Size = New System.Drawing.Size(32, 13)
        Me.labPartyName.TabIndex = 3
        Me.labPartyName.Text = "Label"
        '
        'labBookingNumber
        '
        Me.labBookingNumber.AutoSize = True
        Me.labBookingNumber.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labBookingNumber.Location = New System.Drawing.Point(120, 26)
        Me.labBookingNumber.Name = "labBookingNumber"
        Me.labBookingNumber.Size = New System.Drawing.Size(32, 13)
        Me.labBookingNumber.TabIndex = 1
        Me.labBookingNumber.Text = "Label"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(47, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Party Name:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Booking Number:"
        '
        'txtOC
        '
        Me.txtOC.Location = New System.Drawing.Point(120, 105)
        Me.txtOC.MaxLength = 9
        Me.txtOC.Name = "txtOC"
        Me.txtOC.Size = New System.Drawing.Size(129, 21)
        Me.txtOC.TabIndex = 9
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(17, 108)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(97, 13)
        Me.Label26.TabIndex = 8
        Me.Label26.Text = "OC Ticket Number:"
        '
        'frmPrebookedReturnTransfer2
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(398, 249)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.v)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmPrebookedReturnTransfer2"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Pre-Booked Return Terminal Transfer"
        Me.v.ResumeLayout(False)
        Me.v.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents v As System.Windows.Forms.GroupBox
    Friend WithEvents txtComments As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents labChildren As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents labAdults As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents labPartyName As System.Windows.Forms.Label
    Friend WithEvents labBookingNumber As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtOC As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
End Class
