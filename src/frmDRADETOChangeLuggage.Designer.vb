<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDRADETOChangeLuggage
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
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.txtLuggageComments = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.comWheelchairs = New System.Windows.Forms.ComboBox()
        Me.comPrams = New System.Windows.Forms.ComboBox()
        Me.comPushBikes = New System.Windows.Forms.ComboBox()
        Me.comFishingRods = New System.Windows.Forms.ComboBox()
        Me.comGolfClubs = New System.Windows.Forms.ComboBox()
        Me.comSurfboards = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtLuggageOversize = New System.Windows.Forms.TextBox()
        Me.chkNoLuggage = New System.Windows.Forms.CheckBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtLuggageSmall = New System.Windows.Forms.TextBox()
        Me.txtLuggageMedium = New System.Windows.Forms.TextBox()
        Me.txtLuggageLarge = New System.Windows.Forms.TextBox()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(337, 319)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(251, 319)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 23)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.txtLuggageComments)
        Me.GroupBox6.Location = New System.Drawing.Point(11, 208)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(406, 100)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Luggage Comments"
        '
        'txtLuggageComments
        '
        Me.txtLuggageComments.Location = New System.Drawing.Point(7, 19)
        Me.txtLuggageComments.Multiline = True
        Me.txtLuggageComments.Name = "txtLuggageComments"
        Me.txtLuggageComments.Size = New System.Drawing.Size(393, 75)
        Me.txtLuggageComments.TabIndex = 0
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.Label4)
        Me.GroupBox3.Controls.Add(Me.Label3)
        Me.GroupBox3.Controls.Add(Me.Label2)
        Me.GroupBox3.Controls.Add(Me.comWheelchairs)
        Me.GroupBox3.Controls.Add(Me.comPrams)
        Me.GroupBox3.Controls.Add(Me.comPushBikes)
        Me.GroupBox3.Controls.Add(Me.comFishingRods)
        Me.GroupBox3.Controls.Add(Me.comGolfClubs)
        Me.GroupBox3.Controls.Add(Me.comSurfboards)
        Me.GroupBox3.Controls.Add(Me.Label1)
        Me.GroupBox3.Controls.Add(Me.txtLuggageOversize)
        Me.GroupBox3.Controls.Add(Me.chkNoLuggage)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.txtLuggageSmall)
        Me.GroupBox3.Controls.Add(Me.txtLuggageMedium)
        Me.GroupBox3.Controls.Add(Me.txtLuggageLarge)
        Me.GroupBox3.Location = New System.Drawing.Point(11, 12)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(406, 190)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Luggage"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(243, 157)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(69, 13)
        Me.Label7.TabIndex = 19
        Me.Label7.Text = "Wheelchairs:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(231, 130)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(83, 13)
        Me.Label6.TabIndex = 17
        Me.Label6.Text = "Prams/Strollers:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(256, 103)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(58, 13)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Pushbikes:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(243, 75)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 13)
        Me.Label4.TabIndex = 13
        Me.Label4.Text = "Fishing Rods:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(255, 48)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Golf Clubs:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(248, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Surfboards:"
        '
        'comWheelchairs
        '
        Me.comWheelchairs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comWheelchairs.FormattingEnabled = True
        Me.comWheelchairs.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.comWheelchairs.Location = New System.Drawing.Point(320, 154)
        Me.comWheelchairs.Name = "comWheelchairs"
        Me.comWheelchairs.Size = New System.Drawing.Size(64, 21)
        Me.comWheelchairs.TabIndex = 20
        '
        'comPrams
        '
        Me.comPrams.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comPrams.FormattingEnabled = True
        Me.comPrams.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.comPrams.Location = New System.Drawing.Point(320, 127)
        Me.comPrams.Name = "comPrams"
        Me.comPrams.Size = New System.Drawing.Size(64, 21)
        Me.comPrams.TabIndex = 18
        '
        'comPushBikes
        '
        Me.comPushBikes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comPushBikes.FormattingEnabled = True
        Me.comPushBikes.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.comPushBikes.Location = New System.Drawing.Point(320, 100)
        Me.comPushBikes.Name = "comPushBikes"
        Me.comPushBikes.Size = New System.Drawing.Size(64, 21)
        Me.comPushBikes.TabIndex = 16
        '
        'comFishingRods
        '
        Me.comFishingRods.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comFishingRods.FormattingEnabled = True
        Me.comFishingRods.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.comFishingRods.Location = New System.Drawing.Point(320, 72)
        Me.comFishingRods.Name = "comFishingRods"
        Me.comFishingRods.Size = New System.Drawing.Size(64, 21)
        Me.comFishingRods.TabIndex = 14
        '
        'comGolfClubs
        '
        Me.comGolfClubs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comGolfClubs.FormattingEnabled = True
        Me.comGolfClubs.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.comGolfClubs.Location = New System.Drawing.Point(320, 45)
        Me.comGolfClubs.Name = "comGolfClubs"
        Me.comGolfClubs.Size = New System.Drawing.Size(64, 21)
        Me.comGolfClubs.TabIndex = 12
        '
        'comSurfboards
        '
        Me.comSurfboards.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comSurfboards.FormattingEnabled = True
        Me.comSurfboards.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.comSurfboards.Location = New System.Drawing.Point(320, 18)
        Me.comSurfboards.Name = "comSurfboards"
        Me.comSurfboards.Size = New System.Drawing.Size(64, 21)
        Me.comSurfboards.TabIndex = 10
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(32, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Number Oversize:"
        '
        'txtLuggageOversize
        '
        Me.txtLuggageOversize.Location = New System.Drawing.Point(131, 18)
        Me.txtLuggageOversize.MaxLength = 2
        Me.txtLuggageOversize.Name = "txtLuggageOversize"
        Me.txtLuggageOversize.Size = New System.Drawing.Size(56, 21)
        Me.txtLuggageOversize.TabIndex = 1
        '
        'chkNoLuggage
        '
        Me.chkNoLuggage.AutoSize = True
        Me.chkNoLuggage.Location = New System.Drawing.Point(50, 154)
        Me.chkNoLuggage.Name = "chkNoLuggage"
        Me.chkNoLuggage.Size = New System.Drawing.Size(126, 17)
        Me.chkNoLuggage.TabIndex = 8
        Me.chkNoLuggage.Text = "No stowable luggage"
        Me.chkNoLuggage.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(50, 103)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(75, 13)
        Me.Label17.TabIndex = 6
        Me.Label17.Text = "Number Small:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(38, 75)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(87, 13)
        Me.Label16.TabIndex = 4
        Me.Label16.Text = "Number Medium:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(47, 48)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(78, 13)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "Number Large:"
        '
        'txtLuggageSmall
        '
        Me.txtLuggageSmall.Location = New System.Drawing.Point(131, 99)
        Me.txtLuggageSmall.MaxLength = 2
        Me.txtLuggageSmall.Name = "txtLuggageSmall"
        Me.txtLuggageSmall.Size = New System.Drawing.Size(56, 21)
        Me.txtLuggageSmall.TabIndex = 7
        '
        'txtLuggageMedium
        '
        Me.txtLuggageMedium.Location = New System.Drawing.Point(131, 72)
        Me.txtLuggageMedium.MaxLength = 2
        Me.txtLuggageMedium.Name = "txtLuggageMedium"
        Me.txtLuggageMedium.Size = New System.Drawing.Size(56, 21)
        Me.txtLuggageMedium.TabIndex = 5
        '
        'txtLuggageLarge
        '
        Me.txtLuggageLarge.Location = New System.Drawing.Point(131, 45)
        Me.txtLuggageLarge.MaxLength = 2
        Me.txtLuggageLarge.Name = "txtLuggageLarge"
        Me.txtLuggageLarge.Size = New System.Drawing.Size(56, 21)
        Me.txtLuggageLarge.TabIndex = 3
        '
        'frmDRADETOChangeLuggage
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(429, 354)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.GroupBox3)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDRADETOChangeLuggage"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Change Luggage"
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents txtLuggageComments As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents chkNoLuggage As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtLuggageSmall As System.Windows.Forms.TextBox
    Friend WithEvents txtLuggageMedium As System.Windows.Forms.TextBox
    Friend WithEvents txtLuggageLarge As System.Windows.Forms.TextBox
    Friend WithEvents comSurfboards As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtLuggageOversize As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents comWheelchairs As System.Windows.Forms.ComboBox
    Friend WithEvents comPrams As System.Windows.Forms.ComboBox
    Friend WithEvents comPushBikes As System.Windows.Forms.ComboBox
    Friend WithEvents comFishingRods As System.Windows.Forms.ComboBox
    Friend WithEvents comGolfClubs As System.Windows.Forms.ComboBox
End Class
