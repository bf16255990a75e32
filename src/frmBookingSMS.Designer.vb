<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBookingSMS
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBookingSMS))
        Me.groupSMSDetails = New System.Windows.Forms.GroupBox()
        Me.cmdSendSMS = New System.Windows.Forms.Button()
        Me.labSMSCharacters = New System.Windows.Forms.Label()
        Me.txtSMS = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.groupReservations = New System.Windows.Forms.GroupBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtNumber = New System.Windows.Forms.TextBox()
        Me.lvBookings = New System.Windows.Forms.ListView()
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.groupSMSDetails.SuspendLayout()
        Me.groupReservations.SuspendLayout()
        Me.SuspendLayout()
        '
        'groupSMSDetails
        '
        Me.groupSMSDetails.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupSMSDetails.Controls.Add(Me.cmdSendSMS)
        Me.groupSMSDetails.Controls.Add(Me.labSMSCharacters)
        Me.groupSMSDetails.Controls.Add(Me.txtSMS)
        Me.groupSMSDetails.Controls.Add(Me.Label1)
        Me.groupSMSDetails.Location = New System.Drawing.Point(12, 144)
        Me.groupSMSDetails.Name = "groupSMSDetails"
        Me.groupSMSDetails.Size = New System.Drawing.Size(685, 100)
        Me.groupSMSDetails.TabIndex = 7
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
        'groupReservations
        '
        Me.groupReservations.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.groupReservations.Controls.Add(Me.cmdOK)
        Me.groupReservations.Controls.Add(Me.Label2)
        Me.groupReservations.Controls.Add(Me.txtNumber)
        Me.groupReservations.Controls.Add(Me.lvBookings)
        Me.groupReservations.Location = New System.Drawing.Point(12, 12)
        Me.groupReservations.Name = "groupReservations"
        Me.groupReservations.Size = New System.Drawing.Size(685, 126)
        Me.groupReservations.TabIndex = 6
        Me.groupReservations.TabStop = False
        Me.groupReservations.Text = "Booking"
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(295, 19)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 23)
        Me.cmdOK.TabIndex = 4
        Me.cmdOK.Text = "Search"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(16, 23)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Reservation Number:"
        '
        'txtNumber
        '
        Me.txtNumber.Location = New System.Drawing.Point(131, 20)
        Me.txtNumber.Name = "txtNumber"
        Me.txtNumber.Size = New System.Drawing.Size(158, 21)
        Me.txtNumber.TabIndex = 3
        '
        'lvBookings
        '
        Me.lvBookings.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lvBookings.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader4, Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.lvBookings.FullRowSelect = True
        Me.lvBookings.GridLines = True
        Me.lvBookings.HideSelection = False
        Me.lvBookings.Location = New System.Drawing.Point(14, 47)
        Me.lvBookings.MultiSelect = False
        Me.lvBookings.Name = "lvBookings"
        Me.lvBookings.Size = New System.Drawing.Size(665, 62)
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
        'frmBookingSMS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(709, 256)
        Me.Controls.Add(Me.groupSMSDetails)
        Me.Controls.Add(Me.groupReservations)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmBookingSMS"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Show
        Me.Text = "Individual Booking SMS"
        Me.groupSMSDetails.ResumeLayout(False)
        Me.groupSMSDetails.PerformLayout()
        Me.groupReservations.ResumeLayout(False)
        Me.groupReservations.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents groupSMSDetails As System.Windows.Forms.GroupBox
    Friend WithEvents cmdSendSMS As System.Windows.Forms.Button
    Friend WithEvents labSMSCharacters As System.Windows.Forms.Label
    Friend WithEvents txtSMS As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents groupReservations As System.Windows.Forms.GroupBox
    Friend WithEvents lvBookings As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader4 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtNumber As System.Windows.Forms.TextBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
End Class
