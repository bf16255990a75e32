<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmDWTEMVDaily
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.thread = New System.ComponentModel.BackgroundWorker()
        Me.sd = New System.Windows.Forms.SaveFileDialog()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.linkLast120 = New System.Windows.Forms.LinkLabel()
        Me.linkLast90 = New System.Windows.Forms.LinkLabel()
        Me.linkLast60 = New System.Windows.Forms.LinkLabel()
        Me.linkLast30 = New System.Windows.Forms.LinkLabel()
        Me.linkLastMonth = New System.Windows.Forms.LinkLabel()
        Me.linkThisMonth = New System.Windows.Forms.LinkLabel()
        Me.linkToday = New System.Windows.Forms.LinkLabel()
        Me.linkYesterday = New System.Windows.Forms.LinkLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.cmdDate2 = New System.Windows.Forms.Button()
        Me.txtTravelDate2 = New System.Windows.Forms.TextBox()
        Me.cmdDate1 = New System.Windows.Forms.Button()
        Me.txtTravelDate1 = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rbDestinationStation = New System.Windows.Forms.RadioButton()
        Me.rbOriginStation = New System.Windows.Forms.RadioButton()
        Me.rbTravelDirection = New System.Windows.Forms.RadioButton()
        Me.rbTicketClass = New System.Windows.Forms.RadioButton()
        Me.rbSuburbanLine = New System.Windows.Forms.RadioButton()
        Me.rbPassengerType = New System.Windows.Forms.RadioButton()
        Me.rbNone = New System.Windows.Forms.RadioButton()
        Me.lbGo = New System.Windows.Forms.CheckedListBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.comPassengerType = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.comDestinationStation = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.comTravelDirection = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.comOriginStation = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.comTicketClass = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.comSuburbanLine = New System.Windows.Forms.ComboBox()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.SuspendLayout()
        '
        'sd
        '
        Me.sd.InitialDirectory = My.Computer.FileSystem.SpecialDirectories.MyDocuments
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(431, 349)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 2
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(345, 349)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 23)
        Me.cmdOK.TabIndex = 1
        Me.cmdOK.Text = "Save"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Location = New System.Drawing.Point(12, 9)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(499, 336)
        Me.TabControl1.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.GroupBox8)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(491, 310)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Fields"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.linkLast120)
        Me.GroupBox8.Controls.Add(Me.linkLast90)
        Me.GroupBox8.Controls.Add(Me.linkLast60)
        Me.GroupBox8.Controls.Add(Me.linkLast30)
        Me.GroupBox8.Controls.Add(Me.linkLastMonth)
        Me.GroupBox8.Controls.Add(Me.linkThisMonth)
        Me.GroupBox8.Controls.Add(Me.linkToday)
        Me.GroupBox8.Controls.Add(Me.linkYesterday)
        Me.GroupBox8.Controls.Add(Me.Label1)
        Me.GroupBox8.Controls.Add(Me.Label16)
        Me.GroupBox8.Controls.Add(Me.cmdDate2)
        Me.GroupBox8.Controls.Add(Me.txtTravelDate2)
        Me.GroupBox8.Controls.Add(Me.cmdDate1)
        Me.GroupBox8.Controls.Add(Me.txtTravelDate1)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 203)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(479, 94)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Date Range"
        '
        'linkLast120
        '
        Me.linkLast120.AutoSize = True
        Me.linkLast120.Location = New System.Drawing.Point(381, 71)
        Me.linkLast120.Name = "linkLast120"
        Me.linkLast120.Size = New System.Drawing.Size(75, 13)
        Me.linkLast120.TabIndex = 13
        Me.linkLast120.TabStop = True
        Me.linkLast120.Text = "Last 120 Days"
        '
        'linkLast90
        '
        Me.linkLast90.AutoSize = True
        Me.linkLast90.Location = New System.Drawing.Point(381, 53)
        Me.linkLast90.Name = "linkLast90"
        Me.linkLast90.Size = New System.Drawing.Size(69, 13)
        Me.linkLast90.TabIndex = 12
        Me.linkLast90.TabStop = True
        Me.linkLast90.Text = "Last 90 Days"
        '
        'linkLast60
        '
        Me.linkLast60.AutoSize = True
        Me.linkLast60.Location = New System.Drawing.Point(381, 35)
        Me.linkLast60.Name = "linkLast60"
        Me.linkLast60.Size = New System.Drawing.Size(69, 13)
        Me.linkLast60.TabIndex = 11
        Me.linkLast60.TabStop = True
        Me.linkLast60.Text = "Last 60 Days"
        '
        'linkLast30
        '
        Me.linkLast30.AutoSize = True
        Me.linkLast30.Location = New System.Drawing.Point(381, 17)
        Me.linkLast30.Name = "linkLast30"
        Me.linkLast30.Size = New System.Drawing.Size(69, 13)
        Me.linkLast30.TabIndex = 10
        Me.linkLast30.TabStop = True
        Me.linkLast30.Text = "Last 30 Days"
        '
        'linkLastMonth
        '
        Me.linkLastMonth.AutoSize = True
        Me.linkLastMonth.Location = New System.Drawing.Point(266, 71)
        Me.linkLastMonth.Name = "linkLastMonth"
        Me.linkLastMonth.Size = New System.Drawing.Size(60, 13)
        Me.linkLastMonth.TabIndex = 9
        Me.linkLastMonth.TabStop = True
        Me.linkLastMonth.Text = "Last Month"
        '
        'linkThisMonth
        '
        Me.linkThisMonth.AutoSize = True
        Me.linkThisMonth.Location = New System.Drawing.Point(266, 53)
        Me.linkThisMonth.Name = "linkThisMonth"
        Me.linkThisMonth.Size = New System.Drawing.Size(90, 13)
        Me.linkThisMonth.TabIndex = 8
        Me.linkThisMonth.TabStop = True
        Me.linkThisMonth.Text = "This Month so far"
        '
        'linkToday
        '
        Me.linkToday.AutoSize = True
        Me.linkToday.Location = New System.Drawing.Point(266, 35)
        Me.linkToday.Name = "linkToday"
        Me.linkToday.Size = New System.Drawing.Size(37, 13)
        Me.linkToday.TabIndex = 7
        Me.linkToday.TabStop = True
        Me.linkToday.Text = "Today"
        '
        'linkYesterday
        '
        Me.linkYesterday.AutoSize = True
        Me.linkYesterday.Location = New System.Drawing.Point(266, 17)
        Me.linkYesterday.Name = "linkYesterday"
        Me.linkYesterday.Size = New System.Drawing.Size(56, 13)
        Me.linkYesterday.TabIndex = 6
        Me.linkYesterday.TabStop = True
        Me.linkYesterday.Text = "Yesterday"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(28, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "Travel End Date:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(22, 25)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(94, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Travel Start Date:"
        '
        'cmdDate2
        '
        Me.cmdDate2.Location = New System.Drawing.Point(194, 47)
        Me.cmdDate2.Name = "cmdDate2"
        Me.cmdDate2.Size = New System.Drawing.Size(25, 23)
        Me.cmdDate2.TabIndex = 5
        Me.cmdDate2.TabStop = False
        Me.cmdDate2.Text = "..."
        Me.cmdDate2.UseVisualStyleBackColor = True
        '
        'txtTravelDate2
        '
        Me.txtTravelDate2.Location = New System.Drawing.Point(122, 48)
        Me.txtTravelDate2.MaxLength = 10
        Me.txtTravelDate2.Name = "txtTravelDate2"
        Me.txtTravelDate2.Size = New System.Drawing.Size(66, 21)
        Me.txtTravelDate2.TabIndex = 4
        '
        'cmdDate1
        '
        Me.cmdDate1.Location = New System.Drawing.Point(194, 20)
        Me.cmdDate1.Name = "cmdDate1"
        Me.cmdDate1.Size = New System.Drawing.Size(25, 23)
        Me.cmdDate1.TabIndex = 2
        Me.cmdDate1.TabStop = False
        Me.cmdDate1.Text = "..."
        Me.cmdDate1.UseVisualStyleBackColor = True
        '
        'txtTravelDate1
        '
        Me.txtTravelDate1.Location = New System.Drawing.Point(122, 21)
        Me.txtTravelDate1.MaxLength = 10
        Me.txtTravelDate1.Name = "txtTravelDate1"
        Me.txtTravelDate1.Size = New System.Drawing.Size(66, 21)
        Me.txtTravelDate1.TabIndex = 1
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rbDestinationStation)
        Me.GroupBox1.Controls.Add(Me.rbOriginStation)
        Me.GroupBox1.Controls.Add(Me.rbTravelDirection)
        Me.GroupBox1.Controls.Add(Me.rbTicketClass)
        Me.GroupBox1.Controls.Add(Me.rbSuburbanLine)
        Me.GroupBox1.Controls.Add(Me.rbPassengerType)
        Me.GroupBox1.Controls.Add(Me.rbNone)
        Me.GroupBox1.Controls.Add(Me.lbGo)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(479, 191)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Go Card Trips"
        '
        'rbDestinationStation
        '
        Me.rbDestinationStation.AutoSize = True
        Me.rbDestinationStation.Location = New System.Drawing.Point(272, 158)
        Me.rbDestinationStation.Name = "rbDestinationStation"
        Me.rbDestinationStation.Size = New System.Drawing.Size(163, 17)
        Me.rbDestinationStation.TabIndex = 14
        Me.rbDestinationStation.Text = "Group by Destination Station"
        Me.rbDestinationStation.UseVisualStyleBackColor = True
        '
        'rbOriginStation
        '
        Me.rbOriginStation.AutoSize = True
        Me.rbOriginStation.Location = New System.Drawing.Point(272, 135)
        Me.rbOriginStation.Name = "rbOriginStation"
        Me.rbOriginStation.Size = New System.Drawing.Size(137, 17)
        Me.rbOriginStation.TabIndex = 13
        Me.rbOriginStation.Text = "Group by Origin Station"
        Me.rbOriginStation.UseVisualStyleBackColor = True
        '
        'rbTravelDirection
        '
        Me.rbTravelDirection.AutoSize = True
        Me.rbTravelDirection.Location = New System.Drawing.Point(272, 89)
        Me.rbTravelDirection.Name = "rbTravelDirection"
        Me.rbTravelDirection.Size = New System.Drawing.Size(147, 17)
        Me.rbTravelDirection.TabIndex = 7
        Me.rbTravelDirection.Text = "Group by Travel Direction"
        Me.rbTravelDirection.UseVisualStyleBackColor = True
        '
        'rbTicketClass
        '
        Me.rbTicketClass.AutoSize = True
        Me.rbTicketClass.Location = New System.Drawing.Point(272, 66)
        Me.rbTicketClass.Name = "rbTicketClass"
        Me.rbTicketClass.Size = New System.Drawing.Size(128, 17)
        Me.rbTicketClass.TabIndex = 5
        Me.rbTicketClass.Text = "Group by Ticket Class"
        Me.rbTicketClass.UseVisualStyleBackColor = True
        '
        'rbSuburbanLine
        '
        Me.rbSuburbanLine.AutoSize = True
        Me.rbSuburbanLine.Location = New System.Drawing.Point(272, 43)
        Me.rbSuburbanLine.Name = "rbSuburbanLine"
        Me.rbSuburbanLine.Size = New System.Drawing.Size(158, 17)
        Me.rbSuburbanLine.TabIndex = 4
        Me.rbSuburbanLine.Text = "Group by QR Suburban Line"
        Me.rbSuburbanLine.UseVisualStyleBackColor = True
        '
        'rbPassengerType
        '
        Me.rbPassengerType.AutoSize = True
        Me.rbPassengerType.Location = New System.Drawing.Point(272, 112)
        Me.rbPassengerType.Name = "rbPassengerType"
        Me.rbPassengerType.Size = New System.Drawing.Size(149, 17)
        Me.rbPassengerType.TabIndex = 10
        Me.rbPassengerType.Text = "Group by Passenger Type"
        Me.rbPassengerType.UseVisualStyleBackColor = True
        '
        'rbNone
        '
        Me.rbNone.AutoSize = True
        Me.rbNone.Checked = True
        Me.rbNone.Location = New System.Drawing.Point(272, 20)
        Me.rbNone.Name = "rbNone"
        Me.rbNone.Size = New System.Drawing.Size(84, 17)
        Me.rbNone.TabIndex = 1
        Me.rbNone.TabStop = True
        Me.rbNone.Text = "No Grouping"
        Me.rbNone.UseVisualStyleBackColor = True
        '
        'lbGo
        '
        Me.lbGo.CheckOnClick = True
        Me.lbGo.FormattingEnabled = True
        Me.lbGo.Items.AddRange(New Object() {"Number of Trips", "Base Fare (no GST)", "Loyalty (no GST)", "Jalnonia Revenue (no GST)", "Translink Revenue (no GST)", "Base Fare (inc GST)", "Loyalty (inc GST)", "Jalnonia Revenue (inc GST)", "Translink Revenue (inc GST)"})
        Me.lbGo.Location = New System.Drawing.Point(12, 25)
        Me.lbGo.Name = "lbGo"
        Me.lbGo.Size = New System.Drawing.Size(225, 148)
        Me.lbGo.TabIndex = 0
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(491, 310)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Criteria"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.comPassengerType)
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Me.comDestinationStation)
        Me.GroupBox6.Controls.Add(Me.Label2)
        Me.GroupBox6.Controls.Add(Me.comTravelDirection)
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Controls.Add(Me.comOriginStation)
        Me.GroupBox6.Controls.Add(Me.Label15)
        Me.GroupBox6.Controls.Add(Me.comTicketClass)
        Me.GroupBox6.Controls.Add(Me.Label10)
        Me.GroupBox6.Controls.Add(Me.comSuburbanLine)
        Me.GroupBox6.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(479, 203)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Go Card Trip Criteria"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(51, 131)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(88, 13)
        Me.Label9.TabIndex = 14
        Me.Label9.Text = "Passenger Type:"
        '
        'comPassengerType
        '
        Me.comPassengerType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comPassengerType.FormattingEnabled = True
        Me.comPassengerType.Items.AddRange(New Object() {"Select One", "Adult", "Child", "Concession"})
        Me.comPassengerType.Location = New System.Drawing.Point(145, 128)
        Me.comPassengerType.Name = "comPassengerType"
        Me.comPassengerType.Size = New System.Drawing.Size(225, 21)
        Me.comPassengerType.TabIndex = 15
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(37, 104)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(102, 13)
        Me.Label6.TabIndex = 6
        Me.Label6.Text = "Destination Station:"
        '
        'comDestinationStation
        '
        Me.comDestinationStation.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comDestinationStation.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comDestinationStation.FormattingEnabled = True
        Me.comDestinationStation.Location = New System.Drawing.Point(145, 101)
        Me.comDestinationStation.Name = "comDestinationStation"
        Me.comDestinationStation.Size = New System.Drawing.Size(225, 21)
        Me.comDestinationStation.TabIndex = 7
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(53, 158)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "Travel Direction:"
        '
        'comTravelDirection
        '
        Me.comTravelDirection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comTravelDirection.FormattingEnabled = True
        Me.comTravelDirection.Items.AddRange(New Object() {"Select One", "Airport to Station", "Station to Airport"})
        Me.comTravelDirection.Location = New System.Drawing.Point(145, 155)
        Me.comTravelDirection.Name = "comTravelDirection"
        Me.comTravelDirection.Size = New System.Drawing.Size(225, 21)
        Me.comTravelDirection.TabIndex = 17
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(63, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Origin Station:"
        '
        'comOriginStation
        '
        Me.comOriginStation.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comOriginStation.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comOriginStation.FormattingEnabled = True
        Me.comOriginStation.Location = New System.Drawing.Point(145, 74)
        Me.comOriginStation.Name = "comOriginStation"
        Me.comOriginStation.Size = New System.Drawing.Size(225, 21)
        Me.comOriginStation.TabIndex = 5
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(72, 50)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(67, 13)
        Me.Label15.TabIndex = 2
        Me.Label15.Text = "Ticket Class:"
        '
        'comTicketClass
        '
        Me.comTicketClass.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comTicketClass.FormattingEnabled = True
        Me.comTicketClass.Location = New System.Drawing.Point(145, 47)
        Me.comTicketClass.Name = "comTicketClass"
        Me.comTicketClass.Size = New System.Drawing.Size(225, 21)
        Me.comTicketClass.TabIndex = 3
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(42, 23)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(97, 13)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "QR Suburban Line:"
        '
        'comSuburbanLine
        '
        Me.comSuburbanLine.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comSuburbanLine.FormattingEnabled = True
        Me.comSuburbanLine.Location = New System.Drawing.Point(145, 20)
        Me.comSuburbanLine.Name = "comSuburbanLine"
        Me.comSuburbanLine.Size = New System.Drawing.Size(225, 21)
        Me.comSuburbanLine.TabIndex = 1
        '
        'frmDWTEMVDaily
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(523, 382)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.TabControl1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDWTEMVDaily"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Data Warehouse - EMV: Daily Totals"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents thread As System.ComponentModel.BackgroundWorker
    Friend WithEvents sd As System.Windows.Forms.SaveFileDialog
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents linkLast120 As System.Windows.Forms.LinkLabel
    Friend WithEvents linkLast90 As System.Windows.Forms.LinkLabel
    Friend WithEvents linkLast60 As System.Windows.Forms.LinkLabel
    Friend WithEvents linkLast30 As System.Windows.Forms.LinkLabel
    Friend WithEvents linkLastMonth As System.Windows.Forms.LinkLabel
    Friend WithEvents linkThisMonth As System.Windows.Forms.LinkLabel
    Friend WithEvents linkToday As System.Windows.Forms.LinkLabel
    Friend WithEvents linkYesterday As System.Windows.Forms.LinkLabel
    Friend WithEvents cmdDate2 As System.Windows.Forms.Button
    Friend WithEvents txtTravelDate2 As System.Windows.Forms.TextBox
    Friend WithEvents cmdDate1 As System.Windows.Forms.Button
    Friend WithEvents txtTravelDate1 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents rbPassengerType As System.Windows.Forms.RadioButton
    Friend WithEvents rbNone As System.Windows.Forms.RadioButton
    Friend WithEvents lbGo As System.Windows.Forms.CheckedListBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents comTravelDirection As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents comOriginStation As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents comTicketClass As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents comSuburbanLine As System.Windows.Forms.ComboBox
    Friend WithEvents rbSuburbanLine As System.Windows.Forms.RadioButton
    Friend WithEvents rbTicketClass As System.Windows.Forms.RadioButton
    Friend WithEvents rbTravelDirection As System.Windows.Forms.RadioButton
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents comDestinationStation As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents comPassengerType As System.Windows.Forms.ComboBox
    Friend WithEvents rbDestinationStation As RadioButton
    Friend WithEvents rbOriginStation As RadioButton
End Class
