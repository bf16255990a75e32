<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDWTQRNonJalnoniaTickets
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDWTQRNonJalnoniaTickets))
        Me.thread = New System.ComponentModel.BackgroundWorker()
        Me.sd = New System.Windows.Forms.SaveFileDialog()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.comStaff = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.comPassengerType = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.comSellingStation = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.comDestinationStation = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.comSalePoint = New System.Windows.Forms.ComboBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.comMachineType = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.comTravelDirection = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.comOriginStation = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.comTicketClass = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.comTicketType = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.comSuburbanLine = New System.Windows.Forms.ComboBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.txtTravelDate2 = New System.Windows.Forms.TextBox()
        Me.linkToday = New System.Windows.Forms.LinkLabel()
        Me.linkYesterday = New System.Windows.Forms.LinkLabel()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmdDate1 = New System.Windows.Forms.Button()
        Me.txtTravelDate1 = New System.Windows.Forms.TextBox()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.SuspendLayout()
        '
        'sd
        '
        Me.sd.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.comStaff)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.comPassengerType)
        Me.GroupBox6.Controls.Add(Me.Label7)
        Me.GroupBox6.Controls.Add(Me.comSellingStation)
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Me.comDestinationStation)
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Controls.Add(Me.comSalePoint)
        Me.GroupBox6.Controls.Add(Me.Label5)
        Me.GroupBox6.Controls.Add(Me.comMachineType)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.comTravelDirection)
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Controls.Add(Me.comOriginStation)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.comTicketClass)
        Me.GroupBox6.Controls.Add(Me.Label8)
        Me.GroupBox6.Controls.Add(Me.comTicketType)
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Controls.Add(Me.comSuburbanLine)
        Me.GroupBox6.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(365, 323)
        Me.GroupBox6.TabIndex = 1
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Ticket Criteria"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(44, 293)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(73, 13)
        Me.Label12.TabIndex = 26
        Me.Label12.Text = "Jalnonia Staff:"
        '
        'comStaff
        '
        Me.comStaff.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comStaff.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comStaff.FormattingEnabled = True
        Me.comStaff.Location = New System.Drawing.Point(123, 290)
        Me.comStaff.Name = "comStaff"
        Me.comStaff.Size = New System.Drawing.Size(225, 21)
        Me.comStaff.TabIndex = 27
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(29, 212)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 13)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "Passenger Type:"
        '
        'comPassengerType
        '
        Me.comPassengerType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comPassengerType.FormattingEnabled = True
        Me.comPassengerType.Items.AddRange(New Object() {"Select One", "Adult", "Child", "Concession"})
        Me.comPassengerType.Location = New System.Drawing.Point(123, 209)
        Me.comPassengerType.Name = "comPassengerType"
        Me.comPassengerType.Size = New System.Drawing.Size(225, 21)
        Me.comPassengerType.TabIndex = 23
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(39, 131)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(78, 13)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "Selling Station:"
        '
        'comSellingStation
        '
        Me.comSellingStation.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comSellingStation.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comSellingStation.FormattingEnabled = True
        Me.comSellingStation.Location = New System.Drawing.Point(123, 128)
        Me.comSellingStation.Name = "comSellingStation"
        Me.comSellingStation.Size = New System.Drawing.Size(225, 21)
        Me.comSellingStation.TabIndex = 21
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 13)
        Me.Label6.TabIndex = 18
        Me.Label6.Text = "Destination Station:"
        '
        'comDestinationStation
        '
        Me.comDestinationStation.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comDestinationStation.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comDestinationStation.FormattingEnabled = True
        Me.comDestinationStation.Location = New System.Drawing.Point(123, 101)
        Me.comDestinationStation.Name = "comDestinationStation"
        Me.comDestinationStation.Size = New System.Drawing.Size(225, 21)
        Me.comDestinationStation.TabIndex = 19
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(21, 158)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(96, 13)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Jalnonia Sale Point:"
        '
        'comSalePoint
        '
        Me.comSalePoint.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comSalePoint.FormattingEnabled = True
        Me.comSalePoint.Items.AddRange(New Object() {"Select One", "Any Jalnonia Sale Point", "Domestic Ticket Office", "Domestic TVMs", "International Desk", "International Ticket Office", "International TVMs", "QANTAS Counter", "Queensland Rail", "Southern Queensland", "Virgin Blue Counter", "JetStar Counter"})
        Me.comSalePoint.Location = New System.Drawing.Point(123, 155)
        Me.comSalePoint.Name = "comSalePoint"
        Me.comSalePoint.Size = New System.Drawing.Size(225, 21)
        Me.comSalePoint.TabIndex = 17
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(40, 266)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(77, 13)
        Me.Label5.TabIndex = 12
        Me.Label5.Text = "Machine Type:"
        '
        'comMachineType
        '
        Me.comMachineType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comMachineType.FormattingEnabled = True
        Me.comMachineType.Items.AddRange(New Object() {"Select One", "AVVM", "OC", "TOT"})
        Me.comMachineType.Location = New System.Drawing.Point(123, 263)
        Me.comMachineType.Name = "comMachineType"
        Me.comMachineType.Size = New System.Drawing.Size(225, 21)
        Me.comMachineType.TabIndex = 13
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(31, 239)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 13)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Travel Direction:"
        '
        'comTravelDirection
        '
        Me.comTravelDirection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comTravelDirection.FormattingEnabled = True
        Me.comTravelDirection.Items.AddRange(New Object() {"Select One", "Airport to Station", "Station to Airport"})
        Me.comTravelDirection.Location = New System.Drawing.Point(123, 236)
        Me.comTravelDirection.Name = "comTravelDirection"
        Me.comTravelDirection.Size = New System.Drawing.Size(225, 21)
        Me.comTravelDirection.TabIndex = 9
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(41, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 13)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "Origin Station:"
        '
        'comOriginStation
        '
        Me.comOriginStation.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comOriginStation.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comOriginStation.FormattingEnabled = True
        Me.comOriginStation.Location = New System.Drawing.Point(123, 74)
        Me.comOriginStation.Name = "comOriginStation"
        Me.comOriginStation.Size = New System.Drawing.Size(225, 21)
        Me.comOriginStation.TabIndex = 7
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(50, 50)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(67, 13)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Ticket Class:"
        '
        'comTicketClass
        '
        Me.comTicketClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comTicketClass.FormattingEnabled = True
        Me.comTicketClass.Location = New System.Drawing.Point(123, 47)
        Me.comTicketClass.Name = "comTicketClass"
        Me.comTicketClass.Size = New System.Drawing.Size(225, 21)
        Me.comTicketClass.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(51, 185)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(66, 13)
        Me.Label8.TabIndex = 4
        Me.Label8.Text = "Ticket Type:"
        '
        'comTicketType
        '
        Me.comTicketType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comTicketType.FormattingEnabled = True
        Me.comTicketType.Items.AddRange(New Object() {"Select One", "Single", "Return", "Weekly", "Season-1M"})
        Me.comTicketType.Location = New System.Drawing.Point(123, 182)
        Me.comTicketType.Name = "comTicketType"
        Me.comTicketType.Size = New System.Drawing.Size(225, 21)
        Me.comTicketType.TabIndex = 5
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(20, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(97, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "QR Suburban Line:"
        '
        'comSuburbanLine
        '
        Me.comSuburbanLine.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comSuburbanLine.FormattingEnabled = True
        Me.comSuburbanLine.Location = New System.Drawing.Point(123, 20)
        Me.comSuburbanLine.Name = "comSuburbanLine"
        Me.comSuburbanLine.Size = New System.Drawing.Size(225, 21)
        Me.comSuburbanLine.TabIndex = 1
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.Label1)
        Me.GroupBox8.Controls.Add(Me.Button1)
        Me.GroupBox8.Controls.Add(Me.txtTravelDate2)
        Me.GroupBox8.Controls.Add(Me.linkToday)
        Me.GroupBox8.Controls.Add(Me.linkYesterday)
        Me.GroupBox8.Controls.Add(Me.Label16)
        Me.GroupBox8.Controls.Add(Me.cmdDate1)
        Me.GroupBox8.Controls.Add(Me.txtTravelDate1)
        Me.GroupBox8.Location = New System.Drawing.Point(12, 341)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(365, 86)
        Me.GroupBox8.TabIndex = 2
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Sale Date"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(39, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 13)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "End Sale Date:"
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(195, 46)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(25, 23)
        Me.Button1.TabIndex = 35
        Me.Button1.TabStop = False
        Me.Button1.UseVisualStyleBackColor = True
        '
        'txtTravelDate2
        '
        Me.txtTravelDate2.Location = New System.Drawing.Point(123, 47)
        Me.txtTravelDate2.MaxLength = 10
        Me.txtTravelDate2.Name = "txtTravelDate2"
        Me.txtTravelDate2.Size = New System.Drawing.Size(66, 21)
        Me.txtTravelDate2.TabIndex = 34
        '
        'linkToday
        '
        Me.linkToday.AutoSize = True
        Me.linkToday.Location = New System.Drawing.Point(312, 24)
        Me.linkToday.Name = "linkToday"
        Me.linkToday.Size = New System.Drawing.Size(37, 13)
        Me.linkToday.TabIndex = 29
        Me.linkToday.TabStop = True
        Me.linkToday.Text = "Today"
        '
        'linkYesterday
        '
        Me.linkYesterday.AutoSize = True
        Me.linkYesterday.Location = New System.Drawing.Point(248, 24)
        Me.linkYesterday.Name = "linkYesterday"
        Me.linkYesterday.Size = New System.Drawing.Size(56, 13)
        Me.linkYesterday.TabIndex = 28
        Me.linkYesterday.TabStop = True
        Me.linkYesterday.Text = "Yesterday"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(33, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(84, 13)
        Me.Label16.TabIndex = 22
        Me.Label16.Text = "Start Sale Date:"
        '
        'cmdDate1
        '
        Me.cmdDate1.Image = CType(resources.GetObject("cmdDate1.Image"), System.Drawing.Image)
        Me.cmdDate1.Location = New System.Drawing.Point(195, 19)
        Me.cmdDate1.Name = "cmdDate1"
        Me.cmdDate1.Size = New System.Drawing.Size(25, 23)
        Me.cmdDate1.TabIndex = 24
        Me.cmdDate1.TabStop = False
        Me.cmdDate1.UseVisualStyleBackColor = True
        '
        'txtTravelDate1
        '
        Me.txtTravelDate1.Location = New System.Drawing.Point(123, 20)
        Me.txtTravelDate1.MaxLength = 10
        Me.txtTravelDate1.Name = "txtTravelDate1"
        Me.txtTravelDate1.Size = New System.Drawing.Size(66, 21)
        Me.txtTravelDate1.TabIndex = 23
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(297, 436)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 7
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(211, 436)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 23)
        Me.cmdOK.TabIndex = 6
        Me.cmdOK.Text = "Save"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'frmDWTQRNonJalnoniaTickets
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(389, 471)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.GroupBox6)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDWTQRNonJalnoniaTickets"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Data Warehouse - Tickets: Non-Jalnonia Tickets"
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents thread As System.ComponentModel.BackgroundWorker
    Friend WithEvents sd As System.Windows.Forms.SaveFileDialog
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents comMachineType As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents comTravelDirection As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents comOriginStation As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents comTicketClass As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents comTicketType As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents comSuburbanLine As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents linkToday As System.Windows.Forms.LinkLabel
    Friend WithEvents linkYesterday As System.Windows.Forms.LinkLabel
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmdDate1 As System.Windows.Forms.Button
    Friend WithEvents txtTravelDate1 As System.Windows.Forms.TextBox
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents comSalePoint As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents txtTravelDate2 As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents comSellingStation As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents comDestinationStation As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents comPassengerType As System.Windows.Forms.ComboBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents comStaff As System.Windows.Forms.ComboBox
End Class
