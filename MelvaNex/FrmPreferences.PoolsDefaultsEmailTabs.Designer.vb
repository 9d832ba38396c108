Partial Class FrmPreferences
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPreferences))
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.Location = New System.Drawing.Point(220, 302)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(103, 13)
        Me.Label113.TabIndex = 122
        Me.Label113.Text = "Windows Default"
        Me.cmdDefault7.Location = New System.Drawing.Point(367, 320)
        Me.cmdDefault7.Name = "cmdDefault7"
        Me.cmdDefault7.Size = New System.Drawing.Size(70, 27)
        Me.cmdDefault7.TabIndex = 118
        Me.cmdDefault7.TabStop = False
        Me.cmdDefault7.UseVisualStyleBackColor = True
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.Location = New System.Drawing.Point(348, 91)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(108, 13)
        Me.Label112.TabIndex = 121
        Me.Label112.Text = "Background Color"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.Location = New System.Drawing.Point(227, 91)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(90, 13)
        Me.Label110.TabIndex = 119
        Me.Label110.Text = "Highlight Color"
        '
        'Label111
        '
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.Red
        Me.Label111.Location = New System.Drawing.Point(237, 19)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(350, 24)
        Me.Label111.TabIndex = 120
        Me.Label111.Text = "Button Colors"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label404
        '
        Me.Label404.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label404.ForeColor = System.Drawing.Color.Red
        Me.Label404.Location = New System.Drawing.Point(152, 236)
        Me.Label404.Name = "Label404"
        Me.Label404.Size = New System.Drawing.Size(674, 63)
        Me.Label404.TabIndex = 1679
        Me.Label404.Text = "You Have Logged In From a Remote Computer - This is a Local Computer Feature!"
        Me.Label404.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabDebtPools
        '
        Me.TabDebtPools.BackColor = System.Drawing.Color.Transparent
        Me.TabDebtPools.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabDebtPools.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabDebtPools.Controls.Add(Me.pnlDebtPools)
        Me.TabDebtPools.Controls.Add(Me.Label347)
        Me.TabDebtPools.Location = New System.Drawing.Point(4, 109)
        Me.TabDebtPools.Name = "TabDebtPools"
        Me.TabDebtPools.Size = New System.Drawing.Size(976, 502)
        Me.TabDebtPools.TabIndex = 12
        Me.TabDebtPools.Text = "  Debt Pools  "
        Me.TabDebtPools.UseVisualStyleBackColor = True
        '
        'pnlDebtPools
        '
        Me.pnlDebtPools.BackgroundImage = My.Resources.Resources.lgrey016
        Me.pnlDebtPools.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlDebtPools.Controls.Add(Me.Label391)
        Me.pnlDebtPools.Controls.Add(Me.Label390)
        Me.pnlDebtPools.Controls.Add(Me.cboHeaderName)
        Me.pnlDebtPools.Controls.Add(Me.Label346)
        Me.pnlDebtPools.Controls.Add(Me.Label387)
        Me.pnlDebtPools.Controls.Add(Me.CboDefaultPool)
        Me.pnlDebtPools.Controls.Add(Me.Label388)
        Me.pnlDebtPools.Controls.Add(Me.txtDebtPool)
        Me.pnlDebtPools.Controls.Add(Me.cmdSavePool)
        Me.pnlDebtPools.Controls.Add(Me.lstDebtPools)
        Me.pnlDebtPools.Controls.Add(Me.cmdNewPool)
        Me.pnlDebtPools.Controls.Add(Me.cmdDeletePool)
        Me.pnlDebtPools.Controls.Add(Me.Label389)
        Me.pnlDebtPools.Location = New System.Drawing.Point(1, 1)
        Me.pnlDebtPools.Name = "pnlDebtPools"
        Me.pnlDebtPools.Size = New System.Drawing.Size(970, 521)
        Me.pnlDebtPools.TabIndex = 0
        '
        'Label391
        '
        Me.Label391.AutoSize = True
        Me.Label391.BackColor = System.Drawing.Color.Transparent
        Me.Label391.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label391.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label391.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label391.Location = New System.Drawing.Point(20, 83)
        Me.Label391.Name = "Label391"
        Me.Label391.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label391.Size = New System.Drawing.Size(171, 15)
        Me.Label391.TabIndex = 1279
        Me.Label391.Text = "Letter Head for this Debt Pool:"
        Me.Label391.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label390
        '
        Me.Label390.BackColor = System.Drawing.Color.Transparent
        Me.Label390.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label390.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label390.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label390.ForeColor = System.Drawing.Color.Red
        Me.Label390.Location = New System.Drawing.Point(19, 300)
        Me.Label390.Name = "Label390"
        Me.Label390.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label390.Size = New System.Drawing.Size(375, 41)
        Me.Label390.TabIndex = 1278
        Me.Label390.Text = "More Debt Pool options comming soon!"
        Me.Label390.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboHeaderName
        '
        Me.cboHeaderName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHeaderName.FormattingEnabled = True
        Me.cboHeaderName.Location = New System.Drawing.Point(20, 101)
        Me.cboHeaderName.Name = "cboHeaderName"
        Me.cboHeaderName.Size = New System.Drawing.Size(253, 24)
        Me.cboHeaderName.Sorted = True
        Me.cboHeaderName.TabIndex = 1277
        Me.cboHeaderName.TabStop = False
        '
        'Label346
        '
        Me.Label346.BackColor = System.Drawing.Color.Transparent
        Me.Label346.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label346.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label346.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label346.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label346.Location = New System.Drawing.Point(20, 401)
        Me.Label346.Name = "Label346"
        Me.Label346.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label346.Size = New System.Drawing.Size(929, 87)
        Me.Label346.TabIndex = 1276
        Me.Label346.Text = resources.GetString("Label346.Text")
        Me.Label346.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label387
        '
        Me.Label387.AutoSize = True
        Me.Label387.BackColor = System.Drawing.Color.Transparent
        Me.Label387.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label387.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label387.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label387.Location = New System.Drawing.Point(542, 318)
        Me.Label387.Name = "Label387"
        Me.Label387.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label387.Size = New System.Drawing.Size(355, 15)
        Me.Label387.TabIndex = 1275
        Me.Label387.Text = "If you delete a Debt Pool, this is the Debt Pool that will replace it."
        Me.Label387.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'CboDefaultPool
        '
        Me.CboDefaultPool.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.CboDefaultPool.FormattingEnabled = True
        Me.CboDefaultPool.Location = New System.Drawing.Point(542, 342)
        Me.CboDefaultPool.Name = "CboDefaultPool"
        Me.CboDefaultPool.Size = New System.Drawing.Size(253, 24)
        Me.CboDefaultPool.Sorted = True
        Me.CboDefaultPool.TabIndex = 1274
        Me.CboDefaultPool.TabStop = False
        '
        'Label388
        '
        Me.Label388.AutoSize = True
        Me.Label388.BackColor = System.Drawing.Color.Transparent
        Me.Label388.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label388.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label388.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label388.Location = New System.Drawing.Point(20, 33)
        Me.Label388.Name = "Label388"
        Me.Label388.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label388.Size = New System.Drawing.Size(101, 15)
        Me.Label388.TabIndex = 1273
        Me.Label388.Text = "Debt Pool Name:"
        Me.Label388.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDebtPool
        '
        Me.txtDebtPool.BackColor = System.Drawing.SystemColors.Window
        Me.txtDebtPool.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDebtPool.Enabled = False
        Me.txtDebtPool.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDebtPool.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDebtPool.Location = New System.Drawing.Point(20, 51)
        Me.txtDebtPool.MaxLength = 30
        Me.txtDebtPool.Name = "txtDebtPool"
        Me.txtDebtPool.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDebtPool.Size = New System.Drawing.Size(406, 22)
        Me.txtDebtPool.TabIndex = 1253
        '
        'cmdSavePool
        '
        Me.cmdSavePool.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSavePool.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSavePool.Enabled = False
        Me.cmdSavePool.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSavePool.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSavePool.Location = New System.Drawing.Point(825, 253)
        Me.cmdSavePool.Name = "cmdSavePool"
        Me.cmdSavePool.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSavePool.Size = New System.Drawing.Size(83, 31)
        Me.cmdSavePool.TabIndex = 1269
        Me.cmdSavePool.TabStop = False
        Me.cmdSavePool.Text = "Save"
        Me.cmdSavePool.UseVisualStyleBackColor = True
        '
        'lstDebtPools
        '
        Me.lstDebtPools.BackColor = System.Drawing.SystemColors.Window
        Me.lstDebtPools.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstDebtPools.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstDebtPools.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstDebtPools.ItemHeight = 21
        Me.lstDebtPools.Location = New System.Drawing.Point(545, 50)
        Me.lstDebtPools.Name = "lstDebtPools"
        Me.lstDebtPools.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstDebtPools.Size = New System.Drawing.Size(363, 151)
        Me.lstDebtPools.Sorted = True
        Me.lstDebtPools.TabIndex = 1270
        Me.lstDebtPools.TabStop = False
        '
        'cmdNewPool
        '
        Me.cmdNewPool.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNewPool.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNewPool.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNewPool.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNewPool.Location = New System.Drawing.Point(685, 253)
        Me.cmdNewPool.Name = "cmdNewPool"
        Me.cmdNewPool.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNewPool.Size = New System.Drawing.Size(83, 31)
        Me.cmdNewPool.TabIndex = 1271
        Me.cmdNewPool.TabStop = False
        Me.cmdNewPool.Text = "New"
        Me.cmdNewPool.UseVisualStyleBackColor = True
        '
        'cmdDeletePool
        '
        Me.cmdDeletePool.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDeletePool.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDeletePool.Enabled = False
        Me.cmdDeletePool.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDeletePool.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDeletePool.Location = New System.Drawing.Point(545, 253)
        Me.cmdDeletePool.Name = "cmdDeletePool"
        Me.cmdDeletePool.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDeletePool.Size = New System.Drawing.Size(83, 31)
        Me.cmdDeletePool.TabIndex = 1272
        Me.cmdDeletePool.TabStop = False
        Me.cmdDeletePool.Text = "Delete"
        Me.cmdDeletePool.UseVisualStyleBackColor = True
        '
        'Label389
        '
        Me.Label389.BackColor = System.Drawing.Color.Transparent
        Me.Label389.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label389.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label389.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label389.Location = New System.Drawing.Point(545, 14)
        Me.Label389.Name = "Label389"
        Me.Label389.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label389.Size = New System.Drawing.Size(363, 33)
        Me.Label389.TabIndex = 1268
        Me.Label389.Text = "Debt Pools"
        Me.Label389.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label347
        '
        Me.Label347.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label347.ForeColor = System.Drawing.Color.Red
        Me.Label347.Location = New System.Drawing.Point(1, 239)
        Me.Label347.Name = "Label347"
        Me.Label347.Size = New System.Drawing.Size(970, 30)
        Me.Label347.TabIndex = 1680
        Me.Label347.Text = "You Need an Internet Connection to Use This Feature!"
        Me.Label347.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabDefaultSettings
        '
        Me.TabDefaultSettings.BackColor = System.Drawing.Color.Transparent
        Me.TabDefaultSettings.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabDefaultSettings.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabDefaultSettings.Controls.Add(Me.Label102)
        Me.TabDefaultSettings.Controls.Add(Me.Label103)
        Me.TabDefaultSettings.Controls.Add(Me.Label285)
        Me.TabDefaultSettings.Controls.Add(Me.Label7)
        Me.TabDefaultSettings.Controls.Add(Me.Label230)
        Me.TabDefaultSettings.Controls.Add(Me.Label6)
        Me.TabDefaultSettings.Controls.Add(Me.txtPrefix)
        Me.TabDefaultSettings.Controls.Add(Me.Label233)
        Me.TabDefaultSettings.Controls.Add(Me.Label5)
        Me.TabDefaultSettings.Controls.Add(Me.Label231)
        Me.TabDefaultSettings.Controls.Add(Me.txtPostfix)
        Me.TabDefaultSettings.Controls.Add(Me.Label234)
        Me.TabDefaultSettings.Controls.Add(Me.Label14)
        Me.TabDefaultSettings.Controls.Add(Me.txtCounty)
        Me.TabDefaultSettings.Controls.Add(Me.txtAgreeDays)
        Me.TabDefaultSettings.Controls.Add(Me.Label15)
        Me.TabDefaultSettings.Controls.Add(Me.Label236)
        Me.TabDefaultSettings.Controls.Add(Me.txtCourt)
        Me.TabDefaultSettings.Controls.Add(Me.Label235)
        Me.TabDefaultSettings.Controls.Add(Me.Label16)
        Me.TabDefaultSettings.Controls.Add(Me.txtAgreeCompany)
        Me.TabDefaultSettings.Controls.Add(Me.txtState)
        Me.TabDefaultSettings.Controls.Add(Me.Label237)
        Me.TabDefaultSettings.Controls.Add(Me.Label47)
        Me.TabDefaultSettings.Controls.Add(Me.txtAgreeType)
        Me.TabDefaultSettings.Controls.Add(Me.txtSOL_J)
        Me.TabDefaultSettings.Controls.Add(Me.Label48)
        Me.TabDefaultSettings.Controls.Add(Me.txtAgreeState)
        Me.TabDefaultSettings.Controls.Add(Me.txtCreditorsPercent_J)
        Me.TabDefaultSettings.Controls.Add(Me.Label238)
        Me.TabDefaultSettings.Controls.Add(Me.Label49)
        Me.TabDefaultSettings.Controls.Add(Me.Line16)
        Me.TabDefaultSettings.Controls.Add(Me.txtSOL_C)
        Me.TabDefaultSettings.Controls.Add(Me.txtCreditorsPercent_C)
        Me.TabDefaultSettings.Controls.Add(Me.Line13)
        Me.TabDefaultSettings.Controls.Add(Me.Line15)
        Me.TabDefaultSettings.Controls.Add(Me.txtMyFee_J)
        Me.TabDefaultSettings.Controls.Add(Me.txtMyFee_C)
        Me.TabDefaultSettings.Controls.Add(Me.Line14)
        Me.TabDefaultSettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabDefaultSettings.Location = New System.Drawing.Point(4, 109)
        Me.TabDefaultSettings.Name = "TabDefaultSettings"
        Me.TabDefaultSettings.Size = New System.Drawing.Size(976, 502)
        Me.TabDefaultSettings.TabIndex = 14
        Me.TabDefaultSettings.Text = "  Default Settings  "
        Me.TabDefaultSettings.UseVisualStyleBackColor = True
        '
        'Label102
        '
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(479, 18)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(468, 30)
        Me.Label102.TabIndex = 367
        Me.Label102.Text = "Default Settings"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label103
        '
        Me.Label103.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label103.Location = New System.Drawing.Point(472, 51)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(480, 3)
        Me.Label103.TabIndex = 368
        '
        'Label285
        '
        Me.Label285.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label285.Location = New System.Drawing.Point(13, 12)
        Me.Label285.Name = "Label285"
        Me.Label285.Size = New System.Drawing.Size(3, 401)
        Me.Label285.TabIndex = 631
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(477, 107)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(83, 15)
        Me.Label7.TabIndex = 354
        Me.Label7.Text = "Case Prefix:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label230
        '
        Me.Label230.BackColor = System.Drawing.Color.Transparent
        Me.Label230.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label230.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label230.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label230.Location = New System.Drawing.Point(22, 22)
        Me.Label230.Name = "Label230"
        Me.Label230.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label230.Size = New System.Drawing.Size(435, 33)
        Me.Label230.TabIndex = 615
        Me.Label230.Text = "Information For Judgment Agreements"
        Me.Label230.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(755, 107)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(89, 15)
        Me.Label6.TabIndex = 355
        Me.Label6.Text = "Case Postfix:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPrefix
        '
        Me.txtPrefix.AcceptsReturn = True
        Me.txtPrefix.BackColor = System.Drawing.SystemColors.Window
        Me.txtPrefix.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPrefix.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrefix.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrefix.Location = New System.Drawing.Point(563, 103)
        Me.txtPrefix.MaxLength = 10
        Me.txtPrefix.Name = "txtPrefix"
        Me.txtPrefix.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPrefix.Size = New System.Drawing.Size(95, 22)
        Me.txtPrefix.TabIndex = 6
        '
        'Label233
        '
        Me.Label233.AutoSize = True
        Me.Label233.BackColor = System.Drawing.Color.Transparent
        Me.Label233.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label233.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label233.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label233.Location = New System.Drawing.Point(23, 192)
        Me.Label233.Name = "Label233"
        Me.Label233.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label233.Size = New System.Drawing.Size(409, 15)
        Me.Label233.TabIndex = 623
        Me.Label233.Text = "Agreement Business Type: Ex: business or corporation (do not capitalize)."
        Me.Label233.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label5.Location = New System.Drawing.Point(542, 134)
        Me.Label5.Name = "Label5"
        Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label5.Size = New System.Drawing.Size(58, 15)
        Me.Label5.TabIndex = 356
        Me.Label5.Text = "County:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label231
        '
        Me.Label231.BackColor = System.Drawing.Color.Transparent
        Me.Label231.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label231.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label231.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label231.Location = New System.Drawing.Point(23, 246)
        Me.Label231.Name = "Label231"
        Me.Label231.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label231.Size = New System.Drawing.Size(406, 34)
        Me.Label231.TabIndex = 621
        Me.Label231.Text = "Agreement Days: Number of days in your agreement after which funds are paid (30, " &
    "60, 90, etc)."
        Me.Label231.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtPostfix
        '
        Me.txtPostfix.AcceptsReturn = True
        Me.txtPostfix.BackColor = System.Drawing.SystemColors.Window
        Me.txtPostfix.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPostfix.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPostfix.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPostfix.Location = New System.Drawing.Point(847, 103)
        Me.txtPostfix.MaxLength = 10
        Me.txtPostfix.Name = "txtPostfix"
        Me.txtPostfix.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPostfix.Size = New System.Drawing.Size(95, 22)
        Me.txtPostfix.TabIndex = 7
        '
        'Label234
        '
        Me.Label234.BackColor = System.Drawing.Color.Transparent
        Me.Label234.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label234.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label234.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label234.Location = New System.Drawing.Point(23, 131)
        Me.Label234.Name = "Label234"
        Me.Label234.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label234.Size = New System.Drawing.Size(415, 17)
        Me.Label234.TabIndex = 624
        Me.Label234.Text = "Agreement State: This is your home State spelled out."
        Me.Label234.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(670, 242)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(84, 17)
        Me.Label14.TabIndex = 357
        Me.Label14.Text = "Creditor's %"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtCounty
        '
        Me.txtCounty.AcceptsReturn = True
        Me.txtCounty.BackColor = System.Drawing.SystemColors.Window
        Me.txtCounty.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCounty.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCounty.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCounty.Location = New System.Drawing.Point(603, 130)
        Me.txtCounty.MaxLength = 20
        Me.txtCounty.Name = "txtCounty"
        Me.txtCounty.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCounty.Size = New System.Drawing.Size(190, 22)
        Me.txtCounty.TabIndex = 8
        '
        'txtAgreeDays
        '
        Me.txtAgreeDays.BackColor = System.Drawing.SystemColors.Window
        Me.txtAgreeDays.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAgreeDays.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAgreeDays.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAgreeDays.Location = New System.Drawing.Point(23, 290)
        Me.txtAgreeDays.MaxLength = 3
        Me.txtAgreeDays.Name = "txtAgreeDays"
        Me.txtAgreeDays.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAgreeDays.Size = New System.Drawing.Size(22, 22)
        Me.txtAgreeDays.TabIndex = 4
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(670, 215)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(84, 17)
        Me.Label15.TabIndex = 358
        Me.Label15.Text = "My Fee %"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Label236
        '
        Me.Label236.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label236.Location = New System.Drawing.Point(13, 410)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(453, 3)
        Me.Label236.TabIndex = 626
        '
        'txtCourt
        '
        Me.txtCourt.AcceptsReturn = True
        Me.txtCourt.BackColor = System.Drawing.SystemColors.Window
        Me.txtCourt.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCourt.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCourt.Location = New System.Drawing.Point(482, 76)
        Me.txtCourt.MaxLength = 50
        Me.txtCourt.Name = "txtCourt"
        Me.txtCourt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCourt.Size = New System.Drawing.Size(460, 22)
        Me.txtCourt.TabIndex = 5
        '
        'Label235
        '
        Me.Label235.BackColor = System.Drawing.Color.Transparent
        Me.Label235.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label235.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label235.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label235.Location = New System.Drawing.Point(23, 63)
        Me.Label235.Name = "Label235"
        Me.Label235.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label235.Size = New System.Drawing.Size(409, 31)
        Me.Label235.TabIndex = 625
        Me.Label235.Text = "Agreement Company Name:  Ex: My Name d/b/a My Business or My Business, LLC."
        Me.Label235.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(609, 187)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(205, 17)
        Me.Label16.TabIndex = 359
        Me.Label16.Text = "Judgments / Collections"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'txtAgreeCompany
        '
        Me.txtAgreeCompany.AcceptsReturn = True
        Me.txtAgreeCompany.BackColor = System.Drawing.SystemColors.Window
        Me.txtAgreeCompany.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAgreeCompany.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAgreeCompany.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAgreeCompany.Location = New System.Drawing.Point(23, 99)
        Me.txtAgreeCompany.MaxLength = 150
        Me.txtAgreeCompany.Name = "txtAgreeCompany"
        Me.txtAgreeCompany.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAgreeCompany.Size = New System.Drawing.Size(406, 22)
        Me.txtAgreeCompany.TabIndex = 0
        '
        'txtState
        '
        Me.txtState.AcceptsReturn = True
        Me.txtState.BackColor = System.Drawing.SystemColors.Window
        Me.txtState.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtState.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtState.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtState.Location = New System.Drawing.Point(603, 158)
        Me.txtState.MaxLength = 21
        Me.txtState.Name = "txtState"
        Me.txtState.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtState.Size = New System.Drawing.Size(195, 22)
        Me.txtState.TabIndex = 9
        '
        'Label237
        '
        Me.Label237.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label237.Location = New System.Drawing.Point(463, 12)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(3, 401)
        Me.Label237.TabIndex = 627
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label47.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label47.Location = New System.Drawing.Point(477, 162)
        Me.Label47.Name = "Label47"
        Me.Label47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label47.Size = New System.Drawing.Size(123, 15)
        Me.Label47.TabIndex = 360
        Me.Label47.Text = "State (Spelled Out):"
        Me.Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtAgreeType
        '
        Me.txtAgreeType.AcceptsReturn = True
        Me.txtAgreeType.BackColor = System.Drawing.SystemColors.Window
        Me.txtAgreeType.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAgreeType.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAgreeType.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAgreeType.Location = New System.Drawing.Point(23, 212)
        Me.txtAgreeType.MaxLength = 50
        Me.txtAgreeType.Name = "txtAgreeType"
        Me.txtAgreeType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAgreeType.Size = New System.Drawing.Size(210, 22)
        Me.txtAgreeType.TabIndex = 2
        '
        'txtSOL_J
        '
        Me.txtSOL_J.AcceptsReturn = True
        Me.txtSOL_J.BackColor = System.Drawing.SystemColors.Window
        Me.txtSOL_J.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSOL_J.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSOL_J.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSOL_J.Location = New System.Drawing.Point(635, 267)
        Me.txtSOL_J.MaxLength = 3
        Me.txtSOL_J.Name = "txtSOL_J"
        Me.txtSOL_J.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSOL_J.Size = New System.Drawing.Size(30, 22)
        Me.txtSOL_J.TabIndex = 12
        Me.txtSOL_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label48.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(482, 58)
        Me.Label48.Name = "Label48"
        Me.Label48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label48.Size = New System.Drawing.Size(40, 15)
        Me.Label48.TabIndex = 361
        Me.Label48.Text = "Court:"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtAgreeState
        '
        Me.txtAgreeState.AcceptsReturn = True
        Me.txtAgreeState.BackColor = System.Drawing.SystemColors.Window
        Me.txtAgreeState.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAgreeState.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAgreeState.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAgreeState.Location = New System.Drawing.Point(23, 153)
        Me.txtAgreeState.MaxLength = 30
        Me.txtAgreeState.Name = "txtAgreeState"
        Me.txtAgreeState.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAgreeState.Size = New System.Drawing.Size(210, 22)
        Me.txtAgreeState.TabIndex = 1
        '
        'txtCreditorsPercent_J
        '
        Me.txtCreditorsPercent_J.AcceptsReturn = True
        Me.txtCreditorsPercent_J.BackColor = System.Drawing.SystemColors.Window
        Me.txtCreditorsPercent_J.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCreditorsPercent_J.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorsPercent_J.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCreditorsPercent_J.Location = New System.Drawing.Point(635, 240)
        Me.txtCreditorsPercent_J.MaxLength = 3
        Me.txtCreditorsPercent_J.Name = "txtCreditorsPercent_J"
        Me.txtCreditorsPercent_J.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCreditorsPercent_J.Size = New System.Drawing.Size(30, 22)
        Me.txtCreditorsPercent_J.TabIndex = 11
        Me.txtCreditorsPercent_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label238
        '
        Me.Label238.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label238.Location = New System.Drawing.Point(13, 12)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(453, 3)
        Me.Label238.TabIndex = 628
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label49.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(670, 269)
        Me.Label49.Name = "Label49"
        Me.Label49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label49.Size = New System.Drawing.Size(84, 17)
        Me.Label49.TabIndex = 362
        Me.Label49.Text = "SOL"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Line16
        '
        Me.Line16.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line16.Location = New System.Drawing.Point(472, 12)
        Me.Line16.Name = "Line16"
        Me.Line16.Size = New System.Drawing.Size(3, 287)
        Me.Line16.TabIndex = 363
        '
        'txtSOL_C
        '
        Me.txtSOL_C.AcceptsReturn = True
        Me.txtSOL_C.BackColor = System.Drawing.SystemColors.Window
        Me.txtSOL_C.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSOL_C.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSOL_C.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSOL_C.Location = New System.Drawing.Point(757, 267)
        Me.txtSOL_C.MaxLength = 3
        Me.txtSOL_C.Name = "txtSOL_C"
        Me.txtSOL_C.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSOL_C.Size = New System.Drawing.Size(30, 22)
        Me.txtSOL_C.TabIndex = 15
        Me.txtSOL_C.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorsPercent_C
        '
        Me.txtCreditorsPercent_C.AcceptsReturn = True
        Me.txtCreditorsPercent_C.BackColor = System.Drawing.SystemColors.Window
        Me.txtCreditorsPercent_C.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCreditorsPercent_C.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorsPercent_C.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCreditorsPercent_C.Location = New System.Drawing.Point(757, 240)
        Me.txtCreditorsPercent_C.MaxLength = 3
        Me.txtCreditorsPercent_C.Name = "txtCreditorsPercent_C"
        Me.txtCreditorsPercent_C.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCreditorsPercent_C.Size = New System.Drawing.Size(30, 22)
        Me.txtCreditorsPercent_C.TabIndex = 14
        Me.txtCreditorsPercent_C.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Line13
        '
        Me.Line13.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line13.Location = New System.Drawing.Point(949, 12)
        Me.Line13.Name = "Line13"
        Me.Line13.Size = New System.Drawing.Size(3, 287)
        Me.Line13.TabIndex = 366
        '
        'Line15
        '
        Me.Line15.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line15.Location = New System.Drawing.Point(472, 296)
        Me.Line15.Name = "Line15"
        Me.Line15.Size = New System.Drawing.Size(480, 3)
        Me.Line15.TabIndex = 364
        '
        'txtMyFee_J
        '
        Me.txtMyFee_J.AcceptsReturn = True
        Me.txtMyFee_J.BackColor = System.Drawing.SystemColors.Window
        Me.txtMyFee_J.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMyFee_J.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMyFee_J.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMyFee_J.Location = New System.Drawing.Point(635, 213)
        Me.txtMyFee_J.MaxLength = 3
        Me.txtMyFee_J.Name = "txtMyFee_J"
        Me.txtMyFee_J.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMyFee_J.Size = New System.Drawing.Size(30, 22)
        Me.txtMyFee_J.TabIndex = 10
        Me.txtMyFee_J.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtMyFee_C
        '
        Me.txtMyFee_C.AcceptsReturn = True
        Me.txtMyFee_C.BackColor = System.Drawing.SystemColors.Window
        Me.txtMyFee_C.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMyFee_C.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMyFee_C.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtMyFee_C.Location = New System.Drawing.Point(757, 213)
        Me.txtMyFee_C.MaxLength = 3
        Me.txtMyFee_C.Name = "txtMyFee_C"
        Me.txtMyFee_C.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtMyFee_C.Size = New System.Drawing.Size(30, 22)
        Me.txtMyFee_C.TabIndex = 13
        Me.txtMyFee_C.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Line14
        '
        Me.Line14.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line14.Location = New System.Drawing.Point(472, 12)
        Me.Line14.Name = "Line14"
        Me.Line14.Size = New System.Drawing.Size(480, 3)
        Me.Line14.TabIndex = 365
        '
        'TabEmailSettings
        '
        Me.TabEmailSettings.BackColor = System.Drawing.Color.Transparent
        Me.TabEmailSettings.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabEmailSettings.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabEmailSettings.Controls.Add(Me.panelcover)
        Me.TabEmailSettings.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabEmailSettings.Location = New System.Drawing.Point(4, 109)
        Me.TabEmailSettings.Name = "TabEmailSettings"
        Me.TabEmailSettings.Size = New System.Drawing.Size(976, 502)
        Me.TabEmailSettings.TabIndex = 6
        Me.TabEmailSettings.Text = "  Email Settings  "
        Me.TabEmailSettings.UseVisualStyleBackColor = True
        '
        'panelcover
        '
        Me.panelcover.BackgroundImage = My.Resources.Resources.lgrey016
        Me.panelcover.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.panelcover.Controls.Add(Me.Label401)
        Me.panelcover.Controls.Add(Me.Label269)
        Me.panelcover.Controls.Add(Me.txtEmailOut)
        Me.panelcover.Controls.Add(Me.Label266)
        Me.panelcover.Controls.Add(Me.Label317)
        Me.panelcover.Controls.Add(Me.Label318)
        Me.panelcover.Controls.Add(Me.txtEmailPassword)
        Me.panelcover.Controls.Add(Me.Label267)
        Me.panelcover.Controls.Add(Me.txtSMPTPort)
        Me.panelcover.Controls.Add(Me.txtOutMail)
        Me.panelcover.Controls.Add(Me.Label268)
        Me.panelcover.Controls.Add(Me.lblPassword)
        Me.panelcover.Controls.Add(Me.Label316)
        Me.panelcover.Controls.Add(Me.txtReplyTo)
        Me.panelcover.Controls.Add(Me.Label270)
        Me.panelcover.Location = New System.Drawing.Point(1, 1)
        Me.panelcover.Name = "panelcover"
        Me.panelcover.Size = New System.Drawing.Size(970, 521)
        Me.panelcover.TabIndex = 3066
        '
        'Label401
        '
        Me.Label401.BackColor = System.Drawing.Color.Transparent
        Me.Label401.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label401.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label401.ForeColor = System.Drawing.Color.Red
        Me.Label401.Location = New System.Drawing.Point(19, 4)
        Me.Label401.Name = "Label401"
        Me.Label401.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label401.Size = New System.Drawing.Size(930, 27)
        Me.Label401.TabIndex = 1524
        Me.Label401.Text = "These settings are for your local computer only!"
        Me.Label401.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label269
        '
        Me.Label269.BackColor = System.Drawing.Color.Transparent
        Me.Label269.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label269.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label269.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label269.Location = New System.Drawing.Point(126, 290)
        Me.Label269.Name = "Label269"
        Me.Label269.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label269.Size = New System.Drawing.Size(151, 17)
        Me.Label269.TabIndex = 1518
        Me.Label269.Text = "Outgoing Mail (SMTP):"
        Me.Label269.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtEmailOut
        '
        Me.txtEmailOut.AcceptsReturn = True
        Me.txtEmailOut.BackColor = System.Drawing.SystemColors.Window
        Me.txtEmailOut.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEmailOut.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailOut.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEmailOut.Location = New System.Drawing.Point(279, 368)
        Me.txtEmailOut.MaxLength = 0
        Me.txtEmailOut.Name = "txtEmailOut"
        Me.txtEmailOut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEmailOut.Size = New System.Drawing.Size(406, 22)
        Me.txtEmailOut.TabIndex = 3
        '
        'Label266
        '
        Me.Label266.BackColor = System.Drawing.Color.Transparent
        Me.Label266.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label266.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label266.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label266.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label266.Location = New System.Drawing.Point(19, 36)
        Me.Label266.Name = "Label266"
        Me.Label266.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label266.Size = New System.Drawing.Size(930, 83)
        Me.Label266.TabIndex = 1507
        Me.Label266.Text = resources.GetString("Label266.Text")
        '
        'Label317
        '
        Me.Label317.BackColor = System.Drawing.Color.Transparent
        Me.Label317.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label317.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label317.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label317.Location = New System.Drawing.Point(118, 317)
        Me.Label317.Name = "Label317"
        Me.Label317.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label317.Size = New System.Drawing.Size(159, 17)
        Me.Label317.TabIndex = 1522
        Me.Label317.Text = "SMPT Port:"
        Me.Label317.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label318
        '
        Me.Label318.BackColor = System.Drawing.Color.Transparent
        Me.Label318.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label318.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label318.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label318.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label318.Location = New System.Drawing.Point(19, 146)
        Me.Label318.Name = "Label318"
        Me.Label318.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label318.Size = New System.Drawing.Size(930, 83)
        Me.Label318.TabIndex = 1523
        Me.Label318.Text = "Your email provider MUST allow SMPT for your email account."
        '
        'txtEmailPassword
        '
        Me.txtEmailPassword.AcceptsReturn = True
        Me.txtEmailPassword.BackColor = System.Drawing.SystemColors.Window
        Me.txtEmailPassword.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtEmailPassword.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailPassword.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtEmailPassword.Location = New System.Drawing.Point(279, 395)
        Me.txtEmailPassword.MaxLength = 0
        Me.txtEmailPassword.Name = "txtEmailPassword"
        Me.txtEmailPassword.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtEmailPassword.Size = New System.Drawing.Size(406, 22)
        Me.txtEmailPassword.TabIndex = 4
        '
        'Label267
        '
        Me.Label267.BackColor = System.Drawing.Color.Transparent
        Me.Label267.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label267.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label267.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label267.Location = New System.Drawing.Point(279, 257)
        Me.Label267.Name = "Label267"
        Me.Label267.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label267.Size = New System.Drawing.Size(406, 27)
        Me.Label267.TabIndex = 1516
        Me.Label267.Text = "Out Going Email Address and Password"
        Me.Label267.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtSMPTPort
        '
        Me.txtSMPTPort.AcceptsReturn = True
        Me.txtSMPTPort.BackColor = System.Drawing.SystemColors.Window
        Me.txtSMPTPort.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSMPTPort.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSMPTPort.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSMPTPort.Location = New System.Drawing.Point(279, 314)
        Me.txtSMPTPort.MaxLength = 5
        Me.txtSMPTPort.Name = "txtSMPTPort"
        Me.txtSMPTPort.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSMPTPort.Size = New System.Drawing.Size(43, 22)
        Me.txtSMPTPort.TabIndex = 1
        Me.txtSMPTPort.Text = "25"
        Me.txtSMPTPort.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOutMail
        '
        Me.txtOutMail.AcceptsReturn = True
        Me.txtOutMail.BackColor = System.Drawing.SystemColors.Window
        Me.txtOutMail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOutMail.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOutMail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOutMail.Location = New System.Drawing.Point(279, 287)
        Me.txtOutMail.MaxLength = 0
        Me.txtOutMail.Name = "txtOutMail"
        Me.txtOutMail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOutMail.Size = New System.Drawing.Size(406, 22)
        Me.txtOutMail.TabIndex = 0
        '
        'Label268
        '
        Me.Label268.BackColor = System.Drawing.Color.Transparent
        Me.Label268.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label268.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label268.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label268.Location = New System.Drawing.Point(129, 398)
        Me.Label268.Name = "Label268"
        Me.Label268.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label268.Size = New System.Drawing.Size(148, 17)
        Me.Label268.TabIndex = 1512
        Me.Label268.Text = "Password:"
        Me.Label268.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.BackColor = System.Drawing.Color.Transparent
        Me.lblPassword.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblPassword.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPassword.ForeColor = System.Drawing.Color.Red
        Me.lblPassword.Location = New System.Drawing.Point(691, 398)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblPassword.Size = New System.Drawing.Size(104, 15)
        Me.lblPassword.TabIndex = 1515
        Me.lblPassword.Text = "Password on File"
        Me.lblPassword.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPassword.Visible = False
        '
        'Label316
        '
        Me.Label316.BackColor = System.Drawing.Color.Transparent
        Me.Label316.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label316.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label316.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label316.Location = New System.Drawing.Point(118, 344)
        Me.Label316.Name = "Label316"
        Me.Label316.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label316.Size = New System.Drawing.Size(159, 17)
        Me.Label316.TabIndex = 1520
        Me.Label316.Text = "Reply To Address:"
        Me.Label316.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtReplyTo
        '
        Me.txtReplyTo.AcceptsReturn = True
        Me.txtReplyTo.BackColor = System.Drawing.SystemColors.Window
        Me.txtReplyTo.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtReplyTo.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReplyTo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtReplyTo.Location = New System.Drawing.Point(279, 341)
        Me.txtReplyTo.MaxLength = 0
        Me.txtReplyTo.Name = "txtReplyTo"
        Me.txtReplyTo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtReplyTo.Size = New System.Drawing.Size(406, 22)
        Me.txtReplyTo.TabIndex = 2
        '
        'Label270
        '
        Me.Label270.BackColor = System.Drawing.Color.Transparent
        Me.Label270.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label270.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label270.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label270.Location = New System.Drawing.Point(118, 371)
        Me.Label270.Name = "Label270"
        Me.Label270.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label270.Size = New System.Drawing.Size(159, 17)
        Me.Label270.TabIndex = 1514
        Me.Label270.Text = "Email User Name:"
        Me.Label270.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabJudgmentType_CollectionAccountType
        '
        Me.TabJudgmentType_CollectionAccountType.BackColor = System.Drawing.Color.Transparent
        Me.TabJudgmentType_CollectionAccountType.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabJudgmentType_CollectionAccountType.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabJudgmentType_CollectionAccountType.Controls.Add(Me.Panel38)
        Me.TabJudgmentType_CollectionAccountType.Controls.Add(Me.Label232)
        Me.TabJudgmentType_CollectionAccountType.Location = New System.Drawing.Point(4, 109)
        Me.TabJudgmentType_CollectionAccountType.Name = "TabJudgmentType_CollectionAccountType"
        Me.TabJudgmentType_CollectionAccountType.Size = New System.Drawing.Size(976, 502)
        Me.TabJudgmentType_CollectionAccountType.TabIndex = 22
        Me.TabJudgmentType_CollectionAccountType.Text = "  Judgment & Collection Account Types  "
        Me.TabJudgmentType_CollectionAccountType.UseVisualStyleBackColor = True
        '
        'Panel38
        '
        Me.Panel38.BackColor = System.Drawing.Color.Transparent
        Me.Panel38.BackgroundImage = My.Resources.Resources.lgrey016
        Me.Panel38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel38.Controls.Add(Me.txtStatusName4)
        Me.Panel38.Controls.Add(Me.txtStatusName3)
        Me.Panel38.Controls.Add(Me.cmdStatusDelete4)
        Me.Panel38.Controls.Add(Me.cmdStatusDelete3)
        Me.Panel38.Controls.Add(Me.cmdStatusNew4)
        Me.Panel38.Controls.Add(Me.cmdStatusSave4)
        Me.Panel38.Controls.Add(Me.cmdStatusNew3)
        Me.Panel38.Controls.Add(Me.cmdStatusSave3)
        Me.Panel38.Controls.Add(Me.Label152)
        Me.Panel38.Controls.Add(Me.Label153)
        Me.Panel38.Controls.Add(Me.Label207)
        Me.Panel38.Controls.Add(Me.lstStatus4)
        Me.Panel38.Controls.Add(Me.lstStatus3)
        Me.Panel38.Location = New System.Drawing.Point(1, 1)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(970, 500)
        Me.Panel38.TabIndex = 2
        '
        'txtStatusName4
        '
        Me.txtStatusName4.AcceptsReturn = True
        Me.txtStatusName4.BackColor = System.Drawing.SystemColors.Window
        Me.txtStatusName4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStatusName4.Enabled = False
        Me.txtStatusName4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatusName4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStatusName4.Location = New System.Drawing.Point(568, 139)
        Me.txtStatusName4.MaxLength = 50
        Me.txtStatusName4.Name = "txtStatusName4"
        Me.txtStatusName4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStatusName4.Size = New System.Drawing.Size(327, 22)
        Me.txtStatusName4.TabIndex = 675
        Me.txtStatusName4.TabStop = False
        '
        'txtStatusName3
        '
        Me.txtStatusName3.AcceptsReturn = True
        Me.txtStatusName3.BackColor = System.Drawing.SystemColors.Window
        Me.txtStatusName3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStatusName3.Enabled = False
        Me.txtStatusName3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatusName3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStatusName3.Location = New System.Drawing.Point(80, 139)
        Me.txtStatusName3.MaxLength = 25
        Me.txtStatusName3.Name = "txtStatusName3"
        Me.txtStatusName3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStatusName3.Size = New System.Drawing.Size(327, 22)
    End Sub
End Class
