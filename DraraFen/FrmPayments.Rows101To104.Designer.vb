Partial Class FrmPayments
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart23()
		Me.txtPayment105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPayment105.Location = New System.Drawing.Point(131, 173)
		Me.txtPayment105.MaxLength = 16
		Me.txtPayment105.Name = "txtPayment105"
		Me.txtPayment105.Size = New System.Drawing.Size(73, 20)
		Me.txtPayment105.TabIndex = 2311
		Me.txtPayment105.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.lblInterestSince105.BackColor = System.Drawing.SystemColors.Info
		Me.lblInterestSince105.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblInterestSince105.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblInterestSince105.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblInterestSince105.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblInterestSince105.Location = New System.Drawing.Point(570, 173)
		Me.lblInterestSince105.Name = "lblInterestSince105"
		Me.lblInterestSince105.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblInterestSince105.Size = New System.Drawing.Size(60, 19)
		Me.lblInterestSince105.TabIndex = 2433
		Me.lblInterestSince105.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkChangeRate105.AutoSize = True
		Me.chkChangeRate105.BackColor = System.Drawing.Color.Transparent
		Me.chkChangeRate105.Location = New System.Drawing.Point(718, 175)
		Me.chkChangeRate105.Name = "chkChangeRate105"
		Me.chkChangeRate105.Size = New System.Drawing.Size(89, 17)
		Me.chkChangeRate105.TabIndex = 2436
		Me.chkChangeRate105.TabStop = False
		Me.chkChangeRate105.Text = "Change Rate"
		Me.chkChangeRate105.UseVisualStyleBackColor = False
		Me.txtAPR105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAPR105.Location = New System.Drawing.Point(653, 173)
		Me.txtAPR105.MaxLength = 10
		Me.txtAPR105.Name = "txtAPR105"
		Me.txtAPR105.Size = New System.Drawing.Size(60, 20)
		Me.txtAPR105.TabIndex = 2435
		Me.txtAPR105.TabStop = False
		Me.txtAPR105.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.lblTotalIntPrin105.BackColor = System.Drawing.SystemColors.Info
		Me.lblTotalIntPrin105.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblTotalIntPrin105.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTotalIntPrin105.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTotalIntPrin105.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTotalIntPrin105.Location = New System.Drawing.Point(500, 173)
		Me.lblTotalIntPrin105.Name = "lblTotalIntPrin105"
		Me.lblTotalIntPrin105.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTotalIntPrin105.Size = New System.Drawing.Size(60, 19)
		Me.lblTotalIntPrin105.TabIndex = 2434
		Me.lblTotalIntPrin105.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.txtRecoveryFees104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtRecoveryFees104.Location = New System.Drawing.Point(287, 149)
		Me.txtRecoveryFees104.MaxLength = 16
		Me.txtRecoveryFees104.Name = "txtRecoveryFees104"
		Me.txtRecoveryFees104.Size = New System.Drawing.Size(60, 20)
		Me.txtRecoveryFees104.TabIndex = 2307
		Me.txtRecoveryFees104.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtDate104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDate104.Location = New System.Drawing.Point(61, 149)
		Me.txtDate104.MaxLength = 10
		Me.txtDate104.Name = "txtDate104"
		Me.txtDate104.Size = New System.Drawing.Size(68, 20)
		Me.txtDate104.TabIndex = 2304
		Me.txtDate104.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtCourtCosts104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCourtCosts104.Location = New System.Drawing.Point(417, 149)
		Me.txtCourtCosts104.MaxLength = 16
		Me.txtCourtCosts104.Name = "txtCourtCosts104"
		Me.txtCourtCosts104.Size = New System.Drawing.Size(60, 20)
		Me.txtCourtCosts104.TabIndex = 2309
		Me.txtCourtCosts104.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtCreditorFees104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCreditorFees104.Location = New System.Drawing.Point(352, 149)
		Me.txtCreditorFees104.MaxLength = 16
		Me.txtCreditorFees104.Name = "txtCreditorFees104"
		Me.txtCreditorFees104.Size = New System.Drawing.Size(60, 20)
		Me.txtCreditorFees104.TabIndex = 2308
		Me.txtCreditorFees104.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtRebate104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtRebate104.Location = New System.Drawing.Point(209, 149)
		Me.txtRebate104.MaxLength = 16
		Me.txtRebate104.Name = "txtRebate104"
		Me.txtRebate104.Size = New System.Drawing.Size(73, 20)
		Me.txtRebate104.TabIndex = 2306
		Me.txtRebate104.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtPayment104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPayment104.Location = New System.Drawing.Point(131, 149)
		Me.txtPayment104.MaxLength = 16
		Me.txtPayment104.Name = "txtPayment104"
		Me.txtPayment104.Size = New System.Drawing.Size(73, 20)
		Me.txtPayment104.TabIndex = 2305
		Me.txtPayment104.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.lblInterestSince104.BackColor = System.Drawing.SystemColors.Info
		Me.lblInterestSince104.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblInterestSince104.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblInterestSince104.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblInterestSince104.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblInterestSince104.Location = New System.Drawing.Point(570, 149)
		Me.lblInterestSince104.Name = "lblInterestSince104"
		Me.lblInterestSince104.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblInterestSince104.Size = New System.Drawing.Size(60, 19)
		Me.lblInterestSince104.TabIndex = 2429
		Me.lblInterestSince104.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkChangeRate104.AutoSize = True
		Me.chkChangeRate104.BackColor = System.Drawing.Color.Transparent
		Me.chkChangeRate104.Location = New System.Drawing.Point(718, 151)
		Me.chkChangeRate104.Name = "chkChangeRate104"
		Me.chkChangeRate104.Size = New System.Drawing.Size(89, 17)
		Me.chkChangeRate104.TabIndex = 2432
		Me.chkChangeRate104.TabStop = False
		Me.chkChangeRate104.Text = "Change Rate"
		Me.chkChangeRate104.UseVisualStyleBackColor = False
		Me.txtAPR104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAPR104.Location = New System.Drawing.Point(653, 149)
		Me.txtAPR104.MaxLength = 10
		Me.txtAPR104.Name = "txtAPR104"
		Me.txtAPR104.Size = New System.Drawing.Size(60, 20)
		Me.txtAPR104.TabIndex = 2431
		Me.txtAPR104.TabStop = False
		Me.txtAPR104.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.lblTotalIntPrin104.BackColor = System.Drawing.SystemColors.Info
		Me.lblTotalIntPrin104.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblTotalIntPrin104.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTotalIntPrin104.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTotalIntPrin104.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTotalIntPrin104.Location = New System.Drawing.Point(500, 149)
		Me.lblTotalIntPrin104.Name = "lblTotalIntPrin104"
		Me.lblTotalIntPrin104.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTotalIntPrin104.Size = New System.Drawing.Size(60, 19)
		Me.lblTotalIntPrin104.TabIndex = 2430
		Me.lblTotalIntPrin104.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.txtRecoveryFees103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtRecoveryFees103.Location = New System.Drawing.Point(287, 125)
		Me.txtRecoveryFees103.MaxLength = 16
		Me.txtRecoveryFees103.Name = "txtRecoveryFees103"
		Me.txtRecoveryFees103.Size = New System.Drawing.Size(60, 20)
		Me.txtRecoveryFees103.TabIndex = 2301
		Me.txtRecoveryFees103.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtDate103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDate103.Location = New System.Drawing.Point(61, 125)
		Me.txtDate103.MaxLength = 10
		Me.txtDate103.Name = "txtDate103"
		Me.txtDate103.Size = New System.Drawing.Size(68, 20)
		Me.txtDate103.TabIndex = 2298
		Me.txtDate103.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtCourtCosts103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCourtCosts103.Location = New System.Drawing.Point(417, 125)
		Me.txtCourtCosts103.MaxLength = 16
		Me.txtCourtCosts103.Name = "txtCourtCosts103"
		Me.txtCourtCosts103.Size = New System.Drawing.Size(60, 20)
		Me.txtCourtCosts103.TabIndex = 2303
		Me.txtCourtCosts103.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtCreditorFees103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCreditorFees103.Location = New System.Drawing.Point(352, 125)
		Me.txtCreditorFees103.MaxLength = 16
		Me.txtCreditorFees103.Name = "txtCreditorFees103"
		Me.txtCreditorFees103.Size = New System.Drawing.Size(60, 20)
		Me.txtCreditorFees103.TabIndex = 2302
		Me.txtCreditorFees103.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtRebate103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtRebate103.Location = New System.Drawing.Point(209, 125)
		Me.txtRebate103.MaxLength = 16
		Me.txtRebate103.Name = "txtRebate103"
		Me.txtRebate103.Size = New System.Drawing.Size(73, 20)
		Me.txtRebate103.TabIndex = 2300
		Me.txtRebate103.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtPayment103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPayment103.Location = New System.Drawing.Point(131, 125)
		Me.txtPayment103.MaxLength = 16
		Me.txtPayment103.Name = "txtPayment103"
		Me.txtPayment103.Size = New System.Drawing.Size(73, 20)
		Me.txtPayment103.TabIndex = 2299
		Me.txtPayment103.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.lblInterestSince103.BackColor = System.Drawing.SystemColors.Info
		Me.lblInterestSince103.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblInterestSince103.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblInterestSince103.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblInterestSince103.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblInterestSince103.Location = New System.Drawing.Point(570, 125)
		Me.lblInterestSince103.Name = "lblInterestSince103"
		Me.lblInterestSince103.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblInterestSince103.Size = New System.Drawing.Size(60, 19)
		Me.lblInterestSince103.TabIndex = 2425
		Me.lblInterestSince103.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkChangeRate103.AutoSize = True
		Me.chkChangeRate103.BackColor = System.Drawing.Color.Transparent
		Me.chkChangeRate103.Location = New System.Drawing.Point(718, 127)
		Me.chkChangeRate103.Name = "chkChangeRate103"
		Me.chkChangeRate103.Size = New System.Drawing.Size(89, 17)
		Me.chkChangeRate103.TabIndex = 2428
		Me.chkChangeRate103.TabStop = False
		Me.chkChangeRate103.Text = "Change Rate"
		Me.chkChangeRate103.UseVisualStyleBackColor = False
		Me.txtAPR103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAPR103.Location = New System.Drawing.Point(653, 125)
		Me.txtAPR103.MaxLength = 10
		Me.txtAPR103.Name = "txtAPR103"
		Me.txtAPR103.Size = New System.Drawing.Size(60, 20)
		Me.txtAPR103.TabIndex = 2427
		Me.txtAPR103.TabStop = False
		Me.txtAPR103.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.lblTotalIntPrin103.BackColor = System.Drawing.SystemColors.Info
		Me.lblTotalIntPrin103.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblTotalIntPrin103.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTotalIntPrin103.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTotalIntPrin103.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTotalIntPrin103.Location = New System.Drawing.Point(500, 125)
		Me.lblTotalIntPrin103.Name = "lblTotalIntPrin103"
		Me.lblTotalIntPrin103.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTotalIntPrin103.Size = New System.Drawing.Size(60, 19)
		Me.lblTotalIntPrin103.TabIndex = 2426
		Me.lblTotalIntPrin103.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.txtRecoveryFees102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtRecoveryFees102.Location = New System.Drawing.Point(287, 101)
		Me.txtRecoveryFees102.MaxLength = 16
		Me.txtRecoveryFees102.Name = "txtRecoveryFees102"
		Me.txtRecoveryFees102.Size = New System.Drawing.Size(60, 20)
		Me.txtRecoveryFees102.TabIndex = 2295
		Me.txtRecoveryFees102.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtDate102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDate102.Location = New System.Drawing.Point(61, 101)
		Me.txtDate102.MaxLength = 10
		Me.txtDate102.Name = "txtDate102"
		Me.txtDate102.Size = New System.Drawing.Size(68, 20)
		Me.txtDate102.TabIndex = 2292
		Me.txtDate102.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtCourtCosts102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCourtCosts102.Location = New System.Drawing.Point(417, 101)
		Me.txtCourtCosts102.MaxLength = 16
		Me.txtCourtCosts102.Name = "txtCourtCosts102"
		Me.txtCourtCosts102.Size = New System.Drawing.Size(60, 20)
		Me.txtCourtCosts102.TabIndex = 2297
		Me.txtCourtCosts102.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtCreditorFees102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCreditorFees102.Location = New System.Drawing.Point(352, 101)
		Me.txtCreditorFees102.MaxLength = 16
		Me.txtCreditorFees102.Name = "txtCreditorFees102"
		Me.txtCreditorFees102.Size = New System.Drawing.Size(60, 20)
		Me.txtCreditorFees102.TabIndex = 2296
		Me.txtCreditorFees102.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtRebate102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtRebate102.Location = New System.Drawing.Point(209, 101)
		Me.txtRebate102.MaxLength = 16
		Me.txtRebate102.Name = "txtRebate102"
		Me.txtRebate102.Size = New System.Drawing.Size(73, 20)
		Me.txtRebate102.TabIndex = 2294
		Me.txtRebate102.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtPayment102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPayment102.Location = New System.Drawing.Point(131, 101)
		Me.txtPayment102.MaxLength = 16
		Me.txtPayment102.Name = "txtPayment102"
		Me.txtPayment102.Size = New System.Drawing.Size(73, 20)
		Me.txtPayment102.TabIndex = 2293
		Me.txtPayment102.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.lblInterestSince102.BackColor = System.Drawing.SystemColors.Info
		Me.lblInterestSince102.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblInterestSince102.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblInterestSince102.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblInterestSince102.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblInterestSince102.Location = New System.Drawing.Point(570, 101)
		Me.lblInterestSince102.Name = "lblInterestSince102"
		Me.lblInterestSince102.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblInterestSince102.Size = New System.Drawing.Size(60, 19)
		Me.lblInterestSince102.TabIndex = 2420
		Me.lblInterestSince102.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkChangeRate102.AutoSize = True
		Me.chkChangeRate102.BackColor = System.Drawing.Color.Transparent
		Me.chkChangeRate102.Location = New System.Drawing.Point(718, 103)
		Me.chkChangeRate102.Name = "chkChangeRate102"
		Me.chkChangeRate102.Size = New System.Drawing.Size(89, 17)
		Me.chkChangeRate102.TabIndex = 2423
		Me.chkChangeRate102.TabStop = False
		Me.chkChangeRate102.Text = "Change Rate"
		Me.chkChangeRate102.UseVisualStyleBackColor = False
		Me.txtAPR102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAPR102.Location = New System.Drawing.Point(653, 101)
		Me.txtAPR102.MaxLength = 10
		Me.txtAPR102.Name = "txtAPR102"
		Me.txtAPR102.Size = New System.Drawing.Size(60, 20)
		Me.txtAPR102.TabIndex = 2422
		Me.txtAPR102.TabStop = False
		Me.txtAPR102.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.lblTotalIntPrin102.BackColor = System.Drawing.SystemColors.Info
		Me.lblTotalIntPrin102.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblTotalIntPrin102.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTotalIntPrin102.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTotalIntPrin102.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTotalIntPrin102.Location = New System.Drawing.Point(500, 101)
		Me.lblTotalIntPrin102.Name = "lblTotalIntPrin102"
		Me.lblTotalIntPrin102.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTotalIntPrin102.Size = New System.Drawing.Size(60, 19)
		Me.lblTotalIntPrin102.TabIndex = 2421
		Me.lblTotalIntPrin102.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.txtRecoveryFees101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtRecoveryFees101.Location = New System.Drawing.Point(287, 77)
		Me.txtRecoveryFees101.MaxLength = 16
		Me.txtRecoveryFees101.Name = "txtRecoveryFees101"
		Me.txtRecoveryFees101.Size = New System.Drawing.Size(60, 20)
		Me.txtRecoveryFees101.TabIndex = 2289
		Me.txtRecoveryFees101.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtDate101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDate101.Location = New System.Drawing.Point(61, 77)
		Me.txtDate101.MaxLength = 10
		Me.txtDate101.Name = "txtDate101"
		Me.txtDate101.Size = New System.Drawing.Size(68, 20)
		Me.txtDate101.TabIndex = 2286
		Me.txtDate101.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtCourtCosts101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCourtCosts101.Location = New System.Drawing.Point(417, 77)
		Me.txtCourtCosts101.MaxLength = 16
		Me.txtCourtCosts101.Name = "txtCourtCosts101"
		Me.txtCourtCosts101.Size = New System.Drawing.Size(60, 20)
		Me.txtCourtCosts101.TabIndex = 2291
		Me.txtCourtCosts101.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtCreditorFees101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCreditorFees101.Location = New System.Drawing.Point(352, 77)
		Me.txtCreditorFees101.MaxLength = 16
		Me.txtCreditorFees101.Name = "txtCreditorFees101"
		Me.txtCreditorFees101.Size = New System.Drawing.Size(60, 20)
		Me.txtCreditorFees101.TabIndex = 2290
		Me.txtCreditorFees101.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtRebate101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtRebate101.Location = New System.Drawing.Point(209, 77)
		Me.txtRebate101.MaxLength = 16
		Me.txtRebate101.Name = "txtRebate101"
		Me.txtRebate101.Size = New System.Drawing.Size(73, 20)
		Me.txtRebate101.TabIndex = 2288
		Me.txtRebate101.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtPayment101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPayment101.Location = New System.Drawing.Point(131, 77)
		Me.txtPayment101.MaxLength = 16
		Me.txtPayment101.Name = "txtPayment101"
		Me.txtPayment101.Size = New System.Drawing.Size(73, 20)
		Me.txtPayment101.TabIndex = 2287
		Me.txtPayment101.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.lblInterestSince101.BackColor = System.Drawing.SystemColors.Info
		Me.lblInterestSince101.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblInterestSince101.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblInterestSince101.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblInterestSince101.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblInterestSince101.Location = New System.Drawing.Point(570, 77)
		Me.lblInterestSince101.Name = "lblInterestSince101"
		Me.lblInterestSince101.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblInterestSince101.Size = New System.Drawing.Size(60, 19)
		Me.lblInterestSince101.TabIndex = 2406
		Me.lblInterestSince101.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.Label125.BackColor = System.Drawing.Color.Transparent
		Me.Label125.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label125.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label125.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label125.Location = New System.Drawing.Point(355, 47)
		Me.Label125.Name = "Label125"
		Me.Label125.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label125.Size = New System.Drawing.Size(54, 28)
		Me.Label125.TabIndex = 2407
		Me.Label125.Text = "Applied OJC Fees"
		Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Label126.BackColor = System.Drawing.Color.Transparent
		Me.Label126.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label126.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label126.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label126.Location = New System.Drawing.Point(277, 47)
		Me.Label126.Name = "Label126"
		Me.Label126.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label126.Size = New System.Drawing.Size(81, 28)
		Me.Label126.TabIndex = 2408
		Me.Label126.Text = "Applied to Recovery Fees"
		Me.Label126.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Label127.BackColor = System.Drawing.Color.Transparent
		Me.Label127.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label127.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label127.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label127.Location = New System.Drawing.Point(214, 47)
		Me.Label127.Name = "Label127"
		Me.Label127.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label127.Size = New System.Drawing.Size(62, 28)
		Me.Label127.TabIndex = 2409
		Me.Label127.Text = "Interest Rebate"
		Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Label128.BackColor = System.Drawing.Color.Transparent
		Me.Label128.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label128.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label128.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label128.Location = New System.Drawing.Point(718, 47)
		Me.Label128.Name = "Label128"
		Me.Label128.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label128.Size = New System.Drawing.Size(89, 28)
		Me.Label128.TabIndex = 2419
		Me.Label128.Text = "Must Check to Change Interest"
		Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Label129.BackColor = System.Drawing.Color.Transparent
		Me.Label129.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label129.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label129.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label129.Location = New System.Drawing.Point(131, 60)
		Me.Label129.Name = "Label129"
		Me.Label129.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label129.Size = New System.Drawing.Size(73, 17)
		Me.Label129.TabIndex = 2410
		Me.Label129.Text = "Payment"
		Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.chkChangeRate101.AutoSize = True
		Me.chkChangeRate101.BackColor = System.Drawing.Color.Transparent
		Me.chkChangeRate101.Location = New System.Drawing.Point(718, 79)
		Me.chkChangeRate101.Name = "chkChangeRate101"
		Me.chkChangeRate101.Size = New System.Drawing.Size(89, 17)
		Me.chkChangeRate101.TabIndex = 2418
		Me.chkChangeRate101.TabStop = False
		Me.chkChangeRate101.Text = "Change Rate"
		Me.chkChangeRate101.UseVisualStyleBackColor = False
		Me.Label130.BackColor = System.Drawing.Color.Transparent
		Me.Label130.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label130.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label130.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label130.Location = New System.Drawing.Point(61, 60)
		Me.Label130.Name = "Label130"
		Me.Label130.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label130.Size = New System.Drawing.Size(65, 17)
		Me.Label130.TabIndex = 2411
		Me.Label130.Text = "Date"
		Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Label131.BackColor = System.Drawing.Color.Transparent
		Me.Label131.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label131.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label131.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label131.Location = New System.Drawing.Point(653, 60)
		Me.Label131.Name = "Label131"
		Me.Label131.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label131.Size = New System.Drawing.Size(60, 17)
		Me.Label131.TabIndex = 2417
		Me.Label131.Text = "APR"
		Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Label132.BackColor = System.Drawing.Color.Transparent
		Me.Label132.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label132.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label132.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label132.Location = New System.Drawing.Point(415, 47)
		Me.Label132.Name = "Label132"
		Me.Label132.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label132.Size = New System.Drawing.Size(64, 28)
		Me.Label132.TabIndex = 2412
		Me.Label132.Text = "Applied to Court Costs"
		Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.txtAPR101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAPR101.Location = New System.Drawing.Point(653, 77)
		Me.txtAPR101.MaxLength = 10
		Me.txtAPR101.Name = "txtAPR101"
		Me.txtAPR101.Size = New System.Drawing.Size(60, 20)
		Me.txtAPR101.TabIndex = 2416
		Me.txtAPR101.TabStop = False
		Me.txtAPR101.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label133.BackColor = System.Drawing.Color.Transparent
		Me.Label133.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label133.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label133.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label133.Location = New System.Drawing.Point(564, 47)
		Me.Label133.Name = "Label133"
		Me.Label133.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label133.Size = New System.Drawing.Size(73, 28)
		Me.Label133.TabIndex = 2413
		Me.Label133.Text = "Interest Since Last Payment"
		Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.Label134.BackColor = System.Drawing.Color.Transparent
		Me.Label134.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label134.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label134.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label134.Location = New System.Drawing.Point(498, 33)
		Me.Label134.Name = "Label134"
		Me.Label134.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label134.Size = New System.Drawing.Size(64, 42)
		Me.Label134.TabIndex = 2415
		Me.Label134.Text = "Applied to Interest and Principal"
		Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.lblTotalIntPrin101.BackColor = System.Drawing.SystemColors.Info
		Me.lblTotalIntPrin101.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblTotalIntPrin101.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblTotalIntPrin101.Font = New System.Drawing.Font("Arial", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblTotalIntPrin101.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblTotalIntPrin101.Location = New System.Drawing.Point(500, 77)
		Me.lblTotalIntPrin101.Name = "lblTotalIntPrin101"
		Me.lblTotalIntPrin101.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblTotalIntPrin101.Size = New System.Drawing.Size(60, 19)
		Me.lblTotalIntPrin101.TabIndex = 2414
		Me.lblTotalIntPrin101.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.TabPage7.BackgroundImage = CType(My.Resources.Resources.lgrey016, System.Drawing.Image)
		Me.TabPage7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.TabPage7.Controls.Add(Me.txtPaidBy140)
		Me.TabPage7.Controls.Add(Me.txtPaidBy139)
		Me.TabPage7.Controls.Add(Me.txtPaidBy138)
		Me.TabPage7.Controls.Add(Me.txtPaidBy137)
		Me.TabPage7.Controls.Add(Me.txtPaidBy136)
		Me.TabPage7.Controls.Add(Me.txtPaidBy135)
		Me.TabPage7.Controls.Add(Me.txtPaidBy134)
		Me.TabPage7.Controls.Add(Me.txtPaidBy133)
		Me.TabPage7.Controls.Add(Me.txtPaidBy132)
		Me.TabPage7.Controls.Add(Me.txtPaidBy131)
		Me.TabPage7.Controls.Add(Me.txtPaidBy130)
		Me.TabPage7.Controls.Add(Me.txtPaidBy129)
		Me.TabPage7.Controls.Add(Me.txtPaidBy128)
		Me.TabPage7.Controls.Add(Me.txtPaidBy127)
		Me.TabPage7.Controls.Add(Me.txtPaidBy126)
		Me.TabPage7.Controls.Add(Me.txtPaidBy125)
		Me.TabPage7.Controls.Add(Me.txtPaidBy124)
		Me.TabPage7.Controls.Add(Me.txtPaidBy123)
		Me.TabPage7.Controls.Add(Me.txtPaidBy122)
		Me.TabPage7.Controls.Add(Me.txtPaidBy121)
		Me.TabPage7.Controls.Add(Me.txtAccountType140)
		Me.TabPage7.Controls.Add(Me.txtAccountType139)
		Me.TabPage7.Controls.Add(Me.txtAccountType138)
		Me.TabPage7.Controls.Add(Me.txtAccountType137)
		Me.TabPage7.Controls.Add(Me.txtAccountType136)
		Me.TabPage7.Controls.Add(Me.txtAccountType135)
		Me.TabPage7.Controls.Add(Me.txtAccountType134)
		Me.TabPage7.Controls.Add(Me.txtAccountType133)
		Me.TabPage7.Controls.Add(Me.txtAccountType132)
		Me.TabPage7.Controls.Add(Me.txtAccountType131)
		Me.TabPage7.Controls.Add(Me.txtAccountType130)
		Me.TabPage7.Controls.Add(Me.txtAccountType129)
		Me.TabPage7.Controls.Add(Me.txtAccountType128)
		Me.TabPage7.Controls.Add(Me.txtAccountType127)
		Me.TabPage7.Controls.Add(Me.txtAccountType126)
		Me.TabPage7.Controls.Add(Me.txtAccountType125)
		Me.TabPage7.Controls.Add(Me.txtAccountType124)
		Me.TabPage7.Controls.Add(Me.txtAccountType123)
		Me.TabPage7.Controls.Add(Me.txtAccountType122)
		Me.TabPage7.Controls.Add(Me.Label137)
		Me.TabPage7.Controls.Add(Me.txtAccountType121)
		Me.TabPage7.Controls.Add(Me.cboDebtorPay140)
		Me.TabPage7.Controls.Add(Me.cboDebtorPay139)
		Me.TabPage7.Controls.Add(Me.cboDebtorPay138)
		Me.TabPage7.Controls.Add(Me.cboDebtorPay137)
		Me.TabPage7.Controls.Add(Me.cboDebtorPay136)
		Me.TabPage7.Controls.Add(Me.cboDebtorPay135)
		Me.TabPage7.Controls.Add(Me.cboDebtorPay134)
		Me.TabPage7.Controls.Add(Me.cboDebtorPay133)
		Me.TabPage7.Controls.Add(Me.cboDebtorPay132)
		Me.TabPage7.Controls.Add(Me.cboDebtorPay131)
		Me.TabPage7.Controls.Add(Me.cboDebtorPay130)
		Me.TabPage7.Controls.Add(Me.cboDebtorPay129)
		Me.TabPage7.Controls.Add(Me.cboDebtorPay128)
		Me.TabPage7.Controls.Add(Me.cboDebtorPay127)
		Me.TabPage7.Controls.Add(Me.cboDebtorPay126)
		Me.TabPage7.Controls.Add(Me.cboDebtorPay125)
		Me.TabPage7.Controls.Add(Me.cboDebtorPay124)
		Me.TabPage7.Controls.Add(Me.cboDebtorPay123)
		Me.TabPage7.Controls.Add(Me.cboDebtorPay122)
		Me.TabPage7.Controls.Add(Me.Label138)
		Me.TabPage7.Controls.Add(Me.cboDebtorPay121)
		Me.TabPage7.Controls.Add(Me.Label140)
		Me.TabPage7.Controls.Add(Me.Label141)
		Me.TabPage7.Controls.Add(Me.Label142)
		Me.TabPage7.Controls.Add(Me.Label143)
		Me.TabPage7.Controls.Add(Me.chkDelete140)
		Me.TabPage7.Controls.Add(Me.txtRecoveryFees140)
		Me.TabPage7.Controls.Add(Me.txtDate140)
		Me.TabPage7.Controls.Add(Me.txtCourtCosts140)
		Me.TabPage7.Controls.Add(Me.txtCreditorFees140)
		Me.TabPage7.Controls.Add(Me.txtRebate140)
		Me.TabPage7.Controls.Add(Me.txtPayment140)
		Me.TabPage7.Controls.Add(Me.lblInterestSince140)
		Me.TabPage7.Controls.Add(Me.chkChangeRate140)
		Me.TabPage7.Controls.Add(Me.txtAPR140)
		Me.TabPage7.Controls.Add(Me.lblTotalIntPrin140)
		Me.TabPage7.Controls.Add(Me.chkDelete139)
		Me.TabPage7.Controls.Add(Me.txtRecoveryFees139)
		Me.TabPage7.Controls.Add(Me.txtDate139)
		Me.TabPage7.Controls.Add(Me.txtCourtCosts139)
		Me.TabPage7.Controls.Add(Me.txtCreditorFees139)
		Me.TabPage7.Controls.Add(Me.txtRebate139)
		Me.TabPage7.Controls.Add(Me.txtPayment139)
		Me.TabPage7.Controls.Add(Me.lblInterestSince139)
		Me.TabPage7.Controls.Add(Me.chkChangeRate139)
		Me.TabPage7.Controls.Add(Me.txtAPR139)
		Me.TabPage7.Controls.Add(Me.lblTotalIntPrin139)
		Me.TabPage7.Controls.Add(Me.chkDelete133)
		Me.TabPage7.Controls.Add(Me.chkDelete134)
		Me.TabPage7.Controls.Add(Me.chkDelete135)
		Me.TabPage7.Controls.Add(Me.chkDelete136)
		Me.TabPage7.Controls.Add(Me.chkDelete137)
		Me.TabPage7.Controls.Add(Me.chkDelete138)
		Me.TabPage7.Controls.Add(Me.chkDelete132)
		Me.TabPage7.Controls.Add(Me.chkDelete131)
		Me.TabPage7.Controls.Add(Me.txtRecoveryFees138)
		Me.TabPage7.Controls.Add(Me.txtDate138)
		Me.TabPage7.Controls.Add(Me.txtCourtCosts138)
		Me.TabPage7.Controls.Add(Me.txtCreditorFees138)
		Me.TabPage7.Controls.Add(Me.txtRebate138)
		Me.TabPage7.Controls.Add(Me.txtPayment138)
		Me.TabPage7.Controls.Add(Me.lblInterestSince138)
		Me.TabPage7.Controls.Add(Me.chkChangeRate138)
		Me.TabPage7.Controls.Add(Me.txtAPR138)
		Me.TabPage7.Controls.Add(Me.lblTotalIntPrin138)
		Me.TabPage7.Controls.Add(Me.txtRecoveryFees137)
		Me.TabPage7.Controls.Add(Me.txtDate137)
		Me.TabPage7.Controls.Add(Me.txtCourtCosts137)
		Me.TabPage7.Controls.Add(Me.txtCreditorFees137)
		Me.TabPage7.Controls.Add(Me.txtRebate137)
		Me.TabPage7.Controls.Add(Me.txtPayment137)
		Me.TabPage7.Controls.Add(Me.lblInterestSince137)
		Me.TabPage7.Controls.Add(Me.chkChangeRate137)
		Me.TabPage7.Controls.Add(Me.txtAPR137)
		Me.TabPage7.Controls.Add(Me.lblTotalIntPrin137)
		Me.TabPage7.Controls.Add(Me.txtRecoveryFees136)
		Me.TabPage7.Controls.Add(Me.txtDate136)
		Me.TabPage7.Controls.Add(Me.txtCourtCosts136)
		Me.TabPage7.Controls.Add(Me.txtCreditorFees136)
		Me.TabPage7.Controls.Add(Me.txtRebate136)
		Me.TabPage7.Controls.Add(Me.txtPayment136)
		Me.TabPage7.Controls.Add(Me.lblInterestSince136)
		Me.TabPage7.Controls.Add(Me.chkChangeRate136)
		Me.TabPage7.Controls.Add(Me.txtAPR136)
		Me.TabPage7.Controls.Add(Me.lblTotalIntPrin136)
		Me.TabPage7.Controls.Add(Me.txtRecoveryFees135)
		Me.TabPage7.Controls.Add(Me.txtDate135)
		Me.TabPage7.Controls.Add(Me.txtCourtCosts135)
		Me.TabPage7.Controls.Add(Me.txtCreditorFees135)
		Me.TabPage7.Controls.Add(Me.txtRebate135)
		Me.TabPage7.Controls.Add(Me.txtPayment135)
		Me.TabPage7.Controls.Add(Me.lblInterestSince135)
		Me.TabPage7.Controls.Add(Me.chkChangeRate135)
		Me.TabPage7.Controls.Add(Me.txtAPR135)
		Me.TabPage7.Controls.Add(Me.lblTotalIntPrin135)
		Me.TabPage7.Controls.Add(Me.txtRecoveryFees134)
		Me.TabPage7.Controls.Add(Me.txtDate134)
		Me.TabPage7.Controls.Add(Me.txtCourtCosts134)
		Me.TabPage7.Controls.Add(Me.txtCreditorFees134)
		Me.TabPage7.Controls.Add(Me.txtRebate134)
		Me.TabPage7.Controls.Add(Me.txtPayment134)
		Me.TabPage7.Controls.Add(Me.lblInterestSince134)
		Me.TabPage7.Controls.Add(Me.chkChangeRate134)
		Me.TabPage7.Controls.Add(Me.txtAPR134)
		Me.TabPage7.Controls.Add(Me.lblTotalIntPrin134)
		Me.TabPage7.Controls.Add(Me.txtRecoveryFees133)
		Me.TabPage7.Controls.Add(Me.txtDate133)
		Me.TabPage7.Controls.Add(Me.txtCourtCosts133)
		Me.TabPage7.Controls.Add(Me.txtCreditorFees133)
		Me.TabPage7.Controls.Add(Me.txtRebate133)
		Me.TabPage7.Controls.Add(Me.txtPayment133)
		Me.TabPage7.Controls.Add(Me.lblInterestSince133)
		Me.TabPage7.Controls.Add(Me.chkChangeRate133)
		Me.TabPage7.Controls.Add(Me.txtAPR133)
		Me.TabPage7.Controls.Add(Me.lblTotalIntPrin133)
		Me.TabPage7.Controls.Add(Me.txtRecoveryFees132)
		Me.TabPage7.Controls.Add(Me.txtDate132)
		Me.TabPage7.Controls.Add(Me.txtCourtCosts132)
		Me.TabPage7.Controls.Add(Me.txtCreditorFees132)
		Me.TabPage7.Controls.Add(Me.txtRebate132)
		Me.TabPage7.Controls.Add(Me.txtPayment132)
		Me.TabPage7.Controls.Add(Me.lblInterestSince132)
		Me.TabPage7.Controls.Add(Me.chkChangeRate132)
		Me.TabPage7.Controls.Add(Me.txtAPR132)
		Me.TabPage7.Controls.Add(Me.lblTotalIntPrin132)
		Me.TabPage7.Controls.Add(Me.txtRecoveryFees131)
		Me.TabPage7.Controls.Add(Me.txtDate131)
		Me.TabPage7.Controls.Add(Me.txtCourtCosts131)
		Me.TabPage7.Controls.Add(Me.txtCreditorFees131)
		Me.TabPage7.Controls.Add(Me.txtRebate131)
		Me.TabPage7.Controls.Add(Me.txtPayment131)
		Me.TabPage7.Controls.Add(Me.lblInterestSince131)
		Me.TabPage7.Controls.Add(Me.chkChangeRate131)
		Me.TabPage7.Controls.Add(Me.txtAPR131)
		Me.TabPage7.Controls.Add(Me.lblTotalIntPrin131)
		Me.TabPage7.Controls.Add(Me.Label174)
		Me.TabPage7.Controls.Add(Me.lblOwedCourtCosts7)
		Me.TabPage7.Controls.Add(Me.lblOwedCreditorFees7)
		Me.TabPage7.Controls.Add(Me.chkDelete123)
		Me.TabPage7.Controls.Add(Me.lblOwedRecoveryFees7)
		Me.TabPage7.Controls.Add(Me.chkDelete124)
		Me.TabPage7.Controls.Add(Me.chkDelete125)
		Me.TabPage7.Controls.Add(Me.chkDelete126)
		Me.TabPage7.Controls.Add(Me.chkDelete127)
		Me.TabPage7.Controls.Add(Me.chkDelete128)
		Me.TabPage7.Controls.Add(Me.chkDelete129)
		Me.TabPage7.Controls.Add(Me.chkDelete130)
		Me.TabPage7.Controls.Add(Me.chkDelete122)
		Me.TabPage7.Controls.Add(Me.Label178)
		Me.TabPage7.Controls.Add(Me.chkDelete121)
		Me.TabPage7.Controls.Add(Me.txtRecoveryFees130)
		Me.TabPage7.Controls.Add(Me.txtDate130)
		Me.TabPage7.Controls.Add(Me.txtCourtCosts130)
		Me.TabPage7.Controls.Add(Me.txtCreditorFees130)
		Me.TabPage7.Controls.Add(Me.txtRebate130)
		Me.TabPage7.Controls.Add(Me.txtPayment130)
		Me.TabPage7.Controls.Add(Me.lblInterestSince130)
		Me.TabPage7.Controls.Add(Me.chkChangeRate130)
		Me.TabPage7.Controls.Add(Me.txtAPR130)
		Me.TabPage7.Controls.Add(Me.lblTotalIntPrin130)
		Me.TabPage7.Controls.Add(Me.txtRecoveryFees129)
		Me.TabPage7.Controls.Add(Me.txtDate129)
		Me.TabPage7.Controls.Add(Me.txtCourtCosts129)
		Me.TabPage7.Controls.Add(Me.txtCreditorFees129)
		Me.TabPage7.Controls.Add(Me.txtRebate129)
		Me.TabPage7.Controls.Add(Me.txtPayment129)
		Me.TabPage7.Controls.Add(Me.lblInterestSince129)
		Me.TabPage7.Controls.Add(Me.chkChangeRate129)
		Me.TabPage7.Controls.Add(Me.txtAPR129)
		Me.TabPage7.Controls.Add(Me.lblTotalIntPrin129)
		Me.TabPage7.Controls.Add(Me.txtRecoveryFees128)
		Me.TabPage7.Controls.Add(Me.txtDate128)
		Me.TabPage7.Controls.Add(Me.txtCourtCosts128)
		Me.TabPage7.Controls.Add(Me.txtCreditorFees128)
		Me.TabPage7.Controls.Add(Me.txtRebate128)
		Me.TabPage7.Controls.Add(Me.txtPayment128)
		Me.TabPage7.Controls.Add(Me.lblInterestSince128)
		Me.TabPage7.Controls.Add(Me.chkChangeRate128)
		Me.TabPage7.Controls.Add(Me.txtAPR128)
		Me.TabPage7.Controls.Add(Me.lblTotalIntPrin128)
		Me.TabPage7.Controls.Add(Me.txtRecoveryFees127)
		Me.TabPage7.Controls.Add(Me.txtDate127)
		Me.TabPage7.Controls.Add(Me.txtCourtCosts127)
		Me.TabPage7.Controls.Add(Me.txtCreditorFees127)
		Me.TabPage7.Controls.Add(Me.txtRebate127)
		Me.TabPage7.Controls.Add(Me.txtPayment127)
		Me.TabPage7.Controls.Add(Me.lblInterestSince127)
		Me.TabPage7.Controls.Add(Me.chkChangeRate127)
		Me.TabPage7.Controls.Add(Me.txtAPR127)
		Me.TabPage7.Controls.Add(Me.lblTotalIntPrin127)
		Me.TabPage7.Controls.Add(Me.txtRecoveryFees126)
		Me.TabPage7.Controls.Add(Me.txtDate126)
		Me.TabPage7.Controls.Add(Me.txtCourtCosts126)
		Me.TabPage7.Controls.Add(Me.txtCreditorFees126)
		Me.TabPage7.Controls.Add(Me.txtRebate126)
		Me.TabPage7.Controls.Add(Me.txtPayment126)
		Me.TabPage7.Controls.Add(Me.lblInterestSince126)
		Me.TabPage7.Controls.Add(Me.chkChangeRate126)
		Me.TabPage7.Controls.Add(Me.txtAPR126)
		Me.TabPage7.Controls.Add(Me.lblTotalIntPrin126)
		Me.TabPage7.Controls.Add(Me.txtRecoveryFees125)
		Me.TabPage7.Controls.Add(Me.txtDate125)
		Me.TabPage7.Controls.Add(Me.txtCourtCosts125)
		Me.TabPage7.Controls.Add(Me.txtCreditorFees125)
		Me.TabPage7.Controls.Add(Me.txtRebate125)
		Me.TabPage7.Controls.Add(Me.txtPayment125)
		Me.TabPage7.Controls.Add(Me.lblInterestSince125)
		Me.TabPage7.Controls.Add(Me.chkChangeRate125)
		Me.TabPage7.Controls.Add(Me.txtAPR125)
		Me.TabPage7.Controls.Add(Me.lblTotalIntPrin125)
		Me.TabPage7.Controls.Add(Me.txtRecoveryFees124)
		Me.TabPage7.Controls.Add(Me.txtDate124)
		Me.TabPage7.Controls.Add(Me.txtCourtCosts124)
		Me.TabPage7.Controls.Add(Me.txtCreditorFees124)
		Me.TabPage7.Controls.Add(Me.txtRebate124)
		Me.TabPage7.Controls.Add(Me.txtPayment124)
		Me.TabPage7.Controls.Add(Me.lblInterestSince124)
		Me.TabPage7.Controls.Add(Me.chkChangeRate124)
		Me.TabPage7.Controls.Add(Me.txtAPR124)
		Me.TabPage7.Controls.Add(Me.lblTotalIntPrin124)
		Me.TabPage7.Controls.Add(Me.txtRecoveryFees123)
		Me.TabPage7.Controls.Add(Me.txtDate123)
		Me.TabPage7.Controls.Add(Me.txtCourtCosts123)
		Me.TabPage7.Controls.Add(Me.txtCreditorFees123)
		Me.TabPage7.Controls.Add(Me.txtRebate123)
		Me.TabPage7.Controls.Add(Me.txtPayment123)
		Me.TabPage7.Controls.Add(Me.lblInterestSince123)
		Me.TabPage7.Controls.Add(Me.chkChangeRate123)
		Me.TabPage7.Controls.Add(Me.txtAPR123)
		Me.TabPage7.Controls.Add(Me.lblTotalIntPrin123)
		Me.TabPage7.Controls.Add(Me.txtRecoveryFees122)
		Me.TabPage7.Controls.Add(Me.txtDate122)
		Me.TabPage7.Controls.Add(Me.txtCourtCosts122)
		Me.TabPage7.Controls.Add(Me.txtCreditorFees122)
		Me.TabPage7.Controls.Add(Me.txtRebate122)
		Me.TabPage7.Controls.Add(Me.txtPayment122)
		Me.TabPage7.Controls.Add(Me.lblInterestSince122)
		Me.TabPage7.Controls.Add(Me.chkChangeRate122)
		Me.TabPage7.Controls.Add(Me.txtAPR122)
		Me.TabPage7.Controls.Add(Me.lblTotalIntPrin122)
		Me.TabPage7.Controls.Add(Me.txtRecoveryFees121)
		Me.TabPage7.Controls.Add(Me.txtDate121)
		Me.TabPage7.Controls.Add(Me.txtCourtCosts121)
		Me.TabPage7.Controls.Add(Me.txtCreditorFees121)
		Me.TabPage7.Controls.Add(Me.txtRebate121)
		Me.TabPage7.Controls.Add(Me.txtPayment121)
		Me.TabPage7.Controls.Add(Me.lblInterestSince121)
		Me.TabPage7.Controls.Add(Me.Label198)
		Me.TabPage7.Controls.Add(Me.Label199)
		Me.TabPage7.Controls.Add(Me.Label200)
		Me.TabPage7.Controls.Add(Me.Label201)
		Me.TabPage7.Controls.Add(Me.Label202)
		Me.TabPage7.Controls.Add(Me.chkChangeRate121)
		Me.TabPage7.Controls.Add(Me.Label203)
		Me.TabPage7.Controls.Add(Me.Label204)
		Me.TabPage7.Controls.Add(Me.Label205)
		Me.TabPage7.Controls.Add(Me.txtAPR121)
		Me.TabPage7.Controls.Add(Me.Label206)
		Me.TabPage7.Controls.Add(Me.Label207)
		Me.TabPage7.Controls.Add(Me.lblTotalIntPrin121)
		Me.TabPage7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TabPage7.Location = New System.Drawing.Point(4, 36)
		Me.TabPage7.Name = "TabPage7"
		Me.TabPage7.Size = New System.Drawing.Size(984, 558)
		Me.TabPage7.TabIndex = 6
		Me.TabPage7.Text = "  Page 7  "
		Me.TabPage7.UseVisualStyleBackColor = True
		Me.txtPaidBy140.Enabled = False
		Me.txtPaidBy140.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPaidBy140.Location = New System.Drawing.Point(762, 534)
		Me.txtPaidBy140.MaxLength = 0
		Me.txtPaidBy140.Name = "txtPaidBy140"
		Me.txtPaidBy140.Size = New System.Drawing.Size(45, 20)
		Me.txtPaidBy140.TabIndex = 2586
		Me.txtPaidBy140.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtPaidBy140.Visible = False
		Me.txtPaidBy139.Enabled = False
		Me.txtPaidBy139.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPaidBy139.Location = New System.Drawing.Point(762, 510)
		Me.txtPaidBy139.MaxLength = 0
		Me.txtPaidBy139.Name = "txtPaidBy139"
		Me.txtPaidBy139.Size = New System.Drawing.Size(45, 20)
		Me.txtPaidBy139.TabIndex = 2585
		Me.txtPaidBy139.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtPaidBy139.Visible = False
		Me.txtPaidBy138.Enabled = False
	End Sub
#End Region
End Class
