Partial Class frmReservation
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmReservation))
        Me.imSmall = New System.Windows.Forms.ImageList(Me.components)
        Me.tv = New System.Windows.Forms.TreeView
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.labMadeBy = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.labDate = New System.Windows.Forms.Label
        Me.labNumber = New System.Windows.Forms.Label
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.panelMain = New System.Windows.Forms.Panel
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.comAffiliate = New System.Windows.Forms.ComboBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.comTravelAgent = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.comMethod = New System.Windows.Forms.ComboBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rbETicketReturnC = New System.Windows.Forms.RadioButton
        Me.rbETicketSingleC = New System.Windows.Forms.RadioButton
        Me.PictureBox7 = New System.Windows.Forms.PictureBox
        Me.PictureBox9 = New System.Windows.Forms.PictureBox
        Me.rbETicketReturnA = New System.Windows.Forms.RadioButton
        Me.rbETicketSingleA = New System.Windows.Forms.RadioButton
        Me.PictureBox5 = New System.Windows.Forms.PictureBox
        Me.PictureBox6 = New System.Windows.Forms.PictureBox
        Me.rbOther = New System.Windows.Forms.RadioButton
        Me.PictureBox8 = New System.Windows.Forms.PictureBox
        Me.rbTTReturn = New System.Windows.Forms.RadioButton
        Me.rbTTSingle = New System.Windows.Forms.RadioButton
        Me.rbQRReturn = New System.Windows.Forms.RadioButton
        Me.rbQRSingle = New System.Windows.Forms.RadioButton
        Me.rbGCReturn = New System.Windows.Forms.RadioButton
        Me.rbGCSingle = New System.Windows.Forms.RadioButton
        Me.rbACReturn = New System.Windows.Forms.RadioButton
        Me.rbACSingle = New System.Windows.Forms.RadioButton
        Me.PictureBox17 = New System.Windows.Forms.PictureBox
        Me.PictureBox15 = New System.Windows.Forms.PictureBox
        Me.PictureBox14 = New System.Windows.Forms.PictureBox
        Me.PictureBox16 = New System.Windows.Forms.PictureBox
        Me.PictureBox4 = New System.Windows.Forms.PictureBox
        Me.PictureBox3 = New System.Windows.Forms.PictureBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.panelComments = New System.Windows.Forms.Panel
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.txtCancellationComments = New System.Windows.Forms.TextBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.txtPaymentComments = New System.Windows.Forms.TextBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.txtPassengerComments = New System.Windows.Forms.TextBox
        Me.panelTravel = New System.Windows.Forms.Panel
        Me.GroupReturn = New System.Windows.Forms.GroupBox
        Me.Button1 = New System.Windows.Forms.Button
        Me.labFlightTime2 = New System.Windows.Forms.Label
        Me.txtFlightTime2 = New System.Windows.Forms.TextBox
        Me.labFlightNumber2 = New System.Windows.Forms.Label
        Me.txtFlightNumber2 = New System.Windows.Forms.TextBox
        Me.comTerminal2 = New System.Windows.Forms.ComboBox
        Me.labTerminal2 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtTravelDate2 = New System.Windows.Forms.TextBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.cmdDate = New System.Windows.Forms.Button
        Me.labStation = New System.Windows.Forms.Label
        Me.comStation = New System.Windows.Forms.ComboBox
        Me.labFlightTime1 = New System.Windows.Forms.Label
        Me.txtFlightTime1 = New System.Windows.Forms.TextBox
        Me.labFlightNumber1 = New System.Windows.Forms.Label
        Me.txtFlightNumber1 = New System.Windows.Forms.TextBox
        Me.comTerminal1 = New System.Windows.Forms.ComboBox
        Me.labTerminal1 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtTravelDate1 = New System.Windows.Forms.TextBox
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtVoucher = New System.Windows.Forms.TextBox
        Me.labInfants = New System.Windows.Forms.Label
        Me.txtInfants = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtChildren = New System.Windows.Forms.TextBox
        Me.labSeniors = New System.Windows.Forms.Label
        Me.txtSeniors = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtAdults = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtMeetAndGreet = New System.Windows.Forms.TextBox
        Me.panelAccommodation = New System.Windows.Forms.Panel
        Me.cmdTimer = New System.Windows.Forms.Button
        Me.GroupReturnAddress = New System.Windows.Forms.GroupBox
        Me.labSuburb2 = New System.Windows.Forms.Label
        Me.comSuburb2 = New System.Windows.Forms.ComboBox
        Me.txtAddress4 = New System.Windows.Forms.TextBox
        Me.labStreetAddress2 = New System.Windows.Forms.Label
        Me.txtAddress3 = New System.Windows.Forms.TextBox
        Me.labAccommodation2 = New System.Windows.Forms.Label
        Me.comAccommodation2 = New System.Windows.Forms.ComboBox
        Me.chkUseSameAddress = New System.Windows.Forms.CheckBox
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.labSuburb1 = New System.Windows.Forms.Label
        Me.comSuburb1 = New System.Windows.Forms.ComboBox
        Me.labStreetAddress1 = New System.Windows.Forms.Label
        Me.txtAddress2 = New System.Windows.Forms.TextBox
        Me.txtAddress1 = New System.Windows.Forms.TextBox
        Me.labAccommodation1 = New System.Windows.Forms.Label
        Me.comAccommodation1 = New System.Windows.Forms.ComboBox
        Me.panelPassengers = New System.Windows.Forms.Panel
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.cmdIndia = New System.Windows.Forms.Button
        Me.ImageFlag32 = New System.Windows.Forms.ImageList(Me.components)
        Me.cmdUnitedStates = New System.Windows.Forms.Button
        Me.cmdChina = New System.Windows.Forms.Button
        Me.cmdGermany = New System.Windows.Forms.Button
        Me.cmdFrance = New System.Windows.Forms.Button
        Me.cmdTaiwan = New System.Windows.Forms.Button
        Me.cmdSouthKorea = New System.Windows.Forms.Button
        Me.Label28 = New System.Windows.Forms.Label
        Me.cmdMalaysia = New System.Windows.Forms.Button
        Me.cmdHongKong = New System.Windows.Forms.Button
        Me.cmdSingapore = New System.Windows.Forms.Button
        Me.cmdJapan = New System.Windows.Forms.Button
        Me.cmdEngland = New System.Windows.Forms.Button
        Me.cmdNewZealand = New System.Windows.Forms.Button
        Me.cmdAustralia = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.txtMobile = New System.Windows.Forms.TextBox
        Me.txtPhone = New System.Windows.Forms.TextBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.comPassengerType = New System.Windows.Forms.ComboBox
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtPassengerName = New System.Windows.Forms.TextBox
        Me.lvPassengers = New System.Windows.Forms.ListView
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.panelConferences = New System.Windows.Forms.Panel
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.lvHistory = New System.Windows.Forms.ListView
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader4 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader5 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader6 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.comConference = New System.Windows.Forms.ComboBox
        Me.panelPayment = New System.Windows.Forms.Panel
        Me.groupCreditCard = New System.Windows.Forms.GroupBox
        Me.cmdPay = New System.Windows.Forms.Button
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtCardExpiry = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtCardNumber = New System.Windows.Forms.TextBox
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.cmdEmail = New System.Windows.Forms.Button
        Me.rbNotApplicable = New System.Windows.Forms.RadioButton
        Me.cmdInvoice = New System.Windows.Forms.Button
        Me.rbCancelled = New System.Windows.Forms.RadioButton
        Me.rbRefunded = New System.Windows.Forms.RadioButton
        Me.rbReconciled = New System.Windows.Forms.RadioButton
        Me.rbInvoiced = New System.Windows.Forms.RadioButton
        Me.rbUnpaid = New System.Windows.Forms.RadioButton
        Me.rbPaid = New System.Windows.Forms.RadioButton
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtNett = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtAmount = New System.Windows.Forms.TextBox
        Me.labCalculatedFare = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.labFareType = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.panelConfirmation = New System.Windows.Forms.Panel
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.cmdSMS = New System.Windows.Forms.Button
        Me.labConPaymentStatus = New System.Windows.Forms.Label
        Me.labConConference = New System.Windows.Forms.Label
        Me.Label61 = New System.Windows.Forms.Label
        Me.labConEmailReceipt = New System.Windows.Forms.Label
        Me.labConEmailConfirmation = New System.Windows.Forms.Label
        Me.Label60 = New System.Windows.Forms.Label
        Me.Label59 = New System.Windows.Forms.Label
        Me.cmdEmailConfirmation = New System.Windows.Forms.Button
        Me.labConFareAmount = New System.Windows.Forms.Label
        Me.labConSuburb = New System.Windows.Forms.Label
        Me.labConStreetAddress = New System.Windows.Forms.Label
        Me.labConAccommodation = New System.Windows.Forms.Label
        Me.labConStation = New System.Windows.Forms.Label
        Me.labConReturnTerminal = New System.Windows.Forms.Label
        Me.labConForwardTerminal = New System.Windows.Forms.Label
        Me.labConReturnDate = New System.Windows.Forms.Label
        Me.labConForwardDate = New System.Windows.Forms.Label
        Me.labConNumberInfants = New System.Windows.Forms.Label
        Me.labConNumberChildren = New System.Windows.Forms.Label
        Me.labConVoucherNumber = New System.Windows.Forms.Label
        Me.labConNumberConcession = New System.Windows.Forms.Label
        Me.labConNumberAdults = New System.Windows.Forms.Label
        Me.labConMeetAndGreet = New System.Windows.Forms.Label
        Me.labConService = New System.Windows.Forms.Label
        Me.labConTravelAgent = New System.Windows.Forms.Label
        Me.Label58 = New System.Windows.Forms.Label
        Me.Label57 = New System.Windows.Forms.Label
        Me.Label54 = New System.Windows.Forms.Label
        Me.Label55 = New System.Windows.Forms.Label
        Me.Label56 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label48 = New System.Windows.Forms.Label
        Me.Label47 = New System.Windows.Forms.Label
        Me.Label46 = New System.Windows.Forms.Label
        Me.Label45 = New System.Windows.Forms.Label
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.od = New System.Windows.Forms.OpenFileDialog
        Me.thread = New System.ComponentModel.BackgroundWorker
        Me.labCancelledBooking = New System.Windows.Forms.Label
        Me.myob = New System.ComponentModel.BackgroundWorker
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument
        Me.anzEGate = New System.ComponentModel.BackgroundWorker
        Me.panelTransactions = New System.Windows.Forms.Panel
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.txtRefundAmount = New System.Windows.Forms.TextBox
        Me.cmdRefund = New System.Windows.Forms.Button
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.lvTransactions = New System.Windows.Forms.ListView
        Me.ColumnHeader8 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader9 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader10 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader11 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader12 = CType(New System.Windows.Forms.ColumnHeader, System.Windows.Forms.ColumnHeader)
        Me.groupTransactions = New System.Windows.Forms.GroupBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.cmdTransactionPay = New System.Windows.Forms.Button
        Me.txtTransactionAmount = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtTransactionExpiry = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.txtTransactionNumber = New System.Windows.Forms.TextBox
        Me.PrintDialog2 = New System.Windows.Forms.PrintDialog
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument
        Me.anzTransaction = New System.ComponentModel.BackgroundWorker
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pbCancelledBooking = New System.Windows.Forms.PictureBox
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdNext = New System.Windows.Forms.Button
        Me.cmdBack = New System.Windows.Forms.Button
        Me.thread2 = New System.ComponentModel.BackgroundWorker
        Me.GroupBox3.SuspendLayout()
        Me.panelMain.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.panelComments.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.panelTravel.SuspendLayout()
        Me.GroupReturn.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.panelAccommodation.SuspendLayout()
        Me.GroupReturnAddress.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        Me.panelPassengers.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.panelConferences.SuspendLayout()
        Me.GroupBox16.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.panelPayment.SuspendLayout()
        Me.groupCreditCard.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.panelConfirmation.SuspendLayout()
        Me.GroupBox15.SuspendLayout()
        Me.panelTransactions.SuspendLayout()
        Me.GroupBox18.SuspendLayout()
        Me.GroupBox17.SuspendLayout()
        Me.groupTransactions.SuspendLayout()
        CType(Me.pbCancelledBooking, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'imSmall
        '
        Me.imSmall.ImageStream = CType(resources.GetObject("imSmall.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imSmall.TransparentColor = System.Drawing.Color.Transparent
        Me.imSmall.Images.SetKeyName(0, "nextyear2.ico")
        Me.imSmall.Images.SetKeyName(1, "nextyear4.ico")
        Me.imSmall.Images.SetKeyName(2, "nextyear.ico")
        Me.imSmall.Images.SetKeyName(3, "nextyear3.ico")
        Me.imSmall.Images.SetKeyName(4, "4dot1a.gif")
        Me.imSmall.Images.SetKeyName(5, "4dot5a.gif")
        '
        'tv
        '
        Me.tv.HideSelection = False
        Me.tv.ImageIndex = 0
        Me.tv.ImageList = Me.imSmall
        Me.tv.Location = New System.Drawing.Point(12, 102)
        Me.tv.Name = "tv"
        Me.tv.SelectedImageIndex = 0
        Me.tv.Size = New System.Drawing.Size(201, 287)
        Me.tv.TabIndex = 1
        '
        'cmdCancel
        '
        Me.cmdCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(557, 395)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 13
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdOK.Location = New System.Drawing.Point(471, 395)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 23)
        Me.cmdOK.TabIndex = 12
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.labMadeBy)
        Me.GroupBox3.Controls.Add(Me.Label11)
        Me.GroupBox3.Controls.Add(Me.labDate)
        Me.GroupBox3.Controls.Add(Me.labNumber)
        Me.GroupBox3.Controls.Add(Me.Label8)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Location = New System.Drawing.Point(12, 15)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(200, 81)
        Me.GroupBox3.TabIndex = 0
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Reservation"
        '
        'labMadeBy
        '
        Me.labMadeBy.AutoEllipsis = True
        Me.labMadeBy.AutoSize = True
        Me.labMadeBy.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labMadeBy.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labMadeBy.Location = New System.Drawing.Point(61, 55)
        Me.labMadeBy.MaximumSize = New System.Drawing.Size(133, 13)
        Me.labMadeBy.Name = "labMadeBy"
        Me.labMadeBy.Size = New System.Drawing.Size(42, 13)
        Me.labMadeBy.TabIndex = 5
        Me.labMadeBy.Text = "Bookee"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(9, 55)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(52, 13)
        Me.Label11.TabIndex = 4
        Me.Label11.Text = "Made By:"
        '
        'labDate
        '
        Me.labDate.AutoSize = True
        Me.labDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labDate.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labDate.Location = New System.Drawing.Point(61, 36)
        Me.labDate.Name = "labDate"
        Me.labDate.Size = New System.Drawing.Size(30, 13)
        Me.labDate.TabIndex = 3
        Me.labDate.Text = "Date"
        '
        'labNumber
        '
        Me.labNumber.AutoSize = True
        Me.labNumber.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.labNumber.Location = New System.Drawing.Point(61, 17)
        Me.labNumber.Name = "labNumber"
        Me.labNumber.Size = New System.Drawing.Size(70, 13)
        Me.labNumber.TabIndex = 1
        Me.labNumber.Text = "123456789"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(27, 36)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 13)
        Me.Label8.TabIndex = 2
        Me.Label8.Text = "Date:"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(13, 17)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 13)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "Number:"
        '
        'panelMain
        '
        Me.panelMain.BackColor = System.Drawing.Color.Transparent
        Me.panelMain.Controls.Add(Me.GroupBox1)
        Me.panelMain.Controls.Add(Me.GroupBox2)
        Me.panelMain.Location = New System.Drawing.Point(218, 12)
        Me.panelMain.Name = "panelMain"
        Me.panelMain.Size = New System.Drawing.Size(417, 377)
        Me.panelMain.TabIndex = 2
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.comAffiliate)
        Me.GroupBox1.Controls.Add(Me.Label62)
        Me.GroupBox1.Controls.Add(Me.comTravelAgent)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.comMethod)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(410, 105)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Travel Agent && Method"
        '
        'comAffiliate
        '
        Me.comAffiliate.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comAffiliate.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comAffiliate.FormattingEnabled = True
        Me.comAffiliate.Location = New System.Drawing.Point(128, 47)
        Me.comAffiliate.Name = "comAffiliate"
        Me.comAffiliate.Size = New System.Drawing.Size(273, 21)
        Me.comAffiliate.Sorted = True
        Me.comAffiliate.TabIndex = 2
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(74, 50)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(48, 13)
        Me.Label62.TabIndex = 4
        Me.Label62.Text = "Affiliate:"
        '
        'comTravelAgent
        '
        Me.comTravelAgent.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comTravelAgent.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comTravelAgent.FormattingEnabled = True
        Me.comTravelAgent.Location = New System.Drawing.Point(128, 20)
        Me.comTravelAgent.Name = "comTravelAgent"
        Me.comTravelAgent.Size = New System.Drawing.Size(273, 21)
        Me.comTravelAgent.Sorted = True
        Me.comTravelAgent.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(22, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(100, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Method of Booking:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(49, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(73, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Travel Agent:"
        '
        'comMethod
        '
        Me.comMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comMethod.FormattingEnabled = True
        Me.comMethod.Items.AddRange(New Object() {"Email", "Fax", "Phone", "Unannounced Voucher", "Walk Up", "Web"})
        Me.comMethod.Location = New System.Drawing.Point(128, 74)
        Me.comMethod.Name = "comMethod"
        Me.comMethod.Size = New System.Drawing.Size(173, 21)
        Me.comMethod.TabIndex = 3
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbETicketReturnC)
        Me.GroupBox2.Controls.Add(Me.rbETicketSingleC)
        Me.GroupBox2.Controls.Add(Me.PictureBox7)
        Me.GroupBox2.Controls.Add(Me.PictureBox9)
        Me.GroupBox2.Controls.Add(Me.rbETicketReturnA)
        Me.GroupBox2.Controls.Add(Me.rbETicketSingleA)
        Me.GroupBox2.Controls.Add(Me.PictureBox5)
        Me.GroupBox2.Controls.Add(Me.PictureBox6)
        Me.GroupBox2.Controls.Add(Me.rbOther)
        Me.GroupBox2.Controls.Add(Me.PictureBox8)
        Me.GroupBox2.Controls.Add(Me.rbTTReturn)
        Me.GroupBox2.Controls.Add(Me.rbTTSingle)
        Me.GroupBox2.Controls.Add(Me.rbQRReturn)
        Me.GroupBox2.Controls.Add(Me.rbQRSingle)
        Me.GroupBox2.Controls.Add(Me.rbGCReturn)
        Me.GroupBox2.Controls.Add(Me.rbGCSingle)
        Me.GroupBox2.Controls.Add(Me.rbACReturn)
        Me.GroupBox2.Controls.Add(Me.rbACSingle)
        Me.GroupBox2.Controls.Add(Me.PictureBox17)
        Me.GroupBox2.Controls.Add(Me.PictureBox15)
        Me.GroupBox2.Controls.Add(Me.PictureBox14)
        Me.GroupBox2.Controls.Add(Me.PictureBox16)
        Me.GroupBox2.Controls.Add(Me.PictureBox4)
        Me.GroupBox2.Controls.Add(Me.PictureBox3)
        Me.GroupBox2.Controls.Add(Me.PictureBox2)
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Controls.Add(Me.Label4)
        Me.GroupBox2.Controls.Add(Me.Label3)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 114)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(410, 258)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Product Type"
        '
        'rbETicketReturnC
        '
        Me.rbETicketReturnC.AutoSize = True
        Me.rbETicketReturnC.Location = New System.Drawing.Point(244, 201)
        Me.rbETicketReturnC.Name = "rbETicketReturnC"
        Me.rbETicketReturnC.Size = New System.Drawing.Size(161, 17)
        Me.rbETicketReturnC.TabIndex = 70
        Me.rbETicketReturnC.Text = "Return E-Ticket from Station"
        Me.rbETicketReturnC.UseVisualStyleBackColor = True
        '
        'rbETicketSingleC
        '
        Me.rbETicketSingleC.AutoSize = True
        Me.rbETicketSingleC.Location = New System.Drawing.Point(244, 179)
        Me.rbETicketSingleC.Name = "rbETicketSingleC"
        Me.rbETicketSingleC.Size = New System.Drawing.Size(156, 17)
        Me.rbETicketSingleC.TabIndex = 69
        Me.rbETicketSingleC.Text = "Single E-Ticket from Station"
        Me.rbETicketSingleC.UseVisualStyleBackColor = True
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(226, 203)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(12, 12)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox7.TabIndex = 72
        Me.PictureBox7.TabStop = False
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(226, 181)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(12, 12)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox9.TabIndex = 71
        Me.PictureBox9.TabStop = False
        '
        'rbETicketReturnA
        '
        Me.rbETicketReturnA.AutoSize = True
        Me.rbETicketReturnA.Location = New System.Drawing.Point(244, 157)
        Me.rbETicketReturnA.Name = "rbETicketReturnA"
        Me.rbETicketReturnA.Size = New System.Drawing.Size(160, 17)
        Me.rbETicketReturnA.TabIndex = 66
        Me.rbETicketReturnA.Text = "Return E-Ticket from Airport"
        Me.rbETicketReturnA.UseVisualStyleBackColor = True
        '
        'rbETicketSingleA
        '
        Me.rbETicketSingleA.AutoSize = True
        Me.rbETicketSingleA.Location = New System.Drawing.Point(244, 135)
        Me.rbETicketSingleA.Name = "rbETicketSingleA"
        Me.rbETicketSingleA.Size = New System.Drawing.Size(155, 17)
        Me.rbETicketSingleA.TabIndex = 65
        Me.rbETicketSingleA.Text = "Single E-Ticket from Airport"
        Me.rbETicketSingleA.UseVisualStyleBackColor = True
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(226, 159)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(12, 12)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox5.TabIndex = 68
        Me.PictureBox5.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(226, 137)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(12, 12)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox6.TabIndex = 67
        Me.PictureBox6.TabStop = False
        '
        'rbOther
        '
        Me.rbOther.AutoSize = True
        Me.rbOther.Enabled = False
        Me.rbOther.Location = New System.Drawing.Point(49, 160)
        Me.rbOther.Name = "rbOther"
        Me.rbOther.Size = New System.Drawing.Size(79, 17)
        Me.rbOther.TabIndex = 63
        Me.rbOther.Text = "Old Service"
        Me.rbOther.UseVisualStyleBackColor = True
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(31, 162)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(12, 12)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox8.TabIndex = 64
        Me.PictureBox8.TabStop = False
        '
        'rbTTReturn
        '
        Me.rbTTReturn.AutoSize = True
        Me.rbTTReturn.Location = New System.Drawing.Point(244, 104)
        Me.rbTTReturn.Name = "rbTTReturn"
        Me.rbTTReturn.Size = New System.Drawing.Size(145, 17)
        Me.rbTTReturn.TabIndex = 20
        Me.rbTTReturn.Text = "Return Terminal Transfer"
        Me.rbTTReturn.UseVisualStyleBackColor = True
        '
        'rbTTSingle
        '
        Me.rbTTSingle.AutoSize = True
        Me.rbTTSingle.Location = New System.Drawing.Point(244, 82)
        Me.rbTTSingle.Name = "rbTTSingle"
        Me.rbTTSingle.Size = New System.Drawing.Size(140, 17)
        Me.rbTTSingle.TabIndex = 19
        Me.rbTTSingle.Text = "Single Terminal Transfer"
        Me.rbTTSingle.UseVisualStyleBackColor = True
        '
        'rbQRReturn
        '
        Me.rbQRReturn.AutoSize = True
        Me.rbQRReturn.Location = New System.Drawing.Point(244, 60)
        Me.rbQRReturn.Name = "rbQRReturn"
        Me.rbQRReturn.Size = New System.Drawing.Size(108, 17)
        Me.rbQRReturn.TabIndex = 18
        Me.rbQRReturn.Text = "Return to Station"
        Me.rbQRReturn.UseVisualStyleBackColor = True
        '
        'rbQRSingle
        '
        Me.rbQRSingle.AutoSize = True
        Me.rbQRSingle.Location = New System.Drawing.Point(244, 38)
        Me.rbQRSingle.Name = "rbQRSingle"
        Me.rbQRSingle.Size = New System.Drawing.Size(103, 17)
        Me.rbQRSingle.TabIndex = 17
        Me.rbQRSingle.Text = "Single to Station"
        Me.rbQRSingle.UseVisualStyleBackColor = True
        '
        'rbGCReturn
        '
        Me.rbGCReturn.AutoSize = True
        Me.rbGCReturn.Location = New System.Drawing.Point(49, 104)
        Me.rbGCReturn.Name = "rbGCReturn"
        Me.rbGCReturn.Size = New System.Drawing.Size(157, 17)
        Me.rbGCReturn.TabIndex = 4
        Me.rbGCReturn.Text = "Return from the Gold Coast"
        Me.rbGCReturn.UseVisualStyleBackColor = True
        '
        'rbGCSingle
        '
        Me.rbGCSingle.AutoSize = True
        Me.rbGCSingle.Location = New System.Drawing.Point(49, 82)
        Me.rbGCSingle.Name = "rbGCSingle"
        Me.rbGCSingle.Size = New System.Drawing.Size(152, 17)
        Me.rbGCSingle.TabIndex = 3
        Me.rbGCSingle.Text = "Single from the Gold Coast"
        Me.rbGCSingle.UseVisualStyleBackColor = True
        '
        'rbACReturn
        '
        Me.rbACReturn.AutoSize = True
        Me.rbACReturn.Location = New System.Drawing.Point(49, 60)
        Me.rbACReturn.Name = "rbACReturn"
        Me.rbACReturn.Size = New System.Drawing.Size(138, 17)
        Me.rbACReturn.TabIndex = 2
        Me.rbACReturn.Text = "Return from the Airport"
        Me.rbACReturn.UseVisualStyleBackColor = True
        '
        'rbACSingle
        '
        Me.rbACSingle.AutoSize = True
        Me.rbACSingle.Location = New System.Drawing.Point(49, 38)
        Me.rbACSingle.Name = "rbACSingle"
        Me.rbACSingle.Size = New System.Drawing.Size(133, 17)
        Me.rbACSingle.TabIndex = 1
        Me.rbACSingle.Text = "Single from the Airport"
        Me.rbACSingle.UseVisualStyleBackColor = True
        '
        'PictureBox17
        '
        Me.PictureBox17.Image = CType(resources.GetObject("PictureBox17.Image"), System.Drawing.Image)
        Me.PictureBox17.Location = New System.Drawing.Point(226, 106)
        Me.PictureBox17.Name = "PictureBox17"
        Me.PictureBox17.Size = New System.Drawing.Size(12, 12)
        Me.PictureBox17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox17.TabIndex = 43
        Me.PictureBox17.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.Image = CType(resources.GetObject("PictureBox15.Image"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(226, 84)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(12, 12)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox15.TabIndex = 37
        Me.PictureBox15.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(226, 62)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(12, 12)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox14.TabIndex = 35
        Me.PictureBox14.TabStop = False
        '
        'PictureBox16
        '
        Me.PictureBox16.Image = CType(resources.GetObject("PictureBox16.Image"), System.Drawing.Image)
        Me.PictureBox16.Location = New System.Drawing.Point(226, 40)
        Me.PictureBox16.Name = "PictureBox16"
        Me.PictureBox16.Size = New System.Drawing.Size(12, 12)
        Me.PictureBox16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox16.TabIndex = 33
        Me.PictureBox16.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(31, 106)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(12, 12)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox4.TabIndex = 24
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(31, 62)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(12, 12)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox3.TabIndex = 23
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(31, 84)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(12, 12)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 22
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(31, 40)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(12, 12)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox1.TabIndex = 21
        Me.PictureBox1.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(223, 17)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 13)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Suburban Travel"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(28, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(99, 13)
        Me.Label3.TabIndex = 0
        Me.Label3.Text = "Jalnonia Connect"
        '
        'panelComments
        '
        Me.panelComments.Controls.Add(Me.GroupBox6)
        Me.panelComments.Controls.Add(Me.GroupBox5)
        Me.panelComments.Controls.Add(Me.GroupBox4)
        Me.panelComments.Location = New System.Drawing.Point(218, 12)
        Me.panelComments.Name = "panelComments"
        Me.panelComments.Size = New System.Drawing.Size(417, 377)
        Me.panelComments.TabIndex = 7
        Me.panelComments.Visible = False
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.txtCancellationComments)
        Me.GroupBox6.Location = New System.Drawing.Point(5, 216)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(409, 100)
        Me.GroupBox6.TabIndex = 2
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Cancellation Comments"
        '
        'txtCancellationComments
        '
        Me.txtCancellationComments.Location = New System.Drawing.Point(7, 20)
        Me.txtCancellationComments.Multiline = True
        Me.txtCancellationComments.Name = "txtCancellationComments"
        Me.txtCancellationComments.Size = New System.Drawing.Size(396, 75)
        Me.txtCancellationComments.TabIndex = 1
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.txtPaymentComments)
        Me.GroupBox5.Location = New System.Drawing.Point(5, 110)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(409, 100)
        Me.GroupBox5.TabIndex = 1
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Payment Comments"
        '
        'txtPaymentComments
        '
        Me.txtPaymentComments.Location = New System.Drawing.Point(6, 20)
        Me.txtPaymentComments.Multiline = True
        Me.txtPaymentComments.Name = "txtPaymentComments"
        Me.txtPaymentComments.Size = New System.Drawing.Size(396, 75)
        Me.txtPaymentComments.TabIndex = 1
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.txtPassengerComments)
        Me.GroupBox4.Location = New System.Drawing.Point(4, 3)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(409, 100)
        Me.GroupBox4.TabIndex = 0
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Passenger Comments"
        '
        'txtPassengerComments
        '
        Me.txtPassengerComments.Location = New System.Drawing.Point(7, 19)
        Me.txtPassengerComments.Multiline = True
        Me.txtPassengerComments.Name = "txtPassengerComments"
        Me.txtPassengerComments.Size = New System.Drawing.Size(396, 75)
        Me.txtPassengerComments.TabIndex = 0
        '
        'panelTravel
        '
        Me.panelTravel.Controls.Add(Me.GroupReturn)
        Me.panelTravel.Controls.Add(Me.GroupBox8)
        Me.panelTravel.Controls.Add(Me.GroupBox7)
        Me.panelTravel.Location = New System.Drawing.Point(218, 12)
        Me.panelTravel.Name = "panelTravel"
        Me.panelTravel.Size = New System.Drawing.Size(417, 377)
        Me.panelTravel.TabIndex = 3
        Me.panelTravel.Visible = False
        '
        'GroupReturn
        '
        Me.GroupReturn.Controls.Add(Me.Button1)
        Me.GroupReturn.Controls.Add(Me.labFlightTime2)
        Me.GroupReturn.Controls.Add(Me.txtFlightTime2)
        Me.GroupReturn.Controls.Add(Me.labFlightNumber2)
        Me.GroupReturn.Controls.Add(Me.txtFlightNumber2)
        Me.GroupReturn.Controls.Add(Me.comTerminal2)
        Me.GroupReturn.Controls.Add(Me.labTerminal2)
        Me.GroupReturn.Controls.Add(Me.Label24)
        Me.GroupReturn.Controls.Add(Me.txtTravelDate2)
        Me.GroupReturn.Location = New System.Drawing.Point(6, 238)
        Me.GroupReturn.Name = "GroupReturn"
        Me.GroupReturn.Size = New System.Drawing.Size(408, 77)
        Me.GroupReturn.TabIndex = 2
        Me.GroupReturn.TabStop = False
        Me.GroupReturn.Text = "Return"
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(193, 19)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(25, 23)
        Me.Button1.TabIndex = 1
        Me.Button1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.Button1, "Load Calendar")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'labFlightTime2
        '
        Me.labFlightTime2.AutoSize = True
        Me.labFlightTime2.Location = New System.Drawing.Point(222, 49)
        Me.labFlightTime2.Name = "labFlightTime2"
        Me.labFlightTime2.Size = New System.Drawing.Size(62, 13)
        Me.labFlightTime2.TabIndex = 19
        Me.labFlightTime2.Text = "Flight Time:"
        '
        'txtFlightTime2
        '
        Me.txtFlightTime2.Location = New System.Drawing.Point(290, 46)
        Me.txtFlightTime2.MaxLength = 5
        Me.txtFlightTime2.Name = "txtFlightTime2"
        Me.txtFlightTime2.Size = New System.Drawing.Size(66, 21)
        Me.txtFlightTime2.TabIndex = 18
        '
        'labFlightNumber2
        '
        Me.labFlightNumber2.AutoSize = True
        Me.labFlightNumber2.Location = New System.Drawing.Point(38, 50)
        Me.labFlightNumber2.Name = "labFlightNumber2"
        Me.labFlightNumber2.Size = New System.Drawing.Size(77, 13)
        Me.labFlightNumber2.TabIndex = 17
        Me.labFlightNumber2.Text = "Flight Number:"
        '
        'txtFlightNumber2
        '
        Me.txtFlightNumber2.Location = New System.Drawing.Point(121, 47)
        Me.txtFlightNumber2.Name = "txtFlightNumber2"
        Me.txtFlightNumber2.Size = New System.Drawing.Size(66, 21)
        Me.txtFlightNumber2.TabIndex = 16
        '
        'comTerminal2
        '
        Me.comTerminal2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comTerminal2.FormattingEnabled = True
        Me.comTerminal2.Items.AddRange(New Object() {"Domestic", "International"})
        Me.comTerminal2.Location = New System.Drawing.Point(290, 20)
        Me.comTerminal2.Name = "comTerminal2"
        Me.comTerminal2.Size = New System.Drawing.Size(104, 21)
        Me.comTerminal2.TabIndex = 15
        '
        'labTerminal2
        '
        Me.labTerminal2.AutoSize = True
        Me.labTerminal2.Location = New System.Drawing.Point(233, 23)
        Me.labTerminal2.Name = "labTerminal2"
        Me.labTerminal2.Size = New System.Drawing.Size(51, 13)
        Me.labTerminal2.TabIndex = 14
        Me.labTerminal2.Text = "Terminal:"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(48, 23)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(67, 13)
        Me.Label24.TabIndex = 13
        Me.Label24.Text = "Travel Date:"
        '
        'txtTravelDate2
        '
        Me.txtTravelDate2.Location = New System.Drawing.Point(121, 20)
        Me.txtTravelDate2.MaxLength = 10
        Me.txtTravelDate2.Name = "txtTravelDate2"
        Me.txtTravelDate2.Size = New System.Drawing.Size(66, 21)
        Me.txtTravelDate2.TabIndex = 0
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.cmdDate)
        Me.GroupBox8.Controls.Add(Me.labStation)
        Me.GroupBox8.Controls.Add(Me.comStation)
        Me.GroupBox8.Controls.Add(Me.labFlightTime1)
        Me.GroupBox8.Controls.Add(Me.txtFlightTime1)
        Me.GroupBox8.Controls.Add(Me.labFlightNumber1)
        Me.GroupBox8.Controls.Add(Me.txtFlightNumber1)
        Me.GroupBox8.Controls.Add(Me.comTerminal1)
        Me.GroupBox8.Controls.Add(Me.labTerminal1)
        Me.GroupBox8.Controls.Add(Me.Label16)
        Me.GroupBox8.Controls.Add(Me.txtTravelDate1)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 133)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(408, 103)
        Me.GroupBox8.TabIndex = 1
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Forward"
        '
        'cmdDate
        '
        Me.cmdDate.Image = CType(resources.GetObject("cmdDate.Image"), System.Drawing.Image)
        Me.cmdDate.Location = New System.Drawing.Point(193, 19)
        Me.cmdDate.Name = "cmdDate"
        Me.cmdDate.Size = New System.Drawing.Size(25, 23)
        Me.cmdDate.TabIndex = 1
        Me.cmdDate.TabStop = False
        Me.ToolTip1.SetToolTip(Me.cmdDate, "Load Calendar")
        Me.cmdDate.UseVisualStyleBackColor = True
        '
        'labStation
        '
        Me.labStation.AutoSize = True
        Me.labStation.Enabled = False
        Me.labStation.Location = New System.Drawing.Point(21, 77)
        Me.labStation.Name = "labStation"
        Me.labStation.Size = New System.Drawing.Size(94, 13)
        Me.labStation.TabIndex = 21
        Me.labStation.Text = "Suburban Station:"
        '
        'comStation
        '
        Me.comStation.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comStation.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comStation.Enabled = False
        Me.comStation.FormattingEnabled = True
        Me.comStation.Location = New System.Drawing.Point(121, 74)
        Me.comStation.Name = "comStation"
        Me.comStation.Size = New System.Drawing.Size(273, 21)
        Me.comStation.TabIndex = 20
        '
        'labFlightTime1
        '
        Me.labFlightTime1.AutoSize = True
        Me.labFlightTime1.Location = New System.Drawing.Point(222, 49)
        Me.labFlightTime1.Name = "labFlightTime1"
        Me.labFlightTime1.Size = New System.Drawing.Size(62, 13)
        Me.labFlightTime1.TabIndex = 19
        Me.labFlightTime1.Text = "Flight Time:"
        '
        'txtFlightTime1
        '
        Me.txtFlightTime1.Location = New System.Drawing.Point(290, 46)
        Me.txtFlightTime1.MaxLength = 5
        Me.txtFlightTime1.Name = "txtFlightTime1"
        Me.txtFlightTime1.Size = New System.Drawing.Size(66, 21)
        Me.txtFlightTime1.TabIndex = 18
        '
        'labFlightNumber1
        '
        Me.labFlightNumber1.AutoSize = True
        Me.labFlightNumber1.Location = New System.Drawing.Point(38, 50)
        Me.labFlightNumber1.Name = "labFlightNumber1"
        Me.labFlightNumber1.Size = New System.Drawing.Size(77, 13)
        Me.labFlightNumber1.TabIndex = 17
        Me.labFlightNumber1.Text = "Flight Number:"
        '
        'txtFlightNumber1
        '
        Me.txtFlightNumber1.Location = New System.Drawing.Point(121, 47)
        Me.txtFlightNumber1.Name = "txtFlightNumber1"
        Me.txtFlightNumber1.Size = New System.Drawing.Size(66, 21)
        Me.txtFlightNumber1.TabIndex = 16
        '
        'comTerminal1
        '
        Me.comTerminal1.BackColor = System.Drawing.Color.White
        Me.comTerminal1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comTerminal1.FormattingEnabled = True
        Me.comTerminal1.Items.AddRange(New Object() {"Domestic", "International"})
        Me.comTerminal1.Location = New System.Drawing.Point(290, 20)
        Me.comTerminal1.Name = "comTerminal1"
        Me.comTerminal1.Size = New System.Drawing.Size(104, 21)
        Me.comTerminal1.TabIndex = 15
        '
        'labTerminal1
        '
        Me.labTerminal1.AutoSize = True
        Me.labTerminal1.Location = New System.Drawing.Point(233, 23)
        Me.labTerminal1.Name = "labTerminal1"
        Me.labTerminal1.Size = New System.Drawing.Size(51, 13)
        Me.labTerminal1.TabIndex = 14
        Me.labTerminal1.Text = "Terminal:"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(48, 23)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(67, 13)
        Me.Label16.TabIndex = 13
        Me.Label16.Text = "Travel Date:"
        '
        'txtTravelDate1
        '
        Me.txtTravelDate1.Location = New System.Drawing.Point(121, 20)
        Me.txtTravelDate1.MaxLength = 10
        Me.txtTravelDate1.Name = "txtTravelDate1"
        Me.txtTravelDate1.Size = New System.Drawing.Size(66, 21)
        Me.txtTravelDate1.TabIndex = 0
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.Label15)
        Me.GroupBox7.Controls.Add(Me.txtVoucher)
        Me.GroupBox7.Controls.Add(Me.labInfants)
        Me.GroupBox7.Controls.Add(Me.txtInfants)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.txtChildren)
        Me.GroupBox7.Controls.Add(Me.labSeniors)
        Me.GroupBox7.Controls.Add(Me.txtSeniors)
        Me.GroupBox7.Controls.Add(Me.Label10)
        Me.GroupBox7.Controls.Add(Me.txtAdults)
        Me.GroupBox7.Controls.Add(Me.Label9)
        Me.GroupBox7.Controls.Add(Me.txtMeetAndGreet)
        Me.GroupBox7.Location = New System.Drawing.Point(5, 3)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(408, 128)
        Me.GroupBox7.TabIndex = 0
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Group Details"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(25, 103)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(90, 13)
        Me.Label15.TabIndex = 12
        Me.Label15.Text = "Voucher Number:"
        '
        'txtVoucher
        '
        Me.txtVoucher.Location = New System.Drawing.Point(121, 100)
        Me.txtVoucher.Name = "txtVoucher"
        Me.txtVoucher.Size = New System.Drawing.Size(153, 21)
        Me.txtVoucher.TabIndex = 11
        '
        'labInfants
        '
        Me.labInfants.AutoSize = True
        Me.labInfants.Location = New System.Drawing.Point(199, 76)
        Me.labInfants.Name = "labInfants"
        Me.labInfants.Size = New System.Drawing.Size(86, 13)
        Me.labInfants.TabIndex = 10
        Me.labInfants.Text = "Number Infants:"
        '
        'txtInfants
        '
        Me.txtInfants.Location = New System.Drawing.Point(291, 73)
        Me.txtInfants.MaxLength = 3
        Me.txtInfants.Name = "txtInfants"
        Me.txtInfants.Size = New System.Drawing.Size(48, 21)
        Me.txtInfants.TabIndex = 9
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(25, 76)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(90, 13)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "Number Children:"
        '
        'txtChildren
        '
        Me.txtChildren.Location = New System.Drawing.Point(121, 73)
        Me.txtChildren.MaxLength = 3
        Me.txtChildren.Name = "txtChildren"
        Me.txtChildren.Size = New System.Drawing.Size(48, 21)
        Me.txtChildren.TabIndex = 7
        '
        'labSeniors
        '
        Me.labSeniors.AutoSize = True
        Me.labSeniors.Enabled = False
        Me.labSeniors.Location = New System.Drawing.Point(199, 50)
        Me.labSeniors.Name = "labSeniors"
        Me.labSeniors.Size = New System.Drawing.Size(86, 13)
        Me.labSeniors.TabIndex = 6
        Me.labSeniors.Text = "Number Seniors:"
        '
        'txtSeniors
        '
        Me.txtSeniors.Enabled = False
        Me.txtSeniors.Location = New System.Drawing.Point(291, 47)
        Me.txtSeniors.MaxLength = 3
        Me.txtSeniors.Name = "txtSeniors"
        Me.txtSeniors.Size = New System.Drawing.Size(48, 21)
        Me.txtSeniors.TabIndex = 5
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(34, 50)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(81, 13)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Number Adults:"
        '
        'txtAdults
        '
        Me.txtAdults.Location = New System.Drawing.Point(121, 47)
        Me.txtAdults.MaxLength = 3
        Me.txtAdults.Name = "txtAdults"
        Me.txtAdults.Size = New System.Drawing.Size(48, 21)
        Me.txtAdults.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(10, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(105, 13)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Meet && Greet Name:"
        '
        'txtMeetAndGreet
        '
        Me.txtMeetAndGreet.Location = New System.Drawing.Point(121, 20)
        Me.txtMeetAndGreet.Name = "txtMeetAndGreet"
        Me.txtMeetAndGreet.Size = New System.Drawing.Size(278, 21)
        Me.txtMeetAndGreet.TabIndex = 1
        '
        'panelAccommodation
        '
        Me.panelAccommodation.Controls.Add(Me.cmdTimer)
        Me.panelAccommodation.Controls.Add(Me.GroupReturnAddress)
        Me.panelAccommodation.Controls.Add(Me.GroupBox9)
        Me.panelAccommodation.Location = New System.Drawing.Point(218, 12)
        Me.panelAccommodation.Name = "panelAccommodation"
        Me.panelAccommodation.Size = New System.Drawing.Size(417, 377)
        Me.panelAccommodation.TabIndex = 4
        Me.panelAccommodation.Visible = False
        '
        'cmdTimer
        '
        Me.cmdTimer.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdTimer.Image = CType(resources.GetObject("cmdTimer.Image"), System.Drawing.Image)
        Me.cmdTimer.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdTimer.Location = New System.Drawing.Point(351, 317)
        Me.cmdTimer.Name = "cmdTimer"
        Me.cmdTimer.Size = New System.Drawing.Size(53, 50)
        Me.cmdTimer.TabIndex = 10
        Me.cmdTimer.Text = "Timer"
        Me.cmdTimer.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.cmdTimer, "Display JalnoniaConnect Schedule")
        Me.cmdTimer.UseVisualStyleBackColor = True
        '
        'GroupReturnAddress
        '
        Me.GroupReturnAddress.Controls.Add(Me.labSuburb2)
        Me.GroupReturnAddress.Controls.Add(Me.comSuburb2)
        Me.GroupReturnAddress.Controls.Add(Me.txtAddress4)
        Me.GroupReturnAddress.Controls.Add(Me.labStreetAddress2)
        Me.GroupReturnAddress.Controls.Add(Me.txtAddress3)
        Me.GroupReturnAddress.Controls.Add(Me.labAccommodation2)
        Me.GroupReturnAddress.Controls.Add(Me.comAccommodation2)
        Me.GroupReturnAddress.Controls.Add(Me.chkUseSameAddress)
        Me.GroupReturnAddress.Location = New System.Drawing.Point(6, 148)
        Me.GroupReturnAddress.Name = "GroupReturnAddress"
        Me.GroupReturnAddress.Size = New System.Drawing.Size(408, 162)
        Me.GroupReturnAddress.TabIndex = 1
        Me.GroupReturnAddress.TabStop = False
        Me.GroupReturnAddress.Text = "Return Segment Address"
        '
        'labSuburb2
        '
        Me.labSuburb2.AutoSize = True
        Me.labSuburb2.Enabled = False
        Me.labSuburb2.Location = New System.Drawing.Point(69, 129)
        Me.labSuburb2.Name = "labSuburb2"
        Me.labSuburb2.Size = New System.Drawing.Size(45, 13)
        Me.labSuburb2.TabIndex = 9
        Me.labSuburb2.Text = "Suburb:"
        '
        'comSuburb2
        '
        Me.comSuburb2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comSuburb2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comSuburb2.Enabled = False
        Me.comSuburb2.FormattingEnabled = True
        Me.comSuburb2.Location = New System.Drawing.Point(120, 125)
        Me.comSuburb2.Name = "comSuburb2"
        Me.comSuburb2.Size = New System.Drawing.Size(278, 21)
        Me.comSuburb2.Sorted = True
        Me.comSuburb2.TabIndex = 8
        '
        'txtAddress4
        '
        Me.txtAddress4.Enabled = False
        Me.txtAddress4.Location = New System.Drawing.Point(120, 98)
        Me.txtAddress4.Name = "txtAddress4"
        Me.txtAddress4.Size = New System.Drawing.Size(278, 21)
        Me.txtAddress4.TabIndex = 7
        '
        'labStreetAddress2
        '
        Me.labStreetAddress2.AutoSize = True
        Me.labStreetAddress2.Enabled = False
        Me.labStreetAddress2.Location = New System.Drawing.Point(31, 74)
        Me.labStreetAddress2.Name = "labStreetAddress2"
        Me.labStreetAddress2.Size = New System.Drawing.Size(83, 13)
        Me.labStreetAddress2.TabIndex = 6
        Me.labStreetAddress2.Text = "Street Address:"
        '
        'txtAddress3
        '
        Me.txtAddress3.Enabled = False
        Me.txtAddress3.Location = New System.Drawing.Point(120, 71)
        Me.txtAddress3.Name = "txtAddress3"
        Me.txtAddress3.Size = New System.Drawing.Size(278, 21)
        Me.txtAddress3.TabIndex = 5
        '
        'labAccommodation2
        '
        Me.labAccommodation2.AutoSize = True
        Me.labAccommodation2.Enabled = False
        Me.labAccommodation2.Location = New System.Drawing.Point(28, 47)
        Me.labAccommodation2.Name = "labAccommodation2"
        Me.labAccommodation2.Size = New System.Drawing.Size(86, 13)
        Me.labAccommodation2.TabIndex = 3
        Me.labAccommodation2.Text = "Accommodation:"
        '
        'comAccommodation2
        '
        Me.comAccommodation2.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comAccommodation2.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comAccommodation2.Enabled = False
        Me.comAccommodation2.FormattingEnabled = True
        Me.comAccommodation2.Location = New System.Drawing.Point(120, 44)
        Me.comAccommodation2.Name = "comAccommodation2"
        Me.comAccommodation2.Size = New System.Drawing.Size(278, 21)
        Me.comAccommodation2.Sorted = True
        Me.comAccommodation2.TabIndex = 2
        '
        'chkUseSameAddress
        '
        Me.chkUseSameAddress.AutoSize = True
        Me.chkUseSameAddress.Checked = True
        Me.chkUseSameAddress.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUseSameAddress.Location = New System.Drawing.Point(120, 20)
        Me.chkUseSameAddress.Name = "chkUseSameAddress"
        Me.chkUseSameAddress.Size = New System.Drawing.Size(251, 17)
        Me.chkUseSameAddress.TabIndex = 0
        Me.chkUseSameAddress.Text = "Use the Same Address for the Return Segment"
        Me.chkUseSameAddress.UseVisualStyleBackColor = True
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.labSuburb1)
        Me.GroupBox9.Controls.Add(Me.comSuburb1)
        Me.GroupBox9.Controls.Add(Me.labStreetAddress1)
        Me.GroupBox9.Controls.Add(Me.txtAddress2)
        Me.GroupBox9.Controls.Add(Me.txtAddress1)
        Me.GroupBox9.Controls.Add(Me.labAccommodation1)
        Me.GroupBox9.Controls.Add(Me.comAccommodation1)
        Me.GroupBox9.Location = New System.Drawing.Point(6, 3)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(408, 139)
        Me.GroupBox9.TabIndex = 0
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "First Segment Address"
        '
        'labSuburb1
        '
        Me.labSuburb1.AutoSize = True
        Me.labSuburb1.Location = New System.Drawing.Point(69, 104)
        Me.labSuburb1.Name = "labSuburb1"
        Me.labSuburb1.Size = New System.Drawing.Size(45, 13)
        Me.labSuburb1.TabIndex = 6
        Me.labSuburb1.Text = "Suburb:"
        '
        'comSuburb1
        '
        Me.comSuburb1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comSuburb1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comSuburb1.FormattingEnabled = True
        Me.comSuburb1.Location = New System.Drawing.Point(120, 100)
        Me.comSuburb1.Name = "comSuburb1"
        Me.comSuburb1.Size = New System.Drawing.Size(278, 21)
        Me.comSuburb1.Sorted = True
        Me.comSuburb1.TabIndex = 5
        '
        'labStreetAddress1
        '
        Me.labStreetAddress1.AutoSize = True
        Me.labStreetAddress1.Location = New System.Drawing.Point(31, 50)
        Me.labStreetAddress1.Name = "labStreetAddress1"
        Me.labStreetAddress1.Size = New System.Drawing.Size(83, 13)
        Me.labStreetAddress1.TabIndex = 4
        Me.labStreetAddress1.Text = "Street Address:"
        '
        'txtAddress2
        '
        Me.txtAddress2.Location = New System.Drawing.Point(120, 73)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(278, 21)
        Me.txtAddress2.TabIndex = 3
        '
        'txtAddress1
        '
        Me.txtAddress1.Location = New System.Drawing.Point(120, 47)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(278, 21)
        Me.txtAddress1.TabIndex = 2
        '
        'labAccommodation1
        '
        Me.labAccommodation1.AutoSize = True
        Me.labAccommodation1.Location = New System.Drawing.Point(28, 23)
        Me.labAccommodation1.Name = "labAccommodation1"
        Me.labAccommodation1.Size = New System.Drawing.Size(86, 13)
        Me.labAccommodation1.TabIndex = 1
        Me.labAccommodation1.Text = "Accommodation:"
        '
        'comAccommodation1
        '
        Me.comAccommodation1.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comAccommodation1.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.comAccommodation1.FormattingEnabled = True
        Me.comAccommodation1.Location = New System.Drawing.Point(120, 20)
        Me.comAccommodation1.Name = "comAccommodation1"
        Me.comAccommodation1.Size = New System.Drawing.Size(278, 21)
        Me.comAccommodation1.Sorted = True
        Me.comAccommodation1.TabIndex = 0
        '
        'panelPassengers
        '
        Me.panelPassengers.Controls.Add(Me.GroupBox10)
        Me.panelPassengers.Controls.Add(Me.GroupBox11)
        Me.panelPassengers.Location = New System.Drawing.Point(218, 12)
        Me.panelPassengers.Name = "panelPassengers"
        Me.panelPassengers.Size = New System.Drawing.Size(417, 377)
        Me.panelPassengers.TabIndex = 5
        Me.panelPassengers.Visible = False
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.cmdIndia)
        Me.GroupBox10.Controls.Add(Me.cmdUnitedStates)
        Me.GroupBox10.Controls.Add(Me.cmdChina)
        Me.GroupBox10.Controls.Add(Me.cmdGermany)
        Me.GroupBox10.Controls.Add(Me.cmdFrance)
        Me.GroupBox10.Controls.Add(Me.cmdTaiwan)
        Me.GroupBox10.Controls.Add(Me.cmdSouthKorea)
        Me.GroupBox10.Controls.Add(Me.Label28)
        Me.GroupBox10.Controls.Add(Me.cmdMalaysia)
        Me.GroupBox10.Controls.Add(Me.cmdHongKong)
        Me.GroupBox10.Controls.Add(Me.cmdSingapore)
        Me.GroupBox10.Controls.Add(Me.cmdJapan)
        Me.GroupBox10.Controls.Add(Me.cmdEngland)
        Me.GroupBox10.Controls.Add(Me.cmdNewZealand)
        Me.GroupBox10.Controls.Add(Me.cmdAustralia)
        Me.GroupBox10.Controls.Add(Me.Label20)
        Me.GroupBox10.Controls.Add(Me.Label19)
        Me.GroupBox10.Controls.Add(Me.Label14)
        Me.GroupBox10.Controls.Add(Me.txtEmail)
        Me.GroupBox10.Controls.Add(Me.txtMobile)
        Me.GroupBox10.Controls.Add(Me.txtPhone)
        Me.GroupBox10.Location = New System.Drawing.Point(4, 3)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(409, 189)
        Me.GroupBox10.TabIndex = 0
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "Traveller Contact"
        '
        'cmdIndia
        '
        Me.cmdIndia.ImageIndex = 13
        Me.cmdIndia.ImageList = Me.ImageFlag32
        Me.cmdIndia.Location = New System.Drawing.Point(362, 146)
        Me.cmdIndia.Name = "cmdIndia"
        Me.cmdIndia.Size = New System.Drawing.Size(38, 38)
        Me.cmdIndia.TabIndex = 26
        Me.ToolTip1.SetToolTip(Me.cmdIndia, "India")
        Me.cmdIndia.UseVisualStyleBackColor = True
        '
        'ImageFlag32
        '
        Me.ImageFlag32.ImageStream = CType(resources.GetObject("ImageFlag32.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageFlag32.TransparentColor = System.Drawing.Color.Yellow
        Me.ImageFlag32.Images.SetKeyName(0, "Australia-32.png")
        Me.ImageFlag32.Images.SetKeyName(1, "New-Zealand-32.png")
        Me.ImageFlag32.Images.SetKeyName(2, "England-32.png")
        Me.ImageFlag32.Images.SetKeyName(3, "Japan-32.png")
        Me.ImageFlag32.Images.SetKeyName(4, "Hong-Kong-32.png")
        Me.ImageFlag32.Images.SetKeyName(5, "Singapore-32.png")
        Me.ImageFlag32.Images.SetKeyName(6, "Malaysia-32.png")
        Me.ImageFlag32.Images.SetKeyName(7, "South-Korea.ico")
        Me.ImageFlag32.Images.SetKeyName(8, "Taiwan.ico")
        Me.ImageFlag32.Images.SetKeyName(9, "France.ico")
        Me.ImageFlag32.Images.SetKeyName(10, "Germany.ico")
        Me.ImageFlag32.Images.SetKeyName(11, "USA.ico")
        Me.ImageFlag32.Images.SetKeyName(12, "China.ico")
        Me.ImageFlag32.Images.SetKeyName(13, "India.ico")
        '
        'cmdUnitedStates
        '
        Me.cmdUnitedStates.ImageIndex = 11
        Me.cmdUnitedStates.ImageList = Me.ImageFlag32
        Me.cmdUnitedStates.Location = New System.Drawing.Point(274, 145)
        Me.cmdUnitedStates.Name = "cmdUnitedStates"
        Me.cmdUnitedStates.Size = New System.Drawing.Size(38, 38)
        Me.cmdUnitedStates.TabIndex = 24
        Me.ToolTip1.SetToolTip(Me.cmdUnitedStates, "United States")
        Me.cmdUnitedStates.UseVisualStyleBackColor = True
        '
        'cmdChina
        '
        Me.cmdChina.ImageIndex = 12
        Me.cmdChina.ImageList = Me.ImageFlag32
        Me.cmdChina.Location = New System.Drawing.Point(318, 145)
        Me.cmdChina.Name = "cmdChina"
        Me.cmdChina.Size = New System.Drawing.Size(38, 38)
        Me.cmdChina.TabIndex = 25
        Me.ToolTip1.SetToolTip(Me.cmdChina, "China")
        Me.cmdChina.UseVisualStyleBackColor = True
        '
        'cmdGermany
        '
        Me.cmdGermany.ImageIndex = 10
        Me.cmdGermany.ImageList = Me.ImageFlag32
        Me.cmdGermany.Location = New System.Drawing.Point(230, 145)
        Me.cmdGermany.Name = "cmdGermany"
        Me.cmdGermany.Size = New System.Drawing.Size(38, 38)
        Me.cmdGermany.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.cmdGermany, "Germany")
        Me.cmdGermany.UseVisualStyleBackColor = True
        '
        'cmdFrance
        '
        Me.cmdFrance.ImageIndex = 9
        Me.cmdFrance.ImageList = Me.ImageFlag32
        Me.cmdFrance.Location = New System.Drawing.Point(186, 144)
        Me.cmdFrance.Name = "cmdFrance"
        Me.cmdFrance.Size = New System.Drawing.Size(38, 38)
        Me.cmdFrance.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.cmdFrance, "France")
        Me.cmdFrance.UseVisualStyleBackColor = True
        '
        'cmdTaiwan
        '
        Me.cmdTaiwan.ImageIndex = 8
        Me.cmdTaiwan.ImageList = Me.ImageFlag32
        Me.cmdTaiwan.Location = New System.Drawing.Point(143, 144)
        Me.cmdTaiwan.Name = "cmdTaiwan"
        Me.cmdTaiwan.Size = New System.Drawing.Size(38, 38)
        Me.cmdTaiwan.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.cmdTaiwan, "Taiwan")
        Me.cmdTaiwan.UseVisualStyleBackColor = True
        '
        'cmdSouthKorea
        '
        Me.cmdSouthKorea.ImageIndex = 7
        Me.cmdSouthKorea.ImageList = Me.ImageFlag32
        Me.cmdSouthKorea.Location = New System.Drawing.Point(99, 144)
        Me.cmdSouthKorea.Name = "cmdSouthKorea"
        Me.cmdSouthKorea.Size = New System.Drawing.Size(38, 38)
        Me.cmdSouthKorea.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.cmdSouthKorea, "South Korea")
        Me.cmdSouthKorea.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(37, 114)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(57, 13)
        Me.Label28.TabIndex = 19
        Me.Label28.Text = "Countries:"
        '
        'cmdMalaysia
        '
        Me.cmdMalaysia.ImageIndex = 6
        Me.cmdMalaysia.ImageList = Me.ImageFlag32
        Me.cmdMalaysia.Location = New System.Drawing.Point(362, 104)
        Me.cmdMalaysia.Name = "cmdMalaysia"
        Me.cmdMalaysia.Size = New System.Drawing.Size(38, 38)
        Me.cmdMalaysia.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.cmdMalaysia, "Malaysia")
        Me.cmdMalaysia.UseVisualStyleBackColor = True
        '
        'cmdHongKong
        '
        Me.cmdHongKong.ImageIndex = 4
        Me.cmdHongKong.ImageList = Me.ImageFlag32
        Me.cmdHongKong.Location = New System.Drawing.Point(274, 103)
        Me.cmdHongKong.Name = "cmdHongKong"
        Me.cmdHongKong.Size = New System.Drawing.Size(38, 38)
        Me.cmdHongKong.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.cmdHongKong, "Hong Kong")
        Me.cmdHongKong.UseVisualStyleBackColor = True
        '
        'cmdSingapore
        '
        Me.cmdSingapore.ImageIndex = 5
        Me.cmdSingapore.ImageList = Me.ImageFlag32
        Me.cmdSingapore.Location = New System.Drawing.Point(318, 103)
        Me.cmdSingapore.Name = "cmdSingapore"
        Me.cmdSingapore.Size = New System.Drawing.Size(38, 38)
        Me.cmdSingapore.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.cmdSingapore, "Singapore")
        Me.cmdSingapore.UseVisualStyleBackColor = True
        '
        'cmdJapan
        '
        Me.cmdJapan.ImageIndex = 3
        Me.cmdJapan.ImageList = Me.ImageFlag32
        Me.cmdJapan.Location = New System.Drawing.Point(230, 103)
        Me.cmdJapan.Name = "cmdJapan"
        Me.cmdJapan.Size = New System.Drawing.Size(38, 38)
        Me.cmdJapan.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.cmdJapan, "Japan")
        Me.cmdJapan.UseVisualStyleBackColor = True
        '
        'cmdEngland
        '
        Me.cmdEngland.ImageIndex = 2
        Me.cmdEngland.ImageList = Me.ImageFlag32
        Me.cmdEngland.Location = New System.Drawing.Point(186, 102)
        Me.cmdEngland.Name = "cmdEngland"
        Me.cmdEngland.Size = New System.Drawing.Size(38, 38)
        Me.cmdEngland.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.cmdEngland, "United Kingdom")
        Me.cmdEngland.UseVisualStyleBackColor = True
        '
        'cmdNewZealand
        '
        Me.cmdNewZealand.ImageIndex = 1
        Me.cmdNewZealand.ImageList = Me.ImageFlag32
        Me.cmdNewZealand.Location = New System.Drawing.Point(143, 102)
        Me.cmdNewZealand.Name = "cmdNewZealand"
        Me.cmdNewZealand.Size = New System.Drawing.Size(38, 38)
        Me.cmdNewZealand.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.cmdNewZealand, "New Zealand")
        Me.cmdNewZealand.UseVisualStyleBackColor = True
        '
        'cmdAustralia
        '
        Me.cmdAustralia.ImageIndex = 0
        Me.cmdAustralia.ImageList = Me.ImageFlag32
        Me.cmdAustralia.Location = New System.Drawing.Point(99, 102)
        Me.cmdAustralia.Name = "cmdAustralia"
        Me.cmdAustralia.Size = New System.Drawing.Size(38, 38)
        Me.cmdAustralia.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.cmdAustralia, "Australia")
        Me.cmdAustralia.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(59, 77)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(35, 13)
        Me.Label20.TabIndex = 5
        Me.Label20.Text = "Email:"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(53, 50)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(41, 13)
        Me.Label19.TabIndex = 4
        Me.Label19.Text = "Mobile:"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(53, 23)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(41, 13)
        Me.Label14.TabIndex = 3
        Me.Label14.Text = "Phone:"
        '
        'txtEmail
        '
        Me.txtEmail.Location = New System.Drawing.Point(100, 74)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(300, 21)
        Me.txtEmail.TabIndex = 2
        '
        'txtMobile
        '
        Me.txtMobile.Location = New System.Drawing.Point(100, 47)
        Me.txtMobile.Name = "txtMobile"
        Me.txtMobile.Size = New System.Drawing.Size(100, 21)
        Me.txtMobile.TabIndex = 1
        '
        'txtPhone
        '
        Me.txtPhone.Location = New System.Drawing.Point(100, 20)
        Me.txtPhone.Name = "txtPhone"
        Me.txtPhone.Size = New System.Drawing.Size(100, 21)
        Me.txtPhone.TabIndex = 0
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.comPassengerType)
        Me.GroupBox11.Controls.Add(Me.cmdAdd)
        Me.GroupBox11.Controls.Add(Me.Label26)
        Me.GroupBox11.Controls.Add(Me.Label25)
        Me.GroupBox11.Controls.Add(Me.txtPassengerName)
        Me.GroupBox11.Controls.Add(Me.lvPassengers)
        Me.GroupBox11.Location = New System.Drawing.Point(4, 201)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(409, 172)
        Me.GroupBox11.TabIndex = 1
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "E-Ticket Passenger Names"
        '
        'comPassengerType
        '
        Me.comPassengerType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comPassengerType.FormattingEnabled = True
        Me.comPassengerType.Items.AddRange(New Object() {"Adult", "Child", "Concession"})
        Me.comPassengerType.Location = New System.Drawing.Point(101, 137)
        Me.comPassengerType.Name = "comPassengerType"
        Me.comPassengerType.Size = New System.Drawing.Size(142, 21)
        Me.comPassengerType.TabIndex = 8
        '
        'cmdAdd
        '
        Me.cmdAdd.Image = CType(resources.GetObject("cmdAdd.Image"), System.Drawing.Image)
        Me.cmdAdd.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdAdd.Location = New System.Drawing.Point(336, 110)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(53, 50)
        Me.cmdAdd.TabIndex = 7
        Me.cmdAdd.Text = "Add"
        Me.cmdAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.cmdAdd, "Add a Passenger Name")
        Me.cmdAdd.UseVisualStyleBackColor = True
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(60, 140)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(35, 13)
        Me.Label26.TabIndex = 6
        Me.Label26.Text = "Type:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(57, 115)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(38, 13)
        Me.Label25.TabIndex = 5
        Me.Label25.Text = "Name:"
        '
        'txtPassengerName
        '
        Me.txtPassengerName.Location = New System.Drawing.Point(101, 110)
        Me.txtPassengerName.Name = "txtPassengerName"
        Me.txtPassengerName.Size = New System.Drawing.Size(229, 21)
        Me.txtPassengerName.TabIndex = 3
        '
        'lvPassengers
        '
        Me.lvPassengers.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2})
        Me.lvPassengers.FullRowSelect = True
        Me.lvPassengers.GridLines = True
        Me.lvPassengers.HideSelection = False
        Me.lvPassengers.Location = New System.Drawing.Point(8, 20)
        Me.lvPassengers.MultiSelect = False
        Me.lvPassengers.Name = "lvPassengers"
        Me.lvPassengers.Size = New System.Drawing.Size(392, 82)
        Me.lvPassengers.Sorting = System.Windows.Forms.SortOrder.Ascending
        Me.lvPassengers.TabIndex = 0
        Me.lvPassengers.UseCompatibleStateImageBehavior = False
        Me.lvPassengers.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        Me.ColumnHeader1.Text = "Passenger Name"
        Me.ColumnHeader1.Width = 180
        '
        'ColumnHeader2
        '
        Me.ColumnHeader2.Text = "Passenger Type"
        Me.ColumnHeader2.Width = 150
        '
        'panelConferences
        '
        Me.panelConferences.Controls.Add(Me.GroupBox16)
        Me.panelConferences.Controls.Add(Me.GroupBox12)
        Me.panelConferences.Location = New System.Drawing.Point(218, 12)
        Me.panelConferences.Name = "panelConferences"
        Me.panelConferences.Size = New System.Drawing.Size(417, 377)
        Me.panelConferences.TabIndex = 6
        Me.panelConferences.Visible = False
        '
        'GroupBox16
        '
        Me.GroupBox16.Controls.Add(Me.lvHistory)
        Me.GroupBox16.Location = New System.Drawing.Point(3, 72)
        Me.GroupBox16.Name = "GroupBox16"
        Me.GroupBox16.Size = New System.Drawing.Size(410, 294)
        Me.GroupBox16.TabIndex = 1
        Me.GroupBox16.TabStop = False
        Me.GroupBox16.Text = "Booking History"
        '
        'lvHistory
        '
        Me.lvHistory.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader3, Me.ColumnHeader4, Me.ColumnHeader5, Me.ColumnHeader6})
        Me.lvHistory.FullRowSelect = True
        Me.lvHistory.GridLines = True
        Me.lvHistory.HideSelection = False
        Me.lvHistory.Location = New System.Drawing.Point(7, 19)
        Me.lvHistory.MultiSelect = False
        Me.lvHistory.Name = "lvHistory"
        Me.lvHistory.Size = New System.Drawing.Size(395, 267)
        Me.lvHistory.TabIndex = 1
        Me.lvHistory.UseCompatibleStateImageBehavior = False
        Me.lvHistory.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader3
        '
        Me.ColumnHeader3.Text = "User Name"
        Me.ColumnHeader3.Width = 120
        '
        'ColumnHeader4
        '
        Me.ColumnHeader4.Text = "Date"
        Me.ColumnHeader4.Width = 70
        '
        'ColumnHeader5
        '
        Me.ColumnHeader5.Text = "Time"
        Me.ColumnHeader5.Width = 50
        '
        'ColumnHeader6
        '
        Me.ColumnHeader6.Text = "Action"
        Me.ColumnHeader6.Width = 130
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.Label27)
        Me.GroupBox12.Controls.Add(Me.comConference)
        Me.GroupBox12.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(410, 63)
        Me.GroupBox12.TabIndex = 0
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Conferences"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(15, 23)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(102, 13)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "Add to Conference:"
        '
        'comConference
        '
        Me.comConference.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comConference.FormattingEnabled = True
        Me.comConference.Location = New System.Drawing.Point(123, 20)
        Me.comConference.Name = "comConference"
        Me.comConference.Size = New System.Drawing.Size(278, 21)
        Me.comConference.Sorted = True
        Me.comConference.TabIndex = 0
        '
        'panelPayment
        '
        Me.panelPayment.Controls.Add(Me.groupCreditCard)
        Me.panelPayment.Controls.Add(Me.GroupBox14)
        Me.panelPayment.Controls.Add(Me.GroupBox13)
        Me.panelPayment.Location = New System.Drawing.Point(218, 12)
        Me.panelPayment.Name = "panelPayment"
        Me.panelPayment.Size = New System.Drawing.Size(419, 377)
        Me.panelPayment.TabIndex = 8
        Me.panelPayment.Visible = False
        '
        'groupCreditCard
        '
        Me.groupCreditCard.Controls.Add(Me.cmdPay)
        Me.groupCreditCard.Controls.Add(Me.Label35)
        Me.groupCreditCard.Controls.Add(Me.txtCardExpiry)
        Me.groupCreditCard.Controls.Add(Me.Label34)
        Me.groupCreditCard.Controls.Add(Me.txtCardNumber)
        Me.groupCreditCard.Location = New System.Drawing.Point(4, 229)
        Me.groupCreditCard.Name = "groupCreditCard"
        Me.groupCreditCard.Size = New System.Drawing.Size(409, 85)
        Me.groupCreditCard.TabIndex = 2
        Me.groupCreditCard.TabStop = False
        Me.groupCreditCard.Text = "Credit Card Payment"
        '
        'cmdPay
        '
        Me.cmdPay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdPay.Image = CType(resources.GetObject("cmdPay.Image"), System.Drawing.Image)
        Me.cmdPay.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdPay.Location = New System.Drawing.Point(339, 22)
        Me.cmdPay.Name = "cmdPay"
        Me.cmdPay.Size = New System.Drawing.Size(53, 50)
        Me.cmdPay.TabIndex = 9
        Me.cmdPay.Text = "Pay"
        Me.cmdPay.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.cmdPay, "Make Credit Card Payment")
        Me.cmdPay.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(40, 56)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(67, 13)
        Me.Label35.TabIndex = 8
        Me.Label35.Text = "Card Expiry:"
        '
        'txtCardExpiry
        '
        Me.txtCardExpiry.Location = New System.Drawing.Point(113, 51)
        Me.txtCardExpiry.MaxLength = 4
        Me.txtCardExpiry.Name = "txtCardExpiry"
        Me.txtCardExpiry.Size = New System.Drawing.Size(100, 21)
        Me.txtCardExpiry.TabIndex = 7
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(33, 26)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(74, 13)
        Me.Label34.TabIndex = 6
        Me.Label34.Text = "Card Number:"
        '
        'txtCardNumber
        '
        Me.txtCardNumber.Location = New System.Drawing.Point(113, 24)
        Me.txtCardNumber.MaxLength = 16
        Me.txtCardNumber.Name = "txtCardNumber"
        Me.txtCardNumber.Size = New System.Drawing.Size(207, 21)
        Me.txtCardNumber.TabIndex = 6
        '
        'GroupBox14
        '
        Me.GroupBox14.Controls.Add(Me.cmdEmail)
        Me.GroupBox14.Controls.Add(Me.rbNotApplicable)
        Me.GroupBox14.Controls.Add(Me.cmdInvoice)
        Me.GroupBox14.Controls.Add(Me.rbCancelled)
        Me.GroupBox14.Controls.Add(Me.rbRefunded)
        Me.GroupBox14.Controls.Add(Me.rbReconciled)
        Me.GroupBox14.Controls.Add(Me.rbInvoiced)
        Me.GroupBox14.Controls.Add(Me.rbUnpaid)
        Me.GroupBox14.Controls.Add(Me.rbPaid)
        Me.GroupBox14.Location = New System.Drawing.Point(4, 90)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(409, 133)
        Me.GroupBox14.TabIndex = 1
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Payment Status"
        '
        'cmdEmail
        '
        Me.cmdEmail.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdEmail.Enabled = False
        Me.cmdEmail.Image = CType(resources.GetObject("cmdEmail.Image"), System.Drawing.Image)
        Me.cmdEmail.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdEmail.Location = New System.Drawing.Point(339, 73)
        Me.cmdEmail.Name = "cmdEmail"
        Me.cmdEmail.Size = New System.Drawing.Size(53, 50)
        Me.cmdEmail.TabIndex = 8
        Me.cmdEmail.Text = "Email"
        Me.cmdEmail.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.cmdEmail, "Email Invoice as PDF")
        Me.cmdEmail.UseVisualStyleBackColor = True
        '
        'rbNotApplicable
        '
        Me.rbNotApplicable.AutoSize = True
        Me.rbNotApplicable.Location = New System.Drawing.Point(17, 93)
        Me.rbNotApplicable.Name = "rbNotApplicable"
        Me.rbNotApplicable.Size = New System.Drawing.Size(93, 17)
        Me.rbNotApplicable.TabIndex = 6
        Me.rbNotApplicable.TabStop = True
        Me.rbNotApplicable.Text = "Not Applicable"
        Me.rbNotApplicable.UseVisualStyleBackColor = True
        '
        'cmdInvoice
        '
        Me.cmdInvoice.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.cmdInvoice.Enabled = False
        Me.cmdInvoice.Image = CType(resources.GetObject("cmdInvoice.Image"), System.Drawing.Image)
        Me.cmdInvoice.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdInvoice.Location = New System.Drawing.Point(339, 20)
        Me.cmdInvoice.Name = "cmdInvoice"
        Me.cmdInvoice.Size = New System.Drawing.Size(53, 50)
        Me.cmdInvoice.TabIndex = 7
        Me.cmdInvoice.Text = "Invoice"
        Me.cmdInvoice.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.cmdInvoice, "Print Invoice")
        Me.cmdInvoice.UseVisualStyleBackColor = True
        '
        'rbCancelled
        '
        Me.rbCancelled.AutoSize = True
        Me.rbCancelled.Location = New System.Drawing.Point(115, 70)
        Me.rbCancelled.Name = "rbCancelled"
        Me.rbCancelled.Size = New System.Drawing.Size(71, 17)
        Me.rbCancelled.TabIndex = 5
        Me.rbCancelled.TabStop = True
        Me.rbCancelled.Text = "Cancelled"
        Me.rbCancelled.UseVisualStyleBackColor = True
        '
        'rbRefunded
        '
        Me.rbRefunded.AutoSize = True
        Me.rbRefunded.Location = New System.Drawing.Point(17, 70)
        Me.rbRefunded.Name = "rbRefunded"
        Me.rbRefunded.Size = New System.Drawing.Size(72, 17)
        Me.rbRefunded.TabIndex = 4
        Me.rbRefunded.TabStop = True
        Me.rbRefunded.Text = "Refunded"
        Me.rbRefunded.UseVisualStyleBackColor = True
        '
        'rbReconciled
        '
        Me.rbReconciled.AutoSize = True
        Me.rbReconciled.Location = New System.Drawing.Point(115, 47)
        Me.rbReconciled.Name = "rbReconciled"
        Me.rbReconciled.Size = New System.Drawing.Size(194, 17)
        Me.rbReconciled.TabIndex = 3
        Me.rbReconciled.TabStop = True
        Me.rbReconciled.Text = "Reconciled at the end of the Month"
        Me.rbReconciled.UseVisualStyleBackColor = True
        '
        'rbInvoiced
        '
        Me.rbInvoiced.AutoSize = True
        Me.rbInvoiced.Location = New System.Drawing.Point(17, 47)
        Me.rbInvoiced.Name = "rbInvoiced"
        Me.rbInvoiced.Size = New System.Drawing.Size(66, 17)
        Me.rbInvoiced.TabIndex = 2
        Me.rbInvoiced.TabStop = True
        Me.rbInvoiced.Text = "Invoiced"
        Me.rbInvoiced.UseVisualStyleBackColor = True
        '
        'rbUnpaid
        '
        Me.rbUnpaid.AutoSize = True
        Me.rbUnpaid.Location = New System.Drawing.Point(115, 24)
        Me.rbUnpaid.Name = "rbUnpaid"
        Me.rbUnpaid.Size = New System.Drawing.Size(187, 17)
        Me.rbUnpaid.TabIndex = 1
        Me.rbUnpaid.TabStop = True
        Me.rbUnpaid.Text = "Unpaid (to be collected on arrival)"
        Me.rbUnpaid.UseVisualStyleBackColor = True
        '
        'rbPaid
        '
        Me.rbPaid.AutoSize = True
        Me.rbPaid.Enabled = False
        Me.rbPaid.Location = New System.Drawing.Point(17, 24)
        Me.rbPaid.Name = "rbPaid"
        Me.rbPaid.Size = New System.Drawing.Size(45, 17)
        Me.rbPaid.TabIndex = 0
        Me.rbPaid.TabStop = True
        Me.rbPaid.Text = "Paid"
        Me.rbPaid.UseVisualStyleBackColor = True
        '
        'GroupBox13
        '
        Me.GroupBox13.Controls.Add(Me.Label32)
        Me.GroupBox13.Controls.Add(Me.txtNett)
        Me.GroupBox13.Controls.Add(Me.Label31)
        Me.GroupBox13.Controls.Add(Me.txtAmount)
        Me.GroupBox13.Controls.Add(Me.labCalculatedFare)
        Me.GroupBox13.Controls.Add(Me.Label30)
        Me.GroupBox13.Controls.Add(Me.labFareType)
        Me.GroupBox13.Controls.Add(Me.Label29)
        Me.GroupBox13.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(410, 81)
        Me.GroupBox13.TabIndex = 0
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "Charges"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(215, 49)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(72, 13)
        Me.Label32.TabIndex = 9
        Me.Label32.Text = "Nett Amount:"
        '
        'txtNett
        '
        Me.txtNett.Location = New System.Drawing.Point(293, 46)
        Me.txtNett.Name = "txtNett"
        Me.txtNett.Size = New System.Drawing.Size(100, 21)
        Me.txtNett.TabIndex = 8
        Me.txtNett.Text = "0.00"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(209, 23)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(78, 13)
        Me.Label31.TabIndex = 7
        Me.Label31.Text = "Gross Amount:"
        '
        'txtAmount
        '
        Me.txtAmount.Location = New System.Drawing.Point(293, 20)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(100, 21)
        Me.txtAmount.TabIndex = 6
        Me.txtAmount.Text = "0.00"
        '
        'labCalculatedFare
        '
        Me.labCalculatedFare.AutoSize = True
        Me.labCalculatedFare.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labCalculatedFare.Location = New System.Drawing.Point(111, 50)
        Me.labCalculatedFare.Name = "labCalculatedFare"
        Me.labCalculatedFare.Size = New System.Drawing.Size(38, 13)
        Me.labCalculatedFare.TabIndex = 3
        Me.labCalculatedFare.Text = "$ 0.00"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(22, 50)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(86, 13)
        Me.Label30.TabIndex = 2
        Me.Label30.Text = "Calculated Fare:"
        '
        'labFareType
        '
        Me.labFareType.AutoSize = True
        Me.labFareType.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.labFareType.Location = New System.Drawing.Point(111, 25)
        Me.labFareType.Name = "labFareType"
        Me.labFareType.Size = New System.Drawing.Size(55, 13)
        Me.labFareType.TabIndex = 1
        Me.labFareType.Text = "Base Fare"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(48, 25)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(60, 13)
        Me.Label29.TabIndex = 0
        Me.Label29.Text = "Fare Type:"
        '
        'panelConfirmation
        '
        Me.panelConfirmation.Controls.Add(Me.GroupBox15)
        Me.panelConfirmation.Location = New System.Drawing.Point(218, 12)
        Me.panelConfirmation.Name = "panelConfirmation"
        Me.panelConfirmation.Size = New System.Drawing.Size(417, 377)
        Me.panelConfirmation.TabIndex = 9
        Me.panelConfirmation.Visible = False
        '
        'GroupBox15
        '
        Me.GroupBox15.Controls.Add(Me.cmdSMS)
        Me.GroupBox15.Controls.Add(Me.labConPaymentStatus)
        Me.GroupBox15.Controls.Add(Me.labConConference)
        Me.GroupBox15.Controls.Add(Me.Label61)
        Me.GroupBox15.Controls.Add(Me.labConEmailReceipt)
        Me.GroupBox15.Controls.Add(Me.labConEmailConfirmation)
        Me.GroupBox15.Controls.Add(Me.Label60)
        Me.GroupBox15.Controls.Add(Me.Label59)
        Me.GroupBox15.Controls.Add(Me.cmdEmailConfirmation)
        Me.GroupBox15.Controls.Add(Me.labConFareAmount)
        Me.GroupBox15.Controls.Add(Me.labConSuburb)
        Me.GroupBox15.Controls.Add(Me.labConStreetAddress)
        Me.GroupBox15.Controls.Add(Me.labConAccommodation)
        Me.GroupBox15.Controls.Add(Me.labConStation)
        Me.GroupBox15.Controls.Add(Me.labConReturnTerminal)
        Me.GroupBox15.Controls.Add(Me.labConForwardTerminal)
        Me.GroupBox15.Controls.Add(Me.labConReturnDate)
        Me.GroupBox15.Controls.Add(Me.labConForwardDate)
        Me.GroupBox15.Controls.Add(Me.labConNumberInfants)
        Me.GroupBox15.Controls.Add(Me.labConNumberChildren)
        Me.GroupBox15.Controls.Add(Me.labConVoucherNumber)
        Me.GroupBox15.Controls.Add(Me.labConNumberConcession)
        Me.GroupBox15.Controls.Add(Me.labConNumberAdults)
        Me.GroupBox15.Controls.Add(Me.labConMeetAndGreet)
        Me.GroupBox15.Controls.Add(Me.labConService)
        Me.GroupBox15.Controls.Add(Me.labConTravelAgent)
        Me.GroupBox15.Controls.Add(Me.Label58)
        Me.GroupBox15.Controls.Add(Me.Label57)
        Me.GroupBox15.Controls.Add(Me.Label54)
        Me.GroupBox15.Controls.Add(Me.Label55)
        Me.GroupBox15.Controls.Add(Me.Label56)
        Me.GroupBox15.Controls.Add(Me.Label53)
        Me.GroupBox15.Controls.Add(Me.Label52)
        Me.GroupBox15.Controls.Add(Me.Label49)
        Me.GroupBox15.Controls.Add(Me.Label50)
        Me.GroupBox15.Controls.Add(Me.Label48)
        Me.GroupBox15.Controls.Add(Me.Label47)
        Me.GroupBox15.Controls.Add(Me.Label46)
        Me.GroupBox15.Controls.Add(Me.Label45)
        Me.GroupBox15.Controls.Add(Me.Label44)
        Me.GroupBox15.Controls.Add(Me.Label43)
        Me.GroupBox15.Controls.Add(Me.Label42)
        Me.GroupBox15.Controls.Add(Me.Label41)
        Me.GroupBox15.Controls.Add(Me.Label40)
        Me.GroupBox15.Controls.Add(Me.Label39)
        Me.GroupBox15.Controls.Add(Me.Label38)
        Me.GroupBox15.Location = New System.Drawing.Point(4, 3)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(409, 352)
        Me.GroupBox15.TabIndex = 0
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Confirmation"
        '
        'cmdSMS
        '
        Me.cmdSMS.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdSMS.Image = CType(resources.GetObject("cmdSMS.Image"), System.Drawing.Image)
        Me.cmdSMS.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdSMS.Location = New System.Drawing.Point(366, 299)
        Me.cmdSMS.Name = "cmdSMS"
        Me.cmdSMS.Size = New System.Drawing.Size(42, 42)
        Me.cmdSMS.TabIndex = 47
        Me.cmdSMS.Text = "SMS"
        Me.cmdSMS.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.cmdSMS, "Email Confirmation to Passenger")
        Me.cmdSMS.UseVisualStyleBackColor = True
        '
        'labConPaymentStatus
        '
        Me.labConPaymentStatus.AutoSize = True
        Me.labConPaymentStatus.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConPaymentStatus.Location = New System.Drawing.Point(130, 311)
        Me.labConPaymentStatus.Name = "labConPaymentStatus"
        Me.labConPaymentStatus.Size = New System.Drawing.Size(0, 13)
        Me.labConPaymentStatus.TabIndex = 46
        '
        'labConConference
        '
        Me.labConConference.AutoSize = True
        Me.labConConference.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConConference.Location = New System.Drawing.Point(129, 139)
        Me.labConConference.Name = "labConConference"
        Me.labConConference.Size = New System.Drawing.Size(0, 13)
        Me.labConConference.TabIndex = 45
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(54, 139)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(67, 13)
        Me.Label61.TabIndex = 44
        Me.Label61.Text = "Conference:"
        '
        'labConEmailReceipt
        '
        Me.labConEmailReceipt.AutoSize = True
        Me.labConEmailReceipt.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConEmailReceipt.Location = New System.Drawing.Point(14, 348)
        Me.labConEmailReceipt.Name = "labConEmailReceipt"
        Me.labConEmailReceipt.Size = New System.Drawing.Size(0, 13)
        Me.labConEmailReceipt.TabIndex = 43
        '
        'labConEmailConfirmation
        '
        Me.labConEmailConfirmation.AutoSize = True
        Me.labConEmailConfirmation.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConEmailConfirmation.Location = New System.Drawing.Point(130, 328)
        Me.labConEmailConfirmation.Name = "labConEmailConfirmation"
        Me.labConEmailConfirmation.Size = New System.Drawing.Size(0, 13)
        Me.labConEmailConfirmation.TabIndex = 42
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(36, 311)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(87, 13)
        Me.Label60.TabIndex = 41
        Me.Label60.Text = "Payment Status:"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(24, 328)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(99, 13)
        Me.Label59.TabIndex = 40
        Me.Label59.Text = "Email Confirmation:"
        '
        'cmdEmailConfirmation
        '
        Me.cmdEmailConfirmation.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdEmailConfirmation.Image = CType(resources.GetObject("cmdEmailConfirmation.Image"), System.Drawing.Image)
        Me.cmdEmailConfirmation.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdEmailConfirmation.Location = New System.Drawing.Point(322, 299)
        Me.cmdEmailConfirmation.Name = "cmdEmailConfirmation"
        Me.cmdEmailConfirmation.Size = New System.Drawing.Size(42, 42)
        Me.cmdEmailConfirmation.TabIndex = 38
        Me.cmdEmailConfirmation.Text = "Email"
        Me.cmdEmailConfirmation.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.cmdEmailConfirmation, "Email Confirmation to Passenger")
        Me.cmdEmailConfirmation.UseVisualStyleBackColor = True
        '
        'labConFareAmount
        '
        Me.labConFareAmount.AutoSize = True
        Me.labConFareAmount.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConFareAmount.Location = New System.Drawing.Point(130, 293)
        Me.labConFareAmount.Name = "labConFareAmount"
        Me.labConFareAmount.Size = New System.Drawing.Size(0, 13)
        Me.labConFareAmount.TabIndex = 37
        '
        'labConSuburb
        '
        Me.labConSuburb.AutoSize = True
        Me.labConSuburb.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConSuburb.Location = New System.Drawing.Point(130, 270)
        Me.labConSuburb.Name = "labConSuburb"
        Me.labConSuburb.Size = New System.Drawing.Size(0, 13)
        Me.labConSuburb.TabIndex = 36
        '
        'labConStreetAddress
        '
        Me.labConStreetAddress.AutoSize = True
        Me.labConStreetAddress.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConStreetAddress.Location = New System.Drawing.Point(130, 250)
        Me.labConStreetAddress.Name = "labConStreetAddress"
        Me.labConStreetAddress.Size = New System.Drawing.Size(0, 13)
        Me.labConStreetAddress.TabIndex = 35
        '
        'labConAccommodation
        '
        Me.labConAccommodation.AutoSize = True
        Me.labConAccommodation.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConAccommodation.Location = New System.Drawing.Point(130, 230)
        Me.labConAccommodation.Name = "labConAccommodation"
        Me.labConAccommodation.Size = New System.Drawing.Size(0, 13)
        Me.labConAccommodation.TabIndex = 34
        '
        'labConStation
        '
        Me.labConStation.AutoSize = True
        Me.labConStation.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConStation.Location = New System.Drawing.Point(130, 202)
        Me.labConStation.Name = "labConStation"
        Me.labConStation.Size = New System.Drawing.Size(0, 13)
        Me.labConStation.TabIndex = 33
        '
        'labConReturnTerminal
        '
        Me.labConReturnTerminal.AutoSize = True
        Me.labConReturnTerminal.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConReturnTerminal.Location = New System.Drawing.Point(296, 182)
        Me.labConReturnTerminal.Name = "labConReturnTerminal"
        Me.labConReturnTerminal.Size = New System.Drawing.Size(0, 13)
        Me.labConReturnTerminal.TabIndex = 31
        '
        'labConForwardTerminal
        '
        Me.labConForwardTerminal.AutoSize = True
        Me.labConForwardTerminal.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConForwardTerminal.Location = New System.Drawing.Point(130, 182)
        Me.labConForwardTerminal.Name = "labConForwardTerminal"
        Me.labConForwardTerminal.Size = New System.Drawing.Size(0, 13)
        Me.labConForwardTerminal.TabIndex = 30
        '
        'labConReturnDate
        '
        Me.labConReturnDate.AutoSize = True
        Me.labConReturnDate.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConReturnDate.Location = New System.Drawing.Point(296, 162)
        Me.labConReturnDate.Name = "labConReturnDate"
        Me.labConReturnDate.Size = New System.Drawing.Size(0, 13)
        Me.labConReturnDate.TabIndex = 29
        '
        'labConForwardDate
        '
        Me.labConForwardDate.AutoSize = True
        Me.labConForwardDate.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConForwardDate.Location = New System.Drawing.Point(130, 162)
        Me.labConForwardDate.Name = "labConForwardDate"
        Me.labConForwardDate.Size = New System.Drawing.Size(0, 13)
        Me.labConForwardDate.TabIndex = 28
        '
        'labConNumberInfants
        '
        Me.labConNumberInfants.AutoSize = True
        Me.labConNumberInfants.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConNumberInfants.Location = New System.Drawing.Point(296, 100)
        Me.labConNumberInfants.Name = "labConNumberInfants"
        Me.labConNumberInfants.Size = New System.Drawing.Size(0, 13)
        Me.labConNumberInfants.TabIndex = 27
        '
        'labConNumberChildren
        '
        Me.labConNumberChildren.AutoSize = True
        Me.labConNumberChildren.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConNumberChildren.Location = New System.Drawing.Point(296, 80)
        Me.labConNumberChildren.Name = "labConNumberChildren"
        Me.labConNumberChildren.Size = New System.Drawing.Size(0, 13)
        Me.labConNumberChildren.TabIndex = 26
        '
        'labConVoucherNumber
        '
        Me.labConVoucherNumber.AutoSize = True
        Me.labConVoucherNumber.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConVoucherNumber.Location = New System.Drawing.Point(130, 120)
        Me.labConVoucherNumber.Name = "labConVoucherNumber"
        Me.labConVoucherNumber.Size = New System.Drawing.Size(0, 13)
        Me.labConVoucherNumber.TabIndex = 25
        '
        'labConNumberConcession
        '
        Me.labConNumberConcession.AutoSize = True
        Me.labConNumberConcession.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConNumberConcession.Location = New System.Drawing.Point(130, 100)
        Me.labConNumberConcession.Name = "labConNumberConcession"
        Me.labConNumberConcession.Size = New System.Drawing.Size(0, 13)
        Me.labConNumberConcession.TabIndex = 24
        '
        'labConNumberAdults
        '
        Me.labConNumberAdults.AutoSize = True
        Me.labConNumberAdults.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConNumberAdults.Location = New System.Drawing.Point(130, 80)
        Me.labConNumberAdults.Name = "labConNumberAdults"
        Me.labConNumberAdults.Size = New System.Drawing.Size(0, 13)
        Me.labConNumberAdults.TabIndex = 23
        '
        'labConMeetAndGreet
        '
        Me.labConMeetAndGreet.AutoSize = True
        Me.labConMeetAndGreet.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConMeetAndGreet.Location = New System.Drawing.Point(130, 60)
        Me.labConMeetAndGreet.Name = "labConMeetAndGreet"
        Me.labConMeetAndGreet.Size = New System.Drawing.Size(0, 13)
        Me.labConMeetAndGreet.TabIndex = 22
        '
        'labConService
        '
        Me.labConService.AutoSize = True
        Me.labConService.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConService.Location = New System.Drawing.Point(130, 40)
        Me.labConService.Name = "labConService"
        Me.labConService.Size = New System.Drawing.Size(0, 13)
        Me.labConService.TabIndex = 21
        '
        'labConTravelAgent
        '
        Me.labConTravelAgent.AutoSize = True
        Me.labConTravelAgent.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.labConTravelAgent.Location = New System.Drawing.Point(130, 20)
        Me.labConTravelAgent.Name = "labConTravelAgent"
        Me.labConTravelAgent.Size = New System.Drawing.Size(0, 13)
        Me.labConTravelAgent.TabIndex = 1
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(50, 293)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(73, 13)
        Me.Label58.TabIndex = 20
        Me.Label58.Text = "Fare Amount:"
        '
        'Label57
        '
        Me.Label57.BackColor = System.Drawing.Color.Silver
        Me.Label57.Location = New System.Drawing.Point(8, 289)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(392, 1)
        Me.Label57.TabIndex = 19
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(78, 270)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(45, 13)
        Me.Label54.TabIndex = 18
        Me.Label54.Text = "Suburb:"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(40, 250)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(83, 13)
        Me.Label55.TabIndex = 17
        Me.Label55.Text = "Street Address:"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(37, 230)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(86, 13)
        Me.Label56.TabIndex = 16
        Me.Label56.Text = "Accommodation:"
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.Silver
        Me.Label53.Location = New System.Drawing.Point(8, 223)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(392, 1)
        Me.Label53.TabIndex = 15
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(78, 202)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(45, 13)
        Me.Label52.TabIndex = 14
        Me.Label52.Text = "Station:"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(239, 182)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(51, 13)
        Me.Label49.TabIndex = 12
        Me.Label49.Text = "Terminal:"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(220, 162)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(70, 13)
        Me.Label50.TabIndex = 11
        Me.Label50.Text = "Return Date:"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(73, 182)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(51, 13)
        Me.Label48.TabIndex = 10
        Me.Label48.Text = "Terminal:"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(47, 162)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(77, 13)
        Me.Label47.TabIndex = 9
        Me.Label47.Text = "Forward Date:"
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Silver
        Me.Label46.Location = New System.Drawing.Point(5, 158)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(392, 1)
        Me.Label46.TabIndex = 8
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(34, 120)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(90, 13)
        Me.Label45.TabIndex = 7
        Me.Label45.Text = "Voucher Number:"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(204, 100)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(86, 13)
        Me.Label44.TabIndex = 6
        Me.Label44.Text = "Number Infants:"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(19, 100)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(105, 13)
        Me.Label43.TabIndex = 5
        Me.Label43.Text = "Number Concession:"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(200, 80)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(90, 13)
        Me.Label42.TabIndex = 4
        Me.Label42.Text = "Number Children:"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(43, 80)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(81, 13)
        Me.Label41.TabIndex = 3
        Me.Label41.Text = "Number Adults:"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(8, 60)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(116, 13)
        Me.Label40.TabIndex = 2
        Me.Label40.Text = "Meet and Greet Name:"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(78, 40)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(46, 13)
        Me.Label39.TabIndex = 1
        Me.Label39.Text = "Service:"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(51, 20)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(73, 13)
        Me.Label38.TabIndex = 0
        Me.Label38.Text = "Travel Agent:"
        '
        'od
        '
        Me.od.FileName = "OpenFileDialog1"
        '
        'labCancelledBooking
        '
        Me.labCancelledBooking.AutoSize = True
        Me.labCancelledBooking.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labCancelledBooking.ForeColor = System.Drawing.Color.Red
        Me.labCancelledBooking.Location = New System.Drawing.Point(52, 400)
        Me.labCancelledBooking.Name = "labCancelledBooking"
        Me.labCancelledBooking.Size = New System.Drawing.Size(212, 13)
        Me.labCancelledBooking.TabIndex = 14
        Me.labCancelledBooking.Text = "This reservation has been cancelled."
        Me.labCancelledBooking.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.AllowPrintToFile = False
        Me.PrintDialog1.Document = Me.PrintDocument1
        Me.PrintDialog1.UseEXDialog = True
        '
        'panelTransactions
        '
        Me.panelTransactions.Controls.Add(Me.GroupBox18)
        Me.panelTransactions.Controls.Add(Me.GroupBox17)
        Me.panelTransactions.Controls.Add(Me.groupTransactions)
        Me.panelTransactions.Location = New System.Drawing.Point(218, 12)
        Me.panelTransactions.Name = "panelTransactions"
        Me.panelTransactions.Size = New System.Drawing.Size(419, 377)
        Me.panelTransactions.TabIndex = 16
        Me.panelTransactions.Visible = False
        '
        'GroupBox18
        '
        Me.GroupBox18.Controls.Add(Me.Label63)
        Me.GroupBox18.Controls.Add(Me.Label51)
        Me.GroupBox18.Controls.Add(Me.txtRefundAmount)
        Me.GroupBox18.Controls.Add(Me.cmdRefund)
        Me.GroupBox18.Location = New System.Drawing.Point(4, 114)
        Me.GroupBox18.Name = "GroupBox18"
        Me.GroupBox18.Size = New System.Drawing.Size(409, 72)
        Me.GroupBox18.TabIndex = 3
        Me.GroupBox18.TabStop = False
        Me.GroupBox18.Text = "Record a Refund"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.ForeColor = System.Drawing.SystemColors.AppWorkspace
        Me.Label63.Location = New System.Drawing.Point(60, 48)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(194, 13)
        Me.Label63.TabIndex = 10
        Me.Label63.Text = "* Refunds must be processed manually"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(59, 24)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(48, 13)
        Me.Label51.TabIndex = 8
        Me.Label51.Text = "Amount:"
        '
        'txtRefundAmount
        '
        Me.txtRefundAmount.Location = New System.Drawing.Point(115, 21)
        Me.txtRefundAmount.Name = "txtRefundAmount"
        Me.txtRefundAmount.Size = New System.Drawing.Size(100, 21)
        Me.txtRefundAmount.TabIndex = 9
        '
        'cmdRefund
        '
        Me.cmdRefund.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdRefund.Image = CType(resources.GetObject("cmdRefund.Image"), System.Drawing.Image)
        Me.cmdRefund.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdRefund.Location = New System.Drawing.Point(339, 16)
        Me.cmdRefund.Name = "cmdRefund"
        Me.cmdRefund.Size = New System.Drawing.Size(53, 50)
        Me.cmdRefund.TabIndex = 7
        Me.cmdRefund.Text = "Refund"
        Me.cmdRefund.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.cmdRefund, "Refund Credit Card Payment")
        Me.cmdRefund.UseVisualStyleBackColor = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.lvTransactions)
        Me.GroupBox17.Location = New System.Drawing.Point(4, 191)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(409, 170)
        Me.GroupBox17.TabIndex = 2
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Transaction History"
        '
        'lvTransactions
        '
        Me.lvTransactions.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader8, Me.ColumnHeader9, Me.ColumnHeader10, Me.ColumnHeader11, Me.ColumnHeader12})
        Me.lvTransactions.FullRowSelect = True
        Me.lvTransactions.GridLines = True
        Me.lvTransactions.HideSelection = False
        Me.lvTransactions.Location = New System.Drawing.Point(7, 19)
        Me.lvTransactions.MultiSelect = False
        Me.lvTransactions.Name = "lvTransactions"
        Me.lvTransactions.Size = New System.Drawing.Size(395, 139)
        Me.lvTransactions.TabIndex = 1
        Me.lvTransactions.UseCompatibleStateImageBehavior = False
        Me.lvTransactions.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader8
        '
        Me.ColumnHeader8.Text = "Date"
        Me.ColumnHeader8.Width = 70
        '
        'ColumnHeader9
        '
        Me.ColumnHeader9.Text = "Time"
        Me.ColumnHeader9.Width = 50
        '
        'ColumnHeader10
        '
        Me.ColumnHeader10.Text = "Payment Type"
        Me.ColumnHeader10.Width = 90
        '
        'ColumnHeader11
        '
        Me.ColumnHeader11.Text = "Amount"
        Me.ColumnHeader11.Width = 80
        '
        'ColumnHeader12
        '
        Me.ColumnHeader12.Text = "User"
        Me.ColumnHeader12.Width = 130
        '
        'groupTransactions
        '
        Me.groupTransactions.Controls.Add(Me.Label37)
        Me.groupTransactions.Controls.Add(Me.cmdTransactionPay)
        Me.groupTransactions.Controls.Add(Me.txtTransactionAmount)
        Me.groupTransactions.Controls.Add(Me.Label33)
        Me.groupTransactions.Controls.Add(Me.txtTransactionExpiry)
        Me.groupTransactions.Controls.Add(Me.Label36)
        Me.groupTransactions.Controls.Add(Me.txtTransactionNumber)
        Me.groupTransactions.Location = New System.Drawing.Point(4, 3)
        Me.groupTransactions.Name = "groupTransactions"
        Me.groupTransactions.Size = New System.Drawing.Size(409, 105)
        Me.groupTransactions.TabIndex = 0
        Me.groupTransactions.TabStop = False
        Me.groupTransactions.Text = "Additional Credit Card Payment"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(59, 23)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(48, 13)
        Me.Label37.TabIndex = 0
        Me.Label37.Text = "Amount:"
        '
        'cmdTransactionPay
        '
        Me.cmdTransactionPay.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdTransactionPay.Image = CType(resources.GetObject("cmdTransactionPay.Image"), System.Drawing.Image)
        Me.cmdTransactionPay.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdTransactionPay.Location = New System.Drawing.Point(339, 21)
        Me.cmdTransactionPay.Name = "cmdTransactionPay"
        Me.cmdTransactionPay.Size = New System.Drawing.Size(53, 50)
        Me.cmdTransactionPay.TabIndex = 6
        Me.cmdTransactionPay.Text = "Pay"
        Me.cmdTransactionPay.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolTip1.SetToolTip(Me.cmdTransactionPay, "Make Credit Card Payment")
        Me.cmdTransactionPay.UseVisualStyleBackColor = True
        '
        'txtTransactionAmount
        '
        Me.txtTransactionAmount.Location = New System.Drawing.Point(115, 20)
        Me.txtTransactionAmount.Name = "txtTransactionAmount"
        Me.txtTransactionAmount.Size = New System.Drawing.Size(100, 21)
        Me.txtTransactionAmount.TabIndex = 1
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(42, 79)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(67, 13)
        Me.Label33.TabIndex = 4
        Me.Label33.Text = "Card Expiry:"
        '
        'txtTransactionExpiry
        '
        Me.txtTransactionExpiry.Location = New System.Drawing.Point(115, 74)
        Me.txtTransactionExpiry.MaxLength = 4
        Me.txtTransactionExpiry.Name = "txtTransactionExpiry"
        Me.txtTransactionExpiry.Size = New System.Drawing.Size(100, 21)
        Me.txtTransactionExpiry.TabIndex = 5
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(35, 49)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(74, 13)
        Me.Label36.TabIndex = 2
        Me.Label36.Text = "Card Number:"
        '
        'txtTransactionNumber
        '
        Me.txtTransactionNumber.Location = New System.Drawing.Point(115, 47)
        Me.txtTransactionNumber.MaxLength = 16
        Me.txtTransactionNumber.Name = "txtTransactionNumber"
        Me.txtTransactionNumber.Size = New System.Drawing.Size(207, 21)
        Me.txtTransactionNumber.TabIndex = 3
        '
        'PrintDialog2
        '
        Me.PrintDialog2.AllowPrintToFile = False
        Me.PrintDialog2.Document = Me.PrintDocument2
        Me.PrintDialog2.UseEXDialog = True
        '
        'PrintDocument2
        '
        Me.PrintDocument2.DocumentName = "Reservation"
        '
        'pbCancelledBooking
        '
        Me.pbCancelledBooking.Image = CType(resources.GetObject("pbCancelledBooking.Image"), System.Drawing.Image)
        Me.pbCancelledBooking.Location = New System.Drawing.Point(12, 392)
        Me.pbCancelledBooking.Name = "pbCancelledBooking"
        Me.pbCancelledBooking.Size = New System.Drawing.Size(35, 35)
        Me.pbCancelledBooking.TabIndex = 15
        Me.pbCancelledBooking.TabStop = False
        Me.pbCancelledBooking.Visible = False
        '
        'cmdDelete
        '
        Me.cmdDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdDelete.Image = CType(resources.GetObject("cmdDelete.Image"), System.Drawing.Image)
        Me.cmdDelete.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdDelete.Location = New System.Drawing.Point(132, 395)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(80, 23)
        Me.cmdDelete.TabIndex = 2
        Me.cmdDelete.Text = "Delete"
        Me.cmdDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdDelete.UseVisualStyleBackColor = True
        Me.cmdDelete.Visible = False
        '
        'cmdNext
        '
        Me.cmdNext.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdNext.DialogResult = System.Windows.Forms.DialogResult.None
        Me.cmdNext.Image = CType(resources.GetObject("cmdNext.Image"), System.Drawing.Image)
        Me.cmdNext.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.cmdNext.Location = New System.Drawing.Point(385, 395)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(80, 23)
        Me.cmdNext.TabIndex = 11
        Me.cmdNext.Text = "Next"
        Me.cmdNext.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdNext.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        Me.cmdNext.UseVisualStyleBackColor = True
        '
        'cmdBack
        '
        Me.cmdBack.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmdBack.Image = CType(resources.GetObject("cmdBack.Image"), System.Drawing.Image)
        Me.cmdBack.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.cmdBack.Location = New System.Drawing.Point(299, 395)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.Size = New System.Drawing.Size(80, 23)
        Me.cmdBack.TabIndex = 10
        Me.cmdBack.Text = "Back"
        Me.cmdBack.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.cmdBack.UseVisualStyleBackColor = True
        '
        'frmReservation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(649, 429)
        Me.Controls.Add(Me.pbCancelledBooking)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.labCancelledBooking)
        Me.Controls.Add(Me.GroupBox3)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.cmdBack)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.tv)
        Me.Controls.Add(Me.panelMain)
        Me.Controls.Add(Me.panelComments)
        Me.Controls.Add(Me.panelPayment)
        Me.Controls.Add(Me.panelPassengers)
        Me.Controls.Add(Me.panelConferences)
        Me.Controls.Add(Me.panelConfirmation)
        Me.Controls.Add(Me.panelTravel)
        Me.Controls.Add(Me.panelAccommodation)
        Me.Controls.Add(Me.panelTransactions)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmReservation"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Reservation Details"
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.panelMain.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelComments.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.panelTravel.ResumeLayout(False)
        Me.GroupReturn.ResumeLayout(False)
        Me.GroupReturn.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.panelAccommodation.ResumeLayout(False)
        Me.GroupReturnAddress.ResumeLayout(False)
        Me.GroupReturnAddress.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.panelPassengers.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.panelConferences.ResumeLayout(False)
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.panelPayment.ResumeLayout(False)
        Me.groupCreditCard.ResumeLayout(False)
        Me.groupCreditCard.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.panelConfirmation.ResumeLayout(False)
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.panelTransactions.ResumeLayout(False)
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.groupTransactions.ResumeLayout(False)
        Me.groupTransactions.PerformLayout()
        CType(Me.pbCancelledBooking, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
