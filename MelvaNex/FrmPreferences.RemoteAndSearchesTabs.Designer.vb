Partial Class FrmPreferences
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPreferences))
        Me.lblJCMonthlyStatement.Location = New System.Drawing.Point(17, 67)
        Me.lblJCMonthlyStatement.Name = "lblJCMonthlyStatement"
        Me.lblJCMonthlyStatement.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJCMonthlyStatement.Size = New System.Drawing.Size(27, 22)
        Me.lblJCMonthlyStatement.TabIndex = 687
        Me.lblJCMonthlyStatement.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblJCMonthlyStatement.Visible = False
        '
        'Label175
        '
        Me.Label175.BackColor = System.Drawing.Color.Transparent
        Me.Label175.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label175.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label175.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label175.Location = New System.Drawing.Point(390, 234)
        Me.Label175.Name = "Label175"
        Me.Label175.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label175.Size = New System.Drawing.Size(208, 87)
        Me.Label175.TabIndex = 605
        Me.Label175.Text = "This sets the default list box on the main menu for the type of account you want " &
    "to see when you go to the main menu."
        Me.Label175.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label242
        '
        Me.Label242.BackColor = System.Drawing.Color.Transparent
        Me.Label242.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label242.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label242.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label242.Location = New System.Drawing.Point(17, 201)
        Me.Label242.Name = "Label242"
        Me.Label242.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label242.Size = New System.Drawing.Size(340, 15)
        Me.Label242.TabIndex = 674
        Me.Label242.Text = "Creditor Statement of Account - One Account:"
        Me.Label242.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label252
        '
        Me.Label252.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label252.Location = New System.Drawing.Point(378, 99)
        Me.Label252.Name = "Label252"
        Me.Label252.Size = New System.Drawing.Size(3, 385)
        Me.Label252.TabIndex = 697
        '
        'lblJCPayments
        '
        Me.lblJCPayments.BackColor = System.Drawing.SystemColors.Info
        Me.lblJCPayments.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJCPayments.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJCPayments.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJCPayments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJCPayments.Location = New System.Drawing.Point(17, 66)
        Me.lblJCPayments.Name = "lblJCPayments"
        Me.lblJCPayments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJCPayments.Size = New System.Drawing.Size(27, 22)
        Me.lblJCPayments.TabIndex = 690
        Me.lblJCPayments.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblJCPayments.Visible = False
        '
        'cmdDeleteAccounts
        '
        Me.cmdDeleteAccounts.AutoSize = True
        Me.cmdDeleteAccounts.Location = New System.Drawing.Point(393, 374)
        Me.cmdDeleteAccounts.Name = "cmdDeleteAccounts"
        Me.cmdDeleteAccounts.Size = New System.Drawing.Size(171, 27)
        Me.cmdDeleteAccounts.TabIndex = 615
        Me.cmdDeleteAccounts.Text = "Delete Purged Accounts"
        Me.cmdDeleteAccounts.UseVisualStyleBackColor = True
        Me.cmdDeleteAccounts.Visible = False
        '
        'Label253
        '
        Me.Label253.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label253.Location = New System.Drawing.Point(9, 99)
        Me.Label253.Name = "Label253"
        Me.Label253.Size = New System.Drawing.Size(369, 3)
        Me.Label253.TabIndex = 696
        '
        'lblJCStatusReport
        '
        Me.lblJCStatusReport.BackColor = System.Drawing.SystemColors.Info
        Me.lblJCStatusReport.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJCStatusReport.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJCStatusReport.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJCStatusReport.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJCStatusReport.Location = New System.Drawing.Point(17, 69)
        Me.lblJCStatusReport.Name = "lblJCStatusReport"
        Me.lblJCStatusReport.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJCStatusReport.Size = New System.Drawing.Size(27, 22)
        Me.lblJCStatusReport.TabIndex = 689
        Me.lblJCStatusReport.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblJCStatusReport.Visible = False
        '
        'cboJCStatusReport
        '
        Me.cboJCStatusReport.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJCStatusReport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboJCStatusReport.FormattingEnabled = True
        Me.cboJCStatusReport.Items.AddRange(New Object() {"Statement - Style 1", "Statement - Custom Header; Style 1"})
        Me.cboJCStatusReport.Location = New System.Drawing.Point(17, 264)
        Me.cboJCStatusReport.Name = "cboJCStatusReport"
        Me.cboJCStatusReport.Size = New System.Drawing.Size(340, 23)
        Me.cboJCStatusReport.TabIndex = 3018
        Me.cboJCStatusReport.TabStop = False
        '
        'txtExpiringAgreement
        '
        Me.txtExpiringAgreement.BackColor = System.Drawing.SystemColors.Window
        Me.txtExpiringAgreement.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExpiringAgreement.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExpiringAgreement.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtExpiringAgreement.Location = New System.Drawing.Point(611, 230)
        Me.txtExpiringAgreement.MaxLength = 3
        Me.txtExpiringAgreement.Name = "txtExpiringAgreement"
        Me.txtExpiringAgreement.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtExpiringAgreement.Size = New System.Drawing.Size(29, 22)
        Me.txtExpiringAgreement.TabIndex = 6
        Me.txtExpiringAgreement.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label255
        '
        Me.Label255.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label255.Location = New System.Drawing.Point(9, 99)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(3, 385)
        Me.Label255.TabIndex = 694
        '
        'cboJCStatementofAccount
        '
        Me.cboJCStatementofAccount.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJCStatementofAccount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboJCStatementofAccount.FormattingEnabled = True
        Me.cboJCStatementofAccount.Items.AddRange(New Object() {"Statement - Style 1", "Statement - Custom Header; Style 1"})
        Me.cboJCStatementofAccount.Location = New System.Drawing.Point(17, 217)
        Me.cboJCStatementofAccount.Name = "cboJCStatementofAccount"
        Me.cboJCStatementofAccount.Size = New System.Drawing.Size(340, 23)
        Me.cboJCStatementofAccount.TabIndex = 3017
        Me.cboJCStatementofAccount.TabStop = False
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.BackColor = System.Drawing.Color.Transparent
        Me.Label177.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label177.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label177.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label177.Location = New System.Drawing.Point(642, 234)
        Me.Label177.Name = "Label177"
        Me.Label177.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label177.Size = New System.Drawing.Size(189, 15)
        Me.Label177.TabIndex = 609
        Me.Label177.Text = "Days before expiring agreements"
        Me.Label177.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblJCStatementofAccount
        '
        Me.lblJCStatementofAccount.BackColor = System.Drawing.SystemColors.Info
        Me.lblJCStatementofAccount.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJCStatementofAccount.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJCStatementofAccount.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJCStatementofAccount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJCStatementofAccount.Location = New System.Drawing.Point(17, 66)
        Me.lblJCStatementofAccount.Name = "lblJCStatementofAccount"
        Me.lblJCStatementofAccount.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJCStatementofAccount.Size = New System.Drawing.Size(27, 22)
        Me.lblJCStatementofAccount.TabIndex = 688
        Me.lblJCStatementofAccount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblJCStatementofAccount.Visible = False
        '
        'Label246
        '
        Me.Label246.BackColor = System.Drawing.Color.Transparent
        Me.Label246.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label246.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label246.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label246.Location = New System.Drawing.Point(17, 342)
        Me.Label246.Name = "Label246"
        Me.Label246.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label246.Size = New System.Drawing.Size(355, 15)
        Me.Label246.TabIndex = 691
        Me.Label246.Text = "Debtor Statement of Account - One Account:"
        Me.Label246.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtExpiringSOL
        '
        Me.txtExpiringSOL.BackColor = System.Drawing.SystemColors.Window
        Me.txtExpiringSOL.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtExpiringSOL.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExpiringSOL.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtExpiringSOL.Location = New System.Drawing.Point(611, 260)
        Me.txtExpiringSOL.MaxLength = 3
        Me.txtExpiringSOL.Name = "txtExpiringSOL"
        Me.txtExpiringSOL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtExpiringSOL.Size = New System.Drawing.Size(29, 22)
        Me.txtExpiringSOL.TabIndex = 7
        Me.txtExpiringSOL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label244
        '
        Me.Label244.BackColor = System.Drawing.Color.Transparent
        Me.Label244.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label244.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label244.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label244.Location = New System.Drawing.Point(17, 154)
        Me.Label244.Name = "Label244"
        Me.Label244.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label244.Size = New System.Drawing.Size(355, 15)
        Me.Label244.TabIndex = 680
        Me.Label244.Text = "Creditor Monthly Statement - All Payments Owed Creditor:"
        Me.Label244.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label245
        '
        Me.Label245.BackColor = System.Drawing.Color.Transparent
        Me.Label245.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label245.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label245.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label245.Location = New System.Drawing.Point(17, 295)
        Me.Label245.Name = "Label245"
        Me.Label245.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label245.Size = New System.Drawing.Size(355, 15)
        Me.Label245.TabIndex = 683
        Me.Label245.Text = "Payments Made To Creditor - One Account:"
        Me.Label245.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label178
        '
        Me.Label178.AutoSize = True
        Me.Label178.BackColor = System.Drawing.Color.Transparent
        Me.Label178.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label178.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label178.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label178.Location = New System.Drawing.Point(642, 264)
        Me.Label178.Name = "Label178"
        Me.Label178.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label178.Size = New System.Drawing.Size(146, 15)
        Me.Label178.TabIndex = 611
        Me.Label178.Text = "Days before expiring SOL"
        Me.Label178.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboJCMonthlyStatement
        '
        Me.cboJCMonthlyStatement.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJCMonthlyStatement.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboJCMonthlyStatement.FormattingEnabled = True
        Me.cboJCMonthlyStatement.Items.AddRange(New Object() {"Statement - Style 1", "Statement - Custom Header; Style 1", "", "Statement - Style 2", "Statement - Custom Header; Style 2"})
        Me.cboJCMonthlyStatement.Location = New System.Drawing.Point(17, 170)
        Me.cboJCMonthlyStatement.Name = "cboJCMonthlyStatement"
        Me.cboJCMonthlyStatement.Size = New System.Drawing.Size(340, 23)
        Me.cboJCMonthlyStatement.TabIndex = 3016
        Me.cboJCMonthlyStatement.TabStop = False
        '
        'Label403
        '
        Me.Label403.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label403.ForeColor = System.Drawing.Color.Red
        Me.Label403.Location = New System.Drawing.Point(152, 236)
        Me.Label403.Name = "Label403"
        Me.Label403.Size = New System.Drawing.Size(674, 63)
        Me.Label403.TabIndex = 3032
        Me.Label403.Text = "You Need an Internet Connection to Use This Feature!  Or You Have Logged In From " &
    "a Remote Computer!"
        Me.Label403.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabRemoteCollectors
        '
        Me.TabRemoteCollectors.BackColor = System.Drawing.Color.Transparent
        Me.TabRemoteCollectors.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabRemoteCollectors.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabRemoteCollectors.Controls.Add(Me.pnlRemote)
        Me.TabRemoteCollectors.Controls.Add(Me.Label341)
        Me.TabRemoteCollectors.Location = New System.Drawing.Point(4, 109)
        Me.TabRemoteCollectors.Name = "TabRemoteCollectors"
        Me.TabRemoteCollectors.Size = New System.Drawing.Size(976, 502)
        Me.TabRemoteCollectors.TabIndex = 15
        Me.TabRemoteCollectors.Text = "  Remote Users  "
        Me.TabRemoteCollectors.UseVisualStyleBackColor = True
        '
        'pnlRemote
        '
        Me.pnlRemote.BackgroundImage = My.Resources.Resources.lgrey016
        Me.pnlRemote.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlRemote.Controls.Add(Me.lblRemoteUsersHeader)
        Me.pnlRemote.Controls.Add(Me.Label310)
        Me.pnlRemote.Controls.Add(Me.txtCompanyId)
        Me.pnlRemote.Controls.Add(Me.Label309)
        Me.pnlRemote.Controls.Add(Me.Label295)
        Me.pnlRemote.Controls.Add(Me.Label308)
        Me.pnlRemote.Controls.Add(Me.Label299)
        Me.pnlRemote.Controls.Add(Me.Label307)
        Me.pnlRemote.Controls.Add(Me.Label298)
        Me.pnlRemote.Controls.Add(Me.Label306)
        Me.pnlRemote.Controls.Add(Me.Label297)
        Me.pnlRemote.Controls.Add(Me.Label305)
        Me.pnlRemote.Controls.Add(Me.Label296)
        Me.pnlRemote.Controls.Add(Me.Label304)
        Me.pnlRemote.Controls.Add(Me.lstRemote)
        Me.pnlRemote.Controls.Add(Me.Label303)
        Me.pnlRemote.Controls.Add(Me.lblCount)
        Me.pnlRemote.Controls.Add(Me.Label302)
        Me.pnlRemote.Controls.Add(Me.txtNewID)
        Me.pnlRemote.Controls.Add(Me.Label300)
        Me.pnlRemote.Controls.Add(Me.Label301)
        Me.pnlRemote.Controls.Add(Me.cmdEnter)
        Me.pnlRemote.Controls.Add(Me.cmdRemove)
        Me.pnlRemote.Controls.Add(Me.lblNewID)
        Me.pnlRemote.Controls.Add(Me.lblCompanyName)
        Me.pnlRemote.Location = New System.Drawing.Point(1, 1)
        Me.pnlRemote.Name = "pnlRemote"
        Me.pnlRemote.Size = New System.Drawing.Size(970, 494)
        Me.pnlRemote.TabIndex = 1617
        '
        'lblRemoteUsersHeader
        '
        Me.lblRemoteUsersHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblRemoteUsersHeader.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRemoteUsersHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRemoteUsersHeader.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemoteUsersHeader.ForeColor = System.Drawing.Color.Red
        Me.lblRemoteUsersHeader.Location = New System.Drawing.Point(20, 17)
        Me.lblRemoteUsersHeader.Name = "lblRemoteUsersHeader"
        Me.lblRemoteUsersHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRemoteUsersHeader.Size = New System.Drawing.Size(466, 76)
        Me.lblRemoteUsersHeader.TabIndex = 1617
        Me.lblRemoteUsersHeader.Text = "Remote Users"
        Me.lblRemoteUsersHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label310
        '
        Me.Label310.BackColor = System.Drawing.Color.Transparent
        Me.Label310.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label310.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label310.ForeColor = System.Drawing.Color.Red
        Me.Label310.Location = New System.Drawing.Point(28, 323)
        Me.Label310.Name = "Label310"
        Me.Label310.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label310.Size = New System.Drawing.Size(486, 22)
        Me.Label310.TabIndex = 1616
        Me.Label310.Text = "Enter New Remote Users Here - You Must Have Their Database Id Number"
        Me.Label310.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCompanyId
        '
        Me.txtCompanyId.BackColor = System.Drawing.Color.White
        Me.txtCompanyId.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyId.Location = New System.Drawing.Point(589, 139)
        Me.txtCompanyId.MaxLength = 34
        Me.txtCompanyId.Name = "txtCompanyId"
        Me.txtCompanyId.ReadOnly = True
        Me.txtCompanyId.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.txtCompanyId.Size = New System.Drawing.Size(295, 22)
        Me.txtCompanyId.TabIndex = 1587
        Me.txtCompanyId.Text = ""
        '
        'Label309
        '
        Me.Label309.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label309.Location = New System.Drawing.Point(24, 414)
        Me.Label309.Name = "Label309"
        Me.Label309.Size = New System.Drawing.Size(500, 3)
        Me.Label309.TabIndex = 1615
        '
        'Label295
        '
        Me.Label295.BackColor = System.Drawing.Color.Transparent
        Me.Label295.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label295.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label295.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label295.Location = New System.Drawing.Point(515, 21)
        Me.Label295.Name = "Label295"
        Me.Label295.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label295.Size = New System.Drawing.Size(443, 108)
        Me.Label295.TabIndex = 1588
        Me.Label295.Text = resources.GetString("Label295.Text")
        Me.Label295.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label308
        '
        Me.Label308.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label308.Location = New System.Drawing.Point(24, 309)
        Me.Label308.Name = "Label308"
        Me.Label308.Size = New System.Drawing.Size(500, 3)
        Me.Label308.TabIndex = 1614
        '
        'Label299
        '
        Me.Label299.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label299.Location = New System.Drawing.Point(511, 14)
        Me.Label299.Name = "Label299"
        Me.Label299.Size = New System.Drawing.Size(453, 3)
        Me.Label299.TabIndex = 1591
        '
        'Label307
        '
        Me.Label307.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label307.Location = New System.Drawing.Point(521, 309)
        Me.Label307.Name = "Label307"
        Me.Label307.Size = New System.Drawing.Size(3, 108)
        Me.Label307.TabIndex = 1613
        '
        'Label298
        '
        Me.Label298.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label298.Location = New System.Drawing.Point(961, 14)
        Me.Label298.Name = "Label298"
        Me.Label298.Size = New System.Drawing.Size(3, 160)
        Me.Label298.TabIndex = 1590
        '
        'Label306
        '
        Me.Label306.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label306.Location = New System.Drawing.Point(24, 309)
        Me.Label306.Name = "Label306"
        Me.Label306.Size = New System.Drawing.Size(3, 108)
        Me.Label306.TabIndex = 1612
        '
        'Label297
        '
        Me.Label297.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label297.Location = New System.Drawing.Point(511, 171)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(453, 3)
        Me.Label297.TabIndex = 1589
        '
        'Label305
        '
        Me.Label305.BackColor = System.Drawing.Color.Transparent
        Me.Label305.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label305.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label305.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label305.Location = New System.Drawing.Point(589, 178)
        Me.Label305.Name = "Label305"
        Me.Label305.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label305.Size = New System.Drawing.Size(295, 33)
        Me.Label305.TabIndex = 1611
        Me.Label305.Text = "Select Remote User from the list on the left"
        Me.Label305.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label296
        '
        Me.Label296.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label296.Location = New System.Drawing.Point(511, 14)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(3, 160)
        Me.Label296.TabIndex = 1592
        '
        'Label304
        '
        Me.Label304.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label304.Location = New System.Drawing.Point(576, 330)
        Me.Label304.Name = "Label304"
        Me.Label304.Size = New System.Drawing.Size(321, 3)
        Me.Label304.TabIndex = 1610
        '
        'lstRemote
        '
        Me.lstRemote.BackColor = System.Drawing.SystemColors.Window
        Me.lstRemote.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstRemote.Enabled = False
        Me.lstRemote.Font = New System.Drawing.Font("Courier New", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstRemote.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstRemote.ItemHeight = 17
        Me.lstRemote.Location = New System.Drawing.Point(24, 132)
        Me.lstRemote.Name = "lstRemote"
        Me.lstRemote.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstRemote.Size = New System.Drawing.Size(379, 123)
        Me.lstRemote.Sorted = True
        Me.lstRemote.TabIndex = 1593
        Me.lstRemote.TabStop = False
        '
        'Label303
        '
        Me.Label303.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label303.Location = New System.Drawing.Point(894, 171)
        Me.Label303.Name = "Label303"
        Me.Label303.Size = New System.Drawing.Size(3, 161)
        Me.Label303.TabIndex = 1609
        '
        'lblCount
        '
        Me.lblCount.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblCount.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCount.Location = New System.Drawing.Point(409, 216)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(70, 22)
        Me.lblCount.TabIndex = 1594
        Me.lblCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label302
        '
        Me.Label302.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label302.Location = New System.Drawing.Point(576, 171)
        Me.Label302.Name = "Label302"
        Me.Label302.Size = New System.Drawing.Size(3, 160)
        Me.Label302.TabIndex = 1608
        '
        'txtNewID
        '
        Me.txtNewID.AcceptsReturn = True
        Me.txtNewID.BackColor = System.Drawing.SystemColors.Window
        Me.txtNewID.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNewID.Enabled = False
        Me.txtNewID.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewID.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNewID.Location = New System.Drawing.Point(37, 374)
        Me.txtNewID.MaxLength = 50
        Me.txtNewID.Name = "txtNewID"
        Me.txtNewID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNewID.Size = New System.Drawing.Size(295, 22)
        Me.txtNewID.TabIndex = 1595
        '
        'Label300
        '
        Me.Label300.AutoSize = True
        Me.Label300.BackColor = System.Drawing.Color.Transparent
        Me.Label300.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label300.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label300.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label300.Location = New System.Drawing.Point(37, 356)
        Me.Label300.Name = "Label300"
        Me.Label300.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label300.Size = New System.Drawing.Size(283, 15)
        Me.Label300.TabIndex = 1596
        Me.Label300.Text = "Enter Database Id Number from your remote User:"
        Me.Label300.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label301
        '
        Me.Label301.BackColor = System.Drawing.Color.Transparent
        Me.Label301.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label301.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label301.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label301.Location = New System.Drawing.Point(24, 93)
        Me.Label301.Name = "Label301"
        Me.Label301.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label301.Size = New System.Drawing.Size(379, 33)
        Me.Label301.TabIndex = 1606
        Me.Label301.Text = "Click Below on Remote Collector to Select"
        Me.Label301.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cmdEnter
        '
        Me.cmdEnter.AutoSize = True
        Me.cmdEnter.BackColor = System.Drawing.SystemColors.Control
        Me.cmdEnter.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdEnter.Enabled = False
        Me.cmdEnter.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEnter.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdEnter.Location = New System.Drawing.Point(362, 369)
        Me.cmdEnter.Name = "cmdEnter"
        Me.cmdEnter.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdEnter.Size = New System.Drawing.Size(83, 34)
        Me.cmdEnter.TabIndex = 1597
        Me.cmdEnter.TabStop = False
        Me.cmdEnter.Text = "Enter"
        Me.cmdEnter.UseVisualStyleBackColor = True
        '
        'cmdRemove
        '
        Me.cmdRemove.AutoSize = True
        Me.cmdRemove.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRemove.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRemove.Enabled = False
        Me.cmdRemove.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRemove.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRemove.Location = New System.Drawing.Point(695, 282)
        Me.cmdRemove.Name = "cmdRemove"
        Me.cmdRemove.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRemove.Size = New System.Drawing.Size(96, 34)
        Me.cmdRemove.TabIndex = 1598
        Me.cmdRemove.TabStop = False
        Me.cmdRemove.Text = "Remove"
        Me.cmdRemove.UseVisualStyleBackColor = True
        '
        'lblNewID
        '
        Me.lblNewID.BackColor = System.Drawing.SystemColors.Info
        Me.lblNewID.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNewID.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNewID.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNewID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNewID.Location = New System.Drawing.Point(589, 216)
        Me.lblNewID.Name = "lblNewID"
        Me.lblNewID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNewID.Size = New System.Drawing.Size(295, 22)
        Me.lblNewID.TabIndex = 1603
        Me.lblNewID.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCompanyName
        '
        Me.lblCompanyName.BackColor = System.Drawing.SystemColors.Info
        Me.lblCompanyName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCompanyName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCompanyName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCompanyName.Location = New System.Drawing.Point(589, 247)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCompanyName.Size = New System.Drawing.Size(295, 22)
        Me.lblCompanyName.TabIndex = 1602
        Me.lblCompanyName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label341
        '
        Me.Label341.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label341.ForeColor = System.Drawing.Color.Red
        Me.Label341.Location = New System.Drawing.Point(1, 239)
        Me.Label341.Name = "Label341"
        Me.Label341.Size = New System.Drawing.Size(974, 30)
        Me.Label341.TabIndex = 1678
        Me.Label341.Text = "You Need an Internet Connection to Use This Feature!"
        Me.Label341.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabSearches
        '
        Me.TabSearches.BackColor = System.Drawing.Color.Transparent
        Me.TabSearches.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabSearches.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabSearches.Controls.Add(Me.chkIsDeadEnd01)
        Me.TabSearches.Controls.Add(Me.chkOnWelfare01)
        Me.TabSearches.Controls.Add(Me.chkActiveExecution01)
        Me.TabSearches.Controls.Add(Me.chkPaymentsMade01)
        Me.TabSearches.Controls.Add(Me.chkAddressKnown01)
        Me.TabSearches.Controls.Add(Me.chkCollection01)
        Me.TabSearches.Controls.Add(Me.chkJudgment01)
        Me.TabSearches.Controls.Add(Me.chkIsDeadEnd11)
        Me.TabSearches.Controls.Add(Me.chkIsDeadEnd13)
        Me.TabSearches.Controls.Add(Me.chkIsDeadEnd10)
        Me.TabSearches.Controls.Add(Me.chkIsDeadEnd09)
        Me.TabSearches.Controls.Add(Me.chkIsDeadEnd12)
        Me.TabSearches.Controls.Add(Me.chkIsDeadEnd07)
        Me.TabSearches.Controls.Add(Me.chkIsDeadEnd14)
        Me.TabSearches.Controls.Add(Me.chkIsDeadEnd08)
        Me.TabSearches.Controls.Add(Me.chkIsDeadEnd15)
        Me.TabSearches.Controls.Add(Me.chkIsDeadEnd05)
        Me.TabSearches.Controls.Add(Me.chkIsDeadEnd06)
        Me.TabSearches.Controls.Add(Me.chkIsDeadEnd04)
        Me.TabSearches.Controls.Add(Me.chkIsDeadEnd03)
        Me.TabSearches.Controls.Add(Me.chkOnWelfare11)
        Me.TabSearches.Controls.Add(Me.chkOnWelfare13)
        Me.TabSearches.Controls.Add(Me.chkOnWelfare10)
        Me.TabSearches.Controls.Add(Me.chkOnWelfare09)
        Me.TabSearches.Controls.Add(Me.chkOnWelfare12)
        Me.TabSearches.Controls.Add(Me.chkOnWelfare07)
        Me.TabSearches.Controls.Add(Me.chkOnWelfare14)
        Me.TabSearches.Controls.Add(Me.chkOnWelfare08)
        Me.TabSearches.Controls.Add(Me.chkOnWelfare15)
        Me.TabSearches.Controls.Add(Me.chkOnWelfare05)
        Me.TabSearches.Controls.Add(Me.chkOnWelfare06)
        Me.TabSearches.Controls.Add(Me.chkOnWelfare04)
        Me.TabSearches.Controls.Add(Me.chkOnWelfare03)
        Me.TabSearches.Controls.Add(Me.chkIsDeadEnd02)
        Me.TabSearches.Controls.Add(Me.chkOnWelfare02)
        Me.TabSearches.Controls.Add(Me.Label64)
        Me.TabSearches.Controls.Add(Me.Label63)
        Me.TabSearches.Controls.Add(Me.Label62)
        Me.TabSearches.Controls.Add(Me.Label61)
        Me.TabSearches.Controls.Add(Me.chkActiveExecution11)
        Me.TabSearches.Controls.Add(Me.chkActiveExecution13)
        Me.TabSearches.Controls.Add(Me.chkActiveExecution10)
        Me.TabSearches.Controls.Add(Me.chkActiveExecution09)
        Me.TabSearches.Controls.Add(Me.chkActiveExecution12)
        Me.TabSearches.Controls.Add(Me.chkActiveExecution07)
        Me.TabSearches.Controls.Add(Me.chkActiveExecution14)
        Me.TabSearches.Controls.Add(Me.chkActiveExecution08)
        Me.TabSearches.Controls.Add(Me.chkActiveExecution15)
        Me.TabSearches.Controls.Add(Me.chkActiveExecution05)
        Me.TabSearches.Controls.Add(Me.chkActiveExecution06)
        Me.TabSearches.Controls.Add(Me.chkActiveExecution04)
        Me.TabSearches.Controls.Add(Me.chkActiveExecution03)
        Me.TabSearches.Controls.Add(Me.chkActiveExecution02)
        Me.TabSearches.Controls.Add(Me.Label9)
        Me.TabSearches.Controls.Add(Me.Label10)
        Me.TabSearches.Controls.Add(Me.Label11)
        Me.TabSearches.Controls.Add(Me.Label12)
        Me.TabSearches.Controls.Add(Me.Label13)
        Me.TabSearches.Controls.Add(Me.chkPaymentsMade11)
        Me.TabSearches.Controls.Add(Me.chkPaymentsMade13)
        Me.TabSearches.Controls.Add(Me.chkPaymentsMade10)
        Me.TabSearches.Controls.Add(Me.chkPaymentsMade09)
        Me.TabSearches.Controls.Add(Me.chkPaymentsMade12)
        Me.TabSearches.Controls.Add(Me.chkPaymentsMade07)
        Me.TabSearches.Controls.Add(Me.chkPaymentsMade14)
        Me.TabSearches.Controls.Add(Me.chkPaymentsMade08)
        Me.TabSearches.Controls.Add(Me.chkPaymentsMade15)
        Me.TabSearches.Controls.Add(Me.chkPaymentsMade05)
        Me.TabSearches.Controls.Add(Me.chkPaymentsMade06)
        Me.TabSearches.Controls.Add(Me.chkPaymentsMade04)
        Me.TabSearches.Controls.Add(Me.chkPaymentsMade03)
        Me.TabSearches.Controls.Add(Me.chkPaymentsMade02)
        Me.TabSearches.Controls.Add(Me.chkAddressKnown11)
        Me.TabSearches.Controls.Add(Me.chkAddressKnown13)
        Me.TabSearches.Controls.Add(Me.chkAddressKnown10)
        Me.TabSearches.Controls.Add(Me.chkAddressKnown09)
        Me.TabSearches.Controls.Add(Me.chkAddressKnown12)
        Me.TabSearches.Controls.Add(Me.chkAddressKnown07)
        Me.TabSearches.Controls.Add(Me.chkAddressKnown14)
        Me.TabSearches.Controls.Add(Me.chkAddressKnown08)
        Me.TabSearches.Controls.Add(Me.chkAddressKnown15)
        Me.TabSearches.Controls.Add(Me.chkAddressKnown05)
        Me.TabSearches.Controls.Add(Me.chkAddressKnown06)
        Me.TabSearches.Controls.Add(Me.chkAddressKnown04)
        Me.TabSearches.Controls.Add(Me.chkAddressKnown03)
        Me.TabSearches.Controls.Add(Me.chkAddressKnown02)
        Me.TabSearches.Controls.Add(Me.Label17)
        Me.TabSearches.Controls.Add(Me.chkCollection11)
        Me.TabSearches.Controls.Add(Me.chkCollection13)
        Me.TabSearches.Controls.Add(Me.chkCollection10)
        Me.TabSearches.Controls.Add(Me.chkCollection09)
        Me.TabSearches.Controls.Add(Me.chkJudgment08)
        Me.TabSearches.Controls.Add(Me.chkJudgment11)
        Me.TabSearches.Controls.Add(Me.chkJudgment12)
        Me.TabSearches.Controls.Add(Me.chkCollection12)
        Me.TabSearches.Controls.Add(Me.chkCollection07)
        Me.TabSearches.Controls.Add(Me.chkJudgment13)
        Me.TabSearches.Controls.Add(Me.chkJudgment10)
        Me.TabSearches.Controls.Add(Me.chkJudgment09)
        Me.TabSearches.Controls.Add(Me.chkJudgment14)
        Me.TabSearches.Controls.Add(Me.chkCollection14)
        Me.TabSearches.Controls.Add(Me.chkJudgment15)
        Me.TabSearches.Controls.Add(Me.chkCollection08)
        Me.TabSearches.Controls.Add(Me.chkJudgment05)
        Me.TabSearches.Controls.Add(Me.chkCollection15)
        Me.TabSearches.Controls.Add(Me.chkJudgment07)
        Me.TabSearches.Controls.Add(Me.chkCollection05)
        Me.TabSearches.Controls.Add(Me.chkJudgment06)
        Me.TabSearches.Controls.Add(Me.chkCollection06)
        Me.TabSearches.Controls.Add(Me.chkCollection04)
        Me.TabSearches.Controls.Add(Me.chkJudgment04)
        Me.TabSearches.Controls.Add(Me.chkJudgment03)
        Me.TabSearches.Controls.Add(Me.chkCollection03)
        Me.TabSearches.Controls.Add(Me.chkCollection02)
        Me.TabSearches.Controls.Add(Me.chkJudgment02)
        Me.TabSearches.Controls.Add(Me.txtSearch04_Days)
        Me.TabSearches.Controls.Add(Me.txtSearch05_Days)
        Me.TabSearches.Controls.Add(Me.txtSearch06_Days)
        Me.TabSearches.Controls.Add(Me.txtSearch07_Days)
        Me.TabSearches.Controls.Add(Me.txtSearch08_Days)
        Me.TabSearches.Controls.Add(Me.txtSearch09_Days)
        Me.TabSearches.Controls.Add(Me.txtSearch10_Days)
        Me.TabSearches.Controls.Add(Me.txtSearch15_Days)
        Me.TabSearches.Controls.Add(Me.txtSearch14_Days)
        Me.TabSearches.Controls.Add(Me.txtSearch13_Days)
        Me.TabSearches.Controls.Add(Me.txtSearch12_Days)
        Me.TabSearches.Controls.Add(Me.txtSearch11_Days)
        Me.TabSearches.Controls.Add(Me.txtSearch08)
        Me.TabSearches.Controls.Add(Me.txtSearch07)
        Me.TabSearches.Controls.Add(Me.txtSearch06)
        Me.TabSearches.Controls.Add(Me.txtSearch05)
        Me.TabSearches.Controls.Add(Me.txtSearch09)
        Me.TabSearches.Controls.Add(Me.txtSearch04)
        Me.TabSearches.Controls.Add(Me.txtSearch02)
        Me.TabSearches.Controls.Add(Me.txtSearch10)
        Me.TabSearches.Controls.Add(Me.txtSearch11)
        Me.TabSearches.Controls.Add(Me.txtSearch12)
        Me.TabSearches.Controls.Add(Me.txtSearch13)
        Me.TabSearches.Controls.Add(Me.txtSearch14)
        Me.TabSearches.Controls.Add(Me.txtSearch15)
        Me.TabSearches.Controls.Add(Me.txtSkipTrace_Days)
        Me.TabSearches.Controls.Add(Me.txtSearch02_Days)
        Me.TabSearches.Controls.Add(Me.txtSearch03_Days)
        Me.TabSearches.Controls.Add(Me.txtSearch03)
        Me.TabSearches.Controls.Add(Me.Label51)
        Me.TabSearches.Controls.Add(Me.Label50)
        Me.TabSearches.Controls.Add(Me.Label18)
        Me.TabSearches.Controls.Add(Me.Line12)
        Me.TabSearches.Controls.Add(Me.Line11)
        Me.TabSearches.Controls.Add(Me.Line10)
        Me.TabSearches.Controls.Add(Me.Line9)
        Me.TabSearches.Controls.Add(Me.Label25)
        Me.TabSearches.Controls.Add(Me.Label24)
        Me.TabSearches.Controls.Add(Me.Label23)
        Me.TabSearches.Controls.Add(Me.Label22)
        Me.TabSearches.Controls.Add(Me.Label21)
        Me.TabSearches.Controls.Add(Me.Label20)
        Me.TabSearches.Controls.Add(Me.Label19)
        Me.TabSearches.Controls.Add(Me.Label26)
        Me.TabSearches.Controls.Add(Me.Label52)
        Me.TabSearches.Controls.Add(Me.Label53)
        Me.TabSearches.Controls.Add(Me.Label54)
        Me.TabSearches.Controls.Add(Me.Label55)
        Me.TabSearches.Controls.Add(Me.Label56)
        Me.TabSearches.Controls.Add(Me.Label57)
        Me.TabSearches.Controls.Add(Me.Label58)
        Me.TabSearches.Controls.Add(Me.Label59)
        Me.TabSearches.Controls.Add(Me.Label60)
        Me.TabSearches.Controls.Add(Me.Panel2)
        Me.TabSearches.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabSearches.Location = New System.Drawing.Point(4, 109)
        Me.TabSearches.Name = "TabSearches"
        Me.TabSearches.Size = New System.Drawing.Size(976, 502)
        Me.TabSearches.TabIndex = 3
        Me.TabSearches.Text = "  Searches  "
        Me.TabSearches.UseVisualStyleBackColor = True
        '
        'chkIsDeadEnd01
        '
        Me.chkIsDeadEnd01.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIsDeadEnd01.Location = New System.Drawing.Point(915, 88)
        Me.chkIsDeadEnd01.Name = "chkIsDeadEnd01"
        Me.chkIsDeadEnd01.Size = New System.Drawing.Size(15, 14)
        Me.chkIsDeadEnd01.TabIndex = 656
        Me.chkIsDeadEnd01.TabStop = False
        Me.chkIsDeadEnd01.UseVisualStyleBackColor = True
        '
        'chkOnWelfare01
        '
        Me.chkOnWelfare01.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOnWelfare01.Location = New System.Drawing.Point(832, 88)
        Me.chkOnWelfare01.Name = "chkOnWelfare01"
        Me.chkOnWelfare01.Size = New System.Drawing.Size(15, 14)
        Me.chkOnWelfare01.TabIndex = 655
        Me.chkOnWelfare01.TabStop = False
        Me.chkOnWelfare01.UseVisualStyleBackColor = True
        '
        'chkActiveExecution01
        '
        Me.chkActiveExecution01.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkActiveExecution01.Location = New System.Drawing.Point(738, 88)
        Me.chkActiveExecution01.Name = "chkActiveExecution01"
        Me.chkActiveExecution01.Size = New System.Drawing.Size(15, 14)
        Me.chkActiveExecution01.TabIndex = 654
        Me.chkActiveExecution01.TabStop = False
        Me.chkActiveExecution01.UseVisualStyleBackColor = True
        '
        'chkPaymentsMade01
        '
        Me.chkPaymentsMade01.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPaymentsMade01.Location = New System.Drawing.Point(634, 88)
        Me.chkPaymentsMade01.Name = "chkPaymentsMade01"
        Me.chkPaymentsMade01.Size = New System.Drawing.Size(15, 14)
        Me.chkPaymentsMade01.TabIndex = 653
        Me.chkPaymentsMade01.TabStop = False
        Me.chkPaymentsMade01.UseVisualStyleBackColor = True
        '
        'chkAddressKnown01
        '
        Me.chkAddressKnown01.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAddressKnown01.Location = New System.Drawing.Point(545, 88)
        Me.chkAddressKnown01.Name = "chkAddressKnown01"
        Me.chkAddressKnown01.Size = New System.Drawing.Size(15, 14)
        Me.chkAddressKnown01.TabIndex = 652
        Me.chkAddressKnown01.TabStop = False
        Me.chkAddressKnown01.UseVisualStyleBackColor = True
        '
        'chkCollection01
        '
        Me.chkCollection01.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCollection01.Location = New System.Drawing.Point(447, 88)
        Me.chkCollection01.Name = "chkCollection01"
        Me.chkCollection01.Size = New System.Drawing.Size(15, 14)
        Me.chkCollection01.TabIndex = 651
        Me.chkCollection01.TabStop = False
        Me.chkCollection01.UseVisualStyleBackColor = True
        '
        'chkJudgment01
        '
        Me.chkJudgment01.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkJudgment01.Location = New System.Drawing.Point(383, 88)
        Me.chkJudgment01.Name = "chkJudgment01"
        Me.chkJudgment01.Size = New System.Drawing.Size(15, 14)
        Me.chkJudgment01.TabIndex = 650
        Me.chkJudgment01.TabStop = False
        Me.chkJudgment01.UseVisualStyleBackColor = True
        '
        'chkIsDeadEnd11
        '
        Me.chkIsDeadEnd11.AutoSize = True
        Me.chkIsDeadEnd11.Location = New System.Drawing.Point(915, 345)
        Me.chkIsDeadEnd11.Name = "chkIsDeadEnd11"
        Me.chkIsDeadEnd11.Size = New System.Drawing.Size(15, 14)
        Me.chkIsDeadEnd11.TabIndex = 649
        Me.chkIsDeadEnd11.TabStop = False
        Me.chkIsDeadEnd11.UseVisualStyleBackColor = True
        '
        'chkIsDeadEnd13
        '
        Me.chkIsDeadEnd13.AutoSize = True
        Me.chkIsDeadEnd13.Location = New System.Drawing.Point(915, 397)
        Me.chkIsDeadEnd13.Name = "chkIsDeadEnd13"
        Me.chkIsDeadEnd13.Size = New System.Drawing.Size(15, 14)
        Me.chkIsDeadEnd13.TabIndex = 648
        Me.chkIsDeadEnd13.TabStop = False
        Me.chkIsDeadEnd13.UseVisualStyleBackColor = True
        '
        'chkIsDeadEnd10
        '
        Me.chkIsDeadEnd10.AutoSize = True
        Me.chkIsDeadEnd10.Location = New System.Drawing.Point(915, 320)
        Me.chkIsDeadEnd10.Name = "chkIsDeadEnd10"
        Me.chkIsDeadEnd10.Size = New System.Drawing.Size(15, 14)
        Me.chkIsDeadEnd10.TabIndex = 647
        Me.chkIsDeadEnd10.TabStop = False
        Me.chkIsDeadEnd10.UseVisualStyleBackColor = True
        '
        'chkIsDeadEnd09
        '
        Me.chkIsDeadEnd09.AutoSize = True
        Me.chkIsDeadEnd09.Location = New System.Drawing.Point(915, 294)
        Me.chkIsDeadEnd09.Name = "chkIsDeadEnd09"
        Me.chkIsDeadEnd09.Size = New System.Drawing.Size(15, 14)
        Me.chkIsDeadEnd09.TabIndex = 646
        Me.chkIsDeadEnd09.TabStop = False
        Me.chkIsDeadEnd09.UseVisualStyleBackColor = True
        '
        'chkIsDeadEnd12
        '
        Me.chkIsDeadEnd12.AutoSize = True
        Me.chkIsDeadEnd12.Location = New System.Drawing.Point(915, 371)
        Me.chkIsDeadEnd12.Name = "chkIsDeadEnd12"
        Me.chkIsDeadEnd12.Size = New System.Drawing.Size(15, 14)
        Me.chkIsDeadEnd12.TabIndex = 645
        Me.chkIsDeadEnd12.TabStop = False
        Me.chkIsDeadEnd12.UseVisualStyleBackColor = True
        '
        'chkIsDeadEnd07
        '
        Me.chkIsDeadEnd07.AutoSize = True
        Me.chkIsDeadEnd07.Location = New System.Drawing.Point(915, 243)
        Me.chkIsDeadEnd07.Name = "chkIsDeadEnd07"
        Me.chkIsDeadEnd07.Size = New System.Drawing.Size(15, 14)
        Me.chkIsDeadEnd07.TabIndex = 644
        Me.chkIsDeadEnd07.TabStop = False
        Me.chkIsDeadEnd07.UseVisualStyleBackColor = True
        '
        'chkIsDeadEnd14
        '
        Me.chkIsDeadEnd14.AutoSize = True
        Me.chkIsDeadEnd14.Location = New System.Drawing.Point(915, 423)
        Me.chkIsDeadEnd14.Name = "chkIsDeadEnd14"
        Me.chkIsDeadEnd14.Size = New System.Drawing.Size(15, 14)
        Me.chkIsDeadEnd14.TabIndex = 643
        Me.chkIsDeadEnd14.TabStop = False
        Me.chkIsDeadEnd14.UseVisualStyleBackColor = True
        '
        'chkIsDeadEnd08
        '
        Me.chkIsDeadEnd08.AutoSize = True
        Me.chkIsDeadEnd08.Location = New System.Drawing.Point(915, 268)
        Me.chkIsDeadEnd08.Name = "chkIsDeadEnd08"
        Me.chkIsDeadEnd08.Size = New System.Drawing.Size(15, 14)
        Me.chkIsDeadEnd08.TabIndex = 642
        Me.chkIsDeadEnd08.TabStop = False
        Me.chkIsDeadEnd08.UseVisualStyleBackColor = True
        '
        'chkIsDeadEnd15
        '
        Me.chkIsDeadEnd15.AutoSize = True
        Me.chkIsDeadEnd15.Location = New System.Drawing.Point(915, 448)
        Me.chkIsDeadEnd15.Name = "chkIsDeadEnd15"
        Me.chkIsDeadEnd15.Size = New System.Drawing.Size(15, 14)
        Me.chkIsDeadEnd15.TabIndex = 641
        Me.chkIsDeadEnd15.TabStop = False
        Me.chkIsDeadEnd15.UseVisualStyleBackColor = True
        '
        'chkIsDeadEnd05
        '
        Me.chkIsDeadEnd05.AutoSize = True
        Me.chkIsDeadEnd05.Location = New System.Drawing.Point(915, 191)
        Me.chkIsDeadEnd05.Name = "chkIsDeadEnd05"
        Me.chkIsDeadEnd05.Size = New System.Drawing.Size(15, 14)
        Me.chkIsDeadEnd05.TabIndex = 640
        Me.chkIsDeadEnd05.TabStop = False
        Me.chkIsDeadEnd05.UseVisualStyleBackColor = True
        '
        'chkIsDeadEnd06
        '
        Me.chkIsDeadEnd06.AutoSize = True
        Me.chkIsDeadEnd06.Location = New System.Drawing.Point(915, 217)
        Me.chkIsDeadEnd06.Name = "chkIsDeadEnd06"
        Me.chkIsDeadEnd06.Size = New System.Drawing.Size(15, 14)
        Me.chkIsDeadEnd06.TabIndex = 639
        Me.chkIsDeadEnd06.TabStop = False
        Me.chkIsDeadEnd06.UseVisualStyleBackColor = True
        '
        'chkIsDeadEnd04
        '
        Me.chkIsDeadEnd04.AutoSize = True
        Me.chkIsDeadEnd04.Location = New System.Drawing.Point(915, 165)
        Me.chkIsDeadEnd04.Name = "chkIsDeadEnd04"
        Me.chkIsDeadEnd04.Size = New System.Drawing.Size(15, 14)
        Me.chkIsDeadEnd04.TabIndex = 638
        Me.chkIsDeadEnd04.TabStop = False
        Me.chkIsDeadEnd04.UseVisualStyleBackColor = True
        '
        'chkIsDeadEnd03
        '
        Me.chkIsDeadEnd03.AutoSize = True
        Me.chkIsDeadEnd03.Location = New System.Drawing.Point(915, 140)
        Me.chkIsDeadEnd03.Name = "chkIsDeadEnd03"
        Me.chkIsDeadEnd03.Size = New System.Drawing.Size(15, 14)
        Me.chkIsDeadEnd03.TabIndex = 637
        Me.chkIsDeadEnd03.TabStop = False
        Me.chkIsDeadEnd03.UseVisualStyleBackColor = True
        '
        'chkOnWelfare11
        '
        Me.chkOnWelfare11.AutoSize = True
        Me.chkOnWelfare11.Location = New System.Drawing.Point(832, 345)
        Me.chkOnWelfare11.Name = "chkOnWelfare11"
        Me.chkOnWelfare11.Size = New System.Drawing.Size(15, 14)
        Me.chkOnWelfare11.TabIndex = 636
        Me.chkOnWelfare11.TabStop = False
        Me.chkOnWelfare11.UseVisualStyleBackColor = True
        '
        'chkOnWelfare13
        '
        Me.chkOnWelfare13.AutoSize = True
        Me.chkOnWelfare13.Location = New System.Drawing.Point(832, 397)
        Me.chkOnWelfare13.Name = "chkOnWelfare13"
        Me.chkOnWelfare13.Size = New System.Drawing.Size(15, 14)
        Me.chkOnWelfare13.TabIndex = 635
        Me.chkOnWelfare13.TabStop = False
        Me.chkOnWelfare13.UseVisualStyleBackColor = True
        '
        'chkOnWelfare10
        '
        Me.chkOnWelfare10.AutoSize = True
        Me.chkOnWelfare10.Location = New System.Drawing.Point(832, 320)
        Me.chkOnWelfare10.Name = "chkOnWelfare10"
        Me.chkOnWelfare10.Size = New System.Drawing.Size(15, 14)
        Me.chkOnWelfare10.TabIndex = 634
        Me.chkOnWelfare10.TabStop = False
        Me.chkOnWelfare10.UseVisualStyleBackColor = True
        '
        'chkOnWelfare09
        '
        Me.chkOnWelfare09.AutoSize = True
        Me.chkOnWelfare09.Location = New System.Drawing.Point(832, 294)
        Me.chkOnWelfare09.Name = "chkOnWelfare09"
        Me.chkOnWelfare09.Size = New System.Drawing.Size(15, 14)
        Me.chkOnWelfare09.TabIndex = 633
        Me.chkOnWelfare09.TabStop = False
        Me.chkOnWelfare09.UseVisualStyleBackColor = True
        '
        'chkOnWelfare12
        '
        Me.chkOnWelfare12.AutoSize = True
        Me.chkOnWelfare12.Location = New System.Drawing.Point(832, 371)
        Me.chkOnWelfare12.Name = "chkOnWelfare12"
        Me.chkOnWelfare12.Size = New System.Drawing.Size(15, 14)
        Me.chkOnWelfare12.TabIndex = 632
        Me.chkOnWelfare12.TabStop = False
        Me.chkOnWelfare12.UseVisualStyleBackColor = True
        '
        'chkOnWelfare07
        '
        Me.chkOnWelfare07.AutoSize = True
        Me.chkOnWelfare07.Location = New System.Drawing.Point(832, 243)
        Me.chkOnWelfare07.Name = "chkOnWelfare07"
        Me.chkOnWelfare07.Size = New System.Drawing.Size(15, 14)
        Me.chkOnWelfare07.TabIndex = 631
        Me.chkOnWelfare07.TabStop = False
        Me.chkOnWelfare07.UseVisualStyleBackColor = True
        '
        'chkOnWelfare14
        '
        Me.chkOnWelfare14.AutoSize = True
        Me.chkOnWelfare14.Location = New System.Drawing.Point(832, 423)
        Me.chkOnWelfare14.Name = "chkOnWelfare14"
        Me.chkOnWelfare14.Size = New System.Drawing.Size(15, 14)
        Me.chkOnWelfare14.TabIndex = 630
        Me.chkOnWelfare14.TabStop = False
        Me.chkOnWelfare14.UseVisualStyleBackColor = True
        '
        'chkOnWelfare08
        '
        Me.chkOnWelfare08.AutoSize = True
        Me.chkOnWelfare08.Location = New System.Drawing.Point(832, 268)
        Me.chkOnWelfare08.Name = "chkOnWelfare08"
        Me.chkOnWelfare08.Size = New System.Drawing.Size(15, 14)
        Me.chkOnWelfare08.TabIndex = 629
        Me.chkOnWelfare08.TabStop = False
        Me.chkOnWelfare08.UseVisualStyleBackColor = True
        '
        'chkOnWelfare15
        '
        Me.chkOnWelfare15.AutoSize = True
        Me.chkOnWelfare15.Location = New System.Drawing.Point(832, 448)
        Me.chkOnWelfare15.Name = "chkOnWelfare15"
        Me.chkOnWelfare15.Size = New System.Drawing.Size(15, 14)
        Me.chkOnWelfare15.TabIndex = 628
        Me.chkOnWelfare15.TabStop = False
        Me.chkOnWelfare15.UseVisualStyleBackColor = True
        '
        'chkOnWelfare05
        '
        Me.chkOnWelfare05.AutoSize = True
        Me.chkOnWelfare05.Location = New System.Drawing.Point(832, 191)
        Me.chkOnWelfare05.Name = "chkOnWelfare05"
        Me.chkOnWelfare05.Size = New System.Drawing.Size(15, 14)
        Me.chkOnWelfare05.TabIndex = 627
        Me.chkOnWelfare05.TabStop = False
        Me.chkOnWelfare05.UseVisualStyleBackColor = True
        '
        'chkOnWelfare06
        '
        Me.chkOnWelfare06.AutoSize = True
        Me.chkOnWelfare06.Location = New System.Drawing.Point(832, 217)
        Me.chkOnWelfare06.Name = "chkOnWelfare06"
        Me.chkOnWelfare06.Size = New System.Drawing.Size(15, 14)
        Me.chkOnWelfare06.TabIndex = 626
        Me.chkOnWelfare06.TabStop = False
        Me.chkOnWelfare06.UseVisualStyleBackColor = True
        '
        'chkOnWelfare04
        '
        Me.chkOnWelfare04.AutoSize = True
        Me.chkOnWelfare04.Location = New System.Drawing.Point(832, 165)
        Me.chkOnWelfare04.Name = "chkOnWelfare04"
        Me.chkOnWelfare04.Size = New System.Drawing.Size(15, 14)
        Me.chkOnWelfare04.TabIndex = 625
        Me.chkOnWelfare04.TabStop = False
        Me.chkOnWelfare04.UseVisualStyleBackColor = True
        '
        'chkOnWelfare03
        '
        Me.chkOnWelfare03.AutoSize = True
        Me.chkOnWelfare03.Location = New System.Drawing.Point(832, 140)
        Me.chkOnWelfare03.Name = "chkOnWelfare03"
        Me.chkOnWelfare03.Size = New System.Drawing.Size(15, 14)
        Me.chkOnWelfare03.TabIndex = 624
        Me.chkOnWelfare03.TabStop = False
        Me.chkOnWelfare03.UseVisualStyleBackColor = True
        '
        'chkIsDeadEnd02
        '
        Me.chkIsDeadEnd02.AutoSize = True
        Me.chkIsDeadEnd02.Location = New System.Drawing.Point(915, 114)
        Me.chkIsDeadEnd02.Name = "chkIsDeadEnd02"
        Me.chkIsDeadEnd02.Size = New System.Drawing.Size(15, 14)
        Me.chkIsDeadEnd02.TabIndex = 623
        Me.chkIsDeadEnd02.TabStop = False
        Me.chkIsDeadEnd02.UseVisualStyleBackColor = True
        '
        'chkOnWelfare02
        '
        Me.chkOnWelfare02.AutoSize = True
        Me.chkOnWelfare02.Location = New System.Drawing.Point(832, 114)
        Me.chkOnWelfare02.Name = "chkOnWelfare02"
        Me.chkOnWelfare02.Size = New System.Drawing.Size(15, 14)
        Me.chkOnWelfare02.TabIndex = 622
        Me.chkOnWelfare02.TabStop = False
        Me.chkOnWelfare02.UseVisualStyleBackColor = True
        '
        'Label64
        '
        Me.Label64.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label64.Location = New System.Drawing.Point(879, 16)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(1, 460)
        Me.Label64.TabIndex = 621
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label63.Location = New System.Drawing.Point(798, 16)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(1, 460)
        Me.Label63.TabIndex = 620
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label62.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label62.Location = New System.Drawing.Point(886, 22)
        Me.Label62.Name = "Label62"
        Me.Label62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label62.Size = New System.Drawing.Size(70, 59)
        Me.Label62.TabIndex = 619
        Me.Label62.Text = "Do NOT Do Search If Debtor is a Dead End"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.Transparent
    End Sub

End Class
