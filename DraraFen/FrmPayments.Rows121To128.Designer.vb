Partial Class FrmPayments
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart26()
        Me.lblInterestSince129.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince129.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince129.Location = New System.Drawing.Point(570, 269)
        Me.lblInterestSince129.Name = "lblInterestSince129"
        Me.lblInterestSince129.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince129.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince129.TabIndex = 2449
        Me.lblInterestSince129.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate129
        '
        Me.chkChangeRate129.AutoSize = True
        Me.chkChangeRate129.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate129.Location = New System.Drawing.Point(718, 271)
        Me.chkChangeRate129.Name = "chkChangeRate129"
        Me.chkChangeRate129.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate129.TabIndex = 2452
        Me.chkChangeRate129.TabStop = False
        Me.chkChangeRate129.Text = "Change Rate"
        Me.chkChangeRate129.UseVisualStyleBackColor = False
        '
        'txtAPR129
        '
        Me.txtAPR129.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR129.Location = New System.Drawing.Point(653, 269)
        Me.txtAPR129.MaxLength = 10
        Me.txtAPR129.Name = "txtAPR129"
        Me.txtAPR129.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR129.TabIndex = 2451
        Me.txtAPR129.TabStop = False
        Me.txtAPR129.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin129
        '
        Me.lblTotalIntPrin129.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin129.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin129.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin129.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin129.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin129.Location = New System.Drawing.Point(500, 269)
        Me.lblTotalIntPrin129.Name = "lblTotalIntPrin129"
        Me.lblTotalIntPrin129.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin129.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin129.TabIndex = 2450
        Me.lblTotalIntPrin129.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees128
        '
        Me.txtRecoveryFees128.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees128.Location = New System.Drawing.Point(287, 245)
        Me.txtRecoveryFees128.MaxLength = 16
        Me.txtRecoveryFees128.Name = "txtRecoveryFees128"
        Me.txtRecoveryFees128.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees128.TabIndex = 2331
        Me.txtRecoveryFees128.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate128
        '
        Me.txtDate128.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate128.Location = New System.Drawing.Point(61, 245)
        Me.txtDate128.MaxLength = 10
        Me.txtDate128.Name = "txtDate128"
        Me.txtDate128.Size = New System.Drawing.Size(68, 20)
        Me.txtDate128.TabIndex = 2328
        Me.txtDate128.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts128
        '
        Me.txtCourtCosts128.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts128.Location = New System.Drawing.Point(417, 245)
        Me.txtCourtCosts128.MaxLength = 16
        Me.txtCourtCosts128.Name = "txtCourtCosts128"
        Me.txtCourtCosts128.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts128.TabIndex = 2333
        Me.txtCourtCosts128.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees128
        '
        Me.txtCreditorFees128.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees128.Location = New System.Drawing.Point(352, 245)
        Me.txtCreditorFees128.MaxLength = 16
        Me.txtCreditorFees128.Name = "txtCreditorFees128"
        Me.txtCreditorFees128.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees128.TabIndex = 2332
        Me.txtCreditorFees128.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate128
        '
        Me.txtRebate128.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate128.Location = New System.Drawing.Point(209, 245)
        Me.txtRebate128.MaxLength = 16
        Me.txtRebate128.Name = "txtRebate128"
        Me.txtRebate128.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate128.TabIndex = 2330
        Me.txtRebate128.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment128
        '
        Me.txtPayment128.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment128.Location = New System.Drawing.Point(131, 245)
        Me.txtPayment128.MaxLength = 16
        Me.txtPayment128.Name = "txtPayment128"
        Me.txtPayment128.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment128.TabIndex = 2329
        Me.txtPayment128.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince128
        '
        Me.lblInterestSince128.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince128.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince128.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince128.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince128.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince128.Location = New System.Drawing.Point(570, 245)
        Me.lblInterestSince128.Name = "lblInterestSince128"
        Me.lblInterestSince128.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince128.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince128.TabIndex = 2445
        Me.lblInterestSince128.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate128
        '
        Me.chkChangeRate128.AutoSize = True
        Me.chkChangeRate128.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate128.Location = New System.Drawing.Point(718, 247)
        Me.chkChangeRate128.Name = "chkChangeRate128"
        Me.chkChangeRate128.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate128.TabIndex = 2448
        Me.chkChangeRate128.TabStop = False
        Me.chkChangeRate128.Text = "Change Rate"
        Me.chkChangeRate128.UseVisualStyleBackColor = False
        '
        'txtAPR128
        '
        Me.txtAPR128.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR128.Location = New System.Drawing.Point(653, 245)
        Me.txtAPR128.MaxLength = 10
        Me.txtAPR128.Name = "txtAPR128"
        Me.txtAPR128.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR128.TabIndex = 2447
        Me.txtAPR128.TabStop = False
        Me.txtAPR128.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin128
        '
        Me.lblTotalIntPrin128.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin128.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin128.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin128.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin128.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin128.Location = New System.Drawing.Point(500, 245)
        Me.lblTotalIntPrin128.Name = "lblTotalIntPrin128"
        Me.lblTotalIntPrin128.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin128.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin128.TabIndex = 2446
        Me.lblTotalIntPrin128.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees127
        '
        Me.txtRecoveryFees127.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees127.Location = New System.Drawing.Point(287, 221)
        Me.txtRecoveryFees127.MaxLength = 16
        Me.txtRecoveryFees127.Name = "txtRecoveryFees127"
        Me.txtRecoveryFees127.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees127.TabIndex = 2325
        Me.txtRecoveryFees127.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate127
        '
        Me.txtDate127.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate127.Location = New System.Drawing.Point(61, 221)
        Me.txtDate127.MaxLength = 10
        Me.txtDate127.Name = "txtDate127"
        Me.txtDate127.Size = New System.Drawing.Size(68, 20)
        Me.txtDate127.TabIndex = 2322
        Me.txtDate127.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts127
        '
        Me.txtCourtCosts127.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts127.Location = New System.Drawing.Point(417, 221)
        Me.txtCourtCosts127.MaxLength = 16
        Me.txtCourtCosts127.Name = "txtCourtCosts127"
        Me.txtCourtCosts127.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts127.TabIndex = 2327
        Me.txtCourtCosts127.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees127
        '
        Me.txtCreditorFees127.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees127.Location = New System.Drawing.Point(352, 221)
        Me.txtCreditorFees127.MaxLength = 16
        Me.txtCreditorFees127.Name = "txtCreditorFees127"
        Me.txtCreditorFees127.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees127.TabIndex = 2326
        Me.txtCreditorFees127.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate127
        '
        Me.txtRebate127.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate127.Location = New System.Drawing.Point(209, 221)
        Me.txtRebate127.MaxLength = 16
        Me.txtRebate127.Name = "txtRebate127"
        Me.txtRebate127.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate127.TabIndex = 2324
        Me.txtRebate127.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment127
        '
        Me.txtPayment127.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment127.Location = New System.Drawing.Point(131, 221)
        Me.txtPayment127.MaxLength = 16
        Me.txtPayment127.Name = "txtPayment127"
        Me.txtPayment127.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment127.TabIndex = 2323
        Me.txtPayment127.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince127
        '
        Me.lblInterestSince127.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince127.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince127.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince127.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince127.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince127.Location = New System.Drawing.Point(570, 221)
        Me.lblInterestSince127.Name = "lblInterestSince127"
        Me.lblInterestSince127.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince127.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince127.TabIndex = 2441
        Me.lblInterestSince127.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate127
        '
        Me.chkChangeRate127.AutoSize = True
        Me.chkChangeRate127.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate127.Location = New System.Drawing.Point(718, 223)
        Me.chkChangeRate127.Name = "chkChangeRate127"
        Me.chkChangeRate127.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate127.TabIndex = 2444
        Me.chkChangeRate127.TabStop = False
        Me.chkChangeRate127.Text = "Change Rate"
        Me.chkChangeRate127.UseVisualStyleBackColor = False
        '
        'txtAPR127
        '
        Me.txtAPR127.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR127.Location = New System.Drawing.Point(653, 221)
        Me.txtAPR127.MaxLength = 10
        Me.txtAPR127.Name = "txtAPR127"
        Me.txtAPR127.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR127.TabIndex = 2443
        Me.txtAPR127.TabStop = False
        Me.txtAPR127.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin127
        '
        Me.lblTotalIntPrin127.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin127.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin127.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin127.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin127.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin127.Location = New System.Drawing.Point(500, 221)
        Me.lblTotalIntPrin127.Name = "lblTotalIntPrin127"
        Me.lblTotalIntPrin127.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin127.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin127.TabIndex = 2442
        Me.lblTotalIntPrin127.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees126
        '
        Me.txtRecoveryFees126.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees126.Location = New System.Drawing.Point(287, 197)
        Me.txtRecoveryFees126.MaxLength = 16
        Me.txtRecoveryFees126.Name = "txtRecoveryFees126"
        Me.txtRecoveryFees126.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees126.TabIndex = 2319
        Me.txtRecoveryFees126.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate126
        '
        Me.txtDate126.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate126.Location = New System.Drawing.Point(61, 197)
        Me.txtDate126.MaxLength = 10
        Me.txtDate126.Name = "txtDate126"
        Me.txtDate126.Size = New System.Drawing.Size(68, 20)
        Me.txtDate126.TabIndex = 2316
        Me.txtDate126.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts126
        '
        Me.txtCourtCosts126.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts126.Location = New System.Drawing.Point(417, 197)
        Me.txtCourtCosts126.MaxLength = 16
        Me.txtCourtCosts126.Name = "txtCourtCosts126"
        Me.txtCourtCosts126.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts126.TabIndex = 2321
        Me.txtCourtCosts126.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees126
        '
        Me.txtCreditorFees126.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees126.Location = New System.Drawing.Point(352, 197)
        Me.txtCreditorFees126.MaxLength = 16
        Me.txtCreditorFees126.Name = "txtCreditorFees126"
        Me.txtCreditorFees126.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees126.TabIndex = 2320
        Me.txtCreditorFees126.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate126
        '
        Me.txtRebate126.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate126.Location = New System.Drawing.Point(209, 197)
        Me.txtRebate126.MaxLength = 16
        Me.txtRebate126.Name = "txtRebate126"
        Me.txtRebate126.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate126.TabIndex = 2318
        Me.txtRebate126.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment126
        '
        Me.txtPayment126.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment126.Location = New System.Drawing.Point(131, 197)
        Me.txtPayment126.MaxLength = 16
        Me.txtPayment126.Name = "txtPayment126"
        Me.txtPayment126.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment126.TabIndex = 2317
        Me.txtPayment126.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince126
        '
        Me.lblInterestSince126.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince126.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince126.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince126.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince126.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince126.Location = New System.Drawing.Point(570, 197)
        Me.lblInterestSince126.Name = "lblInterestSince126"
        Me.lblInterestSince126.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince126.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince126.TabIndex = 2437
        Me.lblInterestSince126.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate126
        '
        Me.chkChangeRate126.AutoSize = True
        Me.chkChangeRate126.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate126.Location = New System.Drawing.Point(718, 199)
        Me.chkChangeRate126.Name = "chkChangeRate126"
        Me.chkChangeRate126.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate126.TabIndex = 2440
        Me.chkChangeRate126.TabStop = False
        Me.chkChangeRate126.Text = "Change Rate"
        Me.chkChangeRate126.UseVisualStyleBackColor = False
        '
        'txtAPR126
        '
        Me.txtAPR126.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR126.Location = New System.Drawing.Point(653, 197)
        Me.txtAPR126.MaxLength = 10
        Me.txtAPR126.Name = "txtAPR126"
        Me.txtAPR126.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR126.TabIndex = 2439
        Me.txtAPR126.TabStop = False
        Me.txtAPR126.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin126
        '
        Me.lblTotalIntPrin126.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin126.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin126.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin126.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin126.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin126.Location = New System.Drawing.Point(500, 197)
        Me.lblTotalIntPrin126.Name = "lblTotalIntPrin126"
        Me.lblTotalIntPrin126.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin126.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin126.TabIndex = 2438
        Me.lblTotalIntPrin126.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees125
        '
        Me.txtRecoveryFees125.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees125.Location = New System.Drawing.Point(287, 173)
        Me.txtRecoveryFees125.MaxLength = 16
        Me.txtRecoveryFees125.Name = "txtRecoveryFees125"
        Me.txtRecoveryFees125.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees125.TabIndex = 2313
        Me.txtRecoveryFees125.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate125
        '
        Me.txtDate125.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate125.Location = New System.Drawing.Point(61, 173)
        Me.txtDate125.MaxLength = 10
        Me.txtDate125.Name = "txtDate125"
        Me.txtDate125.Size = New System.Drawing.Size(68, 20)
        Me.txtDate125.TabIndex = 2310
        Me.txtDate125.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts125
        '
        Me.txtCourtCosts125.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts125.Location = New System.Drawing.Point(417, 173)
        Me.txtCourtCosts125.MaxLength = 16
        Me.txtCourtCosts125.Name = "txtCourtCosts125"
        Me.txtCourtCosts125.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts125.TabIndex = 2315
        Me.txtCourtCosts125.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees125
        '
        Me.txtCreditorFees125.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees125.Location = New System.Drawing.Point(352, 173)
        Me.txtCreditorFees125.MaxLength = 16
        Me.txtCreditorFees125.Name = "txtCreditorFees125"
        Me.txtCreditorFees125.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees125.TabIndex = 2314
        Me.txtCreditorFees125.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate125
        '
        Me.txtRebate125.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate125.Location = New System.Drawing.Point(209, 173)
        Me.txtRebate125.MaxLength = 16
        Me.txtRebate125.Name = "txtRebate125"
        Me.txtRebate125.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate125.TabIndex = 2312
        Me.txtRebate125.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment125
        '
        Me.txtPayment125.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment125.Location = New System.Drawing.Point(131, 173)
        Me.txtPayment125.MaxLength = 16
        Me.txtPayment125.Name = "txtPayment125"
        Me.txtPayment125.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment125.TabIndex = 2311
        Me.txtPayment125.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince125
        '
        Me.lblInterestSince125.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince125.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince125.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince125.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince125.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince125.Location = New System.Drawing.Point(570, 173)
        Me.lblInterestSince125.Name = "lblInterestSince125"
        Me.lblInterestSince125.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince125.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince125.TabIndex = 2433
        Me.lblInterestSince125.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate125
        '
        Me.chkChangeRate125.AutoSize = True
        Me.chkChangeRate125.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate125.Location = New System.Drawing.Point(718, 175)
        Me.chkChangeRate125.Name = "chkChangeRate125"
        Me.chkChangeRate125.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate125.TabIndex = 2436
        Me.chkChangeRate125.TabStop = False
        Me.chkChangeRate125.Text = "Change Rate"
        Me.chkChangeRate125.UseVisualStyleBackColor = False
        '
        'txtAPR125
        '
        Me.txtAPR125.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR125.Location = New System.Drawing.Point(653, 173)
        Me.txtAPR125.MaxLength = 10
        Me.txtAPR125.Name = "txtAPR125"
        Me.txtAPR125.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR125.TabIndex = 2435
        Me.txtAPR125.TabStop = False
        Me.txtAPR125.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin125
        '
        Me.lblTotalIntPrin125.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin125.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin125.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin125.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin125.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin125.Location = New System.Drawing.Point(500, 173)
        Me.lblTotalIntPrin125.Name = "lblTotalIntPrin125"
        Me.lblTotalIntPrin125.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin125.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin125.TabIndex = 2434
        Me.lblTotalIntPrin125.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees124
        '
        Me.txtRecoveryFees124.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees124.Location = New System.Drawing.Point(287, 149)
        Me.txtRecoveryFees124.MaxLength = 16
        Me.txtRecoveryFees124.Name = "txtRecoveryFees124"
        Me.txtRecoveryFees124.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees124.TabIndex = 2307
        Me.txtRecoveryFees124.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate124
        '
        Me.txtDate124.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate124.Location = New System.Drawing.Point(61, 149)
        Me.txtDate124.MaxLength = 10
        Me.txtDate124.Name = "txtDate124"
        Me.txtDate124.Size = New System.Drawing.Size(68, 20)
        Me.txtDate124.TabIndex = 2304
        Me.txtDate124.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts124
        '
        Me.txtCourtCosts124.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts124.Location = New System.Drawing.Point(417, 149)
        Me.txtCourtCosts124.MaxLength = 16
        Me.txtCourtCosts124.Name = "txtCourtCosts124"
        Me.txtCourtCosts124.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts124.TabIndex = 2309
        Me.txtCourtCosts124.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees124
        '
        Me.txtCreditorFees124.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees124.Location = New System.Drawing.Point(352, 149)
        Me.txtCreditorFees124.MaxLength = 16
        Me.txtCreditorFees124.Name = "txtCreditorFees124"
        Me.txtCreditorFees124.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees124.TabIndex = 2308
        Me.txtCreditorFees124.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate124
        '
        Me.txtRebate124.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate124.Location = New System.Drawing.Point(209, 149)
        Me.txtRebate124.MaxLength = 16
        Me.txtRebate124.Name = "txtRebate124"
        Me.txtRebate124.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate124.TabIndex = 2306
        Me.txtRebate124.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment124
        '
        Me.txtPayment124.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment124.Location = New System.Drawing.Point(131, 149)
        Me.txtPayment124.MaxLength = 16
        Me.txtPayment124.Name = "txtPayment124"
        Me.txtPayment124.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment124.TabIndex = 2305
        Me.txtPayment124.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince124
        '
        Me.lblInterestSince124.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince124.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince124.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince124.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince124.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince124.Location = New System.Drawing.Point(570, 149)
        Me.lblInterestSince124.Name = "lblInterestSince124"
        Me.lblInterestSince124.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince124.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince124.TabIndex = 2429
        Me.lblInterestSince124.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate124
        '
        Me.chkChangeRate124.AutoSize = True
        Me.chkChangeRate124.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate124.Location = New System.Drawing.Point(718, 151)
        Me.chkChangeRate124.Name = "chkChangeRate124"
        Me.chkChangeRate124.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate124.TabIndex = 2432
        Me.chkChangeRate124.TabStop = False
        Me.chkChangeRate124.Text = "Change Rate"
        Me.chkChangeRate124.UseVisualStyleBackColor = False
        '
        'txtAPR124
        '
        Me.txtAPR124.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR124.Location = New System.Drawing.Point(653, 149)
        Me.txtAPR124.MaxLength = 10
        Me.txtAPR124.Name = "txtAPR124"
        Me.txtAPR124.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR124.TabIndex = 2431
        Me.txtAPR124.TabStop = False
        Me.txtAPR124.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin124
        '
        Me.lblTotalIntPrin124.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin124.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin124.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin124.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin124.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin124.Location = New System.Drawing.Point(500, 149)
        Me.lblTotalIntPrin124.Name = "lblTotalIntPrin124"
        Me.lblTotalIntPrin124.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin124.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin124.TabIndex = 2430
        Me.lblTotalIntPrin124.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees123
        '
        Me.txtRecoveryFees123.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees123.Location = New System.Drawing.Point(287, 125)
        Me.txtRecoveryFees123.MaxLength = 16
        Me.txtRecoveryFees123.Name = "txtRecoveryFees123"
        Me.txtRecoveryFees123.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees123.TabIndex = 2301
        Me.txtRecoveryFees123.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate123
        '
        Me.txtDate123.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate123.Location = New System.Drawing.Point(61, 125)
        Me.txtDate123.MaxLength = 10
        Me.txtDate123.Name = "txtDate123"
        Me.txtDate123.Size = New System.Drawing.Size(68, 20)
        Me.txtDate123.TabIndex = 2298
        Me.txtDate123.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts123
        '
        Me.txtCourtCosts123.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts123.Location = New System.Drawing.Point(417, 125)
        Me.txtCourtCosts123.MaxLength = 16
        Me.txtCourtCosts123.Name = "txtCourtCosts123"
        Me.txtCourtCosts123.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts123.TabIndex = 2303
        Me.txtCourtCosts123.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees123
        '
        Me.txtCreditorFees123.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees123.Location = New System.Drawing.Point(352, 125)
        Me.txtCreditorFees123.MaxLength = 16
        Me.txtCreditorFees123.Name = "txtCreditorFees123"
        Me.txtCreditorFees123.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees123.TabIndex = 2302
        Me.txtCreditorFees123.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate123
        '
        Me.txtRebate123.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate123.Location = New System.Drawing.Point(209, 125)
        Me.txtRebate123.MaxLength = 16
        Me.txtRebate123.Name = "txtRebate123"
        Me.txtRebate123.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate123.TabIndex = 2300
        Me.txtRebate123.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment123
        '
        Me.txtPayment123.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment123.Location = New System.Drawing.Point(131, 125)
        Me.txtPayment123.MaxLength = 16
        Me.txtPayment123.Name = "txtPayment123"
        Me.txtPayment123.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment123.TabIndex = 2299
        Me.txtPayment123.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince123
        '
        Me.lblInterestSince123.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince123.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince123.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince123.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince123.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince123.Location = New System.Drawing.Point(570, 125)
        Me.lblInterestSince123.Name = "lblInterestSince123"
        Me.lblInterestSince123.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince123.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince123.TabIndex = 2425
        Me.lblInterestSince123.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate123
        '
        Me.chkChangeRate123.AutoSize = True
        Me.chkChangeRate123.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate123.Location = New System.Drawing.Point(718, 127)
        Me.chkChangeRate123.Name = "chkChangeRate123"
        Me.chkChangeRate123.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate123.TabIndex = 2428
        Me.chkChangeRate123.TabStop = False
        Me.chkChangeRate123.Text = "Change Rate"
        Me.chkChangeRate123.UseVisualStyleBackColor = False
        '
        'txtAPR123
        '
        Me.txtAPR123.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR123.Location = New System.Drawing.Point(653, 125)
        Me.txtAPR123.MaxLength = 10
        Me.txtAPR123.Name = "txtAPR123"
        Me.txtAPR123.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR123.TabIndex = 2427
        Me.txtAPR123.TabStop = False
        Me.txtAPR123.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin123
        '
        Me.lblTotalIntPrin123.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin123.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin123.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin123.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin123.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin123.Location = New System.Drawing.Point(500, 125)
        Me.lblTotalIntPrin123.Name = "lblTotalIntPrin123"
        Me.lblTotalIntPrin123.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin123.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin123.TabIndex = 2426
        Me.lblTotalIntPrin123.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees122
        '
        Me.txtRecoveryFees122.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees122.Location = New System.Drawing.Point(287, 101)
        Me.txtRecoveryFees122.MaxLength = 16
        Me.txtRecoveryFees122.Name = "txtRecoveryFees122"
        Me.txtRecoveryFees122.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees122.TabIndex = 2295
        Me.txtRecoveryFees122.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate122
        '
        Me.txtDate122.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate122.Location = New System.Drawing.Point(61, 101)
        Me.txtDate122.MaxLength = 10
        Me.txtDate122.Name = "txtDate122"
        Me.txtDate122.Size = New System.Drawing.Size(68, 20)
        Me.txtDate122.TabIndex = 2292
        Me.txtDate122.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts122
        '
        Me.txtCourtCosts122.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts122.Location = New System.Drawing.Point(417, 101)
        Me.txtCourtCosts122.MaxLength = 16
        Me.txtCourtCosts122.Name = "txtCourtCosts122"
        Me.txtCourtCosts122.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts122.TabIndex = 2297
        Me.txtCourtCosts122.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees122
        '
        Me.txtCreditorFees122.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees122.Location = New System.Drawing.Point(352, 101)
        Me.txtCreditorFees122.MaxLength = 16
        Me.txtCreditorFees122.Name = "txtCreditorFees122"
        Me.txtCreditorFees122.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees122.TabIndex = 2296
        Me.txtCreditorFees122.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate122
        '
        Me.txtRebate122.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate122.Location = New System.Drawing.Point(209, 101)
        Me.txtRebate122.MaxLength = 16
        Me.txtRebate122.Name = "txtRebate122"
        Me.txtRebate122.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate122.TabIndex = 2294
        Me.txtRebate122.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment122
        '
        Me.txtPayment122.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment122.Location = New System.Drawing.Point(131, 101)
        Me.txtPayment122.MaxLength = 16
        Me.txtPayment122.Name = "txtPayment122"
        Me.txtPayment122.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment122.TabIndex = 2293
        Me.txtPayment122.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince122
        '
        Me.lblInterestSince122.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince122.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince122.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince122.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince122.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince122.Location = New System.Drawing.Point(570, 101)
        Me.lblInterestSince122.Name = "lblInterestSince122"
        Me.lblInterestSince122.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince122.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince122.TabIndex = 2420
        Me.lblInterestSince122.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate122
        '
        Me.chkChangeRate122.AutoSize = True
        Me.chkChangeRate122.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate122.Location = New System.Drawing.Point(718, 103)
        Me.chkChangeRate122.Name = "chkChangeRate122"
        Me.chkChangeRate122.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate122.TabIndex = 2423
        Me.chkChangeRate122.TabStop = False
        Me.chkChangeRate122.Text = "Change Rate"
        Me.chkChangeRate122.UseVisualStyleBackColor = False
        '
        'txtAPR122
        '
        Me.txtAPR122.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR122.Location = New System.Drawing.Point(653, 101)
        Me.txtAPR122.MaxLength = 10
        Me.txtAPR122.Name = "txtAPR122"
        Me.txtAPR122.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR122.TabIndex = 2422
        Me.txtAPR122.TabStop = False
        Me.txtAPR122.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin122
        '
        Me.lblTotalIntPrin122.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin122.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin122.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin122.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin122.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin122.Location = New System.Drawing.Point(500, 101)
        Me.lblTotalIntPrin122.Name = "lblTotalIntPrin122"
        Me.lblTotalIntPrin122.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin122.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin122.TabIndex = 2421
        Me.lblTotalIntPrin122.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees121
        '
        Me.txtRecoveryFees121.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees121.Location = New System.Drawing.Point(287, 77)
        Me.txtRecoveryFees121.MaxLength = 16
        Me.txtRecoveryFees121.Name = "txtRecoveryFees121"
        Me.txtRecoveryFees121.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees121.TabIndex = 2289
        Me.txtRecoveryFees121.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate121
        '
        Me.txtDate121.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate121.Location = New System.Drawing.Point(61, 77)
        Me.txtDate121.MaxLength = 10
        Me.txtDate121.Name = "txtDate121"
        Me.txtDate121.Size = New System.Drawing.Size(68, 20)
        Me.txtDate121.TabIndex = 2286
        Me.txtDate121.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts121
        '
        Me.txtCourtCosts121.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts121.Location = New System.Drawing.Point(417, 77)
        Me.txtCourtCosts121.MaxLength = 16
        Me.txtCourtCosts121.Name = "txtCourtCosts121"
        Me.txtCourtCosts121.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts121.TabIndex = 2291
        Me.txtCourtCosts121.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees121
        '
        Me.txtCreditorFees121.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees121.Location = New System.Drawing.Point(352, 77)
        Me.txtCreditorFees121.MaxLength = 16
        Me.txtCreditorFees121.Name = "txtCreditorFees121"
        Me.txtCreditorFees121.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees121.TabIndex = 2290
        Me.txtCreditorFees121.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate121
        '
        Me.txtRebate121.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate121.Location = New System.Drawing.Point(209, 77)
        Me.txtRebate121.MaxLength = 16
        Me.txtRebate121.Name = "txtRebate121"
        Me.txtRebate121.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate121.TabIndex = 2288
        Me.txtRebate121.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment121
        '
        Me.txtPayment121.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment121.Location = New System.Drawing.Point(131, 77)
        Me.txtPayment121.MaxLength = 16
        Me.txtPayment121.Name = "txtPayment121"
        Me.txtPayment121.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment121.TabIndex = 2287
        Me.txtPayment121.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince121
        '
        Me.lblInterestSince121.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince121.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince121.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince121.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince121.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince121.Location = New System.Drawing.Point(570, 77)
        Me.lblInterestSince121.Name = "lblInterestSince121"
        Me.lblInterestSince121.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince121.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince121.TabIndex = 2406
        Me.lblInterestSince121.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label198
        '
        Me.Label198.BackColor = System.Drawing.Color.Transparent
        Me.Label198.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label198.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label198.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label198.Location = New System.Drawing.Point(355, 47)
        Me.Label198.Name = "Label198"
        Me.Label198.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label198.Size = New System.Drawing.Size(54, 28)
        Me.Label198.TabIndex = 2407
        Me.Label198.Text = "Applied OJC Fees"
        Me.Label198.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label199
        '
        Me.Label199.BackColor = System.Drawing.Color.Transparent
        Me.Label199.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label199.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label199.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label199.Location = New System.Drawing.Point(277, 47)
        Me.Label199.Name = "Label199"
        Me.Label199.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label199.Size = New System.Drawing.Size(81, 28)
        Me.Label199.TabIndex = 2408
        Me.Label199.Text = "Applied to Recovery Fees"
        Me.Label199.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label200
        '
        Me.Label200.BackColor = System.Drawing.Color.Transparent
        Me.Label200.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label200.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label200.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label200.Location = New System.Drawing.Point(214, 47)
        Me.Label200.Name = "Label200"
        Me.Label200.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label200.Size = New System.Drawing.Size(62, 28)
        Me.Label200.TabIndex = 2409
        Me.Label200.Text = "Interest Rebate"
        Me.Label200.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label201
        '
        Me.Label201.BackColor = System.Drawing.Color.Transparent
        Me.Label201.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label201.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label201.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label201.Location = New System.Drawing.Point(718, 47)
        Me.Label201.Name = "Label201"
        Me.Label201.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label201.Size = New System.Drawing.Size(89, 28)
        Me.Label201.TabIndex = 2419
        Me.Label201.Text = "Must Check to Change Interest"
        Me.Label201.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label202
        '
        Me.Label202.BackColor = System.Drawing.Color.Transparent
        Me.Label202.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label202.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label202.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label202.Location = New System.Drawing.Point(131, 60)
        Me.Label202.Name = "Label202"
        Me.Label202.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label202.Size = New System.Drawing.Size(73, 17)
        Me.Label202.TabIndex = 2410
        Me.Label202.Text = "Payment"
        Me.Label202.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkChangeRate121
        '
        Me.chkChangeRate121.AutoSize = True
        Me.chkChangeRate121.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate121.Location = New System.Drawing.Point(718, 79)
        Me.chkChangeRate121.Name = "chkChangeRate121"
        Me.chkChangeRate121.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate121.TabIndex = 2418
        Me.chkChangeRate121.TabStop = False
        Me.chkChangeRate121.Text = "Change Rate"
        Me.chkChangeRate121.UseVisualStyleBackColor = False
        '
        'Label203
        '
        Me.Label203.BackColor = System.Drawing.Color.Transparent
        Me.Label203.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label203.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label203.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label203.Location = New System.Drawing.Point(61, 60)
        Me.Label203.Name = "Label203"
        Me.Label203.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label203.Size = New System.Drawing.Size(65, 17)
        Me.Label203.TabIndex = 2411
        Me.Label203.Text = "Date"
        Me.Label203.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label204
        '
        Me.Label204.BackColor = System.Drawing.Color.Transparent
        Me.Label204.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label204.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label204.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label204.Location = New System.Drawing.Point(653, 60)
        Me.Label204.Name = "Label204"
        Me.Label204.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label204.Size = New System.Drawing.Size(60, 17)
        Me.Label204.TabIndex = 2417
        Me.Label204.Text = "APR"
        Me.Label204.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label205
        '
        Me.Label205.BackColor = System.Drawing.Color.Transparent
        Me.Label205.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label205.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label205.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label205.Location = New System.Drawing.Point(415, 47)
        Me.Label205.Name = "Label205"
        Me.Label205.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label205.Size = New System.Drawing.Size(64, 28)
        Me.Label205.TabIndex = 2412
        Me.Label205.Text = "Applied to Court Costs"
        Me.Label205.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAPR121
        '
        Me.txtAPR121.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR121.Location = New System.Drawing.Point(653, 77)
        Me.txtAPR121.MaxLength = 10
        Me.txtAPR121.Name = "txtAPR121"
        Me.txtAPR121.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR121.TabIndex = 2416
        Me.txtAPR121.TabStop = False
        Me.txtAPR121.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label206
        '
        Me.Label206.BackColor = System.Drawing.Color.Transparent
        Me.Label206.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label206.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label206.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label206.Location = New System.Drawing.Point(564, 47)
        Me.Label206.Name = "Label206"
        Me.Label206.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label206.Size = New System.Drawing.Size(73, 28)
        Me.Label206.TabIndex = 2413
        Me.Label206.Text = "Interest Since Last Payment"
        Me.Label206.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label207
        '
        Me.Label207.BackColor = System.Drawing.Color.Transparent
        Me.Label207.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label207.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label207.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label207.Location = New System.Drawing.Point(498, 33)
        Me.Label207.Name = "Label207"
        Me.Label207.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label207.Size = New System.Drawing.Size(64, 42)
        Me.Label207.TabIndex = 2415
        Me.Label207.Text = "Applied to Interest and Principal"
        Me.Label207.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotalIntPrin121
        '
        Me.lblTotalIntPrin121.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin121.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin121.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin121.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin121.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin121.Location = New System.Drawing.Point(500, 77)
        Me.lblTotalIntPrin121.Name = "lblTotalIntPrin121"
        Me.lblTotalIntPrin121.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin121.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin121.TabIndex = 2414
        Me.lblTotalIntPrin121.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage8
        '
        Me.TabPage8.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabPage8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage8.Controls.Add(Me.txtPaidBy160)
        Me.TabPage8.Controls.Add(Me.txtPaidBy159)
        Me.TabPage8.Controls.Add(Me.txtPaidBy158)
        Me.TabPage8.Controls.Add(Me.txtPaidBy157)
        Me.TabPage8.Controls.Add(Me.txtPaidBy156)
        Me.TabPage8.Controls.Add(Me.txtPaidBy155)
        Me.TabPage8.Controls.Add(Me.txtPaidBy154)
        Me.TabPage8.Controls.Add(Me.txtPaidBy153)
        Me.TabPage8.Controls.Add(Me.txtPaidBy152)
        Me.TabPage8.Controls.Add(Me.txtPaidBy151)
        Me.TabPage8.Controls.Add(Me.txtPaidBy150)
        Me.TabPage8.Controls.Add(Me.txtPaidBy149)
        Me.TabPage8.Controls.Add(Me.txtPaidBy148)
        Me.TabPage8.Controls.Add(Me.txtPaidBy147)
        Me.TabPage8.Controls.Add(Me.txtPaidBy146)
        Me.TabPage8.Controls.Add(Me.txtPaidBy145)
        Me.TabPage8.Controls.Add(Me.txtPaidBy144)
        Me.TabPage8.Controls.Add(Me.txtPaidBy143)
        Me.TabPage8.Controls.Add(Me.txtPaidBy142)
        Me.TabPage8.Controls.Add(Me.txtPaidBy141)
        Me.TabPage8.Controls.Add(Me.txtAccountType160)
        Me.TabPage8.Controls.Add(Me.txtAccountType159)
        Me.TabPage8.Controls.Add(Me.txtAccountType158)
        Me.TabPage8.Controls.Add(Me.txtAccountType157)
        Me.TabPage8.Controls.Add(Me.txtAccountType156)
        Me.TabPage8.Controls.Add(Me.txtAccountType155)
        Me.TabPage8.Controls.Add(Me.txtAccountType154)
        Me.TabPage8.Controls.Add(Me.txtAccountType153)
        Me.TabPage8.Controls.Add(Me.txtAccountType152)
        Me.TabPage8.Controls.Add(Me.txtAccountType151)
        Me.TabPage8.Controls.Add(Me.txtAccountType150)
    End Sub

End Class
