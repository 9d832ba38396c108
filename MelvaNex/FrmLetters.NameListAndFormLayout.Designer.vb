Partial Class FrmLetters
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart12()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLetters))
        Me.cmdNew.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNew.Location = New System.Drawing.Point(385, 150)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNew.Size = New System.Drawing.Size(83, 31)
        Me.cmdNew.TabIndex = 3035
        Me.cmdNew.TabStop = False
        Me.cmdNew.Text = "New"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'lstNameList
        '
        Me.lstNameList.BackColor = System.Drawing.SystemColors.Window
        Me.lstNameList.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstNameList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstNameList.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstNameList.ItemHeight = 16
        Me.lstNameList.Location = New System.Drawing.Point(462, 240)
        Me.lstNameList.Name = "lstNameList"
        Me.lstNameList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstNameList.Size = New System.Drawing.Size(307, 260)
        Me.lstNameList.Sorted = True
        Me.lstNameList.TabIndex = 3034
        Me.lstNameList.TabStop = False
        '
        'cmdLetterSave
        '
        Me.cmdLetterSave.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLetterSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLetterSave.Enabled = False
        Me.cmdLetterSave.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLetterSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLetterSave.Location = New System.Drawing.Point(524, 150)
        Me.cmdLetterSave.Name = "cmdLetterSave"
        Me.cmdLetterSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLetterSave.Size = New System.Drawing.Size(83, 31)
        Me.cmdLetterSave.TabIndex = 3033
        Me.cmdLetterSave.TabStop = False
        Me.cmdLetterSave.Text = "Save"
        Me.cmdLetterSave.UseVisualStyleBackColor = True
        '
        'Label247
        '
        Me.Label247.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label247.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label247.Location = New System.Drawing.Point(3, 14)
        Me.Label247.Name = "Label247"
        Me.Label247.Size = New System.Drawing.Size(297, 134)
        Me.Label247.TabIndex = 3043
        Me.Label247.Text = resources.GetString("Label247.Text")
        Me.Label247.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Panel67
        '
        Me.Panel67.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Panel67.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel67.Controls.Add(Me.chkDebtor)
        Me.Panel67.Controls.Add(Me.chkCreditor)
        Me.Panel67.Controls.Add(Me.Label67)
        Me.Panel67.Controls.Add(Me.Label66)
        Me.Panel67.Controls.Add(Me.Label65)
        Me.Panel67.Controls.Add(Me.LinkLabel4)
        Me.Panel67.Location = New System.Drawing.Point(334, 261)
        Me.Panel67.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(340, 182)
        Me.Panel67.TabIndex = 3095
        Me.Panel67.Visible = False
        '
        'chkDebtor
        '
        Me.chkDebtor.AutoSize = True
        Me.chkDebtor.BackColor = System.Drawing.Color.Transparent
        Me.chkDebtor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDebtor.Location = New System.Drawing.Point(222, 145)
        Me.chkDebtor.Name = "chkDebtor"
        Me.chkDebtor.Size = New System.Drawing.Size(70, 21)
        Me.chkDebtor.TabIndex = 3032
        Me.chkDebtor.TabStop = False
        Me.chkDebtor.Text = "Debtor"
        Me.chkDebtor.UseVisualStyleBackColor = False
        '
        'chkCreditor
        '
        Me.chkCreditor.AutoSize = True
        Me.chkCreditor.BackColor = System.Drawing.Color.Transparent
        Me.chkCreditor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCreditor.Location = New System.Drawing.Point(49, 145)
        Me.chkCreditor.Name = "chkCreditor"
        Me.chkCreditor.Size = New System.Drawing.Size(77, 21)
        Me.chkCreditor.TabIndex = 3031
        Me.chkCreditor.TabStop = False
        Me.chkCreditor.Text = "Creditor"
        Me.chkCreditor.UseVisualStyleBackColor = False
        '
        'Label67
        '
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label67.Location = New System.Drawing.Point(4, 106)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(328, 24)
        Me.Label67.TabIndex = 3030
        Me.Label67.Text = "Select either Creditor or Debtor (or neither)"
        Me.Label67.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(9, 86)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(65, 13)
        Me.Label66.TabIndex = 3029
        Me.Label66.Text = "Document:  "
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Red
        Me.Label65.Location = New System.Drawing.Point(4, 34)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(328, 38)
        Me.Label65.TabIndex = 3028
        Me.Label65.Text = "Do you want to print a blank #10 envelope for this letter:"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel4.Location = New System.Drawing.Point(280, 12)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(48, 17)
        Me.LinkLabel4.TabIndex = 3027
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Close"
        '
        'lblPreferencesMainHeader
        '
        Me.lblPreferencesMainHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblPreferencesMainHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPreferencesMainHeader.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPreferencesMainHeader.ForeColor = System.Drawing.Color.Red
        Me.lblPreferencesMainHeader.Location = New System.Drawing.Point(10, 12)
        Me.lblPreferencesMainHeader.Name = "lblPreferencesMainHeader"
        Me.lblPreferencesMainHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPreferencesMainHeader.Size = New System.Drawing.Size(981, 35)
        Me.lblPreferencesMainHeader.TabIndex = 3098
        Me.lblPreferencesMainHeader.Text = "Documents and Letters Menu"
        Me.lblPreferencesMainHeader.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdCancel
        '
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(880, 12)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(118, 46)
        Me.cmdCancel.TabIndex = 3099
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSave.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSave.Location = New System.Drawing.Point(734, 12)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSave.Size = New System.Drawing.Size(118, 46)
        Me.cmdSave.TabIndex = 3097
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(5, 690)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(997, 3)
        Me.Label2.TabIndex = 3100
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label4.Location = New System.Drawing.Point(5, 63)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(3, 630)
        Me.Label4.TabIndex = 3101
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(1000, 63)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(3, 630)
        Me.Label1.TabIndex = 3102
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(5, 63)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(998, 3)
        Me.Label3.TabIndex = 3103
        '
        'FrmLetters
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackgroundImage = My.Resources.Resources.lgrey016
        Me.ClientSize = New System.Drawing.Size(1008, 704)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblPreferencesMainHeader)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel67)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmLetters"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DraraFen - Letters Menu"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.TabControl1.ResumeLayout(False)
        Me.TabCollectionLetters.ResumeLayout(False)
        Me.TabControl5.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel49.ResumeLayout(False)
        Me.Panel49.PerformLayout()
        Me.pnlClientWatchC1.ResumeLayout(False)
        Me.pnlClientWatchC1.PerformLayout()
        Me.Panel13.ResumeLayout(False)
        Me.Panel13.PerformLayout()
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel15.ResumeLayout(False)
        Me.Panel15.PerformLayout()
        Me.Panel16.ResumeLayout(False)
        Me.Panel16.PerformLayout()
        Me.Panel17.ResumeLayout(False)
        Me.Panel17.PerformLayout()
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.Panel19.ResumeLayout(False)
        Me.Panel19.PerformLayout()
        Me.Panel20.ResumeLayout(False)
        Me.Panel20.PerformLayout()
        Me.Panel21.ResumeLayout(False)
        Me.Panel21.PerformLayout()
        Me.Panel22.ResumeLayout(False)
        Me.Panel22.PerformLayout()
        Me.Panel23.ResumeLayout(False)
        Me.Panel23.PerformLayout()
        Me.Panel24.ResumeLayout(False)
        Me.Panel24.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.Panel48.ResumeLayout(False)
        Me.Panel48.PerformLayout()
        Me.pnlClientWatchC2.ResumeLayout(False)
        Me.pnlClientWatchC2.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.Panel50.ResumeLayout(False)
        Me.Panel50.PerformLayout()
        Me.pnlClientWatchC3.ResumeLayout(False)
        Me.pnlClientWatchC3.PerformLayout()
        Me.TabJudgmentLetters.ResumeLayout(False)
        Me.TabControl4.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel47.ResumeLayout(False)
        Me.Panel47.PerformLayout()
        Me.Panel12.ResumeLayout(False)
        Me.Panel12.PerformLayout()
        Me.Panel11.ResumeLayout(False)
        Me.Panel11.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel45.ResumeLayout(False)
        Me.Panel45.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.pnlClientWatchJ1.ResumeLayout(False)
        Me.pnlClientWatchJ1.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.Panel51.ResumeLayout(False)
        Me.Panel51.PerformLayout()
        Me.pnlClientWatchJ2.ResumeLayout(False)
        Me.pnlClientWatchJ2.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.Panel52.ResumeLayout(False)
        Me.Panel52.PerformLayout()
        Me.pnlClientWatchJ3.ResumeLayout(False)
        Me.pnlClientWatchJ3.PerformLayout()
        Me.TabSolicitationLetters.ResumeLayout(False)
        Me.TabSolicitationLetters.PerformLayout()
        Me.Panel25.ResumeLayout(False)
        Me.Panel25.PerformLayout()
        Me.Panel26.ResumeLayout(False)
        Me.Panel26.PerformLayout()
        Me.Panel27.ResumeLayout(False)
        Me.Panel27.PerformLayout()
        Me.Panel28.ResumeLayout(False)
        Me.Panel28.PerformLayout()
        Me.Panel29.ResumeLayout(False)
        Me.Panel29.PerformLayout()
        Me.Panel30.ResumeLayout(False)
        Me.Panel30.PerformLayout()
        Me.Panel31.ResumeLayout(False)
        Me.Panel31.PerformLayout()
        Me.Panel32.ResumeLayout(False)
        Me.Panel32.PerformLayout()
        Me.Panel33.ResumeLayout(False)
        Me.Panel33.PerformLayout()
        Me.Panel34.ResumeLayout(False)
        Me.Panel34.PerformLayout()
        Me.Panel35.ResumeLayout(False)
        Me.Panel35.PerformLayout()
        Me.Panel36.ResumeLayout(False)
        Me.Panel36.PerformLayout()
        Me.TabNonScheduled.ResumeLayout(False)
        Me.TabNonScheduled.PerformLayout()
        Me.Panel67.ResumeLayout(False)
        Me.Panel67.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

End Class
