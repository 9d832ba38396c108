Partial Class FrmLetters
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Me.rdoRegC11.AutoSize = True
        Me.rdoRegC11.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegC11.Name = "rdoRegC11"
        Me.rdoRegC11.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegC11.TabIndex = 0
        Me.rdoRegC11.UseVisualStyleBackColor = True
        Me.txtNameC2.AcceptsReturn = True
        Me.txtNameC2.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameC2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameC2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameC2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameC2.Location = New System.Drawing.Point(77, 140)
        Me.txtNameC2.MaxLength = 16
        Me.txtNameC2.Name = "txtNameC2"
        Me.txtNameC2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameC2.Size = New System.Drawing.Size(140, 22)
        Me.txtNameC2.TabIndex = 11
        Me.Panel19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel19.Controls.Add(Me.chkOtherC12)
        Me.Panel19.Controls.Add(Me.chkPerfC12)
        Me.Panel19.Controls.Add(Me.rdoRegC12)
        Me.Panel19.Location = New System.Drawing.Point(421, 396)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(153, 22)
        Me.Panel19.TabIndex = 1249
        Me.chkOtherC12.AutoSize = True
        Me.chkOtherC12.Location = New System.Drawing.Point(129, 4)
        Me.chkOtherC12.Name = "chkOtherC12"
        Me.chkOtherC12.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherC12.TabIndex = 588
        Me.chkOtherC12.UseVisualStyleBackColor = True
        Me.chkPerfC12.AutoSize = True
        Me.chkPerfC12.Location = New System.Drawing.Point(72, 4)
        Me.chkPerfC12.Name = "chkPerfC12"
        Me.chkPerfC12.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfC12.TabIndex = 587
        Me.chkPerfC12.UseVisualStyleBackColor = True
        Me.rdoRegC12.AutoSize = True
        Me.rdoRegC12.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegC12.Name = "rdoRegC12"
        Me.rdoRegC12.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegC12.TabIndex = 0
        Me.rdoRegC12.UseVisualStyleBackColor = True
        Me.Label99.BackColor = System.Drawing.Color.Transparent
        Me.Label99.Location = New System.Drawing.Point(218, 102)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(48, 33)
        Me.Label99.TabIndex = 405
        Me.Label99.Text = "Activate Letter"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Panel20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel20.Controls.Add(Me.chkOtherC5)
        Me.Panel20.Controls.Add(Me.chkPerfC5)
        Me.Panel20.Controls.Add(Me.rdoRegC5)
        Me.Panel20.Location = New System.Drawing.Point(421, 217)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(153, 22)
        Me.Panel20.TabIndex = 1248
        Me.chkOtherC5.AutoSize = True
        Me.chkOtherC5.Location = New System.Drawing.Point(129, 4)
        Me.chkOtherC5.Name = "chkOtherC5"
        Me.chkOtherC5.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherC5.TabIndex = 588
        Me.chkOtherC5.UseVisualStyleBackColor = True
        Me.chkPerfC5.AutoSize = True
        Me.chkPerfC5.Location = New System.Drawing.Point(72, 4)
        Me.chkPerfC5.Name = "chkPerfC5"
        Me.chkPerfC5.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfC5.TabIndex = 587
        Me.chkPerfC5.UseVisualStyleBackColor = True
        Me.rdoRegC5.AutoSize = True
        Me.rdoRegC5.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegC5.Name = "rdoRegC5"
        Me.rdoRegC5.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegC5.TabIndex = 0
        Me.rdoRegC5.UseVisualStyleBackColor = True
        Me.Label100.BackColor = System.Drawing.Color.Transparent
        Me.Label100.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label100.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label100.Location = New System.Drawing.Point(10, 374)
        Me.Label100.Name = "Label100"
        Me.Label100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label100.Size = New System.Drawing.Size(62, 17)
        Me.Label100.TabIndex = 408
        Me.Label100.Text = "Letter 11"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Panel21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel21.Controls.Add(Me.chkOtherC4)
        Me.Panel21.Controls.Add(Me.chkPerfC4)
        Me.Panel21.Controls.Add(Me.rdoRegC4)
        Me.Panel21.Location = New System.Drawing.Point(421, 191)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(153, 22)
        Me.Panel21.TabIndex = 1247
        Me.chkOtherC4.AutoSize = True
        Me.chkOtherC4.Location = New System.Drawing.Point(129, 4)
        Me.chkOtherC4.Name = "chkOtherC4"
        Me.chkOtherC4.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherC4.TabIndex = 588
        Me.chkOtherC4.UseVisualStyleBackColor = True
        Me.chkPerfC4.AutoSize = True
        Me.chkPerfC4.Location = New System.Drawing.Point(72, 4)
        Me.chkPerfC4.Name = "chkPerfC4"
        Me.chkPerfC4.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfC4.TabIndex = 587
        Me.chkPerfC4.UseVisualStyleBackColor = True
        Me.rdoRegC4.AutoSize = True
        Me.rdoRegC4.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegC4.Name = "rdoRegC4"
        Me.rdoRegC4.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegC4.TabIndex = 0
        Me.rdoRegC4.UseVisualStyleBackColor = True
        Me.txtNameC11.AcceptsReturn = True
        Me.txtNameC11.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameC11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameC11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameC11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameC11.Location = New System.Drawing.Point(77, 370)
        Me.txtNameC11.MaxLength = 16
        Me.txtNameC11.Name = "txtNameC11"
        Me.txtNameC11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameC11.Size = New System.Drawing.Size(140, 22)
        Me.txtNameC11.TabIndex = 20
        Me.Panel22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel22.Controls.Add(Me.chkOtherC3)
        Me.Panel22.Controls.Add(Me.chkPerfC3)
        Me.Panel22.Controls.Add(Me.rdoRegC3)
        Me.Panel22.Location = New System.Drawing.Point(421, 166)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(153, 22)
        Me.Panel22.TabIndex = 1246
        Me.chkOtherC3.AutoSize = True
        Me.chkOtherC3.Location = New System.Drawing.Point(129, 4)
        Me.chkOtherC3.Name = "chkOtherC3"
        Me.chkOtherC3.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherC3.TabIndex = 588
        Me.chkOtherC3.UseVisualStyleBackColor = True
        Me.chkPerfC3.AutoSize = True
        Me.chkPerfC3.Location = New System.Drawing.Point(72, 4)
        Me.chkPerfC3.Name = "chkPerfC3"
        Me.chkPerfC3.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfC3.TabIndex = 587
        Me.chkPerfC3.UseVisualStyleBackColor = True
        Me.rdoRegC3.AutoSize = True
        Me.rdoRegC3.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegC3.Name = "rdoRegC3"
        Me.rdoRegC3.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegC3.TabIndex = 0
        Me.rdoRegC3.UseVisualStyleBackColor = True
        Me.Label101.BackColor = System.Drawing.Color.Transparent
        Me.Label101.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label101.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label101.Location = New System.Drawing.Point(10, 143)
        Me.Label101.Name = "Label101"
        Me.Label101.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label101.Size = New System.Drawing.Size(62, 17)
        Me.Label101.TabIndex = 411
        Me.Label101.Text = "Letter 02"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Panel23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel23.Controls.Add(Me.chkOtherC2)
        Me.Panel23.Controls.Add(Me.chkPerfC2)
        Me.Panel23.Controls.Add(Me.rdoRegC2)
        Me.Panel23.Location = New System.Drawing.Point(421, 140)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(153, 22)
        Me.Panel23.TabIndex = 1245
        Me.chkOtherC2.AutoSize = True
        Me.chkOtherC2.Location = New System.Drawing.Point(129, 4)
        Me.chkOtherC2.Name = "chkOtherC2"
        Me.chkOtherC2.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherC2.TabIndex = 588
        Me.chkOtherC2.UseVisualStyleBackColor = True
        Me.chkPerfC2.AutoSize = True
        Me.chkPerfC2.Location = New System.Drawing.Point(72, 4)
        Me.chkPerfC2.Name = "chkPerfC2"
        Me.chkPerfC2.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfC2.TabIndex = 587
        Me.chkPerfC2.UseVisualStyleBackColor = True
        Me.rdoRegC2.AutoSize = True
        Me.rdoRegC2.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegC2.Name = "rdoRegC2"
        Me.rdoRegC2.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegC2.TabIndex = 0
        Me.rdoRegC2.UseVisualStyleBackColor = True
        Me.lblDemandC.BackColor = System.Drawing.SystemColors.Info
        Me.lblDemandC.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDemandC.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDemandC.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDemandC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDemandC.Location = New System.Drawing.Point(77, 114)
        Me.lblDemandC.Name = "lblDemandC"
        Me.lblDemandC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDemandC.Size = New System.Drawing.Size(140, 22)
        Me.lblDemandC.TabIndex = 413
        Me.lblDemandC.Text = "Demand Letter"
        Me.lblDemandC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label208.BackColor = System.Drawing.Color.Transparent
        Me.Label208.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label208.Location = New System.Drawing.Point(421, 72)
        Me.Label208.Name = "Label208"
        Me.Label208.Size = New System.Drawing.Size(153, 20)
        Me.Label208.TabIndex = 1244
        Me.Label208.Text = "Paper Type"
        Me.Label208.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkActivateC2.AutoSize = True
        Me.chkActivateC2.Location = New System.Drawing.Point(234, 144)
        Me.chkActivateC2.Name = "chkActivateC2"
        Me.chkActivateC2.Size = New System.Drawing.Size(15, 14)
        Me.chkActivateC2.TabIndex = 414
        Me.chkActivateC2.TabStop = False
        Me.chkActivateC2.UseVisualStyleBackColor = True
        Me.Label209.AutoSize = True
        Me.Label209.BackColor = System.Drawing.Color.Transparent
        Me.Label209.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label209.Location = New System.Drawing.Point(541, 94)
        Me.Label209.Name = "Label209"
        Me.Label209.Size = New System.Drawing.Size(33, 13)
        Me.Label209.TabIndex = 1243
        Me.Label209.Text = "Other"
        Me.Label209.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkActivateC11.AutoSize = True
        Me.chkActivateC11.Location = New System.Drawing.Point(234, 374)
        Me.chkActivateC11.Name = "chkActivateC11"
        Me.chkActivateC11.Size = New System.Drawing.Size(15, 14)
        Me.chkActivateC11.TabIndex = 425
        Me.chkActivateC11.TabStop = False
        Me.chkActivateC11.UseVisualStyleBackColor = True
        Me.Label210.AutoSize = True
        Me.Label210.BackColor = System.Drawing.Color.Transparent
        Me.Label210.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label210.Location = New System.Drawing.Point(474, 94)
        Me.Label210.Name = "Label210"
        Me.Label210.Size = New System.Drawing.Size(56, 13)
        Me.Label210.TabIndex = 1242
        Me.Label210.Text = "Perforated"
        Me.Label210.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkActivateC10.AutoSize = True
        Me.chkActivateC10.Location = New System.Drawing.Point(234, 349)
        Me.chkActivateC10.Name = "chkActivateC10"
        Me.chkActivateC10.Size = New System.Drawing.Size(15, 14)
        Me.chkActivateC10.TabIndex = 426
        Me.chkActivateC10.TabStop = False
        Me.chkActivateC10.UseVisualStyleBackColor = True
        Me.Panel24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel24.Controls.Add(Me.chkOtherC1)
        Me.Panel24.Controls.Add(Me.chkPerfC1)
        Me.Panel24.Controls.Add(Me.rdoRegC1)
        Me.Panel24.Location = New System.Drawing.Point(421, 114)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(153, 22)
        Me.Panel24.TabIndex = 1241
        Me.chkOtherC1.AutoSize = True
        Me.chkOtherC1.Location = New System.Drawing.Point(129, 4)
        Me.chkOtherC1.Name = "chkOtherC1"
        Me.chkOtherC1.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherC1.TabIndex = 588
        Me.chkOtherC1.UseVisualStyleBackColor = True
        Me.chkPerfC1.AutoSize = True
        Me.chkPerfC1.Location = New System.Drawing.Point(72, 4)
        Me.chkPerfC1.Name = "chkPerfC1"
        Me.chkPerfC1.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfC1.TabIndex = 587
        Me.chkPerfC1.UseVisualStyleBackColor = True
        Me.rdoRegC1.AutoSize = True
        Me.rdoRegC1.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegC1.Name = "rdoRegC1"
        Me.rdoRegC1.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegC1.TabIndex = 0
        Me.rdoRegC1.UseVisualStyleBackColor = True
        Me.chkActivateC9.AutoSize = True
        Me.chkActivateC9.Location = New System.Drawing.Point(234, 323)
        Me.chkActivateC9.Name = "chkActivateC9"
        Me.chkActivateC9.Size = New System.Drawing.Size(15, 14)
        Me.chkActivateC9.TabIndex = 427
        Me.chkActivateC9.TabStop = False
        Me.chkActivateC9.UseVisualStyleBackColor = True
        Me.Label211.AutoSize = True
        Me.Label211.BackColor = System.Drawing.Color.Transparent
        Me.Label211.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label211.Location = New System.Drawing.Point(421, 94)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(44, 13)
        Me.Label211.TabIndex = 1240
        Me.Label211.Text = "Regular"
        Me.Label211.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkActivateC8.AutoSize = True
        Me.chkActivateC8.Location = New System.Drawing.Point(234, 298)
        Me.chkActivateC8.Name = "chkActivateC8"
        Me.chkActivateC8.Size = New System.Drawing.Size(15, 14)
        Me.chkActivateC8.TabIndex = 428
        Me.chkActivateC8.TabStop = False
        Me.chkActivateC8.UseVisualStyleBackColor = True
        Me.txtCopiesC12.AcceptsReturn = True
        Me.txtCopiesC12.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesC12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesC12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesC12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesC12.Location = New System.Drawing.Point(375, 396)
        Me.txtCopiesC12.MaxLength = 1
        Me.txtCopiesC12.Name = "txtCopiesC12"
        Me.txtCopiesC12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesC12.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesC12.TabIndex = 1239
        Me.txtCopiesC12.TabStop = False
        Me.txtCopiesC12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chkActivateC7.AutoSize = True
        Me.chkActivateC7.Location = New System.Drawing.Point(234, 272)
        Me.chkActivateC7.Name = "chkActivateC7"
        Me.chkActivateC7.Size = New System.Drawing.Size(15, 14)
        Me.chkActivateC7.TabIndex = 429
        Me.chkActivateC7.TabStop = False
        Me.chkActivateC7.UseVisualStyleBackColor = True
        Me.txtCopiesC11.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesC11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesC11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesC11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesC11.Location = New System.Drawing.Point(375, 370)
        Me.txtCopiesC11.MaxLength = 1
        Me.txtCopiesC11.Name = "txtCopiesC11"
        Me.txtCopiesC11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesC11.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesC11.TabIndex = 1238
        Me.txtCopiesC11.TabStop = False
        Me.txtCopiesC11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chkActivateC6.AutoSize = True
        Me.chkActivateC6.Location = New System.Drawing.Point(234, 246)
        Me.chkActivateC6.Name = "chkActivateC6"
        Me.chkActivateC6.Size = New System.Drawing.Size(15, 14)
        Me.chkActivateC6.TabIndex = 430
        Me.chkActivateC6.TabStop = False
        Me.chkActivateC6.UseVisualStyleBackColor = True
        Me.txtCopiesC10.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesC10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesC10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesC10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesC10.Location = New System.Drawing.Point(375, 345)
        Me.txtCopiesC10.MaxLength = 1
        Me.txtCopiesC10.Name = "txtCopiesC10"
        Me.txtCopiesC10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesC10.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesC10.TabIndex = 1237
        Me.txtCopiesC10.TabStop = False
        Me.txtCopiesC10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chkActivateC5.AutoSize = True
        Me.chkActivateC5.Location = New System.Drawing.Point(234, 221)
        Me.chkActivateC5.Name = "chkActivateC5"
        Me.chkActivateC5.Size = New System.Drawing.Size(15, 14)
        Me.chkActivateC5.TabIndex = 431
        Me.chkActivateC5.TabStop = False
        Me.chkActivateC5.UseVisualStyleBackColor = True
        Me.txtCopiesC9.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesC9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesC9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesC9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesC9.Location = New System.Drawing.Point(375, 319)
        Me.txtCopiesC9.MaxLength = 1
        Me.txtCopiesC9.Name = "txtCopiesC9"
        Me.txtCopiesC9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesC9.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesC9.TabIndex = 1236
        Me.txtCopiesC9.TabStop = False
        Me.txtCopiesC9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chkActivateC4.AutoSize = True
        Me.chkActivateC4.Location = New System.Drawing.Point(234, 195)
        Me.chkActivateC4.Name = "chkActivateC4"
        Me.chkActivateC4.Size = New System.Drawing.Size(15, 14)
        Me.chkActivateC4.TabIndex = 432
        Me.chkActivateC4.TabStop = False
        Me.chkActivateC4.UseVisualStyleBackColor = True
        Me.txtCopiesC8.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesC8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesC8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesC8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesC8.Location = New System.Drawing.Point(375, 294)
        Me.txtCopiesC8.MaxLength = 1
        Me.txtCopiesC8.Name = "txtCopiesC8"
        Me.txtCopiesC8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesC8.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesC8.TabIndex = 1235
        Me.txtCopiesC8.TabStop = False
        Me.txtCopiesC8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.chkActivateC3.AutoSize = True
        Me.chkActivateC3.Location = New System.Drawing.Point(234, 170)
        Me.chkActivateC3.Name = "chkActivateC3"
        Me.chkActivateC3.Size = New System.Drawing.Size(15, 14)
        Me.chkActivateC3.TabIndex = 433
        Me.chkActivateC3.TabStop = False
        Me.chkActivateC3.UseVisualStyleBackColor = True
        Me.txtCopiesC7.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesC7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesC7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesC7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesC7.Location = New System.Drawing.Point(375, 268)
        Me.txtCopiesC7.MaxLength = 1
        Me.txtCopiesC7.Name = "txtCopiesC7"
        Me.txtCopiesC7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesC7.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesC7.TabIndex = 1234
        Me.txtCopiesC7.TabStop = False
        Me.txtCopiesC7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Label105.BackColor = System.Drawing.Color.Transparent
        Me.Label105.Location = New System.Drawing.Point(270, 66)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(78, 72)
        Me.Label105.TabIndex = 437
        Me.Label105.Text = "Number of Days to Mail Letter Prior to Due Date"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.txtCopiesC6.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesC6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesC6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesC6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesC6.Location = New System.Drawing.Point(375, 242)
        Me.txtCopiesC6.MaxLength = 1
        Me.txtCopiesC6.Name = "txtCopiesC6"
        Me.txtCopiesC6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesC6.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesC6.TabIndex = 1233
        Me.txtCopiesC6.TabStop = False
        Me.txtCopiesC6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDaysC2.AcceptsReturn = True
        Me.txtDaysC2.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysC2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysC2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysC2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysC2.Location = New System.Drawing.Point(299, 140)
        Me.txtDaysC2.MaxLength = 2
        Me.txtDaysC2.Name = "txtDaysC2"
        Me.txtDaysC2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysC2.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysC2.TabIndex = 439
        Me.txtDaysC2.TabStop = False
        Me.txtDaysC2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCopiesC5.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesC5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesC5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesC5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesC5.Location = New System.Drawing.Point(375, 217)
        Me.txtCopiesC5.MaxLength = 1
        Me.txtCopiesC5.Name = "txtCopiesC5"
        Me.txtCopiesC5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesC5.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesC5.TabIndex = 1232
        Me.txtCopiesC5.TabStop = False
        Me.txtCopiesC5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDaysC4.AcceptsReturn = True
        Me.txtDaysC4.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysC4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysC4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysC4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysC4.Location = New System.Drawing.Point(299, 191)
        Me.txtDaysC4.MaxLength = 2
        Me.txtDaysC4.Name = "txtDaysC4"
        Me.txtDaysC4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysC4.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysC4.TabIndex = 440
        Me.txtDaysC4.TabStop = False
        Me.txtDaysC4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCopiesC4.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesC4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesC4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesC4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesC4.Location = New System.Drawing.Point(375, 191)
        Me.txtCopiesC4.MaxLength = 1
        Me.txtCopiesC4.Name = "txtCopiesC4"
        Me.txtCopiesC4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesC4.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesC4.TabIndex = 1231
        Me.txtCopiesC4.TabStop = False
        Me.txtCopiesC4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDaysC3.AcceptsReturn = True
        Me.txtDaysC3.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysC3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysC3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysC3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysC3.Location = New System.Drawing.Point(299, 166)
        Me.txtDaysC3.MaxLength = 2
        Me.txtDaysC3.Name = "txtDaysC3"
        Me.txtDaysC3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysC3.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysC3.TabIndex = 441
        Me.txtDaysC3.TabStop = False
        Me.txtDaysC3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCopiesC3.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesC3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesC3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesC3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesC3.Location = New System.Drawing.Point(375, 166)
        Me.txtCopiesC3.MaxLength = 1
        Me.txtCopiesC3.Name = "txtCopiesC3"
        Me.txtCopiesC3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesC3.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesC3.TabIndex = 1230
        Me.txtCopiesC3.TabStop = False
        Me.txtCopiesC3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDaysC12.AcceptsReturn = True
        Me.txtDaysC12.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysC12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysC12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysC12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysC12.Location = New System.Drawing.Point(299, 396)
        Me.txtDaysC12.MaxLength = 2
        Me.txtDaysC12.Name = "txtDaysC12"
        Me.txtDaysC12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysC12.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysC12.TabIndex = 443
        Me.txtDaysC12.TabStop = False
        Me.txtDaysC12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCopiesC2.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesC2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesC2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesC2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesC2.Location = New System.Drawing.Point(375, 140)
        Me.txtCopiesC2.MaxLength = 1
        Me.txtCopiesC2.Name = "txtCopiesC2"
        Me.txtCopiesC2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesC2.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesC2.TabIndex = 1229
        Me.txtCopiesC2.TabStop = False
        Me.txtCopiesC2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDaysC11.AcceptsReturn = True
        Me.txtDaysC11.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysC11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysC11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysC11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysC11.Location = New System.Drawing.Point(299, 370)
        Me.txtDaysC11.MaxLength = 2
        Me.txtDaysC11.Name = "txtDaysC11"
        Me.txtDaysC11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysC11.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysC11.TabIndex = 455
        Me.txtDaysC11.TabStop = False
        Me.txtDaysC11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCopiesC1.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesC1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesC1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesC1.Location = New System.Drawing.Point(375, 114)
        Me.txtCopiesC1.MaxLength = 1
        Me.txtCopiesC1.Name = "txtCopiesC1"
        Me.txtCopiesC1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesC1.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesC1.TabIndex = 1227
        Me.txtCopiesC1.TabStop = False
        Me.txtCopiesC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtDaysC10.AcceptsReturn = True
        Me.txtDaysC10.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysC10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysC10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysC10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysC10.Location = New System.Drawing.Point(299, 345)
        Me.txtDaysC10.MaxLength = 2
        Me.txtDaysC10.Name = "txtDaysC10"
        Me.txtDaysC10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysC10.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysC10.TabIndex = 456
        Me.txtDaysC10.TabStop = False
        Me.txtDaysC10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label108.BackColor = System.Drawing.Color.Transparent
        Me.Label108.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label108.Location = New System.Drawing.Point(350, 82)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(70, 30)
        Me.Label108.TabIndex = 1228
        Me.Label108.Text = "Number of Copies"
        Me.Label108.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtDaysC9.AcceptsReturn = True
        Me.txtDaysC9.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysC9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysC9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysC9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysC9.Location = New System.Drawing.Point(299, 319)
        Me.txtDaysC9.MaxLength = 2
        Me.txtDaysC9.Name = "txtDaysC9"
        Me.txtDaysC9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysC9.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysC9.TabIndex = 457
        Me.txtDaysC9.TabStop = False
        Me.txtDaysC9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblStatementC.BackColor = System.Drawing.SystemColors.Info
        Me.lblStatementC.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblStatementC.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblStatementC.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatementC.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblStatementC.Location = New System.Drawing.Point(77, 396)
        Me.lblStatementC.Name = "lblStatementC"
        Me.lblStatementC.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblStatementC.Size = New System.Drawing.Size(140, 22)
        Me.lblStatementC.TabIndex = 584
        Me.lblStatementC.Text = "Payment Statement"
        Me.lblStatementC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtDaysC8.AcceptsReturn = True
        Me.txtDaysC8.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysC8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysC8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysC8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysC8.Location = New System.Drawing.Point(299, 294)
        Me.txtDaysC8.MaxLength = 2
        Me.txtDaysC8.Name = "txtDaysC8"
        Me.txtDaysC8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysC8.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysC8.TabIndex = 458
        Me.txtDaysC8.TabStop = False
        Me.txtDaysC8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPathJ2.AcceptsReturn = True
        Me.txtPathJ2.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathJ2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathJ2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathJ2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathJ2.Location = New System.Drawing.Point(353, 31)
        Me.txtPathJ2.MaxLength = 0
        Me.txtPathJ2.Name = "txtPathJ2"
        Me.txtPathJ2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathJ2.Size = New System.Drawing.Size(50, 22)
        Me.txtPathJ2.TabIndex = 533
        Me.txtPathJ2.Visible = False
        Me.txtDaysC7.AcceptsReturn = True
        Me.txtDaysC7.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysC7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysC7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysC7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysC7.Location = New System.Drawing.Point(299, 268)
        Me.txtDaysC7.MaxLength = 2
        Me.txtDaysC7.Name = "txtDaysC7"
        Me.txtDaysC7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysC7.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysC7.TabIndex = 459
        Me.txtDaysC7.TabStop = False
        Me.txtDaysC7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPathJ4.AcceptsReturn = True
        Me.txtPathJ4.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathJ4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathJ4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathJ4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathJ4.Location = New System.Drawing.Point(409, 31)
        Me.txtPathJ4.MaxLength = 0
        Me.txtPathJ4.Name = "txtPathJ4"
        Me.txtPathJ4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathJ4.Size = New System.Drawing.Size(50, 22)
        Me.txtPathJ4.TabIndex = 532
        Me.txtPathJ4.Visible = False
        Me.txtDaysC6.AcceptsReturn = True
        Me.txtDaysC6.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysC6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysC6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysC6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysC6.Location = New System.Drawing.Point(299, 242)
        Me.txtDaysC6.MaxLength = 2
        Me.txtDaysC6.Name = "txtDaysC6"
        Me.txtDaysC6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysC6.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysC6.TabIndex = 460
        Me.txtDaysC6.TabStop = False
        Me.txtDaysC6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPathJ6.AcceptsReturn = True
        Me.txtPathJ6.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathJ6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathJ6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathJ6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathJ6.Location = New System.Drawing.Point(465, 31)
        Me.txtPathJ6.MaxLength = 0
        Me.txtPathJ6.Name = "txtPathJ6"
        Me.txtPathJ6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathJ6.Size = New System.Drawing.Size(50, 22)
        Me.txtPathJ6.TabIndex = 529
        Me.txtPathJ6.Visible = False
        Me.txtDaysC5.AcceptsReturn = True
        Me.txtDaysC5.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysC5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysC5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysC5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysC5.Location = New System.Drawing.Point(299, 217)
        Me.txtDaysC5.MaxLength = 2
        Me.txtDaysC5.Name = "txtDaysC5"
        Me.txtDaysC5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysC5.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysC5.TabIndex = 461
        Me.txtDaysC5.TabStop = False
        Me.txtDaysC5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPathJ8.AcceptsReturn = True
        Me.txtPathJ8.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathJ8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathJ8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathJ8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathJ8.Location = New System.Drawing.Point(521, 31)
        Me.txtPathJ8.MaxLength = 0
        Me.txtPathJ8.Name = "txtPathJ8"
        Me.txtPathJ8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathJ8.Size = New System.Drawing.Size(50, 22)
        Me.txtPathJ8.TabIndex = 527
        Me.txtPathJ8.Visible = False
        Me.txtPathC11.AcceptsReturn = True
        Me.txtPathC11.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathC11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathC11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathC11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathC11.Location = New System.Drawing.Point(283, 3)
        Me.txtPathC11.MaxLength = 0
        Me.txtPathC11.Name = "txtPathC11"
        Me.txtPathC11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathC11.Size = New System.Drawing.Size(50, 22)
        Me.txtPathC11.TabIndex = 498
        Me.txtPathC11.Visible = False
        Me.txtPathJ10.AcceptsReturn = True
        Me.txtPathJ10.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathJ10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathJ10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathJ10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathJ10.Location = New System.Drawing.Point(577, 31)
        Me.txtPathJ10.MaxLength = 0
        Me.txtPathJ10.Name = "txtPathJ10"
        Me.txtPathJ10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathJ10.Size = New System.Drawing.Size(50, 22)
        Me.txtPathJ10.TabIndex = 526
        Me.txtPathJ10.Visible = False
        Me.txtPathC12.AcceptsReturn = True
        Me.txtPathC12.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathC12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathC12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathC12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathC12.Location = New System.Drawing.Point(283, 31)
        Me.txtPathC12.MaxLength = 0
        Me.txtPathC12.Name = "txtPathC12"
        Me.txtPathC12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathC12.Size = New System.Drawing.Size(50, 22)
        Me.txtPathC12.TabIndex = 499
        Me.txtPathC12.Visible = False
        Me.txtPathJ12.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathJ12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathJ12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathJ12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathJ12.Location = New System.Drawing.Point(633, 31)
        Me.txtPathJ12.MaxLength = 0
        Me.txtPathJ12.Name = "txtPathJ12"
        Me.txtPathJ12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathJ12.Size = New System.Drawing.Size(50, 22)
        Me.txtPathJ12.TabIndex = 524
        Me.txtPathJ12.Visible = False
        Me.txtPathC9.AcceptsReturn = True
        Me.txtPathC9.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathC9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathC9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathC9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathC9.Location = New System.Drawing.Point(227, 3)
        Me.txtPathC9.MaxLength = 0
        Me.txtPathC9.Name = "txtPathC9"
        Me.txtPathC9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathC9.Size = New System.Drawing.Size(50, 22)
        Me.txtPathC9.TabIndex = 500
        Me.txtPathC9.Visible = False
        Me.txtPathC2.AcceptsReturn = True
        Me.txtPathC2.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathC2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathC2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathC2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathC2.Location = New System.Drawing.Point(3, 31)
        Me.txtPathC2.MaxLength = 0
        Me.txtPathC2.Name = "txtPathC2"
        Me.txtPathC2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathC2.Size = New System.Drawing.Size(50, 22)
        Me.txtPathC2.TabIndex = 508
        Me.txtPathC2.Visible = False
        Me.txtPathC10.AcceptsReturn = True
        Me.txtPathC10.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathC10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathC10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathC10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathC10.Location = New System.Drawing.Point(227, 31)
        Me.txtPathC10.MaxLength = 0
        Me.txtPathC10.Name = "txtPathC10"
        Me.txtPathC10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathC10.Size = New System.Drawing.Size(50, 22)
        Me.txtPathC10.TabIndex = 501
        Me.txtPathC10.Visible = False
        Me.txtPathC3.AcceptsReturn = True
        Me.txtPathC3.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathC3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathC3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathC3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathC3.Location = New System.Drawing.Point(59, 3)
        Me.txtPathC3.MaxLength = 0
        Me.txtPathC3.Name = "txtPathC3"
        Me.txtPathC3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathC3.Size = New System.Drawing.Size(50, 22)
        Me.txtPathC3.TabIndex = 506
        Me.txtPathC3.Visible = False
        Me.txtPathC8.AcceptsReturn = True
        Me.txtPathC8.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathC8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathC8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathC8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathC8.Location = New System.Drawing.Point(171, 31)
        Me.txtPathC8.MaxLength = 0
        Me.txtPathC8.Name = "txtPathC8"
        Me.txtPathC8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathC8.Size = New System.Drawing.Size(50, 22)
        Me.txtPathC8.TabIndex = 502
        Me.txtPathC8.Visible = False
        Me.txtPathC5.AcceptsReturn = True
        Me.txtPathC5.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathC5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathC5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathC5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathC5.Location = New System.Drawing.Point(115, 3)
        Me.txtPathC5.MaxLength = 0
        Me.txtPathC5.Name = "txtPathC5"
        Me.txtPathC5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathC5.Size = New System.Drawing.Size(50, 22)
        Me.txtPathC5.TabIndex = 505
        Me.txtPathC5.Visible = False
        Me.txtPathC7.AcceptsReturn = True
        Me.txtPathC7.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathC7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathC7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathC7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathC7.Location = New System.Drawing.Point(171, 3)
        Me.txtPathC7.MaxLength = 0
        Me.txtPathC7.Name = "txtPathC7"
        Me.txtPathC7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathC7.Size = New System.Drawing.Size(50, 22)
        Me.txtPathC7.TabIndex = 503
        Me.txtPathC7.Visible = False
        Me.txtPathC6.AcceptsReturn = True
        Me.txtPathC6.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathC6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathC6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathC6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathC6.Location = New System.Drawing.Point(115, 31)
        Me.txtPathC6.MaxLength = 0
        Me.txtPathC6.Name = "txtPathC6"
        Me.txtPathC6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathC6.Size = New System.Drawing.Size(50, 22)
        Me.txtPathC6.TabIndex = 504
        Me.txtPathC6.Visible = False
        Me.TabPage5.Controls.Add(Me.Panel48)
        Me.TabPage5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage5.Location = New System.Drawing.Point(4, 29)
        Me.TabPage5.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage5.Size = New System.Drawing.Size(970, 475)
        Me.TabPage5.TabIndex = 1
        Me.TabPage5.Text = "  Scheduled Collection Mail Merge Docs #1  "
        Me.TabPage5.UseVisualStyleBackColor = True
        Me.Panel48.BackgroundImage = My.Resources.Resources.lgrey016
        Me.Panel48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel48.Controls.Add(Me.pnlClientWatchC2)
        Me.Panel48.Controls.Add(Me.cmdClientWatchC2)
        Me.Panel48.Controls.Add(Me.lnkCMergeLink13)
        Me.Panel48.Controls.Add(Me.cmdCBrowse13)
        Me.Panel48.Controls.Add(Me.lnkCMergeLink14)
        Me.Panel48.Controls.Add(Me.cmdCBrowse14)
        Me.Panel48.Controls.Add(Me.lnkCMergeLink12)
        Me.Panel48.Controls.Add(Me.cmdCBrowse12)
        Me.Panel48.Controls.Add(Me.lnkCMergeLink11)
        Me.Panel48.Controls.Add(Me.cmdCBrowse11)
        Me.Panel48.Controls.Add(Me.lnkCMergeLink10)
        Me.Panel48.Controls.Add(Me.cmdCBrowse10)
        Me.Panel48.Controls.Add(Me.lnkCMergeLink09)
        Me.Panel48.Controls.Add(Me.cmdCBrowse09)
        Me.Panel48.Controls.Add(Me.lnkCMergeLink08)
        Me.Panel48.Controls.Add(Me.cmdCBrowse08)
        Me.Panel48.Controls.Add(Me.lnkCMergeLink07)
        Me.Panel48.Controls.Add(Me.cmdCBrowse07)
        Me.Panel48.Controls.Add(Me.lnkCMergeLink06)
        Me.Panel48.Controls.Add(Me.cmdCBrowse06)
        Me.Panel48.Controls.Add(Me.lnkCMergeLink05)
        Me.Panel48.Controls.Add(Me.cmdCBrowse05)
        Me.Panel48.Controls.Add(Me.lnkCMergeLink04)
        Me.Panel48.Controls.Add(Me.cmdCBrowse04)
        Me.Panel48.Controls.Add(Me.lnkCMergeLink03)
        Me.Panel48.Controls.Add(Me.cmdCBrowse03)
        Me.Panel48.Controls.Add(Me.lnkCMergeLink02)
        Me.Panel48.Controls.Add(Me.cmdCBrowse02)
        Me.Panel48.Controls.Add(Me.txtCMailMergePath14)
        Me.Panel48.Controls.Add(Me.txtCMailMerge14)
        Me.Panel48.Controls.Add(Me.Label452)
        Me.Panel48.Controls.Add(Me.txtCMailMergePath13)
        Me.Panel48.Controls.Add(Me.txtCMailMergePath12)
        Me.Panel48.Controls.Add(Me.txtCMailMergePath11)
        Me.Panel48.Controls.Add(Me.txtCMailMergePath10)
        Me.Panel48.Controls.Add(Me.txtCMailMergePath09)
        Me.Panel48.Controls.Add(Me.txtCMailMergePath08)
        Me.Panel48.Controls.Add(Me.txtCMailMergePath07)
        Me.Panel48.Controls.Add(Me.txtCMailMergePath06)
        Me.Panel48.Controls.Add(Me.txtCMailMergePath05)
        Me.Panel48.Controls.Add(Me.txtCMailMergePath04)
        Me.Panel48.Controls.Add(Me.txtCMailMergePath03)
        Me.Panel48.Controls.Add(Me.txtCMailMergePath02)
        Me.Panel48.Controls.Add(Me.lnkCMergeLink01)
        Me.Panel48.Controls.Add(Me.txtCMailMergePath01)
        Me.Panel48.Controls.Add(Me.cmdCBrowse01)
        Me.Panel48.Controls.Add(Me.txtCMailMerge13)
        Me.Panel48.Controls.Add(Me.Label433)
        Me.Panel48.Controls.Add(Me.txtCMailMerge01)
        Me.Panel48.Controls.Add(Me.txtCMailMerge12)
        Me.Panel48.Controls.Add(Me.Label435)
        Me.Panel48.Controls.Add(Me.Label436)
        Me.Panel48.Controls.Add(Me.Label437)
        Me.Panel48.Controls.Add(Me.Label438)
        Me.Panel48.Controls.Add(Me.Label439)
        Me.Panel48.Controls.Add(Me.Label440)
        Me.Panel48.Controls.Add(Me.Label441)
        Me.Panel48.Controls.Add(Me.Label442)
        Me.Panel48.Controls.Add(Me.Label443)
        Me.Panel48.Controls.Add(Me.Label444)
        Me.Panel48.Controls.Add(Me.Label445)
        Me.Panel48.Controls.Add(Me.Label446)
        Me.Panel48.Controls.Add(Me.Label447)
        Me.Panel48.Controls.Add(Me.Label448)
        Me.Panel48.Controls.Add(Me.Label449)
        Me.Panel48.Controls.Add(Me.txtCMailMerge10)
        Me.Panel48.Controls.Add(Me.txtCMailMerge09)
        Me.Panel48.Controls.Add(Me.Label451)
        Me.Panel48.Controls.Add(Me.txtCMailMerge08)
        Me.Panel48.Controls.Add(Me.txtCMailMerge07)
        Me.Panel48.Controls.Add(Me.txtCMailMerge06)
        Me.Panel48.Controls.Add(Me.txtCMailMerge05)
        Me.Panel48.Controls.Add(Me.txtCMailMerge04)
        Me.Panel48.Controls.Add(Me.txtCMailMerge03)
        Me.Panel48.Controls.Add(Me.txtCMailMerge02)
        Me.Panel48.Controls.Add(Me.Label453)
        Me.Panel48.Controls.Add(Me.txtCMailMerge11)
        Me.Panel48.Controls.Add(Me.Label454)
        Me.Panel48.Controls.Add(Me.Label450)
        Me.Panel48.Location = New System.Drawing.Point(1, 1)
        Me.Panel48.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(974, 494)
        Me.Panel48.TabIndex = 1546
        Me.pnlClientWatchC2.BackgroundImage = My.Resources.Resources.lgrey016
        Me.pnlClientWatchC2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlClientWatchC2.Controls.Add(Me.Label6)
        Me.pnlClientWatchC2.Controls.Add(Me.lnkClientWatchC2)
        Me.pnlClientWatchC2.Location = New System.Drawing.Point(416, 65)
        Me.pnlClientWatchC2.Name = "pnlClientWatchC2"
        Me.pnlClientWatchC2.Size = New System.Drawing.Size(541, 389)
        Me.pnlClientWatchC2.TabIndex = 3149
        Me.pnlClientWatchC2.Visible = False
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label6.Location = New System.Drawing.Point(136, 179)
        Me.Label6.Name = "Label6"
        Me.Label6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label6.Size = New System.Drawing.Size(264, 26)
    End Sub
#End Region
End Class
