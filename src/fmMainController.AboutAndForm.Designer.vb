Partial Class fmMainController
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeAboutAndForm()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(fmMainController))
        Me.tabAbout.Size = New System.Drawing.Size(766, 572)
        Me.tabAbout.TabIndex = 4
        Me.tabAbout.Text = "About"
        Me.tabAbout.UseVisualStyleBackColor = True
        Me.btnManual.Location = New System.Drawing.Point(489, 434)
        Me.btnManual.Name = "btnManual"
        Me.btnManual.Size = New System.Drawing.Size(262, 34)
        Me.btnManual.TabIndex = 8
        Me.btnManual.Text = "Load Manual PDF file"
        Me.btnManual.UseVisualStyleBackColor = True
        Me.txtRealSN.Location = New System.Drawing.Point(149, 396)
        Me.txtRealSN.Name = "txtRealSN"
        Me.txtRealSN.Size = New System.Drawing.Size(262, 29)
        Me.txtRealSN.TabIndex = 7
        Me.txtRealSN.Visible = False
        Me.btnReg.Location = New System.Drawing.Point(489, 401)
        Me.btnReg.Name = "btnReg"
        Me.btnReg.Size = New System.Drawing.Size(262, 34)
        Me.btnReg.TabIndex = 6
        Me.btnReg.Text = "Activate Product"
        Me.btnReg.UseVisualStyleBackColor = True
        Me.txtSerialNumber.Location = New System.Drawing.Point(489, 370)
        Me.txtSerialNumber.Name = "txtSerialNumber"
        Me.txtSerialNumber.Size = New System.Drawing.Size(262, 29)
        Me.txtSerialNumber.TabIndex = 5
        Me.lblReg.AutoSize = True
        Me.lblReg.Location = New System.Drawing.Point(304, 370)
        Me.lblReg.Name = "lblReg"
        Me.lblReg.Size = New System.Drawing.Size(154, 21)
        Me.lblReg.TabIndex = 4
        Me.lblReg.Text = "Registration Code"
        Me.txtAbout.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAbout.Font = New System.Drawing.Font("Arial Narrow", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAbout.Location = New System.Drawing.Point(11, 13)
        Me.txtAbout.Name = "txtAbout"
        Me.txtAbout.ReadOnly = True
        Me.txtAbout.Size = New System.Drawing.Size(740, 351)
        Me.txtAbout.TabIndex = 3
        Me.txtAbout.Text = ""
        '
        'ImageList
        '
        Me.ImageList.ImageStream = CType(resources.GetObject("ImageList.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList.Images.SetKeyName(0, "GSettings.png")
        Me.ImageList.Images.SetKeyName(1, "Running.png")
        Me.ImageList.Images.SetKeyName(2, "folder_tar.png")
        Me.ImageList.Images.SetKeyName(3, "switchuser.png")
        Me.ImageList.Images.SetKeyName(4, "shutdown.png")
        Me.ImageList.Images.SetKeyName(5, "exit.png")
        Me.ImageList.Images.SetKeyName(6, "logout.png")
        '
        'tmrSMSBox
        '
        Me.tmrSMSBox.Interval = 5000
        '
        'tmrSendBox
        '
        Me.tmrSendBox.Interval = 1000
        '
        'tmrSchedule
        '
        Me.tmrSchedule.Enabled = True
        Me.tmrSchedule.Interval = 10000
        '
        'OpenFileDialog
        '
        Me.OpenFileDialog.FileName = "OpenFileDialog1"
        '
        'tmrReadInbox
        '
        Me.tmrReadInbox.Interval = 5000
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(259, 152)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(74, 27)
        Me.Button5.TabIndex = 32
        Me.Button5.Text = "SUBMIT"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'ComboBox4
        '
        Me.ComboBox4.FormattingEnabled = True
        Me.ComboBox4.Location = New System.Drawing.Point(612, 112)
        Me.ComboBox4.Name = "ComboBox4"
        Me.ComboBox4.Size = New System.Drawing.Size(61, 21)
        Me.ComboBox4.TabIndex = 28
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(608, 89)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(110, 13)
        Me.Label64.TabIndex = 29
        Me.Label64.Text = "2nd reminder in day(s)"
        '
        'ComboBox5
        '
        Me.ComboBox5.FormattingEnabled = True
        Me.ComboBox5.Location = New System.Drawing.Point(470, 112)
        Me.ComboBox5.Name = "ComboBox5"
        Me.ComboBox5.Size = New System.Drawing.Size(61, 21)
        Me.ComboBox5.TabIndex = 26
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(466, 89)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(106, 13)
        Me.Label65.TabIndex = 27
        Me.Label65.Text = "1st reminder in day(s)"
        '
        'ComboBox6
        '
        Me.ComboBox6.FormattingEnabled = True
        Me.ComboBox6.Location = New System.Drawing.Point(259, 112)
        Me.ComboBox6.Name = "ComboBox6"
        Me.ComboBox6.Size = New System.Drawing.Size(205, 21)
        Me.ComboBox6.TabIndex = 24
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(259, 89)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(77, 13)
        Me.Label66.TabIndex = 25
        Me.Label66.Text = "SMS Template"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(259, 32)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(91, 13)
        Me.Label67.TabIndex = 14
        Me.Label67.Text = "First meet up date"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.CustomFormat = "dddd  dd'/'MM'/'yyyy HH':'mm':'ss'"
        Me.DateTimePicker2.Enabled = False
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker2.Location = New System.Drawing.Point(259, 55)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(248, 20)
        Me.DateTimePicker2.TabIndex = 13
        '
        'Button6
        '
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(54, 67)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(42, 42)
        Me.Button6.TabIndex = 12
        Me.Button6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(10, 67)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(42, 42)
        Me.Button7.TabIndex = 11
        Me.Button7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button7.UseVisualStyleBackColor = True
        '
        'RichTextBox2
        '
        Me.RichTextBox2.ContextMenuStrip = Me.menuCopyPaste
        Me.RichTextBox2.Location = New System.Drawing.Point(102, 32)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.Size = New System.Drawing.Size(151, 147)
        Me.RichTextBox2.TabIndex = 10
        Me.RichTextBox2.Text = ""
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Arial Narrow", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(6, 203)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(216, 20)
        Me.Label68.TabIndex = 31
        Me.Label68.Text = "2.EXPIRY REMINDER SCHEDULE"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Arial Narrow", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.Location = New System.Drawing.Point(6, 3)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(172, 20)
        Me.Label69.TabIndex = 30
        Me.Label69.Text = "1.FOLLOW UP SCHEDULE"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(6, 31)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(71, 13)
        Me.Label70.TabIndex = 9
        Me.Label70.Text = "To Mobile No"
        '
        'QInboxTableAdapter
        '
        Me.QInboxTableAdapter.ClearBeforeFill = True
        '
        'QOutboxTableAdapter
        '
        Me.QOutboxTableAdapter.ClearBeforeFill = True
        '
        'QSentTableAdapter
        '
        Me.QSentTableAdapter.ClearBeforeFill = True
        '
        'QFailedTableAdapter
        '
        Me.QFailedTableAdapter.ClearBeforeFill = True
        '
        'QOutboxSCDTableAdapter
        '
        Me.QOutboxSCDTableAdapter.ClearBeforeFill = True
        '
        'fmMainController
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(782, 644)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "fmMainController"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.TabControl1.ResumeLayout(False)
        Me.tabMaintenance.ResumeLayout(False)
        Me.tabMaintenance.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.grpOtherSettings.ResumeLayout(False)
        Me.grpOtherSettings.PerformLayout()
        Me.grpPortSettings.ResumeLayout(False)
        Me.grpPortSettings.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.tabSMSbox.ResumeLayout(False)
        Me.menuCopyPaste.ResumeLayout(False)
        Me.TabControl2.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.groupboxRepeatingJob.ResumeLayout(False)
        Me.groupboxRepeatingJob.PerformLayout()
        Me.groupboxDateTime.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        CType(Me.BindingNavigatorInbox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigatorInbox.ResumeLayout(False)
        Me.BindingNavigatorInbox.PerformLayout()
        CType(Me.BindingSourceInbox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DsSMSbox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgInbox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SMSinbox.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.BindingNavigatorOutbox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigatorOutbox.ResumeLayout(False)
        Me.BindingNavigatorOutbox.PerformLayout()
        CType(Me.BindingSourceOutbox, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgOutbox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.smsOutbox.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.BindingNavigatorSent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigatorSent.ResumeLayout(False)
        Me.BindingNavigatorSent.PerformLayout()
        CType(Me.BindingSourceSent, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgSent, System.ComponentModel.ISupportInitialize).EndInit()
        Me.smsSent.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.BindingNavigatorFailed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigatorFailed.ResumeLayout(False)
        Me.BindingNavigatorFailed.PerformLayout()
        CType(Me.BindingSourceFailed, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgFailed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SMSFailed.ResumeLayout(False)
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.BindingNavigatorSCD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.BindingNavigatorSCD.ResumeLayout(False)
        Me.BindingNavigatorSCD.PerformLayout()
        CType(Me.BindingSourceScheduled, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgScheduled, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SMSScheduled.ResumeLayout(False)
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.tabExim.ResumeLayout(False)
        Me.TabControl3.ResumeLayout(False)
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.tabAbout.ResumeLayout(False)
        Me.tabAbout.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
