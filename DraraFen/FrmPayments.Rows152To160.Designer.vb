Partial Class FrmPayments
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart28()
        Me.cboDebtorPay144.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay144.FormattingEnabled = True
        Me.cboDebtorPay144.Location = New System.Drawing.Point(813, 149)
        Me.cboDebtorPay144.Name = "cboDebtorPay144"
        Me.cboDebtorPay144.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay144.TabIndex = 2529
        Me.cboDebtorPay144.TabStop = False
        '
        'cboDebtorPay143
        '
        Me.cboDebtorPay143.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay143.FormattingEnabled = True
        Me.cboDebtorPay143.Location = New System.Drawing.Point(813, 125)
        Me.cboDebtorPay143.Name = "cboDebtorPay143"
        Me.cboDebtorPay143.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay143.TabIndex = 2528
        Me.cboDebtorPay143.TabStop = False
        '
        'cboDebtorPay142
        '
        Me.cboDebtorPay142.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay142.FormattingEnabled = True
        Me.cboDebtorPay142.Location = New System.Drawing.Point(813, 101)
        Me.cboDebtorPay142.Name = "cboDebtorPay142"
        Me.cboDebtorPay142.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay142.TabIndex = 2527
        Me.cboDebtorPay142.TabStop = False
        '
        'Label210
        '
        Me.Label210.BackColor = System.Drawing.Color.Transparent
        Me.Label210.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label210.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label210.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label210.Location = New System.Drawing.Point(813, 60)
        Me.Label210.Name = "Label210"
        Me.Label210.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label210.Size = New System.Drawing.Size(125, 17)
        Me.Label210.TabIndex = 2526
        Me.Label210.Text = "Payment Made By:"
        Me.Label210.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboDebtorPay141
        '
        Me.cboDebtorPay141.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay141.FormattingEnabled = True
        Me.cboDebtorPay141.Location = New System.Drawing.Point(813, 77)
        Me.cboDebtorPay141.Name = "cboDebtorPay141"
        Me.cboDebtorPay141.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay141.TabIndex = 2525
        Me.cboDebtorPay141.TabStop = False
        '
        'Label211
        '
        Me.Label211.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label211.Location = New System.Drawing.Point(26, 266)
        Me.Label211.Name = "Label211"
        Me.Label211.Size = New System.Drawing.Size(940, 2)
        Me.Label211.TabIndex = 2524
        '
        'Label212
        '
        Me.Label212.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label212.Location = New System.Drawing.Point(26, 362)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(940, 2)
        Me.Label212.TabIndex = 2523
        '
        'Label213
        '
        Me.Label213.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label213.Location = New System.Drawing.Point(26, 458)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(940, 2)
        Me.Label213.TabIndex = 2522
        '
        'Label214
        '
        Me.Label214.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label214.Location = New System.Drawing.Point(26, 170)
        Me.Label214.Name = "Label214"
        Me.Label214.Size = New System.Drawing.Size(940, 2)
        Me.Label214.TabIndex = 2521
        '
        'chkDelete160
        '
        Me.chkDelete160.AutoSize = True
        Me.chkDelete160.Location = New System.Drawing.Point(26, 536)
        Me.chkDelete160.Name = "chkDelete160"
        Me.chkDelete160.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete160.TabIndex = 2520
        Me.chkDelete160.UseVisualStyleBackColor = True
        '
        'txtRecoveryFees160
        '
        Me.txtRecoveryFees160.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees160.Location = New System.Drawing.Point(287, 533)
        Me.txtRecoveryFees160.MaxLength = 16
        Me.txtRecoveryFees160.Name = "txtRecoveryFees160"
        Me.txtRecoveryFees160.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees160.TabIndex = 2403
        Me.txtRecoveryFees160.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate160
        '
        Me.txtDate160.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate160.Location = New System.Drawing.Point(61, 533)
        Me.txtDate160.MaxLength = 10
        Me.txtDate160.Name = "txtDate160"
        Me.txtDate160.Size = New System.Drawing.Size(68, 20)
        Me.txtDate160.TabIndex = 2400
        Me.txtDate160.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts160
        '
        Me.txtCourtCosts160.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts160.Location = New System.Drawing.Point(417, 533)
        Me.txtCourtCosts160.MaxLength = 16
        Me.txtCourtCosts160.Name = "txtCourtCosts160"
        Me.txtCourtCosts160.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts160.TabIndex = 2405
        Me.txtCourtCosts160.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees160
        '
        Me.txtCreditorFees160.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees160.Location = New System.Drawing.Point(352, 533)
        Me.txtCreditorFees160.MaxLength = 16
        Me.txtCreditorFees160.Name = "txtCreditorFees160"
        Me.txtCreditorFees160.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees160.TabIndex = 2404
        Me.txtCreditorFees160.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate160
        '
        Me.txtRebate160.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate160.Location = New System.Drawing.Point(209, 533)
        Me.txtRebate160.MaxLength = 16
        Me.txtRebate160.Name = "txtRebate160"
        Me.txtRebate160.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate160.TabIndex = 2402
        Me.txtRebate160.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment160
        '
        Me.txtPayment160.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment160.Location = New System.Drawing.Point(131, 533)
        Me.txtPayment160.MaxLength = 16
        Me.txtPayment160.Name = "txtPayment160"
        Me.txtPayment160.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment160.TabIndex = 2401
        Me.txtPayment160.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince160
        '
        Me.lblInterestSince160.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince160.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince160.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince160.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince160.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince160.Location = New System.Drawing.Point(570, 533)
        Me.lblInterestSince160.Name = "lblInterestSince160"
        Me.lblInterestSince160.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince160.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince160.TabIndex = 2516
        Me.lblInterestSince160.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate160
        '
        Me.chkChangeRate160.AutoSize = True
        Me.chkChangeRate160.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate160.Location = New System.Drawing.Point(718, 535)
        Me.chkChangeRate160.Name = "chkChangeRate160"
        Me.chkChangeRate160.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate160.TabIndex = 2519
        Me.chkChangeRate160.TabStop = False
        Me.chkChangeRate160.Text = "Change Rate"
        Me.chkChangeRate160.UseVisualStyleBackColor = False
        '
        'txtAPR160
        '
        Me.txtAPR160.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR160.Location = New System.Drawing.Point(653, 533)
        Me.txtAPR160.MaxLength = 10
        Me.txtAPR160.Name = "txtAPR160"
        Me.txtAPR160.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR160.TabIndex = 2518
        Me.txtAPR160.TabStop = False
        Me.txtAPR160.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin160
        '
        Me.lblTotalIntPrin160.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin160.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin160.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin160.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin160.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin160.Location = New System.Drawing.Point(500, 533)
        Me.lblTotalIntPrin160.Name = "lblTotalIntPrin160"
        Me.lblTotalIntPrin160.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin160.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin160.TabIndex = 2517
        Me.lblTotalIntPrin160.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkDelete159
        '
        Me.chkDelete159.AutoSize = True
        Me.chkDelete159.Location = New System.Drawing.Point(26, 512)
        Me.chkDelete159.Name = "chkDelete159"
        Me.chkDelete159.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete159.TabIndex = 2515
        Me.chkDelete159.UseVisualStyleBackColor = True
        '
        'txtRecoveryFees159
        '
        Me.txtRecoveryFees159.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees159.Location = New System.Drawing.Point(287, 509)
        Me.txtRecoveryFees159.MaxLength = 16
        Me.txtRecoveryFees159.Name = "txtRecoveryFees159"
        Me.txtRecoveryFees159.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees159.TabIndex = 2397
        Me.txtRecoveryFees159.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate159
        '
        Me.txtDate159.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate159.Location = New System.Drawing.Point(61, 509)
        Me.txtDate159.MaxLength = 10
        Me.txtDate159.Name = "txtDate159"
        Me.txtDate159.Size = New System.Drawing.Size(68, 20)
        Me.txtDate159.TabIndex = 2394
        Me.txtDate159.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts159
        '
        Me.txtCourtCosts159.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts159.Location = New System.Drawing.Point(417, 509)
        Me.txtCourtCosts159.MaxLength = 16
        Me.txtCourtCosts159.Name = "txtCourtCosts159"
        Me.txtCourtCosts159.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts159.TabIndex = 2399
        Me.txtCourtCosts159.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees159
        '
        Me.txtCreditorFees159.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees159.Location = New System.Drawing.Point(352, 509)
        Me.txtCreditorFees159.MaxLength = 16
        Me.txtCreditorFees159.Name = "txtCreditorFees159"
        Me.txtCreditorFees159.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees159.TabIndex = 2398
        Me.txtCreditorFees159.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate159
        '
        Me.txtRebate159.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate159.Location = New System.Drawing.Point(209, 509)
        Me.txtRebate159.MaxLength = 16
        Me.txtRebate159.Name = "txtRebate159"
        Me.txtRebate159.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate159.TabIndex = 2396
        Me.txtRebate159.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment159
        '
        Me.txtPayment159.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment159.Location = New System.Drawing.Point(131, 509)
        Me.txtPayment159.MaxLength = 16
        Me.txtPayment159.Name = "txtPayment159"
        Me.txtPayment159.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment159.TabIndex = 2395
        Me.txtPayment159.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince159
        '
        Me.lblInterestSince159.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince159.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince159.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince159.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince159.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince159.Location = New System.Drawing.Point(570, 509)
        Me.lblInterestSince159.Name = "lblInterestSince159"
        Me.lblInterestSince159.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince159.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince159.TabIndex = 2511
        Me.lblInterestSince159.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate159
        '
        Me.chkChangeRate159.AutoSize = True
        Me.chkChangeRate159.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate159.Location = New System.Drawing.Point(718, 511)
        Me.chkChangeRate159.Name = "chkChangeRate159"
        Me.chkChangeRate159.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate159.TabIndex = 2514
        Me.chkChangeRate159.TabStop = False
        Me.chkChangeRate159.Text = "Change Rate"
        Me.chkChangeRate159.UseVisualStyleBackColor = False
        '
        'txtAPR159
        '
        Me.txtAPR159.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR159.Location = New System.Drawing.Point(653, 509)
        Me.txtAPR159.MaxLength = 10
        Me.txtAPR159.Name = "txtAPR159"
        Me.txtAPR159.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR159.TabIndex = 2513
        Me.txtAPR159.TabStop = False
        Me.txtAPR159.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin159
        '
        Me.lblTotalIntPrin159.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin159.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin159.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin159.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin159.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin159.Location = New System.Drawing.Point(500, 509)
        Me.lblTotalIntPrin159.Name = "lblTotalIntPrin159"
        Me.lblTotalIntPrin159.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin159.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin159.TabIndex = 2512
        Me.lblTotalIntPrin159.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkDelete153
        '
        Me.chkDelete153.AutoSize = True
        Me.chkDelete153.Location = New System.Drawing.Point(26, 368)
        Me.chkDelete153.Name = "chkDelete153"
        Me.chkDelete153.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete153.TabIndex = 2510
        Me.chkDelete153.UseVisualStyleBackColor = True
        '
        'chkDelete154
        '
        Me.chkDelete154.AutoSize = True
        Me.chkDelete154.Location = New System.Drawing.Point(26, 392)
        Me.chkDelete154.Name = "chkDelete154"
        Me.chkDelete154.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete154.TabIndex = 2509
        Me.chkDelete154.UseVisualStyleBackColor = True
        '
        'chkDelete155
        '
        Me.chkDelete155.AutoSize = True
        Me.chkDelete155.Location = New System.Drawing.Point(26, 416)
        Me.chkDelete155.Name = "chkDelete155"
        Me.chkDelete155.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete155.TabIndex = 2508
        Me.chkDelete155.UseVisualStyleBackColor = True
        '
        'chkDelete156
        '
        Me.chkDelete156.AutoSize = True
        Me.chkDelete156.Location = New System.Drawing.Point(26, 440)
        Me.chkDelete156.Name = "chkDelete156"
        Me.chkDelete156.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete156.TabIndex = 2507
        Me.chkDelete156.UseVisualStyleBackColor = True
        '
        'chkDelete157
        '
        Me.chkDelete157.AutoSize = True
        Me.chkDelete157.Location = New System.Drawing.Point(26, 464)
        Me.chkDelete157.Name = "chkDelete157"
        Me.chkDelete157.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete157.TabIndex = 2506
        Me.chkDelete157.UseVisualStyleBackColor = True
        '
        'chkDelete158
        '
        Me.chkDelete158.AutoSize = True
        Me.chkDelete158.Location = New System.Drawing.Point(26, 488)
        Me.chkDelete158.Name = "chkDelete158"
        Me.chkDelete158.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete158.TabIndex = 2505
        Me.chkDelete158.UseVisualStyleBackColor = True
        '
        'chkDelete152
        '
        Me.chkDelete152.AutoSize = True
        Me.chkDelete152.Location = New System.Drawing.Point(26, 344)
        Me.chkDelete152.Name = "chkDelete152"
        Me.chkDelete152.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete152.TabIndex = 2504
        Me.chkDelete152.UseVisualStyleBackColor = True
        '
        'chkDelete151
        '
        Me.chkDelete151.AutoSize = True
        Me.chkDelete151.Location = New System.Drawing.Point(26, 320)
        Me.chkDelete151.Name = "chkDelete151"
        Me.chkDelete151.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete151.TabIndex = 2503
        Me.chkDelete151.UseVisualStyleBackColor = True
        '
        'txtRecoveryFees158
        '
        Me.txtRecoveryFees158.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees158.Location = New System.Drawing.Point(287, 485)
        Me.txtRecoveryFees158.MaxLength = 16
        Me.txtRecoveryFees158.Name = "txtRecoveryFees158"
        Me.txtRecoveryFees158.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees158.TabIndex = 2391
        Me.txtRecoveryFees158.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate158
        '
        Me.txtDate158.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate158.Location = New System.Drawing.Point(61, 485)
        Me.txtDate158.MaxLength = 10
        Me.txtDate158.Name = "txtDate158"
        Me.txtDate158.Size = New System.Drawing.Size(68, 20)
        Me.txtDate158.TabIndex = 2388
        Me.txtDate158.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts158
        '
        Me.txtCourtCosts158.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts158.Location = New System.Drawing.Point(417, 485)
        Me.txtCourtCosts158.MaxLength = 16
        Me.txtCourtCosts158.Name = "txtCourtCosts158"
        Me.txtCourtCosts158.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts158.TabIndex = 2393
        Me.txtCourtCosts158.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees158
        '
        Me.txtCreditorFees158.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees158.Location = New System.Drawing.Point(352, 485)
        Me.txtCreditorFees158.MaxLength = 16
        Me.txtCreditorFees158.Name = "txtCreditorFees158"
        Me.txtCreditorFees158.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees158.TabIndex = 2392
        Me.txtCreditorFees158.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate158
        '
        Me.txtRebate158.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate158.Location = New System.Drawing.Point(209, 485)
        Me.txtRebate158.MaxLength = 16
        Me.txtRebate158.Name = "txtRebate158"
        Me.txtRebate158.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate158.TabIndex = 2390
        Me.txtRebate158.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment158
        '
        Me.txtPayment158.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment158.Location = New System.Drawing.Point(131, 485)
        Me.txtPayment158.MaxLength = 16
        Me.txtPayment158.Name = "txtPayment158"
        Me.txtPayment158.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment158.TabIndex = 2389
        Me.txtPayment158.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince158
        '
        Me.lblInterestSince158.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince158.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince158.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince158.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince158.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince158.Location = New System.Drawing.Point(570, 485)
        Me.lblInterestSince158.Name = "lblInterestSince158"
        Me.lblInterestSince158.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince158.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince158.TabIndex = 2499
        Me.lblInterestSince158.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate158
        '
        Me.chkChangeRate158.AutoSize = True
        Me.chkChangeRate158.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate158.Location = New System.Drawing.Point(718, 487)
        Me.chkChangeRate158.Name = "chkChangeRate158"
        Me.chkChangeRate158.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate158.TabIndex = 2502
        Me.chkChangeRate158.TabStop = False
        Me.chkChangeRate158.Text = "Change Rate"
        Me.chkChangeRate158.UseVisualStyleBackColor = False
        '
        'txtAPR158
        '
        Me.txtAPR158.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR158.Location = New System.Drawing.Point(653, 485)
        Me.txtAPR158.MaxLength = 10
        Me.txtAPR158.Name = "txtAPR158"
        Me.txtAPR158.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR158.TabIndex = 2501
        Me.txtAPR158.TabStop = False
        Me.txtAPR158.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin158
        '
        Me.lblTotalIntPrin158.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin158.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin158.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin158.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin158.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin158.Location = New System.Drawing.Point(500, 485)
        Me.lblTotalIntPrin158.Name = "lblTotalIntPrin158"
        Me.lblTotalIntPrin158.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin158.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin158.TabIndex = 2500
        Me.lblTotalIntPrin158.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees157
        '
        Me.txtRecoveryFees157.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees157.Location = New System.Drawing.Point(287, 461)
        Me.txtRecoveryFees157.MaxLength = 16
        Me.txtRecoveryFees157.Name = "txtRecoveryFees157"
        Me.txtRecoveryFees157.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees157.TabIndex = 2385
        Me.txtRecoveryFees157.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate157
        '
        Me.txtDate157.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate157.Location = New System.Drawing.Point(61, 461)
        Me.txtDate157.MaxLength = 10
        Me.txtDate157.Name = "txtDate157"
        Me.txtDate157.Size = New System.Drawing.Size(68, 20)
        Me.txtDate157.TabIndex = 2382
        Me.txtDate157.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts157
        '
        Me.txtCourtCosts157.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts157.Location = New System.Drawing.Point(417, 461)
        Me.txtCourtCosts157.MaxLength = 16
        Me.txtCourtCosts157.Name = "txtCourtCosts157"
        Me.txtCourtCosts157.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts157.TabIndex = 2387
        Me.txtCourtCosts157.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees157
        '
        Me.txtCreditorFees157.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees157.Location = New System.Drawing.Point(352, 461)
        Me.txtCreditorFees157.MaxLength = 16
        Me.txtCreditorFees157.Name = "txtCreditorFees157"
        Me.txtCreditorFees157.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees157.TabIndex = 2386
        Me.txtCreditorFees157.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate157
        '
        Me.txtRebate157.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate157.Location = New System.Drawing.Point(209, 461)
        Me.txtRebate157.MaxLength = 16
        Me.txtRebate157.Name = "txtRebate157"
        Me.txtRebate157.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate157.TabIndex = 2384
        Me.txtRebate157.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment157
        '
        Me.txtPayment157.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment157.Location = New System.Drawing.Point(131, 461)
        Me.txtPayment157.MaxLength = 16
        Me.txtPayment157.Name = "txtPayment157"
        Me.txtPayment157.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment157.TabIndex = 2383
        Me.txtPayment157.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince157
        '
        Me.lblInterestSince157.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince157.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince157.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince157.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince157.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince157.Location = New System.Drawing.Point(570, 461)
        Me.lblInterestSince157.Name = "lblInterestSince157"
        Me.lblInterestSince157.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince157.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince157.TabIndex = 2495
        Me.lblInterestSince157.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate157
        '
        Me.chkChangeRate157.AutoSize = True
        Me.chkChangeRate157.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate157.Location = New System.Drawing.Point(718, 463)
        Me.chkChangeRate157.Name = "chkChangeRate157"
        Me.chkChangeRate157.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate157.TabIndex = 2498
        Me.chkChangeRate157.TabStop = False
        Me.chkChangeRate157.Text = "Change Rate"
        Me.chkChangeRate157.UseVisualStyleBackColor = False
        '
        'txtAPR157
        '
        Me.txtAPR157.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR157.Location = New System.Drawing.Point(653, 461)
        Me.txtAPR157.MaxLength = 10
        Me.txtAPR157.Name = "txtAPR157"
        Me.txtAPR157.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR157.TabIndex = 2497
        Me.txtAPR157.TabStop = False
        Me.txtAPR157.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin157
        '
        Me.lblTotalIntPrin157.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin157.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin157.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin157.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin157.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin157.Location = New System.Drawing.Point(500, 461)
        Me.lblTotalIntPrin157.Name = "lblTotalIntPrin157"
        Me.lblTotalIntPrin157.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin157.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin157.TabIndex = 2496
        Me.lblTotalIntPrin157.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees156
        '
        Me.txtRecoveryFees156.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees156.Location = New System.Drawing.Point(287, 437)
        Me.txtRecoveryFees156.MaxLength = 16
        Me.txtRecoveryFees156.Name = "txtRecoveryFees156"
        Me.txtRecoveryFees156.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees156.TabIndex = 2379
        Me.txtRecoveryFees156.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate156
        '
        Me.txtDate156.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate156.Location = New System.Drawing.Point(61, 437)
        Me.txtDate156.MaxLength = 10
        Me.txtDate156.Name = "txtDate156"
        Me.txtDate156.Size = New System.Drawing.Size(68, 20)
        Me.txtDate156.TabIndex = 2376
        Me.txtDate156.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts156
        '
        Me.txtCourtCosts156.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts156.Location = New System.Drawing.Point(417, 437)
        Me.txtCourtCosts156.MaxLength = 16
        Me.txtCourtCosts156.Name = "txtCourtCosts156"
        Me.txtCourtCosts156.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts156.TabIndex = 2381
        Me.txtCourtCosts156.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees156
        '
        Me.txtCreditorFees156.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees156.Location = New System.Drawing.Point(352, 437)
        Me.txtCreditorFees156.MaxLength = 16
        Me.txtCreditorFees156.Name = "txtCreditorFees156"
        Me.txtCreditorFees156.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees156.TabIndex = 2380
        Me.txtCreditorFees156.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate156
        '
        Me.txtRebate156.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate156.Location = New System.Drawing.Point(209, 437)
        Me.txtRebate156.MaxLength = 16
        Me.txtRebate156.Name = "txtRebate156"
        Me.txtRebate156.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate156.TabIndex = 2378
        Me.txtRebate156.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment156
        '
        Me.txtPayment156.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment156.Location = New System.Drawing.Point(131, 437)
        Me.txtPayment156.MaxLength = 16
        Me.txtPayment156.Name = "txtPayment156"
        Me.txtPayment156.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment156.TabIndex = 2377
        Me.txtPayment156.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince156
        '
        Me.lblInterestSince156.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince156.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince156.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince156.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince156.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince156.Location = New System.Drawing.Point(570, 437)
        Me.lblInterestSince156.Name = "lblInterestSince156"
        Me.lblInterestSince156.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince156.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince156.TabIndex = 2491
        Me.lblInterestSince156.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate156
        '
        Me.chkChangeRate156.AutoSize = True
        Me.chkChangeRate156.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate156.Location = New System.Drawing.Point(718, 439)
        Me.chkChangeRate156.Name = "chkChangeRate156"
        Me.chkChangeRate156.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate156.TabIndex = 2494
        Me.chkChangeRate156.TabStop = False
        Me.chkChangeRate156.Text = "Change Rate"
        Me.chkChangeRate156.UseVisualStyleBackColor = False
        '
        'txtAPR156
        '
        Me.txtAPR156.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR156.Location = New System.Drawing.Point(653, 437)
        Me.txtAPR156.MaxLength = 10
        Me.txtAPR156.Name = "txtAPR156"
        Me.txtAPR156.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR156.TabIndex = 2493
        Me.txtAPR156.TabStop = False
        Me.txtAPR156.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin156
        '
        Me.lblTotalIntPrin156.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin156.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin156.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin156.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin156.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin156.Location = New System.Drawing.Point(500, 437)
        Me.lblTotalIntPrin156.Name = "lblTotalIntPrin156"
        Me.lblTotalIntPrin156.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin156.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin156.TabIndex = 2492
        Me.lblTotalIntPrin156.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees155
        '
        Me.txtRecoveryFees155.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees155.Location = New System.Drawing.Point(287, 413)
        Me.txtRecoveryFees155.MaxLength = 16
        Me.txtRecoveryFees155.Name = "txtRecoveryFees155"
        Me.txtRecoveryFees155.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees155.TabIndex = 2373
        Me.txtRecoveryFees155.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate155
        '
        Me.txtDate155.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate155.Location = New System.Drawing.Point(61, 413)
        Me.txtDate155.MaxLength = 10
        Me.txtDate155.Name = "txtDate155"
        Me.txtDate155.Size = New System.Drawing.Size(68, 20)
        Me.txtDate155.TabIndex = 2370
        Me.txtDate155.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts155
        '
        Me.txtCourtCosts155.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts155.Location = New System.Drawing.Point(417, 413)
        Me.txtCourtCosts155.MaxLength = 16
        Me.txtCourtCosts155.Name = "txtCourtCosts155"
        Me.txtCourtCosts155.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts155.TabIndex = 2375
        Me.txtCourtCosts155.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees155
        '
        Me.txtCreditorFees155.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees155.Location = New System.Drawing.Point(352, 413)
        Me.txtCreditorFees155.MaxLength = 16
        Me.txtCreditorFees155.Name = "txtCreditorFees155"
        Me.txtCreditorFees155.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees155.TabIndex = 2374
        Me.txtCreditorFees155.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate155
        '
        Me.txtRebate155.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate155.Location = New System.Drawing.Point(209, 413)
        Me.txtRebate155.MaxLength = 16
        Me.txtRebate155.Name = "txtRebate155"
        Me.txtRebate155.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate155.TabIndex = 2372
        Me.txtRebate155.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment155
        '
        Me.txtPayment155.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment155.Location = New System.Drawing.Point(131, 413)
        Me.txtPayment155.MaxLength = 16
        Me.txtPayment155.Name = "txtPayment155"
        Me.txtPayment155.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment155.TabIndex = 2371
        Me.txtPayment155.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince155
        '
        Me.lblInterestSince155.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince155.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince155.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince155.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince155.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince155.Location = New System.Drawing.Point(570, 413)
        Me.lblInterestSince155.Name = "lblInterestSince155"
        Me.lblInterestSince155.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince155.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince155.TabIndex = 2487
        Me.lblInterestSince155.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate155
        '
        Me.chkChangeRate155.AutoSize = True
        Me.chkChangeRate155.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate155.Location = New System.Drawing.Point(718, 415)
        Me.chkChangeRate155.Name = "chkChangeRate155"
        Me.chkChangeRate155.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate155.TabIndex = 2490
        Me.chkChangeRate155.TabStop = False
        Me.chkChangeRate155.Text = "Change Rate"
        Me.chkChangeRate155.UseVisualStyleBackColor = False
        '
        'txtAPR155
        '
        Me.txtAPR155.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR155.Location = New System.Drawing.Point(653, 413)
        Me.txtAPR155.MaxLength = 10
        Me.txtAPR155.Name = "txtAPR155"
        Me.txtAPR155.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR155.TabIndex = 2489
        Me.txtAPR155.TabStop = False
        Me.txtAPR155.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin155
        '
        Me.lblTotalIntPrin155.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin155.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin155.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin155.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin155.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin155.Location = New System.Drawing.Point(500, 413)
        Me.lblTotalIntPrin155.Name = "lblTotalIntPrin155"
        Me.lblTotalIntPrin155.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin155.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin155.TabIndex = 2488
        Me.lblTotalIntPrin155.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees154
        '
        Me.txtRecoveryFees154.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees154.Location = New System.Drawing.Point(287, 389)
        Me.txtRecoveryFees154.MaxLength = 16
        Me.txtRecoveryFees154.Name = "txtRecoveryFees154"
        Me.txtRecoveryFees154.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees154.TabIndex = 2367
        Me.txtRecoveryFees154.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate154
        '
        Me.txtDate154.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate154.Location = New System.Drawing.Point(61, 389)
        Me.txtDate154.MaxLength = 10
        Me.txtDate154.Name = "txtDate154"
        Me.txtDate154.Size = New System.Drawing.Size(68, 20)
        Me.txtDate154.TabIndex = 2364
        Me.txtDate154.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts154
        '
        Me.txtCourtCosts154.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts154.Location = New System.Drawing.Point(417, 389)
        Me.txtCourtCosts154.MaxLength = 16
        Me.txtCourtCosts154.Name = "txtCourtCosts154"
        Me.txtCourtCosts154.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts154.TabIndex = 2369
        Me.txtCourtCosts154.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees154
        '
        Me.txtCreditorFees154.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees154.Location = New System.Drawing.Point(352, 389)
        Me.txtCreditorFees154.MaxLength = 16
        Me.txtCreditorFees154.Name = "txtCreditorFees154"
        Me.txtCreditorFees154.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees154.TabIndex = 2368
        Me.txtCreditorFees154.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate154
        '
        Me.txtRebate154.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate154.Location = New System.Drawing.Point(209, 389)
        Me.txtRebate154.MaxLength = 16
        Me.txtRebate154.Name = "txtRebate154"
        Me.txtRebate154.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate154.TabIndex = 2366
        Me.txtRebate154.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment154
        '
        Me.txtPayment154.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment154.Location = New System.Drawing.Point(131, 389)
        Me.txtPayment154.MaxLength = 16
        Me.txtPayment154.Name = "txtPayment154"
        Me.txtPayment154.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment154.TabIndex = 2365
        Me.txtPayment154.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince154
        '
        Me.lblInterestSince154.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince154.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince154.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince154.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince154.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince154.Location = New System.Drawing.Point(570, 389)
        Me.lblInterestSince154.Name = "lblInterestSince154"
        Me.lblInterestSince154.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince154.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince154.TabIndex = 2483
        Me.lblInterestSince154.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate154
        '
        Me.chkChangeRate154.AutoSize = True
        Me.chkChangeRate154.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate154.Location = New System.Drawing.Point(718, 391)
        Me.chkChangeRate154.Name = "chkChangeRate154"
        Me.chkChangeRate154.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate154.TabIndex = 2486
        Me.chkChangeRate154.TabStop = False
        Me.chkChangeRate154.Text = "Change Rate"
        Me.chkChangeRate154.UseVisualStyleBackColor = False
        '
        'txtAPR154
        '
        Me.txtAPR154.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR154.Location = New System.Drawing.Point(653, 389)
        Me.txtAPR154.MaxLength = 10
        Me.txtAPR154.Name = "txtAPR154"
        Me.txtAPR154.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR154.TabIndex = 2485
        Me.txtAPR154.TabStop = False
        Me.txtAPR154.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin154
        '
        Me.lblTotalIntPrin154.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin154.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin154.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin154.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin154.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin154.Location = New System.Drawing.Point(500, 389)
        Me.lblTotalIntPrin154.Name = "lblTotalIntPrin154"
        Me.lblTotalIntPrin154.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin154.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin154.TabIndex = 2484
        Me.lblTotalIntPrin154.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees153
        '
        Me.txtRecoveryFees153.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees153.Location = New System.Drawing.Point(287, 365)
        Me.txtRecoveryFees153.MaxLength = 16
        Me.txtRecoveryFees153.Name = "txtRecoveryFees153"
        Me.txtRecoveryFees153.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees153.TabIndex = 2361
        Me.txtRecoveryFees153.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate153
        '
        Me.txtDate153.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate153.Location = New System.Drawing.Point(61, 365)
        Me.txtDate153.MaxLength = 10
        Me.txtDate153.Name = "txtDate153"
        Me.txtDate153.Size = New System.Drawing.Size(68, 20)
        Me.txtDate153.TabIndex = 2358
        Me.txtDate153.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts153
        '
        Me.txtCourtCosts153.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts153.Location = New System.Drawing.Point(417, 365)
        Me.txtCourtCosts153.MaxLength = 16
        Me.txtCourtCosts153.Name = "txtCourtCosts153"
        Me.txtCourtCosts153.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts153.TabIndex = 2363
        Me.txtCourtCosts153.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees153
        '
        Me.txtCreditorFees153.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees153.Location = New System.Drawing.Point(352, 365)
        Me.txtCreditorFees153.MaxLength = 16
        Me.txtCreditorFees153.Name = "txtCreditorFees153"
        Me.txtCreditorFees153.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees153.TabIndex = 2362
        Me.txtCreditorFees153.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate153
        '
        Me.txtRebate153.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate153.Location = New System.Drawing.Point(209, 365)
        Me.txtRebate153.MaxLength = 16
        Me.txtRebate153.Name = "txtRebate153"
        Me.txtRebate153.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate153.TabIndex = 2360
        Me.txtRebate153.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment153
        '
        Me.txtPayment153.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment153.Location = New System.Drawing.Point(131, 365)
        Me.txtPayment153.MaxLength = 16
        Me.txtPayment153.Name = "txtPayment153"
        Me.txtPayment153.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment153.TabIndex = 2359
        Me.txtPayment153.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince153
        '
        Me.lblInterestSince153.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince153.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince153.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince153.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince153.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince153.Location = New System.Drawing.Point(570, 365)
        Me.lblInterestSince153.Name = "lblInterestSince153"
        Me.lblInterestSince153.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince153.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince153.TabIndex = 2479
        Me.lblInterestSince153.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate153
        '
        Me.chkChangeRate153.AutoSize = True
        Me.chkChangeRate153.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate153.Location = New System.Drawing.Point(718, 367)
        Me.chkChangeRate153.Name = "chkChangeRate153"
        Me.chkChangeRate153.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate153.TabIndex = 2482
        Me.chkChangeRate153.TabStop = False
        Me.chkChangeRate153.Text = "Change Rate"
        Me.chkChangeRate153.UseVisualStyleBackColor = False
        '
        'txtAPR153
        '
        Me.txtAPR153.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR153.Location = New System.Drawing.Point(653, 365)
        Me.txtAPR153.MaxLength = 10
        Me.txtAPR153.Name = "txtAPR153"
        Me.txtAPR153.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR153.TabIndex = 2481
        Me.txtAPR153.TabStop = False
        Me.txtAPR153.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin153
        '
        Me.lblTotalIntPrin153.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin153.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin153.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin153.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin153.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin153.Location = New System.Drawing.Point(500, 365)
        Me.lblTotalIntPrin153.Name = "lblTotalIntPrin153"
        Me.lblTotalIntPrin153.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin153.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin153.TabIndex = 2480
        Me.lblTotalIntPrin153.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees152
        '
        Me.txtRecoveryFees152.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees152.Location = New System.Drawing.Point(287, 341)
        Me.txtRecoveryFees152.MaxLength = 16
        Me.txtRecoveryFees152.Name = "txtRecoveryFees152"
        Me.txtRecoveryFees152.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees152.TabIndex = 2355
        Me.txtRecoveryFees152.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate152
        '
        Me.txtDate152.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate152.Location = New System.Drawing.Point(61, 341)
        Me.txtDate152.MaxLength = 10
        Me.txtDate152.Name = "txtDate152"
        Me.txtDate152.Size = New System.Drawing.Size(68, 20)
        Me.txtDate152.TabIndex = 2352
        Me.txtDate152.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts152
        '
        Me.txtCourtCosts152.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts152.Location = New System.Drawing.Point(417, 341)
        Me.txtCourtCosts152.MaxLength = 16
        Me.txtCourtCosts152.Name = "txtCourtCosts152"
        Me.txtCourtCosts152.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts152.TabIndex = 2357
        Me.txtCourtCosts152.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees152
        '
        Me.txtCreditorFees152.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees152.Location = New System.Drawing.Point(352, 341)
        Me.txtCreditorFees152.MaxLength = 16
        Me.txtCreditorFees152.Name = "txtCreditorFees152"
        Me.txtCreditorFees152.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees152.TabIndex = 2356
        Me.txtCreditorFees152.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate152
        '
        Me.txtRebate152.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate152.Location = New System.Drawing.Point(209, 341)
        Me.txtRebate152.MaxLength = 16
        Me.txtRebate152.Name = "txtRebate152"
        Me.txtRebate152.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate152.TabIndex = 2354
        Me.txtRebate152.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment152
        '
        Me.txtPayment152.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment152.Location = New System.Drawing.Point(131, 341)
        Me.txtPayment152.MaxLength = 16
        Me.txtPayment152.Name = "txtPayment152"
        Me.txtPayment152.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment152.TabIndex = 2353
        Me.txtPayment152.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince152
        '
        Me.lblInterestSince152.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince152.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince152.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince152.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince152.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince152.Location = New System.Drawing.Point(570, 341)
        Me.lblInterestSince152.Name = "lblInterestSince152"
        Me.lblInterestSince152.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince152.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince152.TabIndex = 2475
        Me.lblInterestSince152.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate152
        '
        Me.chkChangeRate152.AutoSize = True
        Me.chkChangeRate152.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate152.Location = New System.Drawing.Point(718, 343)
        Me.chkChangeRate152.Name = "chkChangeRate152"
        Me.chkChangeRate152.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate152.TabIndex = 2478
        Me.chkChangeRate152.TabStop = False
        Me.chkChangeRate152.Text = "Change Rate"
        Me.chkChangeRate152.UseVisualStyleBackColor = False
        '
        'txtAPR152
        '
        Me.txtAPR152.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR152.Location = New System.Drawing.Point(653, 341)
        Me.txtAPR152.MaxLength = 10
        Me.txtAPR152.Name = "txtAPR152"
        Me.txtAPR152.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR152.TabIndex = 2477
        Me.txtAPR152.TabStop = False
        Me.txtAPR152.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin152
        '
        Me.lblTotalIntPrin152.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin152.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin152.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin152.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin152.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin152.Location = New System.Drawing.Point(500, 341)
    End Sub

End Class
