Partial Class FrmImport
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmImport))
        Me.lblField05.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField05.Location = New System.Drawing.Point(154, 381)
        Me.lblField05.Name = "lblField05"
        Me.lblField05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField05.Size = New System.Drawing.Size(141, 22)
        Me.lblField05.TabIndex = 1618
        Me.lblField05.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField05
        '
        Me.cboField05.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField05.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField05.FormattingEnabled = True
        Me.cboField05.Location = New System.Drawing.Point(154, 381)
        Me.cboField05.Name = "cboField05"
        Me.cboField05.Size = New System.Drawing.Size(161, 25)
        Me.cboField05.Sorted = True
        Me.cboField05.TabIndex = 1617
        Me.cboField05.TabStop = False
        '
        'lblField06
        '
        Me.lblField06.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lblField06.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField06.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField06.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField06.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField06.Location = New System.Drawing.Point(154, 436)
        Me.lblField06.Name = "lblField06"
        Me.lblField06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField06.Size = New System.Drawing.Size(141, 22)
        Me.lblField06.TabIndex = 1616
        Me.lblField06.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField06
        '
        Me.cboField06.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField06.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField06.FormattingEnabled = True
        Me.cboField06.Location = New System.Drawing.Point(154, 436)
        Me.cboField06.Name = "cboField06"
        Me.cboField06.Size = New System.Drawing.Size(161, 25)
        Me.cboField06.Sorted = True
        Me.cboField06.TabIndex = 1615
        Me.cboField06.TabStop = False
        '
        'lblField01
        '
        Me.lblField01.BackColor = System.Drawing.SystemColors.Info
        Me.lblField01.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField01.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField01.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField01.Location = New System.Drawing.Point(154, 185)
        Me.lblField01.Name = "lblField01"
        Me.lblField01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField01.Size = New System.Drawing.Size(141, 22)
        Me.lblField01.TabIndex = 1582
        Me.lblField01.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField01
        '
        Me.cboField01.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField01.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField01.FormattingEnabled = True
        Me.cboField01.Location = New System.Drawing.Point(154, 185)
        Me.cboField01.Name = "cboField01"
        Me.cboField01.Size = New System.Drawing.Size(161, 25)
        Me.cboField01.Sorted = True
        Me.cboField01.TabIndex = 641
        Me.cboField01.TabStop = False
        '
        'TabAccountInfo2
        '
        Me.TabAccountInfo2.BackgroundImage = Global.MelvaNex.My.Resources.Resources.lgrey016
        Me.TabAccountInfo2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabAccountInfo2.Controls.Add(Me.Panel9)
        Me.TabAccountInfo2.Location = New System.Drawing.Point(4, 29)
        Me.TabAccountInfo2.Name = "TabAccountInfo2"
        Me.TabAccountInfo2.Size = New System.Drawing.Size(981, 504)
        Me.TabAccountInfo2.TabIndex = 9
        Me.TabAccountInfo2.Text = "  Account  "
        Me.TabAccountInfo2.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.BackgroundImage = Global.MelvaNex.My.Resources.Resources.lgrey016
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel9.Controls.Add(Me.Label241)
        Me.Panel9.Controls.Add(Me.cboField08)
        Me.Panel9.Controls.Add(Me.lblField08)
        Me.Panel9.Controls.Add(Me.txtSettlement)
        Me.Panel9.Controls.Add(Me.cboField07)
        Me.Panel9.Controls.Add(Me.txtSOL)
        Me.Panel9.Controls.Add(Me.lblField07)
        Me.Panel9.Controls.Add(Me.lblWhoAssigned)
        Me.Panel9.Controls.Add(Me.Label240)
        Me.Panel9.Controls.Add(Me.Label3)
        Me.Panel9.Controls.Add(Me.chkCompound)
        Me.Panel9.Controls.Add(Me.cboWhoAssigned)
        Me.Panel9.Controls.Add(Me.Label255)
        Me.Panel9.Controls.Add(Me.Label108)
        Me.Panel9.Controls.Add(Me.Label19)
        Me.Panel9.Controls.Add(Me.Label109)
        Me.Panel9.Controls.Add(Me.Label256)
        Me.Panel9.Controls.Add(Me.Label110)
        Me.Panel9.Controls.Add(Me.Label18)
        Me.Panel9.Controls.Add(Me.Label112)
        Me.Panel9.Controls.Add(Me.Label115)
        Me.Panel9.Controls.Add(Me.Label116)
        Me.Panel9.Controls.Add(Me.Label121)
        Me.Panel9.Controls.Add(Me.Label123)
        Me.Panel9.Controls.Add(Me.Label127)
        Me.Panel9.Controls.Add(Me.Label143)
        Me.Panel9.Controls.Add(Me.lblDebtPool)
        Me.Panel9.Controls.Add(Me.cboDebtPool)
        Me.Panel9.Controls.Add(Me.lblCollectionType)
        Me.Panel9.Controls.Add(Me.cboCollectionType)
        Me.Panel9.Location = New System.Drawing.Point(1, 1)
        Me.Panel9.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(977, 502)
        Me.Panel9.TabIndex = 1559
        '
        'Label241
        '
        Me.Label241.BackColor = System.Drawing.Color.Transparent
        Me.Label241.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label241.Location = New System.Drawing.Point(2, 61)
        Me.Label241.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label241.Name = "Label241"
        Me.Label241.Size = New System.Drawing.Size(148, 18)
        Me.Label241.TabIndex = 1630
        Me.Label241.Text = "APR"
        Me.Label241.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboField08
        '
        Me.cboField08.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField08.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField08.FormattingEnabled = True
        Me.cboField08.Location = New System.Drawing.Point(154, 97)
        Me.cboField08.Name = "cboField08"
        Me.cboField08.Size = New System.Drawing.Size(161, 25)
        Me.cboField08.Sorted = True
        Me.cboField08.TabIndex = 1611
        Me.cboField08.TabStop = False
        '
        'lblField08
        '
        Me.lblField08.BackColor = System.Drawing.SystemColors.Window
        Me.lblField08.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField08.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField08.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField08.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField08.Location = New System.Drawing.Point(154, 97)
        Me.lblField08.Name = "lblField08"
        Me.lblField08.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField08.Size = New System.Drawing.Size(141, 22)
        Me.lblField08.TabIndex = 1612
        Me.lblField08.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtSettlement
        '
        Me.txtSettlement.AcceptsReturn = True
        Me.txtSettlement.BackColor = System.Drawing.SystemColors.Info
        Me.txtSettlement.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSettlement.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSettlement.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSettlement.Location = New System.Drawing.Point(154, 335)
        Me.txtSettlement.MaxLength = 5
        Me.txtSettlement.Name = "txtSettlement"
        Me.txtSettlement.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSettlement.Size = New System.Drawing.Size(32, 22)
        Me.txtSettlement.TabIndex = 1685
        Me.txtSettlement.Text = "100"
        Me.txtSettlement.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboField07
        '
        Me.cboField07.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField07.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField07.FormattingEnabled = True
        Me.cboField07.Location = New System.Drawing.Point(154, 58)
        Me.cboField07.Name = "cboField07"
        Me.cboField07.Size = New System.Drawing.Size(161, 25)
        Me.cboField07.Sorted = True
        Me.cboField07.TabIndex = 1613
        Me.cboField07.TabStop = False
        '
        'txtSOL
        '
        Me.txtSOL.AcceptsReturn = True
        Me.txtSOL.BackColor = System.Drawing.SystemColors.Info
        Me.txtSOL.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtSOL.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSOL.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtSOL.Location = New System.Drawing.Point(154, 297)
        Me.txtSOL.MaxLength = 2
        Me.txtSOL.Name = "txtSOL"
        Me.txtSOL.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtSOL.Size = New System.Drawing.Size(32, 22)
        Me.txtSOL.TabIndex = 1684
        Me.txtSOL.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblField07
        '
        Me.lblField07.BackColor = System.Drawing.SystemColors.Window
        Me.lblField07.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField07.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField07.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField07.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField07.Location = New System.Drawing.Point(154, 58)
        Me.lblField07.Name = "lblField07"
        Me.lblField07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField07.Size = New System.Drawing.Size(141, 22)
        Me.lblField07.TabIndex = 1614
        Me.lblField07.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblWhoAssigned
        '
        Me.lblWhoAssigned.BackColor = System.Drawing.SystemColors.Info
        Me.lblWhoAssigned.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblWhoAssigned.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblWhoAssigned.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWhoAssigned.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblWhoAssigned.Location = New System.Drawing.Point(154, 189)
        Me.lblWhoAssigned.Name = "lblWhoAssigned"
        Me.lblWhoAssigned.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblWhoAssigned.Size = New System.Drawing.Size(141, 22)
        Me.lblWhoAssigned.TabIndex = 1667
        Me.lblWhoAssigned.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label240
        '
        Me.Label240.BackColor = System.Drawing.Color.Transparent
        Me.Label240.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label240.Location = New System.Drawing.Point(2, 100)
        Me.Label240.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label240.Name = "Label240"
        Me.Label240.Size = New System.Drawing.Size(148, 18)
        Me.Label240.TabIndex = 1632
        Me.Label240.Text = "Compound Interest Y"
        Me.Label240.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(2, 191)
        Me.Label3.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(148, 18)
        Me.Label3.TabIndex = 1670
        Me.Label3.Text = "Assign Accounts To"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkCompound
        '
        Me.chkCompound.AutoSize = True
        Me.chkCompound.BackColor = System.Drawing.Color.Transparent
        Me.chkCompound.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCompound.Location = New System.Drawing.Point(326, 142)
        Me.chkCompound.Margin = New System.Windows.Forms.Padding(2)
        Me.chkCompound.Name = "chkCompound"
        Me.chkCompound.Size = New System.Drawing.Size(435, 17)
        Me.chkCompound.TabIndex = 1665
        Me.chkCompound.Text = "Check if you want to set the Compound Interest to Defualt to 'Y' for yes."
        Me.chkCompound.UseVisualStyleBackColor = False
        '
        'cboWhoAssigned
        '
        Me.cboWhoAssigned.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWhoAssigned.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboWhoAssigned.FormattingEnabled = True
        Me.cboWhoAssigned.Location = New System.Drawing.Point(154, 189)
        Me.cboWhoAssigned.Name = "cboWhoAssigned"
        Me.cboWhoAssigned.Size = New System.Drawing.Size(161, 25)
        Me.cboWhoAssigned.Sorted = True
        Me.cboWhoAssigned.TabIndex = 1669
        Me.cboWhoAssigned.TabStop = False
        '
        'Label255
        '
        Me.Label255.AutoSize = True
        Me.Label255.BackColor = System.Drawing.Color.Transparent
        Me.Label255.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label255.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label255.Location = New System.Drawing.Point(326, 60)
        Me.Label255.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label255.Name = "Label255"
        Me.Label255.Size = New System.Drawing.Size(232, 19)
        Me.Label255.TabIndex = 1659
        Me.Label255.Text = "APR - Interest Rate (Defaults to '0')"
        '
        'Label108
        '
        Me.Label108.BackColor = System.Drawing.Color.Transparent
        Me.Label108.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.Location = New System.Drawing.Point(192, 337)
        Me.Label108.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(558, 38)
        Me.Label108.TabIndex = 1657
        Me.Label108.Text = "This is the percentage that you will accept for settlements. If you want to give " &
    "10% off, you set this number to 90 (do not use % symbol) - Defaults to 100 (100%" &
    ")"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label19.Location = New System.Drawing.Point(326, 169)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(360, 2)
        Me.Label19.TabIndex = 1664
        '
        'Label109
        '
        Me.Label109.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label109.Location = New System.Drawing.Point(192, 329)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(557, 1)
        Me.Label109.TabIndex = 1651
        '
        'Label256
        '
        Me.Label256.BackColor = System.Drawing.Color.Transparent
        Me.Label256.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label256.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label256.Location = New System.Drawing.Point(326, 97)
        Me.Label256.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label256.Name = "Label256"
        Me.Label256.Size = New System.Drawing.Size(618, 35)
        Me.Label256.TabIndex = 1660
        Me.Label256.Text = "Compound Interest Y - This is 'Y' for yes - to calculate compound interest vs. si" &
    "mple interest - blank defaults to 'No'"
        '
        'Label110
        '
        Me.Label110.BackColor = System.Drawing.Color.Transparent
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.Location = New System.Drawing.Point(2, 260)
        Me.Label110.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(148, 18)
        Me.Label110.TabIndex = 1650
        Me.Label110.Text = "Account Type"
        Me.Label110.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label18.Location = New System.Drawing.Point(326, 87)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(360, 2)
        Me.Label18.TabIndex = 1663
        '
        'Label112
        '
        Me.Label112.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label112.Location = New System.Drawing.Point(192, 290)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(557, 1)
        Me.Label112.TabIndex = 1649
        '
        'Label115
        '
        Me.Label115.BackColor = System.Drawing.Color.Transparent
        Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.Location = New System.Drawing.Point(154, 34)
        Me.Label115.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(161, 16)
        Me.Label115.TabIndex = 1645
        Me.Label115.Text = "Your Field Names"
        Me.Label115.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label116
        '
        Me.Label116.BackColor = System.Drawing.Color.Transparent
        Me.Label116.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.Location = New System.Drawing.Point(2, 299)
        Me.Label116.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(148, 18)
        Me.Label116.TabIndex = 1638
        Me.Label116.Text = "Statute of Limitations"
        Me.Label116.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label121
        '
        Me.Label121.BackColor = System.Drawing.Color.Transparent
        Me.Label121.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.Location = New System.Drawing.Point(2, 225)
        Me.Label121.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(148, 18)
        Me.Label121.TabIndex = 1636
        Me.Label121.Text = "Debt Pool"
        Me.Label121.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label123
        '
        Me.Label123.BackColor = System.Drawing.Color.Transparent
        Me.Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.Location = New System.Drawing.Point(2, 338)
        Me.Label123.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(148, 18)
        Me.Label123.TabIndex = 1633
        Me.Label123.Text = "Settlement %"
        Me.Label123.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label127
        '
        Me.Label127.BackColor = System.Drawing.Color.Transparent
        Me.Label127.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label127.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.Location = New System.Drawing.Point(192, 299)
        Me.Label127.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(558, 19)
        Me.Label127.TabIndex = 1628
        Me.Label127.Text = "The number of year for the Statute of Limitations for these accounts"
        '
        'Label143
        '
        Me.Label143.BackColor = System.Drawing.Color.Transparent
        Me.Label143.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label143.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.Location = New System.Drawing.Point(436, 260)
        Me.Label143.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(314, 19)
        Me.Label143.TabIndex = 1627
        Me.Label143.Text = "Account Type is For Collections Only"
        '
        'lblDebtPool
        '
        Me.lblDebtPool.BackColor = System.Drawing.SystemColors.Info
        Me.lblDebtPool.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDebtPool.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDebtPool.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDebtPool.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDebtPool.Location = New System.Drawing.Point(154, 223)
        Me.lblDebtPool.Name = "lblDebtPool"
        Me.lblDebtPool.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDebtPool.Size = New System.Drawing.Size(141, 22)
        Me.lblDebtPool.TabIndex = 1624
        Me.lblDebtPool.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboDebtPool
        '
        Me.cboDebtPool.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDebtPool.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtPool.FormattingEnabled = True
        Me.cboDebtPool.Location = New System.Drawing.Point(154, 223)
        Me.cboDebtPool.Name = "cboDebtPool"
        Me.cboDebtPool.Size = New System.Drawing.Size(161, 25)
        Me.cboDebtPool.Sorted = True
        Me.cboDebtPool.TabIndex = 1623
        Me.cboDebtPool.TabStop = False
        '
        'lblCollectionType
        '
        Me.lblCollectionType.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionType.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionType.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionType.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionType.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionType.Location = New System.Drawing.Point(154, 258)
        Me.lblCollectionType.Name = "lblCollectionType"
        Me.lblCollectionType.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionType.Size = New System.Drawing.Size(251, 22)
        Me.lblCollectionType.TabIndex = 1622
        Me.lblCollectionType.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboCollectionType
        '
        Me.cboCollectionType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboCollectionType.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCollectionType.FormattingEnabled = True
        Me.cboCollectionType.Location = New System.Drawing.Point(154, 258)
        Me.cboCollectionType.Name = "cboCollectionType"
        Me.cboCollectionType.Size = New System.Drawing.Size(271, 25)
        Me.cboCollectionType.Sorted = True
        Me.cboCollectionType.TabIndex = 1621
        Me.cboCollectionType.TabStop = False
        '
        'TabCreditorInfo
        '
        Me.TabCreditorInfo.BackgroundImage = Global.MelvaNex.My.Resources.Resources.lgrey016
        Me.TabCreditorInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabCreditorInfo.Controls.Add(Me.pnlWizard3)
        Me.TabCreditorInfo.Location = New System.Drawing.Point(4, 29)
        Me.TabCreditorInfo.Margin = New System.Windows.Forms.Padding(2)
        Me.TabCreditorInfo.Name = "TabCreditorInfo"
        Me.TabCreditorInfo.Size = New System.Drawing.Size(981, 504)
        Me.TabCreditorInfo.TabIndex = 3
        Me.TabCreditorInfo.Text = "  Creditor  "
        Me.TabCreditorInfo.UseVisualStyleBackColor = True
        '
        'pnlWizard3
        '
        Me.pnlWizard3.BackgroundImage = Global.MelvaNex.My.Resources.Resources.lgrey016
        Me.pnlWizard3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlWizard3.Controls.Add(Me.Label103)
        Me.pnlWizard3.Controls.Add(Me.Label399)
        Me.pnlWizard3.Controls.Add(Me.Label400)
        Me.pnlWizard3.Controls.Add(Me.Label401)
        Me.pnlWizard3.Controls.Add(Me.Label402)
        Me.pnlWizard3.Controls.Add(Me.txtCostsPerC1)
        Me.pnlWizard3.Controls.Add(Me.txtOJCFeesPerC1)
        Me.pnlWizard3.Controls.Add(Me.txtPrincipalPerC1)
        Me.pnlWizard3.Controls.Add(Me.Label84)
        Me.pnlWizard3.Controls.Add(Me.Label20)
        Me.pnlWizard3.Controls.Add(Me.lblField17)
        Me.pnlWizard3.Controls.Add(Me.cboField17)
        Me.pnlWizard3.Controls.Add(Me.Label15)
        Me.pnlWizard3.Controls.Add(Me.cboInActiveCreditor)
        Me.pnlWizard3.Controls.Add(Me.cboActiveCreditor)
        Me.pnlWizard3.Controls.Add(Me.Label16)
        Me.pnlWizard3.Controls.Add(Me.Label17)
        Me.pnlWizard3.Controls.Add(Me.lblCreditorIDNumber)
        Me.pnlWizard3.Controls.Add(Me.lblCreditorName)
        Me.pnlWizard3.Controls.Add(Me.Label21)
        Me.pnlWizard3.Controls.Add(Me.Label22)
        Me.pnlWizard3.Controls.Add(Me.Label23)
        Me.pnlWizard3.Controls.Add(Me.lblField16)
        Me.pnlWizard3.Controls.Add(Me.cboField16)
        Me.pnlWizard3.Controls.Add(Me.lblField15)
        Me.pnlWizard3.Controls.Add(Me.cboField15)
        Me.pnlWizard3.Controls.Add(Me.lblField14)
        Me.pnlWizard3.Controls.Add(Me.cboField14)
        Me.pnlWizard3.Controls.Add(Me.Label55)
        Me.pnlWizard3.Controls.Add(Me.Label56)
        Me.pnlWizard3.Controls.Add(Me.lblField12)
        Me.pnlWizard3.Controls.Add(Me.cboField12)
        Me.pnlWizard3.Controls.Add(Me.Label59)
        Me.pnlWizard3.Controls.Add(Me.Label61)
        Me.pnlWizard3.Controls.Add(Me.Label62)
        Me.pnlWizard3.Controls.Add(Me.Label63)
        Me.pnlWizard3.Controls.Add(Me.Label66)
        Me.pnlWizard3.Controls.Add(Me.Label70)
        Me.pnlWizard3.Controls.Add(Me.Label71)
        Me.pnlWizard3.Controls.Add(Me.lblField09)
        Me.pnlWizard3.Controls.Add(Me.cboField09)
        Me.pnlWizard3.Controls.Add(Me.lblField10)
        Me.pnlWizard3.Controls.Add(Me.cboField10)
        Me.pnlWizard3.Controls.Add(Me.lblField11)
        Me.pnlWizard3.Controls.Add(Me.cboField11)
        Me.pnlWizard3.Controls.Add(Me.lblField13)
        Me.pnlWizard3.Controls.Add(Me.cboField13)
        Me.pnlWizard3.Location = New System.Drawing.Point(1, 1)
        Me.pnlWizard3.Margin = New System.Windows.Forms.Padding(2)
        Me.pnlWizard3.Name = "pnlWizard3"
        Me.pnlWizard3.Size = New System.Drawing.Size(977, 502)
        Me.pnlWizard3.TabIndex = 1559
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.BackColor = System.Drawing.Color.Transparent
        Me.Label103.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label103.Location = New System.Drawing.Point(286, 59)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(212, 14)
        Me.Label103.TabIndex = 1690
        Me.Label103.Text = "Court Costs Not Used For Collections"
        Me.Label103.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label399
        '
        Me.Label399.BackColor = System.Drawing.Color.Transparent
        Me.Label399.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label399.ForeColor = System.Drawing.Color.Red
        Me.Label399.Location = New System.Drawing.Point(20, 8)
        Me.Label399.Name = "Label399"
        Me.Label399.Size = New System.Drawing.Size(279, 18)
        Me.Label399.TabIndex = 1689
        Me.Label399.Text = "Creditor % of Debtor Payments"
        Me.Label399.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label400
        '
        Me.Label400.AutoSize = True
        Me.Label400.BackColor = System.Drawing.Color.Transparent
        Me.Label400.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label400.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label400.Location = New System.Drawing.Point(17, 36)
        Me.Label400.Name = "Label400"
        Me.Label400.Size = New System.Drawing.Size(107, 14)
        Me.Label400.TabIndex = 1686
        Me.Label400.Text = "Principal / Interest"
        Me.Label400.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label401
        '
        Me.Label401.AutoSize = True
        Me.Label401.BackColor = System.Drawing.Color.Transparent
        Me.Label401.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label401.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label401.Location = New System.Drawing.Point(134, 36)
        Me.Label401.Name = "Label401"
        Me.Label401.Size = New System.Drawing.Size(83, 14)
        Me.Label401.TabIndex = 1687
        Me.Label401.Text = "Creditor Fees"
        Me.Label401.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label402
        '
        Me.Label402.AutoSize = True
        Me.Label402.BackColor = System.Drawing.Color.Transparent
        Me.Label402.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label402.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label402.Location = New System.Drawing.Point(227, 36)
        Me.Label402.Name = "Label402"
        Me.Label402.Size = New System.Drawing.Size(74, 14)
        Me.Label402.TabIndex = 1688
        Me.Label402.Text = "Court Costs"
        Me.Label402.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtCostsPerC1
        '
        Me.txtCostsPerC1.BackColor = System.Drawing.SystemColors.Info
        Me.txtCostsPerC1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCostsPerC1.Enabled = False
        Me.txtCostsPerC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCostsPerC1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCostsPerC1.Location = New System.Drawing.Point(248, 53)
        Me.txtCostsPerC1.MaxLength = 5
        Me.txtCostsPerC1.Name = "txtCostsPerC1"
        Me.txtCostsPerC1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCostsPerC1.Size = New System.Drawing.Size(32, 22)
        Me.txtCostsPerC1.TabIndex = 1685
        Me.txtCostsPerC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtOJCFeesPerC1
        '
        Me.txtOJCFeesPerC1.AcceptsReturn = True
        Me.txtOJCFeesPerC1.BackColor = System.Drawing.SystemColors.Info
        Me.txtOJCFeesPerC1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtOJCFeesPerC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOJCFeesPerC1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtOJCFeesPerC1.Location = New System.Drawing.Point(159, 53)
        Me.txtOJCFeesPerC1.MaxLength = 5
        Me.txtOJCFeesPerC1.Name = "txtOJCFeesPerC1"
        Me.txtOJCFeesPerC1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtOJCFeesPerC1.Size = New System.Drawing.Size(32, 22)
        Me.txtOJCFeesPerC1.TabIndex = 1684
        Me.txtOJCFeesPerC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPrincipalPerC1
        '
        Me.txtPrincipalPerC1.AcceptsReturn = True
        Me.txtPrincipalPerC1.BackColor = System.Drawing.SystemColors.Info
        Me.txtPrincipalPerC1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPrincipalPerC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrincipalPerC1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPrincipalPerC1.Location = New System.Drawing.Point(54, 53)
        Me.txtPrincipalPerC1.MaxLength = 5
        Me.txtPrincipalPerC1.Name = "txtPrincipalPerC1"
        Me.txtPrincipalPerC1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPrincipalPerC1.Size = New System.Drawing.Size(32, 22)
        Me.txtPrincipalPerC1.TabIndex = 1683
        Me.txtPrincipalPerC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Red
        Me.Label84.Location = New System.Drawing.Point(330, 6)
        Me.Label84.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(360, 29)
        Me.Label84.TabIndex = 1682
        Me.Label84.Text = "Creditor 1 Information"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(6, 452)
        Me.Label20.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(148, 18)
        Me.Label20.TabIndex = 1681
        Me.Label20.Text = "Creditor Email"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblField17
        '
        Me.lblField17.BackColor = System.Drawing.SystemColors.Window
        Me.lblField17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField17.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField17.Location = New System.Drawing.Point(158, 449)
        Me.lblField17.Name = "lblField17"
        Me.lblField17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField17.Size = New System.Drawing.Size(141, 22)
        Me.lblField17.TabIndex = 1680
        Me.lblField17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField17
        '
        Me.cboField17.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField17.FormattingEnabled = True
        Me.cboField17.Location = New System.Drawing.Point(158, 449)
        Me.cboField17.Name = "cboField17"
        Me.cboField17.Size = New System.Drawing.Size(161, 25)
        Me.cboField17.Sorted = True
        Me.cboField17.TabIndex = 1679
        Me.cboField17.TabStop = False
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Red
        Me.Label15.Location = New System.Drawing.Point(725, 112)
        Me.Label15.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(240, 23)
        Me.Label15.TabIndex = 1678
        Me.Label15.Text = "Select Existing Creditor"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboInActiveCreditor
        '
        Me.cboInActiveCreditor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboInActiveCreditor.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboInActiveCreditor.FormattingEnabled = True
        Me.cboInActiveCreditor.Location = New System.Drawing.Point(725, 224)
        Me.cboInActiveCreditor.Name = "cboInActiveCreditor"
        Me.cboInActiveCreditor.Size = New System.Drawing.Size(241, 24)
        Me.cboInActiveCreditor.Sorted = True
        Me.cboInActiveCreditor.TabIndex = 1677
        Me.cboInActiveCreditor.TabStop = False
        '
        'cboActiveCreditor
        '
        Me.cboActiveCreditor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboActiveCreditor.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboActiveCreditor.FormattingEnabled = True
        Me.cboActiveCreditor.Location = New System.Drawing.Point(725, 168)
        Me.cboActiveCreditor.Name = "cboActiveCreditor"
        Me.cboActiveCreditor.Size = New System.Drawing.Size(241, 24)
        Me.cboActiveCreditor.Sorted = True
        Me.cboActiveCreditor.TabIndex = 1676
        Me.cboActiveCreditor.TabStop = False
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label16.Location = New System.Drawing.Point(725, 148)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(240, 13)
        Me.Label16.TabIndex = 1675
        Me.Label16.Text = "Active Creditors"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label17.Location = New System.Drawing.Point(725, 204)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(240, 13)
        Me.Label17.TabIndex = 1674
        Me.Label17.Text = "Inactive Creditors"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCreditorIDNumber
        '
        Me.lblCreditorIDNumber.BackColor = System.Drawing.SystemColors.Info
        Me.lblCreditorIDNumber.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCreditorIDNumber.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCreditorIDNumber.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreditorIDNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCreditorIDNumber.Location = New System.Drawing.Point(726, 296)
        Me.lblCreditorIDNumber.Name = "lblCreditorIDNumber"
        Me.lblCreditorIDNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCreditorIDNumber.Size = New System.Drawing.Size(240, 22)
        Me.lblCreditorIDNumber.TabIndex = 1673
        Me.lblCreditorIDNumber.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblCreditorIDNumber.Visible = False
        '
        'lblCreditorName
        '
        Me.lblCreditorName.BackColor = System.Drawing.SystemColors.Info
        Me.lblCreditorName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCreditorName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCreditorName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreditorName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCreditorName.Location = New System.Drawing.Point(725, 258)
        Me.lblCreditorName.Name = "lblCreditorName"
        Me.lblCreditorName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCreditorName.Size = New System.Drawing.Size(240, 22)
        Me.lblCreditorName.TabIndex = 1672
        Me.lblCreditorName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(6, 420)
        Me.Label21.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(148, 18)
        Me.Label21.TabIndex = 1669
        Me.Label21.Text = "Creditor Phone 2"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(6, 388)
        Me.Label22.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(148, 18)
        Me.Label22.TabIndex = 1668
        Me.Label22.Text = "Creditor Phone 1"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(6, 356)
        Me.Label23.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(148, 18)
        Me.Label23.TabIndex = 1667
        Me.Label23.Text = "Creditor Zip"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblField16
        '
        Me.lblField16.BackColor = System.Drawing.SystemColors.Window
        Me.lblField16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField16.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField16.Location = New System.Drawing.Point(158, 417)
        Me.lblField16.Name = "lblField16"
        Me.lblField16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField16.Size = New System.Drawing.Size(141, 22)
        Me.lblField16.TabIndex = 1666
        Me.lblField16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField16
        '
        Me.cboField16.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField16.FormattingEnabled = True
        Me.cboField16.Location = New System.Drawing.Point(158, 417)
        Me.cboField16.Name = "cboField16"
        Me.cboField16.Size = New System.Drawing.Size(161, 25)
        Me.cboField16.Sorted = True
        Me.cboField16.TabIndex = 1665
        Me.cboField16.TabStop = False
        '
        'lblField15
        '
        Me.lblField15.BackColor = System.Drawing.SystemColors.Window
        Me.lblField15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField15.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField15.Location = New System.Drawing.Point(158, 385)
        Me.lblField15.Name = "lblField15"
        Me.lblField15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField15.Size = New System.Drawing.Size(141, 22)
        Me.lblField15.TabIndex = 1664
        Me.lblField15.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField15
        '
        Me.cboField15.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField15.FormattingEnabled = True
        Me.cboField15.Location = New System.Drawing.Point(158, 385)
        Me.cboField15.Name = "cboField15"
        Me.cboField15.Size = New System.Drawing.Size(161, 25)
        Me.cboField15.Sorted = True
        Me.cboField15.TabIndex = 1663
        Me.cboField15.TabStop = False
        '
        'lblField14
        '
        Me.lblField14.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lblField14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField14.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField14.Location = New System.Drawing.Point(158, 353)
        Me.lblField14.Name = "lblField14"
        Me.lblField14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField14.Size = New System.Drawing.Size(141, 22)
        Me.lblField14.TabIndex = 1662
        Me.lblField14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField14
        '
        Me.cboField14.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField14.FormattingEnabled = True
        Me.cboField14.Location = New System.Drawing.Point(158, 353)
        Me.cboField14.Name = "cboField14"
        Me.cboField14.Size = New System.Drawing.Size(161, 25)
        Me.cboField14.Sorted = True
        Me.cboField14.TabIndex = 1661
        Me.cboField14.TabStop = False
        '
        'Label55
        '
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.Location = New System.Drawing.Point(330, 225)
        Me.Label55.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(360, 149)
        Me.Label55.TabIndex = 1658
        Me.Label55.Text = "Creditor Name, Creditor Address, Creditor City, Creditor State, and Creditor Zip -" &
    " Required  (Not Required if using Creditor ID Number)"
        '
        'Label56
        '
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.Location = New System.Drawing.Point(6, 324)
        Me.Label56.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(148, 18)
        Me.Label56.TabIndex = 1656
        Me.Label56.Text = "Creditor State"
        Me.Label56.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblField12
        '
        Me.lblField12.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lblField12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField12.Location = New System.Drawing.Point(158, 289)
        Me.lblField12.Name = "lblField12"
        Me.lblField12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField12.Size = New System.Drawing.Size(141, 22)
        Me.lblField12.TabIndex = 1653
        Me.lblField12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField12
        '
        Me.cboField12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField12.FormattingEnabled = True
        Me.cboField12.Location = New System.Drawing.Point(158, 289)
        Me.cboField12.Name = "cboField12"
        Me.cboField12.Size = New System.Drawing.Size(161, 25)
        Me.cboField12.Sorted = True
        Me.cboField12.TabIndex = 1652
        Me.cboField12.TabStop = False
        '
        'Label59
        '
        Me.Label59.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label59.Location = New System.Drawing.Point(330, 213)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(635, 2)
        Me.Label59.TabIndex = 1649
        '
        'Label61
        '
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(6, 292)
        Me.Label61.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(148, 18)
        Me.Label61.TabIndex = 1646
        Me.Label61.Text = "Creditor City"
        Me.Label61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label62
        '
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(330, 112)
        Me.Label62.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(360, 89)
        Me.Label62.TabIndex = 1626
        Me.Label62.Text = resources.GetString("Label62.Text")
        '
        'Label63
        '
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.Location = New System.Drawing.Point(158, 88)
        Me.Label63.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(142, 16)
        Me.Label63.TabIndex = 1645
        Me.Label63.Text = "Your Field Names"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.Location = New System.Drawing.Point(6, 260)
        Me.Label66.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(148, 18)
        Me.Label66.TabIndex = 1639
        Me.Label66.Text = "Creditor Address"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label70
        '
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(6, 228)
        Me.Label70.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(148, 18)
        Me.Label70.TabIndex = 1632
        Me.Label70.Text = "Creditor Name"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label71
        '
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.Location = New System.Drawing.Point(6, 115)
        Me.Label71.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(148, 18)
        Me.Label71.TabIndex = 1630
        Me.Label71.Text = "Creditor ID Number "
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label71.Visible = False
        '
        'lblField09
        '
        Me.lblField09.BackColor = System.Drawing.SystemColors.Window
        Me.lblField09.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField09.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField09.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField09.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField09.Location = New System.Drawing.Point(158, 112)
        Me.lblField09.Name = "lblField09"
        Me.lblField09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField09.Size = New System.Drawing.Size(141, 22)
        Me.lblField09.TabIndex = 1616
        Me.lblField09.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblField09.Visible = False
        '
        'cboField09
        '
        Me.cboField09.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField09.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField09.FormattingEnabled = True
        Me.cboField09.Location = New System.Drawing.Point(158, 112)
        Me.cboField09.Name = "cboField09"
        Me.cboField09.Size = New System.Drawing.Size(161, 25)
        Me.cboField09.Sorted = True
        Me.cboField09.TabIndex = 1615
        Me.cboField09.TabStop = False
        '
        'lblField10
        '
        Me.lblField10.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lblField10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField10.Location = New System.Drawing.Point(158, 225)
        Me.lblField10.Name = "lblField10"
        Me.lblField10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField10.Size = New System.Drawing.Size(141, 22)
        Me.lblField10.TabIndex = 1614
        Me.lblField10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField10
        '
        Me.cboField10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField10.FormattingEnabled = True
        Me.cboField10.Location = New System.Drawing.Point(158, 225)
        Me.cboField10.Name = "cboField10"
        Me.cboField10.Size = New System.Drawing.Size(161, 25)
        Me.cboField10.Sorted = True
        Me.cboField10.TabIndex = 1613
        Me.cboField10.TabStop = False
        '
        'lblField11
        '
        Me.lblField11.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lblField11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField11.Location = New System.Drawing.Point(158, 257)
        Me.lblField11.Name = "lblField11"
        Me.lblField11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField11.Size = New System.Drawing.Size(141, 22)
        Me.lblField11.TabIndex = 1612
        Me.lblField11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField11
        '
        Me.cboField11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField11.FormattingEnabled = True
        Me.cboField11.Location = New System.Drawing.Point(158, 257)
        Me.cboField11.Name = "cboField11"
        Me.cboField11.Size = New System.Drawing.Size(161, 25)
        Me.cboField11.Sorted = True
        Me.cboField11.TabIndex = 1611
        Me.cboField11.TabStop = False
        '
        'lblField13
        '
        Me.lblField13.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lblField13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField13.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField13.Location = New System.Drawing.Point(158, 321)
        Me.lblField13.Name = "lblField13"
        Me.lblField13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField13.Size = New System.Drawing.Size(141, 22)
        Me.lblField13.TabIndex = 1610
        Me.lblField13.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField13
        '
        Me.cboField13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField13.FormattingEnabled = True
        Me.cboField13.Location = New System.Drawing.Point(158, 321)
        Me.cboField13.Name = "cboField13"
        Me.cboField13.Size = New System.Drawing.Size(161, 25)
        Me.cboField13.Sorted = True
        Me.cboField13.TabIndex = 1609
        Me.cboField13.TabStop = False
        '
        'TabDebtor1Info
        '
        Me.TabDebtor1Info.BackgroundImage = Global.MelvaNex.My.Resources.Resources.lgrey016
        Me.TabDebtor1Info.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabDebtor1Info.Controls.Add(Me.Panel3)
        Me.TabDebtor1Info.Location = New System.Drawing.Point(4, 29)
        Me.TabDebtor1Info.Margin = New System.Windows.Forms.Padding(2)
        Me.TabDebtor1Info.Name = "TabDebtor1Info"
        Me.TabDebtor1Info.Size = New System.Drawing.Size(981, 504)
        Me.TabDebtor1Info.TabIndex = 4
        Me.TabDebtor1Info.Text = "  Debtor 1  "
        Me.TabDebtor1Info.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = Global.MelvaNex.My.Resources.Resources.lgrey016
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Label146)
        Me.Panel3.Controls.Add(Me.Label147)

    End Sub

End Class
