<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPrebookedATCGC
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
        Me.Label3 = New System.Windows.Forms.Label()
        Me.labTravelDate = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.labTerminal = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.labFlight = New System.Windows.Forms.Label()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtMeetAndGreet = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtAdults = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtChildren = New System.Windows.Forms.TextBox()
        Me.labInfants = New System.Windows.Forms.Label()
        Me.txtInfants = New System.Windows.Forms.TextBox()
        Me.cmdSeats = New System.Windows.Forms.Button()
        Me.labSeats = New System.Windows.Forms.Label()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtAccommodation = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtSuburb = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtPickupTime = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtLuggageOversize = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtLuggageLarge = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtLuggageMedium = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtLuggageSmall = New System.Windows.Forms.TextBox()
        Me.chkNoLuggage = New System.Windows.Forms.CheckBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.txtPassengerComments = New System.Windows.Forms.TextBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.v.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'v
        '
        Me.v.Controls.Add(Me.Label1)
        Me.v.Controls.Add(Me.labBookingNumber)
        Me.v.Controls.Add(Me.Label3)
        Me.v.Controls.Add(Me.labTravelDate)
        Me.v.Controls.Add(Me.Label4)
        Me.v.Controls.Add(Me.labTerminal)
        Me.v.Controls.Add(Me.Label5)
        Me.v.Controls.Add(Me.labFlight)
        Me.v.Location = New System.Drawing.Point(12, 12)
        Me.v.Name = "v"
        Me.v.Size = New System.Drawing.Size(446, 92)
        Me.v.TabIndex = 0
        Me.v.TabStop = False
        Me.v.Text = "Travel Details"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(26, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Booking Number:"
        '
        'labBookingNumber
        '
        Me.labBookingNumber.AutoSize = True
        Me.labBookingNumber.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labBookingNumber.Location = New System.Drawing.Point(120, 22)
        Me.labBookingNumber.Name = "labBookingNumber"
        Me.labBookingNumber.Size = New System.Drawing.Size(32, 13)
        Me.labBookingNumber.TabIndex = 0
        Me.labBookingNumber.Text = "Label"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(49, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(65, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Travel Date:"
        '
        'labTravelDate
        '
        Me.labTravelDate.AutoSize = True
        Me.labTravelDate.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labTravelDate.Location = New System.Drawing.Point(120, 44)
        Me.labTravelDate.Name = "labTravelDate"
        Me.labTravelDate.Size = New System.Drawing.Size(32, 13)
        Me.labTravelDate.TabIndex = 0
        Me.labTravelDate.Text = "Label"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(250, 44)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Terminal:"
        '
        'labTerminal
        '
        Me.labTerminal.AutoSize = True
        Me.labTerminal.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labTerminal.Location = New System.Drawing.Point(310, 44)
        Me.labTerminal.Name = "labTerminal"
        Me.labTerminal.Size = New System.Drawing.Size(32, 13)
        Me.labTerminal.TabIndex = 0
        Me.labTerminal.Text = "Label"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(77, 66)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(37, 13)
        Me.Label5.TabIndex = 0
        Me.Label5.Text = "Flight:"
        '
        'labFlight
        '
        Me.labFlight.AutoSize = True
        Me.labFlight.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labFlight.Location = New System.Drawing.Point(120, 66)
        Me.labFlight.Name = "labFlight"
        Me.labFlight.Size = New System.Drawing.Size(32, 13)
        Me.labFlight.TabIndex = 0
        Me.labFlight.Text = "Label"
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label9)
        Me.GroupBox7.Controls.Add(Me.txtMeetAndGreet)
        Me.GroupBox7.Controls.Add(Me.Label10)
        Me.GroupBox7.Controls.Add(Me.txtAdults)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.txtChildren)
        Me.GroupBox7.Controls.Add(Me.labInfants)
        Me.GroupBox7.Controls.Add(Me.txtInfants)
        Me.GroupBox7.Controls.Add(Me.cmdSeats)
        Me.GroupBox7.Controls.Add(Me.labSeats)
        Me.GroupBox7.Location = New System.Drawing.Point(12, 110)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(446, 102)
        Me.GroupBox7.TabIndex = 1
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Group Details"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(11, 22)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(103, 13)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "Meet && Greet Name:"
        '
        'txtMeetAndGreet
        '
        Me.txtMeetAndGreet.Location = New System.Drawing.Point(120, 19)
        Me.txtMeetAndGreet.MaxLength = 50
        Me.txtMeetAndGreet.Name = "txtMeetAndGreet"
        Me.txtMeetAndGreet.Size = New System.Drawing.Size(200, 21)
        Me.txtMeetAndGreet.TabIndex = 0
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(35, 49)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(79, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "Number Adults:"
        '
        'txtAdults
        '
        Me.txtAdults.Location = New System.Drawing.Point(120, 46)
        Me.txtAdults.MaxLength = 3
        Me.txtAdults.Name = "txtAdults"
        Me.txtAdults.Size = New System.Drawing.Size(40, 21)
        Me.txtAdults.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(172, 49)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(90, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Number Children:"
        '
        'txtChildren
        '
        Me.txtChildren.Location = New System.Drawing.Point(265, 46)
        Me.txtChildren.MaxLength = 3
        Me.txtChildren.Name = "txtChildren"
        Me.txtChildren.Size = New System.Drawing.Size(40, 21)
        Me.txtChildren.TabIndex = 2
        '
        'labInfants
        '
        Me.labInfants.AutoSize = True
        Me.labInfants.Location = New System.Drawing.Point(33, 76)
        Me.labInfants.Name = "labInfants"
        Me.labInfants.Size = New System.Drawing.Size(81, 13)
        Me.labInfants.TabIndex = 0
        Me.labInfants.Text = "Number Infants:"
        '
        'txtInfants
        '
        Me.txtInfants.Location = New System.Drawing.Point(120, 73)
        Me.txtInfants.MaxLength = 3
        Me.txtInfants.Name = "txtInfants"
        Me.txtInfants.Size = New System.Drawing.Size(40, 21)
        Me.txtInfants.TabIndex = 3
        '
        'cmdSeats
        '
        Me.cmdSeats.Location = New System.Drawing.Point(265, 71)
        Me.cmdSeats.Name = "cmdSeats"
        Me.cmdSeats.Size = New System.Drawing.Size(90, 23)
        Me.cmdSeats.TabIndex = 4
        Me.cmdSeats.Text = "Child Seats..."
        Me.cmdSeats.UseVisualStyleBackColor = True
        '
        'labSeats
        '
        Me.labSeats.AutoSize = True
        Me.labSeats.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labSeats.Location = New System.Drawing.Point(361, 76)
        Me.labSeats.Name = "labSeats"
        Me.labSeats.Size = New System.Drawing.Size(32, 13)
        Me.labSeats.TabIndex = 0
        Me.labSeats.Text = "None"
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.Label11)
        Me.GroupBox9.Controls.Add(Me.txtAccommodation)
        Me.GroupBox9.Controls.Add(Me.Label12)
        Me.GroupBox9.Controls.Add(Me.txtAddress)
        Me.GroupBox9.Controls.Add(Me.Label14)
        Me.GroupBox9.Controls.Add(Me.txtSuburb)
        Me.GroupBox9.Controls.Add(Me.Label15)
        Me.GroupBox9.Controls.Add(Me.txtPickupTime)
        Me.GroupBox9.Location = New System.Drawing.Point(12, 218)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(446, 102)
        Me.GroupBox9.TabIndex = 2
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Pick-Up Address"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(30, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(84, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Accommodation:"
        '
        'txtAccommodation
        '
        Me.txtAccommodation.Location = New System.Drawing.Point(120, 19)
        Me.txtAccommodation.MaxLength = 100
        Me.txtAccommodation.Name = "txtAccommodation"
        Me.txtAccommodation.Size = New System.Drawing.Size(310, 21)
        Me.txtAccommodation.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(30, 49)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(84, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Street Address:"
        '
        'txtAddress
        '
        Me.txtAddress.Location = New System.Drawing.Point(120, 46)
        Me.txtAddress.MaxLength = 100
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(310, 21)
        Me.txtAddress.TabIndex = 1
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(71, 76)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(43, 13)
        Me.Label14.TabIndex = 0
        Me.Label14.Text = "Suburb:"
        '
        'txtSuburb
        '
        Me.txtSuburb.Location = New System.Drawing.Point(120, 73)
        Me.txtSuburb.MaxLength = 50
        Me.txtSuburb.Name = "txtSuburb"
        Me.txtSuburb.Size = New System.Drawing.Size(150, 21)
        Me.txtSuburb.TabIndex = 2
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(286, 76)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(73, 13)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "Pick-Up Time:"
        '
        'txtPickupTime
        '
        Me.txtPickupTime.Location = New System.Drawing.Point(365, 73)
        Me.txtPickupTime.MaxLength = 5
        Me.txtPickupTime.Name = "txtPickupTime"
        Me.txtPickupTime.Size = New System.Drawing.Size(65, 21)
        Me.txtPickupTime.TabIndex = 3
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label16)
        Me.GroupBox3.Controls.Add(Me.txtLuggageOversize)
        Me.GroupBox3.Controls.Add(Me.Label17)
        Me.GroupBox3.Controls.Add(Me.txtLuggageLarge)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.txtLuggageMedium)
        Me.GroupBox3.Controls.Add(Me.Label19)
        Me.GroupBox3.Controls.Add(Me.txtLuggageSmall)
        Me.GroupBox3.Controls.Add(Me.chkNoLuggage)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 326)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(446, 76)
        Me.GroupBox3.TabIndex = 3
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Luggage"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(16, 22)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(91, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Number Oversize:"
        '
        'txtLuggageOversize
        '
        Me.txtLuggageOversize.Location = New System.Drawing.Point(113, 19)
        Me.txtLuggageOversize.MaxLength = 2
        Me.txtLuggageOversize.Name = "txtLuggageOversize"
        Me.txtLuggageOversize.Size = New System.Drawing.Size(40, 21)
        Me.txtLuggageOversize.TabIndex = 0
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(171, 22)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(78, 13)
        Me.Label17.TabIndex = 0
        Me.Label17.Text = "Number Large:"
        '
        'txtLuggageLarge
        '
        Me.txtLuggageLarge.Location = New System.Drawing.Point(255, 19)
        Me.txtLuggageLarge.MaxLength = 2
        Me.txtLuggageLarge.Name = "txtLuggageLarge"
        Me.txtLuggageLarge.Size = New System.Drawing.Size(40, 21)
        Me.txtLuggageLarge.TabIndex = 1
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(23, 49)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(84, 13)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = "Number Medium:"
        '
        'txtLuggageMedium
        '
        Me.txtLuggageMedium.Location = New System.Drawing.Point(113, 46)
        Me.txtLuggageMedium.MaxLength = 2
        Me.txtLuggageMedium.Name = "txtLuggageMedium"
        Me.txtLuggageMedium.Size = New System.Drawing.Size(40, 21)
        Me.txtLuggageMedium.TabIndex = 2
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(172, 49)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(77, 13)
        Me.Label19.TabIndex = 0
        Me.Label19.Text = "Number Small:"
        '
        'txtLuggageSmall
        '
        Me.txtLuggageSmall.Location = New System.Drawing.Point(255, 46)
        Me.txtLuggageSmall.MaxLength = 2
        Me.txtLuggageSmall.Name = "txtLuggageSmall"
        Me.txtLuggageSmall.Size = New System.Drawing.Size(40, 21)
        Me.txtLuggageSmall.TabIndex = 3
        '
        'chkNoLuggage
        '
        Me.chkNoLuggage.AutoSize = True
        Me.chkNoLuggage.Location = New System.Drawing.Point(314, 21)
        Me.chkNoLuggage.Name = "chkNoLuggage"
        Me.chkNoLuggage.Size = New System.Drawing.Size(134, 17)
        Me.chkNoLuggage.TabIndex = 4
        Me.chkNoLuggage.Text = "No stowable luggage"
        Me.chkNoLuggage.UseVisualStyleBackColor = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtPassengerComments)
        Me.GroupBox4.Location = New System.Drawing.Point(12, 408)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(446, 70)
        Me.GroupBox4.TabIndex = 4
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Passenger Comments"
        '
        'txtPassengerComments
        '
        Me.txtPassengerComments.Location = New System.Drawing.Point(10, 18)
        Me.txtPassengerComments.MaxLength = 255
        Me.txtPassengerComments.Name = "txtPassengerComments"
        Me.txtPassengerComments.Size = New System.Drawing.Size(426, 44)
        Me.txtPassengerComments.TabIndex = 0
        Me.txtPassengerComments.Multiline = True
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(292, 486)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 23)
        Me.cmdOK.TabIndex = 5
        Me.cmdOK.Text = "Accept"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(378, 486)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 6
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'frmPrebookedATCGC
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(470, 517)
        Me.Controls.Add(Me.v)
        Me.Controls.Add(Me.GroupBox7)
        Me.Controls.Add(Me.GroupBox9)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPrebookedATCGC"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Pre-Booked Gold Coast Departure"
        Me.v.ResumeLayout(False)
        Me.v.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents v As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents labBookingNumber As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents labTravelDate As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents labTerminal As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents labFlight As System.Windows.Forms.Label
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtMeetAndGreet As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtAdults As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtChildren As System.Windows.Forms.TextBox
    Friend WithEvents labInfants As System.Windows.Forms.Label
    Friend WithEvents txtInfants As System.Windows.Forms.TextBox
    Friend WithEvents cmdSeats As System.Windows.Forms.Button
    Friend WithEvents labSeats As System.Windows.Forms.Label
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtAccommodation As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtSuburb As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtPickupTime As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtLuggageOversize As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtLuggageLarge As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtLuggageMedium As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtLuggageSmall As System.Windows.Forms.TextBox
    Friend WithEvents chkNoLuggage As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents txtPassengerComments As System.Windows.Forms.TextBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
