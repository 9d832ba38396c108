Partial Class FrmPayments
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart17()
        Me.TabPage5.Controls.Add(Me.txtPayment97)
        Me.TabPage5.Controls.Add(Me.lblInterestSince97)
        Me.TabPage5.Controls.Add(Me.chkChangeRate97)
        Me.TabPage5.Controls.Add(Me.txtAPR97)
        Me.TabPage5.Controls.Add(Me.lblTotalIntPrin97)
        Me.TabPage5.Controls.Add(Me.txtRecoveryFees96)
        Me.TabPage5.Controls.Add(Me.txtDate96)
        Me.TabPage5.Controls.Add(Me.txtCourtCosts96)
        Me.TabPage5.Controls.Add(Me.txtCreditorFees96)
        Me.TabPage5.Controls.Add(Me.txtRebate96)
        Me.TabPage5.Controls.Add(Me.txtPayment96)
        Me.TabPage5.Controls.Add(Me.lblInterestSince96)
        Me.TabPage5.Controls.Add(Me.chkChangeRate96)
        Me.TabPage5.Controls.Add(Me.txtAPR96)
        Me.TabPage5.Controls.Add(Me.lblTotalIntPrin96)
        Me.TabPage5.Controls.Add(Me.txtRecoveryFees95)
        Me.TabPage5.Controls.Add(Me.txtDate95)
        Me.TabPage5.Controls.Add(Me.txtCourtCosts95)
        Me.TabPage5.Controls.Add(Me.txtCreditorFees95)
        Me.TabPage5.Controls.Add(Me.txtRebate95)
        Me.TabPage5.Controls.Add(Me.txtPayment95)
        Me.TabPage5.Controls.Add(Me.lblInterestSince95)
        Me.TabPage5.Controls.Add(Me.chkChangeRate95)
        Me.TabPage5.Controls.Add(Me.txtAPR95)
        Me.TabPage5.Controls.Add(Me.lblTotalIntPrin95)
        Me.TabPage5.Controls.Add(Me.txtRecoveryFees94)
        Me.TabPage5.Controls.Add(Me.txtDate94)
        Me.TabPage5.Controls.Add(Me.txtCourtCosts94)
        Me.TabPage5.Controls.Add(Me.txtCreditorFees94)
        Me.TabPage5.Controls.Add(Me.txtRebate94)
        Me.TabPage5.Controls.Add(Me.txtPayment94)
        Me.TabPage5.Controls.Add(Me.lblInterestSince94)
        Me.TabPage5.Controls.Add(Me.chkChangeRate94)
        Me.TabPage5.Controls.Add(Me.txtAPR94)
        Me.TabPage5.Controls.Add(Me.lblTotalIntPrin94)
        Me.TabPage5.Controls.Add(Me.txtRecoveryFees93)
        Me.TabPage5.Controls.Add(Me.txtDate93)
        Me.TabPage5.Controls.Add(Me.txtCourtCosts93)
        Me.TabPage5.Controls.Add(Me.txtCreditorFees93)
        Me.TabPage5.Controls.Add(Me.txtRebate93)
        Me.TabPage5.Controls.Add(Me.txtPayment93)
        Me.TabPage5.Controls.Add(Me.lblInterestSince93)
        Me.TabPage5.Controls.Add(Me.chkChangeRate93)
        Me.TabPage5.Controls.Add(Me.txtAPR93)
        Me.TabPage5.Controls.Add(Me.lblTotalIntPrin93)
        Me.TabPage5.Controls.Add(Me.txtRecoveryFees92)
        Me.TabPage5.Controls.Add(Me.txtDate92)
        Me.TabPage5.Controls.Add(Me.txtCourtCosts92)
        Me.TabPage5.Controls.Add(Me.txtCreditorFees92)
        Me.TabPage5.Controls.Add(Me.txtRebate92)
        Me.TabPage5.Controls.Add(Me.txtPayment92)
        Me.TabPage5.Controls.Add(Me.lblInterestSince92)
        Me.TabPage5.Controls.Add(Me.chkChangeRate92)
        Me.TabPage5.Controls.Add(Me.txtAPR92)
        Me.TabPage5.Controls.Add(Me.lblTotalIntPrin92)
        Me.TabPage5.Controls.Add(Me.txtRecoveryFees91)
        Me.TabPage5.Controls.Add(Me.txtDate91)
        Me.TabPage5.Controls.Add(Me.txtCourtCosts91)
        Me.TabPage5.Controls.Add(Me.txtCreditorFees91)
        Me.TabPage5.Controls.Add(Me.txtRebate91)
        Me.TabPage5.Controls.Add(Me.txtPayment91)
        Me.TabPage5.Controls.Add(Me.lblInterestSince91)
        Me.TabPage5.Controls.Add(Me.chkChangeRate91)
        Me.TabPage5.Controls.Add(Me.txtAPR91)
        Me.TabPage5.Controls.Add(Me.lblTotalIntPrin91)
        Me.TabPage5.Controls.Add(Me.Label135)
        Me.TabPage5.Controls.Add(Me.lblOwedCourtCosts5)
        Me.TabPage5.Controls.Add(Me.lblOwedCreditorFees5)
        Me.TabPage5.Controls.Add(Me.chkDelete83)
        Me.TabPage5.Controls.Add(Me.lblOwedRecoveryFees5)
        Me.TabPage5.Controls.Add(Me.chkDelete84)
        Me.TabPage5.Controls.Add(Me.chkDelete85)
        Me.TabPage5.Controls.Add(Me.chkDelete86)
        Me.TabPage5.Controls.Add(Me.chkDelete87)
        Me.TabPage5.Controls.Add(Me.chkDelete88)
        Me.TabPage5.Controls.Add(Me.chkDelete89)
        Me.TabPage5.Controls.Add(Me.chkDelete90)
        Me.TabPage5.Controls.Add(Me.chkDelete82)
        Me.TabPage5.Controls.Add(Me.Label139)
        Me.TabPage5.Controls.Add(Me.chkDelete81)
        Me.TabPage5.Controls.Add(Me.txtRecoveryFees90)
        Me.TabPage5.Controls.Add(Me.txtDate90)
        Me.TabPage5.Controls.Add(Me.txtCourtCosts90)
        Me.TabPage5.Controls.Add(Me.txtCreditorFees90)
        Me.TabPage5.Controls.Add(Me.txtRebate90)
        Me.TabPage5.Controls.Add(Me.txtPayment90)
        Me.TabPage5.Controls.Add(Me.lblInterestSince90)
        Me.TabPage5.Controls.Add(Me.chkChangeRate90)
        Me.TabPage5.Controls.Add(Me.txtAPR90)
        Me.TabPage5.Controls.Add(Me.lblTotalIntPrin90)
        Me.TabPage5.Controls.Add(Me.txtRecoveryFees89)
        Me.TabPage5.Controls.Add(Me.txtDate89)
        Me.TabPage5.Controls.Add(Me.txtCourtCosts89)
        Me.TabPage5.Controls.Add(Me.txtCreditorFees89)
        Me.TabPage5.Controls.Add(Me.txtRebate89)
        Me.TabPage5.Controls.Add(Me.txtPayment89)
        Me.TabPage5.Controls.Add(Me.lblInterestSince89)
        Me.TabPage5.Controls.Add(Me.chkChangeRate89)
        Me.TabPage5.Controls.Add(Me.txtAPR89)
        Me.TabPage5.Controls.Add(Me.lblTotalIntPrin89)
        Me.TabPage5.Controls.Add(Me.txtRecoveryFees88)
        Me.TabPage5.Controls.Add(Me.txtDate88)
        Me.TabPage5.Controls.Add(Me.txtCourtCosts88)
        Me.TabPage5.Controls.Add(Me.txtCreditorFees88)
        Me.TabPage5.Controls.Add(Me.txtRebate88)
        Me.TabPage5.Controls.Add(Me.txtPayment88)
        Me.TabPage5.Controls.Add(Me.lblInterestSince88)
        Me.TabPage5.Controls.Add(Me.chkChangeRate88)
        Me.TabPage5.Controls.Add(Me.txtAPR88)
        Me.TabPage5.Controls.Add(Me.lblTotalIntPrin88)
        Me.TabPage5.Controls.Add(Me.txtRecoveryFees87)
        Me.TabPage5.Controls.Add(Me.txtDate87)
        Me.TabPage5.Controls.Add(Me.txtCourtCosts87)
        Me.TabPage5.Controls.Add(Me.txtCreditorFees87)
        Me.TabPage5.Controls.Add(Me.txtRebate87)
        Me.TabPage5.Controls.Add(Me.txtPayment87)
        Me.TabPage5.Controls.Add(Me.lblInterestSince87)
        Me.TabPage5.Controls.Add(Me.chkChangeRate87)
        Me.TabPage5.Controls.Add(Me.txtAPR87)
        Me.TabPage5.Controls.Add(Me.lblTotalIntPrin87)
        Me.TabPage5.Controls.Add(Me.txtRecoveryFees86)
        Me.TabPage5.Controls.Add(Me.txtDate86)
        Me.TabPage5.Controls.Add(Me.txtCourtCosts86)
        Me.TabPage5.Controls.Add(Me.txtCreditorFees86)
        Me.TabPage5.Controls.Add(Me.txtRebate86)
        Me.TabPage5.Controls.Add(Me.txtPayment86)
        Me.TabPage5.Controls.Add(Me.lblInterestSince86)
        Me.TabPage5.Controls.Add(Me.chkChangeRate86)
        Me.TabPage5.Controls.Add(Me.txtAPR86)
        Me.TabPage5.Controls.Add(Me.lblTotalIntPrin86)
        Me.TabPage5.Controls.Add(Me.txtRecoveryFees85)
        Me.TabPage5.Controls.Add(Me.txtDate85)
        Me.TabPage5.Controls.Add(Me.txtCourtCosts85)
        Me.TabPage5.Controls.Add(Me.txtCreditorFees85)
        Me.TabPage5.Controls.Add(Me.txtRebate85)
        Me.TabPage5.Controls.Add(Me.txtPayment85)
        Me.TabPage5.Controls.Add(Me.lblInterestSince85)
        Me.TabPage5.Controls.Add(Me.chkChangeRate85)
        Me.TabPage5.Controls.Add(Me.txtAPR85)
        Me.TabPage5.Controls.Add(Me.lblTotalIntPrin85)
        Me.TabPage5.Controls.Add(Me.txtRecoveryFees84)
        Me.TabPage5.Controls.Add(Me.txtDate84)
        Me.TabPage5.Controls.Add(Me.txtCourtCosts84)
        Me.TabPage5.Controls.Add(Me.txtCreditorFees84)
        Me.TabPage5.Controls.Add(Me.txtRebate84)
        Me.TabPage5.Controls.Add(Me.txtPayment84)
        Me.TabPage5.Controls.Add(Me.lblInterestSince84)
        Me.TabPage5.Controls.Add(Me.chkChangeRate84)
        Me.TabPage5.Controls.Add(Me.txtAPR84)
        Me.TabPage5.Controls.Add(Me.lblTotalIntPrin84)
        Me.TabPage5.Controls.Add(Me.txtRecoveryFees83)
        Me.TabPage5.Controls.Add(Me.txtDate83)
        Me.TabPage5.Controls.Add(Me.txtCourtCosts83)
        Me.TabPage5.Controls.Add(Me.txtCreditorFees83)
        Me.TabPage5.Controls.Add(Me.txtRebate83)
        Me.TabPage5.Controls.Add(Me.txtPayment83)
        Me.TabPage5.Controls.Add(Me.lblInterestSince83)
        Me.TabPage5.Controls.Add(Me.chkChangeRate83)
        Me.TabPage5.Controls.Add(Me.txtAPR83)
        Me.TabPage5.Controls.Add(Me.lblTotalIntPrin83)
        Me.TabPage5.Controls.Add(Me.txtRecoveryFees82)
        Me.TabPage5.Controls.Add(Me.txtDate82)
        Me.TabPage5.Controls.Add(Me.txtCourtCosts82)
        Me.TabPage5.Controls.Add(Me.txtCreditorFees82)
        Me.TabPage5.Controls.Add(Me.txtRebate82)
        Me.TabPage5.Controls.Add(Me.txtPayment82)
        Me.TabPage5.Controls.Add(Me.lblInterestSince82)
        Me.TabPage5.Controls.Add(Me.chkChangeRate82)
        Me.TabPage5.Controls.Add(Me.txtAPR82)
        Me.TabPage5.Controls.Add(Me.lblTotalIntPrin82)
        Me.TabPage5.Controls.Add(Me.txtRecoveryFees81)
        Me.TabPage5.Controls.Add(Me.txtDate81)
        Me.TabPage5.Controls.Add(Me.txtCourtCosts81)
        Me.TabPage5.Controls.Add(Me.txtCreditorFees81)
        Me.TabPage5.Controls.Add(Me.txtRebate81)
        Me.TabPage5.Controls.Add(Me.txtPayment81)
        Me.TabPage5.Controls.Add(Me.lblInterestSince81)
        Me.TabPage5.Controls.Add(Me.Label159)
        Me.TabPage5.Controls.Add(Me.Label160)
        Me.TabPage5.Controls.Add(Me.Label161)
        Me.TabPage5.Controls.Add(Me.Label162)
        Me.TabPage5.Controls.Add(Me.Label163)
        Me.TabPage5.Controls.Add(Me.chkChangeRate81)
        Me.TabPage5.Controls.Add(Me.Label164)
        Me.TabPage5.Controls.Add(Me.Label165)
        Me.TabPage5.Controls.Add(Me.Label166)
        Me.TabPage5.Controls.Add(Me.txtAPR81)
        Me.TabPage5.Controls.Add(Me.Label167)
        Me.TabPage5.Controls.Add(Me.Label168)
        Me.TabPage5.Controls.Add(Me.lblTotalIntPrin81)
        Me.TabPage5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage5.Location = New System.Drawing.Point(4, 36)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(984, 558)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "  Page 5  "
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'txtPaidBy100
        '
        Me.txtPaidBy100.Enabled = False
        Me.txtPaidBy100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy100.Location = New System.Drawing.Point(762, 533)
        Me.txtPaidBy100.MaxLength = 0
        Me.txtPaidBy100.Name = "txtPaidBy100"
        Me.txtPaidBy100.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy100.TabIndex = 2285
        Me.txtPaidBy100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy100.Visible = False
        '
        'txtPaidBy99
        '
        Me.txtPaidBy99.Enabled = False
        Me.txtPaidBy99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy99.Location = New System.Drawing.Point(762, 509)
        Me.txtPaidBy99.MaxLength = 0
        Me.txtPaidBy99.Name = "txtPaidBy99"
        Me.txtPaidBy99.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy99.TabIndex = 2284
        Me.txtPaidBy99.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy99.Visible = False
        '
        'txtPaidBy98
        '
        Me.txtPaidBy98.Enabled = False
        Me.txtPaidBy98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy98.Location = New System.Drawing.Point(762, 485)
        Me.txtPaidBy98.MaxLength = 0
        Me.txtPaidBy98.Name = "txtPaidBy98"
        Me.txtPaidBy98.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy98.TabIndex = 2283
        Me.txtPaidBy98.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy98.Visible = False
        '
        'txtPaidBy97
        '
        Me.txtPaidBy97.Enabled = False
        Me.txtPaidBy97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy97.Location = New System.Drawing.Point(762, 461)
        Me.txtPaidBy97.MaxLength = 0
        Me.txtPaidBy97.Name = "txtPaidBy97"
        Me.txtPaidBy97.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy97.TabIndex = 2282
        Me.txtPaidBy97.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy97.Visible = False
        '
        'txtPaidBy96
        '
        Me.txtPaidBy96.Enabled = False
        Me.txtPaidBy96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy96.Location = New System.Drawing.Point(762, 436)
        Me.txtPaidBy96.MaxLength = 0
        Me.txtPaidBy96.Name = "txtPaidBy96"
        Me.txtPaidBy96.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy96.TabIndex = 2281
        Me.txtPaidBy96.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy96.Visible = False
        '
        'txtPaidBy95
        '
        Me.txtPaidBy95.Enabled = False
        Me.txtPaidBy95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy95.Location = New System.Drawing.Point(762, 413)
        Me.txtPaidBy95.MaxLength = 0
        Me.txtPaidBy95.Name = "txtPaidBy95"
        Me.txtPaidBy95.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy95.TabIndex = 2280
        Me.txtPaidBy95.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy95.Visible = False
        '
        'txtPaidBy94
        '
        Me.txtPaidBy94.Enabled = False
        Me.txtPaidBy94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy94.Location = New System.Drawing.Point(762, 389)
        Me.txtPaidBy94.MaxLength = 0
        Me.txtPaidBy94.Name = "txtPaidBy94"
        Me.txtPaidBy94.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy94.TabIndex = 2279
        Me.txtPaidBy94.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy94.Visible = False
        '
        'txtPaidBy93
        '
        Me.txtPaidBy93.Enabled = False
        Me.txtPaidBy93.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy93.Location = New System.Drawing.Point(762, 365)
        Me.txtPaidBy93.MaxLength = 0
        Me.txtPaidBy93.Name = "txtPaidBy93"
        Me.txtPaidBy93.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy93.TabIndex = 2278
        Me.txtPaidBy93.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy93.Visible = False
        '
        'txtPaidBy92
        '
        Me.txtPaidBy92.Enabled = False
        Me.txtPaidBy92.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy92.Location = New System.Drawing.Point(762, 341)
        Me.txtPaidBy92.MaxLength = 0
        Me.txtPaidBy92.Name = "txtPaidBy92"
        Me.txtPaidBy92.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy92.TabIndex = 2277
        Me.txtPaidBy92.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy92.Visible = False
        '
        'txtPaidBy91
        '
        Me.txtPaidBy91.Enabled = False
        Me.txtPaidBy91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy91.Location = New System.Drawing.Point(762, 317)
        Me.txtPaidBy91.MaxLength = 0
        Me.txtPaidBy91.Name = "txtPaidBy91"
        Me.txtPaidBy91.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy91.TabIndex = 2276
        Me.txtPaidBy91.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy91.Visible = False
        '
        'txtPaidBy90
        '
        Me.txtPaidBy90.Enabled = False
        Me.txtPaidBy90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy90.Location = New System.Drawing.Point(762, 293)
        Me.txtPaidBy90.MaxLength = 0
        Me.txtPaidBy90.Name = "txtPaidBy90"
        Me.txtPaidBy90.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy90.TabIndex = 2275
        Me.txtPaidBy90.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy90.Visible = False
        '
        'txtPaidBy89
        '
        Me.txtPaidBy89.Enabled = False
        Me.txtPaidBy89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy89.Location = New System.Drawing.Point(762, 269)
        Me.txtPaidBy89.MaxLength = 0
        Me.txtPaidBy89.Name = "txtPaidBy89"
        Me.txtPaidBy89.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy89.TabIndex = 2274
        Me.txtPaidBy89.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy89.Visible = False
        '
        'txtPaidBy88
        '
        Me.txtPaidBy88.Enabled = False
        Me.txtPaidBy88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy88.Location = New System.Drawing.Point(762, 245)
        Me.txtPaidBy88.MaxLength = 0
        Me.txtPaidBy88.Name = "txtPaidBy88"
        Me.txtPaidBy88.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy88.TabIndex = 2273
        Me.txtPaidBy88.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy88.Visible = False
        '
        'txtPaidBy87
        '
        Me.txtPaidBy87.Enabled = False
        Me.txtPaidBy87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy87.Location = New System.Drawing.Point(762, 221)
        Me.txtPaidBy87.MaxLength = 0
        Me.txtPaidBy87.Name = "txtPaidBy87"
        Me.txtPaidBy87.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy87.TabIndex = 2272
        Me.txtPaidBy87.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy87.Visible = False
        '
        'txtPaidBy86
        '
        Me.txtPaidBy86.Enabled = False
        Me.txtPaidBy86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy86.Location = New System.Drawing.Point(762, 197)
        Me.txtPaidBy86.MaxLength = 0
        Me.txtPaidBy86.Name = "txtPaidBy86"
        Me.txtPaidBy86.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy86.TabIndex = 2271
        Me.txtPaidBy86.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy86.Visible = False
        '
        'txtPaidBy85
        '
        Me.txtPaidBy85.Enabled = False
        Me.txtPaidBy85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy85.Location = New System.Drawing.Point(762, 173)
        Me.txtPaidBy85.MaxLength = 0
        Me.txtPaidBy85.Name = "txtPaidBy85"
        Me.txtPaidBy85.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy85.TabIndex = 2270
        Me.txtPaidBy85.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy85.Visible = False
        '
        'txtPaidBy84
        '
        Me.txtPaidBy84.Enabled = False
        Me.txtPaidBy84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy84.Location = New System.Drawing.Point(762, 149)
        Me.txtPaidBy84.MaxLength = 0
        Me.txtPaidBy84.Name = "txtPaidBy84"
        Me.txtPaidBy84.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy84.TabIndex = 2269
        Me.txtPaidBy84.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy84.Visible = False
        '
        'txtPaidBy83
        '
        Me.txtPaidBy83.Enabled = False
        Me.txtPaidBy83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy83.Location = New System.Drawing.Point(762, 125)
        Me.txtPaidBy83.MaxLength = 0
        Me.txtPaidBy83.Name = "txtPaidBy83"
        Me.txtPaidBy83.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy83.TabIndex = 2268
        Me.txtPaidBy83.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy83.Visible = False
        '
        'txtPaidBy82
        '
        Me.txtPaidBy82.Enabled = False
        Me.txtPaidBy82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy82.Location = New System.Drawing.Point(762, 101)
        Me.txtPaidBy82.MaxLength = 0
        Me.txtPaidBy82.Name = "txtPaidBy82"
        Me.txtPaidBy82.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy82.TabIndex = 2267
        Me.txtPaidBy82.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy82.Visible = False
        '
        'txtPaidBy81
        '
        Me.txtPaidBy81.Enabled = False
        Me.txtPaidBy81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy81.Location = New System.Drawing.Point(762, 77)
        Me.txtPaidBy81.MaxLength = 0
        Me.txtPaidBy81.Name = "txtPaidBy81"
        Me.txtPaidBy81.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy81.TabIndex = 2266
        Me.txtPaidBy81.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy81.Visible = False
        '
        'txtAccountType100
        '
        Me.txtAccountType100.AcceptsReturn = True
        Me.txtAccountType100.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType100.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType100.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType100.Location = New System.Drawing.Point(946, 532)
        Me.txtAccountType100.MaxLength = 1
        Me.txtAccountType100.Name = "txtAccountType100"
        Me.txtAccountType100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType100.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType100.TabIndex = 2265
        Me.txtAccountType100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType99
        '
        Me.txtAccountType99.AcceptsReturn = True
        Me.txtAccountType99.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType99.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType99.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType99.Location = New System.Drawing.Point(946, 508)
        Me.txtAccountType99.MaxLength = 1
        Me.txtAccountType99.Name = "txtAccountType99"
        Me.txtAccountType99.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType99.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType99.TabIndex = 2264
        Me.txtAccountType99.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType98
        '
        Me.txtAccountType98.AcceptsReturn = True
        Me.txtAccountType98.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType98.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType98.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType98.Location = New System.Drawing.Point(946, 484)
        Me.txtAccountType98.MaxLength = 1
        Me.txtAccountType98.Name = "txtAccountType98"
        Me.txtAccountType98.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType98.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType98.TabIndex = 2263
        Me.txtAccountType98.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType97
        '
        Me.txtAccountType97.AcceptsReturn = True
        Me.txtAccountType97.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType97.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType97.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType97.Location = New System.Drawing.Point(946, 460)
        Me.txtAccountType97.MaxLength = 1
        Me.txtAccountType97.Name = "txtAccountType97"
        Me.txtAccountType97.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType97.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType97.TabIndex = 2262
        Me.txtAccountType97.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType96
        '
        Me.txtAccountType96.AcceptsReturn = True
        Me.txtAccountType96.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType96.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType96.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType96.Location = New System.Drawing.Point(946, 436)
        Me.txtAccountType96.MaxLength = 1
        Me.txtAccountType96.Name = "txtAccountType96"
        Me.txtAccountType96.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType96.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType96.TabIndex = 2261
        Me.txtAccountType96.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType95
        '
        Me.txtAccountType95.AcceptsReturn = True
        Me.txtAccountType95.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType95.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType95.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType95.Location = New System.Drawing.Point(946, 412)
        Me.txtAccountType95.MaxLength = 1
        Me.txtAccountType95.Name = "txtAccountType95"
        Me.txtAccountType95.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType95.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType95.TabIndex = 2260
        Me.txtAccountType95.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType94
        '
        Me.txtAccountType94.AcceptsReturn = True
        Me.txtAccountType94.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType94.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType94.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType94.Location = New System.Drawing.Point(946, 388)
        Me.txtAccountType94.MaxLength = 1
        Me.txtAccountType94.Name = "txtAccountType94"
        Me.txtAccountType94.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType94.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType94.TabIndex = 2259
        Me.txtAccountType94.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType93
        '
        Me.txtAccountType93.AcceptsReturn = True
        Me.txtAccountType93.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType93.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType93.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType93.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType93.Location = New System.Drawing.Point(946, 364)
        Me.txtAccountType93.MaxLength = 1
        Me.txtAccountType93.Name = "txtAccountType93"
        Me.txtAccountType93.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType93.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType93.TabIndex = 2258
        Me.txtAccountType93.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType92
        '
        Me.txtAccountType92.AcceptsReturn = True
        Me.txtAccountType92.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType92.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType92.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType92.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType92.Location = New System.Drawing.Point(946, 340)
        Me.txtAccountType92.MaxLength = 1
        Me.txtAccountType92.Name = "txtAccountType92"
        Me.txtAccountType92.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType92.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType92.TabIndex = 2257
        Me.txtAccountType92.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType91
        '
        Me.txtAccountType91.AcceptsReturn = True
        Me.txtAccountType91.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType91.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType91.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType91.Location = New System.Drawing.Point(946, 316)
        Me.txtAccountType91.MaxLength = 1
        Me.txtAccountType91.Name = "txtAccountType91"
        Me.txtAccountType91.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType91.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType91.TabIndex = 2256
        Me.txtAccountType91.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType90
        '
        Me.txtAccountType90.AcceptsReturn = True
        Me.txtAccountType90.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType90.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType90.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType90.Location = New System.Drawing.Point(946, 292)
        Me.txtAccountType90.MaxLength = 1
        Me.txtAccountType90.Name = "txtAccountType90"
        Me.txtAccountType90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType90.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType90.TabIndex = 2255
        Me.txtAccountType90.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType89
        '
        Me.txtAccountType89.AcceptsReturn = True
        Me.txtAccountType89.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType89.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType89.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType89.Location = New System.Drawing.Point(946, 268)
        Me.txtAccountType89.MaxLength = 1
        Me.txtAccountType89.Name = "txtAccountType89"
        Me.txtAccountType89.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType89.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType89.TabIndex = 2254
        Me.txtAccountType89.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType88
        '
        Me.txtAccountType88.AcceptsReturn = True
        Me.txtAccountType88.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType88.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType88.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType88.Location = New System.Drawing.Point(946, 244)
        Me.txtAccountType88.MaxLength = 1
        Me.txtAccountType88.Name = "txtAccountType88"
        Me.txtAccountType88.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType88.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType88.TabIndex = 2253
        Me.txtAccountType88.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType87
        '
        Me.txtAccountType87.AcceptsReturn = True
        Me.txtAccountType87.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType87.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType87.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType87.Location = New System.Drawing.Point(946, 220)
        Me.txtAccountType87.MaxLength = 1
        Me.txtAccountType87.Name = "txtAccountType87"
        Me.txtAccountType87.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType87.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType87.TabIndex = 2252
        Me.txtAccountType87.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType86
        '
        Me.txtAccountType86.AcceptsReturn = True
        Me.txtAccountType86.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType86.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType86.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType86.Location = New System.Drawing.Point(946, 196)
        Me.txtAccountType86.MaxLength = 1
        Me.txtAccountType86.Name = "txtAccountType86"
        Me.txtAccountType86.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType86.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType86.TabIndex = 2251
        Me.txtAccountType86.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType85
        '
        Me.txtAccountType85.AcceptsReturn = True
        Me.txtAccountType85.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType85.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType85.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType85.Location = New System.Drawing.Point(946, 172)
        Me.txtAccountType85.MaxLength = 1
        Me.txtAccountType85.Name = "txtAccountType85"
        Me.txtAccountType85.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType85.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType85.TabIndex = 2250
        Me.txtAccountType85.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType84
        '
        Me.txtAccountType84.AcceptsReturn = True
        Me.txtAccountType84.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType84.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType84.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType84.Location = New System.Drawing.Point(946, 148)
        Me.txtAccountType84.MaxLength = 1
        Me.txtAccountType84.Name = "txtAccountType84"
        Me.txtAccountType84.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType84.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType84.TabIndex = 2249
        Me.txtAccountType84.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType83
        '
        Me.txtAccountType83.AcceptsReturn = True
        Me.txtAccountType83.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType83.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType83.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType83.Location = New System.Drawing.Point(946, 124)
        Me.txtAccountType83.MaxLength = 1
        Me.txtAccountType83.Name = "txtAccountType83"
        Me.txtAccountType83.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType83.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType83.TabIndex = 2248
        Me.txtAccountType83.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType82
        '
        Me.txtAccountType82.AcceptsReturn = True
        Me.txtAccountType82.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType82.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType82.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType82.Location = New System.Drawing.Point(946, 100)
        Me.txtAccountType82.MaxLength = 1
        Me.txtAccountType82.Name = "txtAccountType82"
        Me.txtAccountType82.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType82.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType82.TabIndex = 2247
        Me.txtAccountType82.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label109
        '
        Me.Label109.BackColor = System.Drawing.Color.Transparent
        Me.Label109.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label109.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label109.Location = New System.Drawing.Point(931, 46)
        Me.Label109.Name = "Label109"
        Me.Label109.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label109.Size = New System.Drawing.Size(49, 28)
        Me.Label109.TabIndex = 2246
        Me.Label109.Text = "Account Type"
        Me.Label109.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAccountType81
        '
        Me.txtAccountType81.AcceptsReturn = True
        Me.txtAccountType81.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType81.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType81.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType81.Location = New System.Drawing.Point(946, 76)
        Me.txtAccountType81.MaxLength = 1
        Me.txtAccountType81.Name = "txtAccountType81"
        Me.txtAccountType81.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType81.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType81.TabIndex = 2245
        Me.txtAccountType81.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboDebtorPay100
        '
        Me.cboDebtorPay100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay100.FormattingEnabled = True
        Me.cboDebtorPay100.Location = New System.Drawing.Point(813, 532)
        Me.cboDebtorPay100.Name = "cboDebtorPay100"
        Me.cboDebtorPay100.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay100.TabIndex = 2244
        Me.cboDebtorPay100.TabStop = False
        '
        'cboDebtorPay99
        '
        Me.cboDebtorPay99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay99.FormattingEnabled = True
        Me.cboDebtorPay99.Location = New System.Drawing.Point(813, 508)
        Me.cboDebtorPay99.Name = "cboDebtorPay99"
        Me.cboDebtorPay99.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay99.TabIndex = 2243
        Me.cboDebtorPay99.TabStop = False
        '
        'cboDebtorPay98
        '
        Me.cboDebtorPay98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay98.FormattingEnabled = True
        Me.cboDebtorPay98.Location = New System.Drawing.Point(813, 484)
        Me.cboDebtorPay98.Name = "cboDebtorPay98"
        Me.cboDebtorPay98.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay98.TabIndex = 2242
        Me.cboDebtorPay98.TabStop = False
        '
        'cboDebtorPay97
        '
        Me.cboDebtorPay97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay97.FormattingEnabled = True
        Me.cboDebtorPay97.Location = New System.Drawing.Point(813, 460)
        Me.cboDebtorPay97.Name = "cboDebtorPay97"
        Me.cboDebtorPay97.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay97.TabIndex = 2241
        Me.cboDebtorPay97.TabStop = False
        '
        'cboDebtorPay96
        '
        Me.cboDebtorPay96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay96.FormattingEnabled = True
        Me.cboDebtorPay96.Location = New System.Drawing.Point(813, 436)
        Me.cboDebtorPay96.Name = "cboDebtorPay96"
        Me.cboDebtorPay96.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay96.TabIndex = 2240
        Me.cboDebtorPay96.TabStop = False
        '
        'cboDebtorPay95
        '
        Me.cboDebtorPay95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay95.FormattingEnabled = True
        Me.cboDebtorPay95.Location = New System.Drawing.Point(813, 412)
        Me.cboDebtorPay95.Name = "cboDebtorPay95"
        Me.cboDebtorPay95.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay95.TabIndex = 2239
        Me.cboDebtorPay95.TabStop = False
        '
        'cboDebtorPay94
        '
        Me.cboDebtorPay94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay94.FormattingEnabled = True
        Me.cboDebtorPay94.Location = New System.Drawing.Point(813, 388)
        Me.cboDebtorPay94.Name = "cboDebtorPay94"
        Me.cboDebtorPay94.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay94.TabIndex = 2238
        Me.cboDebtorPay94.TabStop = False
        '
        'cboDebtorPay93
        '
        Me.cboDebtorPay93.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay93.FormattingEnabled = True
        Me.cboDebtorPay93.Location = New System.Drawing.Point(813, 364)
        Me.cboDebtorPay93.Name = "cboDebtorPay93"
        Me.cboDebtorPay93.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay93.TabIndex = 2237
        Me.cboDebtorPay93.TabStop = False
        '
        'cboDebtorPay92
        '
        Me.cboDebtorPay92.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay92.FormattingEnabled = True
        Me.cboDebtorPay92.Location = New System.Drawing.Point(813, 340)
        Me.cboDebtorPay92.Name = "cboDebtorPay92"
        Me.cboDebtorPay92.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay92.TabIndex = 2236
        Me.cboDebtorPay92.TabStop = False
        '
        'cboDebtorPay91
        '
        Me.cboDebtorPay91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay91.FormattingEnabled = True
        Me.cboDebtorPay91.Location = New System.Drawing.Point(813, 316)
        Me.cboDebtorPay91.Name = "cboDebtorPay91"
        Me.cboDebtorPay91.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay91.TabIndex = 2235
        Me.cboDebtorPay91.TabStop = False
        '
        'cboDebtorPay90
        '
        Me.cboDebtorPay90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay90.FormattingEnabled = True
        Me.cboDebtorPay90.Location = New System.Drawing.Point(813, 292)
        Me.cboDebtorPay90.Name = "cboDebtorPay90"
        Me.cboDebtorPay90.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay90.TabIndex = 2234
        Me.cboDebtorPay90.TabStop = False
        '
        'cboDebtorPay89
        '
        Me.cboDebtorPay89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay89.FormattingEnabled = True
        Me.cboDebtorPay89.Location = New System.Drawing.Point(813, 268)
        Me.cboDebtorPay89.Name = "cboDebtorPay89"
        Me.cboDebtorPay89.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay89.TabIndex = 2233
        Me.cboDebtorPay89.TabStop = False
        '
        'cboDebtorPay88
        '
        Me.cboDebtorPay88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay88.FormattingEnabled = True
        Me.cboDebtorPay88.Location = New System.Drawing.Point(813, 244)
        Me.cboDebtorPay88.Name = "cboDebtorPay88"
        Me.cboDebtorPay88.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay88.TabIndex = 2232
        Me.cboDebtorPay88.TabStop = False
        '
        'cboDebtorPay87
        '
        Me.cboDebtorPay87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay87.FormattingEnabled = True
        Me.cboDebtorPay87.Location = New System.Drawing.Point(813, 220)
        Me.cboDebtorPay87.Name = "cboDebtorPay87"
        Me.cboDebtorPay87.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay87.TabIndex = 2231
        Me.cboDebtorPay87.TabStop = False
        '
        'cboDebtorPay86
        '
        Me.cboDebtorPay86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay86.FormattingEnabled = True
        Me.cboDebtorPay86.Location = New System.Drawing.Point(813, 196)
        Me.cboDebtorPay86.Name = "cboDebtorPay86"
        Me.cboDebtorPay86.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay86.TabIndex = 2230
        Me.cboDebtorPay86.TabStop = False
        '
        'cboDebtorPay85
        '
        Me.cboDebtorPay85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay85.FormattingEnabled = True
        Me.cboDebtorPay85.Location = New System.Drawing.Point(813, 172)
        Me.cboDebtorPay85.Name = "cboDebtorPay85"
        Me.cboDebtorPay85.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay85.TabIndex = 2229
        Me.cboDebtorPay85.TabStop = False
        '
        'cboDebtorPay84
        '
        Me.cboDebtorPay84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay84.FormattingEnabled = True
        Me.cboDebtorPay84.Location = New System.Drawing.Point(813, 148)
        Me.cboDebtorPay84.Name = "cboDebtorPay84"
        Me.cboDebtorPay84.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay84.TabIndex = 2228
        Me.cboDebtorPay84.TabStop = False
        '
        'cboDebtorPay83
        '
        Me.cboDebtorPay83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay83.FormattingEnabled = True
        Me.cboDebtorPay83.Location = New System.Drawing.Point(813, 124)
        Me.cboDebtorPay83.Name = "cboDebtorPay83"
        Me.cboDebtorPay83.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay83.TabIndex = 2227
        Me.cboDebtorPay83.TabStop = False
        '
        'cboDebtorPay82
        '
        Me.cboDebtorPay82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay82.FormattingEnabled = True
        Me.cboDebtorPay82.Location = New System.Drawing.Point(813, 100)
        Me.cboDebtorPay82.Name = "cboDebtorPay82"
        Me.cboDebtorPay82.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay82.TabIndex = 2226
        Me.cboDebtorPay82.TabStop = False
        '
        'Label110
        '
        Me.Label110.BackColor = System.Drawing.Color.Transparent
        Me.Label110.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label110.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label110.Location = New System.Drawing.Point(813, 59)
        Me.Label110.Name = "Label110"
        Me.Label110.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label110.Size = New System.Drawing.Size(125, 17)
        Me.Label110.TabIndex = 2225
        Me.Label110.Text = "Payment Made By:"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboDebtorPay81
        '
        Me.cboDebtorPay81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay81.FormattingEnabled = True
        Me.cboDebtorPay81.Location = New System.Drawing.Point(813, 76)
        Me.cboDebtorPay81.Name = "cboDebtorPay81"
        Me.cboDebtorPay81.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay81.TabIndex = 2224
        Me.cboDebtorPay81.TabStop = False
        '
        'Label111
        '
        Me.Label111.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label111.Location = New System.Drawing.Point(26, 265)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(940, 2)
        Me.Label111.TabIndex = 2223
        '
        'Label112
        '
        Me.Label112.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label112.Location = New System.Drawing.Point(26, 361)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(940, 2)
        Me.Label112.TabIndex = 2222
        '
        'Label113
        '
        Me.Label113.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label113.Location = New System.Drawing.Point(26, 457)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(940, 2)
        Me.Label113.TabIndex = 2221
        '
        'Label114
        '
        Me.Label114.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label114.Location = New System.Drawing.Point(26, 169)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(940, 2)
        Me.Label114.TabIndex = 2220
        '
        'chkDelete100
        '
        Me.chkDelete100.AutoSize = True
        Me.chkDelete100.Location = New System.Drawing.Point(26, 535)
        Me.chkDelete100.Name = "chkDelete100"
        Me.chkDelete100.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete100.TabIndex = 2219
        Me.chkDelete100.UseVisualStyleBackColor = True
        '
        'txtRecoveryFees100
        '
        Me.txtRecoveryFees100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees100.Location = New System.Drawing.Point(287, 532)
        Me.txtRecoveryFees100.MaxLength = 16
        Me.txtRecoveryFees100.Name = "txtRecoveryFees100"
        Me.txtRecoveryFees100.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees100.TabIndex = 2102
        Me.txtRecoveryFees100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate100
        '
        Me.txtDate100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate100.Location = New System.Drawing.Point(61, 532)
        Me.txtDate100.MaxLength = 10
        Me.txtDate100.Name = "txtDate100"
        Me.txtDate100.Size = New System.Drawing.Size(68, 20)
        Me.txtDate100.TabIndex = 2099
        Me.txtDate100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts100
        '
        Me.txtCourtCosts100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts100.Location = New System.Drawing.Point(417, 532)
        Me.txtCourtCosts100.MaxLength = 16
        Me.txtCourtCosts100.Name = "txtCourtCosts100"
        Me.txtCourtCosts100.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts100.TabIndex = 2104
        Me.txtCourtCosts100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees100
        '
        Me.txtCreditorFees100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees100.Location = New System.Drawing.Point(352, 532)
        Me.txtCreditorFees100.MaxLength = 16
        Me.txtCreditorFees100.Name = "txtCreditorFees100"
        Me.txtCreditorFees100.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees100.TabIndex = 2103
        Me.txtCreditorFees100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate100
        '
        Me.txtRebate100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate100.Location = New System.Drawing.Point(209, 532)
        Me.txtRebate100.MaxLength = 16
        Me.txtRebate100.Name = "txtRebate100"
        Me.txtRebate100.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate100.TabIndex = 2101
        Me.txtRebate100.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment100
        '
        Me.txtPayment100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment100.Location = New System.Drawing.Point(131, 532)
        Me.txtPayment100.MaxLength = 16
    End Sub

End Class
