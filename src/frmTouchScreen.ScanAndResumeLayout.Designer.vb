Partial Class frmTouchScreen
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTouchScreen))
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "Scan E-Ticket"
        Me.Button52.BackColor = System.Drawing.Color.DarkSlateGray
        Me.Button52.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button52.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button52.ForeColor = System.Drawing.Color.White
        Me.Button52.Location = New System.Drawing.Point(345, 156)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(158, 62)
        Me.Button52.TabIndex = 78
        Me.Button52.Tag = "0"
        Me.Button52.Text = "Clear"
        Me.Button52.UseVisualStyleBackColor = False
        Me.cmdScan0.BackColor = System.Drawing.Color.Blue
        Me.cmdScan0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdScan0.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdScan0.ForeColor = System.Drawing.Color.White
        Me.cmdScan0.Location = New System.Drawing.Point(263, 156)
        Me.cmdScan0.Name = "cmdScan0"
        Me.cmdScan0.Size = New System.Drawing.Size(76, 62)
        Me.cmdScan0.TabIndex = 77
        Me.cmdScan0.Tag = "0"
        Me.cmdScan0.Text = "0"
        Me.cmdScan0.UseVisualStyleBackColor = False
        Me.cmdScan5.BackColor = System.Drawing.Color.Blue
        Me.cmdScan5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdScan5.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdScan5.ForeColor = System.Drawing.Color.White
        Me.cmdScan5.Location = New System.Drawing.Point(345, 88)
        Me.cmdScan5.Name = "cmdScan5"
        Me.cmdScan5.Size = New System.Drawing.Size(76, 62)
        Me.cmdScan5.TabIndex = 72
        Me.cmdScan5.Tag = "5"
        Me.cmdScan5.Text = "5"
        Me.cmdScan5.UseVisualStyleBackColor = False
        Me.cmdScan9.BackColor = System.Drawing.Color.Blue
        Me.cmdScan9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdScan9.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdScan9.ForeColor = System.Drawing.Color.White
        Me.cmdScan9.Location = New System.Drawing.Point(181, 156)
        Me.cmdScan9.Name = "cmdScan9"
        Me.cmdScan9.Size = New System.Drawing.Size(76, 62)
        Me.cmdScan9.TabIndex = 76
        Me.cmdScan9.Tag = "9"
        Me.cmdScan9.Text = "9"
        Me.cmdScan9.UseVisualStyleBackColor = False
        Me.cmdScan1.BackColor = System.Drawing.Color.Blue
        Me.cmdScan1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdScan1.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdScan1.ForeColor = System.Drawing.Color.White
        Me.cmdScan1.Location = New System.Drawing.Point(17, 88)
        Me.cmdScan1.Name = "cmdScan1"
        Me.cmdScan1.Size = New System.Drawing.Size(76, 62)
        Me.cmdScan1.TabIndex = 68
        Me.cmdScan1.Tag = "1"
        Me.cmdScan1.Text = "1"
        Me.cmdScan1.UseVisualStyleBackColor = False
        Me.cmdScan8.BackColor = System.Drawing.Color.Blue
        Me.cmdScan8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdScan8.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdScan8.ForeColor = System.Drawing.Color.White
        Me.cmdScan8.Location = New System.Drawing.Point(99, 156)
        Me.cmdScan8.Name = "cmdScan8"
        Me.cmdScan8.Size = New System.Drawing.Size(76, 62)
        Me.cmdScan8.TabIndex = 75
        Me.cmdScan8.Tag = "8"
        Me.cmdScan8.Text = "8"
        Me.cmdScan8.UseVisualStyleBackColor = False
        Me.cmdScan2.BackColor = System.Drawing.Color.Blue
        Me.cmdScan2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdScan2.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdScan2.ForeColor = System.Drawing.Color.White
        Me.cmdScan2.Location = New System.Drawing.Point(99, 88)
        Me.cmdScan2.Name = "cmdScan2"
        Me.cmdScan2.Size = New System.Drawing.Size(76, 62)
        Me.cmdScan2.TabIndex = 69
        Me.cmdScan2.Tag = "2"
        Me.cmdScan2.Text = "2"
        Me.cmdScan2.UseVisualStyleBackColor = False
        Me.cmdScan7.BackColor = System.Drawing.Color.Blue
        Me.cmdScan7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdScan7.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdScan7.ForeColor = System.Drawing.Color.White
        Me.cmdScan7.Location = New System.Drawing.Point(17, 156)
        Me.cmdScan7.Name = "cmdScan7"
        Me.cmdScan7.Size = New System.Drawing.Size(76, 62)
        Me.cmdScan7.TabIndex = 74
        Me.cmdScan7.Tag = "7"
        Me.cmdScan7.Text = "7"
        Me.cmdScan7.UseVisualStyleBackColor = False
        Me.cmdScan3.BackColor = System.Drawing.Color.Blue
        Me.cmdScan3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdScan3.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdScan3.ForeColor = System.Drawing.Color.White
        Me.cmdScan3.Location = New System.Drawing.Point(181, 88)
        Me.cmdScan3.Name = "cmdScan3"
        Me.cmdScan3.Size = New System.Drawing.Size(76, 62)
        Me.cmdScan3.TabIndex = 70
        Me.cmdScan3.Tag = "3"
        Me.cmdScan3.Text = "3"
        Me.cmdScan3.UseVisualStyleBackColor = False
        Me.cmdScan6.BackColor = System.Drawing.Color.Blue
        Me.cmdScan6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdScan6.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdScan6.ForeColor = System.Drawing.Color.White
        Me.cmdScan6.Location = New System.Drawing.Point(427, 88)
        Me.cmdScan6.Name = "cmdScan6"
        Me.cmdScan6.Size = New System.Drawing.Size(76, 62)
        Me.cmdScan6.TabIndex = 73
        Me.cmdScan6.Tag = "6"
        Me.cmdScan6.Text = "6"
        Me.cmdScan6.UseVisualStyleBackColor = False
        Me.cmdScan4.BackColor = System.Drawing.Color.Blue
        Me.cmdScan4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdScan4.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdScan4.ForeColor = System.Drawing.Color.White
        Me.cmdScan4.Location = New System.Drawing.Point(263, 88)
        Me.cmdScan4.Name = "cmdScan4"
        Me.cmdScan4.Size = New System.Drawing.Size(76, 62)
        Me.cmdScan4.TabIndex = 71
        Me.cmdScan4.Tag = "4"
        Me.cmdScan4.Text = "4"
        Me.cmdScan4.UseVisualStyleBackColor = False
        Me.Button63.BackColor = System.Drawing.Color.SlateGray
        Me.Button63.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button63.ForeColor = System.Drawing.Color.White
        Me.Button63.Image = CType(resources.GetObject("Button63.Image"), System.Drawing.Image)
        Me.Button63.Location = New System.Drawing.Point(417, 20)
        Me.Button63.Name = "Button63"
        Me.Button63.Size = New System.Drawing.Size(59, 50)
        Me.Button63.TabIndex = 18
        Me.Button63.Tag = "0"
        Me.Button63.UseVisualStyleBackColor = False
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(90, 39)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(102, 13)
        Me.Label60.TabIndex = 16
        Me.Label60.Text = "Booking Number:"
        Me.txtScan.BackColor = System.Drawing.Color.Wheat
        Me.txtScan.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScan.Location = New System.Drawing.Point(206, 31)
        Me.txtScan.MaxLength = 8
        Me.txtScan.Name = "txtScan"
        Me.txtScan.Size = New System.Drawing.Size(192, 30)
        Me.txtScan.TabIndex = 14
        Me.Button66.BackColor = System.Drawing.Color.Blue
        Me.Button66.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button66.ForeColor = System.Drawing.Color.White
        Me.Button66.Location = New System.Drawing.Point(299, 263)
        Me.Button66.Name = "Button66"
        Me.Button66.Size = New System.Drawing.Size(114, 64)
        Me.Button66.TabIndex = 85
        Me.Button66.Tag = "0"
        Me.Button66.Text = "Display Bookings"
        Me.Button66.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.Button66.UseVisualStyleBackColor = False
        Me.PrintDocument2.DocumentName = "E-Ticket"
        '
        'frmTouchScreen
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(120, Byte), Integer), CType(CType(46, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(1016, 700)
        Me.Controls.Add(Me.panelStart)
        Me.Controls.Add(Me.panelQRReturn)
        Me.Controls.Add(Me.panelTTReturn)
        Me.Controls.Add(Me.panelTTReturn2)
        Me.Controls.Add(Me.panelTTSingle)
        Me.Controls.Add(Me.panelQRSingle)
        Me.Controls.Add(Me.panelConfirmation)
        Me.Controls.Add(Me.panelLuggage)
        Me.Controls.Add(Me.panelPrivateAddress)
        Me.Controls.Add(Me.panelAccommodation)
        Me.Controls.Add(Me.panelScan)
        Me.Controls.Add(Me.panelPostcode)
        Me.Controls.Add(Me.panelPax)
        Me.Controls.Add(Me.panelPartyName)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTouchScreen"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "TABS Touch Screen"
        Me.panelStart.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.panelPartyName.ResumeLayout(False)
        Me.groupCountries.ResumeLayout(False)
        Me.groupLetters.ResumeLayout(False)
        Me.groupSalutations.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.panelPax.ResumeLayout(False)
        Me.GroupSpecials.ResumeLayout(False)
        Me.GroupSpecials.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupReturn.ResumeLayout(False)
        Me.GroupReturn.PerformLayout()
        Me.panelAccommodation.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.panelLuggage.ResumeLayout(False)
        Me.groupTrains.ResumeLayout(False)
        Me.groupTrains.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.panelConfirmation.ResumeLayout(False)
        Me.panelConfirmation.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelPrivateAddress.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.panelQRSingle.ResumeLayout(False)
        Me.panelQRSingle.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelTTSingle.ResumeLayout(False)
        Me.panelTTSingle.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelQRReturn.ResumeLayout(False)
        Me.panelQRReturn.PerformLayout()
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelTTReturn2.ResumeLayout(False)
        Me.panelTTReturn2.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.panelTTReturn.ResumeLayout(False)
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.panelPostcode.ResumeLayout(False)
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.panelScan.ResumeLayout(False)
        Me.GroupScanResults.ResumeLayout(False)
        Me.GroupScanResults.PerformLayout()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
