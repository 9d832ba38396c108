Partial Class FrmPayments
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        Me.TabPage2.Controls.Add(Me.txtCreditorFees40)
        Me.TabPage2.Controls.Add(Me.txtRebate40)
        Me.TabPage2.Controls.Add(Me.txtPayment40)
        Me.TabPage2.Controls.Add(Me.lblInterestSince40)
        Me.TabPage2.Controls.Add(Me.chkChangeRate40)
        Me.TabPage2.Controls.Add(Me.txtAPR40)
        Me.TabPage2.Controls.Add(Me.lblTotalIntPrin40)
        Me.TabPage2.Controls.Add(Me.chkDelete39)
        Me.TabPage2.Controls.Add(Me.txtRecoveryFees39)
        Me.TabPage2.Controls.Add(Me.txtDate39)
        Me.TabPage2.Controls.Add(Me.txtCourtCosts39)
        Me.TabPage2.Controls.Add(Me.txtCreditorFees39)
        Me.TabPage2.Controls.Add(Me.txtRebate39)
        Me.TabPage2.Controls.Add(Me.txtPayment39)
        Me.TabPage2.Controls.Add(Me.lblInterestSince39)
        Me.TabPage2.Controls.Add(Me.chkChangeRate39)
        Me.TabPage2.Controls.Add(Me.txtAPR39)
        Me.TabPage2.Controls.Add(Me.lblTotalIntPrin39)
        Me.TabPage2.Controls.Add(Me.chkDelete33)
        Me.TabPage2.Controls.Add(Me.chkDelete34)
        Me.TabPage2.Controls.Add(Me.chkDelete35)
        Me.TabPage2.Controls.Add(Me.chkDelete36)
        Me.TabPage2.Controls.Add(Me.chkDelete37)
        Me.TabPage2.Controls.Add(Me.chkDelete38)
        Me.TabPage2.Controls.Add(Me.chkDelete32)
        Me.TabPage2.Controls.Add(Me.chkDelete31)
        Me.TabPage2.Controls.Add(Me.txtRecoveryFees38)
        Me.TabPage2.Controls.Add(Me.txtDate38)
        Me.TabPage2.Controls.Add(Me.txtCourtCosts38)
        Me.TabPage2.Controls.Add(Me.txtCreditorFees38)
        Me.TabPage2.Controls.Add(Me.txtRebate38)
        Me.TabPage2.Controls.Add(Me.txtPayment38)
        Me.TabPage2.Controls.Add(Me.lblInterestSince38)
        Me.TabPage2.Controls.Add(Me.chkChangeRate38)
        Me.TabPage2.Controls.Add(Me.txtAPR38)
        Me.TabPage2.Controls.Add(Me.lblTotalIntPrin38)
        Me.TabPage2.Controls.Add(Me.txtRecoveryFees37)
        Me.TabPage2.Controls.Add(Me.txtDate37)
        Me.TabPage2.Controls.Add(Me.txtCourtCosts37)
        Me.TabPage2.Controls.Add(Me.txtCreditorFees37)
        Me.TabPage2.Controls.Add(Me.txtRebate37)
        Me.TabPage2.Controls.Add(Me.txtPayment37)
        Me.TabPage2.Controls.Add(Me.lblInterestSince37)
        Me.TabPage2.Controls.Add(Me.chkChangeRate37)
        Me.TabPage2.Controls.Add(Me.txtAPR37)
        Me.TabPage2.Controls.Add(Me.lblTotalIntPrin37)
        Me.TabPage2.Controls.Add(Me.txtRecoveryFees36)
        Me.TabPage2.Controls.Add(Me.txtDate36)
        Me.TabPage2.Controls.Add(Me.txtCourtCosts36)
        Me.TabPage2.Controls.Add(Me.txtCreditorFees36)
        Me.TabPage2.Controls.Add(Me.txtRebate36)
        Me.TabPage2.Controls.Add(Me.txtPayment36)
        Me.TabPage2.Controls.Add(Me.lblInterestSince36)
        Me.TabPage2.Controls.Add(Me.chkChangeRate36)
        Me.TabPage2.Controls.Add(Me.txtAPR36)
        Me.TabPage2.Controls.Add(Me.lblTotalIntPrin36)
        Me.TabPage2.Controls.Add(Me.txtRecoveryFees35)
        Me.TabPage2.Controls.Add(Me.txtDate35)
        Me.TabPage2.Controls.Add(Me.txtCourtCosts35)
        Me.TabPage2.Controls.Add(Me.txtCreditorFees35)
        Me.TabPage2.Controls.Add(Me.txtRebate35)
        Me.TabPage2.Controls.Add(Me.txtPayment35)
        Me.TabPage2.Controls.Add(Me.lblInterestSince35)
        Me.TabPage2.Controls.Add(Me.chkChangeRate35)
        Me.TabPage2.Controls.Add(Me.txtAPR35)
        Me.TabPage2.Controls.Add(Me.lblTotalIntPrin35)
        Me.TabPage2.Controls.Add(Me.txtRecoveryFees34)
        Me.TabPage2.Controls.Add(Me.txtDate34)
        Me.TabPage2.Controls.Add(Me.txtCourtCosts34)
        Me.TabPage2.Controls.Add(Me.txtCreditorFees34)
        Me.TabPage2.Controls.Add(Me.txtRebate34)
        Me.TabPage2.Controls.Add(Me.txtPayment34)
        Me.TabPage2.Controls.Add(Me.lblInterestSince34)
        Me.TabPage2.Controls.Add(Me.chkChangeRate34)
        Me.TabPage2.Controls.Add(Me.txtAPR34)
        Me.TabPage2.Controls.Add(Me.lblTotalIntPrin34)
        Me.TabPage2.Controls.Add(Me.txtRecoveryFees33)
        Me.TabPage2.Controls.Add(Me.txtDate33)
        Me.TabPage2.Controls.Add(Me.txtCourtCosts33)
        Me.TabPage2.Controls.Add(Me.txtCreditorFees33)
        Me.TabPage2.Controls.Add(Me.txtRebate33)
        Me.TabPage2.Controls.Add(Me.txtPayment33)
        Me.TabPage2.Controls.Add(Me.lblInterestSince33)
        Me.TabPage2.Controls.Add(Me.chkChangeRate33)
        Me.TabPage2.Controls.Add(Me.txtAPR33)
        Me.TabPage2.Controls.Add(Me.lblTotalIntPrin33)
        Me.TabPage2.Controls.Add(Me.txtRecoveryFees32)
        Me.TabPage2.Controls.Add(Me.txtDate32)
        Me.TabPage2.Controls.Add(Me.txtCourtCosts32)
        Me.TabPage2.Controls.Add(Me.txtCreditorFees32)
        Me.TabPage2.Controls.Add(Me.txtRebate32)
        Me.TabPage2.Controls.Add(Me.txtPayment32)
        Me.TabPage2.Controls.Add(Me.lblInterestSince32)
        Me.TabPage2.Controls.Add(Me.chkChangeRate32)
        Me.TabPage2.Controls.Add(Me.txtAPR32)
        Me.TabPage2.Controls.Add(Me.lblTotalIntPrin32)
        Me.TabPage2.Controls.Add(Me.txtRecoveryFees31)
        Me.TabPage2.Controls.Add(Me.txtDate31)
        Me.TabPage2.Controls.Add(Me.txtCourtCosts31)
        Me.TabPage2.Controls.Add(Me.txtCreditorFees31)
        Me.TabPage2.Controls.Add(Me.txtRebate31)
        Me.TabPage2.Controls.Add(Me.txtPayment31)
        Me.TabPage2.Controls.Add(Me.lblInterestSince31)
        Me.TabPage2.Controls.Add(Me.chkChangeRate31)
        Me.TabPage2.Controls.Add(Me.txtAPR31)
        Me.TabPage2.Controls.Add(Me.lblTotalIntPrin31)
        Me.TabPage2.Controls.Add(Me.Label24)
        Me.TabPage2.Controls.Add(Me.lblOwedCourtCosts2)
        Me.TabPage2.Controls.Add(Me.lblOwedCreditorFees2)
        Me.TabPage2.Controls.Add(Me.chkDelete23)
        Me.TabPage2.Controls.Add(Me.lblOwedRecoveryFees2)
        Me.TabPage2.Controls.Add(Me.chkDelete24)
        Me.TabPage2.Controls.Add(Me.chkDelete25)
        Me.TabPage2.Controls.Add(Me.chkDelete26)
        Me.TabPage2.Controls.Add(Me.chkDelete27)
        Me.TabPage2.Controls.Add(Me.chkDelete28)
        Me.TabPage2.Controls.Add(Me.chkDelete29)
        Me.TabPage2.Controls.Add(Me.chkDelete30)
        Me.TabPage2.Controls.Add(Me.chkDelete22)
        Me.TabPage2.Controls.Add(Me.Label28)
        Me.TabPage2.Controls.Add(Me.chkDelete21)
        Me.TabPage2.Controls.Add(Me.txtRecoveryFees30)
        Me.TabPage2.Controls.Add(Me.txtDate30)
        Me.TabPage2.Controls.Add(Me.txtCourtCosts30)
        Me.TabPage2.Controls.Add(Me.txtCreditorFees30)
        Me.TabPage2.Controls.Add(Me.txtRebate30)
        Me.TabPage2.Controls.Add(Me.txtPayment30)
        Me.TabPage2.Controls.Add(Me.lblInterestSince30)
        Me.TabPage2.Controls.Add(Me.chkChangeRate30)
        Me.TabPage2.Controls.Add(Me.txtAPR30)
        Me.TabPage2.Controls.Add(Me.lblTotalIntPrin30)
        Me.TabPage2.Controls.Add(Me.txtRecoveryFees29)
        Me.TabPage2.Controls.Add(Me.txtDate29)
        Me.TabPage2.Controls.Add(Me.txtCourtCosts29)
        Me.TabPage2.Controls.Add(Me.txtCreditorFees29)
        Me.TabPage2.Controls.Add(Me.txtRebate29)
        Me.TabPage2.Controls.Add(Me.txtPayment29)
        Me.TabPage2.Controls.Add(Me.lblInterestSince29)
        Me.TabPage2.Controls.Add(Me.chkChangeRate29)
        Me.TabPage2.Controls.Add(Me.txtAPR29)
        Me.TabPage2.Controls.Add(Me.lblTotalIntPrin29)
        Me.TabPage2.Controls.Add(Me.txtRecoveryFees28)
        Me.TabPage2.Controls.Add(Me.txtDate28)
        Me.TabPage2.Controls.Add(Me.txtCourtCosts28)
        Me.TabPage2.Controls.Add(Me.txtCreditorFees28)
        Me.TabPage2.Controls.Add(Me.txtRebate28)
        Me.TabPage2.Controls.Add(Me.txtPayment28)
        Me.TabPage2.Controls.Add(Me.lblInterestSince28)
        Me.TabPage2.Controls.Add(Me.chkChangeRate28)
        Me.TabPage2.Controls.Add(Me.txtAPR28)
        Me.TabPage2.Controls.Add(Me.lblTotalIntPrin28)
        Me.TabPage2.Controls.Add(Me.txtRecoveryFees27)
        Me.TabPage2.Controls.Add(Me.txtDate27)
        Me.TabPage2.Controls.Add(Me.txtCourtCosts27)
        Me.TabPage2.Controls.Add(Me.txtCreditorFees27)
        Me.TabPage2.Controls.Add(Me.txtRebate27)
        Me.TabPage2.Controls.Add(Me.txtPayment27)
        Me.TabPage2.Controls.Add(Me.lblInterestSince27)
        Me.TabPage2.Controls.Add(Me.chkChangeRate27)
        Me.TabPage2.Controls.Add(Me.txtAPR27)
        Me.TabPage2.Controls.Add(Me.lblTotalIntPrin27)
        Me.TabPage2.Controls.Add(Me.txtRecoveryFees26)
        Me.TabPage2.Controls.Add(Me.txtDate26)
        Me.TabPage2.Controls.Add(Me.txtCourtCosts26)
        Me.TabPage2.Controls.Add(Me.txtCreditorFees26)
        Me.TabPage2.Controls.Add(Me.txtRebate26)
        Me.TabPage2.Controls.Add(Me.txtPayment26)
        Me.TabPage2.Controls.Add(Me.lblInterestSince26)
        Me.TabPage2.Controls.Add(Me.chkChangeRate26)
        Me.TabPage2.Controls.Add(Me.txtAPR26)
        Me.TabPage2.Controls.Add(Me.lblTotalIntPrin26)
        Me.TabPage2.Controls.Add(Me.txtRecoveryFees25)
        Me.TabPage2.Controls.Add(Me.txtDate25)
        Me.TabPage2.Controls.Add(Me.txtCourtCosts25)
        Me.TabPage2.Controls.Add(Me.txtCreditorFees25)
        Me.TabPage2.Controls.Add(Me.txtRebate25)
        Me.TabPage2.Controls.Add(Me.txtPayment25)
        Me.TabPage2.Controls.Add(Me.lblInterestSince25)
        Me.TabPage2.Controls.Add(Me.chkChangeRate25)
        Me.TabPage2.Controls.Add(Me.txtAPR25)
        Me.TabPage2.Controls.Add(Me.lblTotalIntPrin25)
        Me.TabPage2.Controls.Add(Me.txtRecoveryFees24)
        Me.TabPage2.Controls.Add(Me.txtDate24)
        Me.TabPage2.Controls.Add(Me.txtCourtCosts24)
        Me.TabPage2.Controls.Add(Me.txtCreditorFees24)
        Me.TabPage2.Controls.Add(Me.txtRebate24)
        Me.TabPage2.Controls.Add(Me.txtPayment24)
        Me.TabPage2.Controls.Add(Me.lblInterestSince24)
        Me.TabPage2.Controls.Add(Me.chkChangeRate24)
        Me.TabPage2.Controls.Add(Me.txtAPR24)
        Me.TabPage2.Controls.Add(Me.lblTotalIntPrin24)
        Me.TabPage2.Controls.Add(Me.txtRecoveryFees23)
        Me.TabPage2.Controls.Add(Me.txtDate23)
        Me.TabPage2.Controls.Add(Me.txtCourtCosts23)
        Me.TabPage2.Controls.Add(Me.txtCreditorFees23)
        Me.TabPage2.Controls.Add(Me.txtRebate23)
        Me.TabPage2.Controls.Add(Me.txtPayment23)
        Me.TabPage2.Controls.Add(Me.lblInterestSince23)
        Me.TabPage2.Controls.Add(Me.chkChangeRate23)
        Me.TabPage2.Controls.Add(Me.txtAPR23)
        Me.TabPage2.Controls.Add(Me.lblTotalIntPrin23)
        Me.TabPage2.Controls.Add(Me.txtRecoveryFees22)
        Me.TabPage2.Controls.Add(Me.txtDate22)
        Me.TabPage2.Controls.Add(Me.txtCourtCosts22)
        Me.TabPage2.Controls.Add(Me.txtCreditorFees22)
        Me.TabPage2.Controls.Add(Me.txtRebate22)
        Me.TabPage2.Controls.Add(Me.txtPayment22)
        Me.TabPage2.Controls.Add(Me.lblInterestSince22)
        Me.TabPage2.Controls.Add(Me.chkChangeRate22)
        Me.TabPage2.Controls.Add(Me.txtAPR22)
        Me.TabPage2.Controls.Add(Me.lblTotalIntPrin22)
        Me.TabPage2.Controls.Add(Me.txtRecoveryFees21)
        Me.TabPage2.Controls.Add(Me.txtDate21)
        Me.TabPage2.Controls.Add(Me.txtCourtCosts21)
        Me.TabPage2.Controls.Add(Me.txtCreditorFees21)
        Me.TabPage2.Controls.Add(Me.txtRebate21)
        Me.TabPage2.Controls.Add(Me.txtPayment21)
        Me.TabPage2.Controls.Add(Me.lblInterestSince21)
        Me.TabPage2.Controls.Add(Me.Label48)
        Me.TabPage2.Controls.Add(Me.Label49)
        Me.TabPage2.Controls.Add(Me.Label50)
        Me.TabPage2.Controls.Add(Me.Label51)
        Me.TabPage2.Controls.Add(Me.Label52)
        Me.TabPage2.Controls.Add(Me.chkChangeRate21)
        Me.TabPage2.Controls.Add(Me.Label53)
        Me.TabPage2.Controls.Add(Me.Label54)
        Me.TabPage2.Controls.Add(Me.Label55)
        Me.TabPage2.Controls.Add(Me.txtAPR21)
        Me.TabPage2.Controls.Add(Me.Label56)
        Me.TabPage2.Controls.Add(Me.Label57)
        Me.TabPage2.Controls.Add(Me.lblTotalIntPrin21)
        Me.TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage2.Location = New System.Drawing.Point(4, 36)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(984, 558)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "  Page 2  "
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'txtPaidBy40
        '
        Me.txtPaidBy40.Enabled = False
        Me.txtPaidBy40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy40.Location = New System.Drawing.Point(762, 533)
        Me.txtPaidBy40.MaxLength = 0
        Me.txtPaidBy40.Name = "txtPaidBy40"
        Me.txtPaidBy40.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy40.TabIndex = 1980
        Me.txtPaidBy40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy40.Visible = False
        '
        'txtPaidBy39
        '
        Me.txtPaidBy39.Enabled = False
        Me.txtPaidBy39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy39.Location = New System.Drawing.Point(762, 509)
        Me.txtPaidBy39.MaxLength = 0
        Me.txtPaidBy39.Name = "txtPaidBy39"
        Me.txtPaidBy39.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy39.TabIndex = 1979
        Me.txtPaidBy39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy39.Visible = False
        '
        'txtPaidBy38
        '
        Me.txtPaidBy38.Enabled = False
        Me.txtPaidBy38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy38.Location = New System.Drawing.Point(762, 485)
        Me.txtPaidBy38.MaxLength = 0
        Me.txtPaidBy38.Name = "txtPaidBy38"
        Me.txtPaidBy38.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy38.TabIndex = 1978
        Me.txtPaidBy38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy38.Visible = False
        '
        'txtPaidBy37
        '
        Me.txtPaidBy37.Enabled = False
        Me.txtPaidBy37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy37.Location = New System.Drawing.Point(762, 461)
        Me.txtPaidBy37.MaxLength = 0
        Me.txtPaidBy37.Name = "txtPaidBy37"
        Me.txtPaidBy37.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy37.TabIndex = 1977
        Me.txtPaidBy37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy37.Visible = False
        '
        'txtPaidBy36
        '
        Me.txtPaidBy36.Enabled = False
        Me.txtPaidBy36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy36.Location = New System.Drawing.Point(762, 437)
        Me.txtPaidBy36.MaxLength = 0
        Me.txtPaidBy36.Name = "txtPaidBy36"
        Me.txtPaidBy36.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy36.TabIndex = 1976
        Me.txtPaidBy36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy36.Visible = False
        '
        'txtPaidBy35
        '
        Me.txtPaidBy35.Enabled = False
        Me.txtPaidBy35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy35.Location = New System.Drawing.Point(762, 413)
        Me.txtPaidBy35.MaxLength = 0
        Me.txtPaidBy35.Name = "txtPaidBy35"
        Me.txtPaidBy35.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy35.TabIndex = 1975
        Me.txtPaidBy35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy35.Visible = False
        '
        'txtPaidBy34
        '
        Me.txtPaidBy34.Enabled = False
        Me.txtPaidBy34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy34.Location = New System.Drawing.Point(762, 389)
        Me.txtPaidBy34.MaxLength = 0
        Me.txtPaidBy34.Name = "txtPaidBy34"
        Me.txtPaidBy34.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy34.TabIndex = 1974
        Me.txtPaidBy34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy34.Visible = False
        '
        'txtPaidBy33
        '
        Me.txtPaidBy33.Enabled = False
        Me.txtPaidBy33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy33.Location = New System.Drawing.Point(762, 365)
        Me.txtPaidBy33.MaxLength = 0
        Me.txtPaidBy33.Name = "txtPaidBy33"
        Me.txtPaidBy33.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy33.TabIndex = 1973
        Me.txtPaidBy33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy33.Visible = False
        '
        'txtPaidBy32
        '
        Me.txtPaidBy32.Enabled = False
        Me.txtPaidBy32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy32.Location = New System.Drawing.Point(762, 341)
        Me.txtPaidBy32.MaxLength = 0
        Me.txtPaidBy32.Name = "txtPaidBy32"
        Me.txtPaidBy32.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy32.TabIndex = 1972
        Me.txtPaidBy32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy32.Visible = False
        '
        'txtPaidBy31
        '
        Me.txtPaidBy31.Enabled = False
        Me.txtPaidBy31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy31.Location = New System.Drawing.Point(762, 317)
        Me.txtPaidBy31.MaxLength = 0
        Me.txtPaidBy31.Name = "txtPaidBy31"
        Me.txtPaidBy31.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy31.TabIndex = 1971
        Me.txtPaidBy31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy31.Visible = False
        '
        'txtPaidBy30
        '
        Me.txtPaidBy30.Enabled = False
        Me.txtPaidBy30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy30.Location = New System.Drawing.Point(762, 293)
        Me.txtPaidBy30.MaxLength = 0
        Me.txtPaidBy30.Name = "txtPaidBy30"
        Me.txtPaidBy30.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy30.TabIndex = 1970
        Me.txtPaidBy30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy30.Visible = False
        '
        'txtPaidBy29
        '
        Me.txtPaidBy29.Enabled = False
        Me.txtPaidBy29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy29.Location = New System.Drawing.Point(762, 269)
        Me.txtPaidBy29.MaxLength = 0
        Me.txtPaidBy29.Name = "txtPaidBy29"
        Me.txtPaidBy29.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy29.TabIndex = 1969
        Me.txtPaidBy29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy29.Visible = False
        '
        'txtPaidBy28
        '
        Me.txtPaidBy28.Enabled = False
        Me.txtPaidBy28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy28.Location = New System.Drawing.Point(762, 245)
        Me.txtPaidBy28.MaxLength = 0
        Me.txtPaidBy28.Name = "txtPaidBy28"
        Me.txtPaidBy28.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy28.TabIndex = 1968
        Me.txtPaidBy28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy28.Visible = False
        '
        'txtPaidBy27
        '
        Me.txtPaidBy27.Enabled = False
        Me.txtPaidBy27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy27.Location = New System.Drawing.Point(762, 221)
        Me.txtPaidBy27.MaxLength = 0
        Me.txtPaidBy27.Name = "txtPaidBy27"
        Me.txtPaidBy27.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy27.TabIndex = 1967
        Me.txtPaidBy27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy27.Visible = False
        '
        'txtPaidBy26
        '
        Me.txtPaidBy26.Enabled = False
        Me.txtPaidBy26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy26.Location = New System.Drawing.Point(762, 197)
        Me.txtPaidBy26.MaxLength = 0
        Me.txtPaidBy26.Name = "txtPaidBy26"
        Me.txtPaidBy26.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy26.TabIndex = 1966
        Me.txtPaidBy26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy26.Visible = False
        '
        'txtPaidBy25
        '
        Me.txtPaidBy25.Enabled = False
        Me.txtPaidBy25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy25.Location = New System.Drawing.Point(762, 173)
        Me.txtPaidBy25.MaxLength = 0
        Me.txtPaidBy25.Name = "txtPaidBy25"
        Me.txtPaidBy25.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy25.TabIndex = 1965
        Me.txtPaidBy25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy25.Visible = False
        '
        'txtPaidBy24
        '
        Me.txtPaidBy24.Enabled = False
        Me.txtPaidBy24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy24.Location = New System.Drawing.Point(762, 150)
        Me.txtPaidBy24.MaxLength = 0
        Me.txtPaidBy24.Name = "txtPaidBy24"
        Me.txtPaidBy24.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy24.TabIndex = 1964
        Me.txtPaidBy24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy24.Visible = False
        '
        'txtPaidBy23
        '
        Me.txtPaidBy23.Enabled = False
        Me.txtPaidBy23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy23.Location = New System.Drawing.Point(762, 125)
        Me.txtPaidBy23.MaxLength = 0
        Me.txtPaidBy23.Name = "txtPaidBy23"
        Me.txtPaidBy23.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy23.TabIndex = 1963
        Me.txtPaidBy23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy23.Visible = False
        '
        'txtPaidBy22
        '
        Me.txtPaidBy22.Enabled = False
        Me.txtPaidBy22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy22.Location = New System.Drawing.Point(762, 101)
        Me.txtPaidBy22.MaxLength = 0
        Me.txtPaidBy22.Name = "txtPaidBy22"
        Me.txtPaidBy22.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy22.TabIndex = 1962
        Me.txtPaidBy22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy22.Visible = False
        '
        'txtPaidBy21
        '
        Me.txtPaidBy21.Enabled = False
        Me.txtPaidBy21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy21.Location = New System.Drawing.Point(762, 77)
        Me.txtPaidBy21.MaxLength = 0
        Me.txtPaidBy21.Name = "txtPaidBy21"
        Me.txtPaidBy21.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy21.TabIndex = 1961
        Me.txtPaidBy21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy21.Visible = False
        '
        'txtAccountType40
        '
        Me.txtAccountType40.AcceptsReturn = True
        Me.txtAccountType40.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType40.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType40.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType40.Location = New System.Drawing.Point(946, 532)
        Me.txtAccountType40.MaxLength = 1
        Me.txtAccountType40.Name = "txtAccountType40"
        Me.txtAccountType40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType40.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType40.TabIndex = 140
        Me.txtAccountType40.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType39
        '
        Me.txtAccountType39.AcceptsReturn = True
        Me.txtAccountType39.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType39.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType39.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType39.Location = New System.Drawing.Point(946, 508)
        Me.txtAccountType39.MaxLength = 1
        Me.txtAccountType39.Name = "txtAccountType39"
        Me.txtAccountType39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType39.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType39.TabIndex = 133
        Me.txtAccountType39.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType38
        '
        Me.txtAccountType38.AcceptsReturn = True
        Me.txtAccountType38.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType38.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType38.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType38.Location = New System.Drawing.Point(946, 484)
        Me.txtAccountType38.MaxLength = 1
        Me.txtAccountType38.Name = "txtAccountType38"
        Me.txtAccountType38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType38.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType38.TabIndex = 126
        Me.txtAccountType38.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType37
        '
        Me.txtAccountType37.AcceptsReturn = True
        Me.txtAccountType37.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType37.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType37.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType37.Location = New System.Drawing.Point(946, 460)
        Me.txtAccountType37.MaxLength = 1
        Me.txtAccountType37.Name = "txtAccountType37"
        Me.txtAccountType37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType37.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType37.TabIndex = 119
        Me.txtAccountType37.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType36
        '
        Me.txtAccountType36.AcceptsReturn = True
        Me.txtAccountType36.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType36.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType36.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType36.Location = New System.Drawing.Point(946, 436)
        Me.txtAccountType36.MaxLength = 1
        Me.txtAccountType36.Name = "txtAccountType36"
        Me.txtAccountType36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType36.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType36.TabIndex = 112
        Me.txtAccountType36.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType35
        '
        Me.txtAccountType35.AcceptsReturn = True
        Me.txtAccountType35.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType35.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType35.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType35.Location = New System.Drawing.Point(946, 412)
        Me.txtAccountType35.MaxLength = 1
        Me.txtAccountType35.Name = "txtAccountType35"
        Me.txtAccountType35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType35.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType35.TabIndex = 105
        Me.txtAccountType35.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType34
        '
        Me.txtAccountType34.AcceptsReturn = True
        Me.txtAccountType34.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType34.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType34.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType34.Location = New System.Drawing.Point(946, 388)
        Me.txtAccountType34.MaxLength = 1
        Me.txtAccountType34.Name = "txtAccountType34"
        Me.txtAccountType34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType34.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType34.TabIndex = 98
        Me.txtAccountType34.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType33
        '
        Me.txtAccountType33.AcceptsReturn = True
        Me.txtAccountType33.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType33.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType33.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType33.Location = New System.Drawing.Point(946, 364)
        Me.txtAccountType33.MaxLength = 1
        Me.txtAccountType33.Name = "txtAccountType33"
        Me.txtAccountType33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType33.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType33.TabIndex = 91
        Me.txtAccountType33.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType32
        '
        Me.txtAccountType32.AcceptsReturn = True
        Me.txtAccountType32.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType32.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType32.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType32.Location = New System.Drawing.Point(946, 340)
        Me.txtAccountType32.MaxLength = 1
        Me.txtAccountType32.Name = "txtAccountType32"
        Me.txtAccountType32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType32.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType32.TabIndex = 84
        Me.txtAccountType32.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType31
        '
        Me.txtAccountType31.AcceptsReturn = True
        Me.txtAccountType31.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType31.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType31.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType31.Location = New System.Drawing.Point(946, 316)
        Me.txtAccountType31.MaxLength = 1
        Me.txtAccountType31.Name = "txtAccountType31"
        Me.txtAccountType31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType31.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType31.TabIndex = 77
        Me.txtAccountType31.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType30
        '
        Me.txtAccountType30.AcceptsReturn = True
        Me.txtAccountType30.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType30.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType30.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType30.Location = New System.Drawing.Point(946, 292)
        Me.txtAccountType30.MaxLength = 1
        Me.txtAccountType30.Name = "txtAccountType30"
        Me.txtAccountType30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType30.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType30.TabIndex = 70
        Me.txtAccountType30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType29
        '
        Me.txtAccountType29.AcceptsReturn = True
        Me.txtAccountType29.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType29.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType29.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType29.Location = New System.Drawing.Point(946, 268)
        Me.txtAccountType29.MaxLength = 1
        Me.txtAccountType29.Name = "txtAccountType29"
        Me.txtAccountType29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType29.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType29.TabIndex = 63
        Me.txtAccountType29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType28
        '
        Me.txtAccountType28.AcceptsReturn = True
        Me.txtAccountType28.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType28.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType28.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType28.Location = New System.Drawing.Point(946, 244)
        Me.txtAccountType28.MaxLength = 1
        Me.txtAccountType28.Name = "txtAccountType28"
        Me.txtAccountType28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType28.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType28.TabIndex = 56
        Me.txtAccountType28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType27
        '
        Me.txtAccountType27.AcceptsReturn = True
        Me.txtAccountType27.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType27.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType27.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType27.Location = New System.Drawing.Point(946, 220)
        Me.txtAccountType27.MaxLength = 1
        Me.txtAccountType27.Name = "txtAccountType27"
        Me.txtAccountType27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType27.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType27.TabIndex = 49
        Me.txtAccountType27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType26
        '
        Me.txtAccountType26.AcceptsReturn = True
        Me.txtAccountType26.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType26.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType26.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType26.Location = New System.Drawing.Point(946, 196)
        Me.txtAccountType26.MaxLength = 1
        Me.txtAccountType26.Name = "txtAccountType26"
        Me.txtAccountType26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType26.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType26.TabIndex = 42
        Me.txtAccountType26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType25
        '
        Me.txtAccountType25.AcceptsReturn = True
        Me.txtAccountType25.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType25.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType25.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType25.Location = New System.Drawing.Point(946, 172)
        Me.txtAccountType25.MaxLength = 1
        Me.txtAccountType25.Name = "txtAccountType25"
        Me.txtAccountType25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType25.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType25.TabIndex = 35
        Me.txtAccountType25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType24
        '
        Me.txtAccountType24.AcceptsReturn = True
        Me.txtAccountType24.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType24.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType24.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType24.Location = New System.Drawing.Point(946, 148)
        Me.txtAccountType24.MaxLength = 1
        Me.txtAccountType24.Name = "txtAccountType24"
        Me.txtAccountType24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType24.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType24.TabIndex = 28
        Me.txtAccountType24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType23
        '
        Me.txtAccountType23.AcceptsReturn = True
        Me.txtAccountType23.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType23.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType23.Location = New System.Drawing.Point(946, 124)
        Me.txtAccountType23.MaxLength = 1
        Me.txtAccountType23.Name = "txtAccountType23"
        Me.txtAccountType23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType23.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType23.TabIndex = 21
        Me.txtAccountType23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType22
        '
        Me.txtAccountType22.AcceptsReturn = True
        Me.txtAccountType22.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType22.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType22.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType22.Location = New System.Drawing.Point(946, 100)
        Me.txtAccountType22.MaxLength = 1
        Me.txtAccountType22.Name = "txtAccountType22"
        Me.txtAccountType22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType22.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType22.TabIndex = 14
        Me.txtAccountType22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(931, 46)
        Me.Label16.Name = "Label16"
        Me.Label16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label16.Size = New System.Drawing.Size(49, 28)
        Me.Label16.TabIndex = 1941
        Me.Label16.Text = "Account Type"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAccountType21
        '
        Me.txtAccountType21.AcceptsReturn = True
        Me.txtAccountType21.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType21.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType21.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType21.Location = New System.Drawing.Point(946, 76)
        Me.txtAccountType21.MaxLength = 1
        Me.txtAccountType21.Name = "txtAccountType21"
        Me.txtAccountType21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType21.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType21.TabIndex = 7
        Me.txtAccountType21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboDebtorPay40
        '
        Me.cboDebtorPay40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay40.FormattingEnabled = True
        Me.cboDebtorPay40.Location = New System.Drawing.Point(813, 532)
        Me.cboDebtorPay40.Name = "cboDebtorPay40"
        Me.cboDebtorPay40.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay40.TabIndex = 1939
        Me.cboDebtorPay40.TabStop = False
        '
        'cboDebtorPay39
        '
        Me.cboDebtorPay39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay39.FormattingEnabled = True
        Me.cboDebtorPay39.Location = New System.Drawing.Point(813, 508)
        Me.cboDebtorPay39.Name = "cboDebtorPay39"
        Me.cboDebtorPay39.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay39.TabIndex = 1938
        Me.cboDebtorPay39.TabStop = False
        '
        'cboDebtorPay38
        '
        Me.cboDebtorPay38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay38.FormattingEnabled = True
        Me.cboDebtorPay38.Location = New System.Drawing.Point(813, 484)
        Me.cboDebtorPay38.Name = "cboDebtorPay38"
        Me.cboDebtorPay38.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay38.TabIndex = 1937
        Me.cboDebtorPay38.TabStop = False
        '
        'cboDebtorPay37
        '
        Me.cboDebtorPay37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay37.FormattingEnabled = True
        Me.cboDebtorPay37.Location = New System.Drawing.Point(813, 460)
        Me.cboDebtorPay37.Name = "cboDebtorPay37"
        Me.cboDebtorPay37.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay37.TabIndex = 1936
        Me.cboDebtorPay37.TabStop = False
        '
        'cboDebtorPay36
        '
        Me.cboDebtorPay36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay36.FormattingEnabled = True
        Me.cboDebtorPay36.Location = New System.Drawing.Point(813, 436)
        Me.cboDebtorPay36.Name = "cboDebtorPay36"
        Me.cboDebtorPay36.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay36.TabIndex = 1935
        Me.cboDebtorPay36.TabStop = False
        '
        'cboDebtorPay35
        '
        Me.cboDebtorPay35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay35.FormattingEnabled = True
        Me.cboDebtorPay35.Location = New System.Drawing.Point(813, 412)
        Me.cboDebtorPay35.Name = "cboDebtorPay35"
        Me.cboDebtorPay35.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay35.TabIndex = 1934
        Me.cboDebtorPay35.TabStop = False
        '
        'cboDebtorPay34
        '
        Me.cboDebtorPay34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay34.FormattingEnabled = True
        Me.cboDebtorPay34.Location = New System.Drawing.Point(813, 388)
        Me.cboDebtorPay34.Name = "cboDebtorPay34"
        Me.cboDebtorPay34.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay34.TabIndex = 1933
        Me.cboDebtorPay34.TabStop = False
        '
        'cboDebtorPay33
        '
        Me.cboDebtorPay33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay33.FormattingEnabled = True
        Me.cboDebtorPay33.Location = New System.Drawing.Point(813, 364)
        Me.cboDebtorPay33.Name = "cboDebtorPay33"
        Me.cboDebtorPay33.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay33.TabIndex = 1932
        Me.cboDebtorPay33.TabStop = False
        '
        'cboDebtorPay32
        '
        Me.cboDebtorPay32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay32.FormattingEnabled = True
        Me.cboDebtorPay32.Location = New System.Drawing.Point(813, 340)
        Me.cboDebtorPay32.Name = "cboDebtorPay32"
        Me.cboDebtorPay32.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay32.TabIndex = 1931
        Me.cboDebtorPay32.TabStop = False
        '
        'cboDebtorPay31
        '
        Me.cboDebtorPay31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay31.FormattingEnabled = True
        Me.cboDebtorPay31.Location = New System.Drawing.Point(813, 316)
        Me.cboDebtorPay31.Name = "cboDebtorPay31"
        Me.cboDebtorPay31.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay31.TabIndex = 1930
        Me.cboDebtorPay31.TabStop = False
        '
        'cboDebtorPay30
        '
        Me.cboDebtorPay30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay30.FormattingEnabled = True
        Me.cboDebtorPay30.Location = New System.Drawing.Point(813, 292)
        Me.cboDebtorPay30.Name = "cboDebtorPay30"
        Me.cboDebtorPay30.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay30.TabIndex = 1929
        Me.cboDebtorPay30.TabStop = False
        '
        'cboDebtorPay29
        '
        Me.cboDebtorPay29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay29.FormattingEnabled = True
        Me.cboDebtorPay29.Location = New System.Drawing.Point(813, 268)
        Me.cboDebtorPay29.Name = "cboDebtorPay29"
        Me.cboDebtorPay29.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay29.TabIndex = 1928
        Me.cboDebtorPay29.TabStop = False
        '
        'cboDebtorPay28
        '
        Me.cboDebtorPay28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay28.FormattingEnabled = True
        Me.cboDebtorPay28.Location = New System.Drawing.Point(813, 244)
        Me.cboDebtorPay28.Name = "cboDebtorPay28"
        Me.cboDebtorPay28.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay28.TabIndex = 1927
        Me.cboDebtorPay28.TabStop = False
        '
        'cboDebtorPay27
        '
        Me.cboDebtorPay27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay27.FormattingEnabled = True
        Me.cboDebtorPay27.Location = New System.Drawing.Point(813, 220)
        Me.cboDebtorPay27.Name = "cboDebtorPay27"
        Me.cboDebtorPay27.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay27.TabIndex = 1926
        Me.cboDebtorPay27.TabStop = False
        '
        'cboDebtorPay26
        '
        Me.cboDebtorPay26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay26.FormattingEnabled = True
        Me.cboDebtorPay26.Location = New System.Drawing.Point(813, 196)
        Me.cboDebtorPay26.Name = "cboDebtorPay26"
        Me.cboDebtorPay26.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay26.TabIndex = 1925
        Me.cboDebtorPay26.TabStop = False
        '
        'cboDebtorPay25
        '
        Me.cboDebtorPay25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay25.FormattingEnabled = True
        Me.cboDebtorPay25.Location = New System.Drawing.Point(813, 172)
        Me.cboDebtorPay25.Name = "cboDebtorPay25"
        Me.cboDebtorPay25.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay25.TabIndex = 1924
        Me.cboDebtorPay25.TabStop = False
        '
        'cboDebtorPay24
        '
        Me.cboDebtorPay24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay24.FormattingEnabled = True
        Me.cboDebtorPay24.Location = New System.Drawing.Point(813, 148)
        Me.cboDebtorPay24.Name = "cboDebtorPay24"
        Me.cboDebtorPay24.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay24.TabIndex = 1923
        Me.cboDebtorPay24.TabStop = False
        '
        'cboDebtorPay23
        '
        Me.cboDebtorPay23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay23.FormattingEnabled = True
        Me.cboDebtorPay23.Location = New System.Drawing.Point(813, 124)
        Me.cboDebtorPay23.Name = "cboDebtorPay23"
        Me.cboDebtorPay23.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay23.TabIndex = 1922
        Me.cboDebtorPay23.TabStop = False
        '
        'cboDebtorPay22
        '
        Me.cboDebtorPay22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay22.FormattingEnabled = True
        Me.cboDebtorPay22.Location = New System.Drawing.Point(813, 100)
        Me.cboDebtorPay22.Name = "cboDebtorPay22"
        Me.cboDebtorPay22.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay22.TabIndex = 1921
        Me.cboDebtorPay22.TabStop = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label14.Location = New System.Drawing.Point(813, 59)
        Me.Label14.Name = "Label14"
        Me.Label14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label14.Size = New System.Drawing.Size(125, 17)
        Me.Label14.TabIndex = 1920
        Me.Label14.Text = "Payment Made By:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboDebtorPay21
        '
        Me.cboDebtorPay21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay21.FormattingEnabled = True
        Me.cboDebtorPay21.Location = New System.Drawing.Point(813, 76)
        Me.cboDebtorPay21.Name = "cboDebtorPay21"
        Me.cboDebtorPay21.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay21.TabIndex = 1919
        Me.cboDebtorPay21.TabStop = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label8.Location = New System.Drawing.Point(26, 457)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(940, 2)
        Me.Label8.TabIndex = 1918
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label7.Location = New System.Drawing.Point(26, 361)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(940, 2)
        Me.Label7.TabIndex = 1917
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label6.Location = New System.Drawing.Point(26, 265)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(940, 2)
        Me.Label6.TabIndex = 1916
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label5.Location = New System.Drawing.Point(26, 169)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(940, 2)
        Me.Label5.TabIndex = 1915
        '
        'chkDelete40
        '
        Me.chkDelete40.AutoSize = True
        Me.chkDelete40.Location = New System.Drawing.Point(26, 535)
    End Sub

End Class
