Partial Class FrmPayments
	Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponentPart4()
		Me.TabPage1.Controls.Add(lblInterestSince14)
		Me.TabPage1.Controls.Add(chkChangeRate14)
		Me.TabPage1.Controls.Add(txtAPR14)
		Me.TabPage1.Controls.Add(lblTotalIntPrin14)
		Me.TabPage1.Controls.Add(txtRecoveryFees13)
		Me.TabPage1.Controls.Add(txtDate13)
		Me.TabPage1.Controls.Add(txtCourtCosts13)
		Me.TabPage1.Controls.Add(txtCreditorFees13)
		Me.TabPage1.Controls.Add(txtRebate13)
		Me.TabPage1.Controls.Add(txtPayment13)
		Me.TabPage1.Controls.Add(lblInterestSince13)
		Me.TabPage1.Controls.Add(chkChangeRate13)
		Me.TabPage1.Controls.Add(txtAPR13)
		Me.TabPage1.Controls.Add(lblTotalIntPrin13)
		Me.TabPage1.Controls.Add(txtRecoveryFees12)
		Me.TabPage1.Controls.Add(txtDate12)
		Me.TabPage1.Controls.Add(txtCourtCosts12)
		Me.TabPage1.Controls.Add(txtCreditorFees12)
		Me.TabPage1.Controls.Add(txtRebate12)
		Me.TabPage1.Controls.Add(txtPayment12)
		Me.TabPage1.Controls.Add(lblInterestSince12)
		Me.TabPage1.Controls.Add(chkChangeRate12)
		Me.TabPage1.Controls.Add(txtAPR12)
		Me.TabPage1.Controls.Add(lblTotalIntPrin12)
		Me.TabPage1.Controls.Add(txtRecoveryFees11)
		Me.TabPage1.Controls.Add(txtDate11)
		Me.TabPage1.Controls.Add(txtCourtCosts11)
		Me.TabPage1.Controls.Add(txtCreditorFees11)
		Me.TabPage1.Controls.Add(txtRebate11)
		Me.TabPage1.Controls.Add(txtPayment11)
		Me.TabPage1.Controls.Add(lblInterestSince11)
		Me.TabPage1.Controls.Add(chkChangeRate11)
		Me.TabPage1.Controls.Add(txtAPR11)
		Me.TabPage1.Controls.Add(lblTotalIntPrin11)
		Me.TabPage1.Controls.Add(Label22)
		Me.TabPage1.Controls.Add(lblOwedCourtCosts1)
		Me.TabPage1.Controls.Add(lblOwedCreditorFees1)
		Me.TabPage1.Controls.Add(chkDelete3)
		Me.TabPage1.Controls.Add(lblOwedRecoveryFees1)
		Me.TabPage1.Controls.Add(chkDelete4)
		Me.TabPage1.Controls.Add(chkDelete5)
		Me.TabPage1.Controls.Add(chkDelete6)
		Me.TabPage1.Controls.Add(chkDelete7)
		Me.TabPage1.Controls.Add(chkDelete8)
		Me.TabPage1.Controls.Add(chkDelete9)
		Me.TabPage1.Controls.Add(chkDelete10)
		Me.TabPage1.Controls.Add(chkDelete2)
		Me.TabPage1.Controls.Add(Label19)
		Me.TabPage1.Controls.Add(chkDelete1)
		Me.TabPage1.Controls.Add(txtRecoveryFees10)
		Me.TabPage1.Controls.Add(txtDate10)
		Me.TabPage1.Controls.Add(txtCourtCosts10)
		Me.TabPage1.Controls.Add(txtCreditorFees10)
		Me.TabPage1.Controls.Add(txtRebate10)
		Me.TabPage1.Controls.Add(txtPayment10)
		Me.TabPage1.Controls.Add(lblInterestSince10)
		Me.TabPage1.Controls.Add(chkChangeRate10)
		Me.TabPage1.Controls.Add(txtAPR10)
		Me.TabPage1.Controls.Add(lblTotalIntPrin10)
		Me.TabPage1.Controls.Add(txtRecoveryFees9)
		Me.TabPage1.Controls.Add(txtDate9)
		Me.TabPage1.Controls.Add(txtCourtCosts9)
		Me.TabPage1.Controls.Add(txtCreditorFees9)
		Me.TabPage1.Controls.Add(txtRebate9)
		Me.TabPage1.Controls.Add(txtPayment9)
		Me.TabPage1.Controls.Add(lblInterestSince9)
		Me.TabPage1.Controls.Add(chkChangeRate9)
		Me.TabPage1.Controls.Add(txtAPR9)
		Me.TabPage1.Controls.Add(lblTotalIntPrin9)
		Me.TabPage1.Controls.Add(txtRecoveryFees8)
		Me.TabPage1.Controls.Add(txtDate8)
		Me.TabPage1.Controls.Add(txtCourtCosts8)
		Me.TabPage1.Controls.Add(txtCreditorFees8)
		Me.TabPage1.Controls.Add(txtRebate8)
		Me.TabPage1.Controls.Add(txtPayment8)
		Me.TabPage1.Controls.Add(lblInterestSince8)
		Me.TabPage1.Controls.Add(chkChangeRate8)
		Me.TabPage1.Controls.Add(txtAPR8)
		Me.TabPage1.Controls.Add(lblTotalIntPrin8)
		Me.TabPage1.Controls.Add(txtRecoveryFees7)
		Me.TabPage1.Controls.Add(txtDate7)
		Me.TabPage1.Controls.Add(txtCourtCosts7)
		Me.TabPage1.Controls.Add(txtCreditorFees7)
		Me.TabPage1.Controls.Add(txtRebate7)
		Me.TabPage1.Controls.Add(txtPayment7)
		Me.TabPage1.Controls.Add(lblInterestSince7)
		Me.TabPage1.Controls.Add(chkChangeRate7)
		Me.TabPage1.Controls.Add(txtAPR7)
		Me.TabPage1.Controls.Add(lblTotalIntPrin7)
		Me.TabPage1.Controls.Add(txtRecoveryFees6)
		Me.TabPage1.Controls.Add(txtDate6)
		Me.TabPage1.Controls.Add(txtCourtCosts6)
		Me.TabPage1.Controls.Add(txtCreditorFees6)
		Me.TabPage1.Controls.Add(txtRebate6)
		Me.TabPage1.Controls.Add(txtPayment6)
		Me.TabPage1.Controls.Add(lblInterestSince6)
		Me.TabPage1.Controls.Add(chkChangeRate6)
		Me.TabPage1.Controls.Add(txtAPR6)
		Me.TabPage1.Controls.Add(lblTotalIntPrin6)
		Me.TabPage1.Controls.Add(txtRecoveryFees5)
		Me.TabPage1.Controls.Add(txtDate5)
		Me.TabPage1.Controls.Add(txtCourtCosts5)
		Me.TabPage1.Controls.Add(txtCreditorFees5)
		Me.TabPage1.Controls.Add(txtRebate5)
		Me.TabPage1.Controls.Add(txtPayment5)
		Me.TabPage1.Controls.Add(lblInterestSince5)
		Me.TabPage1.Controls.Add(chkChangeRate5)
		Me.TabPage1.Controls.Add(txtAPR5)
		Me.TabPage1.Controls.Add(lblTotalIntPrin5)
		Me.TabPage1.Controls.Add(txtRecoveryFees4)
		Me.TabPage1.Controls.Add(txtDate4)
		Me.TabPage1.Controls.Add(txtCourtCosts4)
		Me.TabPage1.Controls.Add(txtCreditorFees4)
		Me.TabPage1.Controls.Add(txtRebate4)
		Me.TabPage1.Controls.Add(txtPayment4)
		Me.TabPage1.Controls.Add(lblInterestSince4)
		Me.TabPage1.Controls.Add(chkChangeRate4)
		Me.TabPage1.Controls.Add(txtAPR4)
		Me.TabPage1.Controls.Add(lblTotalIntPrin4)
		Me.TabPage1.Controls.Add(txtRecoveryFees3)
		Me.TabPage1.Controls.Add(txtDate3)
		Me.TabPage1.Controls.Add(txtCourtCosts3)
		Me.TabPage1.Controls.Add(txtCreditorFees3)
		Me.TabPage1.Controls.Add(txtRebate3)
		Me.TabPage1.Controls.Add(txtPayment3)
		Me.TabPage1.Controls.Add(lblInterestSince3)
		Me.TabPage1.Controls.Add(chkChangeRate3)
		Me.TabPage1.Controls.Add(txtAPR3)
		Me.TabPage1.Controls.Add(lblTotalIntPrin3)
		Me.TabPage1.Controls.Add(txtRecoveryFees2)
		Me.TabPage1.Controls.Add(txtDate2)
		Me.TabPage1.Controls.Add(txtCourtCosts2)
		Me.TabPage1.Controls.Add(txtCreditorFees2)
		Me.TabPage1.Controls.Add(txtRebate2)
		Me.TabPage1.Controls.Add(txtPayment2)
		Me.TabPage1.Controls.Add(lblInterestSince2)
		Me.TabPage1.Controls.Add(chkChangeRate2)
		Me.TabPage1.Controls.Add(txtAPR2)
		Me.TabPage1.Controls.Add(lblTotalIntPrin2)
		Me.TabPage1.Controls.Add(txtRecoveryFees1)
		Me.TabPage1.Controls.Add(txtDate1)
		Me.TabPage1.Controls.Add(txtCourtCosts1)
		Me.TabPage1.Controls.Add(txtCreditorFees1)
		Me.TabPage1.Controls.Add(txtRebate1)
		Me.TabPage1.Controls.Add(txtPayment1)
		Me.TabPage1.Controls.Add(lblInterestSince1)
		Me.TabPage1.Controls.Add(Label301)
		Me.TabPage1.Controls.Add(Label302)
		Me.TabPage1.Controls.Add(Label303)
		Me.TabPage1.Controls.Add(Label85)
		Me.TabPage1.Controls.Add(Label304)
		Me.TabPage1.Controls.Add(chkChangeRate1)
		Me.TabPage1.Controls.Add(Label305)
		Me.TabPage1.Controls.Add(Label83)
		Me.TabPage1.Controls.Add(Label306)
		Me.TabPage1.Controls.Add(txtAPR1)
		Me.TabPage1.Controls.Add(Label307)
		Me.TabPage1.Controls.Add(Label338)
		Me.TabPage1.Controls.Add(lblTotalIntPrin1)
		Me.TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TabPage1.Location = New System.Drawing.Point(4, 36)
		Me.TabPage1.Name = "TabPage1"
		Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
		Me.TabPage1.Size = New System.Drawing.Size(984, 558)
		Me.TabPage1.TabIndex = 0
		Me.TabPage1.Text = "  Page 1  "
		Me.TabPage1.UseVisualStyleBackColor = True
		Me.cboPaidID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboPaidID.FormattingEnabled = True
		Me.cboPaidID.Location = New System.Drawing.Point(64, 6)
		Me.cboPaidID.Name = "cboPaidID"
		Me.cboPaidID.Size = New System.Drawing.Size(85, 21)
		Me.cboPaidID.TabIndex = 1558
		Me.cboPaidID.TabStop = False
		Me.cboPaidID.Visible = False
		Me.txtPaidBy20.AcceptsReturn = True
		Me.txtPaidBy20.Enabled = False
		Me.txtPaidBy20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPaidBy20.Location = New System.Drawing.Point(762, 533)
		Me.txtPaidBy20.MaxLength = 0
		Me.txtPaidBy20.Name = "txtPaidBy20"
		Me.txtPaidBy20.Size = New System.Drawing.Size(45, 20)
		Me.txtPaidBy20.TabIndex = 1745
		Me.txtPaidBy20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtPaidBy20.Visible = False
		Me.txtPaidBy19.Enabled = False
		Me.txtPaidBy19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPaidBy19.Location = New System.Drawing.Point(762, 509)
		Me.txtPaidBy19.MaxLength = 0
		Me.txtPaidBy19.Name = "txtPaidBy19"
		Me.txtPaidBy19.Size = New System.Drawing.Size(45, 20)
		Me.txtPaidBy19.TabIndex = 1744
		Me.txtPaidBy19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtPaidBy19.Visible = False
		Me.txtPaidBy18.Enabled = False
		Me.txtPaidBy18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPaidBy18.Location = New System.Drawing.Point(762, 485)
		Me.txtPaidBy18.MaxLength = 0
		Me.txtPaidBy18.Name = "txtPaidBy18"
		Me.txtPaidBy18.Size = New System.Drawing.Size(45, 20)
		Me.txtPaidBy18.TabIndex = 1743
		Me.txtPaidBy18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtPaidBy18.Visible = False
		Me.txtPaidBy17.Enabled = False
		Me.txtPaidBy17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPaidBy17.Location = New System.Drawing.Point(762, 461)
		Me.txtPaidBy17.MaxLength = 0
		Me.txtPaidBy17.Name = "txtPaidBy17"
		Me.txtPaidBy17.Size = New System.Drawing.Size(45, 20)
		Me.txtPaidBy17.TabIndex = 1742
		Me.txtPaidBy17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtPaidBy17.Visible = False
		Me.txtPaidBy16.Enabled = False
		Me.txtPaidBy16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPaidBy16.Location = New System.Drawing.Point(762, 437)
		Me.txtPaidBy16.MaxLength = 0
		Me.txtPaidBy16.Name = "txtPaidBy16"
		Me.txtPaidBy16.Size = New System.Drawing.Size(45, 20)
		Me.txtPaidBy16.TabIndex = 1741
		Me.txtPaidBy16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtPaidBy16.Visible = False
		Me.txtPaidBy15.Enabled = False
		Me.txtPaidBy15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPaidBy15.Location = New System.Drawing.Point(762, 413)
		Me.txtPaidBy15.MaxLength = 0
		Me.txtPaidBy15.Name = "txtPaidBy15"
		Me.txtPaidBy15.Size = New System.Drawing.Size(45, 20)
		Me.txtPaidBy15.TabIndex = 1740
		Me.txtPaidBy15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtPaidBy15.Visible = False
		Me.txtPaidBy14.Enabled = False
		Me.txtPaidBy14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPaidBy14.Location = New System.Drawing.Point(762, 389)
		Me.txtPaidBy14.MaxLength = 0
		Me.txtPaidBy14.Name = "txtPaidBy14"
		Me.txtPaidBy14.Size = New System.Drawing.Size(45, 20)
		Me.txtPaidBy14.TabIndex = 1739
		Me.txtPaidBy14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtPaidBy14.Visible = False
		Me.txtPaidBy13.Enabled = False
		Me.txtPaidBy13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPaidBy13.Location = New System.Drawing.Point(762, 365)
		Me.txtPaidBy13.MaxLength = 0
		Me.txtPaidBy13.Name = "txtPaidBy13"
		Me.txtPaidBy13.Size = New System.Drawing.Size(45, 20)
		Me.txtPaidBy13.TabIndex = 1738
		Me.txtPaidBy13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtPaidBy13.Visible = False
		Me.txtPaidBy12.Enabled = False
		Me.txtPaidBy12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPaidBy12.Location = New System.Drawing.Point(762, 341)
		Me.txtPaidBy12.MaxLength = 0
		Me.txtPaidBy12.Name = "txtPaidBy12"
		Me.txtPaidBy12.Size = New System.Drawing.Size(45, 20)
		Me.txtPaidBy12.TabIndex = 1737
		Me.txtPaidBy12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtPaidBy12.Visible = False
		Me.txtPaidBy11.Enabled = False
		Me.txtPaidBy11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPaidBy11.Location = New System.Drawing.Point(762, 317)
		Me.txtPaidBy11.MaxLength = 0
		Me.txtPaidBy11.Name = "txtPaidBy11"
		Me.txtPaidBy11.Size = New System.Drawing.Size(45, 20)
		Me.txtPaidBy11.TabIndex = 1736
		Me.txtPaidBy11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtPaidBy11.Visible = False
		Me.txtPaidBy10.Enabled = False
		Me.txtPaidBy10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPaidBy10.Location = New System.Drawing.Point(762, 293)
		Me.txtPaidBy10.MaxLength = 0
		Me.txtPaidBy10.Name = "txtPaidBy10"
		Me.txtPaidBy10.Size = New System.Drawing.Size(45, 20)
		Me.txtPaidBy10.TabIndex = 1735
		Me.txtPaidBy10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtPaidBy10.Visible = False
		Me.txtPaidBy9.Enabled = False
		Me.txtPaidBy9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPaidBy9.Location = New System.Drawing.Point(762, 269)
		Me.txtPaidBy9.MaxLength = 0
		Me.txtPaidBy9.Name = "txtPaidBy9"
		Me.txtPaidBy9.Size = New System.Drawing.Size(45, 20)
		Me.txtPaidBy9.TabIndex = 1734
		Me.txtPaidBy9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtPaidBy9.Visible = False
		Me.txtPaidBy8.Enabled = False
		Me.txtPaidBy8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPaidBy8.Location = New System.Drawing.Point(762, 245)
		Me.txtPaidBy8.MaxLength = 0
		Me.txtPaidBy8.Name = "txtPaidBy8"
		Me.txtPaidBy8.Size = New System.Drawing.Size(45, 20)
		Me.txtPaidBy8.TabIndex = 1733
		Me.txtPaidBy8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtPaidBy8.Visible = False
		Me.txtPaidBy7.Enabled = False
		Me.txtPaidBy7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPaidBy7.Location = New System.Drawing.Point(762, 221)
		Me.txtPaidBy7.MaxLength = 0
		Me.txtPaidBy7.Name = "txtPaidBy7"
		Me.txtPaidBy7.Size = New System.Drawing.Size(45, 20)
		Me.txtPaidBy7.TabIndex = 1732
		Me.txtPaidBy7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtPaidBy7.Visible = False
		Me.txtPaidBy6.Enabled = False
		Me.txtPaidBy6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPaidBy6.Location = New System.Drawing.Point(762, 197)
		Me.txtPaidBy6.MaxLength = 0
		Me.txtPaidBy6.Name = "txtPaidBy6"
		Me.txtPaidBy6.Size = New System.Drawing.Size(45, 20)
		Me.txtPaidBy6.TabIndex = 1731
		Me.txtPaidBy6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtPaidBy6.Visible = False
		Me.txtPaidBy5.Enabled = False
		Me.txtPaidBy5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPaidBy5.Location = New System.Drawing.Point(762, 173)
		Me.txtPaidBy5.MaxLength = 0
		Me.txtPaidBy5.Name = "txtPaidBy5"
		Me.txtPaidBy5.Size = New System.Drawing.Size(45, 20)
		Me.txtPaidBy5.TabIndex = 1730
		Me.txtPaidBy5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtPaidBy5.Visible = False
		Me.txtPaidBy4.Enabled = False
		Me.txtPaidBy4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPaidBy4.Location = New System.Drawing.Point(762, 149)
		Me.txtPaidBy4.MaxLength = 0
		Me.txtPaidBy4.Name = "txtPaidBy4"
		Me.txtPaidBy4.Size = New System.Drawing.Size(45, 20)
		Me.txtPaidBy4.TabIndex = 1729
		Me.txtPaidBy4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtPaidBy4.Visible = False
		Me.txtPaidBy3.Enabled = False
		Me.txtPaidBy3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPaidBy3.Location = New System.Drawing.Point(762, 125)
		Me.txtPaidBy3.MaxLength = 0
		Me.txtPaidBy3.Name = "txtPaidBy3"
		Me.txtPaidBy3.Size = New System.Drawing.Size(45, 20)
		Me.txtPaidBy3.TabIndex = 1728
		Me.txtPaidBy3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtPaidBy3.Visible = False
		Me.txtPaidBy2.Enabled = False
		Me.txtPaidBy2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPaidBy2.Location = New System.Drawing.Point(761, 101)
		Me.txtPaidBy2.MaxLength = 0
		Me.txtPaidBy2.Name = "txtPaidBy2"
		Me.txtPaidBy2.Size = New System.Drawing.Size(45, 20)
		Me.txtPaidBy2.TabIndex = 1727
		Me.txtPaidBy2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtPaidBy2.Visible = False
		Me.txtPaidBy1.Enabled = False
		Me.txtPaidBy1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPaidBy1.Location = New System.Drawing.Point(762, 77)
		Me.txtPaidBy1.MaxLength = 0
		Me.txtPaidBy1.Name = "txtPaidBy1"
		Me.txtPaidBy1.Size = New System.Drawing.Size(45, 20)
		Me.txtPaidBy1.TabIndex = 1726
		Me.txtPaidBy1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtPaidBy1.Visible = False
		Me.txtAccountType20.AcceptsReturn = True
		Me.txtAccountType20.BackColor = System.Drawing.SystemColors.Window
		Me.txtAccountType20.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAccountType20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAccountType20.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAccountType20.Location = New System.Drawing.Point(946, 532)
		Me.txtAccountType20.MaxLength = 1
		Me.txtAccountType20.Name = "txtAccountType20"
		Me.txtAccountType20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAccountType20.Size = New System.Drawing.Size(20, 20)
		Me.txtAccountType20.TabIndex = 140
		Me.txtAccountType20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtAccountType19.AcceptsReturn = True
		Me.txtAccountType19.BackColor = System.Drawing.SystemColors.Window
		Me.txtAccountType19.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAccountType19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAccountType19.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAccountType19.Location = New System.Drawing.Point(946, 508)
		Me.txtAccountType19.MaxLength = 1
		Me.txtAccountType19.Name = "txtAccountType19"
		Me.txtAccountType19.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAccountType19.Size = New System.Drawing.Size(20, 20)
		Me.txtAccountType19.TabIndex = 133
		Me.txtAccountType19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtAccountType18.AcceptsReturn = True
		Me.txtAccountType18.BackColor = System.Drawing.SystemColors.Window
		Me.txtAccountType18.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAccountType18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAccountType18.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAccountType18.Location = New System.Drawing.Point(946, 484)
		Me.txtAccountType18.MaxLength = 1
		Me.txtAccountType18.Name = "txtAccountType18"
		Me.txtAccountType18.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAccountType18.Size = New System.Drawing.Size(20, 20)
		Me.txtAccountType18.TabIndex = 126
		Me.txtAccountType18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtAccountType17.AcceptsReturn = True
		Me.txtAccountType17.BackColor = System.Drawing.SystemColors.Window
		Me.txtAccountType17.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAccountType17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAccountType17.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAccountType17.Location = New System.Drawing.Point(946, 460)
		Me.txtAccountType17.MaxLength = 1
		Me.txtAccountType17.Name = "txtAccountType17"
		Me.txtAccountType17.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAccountType17.Size = New System.Drawing.Size(20, 20)
		Me.txtAccountType17.TabIndex = 119
		Me.txtAccountType17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtAccountType16.AcceptsReturn = True
		Me.txtAccountType16.BackColor = System.Drawing.SystemColors.Window
		Me.txtAccountType16.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAccountType16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAccountType16.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAccountType16.Location = New System.Drawing.Point(946, 436)
		Me.txtAccountType16.MaxLength = 1
		Me.txtAccountType16.Name = "txtAccountType16"
		Me.txtAccountType16.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAccountType16.Size = New System.Drawing.Size(20, 20)
		Me.txtAccountType16.TabIndex = 112
		Me.txtAccountType16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtAccountType15.AcceptsReturn = True
		Me.txtAccountType15.BackColor = System.Drawing.SystemColors.Window
		Me.txtAccountType15.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAccountType15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAccountType15.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAccountType15.Location = New System.Drawing.Point(946, 412)
		Me.txtAccountType15.MaxLength = 1
		Me.txtAccountType15.Name = "txtAccountType15"
		Me.txtAccountType15.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAccountType15.Size = New System.Drawing.Size(20, 20)
		Me.txtAccountType15.TabIndex = 105
		Me.txtAccountType15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtAccountType14.AcceptsReturn = True
		Me.txtAccountType14.BackColor = System.Drawing.SystemColors.Window
		Me.txtAccountType14.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAccountType14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAccountType14.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAccountType14.Location = New System.Drawing.Point(946, 388)
		Me.txtAccountType14.MaxLength = 1
		Me.txtAccountType14.Name = "txtAccountType14"
		Me.txtAccountType14.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAccountType14.Size = New System.Drawing.Size(20, 20)
		Me.txtAccountType14.TabIndex = 98
		Me.txtAccountType14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtAccountType13.AcceptsReturn = True
		Me.txtAccountType13.BackColor = System.Drawing.SystemColors.Window
		Me.txtAccountType13.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAccountType13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAccountType13.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAccountType13.Location = New System.Drawing.Point(946, 364)
		Me.txtAccountType13.MaxLength = 1
		Me.txtAccountType13.Name = "txtAccountType13"
		Me.txtAccountType13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAccountType13.Size = New System.Drawing.Size(20, 20)
		Me.txtAccountType13.TabIndex = 91
		Me.txtAccountType13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtAccountType12.AcceptsReturn = True
		Me.txtAccountType12.BackColor = System.Drawing.SystemColors.Window
		Me.txtAccountType12.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAccountType12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAccountType12.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAccountType12.Location = New System.Drawing.Point(946, 340)
		Me.txtAccountType12.MaxLength = 1
		Me.txtAccountType12.Name = "txtAccountType12"
		Me.txtAccountType12.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAccountType12.Size = New System.Drawing.Size(20, 20)
		Me.txtAccountType12.TabIndex = 84
		Me.txtAccountType12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtAccountType11.AcceptsReturn = True
		Me.txtAccountType11.BackColor = System.Drawing.SystemColors.Window
		Me.txtAccountType11.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAccountType11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAccountType11.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAccountType11.Location = New System.Drawing.Point(946, 316)
		Me.txtAccountType11.MaxLength = 1
		Me.txtAccountType11.Name = "txtAccountType11"
		Me.txtAccountType11.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAccountType11.Size = New System.Drawing.Size(20, 20)
		Me.txtAccountType11.TabIndex = 77
		Me.txtAccountType11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtAccountType10.AcceptsReturn = True
		Me.txtAccountType10.BackColor = System.Drawing.SystemColors.Window
		Me.txtAccountType10.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAccountType10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAccountType10.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAccountType10.Location = New System.Drawing.Point(946, 292)
		Me.txtAccountType10.MaxLength = 1
		Me.txtAccountType10.Name = "txtAccountType10"
		Me.txtAccountType10.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAccountType10.Size = New System.Drawing.Size(20, 20)
		Me.txtAccountType10.TabIndex = 70
		Me.txtAccountType10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtAccountType9.AcceptsReturn = True
		Me.txtAccountType9.BackColor = System.Drawing.SystemColors.Window
		Me.txtAccountType9.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAccountType9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAccountType9.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAccountType9.Location = New System.Drawing.Point(946, 268)
		Me.txtAccountType9.MaxLength = 1
		Me.txtAccountType9.Name = "txtAccountType9"
		Me.txtAccountType9.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAccountType9.Size = New System.Drawing.Size(20, 20)
		Me.txtAccountType9.TabIndex = 63
		Me.txtAccountType9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtAccountType8.AcceptsReturn = True
		Me.txtAccountType8.BackColor = System.Drawing.SystemColors.Window
		Me.txtAccountType8.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAccountType8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAccountType8.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAccountType8.Location = New System.Drawing.Point(946, 244)
		Me.txtAccountType8.MaxLength = 1
		Me.txtAccountType8.Name = "txtAccountType8"
		Me.txtAccountType8.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAccountType8.Size = New System.Drawing.Size(20, 20)
		Me.txtAccountType8.TabIndex = 56
		Me.txtAccountType8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtAccountType7.AcceptsReturn = True
		Me.txtAccountType7.BackColor = System.Drawing.SystemColors.Window
		Me.txtAccountType7.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAccountType7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAccountType7.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAccountType7.Location = New System.Drawing.Point(946, 220)
		Me.txtAccountType7.MaxLength = 1
		Me.txtAccountType7.Name = "txtAccountType7"
		Me.txtAccountType7.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAccountType7.Size = New System.Drawing.Size(20, 20)
		Me.txtAccountType7.TabIndex = 49
		Me.txtAccountType7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtAccountType6.AcceptsReturn = True
		Me.txtAccountType6.BackColor = System.Drawing.SystemColors.Window
		Me.txtAccountType6.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAccountType6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAccountType6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAccountType6.Location = New System.Drawing.Point(946, 196)
		Me.txtAccountType6.MaxLength = 1
		Me.txtAccountType6.Name = "txtAccountType6"
		Me.txtAccountType6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAccountType6.Size = New System.Drawing.Size(20, 20)
		Me.txtAccountType6.TabIndex = 42
		Me.txtAccountType6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtAccountType5.AcceptsReturn = True
		Me.txtAccountType5.BackColor = System.Drawing.SystemColors.Window
		Me.txtAccountType5.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAccountType5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAccountType5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAccountType5.Location = New System.Drawing.Point(946, 172)
		Me.txtAccountType5.MaxLength = 1
		Me.txtAccountType5.Name = "txtAccountType5"
		Me.txtAccountType5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAccountType5.Size = New System.Drawing.Size(20, 20)
		Me.txtAccountType5.TabIndex = 35
		Me.txtAccountType5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtAccountType4.AcceptsReturn = True
		Me.txtAccountType4.BackColor = System.Drawing.SystemColors.Window
		Me.txtAccountType4.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAccountType4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAccountType4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAccountType4.Location = New System.Drawing.Point(946, 148)
		Me.txtAccountType4.MaxLength = 1
		Me.txtAccountType4.Name = "txtAccountType4"
		Me.txtAccountType4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAccountType4.Size = New System.Drawing.Size(20, 20)
		Me.txtAccountType4.TabIndex = 28
		Me.txtAccountType4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtAccountType3.AcceptsReturn = True
		Me.txtAccountType3.BackColor = System.Drawing.SystemColors.Window
		Me.txtAccountType3.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAccountType3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAccountType3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAccountType3.Location = New System.Drawing.Point(946, 124)
		Me.txtAccountType3.MaxLength = 1
		Me.txtAccountType3.Name = "txtAccountType3"
		Me.txtAccountType3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAccountType3.Size = New System.Drawing.Size(20, 20)
		Me.txtAccountType3.TabIndex = 21
		Me.txtAccountType3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtAccountType2.AcceptsReturn = True
		Me.txtAccountType2.BackColor = System.Drawing.SystemColors.Window
		Me.txtAccountType2.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAccountType2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAccountType2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAccountType2.Location = New System.Drawing.Point(946, 100)
		Me.txtAccountType2.MaxLength = 1
		Me.txtAccountType2.Name = "txtAccountType2"
		Me.txtAccountType2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAccountType2.Size = New System.Drawing.Size(20, 20)
		Me.txtAccountType2.TabIndex = 14
		Me.txtAccountType2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.Label60.BackColor = System.Drawing.Color.Transparent
		Me.Label60.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label60.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label60.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label60.Location = New System.Drawing.Point(931, 46)
		Me.Label60.Name = "Label60"
		Me.Label60.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label60.Size = New System.Drawing.Size(49, 28)
		Me.Label60.TabIndex = 1706
		Me.Label60.Text = "Account Type"
		Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.txtAccountType1.AcceptsReturn = True
		Me.txtAccountType1.BackColor = System.Drawing.SystemColors.Window
		Me.txtAccountType1.Cursor = System.Windows.Forms.Cursors.IBeam
		Me.txtAccountType1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAccountType1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.txtAccountType1.Location = New System.Drawing.Point(946, 76)
		Me.txtAccountType1.MaxLength = 1
		Me.txtAccountType1.Name = "txtAccountType1"
		Me.txtAccountType1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.txtAccountType1.Size = New System.Drawing.Size(20, 20)
		Me.txtAccountType1.TabIndex = 7
		Me.txtAccountType1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.cboDebtorPay20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboDebtorPay20.FormattingEnabled = True
		Me.cboDebtorPay20.Location = New System.Drawing.Point(813, 532)
		Me.cboDebtorPay20.Name = "cboDebtorPay20"
		Me.cboDebtorPay20.Size = New System.Drawing.Size(125, 21)
		Me.cboDebtorPay20.TabIndex = 1704
		Me.cboDebtorPay20.TabStop = False
		Me.cboDebtorPay19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboDebtorPay19.FormattingEnabled = True
		Me.cboDebtorPay19.Location = New System.Drawing.Point(813, 508)
		Me.cboDebtorPay19.Name = "cboDebtorPay19"
		Me.cboDebtorPay19.Size = New System.Drawing.Size(125, 21)
		Me.cboDebtorPay19.TabIndex = 1703
		Me.cboDebtorPay19.TabStop = False
		Me.cboDebtorPay18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboDebtorPay18.FormattingEnabled = True
		Me.cboDebtorPay18.Location = New System.Drawing.Point(813, 484)
		Me.cboDebtorPay18.Name = "cboDebtorPay18"
		Me.cboDebtorPay18.Size = New System.Drawing.Size(125, 21)
		Me.cboDebtorPay18.TabIndex = 1702
		Me.cboDebtorPay18.TabStop = False
		Me.cboDebtorPay17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboDebtorPay17.FormattingEnabled = True
		Me.cboDebtorPay17.Location = New System.Drawing.Point(813, 460)
		Me.cboDebtorPay17.Name = "cboDebtorPay17"
		Me.cboDebtorPay17.Size = New System.Drawing.Size(125, 21)
		Me.cboDebtorPay17.TabIndex = 1701
		Me.cboDebtorPay17.TabStop = False
		Me.cboDebtorPay16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboDebtorPay16.FormattingEnabled = True
		Me.cboDebtorPay16.Location = New System.Drawing.Point(813, 436)
		Me.cboDebtorPay16.Name = "cboDebtorPay16"
		Me.cboDebtorPay16.Size = New System.Drawing.Size(125, 21)
		Me.cboDebtorPay16.TabIndex = 1700
		Me.cboDebtorPay16.TabStop = False
		Me.cboDebtorPay15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboDebtorPay15.FormattingEnabled = True
		Me.cboDebtorPay15.Location = New System.Drawing.Point(813, 412)
		Me.cboDebtorPay15.Name = "cboDebtorPay15"
		Me.cboDebtorPay15.Size = New System.Drawing.Size(125, 21)
		Me.cboDebtorPay15.TabIndex = 1699
		Me.cboDebtorPay15.TabStop = False
		Me.cboDebtorPay14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboDebtorPay14.FormattingEnabled = True
		Me.cboDebtorPay14.Location = New System.Drawing.Point(813, 388)
		Me.cboDebtorPay14.Name = "cboDebtorPay14"
		Me.cboDebtorPay14.Size = New System.Drawing.Size(125, 21)
		Me.cboDebtorPay14.TabIndex = 1698
		Me.cboDebtorPay14.TabStop = False
		Me.cboDebtorPay13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboDebtorPay13.FormattingEnabled = True
		Me.cboDebtorPay13.Location = New System.Drawing.Point(813, 364)
		Me.cboDebtorPay13.Name = "cboDebtorPay13"
		Me.cboDebtorPay13.Size = New System.Drawing.Size(125, 21)
		Me.cboDebtorPay13.TabIndex = 1697
		Me.cboDebtorPay13.TabStop = False
		Me.cboDebtorPay12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboDebtorPay12.FormattingEnabled = True
		Me.cboDebtorPay12.Location = New System.Drawing.Point(813, 340)
		Me.cboDebtorPay12.Name = "cboDebtorPay12"
		Me.cboDebtorPay12.Size = New System.Drawing.Size(125, 21)
		Me.cboDebtorPay12.TabIndex = 1696
		Me.cboDebtorPay12.TabStop = False
		Me.cboDebtorPay11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboDebtorPay11.FormattingEnabled = True
		Me.cboDebtorPay11.Location = New System.Drawing.Point(813, 316)
		Me.cboDebtorPay11.Name = "cboDebtorPay11"
		Me.cboDebtorPay11.Size = New System.Drawing.Size(125, 21)
		Me.cboDebtorPay11.TabIndex = 1695
		Me.cboDebtorPay11.TabStop = False
		Me.cboDebtorPay10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboDebtorPay10.FormattingEnabled = True
		Me.cboDebtorPay10.Location = New System.Drawing.Point(813, 292)
		Me.cboDebtorPay10.Name = "cboDebtorPay10"
		Me.cboDebtorPay10.Size = New System.Drawing.Size(125, 21)
		Me.cboDebtorPay10.TabIndex = 1694
		Me.cboDebtorPay10.TabStop = False
		Me.cboDebtorPay9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboDebtorPay9.FormattingEnabled = True
		Me.cboDebtorPay9.Location = New System.Drawing.Point(813, 268)
		Me.cboDebtorPay9.Name = "cboDebtorPay9"
		Me.cboDebtorPay9.Size = New System.Drawing.Size(125, 21)
		Me.cboDebtorPay9.TabIndex = 1693
		Me.cboDebtorPay9.TabStop = False
		Me.cboDebtorPay8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboDebtorPay8.FormattingEnabled = True
		Me.cboDebtorPay8.Location = New System.Drawing.Point(813, 244)
		Me.cboDebtorPay8.Name = "cboDebtorPay8"
		Me.cboDebtorPay8.Size = New System.Drawing.Size(125, 21)
		Me.cboDebtorPay8.TabIndex = 1692
		Me.cboDebtorPay8.TabStop = False
		Me.cboDebtorPay7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboDebtorPay7.FormattingEnabled = True
		Me.cboDebtorPay7.Location = New System.Drawing.Point(813, 220)
		Me.cboDebtorPay7.Name = "cboDebtorPay7"
		Me.cboDebtorPay7.Size = New System.Drawing.Size(125, 21)
		Me.cboDebtorPay7.TabIndex = 1691
		Me.cboDebtorPay7.TabStop = False
		Me.cboDebtorPay6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboDebtorPay6.FormattingEnabled = True
		Me.cboDebtorPay6.Location = New System.Drawing.Point(813, 196)
		Me.cboDebtorPay6.Name = "cboDebtorPay6"
		Me.cboDebtorPay6.Size = New System.Drawing.Size(125, 21)
		Me.cboDebtorPay6.TabIndex = 1690
		Me.cboDebtorPay6.TabStop = False
		Me.cboDebtorPay5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboDebtorPay5.FormattingEnabled = True
		Me.cboDebtorPay5.Location = New System.Drawing.Point(813, 172)
		Me.cboDebtorPay5.Name = "cboDebtorPay5"
		Me.cboDebtorPay5.Size = New System.Drawing.Size(125, 21)
		Me.cboDebtorPay5.TabIndex = 1689
		Me.cboDebtorPay5.TabStop = False
		Me.cboDebtorPay4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboDebtorPay4.FormattingEnabled = True
		Me.cboDebtorPay4.Location = New System.Drawing.Point(813, 148)
		Me.cboDebtorPay4.Name = "cboDebtorPay4"
		Me.cboDebtorPay4.Size = New System.Drawing.Size(125, 21)
		Me.cboDebtorPay4.TabIndex = 1688
		Me.cboDebtorPay4.TabStop = False
		Me.cboDebtorPay3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboDebtorPay3.FormattingEnabled = True
		Me.cboDebtorPay3.Location = New System.Drawing.Point(813, 124)
		Me.cboDebtorPay3.Name = "cboDebtorPay3"
		Me.cboDebtorPay3.Size = New System.Drawing.Size(125, 21)
		Me.cboDebtorPay3.TabIndex = 1687
		Me.cboDebtorPay3.TabStop = False
		Me.cboDebtorPay2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboDebtorPay2.FormattingEnabled = True
		Me.cboDebtorPay2.Location = New System.Drawing.Point(813, 100)
		Me.cboDebtorPay2.Name = "cboDebtorPay2"
		Me.cboDebtorPay2.Size = New System.Drawing.Size(125, 21)
		Me.cboDebtorPay2.TabIndex = 1686
		Me.cboDebtorPay2.TabStop = False
		Me.Label13.BackColor = System.Drawing.Color.Transparent
		Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
		Me.Label13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
		Me.Label13.Location = New System.Drawing.Point(813, 59)
		Me.Label13.Name = "Label13"
		Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Label13.Size = New System.Drawing.Size(125, 17)
		Me.Label13.TabIndex = 1685
		Me.Label13.Text = "Payment Made By:"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
		Me.cboDebtorPay1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.cboDebtorPay1.FormattingEnabled = True
		Me.cboDebtorPay1.Location = New System.Drawing.Point(813, 76)
		Me.cboDebtorPay1.Name = "cboDebtorPay1"
		Me.cboDebtorPay1.Size = New System.Drawing.Size(125, 21)
		Me.cboDebtorPay1.TabIndex = 1684
		Me.cboDebtorPay1.TabStop = False
		Me.Label4.BackColor = System.Drawing.SystemColors.WindowText
		Me.Label4.Location = New System.Drawing.Point(26, 265)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(940, 2)
		Me.Label4.TabIndex = 1683
		Me.Label2.BackColor = System.Drawing.SystemColors.WindowText
		Me.Label2.Location = New System.Drawing.Point(26, 361)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(940, 2)
		Me.Label2.TabIndex = 1682
		Me.Label1.BackColor = System.Drawing.SystemColors.WindowText
		Me.Label1.Location = New System.Drawing.Point(26, 457)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(940, 2)
		Me.Label1.TabIndex = 1681
		Me.Label3.BackColor = System.Drawing.SystemColors.WindowText
		Me.Label3.Location = New System.Drawing.Point(26, 169)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(940, 2)
		Me.Label3.TabIndex = 1680
		Me.chkDelete20.AutoSize = True
		Me.chkDelete20.Location = New System.Drawing.Point(26, 535)
		Me.chkDelete20.Name = "chkDelete20"
		Me.chkDelete20.Size = New System.Drawing.Size(15, 14)
		Me.chkDelete20.TabIndex = 1679
		Me.chkDelete20.TabStop = False
		Me.chkDelete20.UseVisualStyleBackColor = True
		Me.txtRecoveryFees20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtRecoveryFees20.Location = New System.Drawing.Point(287, 532)
		Me.txtRecoveryFees20.MaxLength = 16
		Me.txtRecoveryFees20.Name = "txtRecoveryFees20"
		Me.txtRecoveryFees20.Size = New System.Drawing.Size(60, 20)
		Me.txtRecoveryFees20.TabIndex = 122
		Me.txtRecoveryFees20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtDate20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtDate20.Location = New System.Drawing.Point(61, 532)
		Me.txtDate20.MaxLength = 10
		Me.txtDate20.Name = "txtDate20"
		Me.txtDate20.Size = New System.Drawing.Size(68, 20)
		Me.txtDate20.TabIndex = 119
		Me.txtDate20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtCourtCosts20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCourtCosts20.Location = New System.Drawing.Point(417, 532)
		Me.txtCourtCosts20.MaxLength = 16
		Me.txtCourtCosts20.Name = "txtCourtCosts20"
		Me.txtCourtCosts20.Size = New System.Drawing.Size(60, 20)
		Me.txtCourtCosts20.TabIndex = 124
		Me.txtCourtCosts20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtCreditorFees20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtCreditorFees20.Location = New System.Drawing.Point(352, 532)
		Me.txtCreditorFees20.MaxLength = 16
		Me.txtCreditorFees20.Name = "txtCreditorFees20"
		Me.txtCreditorFees20.Size = New System.Drawing.Size(60, 20)
		Me.txtCreditorFees20.TabIndex = 123
		Me.txtCreditorFees20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtRebate20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtRebate20.Location = New System.Drawing.Point(209, 532)
		Me.txtRebate20.MaxLength = 16
		Me.txtRebate20.Name = "txtRebate20"
		Me.txtRebate20.Size = New System.Drawing.Size(73, 20)
		Me.txtRebate20.TabIndex = 121
		Me.txtRebate20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.txtPayment20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtPayment20.Location = New System.Drawing.Point(131, 532)
		Me.txtPayment20.MaxLength = 16
		Me.txtPayment20.Name = "txtPayment20"
		Me.txtPayment20.Size = New System.Drawing.Size(73, 20)
		Me.txtPayment20.TabIndex = 120
		Me.txtPayment20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.lblInterestSince20.BackColor = System.Drawing.SystemColors.Info
		Me.lblInterestSince20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblInterestSince20.Cursor = System.Windows.Forms.Cursors.Default
		Me.lblInterestSince20.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.lblInterestSince20.ForeColor = System.Drawing.SystemColors.ControlText
		Me.lblInterestSince20.Location = New System.Drawing.Point(570, 532)
		Me.lblInterestSince20.Name = "lblInterestSince20"
		Me.lblInterestSince20.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.lblInterestSince20.Size = New System.Drawing.Size(60, 19)
		Me.lblInterestSince20.TabIndex = 1675
		Me.lblInterestSince20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		Me.chkChangeRate20.AutoSize = True
		Me.chkChangeRate20.Location = New System.Drawing.Point(718, 534)
		Me.chkChangeRate20.Name = "chkChangeRate20"
		Me.chkChangeRate20.Size = New System.Drawing.Size(89, 17)
		Me.chkChangeRate20.TabIndex = 1678
		Me.chkChangeRate20.TabStop = False
		Me.chkChangeRate20.Text = "Change Rate"
		Me.chkChangeRate20.UseVisualStyleBackColor = True
		Me.txtAPR20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.txtAPR20.Location = New System.Drawing.Point(653, 532)
		Me.txtAPR20.MaxLength = 10
		Me.txtAPR20.Name = "txtAPR20"
		Me.txtAPR20.Size = New System.Drawing.Size(60, 20)
		Me.txtAPR20.TabIndex = 1677
		Me.txtAPR20.TabStop = False
		Me.txtAPR20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
		Me.lblTotalIntPrin20.BackColor = System.Drawing.SystemColors.Info
		Me.lblTotalIntPrin20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.lblTotalIntPrin20.Cursor = System.Windows.Forms.Cursors.Default
	End Sub
#End Region 
End Class
