Partial Class FrmPayments
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart27()
        Me.TabPage8.Controls.Add(Me.txtAccountType149)
        Me.TabPage8.Controls.Add(Me.txtAccountType148)
        Me.TabPage8.Controls.Add(Me.txtAccountType147)
        Me.TabPage8.Controls.Add(Me.txtAccountType146)
        Me.TabPage8.Controls.Add(Me.txtAccountType145)
        Me.TabPage8.Controls.Add(Me.txtAccountType144)
        Me.TabPage8.Controls.Add(Me.txtAccountType143)
        Me.TabPage8.Controls.Add(Me.txtAccountType142)
        Me.TabPage8.Controls.Add(Me.Label209)
        Me.TabPage8.Controls.Add(Me.txtAccountType141)
        Me.TabPage8.Controls.Add(Me.cboDebtorPay160)
        Me.TabPage8.Controls.Add(Me.cboDebtorPay159)
        Me.TabPage8.Controls.Add(Me.cboDebtorPay158)
        Me.TabPage8.Controls.Add(Me.cboDebtorPay157)
        Me.TabPage8.Controls.Add(Me.cboDebtorPay156)
        Me.TabPage8.Controls.Add(Me.cboDebtorPay155)
        Me.TabPage8.Controls.Add(Me.cboDebtorPay154)
        Me.TabPage8.Controls.Add(Me.cboDebtorPay153)
        Me.TabPage8.Controls.Add(Me.cboDebtorPay152)
        Me.TabPage8.Controls.Add(Me.cboDebtorPay151)
        Me.TabPage8.Controls.Add(Me.cboDebtorPay150)
        Me.TabPage8.Controls.Add(Me.cboDebtorPay149)
        Me.TabPage8.Controls.Add(Me.cboDebtorPay148)
        Me.TabPage8.Controls.Add(Me.cboDebtorPay147)
        Me.TabPage8.Controls.Add(Me.cboDebtorPay146)
        Me.TabPage8.Controls.Add(Me.cboDebtorPay145)
        Me.TabPage8.Controls.Add(Me.cboDebtorPay144)
        Me.TabPage8.Controls.Add(Me.cboDebtorPay143)
        Me.TabPage8.Controls.Add(Me.cboDebtorPay142)
        Me.TabPage8.Controls.Add(Me.Label210)
        Me.TabPage8.Controls.Add(Me.cboDebtorPay141)
        Me.TabPage8.Controls.Add(Me.Label211)
        Me.TabPage8.Controls.Add(Me.Label212)
        Me.TabPage8.Controls.Add(Me.Label213)
        Me.TabPage8.Controls.Add(Me.Label214)
        Me.TabPage8.Controls.Add(Me.chkDelete160)
        Me.TabPage8.Controls.Add(Me.txtRecoveryFees160)
        Me.TabPage8.Controls.Add(Me.txtDate160)
        Me.TabPage8.Controls.Add(Me.txtCourtCosts160)
        Me.TabPage8.Controls.Add(Me.txtCreditorFees160)
        Me.TabPage8.Controls.Add(Me.txtRebate160)
        Me.TabPage8.Controls.Add(Me.txtPayment160)
        Me.TabPage8.Controls.Add(Me.lblInterestSince160)
        Me.TabPage8.Controls.Add(Me.chkChangeRate160)
        Me.TabPage8.Controls.Add(Me.txtAPR160)
        Me.TabPage8.Controls.Add(Me.lblTotalIntPrin160)
        Me.TabPage8.Controls.Add(Me.chkDelete159)
        Me.TabPage8.Controls.Add(Me.txtRecoveryFees159)
        Me.TabPage8.Controls.Add(Me.txtDate159)
        Me.TabPage8.Controls.Add(Me.txtCourtCosts159)
        Me.TabPage8.Controls.Add(Me.txtCreditorFees159)
        Me.TabPage8.Controls.Add(Me.txtRebate159)
        Me.TabPage8.Controls.Add(Me.txtPayment159)
        Me.TabPage8.Controls.Add(Me.lblInterestSince159)
        Me.TabPage8.Controls.Add(Me.chkChangeRate159)
        Me.TabPage8.Controls.Add(Me.txtAPR159)
        Me.TabPage8.Controls.Add(Me.lblTotalIntPrin159)
        Me.TabPage8.Controls.Add(Me.chkDelete153)
        Me.TabPage8.Controls.Add(Me.chkDelete154)
        Me.TabPage8.Controls.Add(Me.chkDelete155)
        Me.TabPage8.Controls.Add(Me.chkDelete156)
        Me.TabPage8.Controls.Add(Me.chkDelete157)
        Me.TabPage8.Controls.Add(Me.chkDelete158)
        Me.TabPage8.Controls.Add(Me.chkDelete152)
        Me.TabPage8.Controls.Add(Me.chkDelete151)
        Me.TabPage8.Controls.Add(Me.txtRecoveryFees158)
        Me.TabPage8.Controls.Add(Me.txtDate158)
        Me.TabPage8.Controls.Add(Me.txtCourtCosts158)
        Me.TabPage8.Controls.Add(Me.txtCreditorFees158)
        Me.TabPage8.Controls.Add(Me.txtRebate158)
        Me.TabPage8.Controls.Add(Me.txtPayment158)
        Me.TabPage8.Controls.Add(Me.lblInterestSince158)
        Me.TabPage8.Controls.Add(Me.chkChangeRate158)
        Me.TabPage8.Controls.Add(Me.txtAPR158)
        Me.TabPage8.Controls.Add(Me.lblTotalIntPrin158)
        Me.TabPage8.Controls.Add(Me.txtRecoveryFees157)
        Me.TabPage8.Controls.Add(Me.txtDate157)
        Me.TabPage8.Controls.Add(Me.txtCourtCosts157)
        Me.TabPage8.Controls.Add(Me.txtCreditorFees157)
        Me.TabPage8.Controls.Add(Me.txtRebate157)
        Me.TabPage8.Controls.Add(Me.txtPayment157)
        Me.TabPage8.Controls.Add(Me.lblInterestSince157)
        Me.TabPage8.Controls.Add(Me.chkChangeRate157)
        Me.TabPage8.Controls.Add(Me.txtAPR157)
        Me.TabPage8.Controls.Add(Me.lblTotalIntPrin157)
        Me.TabPage8.Controls.Add(Me.txtRecoveryFees156)
        Me.TabPage8.Controls.Add(Me.txtDate156)
        Me.TabPage8.Controls.Add(Me.txtCourtCosts156)
        Me.TabPage8.Controls.Add(Me.txtCreditorFees156)
        Me.TabPage8.Controls.Add(Me.txtRebate156)
        Me.TabPage8.Controls.Add(Me.txtPayment156)
        Me.TabPage8.Controls.Add(Me.lblInterestSince156)
        Me.TabPage8.Controls.Add(Me.chkChangeRate156)
        Me.TabPage8.Controls.Add(Me.txtAPR156)
        Me.TabPage8.Controls.Add(Me.lblTotalIntPrin156)
        Me.TabPage8.Controls.Add(Me.txtRecoveryFees155)
        Me.TabPage8.Controls.Add(Me.txtDate155)
        Me.TabPage8.Controls.Add(Me.txtCourtCosts155)
        Me.TabPage8.Controls.Add(Me.txtCreditorFees155)
        Me.TabPage8.Controls.Add(Me.txtRebate155)
        Me.TabPage8.Controls.Add(Me.txtPayment155)
        Me.TabPage8.Controls.Add(Me.lblInterestSince155)
        Me.TabPage8.Controls.Add(Me.chkChangeRate155)
        Me.TabPage8.Controls.Add(Me.txtAPR155)
        Me.TabPage8.Controls.Add(Me.lblTotalIntPrin155)
        Me.TabPage8.Controls.Add(Me.txtRecoveryFees154)
        Me.TabPage8.Controls.Add(Me.txtDate154)
        Me.TabPage8.Controls.Add(Me.txtCourtCosts154)
        Me.TabPage8.Controls.Add(Me.txtCreditorFees154)
        Me.TabPage8.Controls.Add(Me.txtRebate154)
        Me.TabPage8.Controls.Add(Me.txtPayment154)
        Me.TabPage8.Controls.Add(Me.lblInterestSince154)
        Me.TabPage8.Controls.Add(Me.chkChangeRate154)
        Me.TabPage8.Controls.Add(Me.txtAPR154)
        Me.TabPage8.Controls.Add(Me.lblTotalIntPrin154)
        Me.TabPage8.Controls.Add(Me.txtRecoveryFees153)
        Me.TabPage8.Controls.Add(Me.txtDate153)
        Me.TabPage8.Controls.Add(Me.txtCourtCosts153)
        Me.TabPage8.Controls.Add(Me.txtCreditorFees153)
        Me.TabPage8.Controls.Add(Me.txtRebate153)
        Me.TabPage8.Controls.Add(Me.txtPayment153)
        Me.TabPage8.Controls.Add(Me.lblInterestSince153)
        Me.TabPage8.Controls.Add(Me.chkChangeRate153)
        Me.TabPage8.Controls.Add(Me.txtAPR153)
        Me.TabPage8.Controls.Add(Me.lblTotalIntPrin153)
        Me.TabPage8.Controls.Add(Me.txtRecoveryFees152)
        Me.TabPage8.Controls.Add(Me.txtDate152)
        Me.TabPage8.Controls.Add(Me.txtCourtCosts152)
        Me.TabPage8.Controls.Add(Me.txtCreditorFees152)
        Me.TabPage8.Controls.Add(Me.txtRebate152)
        Me.TabPage8.Controls.Add(Me.txtPayment152)
        Me.TabPage8.Controls.Add(Me.lblInterestSince152)
        Me.TabPage8.Controls.Add(Me.chkChangeRate152)
        Me.TabPage8.Controls.Add(Me.txtAPR152)
        Me.TabPage8.Controls.Add(Me.lblTotalIntPrin152)
        Me.TabPage8.Controls.Add(Me.txtRecoveryFees151)
        Me.TabPage8.Controls.Add(Me.txtDate151)
        Me.TabPage8.Controls.Add(Me.txtCourtCosts151)
        Me.TabPage8.Controls.Add(Me.txtCreditorFees151)
        Me.TabPage8.Controls.Add(Me.txtRebate151)
        Me.TabPage8.Controls.Add(Me.txtPayment151)
        Me.TabPage8.Controls.Add(Me.lblInterestSince151)
        Me.TabPage8.Controls.Add(Me.chkChangeRate151)
        Me.TabPage8.Controls.Add(Me.txtAPR151)
        Me.TabPage8.Controls.Add(Me.lblTotalIntPrin151)
        Me.TabPage8.Controls.Add(Me.Label235)
        Me.TabPage8.Controls.Add(Me.lblOwedCourtCosts8)
        Me.TabPage8.Controls.Add(Me.lblOwedCreditorFees8)
        Me.TabPage8.Controls.Add(Me.chkDelete143)
        Me.TabPage8.Controls.Add(Me.lblOwedRecoveryFees8)
        Me.TabPage8.Controls.Add(Me.chkDelete144)
        Me.TabPage8.Controls.Add(Me.chkDelete145)
        Me.TabPage8.Controls.Add(Me.chkDelete146)
        Me.TabPage8.Controls.Add(Me.chkDelete147)
        Me.TabPage8.Controls.Add(Me.chkDelete148)
        Me.TabPage8.Controls.Add(Me.chkDelete149)
        Me.TabPage8.Controls.Add(Me.chkDelete150)
        Me.TabPage8.Controls.Add(Me.chkDelete142)
        Me.TabPage8.Controls.Add(Me.Label241)
        Me.TabPage8.Controls.Add(Me.chkDelete141)
        Me.TabPage8.Controls.Add(Me.txtRecoveryFees150)
        Me.TabPage8.Controls.Add(Me.txtDate150)
        Me.TabPage8.Controls.Add(Me.txtCourtCosts150)
        Me.TabPage8.Controls.Add(Me.txtCreditorFees150)
        Me.TabPage8.Controls.Add(Me.txtRebate150)
        Me.TabPage8.Controls.Add(Me.txtPayment150)
        Me.TabPage8.Controls.Add(Me.lblInterestSince150)
        Me.TabPage8.Controls.Add(Me.chkChangeRate150)
        Me.TabPage8.Controls.Add(Me.txtAPR150)
        Me.TabPage8.Controls.Add(Me.lblTotalIntPrin150)
        Me.TabPage8.Controls.Add(Me.txtRecoveryFees149)
        Me.TabPage8.Controls.Add(Me.txtDate149)
        Me.TabPage8.Controls.Add(Me.txtCourtCosts149)
        Me.TabPage8.Controls.Add(Me.txtCreditorFees149)
        Me.TabPage8.Controls.Add(Me.txtRebate149)
        Me.TabPage8.Controls.Add(Me.txtPayment149)
        Me.TabPage8.Controls.Add(Me.lblInterestSince149)
        Me.TabPage8.Controls.Add(Me.chkChangeRate149)
        Me.TabPage8.Controls.Add(Me.txtAPR149)
        Me.TabPage8.Controls.Add(Me.lblTotalIntPrin149)
        Me.TabPage8.Controls.Add(Me.txtRecoveryFees148)
        Me.TabPage8.Controls.Add(Me.txtDate148)
        Me.TabPage8.Controls.Add(Me.txtCourtCosts148)
        Me.TabPage8.Controls.Add(Me.txtCreditorFees148)
        Me.TabPage8.Controls.Add(Me.txtRebate148)
        Me.TabPage8.Controls.Add(Me.txtPayment148)
        Me.TabPage8.Controls.Add(Me.lblInterestSince148)
        Me.TabPage8.Controls.Add(Me.chkChangeRate148)
        Me.TabPage8.Controls.Add(Me.txtAPR148)
        Me.TabPage8.Controls.Add(Me.lblTotalIntPrin148)
        Me.TabPage8.Controls.Add(Me.txtRecoveryFees147)
        Me.TabPage8.Controls.Add(Me.txtDate147)
        Me.TabPage8.Controls.Add(Me.txtCourtCosts147)
        Me.TabPage8.Controls.Add(Me.txtCreditorFees147)
        Me.TabPage8.Controls.Add(Me.txtRebate147)
        Me.TabPage8.Controls.Add(Me.txtPayment147)
        Me.TabPage8.Controls.Add(Me.lblInterestSince147)
        Me.TabPage8.Controls.Add(Me.chkChangeRate147)
        Me.TabPage8.Controls.Add(Me.txtAPR147)
        Me.TabPage8.Controls.Add(Me.lblTotalIntPrin147)
        Me.TabPage8.Controls.Add(Me.txtRecoveryFees146)
        Me.TabPage8.Controls.Add(Me.txtDate146)
        Me.TabPage8.Controls.Add(Me.txtCourtCosts146)
        Me.TabPage8.Controls.Add(Me.txtCreditorFees146)
        Me.TabPage8.Controls.Add(Me.txtRebate146)
        Me.TabPage8.Controls.Add(Me.txtPayment146)
        Me.TabPage8.Controls.Add(Me.lblInterestSince146)
        Me.TabPage8.Controls.Add(Me.chkChangeRate146)
        Me.TabPage8.Controls.Add(Me.txtAPR146)
        Me.TabPage8.Controls.Add(Me.lblTotalIntPrin146)
        Me.TabPage8.Controls.Add(Me.txtRecoveryFees145)
        Me.TabPage8.Controls.Add(Me.txtDate145)
        Me.TabPage8.Controls.Add(Me.txtCourtCosts145)
        Me.TabPage8.Controls.Add(Me.txtCreditorFees145)
        Me.TabPage8.Controls.Add(Me.txtRebate145)
        Me.TabPage8.Controls.Add(Me.txtPayment145)
        Me.TabPage8.Controls.Add(Me.lblInterestSince145)
        Me.TabPage8.Controls.Add(Me.chkChangeRate145)
        Me.TabPage8.Controls.Add(Me.txtAPR145)
        Me.TabPage8.Controls.Add(Me.lblTotalIntPrin145)
        Me.TabPage8.Controls.Add(Me.txtRecoveryFees144)
        Me.TabPage8.Controls.Add(Me.txtDate144)
        Me.TabPage8.Controls.Add(Me.txtCourtCosts144)
        Me.TabPage8.Controls.Add(Me.txtCreditorFees144)
        Me.TabPage8.Controls.Add(Me.txtRebate144)
        Me.TabPage8.Controls.Add(Me.txtPayment144)
        Me.TabPage8.Controls.Add(Me.lblInterestSince144)
        Me.TabPage8.Controls.Add(Me.chkChangeRate144)
        Me.TabPage8.Controls.Add(Me.txtAPR144)
        Me.TabPage8.Controls.Add(Me.lblTotalIntPrin144)
        Me.TabPage8.Controls.Add(Me.txtRecoveryFees143)
        Me.TabPage8.Controls.Add(Me.txtDate143)
        Me.TabPage8.Controls.Add(Me.txtCourtCosts143)
        Me.TabPage8.Controls.Add(Me.txtCreditorFees143)
        Me.TabPage8.Controls.Add(Me.txtRebate143)
        Me.TabPage8.Controls.Add(Me.txtPayment143)
        Me.TabPage8.Controls.Add(Me.lblInterestSince143)
        Me.TabPage8.Controls.Add(Me.chkChangeRate143)
        Me.TabPage8.Controls.Add(Me.txtAPR143)
        Me.TabPage8.Controls.Add(Me.lblTotalIntPrin143)
        Me.TabPage8.Controls.Add(Me.txtRecoveryFees142)
        Me.TabPage8.Controls.Add(Me.txtDate142)
        Me.TabPage8.Controls.Add(Me.txtCourtCosts142)
        Me.TabPage8.Controls.Add(Me.txtCreditorFees142)
        Me.TabPage8.Controls.Add(Me.txtRebate142)
        Me.TabPage8.Controls.Add(Me.txtPayment142)
        Me.TabPage8.Controls.Add(Me.lblInterestSince142)
        Me.TabPage8.Controls.Add(Me.chkChangeRate142)
        Me.TabPage8.Controls.Add(Me.txtAPR142)
        Me.TabPage8.Controls.Add(Me.lblTotalIntPrin142)
        Me.TabPage8.Controls.Add(Me.txtRecoveryFees141)
        Me.TabPage8.Controls.Add(Me.txtDate141)
        Me.TabPage8.Controls.Add(Me.txtCourtCosts141)
        Me.TabPage8.Controls.Add(Me.txtCreditorFees141)
        Me.TabPage8.Controls.Add(Me.txtRebate141)
        Me.TabPage8.Controls.Add(Me.txtPayment141)
        Me.TabPage8.Controls.Add(Me.lblInterestSince141)
        Me.TabPage8.Controls.Add(Me.Label263)
        Me.TabPage8.Controls.Add(Me.Label264)
        Me.TabPage8.Controls.Add(Me.Label265)
        Me.TabPage8.Controls.Add(Me.Label266)
        Me.TabPage8.Controls.Add(Me.Label267)
        Me.TabPage8.Controls.Add(Me.chkChangeRate141)
        Me.TabPage8.Controls.Add(Me.Label268)
        Me.TabPage8.Controls.Add(Me.Label269)
        Me.TabPage8.Controls.Add(Me.Label270)
        Me.TabPage8.Controls.Add(Me.txtAPR141)
        Me.TabPage8.Controls.Add(Me.Label271)
        Me.TabPage8.Controls.Add(Me.Label272)
        Me.TabPage8.Controls.Add(Me.lblTotalIntPrin141)
        Me.TabPage8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage8.Location = New System.Drawing.Point(4, 36)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(984, 558)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "  Page 8  "
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'txtPaidBy160
        '
        Me.txtPaidBy160.Enabled = False
        Me.txtPaidBy160.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy160.Location = New System.Drawing.Point(762, 534)
        Me.txtPaidBy160.MaxLength = 0
        Me.txtPaidBy160.Name = "txtPaidBy160"
        Me.txtPaidBy160.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy160.TabIndex = 2586
        Me.txtPaidBy160.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy160.Visible = False
        '
        'txtPaidBy159
        '
        Me.txtPaidBy159.Enabled = False
        Me.txtPaidBy159.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy159.Location = New System.Drawing.Point(762, 510)
        Me.txtPaidBy159.MaxLength = 0
        Me.txtPaidBy159.Name = "txtPaidBy159"
        Me.txtPaidBy159.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy159.TabIndex = 2585
        Me.txtPaidBy159.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy159.Visible = False
        '
        'txtPaidBy158
        '
        Me.txtPaidBy158.Enabled = False
        Me.txtPaidBy158.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy158.Location = New System.Drawing.Point(762, 486)
        Me.txtPaidBy158.MaxLength = 0
        Me.txtPaidBy158.Name = "txtPaidBy158"
        Me.txtPaidBy158.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy158.TabIndex = 2584
        Me.txtPaidBy158.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy158.Visible = False
        '
        'txtPaidBy157
        '
        Me.txtPaidBy157.Enabled = False
        Me.txtPaidBy157.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy157.Location = New System.Drawing.Point(762, 462)
        Me.txtPaidBy157.MaxLength = 0
        Me.txtPaidBy157.Name = "txtPaidBy157"
        Me.txtPaidBy157.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy157.TabIndex = 2583
        Me.txtPaidBy157.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy157.Visible = False
        '
        'txtPaidBy156
        '
        Me.txtPaidBy156.Enabled = False
        Me.txtPaidBy156.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy156.Location = New System.Drawing.Point(762, 437)
        Me.txtPaidBy156.MaxLength = 0
        Me.txtPaidBy156.Name = "txtPaidBy156"
        Me.txtPaidBy156.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy156.TabIndex = 2582
        Me.txtPaidBy156.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy156.Visible = False
        '
        'txtPaidBy155
        '
        Me.txtPaidBy155.Enabled = False
        Me.txtPaidBy155.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy155.Location = New System.Drawing.Point(762, 414)
        Me.txtPaidBy155.MaxLength = 0
        Me.txtPaidBy155.Name = "txtPaidBy155"
        Me.txtPaidBy155.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy155.TabIndex = 2581
        Me.txtPaidBy155.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy155.Visible = False
        '
        'txtPaidBy154
        '
        Me.txtPaidBy154.Enabled = False
        Me.txtPaidBy154.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy154.Location = New System.Drawing.Point(762, 390)
        Me.txtPaidBy154.MaxLength = 0
        Me.txtPaidBy154.Name = "txtPaidBy154"
        Me.txtPaidBy154.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy154.TabIndex = 2580
        Me.txtPaidBy154.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy154.Visible = False
        '
        'txtPaidBy153
        '
        Me.txtPaidBy153.Enabled = False
        Me.txtPaidBy153.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy153.Location = New System.Drawing.Point(762, 366)
        Me.txtPaidBy153.MaxLength = 0
        Me.txtPaidBy153.Name = "txtPaidBy153"
        Me.txtPaidBy153.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy153.TabIndex = 2579
        Me.txtPaidBy153.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy153.Visible = False
        '
        'txtPaidBy152
        '
        Me.txtPaidBy152.Enabled = False
        Me.txtPaidBy152.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy152.Location = New System.Drawing.Point(762, 342)
        Me.txtPaidBy152.MaxLength = 0
        Me.txtPaidBy152.Name = "txtPaidBy152"
        Me.txtPaidBy152.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy152.TabIndex = 2578
        Me.txtPaidBy152.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy152.Visible = False
        '
        'txtPaidBy151
        '
        Me.txtPaidBy151.Enabled = False
        Me.txtPaidBy151.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy151.Location = New System.Drawing.Point(762, 318)
        Me.txtPaidBy151.MaxLength = 0
        Me.txtPaidBy151.Name = "txtPaidBy151"
        Me.txtPaidBy151.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy151.TabIndex = 2577
        Me.txtPaidBy151.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy151.Visible = False
        '
        'txtPaidBy150
        '
        Me.txtPaidBy150.Enabled = False
        Me.txtPaidBy150.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy150.Location = New System.Drawing.Point(762, 294)
        Me.txtPaidBy150.MaxLength = 0
        Me.txtPaidBy150.Name = "txtPaidBy150"
        Me.txtPaidBy150.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy150.TabIndex = 2576
        Me.txtPaidBy150.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy150.Visible = False
        '
        'txtPaidBy149
        '
        Me.txtPaidBy149.Enabled = False
        Me.txtPaidBy149.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy149.Location = New System.Drawing.Point(762, 270)
        Me.txtPaidBy149.MaxLength = 0
        Me.txtPaidBy149.Name = "txtPaidBy149"
        Me.txtPaidBy149.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy149.TabIndex = 2575
        Me.txtPaidBy149.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy149.Visible = False
        '
        'txtPaidBy148
        '
        Me.txtPaidBy148.Enabled = False
        Me.txtPaidBy148.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy148.Location = New System.Drawing.Point(762, 246)
        Me.txtPaidBy148.MaxLength = 0
        Me.txtPaidBy148.Name = "txtPaidBy148"
        Me.txtPaidBy148.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy148.TabIndex = 2574
        Me.txtPaidBy148.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy148.Visible = False
        '
        'txtPaidBy147
        '
        Me.txtPaidBy147.Enabled = False
        Me.txtPaidBy147.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy147.Location = New System.Drawing.Point(762, 222)
        Me.txtPaidBy147.MaxLength = 0
        Me.txtPaidBy147.Name = "txtPaidBy147"
        Me.txtPaidBy147.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy147.TabIndex = 2573
        Me.txtPaidBy147.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy147.Visible = False
        '
        'txtPaidBy146
        '
        Me.txtPaidBy146.Enabled = False
        Me.txtPaidBy146.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy146.Location = New System.Drawing.Point(762, 198)
        Me.txtPaidBy146.MaxLength = 0
        Me.txtPaidBy146.Name = "txtPaidBy146"
        Me.txtPaidBy146.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy146.TabIndex = 2572
        Me.txtPaidBy146.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy146.Visible = False
        '
        'txtPaidBy145
        '
        Me.txtPaidBy145.Enabled = False
        Me.txtPaidBy145.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy145.Location = New System.Drawing.Point(762, 174)
        Me.txtPaidBy145.MaxLength = 0
        Me.txtPaidBy145.Name = "txtPaidBy145"
        Me.txtPaidBy145.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy145.TabIndex = 2571
        Me.txtPaidBy145.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy145.Visible = False
        '
        'txtPaidBy144
        '
        Me.txtPaidBy144.Enabled = False
        Me.txtPaidBy144.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy144.Location = New System.Drawing.Point(762, 150)
        Me.txtPaidBy144.MaxLength = 0
        Me.txtPaidBy144.Name = "txtPaidBy144"
        Me.txtPaidBy144.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy144.TabIndex = 2570
        Me.txtPaidBy144.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy144.Visible = False
        '
        'txtPaidBy143
        '
        Me.txtPaidBy143.Enabled = False
        Me.txtPaidBy143.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy143.Location = New System.Drawing.Point(762, 126)
        Me.txtPaidBy143.MaxLength = 0
        Me.txtPaidBy143.Name = "txtPaidBy143"
        Me.txtPaidBy143.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy143.TabIndex = 2569
        Me.txtPaidBy143.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy143.Visible = False
        '
        'txtPaidBy142
        '
        Me.txtPaidBy142.Enabled = False
        Me.txtPaidBy142.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy142.Location = New System.Drawing.Point(762, 102)
        Me.txtPaidBy142.MaxLength = 0
        Me.txtPaidBy142.Name = "txtPaidBy142"
        Me.txtPaidBy142.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy142.TabIndex = 2568
        Me.txtPaidBy142.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy142.Visible = False
        '
        'txtPaidBy141
        '
        Me.txtPaidBy141.Enabled = False
        Me.txtPaidBy141.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy141.Location = New System.Drawing.Point(762, 78)
        Me.txtPaidBy141.MaxLength = 0
        Me.txtPaidBy141.Name = "txtPaidBy141"
        Me.txtPaidBy141.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy141.TabIndex = 2567
        Me.txtPaidBy141.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy141.Visible = False
        '
        'txtAccountType160
        '
        Me.txtAccountType160.AcceptsReturn = True
        Me.txtAccountType160.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType160.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType160.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType160.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType160.Location = New System.Drawing.Point(946, 533)
        Me.txtAccountType160.MaxLength = 1
        Me.txtAccountType160.Name = "txtAccountType160"
        Me.txtAccountType160.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType160.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType160.TabIndex = 2566
        Me.txtAccountType160.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType159
        '
        Me.txtAccountType159.AcceptsReturn = True
        Me.txtAccountType159.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType159.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType159.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType159.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType159.Location = New System.Drawing.Point(946, 509)
        Me.txtAccountType159.MaxLength = 1
        Me.txtAccountType159.Name = "txtAccountType159"
        Me.txtAccountType159.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType159.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType159.TabIndex = 2565
        Me.txtAccountType159.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType158
        '
        Me.txtAccountType158.AcceptsReturn = True
        Me.txtAccountType158.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType158.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType158.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType158.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType158.Location = New System.Drawing.Point(946, 485)
        Me.txtAccountType158.MaxLength = 1
        Me.txtAccountType158.Name = "txtAccountType158"
        Me.txtAccountType158.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType158.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType158.TabIndex = 2564
        Me.txtAccountType158.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType157
        '
        Me.txtAccountType157.AcceptsReturn = True
        Me.txtAccountType157.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType157.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType157.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType157.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType157.Location = New System.Drawing.Point(946, 461)
        Me.txtAccountType157.MaxLength = 1
        Me.txtAccountType157.Name = "txtAccountType157"
        Me.txtAccountType157.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType157.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType157.TabIndex = 2563
        Me.txtAccountType157.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType156
        '
        Me.txtAccountType156.AcceptsReturn = True
        Me.txtAccountType156.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType156.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType156.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType156.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType156.Location = New System.Drawing.Point(946, 437)
        Me.txtAccountType156.MaxLength = 1
        Me.txtAccountType156.Name = "txtAccountType156"
        Me.txtAccountType156.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType156.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType156.TabIndex = 2562
        Me.txtAccountType156.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType155
        '
        Me.txtAccountType155.AcceptsReturn = True
        Me.txtAccountType155.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType155.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType155.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType155.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType155.Location = New System.Drawing.Point(946, 413)
        Me.txtAccountType155.MaxLength = 1
        Me.txtAccountType155.Name = "txtAccountType155"
        Me.txtAccountType155.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType155.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType155.TabIndex = 2561
        Me.txtAccountType155.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType154
        '
        Me.txtAccountType154.AcceptsReturn = True
        Me.txtAccountType154.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType154.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType154.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType154.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType154.Location = New System.Drawing.Point(946, 389)
        Me.txtAccountType154.MaxLength = 1
        Me.txtAccountType154.Name = "txtAccountType154"
        Me.txtAccountType154.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType154.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType154.TabIndex = 2560
        Me.txtAccountType154.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType153
        '
        Me.txtAccountType153.AcceptsReturn = True
        Me.txtAccountType153.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType153.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType153.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType153.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType153.Location = New System.Drawing.Point(946, 365)
        Me.txtAccountType153.MaxLength = 1
        Me.txtAccountType153.Name = "txtAccountType153"
        Me.txtAccountType153.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType153.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType153.TabIndex = 2559
        Me.txtAccountType153.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType152
        '
        Me.txtAccountType152.AcceptsReturn = True
        Me.txtAccountType152.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType152.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType152.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType152.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType152.Location = New System.Drawing.Point(946, 341)
        Me.txtAccountType152.MaxLength = 1
        Me.txtAccountType152.Name = "txtAccountType152"
        Me.txtAccountType152.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType152.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType152.TabIndex = 2558
        Me.txtAccountType152.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType151
        '
        Me.txtAccountType151.AcceptsReturn = True
        Me.txtAccountType151.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType151.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType151.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType151.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType151.Location = New System.Drawing.Point(946, 317)
        Me.txtAccountType151.MaxLength = 1
        Me.txtAccountType151.Name = "txtAccountType151"
        Me.txtAccountType151.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType151.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType151.TabIndex = 2557
        Me.txtAccountType151.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType150
        '
        Me.txtAccountType150.AcceptsReturn = True
        Me.txtAccountType150.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType150.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType150.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType150.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType150.Location = New System.Drawing.Point(946, 293)
        Me.txtAccountType150.MaxLength = 1
        Me.txtAccountType150.Name = "txtAccountType150"
        Me.txtAccountType150.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType150.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType150.TabIndex = 2556
        Me.txtAccountType150.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType149
        '
        Me.txtAccountType149.AcceptsReturn = True
        Me.txtAccountType149.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType149.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType149.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType149.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType149.Location = New System.Drawing.Point(946, 269)
        Me.txtAccountType149.MaxLength = 1
        Me.txtAccountType149.Name = "txtAccountType149"
        Me.txtAccountType149.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType149.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType149.TabIndex = 2555
        Me.txtAccountType149.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType148
        '
        Me.txtAccountType148.AcceptsReturn = True
        Me.txtAccountType148.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType148.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType148.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType148.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType148.Location = New System.Drawing.Point(946, 245)
        Me.txtAccountType148.MaxLength = 1
        Me.txtAccountType148.Name = "txtAccountType148"
        Me.txtAccountType148.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType148.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType148.TabIndex = 2554
        Me.txtAccountType148.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType147
        '
        Me.txtAccountType147.AcceptsReturn = True
        Me.txtAccountType147.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType147.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType147.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType147.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType147.Location = New System.Drawing.Point(946, 221)
        Me.txtAccountType147.MaxLength = 1
        Me.txtAccountType147.Name = "txtAccountType147"
        Me.txtAccountType147.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType147.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType147.TabIndex = 2553
        Me.txtAccountType147.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType146
        '
        Me.txtAccountType146.AcceptsReturn = True
        Me.txtAccountType146.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType146.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType146.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType146.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType146.Location = New System.Drawing.Point(946, 197)
        Me.txtAccountType146.MaxLength = 1
        Me.txtAccountType146.Name = "txtAccountType146"
        Me.txtAccountType146.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType146.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType146.TabIndex = 2552
        Me.txtAccountType146.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType145
        '
        Me.txtAccountType145.AcceptsReturn = True
        Me.txtAccountType145.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType145.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType145.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType145.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType145.Location = New System.Drawing.Point(946, 173)
        Me.txtAccountType145.MaxLength = 1
        Me.txtAccountType145.Name = "txtAccountType145"
        Me.txtAccountType145.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType145.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType145.TabIndex = 2551
        Me.txtAccountType145.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType144
        '
        Me.txtAccountType144.AcceptsReturn = True
        Me.txtAccountType144.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType144.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType144.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType144.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType144.Location = New System.Drawing.Point(946, 149)
        Me.txtAccountType144.MaxLength = 1
        Me.txtAccountType144.Name = "txtAccountType144"
        Me.txtAccountType144.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType144.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType144.TabIndex = 2550
        Me.txtAccountType144.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType143
        '
        Me.txtAccountType143.AcceptsReturn = True
        Me.txtAccountType143.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType143.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType143.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType143.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType143.Location = New System.Drawing.Point(946, 125)
        Me.txtAccountType143.MaxLength = 1
        Me.txtAccountType143.Name = "txtAccountType143"
        Me.txtAccountType143.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType143.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType143.TabIndex = 2549
        Me.txtAccountType143.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType142
        '
        Me.txtAccountType142.AcceptsReturn = True
        Me.txtAccountType142.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType142.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType142.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType142.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType142.Location = New System.Drawing.Point(946, 101)
        Me.txtAccountType142.MaxLength = 1
        Me.txtAccountType142.Name = "txtAccountType142"
        Me.txtAccountType142.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType142.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType142.TabIndex = 2548
        Me.txtAccountType142.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label209
        '
        Me.Label209.BackColor = System.Drawing.Color.Transparent
        Me.Label209.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label209.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label209.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label209.Location = New System.Drawing.Point(931, 47)
        Me.Label209.Name = "Label209"
        Me.Label209.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label209.Size = New System.Drawing.Size(49, 28)
        Me.Label209.TabIndex = 2547
        Me.Label209.Text = "Account Type"
        Me.Label209.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAccountType141
        '
        Me.txtAccountType141.AcceptsReturn = True
        Me.txtAccountType141.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType141.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType141.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType141.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType141.Location = New System.Drawing.Point(946, 77)
        Me.txtAccountType141.MaxLength = 1
        Me.txtAccountType141.Name = "txtAccountType141"
        Me.txtAccountType141.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType141.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType141.TabIndex = 2546
        Me.txtAccountType141.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboDebtorPay160
        '
        Me.cboDebtorPay160.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay160.FormattingEnabled = True
        Me.cboDebtorPay160.Location = New System.Drawing.Point(813, 533)
        Me.cboDebtorPay160.Name = "cboDebtorPay160"
        Me.cboDebtorPay160.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay160.TabIndex = 2545
        Me.cboDebtorPay160.TabStop = False
        '
        'cboDebtorPay159
        '
        Me.cboDebtorPay159.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay159.FormattingEnabled = True
        Me.cboDebtorPay159.Location = New System.Drawing.Point(813, 509)
        Me.cboDebtorPay159.Name = "cboDebtorPay159"
        Me.cboDebtorPay159.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay159.TabIndex = 2544
        Me.cboDebtorPay159.TabStop = False
        '
        'cboDebtorPay158
        '
        Me.cboDebtorPay158.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay158.FormattingEnabled = True
        Me.cboDebtorPay158.Location = New System.Drawing.Point(813, 485)
        Me.cboDebtorPay158.Name = "cboDebtorPay158"
        Me.cboDebtorPay158.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay158.TabIndex = 2543
        Me.cboDebtorPay158.TabStop = False
        '
        'cboDebtorPay157
        '
        Me.cboDebtorPay157.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay157.FormattingEnabled = True
        Me.cboDebtorPay157.Location = New System.Drawing.Point(813, 461)
        Me.cboDebtorPay157.Name = "cboDebtorPay157"
        Me.cboDebtorPay157.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay157.TabIndex = 2542
        Me.cboDebtorPay157.TabStop = False
        '
        'cboDebtorPay156
        '
        Me.cboDebtorPay156.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay156.FormattingEnabled = True
        Me.cboDebtorPay156.Location = New System.Drawing.Point(813, 437)
        Me.cboDebtorPay156.Name = "cboDebtorPay156"
        Me.cboDebtorPay156.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay156.TabIndex = 2541
        Me.cboDebtorPay156.TabStop = False
        '
        'cboDebtorPay155
        '
        Me.cboDebtorPay155.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay155.FormattingEnabled = True
        Me.cboDebtorPay155.Location = New System.Drawing.Point(813, 413)
        Me.cboDebtorPay155.Name = "cboDebtorPay155"
        Me.cboDebtorPay155.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay155.TabIndex = 2540
        Me.cboDebtorPay155.TabStop = False
        '
        'cboDebtorPay154
        '
        Me.cboDebtorPay154.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay154.FormattingEnabled = True
        Me.cboDebtorPay154.Location = New System.Drawing.Point(813, 389)
        Me.cboDebtorPay154.Name = "cboDebtorPay154"
        Me.cboDebtorPay154.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay154.TabIndex = 2539
        Me.cboDebtorPay154.TabStop = False
        '
        'cboDebtorPay153
        '
        Me.cboDebtorPay153.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay153.FormattingEnabled = True
        Me.cboDebtorPay153.Location = New System.Drawing.Point(813, 365)
        Me.cboDebtorPay153.Name = "cboDebtorPay153"
        Me.cboDebtorPay153.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay153.TabIndex = 2538
        Me.cboDebtorPay153.TabStop = False
        '
        'cboDebtorPay152
        '
        Me.cboDebtorPay152.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay152.FormattingEnabled = True
        Me.cboDebtorPay152.Location = New System.Drawing.Point(813, 341)
        Me.cboDebtorPay152.Name = "cboDebtorPay152"
        Me.cboDebtorPay152.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay152.TabIndex = 2537
        Me.cboDebtorPay152.TabStop = False
        '
        'cboDebtorPay151
        '
        Me.cboDebtorPay151.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay151.FormattingEnabled = True
        Me.cboDebtorPay151.Location = New System.Drawing.Point(813, 317)
        Me.cboDebtorPay151.Name = "cboDebtorPay151"
        Me.cboDebtorPay151.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay151.TabIndex = 2536
        Me.cboDebtorPay151.TabStop = False
        '
        'cboDebtorPay150
        '
        Me.cboDebtorPay150.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay150.FormattingEnabled = True
        Me.cboDebtorPay150.Location = New System.Drawing.Point(813, 293)
        Me.cboDebtorPay150.Name = "cboDebtorPay150"
        Me.cboDebtorPay150.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay150.TabIndex = 2535
        Me.cboDebtorPay150.TabStop = False
        '
        'cboDebtorPay149
        '
        Me.cboDebtorPay149.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay149.FormattingEnabled = True
        Me.cboDebtorPay149.Location = New System.Drawing.Point(813, 269)
        Me.cboDebtorPay149.Name = "cboDebtorPay149"
        Me.cboDebtorPay149.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay149.TabIndex = 2534
        Me.cboDebtorPay149.TabStop = False
        '
        'cboDebtorPay148
        '
        Me.cboDebtorPay148.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay148.FormattingEnabled = True
        Me.cboDebtorPay148.Location = New System.Drawing.Point(813, 245)
        Me.cboDebtorPay148.Name = "cboDebtorPay148"
        Me.cboDebtorPay148.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay148.TabIndex = 2533
        Me.cboDebtorPay148.TabStop = False
        '
        'cboDebtorPay147
        '
        Me.cboDebtorPay147.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay147.FormattingEnabled = True
        Me.cboDebtorPay147.Location = New System.Drawing.Point(813, 221)
        Me.cboDebtorPay147.Name = "cboDebtorPay147"
        Me.cboDebtorPay147.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay147.TabIndex = 2532
        Me.cboDebtorPay147.TabStop = False
        '
        'cboDebtorPay146
        '
        Me.cboDebtorPay146.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay146.FormattingEnabled = True
        Me.cboDebtorPay146.Location = New System.Drawing.Point(813, 197)
        Me.cboDebtorPay146.Name = "cboDebtorPay146"
        Me.cboDebtorPay146.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay146.TabIndex = 2531
        Me.cboDebtorPay146.TabStop = False
        '
        'cboDebtorPay145
        '
        Me.cboDebtorPay145.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay145.FormattingEnabled = True
        Me.cboDebtorPay145.Location = New System.Drawing.Point(813, 173)
        Me.cboDebtorPay145.Name = "cboDebtorPay145"
        Me.cboDebtorPay145.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay145.TabIndex = 2530
        Me.cboDebtorPay145.TabStop = False

    End Sub

End Class
