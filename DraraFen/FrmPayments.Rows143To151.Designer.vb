Partial Class FrmPayments
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart29()
        '
        'lblTotalIntPrin152
        '
        Me.lblTotalIntPrin152.Name = "lblTotalIntPrin152"
        Me.lblTotalIntPrin152.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin152.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin152.TabIndex = 2476
        Me.lblTotalIntPrin152.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees151
        '
        Me.txtRecoveryFees151.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees151.Location = New System.Drawing.Point(287, 317)
        Me.txtRecoveryFees151.MaxLength = 16
        Me.txtRecoveryFees151.Name = "txtRecoveryFees151"
        Me.txtRecoveryFees151.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees151.TabIndex = 2349
        Me.txtRecoveryFees151.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate151
        '
        Me.txtDate151.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate151.Location = New System.Drawing.Point(61, 317)
        Me.txtDate151.MaxLength = 10
        Me.txtDate151.Name = "txtDate151"
        Me.txtDate151.Size = New System.Drawing.Size(68, 20)
        Me.txtDate151.TabIndex = 2346
        Me.txtDate151.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts151
        '
        Me.txtCourtCosts151.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts151.Location = New System.Drawing.Point(417, 317)
        Me.txtCourtCosts151.MaxLength = 16
        Me.txtCourtCosts151.Name = "txtCourtCosts151"
        Me.txtCourtCosts151.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts151.TabIndex = 2351
        Me.txtCourtCosts151.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees151
        '
        Me.txtCreditorFees151.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees151.Location = New System.Drawing.Point(352, 317)
        Me.txtCreditorFees151.MaxLength = 16
        Me.txtCreditorFees151.Name = "txtCreditorFees151"
        Me.txtCreditorFees151.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees151.TabIndex = 2350
        Me.txtCreditorFees151.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate151
        '
        Me.txtRebate151.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate151.Location = New System.Drawing.Point(209, 317)
        Me.txtRebate151.MaxLength = 16
        Me.txtRebate151.Name = "txtRebate151"
        Me.txtRebate151.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate151.TabIndex = 2348
        Me.txtRebate151.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment151
        '
        Me.txtPayment151.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment151.Location = New System.Drawing.Point(131, 317)
        Me.txtPayment151.MaxLength = 16
        Me.txtPayment151.Name = "txtPayment151"
        Me.txtPayment151.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment151.TabIndex = 2347
        Me.txtPayment151.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince151
        '
        Me.lblInterestSince151.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince151.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince151.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince151.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince151.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince151.Location = New System.Drawing.Point(570, 317)
        Me.lblInterestSince151.Name = "lblInterestSince151"
        Me.lblInterestSince151.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince151.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince151.TabIndex = 2471
        Me.lblInterestSince151.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate151
        '
        Me.chkChangeRate151.AutoSize = True
        Me.chkChangeRate151.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate151.Location = New System.Drawing.Point(718, 319)
        Me.chkChangeRate151.Name = "chkChangeRate151"
        Me.chkChangeRate151.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate151.TabIndex = 2474
        Me.chkChangeRate151.TabStop = False
        Me.chkChangeRate151.Text = "Change Rate"
        Me.chkChangeRate151.UseVisualStyleBackColor = False
        '
        'txtAPR151
        '
        Me.txtAPR151.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR151.Location = New System.Drawing.Point(653, 317)
        Me.txtAPR151.MaxLength = 10
        Me.txtAPR151.Name = "txtAPR151"
        Me.txtAPR151.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR151.TabIndex = 2473
        Me.txtAPR151.TabStop = False
        Me.txtAPR151.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin151
        '
        Me.lblTotalIntPrin151.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin151.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin151.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin151.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin151.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin151.Location = New System.Drawing.Point(500, 317)
        Me.lblTotalIntPrin151.Name = "lblTotalIntPrin151"
        Me.lblTotalIntPrin151.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin151.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin151.TabIndex = 2472
        Me.lblTotalIntPrin151.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label235
        '
        Me.Label235.BackColor = System.Drawing.Color.Transparent
        Me.Label235.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label235.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label235.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label235.Location = New System.Drawing.Point(349, 4)
        Me.Label235.Name = "Label235"
        Me.Label235.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label235.Size = New System.Drawing.Size(73, 17)
        Me.Label235.TabIndex = 2470
        Me.Label235.Text = "Fees Due:"
        Me.Label235.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOwedCourtCosts8
        '
        Me.lblOwedCourtCosts8.BackColor = System.Drawing.SystemColors.Info
        Me.lblOwedCourtCosts8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOwedCourtCosts8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOwedCourtCosts8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOwedCourtCosts8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOwedCourtCosts8.Location = New System.Drawing.Point(417, 23)
        Me.lblOwedCourtCosts8.Name = "lblOwedCourtCosts8"
        Me.lblOwedCourtCosts8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOwedCourtCosts8.Size = New System.Drawing.Size(60, 19)
        Me.lblOwedCourtCosts8.TabIndex = 2469
        Me.lblOwedCourtCosts8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOwedCreditorFees8
        '
        Me.lblOwedCreditorFees8.BackColor = System.Drawing.SystemColors.Info
        Me.lblOwedCreditorFees8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOwedCreditorFees8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOwedCreditorFees8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOwedCreditorFees8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOwedCreditorFees8.Location = New System.Drawing.Point(352, 23)
        Me.lblOwedCreditorFees8.Name = "lblOwedCreditorFees8"
        Me.lblOwedCreditorFees8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOwedCreditorFees8.Size = New System.Drawing.Size(60, 19)
        Me.lblOwedCreditorFees8.TabIndex = 2468
        Me.lblOwedCreditorFees8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkDelete143
        '
        Me.chkDelete143.AutoSize = True
        Me.chkDelete143.Location = New System.Drawing.Point(26, 128)
        Me.chkDelete143.Name = "chkDelete143"
        Me.chkDelete143.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete143.TabIndex = 2467
        Me.chkDelete143.UseVisualStyleBackColor = True
        '
        'lblOwedRecoveryFees8
        '
        Me.lblOwedRecoveryFees8.BackColor = System.Drawing.SystemColors.Info
        Me.lblOwedRecoveryFees8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOwedRecoveryFees8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOwedRecoveryFees8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOwedRecoveryFees8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOwedRecoveryFees8.Location = New System.Drawing.Point(287, 23)
        Me.lblOwedRecoveryFees8.Name = "lblOwedRecoveryFees8"
        Me.lblOwedRecoveryFees8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOwedRecoveryFees8.Size = New System.Drawing.Size(60, 19)
        Me.lblOwedRecoveryFees8.TabIndex = 2424
        Me.lblOwedRecoveryFees8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkDelete144
        '
        Me.chkDelete144.AutoSize = True
        Me.chkDelete144.Location = New System.Drawing.Point(26, 152)
        Me.chkDelete144.Name = "chkDelete144"
        Me.chkDelete144.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete144.TabIndex = 2466
        Me.chkDelete144.UseVisualStyleBackColor = True
        '
        'chkDelete145
        '
        Me.chkDelete145.AutoSize = True
        Me.chkDelete145.Location = New System.Drawing.Point(26, 176)
        Me.chkDelete145.Name = "chkDelete145"
        Me.chkDelete145.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete145.TabIndex = 2465
        Me.chkDelete145.UseVisualStyleBackColor = True
        '
        'chkDelete146
        '
        Me.chkDelete146.AutoSize = True
        Me.chkDelete146.Location = New System.Drawing.Point(26, 200)
        Me.chkDelete146.Name = "chkDelete146"
        Me.chkDelete146.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete146.TabIndex = 2464
        Me.chkDelete146.UseVisualStyleBackColor = True
        '
        'chkDelete147
        '
        Me.chkDelete147.AutoSize = True
        Me.chkDelete147.Location = New System.Drawing.Point(26, 224)
        Me.chkDelete147.Name = "chkDelete147"
        Me.chkDelete147.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete147.TabIndex = 2463
        Me.chkDelete147.UseVisualStyleBackColor = True
        '
        'chkDelete148
        '
        Me.chkDelete148.AutoSize = True
        Me.chkDelete148.Location = New System.Drawing.Point(26, 248)
        Me.chkDelete148.Name = "chkDelete148"
        Me.chkDelete148.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete148.TabIndex = 2462
        Me.chkDelete148.UseVisualStyleBackColor = True
        '
        'chkDelete149
        '
        Me.chkDelete149.AutoSize = True
        Me.chkDelete149.Location = New System.Drawing.Point(26, 272)
        Me.chkDelete149.Name = "chkDelete149"
        Me.chkDelete149.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete149.TabIndex = 2461
        Me.chkDelete149.UseVisualStyleBackColor = True
        '
        'chkDelete150
        '
        Me.chkDelete150.AutoSize = True
        Me.chkDelete150.Location = New System.Drawing.Point(26, 296)
        Me.chkDelete150.Name = "chkDelete150"
        Me.chkDelete150.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete150.TabIndex = 2460
        Me.chkDelete150.UseVisualStyleBackColor = True
        '
        'chkDelete142
        '
        Me.chkDelete142.AutoSize = True
        Me.chkDelete142.Location = New System.Drawing.Point(26, 104)
        Me.chkDelete142.Name = "chkDelete142"
        Me.chkDelete142.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete142.TabIndex = 2459
        Me.chkDelete142.UseVisualStyleBackColor = True
        '
        'Label241
        '
        Me.Label241.BackColor = System.Drawing.Color.Transparent
        Me.Label241.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label241.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label241.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label241.Location = New System.Drawing.Point(5, 33)
        Me.Label241.Name = "Label241"
        Me.Label241.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label241.Size = New System.Drawing.Size(60, 42)
        Me.Label241.TabIndex = 2458
        Me.Label241.Text = "Delete This Payment"
        Me.Label241.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkDelete141
        '
        Me.chkDelete141.AutoSize = True
        Me.chkDelete141.Location = New System.Drawing.Point(26, 80)
        Me.chkDelete141.Name = "chkDelete141"
        Me.chkDelete141.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete141.TabIndex = 2457
        Me.chkDelete141.UseVisualStyleBackColor = True
        '
        'txtRecoveryFees150
        '
        Me.txtRecoveryFees150.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees150.Location = New System.Drawing.Point(287, 293)
        Me.txtRecoveryFees150.MaxLength = 16
        Me.txtRecoveryFees150.Name = "txtRecoveryFees150"
        Me.txtRecoveryFees150.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees150.TabIndex = 2343
        Me.txtRecoveryFees150.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate150
        '
        Me.txtDate150.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate150.Location = New System.Drawing.Point(61, 293)
        Me.txtDate150.MaxLength = 10
        Me.txtDate150.Name = "txtDate150"
        Me.txtDate150.Size = New System.Drawing.Size(68, 20)
        Me.txtDate150.TabIndex = 2340
        Me.txtDate150.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts150
        '
        Me.txtCourtCosts150.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts150.Location = New System.Drawing.Point(417, 293)
        Me.txtCourtCosts150.MaxLength = 16
        Me.txtCourtCosts150.Name = "txtCourtCosts150"
        Me.txtCourtCosts150.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts150.TabIndex = 2345
        Me.txtCourtCosts150.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees150
        '
        Me.txtCreditorFees150.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees150.Location = New System.Drawing.Point(352, 293)
        Me.txtCreditorFees150.MaxLength = 16
        Me.txtCreditorFees150.Name = "txtCreditorFees150"
        Me.txtCreditorFees150.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees150.TabIndex = 2344
        Me.txtCreditorFees150.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate150
        '
        Me.txtRebate150.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate150.Location = New System.Drawing.Point(209, 293)
        Me.txtRebate150.MaxLength = 16
        Me.txtRebate150.Name = "txtRebate150"
        Me.txtRebate150.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate150.TabIndex = 2342
        Me.txtRebate150.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment150
        '
        Me.txtPayment150.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment150.Location = New System.Drawing.Point(131, 293)
        Me.txtPayment150.MaxLength = 16
        Me.txtPayment150.Name = "txtPayment150"
        Me.txtPayment150.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment150.TabIndex = 2341
        Me.txtPayment150.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince150
        '
        Me.lblInterestSince150.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince150.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince150.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince150.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince150.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince150.Location = New System.Drawing.Point(570, 293)
        Me.lblInterestSince150.Name = "lblInterestSince150"
        Me.lblInterestSince150.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince150.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince150.TabIndex = 2453
        Me.lblInterestSince150.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate150
        '
        Me.chkChangeRate150.AutoSize = True
        Me.chkChangeRate150.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate150.Location = New System.Drawing.Point(718, 295)
        Me.chkChangeRate150.Name = "chkChangeRate150"
        Me.chkChangeRate150.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate150.TabIndex = 2456
        Me.chkChangeRate150.TabStop = False
        Me.chkChangeRate150.Text = "Change Rate"
        Me.chkChangeRate150.UseVisualStyleBackColor = False
        '
        'txtAPR150
        '
        Me.txtAPR150.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR150.Location = New System.Drawing.Point(653, 293)
        Me.txtAPR150.MaxLength = 10
        Me.txtAPR150.Name = "txtAPR150"
        Me.txtAPR150.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR150.TabIndex = 2455
        Me.txtAPR150.TabStop = False
        Me.txtAPR150.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin150
        '
        Me.lblTotalIntPrin150.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin150.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin150.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin150.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin150.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin150.Location = New System.Drawing.Point(500, 293)
        Me.lblTotalIntPrin150.Name = "lblTotalIntPrin150"
        Me.lblTotalIntPrin150.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin150.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin150.TabIndex = 2454
        Me.lblTotalIntPrin150.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees149
        '
        Me.txtRecoveryFees149.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees149.Location = New System.Drawing.Point(287, 269)
        Me.txtRecoveryFees149.MaxLength = 16
        Me.txtRecoveryFees149.Name = "txtRecoveryFees149"
        Me.txtRecoveryFees149.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees149.TabIndex = 2337
        Me.txtRecoveryFees149.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate149
        '
        Me.txtDate149.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate149.Location = New System.Drawing.Point(61, 269)
        Me.txtDate149.MaxLength = 10
        Me.txtDate149.Name = "txtDate149"
        Me.txtDate149.Size = New System.Drawing.Size(68, 20)
        Me.txtDate149.TabIndex = 2334
        Me.txtDate149.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts149
        '
        Me.txtCourtCosts149.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts149.Location = New System.Drawing.Point(417, 269)
        Me.txtCourtCosts149.MaxLength = 16
        Me.txtCourtCosts149.Name = "txtCourtCosts149"
        Me.txtCourtCosts149.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts149.TabIndex = 2339
        Me.txtCourtCosts149.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees149
        '
        Me.txtCreditorFees149.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees149.Location = New System.Drawing.Point(352, 269)
        Me.txtCreditorFees149.MaxLength = 16
        Me.txtCreditorFees149.Name = "txtCreditorFees149"
        Me.txtCreditorFees149.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees149.TabIndex = 2338
        Me.txtCreditorFees149.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate149
        '
        Me.txtRebate149.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate149.Location = New System.Drawing.Point(209, 269)
        Me.txtRebate149.MaxLength = 16
        Me.txtRebate149.Name = "txtRebate149"
        Me.txtRebate149.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate149.TabIndex = 2336
        Me.txtRebate149.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment149
        '
        Me.txtPayment149.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment149.Location = New System.Drawing.Point(131, 269)
        Me.txtPayment149.MaxLength = 16
        Me.txtPayment149.Name = "txtPayment149"
        Me.txtPayment149.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment149.TabIndex = 2335
        Me.txtPayment149.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince149
        '
        Me.lblInterestSince149.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince149.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince149.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince149.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince149.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince149.Location = New System.Drawing.Point(570, 269)
        Me.lblInterestSince149.Name = "lblInterestSince149"
        Me.lblInterestSince149.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince149.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince149.TabIndex = 2449
        Me.lblInterestSince149.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate149
        '
        Me.chkChangeRate149.AutoSize = True
        Me.chkChangeRate149.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate149.Location = New System.Drawing.Point(718, 271)
        Me.chkChangeRate149.Name = "chkChangeRate149"
        Me.chkChangeRate149.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate149.TabIndex = 2452
        Me.chkChangeRate149.TabStop = False
        Me.chkChangeRate149.Text = "Change Rate"
        Me.chkChangeRate149.UseVisualStyleBackColor = False
        '
        'txtAPR149
        '
        Me.txtAPR149.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR149.Location = New System.Drawing.Point(653, 269)
        Me.txtAPR149.MaxLength = 10
        Me.txtAPR149.Name = "txtAPR149"
        Me.txtAPR149.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR149.TabIndex = 2451
        Me.txtAPR149.TabStop = False
        Me.txtAPR149.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin149
        '
        Me.lblTotalIntPrin149.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin149.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin149.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin149.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin149.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin149.Location = New System.Drawing.Point(500, 269)
        Me.lblTotalIntPrin149.Name = "lblTotalIntPrin149"
        Me.lblTotalIntPrin149.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin149.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin149.TabIndex = 2450
        Me.lblTotalIntPrin149.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees148
        '
        Me.txtRecoveryFees148.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees148.Location = New System.Drawing.Point(287, 245)
        Me.txtRecoveryFees148.MaxLength = 16
        Me.txtRecoveryFees148.Name = "txtRecoveryFees148"
        Me.txtRecoveryFees148.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees148.TabIndex = 2331
        Me.txtRecoveryFees148.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate148
        '
        Me.txtDate148.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate148.Location = New System.Drawing.Point(61, 245)
        Me.txtDate148.MaxLength = 10
        Me.txtDate148.Name = "txtDate148"
        Me.txtDate148.Size = New System.Drawing.Size(68, 20)
        Me.txtDate148.TabIndex = 2328
        Me.txtDate148.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts148
        '
        Me.txtCourtCosts148.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts148.Location = New System.Drawing.Point(417, 245)
        Me.txtCourtCosts148.MaxLength = 16
        Me.txtCourtCosts148.Name = "txtCourtCosts148"
        Me.txtCourtCosts148.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts148.TabIndex = 2333
        Me.txtCourtCosts148.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees148
        '
        Me.txtCreditorFees148.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees148.Location = New System.Drawing.Point(352, 245)
        Me.txtCreditorFees148.MaxLength = 16
        Me.txtCreditorFees148.Name = "txtCreditorFees148"
        Me.txtCreditorFees148.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees148.TabIndex = 2332
        Me.txtCreditorFees148.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate148
        '
        Me.txtRebate148.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate148.Location = New System.Drawing.Point(209, 245)
        Me.txtRebate148.MaxLength = 16
        Me.txtRebate148.Name = "txtRebate148"
        Me.txtRebate148.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate148.TabIndex = 2330
        Me.txtRebate148.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment148
        '
        Me.txtPayment148.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment148.Location = New System.Drawing.Point(131, 245)
        Me.txtPayment148.MaxLength = 16
        Me.txtPayment148.Name = "txtPayment148"
        Me.txtPayment148.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment148.TabIndex = 2329
        Me.txtPayment148.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince148
        '
        Me.lblInterestSince148.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince148.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince148.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince148.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince148.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince148.Location = New System.Drawing.Point(570, 245)
        Me.lblInterestSince148.Name = "lblInterestSince148"
        Me.lblInterestSince148.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince148.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince148.TabIndex = 2445
        Me.lblInterestSince148.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate148
        '
        Me.chkChangeRate148.AutoSize = True
        Me.chkChangeRate148.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate148.Location = New System.Drawing.Point(718, 247)
        Me.chkChangeRate148.Name = "chkChangeRate148"
        Me.chkChangeRate148.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate148.TabIndex = 2448
        Me.chkChangeRate148.TabStop = False
        Me.chkChangeRate148.Text = "Change Rate"
        Me.chkChangeRate148.UseVisualStyleBackColor = False
        '
        'txtAPR148
        '
        Me.txtAPR148.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR148.Location = New System.Drawing.Point(653, 245)
        Me.txtAPR148.MaxLength = 10
        Me.txtAPR148.Name = "txtAPR148"
        Me.txtAPR148.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR148.TabIndex = 2447
        Me.txtAPR148.TabStop = False
        Me.txtAPR148.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin148
        '
        Me.lblTotalIntPrin148.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin148.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin148.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin148.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin148.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin148.Location = New System.Drawing.Point(500, 245)
        Me.lblTotalIntPrin148.Name = "lblTotalIntPrin148"
        Me.lblTotalIntPrin148.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin148.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin148.TabIndex = 2446
        Me.lblTotalIntPrin148.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees147
        '
        Me.txtRecoveryFees147.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees147.Location = New System.Drawing.Point(287, 221)
        Me.txtRecoveryFees147.MaxLength = 16
        Me.txtRecoveryFees147.Name = "txtRecoveryFees147"
        Me.txtRecoveryFees147.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees147.TabIndex = 2325
        Me.txtRecoveryFees147.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate147
        '
        Me.txtDate147.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate147.Location = New System.Drawing.Point(61, 221)
        Me.txtDate147.MaxLength = 10
        Me.txtDate147.Name = "txtDate147"
        Me.txtDate147.Size = New System.Drawing.Size(68, 20)
        Me.txtDate147.TabIndex = 2322
        Me.txtDate147.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts147
        '
        Me.txtCourtCosts147.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts147.Location = New System.Drawing.Point(417, 221)
        Me.txtCourtCosts147.MaxLength = 16
        Me.txtCourtCosts147.Name = "txtCourtCosts147"
        Me.txtCourtCosts147.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts147.TabIndex = 2327
        Me.txtCourtCosts147.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees147
        '
        Me.txtCreditorFees147.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees147.Location = New System.Drawing.Point(352, 221)
        Me.txtCreditorFees147.MaxLength = 16
        Me.txtCreditorFees147.Name = "txtCreditorFees147"
        Me.txtCreditorFees147.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees147.TabIndex = 2326
        Me.txtCreditorFees147.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate147
        '
        Me.txtRebate147.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate147.Location = New System.Drawing.Point(209, 221)
        Me.txtRebate147.MaxLength = 16
        Me.txtRebate147.Name = "txtRebate147"
        Me.txtRebate147.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate147.TabIndex = 2324
        Me.txtRebate147.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment147
        '
        Me.txtPayment147.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment147.Location = New System.Drawing.Point(131, 221)
        Me.txtPayment147.MaxLength = 16
        Me.txtPayment147.Name = "txtPayment147"
        Me.txtPayment147.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment147.TabIndex = 2323
        Me.txtPayment147.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince147
        '
        Me.lblInterestSince147.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince147.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince147.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince147.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince147.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince147.Location = New System.Drawing.Point(570, 221)
        Me.lblInterestSince147.Name = "lblInterestSince147"
        Me.lblInterestSince147.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince147.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince147.TabIndex = 2441
        Me.lblInterestSince147.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate147
        '
        Me.chkChangeRate147.AutoSize = True
        Me.chkChangeRate147.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate147.Location = New System.Drawing.Point(718, 223)
        Me.chkChangeRate147.Name = "chkChangeRate147"
        Me.chkChangeRate147.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate147.TabIndex = 2444
        Me.chkChangeRate147.TabStop = False
        Me.chkChangeRate147.Text = "Change Rate"
        Me.chkChangeRate147.UseVisualStyleBackColor = False
        '
        'txtAPR147
        '
        Me.txtAPR147.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR147.Location = New System.Drawing.Point(653, 221)
        Me.txtAPR147.MaxLength = 10
        Me.txtAPR147.Name = "txtAPR147"
        Me.txtAPR147.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR147.TabIndex = 2443
        Me.txtAPR147.TabStop = False
        Me.txtAPR147.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin147
        '
        Me.lblTotalIntPrin147.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin147.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin147.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin147.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin147.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin147.Location = New System.Drawing.Point(500, 221)
        Me.lblTotalIntPrin147.Name = "lblTotalIntPrin147"
        Me.lblTotalIntPrin147.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin147.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin147.TabIndex = 2442
        Me.lblTotalIntPrin147.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees146
        '
        Me.txtRecoveryFees146.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees146.Location = New System.Drawing.Point(287, 197)
        Me.txtRecoveryFees146.MaxLength = 16
        Me.txtRecoveryFees146.Name = "txtRecoveryFees146"
        Me.txtRecoveryFees146.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees146.TabIndex = 2319
        Me.txtRecoveryFees146.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate146
        '
        Me.txtDate146.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate146.Location = New System.Drawing.Point(61, 197)
        Me.txtDate146.MaxLength = 10
        Me.txtDate146.Name = "txtDate146"
        Me.txtDate146.Size = New System.Drawing.Size(68, 20)
        Me.txtDate146.TabIndex = 2316
        Me.txtDate146.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts146
        '
        Me.txtCourtCosts146.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts146.Location = New System.Drawing.Point(417, 197)
        Me.txtCourtCosts146.MaxLength = 16
        Me.txtCourtCosts146.Name = "txtCourtCosts146"
        Me.txtCourtCosts146.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts146.TabIndex = 2321
        Me.txtCourtCosts146.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees146
        '
        Me.txtCreditorFees146.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees146.Location = New System.Drawing.Point(352, 197)
        Me.txtCreditorFees146.MaxLength = 16
        Me.txtCreditorFees146.Name = "txtCreditorFees146"
        Me.txtCreditorFees146.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees146.TabIndex = 2320
        Me.txtCreditorFees146.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate146
        '
        Me.txtRebate146.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate146.Location = New System.Drawing.Point(209, 197)
        Me.txtRebate146.MaxLength = 16
        Me.txtRebate146.Name = "txtRebate146"
        Me.txtRebate146.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate146.TabIndex = 2318
        Me.txtRebate146.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment146
        '
        Me.txtPayment146.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment146.Location = New System.Drawing.Point(131, 197)
        Me.txtPayment146.MaxLength = 16
        Me.txtPayment146.Name = "txtPayment146"
        Me.txtPayment146.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment146.TabIndex = 2317
        Me.txtPayment146.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince146
        '
        Me.lblInterestSince146.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince146.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince146.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince146.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince146.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince146.Location = New System.Drawing.Point(570, 197)
        Me.lblInterestSince146.Name = "lblInterestSince146"
        Me.lblInterestSince146.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince146.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince146.TabIndex = 2437
        Me.lblInterestSince146.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate146
        '
        Me.chkChangeRate146.AutoSize = True
        Me.chkChangeRate146.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate146.Location = New System.Drawing.Point(718, 199)
        Me.chkChangeRate146.Name = "chkChangeRate146"
        Me.chkChangeRate146.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate146.TabIndex = 2440
        Me.chkChangeRate146.TabStop = False
        Me.chkChangeRate146.Text = "Change Rate"
        Me.chkChangeRate146.UseVisualStyleBackColor = False
        '
        'txtAPR146
        '
        Me.txtAPR146.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR146.Location = New System.Drawing.Point(653, 197)
        Me.txtAPR146.MaxLength = 10
        Me.txtAPR146.Name = "txtAPR146"
        Me.txtAPR146.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR146.TabIndex = 2439
        Me.txtAPR146.TabStop = False
        Me.txtAPR146.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin146
        '
        Me.lblTotalIntPrin146.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin146.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin146.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin146.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin146.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin146.Location = New System.Drawing.Point(500, 197)
        Me.lblTotalIntPrin146.Name = "lblTotalIntPrin146"
        Me.lblTotalIntPrin146.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin146.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin146.TabIndex = 2438
        Me.lblTotalIntPrin146.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees145
        '
        Me.txtRecoveryFees145.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees145.Location = New System.Drawing.Point(287, 173)
        Me.txtRecoveryFees145.MaxLength = 16
        Me.txtRecoveryFees145.Name = "txtRecoveryFees145"
        Me.txtRecoveryFees145.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees145.TabIndex = 2313
        Me.txtRecoveryFees145.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate145
        '
        Me.txtDate145.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate145.Location = New System.Drawing.Point(61, 173)
        Me.txtDate145.MaxLength = 10
        Me.txtDate145.Name = "txtDate145"
        Me.txtDate145.Size = New System.Drawing.Size(68, 20)
        Me.txtDate145.TabIndex = 2310
        Me.txtDate145.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts145
        '
        Me.txtCourtCosts145.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts145.Location = New System.Drawing.Point(417, 173)
        Me.txtCourtCosts145.MaxLength = 16
        Me.txtCourtCosts145.Name = "txtCourtCosts145"
        Me.txtCourtCosts145.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts145.TabIndex = 2315
        Me.txtCourtCosts145.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees145
        '
        Me.txtCreditorFees145.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees145.Location = New System.Drawing.Point(352, 173)
        Me.txtCreditorFees145.MaxLength = 16
        Me.txtCreditorFees145.Name = "txtCreditorFees145"
        Me.txtCreditorFees145.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees145.TabIndex = 2314
        Me.txtCreditorFees145.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate145
        '
        Me.txtRebate145.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate145.Location = New System.Drawing.Point(209, 173)
        Me.txtRebate145.MaxLength = 16
        Me.txtRebate145.Name = "txtRebate145"
        Me.txtRebate145.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate145.TabIndex = 2312
        Me.txtRebate145.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment145
        '
        Me.txtPayment145.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment145.Location = New System.Drawing.Point(131, 173)
        Me.txtPayment145.MaxLength = 16
        Me.txtPayment145.Name = "txtPayment145"
        Me.txtPayment145.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment145.TabIndex = 2311
        Me.txtPayment145.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince145
        '
        Me.lblInterestSince145.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince145.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince145.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince145.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince145.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince145.Location = New System.Drawing.Point(570, 173)
        Me.lblInterestSince145.Name = "lblInterestSince145"
        Me.lblInterestSince145.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince145.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince145.TabIndex = 2433
        Me.lblInterestSince145.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate145
        '
        Me.chkChangeRate145.AutoSize = True
        Me.chkChangeRate145.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate145.Location = New System.Drawing.Point(718, 175)
        Me.chkChangeRate145.Name = "chkChangeRate145"
        Me.chkChangeRate145.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate145.TabIndex = 2436
        Me.chkChangeRate145.TabStop = False
        Me.chkChangeRate145.Text = "Change Rate"
        Me.chkChangeRate145.UseVisualStyleBackColor = False
        '
        'txtAPR145
        '
        Me.txtAPR145.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR145.Location = New System.Drawing.Point(653, 173)
        Me.txtAPR145.MaxLength = 10
        Me.txtAPR145.Name = "txtAPR145"
        Me.txtAPR145.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR145.TabIndex = 2435
        Me.txtAPR145.TabStop = False
        Me.txtAPR145.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin145
        '
        Me.lblTotalIntPrin145.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin145.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin145.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin145.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin145.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin145.Location = New System.Drawing.Point(500, 173)
        Me.lblTotalIntPrin145.Name = "lblTotalIntPrin145"
        Me.lblTotalIntPrin145.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin145.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin145.TabIndex = 2434
        Me.lblTotalIntPrin145.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees144
        '
        Me.txtRecoveryFees144.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees144.Location = New System.Drawing.Point(287, 149)
        Me.txtRecoveryFees144.MaxLength = 16
        Me.txtRecoveryFees144.Name = "txtRecoveryFees144"
        Me.txtRecoveryFees144.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees144.TabIndex = 2307
        Me.txtRecoveryFees144.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate144
        '
        Me.txtDate144.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate144.Location = New System.Drawing.Point(61, 149)
        Me.txtDate144.MaxLength = 10
        Me.txtDate144.Name = "txtDate144"
        Me.txtDate144.Size = New System.Drawing.Size(68, 20)
        Me.txtDate144.TabIndex = 2304
        Me.txtDate144.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts144
        '
        Me.txtCourtCosts144.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts144.Location = New System.Drawing.Point(417, 149)
        Me.txtCourtCosts144.MaxLength = 16
        Me.txtCourtCosts144.Name = "txtCourtCosts144"
        Me.txtCourtCosts144.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts144.TabIndex = 2309
        Me.txtCourtCosts144.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees144
        '
        Me.txtCreditorFees144.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees144.Location = New System.Drawing.Point(352, 149)
        Me.txtCreditorFees144.MaxLength = 16
        Me.txtCreditorFees144.Name = "txtCreditorFees144"
        Me.txtCreditorFees144.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees144.TabIndex = 2308
        Me.txtCreditorFees144.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate144
        '
        Me.txtRebate144.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate144.Location = New System.Drawing.Point(209, 149)
        Me.txtRebate144.MaxLength = 16
        Me.txtRebate144.Name = "txtRebate144"
        Me.txtRebate144.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate144.TabIndex = 2306
        Me.txtRebate144.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment144
        '
        Me.txtPayment144.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment144.Location = New System.Drawing.Point(131, 149)
        Me.txtPayment144.MaxLength = 16
        Me.txtPayment144.Name = "txtPayment144"
        Me.txtPayment144.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment144.TabIndex = 2305
        Me.txtPayment144.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince144
        '
        Me.lblInterestSince144.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince144.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince144.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince144.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince144.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince144.Location = New System.Drawing.Point(570, 149)
        Me.lblInterestSince144.Name = "lblInterestSince144"
        Me.lblInterestSince144.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince144.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince144.TabIndex = 2429
        Me.lblInterestSince144.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate144
        '
        Me.chkChangeRate144.AutoSize = True
        Me.chkChangeRate144.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate144.Location = New System.Drawing.Point(718, 151)
        Me.chkChangeRate144.Name = "chkChangeRate144"
        Me.chkChangeRate144.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate144.TabIndex = 2432
        Me.chkChangeRate144.TabStop = False
        Me.chkChangeRate144.Text = "Change Rate"
        Me.chkChangeRate144.UseVisualStyleBackColor = False
        '
        'txtAPR144
        '
        Me.txtAPR144.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR144.Location = New System.Drawing.Point(653, 149)
        Me.txtAPR144.MaxLength = 10
        Me.txtAPR144.Name = "txtAPR144"
        Me.txtAPR144.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR144.TabIndex = 2431
        Me.txtAPR144.TabStop = False
        Me.txtAPR144.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin144
        '
        Me.lblTotalIntPrin144.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin144.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin144.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin144.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin144.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin144.Location = New System.Drawing.Point(500, 149)
        Me.lblTotalIntPrin144.Name = "lblTotalIntPrin144"
        Me.lblTotalIntPrin144.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin144.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin144.TabIndex = 2430
        Me.lblTotalIntPrin144.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees143
        '
        Me.txtRecoveryFees143.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees143.Location = New System.Drawing.Point(287, 125)
        Me.txtRecoveryFees143.MaxLength = 16
        Me.txtRecoveryFees143.Name = "txtRecoveryFees143"
        Me.txtRecoveryFees143.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees143.TabIndex = 2301
        Me.txtRecoveryFees143.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate143
        '
        Me.txtDate143.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate143.Location = New System.Drawing.Point(61, 125)
        Me.txtDate143.MaxLength = 10
        Me.txtDate143.Name = "txtDate143"
        Me.txtDate143.Size = New System.Drawing.Size(68, 20)
        Me.txtDate143.TabIndex = 2298
        Me.txtDate143.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts143
        '
        Me.txtCourtCosts143.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts143.Location = New System.Drawing.Point(417, 125)
        Me.txtCourtCosts143.MaxLength = 16
        Me.txtCourtCosts143.Name = "txtCourtCosts143"
        Me.txtCourtCosts143.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts143.TabIndex = 2303
        Me.txtCourtCosts143.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees143
        '
        Me.txtCreditorFees143.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees143.Location = New System.Drawing.Point(352, 125)
        Me.txtCreditorFees143.MaxLength = 16
        Me.txtCreditorFees143.Name = "txtCreditorFees143"
        Me.txtCreditorFees143.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees143.TabIndex = 2302
        Me.txtCreditorFees143.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate143
        '
        Me.txtRebate143.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate143.Location = New System.Drawing.Point(209, 125)
        Me.txtRebate143.MaxLength = 16
        Me.txtRebate143.Name = "txtRebate143"
        Me.txtRebate143.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate143.TabIndex = 2300
        Me.txtRebate143.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment143
        '
        Me.txtPayment143.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment143.Location = New System.Drawing.Point(131, 125)
        Me.txtPayment143.MaxLength = 16
        Me.txtPayment143.Name = "txtPayment143"
        Me.txtPayment143.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment143.TabIndex = 2299
        Me.txtPayment143.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince143
        '
        Me.lblInterestSince143.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince143.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince143.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince143.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince143.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince143.Location = New System.Drawing.Point(570, 125)
        Me.lblInterestSince143.Name = "lblInterestSince143"
        Me.lblInterestSince143.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince143.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince143.TabIndex = 2425
        Me.lblInterestSince143.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate143
        '
        Me.chkChangeRate143.AutoSize = True
        Me.chkChangeRate143.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate143.Location = New System.Drawing.Point(718, 127)
        Me.chkChangeRate143.Name = "chkChangeRate143"
        Me.chkChangeRate143.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate143.TabIndex = 2428
        Me.chkChangeRate143.TabStop = False
        Me.chkChangeRate143.Text = "Change Rate"
        Me.chkChangeRate143.UseVisualStyleBackColor = False
        '
        'txtAPR143
        '
        Me.txtAPR143.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR143.Location = New System.Drawing.Point(653, 125)
        Me.txtAPR143.MaxLength = 10
        Me.txtAPR143.Name = "txtAPR143"
        Me.txtAPR143.Size = New System.Drawing.Size(60, 20)
    End Sub

End Class
