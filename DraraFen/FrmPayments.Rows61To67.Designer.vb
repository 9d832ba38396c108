Partial Class FrmPayments
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart16()
        Me.txtPayment68.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment68.TabIndex = 1789
        Me.txtPayment68.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblInterestSince68.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince68.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince68.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince68.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince68.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince68.Location = New System.Drawing.Point(570, 244)
        Me.lblInterestSince68.Name = "lblInterestSince68"
        Me.lblInterestSince68.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince68.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince68.TabIndex = 1905
        Me.lblInterestSince68.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkChangeRate68.AutoSize = True
        Me.chkChangeRate68.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate68.Location = New System.Drawing.Point(718, 246)
        Me.chkChangeRate68.Name = "chkChangeRate68"
        Me.chkChangeRate68.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate68.TabIndex = 1908
        Me.chkChangeRate68.TabStop = False
        Me.chkChangeRate68.Text = "Change Rate"
        Me.chkChangeRate68.UseVisualStyleBackColor = False
        Me.txtAPR68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR68.Location = New System.Drawing.Point(653, 244)
        Me.txtAPR68.MaxLength = 10
        Me.txtAPR68.Name = "txtAPR68"
        Me.txtAPR68.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR68.TabIndex = 1907
        Me.txtAPR68.TabStop = False
        Me.txtAPR68.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblTotalIntPrin68.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin68.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin68.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin68.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin68.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin68.Location = New System.Drawing.Point(500, 244)
        Me.lblTotalIntPrin68.Name = "lblTotalIntPrin68"
        Me.lblTotalIntPrin68.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin68.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin68.TabIndex = 1906
        Me.lblTotalIntPrin68.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtRecoveryFees67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees67.Location = New System.Drawing.Point(287, 220)
        Me.txtRecoveryFees67.MaxLength = 16
        Me.txtRecoveryFees67.Name = "txtRecoveryFees67"
        Me.txtRecoveryFees67.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees67.TabIndex = 1785
        Me.txtRecoveryFees67.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDate67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate67.Location = New System.Drawing.Point(61, 220)
        Me.txtDate67.MaxLength = 10
        Me.txtDate67.Name = "txtDate67"
        Me.txtDate67.Size = New System.Drawing.Size(68, 20)
        Me.txtDate67.TabIndex = 1782
        Me.txtDate67.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCourtCosts67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts67.Location = New System.Drawing.Point(417, 220)
        Me.txtCourtCosts67.MaxLength = 16
        Me.txtCourtCosts67.Name = "txtCourtCosts67"
        Me.txtCourtCosts67.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts67.TabIndex = 1787
        Me.txtCourtCosts67.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCreditorFees67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees67.Location = New System.Drawing.Point(352, 220)
        Me.txtCreditorFees67.MaxLength = 16
        Me.txtCreditorFees67.Name = "txtCreditorFees67"
        Me.txtCreditorFees67.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees67.TabIndex = 1786
        Me.txtCreditorFees67.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtRebate67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate67.Location = New System.Drawing.Point(209, 220)
        Me.txtRebate67.MaxLength = 16
        Me.txtRebate67.Name = "txtRebate67"
        Me.txtRebate67.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate67.TabIndex = 1784
        Me.txtRebate67.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPayment67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment67.Location = New System.Drawing.Point(131, 220)
        Me.txtPayment67.MaxLength = 16
        Me.txtPayment67.Name = "txtPayment67"
        Me.txtPayment67.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment67.TabIndex = 1783
        Me.txtPayment67.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblInterestSince67.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince67.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince67.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince67.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince67.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince67.Location = New System.Drawing.Point(570, 220)
        Me.lblInterestSince67.Name = "lblInterestSince67"
        Me.lblInterestSince67.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince67.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince67.TabIndex = 1901
        Me.lblInterestSince67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkChangeRate67.AutoSize = True
        Me.chkChangeRate67.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate67.Location = New System.Drawing.Point(718, 222)
        Me.chkChangeRate67.Name = "chkChangeRate67"
        Me.chkChangeRate67.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate67.TabIndex = 1904
        Me.chkChangeRate67.TabStop = False
        Me.chkChangeRate67.Text = "Change Rate"
        Me.chkChangeRate67.UseVisualStyleBackColor = False
        Me.txtAPR67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR67.Location = New System.Drawing.Point(653, 220)
        Me.txtAPR67.MaxLength = 10
        Me.txtAPR67.Name = "txtAPR67"
        Me.txtAPR67.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR67.TabIndex = 1903
        Me.txtAPR67.TabStop = False
        Me.txtAPR67.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblTotalIntPrin67.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin67.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin67.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin67.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin67.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin67.Location = New System.Drawing.Point(500, 220)
        Me.lblTotalIntPrin67.Name = "lblTotalIntPrin67"
        Me.lblTotalIntPrin67.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin67.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin67.TabIndex = 1902
        Me.lblTotalIntPrin67.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtRecoveryFees66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees66.Location = New System.Drawing.Point(287, 196)
        Me.txtRecoveryFees66.MaxLength = 16
        Me.txtRecoveryFees66.Name = "txtRecoveryFees66"
        Me.txtRecoveryFees66.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees66.TabIndex = 1779
        Me.txtRecoveryFees66.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDate66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate66.Location = New System.Drawing.Point(61, 196)
        Me.txtDate66.MaxLength = 10
        Me.txtDate66.Name = "txtDate66"
        Me.txtDate66.Size = New System.Drawing.Size(68, 20)
        Me.txtDate66.TabIndex = 1776
        Me.txtDate66.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCourtCosts66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts66.Location = New System.Drawing.Point(417, 196)
        Me.txtCourtCosts66.MaxLength = 16
        Me.txtCourtCosts66.Name = "txtCourtCosts66"
        Me.txtCourtCosts66.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts66.TabIndex = 1781
        Me.txtCourtCosts66.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCreditorFees66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees66.Location = New System.Drawing.Point(352, 196)
        Me.txtCreditorFees66.MaxLength = 16
        Me.txtCreditorFees66.Name = "txtCreditorFees66"
        Me.txtCreditorFees66.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees66.TabIndex = 1780
        Me.txtCreditorFees66.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtRebate66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate66.Location = New System.Drawing.Point(209, 196)
        Me.txtRebate66.MaxLength = 16
        Me.txtRebate66.Name = "txtRebate66"
        Me.txtRebate66.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate66.TabIndex = 1778
        Me.txtRebate66.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPayment66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment66.Location = New System.Drawing.Point(131, 196)
        Me.txtPayment66.MaxLength = 16
        Me.txtPayment66.Name = "txtPayment66"
        Me.txtPayment66.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment66.TabIndex = 1777
        Me.txtPayment66.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblInterestSince66.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince66.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince66.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince66.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince66.Location = New System.Drawing.Point(570, 196)
        Me.lblInterestSince66.Name = "lblInterestSince66"
        Me.lblInterestSince66.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince66.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince66.TabIndex = 1897
        Me.lblInterestSince66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkChangeRate66.AutoSize = True
        Me.chkChangeRate66.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate66.Location = New System.Drawing.Point(718, 198)
        Me.chkChangeRate66.Name = "chkChangeRate66"
        Me.chkChangeRate66.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate66.TabIndex = 1900
        Me.chkChangeRate66.TabStop = False
        Me.chkChangeRate66.Text = "Change Rate"
        Me.chkChangeRate66.UseVisualStyleBackColor = False
        Me.txtAPR66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR66.Location = New System.Drawing.Point(653, 196)
        Me.txtAPR66.MaxLength = 10
        Me.txtAPR66.Name = "txtAPR66"
        Me.txtAPR66.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR66.TabIndex = 1899
        Me.txtAPR66.TabStop = False
        Me.txtAPR66.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblTotalIntPrin66.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin66.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin66.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin66.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin66.Location = New System.Drawing.Point(500, 196)
        Me.lblTotalIntPrin66.Name = "lblTotalIntPrin66"
        Me.lblTotalIntPrin66.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin66.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin66.TabIndex = 1898
        Me.lblTotalIntPrin66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtRecoveryFees65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees65.Location = New System.Drawing.Point(287, 172)
        Me.txtRecoveryFees65.MaxLength = 16
        Me.txtRecoveryFees65.Name = "txtRecoveryFees65"
        Me.txtRecoveryFees65.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees65.TabIndex = 1773
        Me.txtRecoveryFees65.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDate65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate65.Location = New System.Drawing.Point(61, 172)
        Me.txtDate65.MaxLength = 10
        Me.txtDate65.Name = "txtDate65"
        Me.txtDate65.Size = New System.Drawing.Size(68, 20)
        Me.txtDate65.TabIndex = 1770
        Me.txtDate65.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCourtCosts65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts65.Location = New System.Drawing.Point(417, 172)
        Me.txtCourtCosts65.MaxLength = 16
        Me.txtCourtCosts65.Name = "txtCourtCosts65"
        Me.txtCourtCosts65.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts65.TabIndex = 1775
        Me.txtCourtCosts65.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCreditorFees65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees65.Location = New System.Drawing.Point(352, 172)
        Me.txtCreditorFees65.MaxLength = 16
        Me.txtCreditorFees65.Name = "txtCreditorFees65"
        Me.txtCreditorFees65.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees65.TabIndex = 1774
        Me.txtCreditorFees65.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtRebate65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate65.Location = New System.Drawing.Point(209, 172)
        Me.txtRebate65.MaxLength = 16
        Me.txtRebate65.Name = "txtRebate65"
        Me.txtRebate65.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate65.TabIndex = 1772
        Me.txtRebate65.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPayment65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment65.Location = New System.Drawing.Point(131, 172)
        Me.txtPayment65.MaxLength = 16
        Me.txtPayment65.Name = "txtPayment65"
        Me.txtPayment65.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment65.TabIndex = 1771
        Me.txtPayment65.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblInterestSince65.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince65.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince65.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince65.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince65.Location = New System.Drawing.Point(570, 172)
        Me.lblInterestSince65.Name = "lblInterestSince65"
        Me.lblInterestSince65.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince65.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince65.TabIndex = 1893
        Me.lblInterestSince65.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkChangeRate65.AutoSize = True
        Me.chkChangeRate65.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate65.Location = New System.Drawing.Point(718, 174)
        Me.chkChangeRate65.Name = "chkChangeRate65"
        Me.chkChangeRate65.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate65.TabIndex = 1896
        Me.chkChangeRate65.TabStop = False
        Me.chkChangeRate65.Text = "Change Rate"
        Me.chkChangeRate65.UseVisualStyleBackColor = False
        Me.txtAPR65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR65.Location = New System.Drawing.Point(653, 172)
        Me.txtAPR65.MaxLength = 10
        Me.txtAPR65.Name = "txtAPR65"
        Me.txtAPR65.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR65.TabIndex = 1895
        Me.txtAPR65.TabStop = False
        Me.txtAPR65.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblTotalIntPrin65.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin65.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin65.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin65.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin65.Location = New System.Drawing.Point(500, 172)
        Me.lblTotalIntPrin65.Name = "lblTotalIntPrin65"
        Me.lblTotalIntPrin65.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin65.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin65.TabIndex = 1894
        Me.lblTotalIntPrin65.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtRecoveryFees64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees64.Location = New System.Drawing.Point(287, 148)
        Me.txtRecoveryFees64.MaxLength = 16
        Me.txtRecoveryFees64.Name = "txtRecoveryFees64"
        Me.txtRecoveryFees64.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees64.TabIndex = 1767
        Me.txtRecoveryFees64.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDate64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate64.Location = New System.Drawing.Point(61, 148)
        Me.txtDate64.MaxLength = 10
        Me.txtDate64.Name = "txtDate64"
        Me.txtDate64.Size = New System.Drawing.Size(68, 20)
        Me.txtDate64.TabIndex = 1764
        Me.txtDate64.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCourtCosts64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts64.Location = New System.Drawing.Point(417, 148)
        Me.txtCourtCosts64.MaxLength = 16
        Me.txtCourtCosts64.Name = "txtCourtCosts64"
        Me.txtCourtCosts64.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts64.TabIndex = 1769
        Me.txtCourtCosts64.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCreditorFees64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees64.Location = New System.Drawing.Point(352, 148)
        Me.txtCreditorFees64.MaxLength = 16
        Me.txtCreditorFees64.Name = "txtCreditorFees64"
        Me.txtCreditorFees64.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees64.TabIndex = 1768
        Me.txtCreditorFees64.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtRebate64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate64.Location = New System.Drawing.Point(209, 148)
        Me.txtRebate64.MaxLength = 16
        Me.txtRebate64.Name = "txtRebate64"
        Me.txtRebate64.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate64.TabIndex = 1766
        Me.txtRebate64.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPayment64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment64.Location = New System.Drawing.Point(131, 148)
        Me.txtPayment64.MaxLength = 16
        Me.txtPayment64.Name = "txtPayment64"
        Me.txtPayment64.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment64.TabIndex = 1765
        Me.txtPayment64.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblInterestSince64.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince64.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince64.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince64.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince64.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince64.Location = New System.Drawing.Point(570, 148)
        Me.lblInterestSince64.Name = "lblInterestSince64"
        Me.lblInterestSince64.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince64.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince64.TabIndex = 1889
        Me.lblInterestSince64.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkChangeRate64.AutoSize = True
        Me.chkChangeRate64.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate64.Location = New System.Drawing.Point(718, 150)
        Me.chkChangeRate64.Name = "chkChangeRate64"
        Me.chkChangeRate64.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate64.TabIndex = 1892
        Me.chkChangeRate64.TabStop = False
        Me.chkChangeRate64.Text = "Change Rate"
        Me.chkChangeRate64.UseVisualStyleBackColor = False
        Me.txtAPR64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR64.Location = New System.Drawing.Point(653, 148)
        Me.txtAPR64.MaxLength = 10
        Me.txtAPR64.Name = "txtAPR64"
        Me.txtAPR64.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR64.TabIndex = 1891
        Me.txtAPR64.TabStop = False
        Me.txtAPR64.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblTotalIntPrin64.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin64.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin64.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin64.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin64.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin64.Location = New System.Drawing.Point(500, 148)
        Me.lblTotalIntPrin64.Name = "lblTotalIntPrin64"
        Me.lblTotalIntPrin64.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin64.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin64.TabIndex = 1890
        Me.lblTotalIntPrin64.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtRecoveryFees63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees63.Location = New System.Drawing.Point(287, 124)
        Me.txtRecoveryFees63.MaxLength = 16
        Me.txtRecoveryFees63.Name = "txtRecoveryFees63"
        Me.txtRecoveryFees63.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees63.TabIndex = 1761
        Me.txtRecoveryFees63.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDate63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate63.Location = New System.Drawing.Point(61, 124)
        Me.txtDate63.MaxLength = 10
        Me.txtDate63.Name = "txtDate63"
        Me.txtDate63.Size = New System.Drawing.Size(68, 20)
        Me.txtDate63.TabIndex = 1758
        Me.txtDate63.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCourtCosts63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts63.Location = New System.Drawing.Point(417, 124)
        Me.txtCourtCosts63.MaxLength = 16
        Me.txtCourtCosts63.Name = "txtCourtCosts63"
        Me.txtCourtCosts63.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts63.TabIndex = 1763
        Me.txtCourtCosts63.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCreditorFees63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees63.Location = New System.Drawing.Point(352, 124)
        Me.txtCreditorFees63.MaxLength = 16
        Me.txtCreditorFees63.Name = "txtCreditorFees63"
        Me.txtCreditorFees63.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees63.TabIndex = 1762
        Me.txtCreditorFees63.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtRebate63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate63.Location = New System.Drawing.Point(209, 124)
        Me.txtRebate63.MaxLength = 16
        Me.txtRebate63.Name = "txtRebate63"
        Me.txtRebate63.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate63.TabIndex = 1760
        Me.txtRebate63.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPayment63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment63.Location = New System.Drawing.Point(131, 124)
        Me.txtPayment63.MaxLength = 16
        Me.txtPayment63.Name = "txtPayment63"
        Me.txtPayment63.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment63.TabIndex = 1759
        Me.txtPayment63.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblInterestSince63.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince63.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince63.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince63.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince63.Location = New System.Drawing.Point(570, 124)
        Me.lblInterestSince63.Name = "lblInterestSince63"
        Me.lblInterestSince63.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince63.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince63.TabIndex = 1885
        Me.lblInterestSince63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkChangeRate63.AutoSize = True
        Me.chkChangeRate63.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate63.Location = New System.Drawing.Point(718, 126)
        Me.chkChangeRate63.Name = "chkChangeRate63"
        Me.chkChangeRate63.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate63.TabIndex = 1888
        Me.chkChangeRate63.TabStop = False
        Me.chkChangeRate63.Text = "Change Rate"
        Me.chkChangeRate63.UseVisualStyleBackColor = False
        Me.txtAPR63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR63.Location = New System.Drawing.Point(653, 124)
        Me.txtAPR63.MaxLength = 10
        Me.txtAPR63.Name = "txtAPR63"
        Me.txtAPR63.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR63.TabIndex = 1887
        Me.txtAPR63.TabStop = False
        Me.txtAPR63.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblTotalIntPrin63.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin63.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin63.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin63.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin63.Location = New System.Drawing.Point(500, 124)
        Me.lblTotalIntPrin63.Name = "lblTotalIntPrin63"
        Me.lblTotalIntPrin63.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin63.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin63.TabIndex = 1886
        Me.lblTotalIntPrin63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtRecoveryFees62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees62.Location = New System.Drawing.Point(287, 100)
        Me.txtRecoveryFees62.MaxLength = 16
        Me.txtRecoveryFees62.Name = "txtRecoveryFees62"
        Me.txtRecoveryFees62.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees62.TabIndex = 1755
        Me.txtRecoveryFees62.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDate62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate62.Location = New System.Drawing.Point(61, 100)
        Me.txtDate62.MaxLength = 10
        Me.txtDate62.Name = "txtDate62"
        Me.txtDate62.Size = New System.Drawing.Size(68, 20)
        Me.txtDate62.TabIndex = 1752
        Me.txtDate62.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCourtCosts62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts62.Location = New System.Drawing.Point(417, 100)
        Me.txtCourtCosts62.MaxLength = 16
        Me.txtCourtCosts62.Name = "txtCourtCosts62"
        Me.txtCourtCosts62.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts62.TabIndex = 1757
        Me.txtCourtCosts62.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCreditorFees62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees62.Location = New System.Drawing.Point(352, 100)
        Me.txtCreditorFees62.MaxLength = 16
        Me.txtCreditorFees62.Name = "txtCreditorFees62"
        Me.txtCreditorFees62.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees62.TabIndex = 1756
        Me.txtCreditorFees62.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtRebate62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate62.Location = New System.Drawing.Point(209, 100)
        Me.txtRebate62.MaxLength = 16
        Me.txtRebate62.Name = "txtRebate62"
        Me.txtRebate62.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate62.TabIndex = 1754
        Me.txtRebate62.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPayment62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment62.Location = New System.Drawing.Point(131, 100)
        Me.txtPayment62.MaxLength = 16
        Me.txtPayment62.Name = "txtPayment62"
        Me.txtPayment62.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment62.TabIndex = 1753
        Me.txtPayment62.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblInterestSince62.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince62.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince62.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince62.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince62.Location = New System.Drawing.Point(570, 100)
        Me.lblInterestSince62.Name = "lblInterestSince62"
        Me.lblInterestSince62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince62.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince62.TabIndex = 1880
        Me.lblInterestSince62.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkChangeRate62.AutoSize = True
        Me.chkChangeRate62.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate62.Location = New System.Drawing.Point(718, 102)
        Me.chkChangeRate62.Name = "chkChangeRate62"
        Me.chkChangeRate62.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate62.TabIndex = 1883
        Me.chkChangeRate62.TabStop = False
        Me.chkChangeRate62.Text = "Change Rate"
        Me.chkChangeRate62.UseVisualStyleBackColor = False
        Me.txtAPR62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR62.Location = New System.Drawing.Point(653, 100)
        Me.txtAPR62.MaxLength = 10
        Me.txtAPR62.Name = "txtAPR62"
        Me.txtAPR62.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR62.TabIndex = 1882
        Me.txtAPR62.TabStop = False
        Me.txtAPR62.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblTotalIntPrin62.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin62.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin62.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin62.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin62.Location = New System.Drawing.Point(500, 100)
        Me.lblTotalIntPrin62.Name = "lblTotalIntPrin62"
        Me.lblTotalIntPrin62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin62.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin62.TabIndex = 1881
        Me.lblTotalIntPrin62.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.txtRecoveryFees61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees61.Location = New System.Drawing.Point(287, 76)
        Me.txtRecoveryFees61.MaxLength = 16
        Me.txtRecoveryFees61.Name = "txtRecoveryFees61"
        Me.txtRecoveryFees61.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees61.TabIndex = 1749
        Me.txtRecoveryFees61.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDate61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate61.Location = New System.Drawing.Point(61, 76)
        Me.txtDate61.MaxLength = 10
        Me.txtDate61.Name = "txtDate61"
        Me.txtDate61.Size = New System.Drawing.Size(68, 20)
        Me.txtDate61.TabIndex = 1746
        Me.txtDate61.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCourtCosts61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts61.Location = New System.Drawing.Point(417, 76)
        Me.txtCourtCosts61.MaxLength = 16
        Me.txtCourtCosts61.Name = "txtCourtCosts61"
        Me.txtCourtCosts61.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts61.TabIndex = 1751
        Me.txtCourtCosts61.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCreditorFees61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees61.Location = New System.Drawing.Point(352, 76)
        Me.txtCreditorFees61.MaxLength = 16
        Me.txtCreditorFees61.Name = "txtCreditorFees61"
        Me.txtCreditorFees61.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees61.TabIndex = 1750
        Me.txtCreditorFees61.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtRebate61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate61.Location = New System.Drawing.Point(209, 76)
        Me.txtRebate61.MaxLength = 16
        Me.txtRebate61.Name = "txtRebate61"
        Me.txtRebate61.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate61.TabIndex = 1748
        Me.txtRebate61.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPayment61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment61.Location = New System.Drawing.Point(131, 76)
        Me.txtPayment61.MaxLength = 16
        Me.txtPayment61.Name = "txtPayment61"
        Me.txtPayment61.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment61.TabIndex = 1747
        Me.txtPayment61.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblInterestSince61.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince61.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince61.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince61.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince61.Location = New System.Drawing.Point(570, 76)
        Me.lblInterestSince61.Name = "lblInterestSince61"
        Me.lblInterestSince61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince61.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince61.TabIndex = 1866
        Me.lblInterestSince61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label98.BackColor = System.Drawing.Color.Transparent
        Me.Label98.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label98.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label98.Location = New System.Drawing.Point(355, 46)
        Me.Label98.Name = "Label98"
        Me.Label98.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label98.Size = New System.Drawing.Size(54, 28)
        Me.Label98.TabIndex = 1867
        Me.Label98.Text = "Applied OJC Fees"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label99.BackColor = System.Drawing.Color.Transparent
        Me.Label99.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label99.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label99.Location = New System.Drawing.Point(277, 46)
        Me.Label99.Name = "Label99"
        Me.Label99.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label99.Size = New System.Drawing.Size(81, 28)
        Me.Label99.TabIndex = 1868
        Me.Label99.Text = "Applied to Recovery Fees"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label100.BackColor = System.Drawing.Color.Transparent
        Me.Label100.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label100.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label100.Location = New System.Drawing.Point(214, 46)
        Me.Label100.Name = "Label100"
        Me.Label100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label100.Size = New System.Drawing.Size(62, 28)
        Me.Label100.TabIndex = 1869
        Me.Label100.Text = "Interest Rebate"
        Me.Label100.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label101.BackColor = System.Drawing.Color.Transparent
        Me.Label101.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label101.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label101.Location = New System.Drawing.Point(718, 46)
        Me.Label101.Name = "Label101"
        Me.Label101.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label101.Size = New System.Drawing.Size(89, 28)
        Me.Label101.TabIndex = 1879
        Me.Label101.Text = "Must Check to Change Interest"
        Me.Label101.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label102.BackColor = System.Drawing.Color.Transparent
        Me.Label102.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label102.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label102.Location = New System.Drawing.Point(131, 59)
        Me.Label102.Name = "Label102"
        Me.Label102.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label102.Size = New System.Drawing.Size(73, 17)
        Me.Label102.TabIndex = 1870
        Me.Label102.Text = "Payment"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkChangeRate61.AutoSize = True
        Me.chkChangeRate61.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate61.Location = New System.Drawing.Point(718, 78)
        Me.chkChangeRate61.Name = "chkChangeRate61"
        Me.chkChangeRate61.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate61.TabIndex = 1878
        Me.chkChangeRate61.TabStop = False
        Me.chkChangeRate61.Text = "Change Rate"
        Me.chkChangeRate61.UseVisualStyleBackColor = False
        Me.Label103.BackColor = System.Drawing.Color.Transparent
        Me.Label103.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label103.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label103.Location = New System.Drawing.Point(61, 59)
        Me.Label103.Name = "Label103"
        Me.Label103.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label103.Size = New System.Drawing.Size(65, 17)
        Me.Label103.TabIndex = 1871
        Me.Label103.Text = "Date"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label104.BackColor = System.Drawing.Color.Transparent
        Me.Label104.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label104.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label104.Location = New System.Drawing.Point(653, 59)
        Me.Label104.Name = "Label104"
        Me.Label104.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label104.Size = New System.Drawing.Size(60, 17)
        Me.Label104.TabIndex = 1877
        Me.Label104.Text = "APR"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label105.BackColor = System.Drawing.Color.Transparent
        Me.Label105.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label105.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label105.Location = New System.Drawing.Point(415, 46)
        Me.Label105.Name = "Label105"
        Me.Label105.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label105.Size = New System.Drawing.Size(64, 28)
        Me.Label105.TabIndex = 1872
        Me.Label105.Text = "Applied to Court Costs"
        Me.Label105.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtAPR61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR61.Location = New System.Drawing.Point(653, 76)
        Me.txtAPR61.MaxLength = 10
        Me.txtAPR61.Name = "txtAPR61"
        Me.txtAPR61.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR61.TabIndex = 1876
        Me.txtAPR61.TabStop = False
        Me.txtAPR61.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label106.BackColor = System.Drawing.Color.Transparent
        Me.Label106.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label106.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label106.Location = New System.Drawing.Point(564, 46)
        Me.Label106.Name = "Label106"
        Me.Label106.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label106.Size = New System.Drawing.Size(73, 28)
        Me.Label106.TabIndex = 1873
        Me.Label106.Text = "Interest Since Last Payment"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label107.BackColor = System.Drawing.Color.Transparent
        Me.Label107.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label107.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label107.Location = New System.Drawing.Point(498, 32)
        Me.Label107.Name = "Label107"
        Me.Label107.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label107.Size = New System.Drawing.Size(64, 42)
        Me.Label107.TabIndex = 1875
        Me.Label107.Text = "Applied to Interest and Principal"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTotalIntPrin61.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin61.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin61.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin61.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin61.Location = New System.Drawing.Point(500, 76)
        Me.lblTotalIntPrin61.Name = "lblTotalIntPrin61"
        Me.lblTotalIntPrin61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin61.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin61.TabIndex = 1874
        Me.lblTotalIntPrin61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TabPage5.BackgroundImage = Global.DraraFen.My.Resources.Resources.lgrey016
        Me.TabPage5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage5.Controls.Add(Me.txtPaidBy100)
        Me.TabPage5.Controls.Add(Me.txtPaidBy99)
        Me.TabPage5.Controls.Add(Me.txtPaidBy98)
        Me.TabPage5.Controls.Add(Me.txtPaidBy97)
        Me.TabPage5.Controls.Add(Me.txtPaidBy96)
        Me.TabPage5.Controls.Add(Me.txtPaidBy95)
        Me.TabPage5.Controls.Add(Me.txtPaidBy94)
        Me.TabPage5.Controls.Add(Me.txtPaidBy93)
        Me.TabPage5.Controls.Add(Me.txtPaidBy92)
        Me.TabPage5.Controls.Add(Me.txtPaidBy91)
        Me.TabPage5.Controls.Add(Me.txtPaidBy90)
        Me.TabPage5.Controls.Add(Me.txtPaidBy89)
        Me.TabPage5.Controls.Add(Me.txtPaidBy88)
        Me.TabPage5.Controls.Add(Me.txtPaidBy87)
        Me.TabPage5.Controls.Add(Me.txtPaidBy86)
        Me.TabPage5.Controls.Add(Me.txtPaidBy85)
        Me.TabPage5.Controls.Add(Me.txtPaidBy84)
        Me.TabPage5.Controls.Add(Me.txtPaidBy83)
        Me.TabPage5.Controls.Add(Me.txtPaidBy82)
        Me.TabPage5.Controls.Add(Me.txtPaidBy81)
        Me.TabPage5.Controls.Add(Me.txtAccountType100)
        Me.TabPage5.Controls.Add(Me.txtAccountType99)
        Me.TabPage5.Controls.Add(Me.txtAccountType98)
        Me.TabPage5.Controls.Add(Me.txtAccountType97)
        Me.TabPage5.Controls.Add(Me.txtAccountType96)
        Me.TabPage5.Controls.Add(Me.txtAccountType95)
        Me.TabPage5.Controls.Add(Me.txtAccountType94)
        Me.TabPage5.Controls.Add(Me.txtAccountType93)
        Me.TabPage5.Controls.Add(Me.txtAccountType92)
        Me.TabPage5.Controls.Add(Me.txtAccountType91)
        Me.TabPage5.Controls.Add(Me.txtAccountType90)
        Me.TabPage5.Controls.Add(Me.txtAccountType89)
        Me.TabPage5.Controls.Add(Me.txtAccountType88)
        Me.TabPage5.Controls.Add(Me.txtAccountType87)
        Me.TabPage5.Controls.Add(Me.txtAccountType86)
        Me.TabPage5.Controls.Add(Me.txtAccountType85)
        Me.TabPage5.Controls.Add(Me.txtAccountType84)
        Me.TabPage5.Controls.Add(Me.txtAccountType83)
        Me.TabPage5.Controls.Add(Me.txtAccountType82)
        Me.TabPage5.Controls.Add(Me.Label109)
        Me.TabPage5.Controls.Add(Me.txtAccountType81)
        Me.TabPage5.Controls.Add(Me.cboDebtorPay100)
        Me.TabPage5.Controls.Add(Me.cboDebtorPay99)
        Me.TabPage5.Controls.Add(Me.cboDebtorPay98)
        Me.TabPage5.Controls.Add(Me.cboDebtorPay97)
        Me.TabPage5.Controls.Add(Me.cboDebtorPay96)
        Me.TabPage5.Controls.Add(Me.cboDebtorPay95)
        Me.TabPage5.Controls.Add(Me.cboDebtorPay94)
        Me.TabPage5.Controls.Add(Me.cboDebtorPay93)
        Me.TabPage5.Controls.Add(Me.cboDebtorPay92)
        Me.TabPage5.Controls.Add(Me.cboDebtorPay91)
        Me.TabPage5.Controls.Add(Me.cboDebtorPay90)
        Me.TabPage5.Controls.Add(Me.cboDebtorPay89)
        Me.TabPage5.Controls.Add(Me.cboDebtorPay88)
        Me.TabPage5.Controls.Add(Me.cboDebtorPay87)
        Me.TabPage5.Controls.Add(Me.cboDebtorPay86)
        Me.TabPage5.Controls.Add(Me.cboDebtorPay85)
        Me.TabPage5.Controls.Add(Me.cboDebtorPay84)
        Me.TabPage5.Controls.Add(Me.cboDebtorPay83)
        Me.TabPage5.Controls.Add(Me.cboDebtorPay82)
        Me.TabPage5.Controls.Add(Me.Label110)
        Me.TabPage5.Controls.Add(Me.cboDebtorPay81)
        Me.TabPage5.Controls.Add(Me.Label111)
        Me.TabPage5.Controls.Add(Me.Label112)
        Me.TabPage5.Controls.Add(Me.Label113)
        Me.TabPage5.Controls.Add(Me.Label114)
        Me.TabPage5.Controls.Add(Me.chkDelete100)
        Me.TabPage5.Controls.Add(Me.txtRecoveryFees100)
        Me.TabPage5.Controls.Add(Me.txtDate100)
        Me.TabPage5.Controls.Add(Me.txtCourtCosts100)
        Me.TabPage5.Controls.Add(Me.txtCreditorFees100)
        Me.TabPage5.Controls.Add(Me.txtRebate100)
        Me.TabPage5.Controls.Add(Me.txtPayment100)
        Me.TabPage5.Controls.Add(Me.lblInterestSince100)
        Me.TabPage5.Controls.Add(Me.chkChangeRate100)
        Me.TabPage5.Controls.Add(Me.txtAPR100)
        Me.TabPage5.Controls.Add(Me.lblTotalIntPrin100)
        Me.TabPage5.Controls.Add(Me.chkDelete99)
        Me.TabPage5.Controls.Add(Me.txtRecoveryFees99)
        Me.TabPage5.Controls.Add(Me.txtDate99)
        Me.TabPage5.Controls.Add(Me.txtCourtCosts99)
        Me.TabPage5.Controls.Add(Me.txtCreditorFees99)
        Me.TabPage5.Controls.Add(Me.txtRebate99)
        Me.TabPage5.Controls.Add(Me.txtPayment99)
        Me.TabPage5.Controls.Add(Me.lblInterestSince99)
        Me.TabPage5.Controls.Add(Me.chkChangeRate99)
        Me.TabPage5.Controls.Add(Me.txtAPR99)
        Me.TabPage5.Controls.Add(Me.lblTotalIntPrin99)
        Me.TabPage5.Controls.Add(Me.chkDelete93)
        Me.TabPage5.Controls.Add(Me.chkDelete94)
        Me.TabPage5.Controls.Add(Me.chkDelete95)
        Me.TabPage5.Controls.Add(Me.chkDelete96)
        Me.TabPage5.Controls.Add(Me.chkDelete97)
        Me.TabPage5.Controls.Add(Me.chkDelete98)
        Me.TabPage5.Controls.Add(Me.chkDelete92)
        Me.TabPage5.Controls.Add(Me.chkDelete91)
        Me.TabPage5.Controls.Add(Me.txtRecoveryFees98)
        Me.TabPage5.Controls.Add(Me.txtDate98)
        Me.TabPage5.Controls.Add(Me.txtCourtCosts98)
        Me.TabPage5.Controls.Add(Me.txtCreditorFees98)
        Me.TabPage5.Controls.Add(Me.txtRebate98)
        Me.TabPage5.Controls.Add(Me.txtPayment98)
        Me.TabPage5.Controls.Add(Me.lblInterestSince98)
        Me.TabPage5.Controls.Add(Me.chkChangeRate98)
        Me.TabPage5.Controls.Add(Me.txtAPR98)
        Me.TabPage5.Controls.Add(Me.lblTotalIntPrin98)
        Me.TabPage5.Controls.Add(Me.txtRecoveryFees97)
        Me.TabPage5.Controls.Add(Me.txtDate97)
        Me.TabPage5.Controls.Add(Me.txtCourtCosts97)
        Me.TabPage5.Controls.Add(Me.txtCreditorFees97)
        Me.TabPage5.Controls.Add(Me.txtRebate97)
    End Sub

End Class
