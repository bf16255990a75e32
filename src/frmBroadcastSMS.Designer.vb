<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBroadcastSMS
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBroadcastSMS))
        Me.groupCriteria = New System.Windows.Forms.GroupBox
        Me.chkBlankNumbers = New System.Windows.Forms.CheckBox
        Me.chkCompletedTravel = New System.Windows.Forms.CheckBox
        Me.labSuburbanLine = New System.Windows.Forms.Label
        Me.comSuburbanLine = New System.Windows.Forms.ComboBox
        Me.labTravelDirection = New System.Windows.Forms.Label
        Me.comTravelDirection = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.cmdDate = New System.Windows.Forms.Button
        Me.txtTravelDate = New System.Windows.Forms.TextBox
        Me.groupReservations = New System.Windows.Forms.GroupBox
        Me.lvBookings = New System.Windows.Forms.ListView
        Me.ColumnHeader4 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader1 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader2 = New System.Windows.Forms.ColumnHeader
        Me.ColumnHeader3 = New System.Windows.Forms.ColumnHeader
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ViewBookingToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.groupSMSDetails = New System.Windows.Forms.GroupBox
        Me.cmdSendSMS = New System.Windows.Forms.Button
        Me.labSMSCharacters = New System.Windows.Forms.Label
        Me.txtSMS = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.labProgress = New System.Windows.Forms.Label
        Me.pgProgress = New System.Windows.Forms.ProgressBar
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lbStations = New System.Windows.Forms.CheckedListBox
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdClearSelection = New System.Windows.Forms.Button
        Me.cmdSelectAll = New System.Windows.Forms.Button
        Me.groupCriteria.SuspendLayout()
        Me.groupReservations.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.groupSMSDetails.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'groupCriteria
        '
        Me.groupCriteria.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.groupCriteria.Controls.Add(Me.chkBlankNumbers)
        Me.groupCriteria.Controls.Add(Me.chkCompletedTravel)
        Me.groupCriteria.Controls.Add(Me.labSuburbanLine)
        Me.groupCriteria.Controls.Add(Me.comSuburbanLine)
        Me.groupCriteria.Controls.Add(Me.labTravelDirection)
        Me.groupCriteria.Controls.Add(Me.comTravelDirection)
        Me.groupCriteria.Controls.Add(Me.Label16)
        Me.groupCriteria.Controls.Add(Me.cmdDate)
        Me.groupCriteria.Controls.Add(Me.txtTravelDate)
        Me.groupCriteria.Location = New System.Drawing.Point(12, 12)
        Me.groupCriteria.Name = "groupCriteria"
        Me.groupCriteria.Size = New System.Drawing.Size(685, 100)
        Me.groupCriteria.TabIndex = 0
        Me.groupCriteria.TabStop = False
        Me.groupCriteria.Text = "Criteria"
        '
        'chkBlankNumbers
        '
        Me.chkBlankNumbers.AutoSize = True
        Me.chkBlankNumbers.Location = New System.Drawing.Point(450, 48)
        Me.chkBlankNumbers.Name = "chkBlankNumbers"
        Me.chkBlankNumbers.Size = New System.Drawing.Size(170, 17)
        Me.chkBlankNumbers.TabIndex = 10
        Me.chkBlankNumbers.Text = "Remove blank mobile numbers"
        Me.chkBlankNumbers.UseVisualStyleBackColor = True
        '
        'chkCompletedTravel
        '
        Me.chkCompletedTravel.AutoSize = True
        Me.chkCompletedTravel.Location = New System.Drawing.Point(450, 71)
        Me.chkCompletedTravel.Name = "chkCompletedTravel"
        Me.chkCompletedTravel.Size = New System.Drawing.Size(148, 17)
        Me.chkCompletedTravel.TabIndex = 9
        Me.chkCompletedTravel.Text = "Remove completed travel"
        Me.chkCompletedTravel.UseVisualStyleBackColor = True
        '
        'labSuburbanLine
        '
        Me.labSuburbanLine.AutoSize = True
        Me.labSuburbanLine.Location = New System.Drawing.Point(347, 24)
        Me.labSuburbanLine.Name = "labSuburbanLine"
        Me.labSuburbanLine.Size = New System.Drawing.Size(97, 13)
        Me.labSuburbanLine.TabIndex = 7
        Me.labSuburbanLine.Text = "QR Suburban Line:"
        '
        'comSuburbanLine
        '
        Me.comSuburbanLine.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comSuburbanLine.FormattingEnabled = True
        Me.comSuburbanLine.Items.AddRange(New Object() {"Select One"})
        Me.comSuburbanLine.Location = New System.Drawing.Point(450, 21)
        Me.comSuburbanLine.Name = "comSuburbanLine"
        Me.comSuburbanLine.Size = New System.Drawing.Size(225, 21)
        Me.comSuburbanLine.TabIndex = 8
        '
        'labTravelDirection
        '
        Me.labTravelDirection.AutoSize = True
        Me.labTravelDirection.Location = New System.Drawing.Point(3, 51)
        Me.labTravelDirection.Name = "labTravelDirection"
        Me.labTravelDirection.Size = New System.Drawing.Size(86, 13)
        Me.labTravelDirection.TabIndex = 5
        Me.labTravelDirection.Text = "Travel Direction:"
        '
        'comTravelDirection
        '
        Me.comTravelDirection.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comTravelDirection.FormattingEnabled = True
        Me.comTravelDirection.Items.AddRange(New Object() {"Select One", "Airport to Station", "Station to Airport"})
        Me.comTravelDirection.Location = New System.Drawing.Point(95, 48)
        Me.comTravelDirection.Name = "comTravelDirection"
        Me.comTravelDirection.Size = New System.Drawing.Size(225, 21)
        Me.comTravelDirection.TabIndex = 6
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(22, 24)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(67, 13)
        Me.Label16.TabIndex = 0
        Me.Label16.Text = "Travel Date:"
        '
        'cmdDate
        '
        Me.cmdDate.Image = CType(resources.GetObject("cmdDate.Image"), System.Drawing.Image)
        Me.cmdDate.Location = New System.Drawing.Point(178, 19)
        Me.cmdDate.Name = "cmdDate"
        Me.cmdDate.Size = New System.Drawing.Size(25, 23)
        Me.cmdDate.TabIndex = 2
        Me.cmdDate.TabStop = False
        Me.cmdDate.UseVisualStyleBackColor = True
        '
        'txtTravelDate
        '
        Me.txtTravelDate.Location = New System.Drawing.Point(95, 20)
        Me.txtTravelDate.MaxLength = 10
        Me.txtTravelDate.Name = "txtTravelDate"
        Me.txtTravelDate.Size = New System.Drawing.Size(77, 21)
        Me.txtTravelDate.TabIndex = 1
        '
        'groupReservations
        '
        Me.groupReservations.Controls.Add(Me.lvBookings)
        Me.groupReservations.Location = New System.Drawing.Point(12, 118)
        Me.groupReservations.Name = "groupReservations"
        Me.groupReservations.Size = New System.Drawing.Size(685, 203)
        Me.groupReservations.TabIndex = 1
        Me.groupReservations.TabStop = False
        Me.groupReservations.Text = "Reservations"
        '
        'lvBookings
        '
        Me.lvBookings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvBookings.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lvBookings.ContextMenuStrip = Me.ContextMenuStrip1
        Me.lvBookings.FullRowSelect = True
        Me.lvBookings.GridLines = True
        Me.lvBookings.HideSelection = False
        Me.lvBookings.Location = New System.Drawing.Point(10, 20)
        Me.lvBookings.MultiSelect = False
        Me.lvBookings.Name = "lvBookings"
        Me.lvBookings.Size = New System.Drawing.Size(665, 168)
        Me.lvBookings.TabIndex = 0
        Me.lvBookings.UseCompatibleStateImageBehavior = False
        Me.lvBookings.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Booking ID"
        Me.ColumnHeader4.Width = 100
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Product Type"
        Me.ColumnHeader1.Width = 230
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Party Name"
        Me.ColumnHeader2.Width = 210
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "Mobile"
        Me.ColumnHeader3.Width = 90
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ViewBookingToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(147, 26)
        '
        'ViewBookingToolStripMenuItem
        '
        Me.ViewBookingToolStripMenuItem.Image = CType(resources.GetObject("ViewBookingToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ViewBookingToolStripMenuItem.Name = "ViewBookingToolStripMenuItem"
        Me.ViewBookingToolStripMenuItem.Size = New System.Drawing.Size(146, 22)
        Me.ViewBookingToolStripMenuItem.Text = "View Booking"
        '
        'groupSMSDetails
        '
        Me.groupSMSDetails.Controls.Add(Me.cmdSendSMS)
        Me.groupSMSDetails.Controls.Add(Me.labSMSCharacters)
        Me.groupSMSDetails.Controls.Add(Me.txtSMS)
        Me.groupSMSDetails.Controls.Add(Me.Label1)
        Me.groupSMSDetails.Location = New System.Drawing.Point(12, 327)
        Me.groupSMSDetails.Name = "groupSMSDetails"
        Me.groupSMSDetails.Size = New System.Drawing.Size(685, 100)
        Me.groupSMSDetails.TabIndex = 2
        Me.groupSMSDetails.TabStop = False
        Me.groupSMSDetails.Text = "SMS Details"
        '
        'cmdSendSMS
        '
        Me.cmdSendSMS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSendSMS.Image = CType(resources.GetObject("cmdSendSMS.Image"), System.Drawing.Image)
        Me.cmdSendSMS.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdSendSMS.Location = New System.Drawing.Point(616, 21)
        Me.cmdSendSMS.Name = "cmdSendSMS"
        Me.cmdSendSMS.Size = New System.Drawing.Size(55, 55)
        Me.cmdSendSMS.TabIndex = 2
        Me.cmdSendSMS.Text = "Send"
        Me.cmdSendSMS.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdSendSMS.UseVisualStyleBackColor = True
        '
        'labSMSCharacters
        '
        Me.labSMSCharacters.AutoSize = True
        Me.labSMSCharacters.ForeColor = System.Drawing.Color.Gray
        Me.labSMSCharacters.Location = New System.Drawing.Point(92, 78)
        Me.labSMSCharacters.Name = "labSMSCharacters"
        Me.labSMSCharacters.Size = New System.Drawing.Size(38, 13)
        Me.labSMSCharacters.TabIndex = 3
        Me.labSMSCharacters.Text = "Label4"
        '
        'txtSMS
        '
        Me.txtSMS.AcceptsReturn = True
        Me.txtSMS.Location = New System.Drawing.Point(92, 20)
        Me.txtSMS.Multiline = True
        Me.txtSMS.Name = "txtSMS"
        Me.txtSMS.Size = New System.Drawing.Size(509, 55)
        Me.txtSMS.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(30, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "SMS Text:"
        '
        'labProgress
        '
        Me.labProgress.AutoSize = True
        Me.labProgress.Location = New System.Drawing.Point(45, 438)
        Me.labProgress.Name = "labProgress"
        Me.labProgress.Size = New System.Drawing.Size(53, 13)
        Me.labProgress.TabIndex = 3
        Me.labProgress.Text = "Progress:"
        Me.labProgress.Visible = False
        '
        'pgProgress
        '
        Me.pgProgress.Location = New System.Drawing.Point(104, 440)
        Me.pgProgress.Name = "pgProgress"
        Me.pgProgress.Size = New System.Drawing.Size(593, 13)
        Me.pgProgress.Step = 1
        Me.pgProgress.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.pgProgress.TabIndex = 4
        Me.pgProgress.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.cmdClearSelection)
        Me.GroupBox1.Controls.Add(Me.cmdSelectAll)
        Me.GroupBox1.Controls.Add(Me.lbStations)
        Me.GroupBox1.Location = New System.Drawing.Point(714, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(241, 443)
        Me.GroupBox1.TabIndex = 5
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Stations"
        '
        'lbStations
        '
        Me.lbStations.FormattingEnabled = True
        Me.lbStations.Location = New System.Drawing.Point(6, 19)
        Me.lbStations.Name = "lbStations"
        Me.lbStations.Size = New System.Drawing.Size(229, 372)
        Me.lbStations.TabIndex = 5
        '
        'cmdClearSelection
        '
        Me.cmdClearSelection.Image = CType(resources.GetObject("cmdClearSelection.Image"), System.Drawing.Image)
        Me.cmdClearSelection.Location = New System.Drawing.Point(44, 397)
        Me.cmdClearSelection.Name = "cmdClearSelection"
        Me.cmdClearSelection.Size = New System.Drawing.Size(32, 32)
        Me.cmdClearSelection.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.cmdClearSelection, "Clear Selection")
        Me.cmdClearSelection.UseVisualStyleBackColor = True
        '
        'cmdSelectAll
        '
        Me.cmdSelectAll.Image = CType(resources.GetObject("cmdSelectAll.Image"), System.Drawing.Image)
        Me.cmdSelectAll.Location = New System.Drawing.Point(6, 397)
        Me.cmdSelectAll.Name = "cmdSelectAll"
        Me.cmdSelectAll.Size = New System.Drawing.Size(32, 32)
        Me.cmdSelectAll.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.cmdSelectAll, "Select All Stations")
        Me.cmdSelectAll.UseVisualStyleBackColor = True
        '
        'frmBroadcastSMS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(967, 467)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.pgProgress)
        Me.Controls.Add(Me.labProgress)
        Me.Controls.Add(Me.groupSMSDetails)
        Me.Controls.Add(Me.groupReservations)
        Me.Controls.Add(Me.groupCriteria)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBroadcastSMS"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Broadcast SMS"
        Me.groupCriteria.ResumeLayout(False)
        Me.groupCriteria.PerformLayout()
        Me.groupReservations.ResumeLayout(False)
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.groupSMSDetails.ResumeLayout(False)
        Me.groupSMSDetails.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents groupCriteria As System.Windows.Forms.GroupBox
    Friend WithEvents groupReservations As System.Windows.Forms.GroupBox
    Friend WithEvents groupSMSDetails As System.Windows.Forms.GroupBox
    Friend WithEvents labSMSCharacters As System.Windows.Forms.Label
    Friend WithEvents txtSMS As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdSendSMS As System.Windows.Forms.Button
    Friend WithEvents labProgress As System.Windows.Forms.Label
    Friend WithEvents pgProgress As System.Windows.Forms.ProgressBar
    Friend WithEvents lvBookings As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents cmdDate As System.Windows.Forms.Button
    Friend WithEvents txtTravelDate As System.Windows.Forms.TextBox
    Friend WithEvents labTravelDirection As System.Windows.Forms.Label
    Friend WithEvents comTravelDirection As System.Windows.Forms.ComboBox
    Friend WithEvents chkCompletedTravel As System.Windows.Forms.CheckBox
    Friend WithEvents labSuburbanLine As System.Windows.Forms.Label
    Friend WithEvents comSuburbanLine As System.Windows.Forms.ComboBox
    Friend WithEvents chkBlankNumbers As System.Windows.Forms.CheckBox
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents ViewBookingToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents lbStations As System.Windows.Forms.CheckedListBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents cmdClearSelection As System.Windows.Forms.Button
    Friend WithEvents cmdSelectAll As System.Windows.Forms.Button
End Class
