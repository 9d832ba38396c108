Partial Class FrmPayments
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart20()
        Me.txtCreditorFees81.MaxLength = 16
        Me.txtCreditorFees81.Name = "txtCreditorFees81"
        Me.txtCreditorFees81.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees81.TabIndex = 1989
        Me.txtCreditorFees81.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate81
        '
        Me.txtRebate81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate81.Location = New System.Drawing.Point(209, 76)
        Me.txtRebate81.MaxLength = 16
        Me.txtRebate81.Name = "txtRebate81"
        Me.txtRebate81.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate81.TabIndex = 1987
        Me.txtRebate81.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment81
        '
        Me.txtPayment81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment81.Location = New System.Drawing.Point(131, 76)
        Me.txtPayment81.MaxLength = 16
        Me.txtPayment81.Name = "txtPayment81"
        Me.txtPayment81.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment81.TabIndex = 1986
        Me.txtPayment81.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince81
        '
        Me.lblInterestSince81.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince81.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince81.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince81.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince81.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince81.Location = New System.Drawing.Point(570, 76)
        Me.lblInterestSince81.Name = "lblInterestSince81"
        Me.lblInterestSince81.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince81.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince81.TabIndex = 2105
        Me.lblInterestSince81.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label159
        '
        Me.Label159.BackColor = System.Drawing.Color.Transparent
        Me.Label159.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label159.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label159.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label159.Location = New System.Drawing.Point(355, 46)
        Me.Label159.Name = "Label159"
        Me.Label159.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label159.Size = New System.Drawing.Size(54, 28)
        Me.Label159.TabIndex = 2106
        Me.Label159.Text = "Applied OJC Fees"
        Me.Label159.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label160
        '
        Me.Label160.BackColor = System.Drawing.Color.Transparent
        Me.Label160.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label160.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label160.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label160.Location = New System.Drawing.Point(277, 46)
        Me.Label160.Name = "Label160"
        Me.Label160.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label160.Size = New System.Drawing.Size(81, 28)
        Me.Label160.TabIndex = 2107
        Me.Label160.Text = "Applied to Recovery Fees"
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label161
        '
        Me.Label161.BackColor = System.Drawing.Color.Transparent
        Me.Label161.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label161.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label161.Location = New System.Drawing.Point(214, 46)
        Me.Label161.Name = "Label161"
        Me.Label161.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label161.Size = New System.Drawing.Size(62, 28)
        Me.Label161.TabIndex = 2108
        Me.Label161.Text = "Interest Rebate"
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label162
        '
        Me.Label162.BackColor = System.Drawing.Color.Transparent
        Me.Label162.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label162.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label162.Location = New System.Drawing.Point(718, 46)
        Me.Label162.Name = "Label162"
        Me.Label162.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label162.Size = New System.Drawing.Size(89, 28)
        Me.Label162.TabIndex = 2118
        Me.Label162.Text = "Must Check to Change Interest"
        Me.Label162.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label163
        '
        Me.Label163.BackColor = System.Drawing.Color.Transparent
        Me.Label163.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label163.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label163.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label163.Location = New System.Drawing.Point(131, 59)
        Me.Label163.Name = "Label163"
        Me.Label163.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label163.Size = New System.Drawing.Size(73, 17)
        Me.Label163.TabIndex = 2109
        Me.Label163.Text = "Payment"
        Me.Label163.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkChangeRate81
        '
        Me.chkChangeRate81.AutoSize = True
        Me.chkChangeRate81.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate81.Location = New System.Drawing.Point(718, 78)
        Me.chkChangeRate81.Name = "chkChangeRate81"
        Me.chkChangeRate81.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate81.TabIndex = 2117
        Me.chkChangeRate81.TabStop = False
        Me.chkChangeRate81.Text = "Change Rate"
        Me.chkChangeRate81.UseVisualStyleBackColor = False
        '
        'Label164
        '
        Me.Label164.BackColor = System.Drawing.Color.Transparent
        Me.Label164.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label164.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label164.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label164.Location = New System.Drawing.Point(61, 59)
        Me.Label164.Name = "Label164"
        Me.Label164.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label164.Size = New System.Drawing.Size(65, 17)
        Me.Label164.TabIndex = 2110
        Me.Label164.Text = "Date"
        Me.Label164.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label165
        '
        Me.Label165.BackColor = System.Drawing.Color.Transparent
        Me.Label165.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label165.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label165.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label165.Location = New System.Drawing.Point(653, 59)
        Me.Label165.Name = "Label165"
        Me.Label165.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label165.Size = New System.Drawing.Size(60, 17)
        Me.Label165.TabIndex = 2116
        Me.Label165.Text = "APR"
        Me.Label165.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label166
        '
        Me.Label166.BackColor = System.Drawing.Color.Transparent
        Me.Label166.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label166.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label166.Location = New System.Drawing.Point(415, 46)
        Me.Label166.Name = "Label166"
        Me.Label166.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label166.Size = New System.Drawing.Size(64, 28)
        Me.Label166.TabIndex = 2111
        Me.Label166.Text = "Applied to Court Costs"
        Me.Label166.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAPR81
        '
        Me.txtAPR81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR81.Location = New System.Drawing.Point(653, 76)
        Me.txtAPR81.MaxLength = 10
        Me.txtAPR81.Name = "txtAPR81"
        Me.txtAPR81.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR81.TabIndex = 2115
        Me.txtAPR81.TabStop = False
        Me.txtAPR81.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label167
        '
        Me.Label167.BackColor = System.Drawing.Color.Transparent
        Me.Label167.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label167.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label167.Location = New System.Drawing.Point(564, 46)
        Me.Label167.Name = "Label167"
        Me.Label167.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label167.Size = New System.Drawing.Size(73, 28)
        Me.Label167.TabIndex = 2112
        Me.Label167.Text = "Interest Since Last Payment"
        Me.Label167.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label168
        '
        Me.Label168.BackColor = System.Drawing.Color.Transparent
        Me.Label168.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label168.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label168.Location = New System.Drawing.Point(498, 32)
        Me.Label168.Name = "Label168"
        Me.Label168.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label168.Size = New System.Drawing.Size(64, 42)
        Me.Label168.TabIndex = 2114
        Me.Label168.Text = "Applied to Interest and Principal"
        Me.Label168.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTotalIntPrin81
        '
        Me.lblTotalIntPrin81.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin81.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin81.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin81.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin81.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin81.Location = New System.Drawing.Point(500, 76)
        Me.lblTotalIntPrin81.Name = "lblTotalIntPrin81"
        Me.lblTotalIntPrin81.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin81.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin81.TabIndex = 2113
        Me.lblTotalIntPrin81.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage6
        '
        Me.TabPage6.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabPage6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage6.Controls.Add(Me.txtPaidBy120)
        Me.TabPage6.Controls.Add(Me.txtPaidBy119)
        Me.TabPage6.Controls.Add(Me.txtPaidBy118)
        Me.TabPage6.Controls.Add(Me.txtPaidBy117)
        Me.TabPage6.Controls.Add(Me.txtPaidBy116)
        Me.TabPage6.Controls.Add(Me.txtPaidBy115)
        Me.TabPage6.Controls.Add(Me.txtPaidBy114)
        Me.TabPage6.Controls.Add(Me.txtPaidBy113)
        Me.TabPage6.Controls.Add(Me.txtPaidBy112)
        Me.TabPage6.Controls.Add(Me.txtPaidBy111)
        Me.TabPage6.Controls.Add(Me.txtPaidBy110)
        Me.TabPage6.Controls.Add(Me.txtPaidBy109)
        Me.TabPage6.Controls.Add(Me.txtPaidBy108)
        Me.TabPage6.Controls.Add(Me.txtPaidBy107)
        Me.TabPage6.Controls.Add(Me.txtPaidBy106)
        Me.TabPage6.Controls.Add(Me.txtPaidBy105)
        Me.TabPage6.Controls.Add(Me.txtPaidBy104)
        Me.TabPage6.Controls.Add(Me.txtPaidBy103)
        Me.TabPage6.Controls.Add(Me.txtPaidBy102)
        Me.TabPage6.Controls.Add(Me.txtPaidBy101)
        Me.TabPage6.Controls.Add(Me.txtAccountType120)
        Me.TabPage6.Controls.Add(Me.txtAccountType119)
        Me.TabPage6.Controls.Add(Me.txtAccountType118)
        Me.TabPage6.Controls.Add(Me.txtAccountType117)
        Me.TabPage6.Controls.Add(Me.txtAccountType116)
        Me.TabPage6.Controls.Add(Me.txtAccountType115)
        Me.TabPage6.Controls.Add(Me.txtAccountType114)
        Me.TabPage6.Controls.Add(Me.txtAccountType113)
        Me.TabPage6.Controls.Add(Me.txtAccountType112)
        Me.TabPage6.Controls.Add(Me.txtAccountType111)
        Me.TabPage6.Controls.Add(Me.txtAccountType110)
        Me.TabPage6.Controls.Add(Me.txtAccountType109)
        Me.TabPage6.Controls.Add(Me.txtAccountType108)
        Me.TabPage6.Controls.Add(Me.txtAccountType107)
        Me.TabPage6.Controls.Add(Me.txtAccountType106)
        Me.TabPage6.Controls.Add(Me.txtAccountType105)
        Me.TabPage6.Controls.Add(Me.txtAccountType104)
        Me.TabPage6.Controls.Add(Me.txtAccountType103)
        Me.TabPage6.Controls.Add(Me.txtAccountType102)
        Me.TabPage6.Controls.Add(Me.Label32)
        Me.TabPage6.Controls.Add(Me.txtAccountType101)
        Me.TabPage6.Controls.Add(Me.cboDebtorPay120)
        Me.TabPage6.Controls.Add(Me.cboDebtorPay119)
        Me.TabPage6.Controls.Add(Me.cboDebtorPay118)
        Me.TabPage6.Controls.Add(Me.cboDebtorPay117)
        Me.TabPage6.Controls.Add(Me.cboDebtorPay116)
        Me.TabPage6.Controls.Add(Me.cboDebtorPay115)
        Me.TabPage6.Controls.Add(Me.cboDebtorPay114)
        Me.TabPage6.Controls.Add(Me.cboDebtorPay113)
        Me.TabPage6.Controls.Add(Me.cboDebtorPay112)
        Me.TabPage6.Controls.Add(Me.cboDebtorPay111)
        Me.TabPage6.Controls.Add(Me.cboDebtorPay110)
        Me.TabPage6.Controls.Add(Me.cboDebtorPay109)
        Me.TabPage6.Controls.Add(Me.cboDebtorPay108)
        Me.TabPage6.Controls.Add(Me.cboDebtorPay107)
        Me.TabPage6.Controls.Add(Me.cboDebtorPay106)
        Me.TabPage6.Controls.Add(Me.cboDebtorPay105)
        Me.TabPage6.Controls.Add(Me.cboDebtorPay104)
        Me.TabPage6.Controls.Add(Me.cboDebtorPay103)
        Me.TabPage6.Controls.Add(Me.cboDebtorPay102)
        Me.TabPage6.Controls.Add(Me.Label33)
        Me.TabPage6.Controls.Add(Me.cboDebtorPay101)
        Me.TabPage6.Controls.Add(Me.Label34)
        Me.TabPage6.Controls.Add(Me.Label35)
        Me.TabPage6.Controls.Add(Me.Label36)
        Me.TabPage6.Controls.Add(Me.Label37)
        Me.TabPage6.Controls.Add(Me.chkDelete120)
        Me.TabPage6.Controls.Add(Me.txtRecoveryFees120)
        Me.TabPage6.Controls.Add(Me.txtDate120)
        Me.TabPage6.Controls.Add(Me.txtCourtCosts120)
        Me.TabPage6.Controls.Add(Me.txtCreditorFees120)
        Me.TabPage6.Controls.Add(Me.txtRebate120)
        Me.TabPage6.Controls.Add(Me.txtPayment120)
        Me.TabPage6.Controls.Add(Me.lblInterestSince120)
        Me.TabPage6.Controls.Add(Me.chkChangeRate120)
        Me.TabPage6.Controls.Add(Me.txtAPR120)
        Me.TabPage6.Controls.Add(Me.lblTotalIntPrin120)
        Me.TabPage6.Controls.Add(Me.chkDelete119)
        Me.TabPage6.Controls.Add(Me.txtRecoveryFees119)
        Me.TabPage6.Controls.Add(Me.txtDate119)
        Me.TabPage6.Controls.Add(Me.txtCourtCosts119)
        Me.TabPage6.Controls.Add(Me.txtCreditorFees119)
        Me.TabPage6.Controls.Add(Me.txtRebate119)
        Me.TabPage6.Controls.Add(Me.txtPayment119)
        Me.TabPage6.Controls.Add(Me.lblInterestSince119)
        Me.TabPage6.Controls.Add(Me.chkChangeRate119)
        Me.TabPage6.Controls.Add(Me.txtAPR119)
        Me.TabPage6.Controls.Add(Me.lblTotalIntPrin119)
        Me.TabPage6.Controls.Add(Me.chkDelete113)
        Me.TabPage6.Controls.Add(Me.chkDelete114)
        Me.TabPage6.Controls.Add(Me.chkDelete115)
        Me.TabPage6.Controls.Add(Me.chkDelete116)
        Me.TabPage6.Controls.Add(Me.chkDelete117)
        Me.TabPage6.Controls.Add(Me.chkDelete118)
        Me.TabPage6.Controls.Add(Me.chkDelete112)
        Me.TabPage6.Controls.Add(Me.chkDelete111)
        Me.TabPage6.Controls.Add(Me.txtRecoveryFees118)
        Me.TabPage6.Controls.Add(Me.txtDate118)
        Me.TabPage6.Controls.Add(Me.txtCourtCosts118)
        Me.TabPage6.Controls.Add(Me.txtCreditorFees118)
        Me.TabPage6.Controls.Add(Me.txtRebate118)
        Me.TabPage6.Controls.Add(Me.txtPayment118)
        Me.TabPage6.Controls.Add(Me.lblInterestSince118)
        Me.TabPage6.Controls.Add(Me.chkChangeRate118)
        Me.TabPage6.Controls.Add(Me.txtAPR118)
        Me.TabPage6.Controls.Add(Me.lblTotalIntPrin118)
        Me.TabPage6.Controls.Add(Me.txtRecoveryFees117)
        Me.TabPage6.Controls.Add(Me.txtDate117)
        Me.TabPage6.Controls.Add(Me.txtCourtCosts117)
        Me.TabPage6.Controls.Add(Me.txtCreditorFees117)
        Me.TabPage6.Controls.Add(Me.txtRebate117)
        Me.TabPage6.Controls.Add(Me.txtPayment117)
        Me.TabPage6.Controls.Add(Me.lblInterestSince117)
        Me.TabPage6.Controls.Add(Me.chkChangeRate117)
        Me.TabPage6.Controls.Add(Me.txtAPR117)
        Me.TabPage6.Controls.Add(Me.lblTotalIntPrin117)
        Me.TabPage6.Controls.Add(Me.txtRecoveryFees116)
        Me.TabPage6.Controls.Add(Me.txtDate116)
        Me.TabPage6.Controls.Add(Me.txtCourtCosts116)
        Me.TabPage6.Controls.Add(Me.txtCreditorFees116)
        Me.TabPage6.Controls.Add(Me.txtRebate116)
        Me.TabPage6.Controls.Add(Me.txtPayment116)
        Me.TabPage6.Controls.Add(Me.lblInterestSince116)
        Me.TabPage6.Controls.Add(Me.chkChangeRate116)
        Me.TabPage6.Controls.Add(Me.txtAPR116)
        Me.TabPage6.Controls.Add(Me.lblTotalIntPrin116)
        Me.TabPage6.Controls.Add(Me.txtRecoveryFees115)
        Me.TabPage6.Controls.Add(Me.txtDate115)
        Me.TabPage6.Controls.Add(Me.txtCourtCosts115)
        Me.TabPage6.Controls.Add(Me.txtCreditorFees115)
        Me.TabPage6.Controls.Add(Me.txtRebate115)
        Me.TabPage6.Controls.Add(Me.txtPayment115)
        Me.TabPage6.Controls.Add(Me.lblInterestSince115)
        Me.TabPage6.Controls.Add(Me.chkChangeRate115)
        Me.TabPage6.Controls.Add(Me.txtAPR115)
        Me.TabPage6.Controls.Add(Me.lblTotalIntPrin115)
        Me.TabPage6.Controls.Add(Me.txtRecoveryFees114)
        Me.TabPage6.Controls.Add(Me.txtDate114)
        Me.TabPage6.Controls.Add(Me.txtCourtCosts114)
        Me.TabPage6.Controls.Add(Me.txtCreditorFees114)
        Me.TabPage6.Controls.Add(Me.txtRebate114)
        Me.TabPage6.Controls.Add(Me.txtPayment114)
        Me.TabPage6.Controls.Add(Me.lblInterestSince114)
        Me.TabPage6.Controls.Add(Me.chkChangeRate114)
        Me.TabPage6.Controls.Add(Me.txtAPR114)
        Me.TabPage6.Controls.Add(Me.lblTotalIntPrin114)
        Me.TabPage6.Controls.Add(Me.txtRecoveryFees113)
        Me.TabPage6.Controls.Add(Me.txtDate113)
        Me.TabPage6.Controls.Add(Me.txtCourtCosts113)
        Me.TabPage6.Controls.Add(Me.txtCreditorFees113)
        Me.TabPage6.Controls.Add(Me.txtRebate113)
        Me.TabPage6.Controls.Add(Me.txtPayment113)
        Me.TabPage6.Controls.Add(Me.lblInterestSince113)
        Me.TabPage6.Controls.Add(Me.chkChangeRate113)
        Me.TabPage6.Controls.Add(Me.txtAPR113)
        Me.TabPage6.Controls.Add(Me.lblTotalIntPrin113)
        Me.TabPage6.Controls.Add(Me.txtRecoveryFees112)
        Me.TabPage6.Controls.Add(Me.txtDate112)
        Me.TabPage6.Controls.Add(Me.txtCourtCosts112)
        Me.TabPage6.Controls.Add(Me.txtCreditorFees112)
        Me.TabPage6.Controls.Add(Me.txtRebate112)
        Me.TabPage6.Controls.Add(Me.txtPayment112)
        Me.TabPage6.Controls.Add(Me.lblInterestSince112)
        Me.TabPage6.Controls.Add(Me.chkChangeRate112)
        Me.TabPage6.Controls.Add(Me.txtAPR112)
        Me.TabPage6.Controls.Add(Me.lblTotalIntPrin112)
        Me.TabPage6.Controls.Add(Me.txtRecoveryFees111)
        Me.TabPage6.Controls.Add(Me.txtDate111)
        Me.TabPage6.Controls.Add(Me.txtCourtCosts111)
        Me.TabPage6.Controls.Add(Me.txtCreditorFees111)
        Me.TabPage6.Controls.Add(Me.txtRebate111)
        Me.TabPage6.Controls.Add(Me.txtPayment111)
        Me.TabPage6.Controls.Add(Me.lblInterestSince111)
        Me.TabPage6.Controls.Add(Me.chkChangeRate111)
        Me.TabPage6.Controls.Add(Me.txtAPR111)
        Me.TabPage6.Controls.Add(Me.lblTotalIntPrin111)
        Me.TabPage6.Controls.Add(Me.Label84)
        Me.TabPage6.Controls.Add(Me.lblOwedCourtCosts6)
        Me.TabPage6.Controls.Add(Me.lblOwedCreditorFees6)
        Me.TabPage6.Controls.Add(Me.chkDelete103)
        Me.TabPage6.Controls.Add(Me.lblOwedRecoveryFees6)
        Me.TabPage6.Controls.Add(Me.chkDelete104)
        Me.TabPage6.Controls.Add(Me.chkDelete105)
        Me.TabPage6.Controls.Add(Me.chkDelete106)
        Me.TabPage6.Controls.Add(Me.chkDelete107)
        Me.TabPage6.Controls.Add(Me.chkDelete108)
        Me.TabPage6.Controls.Add(Me.chkDelete109)
        Me.TabPage6.Controls.Add(Me.chkDelete110)
        Me.TabPage6.Controls.Add(Me.chkDelete102)
        Me.TabPage6.Controls.Add(Me.Label89)
        Me.TabPage6.Controls.Add(Me.chkDelete101)
        Me.TabPage6.Controls.Add(Me.txtRecoveryFees110)
        Me.TabPage6.Controls.Add(Me.txtDate110)
        Me.TabPage6.Controls.Add(Me.txtCourtCosts110)
        Me.TabPage6.Controls.Add(Me.txtCreditorFees110)
        Me.TabPage6.Controls.Add(Me.txtRebate110)
        Me.TabPage6.Controls.Add(Me.txtPayment110)
        Me.TabPage6.Controls.Add(Me.lblInterestSince110)
        Me.TabPage6.Controls.Add(Me.chkChangeRate110)
        Me.TabPage6.Controls.Add(Me.txtAPR110)
        Me.TabPage6.Controls.Add(Me.lblTotalIntPrin110)
        Me.TabPage6.Controls.Add(Me.txtRecoveryFees109)
        Me.TabPage6.Controls.Add(Me.txtDate109)
        Me.TabPage6.Controls.Add(Me.txtCourtCosts109)
        Me.TabPage6.Controls.Add(Me.txtCreditorFees109)
        Me.TabPage6.Controls.Add(Me.txtRebate109)
        Me.TabPage6.Controls.Add(Me.txtPayment109)
        Me.TabPage6.Controls.Add(Me.lblInterestSince109)
        Me.TabPage6.Controls.Add(Me.chkChangeRate109)
        Me.TabPage6.Controls.Add(Me.txtAPR109)
        Me.TabPage6.Controls.Add(Me.lblTotalIntPrin109)
        Me.TabPage6.Controls.Add(Me.txtRecoveryFees108)
        Me.TabPage6.Controls.Add(Me.txtDate108)
        Me.TabPage6.Controls.Add(Me.txtCourtCosts108)
        Me.TabPage6.Controls.Add(Me.txtCreditorFees108)
        Me.TabPage6.Controls.Add(Me.txtRebate108)
        Me.TabPage6.Controls.Add(Me.txtPayment108)
        Me.TabPage6.Controls.Add(Me.lblInterestSince108)
        Me.TabPage6.Controls.Add(Me.chkChangeRate108)
        Me.TabPage6.Controls.Add(Me.txtAPR108)
        Me.TabPage6.Controls.Add(Me.lblTotalIntPrin108)
        Me.TabPage6.Controls.Add(Me.txtRecoveryFees107)
        Me.TabPage6.Controls.Add(Me.txtDate107)
        Me.TabPage6.Controls.Add(Me.txtCourtCosts107)
        Me.TabPage6.Controls.Add(Me.txtCreditorFees107)
        Me.TabPage6.Controls.Add(Me.txtRebate107)
        Me.TabPage6.Controls.Add(Me.txtPayment107)
        Me.TabPage6.Controls.Add(Me.lblInterestSince107)
        Me.TabPage6.Controls.Add(Me.chkChangeRate107)
        Me.TabPage6.Controls.Add(Me.txtAPR107)
        Me.TabPage6.Controls.Add(Me.lblTotalIntPrin107)
        Me.TabPage6.Controls.Add(Me.txtRecoveryFees106)
        Me.TabPage6.Controls.Add(Me.txtDate106)
        Me.TabPage6.Controls.Add(Me.txtCourtCosts106)
        Me.TabPage6.Controls.Add(Me.txtCreditorFees106)
        Me.TabPage6.Controls.Add(Me.txtRebate106)
        Me.TabPage6.Controls.Add(Me.txtPayment106)
        Me.TabPage6.Controls.Add(Me.lblInterestSince106)
        Me.TabPage6.Controls.Add(Me.chkChangeRate106)
        Me.TabPage6.Controls.Add(Me.txtAPR106)
        Me.TabPage6.Controls.Add(Me.lblTotalIntPrin106)
        Me.TabPage6.Controls.Add(Me.txtRecoveryFees105)
        Me.TabPage6.Controls.Add(Me.txtDate105)
        Me.TabPage6.Controls.Add(Me.txtCourtCosts105)
        Me.TabPage6.Controls.Add(Me.txtCreditorFees105)
        Me.TabPage6.Controls.Add(Me.txtRebate105)
        Me.TabPage6.Controls.Add(Me.txtPayment105)
        Me.TabPage6.Controls.Add(Me.lblInterestSince105)
        Me.TabPage6.Controls.Add(Me.chkChangeRate105)
        Me.TabPage6.Controls.Add(Me.txtAPR105)
        Me.TabPage6.Controls.Add(Me.lblTotalIntPrin105)
        Me.TabPage6.Controls.Add(Me.txtRecoveryFees104)
        Me.TabPage6.Controls.Add(Me.txtDate104)
        Me.TabPage6.Controls.Add(Me.txtCourtCosts104)
        Me.TabPage6.Controls.Add(Me.txtCreditorFees104)
        Me.TabPage6.Controls.Add(Me.txtRebate104)
        Me.TabPage6.Controls.Add(Me.txtPayment104)
        Me.TabPage6.Controls.Add(Me.lblInterestSince104)
        Me.TabPage6.Controls.Add(Me.chkChangeRate104)
        Me.TabPage6.Controls.Add(Me.txtAPR104)
        Me.TabPage6.Controls.Add(Me.lblTotalIntPrin104)
        Me.TabPage6.Controls.Add(Me.txtRecoveryFees103)
        Me.TabPage6.Controls.Add(Me.txtDate103)
        Me.TabPage6.Controls.Add(Me.txtCourtCosts103)
        Me.TabPage6.Controls.Add(Me.txtCreditorFees103)
        Me.TabPage6.Controls.Add(Me.txtRebate103)
        Me.TabPage6.Controls.Add(Me.txtPayment103)
        Me.TabPage6.Controls.Add(Me.lblInterestSince103)
        Me.TabPage6.Controls.Add(Me.chkChangeRate103)
        Me.TabPage6.Controls.Add(Me.txtAPR103)
        Me.TabPage6.Controls.Add(Me.lblTotalIntPrin103)
        Me.TabPage6.Controls.Add(Me.txtRecoveryFees102)
        Me.TabPage6.Controls.Add(Me.txtDate102)
        Me.TabPage6.Controls.Add(Me.txtCourtCosts102)
        Me.TabPage6.Controls.Add(Me.txtCreditorFees102)
        Me.TabPage6.Controls.Add(Me.txtRebate102)
        Me.TabPage6.Controls.Add(Me.txtPayment102)
        Me.TabPage6.Controls.Add(Me.lblInterestSince102)
        Me.TabPage6.Controls.Add(Me.chkChangeRate102)
        Me.TabPage6.Controls.Add(Me.txtAPR102)
        Me.TabPage6.Controls.Add(Me.lblTotalIntPrin102)
        Me.TabPage6.Controls.Add(Me.txtRecoveryFees101)
        Me.TabPage6.Controls.Add(Me.txtDate101)
        Me.TabPage6.Controls.Add(Me.txtCourtCosts101)
        Me.TabPage6.Controls.Add(Me.txtCreditorFees101)
        Me.TabPage6.Controls.Add(Me.txtRebate101)
        Me.TabPage6.Controls.Add(Me.txtPayment101)
        Me.TabPage6.Controls.Add(Me.lblInterestSince101)
        Me.TabPage6.Controls.Add(Me.Label125)
        Me.TabPage6.Controls.Add(Me.Label126)
        Me.TabPage6.Controls.Add(Me.Label127)
        Me.TabPage6.Controls.Add(Me.Label128)
        Me.TabPage6.Controls.Add(Me.Label129)
        Me.TabPage6.Controls.Add(Me.chkChangeRate101)
        Me.TabPage6.Controls.Add(Me.Label130)
        Me.TabPage6.Controls.Add(Me.Label131)
        Me.TabPage6.Controls.Add(Me.Label132)
        Me.TabPage6.Controls.Add(Me.txtAPR101)
        Me.TabPage6.Controls.Add(Me.Label133)
        Me.TabPage6.Controls.Add(Me.Label134)
        Me.TabPage6.Controls.Add(Me.lblTotalIntPrin101)
        Me.TabPage6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage6.Location = New System.Drawing.Point(4, 36)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(984, 558)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "  Page 6  "
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'txtPaidBy120
        '
        Me.txtPaidBy120.Enabled = False
        Me.txtPaidBy120.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy120.Location = New System.Drawing.Point(762, 534)
        Me.txtPaidBy120.MaxLength = 0
        Me.txtPaidBy120.Name = "txtPaidBy120"
        Me.txtPaidBy120.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy120.TabIndex = 2586
        Me.txtPaidBy120.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy120.Visible = False
        '
        'txtPaidBy119
        '
        Me.txtPaidBy119.Enabled = False
        Me.txtPaidBy119.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy119.Location = New System.Drawing.Point(762, 510)
        Me.txtPaidBy119.MaxLength = 0
        Me.txtPaidBy119.Name = "txtPaidBy119"
        Me.txtPaidBy119.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy119.TabIndex = 2585
        Me.txtPaidBy119.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy119.Visible = False
        '
        'txtPaidBy118
        '
        Me.txtPaidBy118.Enabled = False
        Me.txtPaidBy118.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy118.Location = New System.Drawing.Point(762, 486)
        Me.txtPaidBy118.MaxLength = 0
        Me.txtPaidBy118.Name = "txtPaidBy118"
        Me.txtPaidBy118.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy118.TabIndex = 2584
        Me.txtPaidBy118.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy118.Visible = False
        '
        'txtPaidBy117
        '
        Me.txtPaidBy117.Enabled = False
        Me.txtPaidBy117.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy117.Location = New System.Drawing.Point(762, 462)
        Me.txtPaidBy117.MaxLength = 0
        Me.txtPaidBy117.Name = "txtPaidBy117"
        Me.txtPaidBy117.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy117.TabIndex = 2583
        Me.txtPaidBy117.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy117.Visible = False
        '
        'txtPaidBy116
        '
        Me.txtPaidBy116.Enabled = False
        Me.txtPaidBy116.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy116.Location = New System.Drawing.Point(762, 437)
        Me.txtPaidBy116.MaxLength = 0
        Me.txtPaidBy116.Name = "txtPaidBy116"
        Me.txtPaidBy116.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy116.TabIndex = 2582
        Me.txtPaidBy116.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy116.Visible = False
        '
        'txtPaidBy115
        '
        Me.txtPaidBy115.Enabled = False
        Me.txtPaidBy115.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy115.Location = New System.Drawing.Point(762, 414)
        Me.txtPaidBy115.MaxLength = 0
        Me.txtPaidBy115.Name = "txtPaidBy115"
        Me.txtPaidBy115.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy115.TabIndex = 2581
        Me.txtPaidBy115.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy115.Visible = False
        '
        'txtPaidBy114
        '
        Me.txtPaidBy114.Enabled = False
        Me.txtPaidBy114.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy114.Location = New System.Drawing.Point(762, 390)
        Me.txtPaidBy114.MaxLength = 0
        Me.txtPaidBy114.Name = "txtPaidBy114"
        Me.txtPaidBy114.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy114.TabIndex = 2580
        Me.txtPaidBy114.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy114.Visible = False
        '
        'txtPaidBy113
        '
        Me.txtPaidBy113.Enabled = False
        Me.txtPaidBy113.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy113.Location = New System.Drawing.Point(762, 366)
        Me.txtPaidBy113.MaxLength = 0
        Me.txtPaidBy113.Name = "txtPaidBy113"
        Me.txtPaidBy113.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy113.TabIndex = 2579
        Me.txtPaidBy113.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy113.Visible = False
        '
        'txtPaidBy112
        '
        Me.txtPaidBy112.Enabled = False
        Me.txtPaidBy112.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy112.Location = New System.Drawing.Point(762, 342)
        Me.txtPaidBy112.MaxLength = 0
        Me.txtPaidBy112.Name = "txtPaidBy112"
        Me.txtPaidBy112.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy112.TabIndex = 2578
        Me.txtPaidBy112.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy112.Visible = False
        '
        'txtPaidBy111
        '
        Me.txtPaidBy111.Enabled = False
        Me.txtPaidBy111.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy111.Location = New System.Drawing.Point(762, 318)
        Me.txtPaidBy111.MaxLength = 0
        Me.txtPaidBy111.Name = "txtPaidBy111"
        Me.txtPaidBy111.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy111.TabIndex = 2577
        Me.txtPaidBy111.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy111.Visible = False
        '
        'txtPaidBy110
        '
        Me.txtPaidBy110.Enabled = False
        Me.txtPaidBy110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy110.Location = New System.Drawing.Point(762, 294)
        Me.txtPaidBy110.MaxLength = 0
        Me.txtPaidBy110.Name = "txtPaidBy110"
        Me.txtPaidBy110.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy110.TabIndex = 2576
        Me.txtPaidBy110.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy110.Visible = False
        '
        'txtPaidBy109
        '
        Me.txtPaidBy109.Enabled = False
        Me.txtPaidBy109.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy109.Location = New System.Drawing.Point(762, 270)
        Me.txtPaidBy109.MaxLength = 0
        Me.txtPaidBy109.Name = "txtPaidBy109"
        Me.txtPaidBy109.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy109.TabIndex = 2575
        Me.txtPaidBy109.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy109.Visible = False
        '
        'txtPaidBy108
        '
        Me.txtPaidBy108.Enabled = False
        Me.txtPaidBy108.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy108.Location = New System.Drawing.Point(762, 246)
        Me.txtPaidBy108.MaxLength = 0
        Me.txtPaidBy108.Name = "txtPaidBy108"
        Me.txtPaidBy108.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy108.TabIndex = 2574
        Me.txtPaidBy108.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy108.Visible = False
        '
        'txtPaidBy107
        '
        Me.txtPaidBy107.Enabled = False
        Me.txtPaidBy107.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy107.Location = New System.Drawing.Point(762, 222)
        Me.txtPaidBy107.MaxLength = 0
        Me.txtPaidBy107.Name = "txtPaidBy107"
        Me.txtPaidBy107.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy107.TabIndex = 2573
        Me.txtPaidBy107.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy107.Visible = False
        '
        'txtPaidBy106
        '
        Me.txtPaidBy106.Enabled = False
        Me.txtPaidBy106.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy106.Location = New System.Drawing.Point(762, 198)
        Me.txtPaidBy106.MaxLength = 0
        Me.txtPaidBy106.Name = "txtPaidBy106"
        Me.txtPaidBy106.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy106.TabIndex = 2572
        Me.txtPaidBy106.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy106.Visible = False
        '
        'txtPaidBy105
        '
        Me.txtPaidBy105.Enabled = False
        Me.txtPaidBy105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy105.Location = New System.Drawing.Point(762, 174)
        Me.txtPaidBy105.MaxLength = 0
        Me.txtPaidBy105.Name = "txtPaidBy105"
        Me.txtPaidBy105.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy105.TabIndex = 2571
        Me.txtPaidBy105.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy105.Visible = False
        '
        'txtPaidBy104
        '
        Me.txtPaidBy104.Enabled = False
        Me.txtPaidBy104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy104.Location = New System.Drawing.Point(762, 150)
        Me.txtPaidBy104.MaxLength = 0
        Me.txtPaidBy104.Name = "txtPaidBy104"
        Me.txtPaidBy104.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy104.TabIndex = 2570
        Me.txtPaidBy104.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy104.Visible = False
        '
        'txtPaidBy103
        '
        Me.txtPaidBy103.Enabled = False
        Me.txtPaidBy103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy103.Location = New System.Drawing.Point(762, 126)
        Me.txtPaidBy103.MaxLength = 0
        Me.txtPaidBy103.Name = "txtPaidBy103"
        Me.txtPaidBy103.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy103.TabIndex = 2569
        Me.txtPaidBy103.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy103.Visible = False
        '
        'txtPaidBy102
        '
        Me.txtPaidBy102.Enabled = False
        Me.txtPaidBy102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy102.Location = New System.Drawing.Point(762, 102)
        Me.txtPaidBy102.MaxLength = 0
        Me.txtPaidBy102.Name = "txtPaidBy102"
        Me.txtPaidBy102.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy102.TabIndex = 2568
        Me.txtPaidBy102.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy102.Visible = False
        '
        'txtPaidBy101
        '
        Me.txtPaidBy101.Enabled = False
        Me.txtPaidBy101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy101.Location = New System.Drawing.Point(762, 78)
        Me.txtPaidBy101.MaxLength = 0
        Me.txtPaidBy101.Name = "txtPaidBy101"
        Me.txtPaidBy101.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy101.TabIndex = 2567
        Me.txtPaidBy101.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy101.Visible = False
        '
        'txtAccountType120
        '
        Me.txtAccountType120.AcceptsReturn = True
        Me.txtAccountType120.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType120.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType120.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType120.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType120.Location = New System.Drawing.Point(946, 533)
        Me.txtAccountType120.MaxLength = 1
        Me.txtAccountType120.Name = "txtAccountType120"
        Me.txtAccountType120.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType120.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType120.TabIndex = 2566
        Me.txtAccountType120.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType119
        '
        Me.txtAccountType119.AcceptsReturn = True
        Me.txtAccountType119.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType119.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType119.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType119.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType119.Location = New System.Drawing.Point(946, 509)
        Me.txtAccountType119.MaxLength = 1
        Me.txtAccountType119.Name = "txtAccountType119"
        Me.txtAccountType119.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType119.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType119.TabIndex = 2565
        Me.txtAccountType119.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType118
        '
        Me.txtAccountType118.AcceptsReturn = True
        Me.txtAccountType118.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType118.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType118.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType118.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType118.Location = New System.Drawing.Point(946, 485)
        Me.txtAccountType118.MaxLength = 1
        Me.txtAccountType118.Name = "txtAccountType118"
        Me.txtAccountType118.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType118.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType118.TabIndex = 2564
        Me.txtAccountType118.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType117
        '
        Me.txtAccountType117.AcceptsReturn = True
        Me.txtAccountType117.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType117.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType117.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType117.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType117.Location = New System.Drawing.Point(946, 461)
        Me.txtAccountType117.MaxLength = 1
        Me.txtAccountType117.Name = "txtAccountType117"
        Me.txtAccountType117.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType117.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType117.TabIndex = 2563
        Me.txtAccountType117.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType116
        '
        Me.txtAccountType116.AcceptsReturn = True
        Me.txtAccountType116.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType116.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType116.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType116.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType116.Location = New System.Drawing.Point(946, 437)
        Me.txtAccountType116.MaxLength = 1
        Me.txtAccountType116.Name = "txtAccountType116"
        Me.txtAccountType116.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType116.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType116.TabIndex = 2562
        Me.txtAccountType116.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType115
        '
        Me.txtAccountType115.AcceptsReturn = True
        Me.txtAccountType115.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType115.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType115.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType115.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType115.Location = New System.Drawing.Point(946, 413)
        Me.txtAccountType115.MaxLength = 1
        Me.txtAccountType115.Name = "txtAccountType115"
        Me.txtAccountType115.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType115.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType115.TabIndex = 2561
        Me.txtAccountType115.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType114
        '
        Me.txtAccountType114.AcceptsReturn = True
        Me.txtAccountType114.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType114.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType114.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType114.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType114.Location = New System.Drawing.Point(946, 389)
        Me.txtAccountType114.MaxLength = 1
        Me.txtAccountType114.Name = "txtAccountType114"
        Me.txtAccountType114.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType114.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType114.TabIndex = 2560
        Me.txtAccountType114.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType113
        '
        Me.txtAccountType113.AcceptsReturn = True
        Me.txtAccountType113.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType113.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType113.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType113.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType113.Location = New System.Drawing.Point(946, 365)
        Me.txtAccountType113.MaxLength = 1
        Me.txtAccountType113.Name = "txtAccountType113"
        Me.txtAccountType113.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType113.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType113.TabIndex = 2559
        Me.txtAccountType113.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType112
        '
        Me.txtAccountType112.AcceptsReturn = True
        Me.txtAccountType112.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType112.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType112.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType112.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType112.Location = New System.Drawing.Point(946, 341)
        Me.txtAccountType112.MaxLength = 1
        Me.txtAccountType112.Name = "txtAccountType112"
        Me.txtAccountType112.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType112.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType112.TabIndex = 2558
        Me.txtAccountType112.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType111
        '
        Me.txtAccountType111.AcceptsReturn = True
        Me.txtAccountType111.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType111.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType111.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType111.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType111.Location = New System.Drawing.Point(946, 317)
        Me.txtAccountType111.MaxLength = 1
        Me.txtAccountType111.Name = "txtAccountType111"
        Me.txtAccountType111.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType111.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType111.TabIndex = 2557
        Me.txtAccountType111.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType110
        '
        Me.txtAccountType110.AcceptsReturn = True
        Me.txtAccountType110.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType110.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType110.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType110.Location = New System.Drawing.Point(946, 293)
        Me.txtAccountType110.MaxLength = 1
        Me.txtAccountType110.Name = "txtAccountType110"
        Me.txtAccountType110.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType110.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType110.TabIndex = 2556
        Me.txtAccountType110.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType109
        '
        Me.txtAccountType109.AcceptsReturn = True
        Me.txtAccountType109.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType109.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType109.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType109.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType109.Location = New System.Drawing.Point(946, 269)
        Me.txtAccountType109.MaxLength = 1
        Me.txtAccountType109.Name = "txtAccountType109"
        Me.txtAccountType109.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType109.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType109.TabIndex = 2555
        Me.txtAccountType109.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType108
        '
        Me.txtAccountType108.AcceptsReturn = True
        Me.txtAccountType108.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType108.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType108.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType108.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType108.Location = New System.Drawing.Point(946, 245)
        Me.txtAccountType108.MaxLength = 1
        Me.txtAccountType108.Name = "txtAccountType108"
        Me.txtAccountType108.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType108.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType108.TabIndex = 2554
        Me.txtAccountType108.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType107
        '
        Me.txtAccountType107.AcceptsReturn = True
        Me.txtAccountType107.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType107.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType107.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType107.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType107.Location = New System.Drawing.Point(946, 221)
        Me.txtAccountType107.MaxLength = 1
        Me.txtAccountType107.Name = "txtAccountType107"
        Me.txtAccountType107.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType107.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType107.TabIndex = 2553
        Me.txtAccountType107.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
    End Sub

End Class
