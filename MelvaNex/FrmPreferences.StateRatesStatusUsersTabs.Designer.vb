Partial Class FrmPreferences
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPreferences))
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label26.Location = New System.Drawing.Point(16, 345)
        Me.Label26.Name = "Label26"
        Me.Label26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label26.Size = New System.Drawing.Size(78, 17)
        Me.Label26.TabIndex = 527
        Me.Label26.Text = "Search 11:"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label52.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Location = New System.Drawing.Point(259, 19)
        Me.Label52.Name = "Label52"
        Me.Label52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label52.Size = New System.Drawing.Size(104, 39)
        Me.Label52.TabIndex = 526
        Me.Label52.Text = "Days Between Searches"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label53.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Location = New System.Drawing.Point(16, 86)
        Me.Label53.Name = "Label53"
        Me.Label53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label53.Size = New System.Drawing.Size(78, 17)
        Me.Label53.TabIndex = 525
        Me.Label53.Text = "Search 01:"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label54.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Location = New System.Drawing.Point(16, 113)
        Me.Label54.Name = "Label54"
        Me.Label54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label54.Size = New System.Drawing.Size(78, 17)
        Me.Label54.TabIndex = 524
        Me.Label54.Text = "Search 02:"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label55.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Location = New System.Drawing.Point(16, 139)
        Me.Label55.Name = "Label55"
        Me.Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label55.Size = New System.Drawing.Size(78, 17)
        Me.Label55.TabIndex = 523
        Me.Label55.Text = "Search 03:"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label56.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label56.Location = New System.Drawing.Point(16, 165)
        Me.Label56.Name = "Label56"
        Me.Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label56.Size = New System.Drawing.Size(78, 17)
        Me.Label56.TabIndex = 522
        Me.Label56.Text = "Search 04:"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label57.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label57.Location = New System.Drawing.Point(16, 423)
        Me.Label57.Name = "Label57"
        Me.Label57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label57.Size = New System.Drawing.Size(78, 17)
        Me.Label57.TabIndex = 521
        Me.Label57.Text = "Search 14:"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label58.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label58.Location = New System.Drawing.Point(16, 396)
        Me.Label58.Name = "Label58"
        Me.Label58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label58.Size = New System.Drawing.Size(78, 17)
        Me.Label58.TabIndex = 520
        Me.Label58.Text = "Search 13:"
        Me.Label58.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label59.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label59.Location = New System.Drawing.Point(16, 370)
        Me.Label59.Name = "Label59"
        Me.Label59.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label59.Size = New System.Drawing.Size(78, 17)
        Me.Label59.TabIndex = 519
        Me.Label59.Text = "Search 12:"
        Me.Label59.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label60.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label60.Location = New System.Drawing.Point(16, 190)
        Me.Label60.Name = "Label60"
        Me.Label60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label60.Size = New System.Drawing.Size(78, 17)
        Me.Label60.TabIndex = 518
        Me.Label60.Text = "Search 05:"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.Panel2.BackgroundImage = My.Resources.Resources.lgrey016
        Me.Panel2.Location = New System.Drawing.Point(1, 1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(970, 494)
        Me.Panel2.TabIndex = 657
        Me.TabStateRates.BackColor = System.Drawing.Color.Transparent
        Me.TabStateRates.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabStateRates.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabStateRates.Controls.Add(Me.pnlStateInterest)
        Me.TabStateRates.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabStateRates.Location = New System.Drawing.Point(4, 109)
        Me.TabStateRates.Name = "TabStateRates"
        Me.TabStateRates.Size = New System.Drawing.Size(976, 502)
        Me.TabStateRates.TabIndex = 5
        Me.TabStateRates.UseVisualStyleBackColor = True
        Me.pnlStateInterest.BackgroundImage = My.Resources.Resources.lgrey016
        Me.pnlStateInterest.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlStateInterest.Controls.Add(Me.Label109)
        Me.pnlStateInterest.Controls.Add(Me.txtTemp)
        Me.pnlStateInterest.Controls.Add(Me.Label115)
        Me.pnlStateInterest.Controls.Add(Me.lstPayments)
        Me.pnlStateInterest.Controls.Add(Me.Label116)
        Me.pnlStateInterest.Controls.Add(Me.cmdDeleteRate)
        Me.pnlStateInterest.Controls.Add(Me.Label117)
        Me.pnlStateInterest.Controls.Add(Me.Label131)
        Me.pnlStateInterest.Controls.Add(Me.Label118)
        Me.pnlStateInterest.Controls.Add(Me.Label132)
        Me.pnlStateInterest.Controls.Add(Me.txtState1)
        Me.pnlStateInterest.Controls.Add(Me.Label133)
        Me.pnlStateInterest.Controls.Add(Me.txtState2)
        Me.pnlStateInterest.Controls.Add(Me.Label134)
        Me.pnlStateInterest.Controls.Add(Me.txtState3)
        Me.pnlStateInterest.Controls.Add(Me.Label128)
        Me.pnlStateInterest.Controls.Add(Me.txtState4)
        Me.pnlStateInterest.Controls.Add(Me.Label127)
        Me.pnlStateInterest.Controls.Add(Me.Label119)
        Me.pnlStateInterest.Controls.Add(Me.Label126)
        Me.pnlStateInterest.Controls.Add(Me.txtDate)
        Me.pnlStateInterest.Controls.Add(Me.Label125)
        Me.pnlStateInterest.Controls.Add(Me.txtNewAPR)
        Me.pnlStateInterest.Controls.Add(Me.Label124)
        Me.pnlStateInterest.Controls.Add(Me.Label120)
        Me.pnlStateInterest.Controls.Add(Me.lstHistory)
        Me.pnlStateInterest.Controls.Add(Me.Label121)
        Me.pnlStateInterest.Controls.Add(Me.cmdSetRate)
        Me.pnlStateInterest.Controls.Add(Me.Label122)
        Me.pnlStateInterest.Controls.Add(Me.cboStateName)
        Me.pnlStateInterest.Location = New System.Drawing.Point(1, 1)
        Me.pnlStateInterest.Name = "pnlStateInterest"
        Me.pnlStateInterest.Size = New System.Drawing.Size(970, 521)
        Me.pnlStateInterest.TabIndex = 1440
        Me.pnlStateInterest.Visible = False
        Me.Label109.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.Location = New System.Drawing.Point(191, 19)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(600, 80)
        Me.Label109.TabIndex = 0
        Me.Label109.Text = resources.GetString("Label109.Text")
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtTemp.Location = New System.Drawing.Point(160, 404)
        Me.txtTemp.Name = "txtTemp"
        Me.txtTemp.Size = New System.Drawing.Size(36, 20)
        Me.txtTemp.TabIndex = 1438
        Me.txtTemp.Visible = False
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.Location = New System.Drawing.Point(19, 281)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(20, 16)
        Me.Label115.TabIndex = 1
        Me.Label115.Text = "1:"
        Me.lstPayments.FormattingEnabled = True
        Me.lstPayments.Location = New System.Drawing.Point(39, 404)
        Me.lstPayments.Name = "lstPayments"
        Me.lstPayments.Size = New System.Drawing.Size(115, 17)
        Me.lstPayments.Sorted = True
        Me.lstPayments.TabIndex = 1437
        Me.lstPayments.Visible = False
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.Location = New System.Drawing.Point(19, 309)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(20, 16)
        Me.Label116.TabIndex = 2
        Me.Label116.Text = "2:"
        Me.cmdDeleteRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDeleteRate.Location = New System.Drawing.Point(766, 227)
        Me.cmdDeleteRate.Name = "cmdDeleteRate"
        Me.cmdDeleteRate.Size = New System.Drawing.Size(116, 27)
        Me.cmdDeleteRate.TabIndex = 1436
        Me.cmdDeleteRate.TabStop = False
        Me.cmdDeleteRate.Text = "Delete Rate"
        Me.cmdDeleteRate.UseVisualStyleBackColor = True
        Me.cmdDeleteRate.Visible = False
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.Location = New System.Drawing.Point(19, 336)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(20, 16)
        Me.Label117.TabIndex = 3
        Me.Label117.Text = "3:"
        Me.Label131.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label131.Location = New System.Drawing.Point(917, 211)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(3, 227)
        Me.Label131.TabIndex = 1435
        Me.Label118.AutoSize = True
        Me.Label118.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.Location = New System.Drawing.Point(19, 363)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(20, 16)
        Me.Label118.TabIndex = 4
        Me.Label118.Text = "4:"
        Me.Label132.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label132.Location = New System.Drawing.Point(334, 211)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(586, 3)
        Me.Label132.TabIndex = 1434
        Me.txtState1.AcceptsReturn = True
        Me.txtState1.BackColor = System.Drawing.SystemColors.Window
        Me.txtState1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtState1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtState1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtState1.Location = New System.Drawing.Point(39, 278)
        Me.txtState1.MaxLength = 22
        Me.txtState1.Name = "txtState1"
        Me.txtState1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtState1.Size = New System.Drawing.Size(280, 22)
        Me.txtState1.TabIndex = 0
        Me.Label133.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label133.Location = New System.Drawing.Point(334, 435)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(586, 3)
        Me.Label133.TabIndex = 1433
        Me.txtState2.AcceptsReturn = True
        Me.txtState2.BackColor = System.Drawing.SystemColors.Window
        Me.txtState2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtState2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtState2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtState2.Location = New System.Drawing.Point(39, 305)
        Me.txtState2.MaxLength = 22
        Me.txtState2.Name = "txtState2"
        Me.txtState2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtState2.Size = New System.Drawing.Size(280, 22)
        Me.txtState2.TabIndex = 1
        Me.Label134.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label134.Location = New System.Drawing.Point(334, 211)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(3, 227)
        Me.Label134.TabIndex = 1432
        Me.txtState3.AcceptsReturn = True
        Me.txtState3.BackColor = System.Drawing.SystemColors.Window
        Me.txtState3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtState3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtState3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtState3.Location = New System.Drawing.Point(39, 332)
        Me.txtState3.MaxLength = 22
        Me.txtState3.Name = "txtState3"
        Me.txtState3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtState3.Size = New System.Drawing.Size(280, 22)
        Me.txtState3.TabIndex = 2
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(659, 261)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(66, 13)
        Me.Label128.TabIndex = 1431
        Me.Label128.Text = "State Name:"
        Me.txtState4.AcceptsReturn = True
        Me.txtState4.BackColor = System.Drawing.SystemColors.Window
        Me.txtState4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtState4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtState4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtState4.Location = New System.Drawing.Point(39, 359)
        Me.txtState4.MaxLength = 22
        Me.txtState4.Name = "txtState4"
        Me.txtState4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtState4.Size = New System.Drawing.Size(280, 22)
        Me.txtState4.TabIndex = 3
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(555, 261)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(71, 13)
        Me.Label127.TabIndex = 1430
        Me.Label127.Text = "Interest Rate:"
        Me.Label119.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.Location = New System.Drawing.Point(37, 233)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(288, 41)
        Me.Label119.TabIndex = 9
        Me.Label119.Text = "List your States here that are affected by regular interest rate changes:"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(449, 261)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(73, 13)
        Me.Label126.TabIndex = 1429
        Me.Label126.Text = "Date Entered:"
        Me.txtDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate.Location = New System.Drawing.Point(329, 156)
        Me.txtDate.MaxLength = 10
        Me.txtDate.Name = "txtDate"
        Me.txtDate.Size = New System.Drawing.Size(70, 20)
        Me.txtDate.TabIndex = 4
        Me.txtDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(344, 261)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(71, 13)
        Me.Label125.TabIndex = 1428
        Me.Label125.Text = "Interest Date:"
        Me.txtNewAPR.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewAPR.Location = New System.Drawing.Point(409, 156)
        Me.txtNewAPR.MaxLength = 7
        Me.txtNewAPR.Name = "txtNewAPR"
        Me.txtNewAPR.Size = New System.Drawing.Size(45, 20)
        Me.txtNewAPR.TabIndex = 5
        Me.txtNewAPR.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label124.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.ForeColor = System.Drawing.Color.Red
        Me.Label124.Location = New System.Drawing.Point(542, 219)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(170, 35)
        Me.Label124.TabIndex = 1427
        Me.Label124.Text = "History"
        Me.Label124.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(39, 138)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(66, 13)
        Me.Label120.TabIndex = 1420
        Me.Label120.Text = "State Name:"
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lstHistory.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstHistory.FormattingEnabled = True
        Me.lstHistory.ItemHeight = 14
        Me.lstHistory.Location = New System.Drawing.Point(342, 278)
        Me.lstHistory.Name = "lstHistory"
        Me.lstHistory.Size = New System.Drawing.Size(570, 116)
        Me.lstHistory.Sorted = True
        Me.lstHistory.TabIndex = 1426
        Me.lstHistory.TabStop = False
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(329, 138)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(58, 13)
        Me.Label121.TabIndex = 1421
        Me.Label121.Text = "Start Date:"
        Me.cmdSetRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSetRate.Location = New System.Drawing.Point(476, 152)
        Me.cmdSetRate.Name = "cmdSetRate"
        Me.cmdSetRate.Size = New System.Drawing.Size(70, 27)
        Me.cmdSetRate.TabIndex = 1424
        Me.cmdSetRate.TabStop = False
        Me.cmdSetRate.Text = "Set Rate"
        Me.cmdSetRate.UseVisualStyleBackColor = True
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(409, 138)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(57, 13)
        Me.Label122.TabIndex = 1422
        Me.Label122.Text = "New APR:"
        Me.cboStateName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboStateName.FormattingEnabled = True
        Me.cboStateName.Location = New System.Drawing.Point(39, 156)
        Me.cboStateName.Name = "cboStateName"
        Me.cboStateName.Size = New System.Drawing.Size(280, 21)
        Me.cboStateName.Sorted = True
        Me.cboStateName.TabIndex = 4
        Me.cboStateName.TabStop = False
        Me.TabStatus1.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabStatus1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabStatus1.Controls.Add(Me.pnlStatus1)
        Me.TabStatus1.Controls.Add(Me.Label130)
        Me.TabStatus1.Location = New System.Drawing.Point(4, 109)
        Me.TabStatus1.Name = "TabStatus1"
        Me.TabStatus1.Size = New System.Drawing.Size(976, 502)
        Me.TabStatus1.TabIndex = 19
        Me.TabStatus1.Text = "  Status / Results 1  "
        Me.TabStatus1.UseVisualStyleBackColor = True
        Me.pnlStatus1.BackColor = System.Drawing.Color.Transparent
        Me.pnlStatus1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlStatus1.Controls.Add(Me.txtStatusName2)
        Me.pnlStatus1.Controls.Add(Me.txtStatusName1)
        Me.pnlStatus1.Controls.Add(Me.cmdStatusDelete2)
        Me.pnlStatus1.Controls.Add(Me.cmdStatusDelete1)
        Me.pnlStatus1.Controls.Add(Me.cmdStatusNew2)
        Me.pnlStatus1.Controls.Add(Me.cmdStatusSave2)
        Me.pnlStatus1.Controls.Add(Me.cmdStatusNew1)
        Me.pnlStatus1.Controls.Add(Me.cmdStatusSave1)
        Me.pnlStatus1.Controls.Add(Me.Label143)
        Me.pnlStatus1.Controls.Add(Me.Label141)
        Me.pnlStatus1.Controls.Add(Me.Label139)
        Me.pnlStatus1.Controls.Add(Me.lstStatus2)
        Me.pnlStatus1.Controls.Add(Me.lstStatus1)
        Me.pnlStatus1.Location = New System.Drawing.Point(1, 1)
        Me.pnlStatus1.Name = "pnlStatus1"
        Me.pnlStatus1.Size = New System.Drawing.Size(970, 502)
        Me.pnlStatus1.TabIndex = 1681
        Me.txtStatusName2.AcceptsReturn = True
        Me.txtStatusName2.BackColor = System.Drawing.SystemColors.Window
        Me.txtStatusName2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStatusName2.Enabled = False
        Me.txtStatusName2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatusName2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStatusName2.Location = New System.Drawing.Point(568, 139)
        Me.txtStatusName2.MaxLength = 50
        Me.txtStatusName2.Name = "txtStatusName2"
        Me.txtStatusName2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStatusName2.Size = New System.Drawing.Size(327, 22)
        Me.txtStatusName2.TabIndex = 675
        Me.txtStatusName2.TabStop = False
        Me.txtStatusName1.AcceptsReturn = True
        Me.txtStatusName1.BackColor = System.Drawing.SystemColors.Window
        Me.txtStatusName1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStatusName1.Enabled = False
        Me.txtStatusName1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatusName1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStatusName1.Location = New System.Drawing.Point(80, 139)
        Me.txtStatusName1.MaxLength = 50
        Me.txtStatusName1.Name = "txtStatusName1"
        Me.txtStatusName1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStatusName1.Size = New System.Drawing.Size(327, 22)
        Me.txtStatusName1.TabIndex = 674
        Me.txtStatusName1.TabStop = False
        Me.cmdStatusDelete2.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStatusDelete2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStatusDelete2.Enabled = False
        Me.cmdStatusDelete2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStatusDelete2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStatusDelete2.Location = New System.Drawing.Point(690, 177)
        Me.cmdStatusDelete2.Name = "cmdStatusDelete2"
        Me.cmdStatusDelete2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStatusDelete2.Size = New System.Drawing.Size(83, 31)
        Me.cmdStatusDelete2.TabIndex = 673
        Me.cmdStatusDelete2.TabStop = False
        Me.cmdStatusDelete2.Text = "Delete"
        Me.cmdStatusDelete2.UseVisualStyleBackColor = True
        Me.cmdStatusDelete1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStatusDelete1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStatusDelete1.Enabled = False
        Me.cmdStatusDelete1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStatusDelete1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStatusDelete1.Location = New System.Drawing.Point(202, 177)
        Me.cmdStatusDelete1.Name = "cmdStatusDelete1"
        Me.cmdStatusDelete1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStatusDelete1.Size = New System.Drawing.Size(83, 31)
        Me.cmdStatusDelete1.TabIndex = 672
        Me.cmdStatusDelete1.TabStop = False
        Me.cmdStatusDelete1.Text = "Delete"
        Me.cmdStatusDelete1.UseVisualStyleBackColor = True
        Me.cmdStatusNew2.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStatusNew2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStatusNew2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStatusNew2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStatusNew2.Location = New System.Drawing.Point(568, 177)
        Me.cmdStatusNew2.Name = "cmdStatusNew2"
        Me.cmdStatusNew2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStatusNew2.Size = New System.Drawing.Size(83, 31)
        Me.cmdStatusNew2.TabIndex = 671
        Me.cmdStatusNew2.TabStop = False
        Me.cmdStatusNew2.Text = "New"
        Me.cmdStatusNew2.UseVisualStyleBackColor = True
        Me.cmdStatusSave2.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStatusSave2.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStatusSave2.Enabled = False
        Me.cmdStatusSave2.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStatusSave2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStatusSave2.Location = New System.Drawing.Point(812, 177)
        Me.cmdStatusSave2.Name = "cmdStatusSave2"
        Me.cmdStatusSave2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStatusSave2.Size = New System.Drawing.Size(83, 31)
        Me.cmdStatusSave2.TabIndex = 670
        Me.cmdStatusSave2.TabStop = False
        Me.cmdStatusSave2.Text = "Save"
        Me.cmdStatusSave2.UseVisualStyleBackColor = True
        Me.cmdStatusNew1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStatusNew1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStatusNew1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStatusNew1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStatusNew1.Location = New System.Drawing.Point(80, 177)
        Me.cmdStatusNew1.Name = "cmdStatusNew1"
        Me.cmdStatusNew1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStatusNew1.Size = New System.Drawing.Size(83, 31)
        Me.cmdStatusNew1.TabIndex = 669
        Me.cmdStatusNew1.TabStop = False
        Me.cmdStatusNew1.Text = "New"
        Me.cmdStatusNew1.UseVisualStyleBackColor = True
        Me.cmdStatusSave1.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStatusSave1.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStatusSave1.Enabled = False
        Me.cmdStatusSave1.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStatusSave1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStatusSave1.Location = New System.Drawing.Point(324, 177)
        Me.cmdStatusSave1.Name = "cmdStatusSave1"
        Me.cmdStatusSave1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStatusSave1.Size = New System.Drawing.Size(83, 31)
        Me.cmdStatusSave1.TabIndex = 668
        Me.cmdStatusSave1.TabStop = False
        Me.cmdStatusSave1.Text = "Save"
        Me.cmdStatusSave1.UseVisualStyleBackColor = True
        Me.Label143.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label143.Location = New System.Drawing.Point(488, 29)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(3, 455)
        Me.Label143.TabIndex = 667
        Me.Label141.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label141.Location = New System.Drawing.Point(508, 14)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(453, 111)
        Me.Label141.TabIndex = 666
        Me.Label141.Text = "Below is a list of ‘Last Phone Results’ that appear on the Account Screen (Debto" & _
    "r 1 and Debtor 2 tabs) and the Debtor Screen. These can be selected and used to " & _
    "‘filter’ your phone campaigns."
        Me.Label141.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label139.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label139.Location = New System.Drawing.Point(17, 14)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(453, 111)
        Me.Label139.TabIndex = 665
        Me.Label139.Text = "Below is a list of ‘Other Account Statuses’ that appear on the Account Screen (De" & _
    "bt/Exam/Print tab). These can be selected and used to ‘filter’ your Daily-to-Do " & _
    "list and the Quick Collection Menu."
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lstStatus2.BackColor = System.Drawing.SystemColors.Window
        Me.lstStatus2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstStatus2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstStatus2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstStatus2.ItemHeight = 16
        Me.lstStatus2.Location = New System.Drawing.Point(568, 220)
        Me.lstStatus2.Name = "lstStatus2"
        Me.lstStatus2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstStatus2.Size = New System.Drawing.Size(327, 260)
        Me.lstStatus2.Sorted = True
        Me.lstStatus2.TabIndex = 664
        Me.lstStatus2.TabStop = False
        Me.lstStatus1.BackColor = System.Drawing.SystemColors.Window
        Me.lstStatus1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstStatus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstStatus1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstStatus1.ItemHeight = 16
        Me.lstStatus1.Location = New System.Drawing.Point(80, 220)
        Me.lstStatus1.Name = "lstStatus1"
        Me.lstStatus1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstStatus1.Size = New System.Drawing.Size(327, 260)
        Me.lstStatus1.Sorted = True
        Me.lstStatus1.TabIndex = 663
        Me.lstStatus1.TabStop = False
        Me.Label130.BackColor = System.Drawing.Color.Transparent
        Me.Label130.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.ForeColor = System.Drawing.Color.Red
        Me.Label130.Location = New System.Drawing.Point(2, 246)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(974, 30)
        Me.Label130.TabIndex = 1680
        Me.Label130.Text = "You Need an Internet Connection to Use This Feature!"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TabStatus2.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabStatus2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabStatus2.Controls.Add(Me.Panel44)
        Me.TabStatus2.Location = New System.Drawing.Point(4, 109)
        Me.TabStatus2.Margin = New System.Windows.Forms.Padding(2)
        Me.TabStatus2.Name = "TabStatus2"
        Me.TabStatus2.Size = New System.Drawing.Size(976, 502)
        Me.TabStatus2.TabIndex = 25
        Me.TabStatus2.Text = "  Status / Results 2  "
        Me.TabStatus2.UseVisualStyleBackColor = True
        Me.Panel44.BackColor = System.Drawing.Color.Transparent
        Me.Panel44.BackgroundImage = My.Resources.Resources.lgrey016
        Me.Panel44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel44.Controls.Add(Me.txtStatusName5)
        Me.Panel44.Controls.Add(Me.cmdStatusDelete5)
        Me.Panel44.Controls.Add(Me.cmdStatusNew5)
        Me.Panel44.Controls.Add(Me.cmdStatusSave5)
        Me.Panel44.Controls.Add(Me.Label331)
        Me.Panel44.Controls.Add(Me.Label434)
        Me.Panel44.Controls.Add(Me.lstStatus5)
        Me.Panel44.Location = New System.Drawing.Point(1, 1)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(970, 502)
        Me.Panel44.TabIndex = 4
        Me.txtStatusName5.AcceptsReturn = True
        Me.txtStatusName5.BackColor = System.Drawing.SystemColors.Window
        Me.txtStatusName5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStatusName5.Enabled = False
        Me.txtStatusName5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatusName5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStatusName5.Location = New System.Drawing.Point(16, 139)
        Me.txtStatusName5.MaxLength = 80
        Me.txtStatusName5.Name = "txtStatusName5"
        Me.txtStatusName5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStatusName5.Size = New System.Drawing.Size(455, 22)
        Me.txtStatusName5.TabIndex = 674
        Me.txtStatusName5.TabStop = False
        Me.cmdStatusDelete5.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStatusDelete5.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStatusDelete5.Enabled = False
        Me.cmdStatusDelete5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStatusDelete5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStatusDelete5.Location = New System.Drawing.Point(202, 177)
        Me.cmdStatusDelete5.Name = "cmdStatusDelete5"
        Me.cmdStatusDelete5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStatusDelete5.Size = New System.Drawing.Size(83, 31)
        Me.cmdStatusDelete5.TabIndex = 672
        Me.cmdStatusDelete5.TabStop = False
        Me.cmdStatusDelete5.Text = "Delete"
        Me.cmdStatusDelete5.UseVisualStyleBackColor = True
        Me.cmdStatusNew5.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStatusNew5.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStatusNew5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStatusNew5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStatusNew5.Location = New System.Drawing.Point(80, 177)
        Me.cmdStatusNew5.Name = "cmdStatusNew5"
        Me.cmdStatusNew5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStatusNew5.Size = New System.Drawing.Size(83, 31)
        Me.cmdStatusNew5.TabIndex = 669
        Me.cmdStatusNew5.TabStop = False
        Me.cmdStatusNew5.Text = "New"
        Me.cmdStatusNew5.UseVisualStyleBackColor = True
        Me.cmdStatusSave5.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStatusSave5.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStatusSave5.Enabled = False
        Me.cmdStatusSave5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStatusSave5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStatusSave5.Location = New System.Drawing.Point(324, 177)
        Me.cmdStatusSave5.Name = "cmdStatusSave5"
        Me.cmdStatusSave5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStatusSave5.Size = New System.Drawing.Size(83, 31)
        Me.cmdStatusSave5.TabIndex = 668
        Me.cmdStatusSave5.TabStop = False
        Me.cmdStatusSave5.Text = "Save"
        Me.cmdStatusSave5.UseVisualStyleBackColor = True
        Me.Label331.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label331.Location = New System.Drawing.Point(488, 29)
        Me.Label331.Name = "Label331"
        Me.Label331.Size = New System.Drawing.Size(3, 455)
        Me.Label331.TabIndex = 667
        Me.Label434.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label434.Location = New System.Drawing.Point(17, 14)
        Me.Label434.Name = "Label434"
        Me.Label434.Size = New System.Drawing.Size(453, 111)
        Me.Label434.TabIndex = 665
        Me.Label434.Text = resources.GetString("Label434.Text")
        Me.Label434.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lstStatus5.BackColor = System.Drawing.SystemColors.Window
        Me.lstStatus5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstStatus5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstStatus5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstStatus5.ItemHeight = 16
        Me.lstStatus5.Location = New System.Drawing.Point(16, 220)
        Me.lstStatus5.Name = "lstStatus5"
        Me.lstStatus5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstStatus5.Size = New System.Drawing.Size(455, 260)
        Me.lstStatus5.Sorted = True
        Me.lstStatus5.TabIndex = 663
        Me.lstStatus5.TabStop = False
        Me.TabUsers.BackColor = System.Drawing.Color.Transparent
        Me.TabUsers.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabUsers.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabUsers.Controls.Add(Me.pnlUsers)
        Me.TabUsers.Controls.Add(Me.Label345)
        Me.TabUsers.Location = New System.Drawing.Point(4, 109)
        Me.TabUsers.Name = "TabUsers"
        Me.TabUsers.Size = New System.Drawing.Size(976, 502)
        Me.TabUsers.TabIndex = 11
        Me.TabUsers.Text = "  Users  "
        Me.TabUsers.UseVisualStyleBackColor = True
        Me.pnlUsers.BackgroundImage = My.Resources.Resources.lgrey016
        Me.pnlUsers.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlUsers.Controls.Add(Me.Panel46)
        Me.pnlUsers.Controls.Add(Me.Label135)
        Me.pnlUsers.Controls.Add(Me.LinkLabel3)
        Me.pnlUsers.Controls.Add(Me.Label284)
        Me.pnlUsers.Controls.Add(Me.Label257)
        Me.pnlUsers.Controls.Add(Me.cmdSaveUser)
        Me.pnlUsers.Controls.Add(Me.lstUsers)
        Me.pnlUsers.Controls.Add(Me.cmdNewUser)
        Me.pnlUsers.Controls.Add(Me.cmdDeleteUser)
        Me.pnlUsers.Controls.Add(Me.Label251)
        Me.pnlUsers.Controls.Add(Me.txtUserName)
        Me.pnlUsers.Controls.Add(Me.Label250)
        Me.pnlUsers.Controls.Add(Me.txtUserPassword)
        Me.pnlUsers.Controls.Add(Me.Label324)
        Me.pnlUsers.Controls.Add(Me.cmdLogOut)
        Me.pnlUsers.Controls.Add(Me.Label323)
        Me.pnlUsers.Controls.Add(Me.Label322)
        Me.pnlUsers.Controls.Add(Me.txtUserIdNumber)
        Me.pnlUsers.Controls.Add(Me.Label321)
        Me.pnlUsers.Controls.Add(Me.Label259)
        Me.pnlUsers.Controls.Add(Me.Label258)
        Me.pnlUsers.Controls.Add(Me.lstAssignDeleted)
        Me.pnlUsers.Controls.Add(Me.lstAssignDefault)
        Me.pnlUsers.Controls.Add(Me.lblAssignDefault)
        Me.pnlUsers.Controls.Add(Me.lblAssignDeleted)
        Me.pnlUsers.Controls.Add(Me.Label278)
        Me.pnlUsers.Controls.Add(Me.Label281)
        Me.pnlUsers.Controls.Add(Me.TabControl3)
        Me.pnlUsers.Location = New System.Drawing.Point(1, 1)
        Me.pnlUsers.Name = "pnlUsers"
        Me.pnlUsers.Size = New System.Drawing.Size(970, 521)
        Me.pnlUsers.TabIndex = 1680
        Me.Panel46.BackColor = System.Drawing.Color.White
        Me.Panel46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel46.Controls.Add(Me.ProgressBar2)
        Me.Panel46.Controls.Add(Me.Label578)
        Me.Panel46.Controls.Add(Me.ProgressBar1)
        Me.Panel46.Location = New System.Drawing.Point(214, 208)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(538, 127)
        Me.Panel46.TabIndex = 1550
        Me.Panel46.Visible = False
        Me.ProgressBar2.BackColor = System.Drawing.Color.LightGray
        Me.ProgressBar2.Location = New System.Drawing.Point(3, 90)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(527, 23)
        Me.ProgressBar2.Step = 1
        Me.ProgressBar2.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar2.TabIndex = 79
        Me.ProgressBar2.Visible = False
        Me.Label578.AutoSize = True
        Me.Label578.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label578.Location = New System.Drawing.Point(3, 21)
        Me.Label578.Name = "Label578"
        Me.Label578.Size = New System.Drawing.Size(532, 25)
        Me.Label578.TabIndex = 78
        Me.Label578.Text = "This can take a few minutes. Please be patient ..."
        Me.ProgressBar1.BackColor = System.Drawing.Color.LightGray
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 61)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(527, 23)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 77
        Me.Label135.BackColor = System.Drawing.Color.Transparent
        Me.Label135.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.Location = New System.Drawing.Point(6, 295)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(213, 16)
        Me.Label135.TabIndex = 1543
        Me.Label135.Text = "Pricing for Number of Users:"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel3.Location = New System.Drawing.Point(221, 294)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(225, 16)
        Me.LinkLabel3.TabIndex = 1542
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "http://www.vendor-site.example"
        Me.Label284.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label284.ForeColor = System.Drawing.Color.Red
        Me.Label284.Location = New System.Drawing.Point(9, 10)
        Me.Label284.Name = "Label284"
        Me.Label284.Size = New System.Drawing.Size(581, 29)
        Me.Label284.TabIndex = 1524
        Me.Label284.Text = "Click to Select. Double Click to Update User Name and Password."
        Me.Label284.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label257.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label257.Location = New System.Drawing.Point(547, 5)
        Me.Label257.Name = "Label257"
        Me.Label257.Size = New System.Drawing.Size(422, 29)
        Me.Label257.TabIndex = 1502
        Me.Label257.Text = "Users and Passwords"
        Me.Label257.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.cmdSaveUser.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSaveUser.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSaveUser.Enabled = False
        Me.cmdSaveUser.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSaveUser.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSaveUser.Location = New System.Drawing.Point(458, 244)
        Me.cmdSaveUser.Name = "cmdSaveUser"
        Me.cmdSaveUser.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSaveUser.Size = New System.Drawing.Size(83, 31)
        Me.cmdSaveUser.TabIndex = 665
        Me.cmdSaveUser.TabStop = False
        Me.cmdSaveUser.Text = "Save"
        Me.cmdSaveUser.UseVisualStyleBackColor = True
        Me.lstUsers.BackColor = System.Drawing.SystemColors.Window
        Me.lstUsers.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstUsers.Font = New System.Drawing.Font("Courier New", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstUsers.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstUsers.ItemHeight = 21
        Me.lstUsers.Location = New System.Drawing.Point(38, 41)
        Me.lstUsers.Name = "lstUsers"
        Me.lstUsers.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstUsers.Size = New System.Drawing.Size(503, 151)
        Me.lstUsers.Sorted = True
        Me.lstUsers.TabIndex = 666
        Me.lstUsers.TabStop = False
        Me.cmdNewUser.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNewUser.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNewUser.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNewUser.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNewUser.Location = New System.Drawing.Point(318, 244)
        Me.cmdNewUser.Name = "cmdNewUser"
        Me.cmdNewUser.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNewUser.Size = New System.Drawing.Size(83, 31)
        Me.cmdNewUser.TabIndex = 667
        Me.cmdNewUser.TabStop = False
        Me.cmdNewUser.Text = "New"
        Me.cmdNewUser.UseVisualStyleBackColor = True
        Me.cmdDeleteUser.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDeleteUser.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDeleteUser.Enabled = False
        Me.cmdDeleteUser.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDeleteUser.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDeleteUser.Location = New System.Drawing.Point(38, 244)
        Me.cmdDeleteUser.Name = "cmdDeleteUser"
        Me.cmdDeleteUser.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDeleteUser.Size = New System.Drawing.Size(83, 31)
        Me.cmdDeleteUser.TabIndex = 668
        Me.cmdDeleteUser.TabStop = False
        Me.cmdDeleteUser.Text = "Delete"
        Me.cmdDeleteUser.UseVisualStyleBackColor = True
        Me.Label251.AutoSize = True
        Me.Label251.BackColor = System.Drawing.Color.Transparent
        Me.Label251.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label251.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label251.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label251.Location = New System.Drawing.Point(574, 39)
        Me.Label251.Name = "Label251"
        Me.Label251.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label251.Size = New System.Drawing.Size(74, 15)
        Me.Label251.TabIndex = 671
        Me.Label251.Text = "User Name:"
        Me.Label251.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtUserName.AcceptsReturn = True
        Me.txtUserName.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUserName.Enabled = False
        Me.txtUserName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUserName.Location = New System.Drawing.Point(574, 59)
        Me.txtUserName.MaxLength = 12
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUserName.Size = New System.Drawing.Size(120, 22)
        Me.txtUserName.TabIndex = 669
        Me.Label250.AutoSize = True
        Me.Label250.BackColor = System.Drawing.Color.Transparent
        Me.Label250.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label250.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label250.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label250.Location = New System.Drawing.Point(760, 39)
        Me.Label250.Name = "Label250"
        Me.Label250.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label250.Size = New System.Drawing.Size(96, 15)
        Me.Label250.TabIndex = 672
        Me.Label250.Text = "User Password:"
        Me.Label250.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.txtUserPassword.AcceptsReturn = True
        Me.txtUserPassword.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserPassword.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUserPassword.Enabled = False
        Me.txtUserPassword.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserPassword.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUserPassword.Location = New System.Drawing.Point(760, 59)
        Me.txtUserPassword.MaxLength = 15
        Me.txtUserPassword.Name = "txtUserPassword"
        Me.txtUserPassword.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUserPassword.Size = New System.Drawing.Size(120, 22)
        Me.txtUserPassword.TabIndex = 670
        Me.Label324.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label324.Location = New System.Drawing.Point(15, 485)
        Me.Label324.Name = "Label324"
        Me.Label324.Size = New System.Drawing.Size(526, 3)
        Me.Label324.TabIndex = 1531
        Me.cmdLogOut.BackColor = System.Drawing.SystemColors.Control
        Me.cmdLogOut.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdLogOut.Enabled = False
        Me.cmdLogOut.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLogOut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdLogOut.Location = New System.Drawing.Point(178, 244)
        Me.cmdLogOut.Name = "cmdLogOut"
        Me.cmdLogOut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdLogOut.Size = New System.Drawing.Size(83, 31)
        Me.cmdLogOut.TabIndex = 673
        Me.cmdLogOut.TabStop = False
        Me.cmdLogOut.Text = "Log Out"
        Me.cmdLogOut.UseVisualStyleBackColor = True
        Me.Label323.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label323.Location = New System.Drawing.Point(15, 325)
        Me.Label323.Name = "Label323"
        Me.Label323.Size = New System.Drawing.Size(3, 162)
        Me.Label323.TabIndex = 1530
        Me.Label322.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label322.Location = New System.Drawing.Point(538, 325)
        Me.Label322.Name = "Label322"
        Me.Label322.Size = New System.Drawing.Size(3, 162)
        Me.Label322.TabIndex = 1529
        Me.txtUserIdNumber.AcceptsReturn = True
        Me.txtUserIdNumber.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserIdNumber.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtUserIdNumber.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserIdNumber.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtUserIdNumber.Location = New System.Drawing.Point(455, 288)
        Me.txtUserIdNumber.MaxLength = 50
        Me.txtUserIdNumber.Name = "txtUserIdNumber"
        Me.txtUserIdNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtUserIdNumber.Size = New System.Drawing.Size(86, 22)
        Me.txtUserIdNumber.TabIndex = 1501
        Me.txtUserIdNumber.Visible = False
        Me.Label321.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label321.Location = New System.Drawing.Point(277, 325)
        Me.Label321.Name = "Label321"
        Me.Label321.Size = New System.Drawing.Size(1, 162)
        Me.Label321.TabIndex = 1528
        Me.Label259.BackColor = System.Drawing.Color.Transparent
        Me.Label259.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label259.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label259.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label259.Location = New System.Drawing.Point(287, 343)
        Me.Label259.Name = "Label259"
        Me.Label259.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label259.Size = New System.Drawing.Size(240, 31)
        Me.Label259.TabIndex = 1506
        Me.Label259.Text = "When a user is deleted, name of user where accounts are to be assigned:"
        Me.Label259.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label258.BackColor = System.Drawing.Color.Transparent
        Me.Label258.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label258.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label258.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label258.Location = New System.Drawing.Point(27, 343)
        Me.Label258.Name = "Label258"
        Me.Label258.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label258.Size = New System.Drawing.Size(240, 31)
        Me.Label258.TabIndex = 1507
        Me.Label258.Text = "Unassigned accounts to be assigned to:"
        Me.Label258.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lstAssignDeleted.BackColor = System.Drawing.SystemColors.Window
        Me.lstAssignDeleted.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstAssignDeleted.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstAssignDeleted.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstAssignDeleted.ItemHeight = 22
        Me.lstAssignDeleted.Location = New System.Drawing.Point(287, 412)
        Me.lstAssignDeleted.Name = "lstAssignDeleted"
        Me.lstAssignDeleted.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstAssignDeleted.Size = New System.Drawing.Size(240, 26)
        Me.lstAssignDeleted.Sorted = True
        Me.lstAssignDeleted.TabIndex = 1508
        Me.lstAssignDeleted.TabStop = False
        Me.lstAssignDefault.BackColor = System.Drawing.SystemColors.Window
        Me.lstAssignDefault.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstAssignDefault.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstAssignDefault.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstAssignDefault.ItemHeight = 22
    End Sub

End Class
