<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrebookedReturnATCGC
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
        Me.v = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.labBookingNumber = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.labPartyName = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.labAdults = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.labChildren = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.labInfants = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.labAccommodation = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.labAddress = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.labSuburb = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.labTerminal = New System.Windows.Forms.Label()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtLuggageOversize = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtLuggageLarge = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtLuggageMedium = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtLuggageSmall = New System.Windows.Forms.TextBox()
        Me.chkNoLuggage = New System.Windows.Forms.CheckBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.comSurfboards = New System.Windows.Forms.ComboBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.comGolfClubs = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.comFishingRods = New System.Windows.Forms.ComboBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.comPushBikes = New System.Windows.Forms.ComboBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.comPrams = New System.Windows.Forms.ComboBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.comWheelchairs = New System.Windows.Forms.ComboBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.txtOC = New System.Windows.Forms.TextBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.v.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'v
        '
        Me.v.Controls.Add(Me.Label1)
        Me.v.Controls.Add(Me.labBookingNumber)
        Me.v.Controls.Add(Me.Label2)
        Me.v.Controls.Add(Me.labPartyName)
        Me.v.Controls.Add(Me.Label7)
        Me.v.Controls.Add(Me.labAdults)
        Me.v.Controls.Add(Me.Label9)
        Me.v.Controls.Add(Me.labChildren)
        Me.v.Controls.Add(Me.Label8)
        Me.v.Controls.Add(Me.labInfants)
        Me.v.Controls.Add(Me.Label10)
        Me.v.Controls.Add(Me.labAccommodation)
        Me.v.Controls.Add(Me.Label11)
        Me.v.Controls.Add(Me.labAddress)
        Me.v.Controls.Add(Me.Label12)
        Me.v.Controls.Add(Me.labSuburb)
        Me.v.Controls.Add(Me.Label13)
        Me.v.Controls.Add(Me.labTerminal)
        Me.v.Location = New System.Drawing.Point(12, 12)
        Me.v.Name = "v"
        Me.v.Size = New System.Drawing.Size(362, 180)
        Me.v.TabIndex = 0
        Me.v.TabStop = False
        Me.v.Text = "Travel Details"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Booking Number:"
        '
        'labBookingNumber
        '
        Me.labBookingNumber.AutoSize = True
        Me.labBookingNumber.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labBookingNumber.Location = New System.Drawing.Point(120, 24)
        Me.labBookingNumber.Name = "labBookingNumber"
        Me.labBookingNumber.Size = New System.Drawing.Size(32, 13)
        Me.labBookingNumber.TabIndex = 0
        Me.labBookingNumber.Text = "Label"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(47, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Party Name:"
        '
        'labPartyName
        '
        Me.labPartyName.AutoSize = True
        Me.labPartyName.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labPartyName.Location = New System.Drawing.Point(120, 46)
        Me.labPartyName.Name = "labPartyName"
        Me.labPartyName.Size = New System.Drawing.Size(32, 13)
        Me.labPartyName.TabIndex = 0
        Me.labPartyName.Text = "Label"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(73, 68)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Adults:"
        '
        'labAdults
        '
        Me.labAdults.AutoSize = True
        Me.labAdults.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labAdults.Location = New System.Drawing.Point(120, 68)
        Me.labAdults.Name = "labAdults"
        Me.labAdults.Size = New System.Drawing.Size(32, 13)
        Me.labAdults.TabIndex = 0
        Me.labAdults.Text = "Label"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(158, 68)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Children:"
        '
        'labChildren
        '
        Me.labChildren.AutoSize = True
        Me.labChildren.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labChildren.Location = New System.Drawing.Point(214, 68)
        Me.labChildren.Name = "labChildren"
        Me.labChildren.Size = New System.Drawing.Size(32, 13)
        Me.labChildren.TabIndex = 0
        Me.labChildren.Text = "Label"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(254, 68)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(46, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Infants:"
        '
        'labInfants
        '
        Me.labInfants.AutoSize = True
        Me.labInfants.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labInfants.Location = New System.Drawing.Point(304, 68)
        Me.labInfants.Name = "labInfants"
        Me.labInfants.Size = New System.Drawing.Size(32, 13)
        Me.labInfants.TabIndex = 0
        Me.labInfants.Text = "Label"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(30, 90)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(84, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Accommodation:"
        '
        'labAccommodation
        '
        Me.labAccommodation.AutoSize = True
        Me.labAccommodation.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labAccommodation.Location = New System.Drawing.Point(120, 90)
        Me.labAccommodation.Name = "labAccommodation"
        Me.labAccommodation.Size = New System.Drawing.Size(32, 13)
        Me.labAccommodation.TabIndex = 0
        Me.labAccommodation.Text = "Label"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(63, 112)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(51, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Address:"
        '
        'labAddress
        '
        Me.labAddress.AutoSize = True
        Me.labAddress.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labAddress.Location = New System.Drawing.Point(120, 112)
        Me.labAddress.Name = "labAddress"
        Me.labAddress.Size = New System.Drawing.Size(32, 13)
        Me.labAddress.TabIndex = 0
        Me.labAddress.Text = "Label"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(71, 134)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(43, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Suburb:"
        '
        'labSuburb
        '
        Me.labSuburb.AutoSize = True
        Me.labSuburb.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labSuburb.Location = New System.Drawing.Point(120, 134)
        Me.labSuburb.Name = "labSuburb"
        Me.labSuburb.Size = New System.Drawing.Size(32, 13)
        Me.labSuburb.TabIndex = 0
        Me.labSuburb.Text = "Label"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(60, 156)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(54, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Terminal:"
        '
        'labTerminal
        '
        Me.labTerminal.AutoSize = True
        Me.labTerminal.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labTerminal.Location = New System.Drawing.Point(120, 156)
        Me.labTerminal.Name = "labTerminal"
        Me.labTerminal.Size = New System.Drawing.Size(32, 13)
        Me.labTerminal.TabIndex = 0
        Me.labTerminal.Text = "Label"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.txtLuggageOversize)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.txtLuggageLarge)
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.txtLuggageMedium)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.txtLuggageSmall)
        Me.GroupBox3.Controls.Add(Me.chkNoLuggage)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.comSurfboards)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.comGolfClubs)
        Me.GroupBox3.Controls.Add(Me.Label20)
        Me.GroupBox3.Controls.Add(Me.comFishingRods)
        Me.GroupBox3.Controls.Add(Me.Label21)
        Me.GroupBox3.Controls.Add(Me.comPushBikes)
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.comPrams)
        Me.GroupBox3.Controls.Add(Me.Label23)
        Me.GroupBox3.Controls.Add(Me.comWheelchairs)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 198)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(362, 180)
        Me.GroupBox3.TabIndex = 1
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Luggage"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(16, 23)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(91, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Number Oversize:"
        '
        'txtLuggageOversize
        '
        Me.txtLuggageOversize.Location = New System.Drawing.Point(113, 20)
        Me.txtLuggageOversize.MaxLength = 2
        Me.txtLuggageOversize.Name = "txtLuggageOversize"
        Me.txtLuggageOversize.Size = New System.Drawing.Size(40, 21)
        Me.txtLuggageOversize.TabIndex = 0
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(29, 49)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(78, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Number Large:"
        '
        'txtLuggageLarge
        '
        Me.txtLuggageLarge.Location = New System.Drawing.Point(113, 46)
        Me.txtLuggageLarge.MaxLength = 2
        Me.txtLuggageLarge.Name = "txtLuggageLarge"
        Me.txtLuggageLarge.Size = New System.Drawing.Size(40, 21)
        Me.txtLuggageLarge.TabIndex = 1
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(23, 75)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(84, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Number Medium:"
        '
        'txtLuggageMedium
        '
        Me.txtLuggageMedium.Location = New System.Drawing.Point(113, 72)
        Me.txtLuggageMedium.MaxLength = 2
        Me.txtLuggageMedium.Name = "txtLuggageMedium"
        Me.txtLuggageMedium.Size = New System.Drawing.Size(40, 21)
        Me.txtLuggageMedium.TabIndex = 2
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(30, 101)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Number Small:"
        '
        'txtLuggageSmall
        '
        Me.txtLuggageSmall.Location = New System.Drawing.Point(113, 98)
        Me.txtLuggageSmall.MaxLength = 2
        Me.txtLuggageSmall.Name = "txtLuggageSmall"
        Me.txtLuggageSmall.Size = New System.Drawing.Size(40, 21)
        Me.txtLuggageSmall.TabIndex = 3
        '
        'chkNoLuggage
        '
        Me.chkNoLuggage.AutoSize = True
        Me.chkNoLuggage.Location = New System.Drawing.Point(19, 127)
        Me.chkNoLuggage.Name = "chkNoLuggage"
        Me.chkNoLuggage.Size = New System.Drawing.Size(134, 17)
        Me.chkNoLuggage.TabIndex = 4
        Me.chkNoLuggage.Text = "No stowable luggage"
        Me.chkNoLuggage.UseVisualStyleBackColor = True
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(219, 23)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(61, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Surfboards:"
        '
        'comSurfboards
        '
        Me.comSurfboards.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comSurfboards.FormattingEnabled = True
        Me.comSurfboards.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.comSurfboards.Location = New System.Drawing.Point(290, 20)
        Me.comSurfboards.Name = "comSurfboards"
        Me.comSurfboards.Size = New System.Drawing.Size(50, 21)
        Me.comSurfboards.TabIndex = 5
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(222, 49)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(58, 13)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Golf Clubs:"
        '
        'comGolfClubs
        '
        Me.comGolfClubs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comGolfClubs.FormattingEnabled = True
        Me.comGolfClubs.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.comGolfClubs.Location = New System.Drawing.Point(290, 46)
        Me.comGolfClubs.Name = "comGolfClubs"
        Me.comGolfClubs.Size = New System.Drawing.Size(50, 21)
        Me.comGolfClubs.TabIndex = 6
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(212, 75)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(68, 13)
        Me.Label20.TabIndex = 0
        Me.Label20.Text = "Fishing Rods:"
        '
        'comFishingRods
        '
        Me.comFishingRods.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comFishingRods.FormattingEnabled = True
        Me.comFishingRods.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.comFishingRods.Location = New System.Drawing.Point(290, 72)
        Me.comFishingRods.Name = "comFishingRods"
        Me.comFishingRods.Size = New System.Drawing.Size(50, 21)
        Me.comFishingRods.TabIndex = 7
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(226, 101)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(54, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Pushbikes:"
        '
        'comPushBikes
        '
        Me.comPushBikes.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comPushBikes.FormattingEnabled = True
        Me.comPushBikes.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.comPushBikes.Location = New System.Drawing.Point(290, 98)
        Me.comPushBikes.Name = "comPushBikes"
        Me.comPushBikes.Size = New System.Drawing.Size(50, 21)
        Me.comPushBikes.TabIndex = 8
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(197, 127)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(87, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Prams/Strollers:"
        '
        'comPrams
        '
        Me.comPrams.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comPrams.FormattingEnabled = True
        Me.comPrams.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.comPrams.Location = New System.Drawing.Point(290, 124)
        Me.comPrams.Name = "comPrams"
        Me.comPrams.Size = New System.Drawing.Size(50, 21)
        Me.comPrams.TabIndex = 9
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(214, 153)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(66, 13)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Wheelchairs:"
        '
        'comWheelchairs
        '
        Me.comWheelchairs.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comWheelchairs.FormattingEnabled = True
        Me.comWheelchairs.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.comWheelchairs.Location = New System.Drawing.Point(290, 150)
        Me.comWheelchairs.Name = "comWheelchairs"
        Me.comWheelchairs.Size = New System.Drawing.Size(50, 21)
        Me.comWheelchairs.TabIndex = 10
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(20, 389)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(97, 13)
        Me.Label26.TabIndex = 0
        Me.Label26.Text = "OC Ticket Number:"
        '
        'txtOC
        '
        Me.txtOC.Location = New System.Drawing.Point(123, 386)
        Me.txtOC.MaxLength = 9
        Me.txtOC.Name = "txtOC"
        Me.txtOC.Size = New System.Drawing.Size(129, 21)
        Me.txtOC.TabIndex = 2
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(208, 418)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 23)
        Me.cmdOK.TabIndex = 3
        Me.cmdOK.Text = "Accept"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(294, 418)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 4
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'frmPrebookedReturnATCGC
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(386, 449)
        Me.Controls.Add(Me.v)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.txtOC)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrebookedReturnATCGC"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Pre-Booked Return from the Gold Coast"
        Me.v.ResumeLayout(False)
        Me.v.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents v As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents labBookingNumber As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents labPartyName As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents labAdults As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents labChildren As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents labInfants As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents labAccommodation As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents labAddress As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents labSuburb As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents labTerminal As System.Windows.Forms.Label
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtLuggageOversize As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtLuggageLarge As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtLuggageMedium As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtLuggageSmall As System.Windows.Forms.TextBox
    Friend WithEvents chkNoLuggage As System.Windows.Forms.CheckBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents comSurfboards As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents comGolfClubs As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents comFishingRods As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents comPushBikes As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents comPrams As System.Windows.Forms.ComboBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents comWheelchairs As System.Windows.Forms.ComboBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtOC As System.Windows.Forms.TextBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
