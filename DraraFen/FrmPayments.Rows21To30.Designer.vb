Partial Class FrmPayments
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart9()
        Me.lblTotalIntPrin31.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin31.Location = New System.Drawing.Point(500, 316)
        Me.lblTotalIntPrin31.Name = "lblTotalIntPrin31"
        Me.lblTotalIntPrin31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin31.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin31.TabIndex = 1812
        Me.lblTotalIntPrin31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label24.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label24.Location = New System.Drawing.Point(349, 3)
        Me.Label24.Name = "Label24"
        Me.Label24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label24.Size = New System.Drawing.Size(73, 17)
        Me.Label24.TabIndex = 1804
        Me.Label24.Text = "Fees Due:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOwedCourtCosts2
        '
        Me.lblOwedCourtCosts2.BackColor = System.Drawing.SystemColors.Info
        Me.lblOwedCourtCosts2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOwedCourtCosts2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOwedCourtCosts2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOwedCourtCosts2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOwedCourtCosts2.Location = New System.Drawing.Point(417, 22)
        Me.lblOwedCourtCosts2.Name = "lblOwedCourtCosts2"
        Me.lblOwedCourtCosts2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOwedCourtCosts2.Size = New System.Drawing.Size(60, 19)
        Me.lblOwedCourtCosts2.TabIndex = 1803
        Me.lblOwedCourtCosts2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOwedCreditorFees2
        '
        Me.lblOwedCreditorFees2.BackColor = System.Drawing.SystemColors.Info
        Me.lblOwedCreditorFees2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOwedCreditorFees2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOwedCreditorFees2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOwedCreditorFees2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOwedCreditorFees2.Location = New System.Drawing.Point(352, 22)
        Me.lblOwedCreditorFees2.Name = "lblOwedCreditorFees2"
        Me.lblOwedCreditorFees2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOwedCreditorFees2.Size = New System.Drawing.Size(60, 19)
        Me.lblOwedCreditorFees2.TabIndex = 1802
        Me.lblOwedCreditorFees2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkDelete23
        '
        Me.chkDelete23.AutoSize = True
        Me.chkDelete23.Location = New System.Drawing.Point(26, 127)
        Me.chkDelete23.Name = "chkDelete23"
        Me.chkDelete23.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete23.TabIndex = 1801
        Me.chkDelete23.UseVisualStyleBackColor = True
        '
        'lblOwedRecoveryFees2
        '
        Me.lblOwedRecoveryFees2.BackColor = System.Drawing.SystemColors.Info
        Me.lblOwedRecoveryFees2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOwedRecoveryFees2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOwedRecoveryFees2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOwedRecoveryFees2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOwedRecoveryFees2.Location = New System.Drawing.Point(287, 22)
        Me.lblOwedRecoveryFees2.Name = "lblOwedRecoveryFees2"
        Me.lblOwedRecoveryFees2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOwedRecoveryFees2.Size = New System.Drawing.Size(60, 19)
        Me.lblOwedRecoveryFees2.TabIndex = 1713
        Me.lblOwedRecoveryFees2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkDelete24
        '
        Me.chkDelete24.AutoSize = True
        Me.chkDelete24.Location = New System.Drawing.Point(26, 151)
        Me.chkDelete24.Name = "chkDelete24"
        Me.chkDelete24.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete24.TabIndex = 1800
        Me.chkDelete24.UseVisualStyleBackColor = True
        '
        'chkDelete25
        '
        Me.chkDelete25.AutoSize = True
        Me.chkDelete25.Location = New System.Drawing.Point(26, 175)
        Me.chkDelete25.Name = "chkDelete25"
        Me.chkDelete25.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete25.TabIndex = 1799
        Me.chkDelete25.UseVisualStyleBackColor = True
        '
        'chkDelete26
        '
        Me.chkDelete26.AutoSize = True
        Me.chkDelete26.Location = New System.Drawing.Point(26, 199)
        Me.chkDelete26.Name = "chkDelete26"
        Me.chkDelete26.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete26.TabIndex = 1798
        Me.chkDelete26.UseVisualStyleBackColor = True
        '
        'chkDelete27
        '
        Me.chkDelete27.AutoSize = True
        Me.chkDelete27.Location = New System.Drawing.Point(26, 223)
        Me.chkDelete27.Name = "chkDelete27"
        Me.chkDelete27.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete27.TabIndex = 1797
        Me.chkDelete27.UseVisualStyleBackColor = True
        '
        'chkDelete28
        '
        Me.chkDelete28.AutoSize = True
        Me.chkDelete28.Location = New System.Drawing.Point(26, 247)
        Me.chkDelete28.Name = "chkDelete28"
        Me.chkDelete28.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete28.TabIndex = 1796
        Me.chkDelete28.UseVisualStyleBackColor = True
        '
        'chkDelete29
        '
        Me.chkDelete29.AutoSize = True
        Me.chkDelete29.Location = New System.Drawing.Point(26, 271)
        Me.chkDelete29.Name = "chkDelete29"
        Me.chkDelete29.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete29.TabIndex = 1795
        Me.chkDelete29.UseVisualStyleBackColor = True
        '
        'chkDelete30
        '
        Me.chkDelete30.AutoSize = True
        Me.chkDelete30.Location = New System.Drawing.Point(26, 295)
        Me.chkDelete30.Name = "chkDelete30"
        Me.chkDelete30.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete30.TabIndex = 1794
        Me.chkDelete30.UseVisualStyleBackColor = True
        '
        'chkDelete22
        '
        Me.chkDelete22.AutoSize = True
        Me.chkDelete22.Location = New System.Drawing.Point(26, 103)
        Me.chkDelete22.Name = "chkDelete22"
        Me.chkDelete22.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete22.TabIndex = 1793
        Me.chkDelete22.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label28.Location = New System.Drawing.Point(5, 32)
        Me.Label28.Name = "Label28"
        Me.Label28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label28.Size = New System.Drawing.Size(60, 42)
        Me.Label28.TabIndex = 1792
        Me.Label28.Text = "Delete This Payment"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkDelete21
        '
        Me.chkDelete21.AutoSize = True
        Me.chkDelete21.Location = New System.Drawing.Point(26, 79)
        Me.chkDelete21.Name = "chkDelete21"
        Me.chkDelete21.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete21.TabIndex = 1791
        Me.chkDelete21.UseVisualStyleBackColor = True
        '
        'txtRecoveryFees30
        '
        Me.txtRecoveryFees30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees30.Location = New System.Drawing.Point(287, 292)
        Me.txtRecoveryFees30.MaxLength = 16
        Me.txtRecoveryFees30.Name = "txtRecoveryFees30"
        Me.txtRecoveryFees30.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees30.TabIndex = 58
        Me.txtRecoveryFees30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate30
        '
        Me.txtDate30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate30.Location = New System.Drawing.Point(61, 292)
        Me.txtDate30.MaxLength = 10
        Me.txtDate30.Name = "txtDate30"
        Me.txtDate30.Size = New System.Drawing.Size(68, 20)
        Me.txtDate30.TabIndex = 55
        Me.txtDate30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts30
        '
        Me.txtCourtCosts30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts30.Location = New System.Drawing.Point(417, 292)
        Me.txtCourtCosts30.MaxLength = 16
        Me.txtCourtCosts30.Name = "txtCourtCosts30"
        Me.txtCourtCosts30.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts30.TabIndex = 60
        Me.txtCourtCosts30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees30
        '
        Me.txtCreditorFees30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees30.Location = New System.Drawing.Point(352, 292)
        Me.txtCreditorFees30.MaxLength = 16
        Me.txtCreditorFees30.Name = "txtCreditorFees30"
        Me.txtCreditorFees30.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees30.TabIndex = 59
        Me.txtCreditorFees30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate30
        '
        Me.txtRebate30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate30.Location = New System.Drawing.Point(209, 292)
        Me.txtRebate30.MaxLength = 16
        Me.txtRebate30.Name = "txtRebate30"
        Me.txtRebate30.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate30.TabIndex = 57
        Me.txtRebate30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment30
        '
        Me.txtPayment30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment30.Location = New System.Drawing.Point(131, 292)
        Me.txtPayment30.MaxLength = 16
        Me.txtPayment30.Name = "txtPayment30"
        Me.txtPayment30.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment30.TabIndex = 56
        Me.txtPayment30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince30
        '
        Me.lblInterestSince30.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince30.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince30.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince30.Location = New System.Drawing.Point(570, 292)
        Me.lblInterestSince30.Name = "lblInterestSince30"
        Me.lblInterestSince30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince30.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince30.TabIndex = 1787
        Me.lblInterestSince30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate30
        '
        Me.chkChangeRate30.AutoSize = True
        Me.chkChangeRate30.Location = New System.Drawing.Point(718, 294)
        Me.chkChangeRate30.Name = "chkChangeRate30"
        Me.chkChangeRate30.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate30.TabIndex = 1790
        Me.chkChangeRate30.TabStop = False
        Me.chkChangeRate30.Text = "Change Rate"
        Me.chkChangeRate30.UseVisualStyleBackColor = True
        '
        'txtAPR30
        '
        Me.txtAPR30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR30.Location = New System.Drawing.Point(653, 292)
        Me.txtAPR30.MaxLength = 10
        Me.txtAPR30.Name = "txtAPR30"
        Me.txtAPR30.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR30.TabIndex = 1789
        Me.txtAPR30.TabStop = False
        Me.txtAPR30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin30
        '
        Me.lblTotalIntPrin30.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin30.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin30.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin30.Location = New System.Drawing.Point(500, 292)
        Me.lblTotalIntPrin30.Name = "lblTotalIntPrin30"
        Me.lblTotalIntPrin30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin30.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin30.TabIndex = 1788
        Me.lblTotalIntPrin30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees29
        '
        Me.txtRecoveryFees29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees29.Location = New System.Drawing.Point(287, 268)
        Me.txtRecoveryFees29.MaxLength = 16
        Me.txtRecoveryFees29.Name = "txtRecoveryFees29"
        Me.txtRecoveryFees29.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees29.TabIndex = 52
        Me.txtRecoveryFees29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate29
        '
        Me.txtDate29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate29.Location = New System.Drawing.Point(61, 268)
        Me.txtDate29.MaxLength = 10
        Me.txtDate29.Name = "txtDate29"
        Me.txtDate29.Size = New System.Drawing.Size(68, 20)
        Me.txtDate29.TabIndex = 49
        Me.txtDate29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts29
        '
        Me.txtCourtCosts29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts29.Location = New System.Drawing.Point(417, 268)
        Me.txtCourtCosts29.MaxLength = 16
        Me.txtCourtCosts29.Name = "txtCourtCosts29"
        Me.txtCourtCosts29.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts29.TabIndex = 54
        Me.txtCourtCosts29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees29
        '
        Me.txtCreditorFees29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees29.Location = New System.Drawing.Point(352, 268)
        Me.txtCreditorFees29.MaxLength = 16
        Me.txtCreditorFees29.Name = "txtCreditorFees29"
        Me.txtCreditorFees29.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees29.TabIndex = 53
        Me.txtCreditorFees29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate29
        '
        Me.txtRebate29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate29.Location = New System.Drawing.Point(209, 268)
        Me.txtRebate29.MaxLength = 16
        Me.txtRebate29.Name = "txtRebate29"
        Me.txtRebate29.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate29.TabIndex = 51
        Me.txtRebate29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment29
        '
        Me.txtPayment29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment29.Location = New System.Drawing.Point(131, 268)
        Me.txtPayment29.MaxLength = 16
        Me.txtPayment29.Name = "txtPayment29"
        Me.txtPayment29.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment29.TabIndex = 50
        Me.txtPayment29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince29
        '
        Me.lblInterestSince29.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince29.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince29.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince29.Location = New System.Drawing.Point(570, 268)
        Me.lblInterestSince29.Name = "lblInterestSince29"
        Me.lblInterestSince29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince29.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince29.TabIndex = 1777
        Me.lblInterestSince29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate29
        '
        Me.chkChangeRate29.AutoSize = True
        Me.chkChangeRate29.Location = New System.Drawing.Point(718, 270)
        Me.chkChangeRate29.Name = "chkChangeRate29"
        Me.chkChangeRate29.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate29.TabIndex = 1780
        Me.chkChangeRate29.TabStop = False
        Me.chkChangeRate29.Text = "Change Rate"
        Me.chkChangeRate29.UseVisualStyleBackColor = True
        '
        'txtAPR29
        '
        Me.txtAPR29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR29.Location = New System.Drawing.Point(653, 268)
        Me.txtAPR29.MaxLength = 10
        Me.txtAPR29.Name = "txtAPR29"
        Me.txtAPR29.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR29.TabIndex = 1779
        Me.txtAPR29.TabStop = False
        Me.txtAPR29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin29
        '
        Me.lblTotalIntPrin29.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin29.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin29.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin29.Location = New System.Drawing.Point(500, 268)
        Me.lblTotalIntPrin29.Name = "lblTotalIntPrin29"
        Me.lblTotalIntPrin29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin29.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin29.TabIndex = 1778
        Me.lblTotalIntPrin29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees28
        '
        Me.txtRecoveryFees28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees28.Location = New System.Drawing.Point(287, 244)
        Me.txtRecoveryFees28.MaxLength = 16
        Me.txtRecoveryFees28.Name = "txtRecoveryFees28"
        Me.txtRecoveryFees28.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees28.TabIndex = 46
        Me.txtRecoveryFees28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate28
        '
        Me.txtDate28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate28.Location = New System.Drawing.Point(61, 244)
        Me.txtDate28.MaxLength = 10
        Me.txtDate28.Name = "txtDate28"
        Me.txtDate28.Size = New System.Drawing.Size(68, 20)
        Me.txtDate28.TabIndex = 42
        Me.txtDate28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts28
        '
        Me.txtCourtCosts28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts28.Location = New System.Drawing.Point(417, 244)
        Me.txtCourtCosts28.MaxLength = 16
        Me.txtCourtCosts28.Name = "txtCourtCosts28"
        Me.txtCourtCosts28.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts28.TabIndex = 48
        Me.txtCourtCosts28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees28
        '
        Me.txtCreditorFees28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees28.Location = New System.Drawing.Point(352, 244)
        Me.txtCreditorFees28.MaxLength = 16
        Me.txtCreditorFees28.Name = "txtCreditorFees28"
        Me.txtCreditorFees28.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees28.TabIndex = 47
        Me.txtCreditorFees28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate28
        '
        Me.txtRebate28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate28.Location = New System.Drawing.Point(209, 244)
        Me.txtRebate28.MaxLength = 16
        Me.txtRebate28.Name = "txtRebate28"
        Me.txtRebate28.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate28.TabIndex = 44
        Me.txtRebate28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment28
        '
        Me.txtPayment28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment28.Location = New System.Drawing.Point(131, 244)
        Me.txtPayment28.MaxLength = 16
        Me.txtPayment28.Name = "txtPayment28"
        Me.txtPayment28.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment28.TabIndex = 43
        Me.txtPayment28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince28
        '
        Me.lblInterestSince28.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince28.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince28.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince28.Location = New System.Drawing.Point(570, 244)
        Me.lblInterestSince28.Name = "lblInterestSince28"
        Me.lblInterestSince28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince28.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince28.TabIndex = 1767
        Me.lblInterestSince28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate28
        '
        Me.chkChangeRate28.AutoSize = True
        Me.chkChangeRate28.Location = New System.Drawing.Point(718, 246)
        Me.chkChangeRate28.Name = "chkChangeRate28"
        Me.chkChangeRate28.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate28.TabIndex = 1770
        Me.chkChangeRate28.TabStop = False
        Me.chkChangeRate28.Text = "Change Rate"
        Me.chkChangeRate28.UseVisualStyleBackColor = True
        '
        'txtAPR28
        '
        Me.txtAPR28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR28.Location = New System.Drawing.Point(653, 244)
        Me.txtAPR28.MaxLength = 10
        Me.txtAPR28.Name = "txtAPR28"
        Me.txtAPR28.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR28.TabIndex = 1769
        Me.txtAPR28.TabStop = False
        Me.txtAPR28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin28
        '
        Me.lblTotalIntPrin28.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin28.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin28.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin28.Location = New System.Drawing.Point(500, 244)
        Me.lblTotalIntPrin28.Name = "lblTotalIntPrin28"
        Me.lblTotalIntPrin28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin28.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin28.TabIndex = 1768
        Me.lblTotalIntPrin28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees27
        '
        Me.txtRecoveryFees27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees27.Location = New System.Drawing.Point(287, 220)
        Me.txtRecoveryFees27.MaxLength = 16
        Me.txtRecoveryFees27.Name = "txtRecoveryFees27"
        Me.txtRecoveryFees27.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees27.TabIndex = 39
        Me.txtRecoveryFees27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate27
        '
        Me.txtDate27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate27.Location = New System.Drawing.Point(61, 220)
        Me.txtDate27.MaxLength = 10
        Me.txtDate27.Name = "txtDate27"
        Me.txtDate27.Size = New System.Drawing.Size(68, 20)
        Me.txtDate27.TabIndex = 36
        Me.txtDate27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts27
        '
        Me.txtCourtCosts27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts27.Location = New System.Drawing.Point(417, 220)
        Me.txtCourtCosts27.MaxLength = 16
        Me.txtCourtCosts27.Name = "txtCourtCosts27"
        Me.txtCourtCosts27.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts27.TabIndex = 41
        Me.txtCourtCosts27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees27
        '
        Me.txtCreditorFees27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees27.Location = New System.Drawing.Point(352, 220)
        Me.txtCreditorFees27.MaxLength = 16
        Me.txtCreditorFees27.Name = "txtCreditorFees27"
        Me.txtCreditorFees27.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees27.TabIndex = 40
        Me.txtCreditorFees27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate27
        '
        Me.txtRebate27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate27.Location = New System.Drawing.Point(209, 220)
        Me.txtRebate27.MaxLength = 16
        Me.txtRebate27.Name = "txtRebate27"
        Me.txtRebate27.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate27.TabIndex = 38
        Me.txtRebate27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment27
        '
        Me.txtPayment27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment27.Location = New System.Drawing.Point(131, 220)
        Me.txtPayment27.MaxLength = 16
        Me.txtPayment27.Name = "txtPayment27"
        Me.txtPayment27.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment27.TabIndex = 37
        Me.txtPayment27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince27
        '
        Me.lblInterestSince27.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince27.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince27.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince27.Location = New System.Drawing.Point(570, 220)
        Me.lblInterestSince27.Name = "lblInterestSince27"
        Me.lblInterestSince27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince27.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince27.TabIndex = 1757
        Me.lblInterestSince27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate27
        '
        Me.chkChangeRate27.AutoSize = True
        Me.chkChangeRate27.Location = New System.Drawing.Point(718, 222)
        Me.chkChangeRate27.Name = "chkChangeRate27"
        Me.chkChangeRate27.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate27.TabIndex = 1760
        Me.chkChangeRate27.TabStop = False
        Me.chkChangeRate27.Text = "Change Rate"
        Me.chkChangeRate27.UseVisualStyleBackColor = True
        '
        'txtAPR27
        '
        Me.txtAPR27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR27.Location = New System.Drawing.Point(653, 220)
        Me.txtAPR27.MaxLength = 10
        Me.txtAPR27.Name = "txtAPR27"
        Me.txtAPR27.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR27.TabIndex = 1759
        Me.txtAPR27.TabStop = False
        Me.txtAPR27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin27
        '
        Me.lblTotalIntPrin27.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin27.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin27.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin27.Location = New System.Drawing.Point(500, 220)
        Me.lblTotalIntPrin27.Name = "lblTotalIntPrin27"
        Me.lblTotalIntPrin27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin27.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin27.TabIndex = 1758
        Me.lblTotalIntPrin27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees26
        '
        Me.txtRecoveryFees26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees26.Location = New System.Drawing.Point(287, 196)
        Me.txtRecoveryFees26.MaxLength = 16
        Me.txtRecoveryFees26.Name = "txtRecoveryFees26"
        Me.txtRecoveryFees26.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees26.TabIndex = 33
        Me.txtRecoveryFees26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate26
        '
        Me.txtDate26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate26.Location = New System.Drawing.Point(61, 196)
        Me.txtDate26.MaxLength = 10
        Me.txtDate26.Name = "txtDate26"
        Me.txtDate26.Size = New System.Drawing.Size(68, 20)
        Me.txtDate26.TabIndex = 30
        Me.txtDate26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts26
        '
        Me.txtCourtCosts26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts26.Location = New System.Drawing.Point(417, 196)
        Me.txtCourtCosts26.MaxLength = 16
        Me.txtCourtCosts26.Name = "txtCourtCosts26"
        Me.txtCourtCosts26.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts26.TabIndex = 35
        Me.txtCourtCosts26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees26
        '
        Me.txtCreditorFees26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees26.Location = New System.Drawing.Point(352, 196)
        Me.txtCreditorFees26.MaxLength = 16
        Me.txtCreditorFees26.Name = "txtCreditorFees26"
        Me.txtCreditorFees26.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees26.TabIndex = 34
        Me.txtCreditorFees26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate26
        '
        Me.txtRebate26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate26.Location = New System.Drawing.Point(209, 196)
        Me.txtRebate26.MaxLength = 16
        Me.txtRebate26.Name = "txtRebate26"
        Me.txtRebate26.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate26.TabIndex = 32
        Me.txtRebate26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment26
        '
        Me.txtPayment26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment26.Location = New System.Drawing.Point(131, 196)
        Me.txtPayment26.MaxLength = 16
        Me.txtPayment26.Name = "txtPayment26"
        Me.txtPayment26.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment26.TabIndex = 31
        Me.txtPayment26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince26
        '
        Me.lblInterestSince26.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince26.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince26.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince26.Location = New System.Drawing.Point(570, 196)
        Me.lblInterestSince26.Name = "lblInterestSince26"
        Me.lblInterestSince26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince26.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince26.TabIndex = 1747
        Me.lblInterestSince26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate26
        '
        Me.chkChangeRate26.AutoSize = True
        Me.chkChangeRate26.Location = New System.Drawing.Point(718, 198)
        Me.chkChangeRate26.Name = "chkChangeRate26"
        Me.chkChangeRate26.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate26.TabIndex = 1750
        Me.chkChangeRate26.TabStop = False
        Me.chkChangeRate26.Text = "Change Rate"
        Me.chkChangeRate26.UseVisualStyleBackColor = True
        '
        'txtAPR26
        '
        Me.txtAPR26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR26.Location = New System.Drawing.Point(653, 196)
        Me.txtAPR26.MaxLength = 10
        Me.txtAPR26.Name = "txtAPR26"
        Me.txtAPR26.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR26.TabIndex = 1749
        Me.txtAPR26.TabStop = False
        Me.txtAPR26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin26
        '
        Me.lblTotalIntPrin26.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin26.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin26.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin26.Location = New System.Drawing.Point(500, 196)
        Me.lblTotalIntPrin26.Name = "lblTotalIntPrin26"
        Me.lblTotalIntPrin26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin26.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin26.TabIndex = 1748
        Me.lblTotalIntPrin26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees25
        '
        Me.txtRecoveryFees25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees25.Location = New System.Drawing.Point(287, 172)
        Me.txtRecoveryFees25.MaxLength = 16
        Me.txtRecoveryFees25.Name = "txtRecoveryFees25"
        Me.txtRecoveryFees25.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees25.TabIndex = 27
        Me.txtRecoveryFees25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate25
        '
        Me.txtDate25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate25.Location = New System.Drawing.Point(61, 172)
        Me.txtDate25.MaxLength = 10
        Me.txtDate25.Name = "txtDate25"
        Me.txtDate25.Size = New System.Drawing.Size(68, 20)
        Me.txtDate25.TabIndex = 24
        Me.txtDate25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts25
        '
        Me.txtCourtCosts25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts25.Location = New System.Drawing.Point(417, 172)
        Me.txtCourtCosts25.MaxLength = 16
        Me.txtCourtCosts25.Name = "txtCourtCosts25"
        Me.txtCourtCosts25.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts25.TabIndex = 29
        Me.txtCourtCosts25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees25
        '
        Me.txtCreditorFees25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees25.Location = New System.Drawing.Point(352, 172)
        Me.txtCreditorFees25.MaxLength = 16
        Me.txtCreditorFees25.Name = "txtCreditorFees25"
        Me.txtCreditorFees25.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees25.TabIndex = 28
        Me.txtCreditorFees25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate25
        '
        Me.txtRebate25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate25.Location = New System.Drawing.Point(209, 172)
        Me.txtRebate25.MaxLength = 16
        Me.txtRebate25.Name = "txtRebate25"
        Me.txtRebate25.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate25.TabIndex = 26
        Me.txtRebate25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment25
        '
        Me.txtPayment25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment25.Location = New System.Drawing.Point(131, 172)
        Me.txtPayment25.MaxLength = 16
        Me.txtPayment25.Name = "txtPayment25"
        Me.txtPayment25.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment25.TabIndex = 25
        Me.txtPayment25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince25
        '
        Me.lblInterestSince25.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince25.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince25.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince25.Location = New System.Drawing.Point(570, 172)
        Me.lblInterestSince25.Name = "lblInterestSince25"
        Me.lblInterestSince25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince25.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince25.TabIndex = 1737
        Me.lblInterestSince25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate25
        '
        Me.chkChangeRate25.AutoSize = True
        Me.chkChangeRate25.Location = New System.Drawing.Point(718, 174)
        Me.chkChangeRate25.Name = "chkChangeRate25"
        Me.chkChangeRate25.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate25.TabIndex = 1740
        Me.chkChangeRate25.TabStop = False
        Me.chkChangeRate25.Text = "Change Rate"
        Me.chkChangeRate25.UseVisualStyleBackColor = True
        '
        'txtAPR25
        '
        Me.txtAPR25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR25.Location = New System.Drawing.Point(653, 172)
        Me.txtAPR25.MaxLength = 10
        Me.txtAPR25.Name = "txtAPR25"
        Me.txtAPR25.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR25.TabIndex = 1739
        Me.txtAPR25.TabStop = False
        Me.txtAPR25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin25
        '
        Me.lblTotalIntPrin25.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin25.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin25.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin25.Location = New System.Drawing.Point(500, 172)
        Me.lblTotalIntPrin25.Name = "lblTotalIntPrin25"
        Me.lblTotalIntPrin25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin25.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin25.TabIndex = 1738
        Me.lblTotalIntPrin25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees24
        '
        Me.txtRecoveryFees24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees24.Location = New System.Drawing.Point(287, 148)
        Me.txtRecoveryFees24.MaxLength = 16
        Me.txtRecoveryFees24.Name = "txtRecoveryFees24"
        Me.txtRecoveryFees24.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees24.TabIndex = 21
        Me.txtRecoveryFees24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate24
        '
        Me.txtDate24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate24.Location = New System.Drawing.Point(61, 148)
        Me.txtDate24.MaxLength = 10
        Me.txtDate24.Name = "txtDate24"
        Me.txtDate24.Size = New System.Drawing.Size(68, 20)
        Me.txtDate24.TabIndex = 18
        Me.txtDate24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts24
        '
        Me.txtCourtCosts24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts24.Location = New System.Drawing.Point(417, 148)
        Me.txtCourtCosts24.MaxLength = 16
        Me.txtCourtCosts24.Name = "txtCourtCosts24"
        Me.txtCourtCosts24.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts24.TabIndex = 23
        Me.txtCourtCosts24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees24
        '
        Me.txtCreditorFees24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees24.Location = New System.Drawing.Point(352, 148)
        Me.txtCreditorFees24.MaxLength = 16
        Me.txtCreditorFees24.Name = "txtCreditorFees24"
        Me.txtCreditorFees24.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees24.TabIndex = 22
        Me.txtCreditorFees24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate24
        '
        Me.txtRebate24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate24.Location = New System.Drawing.Point(209, 148)
        Me.txtRebate24.MaxLength = 16
        Me.txtRebate24.Name = "txtRebate24"
        Me.txtRebate24.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate24.TabIndex = 20
        Me.txtRebate24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment24
        '
        Me.txtPayment24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment24.Location = New System.Drawing.Point(131, 148)
        Me.txtPayment24.MaxLength = 16
        Me.txtPayment24.Name = "txtPayment24"
        Me.txtPayment24.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment24.TabIndex = 19
        Me.txtPayment24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince24
        '
        Me.lblInterestSince24.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince24.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince24.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince24.Location = New System.Drawing.Point(570, 148)
        Me.lblInterestSince24.Name = "lblInterestSince24"
        Me.lblInterestSince24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince24.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince24.TabIndex = 1727
        Me.lblInterestSince24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate24
        '
        Me.chkChangeRate24.AutoSize = True
        Me.chkChangeRate24.Location = New System.Drawing.Point(718, 150)
        Me.chkChangeRate24.Name = "chkChangeRate24"
        Me.chkChangeRate24.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate24.TabIndex = 1730
        Me.chkChangeRate24.TabStop = False
        Me.chkChangeRate24.Text = "Change Rate"
        Me.chkChangeRate24.UseVisualStyleBackColor = True
        '
        'txtAPR24
        '
        Me.txtAPR24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR24.Location = New System.Drawing.Point(653, 148)
        Me.txtAPR24.MaxLength = 10
        Me.txtAPR24.Name = "txtAPR24"
        Me.txtAPR24.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR24.TabIndex = 1729
        Me.txtAPR24.TabStop = False
        Me.txtAPR24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin24
        '
        Me.lblTotalIntPrin24.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin24.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin24.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin24.Location = New System.Drawing.Point(500, 148)
        Me.lblTotalIntPrin24.Name = "lblTotalIntPrin24"
        Me.lblTotalIntPrin24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin24.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin24.TabIndex = 1728
        Me.lblTotalIntPrin24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees23
        '
        Me.txtRecoveryFees23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees23.Location = New System.Drawing.Point(287, 124)
        Me.txtRecoveryFees23.MaxLength = 16
        Me.txtRecoveryFees23.Name = "txtRecoveryFees23"
        Me.txtRecoveryFees23.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees23.TabIndex = 15
        Me.txtRecoveryFees23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate23
        '
        Me.txtDate23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate23.Location = New System.Drawing.Point(61, 124)
        Me.txtDate23.MaxLength = 10
        Me.txtDate23.Name = "txtDate23"
        Me.txtDate23.Size = New System.Drawing.Size(68, 20)
        Me.txtDate23.TabIndex = 12
        Me.txtDate23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts23
        '
        Me.txtCourtCosts23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts23.Location = New System.Drawing.Point(417, 124)
        Me.txtCourtCosts23.MaxLength = 16
        Me.txtCourtCosts23.Name = "txtCourtCosts23"
        Me.txtCourtCosts23.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts23.TabIndex = 17
        Me.txtCourtCosts23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees23
        '
        Me.txtCreditorFees23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees23.Location = New System.Drawing.Point(352, 124)
        Me.txtCreditorFees23.MaxLength = 16
        Me.txtCreditorFees23.Name = "txtCreditorFees23"
        Me.txtCreditorFees23.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees23.TabIndex = 16
        Me.txtCreditorFees23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate23
        '
        Me.txtRebate23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate23.Location = New System.Drawing.Point(209, 124)
        Me.txtRebate23.MaxLength = 16
        Me.txtRebate23.Name = "txtRebate23"
        Me.txtRebate23.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate23.TabIndex = 14
        Me.txtRebate23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment23
        '
        Me.txtPayment23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment23.Location = New System.Drawing.Point(131, 124)
        Me.txtPayment23.MaxLength = 16
        Me.txtPayment23.Name = "txtPayment23"
        Me.txtPayment23.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment23.TabIndex = 13
        Me.txtPayment23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince23
        '
        Me.lblInterestSince23.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince23.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince23.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince23.Location = New System.Drawing.Point(570, 124)
        Me.lblInterestSince23.Name = "lblInterestSince23"
        Me.lblInterestSince23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince23.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince23.TabIndex = 1717
        Me.lblInterestSince23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate23
        '
        Me.chkChangeRate23.AutoSize = True
        Me.chkChangeRate23.Location = New System.Drawing.Point(718, 126)
        Me.chkChangeRate23.Name = "chkChangeRate23"
        Me.chkChangeRate23.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate23.TabIndex = 1720
        Me.chkChangeRate23.TabStop = False
        Me.chkChangeRate23.Text = "Change Rate"
        Me.chkChangeRate23.UseVisualStyleBackColor = True
        '
        'txtAPR23
        '
        Me.txtAPR23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR23.Location = New System.Drawing.Point(653, 124)
        Me.txtAPR23.MaxLength = 10
        Me.txtAPR23.Name = "txtAPR23"
        Me.txtAPR23.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR23.TabIndex = 1719
        Me.txtAPR23.TabStop = False
        Me.txtAPR23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin23
        '
        Me.lblTotalIntPrin23.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin23.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin23.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin23.Location = New System.Drawing.Point(500, 124)
        Me.lblTotalIntPrin23.Name = "lblTotalIntPrin23"
        Me.lblTotalIntPrin23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin23.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin23.TabIndex = 1718
        Me.lblTotalIntPrin23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees22
        '
        Me.txtRecoveryFees22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees22.Location = New System.Drawing.Point(287, 100)
        Me.txtRecoveryFees22.MaxLength = 16
        Me.txtRecoveryFees22.Name = "txtRecoveryFees22"
        Me.txtRecoveryFees22.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees22.TabIndex = 9
        Me.txtRecoveryFees22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate22
        '
        Me.txtDate22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate22.Location = New System.Drawing.Point(61, 100)
        Me.txtDate22.MaxLength = 10
        Me.txtDate22.Name = "txtDate22"
        Me.txtDate22.Size = New System.Drawing.Size(68, 20)
        Me.txtDate22.TabIndex = 6
        Me.txtDate22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts22
        '
        Me.txtCourtCosts22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts22.Location = New System.Drawing.Point(417, 100)
        Me.txtCourtCosts22.MaxLength = 16
        Me.txtCourtCosts22.Name = "txtCourtCosts22"
        Me.txtCourtCosts22.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts22.TabIndex = 11
        Me.txtCourtCosts22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees22
        '
        Me.txtCreditorFees22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees22.Location = New System.Drawing.Point(352, 100)
        Me.txtCreditorFees22.MaxLength = 16
        Me.txtCreditorFees22.Name = "txtCreditorFees22"
        Me.txtCreditorFees22.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees22.TabIndex = 10
        Me.txtCreditorFees22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate22
        '
        Me.txtRebate22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate22.Location = New System.Drawing.Point(209, 100)
        Me.txtRebate22.MaxLength = 16
        Me.txtRebate22.Name = "txtRebate22"
        Me.txtRebate22.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate22.TabIndex = 8
        Me.txtRebate22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment22
        '
        Me.txtPayment22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment22.Location = New System.Drawing.Point(131, 100)
        Me.txtPayment22.MaxLength = 16
        Me.txtPayment22.Name = "txtPayment22"
        Me.txtPayment22.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment22.TabIndex = 7
        Me.txtPayment22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince22
        '
        Me.lblInterestSince22.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince22.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince22.Location = New System.Drawing.Point(570, 100)
        Me.lblInterestSince22.Name = "lblInterestSince22"
        Me.lblInterestSince22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince22.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince22.TabIndex = 1706
        Me.lblInterestSince22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate22
        '
        Me.chkChangeRate22.AutoSize = True
        Me.chkChangeRate22.Location = New System.Drawing.Point(718, 102)
        Me.chkChangeRate22.Name = "chkChangeRate22"
        Me.chkChangeRate22.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate22.TabIndex = 1709
        Me.chkChangeRate22.TabStop = False
        Me.chkChangeRate22.Text = "Change Rate"
        Me.chkChangeRate22.UseVisualStyleBackColor = True
        '
        'txtAPR22
        '
        Me.txtAPR22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR22.Location = New System.Drawing.Point(653, 100)
        Me.txtAPR22.MaxLength = 10
        Me.txtAPR22.Name = "txtAPR22"
        Me.txtAPR22.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR22.TabIndex = 1708
        Me.txtAPR22.TabStop = False
        Me.txtAPR22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin22
        '
        Me.lblTotalIntPrin22.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin22.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin22.Location = New System.Drawing.Point(500, 100)
        Me.lblTotalIntPrin22.Name = "lblTotalIntPrin22"
        Me.lblTotalIntPrin22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin22.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin22.TabIndex = 1707
        Me.lblTotalIntPrin22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees21
        '
        Me.txtRecoveryFees21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees21.Location = New System.Drawing.Point(287, 76)
        Me.txtRecoveryFees21.MaxLength = 16
        Me.txtRecoveryFees21.Name = "txtRecoveryFees21"
    End Sub

End Class
