<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTicketBooks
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
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.comTicketType = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.comContact = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.comMethod = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtStartTicket = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtEndTicket = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.labTotal = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtAmount = New System.Windows.Forms.TextBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rbPaid = New System.Windows.Forms.RadioButton
        Me.rbInvoiced = New System.Windows.Forms.RadioButton
        Me.rbNotApplicable = New System.Windows.Forms.RadioButton
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtComments = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.labSaleNumber = New System.Windows.Forms.Label
        Me.cmdNew = New System.Windows.Forms.Button
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdInvoice = New System.Windows.Forms.Button
        Me.cmdClose = New System.Windows.Forms.Button
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.comTicketType)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.comContact)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.comMethod)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.txtStartTicket)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.txtEndTicket)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.labTotal)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.txtAmount)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 35)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(380, 210)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Sale Details"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(44, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 13)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "Ticket Type:"
        '
        'comTicketType
        '
        Me.comTicketType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comTicketType.FormattingEnabled = True
        Me.comTicketType.Items.AddRange(New Object() {"CBD", "Gold Coast", "Zone 1"})
        Me.comTicketType.Location = New System.Drawing.Point(116, 20)
        Me.comTicketType.Name = "comTicketType"
        Me.comTicketType.Size = New System.Drawing.Size(150, 21)
        Me.comTicketType.TabIndex = 0
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(53, 50)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(57, 13)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "Customer:"
        '
        'comContact
        '
        Me.comContact.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.comContact.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.comContact.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comContact.FormattingEnabled = True
        Me.comContact.Location = New System.Drawing.Point(116, 47)
        Me.comContact.Name = "comContact"
        Me.comContact.Size = New System.Drawing.Size(250, 21)
        Me.comContact.TabIndex = 1
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(43, 77)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 13)
        Me.Label3.TabIndex = 22
        Me.Label3.Text = "Sale Method:"
        '
        'comMethod
        '
        Me.comMethod.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.comMethod.FormattingEnabled = True
        Me.comMethod.Items.AddRange(New Object() {"Email", "Fax", "Phone", "Web"})
        Me.comMethod.Location = New System.Drawing.Point(116, 74)
        Me.comMethod.Name = "comMethod"
        Me.comMethod.Size = New System.Drawing.Size(150, 21)
        Me.comMethod.TabIndex = 2
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(45, 104)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(65, 13)
        Me.Label4.TabIndex = 23
        Me.Label4.Text = "Start Ticket:"
        '
        'txtStartTicket
        '
        Me.txtStartTicket.Location = New System.Drawing.Point(116, 101)
        Me.txtStartTicket.MaxLength = 9
        Me.txtStartTicket.Name = "txtStartTicket"
        Me.txtStartTicket.Size = New System.Drawing.Size(100, 21)
        Me.txtStartTicket.TabIndex = 3
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(51, 131)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(59, 13)
        Me.Label5.TabIndex = 24
        Me.Label5.Text = "End Ticket:"
        '
        'txtEndTicket
        '
        Me.txtEndTicket.Location = New System.Drawing.Point(116, 128)
        Me.txtEndTicket.MaxLength = 9
        Me.txtEndTicket.Name = "txtEndTicket"
        Me.txtEndTicket.Size = New System.Drawing.Size(100, 21)
        Me.txtEndTicket.TabIndex = 4
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(230, 131)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(41, 13)
        Me.Label6.TabIndex = 25
        Me.Label6.Text = "Tickets:"
        '
        'labTotal
        '
        Me.labTotal.AutoSize = True
        Me.labTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labTotal.Location = New System.Drawing.Point(277, 131)
        Me.labTotal.Name = "labTotal"
        Me.labTotal.Size = New System.Drawing.Size(14, 13)
        Me.labTotal.TabIndex = 26
        Me.labTotal.Text = "0"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(11, 158)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(99, 13)
        Me.Label7.TabIndex = 27
        Me.Label7.Text = "Amount (inc GST):"
        '
        'txtAmount
        '
        Me.txtAmount.Location = New System.Drawing.Point(116, 155)
        Me.txtAmount.MaxLength = 10
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.Size = New System.Drawing.Size(100, 21)
        Me.txtAmount.TabIndex = 5
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rbPaid)
        Me.GroupBox2.Controls.Add(Me.rbInvoiced)
        Me.GroupBox2.Controls.Add(Me.rbNotApplicable)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.txtComments)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 251)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(380, 110)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Payment"
        '
        'rbPaid
        '
        Me.rbPaid.AutoSize = True
        Me.rbPaid.Location = New System.Drawing.Point(116, 20)
        Me.rbPaid.Name = "rbPaid"
        Me.rbPaid.Size = New System.Drawing.Size(45, 17)
        Me.rbPaid.TabIndex = 0
        Me.rbPaid.Text = "Paid"
        Me.rbPaid.UseVisualStyleBackColor = True
        '
        'rbInvoiced
        '
        Me.rbInvoiced.AutoSize = True
        Me.rbInvoiced.Location = New System.Drawing.Point(167, 20)
        Me.rbInvoiced.Name = "rbInvoiced"
        Me.rbInvoiced.Size = New System.Drawing.Size(67, 17)
        Me.rbInvoiced.TabIndex = 1
        Me.rbInvoiced.Text = "Invoiced"
        Me.rbInvoiced.UseVisualStyleBackColor = True
        '
        'rbNotApplicable
        '
        Me.rbNotApplicable.AutoSize = True
        Me.rbNotApplicable.Location = New System.Drawing.Point(240, 20)
        Me.rbNotApplicable.Name = "rbNotApplicable"
        Me.rbNotApplicable.Size = New System.Drawing.Size(95, 17)
        Me.rbNotApplicable.TabIndex = 2
        Me.rbNotApplicable.Text = "Not Applicable"
        Me.rbNotApplicable.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(51, 46)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(59, 13)
        Me.Label8.TabIndex = 28
        Me.Label8.Text = "Comments:"
        '
        'txtComments
        '
        Me.txtComments.Location = New System.Drawing.Point(116, 43)
        Me.txtComments.MaxLength = 255
        Me.txtComments.Multiline = True
        Me.txtComments.Name = "txtComments"
        Me.txtComments.Size = New System.Drawing.Size(250, 55)
        Me.txtComments.TabIndex = 3
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(12, 12)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(48, 13)
        Me.Label9.TabIndex = 29
        Me.Label9.Text = "Sale No.:"
        '
        'labSaleNumber
        '
        Me.labSaleNumber.AutoSize = True
        Me.labSaleNumber.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.labSaleNumber.Location = New System.Drawing.Point(66, 12)
        Me.labSaleNumber.Name = "labSaleNumber"
        Me.labSaleNumber.Size = New System.Drawing.Size(57, 13)
        Me.labSaleNumber.TabIndex = 30
        Me.labSaleNumber.Text = "New Sale"
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(74, 367)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(75, 23)
        Me.cmdNew.TabIndex = 2
        Me.cmdNew.Text = "New Sale"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(155, 367)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 23)
        Me.cmdSave.TabIndex = 3
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdInvoice
        '
        Me.cmdInvoice.Enabled = False
        Me.cmdInvoice.Location = New System.Drawing.Point(236, 367)
        Me.cmdInvoice.Name = "cmdInvoice"
        Me.cmdInvoice.Size = New System.Drawing.Size(75, 23)
        Me.cmdInvoice.TabIndex = 4
        Me.cmdInvoice.Text = "Invoice"
        Me.cmdInvoice.UseVisualStyleBackColor = True
        '
        'cmdClose
        '
        Me.cmdClose.Location = New System.Drawing.Point(317, 367)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(75, 23)
        Me.cmdClose.TabIndex = 5
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'frmTicketBooks
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(404, 402)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.labSaleNumber)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdInvoice)
        Me.Controls.Add(Me.cmdClose)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmTicketBooks"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "Ticket Books - Record Sale"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents comTicketType As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents comContact As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents comMethod As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtStartTicket As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtEndTicket As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents labTotal As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtAmount As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbPaid As System.Windows.Forms.RadioButton
    Friend WithEvents rbInvoiced As System.Windows.Forms.RadioButton
    Friend WithEvents rbNotApplicable As System.Windows.Forms.RadioButton
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtComments As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents labSaleNumber As System.Windows.Forms.Label
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdInvoice As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
End Class
