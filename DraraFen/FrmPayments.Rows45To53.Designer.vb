Partial Class FrmPayments
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart12()
        '
        'chkChangeRate54
        '
        Me.chkChangeRate54.Name = "chkChangeRate54"
        Me.chkChangeRate54.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate54.TabIndex = 1848
        Me.chkChangeRate54.TabStop = False
        Me.chkChangeRate54.Text = "Change Rate"
        Me.chkChangeRate54.UseVisualStyleBackColor = True
        '
        'txtAPR54
        '
        Me.txtAPR54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR54.Location = New System.Drawing.Point(653, 388)
        Me.txtAPR54.MaxLength = 10
        Me.txtAPR54.Name = "txtAPR54"
        Me.txtAPR54.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR54.TabIndex = 1847
        Me.txtAPR54.TabStop = False
        Me.txtAPR54.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin54
        '
        Me.lblTotalIntPrin54.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin54.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin54.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin54.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin54.Location = New System.Drawing.Point(500, 388)
        Me.lblTotalIntPrin54.Name = "lblTotalIntPrin54"
        Me.lblTotalIntPrin54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin54.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin54.TabIndex = 1846
        Me.lblTotalIntPrin54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees53
        '
        Me.txtRecoveryFees53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees53.Location = New System.Drawing.Point(287, 364)
        Me.txtRecoveryFees53.MaxLength = 16
        Me.txtRecoveryFees53.Name = "txtRecoveryFees53"
        Me.txtRecoveryFees53.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees53.TabIndex = 75
        Me.txtRecoveryFees53.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate53
        '
        Me.txtDate53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate53.Location = New System.Drawing.Point(61, 364)
        Me.txtDate53.MaxLength = 10
        Me.txtDate53.Name = "txtDate53"
        Me.txtDate53.Size = New System.Drawing.Size(68, 20)
        Me.txtDate53.TabIndex = 72
        Me.txtDate53.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts53
        '
        Me.txtCourtCosts53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts53.Location = New System.Drawing.Point(417, 364)
        Me.txtCourtCosts53.MaxLength = 16
        Me.txtCourtCosts53.Name = "txtCourtCosts53"
        Me.txtCourtCosts53.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts53.TabIndex = 77
        Me.txtCourtCosts53.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees53
        '
        Me.txtCreditorFees53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees53.Location = New System.Drawing.Point(352, 364)
        Me.txtCreditorFees53.MaxLength = 16
        Me.txtCreditorFees53.Name = "txtCreditorFees53"
        Me.txtCreditorFees53.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees53.TabIndex = 76
        Me.txtCreditorFees53.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate53
        '
        Me.txtRebate53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate53.Location = New System.Drawing.Point(209, 364)
        Me.txtRebate53.MaxLength = 16
        Me.txtRebate53.Name = "txtRebate53"
        Me.txtRebate53.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate53.TabIndex = 74
        Me.txtRebate53.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment53
        '
        Me.txtPayment53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment53.Location = New System.Drawing.Point(131, 364)
        Me.txtPayment53.MaxLength = 16
        Me.txtPayment53.Name = "txtPayment53"
        Me.txtPayment53.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment53.TabIndex = 73
        Me.txtPayment53.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince53
        '
        Me.lblInterestSince53.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince53.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince53.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince53.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince53.Location = New System.Drawing.Point(570, 364)
        Me.lblInterestSince53.Name = "lblInterestSince53"
        Me.lblInterestSince53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince53.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince53.TabIndex = 1835
        Me.lblInterestSince53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate53
        '
        Me.chkChangeRate53.AutoSize = True
        Me.chkChangeRate53.Location = New System.Drawing.Point(718, 366)
        Me.chkChangeRate53.Name = "chkChangeRate53"
        Me.chkChangeRate53.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate53.TabIndex = 1838
        Me.chkChangeRate53.TabStop = False
        Me.chkChangeRate53.Text = "Change Rate"
        Me.chkChangeRate53.UseVisualStyleBackColor = True
        '
        'txtAPR53
        '
        Me.txtAPR53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR53.Location = New System.Drawing.Point(653, 364)
        Me.txtAPR53.MaxLength = 10
        Me.txtAPR53.Name = "txtAPR53"
        Me.txtAPR53.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR53.TabIndex = 1837
        Me.txtAPR53.TabStop = False
        Me.txtAPR53.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin53
        '
        Me.lblTotalIntPrin53.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin53.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin53.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin53.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin53.Location = New System.Drawing.Point(500, 364)
        Me.lblTotalIntPrin53.Name = "lblTotalIntPrin53"
        Me.lblTotalIntPrin53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin53.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin53.TabIndex = 1836
        Me.lblTotalIntPrin53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees52
        '
        Me.txtRecoveryFees52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees52.Location = New System.Drawing.Point(287, 340)
        Me.txtRecoveryFees52.MaxLength = 16
        Me.txtRecoveryFees52.Name = "txtRecoveryFees52"
        Me.txtRecoveryFees52.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees52.TabIndex = 69
        Me.txtRecoveryFees52.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate52
        '
        Me.txtDate52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate52.Location = New System.Drawing.Point(61, 340)
        Me.txtDate52.MaxLength = 10
        Me.txtDate52.Name = "txtDate52"
        Me.txtDate52.Size = New System.Drawing.Size(68, 20)
        Me.txtDate52.TabIndex = 66
        Me.txtDate52.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts52
        '
        Me.txtCourtCosts52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts52.Location = New System.Drawing.Point(417, 340)
        Me.txtCourtCosts52.MaxLength = 16
        Me.txtCourtCosts52.Name = "txtCourtCosts52"
        Me.txtCourtCosts52.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts52.TabIndex = 71
        Me.txtCourtCosts52.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees52
        '
        Me.txtCreditorFees52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees52.Location = New System.Drawing.Point(352, 340)
        Me.txtCreditorFees52.MaxLength = 16
        Me.txtCreditorFees52.Name = "txtCreditorFees52"
        Me.txtCreditorFees52.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees52.TabIndex = 70
        Me.txtCreditorFees52.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate52
        '
        Me.txtRebate52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate52.Location = New System.Drawing.Point(209, 340)
        Me.txtRebate52.MaxLength = 16
        Me.txtRebate52.Name = "txtRebate52"
        Me.txtRebate52.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate52.TabIndex = 68
        Me.txtRebate52.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment52
        '
        Me.txtPayment52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment52.Location = New System.Drawing.Point(131, 340)
        Me.txtPayment52.MaxLength = 16
        Me.txtPayment52.Name = "txtPayment52"
        Me.txtPayment52.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment52.TabIndex = 67
        Me.txtPayment52.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince52
        '
        Me.lblInterestSince52.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince52.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince52.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince52.Location = New System.Drawing.Point(570, 340)
        Me.lblInterestSince52.Name = "lblInterestSince52"
        Me.lblInterestSince52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince52.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince52.TabIndex = 1825
        Me.lblInterestSince52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate52
        '
        Me.chkChangeRate52.AutoSize = True
        Me.chkChangeRate52.Location = New System.Drawing.Point(718, 342)
        Me.chkChangeRate52.Name = "chkChangeRate52"
        Me.chkChangeRate52.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate52.TabIndex = 1828
        Me.chkChangeRate52.TabStop = False
        Me.chkChangeRate52.Text = "Change Rate"
        Me.chkChangeRate52.UseVisualStyleBackColor = True
        '
        'txtAPR52
        '
        Me.txtAPR52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR52.Location = New System.Drawing.Point(653, 340)
        Me.txtAPR52.MaxLength = 10
        Me.txtAPR52.Name = "txtAPR52"
        Me.txtAPR52.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR52.TabIndex = 1827
        Me.txtAPR52.TabStop = False
        Me.txtAPR52.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin52
        '
        Me.lblTotalIntPrin52.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin52.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin52.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin52.Location = New System.Drawing.Point(500, 340)
        Me.lblTotalIntPrin52.Name = "lblTotalIntPrin52"
        Me.lblTotalIntPrin52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin52.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin52.TabIndex = 1826
        Me.lblTotalIntPrin52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees51
        '
        Me.txtRecoveryFees51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees51.Location = New System.Drawing.Point(287, 316)
        Me.txtRecoveryFees51.MaxLength = 16
        Me.txtRecoveryFees51.Name = "txtRecoveryFees51"
        Me.txtRecoveryFees51.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees51.TabIndex = 63
        Me.txtRecoveryFees51.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate51
        '
        Me.txtDate51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate51.Location = New System.Drawing.Point(61, 316)
        Me.txtDate51.MaxLength = 10
        Me.txtDate51.Name = "txtDate51"
        Me.txtDate51.Size = New System.Drawing.Size(68, 20)
        Me.txtDate51.TabIndex = 60
        Me.txtDate51.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts51
        '
        Me.txtCourtCosts51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts51.Location = New System.Drawing.Point(417, 316)
        Me.txtCourtCosts51.MaxLength = 16
        Me.txtCourtCosts51.Name = "txtCourtCosts51"
        Me.txtCourtCosts51.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts51.TabIndex = 65
        Me.txtCourtCosts51.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees51
        '
        Me.txtCreditorFees51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees51.Location = New System.Drawing.Point(352, 316)
        Me.txtCreditorFees51.MaxLength = 16
        Me.txtCreditorFees51.Name = "txtCreditorFees51"
        Me.txtCreditorFees51.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees51.TabIndex = 64
        Me.txtCreditorFees51.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate51
        '
        Me.txtRebate51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate51.Location = New System.Drawing.Point(209, 316)
        Me.txtRebate51.MaxLength = 16
        Me.txtRebate51.Name = "txtRebate51"
        Me.txtRebate51.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate51.TabIndex = 62
        Me.txtRebate51.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment51
        '
        Me.txtPayment51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment51.Location = New System.Drawing.Point(131, 316)
        Me.txtPayment51.MaxLength = 16
        Me.txtPayment51.Name = "txtPayment51"
        Me.txtPayment51.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment51.TabIndex = 61
        Me.txtPayment51.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince51
        '
        Me.lblInterestSince51.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince51.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince51.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince51.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince51.Location = New System.Drawing.Point(570, 316)
        Me.lblInterestSince51.Name = "lblInterestSince51"
        Me.lblInterestSince51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince51.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince51.TabIndex = 1815
        Me.lblInterestSince51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate51
        '
        Me.chkChangeRate51.AutoSize = True
        Me.chkChangeRate51.Location = New System.Drawing.Point(718, 318)
        Me.chkChangeRate51.Name = "chkChangeRate51"
        Me.chkChangeRate51.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate51.TabIndex = 1818
        Me.chkChangeRate51.TabStop = False
        Me.chkChangeRate51.Text = "Change Rate"
        Me.chkChangeRate51.UseVisualStyleBackColor = True
        '
        'txtAPR51
        '
        Me.txtAPR51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR51.Location = New System.Drawing.Point(653, 316)
        Me.txtAPR51.MaxLength = 10
        Me.txtAPR51.Name = "txtAPR51"
        Me.txtAPR51.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR51.TabIndex = 1817
        Me.txtAPR51.TabStop = False
        Me.txtAPR51.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin51
        '
        Me.lblTotalIntPrin51.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin51.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin51.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin51.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin51.Location = New System.Drawing.Point(500, 316)
        Me.lblTotalIntPrin51.Name = "lblTotalIntPrin51"
        Me.lblTotalIntPrin51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin51.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin51.TabIndex = 1816
        Me.lblTotalIntPrin51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label38.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(349, 3)
        Me.Label38.Name = "Label38"
        Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label38.Size = New System.Drawing.Size(73, 17)
        Me.Label38.TabIndex = 1808
        Me.Label38.Text = "Fees Due:"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOwedCourtCosts3
        '
        Me.lblOwedCourtCosts3.BackColor = System.Drawing.SystemColors.Info
        Me.lblOwedCourtCosts3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOwedCourtCosts3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOwedCourtCosts3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOwedCourtCosts3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOwedCourtCosts3.Location = New System.Drawing.Point(417, 22)
        Me.lblOwedCourtCosts3.Name = "lblOwedCourtCosts3"
        Me.lblOwedCourtCosts3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOwedCourtCosts3.Size = New System.Drawing.Size(60, 19)
        Me.lblOwedCourtCosts3.TabIndex = 1807
        Me.lblOwedCourtCosts3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOwedCreditorFees3
        '
        Me.lblOwedCreditorFees3.BackColor = System.Drawing.SystemColors.Info
        Me.lblOwedCreditorFees3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOwedCreditorFees3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOwedCreditorFees3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOwedCreditorFees3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOwedCreditorFees3.Location = New System.Drawing.Point(352, 22)
        Me.lblOwedCreditorFees3.Name = "lblOwedCreditorFees3"
        Me.lblOwedCreditorFees3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOwedCreditorFees3.Size = New System.Drawing.Size(60, 19)
        Me.lblOwedCreditorFees3.TabIndex = 1806
        Me.lblOwedCreditorFees3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkDelete43
        '
        Me.chkDelete43.AutoSize = True
        Me.chkDelete43.Location = New System.Drawing.Point(26, 127)
        Me.chkDelete43.Name = "chkDelete43"
        Me.chkDelete43.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete43.TabIndex = 1805
        Me.chkDelete43.UseVisualStyleBackColor = True
        '
        'lblOwedRecoveryFees3
        '
        Me.lblOwedRecoveryFees3.BackColor = System.Drawing.SystemColors.Info
        Me.lblOwedRecoveryFees3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOwedRecoveryFees3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOwedRecoveryFees3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOwedRecoveryFees3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOwedRecoveryFees3.Location = New System.Drawing.Point(287, 22)
        Me.lblOwedRecoveryFees3.Name = "lblOwedRecoveryFees3"
        Me.lblOwedRecoveryFees3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOwedRecoveryFees3.Size = New System.Drawing.Size(60, 19)
        Me.lblOwedRecoveryFees3.TabIndex = 1718
        Me.lblOwedRecoveryFees3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkDelete44
        '
        Me.chkDelete44.AutoSize = True
        Me.chkDelete44.Location = New System.Drawing.Point(26, 151)
        Me.chkDelete44.Name = "chkDelete44"
        Me.chkDelete44.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete44.TabIndex = 1804
        Me.chkDelete44.UseVisualStyleBackColor = True
        '
        'chkDelete45
        '
        Me.chkDelete45.AutoSize = True
        Me.chkDelete45.Location = New System.Drawing.Point(26, 175)
        Me.chkDelete45.Name = "chkDelete45"
        Me.chkDelete45.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete45.TabIndex = 1803
        Me.chkDelete45.UseVisualStyleBackColor = True
        '
        'chkDelete46
        '
        Me.chkDelete46.AutoSize = True
        Me.chkDelete46.Location = New System.Drawing.Point(26, 199)
        Me.chkDelete46.Name = "chkDelete46"
        Me.chkDelete46.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete46.TabIndex = 1802
        Me.chkDelete46.UseVisualStyleBackColor = True
        '
        'chkDelete47
        '
        Me.chkDelete47.AutoSize = True
        Me.chkDelete47.Location = New System.Drawing.Point(26, 223)
        Me.chkDelete47.Name = "chkDelete47"
        Me.chkDelete47.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete47.TabIndex = 1801
        Me.chkDelete47.UseVisualStyleBackColor = True
        '
        'chkDelete48
        '
        Me.chkDelete48.AutoSize = True
        Me.chkDelete48.Location = New System.Drawing.Point(26, 247)
        Me.chkDelete48.Name = "chkDelete48"
        Me.chkDelete48.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete48.TabIndex = 1800
        Me.chkDelete48.UseVisualStyleBackColor = True
        '
        'chkDelete49
        '
        Me.chkDelete49.AutoSize = True
        Me.chkDelete49.Location = New System.Drawing.Point(26, 271)
        Me.chkDelete49.Name = "chkDelete49"
        Me.chkDelete49.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete49.TabIndex = 1799
        Me.chkDelete49.UseVisualStyleBackColor = True
        '
        'chkDelete50
        '
        Me.chkDelete50.AutoSize = True
        Me.chkDelete50.Location = New System.Drawing.Point(26, 295)
        Me.chkDelete50.Name = "chkDelete50"
        Me.chkDelete50.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete50.TabIndex = 1798
        Me.chkDelete50.UseVisualStyleBackColor = True
        '
        'chkDelete42
        '
        Me.chkDelete42.AutoSize = True
        Me.chkDelete42.Location = New System.Drawing.Point(26, 103)
        Me.chkDelete42.Name = "chkDelete42"
        Me.chkDelete42.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete42.TabIndex = 1797
        Me.chkDelete42.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label42.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(5, 32)
        Me.Label42.Name = "Label42"
        Me.Label42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label42.Size = New System.Drawing.Size(60, 42)
        Me.Label42.TabIndex = 1796
        Me.Label42.Text = "Delete This Payment"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkDelete41
        '
        Me.chkDelete41.AutoSize = True
        Me.chkDelete41.Location = New System.Drawing.Point(26, 79)
        Me.chkDelete41.Name = "chkDelete41"
        Me.chkDelete41.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete41.TabIndex = 1795
        Me.chkDelete41.UseVisualStyleBackColor = True
        '
        'txtRecoveryFees50
        '
        Me.txtRecoveryFees50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees50.Location = New System.Drawing.Point(287, 292)
        Me.txtRecoveryFees50.MaxLength = 16
        Me.txtRecoveryFees50.Name = "txtRecoveryFees50"
        Me.txtRecoveryFees50.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees50.TabIndex = 57
        Me.txtRecoveryFees50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate50
        '
        Me.txtDate50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate50.Location = New System.Drawing.Point(61, 292)
        Me.txtDate50.MaxLength = 10
        Me.txtDate50.Name = "txtDate50"
        Me.txtDate50.Size = New System.Drawing.Size(68, 20)
        Me.txtDate50.TabIndex = 54
        Me.txtDate50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts50
        '
        Me.txtCourtCosts50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts50.Location = New System.Drawing.Point(417, 292)
        Me.txtCourtCosts50.MaxLength = 16
        Me.txtCourtCosts50.Name = "txtCourtCosts50"
        Me.txtCourtCosts50.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts50.TabIndex = 59
        Me.txtCourtCosts50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees50
        '
        Me.txtCreditorFees50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees50.Location = New System.Drawing.Point(352, 292)
        Me.txtCreditorFees50.MaxLength = 16
        Me.txtCreditorFees50.Name = "txtCreditorFees50"
        Me.txtCreditorFees50.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees50.TabIndex = 58
        Me.txtCreditorFees50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate50
        '
        Me.txtRebate50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate50.Location = New System.Drawing.Point(209, 292)
        Me.txtRebate50.MaxLength = 16
        Me.txtRebate50.Name = "txtRebate50"
        Me.txtRebate50.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate50.TabIndex = 56
        Me.txtRebate50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment50
        '
        Me.txtPayment50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment50.Location = New System.Drawing.Point(131, 292)
        Me.txtPayment50.MaxLength = 16
        Me.txtPayment50.Name = "txtPayment50"
        Me.txtPayment50.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment50.TabIndex = 55
        Me.txtPayment50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince50
        '
        Me.lblInterestSince50.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince50.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince50.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince50.Location = New System.Drawing.Point(570, 292)
        Me.lblInterestSince50.Name = "lblInterestSince50"
        Me.lblInterestSince50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince50.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince50.TabIndex = 1791
        Me.lblInterestSince50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate50
        '
        Me.chkChangeRate50.AutoSize = True
        Me.chkChangeRate50.Location = New System.Drawing.Point(718, 294)
        Me.chkChangeRate50.Name = "chkChangeRate50"
        Me.chkChangeRate50.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate50.TabIndex = 1794
        Me.chkChangeRate50.TabStop = False
        Me.chkChangeRate50.Text = "Change Rate"
        Me.chkChangeRate50.UseVisualStyleBackColor = True
        '
        'txtAPR50
        '
        Me.txtAPR50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR50.Location = New System.Drawing.Point(653, 292)
        Me.txtAPR50.MaxLength = 10
        Me.txtAPR50.Name = "txtAPR50"
        Me.txtAPR50.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR50.TabIndex = 1793
        Me.txtAPR50.TabStop = False
        Me.txtAPR50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin50
        '
        Me.lblTotalIntPrin50.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin50.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin50.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin50.Location = New System.Drawing.Point(500, 292)
        Me.lblTotalIntPrin50.Name = "lblTotalIntPrin50"
        Me.lblTotalIntPrin50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin50.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin50.TabIndex = 1792
        Me.lblTotalIntPrin50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees49
        '
        Me.txtRecoveryFees49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees49.Location = New System.Drawing.Point(287, 268)
        Me.txtRecoveryFees49.MaxLength = 16
        Me.txtRecoveryFees49.Name = "txtRecoveryFees49"
        Me.txtRecoveryFees49.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees49.TabIndex = 51
        Me.txtRecoveryFees49.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate49
        '
        Me.txtDate49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate49.Location = New System.Drawing.Point(61, 268)
        Me.txtDate49.MaxLength = 10
        Me.txtDate49.Name = "txtDate49"
        Me.txtDate49.Size = New System.Drawing.Size(68, 20)
        Me.txtDate49.TabIndex = 48
        Me.txtDate49.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts49
        '
        Me.txtCourtCosts49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts49.Location = New System.Drawing.Point(417, 268)
        Me.txtCourtCosts49.MaxLength = 16
        Me.txtCourtCosts49.Name = "txtCourtCosts49"
        Me.txtCourtCosts49.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts49.TabIndex = 53
        Me.txtCourtCosts49.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees49
        '
        Me.txtCreditorFees49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees49.Location = New System.Drawing.Point(352, 268)
        Me.txtCreditorFees49.MaxLength = 16
        Me.txtCreditorFees49.Name = "txtCreditorFees49"
        Me.txtCreditorFees49.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees49.TabIndex = 52
        Me.txtCreditorFees49.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate49
        '
        Me.txtRebate49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate49.Location = New System.Drawing.Point(209, 268)
        Me.txtRebate49.MaxLength = 16
        Me.txtRebate49.Name = "txtRebate49"
        Me.txtRebate49.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate49.TabIndex = 50
        Me.txtRebate49.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment49
        '
        Me.txtPayment49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment49.Location = New System.Drawing.Point(131, 268)
        Me.txtPayment49.MaxLength = 16
        Me.txtPayment49.Name = "txtPayment49"
        Me.txtPayment49.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment49.TabIndex = 49
        Me.txtPayment49.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince49
        '
        Me.lblInterestSince49.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince49.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince49.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince49.Location = New System.Drawing.Point(570, 268)
        Me.lblInterestSince49.Name = "lblInterestSince49"
        Me.lblInterestSince49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince49.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince49.TabIndex = 1781
        Me.lblInterestSince49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate49
        '
        Me.chkChangeRate49.AutoSize = True
        Me.chkChangeRate49.Location = New System.Drawing.Point(718, 270)
        Me.chkChangeRate49.Name = "chkChangeRate49"
        Me.chkChangeRate49.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate49.TabIndex = 1784
        Me.chkChangeRate49.TabStop = False
        Me.chkChangeRate49.Text = "Change Rate"
        Me.chkChangeRate49.UseVisualStyleBackColor = True
        '
        'txtAPR49
        '
        Me.txtAPR49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR49.Location = New System.Drawing.Point(653, 268)
        Me.txtAPR49.MaxLength = 10
        Me.txtAPR49.Name = "txtAPR49"
        Me.txtAPR49.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR49.TabIndex = 1783
        Me.txtAPR49.TabStop = False
        Me.txtAPR49.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin49
        '
        Me.lblTotalIntPrin49.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin49.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin49.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin49.Location = New System.Drawing.Point(500, 268)
        Me.lblTotalIntPrin49.Name = "lblTotalIntPrin49"
        Me.lblTotalIntPrin49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin49.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin49.TabIndex = 1782
        Me.lblTotalIntPrin49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees48
        '
        Me.txtRecoveryFees48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees48.Location = New System.Drawing.Point(287, 244)
        Me.txtRecoveryFees48.MaxLength = 16
        Me.txtRecoveryFees48.Name = "txtRecoveryFees48"
        Me.txtRecoveryFees48.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees48.TabIndex = 45
        Me.txtRecoveryFees48.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate48
        '
        Me.txtDate48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate48.Location = New System.Drawing.Point(61, 244)
        Me.txtDate48.MaxLength = 10
        Me.txtDate48.Name = "txtDate48"
        Me.txtDate48.Size = New System.Drawing.Size(68, 20)
        Me.txtDate48.TabIndex = 42
        Me.txtDate48.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts48
        '
        Me.txtCourtCosts48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts48.Location = New System.Drawing.Point(417, 244)
        Me.txtCourtCosts48.MaxLength = 16
        Me.txtCourtCosts48.Name = "txtCourtCosts48"
        Me.txtCourtCosts48.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts48.TabIndex = 47
        Me.txtCourtCosts48.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees48
        '
        Me.txtCreditorFees48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees48.Location = New System.Drawing.Point(352, 244)
        Me.txtCreditorFees48.MaxLength = 16
        Me.txtCreditorFees48.Name = "txtCreditorFees48"
        Me.txtCreditorFees48.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees48.TabIndex = 46
        Me.txtCreditorFees48.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate48
        '
        Me.txtRebate48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate48.Location = New System.Drawing.Point(209, 244)
        Me.txtRebate48.MaxLength = 16
        Me.txtRebate48.Name = "txtRebate48"
        Me.txtRebate48.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate48.TabIndex = 44
        Me.txtRebate48.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment48
        '
        Me.txtPayment48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment48.Location = New System.Drawing.Point(131, 244)
        Me.txtPayment48.MaxLength = 16
        Me.txtPayment48.Name = "txtPayment48"
        Me.txtPayment48.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment48.TabIndex = 43
        Me.txtPayment48.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince48
        '
        Me.lblInterestSince48.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince48.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince48.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince48.Location = New System.Drawing.Point(570, 244)
        Me.lblInterestSince48.Name = "lblInterestSince48"
        Me.lblInterestSince48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince48.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince48.TabIndex = 1771
        Me.lblInterestSince48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate48
        '
        Me.chkChangeRate48.AutoSize = True
        Me.chkChangeRate48.Location = New System.Drawing.Point(718, 246)
        Me.chkChangeRate48.Name = "chkChangeRate48"
        Me.chkChangeRate48.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate48.TabIndex = 1774
        Me.chkChangeRate48.TabStop = False
        Me.chkChangeRate48.Text = "Change Rate"
        Me.chkChangeRate48.UseVisualStyleBackColor = True
        '
        'txtAPR48
        '
        Me.txtAPR48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR48.Location = New System.Drawing.Point(653, 244)
        Me.txtAPR48.MaxLength = 10
        Me.txtAPR48.Name = "txtAPR48"
        Me.txtAPR48.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR48.TabIndex = 1773
        Me.txtAPR48.TabStop = False
        Me.txtAPR48.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin48
        '
        Me.lblTotalIntPrin48.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin48.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin48.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin48.Location = New System.Drawing.Point(500, 244)
        Me.lblTotalIntPrin48.Name = "lblTotalIntPrin48"
        Me.lblTotalIntPrin48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin48.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin48.TabIndex = 1772
        Me.lblTotalIntPrin48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees47
        '
        Me.txtRecoveryFees47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees47.Location = New System.Drawing.Point(287, 220)
        Me.txtRecoveryFees47.MaxLength = 16
        Me.txtRecoveryFees47.Name = "txtRecoveryFees47"
        Me.txtRecoveryFees47.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees47.TabIndex = 39
        Me.txtRecoveryFees47.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate47
        '
        Me.txtDate47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate47.Location = New System.Drawing.Point(61, 220)
        Me.txtDate47.MaxLength = 10
        Me.txtDate47.Name = "txtDate47"
        Me.txtDate47.Size = New System.Drawing.Size(68, 20)
        Me.txtDate47.TabIndex = 36
        Me.txtDate47.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts47
        '
        Me.txtCourtCosts47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts47.Location = New System.Drawing.Point(417, 220)
        Me.txtCourtCosts47.MaxLength = 16
        Me.txtCourtCosts47.Name = "txtCourtCosts47"
        Me.txtCourtCosts47.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts47.TabIndex = 41
        Me.txtCourtCosts47.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees47
        '
        Me.txtCreditorFees47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees47.Location = New System.Drawing.Point(352, 220)
        Me.txtCreditorFees47.MaxLength = 16
        Me.txtCreditorFees47.Name = "txtCreditorFees47"
        Me.txtCreditorFees47.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees47.TabIndex = 40
        Me.txtCreditorFees47.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate47
        '
        Me.txtRebate47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate47.Location = New System.Drawing.Point(209, 220)
        Me.txtRebate47.MaxLength = 16
        Me.txtRebate47.Name = "txtRebate47"
        Me.txtRebate47.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate47.TabIndex = 38
        Me.txtRebate47.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment47
        '
        Me.txtPayment47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment47.Location = New System.Drawing.Point(131, 220)
        Me.txtPayment47.MaxLength = 16
        Me.txtPayment47.Name = "txtPayment47"
        Me.txtPayment47.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment47.TabIndex = 37
        Me.txtPayment47.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince47
        '
        Me.lblInterestSince47.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince47.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince47.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince47.Location = New System.Drawing.Point(570, 220)
        Me.lblInterestSince47.Name = "lblInterestSince47"
        Me.lblInterestSince47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince47.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince47.TabIndex = 1761
        Me.lblInterestSince47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate47
        '
        Me.chkChangeRate47.AutoSize = True
        Me.chkChangeRate47.Location = New System.Drawing.Point(718, 222)
        Me.chkChangeRate47.Name = "chkChangeRate47"
        Me.chkChangeRate47.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate47.TabIndex = 1764
        Me.chkChangeRate47.TabStop = False
        Me.chkChangeRate47.Text = "Change Rate"
        Me.chkChangeRate47.UseVisualStyleBackColor = True
        '
        'txtAPR47
        '
        Me.txtAPR47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR47.Location = New System.Drawing.Point(653, 220)
        Me.txtAPR47.MaxLength = 10
        Me.txtAPR47.Name = "txtAPR47"
        Me.txtAPR47.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR47.TabIndex = 1763
        Me.txtAPR47.TabStop = False
        Me.txtAPR47.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin47
        '
        Me.lblTotalIntPrin47.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin47.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin47.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin47.Location = New System.Drawing.Point(500, 220)
        Me.lblTotalIntPrin47.Name = "lblTotalIntPrin47"
        Me.lblTotalIntPrin47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin47.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin47.TabIndex = 1762
        Me.lblTotalIntPrin47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees46
        '
        Me.txtRecoveryFees46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees46.Location = New System.Drawing.Point(287, 196)
        Me.txtRecoveryFees46.MaxLength = 16
        Me.txtRecoveryFees46.Name = "txtRecoveryFees46"
        Me.txtRecoveryFees46.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees46.TabIndex = 33
        Me.txtRecoveryFees46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate46
        '
        Me.txtDate46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate46.Location = New System.Drawing.Point(61, 196)
        Me.txtDate46.MaxLength = 10
        Me.txtDate46.Name = "txtDate46"
        Me.txtDate46.Size = New System.Drawing.Size(68, 20)
        Me.txtDate46.TabIndex = 30
        Me.txtDate46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts46
        '
        Me.txtCourtCosts46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts46.Location = New System.Drawing.Point(417, 196)
        Me.txtCourtCosts46.MaxLength = 16
        Me.txtCourtCosts46.Name = "txtCourtCosts46"
        Me.txtCourtCosts46.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts46.TabIndex = 35
        Me.txtCourtCosts46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees46
        '
        Me.txtCreditorFees46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees46.Location = New System.Drawing.Point(352, 196)
        Me.txtCreditorFees46.MaxLength = 16
        Me.txtCreditorFees46.Name = "txtCreditorFees46"
        Me.txtCreditorFees46.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees46.TabIndex = 34
        Me.txtCreditorFees46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate46
        '
        Me.txtRebate46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate46.Location = New System.Drawing.Point(209, 196)
        Me.txtRebate46.MaxLength = 16
        Me.txtRebate46.Name = "txtRebate46"
        Me.txtRebate46.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate46.TabIndex = 32
        Me.txtRebate46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment46
        '
        Me.txtPayment46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment46.Location = New System.Drawing.Point(131, 196)
        Me.txtPayment46.MaxLength = 16
        Me.txtPayment46.Name = "txtPayment46"
        Me.txtPayment46.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment46.TabIndex = 31
        Me.txtPayment46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince46
        '
        Me.lblInterestSince46.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince46.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince46.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince46.Location = New System.Drawing.Point(570, 196)
        Me.lblInterestSince46.Name = "lblInterestSince46"
        Me.lblInterestSince46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince46.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince46.TabIndex = 1751
        Me.lblInterestSince46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate46
        '
        Me.chkChangeRate46.AutoSize = True
        Me.chkChangeRate46.Location = New System.Drawing.Point(718, 198)
        Me.chkChangeRate46.Name = "chkChangeRate46"
        Me.chkChangeRate46.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate46.TabIndex = 1754
        Me.chkChangeRate46.TabStop = False
        Me.chkChangeRate46.Text = "Change Rate"
        Me.chkChangeRate46.UseVisualStyleBackColor = True
        '
        'txtAPR46
        '
        Me.txtAPR46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR46.Location = New System.Drawing.Point(653, 196)
        Me.txtAPR46.MaxLength = 10
        Me.txtAPR46.Name = "txtAPR46"
        Me.txtAPR46.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR46.TabIndex = 1753
        Me.txtAPR46.TabStop = False
        Me.txtAPR46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin46
        '
        Me.lblTotalIntPrin46.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin46.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin46.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin46.Location = New System.Drawing.Point(500, 196)
        Me.lblTotalIntPrin46.Name = "lblTotalIntPrin46"
        Me.lblTotalIntPrin46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin46.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin46.TabIndex = 1752
        Me.lblTotalIntPrin46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees45
        '
        Me.txtRecoveryFees45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees45.Location = New System.Drawing.Point(287, 172)
        Me.txtRecoveryFees45.MaxLength = 16
        Me.txtRecoveryFees45.Name = "txtRecoveryFees45"
        Me.txtRecoveryFees45.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees45.TabIndex = 27
        Me.txtRecoveryFees45.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate45
        '
        Me.txtDate45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate45.Location = New System.Drawing.Point(61, 172)
        Me.txtDate45.MaxLength = 10
        Me.txtDate45.Name = "txtDate45"
        Me.txtDate45.Size = New System.Drawing.Size(68, 20)
        Me.txtDate45.TabIndex = 24
        Me.txtDate45.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts45
        '
        Me.txtCourtCosts45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts45.Location = New System.Drawing.Point(417, 172)
        Me.txtCourtCosts45.MaxLength = 16
        Me.txtCourtCosts45.Name = "txtCourtCosts45"
        Me.txtCourtCosts45.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts45.TabIndex = 29
        Me.txtCourtCosts45.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees45
        '
        Me.txtCreditorFees45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees45.Location = New System.Drawing.Point(352, 172)
        Me.txtCreditorFees45.MaxLength = 16
        Me.txtCreditorFees45.Name = "txtCreditorFees45"
        Me.txtCreditorFees45.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees45.TabIndex = 28
        Me.txtCreditorFees45.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate45
        '
        Me.txtRebate45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate45.Location = New System.Drawing.Point(209, 172)
        Me.txtRebate45.MaxLength = 16
        Me.txtRebate45.Name = "txtRebate45"
        Me.txtRebate45.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate45.TabIndex = 26
        Me.txtRebate45.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment45
        '
        Me.txtPayment45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment45.Location = New System.Drawing.Point(131, 172)
        Me.txtPayment45.MaxLength = 16
        Me.txtPayment45.Name = "txtPayment45"
        Me.txtPayment45.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment45.TabIndex = 25
        Me.txtPayment45.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince45
        '
        Me.lblInterestSince45.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince45.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince45.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince45.Location = New System.Drawing.Point(570, 172)
        Me.lblInterestSince45.Name = "lblInterestSince45"
        Me.lblInterestSince45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince45.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince45.TabIndex = 1741
        Me.lblInterestSince45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate45
        '
        Me.chkChangeRate45.AutoSize = True
        Me.chkChangeRate45.Location = New System.Drawing.Point(718, 174)
        Me.chkChangeRate45.Name = "chkChangeRate45"
        Me.chkChangeRate45.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate45.TabIndex = 1744
        Me.chkChangeRate45.TabStop = False
        Me.chkChangeRate45.Text = "Change Rate"
        Me.chkChangeRate45.UseVisualStyleBackColor = True
        '
        'txtAPR45
        '
        Me.txtAPR45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR45.Location = New System.Drawing.Point(653, 172)
        Me.txtAPR45.MaxLength = 10
        Me.txtAPR45.Name = "txtAPR45"
        Me.txtAPR45.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR45.TabIndex = 1743
        Me.txtAPR45.TabStop = False
        Me.txtAPR45.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin45
        '
        Me.lblTotalIntPrin45.BackColor = System.Drawing.SystemColors.Info

    End Sub


End Class
