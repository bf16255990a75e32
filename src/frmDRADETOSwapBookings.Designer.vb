<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDRADETOSwapBookings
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmDRADETOSwapBookings))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.lab1Return = New System.Windows.Forms.Label
        Me.lab1Single = New System.Windows.Forms.Label
        Me.labMadeBy1 = New System.Windows.Forms.Label
        Me.labProduct1 = New System.Windows.Forms.Label
        Me.labNumber1 = New System.Windows.Forms.Label
        Me.lv1Return = New System.Windows.Forms.ListView
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.lv1Single = New System.Windows.Forms.ListView
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.lab2Return = New System.Windows.Forms.Label
        Me.lab2Single = New System.Windows.Forms.Label
        Me.labMadeBy2 = New System.Windows.Forms.Label
        Me.labProduct2 = New System.Windows.Forms.Label
        Me.labNumber2 = New System.Windows.Forms.Label
        Me.lv2Return = New System.Windows.Forms.ListView
        Me.lv2Single = New System.Windows.Forms.ListView
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lab1Return)
        Me.GroupBox1.Controls.Add(Me.lab1Single)
        Me.GroupBox1.Controls.Add(Me.labMadeBy1)
        Me.GroupBox1.Controls.Add(Me.labProduct1)
        Me.GroupBox1.Controls.Add(Me.labNumber1)
        Me.GroupBox1.Controls.Add(Me.lv1Return)
        Me.GroupBox1.Controls.Add(Me.lv1Single)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(265, 201)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Booking 1"
        '
        'lab1Return
        '
        Me.lab1Return.AutoSize = True
        Me.lab1Return.Location = New System.Drawing.Point(152, 171)
        Me.lab1Return.Name = "lab1Return"
        Me.lab1Return.Size = New System.Drawing.Size(63, 13)
        Me.lab1Return.TabIndex = 9
        Me.lab1Return.Text = "26/10/2007"
        '
        'lab1Single
        '
        Me.lab1Single.AutoSize = True
        Me.lab1Single.Location = New System.Drawing.Point(47, 171)
        Me.lab1Single.Name = "lab1Single"
        Me.lab1Single.Size = New System.Drawing.Size(63, 13)
        Me.lab1Single.TabIndex = 8
        Me.lab1Single.Text = "26/10/2007"
        '
        'labMadeBy1
        '
        Me.labMadeBy1.AutoSize = True
        Me.labMadeBy1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labMadeBy1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labMadeBy1.Location = New System.Drawing.Point(104, 73)
        Me.labMadeBy1.Name = "labMadeBy1"
        Me.labMadeBy1.Size = New System.Drawing.Size(88, 13)
        Me.labMadeBy1.TabIndex = 7
        Me.labMadeBy1.Text = "Jane Sample"
        '
        'labProduct1
        '
        Me.labProduct1.AutoSize = True
        Me.labProduct1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labProduct1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labProduct1.Location = New System.Drawing.Point(104, 51)
        Me.labProduct1.Name = "labProduct1"
        Me.labProduct1.Size = New System.Drawing.Size(136, 13)
        Me.labProduct1.TabIndex = 6
        Me.labProduct1.Text = "Single Jalnonia Connect"
        '
        'labNumber1
        '
        Me.labNumber1.AutoSize = True
        Me.labNumber1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labNumber1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labNumber1.Location = New System.Drawing.Point(104, 28)
        Me.labNumber1.Name = "labNumber1"
        Me.labNumber1.Size = New System.Drawing.Size(56, 13)
        Me.labNumber1.TabIndex = 5
        Me.labNumber1.Text = "2001716"
        '
        'lv1Return
        '
        Me.lv1Return.AllowDrop = True
        Me.lv1Return.LargeImageList = Me.ImageList1
        Me.lv1Return.Location = New System.Drawing.Point(143, 103)
        Me.lv1Return.MultiSelect = False
        Me.lv1Return.Name = "lv1Return"
        Me.lv1Return.Size = New System.Drawing.Size(81, 65)
        Me.lv1Return.TabIndex = 4
        Me.lv1Return.UseCompatibleStateImageBehavior = False
        '
        'ImageList1
        '
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "gc1.bmp")
        Me.ImageList1.Images.SetKeyName(1, "a1.bmp")
        Me.ImageList1.Images.SetKeyName(2, "bus1.bmp")
        Me.ImageList1.Images.SetKeyName(3, "bus2.bmp")
        Me.ImageList1.Images.SetKeyName(4, "error.bmp")
        '
        'lv1Single
        '
        Me.lv1Single.AllowDrop = True
        Me.lv1Single.LargeImageList = Me.ImageList1
        Me.lv1Single.Location = New System.Drawing.Point(38, 103)
        Me.lv1Single.MultiSelect = False
        Me.lv1Single.Name = "lv1Single"
        Me.lv1Single.Size = New System.Drawing.Size(81, 65)
        Me.lv1Single.TabIndex = 3
        Me.lv1Single.UseCompatibleStateImageBehavior = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(50, 51)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(48, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Product:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(46, 73)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(52, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Made By:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(10, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Booking Number:"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.lab2Return)
        Me.GroupBox2.Controls.Add(Me.lab2Single)
        Me.GroupBox2.Controls.Add(Me.labMadeBy2)
        Me.GroupBox2.Controls.Add(Me.labProduct2)
        Me.GroupBox2.Controls.Add(Me.labNumber2)
        Me.GroupBox2.Controls.Add(Me.lv2Return)
        Me.GroupBox2.Controls.Add(Me.lv2Single)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Location = New System.Drawing.Point(283, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(265, 201)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Booking 2"
        '
        'lab2Return
        '
        Me.lab2Return.AutoSize = True
        Me.lab2Return.Location = New System.Drawing.Point(153, 171)
        Me.lab2Return.Name = "lab2Return"
        Me.lab2Return.Size = New System.Drawing.Size(63, 13)
        Me.lab2Return.TabIndex = 14
        Me.lab2Return.Text = "26/10/2007"
        '
        'lab2Single
        '
        Me.lab2Single.AutoSize = True
        Me.lab2Single.Location = New System.Drawing.Point(48, 171)
        Me.lab2Single.Name = "lab2Single"
        Me.lab2Single.Size = New System.Drawing.Size(63, 13)
        Me.lab2Single.TabIndex = 13
        Me.lab2Single.Text = "26/10/2007"
        '
        'labMadeBy2
        '
        Me.labMadeBy2.AutoSize = True
        Me.labMadeBy2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labMadeBy2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labMadeBy2.Location = New System.Drawing.Point(109, 73)
        Me.labMadeBy2.Name = "labMadeBy2"
        Me.labMadeBy2.Size = New System.Drawing.Size(88, 13)
        Me.labMadeBy2.TabIndex = 12
        Me.labMadeBy2.Text = "Jane Sample"
        '
        'labProduct2
        '
        Me.labProduct2.AutoSize = True
        Me.labProduct2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labProduct2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labProduct2.Location = New System.Drawing.Point(109, 51)
        Me.labProduct2.Name = "labProduct2"
        Me.labProduct2.Size = New System.Drawing.Size(136, 13)
        Me.labProduct2.TabIndex = 11
        Me.labProduct2.Text = "Single Jalnonia Connect"
        '
        'labNumber2
        '
        Me.labNumber2.AutoSize = True
        Me.labNumber2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labNumber2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labNumber2.Location = New System.Drawing.Point(109, 28)
        Me.labNumber2.Name = "labNumber2"
        Me.labNumber2.Size = New System.Drawing.Size(56, 13)
        Me.labNumber2.TabIndex = 10
        Me.labNumber2.Text = "2001716"
        '
        'lv2Return
        '
        Me.lv2Return.AllowDrop = True
        Me.lv2Return.LargeImageList = Me.ImageList1
        Me.lv2Return.Location = New System.Drawing.Point(143, 103)
        Me.lv2Return.MultiSelect = False
        Me.lv2Return.Name = "lv2Return"
        Me.lv2Return.Size = New System.Drawing.Size(81, 65)
        Me.lv2Return.TabIndex = 9
        Me.lv2Return.UseCompatibleStateImageBehavior = False
        '
        'lv2Single
        '
        Me.lv2Single.AllowDrop = True
        Me.lv2Single.LargeImageList = Me.ImageList1
        Me.lv2Single.Location = New System.Drawing.Point(38, 103)
        Me.lv2Single.MultiSelect = False
        Me.lv2Single.Name = "lv2Single"
        Me.lv2Single.Size = New System.Drawing.Size(81, 65)
        Me.lv2Single.TabIndex = 8
        Me.lv2Single.UseCompatibleStateImageBehavior = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(55, 51)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 13)
        Me.Label4.TabIndex = 7
        Me.Label4.Text = "Product:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(51, 73)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(52, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Made By:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(15, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(88, 13)
        Me.Label6.TabIndex = 5
        Me.Label6.Text = "Booking Number:"
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(468, 221)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 4
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(382, 221)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 23)
        Me.cmdOK.TabIndex = 3
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'frmDRADETOSwapBookings
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(560, 256)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmDRADETOSwapBookings"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Swap Bookings"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lv1Return As System.Windows.Forms.ListView
    Friend WithEvents lv1Single As System.Windows.Forms.ListView
    Friend WithEvents lv2Return As System.Windows.Forms.ListView
    Friend WithEvents lv2Single As System.Windows.Forms.ListView
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents lab1Return As System.Windows.Forms.Label
    Friend WithEvents lab1Single As System.Windows.Forms.Label
    Friend WithEvents labMadeBy1 As System.Windows.Forms.Label
    Friend WithEvents labProduct1 As System.Windows.Forms.Label
    Friend WithEvents labNumber1 As System.Windows.Forms.Label
    Friend WithEvents lab2Return As System.Windows.Forms.Label
    Friend WithEvents lab2Single As System.Windows.Forms.Label
    Friend WithEvents labMadeBy2 As System.Windows.Forms.Label
    Friend WithEvents labProduct2 As System.Windows.Forms.Label
    Friend WithEvents labNumber2 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
End Class
