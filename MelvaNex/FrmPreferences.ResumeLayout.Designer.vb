Partial Class FrmPreferences
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart11()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPreferences))
        '
        'txtNotes
        '
        txtNotes.Name = "txtNotes"
        txtNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        txtNotes.Size = New System.Drawing.Size(400, 76)
        txtNotes.TabIndex = 1543
        txtNotes.Text = ""
        '
        'TextBox31
        '
        TextBox31.AcceptsReturn = True
        TextBox31.BackColor = System.Drawing.SystemColors.Window
        TextBox31.Cursor = System.Windows.Forms.Cursors.IBeam
        TextBox31.Enabled = False
        TextBox31.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBox31.ForeColor = System.Drawing.SystemColors.WindowText
        TextBox31.Location = New System.Drawing.Point(204, 328)
        TextBox31.MaxLength = 3
        TextBox31.Name = "TextBox31"
        TextBox31.RightToLeft = System.Windows.Forms.RightToLeft.No
        TextBox31.Size = New System.Drawing.Size(43, 22)
        TextBox31.TabIndex = 1542
        '
        'Button4
        '
        Button4.BackColor = System.Drawing.SystemColors.Control
        Button4.Cursor = System.Windows.Forms.Cursors.Default
        Button4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button4.ForeColor = System.Drawing.SystemColors.ControlText
        Button4.Location = New System.Drawing.Point(337, 97)
        Button4.Name = "Button4"
        Button4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Button4.Size = New System.Drawing.Size(110, 31)
        Button4.TabIndex = 1541
        Button4.Text = "Delete Group"
        Button4.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Button3.BackColor = System.Drawing.SystemColors.Control
        Button3.Cursor = System.Windows.Forms.Cursors.Default
        Button3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button3.ForeColor = System.Drawing.SystemColors.ControlText
        Button3.Location = New System.Drawing.Point(47, 304)
        Button3.Name = "Button3"
        Button3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Button3.Size = New System.Drawing.Size(83, 31)
        Button3.TabIndex = 1540
        Button3.Text = "Add New"
        Button3.UseVisualStyleBackColor = True
        '
        'Label333
        '
        Label333.AutoSize = True
        Label333.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label333.Location = New System.Drawing.Point(556, 142)
        Label333.Name = "Label333"
        Label333.Size = New System.Drawing.Size(192, 16)
        Label333.TabIndex = 1539
        Label333.Text = "Enter a new User Group Below:"
        Label333.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtGroupName
        '
        txtGroupName.AcceptsReturn = True
        txtGroupName.BackColor = System.Drawing.SystemColors.Window
        txtGroupName.Cursor = System.Windows.Forms.Cursors.IBeam
        txtGroupName.Enabled = False
        txtGroupName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtGroupName.ForeColor = System.Drawing.SystemColors.WindowText
        txtGroupName.Location = New System.Drawing.Point(556, 165)
        txtGroupName.MaxLength = 60
        txtGroupName.Name = "txtGroupName"
        txtGroupName.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtGroupName.Size = New System.Drawing.Size(400, 22)
        txtGroupName.TabIndex = 1538
        '
        'lblGroupName
        '
        lblGroupName.BackColor = System.Drawing.SystemColors.Info
        lblGroupName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblGroupName.Cursor = System.Windows.Forms.Cursors.Default
        lblGroupName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblGroupName.ForeColor = System.Drawing.SystemColors.ControlText
        lblGroupName.Location = New System.Drawing.Point(33, 142)
        lblGroupName.Name = "lblGroupName"
        lblGroupName.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblGroupName.Size = New System.Drawing.Size(488, 19)
        lblGroupName.TabIndex = 1537
        lblGroupName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboUserGroups
        '
        cboUserGroups.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboUserGroups.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboUserGroups.FormattingEnabled = True
        cboUserGroups.Location = New System.Drawing.Point(33, 165)
        cboUserGroups.Name = "cboUserGroups"
        cboUserGroups.Size = New System.Drawing.Size(488, 21)
        cboUserGroups.Sorted = True
        cboUserGroups.TabIndex = 1421
        cboUserGroups.TabStop = False
        '
        'Label332
        '
        Label332.AutoSize = True
        Label332.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label332.Location = New System.Drawing.Point(33, 122)
        Label332.Name = "Label332"
        Label332.Size = New System.Drawing.Size(261, 16)
        Label332.TabIndex = 1422
        Label332.Text = "Select an Existing User Group for this User:"
        Label332.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkIndy
        '
        chkIndy.AutoSize = True
        chkIndy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        chkIndy.Location = New System.Drawing.Point(205, 302)
        chkIndy.Name = "chkIndy"
        chkIndy.Size = New System.Drawing.Size(312, 20)
        chkIndy.TabIndex = 629
        chkIndy.TabStop = False
        chkIndy.Text = "Set this User Group as an Independent Collector"
        chkIndy.UseVisualStyleBackColor = True
        '
        'lblIndyUser
        '
        lblIndyUser.AutoSize = True
        lblIndyUser.BackColor = System.Drawing.Color.Transparent
        lblIndyUser.Cursor = System.Windows.Forms.Cursors.Default
        lblIndyUser.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblIndyUser.ForeColor = System.Drawing.SystemColors.ControlText
        lblIndyUser.Location = New System.Drawing.Point(30, 29)
        lblIndyUser.Name = "lblIndyUser"
        lblIndyUser.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblIndyUser.Size = New System.Drawing.Size(40, 16)
        lblIndyUser.TabIndex = 364
        lblIndyUser.Text = "User:"
        lblIndyUser.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdCloseIndy
        '
        cmdCloseIndy.BackColor = System.Drawing.SystemColors.Control
        cmdCloseIndy.Cursor = System.Windows.Forms.Cursors.Default
        cmdCloseIndy.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdCloseIndy.ForeColor = System.Drawing.SystemColors.ControlText
        cmdCloseIndy.Location = New System.Drawing.Point(846, 39)
        cmdCloseIndy.Name = "cmdCloseIndy"
        cmdCloseIndy.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdCloseIndy.Size = New System.Drawing.Size(118, 46)
        cmdCloseIndy.TabIndex = 1
        cmdCloseIndy.Text = "Close Panel"
        cmdCloseIndy.UseVisualStyleBackColor = True
        '
        'Label348
        '
        Label348.BackColor = System.Drawing.Color.Transparent
        Label348.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label348.ForeColor = System.Drawing.Color.Red
        Label348.Location = New System.Drawing.Point(1, 130)
        Label348.Name = "Label348"
        Label348.Size = New System.Drawing.Size(974, 30)
        Label348.TabIndex = 1680
        Label348.Text = "Feature Comming Soon! (Maybe)"
        Label348.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button1
        '
        Button1.Enabled = False
        Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Button1.Location = New System.Drawing.Point(5, 3)
        Button1.Name = "Button1"
        Button1.Size = New System.Drawing.Size(170, 43)
        Button1.TabIndex = 3131
        Button1.TabStop = False
        Button1.Text = "View ClientWatch 'Notes' For Each Doc"
        Button1.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Panel1.BackColor = System.Drawing.Color.Cyan
        Panel1.Controls.Add(Label402)
        Panel1.Controls.Add(LstDB)
        Panel1.Location = New System.Drawing.Point(304, 273)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(400, 159)
        Panel1.TabIndex = 3236
        Panel1.Visible = False
        '
        'Label402
        '
        Label402.BackColor = System.Drawing.Color.Transparent
        Label402.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label402.Location = New System.Drawing.Point(21, 17)
        Label402.Name = "Label402"
        Label402.Size = New System.Drawing.Size(360, 31)
        Label402.TabIndex = 182
        Label402.Text = "Select which database you want to look at:"
        Label402.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LstDB
        '
        LstDB.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LstDB.FormattingEnabled = True
        LstDB.ItemHeight = 14
        LstDB.Location = New System.Drawing.Point(21, 53)
        LstDB.Name = "LstDB"
        LstDB.Size = New System.Drawing.Size(360, 88)
        LstDB.TabIndex = 137
        LstDB.TabStop = False
        '
        'Label1
        '
        Label1.BackColor = System.Drawing.SystemColors.WindowText
        Label1.Location = New System.Drawing.Point(14, 72)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(984, 3)
        Label1.TabIndex = 3238
        '
        'FrmPreferences
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackgroundImage = My.Resources.Resources.lgrey016
        Me.ClientSize = New System.Drawing.Size(1008, 704)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblPreferencesMainHeader)
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.CmdSave)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "FrmPreferences"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DraraFen - Preferences"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.TabControl1.ResumeLayout(False)
        Me.TabCompanyInfo.ResumeLayout(False)
        Me.TabCompanyInfo.PerformLayout()
        Me.TabAttachedDocuments.ResumeLayout(False)
        Me.Panel18.ResumeLayout(False)
        Me.Panel18.PerformLayout()
        Me.TabClientWatch.ResumeLayout(False)
        Me.pnlClientWatch.ResumeLayout(False)
        Me.pnlClientWatch.PerformLayout()
        Me.TabColors.ResumeLayout(False)
        Me.pnlColors.ResumeLayout(False)
        Me.pnlColors.PerformLayout()
        Me.TabDebtPools.ResumeLayout(False)
        Me.pnlDebtPools.ResumeLayout(False)
        Me.pnlDebtPools.PerformLayout()
        Me.TabDefaultSettings.ResumeLayout(False)
        Me.TabDefaultSettings.PerformLayout()
        Me.TabEmailSettings.ResumeLayout(False)
        Me.panelcover.ResumeLayout(False)
        Me.panelcover.PerformLayout()
        Me.TabJudgmentType_CollectionAccountType.ResumeLayout(False)
        Me.Panel38.ResumeLayout(False)
        Me.Panel38.PerformLayout()
        Me.TabCollectionLetters.ResumeLayout(False)
        Me.TabLetterHead.ResumeLayout(False)
        Me.pnlLetterHeads.ResumeLayout(False)
        Me.pnlLetterHeads.PerformLayout()
        Me.TabOther.ResumeLayout(False)
        Me.pnlOther.ResumeLayout(False)
        Me.pnlOther.PerformLayout()
        Me.TabRemoteCollectors.ResumeLayout(False)
        Me.pnlRemote.ResumeLayout(False)
        Me.pnlRemote.PerformLayout()
        Me.TabSearches.ResumeLayout(False)
        Me.TabSearches.PerformLayout()
        Me.TabStateRates.ResumeLayout(False)
        Me.pnlStateInterest.ResumeLayout(False)
        Me.pnlStateInterest.PerformLayout()
        Me.TabStatus1.ResumeLayout(False)
        Me.pnlStatus1.ResumeLayout(False)
        Me.pnlStatus1.PerformLayout()
        Me.TabStatus2.ResumeLayout(False)
        Me.Panel44.ResumeLayout(False)
        Me.Panel44.PerformLayout()
        Me.TabUsers.ResumeLayout(False)
        Me.pnlUsers.ResumeLayout(False)
        Me.pnlUsers.PerformLayout()
        Me.Panel46.ResumeLayout(False)
        Me.Panel46.PerformLayout()
        Me.TabControl3.ResumeLayout(False)
        Me.tabGeneral1.ResumeLayout(False)
        Me.tabGeneral1.PerformLayout()
        Me.tabGeneral2.ResumeLayout(False)
        Me.tabGeneral2.PerformLayout()
        Me.tabAccountScreen.ResumeLayout(False)
        Me.tabAccountScreen.PerformLayout()
        Me.tabToDoList.ResumeLayout(False)
        Me.tabToDoList.PerformLayout()
        Me.TabUserDefined1.ResumeLayout(False)
        Me.pnlUserDefined.ResumeLayout(False)
        Me.pnlUserDefined.PerformLayout()
        Me.TabUserDefined2.ResumeLayout(False)
        Me.Panel37.ResumeLayout(False)
        Me.Panel37.PerformLayout()
        Me.Panel40.ResumeLayout(False)
        Me.Panel40.PerformLayout()
        Me.Panel43.ResumeLayout(False)
        Me.Panel43.PerformLayout()
        Me.Panel42.ResumeLayout(False)
        Me.Panel42.PerformLayout()
        Me.TabUserDefined3.ResumeLayout(False)
        Me.Panel41.ResumeLayout(False)
        Me.Panel41.PerformLayout()
        Me.TabUserDefined4.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.TabUserPools.ResumeLayout(False)
        Me.pnlUserPools.ResumeLayout(False)
        Me.pnlUserPools.PerformLayout()
        Me.Panel39.ResumeLayout(False)
        Me.Panel39.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
