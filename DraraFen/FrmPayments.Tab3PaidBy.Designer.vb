Partial Class FrmPayments
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()
        Me.txtRecoveryFees21.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees21.TabIndex = 3
        Me.txtRecoveryFees21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDate21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate21.Location = New System.Drawing.Point(61, 76)
        Me.txtDate21.MaxLength = 10
        Me.txtDate21.Name = "txtDate21"
        Me.txtDate21.Size = New System.Drawing.Size(68, 20)
        Me.txtDate21.TabIndex = 0
        Me.txtDate21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCourtCosts21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts21.Location = New System.Drawing.Point(417, 76)
        Me.txtCourtCosts21.MaxLength = 16
        Me.txtCourtCosts21.Name = "txtCourtCosts21"
        Me.txtCourtCosts21.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts21.TabIndex = 5
        Me.txtCourtCosts21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCreditorFees21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees21.Location = New System.Drawing.Point(352, 76)
        Me.txtCreditorFees21.MaxLength = 16
        Me.txtCreditorFees21.Name = "txtCreditorFees21"
        Me.txtCreditorFees21.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees21.TabIndex = 4
        Me.txtCreditorFees21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtRebate21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate21.Location = New System.Drawing.Point(209, 76)
        Me.txtRebate21.MaxLength = 16
        Me.txtRebate21.Name = "txtRebate21"
        Me.txtRebate21.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate21.TabIndex = 2
        Me.txtRebate21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPayment21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment21.Location = New System.Drawing.Point(131, 76)
        Me.txtPayment21.MaxLength = 16
        Me.txtPayment21.Name = "txtPayment21"
        Me.txtPayment21.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment21.TabIndex = 1
        Me.txtPayment21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblInterestSince21.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince21.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince21.Location = New System.Drawing.Point(570, 76)
        Me.lblInterestSince21.Name = "lblInterestSince21"
        Me.lblInterestSince21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince21.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince21.TabIndex = 1686
        Me.lblInterestSince21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label48.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label48.Location = New System.Drawing.Point(355, 46)
        Me.Label48.Name = "Label48"
        Me.Label48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label48.Size = New System.Drawing.Size(54, 28)
        Me.Label48.TabIndex = 1687
        Me.Label48.Text = "Applied OJC Fees"
        Me.Label48.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label49.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label49.Location = New System.Drawing.Point(277, 46)
        Me.Label49.Name = "Label49"
        Me.Label49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label49.Size = New System.Drawing.Size(81, 28)
        Me.Label49.TabIndex = 1688
        Me.Label49.Text = "Applied to Recovery Fees"
        Me.Label49.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label50.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label50.Location = New System.Drawing.Point(214, 46)
        Me.Label50.Name = "Label50"
        Me.Label50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label50.Size = New System.Drawing.Size(62, 28)
        Me.Label50.TabIndex = 1689
        Me.Label50.Text = "Interest Rebate"
        Me.Label50.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label51.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label51.Location = New System.Drawing.Point(718, 46)
        Me.Label51.Name = "Label51"
        Me.Label51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label51.Size = New System.Drawing.Size(89, 28)
        Me.Label51.TabIndex = 1699
        Me.Label51.Text = "Must Check to Change Interest"
        Me.Label51.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label52.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label52.Location = New System.Drawing.Point(131, 59)
        Me.Label52.Name = "Label52"
        Me.Label52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label52.Size = New System.Drawing.Size(73, 17)
        Me.Label52.TabIndex = 1690
        Me.Label52.Text = "Payment"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.chkChangeRate21.AutoSize = True
        Me.chkChangeRate21.Location = New System.Drawing.Point(718, 78)
        Me.chkChangeRate21.Name = "chkChangeRate21"
        Me.chkChangeRate21.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate21.TabIndex = 1698
        Me.chkChangeRate21.TabStop = False
        Me.chkChangeRate21.Text = "Change Rate"
        Me.chkChangeRate21.UseVisualStyleBackColor = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label53.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label53.Location = New System.Drawing.Point(61, 59)
        Me.Label53.Name = "Label53"
        Me.Label53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label53.Size = New System.Drawing.Size(65, 17)
        Me.Label53.TabIndex = 1691
        Me.Label53.Text = "Date"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label54.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label54.Location = New System.Drawing.Point(653, 59)
        Me.Label54.Name = "Label54"
        Me.Label54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label54.Size = New System.Drawing.Size(60, 17)
        Me.Label54.TabIndex = 1697
        Me.Label54.Text = "APR"
        Me.Label54.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label55.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label55.Location = New System.Drawing.Point(415, 46)
        Me.Label55.Name = "Label55"
        Me.Label55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label55.Size = New System.Drawing.Size(64, 28)
        Me.Label55.TabIndex = 1692
        Me.Label55.Text = "Applied to Court Costs"
        Me.Label55.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.txtAPR21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR21.Location = New System.Drawing.Point(653, 76)
        Me.txtAPR21.MaxLength = 10
        Me.txtAPR21.Name = "txtAPR21"
        Me.txtAPR21.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR21.TabIndex = 1696
        Me.txtAPR21.TabStop = False
        Me.txtAPR21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label56.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label56.Location = New System.Drawing.Point(564, 46)
        Me.Label56.Name = "Label56"
        Me.Label56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label56.Size = New System.Drawing.Size(73, 28)
        Me.Label56.TabIndex = 1693
        Me.Label56.Text = "Interest Since Last Payment"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label57.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label57.Location = New System.Drawing.Point(498, 32)
        Me.Label57.Name = "Label57"
        Me.Label57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label57.Size = New System.Drawing.Size(64, 42)
        Me.Label57.TabIndex = 1695
        Me.Label57.Text = "Applied to Interest and Principal"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblTotalIntPrin21.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin21.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin21.Location = New System.Drawing.Point(500, 76)
        Me.lblTotalIntPrin21.Name = "lblTotalIntPrin21"
        Me.lblTotalIntPrin21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin21.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin21.TabIndex = 1694
        Me.lblTotalIntPrin21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.TabPage3.BackColor = System.Drawing.Color.Transparent
        Me.TabPage3.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabPage3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage3.Controls.Add(Me.txtPaidBy60)
        Me.TabPage3.Controls.Add(Me.txtPaidBy59)
        Me.TabPage3.Controls.Add(Me.txtPaidBy58)
        Me.TabPage3.Controls.Add(Me.txtPaidBy57)
        Me.TabPage3.Controls.Add(Me.txtPaidBy56)
        Me.TabPage3.Controls.Add(Me.txtPaidBy55)
        Me.TabPage3.Controls.Add(Me.txtPaidBy54)
        Me.TabPage3.Controls.Add(Me.txtPaidBy53)
        Me.TabPage3.Controls.Add(Me.txtPaidBy52)
        Me.TabPage3.Controls.Add(Me.txtPaidBy51)
        Me.TabPage3.Controls.Add(Me.txtPaidBy50)
        Me.TabPage3.Controls.Add(Me.txtPaidBy49)
        Me.TabPage3.Controls.Add(Me.txtPaidBy48)
        Me.TabPage3.Controls.Add(Me.txtPaidBy47)
        Me.TabPage3.Controls.Add(Me.txtPaidBy46)
        Me.TabPage3.Controls.Add(Me.txtPaidBy45)
        Me.TabPage3.Controls.Add(Me.txtPaidBy44)
        Me.TabPage3.Controls.Add(Me.txtPaidBy43)
        Me.TabPage3.Controls.Add(Me.txtPaidBy42)
        Me.TabPage3.Controls.Add(Me.txtPaidBy41)
        Me.TabPage3.Controls.Add(Me.txtAccountType60)
        Me.TabPage3.Controls.Add(Me.txtAccountType59)
        Me.TabPage3.Controls.Add(Me.txtAccountType58)
        Me.TabPage3.Controls.Add(Me.txtAccountType57)
        Me.TabPage3.Controls.Add(Me.txtAccountType56)
        Me.TabPage3.Controls.Add(Me.txtAccountType55)
        Me.TabPage3.Controls.Add(Me.txtAccountType54)
        Me.TabPage3.Controls.Add(Me.txtAccountType53)
        Me.TabPage3.Controls.Add(Me.txtAccountType52)
        Me.TabPage3.Controls.Add(Me.txtAccountType51)
        Me.TabPage3.Controls.Add(Me.txtAccountType50)
        Me.TabPage3.Controls.Add(Me.txtAccountType49)
        Me.TabPage3.Controls.Add(Me.txtAccountType48)
        Me.TabPage3.Controls.Add(Me.txtAccountType47)
        Me.TabPage3.Controls.Add(Me.txtAccountType46)
        Me.TabPage3.Controls.Add(Me.txtAccountType45)
        Me.TabPage3.Controls.Add(Me.txtAccountType44)
        Me.TabPage3.Controls.Add(Me.txtAccountType43)
        Me.TabPage3.Controls.Add(Me.txtAccountType42)
        Me.TabPage3.Controls.Add(Me.Label17)
        Me.TabPage3.Controls.Add(Me.txtAccountType41)
        Me.TabPage3.Controls.Add(Me.cboDebtorPay60)
        Me.TabPage3.Controls.Add(Me.cboDebtorPay59)
        Me.TabPage3.Controls.Add(Me.cboDebtorPay58)
        Me.TabPage3.Controls.Add(Me.cboDebtorPay57)
        Me.TabPage3.Controls.Add(Me.cboDebtorPay56)
        Me.TabPage3.Controls.Add(Me.cboDebtorPay55)
        Me.TabPage3.Controls.Add(Me.cboDebtorPay54)
        Me.TabPage3.Controls.Add(Me.cboDebtorPay53)
        Me.TabPage3.Controls.Add(Me.cboDebtorPay52)
        Me.TabPage3.Controls.Add(Me.cboDebtorPay51)
        Me.TabPage3.Controls.Add(Me.cboDebtorPay50)
        Me.TabPage3.Controls.Add(Me.cboDebtorPay49)
        Me.TabPage3.Controls.Add(Me.cboDebtorPay48)
        Me.TabPage3.Controls.Add(Me.cboDebtorPay47)
        Me.TabPage3.Controls.Add(Me.cboDebtorPay46)
        Me.TabPage3.Controls.Add(Me.cboDebtorPay45)
        Me.TabPage3.Controls.Add(Me.cboDebtorPay44)
        Me.TabPage3.Controls.Add(Me.cboDebtorPay43)
        Me.TabPage3.Controls.Add(Me.cboDebtorPay42)
        Me.TabPage3.Controls.Add(Me.Label15)
        Me.TabPage3.Controls.Add(Me.cboDebtorPay41)
        Me.TabPage3.Controls.Add(Me.Label9)
        Me.TabPage3.Controls.Add(Me.Label10)
        Me.TabPage3.Controls.Add(Me.Label11)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.chkDelete60)
        Me.TabPage3.Controls.Add(Me.txtRecoveryFees60)
        Me.TabPage3.Controls.Add(Me.txtDate60)
        Me.TabPage3.Controls.Add(Me.txtCourtCosts60)
        Me.TabPage3.Controls.Add(Me.txtCreditorFees60)
        Me.TabPage3.Controls.Add(Me.txtRebate60)
        Me.TabPage3.Controls.Add(Me.txtPayment60)
        Me.TabPage3.Controls.Add(Me.lblInterestSince60)
        Me.TabPage3.Controls.Add(Me.chkChangeRate60)
        Me.TabPage3.Controls.Add(Me.txtAPR60)
        Me.TabPage3.Controls.Add(Me.lblTotalIntPrin60)
        Me.TabPage3.Controls.Add(Me.chkDelete59)
        Me.TabPage3.Controls.Add(Me.txtRecoveryFees59)
        Me.TabPage3.Controls.Add(Me.txtDate59)
        Me.TabPage3.Controls.Add(Me.txtCourtCosts59)
        Me.TabPage3.Controls.Add(Me.txtCreditorFees59)
        Me.TabPage3.Controls.Add(Me.txtRebate59)
        Me.TabPage3.Controls.Add(Me.txtPayment59)
        Me.TabPage3.Controls.Add(Me.lblInterestSince59)
        Me.TabPage3.Controls.Add(Me.chkChangeRate59)
        Me.TabPage3.Controls.Add(Me.txtAPR59)
        Me.TabPage3.Controls.Add(Me.lblTotalIntPrin59)
        Me.TabPage3.Controls.Add(Me.chkDelete53)
        Me.TabPage3.Controls.Add(Me.chkDelete54)
        Me.TabPage3.Controls.Add(Me.chkDelete55)
        Me.TabPage3.Controls.Add(Me.chkDelete56)
        Me.TabPage3.Controls.Add(Me.chkDelete57)
        Me.TabPage3.Controls.Add(Me.chkDelete58)
        Me.TabPage3.Controls.Add(Me.chkDelete52)
        Me.TabPage3.Controls.Add(Me.chkDelete51)
        Me.TabPage3.Controls.Add(Me.txtRecoveryFees58)
        Me.TabPage3.Controls.Add(Me.txtDate58)
        Me.TabPage3.Controls.Add(Me.txtCourtCosts58)
        Me.TabPage3.Controls.Add(Me.txtCreditorFees58)
        Me.TabPage3.Controls.Add(Me.txtRebate58)
        Me.TabPage3.Controls.Add(Me.txtPayment58)
        Me.TabPage3.Controls.Add(Me.lblInterestSince58)
        Me.TabPage3.Controls.Add(Me.chkChangeRate58)
        Me.TabPage3.Controls.Add(Me.txtAPR58)
        Me.TabPage3.Controls.Add(Me.lblTotalIntPrin58)
        Me.TabPage3.Controls.Add(Me.txtRecoveryFees57)
        Me.TabPage3.Controls.Add(Me.txtDate57)
        Me.TabPage3.Controls.Add(Me.txtCourtCosts57)
        Me.TabPage3.Controls.Add(Me.txtCreditorFees57)
        Me.TabPage3.Controls.Add(Me.txtRebate57)
        Me.TabPage3.Controls.Add(Me.txtPayment57)
        Me.TabPage3.Controls.Add(Me.lblInterestSince57)
        Me.TabPage3.Controls.Add(Me.chkChangeRate57)
        Me.TabPage3.Controls.Add(Me.txtAPR57)
        Me.TabPage3.Controls.Add(Me.lblTotalIntPrin57)
        Me.TabPage3.Controls.Add(Me.txtRecoveryFees56)
        Me.TabPage3.Controls.Add(Me.txtDate56)
        Me.TabPage3.Controls.Add(Me.txtCourtCosts56)
        Me.TabPage3.Controls.Add(Me.txtCreditorFees56)
        Me.TabPage3.Controls.Add(Me.txtRebate56)
        Me.TabPage3.Controls.Add(Me.txtPayment56)
        Me.TabPage3.Controls.Add(Me.lblInterestSince56)
        Me.TabPage3.Controls.Add(Me.chkChangeRate56)
        Me.TabPage3.Controls.Add(Me.txtAPR56)
        Me.TabPage3.Controls.Add(Me.lblTotalIntPrin56)
        Me.TabPage3.Controls.Add(Me.txtRecoveryFees55)
        Me.TabPage3.Controls.Add(Me.txtDate55)
        Me.TabPage3.Controls.Add(Me.txtCourtCosts55)
        Me.TabPage3.Controls.Add(Me.txtCreditorFees55)
        Me.TabPage3.Controls.Add(Me.txtRebate55)
        Me.TabPage3.Controls.Add(Me.txtPayment55)
        Me.TabPage3.Controls.Add(Me.lblInterestSince55)
        Me.TabPage3.Controls.Add(Me.chkChangeRate55)
        Me.TabPage3.Controls.Add(Me.txtAPR55)
        Me.TabPage3.Controls.Add(Me.lblTotalIntPrin55)
        Me.TabPage3.Controls.Add(Me.txtRecoveryFees54)
        Me.TabPage3.Controls.Add(Me.txtDate54)
        Me.TabPage3.Controls.Add(Me.txtCourtCosts54)
        Me.TabPage3.Controls.Add(Me.txtCreditorFees54)
        Me.TabPage3.Controls.Add(Me.txtRebate54)
        Me.TabPage3.Controls.Add(Me.txtPayment54)
        Me.TabPage3.Controls.Add(Me.lblInterestSince54)
        Me.TabPage3.Controls.Add(Me.chkChangeRate54)
        Me.TabPage3.Controls.Add(Me.txtAPR54)
        Me.TabPage3.Controls.Add(Me.lblTotalIntPrin54)
        Me.TabPage3.Controls.Add(Me.txtRecoveryFees53)
        Me.TabPage3.Controls.Add(Me.txtDate53)
        Me.TabPage3.Controls.Add(Me.txtCourtCosts53)
        Me.TabPage3.Controls.Add(Me.txtCreditorFees53)
        Me.TabPage3.Controls.Add(Me.txtRebate53)
        Me.TabPage3.Controls.Add(Me.txtPayment53)
        Me.TabPage3.Controls.Add(Me.lblInterestSince53)
        Me.TabPage3.Controls.Add(Me.chkChangeRate53)
        Me.TabPage3.Controls.Add(Me.txtAPR53)
        Me.TabPage3.Controls.Add(Me.lblTotalIntPrin53)
        Me.TabPage3.Controls.Add(Me.txtRecoveryFees52)
        Me.TabPage3.Controls.Add(Me.txtDate52)
        Me.TabPage3.Controls.Add(Me.txtCourtCosts52)
        Me.TabPage3.Controls.Add(Me.txtCreditorFees52)
        Me.TabPage3.Controls.Add(Me.txtRebate52)
        Me.TabPage3.Controls.Add(Me.txtPayment52)
        Me.TabPage3.Controls.Add(Me.lblInterestSince52)
        Me.TabPage3.Controls.Add(Me.chkChangeRate52)
        Me.TabPage3.Controls.Add(Me.txtAPR52)
        Me.TabPage3.Controls.Add(Me.lblTotalIntPrin52)
        Me.TabPage3.Controls.Add(Me.txtRecoveryFees51)
        Me.TabPage3.Controls.Add(Me.txtDate51)
        Me.TabPage3.Controls.Add(Me.txtCourtCosts51)
        Me.TabPage3.Controls.Add(Me.txtCreditorFees51)
        Me.TabPage3.Controls.Add(Me.txtRebate51)
        Me.TabPage3.Controls.Add(Me.txtPayment51)
        Me.TabPage3.Controls.Add(Me.lblInterestSince51)
        Me.TabPage3.Controls.Add(Me.chkChangeRate51)
        Me.TabPage3.Controls.Add(Me.txtAPR51)
        Me.TabPage3.Controls.Add(Me.lblTotalIntPrin51)
        Me.TabPage3.Controls.Add(Me.Label38)
        Me.TabPage3.Controls.Add(Me.lblOwedCourtCosts3)
        Me.TabPage3.Controls.Add(Me.lblOwedCreditorFees3)
        Me.TabPage3.Controls.Add(Me.chkDelete43)
        Me.TabPage3.Controls.Add(Me.lblOwedRecoveryFees3)
        Me.TabPage3.Controls.Add(Me.chkDelete44)
        Me.TabPage3.Controls.Add(Me.chkDelete45)
        Me.TabPage3.Controls.Add(Me.chkDelete46)
        Me.TabPage3.Controls.Add(Me.chkDelete47)
        Me.TabPage3.Controls.Add(Me.chkDelete48)
        Me.TabPage3.Controls.Add(Me.chkDelete49)
        Me.TabPage3.Controls.Add(Me.chkDelete50)
        Me.TabPage3.Controls.Add(Me.chkDelete42)
        Me.TabPage3.Controls.Add(Me.Label42)
        Me.TabPage3.Controls.Add(Me.chkDelete41)
        Me.TabPage3.Controls.Add(Me.txtRecoveryFees50)
        Me.TabPage3.Controls.Add(Me.txtDate50)
        Me.TabPage3.Controls.Add(Me.txtCourtCosts50)
        Me.TabPage3.Controls.Add(Me.txtCreditorFees50)
        Me.TabPage3.Controls.Add(Me.txtRebate50)
        Me.TabPage3.Controls.Add(Me.txtPayment50)
        Me.TabPage3.Controls.Add(Me.lblInterestSince50)
        Me.TabPage3.Controls.Add(Me.chkChangeRate50)
        Me.TabPage3.Controls.Add(Me.txtAPR50)
        Me.TabPage3.Controls.Add(Me.lblTotalIntPrin50)
        Me.TabPage3.Controls.Add(Me.txtRecoveryFees49)
        Me.TabPage3.Controls.Add(Me.txtDate49)
        Me.TabPage3.Controls.Add(Me.txtCourtCosts49)
        Me.TabPage3.Controls.Add(Me.txtCreditorFees49)
        Me.TabPage3.Controls.Add(Me.txtRebate49)
        Me.TabPage3.Controls.Add(Me.txtPayment49)
        Me.TabPage3.Controls.Add(Me.lblInterestSince49)
        Me.TabPage3.Controls.Add(Me.chkChangeRate49)
        Me.TabPage3.Controls.Add(Me.txtAPR49)
        Me.TabPage3.Controls.Add(Me.lblTotalIntPrin49)
        Me.TabPage3.Controls.Add(Me.txtRecoveryFees48)
        Me.TabPage3.Controls.Add(Me.txtDate48)
        Me.TabPage3.Controls.Add(Me.txtCourtCosts48)
        Me.TabPage3.Controls.Add(Me.txtCreditorFees48)
        Me.TabPage3.Controls.Add(Me.txtRebate48)
        Me.TabPage3.Controls.Add(Me.txtPayment48)
        Me.TabPage3.Controls.Add(Me.lblInterestSince48)
        Me.TabPage3.Controls.Add(Me.chkChangeRate48)
        Me.TabPage3.Controls.Add(Me.txtAPR48)
        Me.TabPage3.Controls.Add(Me.lblTotalIntPrin48)
        Me.TabPage3.Controls.Add(Me.txtRecoveryFees47)
        Me.TabPage3.Controls.Add(Me.txtDate47)
        Me.TabPage3.Controls.Add(Me.txtCourtCosts47)
        Me.TabPage3.Controls.Add(Me.txtCreditorFees47)
        Me.TabPage3.Controls.Add(Me.txtRebate47)
        Me.TabPage3.Controls.Add(Me.txtPayment47)
        Me.TabPage3.Controls.Add(Me.lblInterestSince47)
        Me.TabPage3.Controls.Add(Me.chkChangeRate47)
        Me.TabPage3.Controls.Add(Me.txtAPR47)
        Me.TabPage3.Controls.Add(Me.lblTotalIntPrin47)
        Me.TabPage3.Controls.Add(Me.txtRecoveryFees46)
        Me.TabPage3.Controls.Add(Me.txtDate46)
        Me.TabPage3.Controls.Add(Me.txtCourtCosts46)
        Me.TabPage3.Controls.Add(Me.txtCreditorFees46)
        Me.TabPage3.Controls.Add(Me.txtRebate46)
        Me.TabPage3.Controls.Add(Me.txtPayment46)
        Me.TabPage3.Controls.Add(Me.lblInterestSince46)
        Me.TabPage3.Controls.Add(Me.chkChangeRate46)
        Me.TabPage3.Controls.Add(Me.txtAPR46)
        Me.TabPage3.Controls.Add(Me.lblTotalIntPrin46)
        Me.TabPage3.Controls.Add(Me.txtRecoveryFees45)
        Me.TabPage3.Controls.Add(Me.txtDate45)
        Me.TabPage3.Controls.Add(Me.txtCourtCosts45)
        Me.TabPage3.Controls.Add(Me.txtCreditorFees45)
        Me.TabPage3.Controls.Add(Me.txtRebate45)
        Me.TabPage3.Controls.Add(Me.txtPayment45)
        Me.TabPage3.Controls.Add(Me.lblInterestSince45)
        Me.TabPage3.Controls.Add(Me.chkChangeRate45)
        Me.TabPage3.Controls.Add(Me.txtAPR45)
        Me.TabPage3.Controls.Add(Me.lblTotalIntPrin45)
        Me.TabPage3.Controls.Add(Me.txtRecoveryFees44)
        Me.TabPage3.Controls.Add(Me.txtDate44)
        Me.TabPage3.Controls.Add(Me.txtCourtCosts44)
        Me.TabPage3.Controls.Add(Me.txtCreditorFees44)
        Me.TabPage3.Controls.Add(Me.txtRebate44)
        Me.TabPage3.Controls.Add(Me.txtPayment44)
        Me.TabPage3.Controls.Add(Me.lblInterestSince44)
        Me.TabPage3.Controls.Add(Me.chkChangeRate44)
        Me.TabPage3.Controls.Add(Me.txtAPR44)
        Me.TabPage3.Controls.Add(Me.lblTotalIntPrin44)
        Me.TabPage3.Controls.Add(Me.txtRecoveryFees43)
        Me.TabPage3.Controls.Add(Me.txtDate43)
        Me.TabPage3.Controls.Add(Me.txtCourtCosts43)
        Me.TabPage3.Controls.Add(Me.txtCreditorFees43)
        Me.TabPage3.Controls.Add(Me.txtRebate43)
        Me.TabPage3.Controls.Add(Me.txtPayment43)
        Me.TabPage3.Controls.Add(Me.lblInterestSince43)
        Me.TabPage3.Controls.Add(Me.chkChangeRate43)
        Me.TabPage3.Controls.Add(Me.txtAPR43)
        Me.TabPage3.Controls.Add(Me.lblTotalIntPrin43)
        Me.TabPage3.Controls.Add(Me.txtRecoveryFees42)
        Me.TabPage3.Controls.Add(Me.txtDate42)
        Me.TabPage3.Controls.Add(Me.txtCourtCosts42)
        Me.TabPage3.Controls.Add(Me.txtCreditorFees42)
        Me.TabPage3.Controls.Add(Me.txtRebate42)
        Me.TabPage3.Controls.Add(Me.txtPayment42)
        Me.TabPage3.Controls.Add(Me.lblInterestSince42)
        Me.TabPage3.Controls.Add(Me.chkChangeRate42)
        Me.TabPage3.Controls.Add(Me.txtAPR42)
        Me.TabPage3.Controls.Add(Me.lblTotalIntPrin42)
        Me.TabPage3.Controls.Add(Me.txtRecoveryFees41)
        Me.TabPage3.Controls.Add(Me.txtDate41)
        Me.TabPage3.Controls.Add(Me.txtCourtCosts41)
        Me.TabPage3.Controls.Add(Me.txtCreditorFees41)
        Me.TabPage3.Controls.Add(Me.txtRebate41)
        Me.TabPage3.Controls.Add(Me.txtPayment41)
        Me.TabPage3.Controls.Add(Me.lblInterestSince41)
        Me.TabPage3.Controls.Add(Me.Label72)
        Me.TabPage3.Controls.Add(Me.Label73)
        Me.TabPage3.Controls.Add(Me.Label74)
        Me.TabPage3.Controls.Add(Me.Label75)
        Me.TabPage3.Controls.Add(Me.Label76)
        Me.TabPage3.Controls.Add(Me.chkChangeRate41)
        Me.TabPage3.Controls.Add(Me.Label77)
        Me.TabPage3.Controls.Add(Me.Label78)
        Me.TabPage3.Controls.Add(Me.Label79)
        Me.TabPage3.Controls.Add(Me.txtAPR41)
        Me.TabPage3.Controls.Add(Me.Label80)
        Me.TabPage3.Controls.Add(Me.Label81)
        Me.TabPage3.Controls.Add(Me.lblTotalIntPrin41)
        Me.TabPage3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage3.Location = New System.Drawing.Point(4, 36)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(984, 558)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "  Page 3  "
        Me.TabPage3.UseVisualStyleBackColor = True
        Me.txtPaidBy60.Enabled = False
        Me.txtPaidBy60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy60.Location = New System.Drawing.Point(762, 533)
        Me.txtPaidBy60.MaxLength = 0
        Me.txtPaidBy60.Name = "txtPaidBy60"
        Me.txtPaidBy60.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy60.TabIndex = 1984
        Me.txtPaidBy60.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy60.Visible = False
        Me.txtPaidBy59.Enabled = False
        Me.txtPaidBy59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy59.Location = New System.Drawing.Point(762, 509)
        Me.txtPaidBy59.MaxLength = 0
        Me.txtPaidBy59.Name = "txtPaidBy59"
        Me.txtPaidBy59.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy59.TabIndex = 1983
        Me.txtPaidBy59.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy59.Visible = False
        Me.txtPaidBy58.Enabled = False
        Me.txtPaidBy58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy58.Location = New System.Drawing.Point(762, 485)
        Me.txtPaidBy58.MaxLength = 0
        Me.txtPaidBy58.Name = "txtPaidBy58"
        Me.txtPaidBy58.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy58.TabIndex = 1982
        Me.txtPaidBy58.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy58.Visible = False
        Me.txtPaidBy57.Enabled = False
        Me.txtPaidBy57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy57.Location = New System.Drawing.Point(762, 461)
        Me.txtPaidBy57.MaxLength = 0
        Me.txtPaidBy57.Name = "txtPaidBy57"
        Me.txtPaidBy57.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy57.TabIndex = 1981
        Me.txtPaidBy57.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy57.Visible = False
        Me.txtPaidBy56.Enabled = False
        Me.txtPaidBy56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy56.Location = New System.Drawing.Point(762, 436)
        Me.txtPaidBy56.MaxLength = 0
        Me.txtPaidBy56.Name = "txtPaidBy56"
        Me.txtPaidBy56.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy56.TabIndex = 1980
        Me.txtPaidBy56.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy56.Visible = False
        Me.txtPaidBy55.Enabled = False
        Me.txtPaidBy55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy55.Location = New System.Drawing.Point(762, 413)
        Me.txtPaidBy55.MaxLength = 0
        Me.txtPaidBy55.Name = "txtPaidBy55"
        Me.txtPaidBy55.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy55.TabIndex = 1979
        Me.txtPaidBy55.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy55.Visible = False
        Me.txtPaidBy54.Enabled = False
        Me.txtPaidBy54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy54.Location = New System.Drawing.Point(762, 389)
        Me.txtPaidBy54.MaxLength = 0
        Me.txtPaidBy54.Name = "txtPaidBy54"
        Me.txtPaidBy54.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy54.TabIndex = 1978
        Me.txtPaidBy54.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy54.Visible = False
        Me.txtPaidBy53.Enabled = False
        Me.txtPaidBy53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy53.Location = New System.Drawing.Point(762, 365)
        Me.txtPaidBy53.MaxLength = 0
        Me.txtPaidBy53.Name = "txtPaidBy53"
        Me.txtPaidBy53.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy53.TabIndex = 1977
        Me.txtPaidBy53.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy53.Visible = False
        Me.txtPaidBy52.Enabled = False
        Me.txtPaidBy52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy52.Location = New System.Drawing.Point(762, 341)
        Me.txtPaidBy52.MaxLength = 0
        Me.txtPaidBy52.Name = "txtPaidBy52"
        Me.txtPaidBy52.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy52.TabIndex = 1976
        Me.txtPaidBy52.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy52.Visible = False
        Me.txtPaidBy51.Enabled = False
        Me.txtPaidBy51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy51.Location = New System.Drawing.Point(762, 317)
        Me.txtPaidBy51.MaxLength = 0
        Me.txtPaidBy51.Name = "txtPaidBy51"
        Me.txtPaidBy51.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy51.TabIndex = 1975
        Me.txtPaidBy51.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy51.Visible = False
        Me.txtPaidBy50.Enabled = False
        Me.txtPaidBy50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy50.Location = New System.Drawing.Point(762, 293)
        Me.txtPaidBy50.MaxLength = 0
        Me.txtPaidBy50.Name = "txtPaidBy50"
        Me.txtPaidBy50.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy50.TabIndex = 1974
        Me.txtPaidBy50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy50.Visible = False
        Me.txtPaidBy49.Enabled = False
        Me.txtPaidBy49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy49.Location = New System.Drawing.Point(762, 269)
        Me.txtPaidBy49.MaxLength = 0
        Me.txtPaidBy49.Name = "txtPaidBy49"
        Me.txtPaidBy49.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy49.TabIndex = 1973
        Me.txtPaidBy49.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy49.Visible = False
        Me.txtPaidBy48.Enabled = False
        Me.txtPaidBy48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy48.Location = New System.Drawing.Point(762, 245)
        Me.txtPaidBy48.MaxLength = 0
        Me.txtPaidBy48.Name = "txtPaidBy48"
        Me.txtPaidBy48.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy48.TabIndex = 1972
        Me.txtPaidBy48.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy48.Visible = False
        Me.txtPaidBy47.Enabled = False
        Me.txtPaidBy47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy47.Location = New System.Drawing.Point(762, 221)
        Me.txtPaidBy47.MaxLength = 0
        Me.txtPaidBy47.Name = "txtPaidBy47"
        Me.txtPaidBy47.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy47.TabIndex = 1971
        Me.txtPaidBy47.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy47.Visible = False
        Me.txtPaidBy46.Enabled = False
        Me.txtPaidBy46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy46.Location = New System.Drawing.Point(762, 197)
        Me.txtPaidBy46.MaxLength = 0
        Me.txtPaidBy46.Name = "txtPaidBy46"
        Me.txtPaidBy46.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy46.TabIndex = 1970
        Me.txtPaidBy46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy46.Visible = False
        Me.txtPaidBy45.Enabled = False
        Me.txtPaidBy45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy45.Location = New System.Drawing.Point(762, 173)
        Me.txtPaidBy45.MaxLength = 0
        Me.txtPaidBy45.Name = "txtPaidBy45"
        Me.txtPaidBy45.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy45.TabIndex = 1969
        Me.txtPaidBy45.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy45.Visible = False
        Me.txtPaidBy44.Enabled = False
        Me.txtPaidBy44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy44.Location = New System.Drawing.Point(762, 149)
        Me.txtPaidBy44.MaxLength = 0
        Me.txtPaidBy44.Name = "txtPaidBy44"
        Me.txtPaidBy44.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy44.TabIndex = 1968
        Me.txtPaidBy44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy44.Visible = False
        Me.txtPaidBy43.Enabled = False
        Me.txtPaidBy43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy43.Location = New System.Drawing.Point(762, 125)
        Me.txtPaidBy43.MaxLength = 0
        Me.txtPaidBy43.Name = "txtPaidBy43"
        Me.txtPaidBy43.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy43.TabIndex = 1967
        Me.txtPaidBy43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy43.Visible = False
        Me.txtPaidBy42.Enabled = False
        Me.txtPaidBy42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy42.Location = New System.Drawing.Point(762, 101)
        Me.txtPaidBy42.MaxLength = 0
        Me.txtPaidBy42.Name = "txtPaidBy42"
        Me.txtPaidBy42.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy42.TabIndex = 1966
        Me.txtPaidBy42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy42.Visible = False
        Me.txtPaidBy41.Enabled = False
        Me.txtPaidBy41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy41.Location = New System.Drawing.Point(762, 77)
        Me.txtPaidBy41.MaxLength = 0
        Me.txtPaidBy41.Name = "txtPaidBy41"
        Me.txtPaidBy41.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy41.TabIndex = 1965
        Me.txtPaidBy41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy41.Visible = False
        Me.txtAccountType60.AcceptsReturn = True
        Me.txtAccountType60.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType60.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType60.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType60.Location = New System.Drawing.Point(946, 532)
        Me.txtAccountType60.MaxLength = 1
        Me.txtAccountType60.Name = "txtAccountType60"
        Me.txtAccountType60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType60.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType60.TabIndex = 1964
        Me.txtAccountType60.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAccountType59.AcceptsReturn = True
        Me.txtAccountType59.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType59.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType59.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType59.Location = New System.Drawing.Point(946, 508)
        Me.txtAccountType59.MaxLength = 1
        Me.txtAccountType59.Name = "txtAccountType59"
        Me.txtAccountType59.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType59.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType59.TabIndex = 1963
        Me.txtAccountType59.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAccountType58.AcceptsReturn = True
        Me.txtAccountType58.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType58.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType58.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType58.Location = New System.Drawing.Point(946, 484)
        Me.txtAccountType58.MaxLength = 1
        Me.txtAccountType58.Name = "txtAccountType58"
        Me.txtAccountType58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType58.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType58.TabIndex = 1962
        Me.txtAccountType58.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAccountType57.AcceptsReturn = True
        Me.txtAccountType57.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType57.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType57.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType57.Location = New System.Drawing.Point(946, 460)
        Me.txtAccountType57.MaxLength = 1
        Me.txtAccountType57.Name = "txtAccountType57"
        Me.txtAccountType57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType57.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType57.TabIndex = 1961
        Me.txtAccountType57.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAccountType56.AcceptsReturn = True
        Me.txtAccountType56.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType56.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType56.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType56.Location = New System.Drawing.Point(946, 436)
        Me.txtAccountType56.MaxLength = 1
        Me.txtAccountType56.Name = "txtAccountType56"
        Me.txtAccountType56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType56.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType56.TabIndex = 1960
        Me.txtAccountType56.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAccountType55.AcceptsReturn = True
        Me.txtAccountType55.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType55.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType55.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType55.Location = New System.Drawing.Point(946, 412)
        Me.txtAccountType55.MaxLength = 1
        Me.txtAccountType55.Name = "txtAccountType55"
        Me.txtAccountType55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType55.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType55.TabIndex = 1959
        Me.txtAccountType55.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAccountType54.AcceptsReturn = True
        Me.txtAccountType54.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType54.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType54.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType54.Location = New System.Drawing.Point(946, 388)
        Me.txtAccountType54.MaxLength = 1
        Me.txtAccountType54.Name = "txtAccountType54"
        Me.txtAccountType54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType54.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType54.TabIndex = 1958
        Me.txtAccountType54.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAccountType53.AcceptsReturn = True
        Me.txtAccountType53.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType53.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType53.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType53.Location = New System.Drawing.Point(946, 364)
        Me.txtAccountType53.MaxLength = 1
        Me.txtAccountType53.Name = "txtAccountType53"
        Me.txtAccountType53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType53.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType53.TabIndex = 1957
        Me.txtAccountType53.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAccountType52.AcceptsReturn = True
        Me.txtAccountType52.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType52.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType52.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType52.Location = New System.Drawing.Point(946, 340)
        Me.txtAccountType52.MaxLength = 1
        Me.txtAccountType52.Name = "txtAccountType52"
        Me.txtAccountType52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType52.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType52.TabIndex = 1956
        Me.txtAccountType52.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAccountType51.AcceptsReturn = True
        Me.txtAccountType51.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType51.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType51.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType51.Location = New System.Drawing.Point(946, 316)
        Me.txtAccountType51.MaxLength = 1
        Me.txtAccountType51.Name = "txtAccountType51"
        Me.txtAccountType51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType51.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType51.TabIndex = 1955
        Me.txtAccountType51.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAccountType50.AcceptsReturn = True
        Me.txtAccountType50.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType50.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType50.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType50.Location = New System.Drawing.Point(946, 292)
        Me.txtAccountType50.MaxLength = 1
        Me.txtAccountType50.Name = "txtAccountType50"
        Me.txtAccountType50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType50.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType50.TabIndex = 1954
        Me.txtAccountType50.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAccountType49.AcceptsReturn = True
        Me.txtAccountType49.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType49.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType49.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType49.Location = New System.Drawing.Point(946, 268)
        Me.txtAccountType49.MaxLength = 1
        Me.txtAccountType49.Name = "txtAccountType49"
        Me.txtAccountType49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType49.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType49.TabIndex = 1953
        Me.txtAccountType49.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAccountType48.AcceptsReturn = True
        Me.txtAccountType48.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType48.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType48.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType48.Location = New System.Drawing.Point(946, 244)
        Me.txtAccountType48.MaxLength = 1
        Me.txtAccountType48.Name = "txtAccountType48"
        Me.txtAccountType48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType48.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType48.TabIndex = 1952
        Me.txtAccountType48.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtAccountType47.AcceptsReturn = True
        Me.txtAccountType47.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType47.Cursor = System.Windows.Forms.Cursors.IBeam
    End Sub

End Class
