Partial Class FrmImport
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmImport))
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(10, 343)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(185, 20)
        Me.Label51.TabIndex = 1667
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label52
        '
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.Location = New System.Drawing.Point(9, 394)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(185, 20)
        Me.Label52.TabIndex = 1668
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.Location = New System.Drawing.Point(9, 434)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(185, 20)
        Me.Label64.TabIndex = 1669
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.Info
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(909, 223)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(300, 28)
        Me.Label6.TabIndex = 1672
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.Info
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(912, 315)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(300, 28)
        Me.Label7.TabIndex = 1673
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label167
        '
        Me.Label167.BackColor = System.Drawing.Color.Transparent
        Me.Label167.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label167.Location = New System.Drawing.Point(909, 155)
        Me.Label167.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(300, 16)
        Me.Label167.TabIndex = 1674
        Me.Label167.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label166
        '
        Me.Label166.BackColor = System.Drawing.Color.Transparent
        Me.Label166.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label166.Location = New System.Drawing.Point(909, 85)
        Me.Label166.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(300, 16)
        Me.Label166.TabIndex = 1675
        Me.Label166.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboActiveCreditor1
        '
        Me.cboActiveCreditor1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboActiveCreditor1.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboActiveCreditor1.FormattingEnabled = True
        Me.cboActiveCreditor1.Location = New System.Drawing.Point(1, 1)
        Me.cboActiveCreditor1.Margin = New System.Windows.Forms.Padding(4)
        Me.cboActiveCreditor1.Name = "cboActiveCreditor1"
        Me.cboActiveCreditor1.Size = New System.Drawing.Size(300, 24)
        Me.cboActiveCreditor1.Sorted = True
        Me.cboActiveCreditor1.TabIndex = 1676
        Me.cboActiveCreditor1.TabStop = False
        '
        'cboInActiveCreditor1
        '
        Me.cboInActiveCreditor1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInActiveCreditor1.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboInActiveCreditor1.FormattingEnabled = True
        Me.cboInActiveCreditor1.Location = New System.Drawing.Point(909, 180)
        Me.cboInActiveCreditor1.Margin = New System.Windows.Forms.Padding(4)
        Me.cboInActiveCreditor1.Name = "cboInActiveCreditor1"
        Me.cboInActiveCreditor1.Size = New System.Drawing.Size(300, 24)
        Me.cboInActiveCreditor1.Sorted = True
        Me.cboInActiveCreditor1.TabIndex = 1677
        Me.cboInActiveCreditor1.TabStop = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(909, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(300, 29)
        Me.Label10.TabIndex = 1678
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label65.Location = New System.Drawing.Point(415, 381)
        Me.Label65.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(450, 2)
        Me.Label65.TabIndex = 1679
        '
        'ComboBox41
        '
        Me.ComboBox41.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox41.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox41.FormattingEnabled = True
        Me.ComboBox41.Location = New System.Drawing.Point(200, 472)
        Me.ComboBox41.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboBox41.Name = "ComboBox41"
        Me.ComboBox41.Size = New System.Drawing.Size(200, 25)
        Me.ComboBox41.Sorted = True
        Me.ComboBox41.TabIndex = 1680
        Me.ComboBox41.TabStop = False
        '
        'Label145
        '
        Me.Label145.BackColor = System.Drawing.SystemColors.Window
        Me.Label145.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label145.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label145.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label145.Location = New System.Drawing.Point(200, 472)
        Me.Label145.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label145.Name = "Label145"
        Me.Label145.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label145.Size = New System.Drawing.Size(176, 28)
        Me.Label145.TabIndex = 1681
        Me.Label145.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label144
        '
        Me.Label144.BackColor = System.Drawing.Color.Transparent
        Me.Label144.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.Location = New System.Drawing.Point(9, 474)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(185, 20)
        Me.Label144.TabIndex = 1682
        Me.Label144.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboField681
        '
        Me.cboField681.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField681.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField681.FormattingEnabled = True
        Me.cboField681.Location = New System.Drawing.Point(200, 480)
        Me.cboField681.Margin = New System.Windows.Forms.Padding(4)
        Me.cboField681.Name = "cboField681"
        Me.cboField681.Size = New System.Drawing.Size(200, 25)
        Me.cboField681.Sorted = True
        Me.cboField681.TabIndex = 1680
        Me.cboField681.TabStop = False
        '
        'cmdDoImport
        '
        Me.cmdDoImport.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDoImport.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDoImport.Enabled = False
        Me.cmdDoImport.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDoImport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDoImport.Location = New System.Drawing.Point(352, 11)
        Me.cmdDoImport.Name = "cmdDoImport"
        Me.cmdDoImport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDoImport.Size = New System.Drawing.Size(170, 49)
        Me.cmdDoImport.TabIndex = 1569
        Me.cmdDoImport.TabStop = False
        Me.cmdDoImport.Text = "Import Into DraraFen"
        Me.cmdDoImport.UseVisualStyleBackColor = True
        '
        'chkAccountDone
        '
        Me.chkAccountDone.AutoSize = True
        Me.chkAccountDone.BackColor = System.Drawing.Color.Transparent
        Me.chkAccountDone.Enabled = False
        Me.chkAccountDone.Location = New System.Drawing.Point(4, 2)
        Me.chkAccountDone.Margin = New System.Windows.Forms.Padding(2)
        Me.chkAccountDone.Name = "chkAccountDone"
        Me.chkAccountDone.Size = New System.Drawing.Size(145, 17)
        Me.chkAccountDone.TabIndex = 1570
        Me.chkAccountDone.Text = "Account Min Fields Done"
        Me.chkAccountDone.UseVisualStyleBackColor = False
        '
        'chkCreditorDone
        '
        Me.chkCreditorDone.AutoSize = True
        Me.chkCreditorDone.BackColor = System.Drawing.Color.Transparent
        Me.chkCreditorDone.Enabled = False
        Me.chkCreditorDone.Location = New System.Drawing.Point(4, 22)
        Me.chkCreditorDone.Margin = New System.Windows.Forms.Padding(2)
        Me.chkCreditorDone.Name = "chkCreditorDone"
        Me.chkCreditorDone.Size = New System.Drawing.Size(150, 17)
        Me.chkCreditorDone.TabIndex = 1571
        Me.chkCreditorDone.Text = "Creditor 1 Min Fields Done"
        Me.chkCreditorDone.UseVisualStyleBackColor = False
        '
        'chkDebtor1Done
        '
        Me.chkDebtor1Done.AutoSize = True
        Me.chkDebtor1Done.BackColor = System.Drawing.Color.Transparent
        Me.chkDebtor1Done.Enabled = False
        Me.chkDebtor1Done.Location = New System.Drawing.Point(195, 2)
        Me.chkDebtor1Done.Margin = New System.Windows.Forms.Padding(2)
        Me.chkDebtor1Done.Name = "chkDebtor1Done"
        Me.chkDebtor1Done.Size = New System.Drawing.Size(146, 17)
        Me.chkDebtor1Done.TabIndex = 1572
        Me.chkDebtor1Done.Text = "Debtor 1 Min Fields Done"
        Me.chkDebtor1Done.UseVisualStyleBackColor = False
        '
        'chkDebtor2Done
        '
        Me.chkDebtor2Done.AutoSize = True
        Me.chkDebtor2Done.BackColor = System.Drawing.Color.Transparent
        Me.chkDebtor2Done.Checked = True
        Me.chkDebtor2Done.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDebtor2Done.Enabled = False
        Me.chkDebtor2Done.Location = New System.Drawing.Point(195, 22)
        Me.chkDebtor2Done.Margin = New System.Windows.Forms.Padding(2)
        Me.chkDebtor2Done.Name = "chkDebtor2Done"
        Me.chkDebtor2Done.Size = New System.Drawing.Size(146, 17)
        Me.chkDebtor2Done.TabIndex = 1573
        Me.chkDebtor2Done.Text = "Debtor 2 Min Fields Done"
        Me.chkDebtor2Done.UseVisualStyleBackColor = False
        '
        'Panel8
        '
        Me.Panel8.BackgroundImage = My.Resources.Resources.lgrey016
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel8.Controls.Add(Me.lblAccountType)
        Me.Panel8.Controls.Add(Me.cmdDoImport)
        Me.Panel8.Controls.Add(Me.chkAccountDone)
        Me.Panel8.Controls.Add(Me.chkDebtor2Done)
        Me.Panel8.Controls.Add(Me.chkCreditorDone)
        Me.Panel8.Controls.Add(Me.chkDebtor1Done)
        Me.Panel8.Location = New System.Drawing.Point(10, 77)
        Me.Panel8.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(534, 74)
        Me.Panel8.TabIndex = 1574
        '
        'lblAccountType
        '
        Me.lblAccountType.AutoSize = True
        Me.lblAccountType.BackColor = System.Drawing.Color.Transparent
        Me.lblAccountType.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccountType.Location = New System.Drawing.Point(4, 45)
        Me.lblAccountType.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.lblAccountType.Name = "lblAccountType"
        Me.lblAccountType.Size = New System.Drawing.Size(171, 17)
        Me.lblAccountType.TabIndex = 1646
        Me.lblAccountType.Text = "Account Type: Collections"
        Me.lblAccountType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'FrmImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackgroundImage = My.Resources.Resources.lgrey016
        Me.ClientSize = New System.Drawing.Size(1008, 704)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.cmdXML2Access)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdExcel2XML)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "FrmImport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DraraFen - Import"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.TabControl1.ResumeLayout(False)
        Me.TabInstructions.ResumeLayout(False)
        Me.pnlWizard1.ResumeLayout(False)
        Me.TabAccountInfo.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabAccountInfo2.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.TabCreditorInfo.ResumeLayout(False)
        Me.pnlWizard3.ResumeLayout(False)
        Me.pnlWizard3.PerformLayout()
        Me.TabDebtor1Info.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.TabDebtor2Info.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TabEmployerBanking.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.TabMisc.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
