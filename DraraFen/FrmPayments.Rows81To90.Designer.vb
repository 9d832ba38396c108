Partial Class FrmPayments
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart19()
        '
        'lblOwedCreditorFees5
        '
        Me.lblOwedCreditorFees5.BackColor = System.Drawing.SystemColors.Info
        Me.lblOwedCreditorFees5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOwedCreditorFees5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOwedCreditorFees5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOwedCreditorFees5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOwedCreditorFees5.Location = New System.Drawing.Point(352, 22)
        Me.lblOwedCreditorFees5.Name = "lblOwedCreditorFees5"
        Me.lblOwedCreditorFees5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOwedCreditorFees5.Size = New System.Drawing.Size(60, 19)
        Me.lblOwedCreditorFees5.TabIndex = 2167
        Me.lblOwedCreditorFees5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkDelete83
        '
        Me.chkDelete83.AutoSize = True
        Me.chkDelete83.Location = New System.Drawing.Point(26, 127)
        Me.chkDelete83.Name = "chkDelete83"
        Me.chkDelete83.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete83.TabIndex = 2166
        Me.chkDelete83.UseVisualStyleBackColor = True
        '
        'lblOwedRecoveryFees5
        '
        Me.lblOwedRecoveryFees5.BackColor = System.Drawing.SystemColors.Info
        Me.lblOwedRecoveryFees5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOwedRecoveryFees5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOwedRecoveryFees5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOwedRecoveryFees5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOwedRecoveryFees5.Location = New System.Drawing.Point(287, 22)
        Me.lblOwedRecoveryFees5.Name = "lblOwedRecoveryFees5"
        Me.lblOwedRecoveryFees5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOwedRecoveryFees5.Size = New System.Drawing.Size(60, 19)
        Me.lblOwedRecoveryFees5.TabIndex = 2123
        Me.lblOwedRecoveryFees5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkDelete84
        '
        Me.chkDelete84.AutoSize = True
        Me.chkDelete84.Location = New System.Drawing.Point(26, 151)
        Me.chkDelete84.Name = "chkDelete84"
        Me.chkDelete84.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete84.TabIndex = 2165
        Me.chkDelete84.UseVisualStyleBackColor = True
        '
        'chkDelete85
        '
        Me.chkDelete85.AutoSize = True
        Me.chkDelete85.Location = New System.Drawing.Point(26, 175)
        Me.chkDelete85.Name = "chkDelete85"
        Me.chkDelete85.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete85.TabIndex = 2164
        Me.chkDelete85.UseVisualStyleBackColor = True
        '
        'chkDelete86
        '
        Me.chkDelete86.AutoSize = True
        Me.chkDelete86.Location = New System.Drawing.Point(26, 199)
        Me.chkDelete86.Name = "chkDelete86"
        Me.chkDelete86.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete86.TabIndex = 2163
        Me.chkDelete86.UseVisualStyleBackColor = True
        '
        'chkDelete87
        '
        Me.chkDelete87.AutoSize = True
        Me.chkDelete87.Location = New System.Drawing.Point(26, 223)
        Me.chkDelete87.Name = "chkDelete87"
        Me.chkDelete87.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete87.TabIndex = 2162
        Me.chkDelete87.UseVisualStyleBackColor = True
        '
        'chkDelete88
        '
        Me.chkDelete88.AutoSize = True
        Me.chkDelete88.Location = New System.Drawing.Point(26, 247)
        Me.chkDelete88.Name = "chkDelete88"
        Me.chkDelete88.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete88.TabIndex = 2161
        Me.chkDelete88.UseVisualStyleBackColor = True
        '
        'chkDelete89
        '
        Me.chkDelete89.AutoSize = True
        Me.chkDelete89.Location = New System.Drawing.Point(26, 271)
        Me.chkDelete89.Name = "chkDelete89"
        Me.chkDelete89.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete89.TabIndex = 2160
        Me.chkDelete89.UseVisualStyleBackColor = True
        '
        'chkDelete90
        '
        Me.chkDelete90.AutoSize = True
        Me.chkDelete90.Location = New System.Drawing.Point(26, 295)
        Me.chkDelete90.Name = "chkDelete90"
        Me.chkDelete90.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete90.TabIndex = 2159
        Me.chkDelete90.UseVisualStyleBackColor = True
        '
        'chkDelete82
        '
        Me.chkDelete82.AutoSize = True
        Me.chkDelete82.Location = New System.Drawing.Point(26, 103)
        Me.chkDelete82.Name = "chkDelete82"
        Me.chkDelete82.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete82.TabIndex = 2158
        Me.chkDelete82.UseVisualStyleBackColor = True
        '
        'Label139
        '
        Me.Label139.BackColor = System.Drawing.Color.Transparent
        Me.Label139.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label139.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label139.Location = New System.Drawing.Point(5, 32)
        Me.Label139.Name = "Label139"
        Me.Label139.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label139.Size = New System.Drawing.Size(60, 42)
        Me.Label139.TabIndex = 2157
        Me.Label139.Text = "Delete This Payment"
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkDelete81
        '
        Me.chkDelete81.AutoSize = True
        Me.chkDelete81.Location = New System.Drawing.Point(26, 79)
        Me.chkDelete81.Name = "chkDelete81"
        Me.chkDelete81.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete81.TabIndex = 2156
        Me.chkDelete81.UseVisualStyleBackColor = True
        '
        'txtRecoveryFees90
        '
        Me.txtRecoveryFees90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees90.Location = New System.Drawing.Point(287, 292)
        Me.txtRecoveryFees90.MaxLength = 16
        Me.txtRecoveryFees90.Name = "txtRecoveryFees90"
        Me.txtRecoveryFees90.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees90.TabIndex = 2042
        Me.txtRecoveryFees90.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate90
        '
        Me.txtDate90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate90.Location = New System.Drawing.Point(61, 292)
        Me.txtDate90.MaxLength = 10
        Me.txtDate90.Name = "txtDate90"
        Me.txtDate90.Size = New System.Drawing.Size(68, 20)
        Me.txtDate90.TabIndex = 2039
        Me.txtDate90.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts90
        '
        Me.txtCourtCosts90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts90.Location = New System.Drawing.Point(417, 292)
        Me.txtCourtCosts90.MaxLength = 16
        Me.txtCourtCosts90.Name = "txtCourtCosts90"
        Me.txtCourtCosts90.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts90.TabIndex = 2044
        Me.txtCourtCosts90.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees90
        '
        Me.txtCreditorFees90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees90.Location = New System.Drawing.Point(352, 292)
        Me.txtCreditorFees90.MaxLength = 16
        Me.txtCreditorFees90.Name = "txtCreditorFees90"
        Me.txtCreditorFees90.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees90.TabIndex = 2043
        Me.txtCreditorFees90.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate90
        '
        Me.txtRebate90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate90.Location = New System.Drawing.Point(209, 292)
        Me.txtRebate90.MaxLength = 16
        Me.txtRebate90.Name = "txtRebate90"
        Me.txtRebate90.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate90.TabIndex = 2041
        Me.txtRebate90.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment90
        '
        Me.txtPayment90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment90.Location = New System.Drawing.Point(131, 292)
        Me.txtPayment90.MaxLength = 16
        Me.txtPayment90.Name = "txtPayment90"
        Me.txtPayment90.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment90.TabIndex = 2040
        Me.txtPayment90.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince90
        '
        Me.lblInterestSince90.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince90.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince90.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince90.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince90.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince90.Location = New System.Drawing.Point(570, 292)
        Me.lblInterestSince90.Name = "lblInterestSince90"
        Me.lblInterestSince90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince90.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince90.TabIndex = 2152
        Me.lblInterestSince90.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate90
        '
        Me.chkChangeRate90.AutoSize = True
        Me.chkChangeRate90.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate90.Location = New System.Drawing.Point(718, 294)
        Me.chkChangeRate90.Name = "chkChangeRate90"
        Me.chkChangeRate90.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate90.TabIndex = 2155
        Me.chkChangeRate90.TabStop = False
        Me.chkChangeRate90.Text = "Change Rate"
        Me.chkChangeRate90.UseVisualStyleBackColor = False
        '
        'txtAPR90
        '
        Me.txtAPR90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR90.Location = New System.Drawing.Point(653, 292)
        Me.txtAPR90.MaxLength = 10
        Me.txtAPR90.Name = "txtAPR90"
        Me.txtAPR90.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR90.TabIndex = 2154
        Me.txtAPR90.TabStop = False
        Me.txtAPR90.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin90
        '
        Me.lblTotalIntPrin90.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin90.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin90.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin90.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin90.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin90.Location = New System.Drawing.Point(500, 292)
        Me.lblTotalIntPrin90.Name = "lblTotalIntPrin90"
        Me.lblTotalIntPrin90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin90.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin90.TabIndex = 2153
        Me.lblTotalIntPrin90.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees89
        '
        Me.txtRecoveryFees89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees89.Location = New System.Drawing.Point(287, 268)
        Me.txtRecoveryFees89.MaxLength = 16
        Me.txtRecoveryFees89.Name = "txtRecoveryFees89"
        Me.txtRecoveryFees89.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees89.TabIndex = 2036
        Me.txtRecoveryFees89.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate89
        '
        Me.txtDate89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate89.Location = New System.Drawing.Point(61, 268)
        Me.txtDate89.MaxLength = 10
        Me.txtDate89.Name = "txtDate89"
        Me.txtDate89.Size = New System.Drawing.Size(68, 20)
        Me.txtDate89.TabIndex = 2033
        Me.txtDate89.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts89
        '
        Me.txtCourtCosts89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts89.Location = New System.Drawing.Point(417, 268)
        Me.txtCourtCosts89.MaxLength = 16
        Me.txtCourtCosts89.Name = "txtCourtCosts89"
        Me.txtCourtCosts89.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts89.TabIndex = 2038
        Me.txtCourtCosts89.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees89
        '
        Me.txtCreditorFees89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees89.Location = New System.Drawing.Point(352, 268)
        Me.txtCreditorFees89.MaxLength = 16
        Me.txtCreditorFees89.Name = "txtCreditorFees89"
        Me.txtCreditorFees89.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees89.TabIndex = 2037
        Me.txtCreditorFees89.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate89
        '
        Me.txtRebate89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate89.Location = New System.Drawing.Point(209, 268)
        Me.txtRebate89.MaxLength = 16
        Me.txtRebate89.Name = "txtRebate89"
        Me.txtRebate89.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate89.TabIndex = 2035
        Me.txtRebate89.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment89
        '
        Me.txtPayment89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment89.Location = New System.Drawing.Point(131, 268)
        Me.txtPayment89.MaxLength = 16
        Me.txtPayment89.Name = "txtPayment89"
        Me.txtPayment89.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment89.TabIndex = 2034
        Me.txtPayment89.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince89
        '
        Me.lblInterestSince89.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince89.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince89.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince89.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince89.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince89.Location = New System.Drawing.Point(570, 268)
        Me.lblInterestSince89.Name = "lblInterestSince89"
        Me.lblInterestSince89.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince89.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince89.TabIndex = 2148
        Me.lblInterestSince89.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate89
        '
        Me.chkChangeRate89.AutoSize = True
        Me.chkChangeRate89.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate89.Location = New System.Drawing.Point(718, 270)
        Me.chkChangeRate89.Name = "chkChangeRate89"
        Me.chkChangeRate89.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate89.TabIndex = 2151
        Me.chkChangeRate89.TabStop = False
        Me.chkChangeRate89.Text = "Change Rate"
        Me.chkChangeRate89.UseVisualStyleBackColor = False
        '
        'txtAPR89
        '
        Me.txtAPR89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR89.Location = New System.Drawing.Point(653, 268)
        Me.txtAPR89.MaxLength = 10
        Me.txtAPR89.Name = "txtAPR89"
        Me.txtAPR89.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR89.TabIndex = 2150
        Me.txtAPR89.TabStop = False
        Me.txtAPR89.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin89
        '
        Me.lblTotalIntPrin89.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin89.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin89.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin89.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin89.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin89.Location = New System.Drawing.Point(500, 268)
        Me.lblTotalIntPrin89.Name = "lblTotalIntPrin89"
        Me.lblTotalIntPrin89.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin89.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin89.TabIndex = 2149
        Me.lblTotalIntPrin89.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees88
        '
        Me.txtRecoveryFees88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees88.Location = New System.Drawing.Point(287, 244)
        Me.txtRecoveryFees88.MaxLength = 16
        Me.txtRecoveryFees88.Name = "txtRecoveryFees88"
        Me.txtRecoveryFees88.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees88.TabIndex = 2030
        Me.txtRecoveryFees88.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate88
        '
        Me.txtDate88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate88.Location = New System.Drawing.Point(61, 244)
        Me.txtDate88.MaxLength = 10
        Me.txtDate88.Name = "txtDate88"
        Me.txtDate88.Size = New System.Drawing.Size(68, 20)
        Me.txtDate88.TabIndex = 2027
        Me.txtDate88.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts88
        '
        Me.txtCourtCosts88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts88.Location = New System.Drawing.Point(417, 244)
        Me.txtCourtCosts88.MaxLength = 16
        Me.txtCourtCosts88.Name = "txtCourtCosts88"
        Me.txtCourtCosts88.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts88.TabIndex = 2032
        Me.txtCourtCosts88.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees88
        '
        Me.txtCreditorFees88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees88.Location = New System.Drawing.Point(352, 244)
        Me.txtCreditorFees88.MaxLength = 16
        Me.txtCreditorFees88.Name = "txtCreditorFees88"
        Me.txtCreditorFees88.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees88.TabIndex = 2031
        Me.txtCreditorFees88.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate88
        '
        Me.txtRebate88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate88.Location = New System.Drawing.Point(209, 244)
        Me.txtRebate88.MaxLength = 16
        Me.txtRebate88.Name = "txtRebate88"
        Me.txtRebate88.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate88.TabIndex = 2029
        Me.txtRebate88.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment88
        '
        Me.txtPayment88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment88.Location = New System.Drawing.Point(131, 244)
        Me.txtPayment88.MaxLength = 16
        Me.txtPayment88.Name = "txtPayment88"
        Me.txtPayment88.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment88.TabIndex = 2028
        Me.txtPayment88.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince88
        '
        Me.lblInterestSince88.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince88.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince88.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince88.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince88.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince88.Location = New System.Drawing.Point(570, 244)
        Me.lblInterestSince88.Name = "lblInterestSince88"
        Me.lblInterestSince88.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince88.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince88.TabIndex = 2144
        Me.lblInterestSince88.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate88
        '
        Me.chkChangeRate88.AutoSize = True
        Me.chkChangeRate88.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate88.Location = New System.Drawing.Point(718, 246)
        Me.chkChangeRate88.Name = "chkChangeRate88"
        Me.chkChangeRate88.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate88.TabIndex = 2147
        Me.chkChangeRate88.TabStop = False
        Me.chkChangeRate88.Text = "Change Rate"
        Me.chkChangeRate88.UseVisualStyleBackColor = False
        '
        'txtAPR88
        '
        Me.txtAPR88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR88.Location = New System.Drawing.Point(653, 244)
        Me.txtAPR88.MaxLength = 10
        Me.txtAPR88.Name = "txtAPR88"
        Me.txtAPR88.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR88.TabIndex = 2146
        Me.txtAPR88.TabStop = False
        Me.txtAPR88.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin88
        '
        Me.lblTotalIntPrin88.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin88.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin88.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin88.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin88.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin88.Location = New System.Drawing.Point(500, 244)
        Me.lblTotalIntPrin88.Name = "lblTotalIntPrin88"
        Me.lblTotalIntPrin88.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin88.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin88.TabIndex = 2145
        Me.lblTotalIntPrin88.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees87
        '
        Me.txtRecoveryFees87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees87.Location = New System.Drawing.Point(287, 220)
        Me.txtRecoveryFees87.MaxLength = 16
        Me.txtRecoveryFees87.Name = "txtRecoveryFees87"
        Me.txtRecoveryFees87.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees87.TabIndex = 2024
        Me.txtRecoveryFees87.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate87
        '
        Me.txtDate87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate87.Location = New System.Drawing.Point(61, 220)
        Me.txtDate87.MaxLength = 10
        Me.txtDate87.Name = "txtDate87"
        Me.txtDate87.Size = New System.Drawing.Size(68, 20)
        Me.txtDate87.TabIndex = 2021
        Me.txtDate87.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts87
        '
        Me.txtCourtCosts87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts87.Location = New System.Drawing.Point(417, 220)
        Me.txtCourtCosts87.MaxLength = 16
        Me.txtCourtCosts87.Name = "txtCourtCosts87"
        Me.txtCourtCosts87.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts87.TabIndex = 2026
        Me.txtCourtCosts87.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees87
        '
        Me.txtCreditorFees87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees87.Location = New System.Drawing.Point(352, 220)
        Me.txtCreditorFees87.MaxLength = 16
        Me.txtCreditorFees87.Name = "txtCreditorFees87"
        Me.txtCreditorFees87.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees87.TabIndex = 2025
        Me.txtCreditorFees87.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate87
        '
        Me.txtRebate87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate87.Location = New System.Drawing.Point(209, 220)
        Me.txtRebate87.MaxLength = 16
        Me.txtRebate87.Name = "txtRebate87"
        Me.txtRebate87.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate87.TabIndex = 2023
        Me.txtRebate87.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment87
        '
        Me.txtPayment87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment87.Location = New System.Drawing.Point(131, 220)
        Me.txtPayment87.MaxLength = 16
        Me.txtPayment87.Name = "txtPayment87"
        Me.txtPayment87.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment87.TabIndex = 2022
        Me.txtPayment87.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince87
        '
        Me.lblInterestSince87.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince87.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince87.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince87.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince87.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince87.Location = New System.Drawing.Point(570, 220)
        Me.lblInterestSince87.Name = "lblInterestSince87"
        Me.lblInterestSince87.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince87.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince87.TabIndex = 2140
        Me.lblInterestSince87.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate87
        '
        Me.chkChangeRate87.AutoSize = True
        Me.chkChangeRate87.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate87.Location = New System.Drawing.Point(718, 222)
        Me.chkChangeRate87.Name = "chkChangeRate87"
        Me.chkChangeRate87.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate87.TabIndex = 2143
        Me.chkChangeRate87.TabStop = False
        Me.chkChangeRate87.Text = "Change Rate"
        Me.chkChangeRate87.UseVisualStyleBackColor = False
        '
        'txtAPR87
        '
        Me.txtAPR87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR87.Location = New System.Drawing.Point(653, 220)
        Me.txtAPR87.MaxLength = 10
        Me.txtAPR87.Name = "txtAPR87"
        Me.txtAPR87.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR87.TabIndex = 2142
        Me.txtAPR87.TabStop = False
        Me.txtAPR87.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin87
        '
        Me.lblTotalIntPrin87.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin87.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin87.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin87.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin87.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin87.Location = New System.Drawing.Point(500, 220)
        Me.lblTotalIntPrin87.Name = "lblTotalIntPrin87"
        Me.lblTotalIntPrin87.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin87.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin87.TabIndex = 2141
        Me.lblTotalIntPrin87.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees86
        '
        Me.txtRecoveryFees86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees86.Location = New System.Drawing.Point(287, 196)
        Me.txtRecoveryFees86.MaxLength = 16
        Me.txtRecoveryFees86.Name = "txtRecoveryFees86"
        Me.txtRecoveryFees86.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees86.TabIndex = 2018
        Me.txtRecoveryFees86.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate86
        '
        Me.txtDate86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate86.Location = New System.Drawing.Point(61, 196)
        Me.txtDate86.MaxLength = 10
        Me.txtDate86.Name = "txtDate86"
        Me.txtDate86.Size = New System.Drawing.Size(68, 20)
        Me.txtDate86.TabIndex = 2015
        Me.txtDate86.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts86
        '
        Me.txtCourtCosts86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts86.Location = New System.Drawing.Point(417, 196)
        Me.txtCourtCosts86.MaxLength = 16
        Me.txtCourtCosts86.Name = "txtCourtCosts86"
        Me.txtCourtCosts86.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts86.TabIndex = 2020
        Me.txtCourtCosts86.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees86
        '
        Me.txtCreditorFees86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees86.Location = New System.Drawing.Point(352, 196)
        Me.txtCreditorFees86.MaxLength = 16
        Me.txtCreditorFees86.Name = "txtCreditorFees86"
        Me.txtCreditorFees86.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees86.TabIndex = 2019
        Me.txtCreditorFees86.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate86
        '
        Me.txtRebate86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate86.Location = New System.Drawing.Point(209, 196)
        Me.txtRebate86.MaxLength = 16
        Me.txtRebate86.Name = "txtRebate86"
        Me.txtRebate86.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate86.TabIndex = 2017
        Me.txtRebate86.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment86
        '
        Me.txtPayment86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment86.Location = New System.Drawing.Point(131, 196)
        Me.txtPayment86.MaxLength = 16
        Me.txtPayment86.Name = "txtPayment86"
        Me.txtPayment86.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment86.TabIndex = 2016
        Me.txtPayment86.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince86
        '
        Me.lblInterestSince86.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince86.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince86.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince86.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince86.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince86.Location = New System.Drawing.Point(570, 196)
        Me.lblInterestSince86.Name = "lblInterestSince86"
        Me.lblInterestSince86.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince86.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince86.TabIndex = 2136
        Me.lblInterestSince86.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate86
        '
        Me.chkChangeRate86.AutoSize = True
        Me.chkChangeRate86.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate86.Location = New System.Drawing.Point(718, 198)
        Me.chkChangeRate86.Name = "chkChangeRate86"
        Me.chkChangeRate86.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate86.TabIndex = 2139
        Me.chkChangeRate86.TabStop = False
        Me.chkChangeRate86.Text = "Change Rate"
        Me.chkChangeRate86.UseVisualStyleBackColor = False
        '
        'txtAPR86
        '
        Me.txtAPR86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR86.Location = New System.Drawing.Point(653, 196)
        Me.txtAPR86.MaxLength = 10
        Me.txtAPR86.Name = "txtAPR86"
        Me.txtAPR86.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR86.TabIndex = 2138
        Me.txtAPR86.TabStop = False
        Me.txtAPR86.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin86
        '
        Me.lblTotalIntPrin86.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin86.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin86.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin86.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin86.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin86.Location = New System.Drawing.Point(500, 196)
        Me.lblTotalIntPrin86.Name = "lblTotalIntPrin86"
        Me.lblTotalIntPrin86.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin86.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin86.TabIndex = 2137
        Me.lblTotalIntPrin86.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees85
        '
        Me.txtRecoveryFees85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees85.Location = New System.Drawing.Point(287, 172)
        Me.txtRecoveryFees85.MaxLength = 16
        Me.txtRecoveryFees85.Name = "txtRecoveryFees85"
        Me.txtRecoveryFees85.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees85.TabIndex = 2012
        Me.txtRecoveryFees85.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate85
        '
        Me.txtDate85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate85.Location = New System.Drawing.Point(61, 172)
        Me.txtDate85.MaxLength = 10
        Me.txtDate85.Name = "txtDate85"
        Me.txtDate85.Size = New System.Drawing.Size(68, 20)
        Me.txtDate85.TabIndex = 2009
        Me.txtDate85.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts85
        '
        Me.txtCourtCosts85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts85.Location = New System.Drawing.Point(417, 172)
        Me.txtCourtCosts85.MaxLength = 16
        Me.txtCourtCosts85.Name = "txtCourtCosts85"
        Me.txtCourtCosts85.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts85.TabIndex = 2014
        Me.txtCourtCosts85.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees85
        '
        Me.txtCreditorFees85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees85.Location = New System.Drawing.Point(352, 172)
        Me.txtCreditorFees85.MaxLength = 16
        Me.txtCreditorFees85.Name = "txtCreditorFees85"
        Me.txtCreditorFees85.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees85.TabIndex = 2013
        Me.txtCreditorFees85.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate85
        '
        Me.txtRebate85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate85.Location = New System.Drawing.Point(209, 172)
        Me.txtRebate85.MaxLength = 16
        Me.txtRebate85.Name = "txtRebate85"
        Me.txtRebate85.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate85.TabIndex = 2011
        Me.txtRebate85.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment85
        '
        Me.txtPayment85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment85.Location = New System.Drawing.Point(131, 172)
        Me.txtPayment85.MaxLength = 16
        Me.txtPayment85.Name = "txtPayment85"
        Me.txtPayment85.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment85.TabIndex = 2010
        Me.txtPayment85.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince85
        '
        Me.lblInterestSince85.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince85.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince85.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince85.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince85.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince85.Location = New System.Drawing.Point(570, 172)
        Me.lblInterestSince85.Name = "lblInterestSince85"
        Me.lblInterestSince85.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince85.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince85.TabIndex = 2132
        Me.lblInterestSince85.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate85
        '
        Me.chkChangeRate85.AutoSize = True
        Me.chkChangeRate85.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate85.Location = New System.Drawing.Point(718, 174)
        Me.chkChangeRate85.Name = "chkChangeRate85"
        Me.chkChangeRate85.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate85.TabIndex = 2135
        Me.chkChangeRate85.TabStop = False
        Me.chkChangeRate85.Text = "Change Rate"
        Me.chkChangeRate85.UseVisualStyleBackColor = False
        '
        'txtAPR85
        '
        Me.txtAPR85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR85.Location = New System.Drawing.Point(653, 172)
        Me.txtAPR85.MaxLength = 10
        Me.txtAPR85.Name = "txtAPR85"
        Me.txtAPR85.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR85.TabIndex = 2134
        Me.txtAPR85.TabStop = False
        Me.txtAPR85.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin85
        '
        Me.lblTotalIntPrin85.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin85.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin85.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin85.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin85.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin85.Location = New System.Drawing.Point(500, 172)
        Me.lblTotalIntPrin85.Name = "lblTotalIntPrin85"
        Me.lblTotalIntPrin85.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin85.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin85.TabIndex = 2133
        Me.lblTotalIntPrin85.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees84
        '
        Me.txtRecoveryFees84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees84.Location = New System.Drawing.Point(287, 148)
        Me.txtRecoveryFees84.MaxLength = 16
        Me.txtRecoveryFees84.Name = "txtRecoveryFees84"
        Me.txtRecoveryFees84.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees84.TabIndex = 2006
        Me.txtRecoveryFees84.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate84
        '
        Me.txtDate84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate84.Location = New System.Drawing.Point(61, 148)
        Me.txtDate84.MaxLength = 10
        Me.txtDate84.Name = "txtDate84"
        Me.txtDate84.Size = New System.Drawing.Size(68, 20)
        Me.txtDate84.TabIndex = 2003
        Me.txtDate84.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts84
        '
        Me.txtCourtCosts84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts84.Location = New System.Drawing.Point(417, 148)
        Me.txtCourtCosts84.MaxLength = 16
        Me.txtCourtCosts84.Name = "txtCourtCosts84"
        Me.txtCourtCosts84.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts84.TabIndex = 2008
        Me.txtCourtCosts84.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees84
        '
        Me.txtCreditorFees84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees84.Location = New System.Drawing.Point(352, 148)
        Me.txtCreditorFees84.MaxLength = 16
        Me.txtCreditorFees84.Name = "txtCreditorFees84"
        Me.txtCreditorFees84.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees84.TabIndex = 2007
        Me.txtCreditorFees84.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate84
        '
        Me.txtRebate84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate84.Location = New System.Drawing.Point(209, 148)
        Me.txtRebate84.MaxLength = 16
        Me.txtRebate84.Name = "txtRebate84"
        Me.txtRebate84.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate84.TabIndex = 2005
        Me.txtRebate84.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment84
        '
        Me.txtPayment84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment84.Location = New System.Drawing.Point(131, 148)
        Me.txtPayment84.MaxLength = 16
        Me.txtPayment84.Name = "txtPayment84"
        Me.txtPayment84.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment84.TabIndex = 2004
        Me.txtPayment84.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince84
        '
        Me.lblInterestSince84.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince84.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince84.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince84.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince84.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince84.Location = New System.Drawing.Point(570, 148)
        Me.lblInterestSince84.Name = "lblInterestSince84"
        Me.lblInterestSince84.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince84.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince84.TabIndex = 2128
        Me.lblInterestSince84.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate84
        '
        Me.chkChangeRate84.AutoSize = True
        Me.chkChangeRate84.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate84.Location = New System.Drawing.Point(718, 150)
        Me.chkChangeRate84.Name = "chkChangeRate84"
        Me.chkChangeRate84.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate84.TabIndex = 2131
        Me.chkChangeRate84.TabStop = False
        Me.chkChangeRate84.Text = "Change Rate"
        Me.chkChangeRate84.UseVisualStyleBackColor = False
        '
        'txtAPR84
        '
        Me.txtAPR84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR84.Location = New System.Drawing.Point(653, 148)
        Me.txtAPR84.MaxLength = 10
        Me.txtAPR84.Name = "txtAPR84"
        Me.txtAPR84.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR84.TabIndex = 2130
        Me.txtAPR84.TabStop = False
        Me.txtAPR84.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin84
        '
        Me.lblTotalIntPrin84.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin84.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin84.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin84.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin84.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin84.Location = New System.Drawing.Point(500, 148)
        Me.lblTotalIntPrin84.Name = "lblTotalIntPrin84"
        Me.lblTotalIntPrin84.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin84.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin84.TabIndex = 2129
        Me.lblTotalIntPrin84.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees83
        '
        Me.txtRecoveryFees83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees83.Location = New System.Drawing.Point(287, 124)
        Me.txtRecoveryFees83.MaxLength = 16
        Me.txtRecoveryFees83.Name = "txtRecoveryFees83"
        Me.txtRecoveryFees83.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees83.TabIndex = 2000
        Me.txtRecoveryFees83.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate83
        '
        Me.txtDate83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate83.Location = New System.Drawing.Point(61, 124)
        Me.txtDate83.MaxLength = 10
        Me.txtDate83.Name = "txtDate83"
        Me.txtDate83.Size = New System.Drawing.Size(68, 20)
        Me.txtDate83.TabIndex = 1997
        Me.txtDate83.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts83
        '
        Me.txtCourtCosts83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts83.Location = New System.Drawing.Point(417, 124)
        Me.txtCourtCosts83.MaxLength = 16
        Me.txtCourtCosts83.Name = "txtCourtCosts83"
        Me.txtCourtCosts83.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts83.TabIndex = 2002
        Me.txtCourtCosts83.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees83
        '
        Me.txtCreditorFees83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees83.Location = New System.Drawing.Point(352, 124)
        Me.txtCreditorFees83.MaxLength = 16
        Me.txtCreditorFees83.Name = "txtCreditorFees83"
        Me.txtCreditorFees83.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees83.TabIndex = 2001
        Me.txtCreditorFees83.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate83
        '
        Me.txtRebate83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate83.Location = New System.Drawing.Point(209, 124)
        Me.txtRebate83.MaxLength = 16
        Me.txtRebate83.Name = "txtRebate83"
        Me.txtRebate83.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate83.TabIndex = 1999
        Me.txtRebate83.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment83
        '
        Me.txtPayment83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment83.Location = New System.Drawing.Point(131, 124)
        Me.txtPayment83.MaxLength = 16
        Me.txtPayment83.Name = "txtPayment83"
        Me.txtPayment83.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment83.TabIndex = 1998
        Me.txtPayment83.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince83
        '
        Me.lblInterestSince83.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince83.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince83.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince83.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince83.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince83.Location = New System.Drawing.Point(570, 124)
        Me.lblInterestSince83.Name = "lblInterestSince83"
        Me.lblInterestSince83.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince83.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince83.TabIndex = 2124
        Me.lblInterestSince83.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate83
        '
        Me.chkChangeRate83.AutoSize = True
        Me.chkChangeRate83.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate83.Location = New System.Drawing.Point(718, 126)
        Me.chkChangeRate83.Name = "chkChangeRate83"
        Me.chkChangeRate83.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate83.TabIndex = 2127
        Me.chkChangeRate83.TabStop = False
        Me.chkChangeRate83.Text = "Change Rate"
        Me.chkChangeRate83.UseVisualStyleBackColor = False
        '
        'txtAPR83
        '
        Me.txtAPR83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR83.Location = New System.Drawing.Point(653, 124)
        Me.txtAPR83.MaxLength = 10
        Me.txtAPR83.Name = "txtAPR83"
        Me.txtAPR83.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR83.TabIndex = 2126
        Me.txtAPR83.TabStop = False
        Me.txtAPR83.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin83
        '
        Me.lblTotalIntPrin83.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin83.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin83.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin83.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin83.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin83.Location = New System.Drawing.Point(500, 124)
        Me.lblTotalIntPrin83.Name = "lblTotalIntPrin83"
        Me.lblTotalIntPrin83.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin83.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin83.TabIndex = 2125
        Me.lblTotalIntPrin83.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees82
        '
        Me.txtRecoveryFees82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees82.Location = New System.Drawing.Point(287, 100)
        Me.txtRecoveryFees82.MaxLength = 16
        Me.txtRecoveryFees82.Name = "txtRecoveryFees82"
        Me.txtRecoveryFees82.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees82.TabIndex = 1994
        Me.txtRecoveryFees82.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate82
        '
        Me.txtDate82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate82.Location = New System.Drawing.Point(61, 100)
        Me.txtDate82.MaxLength = 10
        Me.txtDate82.Name = "txtDate82"
        Me.txtDate82.Size = New System.Drawing.Size(68, 20)
        Me.txtDate82.TabIndex = 1991
        Me.txtDate82.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts82
        '
        Me.txtCourtCosts82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts82.Location = New System.Drawing.Point(417, 100)
        Me.txtCourtCosts82.MaxLength = 16
        Me.txtCourtCosts82.Name = "txtCourtCosts82"
        Me.txtCourtCosts82.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts82.TabIndex = 1996
        Me.txtCourtCosts82.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees82
        '
        Me.txtCreditorFees82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees82.Location = New System.Drawing.Point(352, 100)
        Me.txtCreditorFees82.MaxLength = 16
        Me.txtCreditorFees82.Name = "txtCreditorFees82"
        Me.txtCreditorFees82.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees82.TabIndex = 1995
        Me.txtCreditorFees82.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate82
        '
        Me.txtRebate82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate82.Location = New System.Drawing.Point(209, 100)
        Me.txtRebate82.MaxLength = 16
        Me.txtRebate82.Name = "txtRebate82"
        Me.txtRebate82.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate82.TabIndex = 1993
        Me.txtRebate82.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment82
        '
        Me.txtPayment82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment82.Location = New System.Drawing.Point(131, 100)
        Me.txtPayment82.MaxLength = 16
        Me.txtPayment82.Name = "txtPayment82"
        Me.txtPayment82.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment82.TabIndex = 1992
        Me.txtPayment82.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince82
        '
        Me.lblInterestSince82.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince82.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince82.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince82.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince82.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince82.Location = New System.Drawing.Point(570, 100)
        Me.lblInterestSince82.Name = "lblInterestSince82"
        Me.lblInterestSince82.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince82.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince82.TabIndex = 2119
        Me.lblInterestSince82.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate82
        '
        Me.chkChangeRate82.AutoSize = True
        Me.chkChangeRate82.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate82.Location = New System.Drawing.Point(718, 102)
        Me.chkChangeRate82.Name = "chkChangeRate82"
        Me.chkChangeRate82.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate82.TabIndex = 2122
        Me.chkChangeRate82.TabStop = False
        Me.chkChangeRate82.Text = "Change Rate"
        Me.chkChangeRate82.UseVisualStyleBackColor = False
        '
        'txtAPR82
        '
        Me.txtAPR82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR82.Location = New System.Drawing.Point(653, 100)
        Me.txtAPR82.MaxLength = 10
        Me.txtAPR82.Name = "txtAPR82"
        Me.txtAPR82.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR82.TabIndex = 2121
        Me.txtAPR82.TabStop = False
        Me.txtAPR82.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin82
        '
        Me.lblTotalIntPrin82.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin82.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin82.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin82.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin82.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin82.Location = New System.Drawing.Point(500, 100)
        Me.lblTotalIntPrin82.Name = "lblTotalIntPrin82"
        Me.lblTotalIntPrin82.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin82.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin82.TabIndex = 2120
        Me.lblTotalIntPrin82.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees81
        '
        Me.txtRecoveryFees81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees81.Location = New System.Drawing.Point(287, 76)
        Me.txtRecoveryFees81.MaxLength = 16
        Me.txtRecoveryFees81.Name = "txtRecoveryFees81"
        Me.txtRecoveryFees81.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees81.TabIndex = 1988
        Me.txtRecoveryFees81.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate81
        '
        Me.txtDate81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate81.Location = New System.Drawing.Point(61, 76)
        Me.txtDate81.MaxLength = 10
        Me.txtDate81.Name = "txtDate81"
        Me.txtDate81.Size = New System.Drawing.Size(68, 20)
        Me.txtDate81.TabIndex = 1985
        Me.txtDate81.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts81
        '
        Me.txtCourtCosts81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts81.Location = New System.Drawing.Point(417, 76)
        Me.txtCourtCosts81.MaxLength = 16
        Me.txtCourtCosts81.Name = "txtCourtCosts81"
        Me.txtCourtCosts81.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts81.TabIndex = 1990
        Me.txtCourtCosts81.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees81
        '
        Me.txtCreditorFees81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees81.Location = New System.Drawing.Point(352, 76)

    End Sub

End Class
