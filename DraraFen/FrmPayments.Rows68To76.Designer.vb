Partial Class FrmPayments
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart15()
        Me.txtPayment77.Location = New System.Drawing.Point(131, 460)
        Me.txtPayment77.MaxLength = 16
        Me.txtPayment77.Name = "txtPayment77"
        Me.txtPayment77.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment77.TabIndex = 1843
        Me.txtPayment77.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince77
        '
        Me.lblInterestSince77.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince77.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince77.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince77.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince77.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince77.Location = New System.Drawing.Point(570, 460)
        Me.lblInterestSince77.Name = "lblInterestSince77"
        Me.lblInterestSince77.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince77.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince77.TabIndex = 1955
        Me.lblInterestSince77.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate77
        '
        Me.chkChangeRate77.AutoSize = True
        Me.chkChangeRate77.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate77.Location = New System.Drawing.Point(718, 462)
        Me.chkChangeRate77.Name = "chkChangeRate77"
        Me.chkChangeRate77.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate77.TabIndex = 1958
        Me.chkChangeRate77.TabStop = False
        Me.chkChangeRate77.Text = "Change Rate"
        Me.chkChangeRate77.UseVisualStyleBackColor = False
        '
        'txtAPR77
        '
        Me.txtAPR77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR77.Location = New System.Drawing.Point(653, 460)
        Me.txtAPR77.MaxLength = 10
        Me.txtAPR77.Name = "txtAPR77"
        Me.txtAPR77.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR77.TabIndex = 1957
        Me.txtAPR77.TabStop = False
        Me.txtAPR77.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin77
        '
        Me.lblTotalIntPrin77.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin77.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin77.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin77.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin77.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin77.Location = New System.Drawing.Point(500, 460)
        Me.lblTotalIntPrin77.Name = "lblTotalIntPrin77"
        Me.lblTotalIntPrin77.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin77.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin77.TabIndex = 1956
        Me.lblTotalIntPrin77.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees76
        '
        Me.txtRecoveryFees76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees76.Location = New System.Drawing.Point(287, 436)
        Me.txtRecoveryFees76.MaxLength = 16
        Me.txtRecoveryFees76.Name = "txtRecoveryFees76"
        Me.txtRecoveryFees76.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees76.TabIndex = 1839
        Me.txtRecoveryFees76.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate76
        '
        Me.txtDate76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate76.Location = New System.Drawing.Point(61, 436)
        Me.txtDate76.MaxLength = 10
        Me.txtDate76.Name = "txtDate76"
        Me.txtDate76.Size = New System.Drawing.Size(68, 20)
        Me.txtDate76.TabIndex = 1836
        Me.txtDate76.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts76
        '
        Me.txtCourtCosts76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts76.Location = New System.Drawing.Point(417, 436)
        Me.txtCourtCosts76.MaxLength = 16
        Me.txtCourtCosts76.Name = "txtCourtCosts76"
        Me.txtCourtCosts76.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts76.TabIndex = 1841
        Me.txtCourtCosts76.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees76
        '
        Me.txtCreditorFees76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees76.Location = New System.Drawing.Point(352, 436)
        Me.txtCreditorFees76.MaxLength = 16
        Me.txtCreditorFees76.Name = "txtCreditorFees76"
        Me.txtCreditorFees76.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees76.TabIndex = 1840
        Me.txtCreditorFees76.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate76
        '
        Me.txtRebate76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate76.Location = New System.Drawing.Point(209, 436)
        Me.txtRebate76.MaxLength = 16
        Me.txtRebate76.Name = "txtRebate76"
        Me.txtRebate76.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate76.TabIndex = 1838
        Me.txtRebate76.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment76
        '
        Me.txtPayment76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment76.Location = New System.Drawing.Point(131, 436)
        Me.txtPayment76.MaxLength = 16
        Me.txtPayment76.Name = "txtPayment76"
        Me.txtPayment76.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment76.TabIndex = 1837
        Me.txtPayment76.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince76
        '
        Me.lblInterestSince76.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince76.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince76.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince76.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince76.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince76.Location = New System.Drawing.Point(570, 436)
        Me.lblInterestSince76.Name = "lblInterestSince76"
        Me.lblInterestSince76.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince76.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince76.TabIndex = 1951
        Me.lblInterestSince76.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate76
        '
        Me.chkChangeRate76.AutoSize = True
        Me.chkChangeRate76.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate76.Location = New System.Drawing.Point(718, 438)
        Me.chkChangeRate76.Name = "chkChangeRate76"
        Me.chkChangeRate76.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate76.TabIndex = 1954
        Me.chkChangeRate76.TabStop = False
        Me.chkChangeRate76.Text = "Change Rate"
        Me.chkChangeRate76.UseVisualStyleBackColor = False
        '
        'txtAPR76
        '
        Me.txtAPR76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR76.Location = New System.Drawing.Point(653, 436)
        Me.txtAPR76.MaxLength = 10
        Me.txtAPR76.Name = "txtAPR76"
        Me.txtAPR76.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR76.TabIndex = 1953
        Me.txtAPR76.TabStop = False
        Me.txtAPR76.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin76
        '
        Me.lblTotalIntPrin76.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin76.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin76.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin76.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin76.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin76.Location = New System.Drawing.Point(500, 436)
        Me.lblTotalIntPrin76.Name = "lblTotalIntPrin76"
        Me.lblTotalIntPrin76.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin76.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin76.TabIndex = 1952
        Me.lblTotalIntPrin76.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees75
        '
        Me.txtRecoveryFees75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees75.Location = New System.Drawing.Point(287, 412)
        Me.txtRecoveryFees75.MaxLength = 16
        Me.txtRecoveryFees75.Name = "txtRecoveryFees75"
        Me.txtRecoveryFees75.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees75.TabIndex = 1833
        Me.txtRecoveryFees75.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate75
        '
        Me.txtDate75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate75.Location = New System.Drawing.Point(61, 412)
        Me.txtDate75.MaxLength = 10
        Me.txtDate75.Name = "txtDate75"
        Me.txtDate75.Size = New System.Drawing.Size(68, 20)
        Me.txtDate75.TabIndex = 1830
        Me.txtDate75.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts75
        '
        Me.txtCourtCosts75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts75.Location = New System.Drawing.Point(417, 412)
        Me.txtCourtCosts75.MaxLength = 16
        Me.txtCourtCosts75.Name = "txtCourtCosts75"
        Me.txtCourtCosts75.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts75.TabIndex = 1835
        Me.txtCourtCosts75.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees75
        '
        Me.txtCreditorFees75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees75.Location = New System.Drawing.Point(352, 412)
        Me.txtCreditorFees75.MaxLength = 16
        Me.txtCreditorFees75.Name = "txtCreditorFees75"
        Me.txtCreditorFees75.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees75.TabIndex = 1834
        Me.txtCreditorFees75.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate75
        '
        Me.txtRebate75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate75.Location = New System.Drawing.Point(209, 412)
        Me.txtRebate75.MaxLength = 16
        Me.txtRebate75.Name = "txtRebate75"
        Me.txtRebate75.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate75.TabIndex = 1832
        Me.txtRebate75.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment75
        '
        Me.txtPayment75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment75.Location = New System.Drawing.Point(131, 412)
        Me.txtPayment75.MaxLength = 16
        Me.txtPayment75.Name = "txtPayment75"
        Me.txtPayment75.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment75.TabIndex = 1831
        Me.txtPayment75.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince75
        '
        Me.lblInterestSince75.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince75.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince75.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince75.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince75.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince75.Location = New System.Drawing.Point(570, 412)
        Me.lblInterestSince75.Name = "lblInterestSince75"
        Me.lblInterestSince75.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince75.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince75.TabIndex = 1947
        Me.lblInterestSince75.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate75
        '
        Me.chkChangeRate75.AutoSize = True
        Me.chkChangeRate75.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate75.Location = New System.Drawing.Point(718, 414)
        Me.chkChangeRate75.Name = "chkChangeRate75"
        Me.chkChangeRate75.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate75.TabIndex = 1950
        Me.chkChangeRate75.TabStop = False
        Me.chkChangeRate75.Text = "Change Rate"
        Me.chkChangeRate75.UseVisualStyleBackColor = False
        '
        'txtAPR75
        '
        Me.txtAPR75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR75.Location = New System.Drawing.Point(653, 412)
        Me.txtAPR75.MaxLength = 10
        Me.txtAPR75.Name = "txtAPR75"
        Me.txtAPR75.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR75.TabIndex = 1949
        Me.txtAPR75.TabStop = False
        Me.txtAPR75.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin75
        '
        Me.lblTotalIntPrin75.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin75.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin75.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin75.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin75.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin75.Location = New System.Drawing.Point(500, 412)
        Me.lblTotalIntPrin75.Name = "lblTotalIntPrin75"
        Me.lblTotalIntPrin75.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin75.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin75.TabIndex = 1948
        Me.lblTotalIntPrin75.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees74
        '
        Me.txtRecoveryFees74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees74.Location = New System.Drawing.Point(287, 388)
        Me.txtRecoveryFees74.MaxLength = 16
        Me.txtRecoveryFees74.Name = "txtRecoveryFees74"
        Me.txtRecoveryFees74.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees74.TabIndex = 1827
        Me.txtRecoveryFees74.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate74
        '
        Me.txtDate74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate74.Location = New System.Drawing.Point(61, 388)
        Me.txtDate74.MaxLength = 10
        Me.txtDate74.Name = "txtDate74"
        Me.txtDate74.Size = New System.Drawing.Size(68, 20)
        Me.txtDate74.TabIndex = 1824
        Me.txtDate74.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts74
        '
        Me.txtCourtCosts74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts74.Location = New System.Drawing.Point(417, 388)
        Me.txtCourtCosts74.MaxLength = 16
        Me.txtCourtCosts74.Name = "txtCourtCosts74"
        Me.txtCourtCosts74.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts74.TabIndex = 1829
        Me.txtCourtCosts74.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees74
        '
        Me.txtCreditorFees74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees74.Location = New System.Drawing.Point(352, 388)
        Me.txtCreditorFees74.MaxLength = 16
        Me.txtCreditorFees74.Name = "txtCreditorFees74"
        Me.txtCreditorFees74.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees74.TabIndex = 1828
        Me.txtCreditorFees74.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate74
        '
        Me.txtRebate74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate74.Location = New System.Drawing.Point(209, 388)
        Me.txtRebate74.MaxLength = 16
        Me.txtRebate74.Name = "txtRebate74"
        Me.txtRebate74.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate74.TabIndex = 1826
        Me.txtRebate74.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment74
        '
        Me.txtPayment74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment74.Location = New System.Drawing.Point(131, 388)
        Me.txtPayment74.MaxLength = 16
        Me.txtPayment74.Name = "txtPayment74"
        Me.txtPayment74.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment74.TabIndex = 1825
        Me.txtPayment74.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince74
        '
        Me.lblInterestSince74.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince74.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince74.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince74.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince74.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince74.Location = New System.Drawing.Point(570, 388)
        Me.lblInterestSince74.Name = "lblInterestSince74"
        Me.lblInterestSince74.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince74.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince74.TabIndex = 1943
        Me.lblInterestSince74.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate74
        '
        Me.chkChangeRate74.AutoSize = True
        Me.chkChangeRate74.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate74.Location = New System.Drawing.Point(718, 390)
        Me.chkChangeRate74.Name = "chkChangeRate74"
        Me.chkChangeRate74.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate74.TabIndex = 1946
        Me.chkChangeRate74.TabStop = False
        Me.chkChangeRate74.Text = "Change Rate"
        Me.chkChangeRate74.UseVisualStyleBackColor = False
        '
        'txtAPR74
        '
        Me.txtAPR74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR74.Location = New System.Drawing.Point(653, 388)
        Me.txtAPR74.MaxLength = 10
        Me.txtAPR74.Name = "txtAPR74"
        Me.txtAPR74.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR74.TabIndex = 1945
        Me.txtAPR74.TabStop = False
        Me.txtAPR74.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin74
        '
        Me.lblTotalIntPrin74.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin74.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin74.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin74.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin74.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin74.Location = New System.Drawing.Point(500, 388)
        Me.lblTotalIntPrin74.Name = "lblTotalIntPrin74"
        Me.lblTotalIntPrin74.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin74.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin74.TabIndex = 1944
        Me.lblTotalIntPrin74.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees73
        '
        Me.txtRecoveryFees73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees73.Location = New System.Drawing.Point(287, 364)
        Me.txtRecoveryFees73.MaxLength = 16
        Me.txtRecoveryFees73.Name = "txtRecoveryFees73"
        Me.txtRecoveryFees73.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees73.TabIndex = 1821
        Me.txtRecoveryFees73.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate73
        '
        Me.txtDate73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate73.Location = New System.Drawing.Point(61, 364)
        Me.txtDate73.MaxLength = 10
        Me.txtDate73.Name = "txtDate73"
        Me.txtDate73.Size = New System.Drawing.Size(68, 20)
        Me.txtDate73.TabIndex = 1818
        Me.txtDate73.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts73
        '
        Me.txtCourtCosts73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts73.Location = New System.Drawing.Point(417, 364)
        Me.txtCourtCosts73.MaxLength = 16
        Me.txtCourtCosts73.Name = "txtCourtCosts73"
        Me.txtCourtCosts73.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts73.TabIndex = 1823
        Me.txtCourtCosts73.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees73
        '
        Me.txtCreditorFees73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees73.Location = New System.Drawing.Point(352, 364)
        Me.txtCreditorFees73.MaxLength = 16
        Me.txtCreditorFees73.Name = "txtCreditorFees73"
        Me.txtCreditorFees73.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees73.TabIndex = 1822
        Me.txtCreditorFees73.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate73
        '
        Me.txtRebate73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate73.Location = New System.Drawing.Point(209, 364)
        Me.txtRebate73.MaxLength = 16
        Me.txtRebate73.Name = "txtRebate73"
        Me.txtRebate73.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate73.TabIndex = 1820
        Me.txtRebate73.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment73
        '
        Me.txtPayment73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment73.Location = New System.Drawing.Point(131, 364)
        Me.txtPayment73.MaxLength = 16
        Me.txtPayment73.Name = "txtPayment73"
        Me.txtPayment73.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment73.TabIndex = 1819
        Me.txtPayment73.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince73
        '
        Me.lblInterestSince73.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince73.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince73.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince73.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince73.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince73.Location = New System.Drawing.Point(570, 364)
        Me.lblInterestSince73.Name = "lblInterestSince73"
        Me.lblInterestSince73.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince73.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince73.TabIndex = 1939
        Me.lblInterestSince73.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate73
        '
        Me.chkChangeRate73.AutoSize = True
        Me.chkChangeRate73.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate73.Location = New System.Drawing.Point(718, 366)
        Me.chkChangeRate73.Name = "chkChangeRate73"
        Me.chkChangeRate73.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate73.TabIndex = 1942
        Me.chkChangeRate73.TabStop = False
        Me.chkChangeRate73.Text = "Change Rate"
        Me.chkChangeRate73.UseVisualStyleBackColor = False
        '
        'txtAPR73
        '
        Me.txtAPR73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR73.Location = New System.Drawing.Point(653, 364)
        Me.txtAPR73.MaxLength = 10
        Me.txtAPR73.Name = "txtAPR73"
        Me.txtAPR73.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR73.TabIndex = 1941
        Me.txtAPR73.TabStop = False
        Me.txtAPR73.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin73
        '
        Me.lblTotalIntPrin73.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin73.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin73.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin73.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin73.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin73.Location = New System.Drawing.Point(500, 364)
        Me.lblTotalIntPrin73.Name = "lblTotalIntPrin73"
        Me.lblTotalIntPrin73.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin73.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin73.TabIndex = 1940
        Me.lblTotalIntPrin73.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees72
        '
        Me.txtRecoveryFees72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees72.Location = New System.Drawing.Point(287, 340)
        Me.txtRecoveryFees72.MaxLength = 16
        Me.txtRecoveryFees72.Name = "txtRecoveryFees72"
        Me.txtRecoveryFees72.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees72.TabIndex = 1815
        Me.txtRecoveryFees72.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate72
        '
        Me.txtDate72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate72.Location = New System.Drawing.Point(61, 340)
        Me.txtDate72.MaxLength = 10
        Me.txtDate72.Name = "txtDate72"
        Me.txtDate72.Size = New System.Drawing.Size(68, 20)
        Me.txtDate72.TabIndex = 1812
        Me.txtDate72.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts72
        '
        Me.txtCourtCosts72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts72.Location = New System.Drawing.Point(417, 340)
        Me.txtCourtCosts72.MaxLength = 16
        Me.txtCourtCosts72.Name = "txtCourtCosts72"
        Me.txtCourtCosts72.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts72.TabIndex = 1817
        Me.txtCourtCosts72.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees72
        '
        Me.txtCreditorFees72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees72.Location = New System.Drawing.Point(352, 340)
        Me.txtCreditorFees72.MaxLength = 16
        Me.txtCreditorFees72.Name = "txtCreditorFees72"
        Me.txtCreditorFees72.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees72.TabIndex = 1816
        Me.txtCreditorFees72.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate72
        '
        Me.txtRebate72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate72.Location = New System.Drawing.Point(209, 340)
        Me.txtRebate72.MaxLength = 16
        Me.txtRebate72.Name = "txtRebate72"
        Me.txtRebate72.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate72.TabIndex = 1814
        Me.txtRebate72.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment72
        '
        Me.txtPayment72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment72.Location = New System.Drawing.Point(131, 340)
        Me.txtPayment72.MaxLength = 16
        Me.txtPayment72.Name = "txtPayment72"
        Me.txtPayment72.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment72.TabIndex = 1813
        Me.txtPayment72.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince72
        '
        Me.lblInterestSince72.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince72.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince72.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince72.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince72.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince72.Location = New System.Drawing.Point(570, 340)
        Me.lblInterestSince72.Name = "lblInterestSince72"
        Me.lblInterestSince72.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince72.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince72.TabIndex = 1935
        Me.lblInterestSince72.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate72
        '
        Me.chkChangeRate72.AutoSize = True
        Me.chkChangeRate72.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate72.Location = New System.Drawing.Point(718, 342)
        Me.chkChangeRate72.Name = "chkChangeRate72"
        Me.chkChangeRate72.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate72.TabIndex = 1938
        Me.chkChangeRate72.TabStop = False
        Me.chkChangeRate72.Text = "Change Rate"
        Me.chkChangeRate72.UseVisualStyleBackColor = False
        '
        'txtAPR72
        '
        Me.txtAPR72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR72.Location = New System.Drawing.Point(653, 340)
        Me.txtAPR72.MaxLength = 10
        Me.txtAPR72.Name = "txtAPR72"
        Me.txtAPR72.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR72.TabIndex = 1937
        Me.txtAPR72.TabStop = False
        Me.txtAPR72.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin72
        '
        Me.lblTotalIntPrin72.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin72.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin72.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin72.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin72.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin72.Location = New System.Drawing.Point(500, 340)
        Me.lblTotalIntPrin72.Name = "lblTotalIntPrin72"
        Me.lblTotalIntPrin72.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin72.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin72.TabIndex = 1936
        Me.lblTotalIntPrin72.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees71
        '
        Me.txtRecoveryFees71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees71.Location = New System.Drawing.Point(287, 316)
        Me.txtRecoveryFees71.MaxLength = 16
        Me.txtRecoveryFees71.Name = "txtRecoveryFees71"
        Me.txtRecoveryFees71.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees71.TabIndex = 1809
        Me.txtRecoveryFees71.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate71
        '
        Me.txtDate71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate71.Location = New System.Drawing.Point(61, 316)
        Me.txtDate71.MaxLength = 10
        Me.txtDate71.Name = "txtDate71"
        Me.txtDate71.Size = New System.Drawing.Size(68, 20)
        Me.txtDate71.TabIndex = 1806
        Me.txtDate71.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts71
        '
        Me.txtCourtCosts71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts71.Location = New System.Drawing.Point(417, 316)
        Me.txtCourtCosts71.MaxLength = 16
        Me.txtCourtCosts71.Name = "txtCourtCosts71"
        Me.txtCourtCosts71.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts71.TabIndex = 1811
        Me.txtCourtCosts71.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees71
        '
        Me.txtCreditorFees71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees71.Location = New System.Drawing.Point(352, 316)
        Me.txtCreditorFees71.MaxLength = 16
        Me.txtCreditorFees71.Name = "txtCreditorFees71"
        Me.txtCreditorFees71.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees71.TabIndex = 1810
        Me.txtCreditorFees71.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate71
        '
        Me.txtRebate71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate71.Location = New System.Drawing.Point(209, 316)
        Me.txtRebate71.MaxLength = 16
        Me.txtRebate71.Name = "txtRebate71"
        Me.txtRebate71.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate71.TabIndex = 1808
        Me.txtRebate71.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment71
        '
        Me.txtPayment71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment71.Location = New System.Drawing.Point(131, 316)
        Me.txtPayment71.MaxLength = 16
        Me.txtPayment71.Name = "txtPayment71"
        Me.txtPayment71.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment71.TabIndex = 1807
        Me.txtPayment71.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince71
        '
        Me.lblInterestSince71.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince71.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince71.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince71.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince71.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince71.Location = New System.Drawing.Point(570, 316)
        Me.lblInterestSince71.Name = "lblInterestSince71"
        Me.lblInterestSince71.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince71.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince71.TabIndex = 1931
        Me.lblInterestSince71.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate71
        '
        Me.chkChangeRate71.AutoSize = True
        Me.chkChangeRate71.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate71.Location = New System.Drawing.Point(718, 318)
        Me.chkChangeRate71.Name = "chkChangeRate71"
        Me.chkChangeRate71.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate71.TabIndex = 1934
        Me.chkChangeRate71.TabStop = False
        Me.chkChangeRate71.Text = "Change Rate"
        Me.chkChangeRate71.UseVisualStyleBackColor = False
        '
        'txtAPR71
        '
        Me.txtAPR71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR71.Location = New System.Drawing.Point(653, 316)
        Me.txtAPR71.MaxLength = 10
        Me.txtAPR71.Name = "txtAPR71"
        Me.txtAPR71.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR71.TabIndex = 1933
        Me.txtAPR71.TabStop = False
        Me.txtAPR71.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin71
        '
        Me.lblTotalIntPrin71.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin71.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin71.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin71.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin71.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin71.Location = New System.Drawing.Point(500, 316)
        Me.lblTotalIntPrin71.Name = "lblTotalIntPrin71"
        Me.lblTotalIntPrin71.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin71.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin71.TabIndex = 1932
        Me.lblTotalIntPrin71.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label62.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label62.Location = New System.Drawing.Point(349, 3)
        Me.Label62.Name = "Label62"
        Me.Label62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label62.Size = New System.Drawing.Size(73, 17)
        Me.Label62.TabIndex = 1930
        Me.Label62.Text = "Fees Due:"
        Me.Label62.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblOwedCourtCosts4
        '
        Me.lblOwedCourtCosts4.BackColor = System.Drawing.SystemColors.Info
        Me.lblOwedCourtCosts4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOwedCourtCosts4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOwedCourtCosts4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOwedCourtCosts4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOwedCourtCosts4.Location = New System.Drawing.Point(417, 22)
        Me.lblOwedCourtCosts4.Name = "lblOwedCourtCosts4"
        Me.lblOwedCourtCosts4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOwedCourtCosts4.Size = New System.Drawing.Size(60, 19)
        Me.lblOwedCourtCosts4.TabIndex = 1929
        Me.lblOwedCourtCosts4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblOwedCreditorFees4
        '
        Me.lblOwedCreditorFees4.BackColor = System.Drawing.SystemColors.Info
        Me.lblOwedCreditorFees4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOwedCreditorFees4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOwedCreditorFees4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOwedCreditorFees4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOwedCreditorFees4.Location = New System.Drawing.Point(352, 22)
        Me.lblOwedCreditorFees4.Name = "lblOwedCreditorFees4"
        Me.lblOwedCreditorFees4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOwedCreditorFees4.Size = New System.Drawing.Size(60, 19)
        Me.lblOwedCreditorFees4.TabIndex = 1928
        Me.lblOwedCreditorFees4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkDelete63
        '
        Me.chkDelete63.AutoSize = True
        Me.chkDelete63.Location = New System.Drawing.Point(26, 127)
        Me.chkDelete63.Name = "chkDelete63"
        Me.chkDelete63.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete63.TabIndex = 1927
        Me.chkDelete63.UseVisualStyleBackColor = True
        '
        'lblOwedRecoveryFees4
        '
        Me.lblOwedRecoveryFees4.BackColor = System.Drawing.SystemColors.Info
        Me.lblOwedRecoveryFees4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOwedRecoveryFees4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOwedRecoveryFees4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOwedRecoveryFees4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOwedRecoveryFees4.Location = New System.Drawing.Point(287, 22)
        Me.lblOwedRecoveryFees4.Name = "lblOwedRecoveryFees4"
        Me.lblOwedRecoveryFees4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOwedRecoveryFees4.Size = New System.Drawing.Size(60, 19)
        Me.lblOwedRecoveryFees4.TabIndex = 1884
        Me.lblOwedRecoveryFees4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkDelete64
        '
        Me.chkDelete64.AutoSize = True
        Me.chkDelete64.Location = New System.Drawing.Point(26, 151)
        Me.chkDelete64.Name = "chkDelete64"
        Me.chkDelete64.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete64.TabIndex = 1926
        Me.chkDelete64.UseVisualStyleBackColor = True
        '
        'chkDelete65
        '
        Me.chkDelete65.AutoSize = True
        Me.chkDelete65.Location = New System.Drawing.Point(26, 175)
        Me.chkDelete65.Name = "chkDelete65"
        Me.chkDelete65.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete65.TabIndex = 1925
        Me.chkDelete65.UseVisualStyleBackColor = True
        '
        'chkDelete66
        '
        Me.chkDelete66.AutoSize = True
        Me.chkDelete66.Location = New System.Drawing.Point(26, 199)
        Me.chkDelete66.Name = "chkDelete66"
        Me.chkDelete66.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete66.TabIndex = 1924
        Me.chkDelete66.UseVisualStyleBackColor = True
        '
        'chkDelete67
        '
        Me.chkDelete67.AutoSize = True
        Me.chkDelete67.Location = New System.Drawing.Point(26, 223)
        Me.chkDelete67.Name = "chkDelete67"
        Me.chkDelete67.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete67.TabIndex = 1923
        Me.chkDelete67.UseVisualStyleBackColor = True
        '
        'chkDelete68
        '
        Me.chkDelete68.AutoSize = True
        Me.chkDelete68.Location = New System.Drawing.Point(26, 247)
        Me.chkDelete68.Name = "chkDelete68"
        Me.chkDelete68.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete68.TabIndex = 1922
        Me.chkDelete68.UseVisualStyleBackColor = True
        '
        'chkDelete69
        '
        Me.chkDelete69.AutoSize = True
        Me.chkDelete69.Location = New System.Drawing.Point(26, 271)
        Me.chkDelete69.Name = "chkDelete69"
        Me.chkDelete69.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete69.TabIndex = 1921
        Me.chkDelete69.UseVisualStyleBackColor = True
        '
        'chkDelete70
        '
        Me.chkDelete70.AutoSize = True
        Me.chkDelete70.Location = New System.Drawing.Point(26, 295)
        Me.chkDelete70.Name = "chkDelete70"
        Me.chkDelete70.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete70.TabIndex = 1920
        Me.chkDelete70.UseVisualStyleBackColor = True
        '
        'chkDelete62
        '
        Me.chkDelete62.AutoSize = True
        Me.chkDelete62.Location = New System.Drawing.Point(26, 103)
        Me.chkDelete62.Name = "chkDelete62"
        Me.chkDelete62.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete62.TabIndex = 1919
        Me.chkDelete62.UseVisualStyleBackColor = True
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label66.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label66.Location = New System.Drawing.Point(5, 32)
        Me.Label66.Name = "Label66"
        Me.Label66.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label66.Size = New System.Drawing.Size(60, 42)
        Me.Label66.TabIndex = 1918
        Me.Label66.Text = "Delete This Payment"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkDelete61
        '
        Me.chkDelete61.AutoSize = True
        Me.chkDelete61.Location = New System.Drawing.Point(26, 79)
        Me.chkDelete61.Name = "chkDelete61"
        Me.chkDelete61.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete61.TabIndex = 1917
        Me.chkDelete61.UseVisualStyleBackColor = True
        '
        'txtRecoveryFees70
        '
        Me.txtRecoveryFees70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees70.Location = New System.Drawing.Point(287, 292)
        Me.txtRecoveryFees70.MaxLength = 16
        Me.txtRecoveryFees70.Name = "txtRecoveryFees70"
        Me.txtRecoveryFees70.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees70.TabIndex = 1803
        Me.txtRecoveryFees70.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate70
        '
        Me.txtDate70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate70.Location = New System.Drawing.Point(61, 292)
        Me.txtDate70.MaxLength = 10
        Me.txtDate70.Name = "txtDate70"
        Me.txtDate70.Size = New System.Drawing.Size(68, 20)
        Me.txtDate70.TabIndex = 1800
        Me.txtDate70.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts70
        '
        Me.txtCourtCosts70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts70.Location = New System.Drawing.Point(417, 292)
        Me.txtCourtCosts70.MaxLength = 16
        Me.txtCourtCosts70.Name = "txtCourtCosts70"
        Me.txtCourtCosts70.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts70.TabIndex = 1805
        Me.txtCourtCosts70.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees70
        '
        Me.txtCreditorFees70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees70.Location = New System.Drawing.Point(352, 292)
        Me.txtCreditorFees70.MaxLength = 16
        Me.txtCreditorFees70.Name = "txtCreditorFees70"
        Me.txtCreditorFees70.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees70.TabIndex = 1804
        Me.txtCreditorFees70.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate70
        '
        Me.txtRebate70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate70.Location = New System.Drawing.Point(209, 292)
        Me.txtRebate70.MaxLength = 16
        Me.txtRebate70.Name = "txtRebate70"
        Me.txtRebate70.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate70.TabIndex = 1802
        Me.txtRebate70.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment70
        '
        Me.txtPayment70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment70.Location = New System.Drawing.Point(131, 292)
        Me.txtPayment70.MaxLength = 16
        Me.txtPayment70.Name = "txtPayment70"
        Me.txtPayment70.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment70.TabIndex = 1801
        Me.txtPayment70.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince70
        '
        Me.lblInterestSince70.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince70.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince70.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince70.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince70.Location = New System.Drawing.Point(570, 292)
        Me.lblInterestSince70.Name = "lblInterestSince70"
        Me.lblInterestSince70.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince70.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince70.TabIndex = 1913
        Me.lblInterestSince70.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate70
        '
        Me.chkChangeRate70.AutoSize = True
        Me.chkChangeRate70.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate70.Location = New System.Drawing.Point(718, 294)
        Me.chkChangeRate70.Name = "chkChangeRate70"
        Me.chkChangeRate70.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate70.TabIndex = 1916
        Me.chkChangeRate70.TabStop = False
        Me.chkChangeRate70.Text = "Change Rate"
        Me.chkChangeRate70.UseVisualStyleBackColor = False
        '
        'txtAPR70
        '
        Me.txtAPR70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR70.Location = New System.Drawing.Point(653, 292)
        Me.txtAPR70.MaxLength = 10
        Me.txtAPR70.Name = "txtAPR70"
        Me.txtAPR70.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR70.TabIndex = 1915
        Me.txtAPR70.TabStop = False
        Me.txtAPR70.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin70
        '
        Me.lblTotalIntPrin70.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin70.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin70.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin70.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin70.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin70.Location = New System.Drawing.Point(500, 292)
        Me.lblTotalIntPrin70.Name = "lblTotalIntPrin70"
        Me.lblTotalIntPrin70.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin70.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin70.TabIndex = 1914
        Me.lblTotalIntPrin70.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees69
        '
        Me.txtRecoveryFees69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees69.Location = New System.Drawing.Point(287, 268)
        Me.txtRecoveryFees69.MaxLength = 16
        Me.txtRecoveryFees69.Name = "txtRecoveryFees69"
        Me.txtRecoveryFees69.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees69.TabIndex = 1797
        Me.txtRecoveryFees69.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate69
        '
        Me.txtDate69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate69.Location = New System.Drawing.Point(61, 268)
        Me.txtDate69.MaxLength = 10
        Me.txtDate69.Name = "txtDate69"
        Me.txtDate69.Size = New System.Drawing.Size(68, 20)
        Me.txtDate69.TabIndex = 1794
        Me.txtDate69.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts69
        '
        Me.txtCourtCosts69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts69.Location = New System.Drawing.Point(417, 268)
        Me.txtCourtCosts69.MaxLength = 16
        Me.txtCourtCosts69.Name = "txtCourtCosts69"
        Me.txtCourtCosts69.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts69.TabIndex = 1799
        Me.txtCourtCosts69.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees69
        '
        Me.txtCreditorFees69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees69.Location = New System.Drawing.Point(352, 268)
        Me.txtCreditorFees69.MaxLength = 16
        Me.txtCreditorFees69.Name = "txtCreditorFees69"
        Me.txtCreditorFees69.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees69.TabIndex = 1798
        Me.txtCreditorFees69.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate69
        '
        Me.txtRebate69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate69.Location = New System.Drawing.Point(209, 268)
        Me.txtRebate69.MaxLength = 16
        Me.txtRebate69.Name = "txtRebate69"
        Me.txtRebate69.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate69.TabIndex = 1796
        Me.txtRebate69.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment69
        '
        Me.txtPayment69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment69.Location = New System.Drawing.Point(131, 268)
        Me.txtPayment69.MaxLength = 16
        Me.txtPayment69.Name = "txtPayment69"
        Me.txtPayment69.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment69.TabIndex = 1795
        Me.txtPayment69.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince69
        '
        Me.lblInterestSince69.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince69.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince69.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince69.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince69.Location = New System.Drawing.Point(570, 268)
        Me.lblInterestSince69.Name = "lblInterestSince69"
        Me.lblInterestSince69.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince69.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince69.TabIndex = 1909
        Me.lblInterestSince69.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate69
        '
        Me.chkChangeRate69.AutoSize = True
        Me.chkChangeRate69.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate69.Location = New System.Drawing.Point(718, 270)
        Me.chkChangeRate69.Name = "chkChangeRate69"
        Me.chkChangeRate69.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate69.TabIndex = 1912
        Me.chkChangeRate69.TabStop = False
        Me.chkChangeRate69.Text = "Change Rate"
        Me.chkChangeRate69.UseVisualStyleBackColor = False
        '
        'txtAPR69
        '
        Me.txtAPR69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR69.Location = New System.Drawing.Point(653, 268)
        Me.txtAPR69.MaxLength = 10
        Me.txtAPR69.Name = "txtAPR69"
        Me.txtAPR69.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR69.TabIndex = 1911
        Me.txtAPR69.TabStop = False
        Me.txtAPR69.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin69
        '
        Me.lblTotalIntPrin69.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin69.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin69.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin69.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin69.Location = New System.Drawing.Point(500, 268)
        Me.lblTotalIntPrin69.Name = "lblTotalIntPrin69"
        Me.lblTotalIntPrin69.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin69.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin69.TabIndex = 1910
        Me.lblTotalIntPrin69.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees68
        '
        Me.txtRecoveryFees68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees68.Location = New System.Drawing.Point(287, 244)
        Me.txtRecoveryFees68.MaxLength = 16
        Me.txtRecoveryFees68.Name = "txtRecoveryFees68"
        Me.txtRecoveryFees68.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees68.TabIndex = 1791
        Me.txtRecoveryFees68.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate68
        '
        Me.txtDate68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate68.Location = New System.Drawing.Point(61, 244)
        Me.txtDate68.MaxLength = 10
        Me.txtDate68.Name = "txtDate68"
        Me.txtDate68.Size = New System.Drawing.Size(68, 20)
        Me.txtDate68.TabIndex = 1788
        Me.txtDate68.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts68
        '
        Me.txtCourtCosts68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts68.Location = New System.Drawing.Point(417, 244)
        Me.txtCourtCosts68.MaxLength = 16
        Me.txtCourtCosts68.Name = "txtCourtCosts68"
        Me.txtCourtCosts68.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts68.TabIndex = 1793
        Me.txtCourtCosts68.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees68
        '
        Me.txtCreditorFees68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees68.Location = New System.Drawing.Point(352, 244)
        Me.txtCreditorFees68.MaxLength = 16
        Me.txtCreditorFees68.Name = "txtCreditorFees68"
        Me.txtCreditorFees68.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees68.TabIndex = 1792
        Me.txtCreditorFees68.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate68
        '
        Me.txtRebate68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate68.Location = New System.Drawing.Point(209, 244)
        Me.txtRebate68.MaxLength = 16
        Me.txtRebate68.Name = "txtRebate68"
        Me.txtRebate68.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate68.TabIndex = 1790
        Me.txtRebate68.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment68
        '
        Me.txtPayment68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment68.Location = New System.Drawing.Point(131, 244)
        Me.txtPayment68.MaxLength = 16
        Me.txtPayment68.Name = "txtPayment68"

    End Sub

End Class
