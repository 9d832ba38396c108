Partial Class FrmPayments
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart22()
        '
        'lblInterestSince114
        '
        lblInterestSince114.Font = New Font("Arial", 8.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        lblInterestSince114.ForeColor = SystemColors.ControlText
        lblInterestSince114.Location = New Point(570, 389)
        lblInterestSince114.Name = "lblInterestSince114"
        lblInterestSince114.RightToLeft = RightToLeft.No
        lblInterestSince114.Size = New Size(60, 19)
        lblInterestSince114.TabIndex = 2483
        lblInterestSince114.TextAlign = ContentAlignment.MiddleRight
        '
        'chkChangeRate114
        '
        chkChangeRate114.AutoSize = True
        chkChangeRate114.BackColor = Color.Transparent
        chkChangeRate114.Location = New Point(718, 391)
        chkChangeRate114.Name = "chkChangeRate114"
        chkChangeRate114.Size = New Size(89, 17)
        chkChangeRate114.TabIndex = 2486
        chkChangeRate114.TabStop = False
        chkChangeRate114.Text = "Change Rate"
        chkChangeRate114.UseVisualStyleBackColor = False
        '
        'txtAPR114
        '
        txtAPR114.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtAPR114.Location = New Point(653, 389)
        txtAPR114.MaxLength = 10
        txtAPR114.Name = "txtAPR114"
        txtAPR114.Size = New Size(60, 20)
        txtAPR114.TabIndex = 2485
        txtAPR114.TabStop = False
        txtAPR114.TextAlign = HorizontalAlignment.Right
        '
        'lblTotalIntPrin114
        '
        lblTotalIntPrin114.BackColor = SystemColors.Info
        lblTotalIntPrin114.BorderStyle = BorderStyle.Fixed3D
        lblTotalIntPrin114.Cursor = Cursors.Default
        lblTotalIntPrin114.Font = New Font("Arial", 8.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        lblTotalIntPrin114.ForeColor = SystemColors.ControlText
        lblTotalIntPrin114.Location = New Point(500, 389)
        lblTotalIntPrin114.Name = "lblTotalIntPrin114"
        lblTotalIntPrin114.RightToLeft = RightToLeft.No
        lblTotalIntPrin114.Size = New Size(60, 19)
        lblTotalIntPrin114.TabIndex = 2484
        lblTotalIntPrin114.TextAlign = ContentAlignment.MiddleRight
        '
        'txtRecoveryFees113
        '
        txtRecoveryFees113.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtRecoveryFees113.Location = New Point(287, 365)
        txtRecoveryFees113.MaxLength = 16
        txtRecoveryFees113.Name = "txtRecoveryFees113"
        txtRecoveryFees113.Size = New Size(60, 20)
        txtRecoveryFees113.TabIndex = 2361
        txtRecoveryFees113.TextAlign = HorizontalAlignment.Right
        '
        'txtDate113
        '
        txtDate113.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtDate113.Location = New Point(61, 365)
        txtDate113.MaxLength = 10
        txtDate113.Name = "txtDate113"
        txtDate113.Size = New Size(68, 20)
        txtDate113.TabIndex = 2358
        txtDate113.TextAlign = HorizontalAlignment.Right
        '
        'txtCourtCosts113
        '
        txtCourtCosts113.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtCourtCosts113.Location = New Point(417, 365)
        txtCourtCosts113.MaxLength = 16
        txtCourtCosts113.Name = "txtCourtCosts113"
        txtCourtCosts113.Size = New Size(60, 20)
        txtCourtCosts113.TabIndex = 2363
        txtCourtCosts113.TextAlign = HorizontalAlignment.Right
        '
        'txtCreditorFees113
        '
        txtCreditorFees113.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtCreditorFees113.Location = New Point(352, 365)
        txtCreditorFees113.MaxLength = 16
        txtCreditorFees113.Name = "txtCreditorFees113"
        txtCreditorFees113.Size = New Size(60, 20)
        txtCreditorFees113.TabIndex = 2362
        txtCreditorFees113.TextAlign = HorizontalAlignment.Right
        '
        'txtRebate113
        '
        txtRebate113.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtRebate113.Location = New Point(209, 365)
        txtRebate113.MaxLength = 16
        txtRebate113.Name = "txtRebate113"
        txtRebate113.Size = New Size(73, 20)
        txtRebate113.TabIndex = 2360
        txtRebate113.TextAlign = HorizontalAlignment.Right
        '
        'txtPayment113
        '
        txtPayment113.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtPayment113.Location = New Point(131, 365)
        txtPayment113.MaxLength = 16
        txtPayment113.Name = "txtPayment113"
        txtPayment113.Size = New Size(73, 20)
        txtPayment113.TabIndex = 2359
        txtPayment113.TextAlign = HorizontalAlignment.Right
        '
        'lblInterestSince113
        '
        lblInterestSince113.BackColor = SystemColors.Info
        lblInterestSince113.BorderStyle = BorderStyle.Fixed3D
        lblInterestSince113.Cursor = Cursors.Default
        lblInterestSince113.Font = New Font("Arial", 8.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        lblInterestSince113.ForeColor = SystemColors.ControlText
        lblInterestSince113.Location = New Point(570, 365)
        lblInterestSince113.Name = "lblInterestSince113"
        lblInterestSince113.RightToLeft = RightToLeft.No
        lblInterestSince113.Size = New Size(60, 19)
        lblInterestSince113.TabIndex = 2479
        lblInterestSince113.TextAlign = ContentAlignment.MiddleRight
        '
        'chkChangeRate113
        '
        chkChangeRate113.AutoSize = True
        chkChangeRate113.BackColor = Color.Transparent
        chkChangeRate113.Location = New Point(718, 367)
        chkChangeRate113.Name = "chkChangeRate113"
        chkChangeRate113.Size = New Size(89, 17)
        chkChangeRate113.TabIndex = 2482
        chkChangeRate113.TabStop = False
        chkChangeRate113.Text = "Change Rate"
        chkChangeRate113.UseVisualStyleBackColor = False
        '
        'txtAPR113
        '
        txtAPR113.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtAPR113.Location = New Point(653, 365)
        txtAPR113.MaxLength = 10
        txtAPR113.Name = "txtAPR113"
        txtAPR113.Size = New Size(60, 20)
        txtAPR113.TabIndex = 2481
        txtAPR113.TabStop = False
        txtAPR113.TextAlign = HorizontalAlignment.Right
        '
        'lblTotalIntPrin113
        '
        lblTotalIntPrin113.BackColor = SystemColors.Info
        lblTotalIntPrin113.BorderStyle = BorderStyle.Fixed3D
        lblTotalIntPrin113.Cursor = Cursors.Default
        lblTotalIntPrin113.Font = New Font("Arial", 8.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        lblTotalIntPrin113.ForeColor = SystemColors.ControlText
        lblTotalIntPrin113.Location = New Point(500, 365)
        lblTotalIntPrin113.Name = "lblTotalIntPrin113"
        lblTotalIntPrin113.RightToLeft = RightToLeft.No
        lblTotalIntPrin113.Size = New Size(60, 19)
        lblTotalIntPrin113.TabIndex = 2480
        lblTotalIntPrin113.TextAlign = ContentAlignment.MiddleRight
        '
        'txtRecoveryFees112
        '
        txtRecoveryFees112.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtRecoveryFees112.Location = New Point(287, 341)
        txtRecoveryFees112.MaxLength = 16
        txtRecoveryFees112.Name = "txtRecoveryFees112"
        txtRecoveryFees112.Size = New Size(60, 20)
        txtRecoveryFees112.TabIndex = 2355
        txtRecoveryFees112.TextAlign = HorizontalAlignment.Right
        '
        'txtDate112
        '
        txtDate112.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtDate112.Location = New Point(61, 341)
        txtDate112.MaxLength = 10
        txtDate112.Name = "txtDate112"
        txtDate112.Size = New Size(68, 20)
        txtDate112.TabIndex = 2352
        txtDate112.TextAlign = HorizontalAlignment.Right
        '
        'txtCourtCosts112
        '
        txtCourtCosts112.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtCourtCosts112.Location = New Point(417, 341)
        txtCourtCosts112.MaxLength = 16
        txtCourtCosts112.Name = "txtCourtCosts112"
        txtCourtCosts112.Size = New Size(60, 20)
        txtCourtCosts112.TabIndex = 2357
        txtCourtCosts112.TextAlign = HorizontalAlignment.Right
        '
        'txtCreditorFees112
        '
        txtCreditorFees112.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtCreditorFees112.Location = New Point(352, 341)
        txtCreditorFees112.MaxLength = 16
        txtCreditorFees112.Name = "txtCreditorFees112"
        txtCreditorFees112.Size = New Size(60, 20)
        txtCreditorFees112.TabIndex = 2356
        txtCreditorFees112.TextAlign = HorizontalAlignment.Right
        '
        'txtRebate112
        '
        txtRebate112.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtRebate112.Location = New Point(209, 341)
        txtRebate112.MaxLength = 16
        txtRebate112.Name = "txtRebate112"
        txtRebate112.Size = New Size(73, 20)
        txtRebate112.TabIndex = 2354
        txtRebate112.TextAlign = HorizontalAlignment.Right
        '
        'txtPayment112
        '
        txtPayment112.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtPayment112.Location = New Point(131, 341)
        txtPayment112.MaxLength = 16
        txtPayment112.Name = "txtPayment112"
        txtPayment112.Size = New Size(73, 20)
        txtPayment112.TabIndex = 2353
        txtPayment112.TextAlign = HorizontalAlignment.Right
        '
        'lblInterestSince112
        '
        lblInterestSince112.BackColor = SystemColors.Info
        lblInterestSince112.BorderStyle = BorderStyle.Fixed3D
        lblInterestSince112.Cursor = Cursors.Default
        lblInterestSince112.Font = New Font("Arial", 8.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        lblInterestSince112.ForeColor = SystemColors.ControlText
        lblInterestSince112.Location = New Point(570, 341)
        lblInterestSince112.Name = "lblInterestSince112"
        lblInterestSince112.RightToLeft = RightToLeft.No
        lblInterestSince112.Size = New Size(60, 19)
        lblInterestSince112.TabIndex = 2475
        lblInterestSince112.TextAlign = ContentAlignment.MiddleRight
        '
        'chkChangeRate112
        '
        chkChangeRate112.AutoSize = True
        chkChangeRate112.BackColor = Color.Transparent
        chkChangeRate112.Location = New Point(718, 343)
        chkChangeRate112.Name = "chkChangeRate112"
        chkChangeRate112.Size = New Size(89, 17)
        chkChangeRate112.TabIndex = 2478
        chkChangeRate112.TabStop = False
        chkChangeRate112.Text = "Change Rate"
        chkChangeRate112.UseVisualStyleBackColor = False
        '
        'txtAPR112
        '
        txtAPR112.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtAPR112.Location = New Point(653, 341)
        txtAPR112.MaxLength = 10
        txtAPR112.Name = "txtAPR112"
        txtAPR112.Size = New Size(60, 20)
        txtAPR112.TabIndex = 2477
        txtAPR112.TabStop = False
        txtAPR112.TextAlign = HorizontalAlignment.Right
        '
        'lblTotalIntPrin112
        '
        lblTotalIntPrin112.BackColor = SystemColors.Info
        lblTotalIntPrin112.BorderStyle = BorderStyle.Fixed3D
        lblTotalIntPrin112.Cursor = Cursors.Default
        lblTotalIntPrin112.Font = New Font("Arial", 8.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        lblTotalIntPrin112.ForeColor = SystemColors.ControlText
        lblTotalIntPrin112.Location = New Point(500, 341)
        lblTotalIntPrin112.Name = "lblTotalIntPrin112"
        lblTotalIntPrin112.RightToLeft = RightToLeft.No
        lblTotalIntPrin112.Size = New Size(60, 19)
        lblTotalIntPrin112.TabIndex = 2476
        lblTotalIntPrin112.TextAlign = ContentAlignment.MiddleRight
        '
        'txtRecoveryFees111
        '
        txtRecoveryFees111.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtRecoveryFees111.Location = New Point(287, 317)
        txtRecoveryFees111.MaxLength = 16
        txtRecoveryFees111.Name = "txtRecoveryFees111"
        txtRecoveryFees111.Size = New Size(60, 20)
        txtRecoveryFees111.TabIndex = 2349
        txtRecoveryFees111.TextAlign = HorizontalAlignment.Right
        '
        'txtDate111
        '
        txtDate111.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtDate111.Location = New Point(61, 317)
        txtDate111.MaxLength = 10
        txtDate111.Name = "txtDate111"
        txtDate111.Size = New Size(68, 20)
        txtDate111.TabIndex = 2346
        txtDate111.TextAlign = HorizontalAlignment.Right
        '
        'txtCourtCosts111
        '
        txtCourtCosts111.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtCourtCosts111.Location = New Point(417, 317)
        txtCourtCosts111.MaxLength = 16
        txtCourtCosts111.Name = "txtCourtCosts111"
        txtCourtCosts111.Size = New Size(60, 20)
        txtCourtCosts111.TabIndex = 2351
        txtCourtCosts111.TextAlign = HorizontalAlignment.Right
        '
        'txtCreditorFees111
        '
        txtCreditorFees111.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtCreditorFees111.Location = New Point(352, 317)
        txtCreditorFees111.MaxLength = 16
        txtCreditorFees111.Name = "txtCreditorFees111"
        txtCreditorFees111.Size = New Size(60, 20)
        txtCreditorFees111.TabIndex = 2350
        txtCreditorFees111.TextAlign = HorizontalAlignment.Right
        '
        'txtRebate111
        '
        txtRebate111.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtRebate111.Location = New Point(209, 317)
        txtRebate111.MaxLength = 16
        txtRebate111.Name = "txtRebate111"
        txtRebate111.Size = New Size(73, 20)
        txtRebate111.TabIndex = 2348
        txtRebate111.TextAlign = HorizontalAlignment.Right
        '
        'txtPayment111
        '
        txtPayment111.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtPayment111.Location = New Point(131, 317)
        txtPayment111.MaxLength = 16
        txtPayment111.Name = "txtPayment111"
        txtPayment111.Size = New Size(73, 20)
        txtPayment111.TabIndex = 2347
        txtPayment111.TextAlign = HorizontalAlignment.Right
        '
        'lblInterestSince111
        '
        lblInterestSince111.BackColor = SystemColors.Info
        lblInterestSince111.BorderStyle = BorderStyle.Fixed3D
        lblInterestSince111.Cursor = Cursors.Default
        lblInterestSince111.Font = New Font("Arial", 8.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        lblInterestSince111.ForeColor = SystemColors.ControlText
        lblInterestSince111.Location = New Point(570, 317)
        lblInterestSince111.Name = "lblInterestSince111"
        lblInterestSince111.RightToLeft = RightToLeft.No
        lblInterestSince111.Size = New Size(60, 19)
        lblInterestSince111.TabIndex = 2471
        lblInterestSince111.TextAlign = ContentAlignment.MiddleRight
        '
        'chkChangeRate111
        '
        chkChangeRate111.AutoSize = True
        chkChangeRate111.BackColor = Color.Transparent
        chkChangeRate111.Location = New Point(718, 319)
        chkChangeRate111.Name = "chkChangeRate111"
        chkChangeRate111.Size = New Size(89, 17)
        chkChangeRate111.TabIndex = 2474
        chkChangeRate111.TabStop = False
        chkChangeRate111.Text = "Change Rate"
        chkChangeRate111.UseVisualStyleBackColor = False
        '
        'txtAPR111
        '
        txtAPR111.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtAPR111.Location = New Point(653, 317)
        txtAPR111.MaxLength = 10
        txtAPR111.Name = "txtAPR111"
        txtAPR111.Size = New Size(60, 20)
        txtAPR111.TabIndex = 2473
        txtAPR111.TabStop = False
        txtAPR111.TextAlign = HorizontalAlignment.Right
        '
        'lblTotalIntPrin111
        '
        lblTotalIntPrin111.BackColor = SystemColors.Info
        lblTotalIntPrin111.BorderStyle = BorderStyle.Fixed3D
        lblTotalIntPrin111.Cursor = Cursors.Default
        lblTotalIntPrin111.Font = New Font("Arial", 8.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        lblTotalIntPrin111.ForeColor = SystemColors.ControlText
        lblTotalIntPrin111.Location = New Point(500, 317)
        lblTotalIntPrin111.Name = "lblTotalIntPrin111"
        lblTotalIntPrin111.RightToLeft = RightToLeft.No
        lblTotalIntPrin111.Size = New Size(60, 19)
        lblTotalIntPrin111.TabIndex = 2472
        lblTotalIntPrin111.TextAlign = ContentAlignment.MiddleRight
        '
        'Label84
        '
        Label84.BackColor = Color.Transparent
        Label84.Cursor = Cursors.Default
        Label84.Font = New Font("Arial", 8.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label84.ForeColor = SystemColors.ControlText
        Label84.Location = New Point(349, 4)
        Label84.Name = "Label84"
        Label84.RightToLeft = RightToLeft.No
        Label84.Size = New Size(73, 17)
        Label84.TabIndex = 2470
        Label84.Text = "Fees Due:"
        Label84.TextAlign = ContentAlignment.MiddleCenter
        '
        'lblOwedCourtCosts6
        '
        lblOwedCourtCosts6.BackColor = SystemColors.Info
        lblOwedCourtCosts6.BorderStyle = BorderStyle.Fixed3D
        lblOwedCourtCosts6.Cursor = Cursors.Default
        lblOwedCourtCosts6.Font = New Font("Arial", 8.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        lblOwedCourtCosts6.ForeColor = SystemColors.ControlText
        lblOwedCourtCosts6.Location = New Point(417, 23)
        lblOwedCourtCosts6.Name = "lblOwedCourtCosts6"
        lblOwedCourtCosts6.RightToLeft = RightToLeft.No
        lblOwedCourtCosts6.Size = New Size(60, 19)
        lblOwedCourtCosts6.TabIndex = 2469
        lblOwedCourtCosts6.TextAlign = ContentAlignment.MiddleRight
        '
        'lblOwedCreditorFees6
        '
        lblOwedCreditorFees6.BackColor = SystemColors.Info
        lblOwedCreditorFees6.BorderStyle = BorderStyle.Fixed3D
        lblOwedCreditorFees6.Cursor = Cursors.Default
        lblOwedCreditorFees6.Font = New Font("Arial", 8.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        lblOwedCreditorFees6.ForeColor = SystemColors.ControlText
        lblOwedCreditorFees6.Location = New Point(352, 23)
        lblOwedCreditorFees6.Name = "lblOwedCreditorFees6"
        lblOwedCreditorFees6.RightToLeft = RightToLeft.No
        lblOwedCreditorFees6.Size = New Size(60, 19)
        lblOwedCreditorFees6.TabIndex = 2468
        lblOwedCreditorFees6.TextAlign = ContentAlignment.MiddleRight
        '
        'chkDelete103
        '
        chkDelete103.AutoSize = True
        chkDelete103.Location = New Point(26, 128)
        chkDelete103.Name = "chkDelete103"
        chkDelete103.Size = New Size(15, 14)
        chkDelete103.TabIndex = 2467
        chkDelete103.UseVisualStyleBackColor = True
        '
        'lblOwedRecoveryFees6
        '
        lblOwedRecoveryFees6.BackColor = SystemColors.Info
        lblOwedRecoveryFees6.BorderStyle = BorderStyle.Fixed3D
        lblOwedRecoveryFees6.Cursor = Cursors.Default
        lblOwedRecoveryFees6.Font = New Font("Arial", 8.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        lblOwedRecoveryFees6.ForeColor = SystemColors.ControlText
        lblOwedRecoveryFees6.Location = New Point(287, 23)
        lblOwedRecoveryFees6.Name = "lblOwedRecoveryFees6"
        lblOwedRecoveryFees6.RightToLeft = RightToLeft.No
        lblOwedRecoveryFees6.Size = New Size(60, 19)
        lblOwedRecoveryFees6.TabIndex = 2424
        lblOwedRecoveryFees6.TextAlign = ContentAlignment.MiddleRight
        '
        'chkDelete104
        '
        chkDelete104.AutoSize = True
        chkDelete104.Location = New Point(26, 152)
        chkDelete104.Name = "chkDelete104"
        chkDelete104.Size = New Size(15, 14)
        chkDelete104.TabIndex = 2466
        chkDelete104.UseVisualStyleBackColor = True
        '
        'chkDelete105
        '
        chkDelete105.AutoSize = True
        chkDelete105.Location = New Point(26, 176)
        chkDelete105.Name = "chkDelete105"
        chkDelete105.Size = New Size(15, 14)
        chkDelete105.TabIndex = 2465
        chkDelete105.UseVisualStyleBackColor = True
        '
        'chkDelete106
        '
        chkDelete106.AutoSize = True
        chkDelete106.Location = New Point(26, 200)
        chkDelete106.Name = "chkDelete106"
        chkDelete106.Size = New Size(15, 14)
        chkDelete106.TabIndex = 2464
        chkDelete106.UseVisualStyleBackColor = True
        '
        'chkDelete107
        '
        chkDelete107.AutoSize = True
        chkDelete107.Location = New Point(26, 224)
        chkDelete107.Name = "chkDelete107"
        chkDelete107.Size = New Size(15, 14)
        chkDelete107.TabIndex = 2463
        chkDelete107.UseVisualStyleBackColor = True
        '
        'chkDelete108
        '
        chkDelete108.AutoSize = True
        chkDelete108.Location = New Point(26, 248)
        chkDelete108.Name = "chkDelete108"
        chkDelete108.Size = New Size(15, 14)
        chkDelete108.TabIndex = 2462
        chkDelete108.UseVisualStyleBackColor = True
        '
        'chkDelete109
        '
        chkDelete109.AutoSize = True
        chkDelete109.Location = New Point(26, 272)
        chkDelete109.Name = "chkDelete109"
        chkDelete109.Size = New Size(15, 14)
        chkDelete109.TabIndex = 2461
        chkDelete109.UseVisualStyleBackColor = True
        '
        'chkDelete110
        '
        chkDelete110.AutoSize = True
        chkDelete110.Location = New Point(26, 296)
        chkDelete110.Name = "chkDelete110"
        chkDelete110.Size = New Size(15, 14)
        chkDelete110.TabIndex = 2460
        chkDelete110.UseVisualStyleBackColor = True
        '
        'chkDelete102
        '
        chkDelete102.AutoSize = True
        chkDelete102.Location = New Point(26, 104)
        chkDelete102.Name = "chkDelete102"
        chkDelete102.Size = New Size(15, 14)
        chkDelete102.TabIndex = 2459
        chkDelete102.UseVisualStyleBackColor = True
        '
        'Label89
        '
        Label89.BackColor = Color.Transparent
        Label89.Cursor = Cursors.Default
        Label89.Font = New Font("Arial", 8.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        Label89.ForeColor = SystemColors.ControlText
        Label89.Location = New Point(5, 33)
        Label89.Name = "Label89"
        Label89.RightToLeft = RightToLeft.No
        Label89.Size = New Size(60, 42)
        Label89.TabIndex = 2458
        Label89.Text = "Delete This Payment"
        Label89.TextAlign = ContentAlignment.MiddleCenter
        '
        'chkDelete101
        '
        chkDelete101.AutoSize = True
        chkDelete101.Location = New Point(26, 80)
        chkDelete101.Name = "chkDelete101"
        chkDelete101.Size = New Size(15, 14)
        chkDelete101.TabIndex = 2457
        chkDelete101.UseVisualStyleBackColor = True
        '
        'txtRecoveryFees110
        '
        txtRecoveryFees110.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtRecoveryFees110.Location = New Point(287, 293)
        txtRecoveryFees110.MaxLength = 16
        txtRecoveryFees110.Name = "txtRecoveryFees110"
        txtRecoveryFees110.Size = New Size(60, 20)
        txtRecoveryFees110.TabIndex = 2343
        txtRecoveryFees110.TextAlign = HorizontalAlignment.Right
        '
        'txtDate110
        '
        txtDate110.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtDate110.Location = New Point(61, 293)
        txtDate110.MaxLength = 10
        txtDate110.Name = "txtDate110"
        txtDate110.Size = New Size(68, 20)
        txtDate110.TabIndex = 2340
        txtDate110.TextAlign = HorizontalAlignment.Right
        '
        'txtCourtCosts110
        '
        txtCourtCosts110.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtCourtCosts110.Location = New Point(417, 293)
        txtCourtCosts110.MaxLength = 16
        txtCourtCosts110.Name = "txtCourtCosts110"
        txtCourtCosts110.Size = New Size(60, 20)
        txtCourtCosts110.TabIndex = 2345
        txtCourtCosts110.TextAlign = HorizontalAlignment.Right
        '
        'txtCreditorFees110
        '
        txtCreditorFees110.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtCreditorFees110.Location = New Point(352, 293)
        txtCreditorFees110.MaxLength = 16
        txtCreditorFees110.Name = "txtCreditorFees110"
        txtCreditorFees110.Size = New Size(60, 20)
        txtCreditorFees110.TabIndex = 2344
        txtCreditorFees110.TextAlign = HorizontalAlignment.Right
        '
        'txtRebate110
        '
        txtRebate110.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtRebate110.Location = New Point(209, 293)
        txtRebate110.MaxLength = 16
        txtRebate110.Name = "txtRebate110"
        txtRebate110.Size = New Size(73, 20)
        txtRebate110.TabIndex = 2342
        txtRebate110.TextAlign = HorizontalAlignment.Right
        '
        'txtPayment110
        '
        txtPayment110.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtPayment110.Location = New Point(131, 293)
        txtPayment110.MaxLength = 16
        txtPayment110.Name = "txtPayment110"
        txtPayment110.Size = New Size(73, 20)
        txtPayment110.TabIndex = 2341
        txtPayment110.TextAlign = HorizontalAlignment.Right
        '
        'lblInterestSince110
        '
        lblInterestSince110.BackColor = SystemColors.Info
        lblInterestSince110.BorderStyle = BorderStyle.Fixed3D
        lblInterestSince110.Cursor = Cursors.Default
        lblInterestSince110.Font = New Font("Arial", 8.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        lblInterestSince110.ForeColor = SystemColors.ControlText
        lblInterestSince110.Location = New Point(570, 293)
        lblInterestSince110.Name = "lblInterestSince110"
        lblInterestSince110.RightToLeft = RightToLeft.No
        lblInterestSince110.Size = New Size(60, 19)
        lblInterestSince110.TabIndex = 2453
        lblInterestSince110.TextAlign = ContentAlignment.MiddleRight
        '
        'chkChangeRate110
        '
        chkChangeRate110.AutoSize = True
        chkChangeRate110.BackColor = Color.Transparent
        chkChangeRate110.Location = New Point(718, 295)
        chkChangeRate110.Name = "chkChangeRate110"
        chkChangeRate110.Size = New Size(89, 17)
        chkChangeRate110.TabIndex = 2456
        chkChangeRate110.TabStop = False
        chkChangeRate110.Text = "Change Rate"
        chkChangeRate110.UseVisualStyleBackColor = False
        '
        'txtAPR110
        '
        txtAPR110.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtAPR110.Location = New Point(653, 293)
        txtAPR110.MaxLength = 10
        txtAPR110.Name = "txtAPR110"
        txtAPR110.Size = New Size(60, 20)
        txtAPR110.TabIndex = 2455
        txtAPR110.TabStop = False
        txtAPR110.TextAlign = HorizontalAlignment.Right
        '
        'lblTotalIntPrin110
        '
        lblTotalIntPrin110.BackColor = SystemColors.Info
        lblTotalIntPrin110.BorderStyle = BorderStyle.Fixed3D
        lblTotalIntPrin110.Cursor = Cursors.Default
        lblTotalIntPrin110.Font = New Font("Arial", 8.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        lblTotalIntPrin110.ForeColor = SystemColors.ControlText
        lblTotalIntPrin110.Location = New Point(500, 293)
        lblTotalIntPrin110.Name = "lblTotalIntPrin110"
        lblTotalIntPrin110.RightToLeft = RightToLeft.No
        lblTotalIntPrin110.Size = New Size(60, 19)
        lblTotalIntPrin110.TabIndex = 2454
        lblTotalIntPrin110.TextAlign = ContentAlignment.MiddleRight
        '
        'txtRecoveryFees109
        '
        txtRecoveryFees109.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtRecoveryFees109.Location = New Point(287, 269)
        txtRecoveryFees109.MaxLength = 16
        txtRecoveryFees109.Name = "txtRecoveryFees109"
        txtRecoveryFees109.Size = New Size(60, 20)
        txtRecoveryFees109.TabIndex = 2337
        txtRecoveryFees109.TextAlign = HorizontalAlignment.Right
        '
        'txtDate109
        '
        txtDate109.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtDate109.Location = New Point(61, 269)
        txtDate109.MaxLength = 10
        txtDate109.Name = "txtDate109"
        txtDate109.Size = New Size(68, 20)
        txtDate109.TabIndex = 2334
        txtDate109.TextAlign = HorizontalAlignment.Right
        '
        'txtCourtCosts109
        '
        txtCourtCosts109.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtCourtCosts109.Location = New Point(417, 269)
        txtCourtCosts109.MaxLength = 16
        txtCourtCosts109.Name = "txtCourtCosts109"
        txtCourtCosts109.Size = New Size(60, 20)
        txtCourtCosts109.TabIndex = 2339
        txtCourtCosts109.TextAlign = HorizontalAlignment.Right
        '
        'txtCreditorFees109
        '
        txtCreditorFees109.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtCreditorFees109.Location = New Point(352, 269)
        txtCreditorFees109.MaxLength = 16
        txtCreditorFees109.Name = "txtCreditorFees109"
        txtCreditorFees109.Size = New Size(60, 20)
        txtCreditorFees109.TabIndex = 2338
        txtCreditorFees109.TextAlign = HorizontalAlignment.Right
        '
        'txtRebate109
        '
        txtRebate109.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtRebate109.Location = New Point(209, 269)
        txtRebate109.MaxLength = 16
        txtRebate109.Name = "txtRebate109"
        txtRebate109.Size = New Size(73, 20)
        txtRebate109.TabIndex = 2336
        txtRebate109.TextAlign = HorizontalAlignment.Right
        '
        'txtPayment109
        '
        txtPayment109.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtPayment109.Location = New Point(131, 269)
        txtPayment109.MaxLength = 16
        txtPayment109.Name = "txtPayment109"
        txtPayment109.Size = New Size(73, 20)
        txtPayment109.TabIndex = 2335
        txtPayment109.TextAlign = HorizontalAlignment.Right
        '
        'lblInterestSince109
        '
        lblInterestSince109.BackColor = SystemColors.Info
        lblInterestSince109.BorderStyle = BorderStyle.Fixed3D
        lblInterestSince109.Cursor = Cursors.Default
        lblInterestSince109.Font = New Font("Arial", 8.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        lblInterestSince109.ForeColor = SystemColors.ControlText
        lblInterestSince109.Location = New Point(570, 269)
        lblInterestSince109.Name = "lblInterestSince109"
        lblInterestSince109.RightToLeft = RightToLeft.No
        lblInterestSince109.Size = New Size(60, 19)
        lblInterestSince109.TabIndex = 2449
        lblInterestSince109.TextAlign = ContentAlignment.MiddleRight
        '
        'chkChangeRate109
        '
        chkChangeRate109.AutoSize = True
        chkChangeRate109.BackColor = Color.Transparent
        chkChangeRate109.Location = New Point(718, 271)
        chkChangeRate109.Name = "chkChangeRate109"
        chkChangeRate109.Size = New Size(89, 17)
        chkChangeRate109.TabIndex = 2452
        chkChangeRate109.TabStop = False
        chkChangeRate109.Text = "Change Rate"
        chkChangeRate109.UseVisualStyleBackColor = False
        '
        'txtAPR109
        '
        txtAPR109.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtAPR109.Location = New Point(653, 269)
        txtAPR109.MaxLength = 10
        txtAPR109.Name = "txtAPR109"
        txtAPR109.Size = New Size(60, 20)
        txtAPR109.TabIndex = 2451
        txtAPR109.TabStop = False
        txtAPR109.TextAlign = HorizontalAlignment.Right
        '
        'lblTotalIntPrin109
        '
        lblTotalIntPrin109.BackColor = SystemColors.Info
        lblTotalIntPrin109.BorderStyle = BorderStyle.Fixed3D
        lblTotalIntPrin109.Cursor = Cursors.Default
        lblTotalIntPrin109.Font = New Font("Arial", 8.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        lblTotalIntPrin109.ForeColor = SystemColors.ControlText
        lblTotalIntPrin109.Location = New Point(500, 269)
        lblTotalIntPrin109.Name = "lblTotalIntPrin109"
        lblTotalIntPrin109.RightToLeft = RightToLeft.No
        lblTotalIntPrin109.Size = New Size(60, 19)
        lblTotalIntPrin109.TabIndex = 2450
        lblTotalIntPrin109.TextAlign = ContentAlignment.MiddleRight
        '
        'txtRecoveryFees108
        '
        txtRecoveryFees108.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtRecoveryFees108.Location = New Point(287, 245)
        txtRecoveryFees108.MaxLength = 16
        txtRecoveryFees108.Name = "txtRecoveryFees108"
        txtRecoveryFees108.Size = New Size(60, 20)
        txtRecoveryFees108.TabIndex = 2331
        txtRecoveryFees108.TextAlign = HorizontalAlignment.Right
        '
        'txtDate108
        '
        txtDate108.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtDate108.Location = New Point(61, 245)
        txtDate108.MaxLength = 10
        txtDate108.Name = "txtDate108"
        txtDate108.Size = New Size(68, 20)
        txtDate108.TabIndex = 2328
        txtDate108.TextAlign = HorizontalAlignment.Right
        '
        'txtCourtCosts108
        '
        txtCourtCosts108.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtCourtCosts108.Location = New Point(417, 245)
        txtCourtCosts108.MaxLength = 16
        txtCourtCosts108.Name = "txtCourtCosts108"
        txtCourtCosts108.Size = New Size(60, 20)
        txtCourtCosts108.TabIndex = 2333
        txtCourtCosts108.TextAlign = HorizontalAlignment.Right
        '
        'txtCreditorFees108
        '
        txtCreditorFees108.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtCreditorFees108.Location = New Point(352, 245)
        txtCreditorFees108.MaxLength = 16
        txtCreditorFees108.Name = "txtCreditorFees108"
        txtCreditorFees108.Size = New Size(60, 20)
        txtCreditorFees108.TabIndex = 2332
        txtCreditorFees108.TextAlign = HorizontalAlignment.Right
        '
        'txtRebate108
        '
        txtRebate108.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtRebate108.Location = New Point(209, 245)
        txtRebate108.MaxLength = 16
        txtRebate108.Name = "txtRebate108"
        txtRebate108.Size = New Size(73, 20)
        txtRebate108.TabIndex = 2330
        txtRebate108.TextAlign = HorizontalAlignment.Right
        '
        'txtPayment108
        '
        txtPayment108.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtPayment108.Location = New Point(131, 245)
        txtPayment108.MaxLength = 16
        txtPayment108.Name = "txtPayment108"
        txtPayment108.Size = New Size(73, 20)
        txtPayment108.TabIndex = 2329
        txtPayment108.TextAlign = HorizontalAlignment.Right
        '
        'lblInterestSince108
        '
        lblInterestSince108.BackColor = SystemColors.Info
        lblInterestSince108.BorderStyle = BorderStyle.Fixed3D
        lblInterestSince108.Cursor = Cursors.Default
        lblInterestSince108.Font = New Font("Arial", 8.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        lblInterestSince108.ForeColor = SystemColors.ControlText
        lblInterestSince108.Location = New Point(570, 245)
        lblInterestSince108.Name = "lblInterestSince108"
        lblInterestSince108.RightToLeft = RightToLeft.No
        lblInterestSince108.Size = New Size(60, 19)
        lblInterestSince108.TabIndex = 2445
        lblInterestSince108.TextAlign = ContentAlignment.MiddleRight
        '
        'chkChangeRate108
        '
        chkChangeRate108.AutoSize = True
        chkChangeRate108.BackColor = Color.Transparent
        chkChangeRate108.Location = New Point(718, 247)
        chkChangeRate108.Name = "chkChangeRate108"
        chkChangeRate108.Size = New Size(89, 17)
        chkChangeRate108.TabIndex = 2448
        chkChangeRate108.TabStop = False
        chkChangeRate108.Text = "Change Rate"
        chkChangeRate108.UseVisualStyleBackColor = False
        '
        'txtAPR108
        '
        txtAPR108.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtAPR108.Location = New Point(653, 245)
        txtAPR108.MaxLength = 10
        txtAPR108.Name = "txtAPR108"
        txtAPR108.Size = New Size(60, 20)
        txtAPR108.TabIndex = 2447
        txtAPR108.TabStop = False
        txtAPR108.TextAlign = HorizontalAlignment.Right
        '
        'lblTotalIntPrin108
        '
        lblTotalIntPrin108.BackColor = SystemColors.Info
        lblTotalIntPrin108.BorderStyle = BorderStyle.Fixed3D
        lblTotalIntPrin108.Cursor = Cursors.Default
        lblTotalIntPrin108.Font = New Font("Arial", 8.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        lblTotalIntPrin108.ForeColor = SystemColors.ControlText
        lblTotalIntPrin108.Location = New Point(500, 245)
        lblTotalIntPrin108.Name = "lblTotalIntPrin108"
        lblTotalIntPrin108.RightToLeft = RightToLeft.No
        lblTotalIntPrin108.Size = New Size(60, 19)
        lblTotalIntPrin108.TabIndex = 2446
        lblTotalIntPrin108.TextAlign = ContentAlignment.MiddleRight
        '
        'txtRecoveryFees107
        '
        txtRecoveryFees107.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtRecoveryFees107.Location = New Point(287, 221)
        txtRecoveryFees107.MaxLength = 16
        txtRecoveryFees107.Name = "txtRecoveryFees107"
        txtRecoveryFees107.Size = New Size(60, 20)
        txtRecoveryFees107.TabIndex = 2325
        txtRecoveryFees107.TextAlign = HorizontalAlignment.Right
        '
        'txtDate107
        '
        txtDate107.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtDate107.Location = New Point(61, 221)
        txtDate107.MaxLength = 10
        txtDate107.Name = "txtDate107"
        txtDate107.Size = New Size(68, 20)
        txtDate107.TabIndex = 2322
        txtDate107.TextAlign = HorizontalAlignment.Right
        '
        'txtCourtCosts107
        '
        txtCourtCosts107.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtCourtCosts107.Location = New Point(417, 221)
        txtCourtCosts107.MaxLength = 16
        txtCourtCosts107.Name = "txtCourtCosts107"
        txtCourtCosts107.Size = New Size(60, 20)
        txtCourtCosts107.TabIndex = 2327
        txtCourtCosts107.TextAlign = HorizontalAlignment.Right
        '
        'txtCreditorFees107
        '
        txtCreditorFees107.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtCreditorFees107.Location = New Point(352, 221)
        txtCreditorFees107.MaxLength = 16
        txtCreditorFees107.Name = "txtCreditorFees107"
        txtCreditorFees107.Size = New Size(60, 20)
        txtCreditorFees107.TabIndex = 2326
        txtCreditorFees107.TextAlign = HorizontalAlignment.Right
        '
        'txtRebate107
        '
        txtRebate107.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtRebate107.Location = New Point(209, 221)
        txtRebate107.MaxLength = 16
        txtRebate107.Name = "txtRebate107"
        txtRebate107.Size = New Size(73, 20)
        txtRebate107.TabIndex = 2324
        txtRebate107.TextAlign = HorizontalAlignment.Right
        '
        'txtPayment107
        '
        txtPayment107.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtPayment107.Location = New Point(131, 221)
        txtPayment107.MaxLength = 16
        txtPayment107.Name = "txtPayment107"
        txtPayment107.Size = New Size(73, 20)
        txtPayment107.TabIndex = 2323
        txtPayment107.TextAlign = HorizontalAlignment.Right
        '
        'lblInterestSince107
        '
        lblInterestSince107.BackColor = SystemColors.Info
        lblInterestSince107.BorderStyle = BorderStyle.Fixed3D
        lblInterestSince107.Cursor = Cursors.Default
        lblInterestSince107.Font = New Font("Arial", 8.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        lblInterestSince107.ForeColor = SystemColors.ControlText
        lblInterestSince107.Location = New Point(570, 221)
        lblInterestSince107.Name = "lblInterestSince107"
        lblInterestSince107.RightToLeft = RightToLeft.No
        lblInterestSince107.Size = New Size(60, 19)
        lblInterestSince107.TabIndex = 2441
        lblInterestSince107.TextAlign = ContentAlignment.MiddleRight
        '
        'chkChangeRate107
        '
        chkChangeRate107.AutoSize = True
        chkChangeRate107.BackColor = Color.Transparent
        chkChangeRate107.Location = New Point(718, 223)
        chkChangeRate107.Name = "chkChangeRate107"
        chkChangeRate107.Size = New Size(89, 17)
        chkChangeRate107.TabIndex = 2444
        chkChangeRate107.TabStop = False
        chkChangeRate107.Text = "Change Rate"
        chkChangeRate107.UseVisualStyleBackColor = False
        '
        'txtAPR107
        '
        txtAPR107.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtAPR107.Location = New Point(653, 221)
        txtAPR107.MaxLength = 10
        txtAPR107.Name = "txtAPR107"
        txtAPR107.Size = New Size(60, 20)
        txtAPR107.TabIndex = 2443
        txtAPR107.TabStop = False
        txtAPR107.TextAlign = HorizontalAlignment.Right
        '
        'lblTotalIntPrin107
        '
        lblTotalIntPrin107.BackColor = SystemColors.Info
        lblTotalIntPrin107.BorderStyle = BorderStyle.Fixed3D
        lblTotalIntPrin107.Cursor = Cursors.Default
        lblTotalIntPrin107.Font = New Font("Arial", 8.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        lblTotalIntPrin107.ForeColor = SystemColors.ControlText
        lblTotalIntPrin107.Location = New Point(500, 221)
        lblTotalIntPrin107.Name = "lblTotalIntPrin107"
        lblTotalIntPrin107.RightToLeft = RightToLeft.No
        lblTotalIntPrin107.Size = New Size(60, 19)
        lblTotalIntPrin107.TabIndex = 2442
        lblTotalIntPrin107.TextAlign = ContentAlignment.MiddleRight
        '
        'txtRecoveryFees106
        '
        txtRecoveryFees106.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtRecoveryFees106.Location = New Point(287, 197)
        txtRecoveryFees106.MaxLength = 16
        txtRecoveryFees106.Name = "txtRecoveryFees106"
        txtRecoveryFees106.Size = New Size(60, 20)
        txtRecoveryFees106.TabIndex = 2319
        txtRecoveryFees106.TextAlign = HorizontalAlignment.Right
        '
        'txtDate106
        '
        txtDate106.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtDate106.Location = New Point(61, 197)
        txtDate106.MaxLength = 10
        txtDate106.Name = "txtDate106"
        txtDate106.Size = New Size(68, 20)
        txtDate106.TabIndex = 2316
        txtDate106.TextAlign = HorizontalAlignment.Right
        '
        'txtCourtCosts106
        '
        txtCourtCosts106.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtCourtCosts106.Location = New Point(417, 197)
        txtCourtCosts106.MaxLength = 16
        txtCourtCosts106.Name = "txtCourtCosts106"
        txtCourtCosts106.Size = New Size(60, 20)
        txtCourtCosts106.TabIndex = 2321
        txtCourtCosts106.TextAlign = HorizontalAlignment.Right
        '
        'txtCreditorFees106
        '
        txtCreditorFees106.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtCreditorFees106.Location = New Point(352, 197)
        txtCreditorFees106.MaxLength = 16
        txtCreditorFees106.Name = "txtCreditorFees106"
        txtCreditorFees106.Size = New Size(60, 20)
        txtCreditorFees106.TabIndex = 2320
        txtCreditorFees106.TextAlign = HorizontalAlignment.Right
        '
        'txtRebate106
        '
        txtRebate106.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtRebate106.Location = New Point(209, 197)
        txtRebate106.MaxLength = 16
        txtRebate106.Name = "txtRebate106"
        txtRebate106.Size = New Size(73, 20)
        txtRebate106.TabIndex = 2318
        txtRebate106.TextAlign = HorizontalAlignment.Right
        '
        'txtPayment106
        '
        txtPayment106.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtPayment106.Location = New Point(131, 197)
        txtPayment106.MaxLength = 16
        txtPayment106.Name = "txtPayment106"
        txtPayment106.Size = New Size(73, 20)
        txtPayment106.TabIndex = 2317
        txtPayment106.TextAlign = HorizontalAlignment.Right
        '
        'lblInterestSince106
        '
        lblInterestSince106.BackColor = SystemColors.Info
        lblInterestSince106.BorderStyle = BorderStyle.Fixed3D
        lblInterestSince106.Cursor = Cursors.Default
        lblInterestSince106.Font = New Font("Arial", 8.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        lblInterestSince106.ForeColor = SystemColors.ControlText
        lblInterestSince106.Location = New Point(570, 197)
        lblInterestSince106.Name = "lblInterestSince106"
        lblInterestSince106.RightToLeft = RightToLeft.No
        lblInterestSince106.Size = New Size(60, 19)
        lblInterestSince106.TabIndex = 2437
        lblInterestSince106.TextAlign = ContentAlignment.MiddleRight
        '
        'chkChangeRate106
        '
        chkChangeRate106.AutoSize = True
        chkChangeRate106.BackColor = Color.Transparent
        chkChangeRate106.Location = New Point(718, 199)
        chkChangeRate106.Name = "chkChangeRate106"
        chkChangeRate106.Size = New Size(89, 17)
        chkChangeRate106.TabIndex = 2440
        chkChangeRate106.TabStop = False
        chkChangeRate106.Text = "Change Rate"
        chkChangeRate106.UseVisualStyleBackColor = False
        '
        'txtAPR106
        '
        txtAPR106.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtAPR106.Location = New Point(653, 197)
        txtAPR106.MaxLength = 10
        txtAPR106.Name = "txtAPR106"
        txtAPR106.Size = New Size(60, 20)
        txtAPR106.TabIndex = 2439
        txtAPR106.TabStop = False
        txtAPR106.TextAlign = HorizontalAlignment.Right
        '
        'lblTotalIntPrin106
        '
        lblTotalIntPrin106.BackColor = SystemColors.Info
        lblTotalIntPrin106.BorderStyle = BorderStyle.Fixed3D
        lblTotalIntPrin106.Cursor = Cursors.Default
        lblTotalIntPrin106.Font = New Font("Arial", 8.0!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        lblTotalIntPrin106.ForeColor = SystemColors.ControlText
        lblTotalIntPrin106.Location = New Point(500, 197)
        lblTotalIntPrin106.Name = "lblTotalIntPrin106"
        lblTotalIntPrin106.RightToLeft = RightToLeft.No
        lblTotalIntPrin106.Size = New Size(60, 19)
        lblTotalIntPrin106.TabIndex = 2438
        lblTotalIntPrin106.TextAlign = ContentAlignment.MiddleRight
        '
        'txtRecoveryFees105
        '
        txtRecoveryFees105.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtRecoveryFees105.Location = New Point(287, 173)
        txtRecoveryFees105.MaxLength = 16
        txtRecoveryFees105.Name = "txtRecoveryFees105"
        txtRecoveryFees105.Size = New Size(60, 20)
        txtRecoveryFees105.TabIndex = 2313
        txtRecoveryFees105.TextAlign = HorizontalAlignment.Right
        '
        'txtDate105
        '
        txtDate105.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtDate105.Location = New Point(61, 173)
        txtDate105.MaxLength = 10
        txtDate105.Name = "txtDate105"
        txtDate105.Size = New Size(68, 20)
        txtDate105.TabIndex = 2310
        txtDate105.TextAlign = HorizontalAlignment.Right
        '
        'txtCourtCosts105
        '
        txtCourtCosts105.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtCourtCosts105.Location = New Point(417, 173)
        txtCourtCosts105.MaxLength = 16
        txtCourtCosts105.Name = "txtCourtCosts105"
        txtCourtCosts105.Size = New Size(60, 20)
        txtCourtCosts105.TabIndex = 2315
        txtCourtCosts105.TextAlign = HorizontalAlignment.Right
        '
        'txtCreditorFees105
        '
        txtCreditorFees105.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtCreditorFees105.Location = New Point(352, 173)
        txtCreditorFees105.MaxLength = 16
        txtCreditorFees105.Name = "txtCreditorFees105"
        txtCreditorFees105.Size = New Size(60, 20)
        txtCreditorFees105.TabIndex = 2314
        txtCreditorFees105.TextAlign = HorizontalAlignment.Right
        '
        'txtRebate105
        '
        txtRebate105.Font = New Font("Microsoft Sans Serif", 8.25!, FontStyle.Regular, GraphicsUnit.Point, CType(0, Byte))
        txtRebate105.Location = New Point(209, 173)
        txtRebate105.MaxLength = 16
        txtRebate105.Name = "txtRebate105"
        txtRebate105.Size = New Size(73, 20)
        txtRebate105.TabIndex = 2312
        txtRebate105.TextAlign = HorizontalAlignment.Right
        '
    End Sub


End Class
