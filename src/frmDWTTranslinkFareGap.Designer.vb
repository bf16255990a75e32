<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDWTTranslinkFareGap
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
        Me.thread = New System.ComponentModel.BackgroundWorker()
        Me.sd = New System.Windows.Forms.SaveFileDialog()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.comOriginStation = New System.Windows.Forms.ComboBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.comDestinationStation = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.comPassengerType = New System.Windows.Forms.ComboBox()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtTravelDate1 = New System.Windows.Forms.TextBox()
        Me.cmdDate1 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtTravelDate2 = New System.Windows.Forms.TextBox()
        Me.cmdDate2 = New System.Windows.Forms.Button()
        Me.linkYesterday = New System.Windows.Forms.LinkLabel()
        Me.linkToday = New System.Windows.Forms.LinkLabel()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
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
        Me.GroupBox6.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox6.Controls.Add(Me.Label3)
        Me.GroupBox6.Controls.Add(Me.comOriginStation)
        Me.GroupBox6.Controls.Add(Me.Label6)
        Me.GroupBox6.Controls.Add(Me.comDestinationStation)
        Me.GroupBox6.Controls.Add(Me.Label9)
        Me.GroupBox6.Controls.Add(Me.comPassengerType)
        Me.GroupBox6.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(409, 105)
        Me.GroupBox6.TabIndex = 0
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Criteria"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(30, 23)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Origin Station:"
        '
        'comOriginStation
        '
        Me.comOriginStation.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comOriginStation.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comOriginStation.FormattingEnabled = True
        Me.comOriginStation.Location = New System.Drawing.Point(123, 20)
        Me.comOriginStation.Name = "comOriginStation"
        Me.comOriginStation.Size = New System.Drawing.Size(267, 21)
        Me.comOriginStation.Sorted = True
        Me.comOriginStation.TabIndex = 1
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(6, 50)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(117, 13)
        Me.Label6.TabIndex = 2
        Me.Label6.Text = "Destination Station:"
        '
        'comDestinationStation
        '
        Me.comDestinationStation.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comDestinationStation.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comDestinationStation.FormattingEnabled = True
        Me.comDestinationStation.Location = New System.Drawing.Point(123, 47)
        Me.comDestinationStation.Name = "comDestinationStation"
        Me.comDestinationStation.Size = New System.Drawing.Size(267, 21)
        Me.comDestinationStation.Sorted = True
        Me.comDestinationStation.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(30, 77)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(87, 13)
        Me.Label9.TabIndex = 4
        Me.Label9.Text = "Passenger Type:"
        '
        'comPassengerType
        '
        Me.comPassengerType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comPassengerType.FormattingEnabled = True
        Me.comPassengerType.Items.AddRange(New Object() {"Select One", "Adult", "Child", "Concession"})
        Me.comPassengerType.Location = New System.Drawing.Point(123, 74)
        Me.comPassengerType.Name = "comPassengerType"
        Me.comPassengerType.Size = New System.Drawing.Size(267, 21)
        Me.comPassengerType.TabIndex = 5
        '
        'GroupBox8
        '
        Me.GroupBox8.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox8.Controls.Add(Me.Label16)
        Me.GroupBox8.Controls.Add(Me.txtTravelDate1)
        Me.GroupBox8.Controls.Add(Me.cmdDate1)
        Me.GroupBox8.Controls.Add(Me.Label1)
        Me.GroupBox8.Controls.Add(Me.txtTravelDate2)
        Me.GroupBox8.Controls.Add(Me.cmdDate2)
        Me.GroupBox8.Controls.Add(Me.linkYesterday)
        Me.GroupBox8.Controls.Add(Me.linkToday)
        Me.GroupBox8.Location = New System.Drawing.Point(12, 123)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(409, 81)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Travel Date"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(105, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Start Travel Date:"
        '
        'txtTravelDate1
        '
        Me.txtTravelDate1.Location = New System.Drawing.Point(123, 20)
        Me.txtTravelDate1.MaxLength = 10
        Me.txtTravelDate1.Name = "txtTravelDate1"
        Me.txtTravelDate1.Size = New System.Drawing.Size(66, 21)
        Me.txtTravelDate1.TabIndex = 1
        '
        'cmdDate1
        '
        Me.cmdDate1.Location = New System.Drawing.Point(195, 19)
        Me.cmdDate1.Name = "cmdDate1"
        Me.cmdDate1.Size = New System.Drawing.Size(25, 23)
        Me.cmdDate1.TabIndex = 2
        Me.cmdDate1.TabStop = False
        Me.cmdDate1.Text = "..."
        Me.cmdDate1.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 51)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(93, 13)
        Me.Label1.TabIndex = 3
        Me.Label1.Text = "End Travel Date:"
        '
        'txtTravelDate2
        '
        Me.txtTravelDate2.Location = New System.Drawing.Point(123, 47)
        Me.txtTravelDate2.MaxLength = 10
        Me.txtTravelDate2.Name = "txtTravelDate2"
        Me.txtTravelDate2.Size = New System.Drawing.Size(66, 21)
        Me.txtTravelDate2.TabIndex = 4
        '
        'cmdDate2
        '
        Me.cmdDate2.Location = New System.Drawing.Point(195, 46)
        Me.cmdDate2.Name = "cmdDate2"
        Me.cmdDate2.Size = New System.Drawing.Size(25, 23)
        Me.cmdDate2.TabIndex = 5
        Me.cmdDate2.TabStop = False
        Me.cmdDate2.Text = "..."
        Me.cmdDate2.UseVisualStyleBackColor = True
        '
        'linkYesterday
        '
        Me.linkYesterday.AutoSize = True
        Me.linkYesterday.Location = New System.Drawing.Point(248, 24)
        Me.linkYesterday.Name = "linkYesterday"
        Me.linkYesterday.Size = New System.Drawing.Size(56, 13)
        Me.linkYesterday.TabIndex = 6
        Me.linkYesterday.TabStop = True
        Me.linkYesterday.Text = "Yesterday"
        '
        'linkToday
        '
        Me.linkToday.AutoSize = True
        Me.linkToday.Location = New System.Drawing.Point(312, 24)
        Me.linkToday.Name = "linkToday"
        Me.linkToday.Size = New System.Drawing.Size(37, 13)
        Me.linkToday.TabIndex = 7
        Me.linkToday.TabStop = True
        Me.linkToday.Text = "Today"
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(255, 211)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 23)
        Me.cmdOK.TabIndex = 2
        Me.cmdOK.Text = "Save"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(341, 211)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 3
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'frmDWTTranslinkFareGap
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(433, 246)
        Me.Controls.Add(Me.GroupBox6)
        Me.Controls.Add(Me.GroupBox8)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDWTTranslinkFareGap"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Data Warehouse - Translink: Fare Gap"
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents thread As System.ComponentModel.BackgroundWorker
    Friend WithEvents sd As System.Windows.Forms.SaveFileDialog
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents comOriginStation As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents comDestinationStation As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents comPassengerType As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtTravelDate1 As System.Windows.Forms.TextBox
    Friend WithEvents cmdDate1 As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtTravelDate2 As System.Windows.Forms.TextBox
    Friend WithEvents cmdDate2 As System.Windows.Forms.Button
    Friend WithEvents linkYesterday As System.Windows.Forms.LinkLabel
    Friend WithEvents linkToday As System.Windows.Forms.LinkLabel
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
