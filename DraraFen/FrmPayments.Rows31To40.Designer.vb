Partial Class FrmPayments
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart8()
        Me.chkDelete40.Name = "chkDelete40"
        Me.chkDelete40.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete40.TabIndex = 1914
        Me.chkDelete40.UseVisualStyleBackColor = True
        '
        'txtRecoveryFees40
        '
        Me.txtRecoveryFees40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees40.Location = New System.Drawing.Point(287, 532)
        Me.txtRecoveryFees40.MaxLength = 16
        Me.txtRecoveryFees40.Name = "txtRecoveryFees40"
        Me.txtRecoveryFees40.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees40.TabIndex = 118
        Me.txtRecoveryFees40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate40
        '
        Me.txtDate40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate40.Location = New System.Drawing.Point(61, 532)
        Me.txtDate40.MaxLength = 10
        Me.txtDate40.Name = "txtDate40"
        Me.txtDate40.Size = New System.Drawing.Size(68, 20)
        Me.txtDate40.TabIndex = 115
        Me.txtDate40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts40
        '
        Me.txtCourtCosts40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts40.Location = New System.Drawing.Point(417, 532)
        Me.txtCourtCosts40.MaxLength = 16
        Me.txtCourtCosts40.Name = "txtCourtCosts40"
        Me.txtCourtCosts40.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts40.TabIndex = 120
        Me.txtCourtCosts40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees40
        '
        Me.txtCreditorFees40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees40.Location = New System.Drawing.Point(352, 532)
        Me.txtCreditorFees40.MaxLength = 16
        Me.txtCreditorFees40.Name = "txtCreditorFees40"
        Me.txtCreditorFees40.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees40.TabIndex = 119
        Me.txtCreditorFees40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate40
        '
        Me.txtRebate40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate40.Location = New System.Drawing.Point(209, 532)
        Me.txtRebate40.MaxLength = 16
        Me.txtRebate40.Name = "txtRebate40"
        Me.txtRebate40.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate40.TabIndex = 117
        Me.txtRebate40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment40
        '
        Me.txtPayment40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment40.Location = New System.Drawing.Point(131, 532)
        Me.txtPayment40.MaxLength = 16
        Me.txtPayment40.Name = "txtPayment40"
        Me.txtPayment40.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment40.TabIndex = 116
        Me.txtPayment40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince40
        '
        Me.lblInterestSince40.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince40.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince40.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince40.Location = New System.Drawing.Point(570, 532)
        Me.lblInterestSince40.Name = "lblInterestSince40"
        Me.lblInterestSince40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince40.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince40.TabIndex = 1910
        Me.lblInterestSince40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate40
        '
        Me.chkChangeRate40.AutoSize = True
        Me.chkChangeRate40.Location = New System.Drawing.Point(718, 534)
        Me.chkChangeRate40.Name = "chkChangeRate40"
        Me.chkChangeRate40.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate40.TabIndex = 1913
        Me.chkChangeRate40.TabStop = False
        Me.chkChangeRate40.Text = "Change Rate"
        Me.chkChangeRate40.UseVisualStyleBackColor = True
        '
        'txtAPR40
        '
        Me.txtAPR40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR40.Location = New System.Drawing.Point(653, 532)
        Me.txtAPR40.MaxLength = 10
        Me.txtAPR40.Name = "txtAPR40"
        Me.txtAPR40.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR40.TabIndex = 1912
        Me.txtAPR40.TabStop = False
        Me.txtAPR40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin40
        '
        Me.lblTotalIntPrin40.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin40.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin40.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin40.Location = New System.Drawing.Point(500, 532)
        Me.lblTotalIntPrin40.Name = "lblTotalIntPrin40"
        Me.lblTotalIntPrin40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin40.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin40.TabIndex = 1911
        Me.lblTotalIntPrin40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkDelete39
        '
        Me.chkDelete39.AutoSize = True
        Me.chkDelete39.Location = New System.Drawing.Point(26, 511)
        Me.chkDelete39.Name = "chkDelete39"
        Me.chkDelete39.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete39.TabIndex = 1903
        Me.chkDelete39.UseVisualStyleBackColor = True
        '
        'txtRecoveryFees39
        '
        Me.txtRecoveryFees39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees39.Location = New System.Drawing.Point(287, 508)
        Me.txtRecoveryFees39.MaxLength = 16
        Me.txtRecoveryFees39.Name = "txtRecoveryFees39"
        Me.txtRecoveryFees39.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees39.TabIndex = 112
        Me.txtRecoveryFees39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate39
        '
        Me.txtDate39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate39.Location = New System.Drawing.Point(61, 508)
        Me.txtDate39.MaxLength = 10
        Me.txtDate39.Name = "txtDate39"
        Me.txtDate39.Size = New System.Drawing.Size(68, 20)
        Me.txtDate39.TabIndex = 109
        Me.txtDate39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts39
        '
        Me.txtCourtCosts39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts39.Location = New System.Drawing.Point(417, 508)
        Me.txtCourtCosts39.MaxLength = 16
        Me.txtCourtCosts39.Name = "txtCourtCosts39"
        Me.txtCourtCosts39.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts39.TabIndex = 114
        Me.txtCourtCosts39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees39
        '
        Me.txtCreditorFees39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees39.Location = New System.Drawing.Point(352, 508)
        Me.txtCreditorFees39.MaxLength = 16
        Me.txtCreditorFees39.Name = "txtCreditorFees39"
        Me.txtCreditorFees39.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees39.TabIndex = 113
        Me.txtCreditorFees39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate39
        '
        Me.txtRebate39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate39.Location = New System.Drawing.Point(209, 508)
        Me.txtRebate39.MaxLength = 16
        Me.txtRebate39.Name = "txtRebate39"
        Me.txtRebate39.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate39.TabIndex = 111
        Me.txtRebate39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment39
        '
        Me.txtPayment39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment39.Location = New System.Drawing.Point(131, 508)
        Me.txtPayment39.MaxLength = 16
        Me.txtPayment39.Name = "txtPayment39"
        Me.txtPayment39.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment39.TabIndex = 110
        Me.txtPayment39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince39
        '
        Me.lblInterestSince39.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince39.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince39.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince39.Location = New System.Drawing.Point(570, 508)
        Me.lblInterestSince39.Name = "lblInterestSince39"
        Me.lblInterestSince39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince39.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince39.TabIndex = 1899
        Me.lblInterestSince39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate39
        '
        Me.chkChangeRate39.AutoSize = True
        Me.chkChangeRate39.Location = New System.Drawing.Point(718, 510)
        Me.chkChangeRate39.Name = "chkChangeRate39"
        Me.chkChangeRate39.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate39.TabIndex = 1902
        Me.chkChangeRate39.TabStop = False
        Me.chkChangeRate39.Text = "Change Rate"
        Me.chkChangeRate39.UseVisualStyleBackColor = True
        '
        'txtAPR39
        '
        Me.txtAPR39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR39.Location = New System.Drawing.Point(653, 508)
        Me.txtAPR39.MaxLength = 10
        Me.txtAPR39.Name = "txtAPR39"
        Me.txtAPR39.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR39.TabIndex = 1901
        Me.txtAPR39.TabStop = False
        Me.txtAPR39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin39
        '
        Me.lblTotalIntPrin39.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin39.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin39.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin39.Location = New System.Drawing.Point(500, 508)
        Me.lblTotalIntPrin39.Name = "lblTotalIntPrin39"
        Me.lblTotalIntPrin39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin39.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin39.TabIndex = 1900
        Me.lblTotalIntPrin39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkDelete33
        '
        Me.chkDelete33.AutoSize = True
        Me.chkDelete33.Location = New System.Drawing.Point(26, 367)
        Me.chkDelete33.Name = "chkDelete33"
        Me.chkDelete33.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete33.TabIndex = 1892
        Me.chkDelete33.UseVisualStyleBackColor = True
        '
        'chkDelete34
        '
        Me.chkDelete34.AutoSize = True
        Me.chkDelete34.Location = New System.Drawing.Point(26, 391)
        Me.chkDelete34.Name = "chkDelete34"
        Me.chkDelete34.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete34.TabIndex = 1891
        Me.chkDelete34.UseVisualStyleBackColor = True
        '
        'chkDelete35
        '
        Me.chkDelete35.AutoSize = True
        Me.chkDelete35.Location = New System.Drawing.Point(26, 415)
        Me.chkDelete35.Name = "chkDelete35"
        Me.chkDelete35.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete35.TabIndex = 1890
        Me.chkDelete35.UseVisualStyleBackColor = True
        '
        'chkDelete36
        '
        Me.chkDelete36.AutoSize = True
        Me.chkDelete36.Location = New System.Drawing.Point(26, 439)
        Me.chkDelete36.Name = "chkDelete36"
        Me.chkDelete36.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete36.TabIndex = 1889
        Me.chkDelete36.UseVisualStyleBackColor = True
        '
        'chkDelete37
        '
        Me.chkDelete37.AutoSize = True
        Me.chkDelete37.Location = New System.Drawing.Point(26, 463)
        Me.chkDelete37.Name = "chkDelete37"
        Me.chkDelete37.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete37.TabIndex = 1888
        Me.chkDelete37.UseVisualStyleBackColor = True
        '
        'chkDelete38
        '
        Me.chkDelete38.AutoSize = True
        Me.chkDelete38.Location = New System.Drawing.Point(26, 487)
        Me.chkDelete38.Name = "chkDelete38"
        Me.chkDelete38.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete38.TabIndex = 1887
        Me.chkDelete38.UseVisualStyleBackColor = True
        '
        'chkDelete32
        '
        Me.chkDelete32.AutoSize = True
        Me.chkDelete32.Location = New System.Drawing.Point(26, 343)
        Me.chkDelete32.Name = "chkDelete32"
        Me.chkDelete32.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete32.TabIndex = 1886
        Me.chkDelete32.UseVisualStyleBackColor = True
        '
        'chkDelete31
        '
        Me.chkDelete31.AutoSize = True
        Me.chkDelete31.Location = New System.Drawing.Point(26, 319)
        Me.chkDelete31.Name = "chkDelete31"
        Me.chkDelete31.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete31.TabIndex = 1885
        Me.chkDelete31.UseVisualStyleBackColor = True
        '
        'txtRecoveryFees38
        '
        Me.txtRecoveryFees38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees38.Location = New System.Drawing.Point(287, 484)
        Me.txtRecoveryFees38.MaxLength = 16
        Me.txtRecoveryFees38.Name = "txtRecoveryFees38"
        Me.txtRecoveryFees38.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees38.TabIndex = 106
        Me.txtRecoveryFees38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate38
        '
        Me.txtDate38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate38.Location = New System.Drawing.Point(61, 484)
        Me.txtDate38.MaxLength = 10
        Me.txtDate38.Name = "txtDate38"
        Me.txtDate38.Size = New System.Drawing.Size(68, 20)
        Me.txtDate38.TabIndex = 103
        Me.txtDate38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts38
        '
        Me.txtCourtCosts38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts38.Location = New System.Drawing.Point(417, 484)
        Me.txtCourtCosts38.MaxLength = 16
        Me.txtCourtCosts38.Name = "txtCourtCosts38"
        Me.txtCourtCosts38.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts38.TabIndex = 108
        Me.txtCourtCosts38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees38
        '
        Me.txtCreditorFees38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees38.Location = New System.Drawing.Point(352, 484)
        Me.txtCreditorFees38.MaxLength = 16
        Me.txtCreditorFees38.Name = "txtCreditorFees38"
        Me.txtCreditorFees38.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees38.TabIndex = 107
        Me.txtCreditorFees38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate38
        '
        Me.txtRebate38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate38.Location = New System.Drawing.Point(209, 484)
        Me.txtRebate38.MaxLength = 16
        Me.txtRebate38.Name = "txtRebate38"
        Me.txtRebate38.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate38.TabIndex = 105
        Me.txtRebate38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment38
        '
        Me.txtPayment38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment38.Location = New System.Drawing.Point(131, 484)
        Me.txtPayment38.MaxLength = 16
        Me.txtPayment38.Name = "txtPayment38"
        Me.txtPayment38.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment38.TabIndex = 104
        Me.txtPayment38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince38
        '
        Me.lblInterestSince38.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince38.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince38.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince38.Location = New System.Drawing.Point(570, 484)
        Me.lblInterestSince38.Name = "lblInterestSince38"
        Me.lblInterestSince38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince38.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince38.TabIndex = 1881
        Me.lblInterestSince38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate38
        '
        Me.chkChangeRate38.AutoSize = True
        Me.chkChangeRate38.Location = New System.Drawing.Point(718, 486)
        Me.chkChangeRate38.Name = "chkChangeRate38"
        Me.chkChangeRate38.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate38.TabIndex = 1884
        Me.chkChangeRate38.TabStop = False
        Me.chkChangeRate38.Text = "Change Rate"
        Me.chkChangeRate38.UseVisualStyleBackColor = True
        '
        'txtAPR38
        '
        Me.txtAPR38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR38.Location = New System.Drawing.Point(653, 484)
        Me.txtAPR38.MaxLength = 10
        Me.txtAPR38.Name = "txtAPR38"
        Me.txtAPR38.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR38.TabIndex = 1883
        Me.txtAPR38.TabStop = False
        Me.txtAPR38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin38
        '
        Me.lblTotalIntPrin38.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin38.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin38.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin38.Location = New System.Drawing.Point(500, 484)
        Me.lblTotalIntPrin38.Name = "lblTotalIntPrin38"
        Me.lblTotalIntPrin38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin38.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin38.TabIndex = 1882
        Me.lblTotalIntPrin38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees37
        '
        Me.txtRecoveryFees37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees37.Location = New System.Drawing.Point(287, 460)
        Me.txtRecoveryFees37.MaxLength = 16
        Me.txtRecoveryFees37.Name = "txtRecoveryFees37"
        Me.txtRecoveryFees37.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees37.TabIndex = 100
        Me.txtRecoveryFees37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate37
        '
        Me.txtDate37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate37.Location = New System.Drawing.Point(61, 460)
        Me.txtDate37.MaxLength = 10
        Me.txtDate37.Name = "txtDate37"
        Me.txtDate37.Size = New System.Drawing.Size(68, 20)
        Me.txtDate37.TabIndex = 97
        Me.txtDate37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts37
        '
        Me.txtCourtCosts37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts37.Location = New System.Drawing.Point(417, 460)
        Me.txtCourtCosts37.MaxLength = 16
        Me.txtCourtCosts37.Name = "txtCourtCosts37"
        Me.txtCourtCosts37.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts37.TabIndex = 102
        Me.txtCourtCosts37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees37
        '
        Me.txtCreditorFees37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees37.Location = New System.Drawing.Point(352, 460)
        Me.txtCreditorFees37.MaxLength = 16
        Me.txtCreditorFees37.Name = "txtCreditorFees37"
        Me.txtCreditorFees37.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees37.TabIndex = 101
        Me.txtCreditorFees37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate37
        '
        Me.txtRebate37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate37.Location = New System.Drawing.Point(209, 460)
        Me.txtRebate37.MaxLength = 16
        Me.txtRebate37.Name = "txtRebate37"
        Me.txtRebate37.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate37.TabIndex = 99
        Me.txtRebate37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment37
        '
        Me.txtPayment37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment37.Location = New System.Drawing.Point(131, 460)
        Me.txtPayment37.MaxLength = 16
        Me.txtPayment37.Name = "txtPayment37"
        Me.txtPayment37.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment37.TabIndex = 98
        Me.txtPayment37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince37
        '
        Me.lblInterestSince37.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince37.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince37.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince37.Location = New System.Drawing.Point(570, 460)
        Me.lblInterestSince37.Name = "lblInterestSince37"
        Me.lblInterestSince37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince37.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince37.TabIndex = 1871
        Me.lblInterestSince37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate37
        '
        Me.chkChangeRate37.AutoSize = True
        Me.chkChangeRate37.Location = New System.Drawing.Point(718, 462)
        Me.chkChangeRate37.Name = "chkChangeRate37"
        Me.chkChangeRate37.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate37.TabIndex = 1874
        Me.chkChangeRate37.TabStop = False
        Me.chkChangeRate37.Text = "Change Rate"
        Me.chkChangeRate37.UseVisualStyleBackColor = True
        '
        'txtAPR37
        '
        Me.txtAPR37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR37.Location = New System.Drawing.Point(653, 460)
        Me.txtAPR37.MaxLength = 10
        Me.txtAPR37.Name = "txtAPR37"
        Me.txtAPR37.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR37.TabIndex = 1873
        Me.txtAPR37.TabStop = False
        Me.txtAPR37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin37
        '
        Me.lblTotalIntPrin37.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin37.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin37.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin37.Location = New System.Drawing.Point(500, 460)
        Me.lblTotalIntPrin37.Name = "lblTotalIntPrin37"
        Me.lblTotalIntPrin37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin37.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin37.TabIndex = 1872
        Me.lblTotalIntPrin37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees36
        '
        Me.txtRecoveryFees36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees36.Location = New System.Drawing.Point(287, 436)
        Me.txtRecoveryFees36.MaxLength = 16
        Me.txtRecoveryFees36.Name = "txtRecoveryFees36"
        Me.txtRecoveryFees36.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees36.TabIndex = 94
        Me.txtRecoveryFees36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate36
        '
        Me.txtDate36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate36.Location = New System.Drawing.Point(61, 436)
        Me.txtDate36.MaxLength = 10
        Me.txtDate36.Name = "txtDate36"
        Me.txtDate36.Size = New System.Drawing.Size(68, 20)
        Me.txtDate36.TabIndex = 91
        Me.txtDate36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts36
        '
        Me.txtCourtCosts36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts36.Location = New System.Drawing.Point(417, 436)
        Me.txtCourtCosts36.MaxLength = 16
        Me.txtCourtCosts36.Name = "txtCourtCosts36"
        Me.txtCourtCosts36.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts36.TabIndex = 96
        Me.txtCourtCosts36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees36
        '
        Me.txtCreditorFees36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees36.Location = New System.Drawing.Point(352, 436)
        Me.txtCreditorFees36.MaxLength = 16
        Me.txtCreditorFees36.Name = "txtCreditorFees36"
        Me.txtCreditorFees36.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees36.TabIndex = 95
        Me.txtCreditorFees36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate36
        '
        Me.txtRebate36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate36.Location = New System.Drawing.Point(209, 436)
        Me.txtRebate36.MaxLength = 16
        Me.txtRebate36.Name = "txtRebate36"
        Me.txtRebate36.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate36.TabIndex = 93
        Me.txtRebate36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment36
        '
        Me.txtPayment36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment36.Location = New System.Drawing.Point(131, 436)
        Me.txtPayment36.MaxLength = 16
        Me.txtPayment36.Name = "txtPayment36"
        Me.txtPayment36.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment36.TabIndex = 92
        Me.txtPayment36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince36
        '
        Me.lblInterestSince36.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince36.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince36.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince36.Location = New System.Drawing.Point(570, 436)
        Me.lblInterestSince36.Name = "lblInterestSince36"
        Me.lblInterestSince36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince36.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince36.TabIndex = 1861
        Me.lblInterestSince36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate36
        '
        Me.chkChangeRate36.AutoSize = True
        Me.chkChangeRate36.Location = New System.Drawing.Point(718, 438)
        Me.chkChangeRate36.Name = "chkChangeRate36"
        Me.chkChangeRate36.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate36.TabIndex = 1864
        Me.chkChangeRate36.TabStop = False
        Me.chkChangeRate36.Text = "Change Rate"
        Me.chkChangeRate36.UseVisualStyleBackColor = True
        '
        'txtAPR36
        '
        Me.txtAPR36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR36.Location = New System.Drawing.Point(653, 436)
        Me.txtAPR36.MaxLength = 10
        Me.txtAPR36.Name = "txtAPR36"
        Me.txtAPR36.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR36.TabIndex = 1863
        Me.txtAPR36.TabStop = False
        Me.txtAPR36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin36
        '
        Me.lblTotalIntPrin36.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin36.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin36.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin36.Location = New System.Drawing.Point(500, 436)
        Me.lblTotalIntPrin36.Name = "lblTotalIntPrin36"
        Me.lblTotalIntPrin36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin36.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin36.TabIndex = 1862
        Me.lblTotalIntPrin36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees35
        '
        Me.txtRecoveryFees35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees35.Location = New System.Drawing.Point(287, 412)
        Me.txtRecoveryFees35.MaxLength = 16
        Me.txtRecoveryFees35.Name = "txtRecoveryFees35"
        Me.txtRecoveryFees35.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees35.TabIndex = 88
        Me.txtRecoveryFees35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate35
        '
        Me.txtDate35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate35.Location = New System.Drawing.Point(61, 412)
        Me.txtDate35.MaxLength = 10
        Me.txtDate35.Name = "txtDate35"
        Me.txtDate35.Size = New System.Drawing.Size(68, 20)
        Me.txtDate35.TabIndex = 85
        Me.txtDate35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts35
        '
        Me.txtCourtCosts35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts35.Location = New System.Drawing.Point(417, 412)
        Me.txtCourtCosts35.MaxLength = 16
        Me.txtCourtCosts35.Name = "txtCourtCosts35"
        Me.txtCourtCosts35.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts35.TabIndex = 90
        Me.txtCourtCosts35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees35
        '
        Me.txtCreditorFees35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees35.Location = New System.Drawing.Point(352, 412)
        Me.txtCreditorFees35.MaxLength = 16
        Me.txtCreditorFees35.Name = "txtCreditorFees35"
        Me.txtCreditorFees35.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees35.TabIndex = 89
        Me.txtCreditorFees35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate35
        '
        Me.txtRebate35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate35.Location = New System.Drawing.Point(209, 412)
        Me.txtRebate35.MaxLength = 16
        Me.txtRebate35.Name = "txtRebate35"
        Me.txtRebate35.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate35.TabIndex = 87
        Me.txtRebate35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment35
        '
        Me.txtPayment35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment35.Location = New System.Drawing.Point(131, 412)
        Me.txtPayment35.MaxLength = 16
        Me.txtPayment35.Name = "txtPayment35"
        Me.txtPayment35.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment35.TabIndex = 86
        Me.txtPayment35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince35
        '
        Me.lblInterestSince35.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince35.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince35.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince35.Location = New System.Drawing.Point(570, 412)
        Me.lblInterestSince35.Name = "lblInterestSince35"
        Me.lblInterestSince35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince35.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince35.TabIndex = 1851
        Me.lblInterestSince35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate35
        '
        Me.chkChangeRate35.AutoSize = True
        Me.chkChangeRate35.Location = New System.Drawing.Point(718, 414)
        Me.chkChangeRate35.Name = "chkChangeRate35"
        Me.chkChangeRate35.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate35.TabIndex = 1854
        Me.chkChangeRate35.TabStop = False
        Me.chkChangeRate35.Text = "Change Rate"
        Me.chkChangeRate35.UseVisualStyleBackColor = True
        '
        'txtAPR35
        '
        Me.txtAPR35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR35.Location = New System.Drawing.Point(653, 412)
        Me.txtAPR35.MaxLength = 10
        Me.txtAPR35.Name = "txtAPR35"
        Me.txtAPR35.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR35.TabIndex = 1853
        Me.txtAPR35.TabStop = False
        Me.txtAPR35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin35
        '
        Me.lblTotalIntPrin35.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin35.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin35.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin35.Location = New System.Drawing.Point(500, 412)
        Me.lblTotalIntPrin35.Name = "lblTotalIntPrin35"
        Me.lblTotalIntPrin35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin35.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin35.TabIndex = 1852
        Me.lblTotalIntPrin35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees34
        '
        Me.txtRecoveryFees34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees34.Location = New System.Drawing.Point(287, 388)
        Me.txtRecoveryFees34.MaxLength = 16
        Me.txtRecoveryFees34.Name = "txtRecoveryFees34"
        Me.txtRecoveryFees34.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees34.TabIndex = 82
        Me.txtRecoveryFees34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate34
        '
        Me.txtDate34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate34.Location = New System.Drawing.Point(61, 388)
        Me.txtDate34.MaxLength = 10
        Me.txtDate34.Name = "txtDate34"
        Me.txtDate34.Size = New System.Drawing.Size(68, 20)
        Me.txtDate34.TabIndex = 79
        Me.txtDate34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts34
        '
        Me.txtCourtCosts34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts34.Location = New System.Drawing.Point(417, 388)
        Me.txtCourtCosts34.MaxLength = 16
        Me.txtCourtCosts34.Name = "txtCourtCosts34"
        Me.txtCourtCosts34.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts34.TabIndex = 84
        Me.txtCourtCosts34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees34
        '
        Me.txtCreditorFees34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees34.Location = New System.Drawing.Point(352, 388)
        Me.txtCreditorFees34.MaxLength = 16
        Me.txtCreditorFees34.Name = "txtCreditorFees34"
        Me.txtCreditorFees34.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees34.TabIndex = 83
        Me.txtCreditorFees34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate34
        '
        Me.txtRebate34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate34.Location = New System.Drawing.Point(209, 388)
        Me.txtRebate34.MaxLength = 16
        Me.txtRebate34.Name = "txtRebate34"
        Me.txtRebate34.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate34.TabIndex = 81
        Me.txtRebate34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment34
        '
        Me.txtPayment34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment34.Location = New System.Drawing.Point(131, 388)
        Me.txtPayment34.MaxLength = 16
        Me.txtPayment34.Name = "txtPayment34"
        Me.txtPayment34.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment34.TabIndex = 80
        Me.txtPayment34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince34
        '
        Me.lblInterestSince34.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince34.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince34.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince34.Location = New System.Drawing.Point(570, 388)
        Me.lblInterestSince34.Name = "lblInterestSince34"
        Me.lblInterestSince34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince34.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince34.TabIndex = 1841
        Me.lblInterestSince34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate34
        '
        Me.chkChangeRate34.AutoSize = True
        Me.chkChangeRate34.Location = New System.Drawing.Point(718, 390)
        Me.chkChangeRate34.Name = "chkChangeRate34"
        Me.chkChangeRate34.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate34.TabIndex = 1844
        Me.chkChangeRate34.TabStop = False
        Me.chkChangeRate34.Text = "Change Rate"
        Me.chkChangeRate34.UseVisualStyleBackColor = True
        '
        'txtAPR34
        '
        Me.txtAPR34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR34.Location = New System.Drawing.Point(653, 388)
        Me.txtAPR34.MaxLength = 10
        Me.txtAPR34.Name = "txtAPR34"
        Me.txtAPR34.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR34.TabIndex = 1843
        Me.txtAPR34.TabStop = False
        Me.txtAPR34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin34
        '
        Me.lblTotalIntPrin34.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin34.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin34.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin34.Location = New System.Drawing.Point(500, 388)
        Me.lblTotalIntPrin34.Name = "lblTotalIntPrin34"
        Me.lblTotalIntPrin34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin34.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin34.TabIndex = 1842
        Me.lblTotalIntPrin34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees33
        '
        Me.txtRecoveryFees33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees33.Location = New System.Drawing.Point(287, 364)
        Me.txtRecoveryFees33.MaxLength = 16
        Me.txtRecoveryFees33.Name = "txtRecoveryFees33"
        Me.txtRecoveryFees33.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees33.TabIndex = 76
        Me.txtRecoveryFees33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate33
        '
        Me.txtDate33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate33.Location = New System.Drawing.Point(61, 364)
        Me.txtDate33.MaxLength = 10
        Me.txtDate33.Name = "txtDate33"
        Me.txtDate33.Size = New System.Drawing.Size(68, 20)
        Me.txtDate33.TabIndex = 73
        Me.txtDate33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts33
        '
        Me.txtCourtCosts33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts33.Location = New System.Drawing.Point(417, 364)
        Me.txtCourtCosts33.MaxLength = 16
        Me.txtCourtCosts33.Name = "txtCourtCosts33"
        Me.txtCourtCosts33.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts33.TabIndex = 78
        Me.txtCourtCosts33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees33
        '
        Me.txtCreditorFees33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees33.Location = New System.Drawing.Point(352, 364)
        Me.txtCreditorFees33.MaxLength = 16
        Me.txtCreditorFees33.Name = "txtCreditorFees33"
        Me.txtCreditorFees33.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees33.TabIndex = 77
        Me.txtCreditorFees33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate33
        '
        Me.txtRebate33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate33.Location = New System.Drawing.Point(209, 364)
        Me.txtRebate33.MaxLength = 16
        Me.txtRebate33.Name = "txtRebate33"
        Me.txtRebate33.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate33.TabIndex = 75
        Me.txtRebate33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment33
        '
        Me.txtPayment33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment33.Location = New System.Drawing.Point(131, 364)
        Me.txtPayment33.MaxLength = 16
        Me.txtPayment33.Name = "txtPayment33"
        Me.txtPayment33.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment33.TabIndex = 74
        Me.txtPayment33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince33
        '
        Me.lblInterestSince33.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince33.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince33.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince33.Location = New System.Drawing.Point(570, 364)
        Me.lblInterestSince33.Name = "lblInterestSince33"
        Me.lblInterestSince33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince33.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince33.TabIndex = 1831
        Me.lblInterestSince33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate33
        '
        Me.chkChangeRate33.AutoSize = True
        Me.chkChangeRate33.Location = New System.Drawing.Point(718, 366)
        Me.chkChangeRate33.Name = "chkChangeRate33"
        Me.chkChangeRate33.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate33.TabIndex = 1834
        Me.chkChangeRate33.TabStop = False
        Me.chkChangeRate33.Text = "Change Rate"
        Me.chkChangeRate33.UseVisualStyleBackColor = True
        '
        'txtAPR33
        '
        Me.txtAPR33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR33.Location = New System.Drawing.Point(653, 364)
        Me.txtAPR33.MaxLength = 10
        Me.txtAPR33.Name = "txtAPR33"
        Me.txtAPR33.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR33.TabIndex = 1833
        Me.txtAPR33.TabStop = False
        Me.txtAPR33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin33
        '
        Me.lblTotalIntPrin33.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin33.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin33.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin33.Location = New System.Drawing.Point(500, 364)
        Me.lblTotalIntPrin33.Name = "lblTotalIntPrin33"
        Me.lblTotalIntPrin33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin33.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin33.TabIndex = 1832
        Me.lblTotalIntPrin33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees32
        '
        Me.txtRecoveryFees32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees32.Location = New System.Drawing.Point(287, 340)
        Me.txtRecoveryFees32.MaxLength = 16
        Me.txtRecoveryFees32.Name = "txtRecoveryFees32"
        Me.txtRecoveryFees32.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees32.TabIndex = 70
        Me.txtRecoveryFees32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate32
        '
        Me.txtDate32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate32.Location = New System.Drawing.Point(61, 340)
        Me.txtDate32.MaxLength = 10
        Me.txtDate32.Name = "txtDate32"
        Me.txtDate32.Size = New System.Drawing.Size(68, 20)
        Me.txtDate32.TabIndex = 67
        Me.txtDate32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts32
        '
        Me.txtCourtCosts32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts32.Location = New System.Drawing.Point(417, 340)
        Me.txtCourtCosts32.MaxLength = 16
        Me.txtCourtCosts32.Name = "txtCourtCosts32"
        Me.txtCourtCosts32.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts32.TabIndex = 72
        Me.txtCourtCosts32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees32
        '
        Me.txtCreditorFees32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees32.Location = New System.Drawing.Point(352, 340)
        Me.txtCreditorFees32.MaxLength = 16
        Me.txtCreditorFees32.Name = "txtCreditorFees32"
        Me.txtCreditorFees32.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees32.TabIndex = 71
        Me.txtCreditorFees32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate32
        '
        Me.txtRebate32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate32.Location = New System.Drawing.Point(209, 340)
        Me.txtRebate32.MaxLength = 16
        Me.txtRebate32.Name = "txtRebate32"
        Me.txtRebate32.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate32.TabIndex = 69
        Me.txtRebate32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment32
        '
        Me.txtPayment32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment32.Location = New System.Drawing.Point(131, 340)
        Me.txtPayment32.MaxLength = 16
        Me.txtPayment32.Name = "txtPayment32"
        Me.txtPayment32.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment32.TabIndex = 68
        Me.txtPayment32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince32
        '
        Me.lblInterestSince32.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince32.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince32.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince32.Location = New System.Drawing.Point(570, 340)
        Me.lblInterestSince32.Name = "lblInterestSince32"
        Me.lblInterestSince32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince32.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince32.TabIndex = 1821
        Me.lblInterestSince32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate32
        '
        Me.chkChangeRate32.AutoSize = True
        Me.chkChangeRate32.Location = New System.Drawing.Point(718, 342)
        Me.chkChangeRate32.Name = "chkChangeRate32"
        Me.chkChangeRate32.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate32.TabIndex = 1824
        Me.chkChangeRate32.TabStop = False
        Me.chkChangeRate32.Text = "Change Rate"
        Me.chkChangeRate32.UseVisualStyleBackColor = True
        '
        'txtAPR32
        '
        Me.txtAPR32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR32.Location = New System.Drawing.Point(653, 340)
        Me.txtAPR32.MaxLength = 10
        Me.txtAPR32.Name = "txtAPR32"
        Me.txtAPR32.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR32.TabIndex = 1823
        Me.txtAPR32.TabStop = False
        Me.txtAPR32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin32
        '
        Me.lblTotalIntPrin32.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin32.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin32.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin32.Location = New System.Drawing.Point(500, 340)
        Me.lblTotalIntPrin32.Name = "lblTotalIntPrin32"
        Me.lblTotalIntPrin32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin32.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin32.TabIndex = 1822
        Me.lblTotalIntPrin32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees31
        '
        Me.txtRecoveryFees31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees31.Location = New System.Drawing.Point(287, 316)
        Me.txtRecoveryFees31.MaxLength = 16
        Me.txtRecoveryFees31.Name = "txtRecoveryFees31"
        Me.txtRecoveryFees31.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees31.TabIndex = 64
        Me.txtRecoveryFees31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate31
        '
        Me.txtDate31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate31.Location = New System.Drawing.Point(61, 316)
        Me.txtDate31.MaxLength = 10
        Me.txtDate31.Name = "txtDate31"
        Me.txtDate31.Size = New System.Drawing.Size(68, 20)
        Me.txtDate31.TabIndex = 61
        Me.txtDate31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts31
        '
        Me.txtCourtCosts31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts31.Location = New System.Drawing.Point(417, 316)
        Me.txtCourtCosts31.MaxLength = 16
        Me.txtCourtCosts31.Name = "txtCourtCosts31"
        Me.txtCourtCosts31.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts31.TabIndex = 66
        Me.txtCourtCosts31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees31
        '
        Me.txtCreditorFees31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees31.Location = New System.Drawing.Point(352, 316)
        Me.txtCreditorFees31.MaxLength = 16
        Me.txtCreditorFees31.Name = "txtCreditorFees31"
        Me.txtCreditorFees31.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees31.TabIndex = 65
        Me.txtCreditorFees31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate31
        '
        Me.txtRebate31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate31.Location = New System.Drawing.Point(209, 316)
        Me.txtRebate31.MaxLength = 16
        Me.txtRebate31.Name = "txtRebate31"
        Me.txtRebate31.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate31.TabIndex = 63
        Me.txtRebate31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment31
        '
        Me.txtPayment31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment31.Location = New System.Drawing.Point(131, 316)
        Me.txtPayment31.MaxLength = 16
        Me.txtPayment31.Name = "txtPayment31"
        Me.txtPayment31.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment31.TabIndex = 62
        Me.txtPayment31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince31
        '
        Me.lblInterestSince31.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince31.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince31.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince31.Location = New System.Drawing.Point(570, 316)
        Me.lblInterestSince31.Name = "lblInterestSince31"
        Me.lblInterestSince31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince31.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince31.TabIndex = 1811
        Me.lblInterestSince31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate31
        '
        Me.chkChangeRate31.AutoSize = True
        Me.chkChangeRate31.Location = New System.Drawing.Point(718, 318)
        Me.chkChangeRate31.Name = "chkChangeRate31"
        Me.chkChangeRate31.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate31.TabIndex = 1814
        Me.chkChangeRate31.TabStop = False
        Me.chkChangeRate31.Text = "Change Rate"
        Me.chkChangeRate31.UseVisualStyleBackColor = True
        '
        'txtAPR31
        '
        Me.txtAPR31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR31.Location = New System.Drawing.Point(653, 316)
        Me.txtAPR31.MaxLength = 10
        Me.txtAPR31.Name = "txtAPR31"
        Me.txtAPR31.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR31.TabIndex = 1813
        Me.txtAPR31.TabStop = False
        Me.txtAPR31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin31
        '
        Me.lblTotalIntPrin31.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin31.Cursor = System.Windows.Forms.Cursors.Default
    End Sub
End Class
