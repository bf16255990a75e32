<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDRADETOTimetabler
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtTravelDate1 = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtFlightTime1 = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtSuburb1 = New System.Windows.Forms.TextBox()
        Me.cmdAccommodation1 = New System.Windows.Forms.Button()
        Me.cmdSearch1 = New System.Windows.Forms.Button()
        Me.lv1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader13 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader14 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtTravelDate2 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.txtFlightTime2 = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.txtSuburb2 = New System.Windows.Forms.TextBox()
        Me.cmdAccommodation2 = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.comTerminal2 = New System.Windows.Forms.ComboBox()
        Me.cmdSearch2 = New System.Windows.Forms.Button()
        Me.lv2 = New System.Windows.Forms.ListView()
        Me.ColumnHeader21 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader22 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader23 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader24 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label11)
        Me.GroupBox1.Controls.Add(Me.txtTravelDate1)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.txtFlightTime1)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.txtSuburb1)
        Me.GroupBox1.Controls.Add(Me.cmdAccommodation1)
        Me.GroupBox1.Controls.Add(Me.cmdSearch1)
        Me.GroupBox1.Controls.Add(Me.lv1)
        Me.GroupBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(560, 190)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "From the Airport"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(16, 23)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 13)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Travel Date:"
        '
        'txtTravelDate1
        '
        Me.txtTravelDate1.Location = New System.Drawing.Point(87, 20)
        Me.txtTravelDate1.MaxLength = 10
        Me.txtTravelDate1.Name = "txtTravelDate1"
        Me.txtTravelDate1.Size = New System.Drawing.Size(75, 21)
        Me.txtTravelDate1.TabIndex = 0
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(178, 23)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(64, 13)
        Me.Label12.TabIndex = 0
        Me.Label12.Text = "Flight Time:"
        '
        'txtFlightTime1
        '
        Me.txtFlightTime1.Location = New System.Drawing.Point(248, 20)
        Me.txtFlightTime1.MaxLength = 5
        Me.txtFlightTime1.Name = "txtFlightTime1"
        Me.txtFlightTime1.Size = New System.Drawing.Size(50, 21)
        Me.txtFlightTime1.TabIndex = 1
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(42, 50)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(43, 13)
        Me.Label13.TabIndex = 0
        Me.Label13.Text = "Suburb:"
        '
        'txtSuburb1
        '
        Me.txtSuburb1.Location = New System.Drawing.Point(87, 47)
        Me.txtSuburb1.MaxLength = 50
        Me.txtSuburb1.Name = "txtSuburb1"
        Me.txtSuburb1.Size = New System.Drawing.Size(150, 21)
        Me.txtSuburb1.TabIndex = 2
        '
        'cmdAccommodation1
        '
        Me.cmdAccommodation1.Location = New System.Drawing.Point(243, 46)
        Me.cmdAccommodation1.Name = "cmdAccommodation1"
        Me.cmdAccommodation1.Size = New System.Drawing.Size(105, 23)
        Me.cmdAccommodation1.TabIndex = 3
        Me.cmdAccommodation1.Text = "Accommodation..."
        Me.cmdAccommodation1.UseVisualStyleBackColor = True
        '
        'cmdSearch1
        '
        Me.cmdSearch1.Location = New System.Drawing.Point(474, 46)
        Me.cmdSearch1.Name = "cmdSearch1"
        Me.cmdSearch1.Size = New System.Drawing.Size(80, 23)
        Me.cmdSearch1.TabIndex = 4
        Me.cmdSearch1.Text = "Search"
        Me.cmdSearch1.UseVisualStyleBackColor = True
        '
        'lv1
        '
        Me.lv1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader11, Me.ColumnHeader12, Me.ColumnHeader13, Me.ColumnHeader14})
        Me.lv1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lv1.FullRowSelect = True
        Me.lv1.GridLines = True
        Me.lv1.HideSelection = False
        Me.lv1.Location = New System.Drawing.Point(10, 76)
        Me.lv1.MultiSelect = False
        Me.lv1.Name = "lv1"
        Me.lv1.Size = New System.Drawing.Size(540, 104)
        Me.lv1.TabIndex = 5
        Me.lv1.UseCompatibleStateImageBehavior = False
        Me.lv1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Train"
        Me.ColumnHeader11.Width = 130
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "Departs Domestic"
        Me.ColumnHeader12.Width = 110
        '
        'ColumnHeader13
        '
        Me.ColumnHeader13.Text = "Departs International"
        Me.ColumnHeader13.Width = 110
        '
        'ColumnHeader14
        '
        Me.ColumnHeader14.Text = "Station"
        Me.ColumnHeader14.Width = 90
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label21)
        Me.GroupBox2.Controls.Add(Me.txtTravelDate2)
        Me.GroupBox2.Controls.Add(Me.Label22)
        Me.GroupBox2.Controls.Add(Me.txtFlightTime2)
        Me.GroupBox2.Controls.Add(Me.Label23)
        Me.GroupBox2.Controls.Add(Me.txtSuburb2)
        Me.GroupBox2.Controls.Add(Me.cmdAccommodation2)
        Me.GroupBox2.Controls.Add(Me.Label24)
        Me.GroupBox2.Controls.Add(Me.comTerminal2)
        Me.GroupBox2.Controls.Add(Me.cmdSearch2)
        Me.GroupBox2.Controls.Add(Me.lv2)
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 208)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(560, 190)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "To the Airport"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(16, 23)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(65, 13)
        Me.Label21.TabIndex = 0
        Me.Label21.Text = "Travel Date:"
        '
        'txtTravelDate2
        '
        Me.txtTravelDate2.Location = New System.Drawing.Point(87, 20)
        Me.txtTravelDate2.MaxLength = 10
        Me.txtTravelDate2.Name = "txtTravelDate2"
        Me.txtTravelDate2.Size = New System.Drawing.Size(75, 21)
        Me.txtTravelDate2.TabIndex = 0
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(178, 23)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(64, 13)
        Me.Label22.TabIndex = 0
        Me.Label22.Text = "Flight Time:"
        '
        'txtFlightTime2
        '
        Me.txtFlightTime2.Location = New System.Drawing.Point(248, 20)
        Me.txtFlightTime2.MaxLength = 5
        Me.txtFlightTime2.Name = "txtFlightTime2"
        Me.txtFlightTime2.Size = New System.Drawing.Size(50, 21)
        Me.txtFlightTime2.TabIndex = 1
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(42, 50)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(43, 13)
        Me.Label23.TabIndex = 0
        Me.Label23.Text = "Suburb:"
        '
        'txtSuburb2
        '
        Me.txtSuburb2.Location = New System.Drawing.Point(87, 47)
        Me.txtSuburb2.MaxLength = 50
        Me.txtSuburb2.Name = "txtSuburb2"
        Me.txtSuburb2.Size = New System.Drawing.Size(150, 21)
        Me.txtSuburb2.TabIndex = 2
        '
        'cmdAccommodation2
        '
        Me.cmdAccommodation2.Location = New System.Drawing.Point(243, 46)
        Me.cmdAccommodation2.Name = "cmdAccommodation2"
        Me.cmdAccommodation2.Size = New System.Drawing.Size(105, 23)
        Me.cmdAccommodation2.TabIndex = 3
        Me.cmdAccommodation2.Text = "Accommodation..."
        Me.cmdAccommodation2.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(316, 23)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(54, 13)
        Me.Label24.TabIndex = 0
        Me.Label24.Text = "Terminal:"
        '
        'comTerminal2
        '
        Me.comTerminal2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comTerminal2.FormattingEnabled = True
        Me.comTerminal2.Items.AddRange(New Object() {"Domestic", "International"})
        Me.comTerminal2.Location = New System.Drawing.Point(376, 20)
        Me.comTerminal2.Name = "comTerminal2"
        Me.comTerminal2.Size = New System.Drawing.Size(95, 21)
        Me.comTerminal2.TabIndex = 4
        '
        'cmdSearch2
        '
        Me.cmdSearch2.Location = New System.Drawing.Point(474, 46)
        Me.cmdSearch2.Name = "cmdSearch2"
        Me.cmdSearch2.Size = New System.Drawing.Size(80, 23)
        Me.cmdSearch2.TabIndex = 5
        Me.cmdSearch2.Text = "Search"
        Me.cmdSearch2.UseVisualStyleBackColor = True
        '
        'lv2
        '
        Me.lv2.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader21, Me.ColumnHeader22, Me.ColumnHeader23, Me.ColumnHeader24})
        Me.lv2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lv2.FullRowSelect = True
        Me.lv2.GridLines = True
        Me.lv2.HideSelection = False
        Me.lv2.Location = New System.Drawing.Point(10, 76)
        Me.lv2.MultiSelect = False
        Me.lv2.Name = "lv2"
        Me.lv2.Size = New System.Drawing.Size(540, 104)
        Me.lv2.TabIndex = 6
        Me.lv2.UseCompatibleStateImageBehavior = False
        Me.lv2.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader21
        '
        Me.ColumnHeader21.Text = "Train"
        Me.ColumnHeader21.Width = 90
        '
        'ColumnHeader22
        '
        Me.ColumnHeader22.Text = "Station"
        Me.ColumnHeader22.Width = 110
        '
        'ColumnHeader23
        '
        Me.ColumnHeader23.Text = "Arrives International"
        Me.ColumnHeader23.Width = 130
        '
        'ColumnHeader24
        '
        Me.ColumnHeader24.Text = "Arrives Domestic"
        Me.ColumnHeader24.Width = 110
        '
        'cmdClose
        '
        Me.cmdClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Location = New System.Drawing.Point(492, 406)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(80, 23)
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'frmDRADETOTimetabler
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdClose
        Me.ClientSize = New System.Drawing.Size(584, 437)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.cmdClose)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MinimumSize = New System.Drawing.Size(592, 471)
        Me.Name = "frmDRADETOTimetabler"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Jalnonia Connect Timetabler"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtTravelDate1 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtFlightTime1 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtSuburb1 As System.Windows.Forms.TextBox
    Friend WithEvents cmdAccommodation1 As System.Windows.Forms.Button
    Friend WithEvents cmdSearch1 As System.Windows.Forms.Button
    Friend WithEvents lv1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader11 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader12 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader13 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader14 As System.Windows.Forms.ColumnHeader
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtTravelDate2 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtFlightTime2 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtSuburb2 As System.Windows.Forms.TextBox
    Friend WithEvents cmdAccommodation2 As System.Windows.Forms.Button
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents comTerminal2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmdSearch2 As System.Windows.Forms.Button
    Friend WithEvents lv2 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader21 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader22 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader23 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader24 As System.Windows.Forms.ColumnHeader
    Friend WithEvents cmdClose As System.Windows.Forms.Button
End Class
