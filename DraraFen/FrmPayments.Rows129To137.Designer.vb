Partial Class FrmPayments
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart25()
        Me.chkChangeRate138.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate138.Location = New System.Drawing.Point(718, 487)
        Me.chkChangeRate138.Name = "chkChangeRate138"
        Me.chkChangeRate138.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate138.TabIndex = 2502
        Me.chkChangeRate138.TabStop = False
        Me.chkChangeRate138.Text = "Change Rate"
        Me.chkChangeRate138.UseVisualStyleBackColor = False
        '
        'txtAPR138
        '
        Me.txtAPR138.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR138.Location = New System.Drawing.Point(653, 485)
        Me.txtAPR138.MaxLength = 10
        Me.txtAPR138.Name = "txtAPR138"
        Me.txtAPR138.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR138.TabIndex = 2501
        Me.txtAPR138.TabStop = False
        Me.txtAPR138.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin138
        '
        Me.lblTotalIntPrin138.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin138.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin138.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin138.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin138.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin138.Location = New System.Drawing.Point(500, 485)
        Me.lblTotalIntPrin138.Name = "lblTotalIntPrin138"
        Me.lblTotalIntPrin138.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin138.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin138.TabIndex = 2500
        Me.lblTotalIntPrin138.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees137
        '
        Me.txtRecoveryFees137.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees137.Location = New System.Drawing.Point(287, 461)
        Me.txtRecoveryFees137.MaxLength = 16
        Me.txtRecoveryFees137.Name = "txtRecoveryFees137"
        Me.txtRecoveryFees137.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees137.TabIndex = 2385
        Me.txtRecoveryFees137.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate137
        '
        Me.txtDate137.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate137.Location = New System.Drawing.Point(61, 461)
        Me.txtDate137.MaxLength = 10
        Me.txtDate137.Name = "txtDate137"
        Me.txtDate137.Size = New System.Drawing.Size(68, 20)
        Me.txtDate137.TabIndex = 2382
        Me.txtDate137.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts137
        '
        Me.txtCourtCosts137.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts137.Location = New System.Drawing.Point(417, 461)
        Me.txtCourtCosts137.MaxLength = 16
        Me.txtCourtCosts137.Name = "txtCourtCosts137"
        Me.txtCourtCosts137.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts137.TabIndex = 2387
        Me.txtCourtCosts137.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees137
        '
        Me.txtCreditorFees137.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees137.Location = New System.Drawing.Point(352, 461)
        Me.txtCreditorFees137.MaxLength = 16
        Me.txtCreditorFees137.Name = "txtCreditorFees137"
        Me.txtCreditorFees137.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees137.TabIndex = 2386
        Me.txtCreditorFees137.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate137
        '
        Me.txtRebate137.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate137.Location = New System.Drawing.Point(209, 461)
        Me.txtRebate137.MaxLength = 16
        Me.txtRebate137.Name = "txtRebate137"
        Me.txtRebate137.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate137.TabIndex = 2384
        Me.txtRebate137.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment137
        '
        Me.txtPayment137.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment137.Location = New System.Drawing.Point(131, 461)
        Me.txtPayment137.MaxLength = 16
        Me.txtPayment137.Name = "txtPayment137"
        Me.txtPayment137.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment137.TabIndex = 2383
        Me.txtPayment137.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince137
        '
        Me.lblInterestSince137.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince137.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince137.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince137.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince137.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince137.Location = New System.Drawing.Point(570, 461)
        Me.lblInterestSince137.Name = "lblInterestSince137"
        Me.lblInterestSince137.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince137.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince137.TabIndex = 2495
        Me.lblInterestSince137.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate137
        '
        Me.chkChangeRate137.AutoSize = True
        Me.chkChangeRate137.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate137.Location = New System.Drawing.Point(718, 463)
        Me.chkChangeRate137.Name = "chkChangeRate137"
        Me.chkChangeRate137.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate137.TabIndex = 2498
        Me.chkChangeRate137.TabStop = False
        Me.chkChangeRate137.Text = "Change Rate"
        Me.chkChangeRate137.UseVisualStyleBackColor = False
        '
        'txtAPR137
        '
        Me.txtAPR137.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR137.Location = New System.Drawing.Point(653, 461)
        Me.txtAPR137.MaxLength = 10
        Me.txtAPR137.Name = "txtAPR137"
        Me.txtAPR137.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR137.TabIndex = 2497
        Me.txtAPR137.TabStop = False
        Me.txtAPR137.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin137
        '
        Me.lblTotalIntPrin137.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin137.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin137.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin137.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin137.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin137.Location = New System.Drawing.Point(500, 461)
        Me.lblTotalIntPrin137.Name = "lblTotalIntPrin137"
        Me.lblTotalIntPrin137.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin137.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin137.TabIndex = 2496
        Me.lblTotalIntPrin137.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees136
        '
        Me.txtRecoveryFees136.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees136.Location = New System.Drawing.Point(287, 437)
        Me.txtRecoveryFees136.MaxLength = 16
        Me.txtRecoveryFees136.Name = "txtRecoveryFees136"
        Me.txtRecoveryFees136.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees136.TabIndex = 2379
        Me.txtRecoveryFees136.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate136
        '
        Me.txtDate136.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate136.Location = New System.Drawing.Point(61, 437)
        Me.txtDate136.MaxLength = 10
        Me.txtDate136.Name = "txtDate136"
        Me.txtDate136.Size = New System.Drawing.Size(68, 20)
        Me.txtDate136.TabIndex = 2376
        Me.txtDate136.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts136
        '
        Me.txtCourtCosts136.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts136.Location = New System.Drawing.Point(417, 437)
        Me.txtCourtCosts136.MaxLength = 16
        Me.txtCourtCosts136.Name = "txtCourtCosts136"
        Me.txtCourtCosts136.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts136.TabIndex = 2381
        Me.txtCourtCosts136.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees136
        '
        Me.txtCreditorFees136.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees136.Location = New System.Drawing.Point(352, 437)
        Me.txtCreditorFees136.MaxLength = 16
        Me.txtCreditorFees136.Name = "txtCreditorFees136"
        Me.txtCreditorFees136.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees136.TabIndex = 2380
        Me.txtCreditorFees136.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate136
        '
        Me.txtRebate136.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate136.Location = New System.Drawing.Point(209, 437)
        Me.txtRebate136.MaxLength = 16
        Me.txtRebate136.Name = "txtRebate136"
        Me.txtRebate136.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate136.TabIndex = 2378
        Me.txtRebate136.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment136
        '
        Me.txtPayment136.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment136.Location = New System.Drawing.Point(131, 437)
        Me.txtPayment136.MaxLength = 16
        Me.txtPayment136.Name = "txtPayment136"
        Me.txtPayment136.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment136.TabIndex = 2377
        Me.txtPayment136.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince136
        '
        Me.lblInterestSince136.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince136.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince136.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince136.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince136.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince136.Location = New System.Drawing.Point(570, 437)
        Me.lblInterestSince136.Name = "lblInterestSince136"
        Me.lblInterestSince136.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince136.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince136.TabIndex = 2491
        Me.lblInterestSince136.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate136
        '
        Me.chkChangeRate136.AutoSize = True
        Me.chkChangeRate136.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate136.Location = New System.Drawing.Point(718, 439)
        Me.chkChangeRate136.Name = "chkChangeRate136"
        Me.chkChangeRate136.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate136.TabIndex = 2494
        Me.chkChangeRate136.TabStop = False
        Me.chkChangeRate136.Text = "Change Rate"
        Me.chkChangeRate136.UseVisualStyleBackColor = False
        '
        'txtAPR136
        '
        Me.txtAPR136.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR136.Location = New System.Drawing.Point(653, 437)
        Me.txtAPR136.MaxLength = 10
        Me.txtAPR136.Name = "txtAPR136"
        Me.txtAPR136.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR136.TabIndex = 2493
        Me.txtAPR136.TabStop = False
        Me.txtAPR136.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin136
        '
        Me.lblTotalIntPrin136.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin136.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin136.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin136.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin136.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin136.Location = New System.Drawing.Point(500, 437)
        Me.lblTotalIntPrin136.Name = "lblTotalIntPrin136"
        Me.lblTotalIntPrin136.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin136.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin136.TabIndex = 2492
        Me.lblTotalIntPrin136.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees135
        '
        Me.txtRecoveryFees135.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees135.Location = New System.Drawing.Point(287, 413)
        Me.txtRecoveryFees135.MaxLength = 16
        Me.txtRecoveryFees135.Name = "txtRecoveryFees135"
        Me.txtRecoveryFees135.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees135.TabIndex = 2373
        Me.txtRecoveryFees135.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate135
        '
        Me.txtDate135.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate135.Location = New System.Drawing.Point(61, 413)
        Me.txtDate135.MaxLength = 10
        Me.txtDate135.Name = "txtDate135"
        Me.txtDate135.Size = New System.Drawing.Size(68, 20)
        Me.txtDate135.TabIndex = 2370
        Me.txtDate135.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts135
        '
        Me.txtCourtCosts135.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts135.Location = New System.Drawing.Point(417, 413)
        Me.txtCourtCosts135.MaxLength = 16
        Me.txtCourtCosts135.Name = "txtCourtCosts135"
        Me.txtCourtCosts135.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts135.TabIndex = 2375
        Me.txtCourtCosts135.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees135
        '
        Me.txtCreditorFees135.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees135.Location = New System.Drawing.Point(352, 413)
        Me.txtCreditorFees135.MaxLength = 16
        Me.txtCreditorFees135.Name = "txtCreditorFees135"
        Me.txtCreditorFees135.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees135.TabIndex = 2374
        Me.txtCreditorFees135.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate135
        '
        Me.txtRebate135.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate135.Location = New System.Drawing.Point(209, 413)
        Me.txtRebate135.MaxLength = 16
        Me.txtRebate135.Name = "txtRebate135"
        Me.txtRebate135.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate135.TabIndex = 2372
        Me.txtRebate135.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment135
        '
        Me.txtPayment135.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment135.Location = New System.Drawing.Point(131, 413)
        Me.txtPayment135.MaxLength = 16
        Me.txtPayment135.Name = "txtPayment135"
        Me.txtPayment135.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment135.TabIndex = 2371
        Me.txtPayment135.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince135
        '
        Me.lblInterestSince135.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince135.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince135.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince135.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince135.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince135.Location = New System.Drawing.Point(570, 413)
        Me.lblInterestSince135.Name = "lblInterestSince135"
        Me.lblInterestSince135.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince135.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince135.TabIndex = 2487
        Me.lblInterestSince135.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate135
        '
        Me.chkChangeRate135.AutoSize = True
        Me.chkChangeRate135.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate135.Location = New System.Drawing.Point(718, 415)
        Me.chkChangeRate135.Name = "chkChangeRate135"
        Me.chkChangeRate135.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate135.TabIndex = 2490
        Me.chkChangeRate135.TabStop = False
        Me.chkChangeRate135.Text = "Change Rate"
        Me.chkChangeRate135.UseVisualStyleBackColor = False
        '
        'txtAPR135
        '
        Me.txtAPR135.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR135.Location = New System.Drawing.Point(653, 413)
        Me.txtAPR135.MaxLength = 10
        Me.txtAPR135.Name = "txtAPR135"
        Me.txtAPR135.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR135.TabIndex = 2489
        Me.txtAPR135.TabStop = False
        Me.txtAPR135.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin135
        '
        Me.lblTotalIntPrin135.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin135.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin135.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin135.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin135.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin135.Location = New System.Drawing.Point(500, 413)
        Me.lblTotalIntPrin135.Name = "lblTotalIntPrin135"
        Me.lblTotalIntPrin135.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin135.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin135.TabIndex = 2488
        Me.lblTotalIntPrin135.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees134
        '
        Me.txtRecoveryFees134.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees134.Location = New System.Drawing.Point(287, 389)
        Me.txtRecoveryFees134.MaxLength = 16
        Me.txtRecoveryFees134.Name = "txtRecoveryFees134"
        Me.txtRecoveryFees134.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees134.TabIndex = 2367
        Me.txtRecoveryFees134.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate134
        '
        Me.txtDate134.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate134.Location = New System.Drawing.Point(61, 389)
        Me.txtDate134.MaxLength = 10
        Me.txtDate134.Name = "txtDate134"
        Me.txtDate134.Size = New System.Drawing.Size(68, 20)
        Me.txtDate134.TabIndex = 2364
        Me.txtDate134.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts134
        '
        Me.txtCourtCosts134.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts134.Location = New System.Drawing.Point(417, 389)
        Me.txtCourtCosts134.MaxLength = 16
        Me.txtCourtCosts134.Name = "txtCourtCosts134"
        Me.txtCourtCosts134.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts134.TabIndex = 2369
        Me.txtCourtCosts134.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees134
        '
        Me.txtCreditorFees134.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees134.Location = New System.Drawing.Point(352, 389)
        Me.txtCreditorFees134.MaxLength = 16
        Me.txtCreditorFees134.Name = "txtCreditorFees134"
        Me.txtCreditorFees134.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees134.TabIndex = 2368
        Me.txtCreditorFees134.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate134
        '
        Me.txtRebate134.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate134.Location = New System.Drawing.Point(209, 389)
        Me.txtRebate134.MaxLength = 16
        Me.txtRebate134.Name = "txtRebate134"
        Me.txtRebate134.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate134.TabIndex = 2366
        Me.txtRebate134.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment134
        '
        Me.txtPayment134.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment134.Location = New System.Drawing.Point(131, 389)
        Me.txtPayment134.MaxLength = 16
        Me.txtPayment134.Name = "txtPayment134"
        Me.txtPayment134.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment134.TabIndex = 2365
        Me.txtPayment134.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince134
        '
        Me.lblInterestSince134.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince134.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince134.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince134.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince134.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince134.Location = New System.Drawing.Point(570, 389)
        Me.lblInterestSince134.Name = "lblInterestSince134"
        Me.lblInterestSince134.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince134.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince134.TabIndex = 2483
        Me.lblInterestSince134.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate134
        '
        Me.chkChangeRate134.AutoSize = True
        Me.chkChangeRate134.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate134.Location = New System.Drawing.Point(718, 391)
        Me.chkChangeRate134.Name = "chkChangeRate134"
        Me.chkChangeRate134.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate134.TabIndex = 2486
        Me.chkChangeRate134.TabStop = False
        Me.chkChangeRate134.Text = "Change Rate"
        Me.chkChangeRate134.UseVisualStyleBackColor = False
        '
        'txtAPR134
        '
        Me.txtAPR134.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR134.Location = New System.Drawing.Point(653, 389)
        Me.txtAPR134.MaxLength = 10
        Me.txtAPR134.Name = "txtAPR134"
        Me.txtAPR134.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR134.TabIndex = 2485
        Me.txtAPR134.TabStop = False
        Me.txtAPR134.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin134
        '
        Me.lblTotalIntPrin134.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin134.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin134.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin134.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin134.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin134.Location = New System.Drawing.Point(500, 389)
        Me.lblTotalIntPrin134.Name = "lblTotalIntPrin134"
        Me.lblTotalIntPrin134.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin134.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin134.TabIndex = 2484
        Me.lblTotalIntPrin134.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees133
        '
        Me.txtRecoveryFees133.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees133.Location = New System.Drawing.Point(287, 365)
        Me.txtRecoveryFees133.MaxLength = 16
        Me.txtRecoveryFees133.Name = "txtRecoveryFees133"
        Me.txtRecoveryFees133.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees133.TabIndex = 2361
        Me.txtRecoveryFees133.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate133
        '
        Me.txtDate133.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate133.Location = New System.Drawing.Point(61, 365)
        Me.txtDate133.MaxLength = 10
        Me.txtDate133.Name = "txtDate133"
        Me.txtDate133.Size = New System.Drawing.Size(68, 20)
        Me.txtDate133.TabIndex = 2358
        Me.txtDate133.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts133
        '
        Me.txtCourtCosts133.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts133.Location = New System.Drawing.Point(417, 365)
        Me.txtCourtCosts133.MaxLength = 16
        Me.txtCourtCosts133.Name = "txtCourtCosts133"
        Me.txtCourtCosts133.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts133.TabIndex = 2363
        Me.txtCourtCosts133.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees133
        '
        Me.txtCreditorFees133.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees133.Location = New System.Drawing.Point(352, 365)
        Me.txtCreditorFees133.MaxLength = 16
        Me.txtCreditorFees133.Name = "txtCreditorFees133"
        Me.txtCreditorFees133.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees133.TabIndex = 2362
        Me.txtCreditorFees133.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate133
        '
        Me.txtRebate133.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate133.Location = New System.Drawing.Point(209, 365)
        Me.txtRebate133.MaxLength = 16
        Me.txtRebate133.Name = "txtRebate133"
        Me.txtRebate133.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate133.TabIndex = 2360
        Me.txtRebate133.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment133
        '
        Me.txtPayment133.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment133.Location = New System.Drawing.Point(131, 365)
        Me.txtPayment133.MaxLength = 16
        Me.txtPayment133.Name = "txtPayment133"
        Me.txtPayment133.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment133.TabIndex = 2359
        Me.txtPayment133.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince133
        '
        Me.lblInterestSince133.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince133.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince133.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince133.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince133.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince133.Location = New System.Drawing.Point(570, 365)
        Me.lblInterestSince133.Name = "lblInterestSince133"
        Me.lblInterestSince133.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince133.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince133.TabIndex = 2479
        Me.lblInterestSince133.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate133
        '
        Me.chkChangeRate133.AutoSize = True
        Me.chkChangeRate133.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate133.Location = New System.Drawing.Point(718, 367)
        Me.chkChangeRate133.Name = "chkChangeRate133"
        Me.chkChangeRate133.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate133.TabIndex = 2482
        Me.chkChangeRate133.TabStop = False
        Me.chkChangeRate133.Text = "Change Rate"
        Me.chkChangeRate133.UseVisualStyleBackColor = False
        '
        'txtAPR133
        '
        Me.txtAPR133.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR133.Location = New System.Drawing.Point(653, 365)
        Me.txtAPR133.MaxLength = 10
        Me.txtAPR133.Name = "txtAPR133"
        Me.txtAPR133.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR133.TabIndex = 2481
        Me.txtAPR133.TabStop = False
        Me.txtAPR133.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin133
        '
        Me.lblTotalIntPrin133.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin133.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin133.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin133.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin133.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin133.Location = New System.Drawing.Point(500, 365)
        Me.lblTotalIntPrin133.Name = "lblTotalIntPrin133"
        Me.lblTotalIntPrin133.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin133.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin133.TabIndex = 2480
        Me.lblTotalIntPrin133.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees132
        '
        Me.txtRecoveryFees132.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees132.Location = New System.Drawing.Point(287, 341)
        Me.txtRecoveryFees132.MaxLength = 16
        Me.txtRecoveryFees132.Name = "txtRecoveryFees132"
        Me.txtRecoveryFees132.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees132.TabIndex = 2355
        Me.txtRecoveryFees132.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate132
        '
        Me.txtDate132.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate132.Location = New System.Drawing.Point(61, 341)
        Me.txtDate132.MaxLength = 10
        Me.txtDate132.Name = "txtDate132"
        Me.txtDate132.Size = New System.Drawing.Size(68, 20)
        Me.txtDate132.TabIndex = 2352
        Me.txtDate132.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts132
        '
        Me.txtCourtCosts132.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts132.Location = New System.Drawing.Point(417, 341)
        Me.txtCourtCosts132.MaxLength = 16
        Me.txtCourtCosts132.Name = "txtCourtCosts132"
        Me.txtCourtCosts132.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts132.TabIndex = 2357
        Me.txtCourtCosts132.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees132
        '
        Me.txtCreditorFees132.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees132.Location = New System.Drawing.Point(352, 341)
        Me.txtCreditorFees132.MaxLength = 16
        Me.txtCreditorFees132.Name = "txtCreditorFees132"
        Me.txtCreditorFees132.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees132.TabIndex = 2356
        Me.txtCreditorFees132.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate132
        '
        Me.txtRebate132.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate132.Location = New System.Drawing.Point(209, 341)
        Me.txtRebate132.MaxLength = 16
        Me.txtRebate132.Name = "txtRebate132"
        Me.txtRebate132.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate132.TabIndex = 2354
        Me.txtRebate132.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment132
        '
        Me.txtPayment132.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment132.Location = New System.Drawing.Point(131, 341)
        Me.txtPayment132.MaxLength = 16
        Me.txtPayment132.Name = "txtPayment132"
        Me.txtPayment132.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment132.TabIndex = 2353
        Me.txtPayment132.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince132
        '
        Me.lblInterestSince132.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince132.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince132.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince132.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince132.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince132.Location = New System.Drawing.Point(570, 341)
        Me.lblInterestSince132.Name = "lblInterestSince132"
        Me.lblInterestSince132.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince132.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince132.TabIndex = 2475
        Me.lblInterestSince132.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate132
        '
        Me.chkChangeRate132.AutoSize = True
        Me.chkChangeRate132.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate132.Location = New System.Drawing.Point(718, 343)
        Me.chkChangeRate132.Name = "chkChangeRate132"
        Me.chkChangeRate132.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate132.TabIndex = 2478
        Me.chkChangeRate132.TabStop = False
        Me.chkChangeRate132.Text = "Change Rate"
        Me.chkChangeRate132.UseVisualStyleBackColor = False
        '
        'txtAPR132
        '
        Me.txtAPR132.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR132.Location = New System.Drawing.Point(653, 341)
        Me.txtAPR132.MaxLength = 10
        Me.txtAPR132.Name = "txtAPR132"
        Me.txtAPR132.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR132.TabIndex = 2477
        Me.txtAPR132.TabStop = False
        Me.txtAPR132.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin132
        '
        Me.lblTotalIntPrin132.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin132.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin132.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin132.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin132.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin132.Location = New System.Drawing.Point(500, 341)
        Me.lblTotalIntPrin132.Name = "lblTotalIntPrin132"
        Me.lblTotalIntPrin132.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin132.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin132.TabIndex = 2476
        Me.lblTotalIntPrin132.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees131
        '
        Me.txtRecoveryFees131.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees131.Location = New System.Drawing.Point(287, 317)
        Me.txtRecoveryFees131.MaxLength = 16
        Me.txtRecoveryFees131.Name = "txtRecoveryFees131"
        Me.txtRecoveryFees131.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees131.TabIndex = 2349
        Me.txtRecoveryFees131.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate131
        '
        Me.txtDate131.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate131.Location = New System.Drawing.Point(61, 317)
        Me.txtDate131.MaxLength = 10
        Me.txtDate131.Name = "txtDate131"
        Me.txtDate131.Size = New System.Drawing.Size(68, 20)
        Me.txtDate131.TabIndex = 2346
        Me.txtDate131.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts131
        '
        Me.txtCourtCosts131.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts131.Location = New System.Drawing.Point(417, 317)
        Me.txtCourtCosts131.MaxLength = 16
        Me.txtCourtCosts131.Name = "txtCourtCosts131"
        Me.txtCourtCosts131.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts131.TabIndex = 2351
        Me.txtCourtCosts131.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees131
        '
        Me.txtCreditorFees131.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees131.Location = New System.Drawing.Point(352, 317)
        Me.txtCreditorFees131.MaxLength = 16
        Me.txtCreditorFees131.Name = "txtCreditorFees131"
        Me.txtCreditorFees131.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees131.TabIndex = 2350
        Me.txtCreditorFees131.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate131
        '
        Me.txtRebate131.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate131.Location = New System.Drawing.Point(209, 317)
        Me.txtRebate131.MaxLength = 16
        Me.txtRebate131.Name = "txtRebate131"
        Me.txtRebate131.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate131.TabIndex = 2348
        Me.txtRebate131.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment131
        '
        Me.txtPayment131.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment131.Location = New System.Drawing.Point(131, 317)
        Me.txtPayment131.MaxLength = 16
        Me.txtPayment131.Name = "txtPayment131"
        Me.txtPayment131.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment131.TabIndex = 2347
        Me.txtPayment131.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince131
        '
        Me.lblInterestSince131.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince131.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince131.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince131.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince131.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince131.Location = New System.Drawing.Point(570, 317)
        Me.lblInterestSince131.Name = "lblInterestSince131"
        Me.lblInterestSince131.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince131.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince131.TabIndex = 2471
        Me.lblInterestSince131.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate131
        '
        Me.chkChangeRate131.AutoSize = True
        Me.chkChangeRate131.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate131.Location = New System.Drawing.Point(718, 319)
        Me.chkChangeRate131.Name = "chkChangeRate131"
        Me.chkChangeRate131.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate131.TabIndex = 2474
        Me.chkChangeRate131.TabStop = False
        Me.chkChangeRate131.Text = "Change Rate"
        Me.chkChangeRate131.UseVisualStyleBackColor = False
        '
        'txtAPR131
        '
        Me.txtAPR131.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR131.Location = New System.Drawing.Point(653, 317)
        Me.txtAPR131.MaxLength = 10
        Me.txtAPR131.Name = "txtAPR131"
        Me.txtAPR131.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR131.TabIndex = 2473
        Me.txtAPR131.TabStop = False
        Me.txtAPR131.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin131
        '
        Me.lblTotalIntPrin131.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin131.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin131.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin131.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin131.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin131.Location = New System.Drawing.Point(500, 317)
        Me.lblTotalIntPrin131.Name = "lblTotalIntPrin131"
        Me.lblTotalIntPrin131.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin131.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin131.TabIndex = 2472
        Me.lblTotalIntPrin131.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label174
        '
        Me.Label174.BackColor = System.Drawing.Color.Transparent
        Me.Label174.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label174.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label174.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label174.Location = New System.Drawing.Point(349, 4)
        Me.Label174.Name = "Label174"
        Me.Label174.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label174.Size = New System.Drawing.Size(73, 17)
        Me.Label174.TabIndex = 2470
        Me.Label174.Text = "Fees Due:"
        Me.Label174.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOwedCourtCosts7
        '
        Me.lblOwedCourtCosts7.BackColor = System.Drawing.SystemColors.Info
        Me.lblOwedCourtCosts7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOwedCourtCosts7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOwedCourtCosts7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOwedCourtCosts7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOwedCourtCosts7.Location = New System.Drawing.Point(417, 23)
        Me.lblOwedCourtCosts7.Name = "lblOwedCourtCosts7"
        Me.lblOwedCourtCosts7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOwedCourtCosts7.Size = New System.Drawing.Size(60, 19)
        Me.lblOwedCourtCosts7.TabIndex = 2469
        Me.lblOwedCourtCosts7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOwedCreditorFees7
        '
        Me.lblOwedCreditorFees7.BackColor = System.Drawing.SystemColors.Info
        Me.lblOwedCreditorFees7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOwedCreditorFees7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOwedCreditorFees7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOwedCreditorFees7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOwedCreditorFees7.Location = New System.Drawing.Point(352, 23)
        Me.lblOwedCreditorFees7.Name = "lblOwedCreditorFees7"
        Me.lblOwedCreditorFees7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOwedCreditorFees7.Size = New System.Drawing.Size(60, 19)
        Me.lblOwedCreditorFees7.TabIndex = 2468
        Me.lblOwedCreditorFees7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkDelete123
        '
        Me.chkDelete123.AutoSize = True
        Me.chkDelete123.Location = New System.Drawing.Point(26, 128)
        Me.chkDelete123.Name = "chkDelete123"
        Me.chkDelete123.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete123.TabIndex = 2467
        Me.chkDelete123.UseVisualStyleBackColor = True
        '
        'lblOwedRecoveryFees7
        '
        Me.lblOwedRecoveryFees7.BackColor = System.Drawing.SystemColors.Info
        Me.lblOwedRecoveryFees7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOwedRecoveryFees7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOwedRecoveryFees7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOwedRecoveryFees7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOwedRecoveryFees7.Location = New System.Drawing.Point(287, 23)
        Me.lblOwedRecoveryFees7.Name = "lblOwedRecoveryFees7"
        Me.lblOwedRecoveryFees7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOwedRecoveryFees7.Size = New System.Drawing.Size(60, 19)
        Me.lblOwedRecoveryFees7.TabIndex = 2424
        Me.lblOwedRecoveryFees7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkDelete124
        '
        Me.chkDelete124.AutoSize = True
        Me.chkDelete124.Location = New System.Drawing.Point(26, 152)
        Me.chkDelete124.Name = "chkDelete124"
        Me.chkDelete124.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete124.TabIndex = 2466
        Me.chkDelete124.UseVisualStyleBackColor = True
        '
        'chkDelete125
        '
        Me.chkDelete125.AutoSize = True
        Me.chkDelete125.Location = New System.Drawing.Point(26, 176)
        Me.chkDelete125.Name = "chkDelete125"
        Me.chkDelete125.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete125.TabIndex = 2465
        Me.chkDelete125.UseVisualStyleBackColor = True
        '
        'chkDelete126
        '
        Me.chkDelete126.AutoSize = True
        Me.chkDelete126.Location = New System.Drawing.Point(26, 200)
        Me.chkDelete126.Name = "chkDelete126"
        Me.chkDelete126.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete126.TabIndex = 2464
        Me.chkDelete126.UseVisualStyleBackColor = True
        '
        'chkDelete127
        '
        Me.chkDelete127.AutoSize = True
        Me.chkDelete127.Location = New System.Drawing.Point(26, 224)
        Me.chkDelete127.Name = "chkDelete127"
        Me.chkDelete127.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete127.TabIndex = 2463
        Me.chkDelete127.UseVisualStyleBackColor = True
        '
        'chkDelete128
        '
        Me.chkDelete128.AutoSize = True
        Me.chkDelete128.Location = New System.Drawing.Point(26, 248)
        Me.chkDelete128.Name = "chkDelete128"
        Me.chkDelete128.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete128.TabIndex = 2462
        Me.chkDelete128.UseVisualStyleBackColor = True
        '
        'chkDelete129
        '
        Me.chkDelete129.AutoSize = True
        Me.chkDelete129.Location = New System.Drawing.Point(26, 272)
        Me.chkDelete129.Name = "chkDelete129"
        Me.chkDelete129.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete129.TabIndex = 2461
        Me.chkDelete129.UseVisualStyleBackColor = True
        '
        'chkDelete130
        '
        Me.chkDelete130.AutoSize = True
        Me.chkDelete130.Location = New System.Drawing.Point(26, 296)
        Me.chkDelete130.Name = "chkDelete130"
        Me.chkDelete130.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete130.TabIndex = 2460
        Me.chkDelete130.UseVisualStyleBackColor = True
        '
        'chkDelete122
        '
        Me.chkDelete122.AutoSize = True
        Me.chkDelete122.Location = New System.Drawing.Point(26, 104)
        Me.chkDelete122.Name = "chkDelete122"
        Me.chkDelete122.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete122.TabIndex = 2459
        Me.chkDelete122.UseVisualStyleBackColor = True
        '
        'Label178
        '
        Me.Label178.BackColor = System.Drawing.Color.Transparent
        Me.Label178.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label178.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label178.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label178.Location = New System.Drawing.Point(5, 33)
        Me.Label178.Name = "Label178"
        Me.Label178.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label178.Size = New System.Drawing.Size(60, 42)
        Me.Label178.TabIndex = 2458
        Me.Label178.Text = "Delete This Payment"
        Me.Label178.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkDelete121
        '
        Me.chkDelete121.AutoSize = True
        Me.chkDelete121.Location = New System.Drawing.Point(26, 80)
        Me.chkDelete121.Name = "chkDelete121"
        Me.chkDelete121.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete121.TabIndex = 2457
        Me.chkDelete121.UseVisualStyleBackColor = True
        '
        'txtRecoveryFees130
        '
        Me.txtRecoveryFees130.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees130.Location = New System.Drawing.Point(287, 293)
        Me.txtRecoveryFees130.MaxLength = 16
        Me.txtRecoveryFees130.Name = "txtRecoveryFees130"
        Me.txtRecoveryFees130.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees130.TabIndex = 2343
        Me.txtRecoveryFees130.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate130
        '
        Me.txtDate130.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate130.Location = New System.Drawing.Point(61, 293)
        Me.txtDate130.MaxLength = 10
        Me.txtDate130.Name = "txtDate130"
        Me.txtDate130.Size = New System.Drawing.Size(68, 20)
        Me.txtDate130.TabIndex = 2340
        Me.txtDate130.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts130
        '
        Me.txtCourtCosts130.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts130.Location = New System.Drawing.Point(417, 293)
        Me.txtCourtCosts130.MaxLength = 16
        Me.txtCourtCosts130.Name = "txtCourtCosts130"
        Me.txtCourtCosts130.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts130.TabIndex = 2345
        Me.txtCourtCosts130.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees130
        '
        Me.txtCreditorFees130.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees130.Location = New System.Drawing.Point(352, 293)
        Me.txtCreditorFees130.MaxLength = 16
        Me.txtCreditorFees130.Name = "txtCreditorFees130"
        Me.txtCreditorFees130.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees130.TabIndex = 2344
        Me.txtCreditorFees130.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate130
        '
        Me.txtRebate130.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate130.Location = New System.Drawing.Point(209, 293)
        Me.txtRebate130.MaxLength = 16
        Me.txtRebate130.Name = "txtRebate130"
        Me.txtRebate130.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate130.TabIndex = 2342
        Me.txtRebate130.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment130
        '
        Me.txtPayment130.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment130.Location = New System.Drawing.Point(131, 293)
        Me.txtPayment130.MaxLength = 16
        Me.txtPayment130.Name = "txtPayment130"
        Me.txtPayment130.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment130.TabIndex = 2341
        Me.txtPayment130.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince130
        '
        Me.lblInterestSince130.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince130.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince130.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince130.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince130.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince130.Location = New System.Drawing.Point(570, 293)
        Me.lblInterestSince130.Name = "lblInterestSince130"
        Me.lblInterestSince130.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince130.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince130.TabIndex = 2453
        Me.lblInterestSince130.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate130
        '
        Me.chkChangeRate130.AutoSize = True
        Me.chkChangeRate130.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate130.Location = New System.Drawing.Point(718, 295)
        Me.chkChangeRate130.Name = "chkChangeRate130"
        Me.chkChangeRate130.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate130.TabIndex = 2456
        Me.chkChangeRate130.TabStop = False
        Me.chkChangeRate130.Text = "Change Rate"
        Me.chkChangeRate130.UseVisualStyleBackColor = False
        '
        'txtAPR130
        '
        Me.txtAPR130.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR130.Location = New System.Drawing.Point(653, 293)
        Me.txtAPR130.MaxLength = 10
        Me.txtAPR130.Name = "txtAPR130"
        Me.txtAPR130.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR130.TabIndex = 2455
        Me.txtAPR130.TabStop = False
        Me.txtAPR130.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin130
        '
        Me.lblTotalIntPrin130.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin130.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin130.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin130.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin130.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin130.Location = New System.Drawing.Point(500, 293)
        Me.lblTotalIntPrin130.Name = "lblTotalIntPrin130"
        Me.lblTotalIntPrin130.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin130.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin130.TabIndex = 2454
        Me.lblTotalIntPrin130.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees129
        '
        Me.txtRecoveryFees129.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees129.Location = New System.Drawing.Point(287, 269)
        Me.txtRecoveryFees129.MaxLength = 16
        Me.txtRecoveryFees129.Name = "txtRecoveryFees129"
        Me.txtRecoveryFees129.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees129.TabIndex = 2337
        Me.txtRecoveryFees129.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate129
        '
        Me.txtDate129.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate129.Location = New System.Drawing.Point(61, 269)
        Me.txtDate129.MaxLength = 10
        Me.txtDate129.Name = "txtDate129"
        Me.txtDate129.Size = New System.Drawing.Size(68, 20)
        Me.txtDate129.TabIndex = 2334
        Me.txtDate129.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts129
        '
        Me.txtCourtCosts129.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts129.Location = New System.Drawing.Point(417, 269)
        Me.txtCourtCosts129.MaxLength = 16
        Me.txtCourtCosts129.Name = "txtCourtCosts129"
        Me.txtCourtCosts129.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts129.TabIndex = 2339
        Me.txtCourtCosts129.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees129
        '
        Me.txtCreditorFees129.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees129.Location = New System.Drawing.Point(352, 269)
        Me.txtCreditorFees129.MaxLength = 16
        Me.txtCreditorFees129.Name = "txtCreditorFees129"
        Me.txtCreditorFees129.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees129.TabIndex = 2338
        Me.txtCreditorFees129.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate129
        '
        Me.txtRebate129.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate129.Location = New System.Drawing.Point(209, 269)
        Me.txtRebate129.MaxLength = 16
        Me.txtRebate129.Name = "txtRebate129"
        Me.txtRebate129.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate129.TabIndex = 2336
        Me.txtRebate129.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment129
        '
        Me.txtPayment129.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment129.Location = New System.Drawing.Point(131, 269)
        Me.txtPayment129.MaxLength = 16
        Me.txtPayment129.Name = "txtPayment129"
        Me.txtPayment129.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment129.TabIndex = 2335
        Me.txtPayment129.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince129
        '
        Me.lblInterestSince129.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince129.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince129.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

End Class
