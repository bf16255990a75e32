<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOptions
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOptions))
        Me.ts = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.chkTimetable24Hour = New System.Windows.Forms.CheckBox
        Me.chkExcel = New System.Windows.Forms.CheckBox
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.cmdTestConnection = New System.Windows.Forms.Button
        Me.txtMYOBPassword = New System.Windows.Forms.TextBox
        Me.txtMYOBUserName = New System.Windows.Forms.TextBox
        Me.cmdBrowseExecutable = New System.Windows.Forms.Button
        Me.txtMYOBExecutable = New System.Windows.Forms.TextBox
        Me.cmdBrowseDataFile = New System.Windows.Forms.Button
        Me.txtMYOBDataFile = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.chkAlertUnannouncedVouchers = New System.Windows.Forms.CheckBox
        Me.cmdWAVPlay = New System.Windows.Forms.Button
        Me.cmdBrowseWAV = New System.Windows.Forms.Button
        Me.txtWavFile = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.labAlertDelayedTrain = New System.Windows.Forms.Label
        Me.txtAlertDelayedTrain = New System.Windows.Forms.TextBox
        Me.labAlertReservation = New System.Windows.Forms.Label
        Me.labAlertTicketBook = New System.Windows.Forms.Label
        Me.txtAlertReservation = New System.Windows.Forms.TextBox
        Me.txtAlertTicketBook = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.chkAlertReservationInactivity = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.chkAlertDelayedTrainDeparture = New System.Windows.Forms.CheckBox
        Me.chkAlertDeletedTrainDeparture = New System.Windows.Forms.CheckBox
        Me.chkAlertTicketBookInactivity = New System.Windows.Forms.CheckBox
        Me.chkAlertOCTicketEntries = New System.Windows.Forms.CheckBox
        Me.chkAlertNewJalnoniaConnect = New System.Windows.Forms.CheckBox
        Me.chkAlertWebSiteReservations = New System.Windows.Forms.CheckBox
        Me.chkAlertMYOBInvoices = New System.Windows.Forms.CheckBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOK = New System.Windows.Forms.Button
        Me.od = New System.Windows.Forms.OpenFileDialog
        Me.thread = New System.ComponentModel.BackgroundWorker
        Me.ts.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.SuspendLayout()
        '
        'ts
        '
        Me.ts.Controls.Add(Me.TabPage1)
        Me.ts.Controls.Add(Me.TabPage2)
        Me.ts.Controls.Add(Me.TabPage3)
        Me.ts.Location = New System.Drawing.Point(12, 12)
        Me.ts.Name = "ts"
        Me.ts.SelectedIndex = 0
        Me.ts.Size = New System.Drawing.Size(457, 298)
        Me.ts.TabIndex = 0
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.chkTimetable24Hour)
        Me.TabPage1.Controls.Add(Me.chkExcel)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(449, 272)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "General"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'chkTimetable24Hour
        '
        Me.chkTimetable24Hour.AutoSize = True
        Me.chkTimetable24Hour.Checked = True
        Me.chkTimetable24Hour.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkTimetable24Hour.Location = New System.Drawing.Point(24, 42)
        Me.chkTimetable24Hour.Name = "chkTimetable24Hour"
        Me.chkTimetable24Hour.Size = New System.Drawing.Size(209, 17)
        Me.chkTimetable24Hour.TabIndex = 1
        Me.chkTimetable24Hour.Text = "Display the Timetable in 24-hour mode"
        Me.chkTimetable24Hour.UseVisualStyleBackColor = True
        '
        'chkExcel
        '
        Me.chkExcel.AutoSize = True
        Me.chkExcel.Checked = True
        Me.chkExcel.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkExcel.Location = New System.Drawing.Point(24, 19)
        Me.chkExcel.Name = "chkExcel"
        Me.chkExcel.Size = New System.Drawing.Size(277, 17)
        Me.chkExcel.TabIndex = 0
        Me.chkExcel.Text = "Automatically start Excel after saving a spreadsheet"
        Me.chkExcel.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.cmdTestConnection)
        Me.TabPage2.Controls.Add(Me.txtMYOBPassword)
        Me.TabPage2.Controls.Add(Me.txtMYOBUserName)
        Me.TabPage2.Controls.Add(Me.cmdBrowseExecutable)
        Me.TabPage2.Controls.Add(Me.txtMYOBExecutable)
        Me.TabPage2.Controls.Add(Me.cmdBrowseDataFile)
        Me.TabPage2.Controls.Add(Me.txtMYOBDataFile)
        Me.TabPage2.Controls.Add(Me.Label4)
        Me.TabPage2.Controls.Add(Me.Label3)
        Me.TabPage2.Controls.Add(Me.Label2)
        Me.TabPage2.Controls.Add(Me.Label1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(449, 272)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "MYOB"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'cmdTestConnection
        '
        Me.cmdTestConnection.Location = New System.Drawing.Point(121, 155)
        Me.cmdTestConnection.Name = "cmdTestConnection"
        Me.cmdTestConnection.Size = New System.Drawing.Size(104, 23)
        Me.cmdTestConnection.TabIndex = 10
        Me.cmdTestConnection.Text = "Test Connection"
        Me.cmdTestConnection.UseVisualStyleBackColor = True
        '
        'txtMYOBPassword
        '
        Me.txtMYOBPassword.Font = New System.Drawing.Font("Wingdings", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.txtMYOBPassword.Location = New System.Drawing.Point(121, 120)
        Me.txtMYOBPassword.Name = "txtMYOBPassword"
        Me.txtMYOBPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(108)
        Me.txtMYOBPassword.Size = New System.Drawing.Size(169, 20)
        Me.txtMYOBPassword.TabIndex = 9
        '
        'txtMYOBUserName
        '
        Me.txtMYOBUserName.Location = New System.Drawing.Point(121, 93)
        Me.txtMYOBUserName.Name = "txtMYOBUserName"
        Me.txtMYOBUserName.Size = New System.Drawing.Size(169, 21)
        Me.txtMYOBUserName.TabIndex = 8
        '
        'cmdBrowseExecutable
        '
        Me.cmdBrowseExecutable.Image = CType(resources.GetObject("cmdBrowseExecutable.Image"), System.Drawing.Image)
        Me.cmdBrowseExecutable.Location = New System.Drawing.Point(408, 47)
        Me.cmdBrowseExecutable.Name = "cmdBrowseExecutable"
        Me.cmdBrowseExecutable.Size = New System.Drawing.Size(25, 23)
        Me.cmdBrowseExecutable.TabIndex = 7
        Me.cmdBrowseExecutable.TabStop = False
        Me.cmdBrowseExecutable.UseVisualStyleBackColor = True
        '
        'txtMYOBExecutable
        '
        Me.txtMYOBExecutable.Enabled = False
        Me.txtMYOBExecutable.Location = New System.Drawing.Point(121, 48)
        Me.txtMYOBExecutable.Name = "txtMYOBExecutable"
        Me.txtMYOBExecutable.Size = New System.Drawing.Size(281, 21)
        Me.txtMYOBExecutable.TabIndex = 6
        '
        'cmdBrowseDataFile
        '
        Me.cmdBrowseDataFile.Image = CType(resources.GetObject("cmdBrowseDataFile.Image"), System.Drawing.Image)
        Me.cmdBrowseDataFile.Location = New System.Drawing.Point(408, 20)
        Me.cmdBrowseDataFile.Name = "cmdBrowseDataFile"
        Me.cmdBrowseDataFile.Size = New System.Drawing.Size(25, 23)
        Me.cmdBrowseDataFile.TabIndex = 5
        Me.cmdBrowseDataFile.TabStop = False
        Me.cmdBrowseDataFile.UseVisualStyleBackColor = True
        '
        'txtMYOBDataFile
        '
        Me.txtMYOBDataFile.Enabled = False
        Me.txtMYOBDataFile.Location = New System.Drawing.Point(121, 21)
        Me.txtMYOBDataFile.Name = "txtMYOBDataFile"
        Me.txtMYOBDataFile.Size = New System.Drawing.Size(281, 21)
        Me.txtMYOBDataFile.TabIndex = 4
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(27, 123)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(88, 13)
        Me.Label4.TabIndex = 3
        Me.Label4.Text = "MYOB Password:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(21, 96)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(94, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "MYOB User Name:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(20, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(95, 13)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "MYOB Executable:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(31, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(84, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "MYOB Data File:"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.chkAlertUnannouncedVouchers)
        Me.TabPage3.Controls.Add(Me.cmdWAVPlay)
        Me.TabPage3.Controls.Add(Me.cmdBrowseWAV)
        Me.TabPage3.Controls.Add(Me.txtWavFile)
        Me.TabPage3.Controls.Add(Me.Label7)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.labAlertDelayedTrain)
        Me.TabPage3.Controls.Add(Me.txtAlertDelayedTrain)
        Me.TabPage3.Controls.Add(Me.labAlertReservation)
        Me.TabPage3.Controls.Add(Me.labAlertTicketBook)
        Me.TabPage3.Controls.Add(Me.txtAlertReservation)
        Me.TabPage3.Controls.Add(Me.txtAlertTicketBook)
        Me.TabPage3.Controls.Add(Me.Label6)
        Me.TabPage3.Controls.Add(Me.chkAlertReservationInactivity)
        Me.TabPage3.Controls.Add(Me.Label5)
        Me.TabPage3.Controls.Add(Me.chkAlertDelayedTrainDeparture)
        Me.TabPage3.Controls.Add(Me.chkAlertDeletedTrainDeparture)
        Me.TabPage3.Controls.Add(Me.chkAlertTicketBookInactivity)
        Me.TabPage3.Controls.Add(Me.chkAlertOCTicketEntries)
        Me.TabPage3.Controls.Add(Me.chkAlertNewJalnoniaConnect)
        Me.TabPage3.Controls.Add(Me.chkAlertWebSiteReservations)
        Me.TabPage3.Controls.Add(Me.chkAlertMYOBInvoices)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(449, 272)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Alerts"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'chkAlertUnannouncedVouchers
        '
        Me.chkAlertUnannouncedVouchers.AutoSize = True
        Me.chkAlertUnannouncedVouchers.Location = New System.Drawing.Point(23, 61)
        Me.chkAlertUnannouncedVouchers.Name = "chkAlertUnannouncedVouchers"
        Me.chkAlertUnannouncedVouchers.Size = New System.Drawing.Size(139, 17)
        Me.chkAlertUnannouncedVouchers.TabIndex = 23
        Me.chkAlertUnannouncedVouchers.Text = "Unannounced Vouchers"
        Me.chkAlertUnannouncedVouchers.UseVisualStyleBackColor = True
        '
        'cmdWAVPlay
        '
        Me.cmdWAVPlay.Enabled = False
        Me.cmdWAVPlay.Image = CType(resources.GetObject("cmdWAVPlay.Image"), System.Drawing.Image)
        Me.cmdWAVPlay.Location = New System.Drawing.Point(409, 216)
        Me.cmdWAVPlay.Name = "cmdWAVPlay"
        Me.cmdWAVPlay.Size = New System.Drawing.Size(25, 23)
        Me.cmdWAVPlay.TabIndex = 22
        Me.cmdWAVPlay.TabStop = False
        Me.cmdWAVPlay.UseVisualStyleBackColor = True
        '
        'cmdBrowseWAV
        '
        Me.cmdBrowseWAV.Image = CType(resources.GetObject("cmdBrowseWAV.Image"), System.Drawing.Image)
        Me.cmdBrowseWAV.Location = New System.Drawing.Point(382, 216)
        Me.cmdBrowseWAV.Name = "cmdBrowseWAV"
        Me.cmdBrowseWAV.Size = New System.Drawing.Size(25, 23)
        Me.cmdBrowseWAV.TabIndex = 21
        Me.cmdBrowseWAV.TabStop = False
        Me.cmdBrowseWAV.UseVisualStyleBackColor = True
        '
        'txtWavFile
        '
        Me.txtWavFile.Enabled = False
        Me.txtWavFile.Location = New System.Drawing.Point(176, 217)
        Me.txtWavFile.Name = "txtWavFile"
        Me.txtWavFile.Size = New System.Drawing.Size(203, 21)
        Me.txtWavFile.TabIndex = 19
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(28, 220)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(143, 13)
        Me.Label7.TabIndex = 18
        Me.Label7.Text = "Alert Notification Sound File:"
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Silver
        Me.Label10.Location = New System.Drawing.Point(20, 201)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(403, 1)
        Me.Label10.TabIndex = 17
        '
        'labAlertDelayedTrain
        '
        Me.labAlertDelayedTrain.AutoSize = True
        Me.labAlertDelayedTrain.Enabled = False
        Me.labAlertDelayedTrain.Location = New System.Drawing.Point(239, 153)
        Me.labAlertDelayedTrain.Name = "labAlertDelayedTrain"
        Me.labAlertDelayedTrain.Size = New System.Drawing.Size(44, 13)
        Me.labAlertDelayedTrain.TabIndex = 15
        Me.labAlertDelayedTrain.Text = "minutes"
        '
        'txtAlertDelayedTrain
        '
        Me.txtAlertDelayedTrain.Enabled = False
        Me.txtAlertDelayedTrain.Location = New System.Drawing.Point(176, 150)
        Me.txtAlertDelayedTrain.MaxLength = 2
        Me.txtAlertDelayedTrain.Name = "txtAlertDelayedTrain"
        Me.txtAlertDelayedTrain.Size = New System.Drawing.Size(57, 21)
        Me.txtAlertDelayedTrain.TabIndex = 14
        '
        'labAlertReservation
        '
        Me.labAlertReservation.AutoSize = True
        Me.labAlertReservation.Enabled = False
        Me.labAlertReservation.Location = New System.Drawing.Point(239, 120)
        Me.labAlertReservation.Name = "labAlertReservation"
        Me.labAlertReservation.Size = New System.Drawing.Size(30, 13)
        Me.labAlertReservation.TabIndex = 11
        Me.labAlertReservation.Text = "days"
        '
        'labAlertTicketBook
        '
        Me.labAlertTicketBook.AutoSize = True
        Me.labAlertTicketBook.Enabled = False
        Me.labAlertTicketBook.Location = New System.Drawing.Point(239, 94)
        Me.labAlertTicketBook.Name = "labAlertTicketBook"
        Me.labAlertTicketBook.Size = New System.Drawing.Size(30, 13)
        Me.labAlertTicketBook.TabIndex = 8
        Me.labAlertTicketBook.Text = "days"
        '
        'txtAlertReservation
        '
        Me.txtAlertReservation.Enabled = False
        Me.txtAlertReservation.Location = New System.Drawing.Point(176, 118)
        Me.txtAlertReservation.MaxLength = 3
        Me.txtAlertReservation.Name = "txtAlertReservation"
        Me.txtAlertReservation.Size = New System.Drawing.Size(57, 21)
        Me.txtAlertReservation.TabIndex = 10
        '
        'txtAlertTicketBook
        '
        Me.txtAlertTicketBook.Enabled = False
        Me.txtAlertTicketBook.Location = New System.Drawing.Point(176, 91)
        Me.txtAlertTicketBook.MaxLength = 3
        Me.txtAlertTicketBook.Name = "txtAlertTicketBook"
        Me.txtAlertTicketBook.Size = New System.Drawing.Size(57, 21)
        Me.txtAlertTicketBook.TabIndex = 7
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Silver
        Me.Label6.Location = New System.Drawing.Point(20, 144)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(403, 1)
        Me.Label6.TabIndex = 12
        '
        'chkAlertReservationInactivity
        '
        Me.chkAlertReservationInactivity.AutoSize = True
        Me.chkAlertReservationInactivity.Location = New System.Drawing.Point(23, 120)
        Me.chkAlertReservationInactivity.Name = "chkAlertReservationInactivity"
        Me.chkAlertReservationInactivity.Size = New System.Drawing.Size(136, 17)
        Me.chkAlertReservationInactivity.TabIndex = 9
        Me.chkAlertReservationInactivity.Text = "Reservation Inactivity:"
        Me.chkAlertReservationInactivity.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Silver
        Me.Label5.Location = New System.Drawing.Point(20, 85)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(403, 1)
        Me.Label5.TabIndex = 5
        '
        'chkAlertDelayedTrainDeparture
        '
        Me.chkAlertDelayedTrainDeparture.AutoSize = True
        Me.chkAlertDelayedTrainDeparture.Location = New System.Drawing.Point(23, 154)
        Me.chkAlertDelayedTrainDeparture.Name = "chkAlertDelayedTrainDeparture"
        Me.chkAlertDelayedTrainDeparture.Size = New System.Drawing.Size(148, 17)
        Me.chkAlertDelayedTrainDeparture.TabIndex = 13
        Me.chkAlertDelayedTrainDeparture.Text = "Delayed Train Departure:"
        Me.chkAlertDelayedTrainDeparture.UseVisualStyleBackColor = True
        '
        'chkAlertDeletedTrainDeparture
        '
        Me.chkAlertDeletedTrainDeparture.AutoSize = True
        Me.chkAlertDeletedTrainDeparture.Location = New System.Drawing.Point(23, 179)
        Me.chkAlertDeletedTrainDeparture.Name = "chkAlertDeletedTrainDeparture"
        Me.chkAlertDeletedTrainDeparture.Size = New System.Drawing.Size(151, 17)
        Me.chkAlertDeletedTrainDeparture.TabIndex = 16
        Me.chkAlertDeletedTrainDeparture.Text = "Cancelled Train Departure"
        Me.chkAlertDeletedTrainDeparture.UseVisualStyleBackColor = True
        '
        'chkAlertTicketBookInactivity
        '
        Me.chkAlertTicketBookInactivity.AutoSize = True
        Me.chkAlertTicketBookInactivity.Location = New System.Drawing.Point(23, 93)
        Me.chkAlertTicketBookInactivity.Name = "chkAlertTicketBookInactivity"
        Me.chkAlertTicketBookInactivity.Size = New System.Drawing.Size(132, 17)
        Me.chkAlertTicketBookInactivity.TabIndex = 6
        Me.chkAlertTicketBookInactivity.Text = "Ticket Book Inactivity:"
        Me.chkAlertTicketBookInactivity.UseVisualStyleBackColor = True
        '
        'chkAlertOCTicketEntries
        '
        Me.chkAlertOCTicketEntries.AutoSize = True
        Me.chkAlertOCTicketEntries.Location = New System.Drawing.Point(23, 38)
        Me.chkAlertOCTicketEntries.Name = "chkAlertOCTicketEntries"
        Me.chkAlertOCTicketEntries.Size = New System.Drawing.Size(108, 17)
        Me.chkAlertOCTicketEntries.TabIndex = 1
        Me.chkAlertOCTicketEntries.Text = "OC Ticket Entries"
        Me.chkAlertOCTicketEntries.UseVisualStyleBackColor = True
        '
        'chkAlertNewJalnoniaConnect
        '
        Me.chkAlertNewJalnoniaConnect.AutoSize = True
        Me.chkAlertNewJalnoniaConnect.Location = New System.Drawing.Point(228, 38)
        Me.chkAlertNewJalnoniaConnect.Name = "chkAlertNewJalnoniaConnect"
        Me.chkAlertNewJalnoniaConnect.Size = New System.Drawing.Size(168, 17)
        Me.chkAlertNewJalnoniaConnect.TabIndex = 4
        Me.chkAlertNewJalnoniaConnect.Text = "Jalnonia Connect Confirmation"
        Me.chkAlertNewJalnoniaConnect.UseVisualStyleBackColor = True
        '
        'chkAlertWebSiteReservations
        '
        Me.chkAlertWebSiteReservations.AutoSize = True
        Me.chkAlertWebSiteReservations.Location = New System.Drawing.Point(228, 15)
        Me.chkAlertWebSiteReservations.Name = "chkAlertWebSiteReservations"
        Me.chkAlertWebSiteReservations.Size = New System.Drawing.Size(135, 17)
        Me.chkAlertWebSiteReservations.TabIndex = 2
        Me.chkAlertWebSiteReservations.Text = "Web Site Reservations"
        Me.chkAlertWebSiteReservations.UseVisualStyleBackColor = True
        '
        'chkAlertMYOBInvoices
        '
        Me.chkAlertMYOBInvoices.AutoSize = True
        Me.chkAlertMYOBInvoices.Enabled = False
        Me.chkAlertMYOBInvoices.Location = New System.Drawing.Point(23, 15)
        Me.chkAlertMYOBInvoices.Name = "chkAlertMYOBInvoices"
        Me.chkAlertMYOBInvoices.Size = New System.Drawing.Size(97, 17)
        Me.chkAlertMYOBInvoices.TabIndex = 0
        Me.chkAlertMYOBInvoices.Text = "MYOB Invoices"
        Me.chkAlertMYOBInvoices.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(385, 316)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(80, 23)
        Me.cmdCancel.TabIndex = 5
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOK
        '
        Me.cmdOK.Location = New System.Drawing.Point(299, 316)
        Me.cmdOK.Name = "cmdOK"
        Me.cmdOK.Size = New System.Drawing.Size(80, 23)
        Me.cmdOK.TabIndex = 4
        Me.cmdOK.Text = "OK"
        Me.cmdOK.UseVisualStyleBackColor = True
        '
        'od
        '
        Me.od.FileName = "OpenFileDialog1"
        '
        'thread
        '
        '
        'frmOptions
        '
        Me.AcceptButton = Me.cmdOK
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(481, 351)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdOK)
        Me.Controls.Add(Me.ts)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOptions"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options"
        Me.ts.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ts As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdOK As System.Windows.Forms.Button
    Friend WithEvents cmdBrowseDataFile As System.Windows.Forms.Button
    Friend WithEvents txtMYOBDataFile As System.Windows.Forms.TextBox
    Friend WithEvents txtMYOBPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtMYOBUserName As System.Windows.Forms.TextBox
    Friend WithEvents cmdBrowseExecutable As System.Windows.Forms.Button
    Friend WithEvents txtMYOBExecutable As System.Windows.Forms.TextBox
    Friend WithEvents cmdTestConnection As System.Windows.Forms.Button
    Friend WithEvents od As System.Windows.Forms.OpenFileDialog
    Friend WithEvents chkExcel As System.Windows.Forms.CheckBox
    Friend WithEvents thread As System.ComponentModel.BackgroundWorker
    Friend WithEvents chkTimetable24Hour As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents chkAlertDelayedTrainDeparture As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlertDeletedTrainDeparture As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlertTicketBookInactivity As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlertOCTicketEntries As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlertNewJalnoniaConnect As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlertWebSiteReservations As System.Windows.Forms.CheckBox
    Friend WithEvents chkAlertMYOBInvoices As System.Windows.Forms.CheckBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents chkAlertReservationInactivity As System.Windows.Forms.CheckBox
    Friend WithEvents labAlertDelayedTrain As System.Windows.Forms.Label
    Friend WithEvents txtAlertDelayedTrain As System.Windows.Forms.TextBox
    Friend WithEvents labAlertReservation As System.Windows.Forms.Label
    Friend WithEvents labAlertTicketBook As System.Windows.Forms.Label
    Friend WithEvents txtAlertReservation As System.Windows.Forms.TextBox
    Friend WithEvents txtAlertTicketBook As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmdWAVPlay As System.Windows.Forms.Button
    Friend WithEvents cmdBrowseWAV As System.Windows.Forms.Button
    Friend WithEvents txtWavFile As System.Windows.Forms.TextBox
    Friend WithEvents chkAlertUnannouncedVouchers As System.Windows.Forms.CheckBox
End Class
