<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTouchScreenSeats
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
        Me.GroupInfants04 = New System.Windows.Forms.GroupBox()
        Me.cmdInfants040 = New System.Windows.Forms.Button()
        Me.cmdInfants041 = New System.Windows.Forms.Button()
        Me.cmdInfants042 = New System.Windows.Forms.Button()
        Me.cmdInfants043 = New System.Windows.Forms.Button()
        Me.cmdInfants044 = New System.Windows.Forms.Button()
        Me.cmdInfants045 = New System.Windows.Forms.Button()
        Me.cmdInfants046 = New System.Windows.Forms.Button()
        Me.cmdInfants047 = New System.Windows.Forms.Button()
        Me.cmdInfants048 = New System.Windows.Forms.Button()
        Me.cmdInfants049 = New System.Windows.Forms.Button()
        Me.GroupInfants64 = New System.Windows.Forms.GroupBox()
        Me.cmdInfants640 = New System.Windows.Forms.Button()
        Me.cmdInfants641 = New System.Windows.Forms.Button()
        Me.cmdInfants642 = New System.Windows.Forms.Button()
        Me.cmdInfants643 = New System.Windows.Forms.Button()
        Me.cmdInfants644 = New System.Windows.Forms.Button()
        Me.cmdInfants645 = New System.Windows.Forms.Button()
        Me.cmdInfants646 = New System.Windows.Forms.Button()
        Me.cmdInfants647 = New System.Windows.Forms.Button()
        Me.cmdInfants648 = New System.Windows.Forms.Button()
        Me.cmdInfants649 = New System.Windows.Forms.Button()
        Me.GroupChildren47 = New System.Windows.Forms.GroupBox()
        Me.cmdChildren470 = New System.Windows.Forms.Button()
        Me.cmdChildren471 = New System.Windows.Forms.Button()
        Me.cmdChildren472 = New System.Windows.Forms.Button()
        Me.cmdChildren473 = New System.Windows.Forms.Button()
        Me.cmdChildren474 = New System.Windows.Forms.Button()
        Me.cmdChildren475 = New System.Windows.Forms.Button()
        Me.cmdChildren476 = New System.Windows.Forms.Button()
        Me.cmdChildren477 = New System.Windows.Forms.Button()
        Me.cmdChildren478 = New System.Windows.Forms.Button()
        Me.cmdChildren479 = New System.Windows.Forms.Button()
        Me.GroupChildrenOld = New System.Windows.Forms.GroupBox()
        Me.cmdChildrenOld0 = New System.Windows.Forms.Button()
        Me.cmdChildrenOld1 = New System.Windows.Forms.Button()
        Me.cmdChildrenOld2 = New System.Windows.Forms.Button()
        Me.cmdChildrenOld3 = New System.Windows.Forms.Button()
        Me.cmdChildrenOld4 = New System.Windows.Forms.Button()
        Me.cmdChildrenOld5 = New System.Windows.Forms.Button()
        Me.cmdChildrenOld6 = New System.Windows.Forms.Button()
        Me.cmdChildrenOld7 = New System.Windows.Forms.Button()
        Me.cmdChildrenOld8 = New System.Windows.Forms.Button()
        Me.cmdChildrenOld9 = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.GroupInfants04.SuspendLayout()
        Me.GroupInfants64.SuspendLayout()
        Me.GroupChildren47.SuspendLayout()
        Me.GroupChildrenOld.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupInfants04
        '
        Me.GroupInfants04.Controls.Add(Me.cmdInfants040)
        Me.GroupInfants04.Controls.Add(Me.cmdInfants041)
        Me.GroupInfants04.Controls.Add(Me.cmdInfants042)
        Me.GroupInfants04.Controls.Add(Me.cmdInfants043)
        Me.GroupInfants04.Controls.Add(Me.cmdInfants044)
        Me.GroupInfants04.Controls.Add(Me.cmdInfants045)
        Me.GroupInfants04.Controls.Add(Me.cmdInfants046)
        Me.GroupInfants04.Controls.Add(Me.cmdInfants047)
        Me.GroupInfants04.Controls.Add(Me.cmdInfants048)
        Me.GroupInfants04.Controls.Add(Me.cmdInfants049)
        Me.GroupInfants04.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupInfants04.ForeColor = System.Drawing.Color.White
        Me.GroupInfants04.Location = New System.Drawing.Point(14, 12)
        Me.GroupInfants04.Name = "GroupInfants04"
        Me.GroupInfants04.Size = New System.Drawing.Size(510, 82)
        Me.GroupInfants04.TabIndex = 1
        Me.GroupInfants04.TabStop = False
        Me.GroupInfants04.Text = "Infants (0 to 6 Months)"
        '
        'cmdInfants040
        '
        Me.cmdInfants040.BackColor = System.Drawing.Color.Navy
        Me.cmdInfants040.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdInfants040.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInfants040.ForeColor = System.Drawing.Color.White
        Me.cmdInfants040.Location = New System.Drawing.Point(10, 22)
        Me.cmdInfants040.Name = "cmdInfants040"
        Me.cmdInfants040.Size = New System.Drawing.Size(45, 50)
        Me.cmdInfants040.TabIndex = 2
        Me.cmdInfants040.Tag = "0"
        Me.cmdInfants040.Text = "0"
        Me.cmdInfants040.UseVisualStyleBackColor = False
        '
        'cmdInfants041
        '
        Me.cmdInfants041.BackColor = System.Drawing.Color.Navy
        Me.cmdInfants041.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdInfants041.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInfants041.ForeColor = System.Drawing.Color.White
        Me.cmdInfants041.Location = New System.Drawing.Point(59, 22)
        Me.cmdInfants041.Name = "cmdInfants041"
        Me.cmdInfants041.Size = New System.Drawing.Size(45, 50)
        Me.cmdInfants041.TabIndex = 3
        Me.cmdInfants041.Tag = "1"
        Me.cmdInfants041.Text = "1"
        Me.cmdInfants041.UseVisualStyleBackColor = False
        '
        'cmdInfants042
        '
        Me.cmdInfants042.BackColor = System.Drawing.Color.Navy
        Me.cmdInfants042.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdInfants042.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInfants042.ForeColor = System.Drawing.Color.White
        Me.cmdInfants042.Location = New System.Drawing.Point(108, 22)
        Me.cmdInfants042.Name = "cmdInfants042"
        Me.cmdInfants042.Size = New System.Drawing.Size(45, 50)
        Me.cmdInfants042.TabIndex = 4
        Me.cmdInfants042.Tag = "2"
        Me.cmdInfants042.Text = "2"
        Me.cmdInfants042.UseVisualStyleBackColor = False
        '
        'cmdInfants043
        '
        Me.cmdInfants043.BackColor = System.Drawing.Color.Navy
        Me.cmdInfants043.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdInfants043.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInfants043.ForeColor = System.Drawing.Color.White
        Me.cmdInfants043.Location = New System.Drawing.Point(157, 22)
        Me.cmdInfants043.Name = "cmdInfants043"
        Me.cmdInfants043.Size = New System.Drawing.Size(45, 50)
        Me.cmdInfants043.TabIndex = 5
        Me.cmdInfants043.Tag = "3"
        Me.cmdInfants043.Text = "3"
        Me.cmdInfants043.UseVisualStyleBackColor = False
        '
        'cmdInfants044
        '
        Me.cmdInfants044.BackColor = System.Drawing.Color.Navy
        Me.cmdInfants044.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdInfants044.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInfants044.ForeColor = System.Drawing.Color.White
        Me.cmdInfants044.Location = New System.Drawing.Point(206, 22)
        Me.cmdInfants044.Name = "cmdInfants044"
        Me.cmdInfants044.Size = New System.Drawing.Size(45, 50)
        Me.cmdInfants044.TabIndex = 6
        Me.cmdInfants044.Tag = "4"
        Me.cmdInfants044.Text = "4"
        Me.cmdInfants044.UseVisualStyleBackColor = False
        '
        'cmdInfants045
        '
        Me.cmdInfants045.BackColor = System.Drawing.Color.Navy
        Me.cmdInfants045.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdInfants045.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInfants045.ForeColor = System.Drawing.Color.White
        Me.cmdInfants045.Location = New System.Drawing.Point(255, 22)
        Me.cmdInfants045.Name = "cmdInfants045"
        Me.cmdInfants045.Size = New System.Drawing.Size(45, 50)
        Me.cmdInfants045.TabIndex = 7
        Me.cmdInfants045.Tag = "5"
        Me.cmdInfants045.Text = "5"
        Me.cmdInfants045.UseVisualStyleBackColor = False
        '
        'cmdInfants046
        '
        Me.cmdInfants046.BackColor = System.Drawing.Color.Navy
        Me.cmdInfants046.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdInfants046.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInfants046.ForeColor = System.Drawing.Color.White
        Me.cmdInfants046.Location = New System.Drawing.Point(304, 22)
        Me.cmdInfants046.Name = "cmdInfants046"
        Me.cmdInfants046.Size = New System.Drawing.Size(45, 50)
        Me.cmdInfants046.TabIndex = 8
        Me.cmdInfants046.Tag = "6"
        Me.cmdInfants046.Text = "6"
        Me.cmdInfants046.UseVisualStyleBackColor = False
        '
        'cmdInfants047
        '
        Me.cmdInfants047.BackColor = System.Drawing.Color.Navy
        Me.cmdInfants047.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdInfants047.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInfants047.ForeColor = System.Drawing.Color.White
        Me.cmdInfants047.Location = New System.Drawing.Point(353, 22)
        Me.cmdInfants047.Name = "cmdInfants047"
        Me.cmdInfants047.Size = New System.Drawing.Size(45, 50)
        Me.cmdInfants047.TabIndex = 9
        Me.cmdInfants047.Tag = "7"
        Me.cmdInfants047.Text = "7"
        Me.cmdInfants047.UseVisualStyleBackColor = False
        '
        'cmdInfants048
        '
        Me.cmdInfants048.BackColor = System.Drawing.Color.Navy
        Me.cmdInfants048.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdInfants048.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInfants048.ForeColor = System.Drawing.Color.White
        Me.cmdInfants048.Location = New System.Drawing.Point(402, 22)
        Me.cmdInfants048.Name = "cmdInfants048"
        Me.cmdInfants048.Size = New System.Drawing.Size(45, 50)
        Me.cmdInfants048.TabIndex = 10
        Me.cmdInfants048.Tag = "8"
        Me.cmdInfants048.Text = "8"
        Me.cmdInfants048.UseVisualStyleBackColor = False
        '
        'cmdInfants049
        '
        Me.cmdInfants049.BackColor = System.Drawing.Color.Navy
        Me.cmdInfants049.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdInfants049.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInfants049.ForeColor = System.Drawing.Color.White
        Me.cmdInfants049.Location = New System.Drawing.Point(451, 22)
        Me.cmdInfants049.Name = "cmdInfants049"
        Me.cmdInfants049.Size = New System.Drawing.Size(45, 50)
        Me.cmdInfants049.TabIndex = 11
        Me.cmdInfants049.Tag = "9"
        Me.cmdInfants049.Text = "9"
        Me.cmdInfants049.UseVisualStyleBackColor = False
        '
        'GroupInfants64
        '
        Me.GroupInfants64.Controls.Add(Me.cmdInfants640)
        Me.GroupInfants64.Controls.Add(Me.cmdInfants641)
        Me.GroupInfants64.Controls.Add(Me.cmdInfants642)
        Me.GroupInfants64.Controls.Add(Me.cmdInfants643)
        Me.GroupInfants64.Controls.Add(Me.cmdInfants644)
        Me.GroupInfants64.Controls.Add(Me.cmdInfants645)
        Me.GroupInfants64.Controls.Add(Me.cmdInfants646)
        Me.GroupInfants64.Controls.Add(Me.cmdInfants647)
        Me.GroupInfants64.Controls.Add(Me.cmdInfants648)
        Me.GroupInfants64.Controls.Add(Me.cmdInfants649)
        Me.GroupInfants64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupInfants64.ForeColor = System.Drawing.Color.White
        Me.GroupInfants64.Location = New System.Drawing.Point(14, 102)
        Me.GroupInfants64.Name = "GroupInfants64"
        Me.GroupInfants64.Size = New System.Drawing.Size(510, 82)
        Me.GroupInfants64.TabIndex = 12
        Me.GroupInfants64.TabStop = False
        Me.GroupInfants64.Text = "Infants (6 Months to 4 Years)"
        '
        'cmdInfants640
        '
        Me.cmdInfants640.BackColor = System.Drawing.Color.Navy
        Me.cmdInfants640.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdInfants640.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInfants640.ForeColor = System.Drawing.Color.White
        Me.cmdInfants640.Location = New System.Drawing.Point(10, 22)
        Me.cmdInfants640.Name = "cmdInfants640"
        Me.cmdInfants640.Size = New System.Drawing.Size(45, 50)
        Me.cmdInfants640.TabIndex = 13
        Me.cmdInfants640.Tag = "0"
        Me.cmdInfants640.Text = "0"
        Me.cmdInfants640.UseVisualStyleBackColor = False
        '
        'cmdInfants641
        '
        Me.cmdInfants641.BackColor = System.Drawing.Color.Navy
        Me.cmdInfants641.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdInfants641.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInfants641.ForeColor = System.Drawing.Color.White
        Me.cmdInfants641.Location = New System.Drawing.Point(59, 22)
        Me.cmdInfants641.Name = "cmdInfants641"
        Me.cmdInfants641.Size = New System.Drawing.Size(45, 50)
        Me.cmdInfants641.TabIndex = 14
        Me.cmdInfants641.Tag = "1"
        Me.cmdInfants641.Text = "1"
        Me.cmdInfants641.UseVisualStyleBackColor = False
        '
        'cmdInfants642
        '
        Me.cmdInfants642.BackColor = System.Drawing.Color.Navy
        Me.cmdInfants642.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdInfants642.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInfants642.ForeColor = System.Drawing.Color.White
        Me.cmdInfants642.Location = New System.Drawing.Point(108, 22)
        Me.cmdInfants642.Name = "cmdInfants642"
        Me.cmdInfants642.Size = New System.Drawing.Size(45, 50)
        Me.cmdInfants642.TabIndex = 15
        Me.cmdInfants642.Tag = "2"
        Me.cmdInfants642.Text = "2"
        Me.cmdInfants642.UseVisualStyleBackColor = False
        '
        'cmdInfants643
        '
        Me.cmdInfants643.BackColor = System.Drawing.Color.Navy
        Me.cmdInfants643.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdInfants643.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInfants643.ForeColor = System.Drawing.Color.White
        Me.cmdInfants643.Location = New System.Drawing.Point(157, 22)
        Me.cmdInfants643.Name = "cmdInfants643"
        Me.cmdInfants643.Size = New System.Drawing.Size(45, 50)
        Me.cmdInfants643.TabIndex = 16
        Me.cmdInfants643.Tag = "3"
        Me.cmdInfants643.Text = "3"
        Me.cmdInfants643.UseVisualStyleBackColor = False
        '
        'cmdInfants644
        '
        Me.cmdInfants644.BackColor = System.Drawing.Color.Navy
        Me.cmdInfants644.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdInfants644.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInfants644.ForeColor = System.Drawing.Color.White
        Me.cmdInfants644.Location = New System.Drawing.Point(206, 22)
        Me.cmdInfants644.Name = "cmdInfants644"
        Me.cmdInfants644.Size = New System.Drawing.Size(45, 50)
        Me.cmdInfants644.TabIndex = 17
        Me.cmdInfants644.Tag = "4"
        Me.cmdInfants644.Text = "4"
        Me.cmdInfants644.UseVisualStyleBackColor = False
        '
        'cmdInfants645
        '
        Me.cmdInfants645.BackColor = System.Drawing.Color.Navy
        Me.cmdInfants645.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdInfants645.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInfants645.ForeColor = System.Drawing.Color.White
        Me.cmdInfants645.Location = New System.Drawing.Point(255, 22)
        Me.cmdInfants645.Name = "cmdInfants645"
        Me.cmdInfants645.Size = New System.Drawing.Size(45, 50)
        Me.cmdInfants645.TabIndex = 18
        Me.cmdInfants645.Tag = "5"
        Me.cmdInfants645.Text = "5"
        Me.cmdInfants645.UseVisualStyleBackColor = False
        '
        'cmdInfants646
        '
        Me.cmdInfants646.BackColor = System.Drawing.Color.Navy
        Me.cmdInfants646.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdInfants646.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInfants646.ForeColor = System.Drawing.Color.White
        Me.cmdInfants646.Location = New System.Drawing.Point(304, 22)
        Me.cmdInfants646.Name = "cmdInfants646"
        Me.cmdInfants646.Size = New System.Drawing.Size(45, 50)
        Me.cmdInfants646.TabIndex = 19
        Me.cmdInfants646.Tag = "6"
        Me.cmdInfants646.Text = "6"
        Me.cmdInfants646.UseVisualStyleBackColor = False
        '
        'cmdInfants647
        '
        Me.cmdInfants647.BackColor = System.Drawing.Color.Navy
        Me.cmdInfants647.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdInfants647.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInfants647.ForeColor = System.Drawing.Color.White
        Me.cmdInfants647.Location = New System.Drawing.Point(353, 22)
        Me.cmdInfants647.Name = "cmdInfants647"
        Me.cmdInfants647.Size = New System.Drawing.Size(45, 50)
        Me.cmdInfants647.TabIndex = 20
        Me.cmdInfants647.Tag = "7"
        Me.cmdInfants647.Text = "7"
        Me.cmdInfants647.UseVisualStyleBackColor = False
        '
        'cmdInfants648
        '
        Me.cmdInfants648.BackColor = System.Drawing.Color.Navy
        Me.cmdInfants648.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdInfants648.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInfants648.ForeColor = System.Drawing.Color.White
        Me.cmdInfants648.Location = New System.Drawing.Point(402, 22)
        Me.cmdInfants648.Name = "cmdInfants648"
        Me.cmdInfants648.Size = New System.Drawing.Size(45, 50)
        Me.cmdInfants648.TabIndex = 21
        Me.cmdInfants648.Tag = "8"
        Me.cmdInfants648.Text = "8"
        Me.cmdInfants648.UseVisualStyleBackColor = False
        '
        'cmdInfants649
        '
        Me.cmdInfants649.BackColor = System.Drawing.Color.Navy
        Me.cmdInfants649.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdInfants649.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdInfants649.ForeColor = System.Drawing.Color.White
        Me.cmdInfants649.Location = New System.Drawing.Point(451, 22)
        Me.cmdInfants649.Name = "cmdInfants649"
        Me.cmdInfants649.Size = New System.Drawing.Size(45, 50)
        Me.cmdInfants649.TabIndex = 22
        Me.cmdInfants649.Tag = "9"
        Me.cmdInfants649.Text = "9"
        Me.cmdInfants649.UseVisualStyleBackColor = False
        '
        'GroupChildren47
        '
        Me.GroupChildren47.Controls.Add(Me.cmdChildren470)
        Me.GroupChildren47.Controls.Add(Me.cmdChildren471)
        Me.GroupChildren47.Controls.Add(Me.cmdChildren472)
        Me.GroupChildren47.Controls.Add(Me.cmdChildren473)
        Me.GroupChildren47.Controls.Add(Me.cmdChildren474)
        Me.GroupChildren47.Controls.Add(Me.cmdChildren475)
        Me.GroupChildren47.Controls.Add(Me.cmdChildren476)
        Me.GroupChildren47.Controls.Add(Me.cmdChildren477)
        Me.GroupChildren47.Controls.Add(Me.cmdChildren478)
        Me.GroupChildren47.Controls.Add(Me.cmdChildren479)
        Me.GroupChildren47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupChildren47.ForeColor = System.Drawing.Color.White
        Me.GroupChildren47.Location = New System.Drawing.Point(14, 192)
        Me.GroupChildren47.Name = "GroupChildren47"
        Me.GroupChildren47.Size = New System.Drawing.Size(510, 82)
        Me.GroupChildren47.TabIndex = 23
        Me.GroupChildren47.TabStop = False
        Me.GroupChildren47.Text = "Children (4 Years to 7 Years)"
        '
        'cmdChildren470
        '
        Me.cmdChildren470.BackColor = System.Drawing.Color.Navy
        Me.cmdChildren470.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdChildren470.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChildren470.ForeColor = System.Drawing.Color.White
        Me.cmdChildren470.Location = New System.Drawing.Point(10, 22)
        Me.cmdChildren470.Name = "cmdChildren470"
        Me.cmdChildren470.Size = New System.Drawing.Size(45, 50)
        Me.cmdChildren470.TabIndex = 24
        Me.cmdChildren470.Tag = "0"
        Me.cmdChildren470.Text = "0"
        Me.cmdChildren470.UseVisualStyleBackColor = False
        '
        'cmdChildren471
        '
        Me.cmdChildren471.BackColor = System.Drawing.Color.Navy
        Me.cmdChildren471.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdChildren471.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChildren471.ForeColor = System.Drawing.Color.White
        Me.cmdChildren471.Location = New System.Drawing.Point(59, 22)
        Me.cmdChildren471.Name = "cmdChildren471"
        Me.cmdChildren471.Size = New System.Drawing.Size(45, 50)
        Me.cmdChildren471.TabIndex = 25
        Me.cmdChildren471.Tag = "1"
        Me.cmdChildren471.Text = "1"
        Me.cmdChildren471.UseVisualStyleBackColor = False
        '
        'cmdChildren472
        '
        Me.cmdChildren472.BackColor = System.Drawing.Color.Navy
        Me.cmdChildren472.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdChildren472.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChildren472.ForeColor = System.Drawing.Color.White
        Me.cmdChildren472.Location = New System.Drawing.Point(108, 22)
        Me.cmdChildren472.Name = "cmdChildren472"
        Me.cmdChildren472.Size = New System.Drawing.Size(45, 50)
        Me.cmdChildren472.TabIndex = 26
        Me.cmdChildren472.Tag = "2"
        Me.cmdChildren472.Text = "2"
        Me.cmdChildren472.UseVisualStyleBackColor = False
        '
        'cmdChildren473
        '
        Me.cmdChildren473.BackColor = System.Drawing.Color.Navy
        Me.cmdChildren473.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdChildren473.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChildren473.ForeColor = System.Drawing.Color.White
        Me.cmdChildren473.Location = New System.Drawing.Point(157, 22)
        Me.cmdChildren473.Name = "cmdChildren473"
        Me.cmdChildren473.Size = New System.Drawing.Size(45, 50)
        Me.cmdChildren473.TabIndex = 27
        Me.cmdChildren473.Tag = "3"
        Me.cmdChildren473.Text = "3"
        Me.cmdChildren473.UseVisualStyleBackColor = False
        '
        'cmdChildren474
        '
        Me.cmdChildren474.BackColor = System.Drawing.Color.Navy
        Me.cmdChildren474.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdChildren474.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChildren474.ForeColor = System.Drawing.Color.White
        Me.cmdChildren474.Location = New System.Drawing.Point(206, 22)
        Me.cmdChildren474.Name = "cmdChildren474"
        Me.cmdChildren474.Size = New System.Drawing.Size(45, 50)
        Me.cmdChildren474.TabIndex = 28
        Me.cmdChildren474.Tag = "4"
        Me.cmdChildren474.Text = "4"
        Me.cmdChildren474.UseVisualStyleBackColor = False
        '
        'cmdChildren475
        '
        Me.cmdChildren475.BackColor = System.Drawing.Color.Navy
        Me.cmdChildren475.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdChildren475.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChildren475.ForeColor = System.Drawing.Color.White
        Me.cmdChildren475.Location = New System.Drawing.Point(255, 22)
        Me.cmdChildren475.Name = "cmdChildren475"
        Me.cmdChildren475.Size = New System.Drawing.Size(45, 50)
        Me.cmdChildren475.TabIndex = 29
        Me.cmdChildren475.Tag = "5"
        Me.cmdChildren475.Text = "5"
        Me.cmdChildren475.UseVisualStyleBackColor = False
        '
        'cmdChildren476
        '
        Me.cmdChildren476.BackColor = System.Drawing.Color.Navy
        Me.cmdChildren476.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdChildren476.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChildren476.ForeColor = System.Drawing.Color.White
        Me.cmdChildren476.Location = New System.Drawing.Point(304, 22)
        Me.cmdChildren476.Name = "cmdChildren476"
        Me.cmdChildren476.Size = New System.Drawing.Size(45, 50)
        Me.cmdChildren476.TabIndex = 30
        Me.cmdChildren476.Tag = "6"
        Me.cmdChildren476.Text = "6"
        Me.cmdChildren476.UseVisualStyleBackColor = False
        '
        'cmdChildren477
        '
        Me.cmdChildren477.BackColor = System.Drawing.Color.Navy
        Me.cmdChildren477.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdChildren477.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChildren477.ForeColor = System.Drawing.Color.White
        Me.cmdChildren477.Location = New System.Drawing.Point(353, 22)
        Me.cmdChildren477.Name = "cmdChildren477"
        Me.cmdChildren477.Size = New System.Drawing.Size(45, 50)
        Me.cmdChildren477.TabIndex = 31
        Me.cmdChildren477.Tag = "7"
        Me.cmdChildren477.Text = "7"
        Me.cmdChildren477.UseVisualStyleBackColor = False
        '
        'cmdChildren478
        '
        Me.cmdChildren478.BackColor = System.Drawing.Color.Navy
        Me.cmdChildren478.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdChildren478.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChildren478.ForeColor = System.Drawing.Color.White
        Me.cmdChildren478.Location = New System.Drawing.Point(402, 22)
        Me.cmdChildren478.Name = "cmdChildren478"
        Me.cmdChildren478.Size = New System.Drawing.Size(45, 50)
        Me.cmdChildren478.TabIndex = 32
        Me.cmdChildren478.Tag = "8"
        Me.cmdChildren478.Text = "8"
        Me.cmdChildren478.UseVisualStyleBackColor = False
        '
        'cmdChildren479
        '
        Me.cmdChildren479.BackColor = System.Drawing.Color.Navy
        Me.cmdChildren479.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdChildren479.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChildren479.ForeColor = System.Drawing.Color.White
        Me.cmdChildren479.Location = New System.Drawing.Point(451, 22)
        Me.cmdChildren479.Name = "cmdChildren479"
        Me.cmdChildren479.Size = New System.Drawing.Size(45, 50)
        Me.cmdChildren479.TabIndex = 33
        Me.cmdChildren479.Tag = "9"
        Me.cmdChildren479.Text = "9"
        Me.cmdChildren479.UseVisualStyleBackColor = False
        '
        'GroupChildrenOld
        '
        Me.GroupChildrenOld.Controls.Add(Me.cmdChildrenOld0)
        Me.GroupChildrenOld.Controls.Add(Me.cmdChildrenOld1)
        Me.GroupChildrenOld.Controls.Add(Me.cmdChildrenOld2)
        Me.GroupChildrenOld.Controls.Add(Me.cmdChildrenOld3)
        Me.GroupChildrenOld.Controls.Add(Me.cmdChildrenOld4)
        Me.GroupChildrenOld.Controls.Add(Me.cmdChildrenOld5)
        Me.GroupChildrenOld.Controls.Add(Me.cmdChildrenOld6)
        Me.GroupChildrenOld.Controls.Add(Me.cmdChildrenOld7)
        Me.GroupChildrenOld.Controls.Add(Me.cmdChildrenOld8)
        Me.GroupChildrenOld.Controls.Add(Me.cmdChildrenOld9)
        Me.GroupChildrenOld.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupChildrenOld.ForeColor = System.Drawing.Color.White
        Me.GroupChildrenOld.Location = New System.Drawing.Point(14, 282)
        Me.GroupChildrenOld.Name = "GroupChildrenOld"
        Me.GroupChildrenOld.Size = New System.Drawing.Size(510, 82)
        Me.GroupChildrenOld.TabIndex = 34
        Me.GroupChildrenOld.TabStop = False
        Me.GroupChildrenOld.Text = "Children (Over 7 Years)"
        '
        'cmdChildrenOld0
        '
        Me.cmdChildrenOld0.BackColor = System.Drawing.Color.Navy
        Me.cmdChildrenOld0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdChildrenOld0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChildrenOld0.ForeColor = System.Drawing.Color.White
        Me.cmdChildrenOld0.Location = New System.Drawing.Point(10, 22)
        Me.cmdChildrenOld0.Name = "cmdChildrenOld0"
        Me.cmdChildrenOld0.Size = New System.Drawing.Size(45, 50)
        Me.cmdChildrenOld0.TabIndex = 35
        Me.cmdChildrenOld0.Tag = "0"
        Me.cmdChildrenOld0.Text = "0"
        Me.cmdChildrenOld0.UseVisualStyleBackColor = False
        '
        'cmdChildrenOld1
        '
        Me.cmdChildrenOld1.BackColor = System.Drawing.Color.Navy
        Me.cmdChildrenOld1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdChildrenOld1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChildrenOld1.ForeColor = System.Drawing.Color.White
        Me.cmdChildrenOld1.Location = New System.Drawing.Point(59, 22)
        Me.cmdChildrenOld1.Name = "cmdChildrenOld1"
        Me.cmdChildrenOld1.Size = New System.Drawing.Size(45, 50)
        Me.cmdChildrenOld1.TabIndex = 36
        Me.cmdChildrenOld1.Tag = "1"
        Me.cmdChildrenOld1.Text = "1"
        Me.cmdChildrenOld1.UseVisualStyleBackColor = False
        '
        'cmdChildrenOld2
        '
        Me.cmdChildrenOld2.BackColor = System.Drawing.Color.Navy
        Me.cmdChildrenOld2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdChildrenOld2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChildrenOld2.ForeColor = System.Drawing.Color.White
        Me.cmdChildrenOld2.Location = New System.Drawing.Point(108, 22)
        Me.cmdChildrenOld2.Name = "cmdChildrenOld2"
        Me.cmdChildrenOld2.Size = New System.Drawing.Size(45, 50)
        Me.cmdChildrenOld2.TabIndex = 37
        Me.cmdChildrenOld2.Tag = "2"
        Me.cmdChildrenOld2.Text = "2"
        Me.cmdChildrenOld2.UseVisualStyleBackColor = False
        '
        'cmdChildrenOld3
        '
        Me.cmdChildrenOld3.BackColor = System.Drawing.Color.Navy
        Me.cmdChildrenOld3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdChildrenOld3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChildrenOld3.ForeColor = System.Drawing.Color.White
        Me.cmdChildrenOld3.Location = New System.Drawing.Point(157, 22)
        Me.cmdChildrenOld3.Name = "cmdChildrenOld3"
        Me.cmdChildrenOld3.Size = New System.Drawing.Size(45, 50)
        Me.cmdChildrenOld3.TabIndex = 38
        Me.cmdChildrenOld3.Tag = "3"
        Me.cmdChildrenOld3.Text = "3"
        Me.cmdChildrenOld3.UseVisualStyleBackColor = False
        '
        'cmdChildrenOld4
        '
        Me.cmdChildrenOld4.BackColor = System.Drawing.Color.Navy
        Me.cmdChildrenOld4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdChildrenOld4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChildrenOld4.ForeColor = System.Drawing.Color.White
        Me.cmdChildrenOld4.Location = New System.Drawing.Point(206, 22)
        Me.cmdChildrenOld4.Name = "cmdChildrenOld4"
        Me.cmdChildrenOld4.Size = New System.Drawing.Size(45, 50)
        Me.cmdChildrenOld4.TabIndex = 39
        Me.cmdChildrenOld4.Tag = "4"
        Me.cmdChildrenOld4.Text = "4"
        Me.cmdChildrenOld4.UseVisualStyleBackColor = False
        '
        'cmdChildrenOld5
        '
        Me.cmdChildrenOld5.BackColor = System.Drawing.Color.Navy
        Me.cmdChildrenOld5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdChildrenOld5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChildrenOld5.ForeColor = System.Drawing.Color.White
        Me.cmdChildrenOld5.Location = New System.Drawing.Point(255, 22)
        Me.cmdChildrenOld5.Name = "cmdChildrenOld5"
        Me.cmdChildrenOld5.Size = New System.Drawing.Size(45, 50)
        Me.cmdChildrenOld5.TabIndex = 40
        Me.cmdChildrenOld5.Tag = "5"
        Me.cmdChildrenOld5.Text = "5"
        Me.cmdChildrenOld5.UseVisualStyleBackColor = False
        '
        'cmdChildrenOld6
        '
        Me.cmdChildrenOld6.BackColor = System.Drawing.Color.Navy
        Me.cmdChildrenOld6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdChildrenOld6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChildrenOld6.ForeColor = System.Drawing.Color.White
        Me.cmdChildrenOld6.Location = New System.Drawing.Point(304, 22)
        Me.cmdChildrenOld6.Name = "cmdChildrenOld6"
        Me.cmdChildrenOld6.Size = New System.Drawing.Size(45, 50)
        Me.cmdChildrenOld6.TabIndex = 41
        Me.cmdChildrenOld6.Tag = "6"
        Me.cmdChildrenOld6.Text = "6"
        Me.cmdChildrenOld6.UseVisualStyleBackColor = False
        '
        'cmdChildrenOld7
        '
        Me.cmdChildrenOld7.BackColor = System.Drawing.Color.Navy
        Me.cmdChildrenOld7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdChildrenOld7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChildrenOld7.ForeColor = System.Drawing.Color.White
        Me.cmdChildrenOld7.Location = New System.Drawing.Point(353, 22)
        Me.cmdChildrenOld7.Name = "cmdChildrenOld7"
        Me.cmdChildrenOld7.Size = New System.Drawing.Size(45, 50)
        Me.cmdChildrenOld7.TabIndex = 42
        Me.cmdChildrenOld7.Tag = "7"
        Me.cmdChildrenOld7.Text = "7"
        Me.cmdChildrenOld7.UseVisualStyleBackColor = False
        '
        'cmdChildrenOld8
        '
        Me.cmdChildrenOld8.BackColor = System.Drawing.Color.Navy
        Me.cmdChildrenOld8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdChildrenOld8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChildrenOld8.ForeColor = System.Drawing.Color.White
        Me.cmdChildrenOld8.Location = New System.Drawing.Point(402, 22)
        Me.cmdChildrenOld8.Name = "cmdChildrenOld8"
        Me.cmdChildrenOld8.Size = New System.Drawing.Size(45, 50)
        Me.cmdChildrenOld8.TabIndex = 43
        Me.cmdChildrenOld8.Tag = "8"
        Me.cmdChildrenOld8.Text = "8"
        Me.cmdChildrenOld8.UseVisualStyleBackColor = False
        '
        'cmdChildrenOld9
        '
        Me.cmdChildrenOld9.BackColor = System.Drawing.Color.Navy
        Me.cmdChildrenOld9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdChildrenOld9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdChildrenOld9.ForeColor = System.Drawing.Color.White
        Me.cmdChildrenOld9.Location = New System.Drawing.Point(451, 22)
        Me.cmdChildrenOld9.Name = "cmdChildrenOld9"
        Me.cmdChildrenOld9.Size = New System.Drawing.Size(45, 50)
        Me.cmdChildrenOld9.TabIndex = 44
        Me.cmdChildrenOld9.Tag = "9"
        Me.cmdChildrenOld9.Text = "9"
        Me.cmdChildrenOld9.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.BackColor = System.Drawing.Color.Navy
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdCancel.ForeColor = System.Drawing.Color.White
        Me.cmdCancel.Location = New System.Drawing.Point(391, 378)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(133, 64)
        Me.cmdCancel.TabIndex = 45
        Me.cmdCancel.Tag = "0"
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.BackColor = System.Drawing.Color.Navy
        Me.cmdOK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdOK.ForeColor = System.Drawing.Color.White
        Me.cmdOK.Location = New System.Drawing.Point(251, 378)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(133, 64)
        Me.cmdOK.TabIndex = 46
        Me.cmdOK.Tag = "0"
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = False
        '
        'frmTouchScreenSeats
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(540, 452)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.GroupInfants04)
        Me.Controls.Add(Me.GroupInfants64)
        Me.Controls.Add(Me.GroupChildren47)
        Me.Controls.Add(Me.GroupChildrenOld)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTouchScreenSeats"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Child Seats"
        Me.GroupInfants04.ResumeLayout(False)
        Me.GroupInfants64.ResumeLayout(False)
        Me.GroupChildren47.ResumeLayout(False)
        Me.GroupChildrenOld.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupInfants04 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdInfants040 As System.Windows.Forms.Button
    Friend WithEvents cmdInfants041 As System.Windows.Forms.Button
    Friend WithEvents cmdInfants042 As System.Windows.Forms.Button
    Friend WithEvents cmdInfants043 As System.Windows.Forms.Button
    Friend WithEvents cmdInfants044 As System.Windows.Forms.Button
    Friend WithEvents cmdInfants045 As System.Windows.Forms.Button
    Friend WithEvents cmdInfants046 As System.Windows.Forms.Button
    Friend WithEvents cmdInfants047 As System.Windows.Forms.Button
    Friend WithEvents cmdInfants048 As System.Windows.Forms.Button
    Friend WithEvents cmdInfants049 As System.Windows.Forms.Button
    Friend WithEvents GroupInfants64 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdInfants640 As System.Windows.Forms.Button
    Friend WithEvents cmdInfants641 As System.Windows.Forms.Button
    Friend WithEvents cmdInfants642 As System.Windows.Forms.Button
    Friend WithEvents cmdInfants643 As System.Windows.Forms.Button
    Friend WithEvents cmdInfants644 As System.Windows.Forms.Button
    Friend WithEvents cmdInfants645 As System.Windows.Forms.Button
    Friend WithEvents cmdInfants646 As System.Windows.Forms.Button
    Friend WithEvents cmdInfants647 As System.Windows.Forms.Button
    Friend WithEvents cmdInfants648 As System.Windows.Forms.Button
    Friend WithEvents cmdInfants649 As System.Windows.Forms.Button
    Friend WithEvents GroupChildren47 As System.Windows.Forms.GroupBox
    Friend WithEvents cmdChildren470 As System.Windows.Forms.Button
    Friend WithEvents cmdChildren471 As System.Windows.Forms.Button
    Friend WithEvents cmdChildren472 As System.Windows.Forms.Button
    Friend WithEvents cmdChildren473 As System.Windows.Forms.Button
    Friend WithEvents cmdChildren474 As System.Windows.Forms.Button
    Friend WithEvents cmdChildren475 As System.Windows.Forms.Button
    Friend WithEvents cmdChildren476 As System.Windows.Forms.Button
    Friend WithEvents cmdChildren477 As System.Windows.Forms.Button
    Friend WithEvents cmdChildren478 As System.Windows.Forms.Button
    Friend WithEvents cmdChildren479 As System.Windows.Forms.Button
    Friend WithEvents GroupChildrenOld As System.Windows.Forms.GroupBox
    Friend WithEvents cmdChildrenOld0 As System.Windows.Forms.Button
    Friend WithEvents cmdChildrenOld1 As System.Windows.Forms.Button
    Friend WithEvents cmdChildrenOld2 As System.Windows.Forms.Button
    Friend WithEvents cmdChildrenOld3 As System.Windows.Forms.Button
    Friend WithEvents cmdChildrenOld4 As System.Windows.Forms.Button
    Friend WithEvents cmdChildrenOld5 As System.Windows.Forms.Button
    Friend WithEvents cmdChildrenOld6 As System.Windows.Forms.Button
    Friend WithEvents cmdChildrenOld7 As System.Windows.Forms.Button
    Friend WithEvents cmdChildrenOld8 As System.Windows.Forms.Button
    Friend WithEvents cmdChildrenOld9 As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
End Class
