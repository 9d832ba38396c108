Partial Class FrmPayments
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Me.lblTotalIntPrin20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin20.Location = New System.Drawing.Point(500, 532)
        Me.lblTotalIntPrin20.Name = "lblTotalIntPrin20"
        Me.lblTotalIntPrin20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin20.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin20.TabIndex = 1676
        Me.lblTotalIntPrin20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkDelete19
        '
        Me.chkDelete19.AutoSize = True
        Me.chkDelete19.Location = New System.Drawing.Point(26, 511)
        Me.chkDelete19.Name = "chkDelete19"
        Me.chkDelete19.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete19.TabIndex = 1668
        Me.chkDelete19.TabStop = False
        Me.chkDelete19.UseVisualStyleBackColor = True
        '
        'txtRecoveryFees19
        '
        Me.txtRecoveryFees19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees19.Location = New System.Drawing.Point(287, 508)
        Me.txtRecoveryFees19.MaxLength = 16
        Me.txtRecoveryFees19.Name = "txtRecoveryFees19"
        Me.txtRecoveryFees19.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees19.TabIndex = 116
        Me.txtRecoveryFees19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate19
        '
        Me.txtDate19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate19.Location = New System.Drawing.Point(61, 508)
        Me.txtDate19.MaxLength = 10
        Me.txtDate19.Name = "txtDate19"
        Me.txtDate19.Size = New System.Drawing.Size(68, 20)
        Me.txtDate19.TabIndex = 113
        Me.txtDate19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts19
        '
        Me.txtCourtCosts19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts19.Location = New System.Drawing.Point(417, 508)
        Me.txtCourtCosts19.MaxLength = 16
        Me.txtCourtCosts19.Name = "txtCourtCosts19"
        Me.txtCourtCosts19.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts19.TabIndex = 118
        Me.txtCourtCosts19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees19
        '
        Me.txtCreditorFees19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees19.Location = New System.Drawing.Point(352, 508)
        Me.txtCreditorFees19.MaxLength = 16
        Me.txtCreditorFees19.Name = "txtCreditorFees19"
        Me.txtCreditorFees19.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees19.TabIndex = 117
        Me.txtCreditorFees19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate19
        '
        Me.txtRebate19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate19.Location = New System.Drawing.Point(209, 508)
        Me.txtRebate19.MaxLength = 16
        Me.txtRebate19.Name = "txtRebate19"
        Me.txtRebate19.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate19.TabIndex = 115
        Me.txtRebate19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment19
        '
        Me.txtPayment19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment19.Location = New System.Drawing.Point(131, 508)
        Me.txtPayment19.MaxLength = 16
        Me.txtPayment19.Name = "txtPayment19"
        Me.txtPayment19.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment19.TabIndex = 114
        Me.txtPayment19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince19
        '
        Me.lblInterestSince19.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince19.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince19.Location = New System.Drawing.Point(570, 508)
        Me.lblInterestSince19.Name = "lblInterestSince19"
        Me.lblInterestSince19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince19.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince19.TabIndex = 1664
        Me.lblInterestSince19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate19
        '
        Me.chkChangeRate19.AutoSize = True
        Me.chkChangeRate19.Location = New System.Drawing.Point(718, 510)
        Me.chkChangeRate19.Name = "chkChangeRate19"
        Me.chkChangeRate19.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate19.TabIndex = 1667
        Me.chkChangeRate19.TabStop = False
        Me.chkChangeRate19.Text = "Change Rate"
        Me.chkChangeRate19.UseVisualStyleBackColor = True
        '
        'txtAPR19
        '
        Me.txtAPR19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR19.Location = New System.Drawing.Point(653, 508)
        Me.txtAPR19.MaxLength = 10
        Me.txtAPR19.Name = "txtAPR19"
        Me.txtAPR19.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR19.TabIndex = 1666
        Me.txtAPR19.TabStop = False
        Me.txtAPR19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin19
        '
        Me.lblTotalIntPrin19.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin19.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin19.Location = New System.Drawing.Point(500, 508)
        Me.lblTotalIntPrin19.Name = "lblTotalIntPrin19"
        Me.lblTotalIntPrin19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin19.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin19.TabIndex = 1665
        Me.lblTotalIntPrin19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkDelete13
        '
        Me.chkDelete13.AutoSize = True
        Me.chkDelete13.Location = New System.Drawing.Point(26, 367)
        Me.chkDelete13.Name = "chkDelete13"
        Me.chkDelete13.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete13.TabIndex = 1657
        Me.chkDelete13.TabStop = False
        Me.chkDelete13.UseVisualStyleBackColor = True
        '
        'chkDelete14
        '
        Me.chkDelete14.AutoSize = True
        Me.chkDelete14.Location = New System.Drawing.Point(26, 391)
        Me.chkDelete14.Name = "chkDelete14"
        Me.chkDelete14.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete14.TabIndex = 1656
        Me.chkDelete14.TabStop = False
        Me.chkDelete14.UseVisualStyleBackColor = True
        '
        'chkDelete15
        '
        Me.chkDelete15.AutoSize = True
        Me.chkDelete15.Location = New System.Drawing.Point(26, 415)
        Me.chkDelete15.Name = "chkDelete15"
        Me.chkDelete15.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete15.TabIndex = 1655
        Me.chkDelete15.TabStop = False
        Me.chkDelete15.UseVisualStyleBackColor = True
        '
        'chkDelete16
        '
        Me.chkDelete16.AutoSize = True
        Me.chkDelete16.Location = New System.Drawing.Point(26, 439)
        Me.chkDelete16.Name = "chkDelete16"
        Me.chkDelete16.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete16.TabIndex = 1654
        Me.chkDelete16.TabStop = False
        Me.chkDelete16.UseVisualStyleBackColor = True
        '
        'chkDelete17
        '
        Me.chkDelete17.AutoSize = True
        Me.chkDelete17.Location = New System.Drawing.Point(26, 463)
        Me.chkDelete17.Name = "chkDelete17"
        Me.chkDelete17.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete17.TabIndex = 1653
        Me.chkDelete17.TabStop = False
        Me.chkDelete17.UseVisualStyleBackColor = True
        '
        'chkDelete18
        '
        Me.chkDelete18.AutoSize = True
        Me.chkDelete18.Location = New System.Drawing.Point(26, 487)
        Me.chkDelete18.Name = "chkDelete18"
        Me.chkDelete18.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete18.TabIndex = 1652
        Me.chkDelete18.TabStop = False
        Me.chkDelete18.UseVisualStyleBackColor = True
        '
        'chkDelete12
        '
        Me.chkDelete12.AutoSize = True
        Me.chkDelete12.Location = New System.Drawing.Point(26, 343)
        Me.chkDelete12.Name = "chkDelete12"
        Me.chkDelete12.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete12.TabIndex = 1651
        Me.chkDelete12.TabStop = False
        Me.chkDelete12.UseVisualStyleBackColor = True
        '
        'chkDelete11
        '
        Me.chkDelete11.AutoSize = True
        Me.chkDelete11.Location = New System.Drawing.Point(26, 319)
        Me.chkDelete11.Name = "chkDelete11"
        Me.chkDelete11.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete11.TabIndex = 1650
        Me.chkDelete11.TabStop = False
        Me.chkDelete11.UseVisualStyleBackColor = True
        '
        'txtRecoveryFees18
        '
        Me.txtRecoveryFees18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees18.Location = New System.Drawing.Point(287, 484)
        Me.txtRecoveryFees18.MaxLength = 16
        Me.txtRecoveryFees18.Name = "txtRecoveryFees18"
        Me.txtRecoveryFees18.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees18.TabIndex = 110
        Me.txtRecoveryFees18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate18
        '
        Me.txtDate18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate18.Location = New System.Drawing.Point(61, 484)
        Me.txtDate18.MaxLength = 10
        Me.txtDate18.Name = "txtDate18"
        Me.txtDate18.Size = New System.Drawing.Size(68, 20)
        Me.txtDate18.TabIndex = 107
        Me.txtDate18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts18
        '
        Me.txtCourtCosts18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts18.Location = New System.Drawing.Point(417, 484)
        Me.txtCourtCosts18.MaxLength = 16
        Me.txtCourtCosts18.Name = "txtCourtCosts18"
        Me.txtCourtCosts18.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts18.TabIndex = 112
        Me.txtCourtCosts18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees18
        '
        Me.txtCreditorFees18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees18.Location = New System.Drawing.Point(352, 484)
        Me.txtCreditorFees18.MaxLength = 16
        Me.txtCreditorFees18.Name = "txtCreditorFees18"
        Me.txtCreditorFees18.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees18.TabIndex = 111
        Me.txtCreditorFees18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate18
        '
        Me.txtRebate18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate18.Location = New System.Drawing.Point(209, 484)
        Me.txtRebate18.MaxLength = 16
        Me.txtRebate18.Name = "txtRebate18"
        Me.txtRebate18.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate18.TabIndex = 109
        Me.txtRebate18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment18
        '
        Me.txtPayment18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment18.Location = New System.Drawing.Point(131, 484)
        Me.txtPayment18.MaxLength = 16
        Me.txtPayment18.Name = "txtPayment18"
        Me.txtPayment18.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment18.TabIndex = 108
        Me.txtPayment18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince18
        '
        Me.lblInterestSince18.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince18.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince18.Location = New System.Drawing.Point(570, 484)
        Me.lblInterestSince18.Name = "lblInterestSince18"
        Me.lblInterestSince18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince18.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince18.TabIndex = 1646
        Me.lblInterestSince18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate18
        '
        Me.chkChangeRate18.AutoSize = True
        Me.chkChangeRate18.Location = New System.Drawing.Point(718, 486)
        Me.chkChangeRate18.Name = "chkChangeRate18"
        Me.chkChangeRate18.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate18.TabIndex = 1649
        Me.chkChangeRate18.TabStop = False
        Me.chkChangeRate18.Text = "Change Rate"
        Me.chkChangeRate18.UseVisualStyleBackColor = True
        '
        'txtAPR18
        '
        Me.txtAPR18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR18.Location = New System.Drawing.Point(653, 484)
        Me.txtAPR18.MaxLength = 10
        Me.txtAPR18.Name = "txtAPR18"
        Me.txtAPR18.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR18.TabIndex = 1648
        Me.txtAPR18.TabStop = False
        Me.txtAPR18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin18
        '
        Me.lblTotalIntPrin18.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin18.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin18.Location = New System.Drawing.Point(500, 484)
        Me.lblTotalIntPrin18.Name = "lblTotalIntPrin18"
        Me.lblTotalIntPrin18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin18.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin18.TabIndex = 1647
        Me.lblTotalIntPrin18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees17
        '
        Me.txtRecoveryFees17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees17.Location = New System.Drawing.Point(287, 460)
        Me.txtRecoveryFees17.MaxLength = 16
        Me.txtRecoveryFees17.Name = "txtRecoveryFees17"
        Me.txtRecoveryFees17.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees17.TabIndex = 104
        Me.txtRecoveryFees17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate17
        '
        Me.txtDate17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate17.Location = New System.Drawing.Point(61, 460)
        Me.txtDate17.MaxLength = 10
        Me.txtDate17.Name = "txtDate17"
        Me.txtDate17.Size = New System.Drawing.Size(68, 20)
        Me.txtDate17.TabIndex = 101
        Me.txtDate17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts17
        '
        Me.txtCourtCosts17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts17.Location = New System.Drawing.Point(417, 460)
        Me.txtCourtCosts17.MaxLength = 16
        Me.txtCourtCosts17.Name = "txtCourtCosts17"
        Me.txtCourtCosts17.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts17.TabIndex = 106
        Me.txtCourtCosts17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees17
        '
        Me.txtCreditorFees17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees17.Location = New System.Drawing.Point(352, 460)
        Me.txtCreditorFees17.MaxLength = 16
        Me.txtCreditorFees17.Name = "txtCreditorFees17"
        Me.txtCreditorFees17.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees17.TabIndex = 105
        Me.txtCreditorFees17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate17
        '
        Me.txtRebate17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate17.Location = New System.Drawing.Point(209, 460)
        Me.txtRebate17.MaxLength = 16
        Me.txtRebate17.Name = "txtRebate17"
        Me.txtRebate17.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate17.TabIndex = 103
        Me.txtRebate17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment17
        '
        Me.txtPayment17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment17.Location = New System.Drawing.Point(131, 460)
        Me.txtPayment17.MaxLength = 16
        Me.txtPayment17.Name = "txtPayment17"
        Me.txtPayment17.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment17.TabIndex = 102
        Me.txtPayment17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince17
        '
        Me.lblInterestSince17.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince17.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince17.Location = New System.Drawing.Point(570, 460)
        Me.lblInterestSince17.Name = "lblInterestSince17"
        Me.lblInterestSince17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince17.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince17.TabIndex = 1636
        Me.lblInterestSince17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate17
        '
        Me.chkChangeRate17.AutoSize = True
        Me.chkChangeRate17.Location = New System.Drawing.Point(718, 462)
        Me.chkChangeRate17.Name = "chkChangeRate17"
        Me.chkChangeRate17.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate17.TabIndex = 1639
        Me.chkChangeRate17.TabStop = False
        Me.chkChangeRate17.Text = "Change Rate"
        Me.chkChangeRate17.UseVisualStyleBackColor = True
        '
        'txtAPR17
        '
        Me.txtAPR17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR17.Location = New System.Drawing.Point(653, 460)
        Me.txtAPR17.MaxLength = 10
        Me.txtAPR17.Name = "txtAPR17"
        Me.txtAPR17.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR17.TabIndex = 1638
        Me.txtAPR17.TabStop = False
        Me.txtAPR17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin17
        '
        Me.lblTotalIntPrin17.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin17.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin17.Location = New System.Drawing.Point(500, 460)
        Me.lblTotalIntPrin17.Name = "lblTotalIntPrin17"
        Me.lblTotalIntPrin17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin17.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin17.TabIndex = 1637
        Me.lblTotalIntPrin17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees16
        '
        Me.txtRecoveryFees16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees16.Location = New System.Drawing.Point(287, 436)
        Me.txtRecoveryFees16.MaxLength = 16
        Me.txtRecoveryFees16.Name = "txtRecoveryFees16"
        Me.txtRecoveryFees16.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees16.TabIndex = 98
        Me.txtRecoveryFees16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate16
        '
        Me.txtDate16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate16.Location = New System.Drawing.Point(61, 436)
        Me.txtDate16.MaxLength = 10
        Me.txtDate16.Name = "txtDate16"
        Me.txtDate16.Size = New System.Drawing.Size(68, 20)
        Me.txtDate16.TabIndex = 95
        Me.txtDate16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts16
        '
        Me.txtCourtCosts16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts16.Location = New System.Drawing.Point(417, 436)
        Me.txtCourtCosts16.MaxLength = 16
        Me.txtCourtCosts16.Name = "txtCourtCosts16"
        Me.txtCourtCosts16.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts16.TabIndex = 100
        Me.txtCourtCosts16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees16
        '
        Me.txtCreditorFees16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees16.Location = New System.Drawing.Point(352, 436)
        Me.txtCreditorFees16.MaxLength = 16
        Me.txtCreditorFees16.Name = "txtCreditorFees16"
        Me.txtCreditorFees16.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees16.TabIndex = 99
        Me.txtCreditorFees16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate16
        '
        Me.txtRebate16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate16.Location = New System.Drawing.Point(209, 436)
        Me.txtRebate16.MaxLength = 16
        Me.txtRebate16.Name = "txtRebate16"
        Me.txtRebate16.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate16.TabIndex = 97
        Me.txtRebate16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment16
        '
        Me.txtPayment16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment16.Location = New System.Drawing.Point(131, 436)
        Me.txtPayment16.MaxLength = 16
        Me.txtPayment16.Name = "txtPayment16"
        Me.txtPayment16.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment16.TabIndex = 96
        Me.txtPayment16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince16
        '
        Me.lblInterestSince16.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince16.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince16.Location = New System.Drawing.Point(570, 436)
        Me.lblInterestSince16.Name = "lblInterestSince16"
        Me.lblInterestSince16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince16.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince16.TabIndex = 1626
        Me.lblInterestSince16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate16
        '
        Me.chkChangeRate16.AutoSize = True
        Me.chkChangeRate16.Location = New System.Drawing.Point(718, 438)
        Me.chkChangeRate16.Name = "chkChangeRate16"
        Me.chkChangeRate16.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate16.TabIndex = 1629
        Me.chkChangeRate16.TabStop = False
        Me.chkChangeRate16.Text = "Change Rate"
        Me.chkChangeRate16.UseVisualStyleBackColor = True
        '
        'txtAPR16
        '
        Me.txtAPR16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR16.Location = New System.Drawing.Point(653, 436)
        Me.txtAPR16.MaxLength = 10
        Me.txtAPR16.Name = "txtAPR16"
        Me.txtAPR16.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR16.TabIndex = 1628
        Me.txtAPR16.TabStop = False
        Me.txtAPR16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin16
        '
        Me.lblTotalIntPrin16.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin16.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin16.Location = New System.Drawing.Point(500, 436)
        Me.lblTotalIntPrin16.Name = "lblTotalIntPrin16"
        Me.lblTotalIntPrin16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin16.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin16.TabIndex = 1627
        Me.lblTotalIntPrin16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees15
        '
        Me.txtRecoveryFees15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees15.Location = New System.Drawing.Point(287, 412)
        Me.txtRecoveryFees15.MaxLength = 16
        Me.txtRecoveryFees15.Name = "txtRecoveryFees15"
        Me.txtRecoveryFees15.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees15.TabIndex = 92
        Me.txtRecoveryFees15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate15
        '
        Me.txtDate15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate15.Location = New System.Drawing.Point(61, 412)
        Me.txtDate15.MaxLength = 10
        Me.txtDate15.Name = "txtDate15"
        Me.txtDate15.Size = New System.Drawing.Size(68, 20)
        Me.txtDate15.TabIndex = 89
        Me.txtDate15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts15
        '
        Me.txtCourtCosts15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts15.Location = New System.Drawing.Point(417, 412)
        Me.txtCourtCosts15.MaxLength = 16
        Me.txtCourtCosts15.Name = "txtCourtCosts15"
        Me.txtCourtCosts15.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts15.TabIndex = 94
        Me.txtCourtCosts15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees15
        '
        Me.txtCreditorFees15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees15.Location = New System.Drawing.Point(352, 412)
        Me.txtCreditorFees15.MaxLength = 16
        Me.txtCreditorFees15.Name = "txtCreditorFees15"
        Me.txtCreditorFees15.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees15.TabIndex = 93
        Me.txtCreditorFees15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate15
        '
        Me.txtRebate15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate15.Location = New System.Drawing.Point(209, 412)
        Me.txtRebate15.MaxLength = 16
        Me.txtRebate15.Name = "txtRebate15"
        Me.txtRebate15.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate15.TabIndex = 91
        Me.txtRebate15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment15
        '
        Me.txtPayment15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment15.Location = New System.Drawing.Point(131, 412)
        Me.txtPayment15.MaxLength = 16
        Me.txtPayment15.Name = "txtPayment15"
        Me.txtPayment15.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment15.TabIndex = 90
        Me.txtPayment15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince15
        '
        Me.lblInterestSince15.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince15.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince15.Location = New System.Drawing.Point(570, 412)
        Me.lblInterestSince15.Name = "lblInterestSince15"
        Me.lblInterestSince15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince15.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince15.TabIndex = 1616
        Me.lblInterestSince15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate15
        '
        Me.chkChangeRate15.AutoSize = True
        Me.chkChangeRate15.Location = New System.Drawing.Point(718, 414)
        Me.chkChangeRate15.Name = "chkChangeRate15"
        Me.chkChangeRate15.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate15.TabIndex = 1619
        Me.chkChangeRate15.TabStop = False
        Me.chkChangeRate15.Text = "Change Rate"
        Me.chkChangeRate15.UseVisualStyleBackColor = True
        '
        'txtAPR15
        '
        Me.txtAPR15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR15.Location = New System.Drawing.Point(653, 412)
        Me.txtAPR15.MaxLength = 10
        Me.txtAPR15.Name = "txtAPR15"
        Me.txtAPR15.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR15.TabIndex = 1618
        Me.txtAPR15.TabStop = False
        Me.txtAPR15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin15
        '
        Me.lblTotalIntPrin15.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin15.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin15.Location = New System.Drawing.Point(500, 412)
        Me.lblTotalIntPrin15.Name = "lblTotalIntPrin15"
        Me.lblTotalIntPrin15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin15.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin15.TabIndex = 1617
        Me.lblTotalIntPrin15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees14
        '
        Me.txtRecoveryFees14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees14.Location = New System.Drawing.Point(287, 388)
        Me.txtRecoveryFees14.MaxLength = 16
        Me.txtRecoveryFees14.Name = "txtRecoveryFees14"
        Me.txtRecoveryFees14.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees14.TabIndex = 86
        Me.txtRecoveryFees14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate14
        '
        Me.txtDate14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate14.Location = New System.Drawing.Point(61, 388)
        Me.txtDate14.MaxLength = 10
        Me.txtDate14.Name = "txtDate14"
        Me.txtDate14.Size = New System.Drawing.Size(68, 20)
        Me.txtDate14.TabIndex = 83
        Me.txtDate14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts14
        '
        Me.txtCourtCosts14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts14.Location = New System.Drawing.Point(417, 388)
        Me.txtCourtCosts14.MaxLength = 16
        Me.txtCourtCosts14.Name = "txtCourtCosts14"
        Me.txtCourtCosts14.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts14.TabIndex = 88
        Me.txtCourtCosts14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees14
        '
        Me.txtCreditorFees14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees14.Location = New System.Drawing.Point(352, 388)
        Me.txtCreditorFees14.MaxLength = 16
        Me.txtCreditorFees14.Name = "txtCreditorFees14"
        Me.txtCreditorFees14.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees14.TabIndex = 87
        Me.txtCreditorFees14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate14
        '
        Me.txtRebate14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate14.Location = New System.Drawing.Point(209, 388)
        Me.txtRebate14.MaxLength = 16
        Me.txtRebate14.Name = "txtRebate14"
        Me.txtRebate14.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate14.TabIndex = 85
        Me.txtRebate14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment14
        '
        Me.txtPayment14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment14.Location = New System.Drawing.Point(131, 388)
        Me.txtPayment14.MaxLength = 16
        Me.txtPayment14.Name = "txtPayment14"
        Me.txtPayment14.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment14.TabIndex = 84
        Me.txtPayment14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince14
        '
        Me.lblInterestSince14.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince14.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince14.Location = New System.Drawing.Point(570, 388)
        Me.lblInterestSince14.Name = "lblInterestSince14"
        Me.lblInterestSince14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince14.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince14.TabIndex = 1606
        Me.lblInterestSince14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate14
        '
        Me.chkChangeRate14.AutoSize = True
        Me.chkChangeRate14.Location = New System.Drawing.Point(718, 390)
        Me.chkChangeRate14.Name = "chkChangeRate14"
        Me.chkChangeRate14.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate14.TabIndex = 1609
        Me.chkChangeRate14.TabStop = False
        Me.chkChangeRate14.Text = "Change Rate"
        Me.chkChangeRate14.UseVisualStyleBackColor = True
        '
        'txtAPR14
        '
        Me.txtAPR14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR14.Location = New System.Drawing.Point(653, 388)
        Me.txtAPR14.MaxLength = 10
        Me.txtAPR14.Name = "txtAPR14"
        Me.txtAPR14.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR14.TabIndex = 1608
        Me.txtAPR14.TabStop = False
        Me.txtAPR14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin14
        '
        Me.lblTotalIntPrin14.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin14.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin14.Location = New System.Drawing.Point(500, 388)
        Me.lblTotalIntPrin14.Name = "lblTotalIntPrin14"
        Me.lblTotalIntPrin14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin14.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin14.TabIndex = 1607
        Me.lblTotalIntPrin14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees13
        '
        Me.txtRecoveryFees13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees13.Location = New System.Drawing.Point(287, 364)
        Me.txtRecoveryFees13.MaxLength = 16
        Me.txtRecoveryFees13.Name = "txtRecoveryFees13"
        Me.txtRecoveryFees13.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees13.TabIndex = 80
        Me.txtRecoveryFees13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate13
        '
        Me.txtDate13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate13.Location = New System.Drawing.Point(61, 364)
        Me.txtDate13.MaxLength = 10
        Me.txtDate13.Name = "txtDate13"
        Me.txtDate13.Size = New System.Drawing.Size(68, 20)
        Me.txtDate13.TabIndex = 77
        Me.txtDate13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts13
        '
        Me.txtCourtCosts13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts13.Location = New System.Drawing.Point(417, 364)
        Me.txtCourtCosts13.MaxLength = 16
        Me.txtCourtCosts13.Name = "txtCourtCosts13"
        Me.txtCourtCosts13.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts13.TabIndex = 82
        Me.txtCourtCosts13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees13
        '
        Me.txtCreditorFees13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees13.Location = New System.Drawing.Point(352, 364)
        Me.txtCreditorFees13.MaxLength = 16
        Me.txtCreditorFees13.Name = "txtCreditorFees13"
        Me.txtCreditorFees13.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees13.TabIndex = 81
        Me.txtCreditorFees13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate13
        '
        Me.txtRebate13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate13.Location = New System.Drawing.Point(209, 364)
        Me.txtRebate13.MaxLength = 16
        Me.txtRebate13.Name = "txtRebate13"
        Me.txtRebate13.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate13.TabIndex = 79
        Me.txtRebate13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment13
        '
        Me.txtPayment13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment13.Location = New System.Drawing.Point(131, 364)
        Me.txtPayment13.MaxLength = 16
        Me.txtPayment13.Name = "txtPayment13"
        Me.txtPayment13.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment13.TabIndex = 78
        Me.txtPayment13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince13
        '
        Me.lblInterestSince13.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince13.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince13.Location = New System.Drawing.Point(570, 364)
        Me.lblInterestSince13.Name = "lblInterestSince13"
        Me.lblInterestSince13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince13.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince13.TabIndex = 1596
        Me.lblInterestSince13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate13
        '
        Me.chkChangeRate13.AutoSize = True
        Me.chkChangeRate13.Location = New System.Drawing.Point(718, 366)
        Me.chkChangeRate13.Name = "chkChangeRate13"
        Me.chkChangeRate13.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate13.TabIndex = 1599
        Me.chkChangeRate13.TabStop = False
        Me.chkChangeRate13.Text = "Change Rate"
        Me.chkChangeRate13.UseVisualStyleBackColor = True
        '
        'txtAPR13
        '
        Me.txtAPR13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR13.Location = New System.Drawing.Point(653, 364)
        Me.txtAPR13.MaxLength = 10
        Me.txtAPR13.Name = "txtAPR13"
        Me.txtAPR13.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR13.TabIndex = 1598
        Me.txtAPR13.TabStop = False
        Me.txtAPR13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin13
        '
        Me.lblTotalIntPrin13.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin13.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin13.Location = New System.Drawing.Point(500, 364)
        Me.lblTotalIntPrin13.Name = "lblTotalIntPrin13"
        Me.lblTotalIntPrin13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin13.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin13.TabIndex = 1597
        Me.lblTotalIntPrin13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees12
        '
        Me.txtRecoveryFees12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees12.Location = New System.Drawing.Point(287, 340)
        Me.txtRecoveryFees12.MaxLength = 16
        Me.txtRecoveryFees12.Name = "txtRecoveryFees12"
        Me.txtRecoveryFees12.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees12.TabIndex = 74
        Me.txtRecoveryFees12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate12
        '
        Me.txtDate12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate12.Location = New System.Drawing.Point(61, 340)
        Me.txtDate12.MaxLength = 10
        Me.txtDate12.Name = "txtDate12"
        Me.txtDate12.Size = New System.Drawing.Size(68, 20)
        Me.txtDate12.TabIndex = 71
        Me.txtDate12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts12
        '
        Me.txtCourtCosts12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts12.Location = New System.Drawing.Point(417, 340)
        Me.txtCourtCosts12.MaxLength = 16
        Me.txtCourtCosts12.Name = "txtCourtCosts12"
        Me.txtCourtCosts12.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts12.TabIndex = 76
        Me.txtCourtCosts12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees12
        '
        Me.txtCreditorFees12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees12.Location = New System.Drawing.Point(352, 340)
        Me.txtCreditorFees12.MaxLength = 16
        Me.txtCreditorFees12.Name = "txtCreditorFees12"
        Me.txtCreditorFees12.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees12.TabIndex = 75
        Me.txtCreditorFees12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate12
        '
        Me.txtRebate12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate12.Location = New System.Drawing.Point(209, 340)
        Me.txtRebate12.MaxLength = 16
        Me.txtRebate12.Name = "txtRebate12"
        Me.txtRebate12.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate12.TabIndex = 73
        Me.txtRebate12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment12
        '
        Me.txtPayment12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment12.Location = New System.Drawing.Point(131, 340)
        Me.txtPayment12.MaxLength = 16
        Me.txtPayment12.Name = "txtPayment12"
        Me.txtPayment12.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment12.TabIndex = 72
        Me.txtPayment12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince12
        '
        Me.lblInterestSince12.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince12.Location = New System.Drawing.Point(570, 340)
        Me.lblInterestSince12.Name = "lblInterestSince12"
        Me.lblInterestSince12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince12.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince12.TabIndex = 1586
        Me.lblInterestSince12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate12
        '
        Me.chkChangeRate12.AutoSize = True
        Me.chkChangeRate12.Location = New System.Drawing.Point(718, 342)
        Me.chkChangeRate12.Name = "chkChangeRate12"
        Me.chkChangeRate12.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate12.TabIndex = 1589
        Me.chkChangeRate12.TabStop = False
        Me.chkChangeRate12.Text = "Change Rate"
        Me.chkChangeRate12.UseVisualStyleBackColor = True
        '
        'txtAPR12
        '
        Me.txtAPR12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR12.Location = New System.Drawing.Point(653, 340)
        Me.txtAPR12.MaxLength = 10
        Me.txtAPR12.Name = "txtAPR12"
        Me.txtAPR12.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR12.TabIndex = 1588
        Me.txtAPR12.TabStop = False
        Me.txtAPR12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin12
        '
        Me.lblTotalIntPrin12.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin12.Location = New System.Drawing.Point(500, 340)
        Me.lblTotalIntPrin12.Name = "lblTotalIntPrin12"
        Me.lblTotalIntPrin12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin12.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin12.TabIndex = 1587
        Me.lblTotalIntPrin12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees11
        '
        Me.txtRecoveryFees11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees11.Location = New System.Drawing.Point(287, 316)
        Me.txtRecoveryFees11.MaxLength = 16
        Me.txtRecoveryFees11.Name = "txtRecoveryFees11"
        Me.txtRecoveryFees11.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees11.TabIndex = 68
        Me.txtRecoveryFees11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate11
        '
        Me.txtDate11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate11.Location = New System.Drawing.Point(61, 316)
        Me.txtDate11.MaxLength = 10
        Me.txtDate11.Name = "txtDate11"
        Me.txtDate11.Size = New System.Drawing.Size(68, 20)
        Me.txtDate11.TabIndex = 65
        Me.txtDate11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts11
        '
        Me.txtCourtCosts11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts11.Location = New System.Drawing.Point(417, 316)
        Me.txtCourtCosts11.MaxLength = 16
        Me.txtCourtCosts11.Name = "txtCourtCosts11"
        Me.txtCourtCosts11.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts11.TabIndex = 70
        Me.txtCourtCosts11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees11
        '
        Me.txtCreditorFees11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees11.Location = New System.Drawing.Point(352, 316)
        Me.txtCreditorFees11.MaxLength = 16
        Me.txtCreditorFees11.Name = "txtCreditorFees11"
        Me.txtCreditorFees11.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees11.TabIndex = 69
        Me.txtCreditorFees11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate11
        '
        Me.txtRebate11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate11.Location = New System.Drawing.Point(209, 316)
        Me.txtRebate11.MaxLength = 16
        Me.txtRebate11.Name = "txtRebate11"
        Me.txtRebate11.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate11.TabIndex = 67
        Me.txtRebate11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment11
        '
        Me.txtPayment11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment11.Location = New System.Drawing.Point(131, 316)
        Me.txtPayment11.MaxLength = 16
        Me.txtPayment11.Name = "txtPayment11"
        Me.txtPayment11.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment11.TabIndex = 66
        Me.txtPayment11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince11
        '
        Me.lblInterestSince11.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince11.Location = New System.Drawing.Point(570, 316)
        Me.lblInterestSince11.Name = "lblInterestSince11"
        Me.lblInterestSince11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince11.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince11.TabIndex = 1576
        Me.lblInterestSince11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate11
        '
        Me.chkChangeRate11.AutoSize = True
        Me.chkChangeRate11.Location = New System.Drawing.Point(718, 318)
        Me.chkChangeRate11.Name = "chkChangeRate11"
        Me.chkChangeRate11.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate11.TabIndex = 1579
        Me.chkChangeRate11.TabStop = False
        Me.chkChangeRate11.Text = "Change Rate"
        Me.chkChangeRate11.UseVisualStyleBackColor = True
        '
        'txtAPR11
        '
        Me.txtAPR11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR11.Location = New System.Drawing.Point(653, 316)
        Me.txtAPR11.MaxLength = 10
        Me.txtAPR11.Name = "txtAPR11"
        Me.txtAPR11.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR11.TabIndex = 1578
        Me.txtAPR11.TabStop = False
        Me.txtAPR11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin11
        '
        Me.lblTotalIntPrin11.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin11.Location = New System.Drawing.Point(500, 316)
        Me.lblTotalIntPrin11.Name = "lblTotalIntPrin11"
        Me.lblTotalIntPrin11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin11.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin11.TabIndex = 1577
        Me.lblTotalIntPrin11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.Location = New System.Drawing.Point(349, 3)
        Me.Label22.Name = "Label22"
        Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label22.Size = New System.Drawing.Size(73, 17)
        Me.Label22.TabIndex = 1553
        Me.Label22.Text = "Fees Due:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOwedCourtCosts1
        '
        Me.lblOwedCourtCosts1.BackColor = System.Drawing.SystemColors.Info
        Me.lblOwedCourtCosts1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOwedCourtCosts1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOwedCourtCosts1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOwedCourtCosts1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOwedCourtCosts1.Location = New System.Drawing.Point(417, 22)
        Me.lblOwedCourtCosts1.Name = "lblOwedCourtCosts1"
        Me.lblOwedCourtCosts1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOwedCourtCosts1.Size = New System.Drawing.Size(60, 19)
        Me.lblOwedCourtCosts1.TabIndex = 1552
        Me.lblOwedCourtCosts1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOwedCreditorFees1
        '
        Me.lblOwedCreditorFees1.BackColor = System.Drawing.SystemColors.Info
        Me.lblOwedCreditorFees1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOwedCreditorFees1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOwedCreditorFees1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOwedCreditorFees1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOwedCreditorFees1.Location = New System.Drawing.Point(352, 22)
        Me.lblOwedCreditorFees1.Name = "lblOwedCreditorFees1"
        Me.lblOwedCreditorFees1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOwedCreditorFees1.Size = New System.Drawing.Size(60, 19)
        Me.lblOwedCreditorFees1.TabIndex = 1551
        Me.lblOwedCreditorFees1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkDelete3
        '
        Me.chkDelete3.AutoSize = True
        Me.chkDelete3.Location = New System.Drawing.Point(26, 127)
        Me.chkDelete3.Name = "chkDelete3"
        Me.chkDelete3.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete3.TabIndex = 1550
        Me.chkDelete3.TabStop = False
        Me.chkDelete3.UseVisualStyleBackColor = True
        '
        'lblOwedRecoveryFees1
        '
        Me.lblOwedRecoveryFees1.BackColor = System.Drawing.SystemColors.Info
        Me.lblOwedRecoveryFees1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOwedRecoveryFees1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOwedRecoveryFees1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOwedRecoveryFees1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOwedRecoveryFees1.Location = New System.Drawing.Point(287, 22)
        Me.lblOwedRecoveryFees1.Name = "lblOwedRecoveryFees1"
        Me.lblOwedRecoveryFees1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOwedRecoveryFees1.Size = New System.Drawing.Size(60, 19)
        Me.lblOwedRecoveryFees1.TabIndex = 1463
        Me.lblOwedRecoveryFees1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkDelete4
        '
        Me.chkDelete4.AutoSize = True
        Me.chkDelete4.Location = New System.Drawing.Point(26, 151)
        Me.chkDelete4.Name = "chkDelete4"
        Me.chkDelete4.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete4.TabIndex = 1549
        Me.chkDelete4.TabStop = False
        Me.chkDelete4.UseVisualStyleBackColor = True
        '
        'chkDelete5
        '
        Me.chkDelete5.AutoSize = True
        Me.chkDelete5.Location = New System.Drawing.Point(26, 175)
        Me.chkDelete5.Name = "chkDelete5"
        Me.chkDelete5.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete5.TabIndex = 1548
        Me.chkDelete5.TabStop = False
    End Sub

End Class
