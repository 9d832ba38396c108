Partial Class FrmPayments
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart13()
        Me.lblTotalIntPrin45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin45.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin45.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin45.Location = New System.Drawing.Point(500, 172)
        Me.lblTotalIntPrin45.Name = "lblTotalIntPrin45"
        Me.lblTotalIntPrin45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin45.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin45.TabIndex = 1742
        Me.lblTotalIntPrin45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees44
        '
        Me.txtRecoveryFees44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees44.Location = New System.Drawing.Point(287, 148)
        Me.txtRecoveryFees44.MaxLength = 16
        Me.txtRecoveryFees44.Name = "txtRecoveryFees44"
        Me.txtRecoveryFees44.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees44.TabIndex = 21
        Me.txtRecoveryFees44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate44
        '
        Me.txtDate44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate44.Location = New System.Drawing.Point(61, 148)
        Me.txtDate44.MaxLength = 10
        Me.txtDate44.Name = "txtDate44"
        Me.txtDate44.Size = New System.Drawing.Size(68, 20)
        Me.txtDate44.TabIndex = 18
        Me.txtDate44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts44
        '
        Me.txtCourtCosts44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts44.Location = New System.Drawing.Point(417, 148)
        Me.txtCourtCosts44.MaxLength = 16
        Me.txtCourtCosts44.Name = "txtCourtCosts44"
        Me.txtCourtCosts44.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts44.TabIndex = 23
        Me.txtCourtCosts44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees44
        '
        Me.txtCreditorFees44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees44.Location = New System.Drawing.Point(352, 148)
        Me.txtCreditorFees44.MaxLength = 16
        Me.txtCreditorFees44.Name = "txtCreditorFees44"
        Me.txtCreditorFees44.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees44.TabIndex = 22
        Me.txtCreditorFees44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate44
        '
        Me.txtRebate44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate44.Location = New System.Drawing.Point(209, 148)
        Me.txtRebate44.MaxLength = 16
        Me.txtRebate44.Name = "txtRebate44"
        Me.txtRebate44.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate44.TabIndex = 20
        Me.txtRebate44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment44
        '
        Me.txtPayment44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment44.Location = New System.Drawing.Point(131, 148)
        Me.txtPayment44.MaxLength = 16
        Me.txtPayment44.Name = "txtPayment44"
        Me.txtPayment44.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment44.TabIndex = 19
        Me.txtPayment44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince44
        '
        Me.lblInterestSince44.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince44.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince44.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince44.Location = New System.Drawing.Point(570, 148)
        Me.lblInterestSince44.Name = "lblInterestSince44"
        Me.lblInterestSince44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince44.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince44.TabIndex = 1731
        Me.lblInterestSince44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate44
        '
        Me.chkChangeRate44.AutoSize = True
        Me.chkChangeRate44.Location = New System.Drawing.Point(718, 150)
        Me.chkChangeRate44.Name = "chkChangeRate44"
        Me.chkChangeRate44.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate44.TabIndex = 1734
        Me.chkChangeRate44.TabStop = False
        Me.chkChangeRate44.Text = "Change Rate"
        Me.chkChangeRate44.UseVisualStyleBackColor = True
        '
        'txtAPR44
        '
        Me.txtAPR44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR44.Location = New System.Drawing.Point(653, 148)
        Me.txtAPR44.MaxLength = 10
        Me.txtAPR44.Name = "txtAPR44"
        Me.txtAPR44.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR44.TabIndex = 1733
        Me.txtAPR44.TabStop = False
        Me.txtAPR44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin44
        '
        Me.lblTotalIntPrin44.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin44.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin44.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin44.Location = New System.Drawing.Point(500, 148)
        Me.lblTotalIntPrin44.Name = "lblTotalIntPrin44"
        Me.lblTotalIntPrin44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin44.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin44.TabIndex = 1732
        Me.lblTotalIntPrin44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees43
        '
        Me.txtRecoveryFees43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees43.Location = New System.Drawing.Point(287, 124)
        Me.txtRecoveryFees43.MaxLength = 16
        Me.txtRecoveryFees43.Name = "txtRecoveryFees43"
        Me.txtRecoveryFees43.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees43.TabIndex = 15
        Me.txtRecoveryFees43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate43
        '
        Me.txtDate43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate43.Location = New System.Drawing.Point(61, 124)
        Me.txtDate43.MaxLength = 10
        Me.txtDate43.Name = "txtDate43"
        Me.txtDate43.Size = New System.Drawing.Size(68, 20)
        Me.txtDate43.TabIndex = 12
        Me.txtDate43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts43
        '
        Me.txtCourtCosts43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts43.Location = New System.Drawing.Point(417, 124)
        Me.txtCourtCosts43.MaxLength = 16
        Me.txtCourtCosts43.Name = "txtCourtCosts43"
        Me.txtCourtCosts43.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts43.TabIndex = 17
        Me.txtCourtCosts43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees43
        '
        Me.txtCreditorFees43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees43.Location = New System.Drawing.Point(352, 124)
        Me.txtCreditorFees43.MaxLength = 16
        Me.txtCreditorFees43.Name = "txtCreditorFees43"
        Me.txtCreditorFees43.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees43.TabIndex = 16
        Me.txtCreditorFees43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate43
        '
        Me.txtRebate43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate43.Location = New System.Drawing.Point(209, 124)
        Me.txtRebate43.MaxLength = 16
        Me.txtRebate43.Name = "txtRebate43"
        Me.txtRebate43.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate43.TabIndex = 14
        Me.txtRebate43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment43
        '
        Me.txtPayment43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment43.Location = New System.Drawing.Point(131, 124)
        Me.txtPayment43.MaxLength = 16
        Me.txtPayment43.Name = "txtPayment43"
        Me.txtPayment43.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment43.TabIndex = 13
        Me.txtPayment43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince43
        '
        Me.lblInterestSince43.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince43.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince43.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince43.Location = New System.Drawing.Point(570, 124)
        Me.lblInterestSince43.Name = "lblInterestSince43"
        Me.lblInterestSince43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince43.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince43.TabIndex = 1721
        Me.lblInterestSince43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate43
        '
        Me.chkChangeRate43.AutoSize = True
        Me.chkChangeRate43.Location = New System.Drawing.Point(718, 126)
        Me.chkChangeRate43.Name = "chkChangeRate43"
        Me.chkChangeRate43.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate43.TabIndex = 1724
        Me.chkChangeRate43.TabStop = False
        Me.chkChangeRate43.Text = "Change Rate"
        Me.chkChangeRate43.UseVisualStyleBackColor = True
        '
        'txtAPR43
        '
        Me.txtAPR43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR43.Location = New System.Drawing.Point(653, 124)
        Me.txtAPR43.MaxLength = 10
        Me.txtAPR43.Name = "txtAPR43"
        Me.txtAPR43.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR43.TabIndex = 1723
        Me.txtAPR43.TabStop = False
        Me.txtAPR43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin43
        '
        Me.lblTotalIntPrin43.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin43.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin43.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin43.Location = New System.Drawing.Point(500, 124)
        Me.lblTotalIntPrin43.Name = "lblTotalIntPrin43"
        Me.lblTotalIntPrin43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin43.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin43.TabIndex = 1722
        Me.lblTotalIntPrin43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees42
        '
        Me.txtRecoveryFees42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees42.Location = New System.Drawing.Point(287, 100)
        Me.txtRecoveryFees42.MaxLength = 16
        Me.txtRecoveryFees42.Name = "txtRecoveryFees42"
        Me.txtRecoveryFees42.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees42.TabIndex = 9
        Me.txtRecoveryFees42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate42
        '
        Me.txtDate42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate42.Location = New System.Drawing.Point(61, 100)
        Me.txtDate42.MaxLength = 10
        Me.txtDate42.Name = "txtDate42"
        Me.txtDate42.Size = New System.Drawing.Size(68, 20)
        Me.txtDate42.TabIndex = 6
        Me.txtDate42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts42
        '
        Me.txtCourtCosts42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts42.Location = New System.Drawing.Point(417, 100)
        Me.txtCourtCosts42.MaxLength = 16
        Me.txtCourtCosts42.Name = "txtCourtCosts42"
        Me.txtCourtCosts42.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts42.TabIndex = 11
        Me.txtCourtCosts42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees42
        '
        Me.txtCreditorFees42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees42.Location = New System.Drawing.Point(352, 100)
        Me.txtCreditorFees42.MaxLength = 16
        Me.txtCreditorFees42.Name = "txtCreditorFees42"
        Me.txtCreditorFees42.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees42.TabIndex = 10
        Me.txtCreditorFees42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate42
        '
        Me.txtRebate42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate42.Location = New System.Drawing.Point(209, 100)
        Me.txtRebate42.MaxLength = 16
        Me.txtRebate42.Name = "txtRebate42"
        Me.txtRebate42.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate42.TabIndex = 8
        Me.txtRebate42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment42
        '
        Me.txtPayment42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment42.Location = New System.Drawing.Point(131, 100)
        Me.txtPayment42.MaxLength = 16
        Me.txtPayment42.Name = "txtPayment42"
        Me.txtPayment42.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment42.TabIndex = 7
        Me.txtPayment42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince42
        '
        Me.lblInterestSince42.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince42.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince42.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince42.Location = New System.Drawing.Point(570, 100)
        Me.lblInterestSince42.Name = "lblInterestSince42"
        Me.lblInterestSince42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince42.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince42.TabIndex = 1710
        Me.lblInterestSince42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate42
        '
        Me.chkChangeRate42.AutoSize = True
        Me.chkChangeRate42.Location = New System.Drawing.Point(718, 102)
        Me.chkChangeRate42.Name = "chkChangeRate42"
        Me.chkChangeRate42.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate42.TabIndex = 1713
        Me.chkChangeRate42.TabStop = False
        Me.chkChangeRate42.Text = "Change Rate"
        Me.chkChangeRate42.UseVisualStyleBackColor = True
        '
        'txtAPR42
        '
        Me.txtAPR42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR42.Location = New System.Drawing.Point(653, 100)
        Me.txtAPR42.MaxLength = 10
        Me.txtAPR42.Name = "txtAPR42"
        Me.txtAPR42.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR42.TabIndex = 1712
        Me.txtAPR42.TabStop = False
        Me.txtAPR42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin42
        '
        Me.lblTotalIntPrin42.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin42.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin42.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin42.Location = New System.Drawing.Point(500, 100)
        Me.lblTotalIntPrin42.Name = "lblTotalIntPrin42"
        Me.lblTotalIntPrin42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin42.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin42.TabIndex = 1711
        Me.lblTotalIntPrin42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees41
        '
        Me.txtRecoveryFees41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees41.Location = New System.Drawing.Point(287, 76)
        Me.txtRecoveryFees41.MaxLength = 16
        Me.txtRecoveryFees41.Name = "txtRecoveryFees41"
        Me.txtRecoveryFees41.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees41.TabIndex = 3
        Me.txtRecoveryFees41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate41
        '
        Me.txtDate41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate41.Location = New System.Drawing.Point(61, 76)
        Me.txtDate41.MaxLength = 10
        Me.txtDate41.Name = "txtDate41"
        Me.txtDate41.Size = New System.Drawing.Size(68, 20)
        Me.txtDate41.TabIndex = 0
        Me.txtDate41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts41
        '
        Me.txtCourtCosts41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts41.Location = New System.Drawing.Point(417, 76)
        Me.txtCourtCosts41.MaxLength = 16
        Me.txtCourtCosts41.Name = "txtCourtCosts41"
        Me.txtCourtCosts41.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts41.TabIndex = 5
        Me.txtCourtCosts41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees41
        '
        Me.txtCreditorFees41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees41.Location = New System.Drawing.Point(352, 76)
        Me.txtCreditorFees41.MaxLength = 16
        Me.txtCreditorFees41.Name = "txtCreditorFees41"
        Me.txtCreditorFees41.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees41.TabIndex = 4
        Me.txtCreditorFees41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate41
        '
        Me.txtRebate41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate41.Location = New System.Drawing.Point(209, 76)
        Me.txtRebate41.MaxLength = 16
        Me.txtRebate41.Name = "txtRebate41"
        Me.txtRebate41.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate41.TabIndex = 2
        Me.txtRebate41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment41
        '
        Me.txtPayment41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment41.Location = New System.Drawing.Point(131, 76)
        Me.txtPayment41.MaxLength = 16
        Me.txtPayment41.Name = "txtPayment41"
        Me.txtPayment41.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment41.TabIndex = 1
        Me.txtPayment41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince41
        '
        Me.lblInterestSince41.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince41.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince41.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince41.Location = New System.Drawing.Point(570, 76)
        Me.lblInterestSince41.Name = "lblInterestSince41"
        Me.lblInterestSince41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince41.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince41.TabIndex = 1690
        Me.lblInterestSince41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label72.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label72.Location = New System.Drawing.Point(355, 46)
        Me.Label72.Name = "Label72"
        Me.Label72.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label72.Size = New System.Drawing.Size(54, 28)
        Me.Label72.TabIndex = 1691
        Me.Label72.Text = "Applied OJC Fees"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label73.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label73.Location = New System.Drawing.Point(277, 46)
        Me.Label73.Name = "Label73"
        Me.Label73.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label73.Size = New System.Drawing.Size(81, 28)
        Me.Label73.TabIndex = 1692
        Me.Label73.Text = "Applied to Recovery Fees"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label74.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label74.Location = New System.Drawing.Point(214, 46)
        Me.Label74.Name = "Label74"
        Me.Label74.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label74.Size = New System.Drawing.Size(62, 28)
        Me.Label74.TabIndex = 1693
        Me.Label74.Text = "Interest Rebate"
        Me.Label74.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label75.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label75.Location = New System.Drawing.Point(718, 46)
        Me.Label75.Name = "Label75"
        Me.Label75.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label75.Size = New System.Drawing.Size(89, 28)
        Me.Label75.TabIndex = 1703
        Me.Label75.Text = "Must Check to Change Interest"
        Me.Label75.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label76
        '
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label76.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label76.Location = New System.Drawing.Point(131, 59)
        Me.Label76.Name = "Label76"
        Me.Label76.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label76.Size = New System.Drawing.Size(73, 17)
        Me.Label76.TabIndex = 1694
        Me.Label76.Text = "Payment"
        Me.Label76.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkChangeRate41
        '
        Me.chkChangeRate41.AutoSize = True
        Me.chkChangeRate41.Location = New System.Drawing.Point(718, 78)
        Me.chkChangeRate41.Name = "chkChangeRate41"
        Me.chkChangeRate41.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate41.TabIndex = 1702
        Me.chkChangeRate41.TabStop = False
        Me.chkChangeRate41.Text = "Change Rate"
        Me.chkChangeRate41.UseVisualStyleBackColor = True
        '
        'Label77
        '
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label77.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label77.Location = New System.Drawing.Point(61, 59)
        Me.Label77.Name = "Label77"
        Me.Label77.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label77.Size = New System.Drawing.Size(65, 17)
        Me.Label77.TabIndex = 1695
        Me.Label77.Text = "Date"
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label78
        '
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label78.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label78.Location = New System.Drawing.Point(653, 59)
        Me.Label78.Name = "Label78"
        Me.Label78.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label78.Size = New System.Drawing.Size(60, 17)
        Me.Label78.TabIndex = 1701
        Me.Label78.Text = "APR"
        Me.Label78.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label79
        '
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label79.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label79.Location = New System.Drawing.Point(415, 46)
        Me.Label79.Name = "Label79"
        Me.Label79.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label79.Size = New System.Drawing.Size(64, 28)
        Me.Label79.TabIndex = 1696
        Me.Label79.Text = "Applied to Court Costs"
        Me.Label79.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAPR41
        '
        Me.txtAPR41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR41.Location = New System.Drawing.Point(653, 76)
        Me.txtAPR41.MaxLength = 10
        Me.txtAPR41.Name = "txtAPR41"
        Me.txtAPR41.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR41.TabIndex = 1700
        Me.txtAPR41.TabStop = False
        Me.txtAPR41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label80
        '
        Me.Label80.BackColor = System.Drawing.Color.Transparent
        Me.Label80.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label80.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label80.Location = New System.Drawing.Point(564, 46)
        Me.Label80.Name = "Label80"
        Me.Label80.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label80.Size = New System.Drawing.Size(73, 28)
        Me.Label80.TabIndex = 1697
        Me.Label80.Text = "Interest Since Last Payment"
        Me.Label80.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label81
        '
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        Me.Label81.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label81.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label81.Location = New System.Drawing.Point(498, 32)
        Me.Label81.Name = "Label81"
        Me.Label81.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label81.Size = New System.Drawing.Size(64, 42)
        Me.Label81.TabIndex = 1699
        Me.Label81.Text = "Applied to Interest and Principal"
        Me.Label81.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotalIntPrin41
        '
        Me.lblTotalIntPrin41.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin41.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin41.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin41.Location = New System.Drawing.Point(500, 76)
        Me.lblTotalIntPrin41.Name = "lblTotalIntPrin41"
        Me.lblTotalIntPrin41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin41.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin41.TabIndex = 1698
        Me.lblTotalIntPrin41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage4
        '
        Me.TabPage4.BackgroundImage = Global.DraraFen.My.Resources.Resources.lgrey016
        Me.TabPage4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage4.Controls.Add(Me.txtAPR78)
        Me.TabPage4.Controls.Add(Me.txtPaidBy80)
        Me.TabPage4.Controls.Add(Me.txtPaidBy79)
        Me.TabPage4.Controls.Add(Me.txtPaidBy78)
        Me.TabPage4.Controls.Add(Me.txtPaidBy77)
        Me.TabPage4.Controls.Add(Me.txtPaidBy76)
        Me.TabPage4.Controls.Add(Me.txtPaidBy75)
        Me.TabPage4.Controls.Add(Me.txtPaidBy74)
        Me.TabPage4.Controls.Add(Me.txtPaidBy73)
        Me.TabPage4.Controls.Add(Me.txtPaidBy72)
        Me.TabPage4.Controls.Add(Me.txtPaidBy71)
        Me.TabPage4.Controls.Add(Me.txtPaidBy70)
        Me.TabPage4.Controls.Add(Me.txtPaidBy69)
        Me.TabPage4.Controls.Add(Me.txtPaidBy68)
        Me.TabPage4.Controls.Add(Me.txtPaidBy67)
        Me.TabPage4.Controls.Add(Me.txtPaidBy66)
        Me.TabPage4.Controls.Add(Me.txtPaidBy65)
        Me.TabPage4.Controls.Add(Me.txtPaidBy64)
        Me.TabPage4.Controls.Add(Me.txtPaidBy63)
        Me.TabPage4.Controls.Add(Me.txtPaidBy62)
        Me.TabPage4.Controls.Add(Me.txtPaidBy61)
        Me.TabPage4.Controls.Add(Me.txtAccountType80)
        Me.TabPage4.Controls.Add(Me.txtAccountType79)
        Me.TabPage4.Controls.Add(Me.txtAccountType78)
        Me.TabPage4.Controls.Add(Me.txtAccountType77)
        Me.TabPage4.Controls.Add(Me.txtAccountType76)
        Me.TabPage4.Controls.Add(Me.txtAccountType75)
        Me.TabPage4.Controls.Add(Me.txtAccountType74)
        Me.TabPage4.Controls.Add(Me.txtAccountType73)
        Me.TabPage4.Controls.Add(Me.txtAccountType72)
        Me.TabPage4.Controls.Add(Me.txtAccountType71)
        Me.TabPage4.Controls.Add(Me.txtAccountType70)
        Me.TabPage4.Controls.Add(Me.txtAccountType69)
        Me.TabPage4.Controls.Add(Me.txtAccountType68)
        Me.TabPage4.Controls.Add(Me.txtAccountType67)
        Me.TabPage4.Controls.Add(Me.txtAccountType66)
        Me.TabPage4.Controls.Add(Me.txtAccountType65)
        Me.TabPage4.Controls.Add(Me.txtAccountType64)
        Me.TabPage4.Controls.Add(Me.txtAccountType63)
        Me.TabPage4.Controls.Add(Me.txtAccountType62)
        Me.TabPage4.Controls.Add(Me.Label18)
        Me.TabPage4.Controls.Add(Me.txtAccountType61)
        Me.TabPage4.Controls.Add(Me.cboDebtorPay80)
        Me.TabPage4.Controls.Add(Me.cboDebtorPay79)
        Me.TabPage4.Controls.Add(Me.cboDebtorPay78)
        Me.TabPage4.Controls.Add(Me.cboDebtorPay77)
        Me.TabPage4.Controls.Add(Me.cboDebtorPay76)
        Me.TabPage4.Controls.Add(Me.cboDebtorPay75)
        Me.TabPage4.Controls.Add(Me.cboDebtorPay74)
        Me.TabPage4.Controls.Add(Me.cboDebtorPay73)
        Me.TabPage4.Controls.Add(Me.cboDebtorPay72)
        Me.TabPage4.Controls.Add(Me.cboDebtorPay71)
        Me.TabPage4.Controls.Add(Me.cboDebtorPay70)
        Me.TabPage4.Controls.Add(Me.cboDebtorPay69)
        Me.TabPage4.Controls.Add(Me.cboDebtorPay68)
        Me.TabPage4.Controls.Add(Me.cboDebtorPay67)
        Me.TabPage4.Controls.Add(Me.cboDebtorPay66)
        Me.TabPage4.Controls.Add(Me.cboDebtorPay65)
        Me.TabPage4.Controls.Add(Me.cboDebtorPay64)
        Me.TabPage4.Controls.Add(Me.cboDebtorPay63)
        Me.TabPage4.Controls.Add(Me.cboDebtorPay62)
        Me.TabPage4.Controls.Add(Me.Label20)
        Me.TabPage4.Controls.Add(Me.cboDebtorPay61)
        Me.TabPage4.Controls.Add(Me.Label23)
        Me.TabPage4.Controls.Add(Me.Label25)
        Me.TabPage4.Controls.Add(Me.Label26)
        Me.TabPage4.Controls.Add(Me.Label27)
        Me.TabPage4.Controls.Add(Me.chkDelete80)
        Me.TabPage4.Controls.Add(Me.txtRecoveryFees80)
        Me.TabPage4.Controls.Add(Me.txtDate80)
        Me.TabPage4.Controls.Add(Me.txtCourtCosts80)
        Me.TabPage4.Controls.Add(Me.txtCreditorFees80)
        Me.TabPage4.Controls.Add(Me.txtRebate80)
        Me.TabPage4.Controls.Add(Me.txtPayment80)
        Me.TabPage4.Controls.Add(Me.lblInterestSince80)
        Me.TabPage4.Controls.Add(Me.chkChangeRate80)
        Me.TabPage4.Controls.Add(Me.txtAPR80)
        Me.TabPage4.Controls.Add(Me.lblTotalIntPrin80)
        Me.TabPage4.Controls.Add(Me.chkDelete79)
        Me.TabPage4.Controls.Add(Me.txtRecoveryFees79)
        Me.TabPage4.Controls.Add(Me.txtDate79)
        Me.TabPage4.Controls.Add(Me.txtCourtCosts79)
        Me.TabPage4.Controls.Add(Me.txtCreditorFees79)
        Me.TabPage4.Controls.Add(Me.txtRebate79)
        Me.TabPage4.Controls.Add(Me.txtPayment79)
        Me.TabPage4.Controls.Add(Me.lblInterestSince79)
        Me.TabPage4.Controls.Add(Me.chkChangeRate79)
        Me.TabPage4.Controls.Add(Me.txtAPR79)
        Me.TabPage4.Controls.Add(Me.lblTotalIntPrin79)
        Me.TabPage4.Controls.Add(Me.chkDelete73)
        Me.TabPage4.Controls.Add(Me.chkDelete74)
        Me.TabPage4.Controls.Add(Me.chkDelete75)
        Me.TabPage4.Controls.Add(Me.chkDelete76)
        Me.TabPage4.Controls.Add(Me.chkDelete77)
        Me.TabPage4.Controls.Add(Me.chkDelete78)
        Me.TabPage4.Controls.Add(Me.chkDelete72)
        Me.TabPage4.Controls.Add(Me.chkDelete71)
        Me.TabPage4.Controls.Add(Me.txtRecoveryFees78)
        Me.TabPage4.Controls.Add(Me.txtDate78)
        Me.TabPage4.Controls.Add(Me.txtCourtCosts78)
        Me.TabPage4.Controls.Add(Me.txtCreditorFees78)
        Me.TabPage4.Controls.Add(Me.txtRebate78)
        Me.TabPage4.Controls.Add(Me.txtPayment78)
        Me.TabPage4.Controls.Add(Me.lblInterestSince78)
        Me.TabPage4.Controls.Add(Me.chkChangeRate78)
        Me.TabPage4.Controls.Add(Me.lblTotalIntPrin78)
        Me.TabPage4.Controls.Add(Me.txtRecoveryFees77)
        Me.TabPage4.Controls.Add(Me.txtDate77)
        Me.TabPage4.Controls.Add(Me.txtCourtCosts77)
        Me.TabPage4.Controls.Add(Me.txtCreditorFees77)
        Me.TabPage4.Controls.Add(Me.txtRebate77)
        Me.TabPage4.Controls.Add(Me.txtPayment77)
        Me.TabPage4.Controls.Add(Me.lblInterestSince77)
        Me.TabPage4.Controls.Add(Me.chkChangeRate77)
        Me.TabPage4.Controls.Add(Me.txtAPR77)
        Me.TabPage4.Controls.Add(Me.lblTotalIntPrin77)
        Me.TabPage4.Controls.Add(Me.txtRecoveryFees76)
        Me.TabPage4.Controls.Add(Me.txtDate76)
        Me.TabPage4.Controls.Add(Me.txtCourtCosts76)
        Me.TabPage4.Controls.Add(Me.txtCreditorFees76)
        Me.TabPage4.Controls.Add(Me.txtRebate76)
        Me.TabPage4.Controls.Add(Me.txtPayment76)
        Me.TabPage4.Controls.Add(Me.lblInterestSince76)
        Me.TabPage4.Controls.Add(Me.chkChangeRate76)
        Me.TabPage4.Controls.Add(Me.txtAPR76)
        Me.TabPage4.Controls.Add(Me.lblTotalIntPrin76)
        Me.TabPage4.Controls.Add(Me.txtRecoveryFees75)
        Me.TabPage4.Controls.Add(Me.txtDate75)
        Me.TabPage4.Controls.Add(Me.txtCourtCosts75)
        Me.TabPage4.Controls.Add(Me.txtCreditorFees75)
        Me.TabPage4.Controls.Add(Me.txtRebate75)
        Me.TabPage4.Controls.Add(Me.txtPayment75)
        Me.TabPage4.Controls.Add(Me.lblInterestSince75)
        Me.TabPage4.Controls.Add(Me.chkChangeRate75)
        Me.TabPage4.Controls.Add(Me.txtAPR75)
        Me.TabPage4.Controls.Add(Me.lblTotalIntPrin75)
        Me.TabPage4.Controls.Add(Me.txtRecoveryFees74)
        Me.TabPage4.Controls.Add(Me.txtDate74)
        Me.TabPage4.Controls.Add(Me.txtCourtCosts74)
        Me.TabPage4.Controls.Add(Me.txtCreditorFees74)
        Me.TabPage4.Controls.Add(Me.txtRebate74)
        Me.TabPage4.Controls.Add(Me.txtPayment74)
        Me.TabPage4.Controls.Add(Me.lblInterestSince74)
        Me.TabPage4.Controls.Add(Me.chkChangeRate74)
        Me.TabPage4.Controls.Add(Me.txtAPR74)
        Me.TabPage4.Controls.Add(Me.lblTotalIntPrin74)
        Me.TabPage4.Controls.Add(Me.txtRecoveryFees73)
        Me.TabPage4.Controls.Add(Me.txtDate73)
        Me.TabPage4.Controls.Add(Me.txtCourtCosts73)
        Me.TabPage4.Controls.Add(Me.txtCreditorFees73)
        Me.TabPage4.Controls.Add(Me.txtRebate73)
        Me.TabPage4.Controls.Add(Me.txtPayment73)
        Me.TabPage4.Controls.Add(Me.lblInterestSince73)
        Me.TabPage4.Controls.Add(Me.chkChangeRate73)
        Me.TabPage4.Controls.Add(Me.txtAPR73)
        Me.TabPage4.Controls.Add(Me.lblTotalIntPrin73)
        Me.TabPage4.Controls.Add(Me.txtRecoveryFees72)
        Me.TabPage4.Controls.Add(Me.txtDate72)
        Me.TabPage4.Controls.Add(Me.txtCourtCosts72)
        Me.TabPage4.Controls.Add(Me.txtCreditorFees72)
        Me.TabPage4.Controls.Add(Me.txtRebate72)
        Me.TabPage4.Controls.Add(Me.txtPayment72)
        Me.TabPage4.Controls.Add(Me.lblInterestSince72)
        Me.TabPage4.Controls.Add(Me.chkChangeRate72)
        Me.TabPage4.Controls.Add(Me.txtAPR72)
        Me.TabPage4.Controls.Add(Me.lblTotalIntPrin72)
        Me.TabPage4.Controls.Add(Me.txtRecoveryFees71)
        Me.TabPage4.Controls.Add(Me.txtDate71)
        Me.TabPage4.Controls.Add(Me.txtCourtCosts71)
        Me.TabPage4.Controls.Add(Me.txtCreditorFees71)
        Me.TabPage4.Controls.Add(Me.txtRebate71)
        Me.TabPage4.Controls.Add(Me.txtPayment71)
        Me.TabPage4.Controls.Add(Me.lblInterestSince71)
        Me.TabPage4.Controls.Add(Me.chkChangeRate71)
        Me.TabPage4.Controls.Add(Me.txtAPR71)
        Me.TabPage4.Controls.Add(Me.lblTotalIntPrin71)
        Me.TabPage4.Controls.Add(Me.Label62)
        Me.TabPage4.Controls.Add(Me.lblOwedCourtCosts4)
        Me.TabPage4.Controls.Add(Me.lblOwedCreditorFees4)
        Me.TabPage4.Controls.Add(Me.chkDelete63)
        Me.TabPage4.Controls.Add(Me.lblOwedRecoveryFees4)
        Me.TabPage4.Controls.Add(Me.chkDelete64)
        Me.TabPage4.Controls.Add(Me.chkDelete65)
        Me.TabPage4.Controls.Add(Me.chkDelete66)
        Me.TabPage4.Controls.Add(Me.chkDelete67)
        Me.TabPage4.Controls.Add(Me.chkDelete68)
        Me.TabPage4.Controls.Add(Me.chkDelete69)
        Me.TabPage4.Controls.Add(Me.chkDelete70)
        Me.TabPage4.Controls.Add(Me.chkDelete62)
        Me.TabPage4.Controls.Add(Me.Label66)
        Me.TabPage4.Controls.Add(Me.chkDelete61)
        Me.TabPage4.Controls.Add(Me.txtRecoveryFees70)
        Me.TabPage4.Controls.Add(Me.txtDate70)
        Me.TabPage4.Controls.Add(Me.txtCourtCosts70)
        Me.TabPage4.Controls.Add(Me.txtCreditorFees70)
        Me.TabPage4.Controls.Add(Me.txtRebate70)
        Me.TabPage4.Controls.Add(Me.txtPayment70)
        Me.TabPage4.Controls.Add(Me.lblInterestSince70)
        Me.TabPage4.Controls.Add(Me.chkChangeRate70)
        Me.TabPage4.Controls.Add(Me.txtAPR70)
        Me.TabPage4.Controls.Add(Me.lblTotalIntPrin70)
        Me.TabPage4.Controls.Add(Me.txtRecoveryFees69)
        Me.TabPage4.Controls.Add(Me.txtDate69)
        Me.TabPage4.Controls.Add(Me.txtCourtCosts69)
        Me.TabPage4.Controls.Add(Me.txtCreditorFees69)
        Me.TabPage4.Controls.Add(Me.txtRebate69)
        Me.TabPage4.Controls.Add(Me.txtPayment69)
        Me.TabPage4.Controls.Add(Me.lblInterestSince69)
        Me.TabPage4.Controls.Add(Me.chkChangeRate69)
        Me.TabPage4.Controls.Add(Me.txtAPR69)
        Me.TabPage4.Controls.Add(Me.lblTotalIntPrin69)
        Me.TabPage4.Controls.Add(Me.txtRecoveryFees68)
        Me.TabPage4.Controls.Add(Me.txtDate68)
        Me.TabPage4.Controls.Add(Me.txtCourtCosts68)
        Me.TabPage4.Controls.Add(Me.txtCreditorFees68)
        Me.TabPage4.Controls.Add(Me.txtRebate68)
        Me.TabPage4.Controls.Add(Me.txtPayment68)
        Me.TabPage4.Controls.Add(Me.lblInterestSince68)
        Me.TabPage4.Controls.Add(Me.chkChangeRate68)
        Me.TabPage4.Controls.Add(Me.txtAPR68)
        Me.TabPage4.Controls.Add(Me.lblTotalIntPrin68)
        Me.TabPage4.Controls.Add(Me.txtRecoveryFees67)
        Me.TabPage4.Controls.Add(Me.txtDate67)
        Me.TabPage4.Controls.Add(Me.txtCourtCosts67)
        Me.TabPage4.Controls.Add(Me.txtCreditorFees67)
        Me.TabPage4.Controls.Add(Me.txtRebate67)
        Me.TabPage4.Controls.Add(Me.txtPayment67)
        Me.TabPage4.Controls.Add(Me.lblInterestSince67)
        Me.TabPage4.Controls.Add(Me.chkChangeRate67)
        Me.TabPage4.Controls.Add(Me.txtAPR67)
        Me.TabPage4.Controls.Add(Me.lblTotalIntPrin67)
        Me.TabPage4.Controls.Add(Me.txtRecoveryFees66)
        Me.TabPage4.Controls.Add(Me.txtDate66)
        Me.TabPage4.Controls.Add(Me.txtCourtCosts66)
        Me.TabPage4.Controls.Add(Me.txtCreditorFees66)
        Me.TabPage4.Controls.Add(Me.txtRebate66)
        Me.TabPage4.Controls.Add(Me.txtPayment66)
        Me.TabPage4.Controls.Add(Me.lblInterestSince66)
        Me.TabPage4.Controls.Add(Me.chkChangeRate66)
        Me.TabPage4.Controls.Add(Me.txtAPR66)
        Me.TabPage4.Controls.Add(Me.lblTotalIntPrin66)
        Me.TabPage4.Controls.Add(Me.txtRecoveryFees65)
        Me.TabPage4.Controls.Add(Me.txtDate65)
        Me.TabPage4.Controls.Add(Me.txtCourtCosts65)
        Me.TabPage4.Controls.Add(Me.txtCreditorFees65)
        Me.TabPage4.Controls.Add(Me.txtRebate65)
        Me.TabPage4.Controls.Add(Me.txtPayment65)
        Me.TabPage4.Controls.Add(Me.lblInterestSince65)
        Me.TabPage4.Controls.Add(Me.chkChangeRate65)
        Me.TabPage4.Controls.Add(Me.txtAPR65)
        Me.TabPage4.Controls.Add(Me.lblTotalIntPrin65)
        Me.TabPage4.Controls.Add(Me.txtRecoveryFees64)
        Me.TabPage4.Controls.Add(Me.txtDate64)
        Me.TabPage4.Controls.Add(Me.txtCourtCosts64)
        Me.TabPage4.Controls.Add(Me.txtCreditorFees64)
        Me.TabPage4.Controls.Add(Me.txtRebate64)
        Me.TabPage4.Controls.Add(Me.txtPayment64)
        Me.TabPage4.Controls.Add(Me.lblInterestSince64)
        Me.TabPage4.Controls.Add(Me.chkChangeRate64)
        Me.TabPage4.Controls.Add(Me.txtAPR64)
        Me.TabPage4.Controls.Add(Me.lblTotalIntPrin64)
        Me.TabPage4.Controls.Add(Me.txtRecoveryFees63)
        Me.TabPage4.Controls.Add(Me.txtDate63)
        Me.TabPage4.Controls.Add(Me.txtCourtCosts63)
        Me.TabPage4.Controls.Add(Me.txtCreditorFees63)
        Me.TabPage4.Controls.Add(Me.txtRebate63)
        Me.TabPage4.Controls.Add(Me.txtPayment63)
        Me.TabPage4.Controls.Add(Me.lblInterestSince63)
        Me.TabPage4.Controls.Add(Me.chkChangeRate63)
        Me.TabPage4.Controls.Add(Me.txtAPR63)
        Me.TabPage4.Controls.Add(Me.lblTotalIntPrin63)
        Me.TabPage4.Controls.Add(Me.txtRecoveryFees62)
        Me.TabPage4.Controls.Add(Me.txtDate62)
        Me.TabPage4.Controls.Add(Me.txtCourtCosts62)
        Me.TabPage4.Controls.Add(Me.txtCreditorFees62)
        Me.TabPage4.Controls.Add(Me.txtRebate62)
        Me.TabPage4.Controls.Add(Me.txtPayment62)
        Me.TabPage4.Controls.Add(Me.lblInterestSince62)
        Me.TabPage4.Controls.Add(Me.chkChangeRate62)
        Me.TabPage4.Controls.Add(Me.txtAPR62)
        Me.TabPage4.Controls.Add(Me.lblTotalIntPrin62)
        Me.TabPage4.Controls.Add(Me.txtRecoveryFees61)
        Me.TabPage4.Controls.Add(Me.txtDate61)
        Me.TabPage4.Controls.Add(Me.txtCourtCosts61)
        Me.TabPage4.Controls.Add(Me.txtCreditorFees61)
        Me.TabPage4.Controls.Add(Me.txtRebate61)
        Me.TabPage4.Controls.Add(Me.txtPayment61)
        Me.TabPage4.Controls.Add(Me.lblInterestSince61)
        Me.TabPage4.Controls.Add(Me.Label98)
        Me.TabPage4.Controls.Add(Me.Label99)
        Me.TabPage4.Controls.Add(Me.Label100)
        Me.TabPage4.Controls.Add(Me.Label101)
        Me.TabPage4.Controls.Add(Me.Label102)
        Me.TabPage4.Controls.Add(Me.chkChangeRate61)
        Me.TabPage4.Controls.Add(Me.Label103)
        Me.TabPage4.Controls.Add(Me.Label104)
        Me.TabPage4.Controls.Add(Me.Label105)
        Me.TabPage4.Controls.Add(Me.txtAPR61)
        Me.TabPage4.Controls.Add(Me.Label106)
        Me.TabPage4.Controls.Add(Me.Label107)
        Me.TabPage4.Controls.Add(Me.lblTotalIntPrin61)
        Me.TabPage4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage4.Location = New System.Drawing.Point(4, 36)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(984, 558)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "  Page 4  "
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'txtAPR78
        '
        Me.txtAPR78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR78.Location = New System.Drawing.Point(653, 484)
        Me.txtAPR78.MaxLength = 10
        Me.txtAPR78.Name = "txtAPR78"
        Me.txtAPR78.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR78.TabIndex = 2046
        Me.txtAPR78.TabStop = False
        Me.txtAPR78.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPaidBy80
        '
        Me.txtPaidBy80.AcceptsReturn = True
        Me.txtPaidBy80.Enabled = False
        Me.txtPaidBy80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy80.Location = New System.Drawing.Point(762, 533)
        Me.txtPaidBy80.MaxLength = 0
        Me.txtPaidBy80.Name = "txtPaidBy80"
        Me.txtPaidBy80.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy80.TabIndex = 2045
        Me.txtPaidBy80.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy80.Visible = False
        '
        'txtPaidBy79
        '
        Me.txtPaidBy79.Enabled = False
        Me.txtPaidBy79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy79.Location = New System.Drawing.Point(762, 509)
        Me.txtPaidBy79.MaxLength = 0
        Me.txtPaidBy79.Name = "txtPaidBy79"
        Me.txtPaidBy79.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy79.TabIndex = 2044
        Me.txtPaidBy79.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy79.Visible = False
        '
        'txtPaidBy78
        '
        Me.txtPaidBy78.Enabled = False
        Me.txtPaidBy78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy78.Location = New System.Drawing.Point(762, 485)
        Me.txtPaidBy78.MaxLength = 0
        Me.txtPaidBy78.Name = "txtPaidBy78"
        Me.txtPaidBy78.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy78.TabIndex = 2043
        Me.txtPaidBy78.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy78.Visible = False
        '
        'txtPaidBy77
        '
        Me.txtPaidBy77.Enabled = False
        Me.txtPaidBy77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy77.Location = New System.Drawing.Point(762, 461)
        Me.txtPaidBy77.MaxLength = 0
        Me.txtPaidBy77.Name = "txtPaidBy77"
        Me.txtPaidBy77.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy77.TabIndex = 2042
        Me.txtPaidBy77.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy77.Visible = False
        '
        'txtPaidBy76
        '
        Me.txtPaidBy76.Enabled = False
        Me.txtPaidBy76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy76.Location = New System.Drawing.Point(762, 437)
        Me.txtPaidBy76.MaxLength = 0
        Me.txtPaidBy76.Name = "txtPaidBy76"
        Me.txtPaidBy76.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy76.TabIndex = 2041
        Me.txtPaidBy76.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy76.Visible = False
        '
        'txtPaidBy75
        '
        Me.txtPaidBy75.Enabled = False
        Me.txtPaidBy75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy75.Location = New System.Drawing.Point(762, 412)
        Me.txtPaidBy75.MaxLength = 0
        Me.txtPaidBy75.Name = "txtPaidBy75"
        Me.txtPaidBy75.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy75.TabIndex = 2040
        Me.txtPaidBy75.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy75.Visible = False
        '
        'txtPaidBy74
        '
        Me.txtPaidBy74.Enabled = False
        Me.txtPaidBy74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy74.Location = New System.Drawing.Point(762, 389)
        Me.txtPaidBy74.MaxLength = 0
        Me.txtPaidBy74.Name = "txtPaidBy74"
        Me.txtPaidBy74.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy74.TabIndex = 2039
        Me.txtPaidBy74.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy74.Visible = False
        '
        'txtPaidBy73
        '
        Me.txtPaidBy73.Enabled = False
        Me.txtPaidBy73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy73.Location = New System.Drawing.Point(762, 365)
        Me.txtPaidBy73.MaxLength = 0
    End Sub
End Class
