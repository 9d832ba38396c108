Partial Class FrmLetters
	Inherits System.Windows.Forms.Form

	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer. 
	'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()
        '
        'cboJ7
        '
        Me.cboJ7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboJ7.FormattingEnabled = True
        Me.cboJ7.Location = New System.Drawing.Point(619, 268)
        Me.cboJ7.Name = "cboJ7"
        Me.cboJ7.Size = New System.Drawing.Size(304, 23)
        Me.cboJ7.TabIndex = 3047
        Me.cboJ7.TabStop = False
        '
        'txtDaysJ8
        '
        Me.txtDaysJ8.AcceptsReturn = True
        Me.txtDaysJ8.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysJ8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysJ8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysJ8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysJ8.Location = New System.Drawing.Point(356, 294)
        Me.txtDaysJ8.MaxLength = 2
        Me.txtDaysJ8.Name = "txtDaysJ8"
        Me.txtDaysJ8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysJ8.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysJ8.TabIndex = 711
        Me.txtDaysJ8.TabStop = False
        Me.txtDaysJ8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboJ8
        '
        Me.cboJ8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJ8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboJ8.FormattingEnabled = True
        Me.cboJ8.Location = New System.Drawing.Point(619, 294)
        Me.cboJ8.Name = "cboJ8"
        Me.cboJ8.Size = New System.Drawing.Size(304, 23)
        Me.cboJ8.TabIndex = 3046
        Me.cboJ8.TabStop = False
        '
        'txtDaysJ7
        '
        Me.txtDaysJ7.AcceptsReturn = True
        Me.txtDaysJ7.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysJ7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysJ7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysJ7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysJ7.Location = New System.Drawing.Point(356, 268)
        Me.txtDaysJ7.MaxLength = 2
        Me.txtDaysJ7.Name = "txtDaysJ7"
        Me.txtDaysJ7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysJ7.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysJ7.TabIndex = 712
        Me.txtDaysJ7.TabStop = False
        Me.txtDaysJ7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboJ9
        '
        Me.cboJ9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJ9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboJ9.FormattingEnabled = True
        Me.cboJ9.Location = New System.Drawing.Point(619, 319)
        Me.cboJ9.Name = "cboJ9"
        Me.cboJ9.Size = New System.Drawing.Size(304, 23)
        Me.cboJ9.TabIndex = 3045
        Me.cboJ9.TabStop = False
        '
        'txtDaysJ6
        '
        Me.txtDaysJ6.AcceptsReturn = True
        Me.txtDaysJ6.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysJ6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysJ6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysJ6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysJ6.Location = New System.Drawing.Point(356, 242)
        Me.txtDaysJ6.MaxLength = 2
        Me.txtDaysJ6.Name = "txtDaysJ6"
        Me.txtDaysJ6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysJ6.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysJ6.TabIndex = 713
        Me.txtDaysJ6.TabStop = False
        Me.txtDaysJ6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboJ10
        '
        Me.cboJ10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJ10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboJ10.FormattingEnabled = True
        Me.cboJ10.Location = New System.Drawing.Point(619, 345)
        Me.cboJ10.Name = "cboJ10"
        Me.cboJ10.Size = New System.Drawing.Size(304, 23)
        Me.cboJ10.TabIndex = 3044
        Me.cboJ10.TabStop = False
        '
        'txtDaysJ5
        '
        Me.txtDaysJ5.AcceptsReturn = True
        Me.txtDaysJ5.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysJ5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysJ5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysJ5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysJ5.Location = New System.Drawing.Point(356, 217)
        Me.txtDaysJ5.MaxLength = 2
        Me.txtDaysJ5.Name = "txtDaysJ5"
        Me.txtDaysJ5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysJ5.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysJ5.TabIndex = 714
        Me.txtDaysJ5.TabStop = False
        Me.txtDaysJ5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboJ11
        '
        Me.cboJ11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJ11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboJ11.FormattingEnabled = True
        Me.cboJ11.Location = New System.Drawing.Point(619, 370)
        Me.cboJ11.Name = "cboJ11"
        Me.cboJ11.Size = New System.Drawing.Size(304, 23)
        Me.cboJ11.TabIndex = 3043
        Me.cboJ11.TabStop = False
        '
        'txtDaysJ4
        '
        Me.txtDaysJ4.AcceptsReturn = True
        Me.txtDaysJ4.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysJ4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysJ4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysJ4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysJ4.Location = New System.Drawing.Point(356, 191)
        Me.txtDaysJ4.MaxLength = 2
        Me.txtDaysJ4.Name = "txtDaysJ4"
        Me.txtDaysJ4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysJ4.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysJ4.TabIndex = 715
        Me.txtDaysJ4.TabStop = False
        Me.txtDaysJ4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboJ12
        '
        Me.cboJ12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJ12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboJ12.FormattingEnabled = True
        Me.cboJ12.Items.AddRange(New Object() {"Mail Merge Document", "", "Payment Statement - Style 1", "Payment Statement - Style 1 - Settlement Offer", "Payment Statement - Style 2 - ""No Make Check Payable""", "Payment Statement - Style 2 - Settlement; ""No Check""", "", "Payment Statement - Custom Header; Style 1", "Payment Statement - Custom Header; Style 1 - Settlement", "Payment Statement - Custom; Style 2 - ""No Check""", "Payment Statement - Custom; Style 2 - Settle; ""No Check""", "", "Payment Statement - Perforated Paper; Style 1", "Payment Statement - Perforated Paper; Style 1 - Settlement", "Payment Statement - Perforated Paper; Style 2 - ""No Check""", "Payment Statement - Perforated Paper; Style 2 - Set; No Ch", "", "Payment Statement - Perf Paper; Custom Header; Style 1", "Payment Statement - Perf Paper; Custom; Style 1 - Settle", "Payment Statement - Perf Paper; Custom; Style 2 - No Ch", "Payment Statement - Perf; Cust; Style 2 - Settle; No Check"})
        Me.cboJ12.Location = New System.Drawing.Point(619, 396)
        Me.cboJ12.Name = "cboJ12"
        Me.cboJ12.Size = New System.Drawing.Size(304, 23)
        Me.cboJ12.TabIndex = 3052
        Me.cboJ12.TabStop = False
        '
        'txtDaysJ3
        '
        Me.txtDaysJ3.AcceptsReturn = True
        Me.txtDaysJ3.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysJ3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysJ3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysJ3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysJ3.Location = New System.Drawing.Point(356, 166)
        Me.txtDaysJ3.MaxLength = 2
        Me.txtDaysJ3.Name = "txtDaysJ3"
        Me.txtDaysJ3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysJ3.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysJ3.TabIndex = 716
        Me.txtDaysJ3.TabStop = False
        Me.txtDaysJ3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label137
        '
        Me.Label137.BackColor = System.Drawing.Color.Transparent
        Me.Label137.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.Location = New System.Drawing.Point(619, 86)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(304, 20)
        Me.Label137.TabIndex = 3014
        Me.Label137.Text = "Select Letter From Pulldown"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtDaysJ2
        '
        Me.txtDaysJ2.AcceptsReturn = True
        Me.txtDaysJ2.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysJ2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysJ2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysJ2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysJ2.Location = New System.Drawing.Point(356, 140)
        Me.txtDaysJ2.MaxLength = 2
        Me.txtDaysJ2.Name = "txtDaysJ2"
        Me.txtDaysJ2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysJ2.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysJ2.TabIndex = 717
        Me.txtDaysJ2.TabStop = False
        Me.txtDaysJ2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCopiesJ12
        '
        Me.txtCopiesJ12.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesJ12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesJ12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesJ12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesJ12.Location = New System.Drawing.Point(432, 396)
        Me.txtCopiesJ12.MaxLength = 1
        Me.txtCopiesJ12.Name = "txtCopiesJ12"
        Me.txtCopiesJ12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesJ12.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesJ12.TabIndex = 1284
        Me.txtCopiesJ12.TabStop = False
        Me.txtCopiesJ12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblStatementJ
        '
        Me.lblStatementJ.BackColor = System.Drawing.SystemColors.Info
        Me.lblStatementJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatementJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatementJ.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatementJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatementJ.Location = New System.Drawing.Point(77, 396)
        Me.lblStatementJ.Name = "lblStatementJ"
        Me.lblStatementJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatementJ.Size = New System.Drawing.Size(130, 22)
        Me.lblStatementJ.TabIndex = 732
        Me.lblStatementJ.Text = "Payment Statement"
        Me.lblStatementJ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCopiesJ11
        '
        Me.txtCopiesJ11.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesJ11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesJ11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesJ11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesJ11.Location = New System.Drawing.Point(432, 370)
        Me.txtCopiesJ11.MaxLength = 1
        Me.txtCopiesJ11.Name = "txtCopiesJ11"
        Me.txtCopiesJ11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesJ11.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesJ11.TabIndex = 1283
        Me.txtCopiesJ11.TabStop = False
        Me.txtCopiesJ11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label215
        '
        Me.Label215.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label215.Location = New System.Drawing.Point(2, 59)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(3, 400)
        Me.Label215.TabIndex = 737
        '
        'txtCopiesJ10
        '
        Me.txtCopiesJ10.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesJ10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesJ10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesJ10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesJ10.Location = New System.Drawing.Point(432, 345)
        Me.txtCopiesJ10.MaxLength = 1
        Me.txtCopiesJ10.Name = "txtCopiesJ10"
        Me.txtCopiesJ10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesJ10.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesJ10.TabIndex = 1282
        Me.txtCopiesJ10.TabStop = False
        Me.txtCopiesJ10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label214
        '
        Me.Label214.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label214.Location = New System.Drawing.Point(963, 59)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(3, 400)
        Me.Label214.TabIndex = 736
        '
        'txtCopiesJ9
        '
        Me.txtCopiesJ9.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesJ9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesJ9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesJ9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesJ9.Location = New System.Drawing.Point(432, 319)
        Me.txtCopiesJ9.MaxLength = 1
        Me.txtCopiesJ9.Name = "txtCopiesJ9"
        Me.txtCopiesJ9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesJ9.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesJ9.TabIndex = 1281
        Me.txtCopiesJ9.TabStop = False
        Me.txtCopiesJ9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label223
        '
        Me.Label223.AutoSize = True
        Me.Label223.BackColor = System.Drawing.Color.Transparent
        Me.Label223.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label223.Location = New System.Drawing.Point(470, 94)
        Me.Label223.Name = "Label223"
        Me.Label223.Size = New System.Drawing.Size(44, 13)
        Me.Label223.TabIndex = 1256
        Me.Label223.Text = "Regular"
        Me.Label223.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCopiesJ8
        '
        Me.txtCopiesJ8.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesJ8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesJ8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesJ8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesJ8.Location = New System.Drawing.Point(432, 294)
        Me.txtCopiesJ8.MaxLength = 1
        Me.txtCopiesJ8.Name = "txtCopiesJ8"
        Me.txtCopiesJ8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesJ8.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesJ8.TabIndex = 1280
        Me.txtCopiesJ8.TabStop = False
        Me.txtCopiesJ8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel12.Controls.Add(Me.chkOtherJ1)
        Me.Panel12.Controls.Add(Me.chkPerfJ1)
        Me.Panel12.Controls.Add(Me.rdoRegJ1)
        Me.Panel12.Location = New System.Drawing.Point(470, 114)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(143, 22)
        Me.Panel12.TabIndex = 1257
        '
        'chkOtherJ1
        '
        Me.chkOtherJ1.AutoSize = True
        Me.chkOtherJ1.Location = New System.Drawing.Point(119, 4)
        Me.chkOtherJ1.Name = "chkOtherJ1"
        Me.chkOtherJ1.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherJ1.TabIndex = 588
        Me.chkOtherJ1.UseVisualStyleBackColor = True
        '
        'chkPerfJ1
        '
        Me.chkPerfJ1.AutoSize = True
        Me.chkPerfJ1.Location = New System.Drawing.Point(67, 4)
        Me.chkPerfJ1.Name = "chkPerfJ1"
        Me.chkPerfJ1.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfJ1.TabIndex = 587
        Me.chkPerfJ1.UseVisualStyleBackColor = True
        '
        'rdoRegJ1
        '
        Me.rdoRegJ1.AutoSize = True
        Me.rdoRegJ1.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegJ1.Name = "rdoRegJ1"
        Me.rdoRegJ1.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegJ1.TabIndex = 0
        Me.rdoRegJ1.UseVisualStyleBackColor = True
        '
        'txtCopiesJ7
        '
        Me.txtCopiesJ7.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesJ7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesJ7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesJ7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesJ7.Location = New System.Drawing.Point(432, 268)
        Me.txtCopiesJ7.MaxLength = 1
        Me.txtCopiesJ7.Name = "txtCopiesJ7"
        Me.txtCopiesJ7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesJ7.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesJ7.TabIndex = 1279
        Me.txtCopiesJ7.TabStop = False
        Me.txtCopiesJ7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label222
        '
        Me.Label222.AutoSize = True
        Me.Label222.BackColor = System.Drawing.Color.Transparent
        Me.Label222.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label222.Location = New System.Drawing.Point(518, 94)
        Me.Label222.Name = "Label222"
        Me.Label222.Size = New System.Drawing.Size(56, 13)
        Me.Label222.TabIndex = 1258
        Me.Label222.Text = "Perforated"
        Me.Label222.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCopiesJ6
        '
        Me.txtCopiesJ6.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesJ6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesJ6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesJ6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesJ6.Location = New System.Drawing.Point(432, 242)
        Me.txtCopiesJ6.MaxLength = 1
        Me.txtCopiesJ6.Name = "txtCopiesJ6"
        Me.txtCopiesJ6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesJ6.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesJ6.TabIndex = 1278
        Me.txtCopiesJ6.TabStop = False
        Me.txtCopiesJ6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label221
        '
        Me.Label221.AutoSize = True
        Me.Label221.BackColor = System.Drawing.Color.Transparent
        Me.Label221.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label221.Location = New System.Drawing.Point(580, 94)
        Me.Label221.Name = "Label221"
        Me.Label221.Size = New System.Drawing.Size(33, 13)
        Me.Label221.TabIndex = 1259
        Me.Label221.Text = "Other"
        Me.Label221.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCopiesJ5
        '
        Me.txtCopiesJ5.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesJ5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesJ5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesJ5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesJ5.Location = New System.Drawing.Point(432, 217)
        Me.txtCopiesJ5.MaxLength = 1
        Me.txtCopiesJ5.Name = "txtCopiesJ5"
        Me.txtCopiesJ5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesJ5.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesJ5.TabIndex = 1277
        Me.txtCopiesJ5.TabStop = False
        Me.txtCopiesJ5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label136
        '
        Me.Label136.BackColor = System.Drawing.Color.Transparent
        Me.Label136.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.Location = New System.Drawing.Point(470, 72)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(143, 20)
        Me.Label136.TabIndex = 1260
        Me.Label136.Text = "Paper Type"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCopiesJ4
        '
        Me.txtCopiesJ4.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesJ4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesJ4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesJ4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesJ4.Location = New System.Drawing.Point(432, 191)
        Me.txtCopiesJ4.MaxLength = 1
        Me.txtCopiesJ4.Name = "txtCopiesJ4"
        Me.txtCopiesJ4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesJ4.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesJ4.TabIndex = 1276
        Me.txtCopiesJ4.TabStop = False
        Me.txtCopiesJ4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel11
        '
        Me.Panel11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel11.Controls.Add(Me.chkOtherJ2)
        Me.Panel11.Controls.Add(Me.chkPerfJ2)
        Me.Panel11.Controls.Add(Me.rdoRegJ2)
        Me.Panel11.Location = New System.Drawing.Point(470, 140)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(143, 22)
        Me.Panel11.TabIndex = 1261
        '
        'chkOtherJ2
        '
        Me.chkOtherJ2.AutoSize = True
        Me.chkOtherJ2.Location = New System.Drawing.Point(119, 4)
        Me.chkOtherJ2.Name = "chkOtherJ2"
        Me.chkOtherJ2.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherJ2.TabIndex = 588
        Me.chkOtherJ2.UseVisualStyleBackColor = True
        '
        'chkPerfJ2
        '
        Me.chkPerfJ2.AutoSize = True
        Me.chkPerfJ2.Location = New System.Drawing.Point(67, 4)
        Me.chkPerfJ2.Name = "chkPerfJ2"
        Me.chkPerfJ2.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfJ2.TabIndex = 587
        Me.chkPerfJ2.UseVisualStyleBackColor = True
        '
        'rdoRegJ2
        '
        Me.rdoRegJ2.AutoSize = True
        Me.rdoRegJ2.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegJ2.Name = "rdoRegJ2"
        Me.rdoRegJ2.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegJ2.TabIndex = 0
        Me.rdoRegJ2.UseVisualStyleBackColor = True
        '
        'txtCopiesJ3
        '
        Me.txtCopiesJ3.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesJ3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesJ3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesJ3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesJ3.Location = New System.Drawing.Point(432, 166)
        Me.txtCopiesJ3.MaxLength = 1
        Me.txtCopiesJ3.Name = "txtCopiesJ3"
        Me.txtCopiesJ3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesJ3.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesJ3.TabIndex = 1275
        Me.txtCopiesJ3.TabStop = False
        Me.txtCopiesJ3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel10
        '
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel10.Controls.Add(Me.chkOtherJ3)
        Me.Panel10.Controls.Add(Me.chkPerfJ3)
        Me.Panel10.Controls.Add(Me.rdoRegJ3)
        Me.Panel10.Location = New System.Drawing.Point(470, 166)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(143, 22)
        Me.Panel10.TabIndex = 1262
        '
        'chkOtherJ3
        '
        Me.chkOtherJ3.AutoSize = True
        Me.chkOtherJ3.Location = New System.Drawing.Point(119, 4)
        Me.chkOtherJ3.Name = "chkOtherJ3"
        Me.chkOtherJ3.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherJ3.TabIndex = 588
        Me.chkOtherJ3.UseVisualStyleBackColor = True
        '
        'chkPerfJ3
        '
        Me.chkPerfJ3.AutoSize = True
        Me.chkPerfJ3.Location = New System.Drawing.Point(67, 4)
        Me.chkPerfJ3.Name = "chkPerfJ3"
        Me.chkPerfJ3.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfJ3.TabIndex = 587
        Me.chkPerfJ3.UseVisualStyleBackColor = True
        '
        'rdoRegJ3
        '
        Me.rdoRegJ3.AutoSize = True
        Me.rdoRegJ3.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegJ3.Name = "rdoRegJ3"
        Me.rdoRegJ3.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegJ3.TabIndex = 0
        Me.rdoRegJ3.UseVisualStyleBackColor = True
        '
        'txtCopiesJ2
        '
        Me.txtCopiesJ2.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesJ2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesJ2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesJ2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesJ2.Location = New System.Drawing.Point(432, 140)
        Me.txtCopiesJ2.MaxLength = 1
        Me.txtCopiesJ2.Name = "txtCopiesJ2"
        Me.txtCopiesJ2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesJ2.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesJ2.TabIndex = 1274
        Me.txtCopiesJ2.TabStop = False
        Me.txtCopiesJ2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel9.Controls.Add(Me.chkOtherJ4)
        Me.Panel9.Controls.Add(Me.chkPerfJ4)
        Me.Panel9.Controls.Add(Me.rdoRegJ4)
        Me.Panel9.Location = New System.Drawing.Point(470, 191)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(143, 22)
        Me.Panel9.TabIndex = 1263
        '
        'chkOtherJ4
        '
        Me.chkOtherJ4.AutoSize = True
        Me.chkOtherJ4.Location = New System.Drawing.Point(119, 4)
        Me.chkOtherJ4.Name = "chkOtherJ4"
        Me.chkOtherJ4.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherJ4.TabIndex = 588
        Me.chkOtherJ4.UseVisualStyleBackColor = True
        '
        'chkPerfJ4
        '
        Me.chkPerfJ4.AutoSize = True
        Me.chkPerfJ4.Location = New System.Drawing.Point(67, 4)
        Me.chkPerfJ4.Name = "chkPerfJ4"
        Me.chkPerfJ4.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfJ4.TabIndex = 587
        Me.chkPerfJ4.UseVisualStyleBackColor = True
        '
        'rdoRegJ4
        '
        Me.rdoRegJ4.AutoSize = True
        Me.rdoRegJ4.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegJ4.Name = "rdoRegJ4"
        Me.rdoRegJ4.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegJ4.TabIndex = 0
        Me.rdoRegJ4.UseVisualStyleBackColor = True
        '
        'txtCopiesJ1
        '
        Me.txtCopiesJ1.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesJ1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesJ1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesJ1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesJ1.Location = New System.Drawing.Point(432, 114)
        Me.txtCopiesJ1.MaxLength = 1
        Me.txtCopiesJ1.Name = "txtCopiesJ1"
        Me.txtCopiesJ1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesJ1.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesJ1.TabIndex = 1272
        Me.txtCopiesJ1.TabStop = False
        Me.txtCopiesJ1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel8
        '
        Me.Panel8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel8.Controls.Add(Me.chkOtherJ5)
        Me.Panel8.Controls.Add(Me.chkPerfJ5)
        Me.Panel8.Controls.Add(Me.rdoRegJ5)
        Me.Panel8.Location = New System.Drawing.Point(470, 217)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(143, 22)
        Me.Panel8.TabIndex = 1264
        '
        'chkOtherJ5
        '
        Me.chkOtherJ5.AutoSize = True
        Me.chkOtherJ5.Location = New System.Drawing.Point(119, 4)
        Me.chkOtherJ5.Name = "chkOtherJ5"
        Me.chkOtherJ5.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherJ5.TabIndex = 588
        Me.chkOtherJ5.UseVisualStyleBackColor = True
        '
        'chkPerfJ5
        '
        Me.chkPerfJ5.AutoSize = True
        Me.chkPerfJ5.Location = New System.Drawing.Point(67, 4)
        Me.chkPerfJ5.Name = "chkPerfJ5"
        Me.chkPerfJ5.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfJ5.TabIndex = 587
        Me.chkPerfJ5.UseVisualStyleBackColor = True
        '
        'rdoRegJ5
        '
        Me.rdoRegJ5.AutoSize = True
        Me.rdoRegJ5.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegJ5.Name = "rdoRegJ5"
        Me.rdoRegJ5.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegJ5.TabIndex = 0
        Me.rdoRegJ5.UseVisualStyleBackColor = True
        '
        'Label228
        '
        Me.Label228.BackColor = System.Drawing.Color.Transparent
        Me.Label228.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label228.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label228.Location = New System.Drawing.Point(422, 82)
        Me.Label228.Name = "Label228"
        Me.Label228.Size = New System.Drawing.Size(40, 30)
        Me.Label228.TabIndex = 1273
        Me.Label228.Text = "# of Copies"
        Me.Label228.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel7
        '
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel7.Controls.Add(Me.chkOtherJ12)
        Me.Panel7.Controls.Add(Me.chkPerfJ12)
        Me.Panel7.Controls.Add(Me.rdoRegJ12)
        Me.Panel7.Location = New System.Drawing.Point(470, 396)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(143, 22)
        Me.Panel7.TabIndex = 1265
        '
        'chkOtherJ12
        '
        Me.chkOtherJ12.AutoSize = True
        Me.chkOtherJ12.Location = New System.Drawing.Point(119, 4)
        Me.chkOtherJ12.Name = "chkOtherJ12"
        Me.chkOtherJ12.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherJ12.TabIndex = 588
        Me.chkOtherJ12.UseVisualStyleBackColor = True
        '
        'chkPerfJ12
        '
        Me.chkPerfJ12.AutoSize = True
        Me.chkPerfJ12.Location = New System.Drawing.Point(67, 4)
        Me.chkPerfJ12.Name = "chkPerfJ12"
        Me.chkPerfJ12.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfJ12.TabIndex = 587
        Me.chkPerfJ12.UseVisualStyleBackColor = True
        '
        'rdoRegJ12
        '
        Me.rdoRegJ12.AutoSize = True
        Me.rdoRegJ12.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegJ12.Name = "rdoRegJ12"
        Me.rdoRegJ12.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegJ12.TabIndex = 0
        Me.rdoRegJ12.UseVisualStyleBackColor = True
        '
        'Panel45
        '
        Me.Panel45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel45.Controls.Add(Me.chkOtherJ10)
        Me.Panel45.Controls.Add(Me.chkPerfJ10)
        Me.Panel45.Controls.Add(Me.rdoRegJ10)
        Me.Panel45.Location = New System.Drawing.Point(470, 345)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(143, 22)
        Me.Panel45.TabIndex = 1271
        '
        'chkOtherJ10
        '
        Me.chkOtherJ10.AutoSize = True
        Me.chkOtherJ10.Location = New System.Drawing.Point(119, 4)
        Me.chkOtherJ10.Name = "chkOtherJ10"
        Me.chkOtherJ10.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherJ10.TabIndex = 588
        Me.chkOtherJ10.UseVisualStyleBackColor = True
        '
        'chkPerfJ10
        '
        Me.chkPerfJ10.AutoSize = True
        Me.chkPerfJ10.Location = New System.Drawing.Point(67, 4)
        Me.chkPerfJ10.Name = "chkPerfJ10"
        Me.chkPerfJ10.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfJ10.TabIndex = 587
        Me.chkPerfJ10.UseVisualStyleBackColor = True
        '
        'rdoRegJ10
        '
        Me.rdoRegJ10.AutoSize = True
        Me.rdoRegJ10.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegJ10.Name = "rdoRegJ10"
        Me.rdoRegJ10.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegJ10.TabIndex = 0
        Me.rdoRegJ10.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.chkOtherJ11)
        Me.Panel6.Controls.Add(Me.chkPerfJ11)
        Me.Panel6.Controls.Add(Me.rdoRegJ11)
        Me.Panel6.Location = New System.Drawing.Point(470, 370)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(143, 22)
        Me.Panel6.TabIndex = 1266
        '
        'chkOtherJ11
        '
        Me.chkOtherJ11.AutoSize = True
        Me.chkOtherJ11.Location = New System.Drawing.Point(119, 4)
        Me.chkOtherJ11.Name = "chkOtherJ11"
        Me.chkOtherJ11.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherJ11.TabIndex = 588
        Me.chkOtherJ11.UseVisualStyleBackColor = True
        '
        'chkPerfJ11
        '
        Me.chkPerfJ11.AutoSize = True
        Me.chkPerfJ11.Location = New System.Drawing.Point(67, 4)
        Me.chkPerfJ11.Name = "chkPerfJ11"
        Me.chkPerfJ11.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfJ11.TabIndex = 587
        Me.chkPerfJ11.UseVisualStyleBackColor = True
        '
        'rdoRegJ11
        '
        Me.rdoRegJ11.AutoSize = True
        Me.rdoRegJ11.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegJ11.Name = "rdoRegJ11"
        Me.rdoRegJ11.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegJ11.TabIndex = 0
        Me.rdoRegJ11.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.chkOtherJ9)
        Me.Panel2.Controls.Add(Me.chkPerfJ9)
        Me.Panel2.Controls.Add(Me.rdoRegJ9)
        Me.Panel2.Location = New System.Drawing.Point(470, 319)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(143, 22)
        Me.Panel2.TabIndex = 1270
        '
        'chkOtherJ9
        '
        Me.chkOtherJ9.AutoSize = True
        Me.chkOtherJ9.Location = New System.Drawing.Point(119, 4)
        Me.chkOtherJ9.Name = "chkOtherJ9"
        Me.chkOtherJ9.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherJ9.TabIndex = 588
        Me.chkOtherJ9.UseVisualStyleBackColor = True
        '
        'chkPerfJ9
        '
        Me.chkPerfJ9.AutoSize = True
        Me.chkPerfJ9.Location = New System.Drawing.Point(67, 4)
        Me.chkPerfJ9.Name = "chkPerfJ9"
        Me.chkPerfJ9.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfJ9.TabIndex = 587
        Me.chkPerfJ9.UseVisualStyleBackColor = True
        '
        'rdoRegJ9
        '
        Me.rdoRegJ9.AutoSize = True
        Me.rdoRegJ9.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegJ9.Name = "rdoRegJ9"
        Me.rdoRegJ9.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegJ9.TabIndex = 0
        Me.rdoRegJ9.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.chkOtherJ6)
        Me.Panel5.Controls.Add(Me.chkPerfJ6)
        Me.Panel5.Controls.Add(Me.rdoRegJ6)
        Me.Panel5.Location = New System.Drawing.Point(470, 242)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(143, 22)
        Me.Panel5.TabIndex = 1267
        '
        'chkOtherJ6
        '
        Me.chkOtherJ6.AutoSize = True
        Me.chkOtherJ6.Location = New System.Drawing.Point(119, 4)
        Me.chkOtherJ6.Name = "chkOtherJ6"
        Me.chkOtherJ6.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherJ6.TabIndex = 588
        Me.chkOtherJ6.UseVisualStyleBackColor = True
        '
        'chkPerfJ6
        '
        Me.chkPerfJ6.AutoSize = True
        Me.chkPerfJ6.Location = New System.Drawing.Point(67, 4)
        Me.chkPerfJ6.Name = "chkPerfJ6"
        Me.chkPerfJ6.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfJ6.TabIndex = 587
        Me.chkPerfJ6.UseVisualStyleBackColor = True
        '
        'rdoRegJ6
        '
        Me.rdoRegJ6.AutoSize = True
        Me.rdoRegJ6.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegJ6.Name = "rdoRegJ6"
        Me.rdoRegJ6.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegJ6.TabIndex = 0
        Me.rdoRegJ6.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.chkOtherJ8)
        Me.Panel3.Controls.Add(Me.chkPerfJ8)
        Me.Panel3.Controls.Add(Me.rdoRegJ8)
        Me.Panel3.Location = New System.Drawing.Point(470, 294)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(143, 22)
        Me.Panel3.TabIndex = 1269
        '
        'chkOtherJ8
        '
        Me.chkOtherJ8.AutoSize = True
        Me.chkOtherJ8.Location = New System.Drawing.Point(119, 4)
        Me.chkOtherJ8.Name = "chkOtherJ8"
        Me.chkOtherJ8.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherJ8.TabIndex = 588
        Me.chkOtherJ8.UseVisualStyleBackColor = True
        '
        'chkPerfJ8
        '
        Me.chkPerfJ8.AutoSize = True
        Me.chkPerfJ8.Location = New System.Drawing.Point(67, 4)
        Me.chkPerfJ8.Name = "chkPerfJ8"
        Me.chkPerfJ8.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfJ8.TabIndex = 587
        Me.chkPerfJ8.UseVisualStyleBackColor = True
        '
        'rdoRegJ8
        '
        Me.rdoRegJ8.AutoSize = True
        Me.rdoRegJ8.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegJ8.Name = "rdoRegJ8"
        Me.rdoRegJ8.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegJ8.TabIndex = 0
        Me.rdoRegJ8.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.chkOtherJ7)
        Me.Panel4.Controls.Add(Me.chkPerfJ7)
        Me.Panel4.Controls.Add(Me.rdoRegJ7)
        Me.Panel4.Location = New System.Drawing.Point(470, 268)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(143, 22)
        Me.Panel4.TabIndex = 1268
        '
        'chkOtherJ7
        '
        Me.chkOtherJ7.AutoSize = True
        Me.chkOtherJ7.Location = New System.Drawing.Point(119, 4)
        Me.chkOtherJ7.Name = "chkOtherJ7"
        Me.chkOtherJ7.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherJ7.TabIndex = 588
        Me.chkOtherJ7.UseVisualStyleBackColor = True
        '
        'chkPerfJ7
        '
        Me.chkPerfJ7.AutoSize = True
        Me.chkPerfJ7.Location = New System.Drawing.Point(67, 4)
        Me.chkPerfJ7.Name = "chkPerfJ7"
        Me.chkPerfJ7.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfJ7.TabIndex = 587
        Me.chkPerfJ7.UseVisualStyleBackColor = True
        '
        'rdoRegJ7
        '
        Me.rdoRegJ7.AutoSize = True
        Me.rdoRegJ7.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegJ7.Name = "rdoRegJ7"
        Me.rdoRegJ7.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegJ7.TabIndex = 0
        Me.rdoRegJ7.UseVisualStyleBackColor = True
        '
        'txtNameJAmount2
        '
        Me.txtNameJAmount2.AcceptsReturn = True
        Me.txtNameJAmount2.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameJAmount2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameJAmount2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameJAmount2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameJAmount2.Location = New System.Drawing.Point(210, 140)
        Me.txtNameJAmount2.MaxLength = 6
        Me.txtNameJAmount2.Name = "txtNameJAmount2"
        Me.txtNameJAmount2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameJAmount2.Size = New System.Drawing.Size(60, 22)
        Me.txtNameJAmount2.TabIndex = 1
        Me.txtNameJAmount2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNameJAmount2.Visible = False
        '
        'pnlClientWatchJ1
        '
        Me.pnlClientWatchJ1.BackgroundImage = My.Resources.Resources.lgrey016
        Me.pnlClientWatchJ1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlClientWatchJ1.Controls.Add(Me.Label9)
        Me.pnlClientWatchJ1.Controls.Add(Me.LnkClientWatchJ1)
        Me.pnlClientWatchJ1.Location = New System.Drawing.Point(419, 66)
        Me.pnlClientWatchJ1.Name = "pnlClientWatchJ1"
        Me.pnlClientWatchJ1.Size = New System.Drawing.Size(541, 389)
        Me.pnlClientWatchJ1.TabIndex = 3132
        Me.pnlClientWatchJ1.Visible = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label9.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label9.Location = New System.Drawing.Point(136, 179)
        Me.Label9.Name = "Label9"
        Me.Label9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label9.Size = New System.Drawing.Size(264, 26)
        Me.Label9.TabIndex = 3056
        Me.Label9.Text = "Feature Comming Soon"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LnkClientWatchJ1
        '
        Me.LnkClientWatchJ1.AutoSize = True
        Me.LnkClientWatchJ1.BackColor = System.Drawing.Color.Transparent
        Me.LnkClientWatchJ1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LnkClientWatchJ1.LinkColor = System.Drawing.Color.Red
        Me.LnkClientWatchJ1.Location = New System.Drawing.Point(484, 11)
        Me.LnkClientWatchJ1.Name = "LnkClientWatchJ1"
        Me.LnkClientWatchJ1.Size = New System.Drawing.Size(48, 16)
        Me.LnkClientWatchJ1.TabIndex = 3054
        Me.LnkClientWatchJ1.TabStop = True
        Me.LnkClientWatchJ1.Tag = ""
        Me.LnkClientWatchJ1.Text = "Close"
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.Panel51)
        Me.TabPage7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage7.Location = New System.Drawing.Point(4, 28)
        Me.TabPage7.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage7.Size = New System.Drawing.Size(970, 464)
        Me.TabPage7.TabIndex = 1
        Me.TabPage7.Text = "  Scheduled Judgment Mail Merge Documents #1  "
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'Panel51
        '
        Me.Panel51.BackgroundImage = My.Resources.Resources.lgrey016
        Me.Panel51.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel51.Controls.Add(Me.pnlClientWatchJ2)
        Me.Panel51.Controls.Add(Me.cmdClientWatchJ2)
        Me.Panel51.Controls.Add(Me.Label74)
        Me.Panel51.Controls.Add(Me.txtJMailMergeAmount02)
        Me.Panel51.Controls.Add(Me.txtJMailMergeAmount03)
        Me.Panel51.Controls.Add(Me.txtJMailMergeAmount04)
        Me.Panel51.Controls.Add(Me.txtJMailMergeAmount05)
        Me.Panel51.Controls.Add(Me.txtJMailMergeAmount06)
        Me.Panel51.Controls.Add(Me.txtJMailMergeAmount07)
        Me.Panel51.Controls.Add(Me.txtJMailMergeAmount08)
        Me.Panel51.Controls.Add(Me.txtJMailMergeAmount09)
        Me.Panel51.Controls.Add(Me.txtJMailMergeAmount10)
        Me.Panel51.Controls.Add(Me.txtJMailMergeAmount11)
        Me.Panel51.Controls.Add(Me.txtJMailMergeAmount12)
        Me.Panel51.Controls.Add(Me.txtJMailMergeAmount13)
        Me.Panel51.Controls.Add(Me.txtJMailMergeAmount14)
        Me.Panel51.Controls.Add(Me.txtJMailMergeAmount01)
        Me.Panel51.Controls.Add(Me.lnkJMergeLink13)
        Me.Panel51.Controls.Add(Me.cmdJBrowse13)
        Me.Panel51.Controls.Add(Me.lnkJMergeLink14)
        Me.Panel51.Controls.Add(Me.cmdJBrowse14)
        Me.Panel51.Controls.Add(Me.lnkJMergeLink12)
        Me.Panel51.Controls.Add(Me.cmdJBrowse12)
        Me.Panel51.Controls.Add(Me.lnkJMergeLink11)
        Me.Panel51.Controls.Add(Me.cmdJBrowse11)
        Me.Panel51.Controls.Add(Me.lnkJMergeLink10)
        Me.Panel51.Controls.Add(Me.cmdJBrowse10)
        Me.Panel51.Controls.Add(Me.lnkJMergeLink09)
        Me.Panel51.Controls.Add(Me.cmdJBrowse09)
        Me.Panel51.Controls.Add(Me.lnkJMergeLink08)
        Me.Panel51.Controls.Add(Me.cmdJBrowse08)
        Me.Panel51.Controls.Add(Me.lnkJMergeLink07)
        Me.Panel51.Controls.Add(Me.cmdJBrowse07)
        Me.Panel51.Controls.Add(Me.lnkJMergeLink06)
        Me.Panel51.Controls.Add(Me.cmdJBrowse06)
        Me.Panel51.Controls.Add(Me.lnkJMergeLink05)
        Me.Panel51.Controls.Add(Me.cmdJBrowse05)
        Me.Panel51.Controls.Add(Me.lnkJMergeLink04)
        Me.Panel51.Controls.Add(Me.cmdJBrowse04)
        Me.Panel51.Controls.Add(Me.lnkJMergeLink03)
        Me.Panel51.Controls.Add(Me.cmdJBrowse03)
        Me.Panel51.Controls.Add(Me.lnkJMergeLink02)
        Me.Panel51.Controls.Add(Me.cmdJBrowse02)
        Me.Panel51.Controls.Add(Me.txtJMailMergePath14)
        Me.Panel51.Controls.Add(Me.txtJMailMerge14)
        Me.Panel51.Controls.Add(Me.Label455)
        Me.Panel51.Controls.Add(Me.txtJMailMergePath13)
        Me.Panel51.Controls.Add(Me.txtJMailMergePath12)
        Me.Panel51.Controls.Add(Me.txtJMailMergePath11)
        Me.Panel51.Controls.Add(Me.txtJMailMergePath10)
        Me.Panel51.Controls.Add(Me.txtJMailMergePath09)
        Me.Panel51.Controls.Add(Me.txtJMailMergePath08)
        Me.Panel51.Controls.Add(Me.txtJMailMergePath07)
        Me.Panel51.Controls.Add(Me.txtJMailMergePath06)
        Me.Panel51.Controls.Add(Me.txtJMailMergePath05)
        Me.Panel51.Controls.Add(Me.txtJMailMergePath04)
        Me.Panel51.Controls.Add(Me.txtJMailMergePath03)
        Me.Panel51.Controls.Add(Me.txtJMailMergePath02)
        Me.Panel51.Controls.Add(Me.lnkJMergeLink01)
        Me.Panel51.Controls.Add(Me.txtJMailMergePath01)
        Me.Panel51.Controls.Add(Me.cmdJBrowse01)
        Me.Panel51.Controls.Add(Me.txtJMailMerge13)
        Me.Panel51.Controls.Add(Me.Label462)
        Me.Panel51.Controls.Add(Me.txtJMailMerge01)
        Me.Panel51.Controls.Add(Me.txtJMailMerge12)
        Me.Panel51.Controls.Add(Me.Label476)
        Me.Panel51.Controls.Add(Me.Label477)
        Me.Panel51.Controls.Add(Me.Label478)
        Me.Panel51.Controls.Add(Me.Label479)
        Me.Panel51.Controls.Add(Me.Label480)
        Me.Panel51.Controls.Add(Me.Label481)
        Me.Panel51.Controls.Add(Me.Label482)
        Me.Panel51.Controls.Add(Me.Label483)
        Me.Panel51.Controls.Add(Me.Label484)
        Me.Panel51.Controls.Add(Me.Label485)
        Me.Panel51.Controls.Add(Me.Label486)
        Me.Panel51.Controls.Add(Me.Label487)
        Me.Panel51.Controls.Add(Me.Label488)
        Me.Panel51.Controls.Add(Me.Label489)
        Me.Panel51.Controls.Add(Me.Label490)
        Me.Panel51.Controls.Add(Me.txtJMailMerge10)
        Me.Panel51.Controls.Add(Me.txtJMailMerge09)
        Me.Panel51.Controls.Add(Me.Label491)
        Me.Panel51.Controls.Add(Me.txtJMailMerge08)
        Me.Panel51.Controls.Add(Me.txtJMailMerge07)
        Me.Panel51.Controls.Add(Me.txtJMailMerge06)
        Me.Panel51.Controls.Add(Me.txtJMailMerge05)
        Me.Panel51.Controls.Add(Me.txtJMailMerge04)
        Me.Panel51.Controls.Add(Me.txtJMailMerge03)
        Me.Panel51.Controls.Add(Me.txtJMailMerge02)
        Me.Panel51.Controls.Add(Me.Label492)
        Me.Panel51.Controls.Add(Me.txtJMailMerge11)
        Me.Panel51.Controls.Add(Me.Label493)
        Me.Panel51.Controls.Add(Me.Label494)
        Me.Panel51.Location = New System.Drawing.Point(1, 1)
        Me.Panel51.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(974, 494)
        Me.Panel51.TabIndex = 1547
        '
        'pnlClientWatchJ2
        '
        Me.pnlClientWatchJ2.BackgroundImage = My.Resources.Resources.lgrey016
        Me.pnlClientWatchJ2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlClientWatchJ2.Controls.Add(Me.Label10)
        Me.pnlClientWatchJ2.Controls.Add(Me.lnkClientWatchJ2)
        Me.pnlClientWatchJ2.Location = New System.Drawing.Point(414, 56)
        Me.pnlClientWatchJ2.Name = "pnlClientWatchJ2"
        Me.pnlClientWatchJ2.Size = New System.Drawing.Size(541, 389)
        Me.pnlClientWatchJ2.TabIndex = 3131
        Me.pnlClientWatchJ2.Visible = False
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label10.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label10.Location = New System.Drawing.Point(136, 179)
        Me.Label10.Name = "Label10"
        Me.Label10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label10.Size = New System.Drawing.Size(264, 26)
        Me.Label10.TabIndex = 3056
        Me.Label10.Text = "Feature Comming Soon"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnkClientWatchJ2
        '
        Me.lnkClientWatchJ2.AutoSize = True
        Me.lnkClientWatchJ2.BackColor = System.Drawing.Color.Transparent
        Me.lnkClientWatchJ2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkClientWatchJ2.LinkColor = System.Drawing.Color.Red
        Me.lnkClientWatchJ2.Location = New System.Drawing.Point(484, 11)
        Me.lnkClientWatchJ2.Name = "lnkClientWatchJ2"
        Me.lnkClientWatchJ2.Size = New System.Drawing.Size(48, 16)
        Me.lnkClientWatchJ2.TabIndex = 3054
        Me.lnkClientWatchJ2.TabStop = True
        Me.lnkClientWatchJ2.Tag = ""
        Me.lnkClientWatchJ2.Text = "Close"
        '
        'cmdClientWatchJ2
        '
        Me.cmdClientWatchJ2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClientWatchJ2.Location = New System.Drawing.Point(5, 3)
        Me.cmdClientWatchJ2.Name = "cmdClientWatchJ2"
        Me.cmdClientWatchJ2.Size = New System.Drawing.Size(170, 43)
        Me.cmdClientWatchJ2.TabIndex = 3130
        Me.cmdClientWatchJ2.TabStop = False
        Me.cmdClientWatchJ2.Text = "View ClientWatch 'Notes' For Each Doc"
        Me.cmdClientWatchJ2.UseVisualStyleBackColor = True
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Location = New System.Drawing.Point(308, 53)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(120, 34)
        Me.Label74.TabIndex = 3129
        Me.Label74.Text = "Amount added to Expenses"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Label74.Visible = False
        '
        'txtJMailMergeAmount02
        '
        Me.txtJMailMergeAmount02.AcceptsReturn = True
        Me.txtJMailMergeAmount02.BackColor = System.Drawing.SystemColors.Window
        Me.txtJMailMergeAmount02.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJMailMergeAmount02.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJMailMergeAmount02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMailMergeAmount02.Location = New System.Drawing.Point(338, 118)
        Me.txtJMailMergeAmount02.MaxLength = 6
        Me.txtJMailMergeAmount02.Name = "txtJMailMergeAmount02"
        Me.txtJMailMergeAmount02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJMailMergeAmount02.Size = New System.Drawing.Size(60, 22)
        Me.txtJMailMergeAmount02.TabIndex = 3
        Me.txtJMailMergeAmount02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtJMailMergeAmount02.Visible = False
        '
        'txtJMailMergeAmount03
        '
        Me.txtJMailMergeAmount03.AcceptsReturn = True
        Me.txtJMailMergeAmount03.BackColor = System.Drawing.SystemColors.Window
        Me.txtJMailMergeAmount03.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJMailMergeAmount03.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJMailMergeAmount03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMailMergeAmount03.Location = New System.Drawing.Point(338, 144)
        Me.txtJMailMergeAmount03.MaxLength = 6
        Me.txtJMailMergeAmount03.Name = "txtJMailMergeAmount03"
        Me.txtJMailMergeAmount03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJMailMergeAmount03.Size = New System.Drawing.Size(60, 22)
        Me.txtJMailMergeAmount03.TabIndex = 5
        Me.txtJMailMergeAmount03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtJMailMergeAmount03.Visible = False
        '
        'txtJMailMergeAmount04
        '
        Me.txtJMailMergeAmount04.AcceptsReturn = True
        Me.txtJMailMergeAmount04.BackColor = System.Drawing.SystemColors.Window
        Me.txtJMailMergeAmount04.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJMailMergeAmount04.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJMailMergeAmount04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMailMergeAmount04.Location = New System.Drawing.Point(338, 169)
        Me.txtJMailMergeAmount04.MaxLength = 6
        Me.txtJMailMergeAmount04.Name = "txtJMailMergeAmount04"
        Me.txtJMailMergeAmount04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJMailMergeAmount04.Size = New System.Drawing.Size(60, 22)
        Me.txtJMailMergeAmount04.TabIndex = 7
        Me.txtJMailMergeAmount04.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtJMailMergeAmount04.Visible = False
        '
        'txtJMailMergeAmount05
        '
        Me.txtJMailMergeAmount05.AcceptsReturn = True
        Me.txtJMailMergeAmount05.BackColor = System.Drawing.SystemColors.Window
        Me.txtJMailMergeAmount05.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJMailMergeAmount05.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJMailMergeAmount05.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMailMergeAmount05.Location = New System.Drawing.Point(338, 195)
        Me.txtJMailMergeAmount05.MaxLength = 6
        Me.txtJMailMergeAmount05.Name = "txtJMailMergeAmount05"
        Me.txtJMailMergeAmount05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJMailMergeAmount05.Size = New System.Drawing.Size(60, 22)
        Me.txtJMailMergeAmount05.TabIndex = 9
        Me.txtJMailMergeAmount05.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtJMailMergeAmount05.Visible = False
        '
        'txtJMailMergeAmount06
        '
        Me.txtJMailMergeAmount06.AcceptsReturn = True
        Me.txtJMailMergeAmount06.BackColor = System.Drawing.SystemColors.Window
        Me.txtJMailMergeAmount06.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJMailMergeAmount06.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJMailMergeAmount06.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMailMergeAmount06.Location = New System.Drawing.Point(338, 220)
        Me.txtJMailMergeAmount06.MaxLength = 6
    End Sub
End Class
