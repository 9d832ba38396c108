Partial Public Class FrmLetters
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart11()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLetters))
        Me.chkOtherS5.TabIndex = 588
        Me.chkOtherS5.UseVisualStyleBackColor = True
        '
        'chkPerfS5
        '
        Me.chkPerfS5.AutoSize = True
        Me.chkPerfS5.Location = New System.Drawing.Point(72, 4)
        Me.chkPerfS5.Name = "chkPerfS5"
        Me.chkPerfS5.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfS5.TabIndex = 587
        Me.chkPerfS5.UseVisualStyleBackColor = True
        '
        'rdoRegS5
        '
        Me.rdoRegS5.AutoSize = True
        Me.rdoRegS5.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegS5.Name = "rdoRegS5"
        Me.rdoRegS5.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegS5.TabIndex = 0
        Me.rdoRegS5.UseVisualStyleBackColor = True
        '
        'Panel33
        '
        Me.Panel33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel33.Controls.Add(Me.chkOtherS4)
        Me.Panel33.Controls.Add(Me.chkPerfS4)
        Me.Panel33.Controls.Add(Me.rdoRegS4)
        Me.Panel33.Location = New System.Drawing.Point(426, 191)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(153, 22)
        Me.Panel33.TabIndex = 3148
        '
        'chkOtherS4
        '
        Me.chkOtherS4.AutoSize = True
        Me.chkOtherS4.Location = New System.Drawing.Point(129, 4)
        Me.chkOtherS4.Name = "chkOtherS4"
        Me.chkOtherS4.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherS4.TabIndex = 588
        Me.chkOtherS4.UseVisualStyleBackColor = True
        '
        'chkPerfS4
        '
        Me.chkPerfS4.AutoSize = True
        Me.chkPerfS4.Location = New System.Drawing.Point(72, 4)
        Me.chkPerfS4.Name = "chkPerfS4"
        Me.chkPerfS4.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfS4.TabIndex = 587
        Me.chkPerfS4.UseVisualStyleBackColor = True
        '
        'rdoRegS4
        '
        Me.rdoRegS4.AutoSize = True
        Me.rdoRegS4.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegS4.Name = "rdoRegS4"
        Me.rdoRegS4.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegS4.TabIndex = 0
        Me.rdoRegS4.UseVisualStyleBackColor = True
        '
        'Panel34
        '
        Me.Panel34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel34.Controls.Add(Me.chkOtherS3)
        Me.Panel34.Controls.Add(Me.chkPerfS3)
        Me.Panel34.Controls.Add(Me.rdoRegS3)
        Me.Panel34.Location = New System.Drawing.Point(426, 165)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(153, 22)
        Me.Panel34.TabIndex = 3147
        '
        'chkOtherS3
        '
        Me.chkOtherS3.AutoSize = True
        Me.chkOtherS3.Location = New System.Drawing.Point(129, 4)
        Me.chkOtherS3.Name = "chkOtherS3"
        Me.chkOtherS3.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherS3.TabIndex = 588
        Me.chkOtherS3.UseVisualStyleBackColor = True
        '
        'chkPerfS3
        '
        Me.chkPerfS3.AutoSize = True
        Me.chkPerfS3.Location = New System.Drawing.Point(72, 4)
        Me.chkPerfS3.Name = "chkPerfS3"
        Me.chkPerfS3.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfS3.TabIndex = 587
        Me.chkPerfS3.UseVisualStyleBackColor = True
        '
        'rdoRegS3
        '
        Me.rdoRegS3.AutoSize = True
        Me.rdoRegS3.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegS3.Name = "rdoRegS3"
        Me.rdoRegS3.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegS3.TabIndex = 0
        Me.rdoRegS3.UseVisualStyleBackColor = True
        '
        'Panel35
        '
        Me.Panel35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel35.Controls.Add(Me.chkOtherS2)
        Me.Panel35.Controls.Add(Me.chkPerfS2)
        Me.Panel35.Controls.Add(Me.rdoRegS2)
        Me.Panel35.Location = New System.Drawing.Point(426, 139)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(153, 22)
        Me.Panel35.TabIndex = 3146
        '
        'chkOtherS2
        '
        Me.chkOtherS2.AutoSize = True
        Me.chkOtherS2.Location = New System.Drawing.Point(129, 4)
        Me.chkOtherS2.Name = "chkOtherS2"
        Me.chkOtherS2.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherS2.TabIndex = 588
        Me.chkOtherS2.UseVisualStyleBackColor = True
        '
        'chkPerfS2
        '
        Me.chkPerfS2.AutoSize = True
        Me.chkPerfS2.Location = New System.Drawing.Point(72, 4)
        Me.chkPerfS2.Name = "chkPerfS2"
        Me.chkPerfS2.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfS2.TabIndex = 587
        Me.chkPerfS2.UseVisualStyleBackColor = True
        '
        'rdoRegS2
        '
        Me.rdoRegS2.AutoSize = True
        Me.rdoRegS2.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegS2.Name = "rdoRegS2"
        Me.rdoRegS2.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegS2.TabIndex = 0
        Me.rdoRegS2.UseVisualStyleBackColor = True
        '
        'Label224
        '
        Me.Label224.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label224.Location = New System.Drawing.Point(426, 70)
        Me.Label224.Name = "Label224"
        Me.Label224.Size = New System.Drawing.Size(153, 20)
        Me.Label224.TabIndex = 3145
        Me.Label224.Text = "Paper Type"
        Me.Label224.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label225
        '
        Me.Label225.AutoSize = True
        Me.Label225.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label225.Location = New System.Drawing.Point(546, 92)
        Me.Label225.Name = "Label225"
        Me.Label225.Size = New System.Drawing.Size(33, 13)
        Me.Label225.TabIndex = 3144
        Me.Label225.Text = "Other"
        Me.Label225.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label226
        '
        Me.Label226.AutoSize = True
        Me.Label226.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label226.Location = New System.Drawing.Point(480, 92)
        Me.Label226.Name = "Label226"
        Me.Label226.Size = New System.Drawing.Size(56, 13)
        Me.Label226.TabIndex = 3143
        Me.Label226.Text = "Perforated"
        Me.Label226.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel36
        '
        Me.Panel36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel36.Controls.Add(Me.chkOtherS1)
        Me.Panel36.Controls.Add(Me.chkPerfS1)
        Me.Panel36.Controls.Add(Me.rdoRegS1)
        Me.Panel36.Location = New System.Drawing.Point(426, 113)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(153, 22)
        Me.Panel36.TabIndex = 3142
        '
        'chkOtherS1
        '
        Me.chkOtherS1.AutoSize = True
        Me.chkOtherS1.Enabled = False
        Me.chkOtherS1.Location = New System.Drawing.Point(129, 4)
        Me.chkOtherS1.Name = "chkOtherS1"
        Me.chkOtherS1.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherS1.TabIndex = 588
        Me.chkOtherS1.UseVisualStyleBackColor = True
        '
        'chkPerfS1
        '
        Me.chkPerfS1.AutoSize = True
        Me.chkPerfS1.Enabled = False
        Me.chkPerfS1.Location = New System.Drawing.Point(72, 4)
        Me.chkPerfS1.Name = "chkPerfS1"
        Me.chkPerfS1.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfS1.TabIndex = 587
        Me.chkPerfS1.UseVisualStyleBackColor = True
        '
        'rdoRegS1
        '
        Me.rdoRegS1.AutoSize = True
        Me.rdoRegS1.Enabled = False
        Me.rdoRegS1.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegS1.Name = "rdoRegS1"
        Me.rdoRegS1.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegS1.TabIndex = 0
        Me.rdoRegS1.UseVisualStyleBackColor = True
        '
        'Label227
        '
        Me.Label227.AutoSize = True
        Me.Label227.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label227.Location = New System.Drawing.Point(426, 92)
        Me.Label227.Name = "Label227"
        Me.Label227.Size = New System.Drawing.Size(44, 13)
        Me.Label227.TabIndex = 3141
        Me.Label227.Text = "Regular"
        Me.Label227.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label216
        '
        Me.Label216.BackColor = System.Drawing.Color.Transparent
        Me.Label216.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label216.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label216.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label216.Location = New System.Drawing.Point(7, 22)
        Me.Label216.Name = "Label216"
        Me.Label216.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label216.Size = New System.Drawing.Size(965, 34)
        Me.Label216.TabIndex = 3136
        Me.Label216.Text = "Names of Solicitation Letters"
        Me.Label216.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label217
        '
        Me.Label217.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label217.Location = New System.Drawing.Point(7, 457)
        Me.Label217.Name = "Label217"
        Me.Label217.Size = New System.Drawing.Size(965, 3)
        Me.Label217.TabIndex = 3137
        '
        'Label218
        '
        Me.Label218.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label218.Location = New System.Drawing.Point(7, 59)
        Me.Label218.Name = "Label218"
        Me.Label218.Size = New System.Drawing.Size(965, 3)
        Me.Label218.TabIndex = 3138
        '
        'Label219
        '
        Me.Label219.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label219.Location = New System.Drawing.Point(969, 59)
        Me.Label219.Name = "Label219"
        Me.Label219.Size = New System.Drawing.Size(3, 400)
        Me.Label219.TabIndex = 3139
        '
        'Label220
        '
        Me.Label220.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label220.Location = New System.Drawing.Point(7, 59)
        Me.Label220.Name = "Label220"
        Me.Label220.Size = New System.Drawing.Size(3, 400)
        Me.Label220.TabIndex = 3140
        '
        'lblStatementS
        '
        Me.lblStatementS.BackColor = System.Drawing.SystemColors.Info
        Me.lblStatementS.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatementS.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatementS.Enabled = False
        Me.lblStatementS.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatementS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatementS.Location = New System.Drawing.Point(82, 399)
        Me.lblStatementS.Name = "lblStatementS"
        Me.lblStatementS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatementS.Size = New System.Drawing.Size(140, 22)
        Me.lblStatementS.TabIndex = 3135
        Me.lblStatementS.Text = "Payment Statement"
        Me.lblStatementS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label123
        '
        Me.Label123.BackColor = System.Drawing.Color.Transparent
        Me.Label123.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label123.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label123.Location = New System.Drawing.Point(16, 402)
        Me.Label123.Name = "Label123"
        Me.Label123.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label123.Size = New System.Drawing.Size(62, 17)
        Me.Label123.TabIndex = 3134
        Me.Label123.Text = "Statement"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtDaysS2
        '
        Me.txtDaysS2.AcceptsReturn = True
        Me.txtDaysS2.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysS2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysS2.Enabled = False
        Me.txtDaysS2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysS2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysS2.Location = New System.Drawing.Point(305, 139)
        Me.txtDaysS2.MaxLength = 2
        Me.txtDaysS2.Name = "txtDaysS2"
        Me.txtDaysS2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysS2.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysS2.TabIndex = 3133
        Me.txtDaysS2.TabStop = False
        Me.txtDaysS2.Text = "0"
        Me.txtDaysS2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDaysS3
        '
        Me.txtDaysS3.AcceptsReturn = True
        Me.txtDaysS3.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysS3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysS3.Enabled = False
        Me.txtDaysS3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysS3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysS3.Location = New System.Drawing.Point(305, 165)
        Me.txtDaysS3.MaxLength = 2
        Me.txtDaysS3.Name = "txtDaysS3"
        Me.txtDaysS3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysS3.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysS3.TabIndex = 3132
        Me.txtDaysS3.TabStop = False
        Me.txtDaysS3.Text = "0"
        Me.txtDaysS3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDaysS4
        '
        Me.txtDaysS4.AcceptsReturn = True
        Me.txtDaysS4.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysS4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysS4.Enabled = False
        Me.txtDaysS4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysS4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysS4.Location = New System.Drawing.Point(305, 191)
        Me.txtDaysS4.MaxLength = 2
        Me.txtDaysS4.Name = "txtDaysS4"
        Me.txtDaysS4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysS4.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysS4.TabIndex = 3131
        Me.txtDaysS4.TabStop = False
        Me.txtDaysS4.Text = "0"
        Me.txtDaysS4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDaysS5
        '
        Me.txtDaysS5.AcceptsReturn = True
        Me.txtDaysS5.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysS5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysS5.Enabled = False
        Me.txtDaysS5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysS5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysS5.Location = New System.Drawing.Point(305, 217)
        Me.txtDaysS5.MaxLength = 2
        Me.txtDaysS5.Name = "txtDaysS5"
        Me.txtDaysS5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysS5.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysS5.TabIndex = 3130
        Me.txtDaysS5.TabStop = False
        Me.txtDaysS5.Text = "0"
        Me.txtDaysS5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDaysS6
        '
        Me.txtDaysS6.AcceptsReturn = True
        Me.txtDaysS6.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysS6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysS6.Enabled = False
        Me.txtDaysS6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysS6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysS6.Location = New System.Drawing.Point(305, 243)
        Me.txtDaysS6.MaxLength = 2
        Me.txtDaysS6.Name = "txtDaysS6"
        Me.txtDaysS6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysS6.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysS6.TabIndex = 3129
        Me.txtDaysS6.TabStop = False
        Me.txtDaysS6.Text = "0"
        Me.txtDaysS6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDaysS7
        '
        Me.txtDaysS7.AcceptsReturn = True
        Me.txtDaysS7.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysS7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysS7.Enabled = False
        Me.txtDaysS7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysS7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysS7.Location = New System.Drawing.Point(305, 269)
        Me.txtDaysS7.MaxLength = 2
        Me.txtDaysS7.Name = "txtDaysS7"
        Me.txtDaysS7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysS7.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysS7.TabIndex = 3128
        Me.txtDaysS7.TabStop = False
        Me.txtDaysS7.Text = "0"
        Me.txtDaysS7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDaysS8
        '
        Me.txtDaysS8.AcceptsReturn = True
        Me.txtDaysS8.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysS8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysS8.Enabled = False
        Me.txtDaysS8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysS8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysS8.Location = New System.Drawing.Point(305, 295)
        Me.txtDaysS8.MaxLength = 2
        Me.txtDaysS8.Name = "txtDaysS8"
        Me.txtDaysS8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysS8.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysS8.TabIndex = 3127
        Me.txtDaysS8.TabStop = False
        Me.txtDaysS8.Text = "0"
        Me.txtDaysS8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDaysS9
        '
        Me.txtDaysS9.AcceptsReturn = True
        Me.txtDaysS9.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysS9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysS9.Enabled = False
        Me.txtDaysS9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysS9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysS9.Location = New System.Drawing.Point(305, 321)
        Me.txtDaysS9.MaxLength = 2
        Me.txtDaysS9.Name = "txtDaysS9"
        Me.txtDaysS9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysS9.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysS9.TabIndex = 3126
        Me.txtDaysS9.TabStop = False
        Me.txtDaysS9.Text = "0"
        Me.txtDaysS9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDaysS10
        '
        Me.txtDaysS10.AcceptsReturn = True
        Me.txtDaysS10.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysS10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysS10.Enabled = False
        Me.txtDaysS10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysS10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysS10.Location = New System.Drawing.Point(305, 347)
        Me.txtDaysS10.MaxLength = 2
        Me.txtDaysS10.Name = "txtDaysS10"
        Me.txtDaysS10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysS10.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysS10.TabIndex = 3125
        Me.txtDaysS10.TabStop = False
        Me.txtDaysS10.Text = "0"
        Me.txtDaysS10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDaysS11
        '
        Me.txtDaysS11.AcceptsReturn = True
        Me.txtDaysS11.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysS11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysS11.Enabled = False
        Me.txtDaysS11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysS11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysS11.Location = New System.Drawing.Point(305, 373)
        Me.txtDaysS11.MaxLength = 2
        Me.txtDaysS11.Name = "txtDaysS11"
        Me.txtDaysS11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysS11.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysS11.TabIndex = 3124
        Me.txtDaysS11.TabStop = False
        Me.txtDaysS11.Text = "0"
        Me.txtDaysS11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtDaysS12
        '
        Me.txtDaysS12.AcceptsReturn = True
        Me.txtDaysS12.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysS12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysS12.Enabled = False
        Me.txtDaysS12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysS12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysS12.Location = New System.Drawing.Point(305, 399)
        Me.txtDaysS12.MaxLength = 2
        Me.txtDaysS12.Name = "txtDaysS12"
        Me.txtDaysS12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysS12.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysS12.TabIndex = 3123
        Me.txtDaysS12.TabStop = False
        Me.txtDaysS12.Text = "0"
        Me.txtDaysS12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label140
        '
        Me.Label140.Location = New System.Drawing.Point(276, 64)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(78, 72)
        Me.Label140.TabIndex = 3122
        Me.Label140.Text = "Number of Days to Mail Letter Prior to Due Date"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label159
        '
        Me.Label159.Location = New System.Drawing.Point(224, 101)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(48, 33)
        Me.Label159.TabIndex = 3121
        Me.Label159.Text = "Activate Letter"
        Me.Label159.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'chkActivateS11
        '
        Me.chkActivateS11.AutoSize = True
        Me.chkActivateS11.Location = New System.Drawing.Point(240, 377)
        Me.chkActivateS11.Name = "chkActivateS11"
        Me.chkActivateS11.Size = New System.Drawing.Size(15, 14)
        Me.chkActivateS11.TabIndex = 3120
        Me.chkActivateS11.TabStop = False
        Me.chkActivateS11.UseVisualStyleBackColor = True
        '
        'chkActivateS2
        '
        Me.chkActivateS2.AutoSize = True
        Me.chkActivateS2.Location = New System.Drawing.Point(240, 143)
        Me.chkActivateS2.Name = "chkActivateS2"
        Me.chkActivateS2.Size = New System.Drawing.Size(15, 14)
        Me.chkActivateS2.TabIndex = 3119
        Me.chkActivateS2.TabStop = False
        Me.chkActivateS2.UseVisualStyleBackColor = True
        '
        'chkActivateS3
        '
        Me.chkActivateS3.AutoSize = True
        Me.chkActivateS3.Location = New System.Drawing.Point(240, 169)
        Me.chkActivateS3.Name = "chkActivateS3"
        Me.chkActivateS3.Size = New System.Drawing.Size(15, 14)
        Me.chkActivateS3.TabIndex = 3118
        Me.chkActivateS3.TabStop = False
        Me.chkActivateS3.UseVisualStyleBackColor = True
        '
        'chkActivateS4
        '
        Me.chkActivateS4.AutoSize = True
        Me.chkActivateS4.Location = New System.Drawing.Point(240, 195)
        Me.chkActivateS4.Name = "chkActivateS4"
        Me.chkActivateS4.Size = New System.Drawing.Size(15, 14)
        Me.chkActivateS4.TabIndex = 3117
        Me.chkActivateS4.TabStop = False
        Me.chkActivateS4.UseVisualStyleBackColor = True
        '
        'chkActivateS5
        '
        Me.chkActivateS5.AutoSize = True
        Me.chkActivateS5.Location = New System.Drawing.Point(240, 221)
        Me.chkActivateS5.Name = "chkActivateS5"
        Me.chkActivateS5.Size = New System.Drawing.Size(15, 14)
        Me.chkActivateS5.TabIndex = 3116
        Me.chkActivateS5.TabStop = False
        Me.chkActivateS5.UseVisualStyleBackColor = True
        '
        'chkActivateS6
        '
        Me.chkActivateS6.AutoSize = True
        Me.chkActivateS6.Location = New System.Drawing.Point(240, 247)
        Me.chkActivateS6.Name = "chkActivateS6"
        Me.chkActivateS6.Size = New System.Drawing.Size(15, 14)
        Me.chkActivateS6.TabIndex = 3115
        Me.chkActivateS6.TabStop = False
        Me.chkActivateS6.UseVisualStyleBackColor = True
        '
        'chkActivateS7
        '
        Me.chkActivateS7.AutoSize = True
        Me.chkActivateS7.Location = New System.Drawing.Point(240, 273)
        Me.chkActivateS7.Name = "chkActivateS7"
        Me.chkActivateS7.Size = New System.Drawing.Size(15, 14)
        Me.chkActivateS7.TabIndex = 3114
        Me.chkActivateS7.TabStop = False
        Me.chkActivateS7.UseVisualStyleBackColor = True
        '
        'chkActivateS8
        '
        Me.chkActivateS8.AutoSize = True
        Me.chkActivateS8.Location = New System.Drawing.Point(240, 299)
        Me.chkActivateS8.Name = "chkActivateS8"
        Me.chkActivateS8.Size = New System.Drawing.Size(15, 14)
        Me.chkActivateS8.TabIndex = 3113
        Me.chkActivateS8.TabStop = False
        Me.chkActivateS8.UseVisualStyleBackColor = True
        '
        'chkActivateS9
        '
        Me.chkActivateS9.AutoSize = True
        Me.chkActivateS9.Location = New System.Drawing.Point(240, 325)
        Me.chkActivateS9.Name = "chkActivateS9"
        Me.chkActivateS9.Size = New System.Drawing.Size(15, 14)
        Me.chkActivateS9.TabIndex = 3112
        Me.chkActivateS9.TabStop = False
        Me.chkActivateS9.UseVisualStyleBackColor = True
        '
        'chkActivateS10
        '
        Me.chkActivateS10.AutoSize = True
        Me.chkActivateS10.Location = New System.Drawing.Point(240, 351)
        Me.chkActivateS10.Name = "chkActivateS10"
        Me.chkActivateS10.Size = New System.Drawing.Size(15, 14)
        Me.chkActivateS10.TabIndex = 3111
        Me.chkActivateS10.TabStop = False
        Me.chkActivateS10.UseVisualStyleBackColor = True
        '
        'lblDemandS
        '
        Me.lblDemandS.BackColor = System.Drawing.SystemColors.Info
        Me.lblDemandS.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDemandS.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDemandS.Enabled = False
        Me.lblDemandS.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDemandS.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDemandS.Location = New System.Drawing.Point(82, 113)
        Me.lblDemandS.Name = "lblDemandS"
        Me.lblDemandS.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDemandS.Size = New System.Drawing.Size(140, 22)
        Me.lblDemandS.TabIndex = 3110
        Me.lblDemandS.Text = "Demand Letter"
        Me.lblDemandS.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNameS11
        '
        Me.txtNameS11.AcceptsReturn = True
        Me.txtNameS11.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameS11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameS11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameS11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameS11.Location = New System.Drawing.Point(82, 373)
        Me.txtNameS11.MaxLength = 16
        Me.txtNameS11.Name = "txtNameS11"
        Me.txtNameS11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameS11.Size = New System.Drawing.Size(140, 22)
        Me.txtNameS11.TabIndex = 3097
        '
        'Label193
        '
        Me.Label193.BackColor = System.Drawing.Color.Transparent
        Me.Label193.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label193.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label193.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label193.Location = New System.Drawing.Point(16, 376)
        Me.Label193.Name = "Label193"
        Me.Label193.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label193.Size = New System.Drawing.Size(62, 17)
        Me.Label193.TabIndex = 3109
        Me.Label193.Text = "Letter 11"
        Me.Label193.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNameS4
        '
        Me.txtNameS4.AcceptsReturn = True
        Me.txtNameS4.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameS4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameS4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameS4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameS4.Location = New System.Drawing.Point(82, 191)
        Me.txtNameS4.MaxLength = 16
        Me.txtNameS4.Name = "txtNameS4"
        Me.txtNameS4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameS4.Size = New System.Drawing.Size(140, 22)
        Me.txtNameS4.TabIndex = 3090
        '
        'txtNameS5
        '
        Me.txtNameS5.AcceptsReturn = True
        Me.txtNameS5.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameS5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameS5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameS5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameS5.Location = New System.Drawing.Point(82, 217)
        Me.txtNameS5.MaxLength = 16
        Me.txtNameS5.Name = "txtNameS5"
        Me.txtNameS5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameS5.Size = New System.Drawing.Size(140, 22)
        Me.txtNameS5.TabIndex = 3091
        '
        'txtNameS6
        '
        Me.txtNameS6.AcceptsReturn = True
        Me.txtNameS6.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameS6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameS6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameS6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameS6.Location = New System.Drawing.Point(82, 243)
        Me.txtNameS6.MaxLength = 16
        Me.txtNameS6.Name = "txtNameS6"
        Me.txtNameS6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameS6.Size = New System.Drawing.Size(140, 22)
        Me.txtNameS6.TabIndex = 3092
        '
        'txtNameS7
        '
        Me.txtNameS7.AcceptsReturn = True
        Me.txtNameS7.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameS7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameS7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameS7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameS7.Location = New System.Drawing.Point(82, 269)
        Me.txtNameS7.MaxLength = 16
        Me.txtNameS7.Name = "txtNameS7"
        Me.txtNameS7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameS7.Size = New System.Drawing.Size(140, 22)
        Me.txtNameS7.TabIndex = 3093
        '
        'txtNameS8
        '
        Me.txtNameS8.AcceptsReturn = True
        Me.txtNameS8.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameS8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameS8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameS8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameS8.Location = New System.Drawing.Point(82, 295)
        Me.txtNameS8.MaxLength = 16
        Me.txtNameS8.Name = "txtNameS8"
        Me.txtNameS8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameS8.Size = New System.Drawing.Size(140, 22)
        Me.txtNameS8.TabIndex = 3094
        '
        'txtNameS9
        '
        Me.txtNameS9.AcceptsReturn = True
        Me.txtNameS9.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameS9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameS9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameS9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameS9.Location = New System.Drawing.Point(82, 321)
        Me.txtNameS9.MaxLength = 16
        Me.txtNameS9.Name = "txtNameS9"
        Me.txtNameS9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameS9.Size = New System.Drawing.Size(140, 22)
        Me.txtNameS9.TabIndex = 3095
        '
        'txtNameS2
        '
        Me.txtNameS2.AcceptsReturn = True
        Me.txtNameS2.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameS2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameS2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameS2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameS2.Location = New System.Drawing.Point(82, 139)
        Me.txtNameS2.MaxLength = 16
        Me.txtNameS2.Name = "txtNameS2"
        Me.txtNameS2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameS2.Size = New System.Drawing.Size(140, 22)
        Me.txtNameS2.TabIndex = 3088
        '
        'txtNameS3
        '
        Me.txtNameS3.AcceptsReturn = True
        Me.txtNameS3.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameS3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameS3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameS3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameS3.Location = New System.Drawing.Point(82, 165)
        Me.txtNameS3.MaxLength = 16
        Me.txtNameS3.Name = "txtNameS3"
        Me.txtNameS3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameS3.Size = New System.Drawing.Size(140, 22)
        Me.txtNameS3.TabIndex = 3089
        '
        'txtNameS10
        '
        Me.txtNameS10.AcceptsReturn = True
        Me.txtNameS10.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameS10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameS10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameS10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameS10.Location = New System.Drawing.Point(82, 347)
        Me.txtNameS10.MaxLength = 16
        Me.txtNameS10.Name = "txtNameS10"
        Me.txtNameS10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameS10.Size = New System.Drawing.Size(140, 22)
        Me.txtNameS10.TabIndex = 3096
        '
        'Label194
        '
        Me.Label194.BackColor = System.Drawing.Color.Transparent
        Me.Label194.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label194.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label194.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label194.Location = New System.Drawing.Point(16, 116)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(62, 17)
        Me.Label194.TabIndex = 3108
        Me.Label194.Text = "Demand"
        Me.Label194.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label195
        '
        Me.Label195.BackColor = System.Drawing.Color.Transparent
        Me.Label195.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label195.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label195.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label195.Location = New System.Drawing.Point(16, 142)
        Me.Label195.Name = "Label195"
        Me.Label195.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label195.Size = New System.Drawing.Size(62, 17)
        Me.Label195.TabIndex = 3107
        Me.Label195.Text = "Letter 02"
        Me.Label195.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label196
        '
        Me.Label196.BackColor = System.Drawing.Color.Transparent
        Me.Label196.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label196.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label196.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label196.Location = New System.Drawing.Point(16, 168)
        Me.Label196.Name = "Label196"
        Me.Label196.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label196.Size = New System.Drawing.Size(62, 17)
        Me.Label196.TabIndex = 3106
        Me.Label196.Text = "Letter 03"
        Me.Label196.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label197
        '
        Me.Label197.BackColor = System.Drawing.Color.Transparent
        Me.Label197.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label197.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label197.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label197.Location = New System.Drawing.Point(16, 194)
        Me.Label197.Name = "Label197"
        Me.Label197.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label197.Size = New System.Drawing.Size(62, 17)
        Me.Label197.TabIndex = 3105
        Me.Label197.Text = "Letter 04"
        Me.Label197.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label198
        '
        Me.Label198.BackColor = System.Drawing.Color.Transparent
        Me.Label198.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label198.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label198.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label198.Location = New System.Drawing.Point(16, 246)
        Me.Label198.Name = "Label198"
        Me.Label198.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label198.Size = New System.Drawing.Size(62, 17)
        Me.Label198.TabIndex = 3103
        Me.Label198.Text = "Letter 06"
        Me.Label198.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label199
        '
        Me.Label199.BackColor = System.Drawing.Color.Transparent
        Me.Label199.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label199.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label199.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label199.Location = New System.Drawing.Point(16, 272)
        Me.Label199.Name = "Label199"
        Me.Label199.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label199.Size = New System.Drawing.Size(62, 17)
        Me.Label199.TabIndex = 3102
        Me.Label199.Text = "Letter 07"
        Me.Label199.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label200
        '
        Me.Label200.BackColor = System.Drawing.Color.Transparent
        Me.Label200.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label200.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label200.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label200.Location = New System.Drawing.Point(16, 298)
        Me.Label200.Name = "Label200"
        Me.Label200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label200.Size = New System.Drawing.Size(62, 17)
        Me.Label200.TabIndex = 3101
        Me.Label200.Text = "Letter 08"
        Me.Label200.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label201
        '
        Me.Label201.BackColor = System.Drawing.Color.Transparent
        Me.Label201.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label201.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label201.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label201.Location = New System.Drawing.Point(16, 324)
        Me.Label201.Name = "Label201"
        Me.Label201.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label201.Size = New System.Drawing.Size(62, 17)
        Me.Label201.TabIndex = 3100
        Me.Label201.Text = "Letter 09"
        Me.Label201.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label202
        '
        Me.Label202.BackColor = System.Drawing.Color.Transparent
        Me.Label202.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label202.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label202.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label202.Location = New System.Drawing.Point(16, 350)
        Me.Label202.Name = "Label202"
        Me.Label202.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label202.Size = New System.Drawing.Size(62, 17)
        Me.Label202.TabIndex = 3099
        Me.Label202.Text = "Letter 10"
        Me.Label202.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label203
        '
        Me.Label203.BackColor = System.Drawing.Color.Transparent
        Me.Label203.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label203.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label203.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label203.Location = New System.Drawing.Point(82, 79)
        Me.Label203.Name = "Label203"
        Me.Label203.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label203.Size = New System.Drawing.Size(150, 26)
        Me.Label203.TabIndex = 3098
        Me.Label203.Text = "Letter Name"
        Me.Label203.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label204
        '
        Me.Label204.BackColor = System.Drawing.Color.Transparent
        Me.Label204.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label204.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label204.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label204.Location = New System.Drawing.Point(16, 220)
        Me.Label204.Name = "Label204"
        Me.Label204.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label204.Size = New System.Drawing.Size(62, 17)
        Me.Label204.TabIndex = 3104
        Me.Label204.Text = "Letter 05"
        Me.Label204.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabNonScheduled
        '
        Me.TabNonScheduled.BackColor = System.Drawing.Color.Transparent
        Me.TabNonScheduled.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabNonScheduled.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabNonScheduled.Controls.Add(Me.txtLetterRI)
        Me.TabNonScheduled.Controls.Add(Me.Label400)
        Me.TabNonScheduled.Controls.Add(Me.chkGarnishees)
        Me.TabNonScheduled.Controls.Add(Me.LinkLabel1)
        Me.TabNonScheduled.Controls.Add(Me.Label315)
        Me.TabNonScheduled.Controls.Add(Me.Label314)
        Me.TabNonScheduled.Controls.Add(Me.Label313)
        Me.TabNonScheduled.Controls.Add(Me.Label312)
        Me.TabNonScheduled.Controls.Add(Me.Label311)
        Me.TabNonScheduled.Controls.Add(Me.Label248)
        Me.TabNonScheduled.Controls.Add(Me.cmdAdd)
        Me.TabNonScheduled.Controls.Add(Me.lstMrpt)
        Me.TabNonScheduled.Controls.Add(Me.chkNone)
        Me.TabNonScheduled.Controls.Add(Me.chkAccount)
        Me.TabNonScheduled.Controls.Add(Me.chkOtherAddress)
        Me.TabNonScheduled.Controls.Add(Me.chkCourtSheriff)
        Me.TabNonScheduled.Controls.Add(Me.txtLetterPath)
        Me.TabNonScheduled.Controls.Add(Me.lblLetterPath)
        Me.TabNonScheduled.Controls.Add(Me.Label181)
        Me.TabNonScheduled.Controls.Add(Me.Label180)
        Me.TabNonScheduled.Controls.Add(Me.cmdNamePath)
        Me.TabNonScheduled.Controls.Add(Me.txtLetterName)
        Me.TabNonScheduled.Controls.Add(Me.cmdDelete)
        Me.TabNonScheduled.Controls.Add(Me.cmdNew)
        Me.TabNonScheduled.Controls.Add(Me.lstNameList)
        Me.TabNonScheduled.Controls.Add(Me.cmdLetterSave)
        Me.TabNonScheduled.Controls.Add(Me.Label247)
        Me.TabNonScheduled.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabNonScheduled.Location = New System.Drawing.Point(4, 42)
        Me.TabNonScheduled.Name = "TabNonScheduled"
        Me.TabNonScheduled.Size = New System.Drawing.Size(978, 569)
        Me.TabNonScheduled.TabIndex = 3
        Me.TabNonScheduled.Text = "  Non Scheduled Letters  "
        Me.TabNonScheduled.UseVisualStyleBackColor = True
        '
        'txtLetterRI
        '
        Me.txtLetterRI.AcceptsReturn = True
        Me.txtLetterRI.BackColor = System.Drawing.SystemColors.Window
        Me.txtLetterRI.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLetterRI.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLetterRI.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLetterRI.Location = New System.Drawing.Point(586, 97)
        Me.txtLetterRI.MaxLength = 50
        Me.txtLetterRI.Name = "txtLetterRI"
        Me.txtLetterRI.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLetterRI.Size = New System.Drawing.Size(84, 22)
        Me.txtLetterRI.TabIndex = 3060
        Me.txtLetterRI.Visible = False
        '
        'Label400
        '
        Me.Label400.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label400.ForeColor = System.Drawing.Color.Red
        Me.Label400.Location = New System.Drawing.Point(462, 192)
        Me.Label400.Name = "Label400"
        Me.Label400.Size = New System.Drawing.Size(505, 19)
        Me.Label400.TabIndex = 3059
        Me.Label400.Text = "Non Scheduled Letter section is for your local computer only!"
        Me.Label400.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'chkGarnishees
        '
        Me.chkGarnishees.AutoSize = True
        Me.chkGarnishees.Enabled = False
        Me.chkGarnishees.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGarnishees.Location = New System.Drawing.Point(703, 99)
        Me.chkGarnishees.Name = "chkGarnishees"
        Me.chkGarnishees.Size = New System.Drawing.Size(240, 20)
        Me.chkGarnishees.TabIndex = 3057
        Me.chkGarnishees.Text = "Show on Garnishee/Employer/Bank"
        Me.chkGarnishees.UseVisualStyleBackColor = True
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(337, 240)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(30, 13)
        Me.LinkLabel1.TabIndex = 3056
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "View"
        '
        'Label315
        '
        Me.Label315.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label315.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label315.Location = New System.Drawing.Point(775, 232)
        Me.Label315.Name = "Label315"
        Me.Label315.Size = New System.Drawing.Size(192, 268)
        Me.Label315.TabIndex = 3055
        Me.Label315.Text = resources.GetString("Label315.Text")
        Me.Label315.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label314
        '
        Me.Label314.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label314.Location = New System.Drawing.Point(2, 186)
        Me.Label314.Name = "Label314"
        Me.Label314.Size = New System.Drawing.Size(966, 3)
        Me.Label314.TabIndex = 3054
        '
        'Label313
        '
        Me.Label313.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label313.Location = New System.Drawing.Point(462, 211)
        Me.Label313.Name = "Label313"
        Me.Label313.Size = New System.Drawing.Size(307, 26)
        Me.Label313.TabIndex = 3053
        Me.Label313.Text = "Your List of Non Scheduled Letters"
        Me.Label313.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label312
        '
        Me.Label312.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label312.Location = New System.Drawing.Point(2, 188)
        Me.Label312.Name = "Label312"
        Me.Label312.Size = New System.Drawing.Size(327, 49)
        Me.Label312.TabIndex = 3052
        Me.Label312.Text = "List of Available DraraFen Non Scheduled Letters / Documents"
        Me.Label312.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label311
        '
        Me.Label311.AutoSize = True
        Me.Label311.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label311.Location = New System.Drawing.Point(357, 304)
        Me.Label311.Name = "Label311"
        Me.Label311.Size = New System.Drawing.Size(76, 16)
        Me.Label311.TabIndex = 3051
        Me.Label311.Text = "Add To List"
        Me.Label311.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label248
        '
        Me.Label248.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label248.Location = New System.Drawing.Point(333, 432)
        Me.Label248.Name = "Label248"
        Me.Label248.Size = New System.Drawing.Size(125, 16)
        Me.Label248.TabIndex = 3050
        Me.Label248.Text = "Remove From List"
        Me.Label248.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdAdd
        '
        Me.cmdAdd.AutoSize = True
        Me.cmdAdd.BackColor = System.Drawing.SystemColors.Control
        Me.cmdAdd.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdAdd.Enabled = False
        Me.cmdAdd.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdAdd.Location = New System.Drawing.Point(357, 323)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdAdd.Size = New System.Drawing.Size(94, 34)
        Me.cmdAdd.TabIndex = 3049
        Me.cmdAdd.TabStop = False
        Me.cmdAdd.Text = "- - > > >"
        Me.cmdAdd.UseVisualStyleBackColor = True
        '
        'lstMrpt
        '
        Me.lstMrpt.BackColor = System.Drawing.SystemColors.Window
        Me.lstMrpt.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstMrpt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstMrpt.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstMrpt.ItemHeight = 16
        Me.lstMrpt.Location = New System.Drawing.Point(2, 240)
        Me.lstMrpt.Name = "lstMrpt"
        Me.lstMrpt.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstMrpt.Size = New System.Drawing.Size(327, 260)
        Me.lstMrpt.TabIndex = 3048
        Me.lstMrpt.TabStop = False
        '
        'chkNone
        '
        Me.chkNone.AutoSize = True
        Me.chkNone.Enabled = False
        Me.chkNone.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNone.Location = New System.Drawing.Point(703, 11)
        Me.chkNone.Name = "chkNone"
        Me.chkNone.Size = New System.Drawing.Size(212, 20)
        Me.chkNone.TabIndex = 3047
        Me.chkNone.Text = "Don't share with others (private)"
        Me.chkNone.UseVisualStyleBackColor = True
        '
        'chkAccount
        '
        Me.chkAccount.AutoSize = True
        Me.chkAccount.Enabled = False
        Me.chkAccount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAccount.Location = New System.Drawing.Point(703, 33)
        Me.chkAccount.Name = "chkAccount"
        Me.chkAccount.Size = New System.Drawing.Size(207, 20)
        Me.chkAccount.TabIndex = 3046
        Me.chkAccount.Text = "Show letter on Account Screen"
        Me.chkAccount.UseVisualStyleBackColor = True
        '
        'chkOtherAddress
        '
        Me.chkOtherAddress.AutoSize = True
        Me.chkOtherAddress.Enabled = False
        Me.chkOtherAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOtherAddress.Location = New System.Drawing.Point(703, 77)
        Me.chkOtherAddress.Name = "chkOtherAddress"
        Me.chkOtherAddress.Size = New System.Drawing.Size(245, 20)
        Me.chkOtherAddress.TabIndex = 3045
        Me.chkOtherAddress.Text = "Show letter on Other Address Screen"
        Me.chkOtherAddress.UseVisualStyleBackColor = True
        '
        'chkCourtSheriff
        '
        Me.chkCourtSheriff.AutoSize = True
        Me.chkCourtSheriff.Enabled = False
        Me.chkCourtSheriff.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCourtSheriff.Location = New System.Drawing.Point(703, 55)
        Me.chkCourtSheriff.Name = "chkCourtSheriff"
        Me.chkCourtSheriff.Size = New System.Drawing.Size(231, 20)
        Me.chkCourtSheriff.TabIndex = 3044
        Me.chkCourtSheriff.Text = "Show letter on Court/Sheriff Screen"
        Me.chkCourtSheriff.UseVisualStyleBackColor = True
        '
        'txtLetterPath
        '
        Me.txtLetterPath.AcceptsReturn = True
        Me.txtLetterPath.BackColor = System.Drawing.SystemColors.Window
        Me.txtLetterPath.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLetterPath.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLetterPath.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLetterPath.Location = New System.Drawing.Point(475, 97)
        Me.txtLetterPath.MaxLength = 50
        Me.txtLetterPath.Name = "txtLetterPath"
        Me.txtLetterPath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLetterPath.Size = New System.Drawing.Size(84, 22)
        Me.txtLetterPath.TabIndex = 3042
        Me.txtLetterPath.Visible = False
        '
        'lblLetterPath
        '
        Me.lblLetterPath.BackColor = System.Drawing.SystemColors.Info
        Me.lblLetterPath.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLetterPath.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLetterPath.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLetterPath.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLetterPath.Location = New System.Drawing.Point(306, 45)
        Me.lblLetterPath.Name = "lblLetterPath"
        Me.lblLetterPath.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLetterPath.Size = New System.Drawing.Size(380, 42)
        Me.lblLetterPath.TabIndex = 3041
        Me.lblLetterPath.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label181
        '
        Me.Label181.AutoSize = True
        Me.Label181.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label181.Location = New System.Drawing.Point(306, 103)
        Me.Label181.Name = "Label181"
        Me.Label181.Size = New System.Drawing.Size(139, 16)
        Me.Label181.TabIndex = 3040
        Me.Label181.Text = "Enter the Letter Name:"
        Me.Label181.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label180
        '
        Me.Label180.AutoSize = True
        Me.Label180.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label180.Location = New System.Drawing.Point(306, 24)
        Me.Label180.Name = "Label180"
        Me.Label180.Size = New System.Drawing.Size(74, 16)
        Me.Label180.TabIndex = 3039
        Me.Label180.Text = "Letter Path:"
        Me.Label180.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdNamePath
        '
        Me.cmdNamePath.Enabled = False
        Me.cmdNamePath.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNamePath.Location = New System.Drawing.Point(457, 14)
        Me.cmdNamePath.Name = "cmdNamePath"
        Me.cmdNamePath.Size = New System.Drawing.Size(212, 26)
        Me.cmdNamePath.TabIndex = 3038
        Me.cmdNamePath.TabStop = False
        Me.cmdNamePath.Text = "Browse - Click to Select Letter"
        Me.cmdNamePath.UseVisualStyleBackColor = True
        '
        'txtLetterName
        '
        Me.txtLetterName.AcceptsReturn = True
        Me.txtLetterName.BackColor = System.Drawing.SystemColors.Window
        Me.txtLetterName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtLetterName.Enabled = False
        Me.txtLetterName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLetterName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtLetterName.Location = New System.Drawing.Point(306, 124)
        Me.txtLetterName.MaxLength = 60
        Me.txtLetterName.Name = "txtLetterName"
        Me.txtLetterName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtLetterName.Size = New System.Drawing.Size(380, 22)
        Me.txtLetterName.TabIndex = 3037
        '
        'cmdDelete
        '
        Me.cmdDelete.AutoSize = True
        Me.cmdDelete.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDelete.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDelete.Enabled = False
        Me.cmdDelete.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDelete.Location = New System.Drawing.Point(357, 394)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDelete.Size = New System.Drawing.Size(94, 34)
        Me.cmdDelete.TabIndex = 3036
        Me.cmdDelete.TabStop = False
        Me.cmdDelete.Text = "< < < - -"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNew.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNew.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
#End Region
End Class
