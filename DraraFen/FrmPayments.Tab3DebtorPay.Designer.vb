Partial Class FrmPayments
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart11()
        Me.txtAccountType47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType47.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType47.Location = New System.Drawing.Point(946, 220)
        Me.txtAccountType47.MaxLength = 1
        Me.txtAccountType47.Name = "txtAccountType47"
        Me.txtAccountType47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType47.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType47.TabIndex = 1951
        Me.txtAccountType47.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType46
        '
        Me.txtAccountType46.AcceptsReturn = True
        Me.txtAccountType46.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType46.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType46.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType46.Location = New System.Drawing.Point(946, 196)
        Me.txtAccountType46.MaxLength = 1
        Me.txtAccountType46.Name = "txtAccountType46"
        Me.txtAccountType46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType46.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType46.TabIndex = 1950
        Me.txtAccountType46.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType45
        '
        Me.txtAccountType45.AcceptsReturn = True
        Me.txtAccountType45.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType45.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType45.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType45.Location = New System.Drawing.Point(946, 172)
        Me.txtAccountType45.MaxLength = 1
        Me.txtAccountType45.Name = "txtAccountType45"
        Me.txtAccountType45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType45.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType45.TabIndex = 1949
        Me.txtAccountType45.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType44
        '
        Me.txtAccountType44.AcceptsReturn = True
        Me.txtAccountType44.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType44.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType44.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType44.Location = New System.Drawing.Point(946, 148)
        Me.txtAccountType44.MaxLength = 1
        Me.txtAccountType44.Name = "txtAccountType44"
        Me.txtAccountType44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType44.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType44.TabIndex = 1948
        Me.txtAccountType44.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType43
        '
        Me.txtAccountType43.AcceptsReturn = True
        Me.txtAccountType43.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType43.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType43.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType43.Location = New System.Drawing.Point(946, 124)
        Me.txtAccountType43.MaxLength = 1
        Me.txtAccountType43.Name = "txtAccountType43"
        Me.txtAccountType43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType43.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType43.TabIndex = 1947
        Me.txtAccountType43.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType42
        '
        Me.txtAccountType42.AcceptsReturn = True
        Me.txtAccountType42.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType42.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType42.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType42.Location = New System.Drawing.Point(946, 100)
        Me.txtAccountType42.MaxLength = 1
        Me.txtAccountType42.Name = "txtAccountType42"
        Me.txtAccountType42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType42.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType42.TabIndex = 1946
        Me.txtAccountType42.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(931, 46)
        Me.Label17.Name = "Label17"
        Me.Label17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label17.Size = New System.Drawing.Size(49, 28)
        Me.Label17.TabIndex = 1945
        Me.Label17.Text = "Account Type"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAccountType41
        '
        Me.txtAccountType41.AcceptsReturn = True
        Me.txtAccountType41.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType41.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType41.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType41.Location = New System.Drawing.Point(946, 76)
        Me.txtAccountType41.MaxLength = 1
        Me.txtAccountType41.Name = "txtAccountType41"
        Me.txtAccountType41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType41.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType41.TabIndex = 1944
        Me.txtAccountType41.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboDebtorPay60
        '
        Me.cboDebtorPay60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay60.FormattingEnabled = True
        Me.cboDebtorPay60.Location = New System.Drawing.Point(813, 532)
        Me.cboDebtorPay60.Name = "cboDebtorPay60"
        Me.cboDebtorPay60.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay60.TabIndex = 1943
        Me.cboDebtorPay60.TabStop = False
        '
        'cboDebtorPay59
        '
        Me.cboDebtorPay59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay59.FormattingEnabled = True
        Me.cboDebtorPay59.Location = New System.Drawing.Point(813, 508)
        Me.cboDebtorPay59.Name = "cboDebtorPay59"
        Me.cboDebtorPay59.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay59.TabIndex = 1942
        Me.cboDebtorPay59.TabStop = False
        '
        'cboDebtorPay58
        '
        Me.cboDebtorPay58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay58.FormattingEnabled = True
        Me.cboDebtorPay58.Location = New System.Drawing.Point(813, 484)
        Me.cboDebtorPay58.Name = "cboDebtorPay58"
        Me.cboDebtorPay58.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay58.TabIndex = 1941
        Me.cboDebtorPay58.TabStop = False
        '
        'cboDebtorPay57
        '
        Me.cboDebtorPay57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay57.FormattingEnabled = True
        Me.cboDebtorPay57.Location = New System.Drawing.Point(813, 460)
        Me.cboDebtorPay57.Name = "cboDebtorPay57"
        Me.cboDebtorPay57.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay57.TabIndex = 1940
        Me.cboDebtorPay57.TabStop = False
        '
        'cboDebtorPay56
        '
        Me.cboDebtorPay56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay56.FormattingEnabled = True
        Me.cboDebtorPay56.Location = New System.Drawing.Point(813, 436)
        Me.cboDebtorPay56.Name = "cboDebtorPay56"
        Me.cboDebtorPay56.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay56.TabIndex = 1939
        Me.cboDebtorPay56.TabStop = False
        '
        'cboDebtorPay55
        '
        Me.cboDebtorPay55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay55.FormattingEnabled = True
        Me.cboDebtorPay55.Location = New System.Drawing.Point(813, 412)
        Me.cboDebtorPay55.Name = "cboDebtorPay55"
        Me.cboDebtorPay55.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay55.TabIndex = 1938
        Me.cboDebtorPay55.TabStop = False
        '
        'cboDebtorPay54
        '
        Me.cboDebtorPay54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay54.FormattingEnabled = True
        Me.cboDebtorPay54.Location = New System.Drawing.Point(813, 388)
        Me.cboDebtorPay54.Name = "cboDebtorPay54"
        Me.cboDebtorPay54.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay54.TabIndex = 1937
        Me.cboDebtorPay54.TabStop = False
        '
        'cboDebtorPay53
        '
        Me.cboDebtorPay53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay53.FormattingEnabled = True
        Me.cboDebtorPay53.Location = New System.Drawing.Point(813, 364)
        Me.cboDebtorPay53.Name = "cboDebtorPay53"
        Me.cboDebtorPay53.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay53.TabIndex = 1936
        Me.cboDebtorPay53.TabStop = False
        '
        'cboDebtorPay52
        '
        Me.cboDebtorPay52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay52.FormattingEnabled = True
        Me.cboDebtorPay52.Location = New System.Drawing.Point(813, 340)
        Me.cboDebtorPay52.Name = "cboDebtorPay52"
        Me.cboDebtorPay52.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay52.TabIndex = 1935
        Me.cboDebtorPay52.TabStop = False
        '
        'cboDebtorPay51
        '
        Me.cboDebtorPay51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay51.FormattingEnabled = True
        Me.cboDebtorPay51.Location = New System.Drawing.Point(813, 316)
        Me.cboDebtorPay51.Name = "cboDebtorPay51"
        Me.cboDebtorPay51.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay51.TabIndex = 1934
        Me.cboDebtorPay51.TabStop = False
        '
        'cboDebtorPay50
        '
        Me.cboDebtorPay50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay50.FormattingEnabled = True
        Me.cboDebtorPay50.Location = New System.Drawing.Point(813, 292)
        Me.cboDebtorPay50.Name = "cboDebtorPay50"
        Me.cboDebtorPay50.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay50.TabIndex = 1933
        Me.cboDebtorPay50.TabStop = False
        '
        'cboDebtorPay49
        '
        Me.cboDebtorPay49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay49.FormattingEnabled = True
        Me.cboDebtorPay49.Location = New System.Drawing.Point(813, 268)
        Me.cboDebtorPay49.Name = "cboDebtorPay49"
        Me.cboDebtorPay49.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay49.TabIndex = 1932
        Me.cboDebtorPay49.TabStop = False
        '
        'cboDebtorPay48
        '
        Me.cboDebtorPay48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay48.FormattingEnabled = True
        Me.cboDebtorPay48.Location = New System.Drawing.Point(813, 244)
        Me.cboDebtorPay48.Name = "cboDebtorPay48"
        Me.cboDebtorPay48.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay48.TabIndex = 1931
        Me.cboDebtorPay48.TabStop = False
        '
        'cboDebtorPay47
        '
        Me.cboDebtorPay47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay47.FormattingEnabled = True
        Me.cboDebtorPay47.Location = New System.Drawing.Point(813, 220)
        Me.cboDebtorPay47.Name = "cboDebtorPay47"
        Me.cboDebtorPay47.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay47.TabIndex = 1930
        Me.cboDebtorPay47.TabStop = False
        '
        'cboDebtorPay46
        '
        Me.cboDebtorPay46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay46.FormattingEnabled = True
        Me.cboDebtorPay46.Location = New System.Drawing.Point(813, 196)
        Me.cboDebtorPay46.Name = "cboDebtorPay46"
        Me.cboDebtorPay46.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay46.TabIndex = 1929
        Me.cboDebtorPay46.TabStop = False
        '
        'cboDebtorPay45
        '
        Me.cboDebtorPay45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay45.FormattingEnabled = True
        Me.cboDebtorPay45.Location = New System.Drawing.Point(813, 172)
        Me.cboDebtorPay45.Name = "cboDebtorPay45"
        Me.cboDebtorPay45.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay45.TabIndex = 1928
        Me.cboDebtorPay45.TabStop = False
        '
        'cboDebtorPay44
        '
        Me.cboDebtorPay44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay44.FormattingEnabled = True
        Me.cboDebtorPay44.Location = New System.Drawing.Point(813, 148)
        Me.cboDebtorPay44.Name = "cboDebtorPay44"
        Me.cboDebtorPay44.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay44.TabIndex = 1927
        Me.cboDebtorPay44.TabStop = False
        '
        'cboDebtorPay43
        '
        Me.cboDebtorPay43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay43.FormattingEnabled = True
        Me.cboDebtorPay43.Location = New System.Drawing.Point(813, 124)
        Me.cboDebtorPay43.Name = "cboDebtorPay43"
        Me.cboDebtorPay43.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay43.TabIndex = 1926
        Me.cboDebtorPay43.TabStop = False
        '
        'cboDebtorPay42
        '
        Me.cboDebtorPay42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay42.FormattingEnabled = True
        Me.cboDebtorPay42.Location = New System.Drawing.Point(813, 100)
        Me.cboDebtorPay42.Name = "cboDebtorPay42"
        Me.cboDebtorPay42.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay42.TabIndex = 1925
        Me.cboDebtorPay42.TabStop = False
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label15.Location = New System.Drawing.Point(813, 59)
        Me.Label15.Name = "Label15"
        Me.Label15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label15.Size = New System.Drawing.Size(125, 17)
        Me.Label15.TabIndex = 1924
        Me.Label15.Text = "Payment Made By:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboDebtorPay41
        '
        Me.cboDebtorPay41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay41.FormattingEnabled = True
        Me.cboDebtorPay41.Location = New System.Drawing.Point(813, 76)
        Me.cboDebtorPay41.Name = "cboDebtorPay41"
        Me.cboDebtorPay41.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay41.TabIndex = 1923
        Me.cboDebtorPay41.TabStop = False
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label9.Location = New System.Drawing.Point(26, 265)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(940, 2)
        Me.Label9.TabIndex = 1922
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label10.Location = New System.Drawing.Point(26, 361)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(940, 2)
        Me.Label10.TabIndex = 1921
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label11.Location = New System.Drawing.Point(26, 457)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(940, 2)
        Me.Label11.TabIndex = 1920
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label12.Location = New System.Drawing.Point(26, 169)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(940, 2)
        Me.Label12.TabIndex = 1919
        '
        'chkDelete60
        '
        Me.chkDelete60.AutoSize = True
        Me.chkDelete60.Location = New System.Drawing.Point(26, 535)
        Me.chkDelete60.Name = "chkDelete60"
        Me.chkDelete60.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete60.TabIndex = 1918
        Me.chkDelete60.UseVisualStyleBackColor = True
        '
        'txtRecoveryFees60
        '
        Me.txtRecoveryFees60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees60.Location = New System.Drawing.Point(287, 532)
        Me.txtRecoveryFees60.MaxLength = 16
        Me.txtRecoveryFees60.Name = "txtRecoveryFees60"
        Me.txtRecoveryFees60.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees60.TabIndex = 118
        Me.txtRecoveryFees60.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate60
        '
        Me.txtDate60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate60.Location = New System.Drawing.Point(61, 532)
        Me.txtDate60.MaxLength = 10
        Me.txtDate60.Name = "txtDate60"
        Me.txtDate60.Size = New System.Drawing.Size(68, 20)
        Me.txtDate60.TabIndex = 114
        Me.txtDate60.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts60
        '
        Me.txtCourtCosts60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts60.Location = New System.Drawing.Point(417, 532)
        Me.txtCourtCosts60.MaxLength = 16
        Me.txtCourtCosts60.Name = "txtCourtCosts60"
        Me.txtCourtCosts60.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts60.TabIndex = 120
        Me.txtCourtCosts60.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees60
        '
        Me.txtCreditorFees60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees60.Location = New System.Drawing.Point(352, 532)
        Me.txtCreditorFees60.MaxLength = 16
        Me.txtCreditorFees60.Name = "txtCreditorFees60"
        Me.txtCreditorFees60.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees60.TabIndex = 119
        Me.txtCreditorFees60.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate60
        '
        Me.txtRebate60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate60.Location = New System.Drawing.Point(209, 532)
        Me.txtRebate60.MaxLength = 16
        Me.txtRebate60.Name = "txtRebate60"
        Me.txtRebate60.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate60.TabIndex = 117
        Me.txtRebate60.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment60
        '
        Me.txtPayment60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment60.Location = New System.Drawing.Point(131, 532)
        Me.txtPayment60.MaxLength = 16
        Me.txtPayment60.Name = "txtPayment60"
        Me.txtPayment60.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment60.TabIndex = 116
        Me.txtPayment60.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince60
        '
        Me.lblInterestSince60.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince60.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince60.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince60.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince60.Location = New System.Drawing.Point(570, 532)
        Me.lblInterestSince60.Name = "lblInterestSince60"
        Me.lblInterestSince60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince60.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince60.TabIndex = 1914
        Me.lblInterestSince60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate60
        '
        Me.chkChangeRate60.AutoSize = True
        Me.chkChangeRate60.Location = New System.Drawing.Point(718, 534)
        Me.chkChangeRate60.Name = "chkChangeRate60"
        Me.chkChangeRate60.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate60.TabIndex = 1917
        Me.chkChangeRate60.TabStop = False
        Me.chkChangeRate60.Text = "Change Rate"
        Me.chkChangeRate60.UseVisualStyleBackColor = True
        '
        'txtAPR60
        '
        Me.txtAPR60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR60.Location = New System.Drawing.Point(653, 532)
        Me.txtAPR60.MaxLength = 10
        Me.txtAPR60.Name = "txtAPR60"
        Me.txtAPR60.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR60.TabIndex = 1916
        Me.txtAPR60.TabStop = False
        Me.txtAPR60.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin60
        '
        Me.lblTotalIntPrin60.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin60.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin60.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin60.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin60.Location = New System.Drawing.Point(500, 532)
        Me.lblTotalIntPrin60.Name = "lblTotalIntPrin60"
        Me.lblTotalIntPrin60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin60.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin60.TabIndex = 1915
        Me.lblTotalIntPrin60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkDelete59
        '
        Me.chkDelete59.AutoSize = True
        Me.chkDelete59.Location = New System.Drawing.Point(26, 511)
        Me.chkDelete59.Name = "chkDelete59"
        Me.chkDelete59.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete59.TabIndex = 1907
        Me.chkDelete59.UseVisualStyleBackColor = True
        '
        'txtRecoveryFees59
        '
        Me.txtRecoveryFees59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees59.Location = New System.Drawing.Point(287, 508)
        Me.txtRecoveryFees59.MaxLength = 16
        Me.txtRecoveryFees59.Name = "txtRecoveryFees59"
        Me.txtRecoveryFees59.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees59.TabIndex = 111
        Me.txtRecoveryFees59.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate59
        '
        Me.txtDate59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate59.Location = New System.Drawing.Point(61, 508)
        Me.txtDate59.MaxLength = 10
        Me.txtDate59.Name = "txtDate59"
        Me.txtDate59.Size = New System.Drawing.Size(68, 20)
        Me.txtDate59.TabIndex = 108
        Me.txtDate59.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts59
        '
        Me.txtCourtCosts59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts59.Location = New System.Drawing.Point(417, 508)
        Me.txtCourtCosts59.MaxLength = 16
        Me.txtCourtCosts59.Name = "txtCourtCosts59"
        Me.txtCourtCosts59.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts59.TabIndex = 113
        Me.txtCourtCosts59.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees59
        '
        Me.txtCreditorFees59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees59.Location = New System.Drawing.Point(352, 508)
        Me.txtCreditorFees59.MaxLength = 16
        Me.txtCreditorFees59.Name = "txtCreditorFees59"
        Me.txtCreditorFees59.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees59.TabIndex = 112
        Me.txtCreditorFees59.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate59
        '
        Me.txtRebate59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate59.Location = New System.Drawing.Point(209, 508)
        Me.txtRebate59.MaxLength = 16
        Me.txtRebate59.Name = "txtRebate59"
        Me.txtRebate59.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate59.TabIndex = 110
        Me.txtRebate59.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment59
        '
        Me.txtPayment59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment59.Location = New System.Drawing.Point(131, 508)
        Me.txtPayment59.MaxLength = 16
        Me.txtPayment59.Name = "txtPayment59"
        Me.txtPayment59.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment59.TabIndex = 109
        Me.txtPayment59.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince59
        '
        Me.lblInterestSince59.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince59.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince59.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince59.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince59.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince59.Location = New System.Drawing.Point(570, 508)
        Me.lblInterestSince59.Name = "lblInterestSince59"
        Me.lblInterestSince59.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince59.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince59.TabIndex = 1903
        Me.lblInterestSince59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate59
        '
        Me.chkChangeRate59.AutoSize = True
        Me.chkChangeRate59.Location = New System.Drawing.Point(718, 510)
        Me.chkChangeRate59.Name = "chkChangeRate59"
        Me.chkChangeRate59.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate59.TabIndex = 1906
        Me.chkChangeRate59.TabStop = False
        Me.chkChangeRate59.Text = "Change Rate"
        Me.chkChangeRate59.UseVisualStyleBackColor = True
        '
        'txtAPR59
        '
        Me.txtAPR59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR59.Location = New System.Drawing.Point(653, 508)
        Me.txtAPR59.MaxLength = 10
        Me.txtAPR59.Name = "txtAPR59"
        Me.txtAPR59.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR59.TabIndex = 1905
        Me.txtAPR59.TabStop = False
        Me.txtAPR59.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin59
        '
        Me.lblTotalIntPrin59.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin59.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin59.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin59.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin59.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin59.Location = New System.Drawing.Point(500, 508)
        Me.lblTotalIntPrin59.Name = "lblTotalIntPrin59"
        Me.lblTotalIntPrin59.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin59.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin59.TabIndex = 1904
        Me.lblTotalIntPrin59.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkDelete53
        '
        Me.chkDelete53.AutoSize = True
        Me.chkDelete53.Location = New System.Drawing.Point(26, 367)
        Me.chkDelete53.Name = "chkDelete53"
        Me.chkDelete53.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete53.TabIndex = 1896
        Me.chkDelete53.UseVisualStyleBackColor = True
        '
        'chkDelete54
        '
        Me.chkDelete54.AutoSize = True
        Me.chkDelete54.Location = New System.Drawing.Point(26, 391)
        Me.chkDelete54.Name = "chkDelete54"
        Me.chkDelete54.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete54.TabIndex = 1895
        Me.chkDelete54.UseVisualStyleBackColor = True
        '
        'chkDelete55
        '
        Me.chkDelete55.AutoSize = True
        Me.chkDelete55.Location = New System.Drawing.Point(26, 415)
        Me.chkDelete55.Name = "chkDelete55"
        Me.chkDelete55.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete55.TabIndex = 1894
        Me.chkDelete55.UseVisualStyleBackColor = True
        '
        'chkDelete56
        '
        Me.chkDelete56.AutoSize = True
        Me.chkDelete56.Location = New System.Drawing.Point(26, 439)
        Me.chkDelete56.Name = "chkDelete56"
        Me.chkDelete56.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete56.TabIndex = 1893
        Me.chkDelete56.UseVisualStyleBackColor = True
        '
        'chkDelete57
        '
        Me.chkDelete57.AutoSize = True
        Me.chkDelete57.Location = New System.Drawing.Point(26, 463)
        Me.chkDelete57.Name = "chkDelete57"
        Me.chkDelete57.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete57.TabIndex = 1892
        Me.chkDelete57.UseVisualStyleBackColor = True
        '
        'chkDelete58
        '
        Me.chkDelete58.AutoSize = True
        Me.chkDelete58.Location = New System.Drawing.Point(26, 487)
        Me.chkDelete58.Name = "chkDelete58"
        Me.chkDelete58.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete58.TabIndex = 1891
        Me.chkDelete58.UseVisualStyleBackColor = True
        '
        'chkDelete52
        '
        Me.chkDelete52.AutoSize = True
        Me.chkDelete52.Location = New System.Drawing.Point(26, 343)
        Me.chkDelete52.Name = "chkDelete52"
        Me.chkDelete52.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete52.TabIndex = 1890
        Me.chkDelete52.UseVisualStyleBackColor = True
        '
        'chkDelete51
        '
        Me.chkDelete51.AutoSize = True
        Me.chkDelete51.Location = New System.Drawing.Point(26, 319)
        Me.chkDelete51.Name = "chkDelete51"
        Me.chkDelete51.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete51.TabIndex = 1889
        Me.chkDelete51.UseVisualStyleBackColor = True
        '
        'txtRecoveryFees58
        '
        Me.txtRecoveryFees58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees58.Location = New System.Drawing.Point(287, 484)
        Me.txtRecoveryFees58.MaxLength = 16
        Me.txtRecoveryFees58.Name = "txtRecoveryFees58"
        Me.txtRecoveryFees58.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees58.TabIndex = 105
        Me.txtRecoveryFees58.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate58
        '
        Me.txtDate58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate58.Location = New System.Drawing.Point(61, 484)
        Me.txtDate58.MaxLength = 10
        Me.txtDate58.Name = "txtDate58"
        Me.txtDate58.Size = New System.Drawing.Size(68, 20)
        Me.txtDate58.TabIndex = 102
        Me.txtDate58.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts58
        '
        Me.txtCourtCosts58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts58.Location = New System.Drawing.Point(417, 484)
        Me.txtCourtCosts58.MaxLength = 16
        Me.txtCourtCosts58.Name = "txtCourtCosts58"
        Me.txtCourtCosts58.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts58.TabIndex = 107
        Me.txtCourtCosts58.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees58
        '
        Me.txtCreditorFees58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees58.Location = New System.Drawing.Point(352, 484)
        Me.txtCreditorFees58.MaxLength = 16
        Me.txtCreditorFees58.Name = "txtCreditorFees58"
        Me.txtCreditorFees58.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees58.TabIndex = 106
        Me.txtCreditorFees58.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate58
        '
        Me.txtRebate58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate58.Location = New System.Drawing.Point(209, 484)
        Me.txtRebate58.MaxLength = 16
        Me.txtRebate58.Name = "txtRebate58"
        Me.txtRebate58.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate58.TabIndex = 104
        Me.txtRebate58.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment58
        '
        Me.txtPayment58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment58.Location = New System.Drawing.Point(131, 484)
        Me.txtPayment58.MaxLength = 16
        Me.txtPayment58.Name = "txtPayment58"
        Me.txtPayment58.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment58.TabIndex = 103
        Me.txtPayment58.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince58
        '
        Me.lblInterestSince58.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince58.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince58.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince58.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince58.Location = New System.Drawing.Point(570, 484)
        Me.lblInterestSince58.Name = "lblInterestSince58"
        Me.lblInterestSince58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince58.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince58.TabIndex = 1885
        Me.lblInterestSince58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate58
        '
        Me.chkChangeRate58.AutoSize = True
        Me.chkChangeRate58.Location = New System.Drawing.Point(718, 486)
        Me.chkChangeRate58.Name = "chkChangeRate58"
        Me.chkChangeRate58.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate58.TabIndex = 1888
        Me.chkChangeRate58.TabStop = False
        Me.chkChangeRate58.Text = "Change Rate"
        Me.chkChangeRate58.UseVisualStyleBackColor = True
        '
        'txtAPR58
        '
        Me.txtAPR58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR58.Location = New System.Drawing.Point(653, 484)
        Me.txtAPR58.MaxLength = 10
        Me.txtAPR58.Name = "txtAPR58"
        Me.txtAPR58.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR58.TabIndex = 1887
        Me.txtAPR58.TabStop = False
        Me.txtAPR58.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin58
        '
        Me.lblTotalIntPrin58.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin58.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin58.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin58.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin58.Location = New System.Drawing.Point(500, 484)
        Me.lblTotalIntPrin58.Name = "lblTotalIntPrin58"
        Me.lblTotalIntPrin58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin58.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin58.TabIndex = 1886
        Me.lblTotalIntPrin58.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees57
        '
        Me.txtRecoveryFees57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees57.Location = New System.Drawing.Point(287, 460)
        Me.txtRecoveryFees57.MaxLength = 16
        Me.txtRecoveryFees57.Name = "txtRecoveryFees57"
        Me.txtRecoveryFees57.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees57.TabIndex = 99
        Me.txtRecoveryFees57.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate57
        '
        Me.txtDate57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate57.Location = New System.Drawing.Point(61, 460)
        Me.txtDate57.MaxLength = 10
        Me.txtDate57.Name = "txtDate57"
        Me.txtDate57.Size = New System.Drawing.Size(68, 20)
        Me.txtDate57.TabIndex = 96
        Me.txtDate57.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts57
        '
        Me.txtCourtCosts57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts57.Location = New System.Drawing.Point(417, 460)
        Me.txtCourtCosts57.MaxLength = 16
        Me.txtCourtCosts57.Name = "txtCourtCosts57"
        Me.txtCourtCosts57.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts57.TabIndex = 101
        Me.txtCourtCosts57.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees57
        '
        Me.txtCreditorFees57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees57.Location = New System.Drawing.Point(352, 460)
        Me.txtCreditorFees57.MaxLength = 16
        Me.txtCreditorFees57.Name = "txtCreditorFees57"
        Me.txtCreditorFees57.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees57.TabIndex = 100
        Me.txtCreditorFees57.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate57
        '
        Me.txtRebate57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate57.Location = New System.Drawing.Point(209, 460)
        Me.txtRebate57.MaxLength = 16
        Me.txtRebate57.Name = "txtRebate57"
        Me.txtRebate57.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate57.TabIndex = 98
        Me.txtRebate57.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment57
        '
        Me.txtPayment57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment57.Location = New System.Drawing.Point(131, 460)
        Me.txtPayment57.MaxLength = 16
        Me.txtPayment57.Name = "txtPayment57"
        Me.txtPayment57.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment57.TabIndex = 97
        Me.txtPayment57.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince57
        '
        Me.lblInterestSince57.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince57.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince57.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince57.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince57.Location = New System.Drawing.Point(570, 460)
        Me.lblInterestSince57.Name = "lblInterestSince57"
        Me.lblInterestSince57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince57.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince57.TabIndex = 1875
        Me.lblInterestSince57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate57
        '
        Me.chkChangeRate57.AutoSize = True
        Me.chkChangeRate57.Location = New System.Drawing.Point(718, 462)
        Me.chkChangeRate57.Name = "chkChangeRate57"
        Me.chkChangeRate57.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate57.TabIndex = 1878
        Me.chkChangeRate57.TabStop = False
        Me.chkChangeRate57.Text = "Change Rate"
        Me.chkChangeRate57.UseVisualStyleBackColor = True
        '
        'txtAPR57
        '
        Me.txtAPR57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR57.Location = New System.Drawing.Point(653, 460)
        Me.txtAPR57.MaxLength = 10
        Me.txtAPR57.Name = "txtAPR57"
        Me.txtAPR57.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR57.TabIndex = 1877
        Me.txtAPR57.TabStop = False
        Me.txtAPR57.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin57
        '
        Me.lblTotalIntPrin57.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin57.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin57.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin57.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin57.Location = New System.Drawing.Point(500, 460)
        Me.lblTotalIntPrin57.Name = "lblTotalIntPrin57"
        Me.lblTotalIntPrin57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin57.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin57.TabIndex = 1876
        Me.lblTotalIntPrin57.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees56
        '
        Me.txtRecoveryFees56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees56.Location = New System.Drawing.Point(287, 436)
        Me.txtRecoveryFees56.MaxLength = 16
        Me.txtRecoveryFees56.Name = "txtRecoveryFees56"
        Me.txtRecoveryFees56.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees56.TabIndex = 93
        Me.txtRecoveryFees56.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate56
        '
        Me.txtDate56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate56.Location = New System.Drawing.Point(61, 436)
        Me.txtDate56.MaxLength = 10
        Me.txtDate56.Name = "txtDate56"
        Me.txtDate56.Size = New System.Drawing.Size(68, 20)
        Me.txtDate56.TabIndex = 90
        Me.txtDate56.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts56
        '
        Me.txtCourtCosts56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts56.Location = New System.Drawing.Point(417, 436)
        Me.txtCourtCosts56.MaxLength = 16
        Me.txtCourtCosts56.Name = "txtCourtCosts56"
        Me.txtCourtCosts56.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts56.TabIndex = 95
        Me.txtCourtCosts56.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees56
        '
        Me.txtCreditorFees56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees56.Location = New System.Drawing.Point(352, 436)
        Me.txtCreditorFees56.MaxLength = 16
        Me.txtCreditorFees56.Name = "txtCreditorFees56"
        Me.txtCreditorFees56.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees56.TabIndex = 94
        Me.txtCreditorFees56.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate56
        '
        Me.txtRebate56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate56.Location = New System.Drawing.Point(209, 436)
        Me.txtRebate56.MaxLength = 16
        Me.txtRebate56.Name = "txtRebate56"
        Me.txtRebate56.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate56.TabIndex = 92
        Me.txtRebate56.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment56
        '
        Me.txtPayment56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment56.Location = New System.Drawing.Point(131, 436)
        Me.txtPayment56.MaxLength = 16
        Me.txtPayment56.Name = "txtPayment56"
        Me.txtPayment56.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment56.TabIndex = 91
        Me.txtPayment56.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince56
        '
        Me.lblInterestSince56.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince56.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince56.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince56.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince56.Location = New System.Drawing.Point(570, 436)
        Me.lblInterestSince56.Name = "lblInterestSince56"
        Me.lblInterestSince56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince56.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince56.TabIndex = 1865
        Me.lblInterestSince56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate56
        '
        Me.chkChangeRate56.AutoSize = True
        Me.chkChangeRate56.Location = New System.Drawing.Point(718, 438)
        Me.chkChangeRate56.Name = "chkChangeRate56"
        Me.chkChangeRate56.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate56.TabIndex = 1868
        Me.chkChangeRate56.TabStop = False
        Me.chkChangeRate56.Text = "Change Rate"
        Me.chkChangeRate56.UseVisualStyleBackColor = True
        '
        'txtAPR56
        '
        Me.txtAPR56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR56.Location = New System.Drawing.Point(653, 436)
        Me.txtAPR56.MaxLength = 10
        Me.txtAPR56.Name = "txtAPR56"
        Me.txtAPR56.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR56.TabIndex = 1867
        Me.txtAPR56.TabStop = False
        Me.txtAPR56.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin56
        '
        Me.lblTotalIntPrin56.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin56.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin56.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin56.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin56.Location = New System.Drawing.Point(500, 436)
        Me.lblTotalIntPrin56.Name = "lblTotalIntPrin56"
        Me.lblTotalIntPrin56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin56.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin56.TabIndex = 1866
        Me.lblTotalIntPrin56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees55
        '
        Me.txtRecoveryFees55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees55.Location = New System.Drawing.Point(287, 412)
        Me.txtRecoveryFees55.MaxLength = 16
        Me.txtRecoveryFees55.Name = "txtRecoveryFees55"
        Me.txtRecoveryFees55.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees55.TabIndex = 87
        Me.txtRecoveryFees55.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate55
        '
        Me.txtDate55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate55.Location = New System.Drawing.Point(61, 412)
        Me.txtDate55.MaxLength = 10
        Me.txtDate55.Name = "txtDate55"
        Me.txtDate55.Size = New System.Drawing.Size(68, 20)
        Me.txtDate55.TabIndex = 84
        Me.txtDate55.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts55
        '
        Me.txtCourtCosts55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts55.Location = New System.Drawing.Point(417, 412)
        Me.txtCourtCosts55.MaxLength = 16
        Me.txtCourtCosts55.Name = "txtCourtCosts55"
        Me.txtCourtCosts55.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts55.TabIndex = 89
        Me.txtCourtCosts55.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees55
        '
        Me.txtCreditorFees55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees55.Location = New System.Drawing.Point(352, 412)
        Me.txtCreditorFees55.MaxLength = 16
        Me.txtCreditorFees55.Name = "txtCreditorFees55"
        Me.txtCreditorFees55.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees55.TabIndex = 88
        Me.txtCreditorFees55.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate55
        '
        Me.txtRebate55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate55.Location = New System.Drawing.Point(209, 412)
        Me.txtRebate55.MaxLength = 16
        Me.txtRebate55.Name = "txtRebate55"
        Me.txtRebate55.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate55.TabIndex = 86
        Me.txtRebate55.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment55
        '
        Me.txtPayment55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment55.Location = New System.Drawing.Point(131, 412)
        Me.txtPayment55.MaxLength = 16
        Me.txtPayment55.Name = "txtPayment55"
        Me.txtPayment55.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment55.TabIndex = 85
        Me.txtPayment55.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince55
        '
        Me.lblInterestSince55.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince55.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince55.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince55.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince55.Location = New System.Drawing.Point(570, 412)
        Me.lblInterestSince55.Name = "lblInterestSince55"
        Me.lblInterestSince55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince55.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince55.TabIndex = 1855
        Me.lblInterestSince55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate55
        '
        Me.chkChangeRate55.AutoSize = True
        Me.chkChangeRate55.Location = New System.Drawing.Point(718, 414)
        Me.chkChangeRate55.Name = "chkChangeRate55"
        Me.chkChangeRate55.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate55.TabIndex = 1858
        Me.chkChangeRate55.TabStop = False
        Me.chkChangeRate55.Text = "Change Rate"
        Me.chkChangeRate55.UseVisualStyleBackColor = True
        '
        'txtAPR55
        '
        Me.txtAPR55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR55.Location = New System.Drawing.Point(653, 412)
        Me.txtAPR55.MaxLength = 10
        Me.txtAPR55.Name = "txtAPR55"
        Me.txtAPR55.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR55.TabIndex = 1857
        Me.txtAPR55.TabStop = False
        Me.txtAPR55.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin55
        '
        Me.lblTotalIntPrin55.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin55.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin55.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin55.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin55.Location = New System.Drawing.Point(500, 412)
        Me.lblTotalIntPrin55.Name = "lblTotalIntPrin55"
        Me.lblTotalIntPrin55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin55.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin55.TabIndex = 1856
        Me.lblTotalIntPrin55.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtRecoveryFees54
        '
        Me.txtRecoveryFees54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees54.Location = New System.Drawing.Point(287, 388)
        Me.txtRecoveryFees54.MaxLength = 16
        Me.txtRecoveryFees54.Name = "txtRecoveryFees54"
        Me.txtRecoveryFees54.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees54.TabIndex = 81
        Me.txtRecoveryFees54.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate54
        '
        Me.txtDate54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate54.Location = New System.Drawing.Point(61, 388)
        Me.txtDate54.MaxLength = 10
        Me.txtDate54.Name = "txtDate54"
        Me.txtDate54.Size = New System.Drawing.Size(68, 20)
        Me.txtDate54.TabIndex = 78
        Me.txtDate54.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts54
        '
        Me.txtCourtCosts54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts54.Location = New System.Drawing.Point(417, 388)
        Me.txtCourtCosts54.MaxLength = 16
        Me.txtCourtCosts54.Name = "txtCourtCosts54"
        Me.txtCourtCosts54.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts54.TabIndex = 83
        Me.txtCourtCosts54.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees54
        '
        Me.txtCreditorFees54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees54.Location = New System.Drawing.Point(352, 388)
        Me.txtCreditorFees54.MaxLength = 16
        Me.txtCreditorFees54.Name = "txtCreditorFees54"
        Me.txtCreditorFees54.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees54.TabIndex = 82
        Me.txtCreditorFees54.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate54
        '
        Me.txtRebate54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate54.Location = New System.Drawing.Point(209, 388)
        Me.txtRebate54.MaxLength = 16
        Me.txtRebate54.Name = "txtRebate54"
        Me.txtRebate54.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate54.TabIndex = 80
        Me.txtRebate54.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment54
        '
        Me.txtPayment54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment54.Location = New System.Drawing.Point(131, 388)
        Me.txtPayment54.MaxLength = 16
        Me.txtPayment54.Name = "txtPayment54"
        Me.txtPayment54.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment54.TabIndex = 79
        Me.txtPayment54.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince54
        '
        Me.lblInterestSince54.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince54.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince54.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince54.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince54.Location = New System.Drawing.Point(570, 388)
        Me.lblInterestSince54.Name = "lblInterestSince54"
        Me.lblInterestSince54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince54.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince54.TabIndex = 1845
        Me.lblInterestSince54.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate54
        '
        Me.chkChangeRate54.AutoSize = True
        Me.chkChangeRate54.Location = New System.Drawing.Point(718, 390)
    End Sub

End Class
