<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFinanceMonthlyTargets
    Inherits frmFinanceMonthFigures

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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.comMonth = New System.Windows.Forms.ComboBox()
        Me.udYear = New System.Windows.Forms.NumericUpDown()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtWalkupCBD = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtWalkupGoldCoast = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtWalkupSuburban = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtWalkupJalnoniaConnect = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtWalkupTransfers = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtWalkupWeeklies = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtWalkupTouristCard = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtWalkupTrips = New System.Windows.Forms.TextBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtOfflineCBD = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtOfflineGoldCoast = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtOfflineSuburban = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtOfflineJalnoniaConnect = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtOfflineTransfers = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtOfflineTrips = New System.Windows.Forms.TextBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtDomestic = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtQantas = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtVirgin = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtInternational = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtInternationalDesk = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.txtJetStar = New System.Windows.Forms.TextBox()
        Me.cmdOK = New System.Windows.Forms.Button()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.udYear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.udYear)
        Me.GroupBox1.Controls.Add(Me.comMonth)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(262, 60)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Month"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(24, 29)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 13)
        Me.Label1.TabIndex = 26
        Me.Label1.Text = "Month:"
        '
        'udYear
        '
        Me.udYear.BackColor = System.Drawing.Color.White
        Me.udYear.Location = New System.Drawing.Point(183, 26)
        Me.udYear.Maximum = New Decimal(New Integer() {2025, 0, 0, 0})
        Me.udYear.Minimum = New Decimal(New Integer() {2001, 0, 0, 0})
        Me.udYear.Name = "udYear"
        Me.udYear.ReadOnly = True
        Me.udYear.Size = New System.Drawing.Size(54, 21)
        Me.udYear.TabIndex = 25
        Me.udYear.Value = New Decimal(New Integer() {2001, 0, 0, 0})
        '
        'comMonth
        '
        Me.comMonth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comMonth.FormattingEnabled = True
        Me.comMonth.Items.AddRange(New Object() {"January", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"})
        Me.comMonth.Location = New System.Drawing.Point(71, 26)
        Me.comMonth.Name = "comMonth"
        Me.comMonth.Size = New System.Drawing.Size(102, 21)
        Me.comMonth.TabIndex = 24
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.txtWalkupCBD)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Controls.Add(Me.txtWalkupGoldCoast)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.txtWalkupSuburban)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.txtWalkupJalnoniaConnect)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.txtWalkupTransfers)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.txtWalkupWeeklies)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.txtWalkupTouristCard)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.txtWalkupTrips)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 78)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(262, 246)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Walk-Up (ex GST)"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 25)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(24, 13)
        Me.Label2.TabIndex = 101
        Me.Label2.Text = "CBD:"
        '
        'txtWalkupCBD
        '
        Me.txtWalkupCBD.Location = New System.Drawing.Point(148, 22)
        Me.txtWalkupCBD.Name = "txtWalkupCBD"
        Me.txtWalkupCBD.Size = New System.Drawing.Size(102, 21)
        Me.txtWalkupCBD.TabIndex = 1
        Me.txtWalkupCBD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(12, 52)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(66, 13)
        Me.Label3.TabIndex = 102
        Me.Label3.Text = "Gold Coast:"
        '
        'txtWalkupGoldCoast
        '
        Me.txtWalkupGoldCoast.Location = New System.Drawing.Point(148, 49)
        Me.txtWalkupGoldCoast.Name = "txtWalkupGoldCoast"
        Me.txtWalkupGoldCoast.Size = New System.Drawing.Size(102, 21)
        Me.txtWalkupGoldCoast.TabIndex = 2
        Me.txtWalkupGoldCoast.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(12, 79)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(54, 13)
        Me.Label4.TabIndex = 103
        Me.Label4.Text = "Suburban:"
        '
        'txtWalkupSuburban
        '
        Me.txtWalkupSuburban.Location = New System.Drawing.Point(148, 76)
        Me.txtWalkupSuburban.Name = "txtWalkupSuburban"
        Me.txtWalkupSuburban.Size = New System.Drawing.Size(102, 21)
        Me.txtWalkupSuburban.TabIndex = 3
        Me.txtWalkupSuburban.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(12, 106)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(102, 13)
        Me.Label5.TabIndex = 104
        Me.Label5.Text = "Jalnonia Connect:"
        '
        'txtWalkupJalnoniaConnect
        '
        Me.txtWalkupJalnoniaConnect.Location = New System.Drawing.Point(148, 103)
        Me.txtWalkupJalnoniaConnect.Name = "txtWalkupJalnoniaConnect"
        Me.txtWalkupJalnoniaConnect.Size = New System.Drawing.Size(102, 21)
        Me.txtWalkupJalnoniaConnect.TabIndex = 4
        Me.txtWalkupJalnoniaConnect.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 133)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(114, 13)
        Me.Label6.TabIndex = 105
        Me.Label6.Text = "Terminal Transfers:"
        '
        'txtWalkupTransfers
        '
        Me.txtWalkupTransfers.Location = New System.Drawing.Point(148, 130)
        Me.txtWalkupTransfers.Name = "txtWalkupTransfers"
        Me.txtWalkupTransfers.Size = New System.Drawing.Size(102, 21)
        Me.txtWalkupTransfers.TabIndex = 5
        Me.txtWalkupTransfers.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(12, 160)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(54, 13)
        Me.Label7.TabIndex = 106
        Me.Label7.Text = "Weeklies:"
        '
        'txtWalkupWeeklies
        '
        Me.txtWalkupWeeklies.Location = New System.Drawing.Point(148, 157)
        Me.txtWalkupWeeklies.Name = "txtWalkupWeeklies"
        Me.txtWalkupWeeklies.Size = New System.Drawing.Size(102, 21)
        Me.txtWalkupWeeklies.TabIndex = 6
        Me.txtWalkupWeeklies.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(12, 187)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(78, 13)
        Me.Label8.TabIndex = 107
        Me.Label8.Text = "Tourist Card:"
        '
        'txtWalkupTouristCard
        '
        Me.txtWalkupTouristCard.Location = New System.Drawing.Point(148, 184)
        Me.txtWalkupTouristCard.Name = "txtWalkupTouristCard"
        Me.txtWalkupTouristCard.Size = New System.Drawing.Size(102, 21)
        Me.txtWalkupTouristCard.TabIndex = 7
        Me.txtWalkupTouristCard.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 214)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(36, 13)
        Me.Label9.TabIndex = 108
        Me.Label9.Text = "Trips:"
        '
        'txtWalkupTrips
        '
        Me.txtWalkupTrips.Location = New System.Drawing.Point(148, 211)
        Me.txtWalkupTrips.Name = "txtWalkupTrips"
        Me.txtWalkupTrips.Size = New System.Drawing.Size(102, 21)
        Me.txtWalkupTrips.TabIndex = 8
        Me.txtWalkupTrips.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label10)
        Me.GroupBox3.Controls.Add(Me.txtOfflineCBD)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.txtOfflineGoldCoast)
        Me.GroupBox3.Controls.Add(Me.Label12)
        Me.GroupBox3.Controls.Add(Me.txtOfflineSuburban)
        Me.GroupBox3.Controls.Add(Me.Label13)
        Me.GroupBox3.Controls.Add(Me.txtOfflineJalnoniaConnect)
        Me.GroupBox3.Controls.Add(Me.Label14)
        Me.GroupBox3.Controls.Add(Me.txtOfflineTransfers)
        Me.GroupBox3.Controls.Add(Me.Label15)
        Me.GroupBox3.Controls.Add(Me.txtOfflineTrips)
        Me.GroupBox3.Location = New System.Drawing.Point(280, 78)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(262, 192)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Offline (ex GST)"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(12, 25)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(24, 13)
        Me.Label10.TabIndex = 109
        Me.Label10.Text = "CBD:"
        '
        'txtOfflineCBD
        '
        Me.txtOfflineCBD.Location = New System.Drawing.Point(148, 22)
        Me.txtOfflineCBD.Name = "txtOfflineCBD"
        Me.txtOfflineCBD.Size = New System.Drawing.Size(102, 21)
        Me.txtOfflineCBD.TabIndex = 9
        Me.txtOfflineCBD.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(12, 52)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(66, 13)
        Me.Label11.TabIndex = 110
        Me.Label11.Text = "Gold Coast:"
        '
        'txtOfflineGoldCoast
        '
        Me.txtOfflineGoldCoast.Location = New System.Drawing.Point(148, 49)
        Me.txtOfflineGoldCoast.Name = "txtOfflineGoldCoast"
        Me.txtOfflineGoldCoast.Size = New System.Drawing.Size(102, 21)
        Me.txtOfflineGoldCoast.TabIndex = 10
        Me.txtOfflineGoldCoast.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(12, 79)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(54, 13)
        Me.Label12.TabIndex = 111
        Me.Label12.Text = "Suburban:"
        '
        'txtOfflineSuburban
        '
        Me.txtOfflineSuburban.Location = New System.Drawing.Point(148, 76)
        Me.txtOfflineSuburban.Name = "txtOfflineSuburban"
        Me.txtOfflineSuburban.Size = New System.Drawing.Size(102, 21)
        Me.txtOfflineSuburban.TabIndex = 11
        Me.txtOfflineSuburban.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(12, 106)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(102, 13)
        Me.Label13.TabIndex = 112
        Me.Label13.Text = "Jalnonia Connect:"
        '
        'txtOfflineJalnoniaConnect
        '
        Me.txtOfflineJalnoniaConnect.Location = New System.Drawing.Point(148, 103)
        Me.txtOfflineJalnoniaConnect.Name = "txtOfflineJalnoniaConnect"
        Me.txtOfflineJalnoniaConnect.Size = New System.Drawing.Size(102, 21)
        Me.txtOfflineJalnoniaConnect.TabIndex = 12
        Me.txtOfflineJalnoniaConnect.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(12, 133)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(114, 13)
        Me.Label14.TabIndex = 113
        Me.Label14.Text = "Terminal Transfers:"
        '
        'txtOfflineTransfers
        '
        Me.txtOfflineTransfers.Location = New System.Drawing.Point(148, 130)
        Me.txtOfflineTransfers.Name = "txtOfflineTransfers"
        Me.txtOfflineTransfers.Size = New System.Drawing.Size(102, 21)
        Me.txtOfflineTransfers.TabIndex = 13
        Me.txtOfflineTransfers.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(12, 160)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(36, 13)
        Me.Label15.TabIndex = 114
        Me.Label15.Text = "Trips:"
        '
        'txtOfflineTrips
        '
        Me.txtOfflineTrips.Location = New System.Drawing.Point(148, 157)
        Me.txtOfflineTrips.Name = "txtOfflineTrips"
        Me.txtOfflineTrips.Size = New System.Drawing.Size(102, 21)
        Me.txtOfflineTrips.TabIndex = 14
        Me.txtOfflineTrips.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Label16)
        Me.GroupBox4.Controls.Add(Me.txtDomestic)
        Me.GroupBox4.Controls.Add(Me.Label17)
        Me.GroupBox4.Controls.Add(Me.txtQantas)
        Me.GroupBox4.Controls.Add(Me.Label18)
        Me.GroupBox4.Controls.Add(Me.txtVirgin)
        Me.GroupBox4.Controls.Add(Me.Label19)
        Me.GroupBox4.Controls.Add(Me.txtInternational)
        Me.GroupBox4.Controls.Add(Me.Label20)
        Me.GroupBox4.Controls.Add(Me.txtInternationalDesk)
        Me.GroupBox4.Controls.Add(Me.Label21)
        Me.GroupBox4.Controls.Add(Me.txtJetStar)
        Me.GroupBox4.Location = New System.Drawing.Point(548, 78)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(282, 192)
        Me.GroupBox4.TabIndex = 3
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Sale Points (ex GST)"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(12, 25)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(138, 13)
        Me.Label16.TabIndex = 115
        Me.Label16.Text = "Domestic Ticket Office:"
        '
        'txtDomestic
        '
        Me.txtDomestic.Location = New System.Drawing.Point(168, 22)
        Me.txtDomestic.Name = "txtDomestic"
        Me.txtDomestic.Size = New System.Drawing.Size(102, 21)
        Me.txtDomestic.TabIndex = 15
        Me.txtDomestic.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(12, 52)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(90, 13)
        Me.Label17.TabIndex = 116
        Me.Label17.Text = "QANTAS Counter:"
        '
        'txtQantas
        '
        Me.txtQantas.Location = New System.Drawing.Point(168, 49)
        Me.txtQantas.Name = "txtQantas"
        Me.txtQantas.Size = New System.Drawing.Size(102, 21)
        Me.txtQantas.TabIndex = 16
        Me.txtQantas.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(12, 79)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(120, 13)
        Me.Label18.TabIndex = 117
        Me.Label18.Text = "Virgin Blue Counter:"
        '
        'txtVirgin
        '
        Me.txtVirgin.Location = New System.Drawing.Point(168, 76)
        Me.txtVirgin.Name = "txtVirgin"
        Me.txtVirgin.Size = New System.Drawing.Size(102, 21)
        Me.txtVirgin.TabIndex = 17
        Me.txtVirgin.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(12, 106)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(168, 13)
        Me.Label19.TabIndex = 118
        Me.Label19.Text = "International Ticket Office:"
        '
        'txtInternational
        '
        Me.txtInternational.Location = New System.Drawing.Point(168, 103)
        Me.txtInternational.Name = "txtInternational"
        Me.txtInternational.Size = New System.Drawing.Size(102, 21)
        Me.txtInternational.TabIndex = 18
        Me.txtInternational.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(12, 133)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(114, 13)
        Me.Label20.TabIndex = 119
        Me.Label20.Text = "International Desk:"
        '
        'txtInternationalDesk
        '
        Me.txtInternationalDesk.Location = New System.Drawing.Point(168, 130)
        Me.txtInternationalDesk.Name = "txtInternationalDesk"
        Me.txtInternationalDesk.Size = New System.Drawing.Size(102, 21)
        Me.txtInternationalDesk.TabIndex = 19
        Me.txtInternationalDesk.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(12, 160)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(96, 13)
        Me.Label21.TabIndex = 120
        Me.Label21.Text = "JetStar Counter:"
        '
        'txtJetStar
        '
        Me.txtJetStar.Location = New System.Drawing.Point(168, 157)
        Me.txtJetStar.Name = "txtJetStar"
        Me.txtJetStar.Size = New System.Drawing.Size(102, 21)
        Me.txtJetStar.TabIndex = 20
        Me.txtJetStar.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(664, 330)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 23)
        Me.cmdOK.TabIndex = 50
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(750, 330)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 51
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'frmFinanceMonthlyTargets
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(845, 363)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.GroupBox4)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFinanceMonthlyTargets"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Monthly Targets"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.udYear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents comMonth As System.Windows.Forms.ComboBox
    Friend WithEvents udYear As System.Windows.Forms.NumericUpDown
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtWalkupCBD As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtWalkupGoldCoast As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtWalkupSuburban As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtWalkupJalnoniaConnect As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtWalkupTransfers As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtWalkupWeeklies As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtWalkupTouristCard As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtWalkupTrips As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtOfflineCBD As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtOfflineGoldCoast As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtOfflineSuburban As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtOfflineJalnoniaConnect As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtOfflineTransfers As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtOfflineTrips As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents txtDomestic As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtQantas As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtVirgin As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtInternational As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtInternationalDesk As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtJetStar As System.Windows.Forms.TextBox
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
End Class
