Partial Class FrmImport
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmImport))
        Me.Panel3.Controls.Add(Me.Label148)
        Me.Panel3.Controls.Add(Me.Label149)
        Me.Panel3.Controls.Add(Me.Label150)
        Me.Panel3.Controls.Add(Me.lblField29)
        Me.Panel3.Controls.Add(Me.cboField29)
        Me.Panel3.Controls.Add(Me.lblField30)
        Me.Panel3.Controls.Add(Me.cboField30)
        Me.Panel3.Controls.Add(Me.lblField31)
        Me.Panel3.Controls.Add(Me.cboField31)
        Me.Panel3.Controls.Add(Me.lblField32)
        Me.Panel3.Controls.Add(Me.cboField32)
        Me.Panel3.Controls.Add(Me.lblField28)
        Me.Panel3.Controls.Add(Me.cboField28)
        Me.Panel3.Controls.Add(Me.Label13)
        Me.Panel3.Controls.Add(Me.Label43)
        Me.Panel3.Controls.Add(Me.Label46)
        Me.Panel3.Controls.Add(Me.Label53)
        Me.Panel3.Controls.Add(Me.lblField34)
        Me.Panel3.Controls.Add(Me.cboField34)
        Me.Panel3.Controls.Add(Me.lblField35)
        Me.Panel3.Controls.Add(Me.cboField35)
        Me.Panel3.Controls.Add(Me.lblField36)
        Me.Panel3.Controls.Add(Me.cboField36)
        Me.Panel3.Controls.Add(Me.lblField33)
        Me.Panel3.Controls.Add(Me.cboField33)
        Me.Panel3.Controls.Add(Me.Label82)
        Me.Panel3.Controls.Add(Me.lblField27)
        Me.Panel3.Controls.Add(Me.cboField27)
        Me.Panel3.Controls.Add(Me.lblField25)
        Me.Panel3.Controls.Add(Me.cboField25)
        Me.Panel3.Controls.Add(Me.Label85)
        Me.Panel3.Controls.Add(Me.Label86)
        Me.Panel3.Controls.Add(Me.Label87)
        Me.Panel3.Controls.Add(Me.Label89)
        Me.Panel3.Controls.Add(Me.Label90)
        Me.Panel3.Controls.Add(Me.Label91)
        Me.Panel3.Controls.Add(Me.Label93)
        Me.Panel3.Controls.Add(Me.Label94)
        Me.Panel3.Controls.Add(Me.Label95)
        Me.Panel3.Controls.Add(Me.Label96)
        Me.Panel3.Controls.Add(Me.Label97)
        Me.Panel3.Controls.Add(Me.Label98)
        Me.Panel3.Controls.Add(Me.Label99)
        Me.Panel3.Controls.Add(Me.Label100)
        Me.Panel3.Controls.Add(Me.Label101)
        Me.Panel3.Controls.Add(Me.lblField18)
        Me.Panel3.Controls.Add(Me.cboField18)
        Me.Panel3.Controls.Add(Me.lblField19)
        Me.Panel3.Controls.Add(Me.cboField19)
        Me.Panel3.Controls.Add(Me.lblField20)
        Me.Panel3.Controls.Add(Me.cboField20)
        Me.Panel3.Controls.Add(Me.lblField21)
        Me.Panel3.Controls.Add(Me.cboField21)
        Me.Panel3.Controls.Add(Me.lblField22)
        Me.Panel3.Controls.Add(Me.cboField22)
        Me.Panel3.Controls.Add(Me.lblField23)
        Me.Panel3.Controls.Add(Me.cboField23)
        Me.Panel3.Controls.Add(Me.lblField24)
        Me.Panel3.Controls.Add(Me.cboField24)
        Me.Panel3.Controls.Add(Me.lblField26)
        Me.Panel3.Controls.Add(Me.cboField26)
        Me.Panel3.Location = New System.Drawing.Point(1, 1)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(977, 502)
        Me.Panel3.TabIndex = 1558
        '
        'Label146
        '
        Me.Label146.BackColor = System.Drawing.Color.Transparent
        Me.Label146.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.Location = New System.Drawing.Point(630, 238)
        Me.Label146.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(148, 18)
        Me.Label146.TabIndex = 1686
        Me.Label146.Text = "Phone 2  (Debtor 1)"
        Me.Label146.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label147
        '
        Me.Label147.BackColor = System.Drawing.Color.Transparent
        Me.Label147.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.Location = New System.Drawing.Point(630, 270)
        Me.Label147.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(148, 18)
        Me.Label147.TabIndex = 1685
        Me.Label147.Text = "Cell Phone  (Debtor 1)"
        Me.Label147.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label148
        '
        Me.Label148.BackColor = System.Drawing.Color.Transparent
        Me.Label148.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.Location = New System.Drawing.Point(630, 334)
        Me.Label148.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(148, 18)
        Me.Label148.TabIndex = 1684
        Me.Label148.Text = "Spouse  (Debtor 1)"
        Me.Label148.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label149
        '
        Me.Label149.BackColor = System.Drawing.Color.Transparent
        Me.Label149.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.Location = New System.Drawing.Point(630, 302)
        Me.Label149.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(148, 18)
        Me.Label149.TabIndex = 1683
        Me.Label149.Text = "Email  (Debtor 1)"
        Me.Label149.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label150
        '
        Me.Label150.BackColor = System.Drawing.Color.Transparent
        Me.Label150.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.Location = New System.Drawing.Point(8, 462)
        Me.Label150.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(148, 18)
        Me.Label150.TabIndex = 1682
        Me.Label150.Text = "Phone 1  (Debtor 1)"
        Me.Label150.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblField29
        '
        Me.lblField29.BackColor = System.Drawing.SystemColors.Window
        Me.lblField29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField29.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField29.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField29.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField29.Location = New System.Drawing.Point(782, 234)
        Me.lblField29.Name = "lblField29"
        Me.lblField29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField29.Size = New System.Drawing.Size(141, 22)
        Me.lblField29.TabIndex = 1681
        Me.lblField29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField29
        '
        Me.cboField29.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField29.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField29.FormattingEnabled = True
        Me.cboField29.Location = New System.Drawing.Point(782, 234)
        Me.cboField29.Name = "cboField29"
        Me.cboField29.Size = New System.Drawing.Size(161, 25)
        Me.cboField29.Sorted = True
        Me.cboField29.TabIndex = 1680
        Me.cboField29.TabStop = False
        '
        'lblField30
        '
        Me.lblField30.BackColor = System.Drawing.SystemColors.Window
        Me.lblField30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField30.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField30.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField30.Location = New System.Drawing.Point(782, 266)
        Me.lblField30.Name = "lblField30"
        Me.lblField30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField30.Size = New System.Drawing.Size(141, 22)
        Me.lblField30.TabIndex = 1679
        Me.lblField30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField30
        '
        Me.cboField30.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField30.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField30.FormattingEnabled = True
        Me.cboField30.Location = New System.Drawing.Point(782, 266)
        Me.cboField30.Name = "cboField30"
        Me.cboField30.Size = New System.Drawing.Size(161, 25)
        Me.cboField30.Sorted = True
        Me.cboField30.TabIndex = 1678
        Me.cboField30.TabStop = False
        '
        'lblField31
        '
        Me.lblField31.BackColor = System.Drawing.SystemColors.Window
        Me.lblField31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField31.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField31.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField31.Location = New System.Drawing.Point(782, 298)
        Me.lblField31.Name = "lblField31"
        Me.lblField31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField31.Size = New System.Drawing.Size(141, 22)
        Me.lblField31.TabIndex = 1677
        Me.lblField31.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField31
        '
        Me.cboField31.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField31.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField31.FormattingEnabled = True
        Me.cboField31.Location = New System.Drawing.Point(782, 298)
        Me.cboField31.Name = "cboField31"
        Me.cboField31.Size = New System.Drawing.Size(161, 25)
        Me.cboField31.Sorted = True
        Me.cboField31.TabIndex = 1676
        Me.cboField31.TabStop = False
        '
        'lblField32
        '
        Me.lblField32.BackColor = System.Drawing.SystemColors.Window
        Me.lblField32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField32.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField32.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField32.Location = New System.Drawing.Point(782, 330)
        Me.lblField32.Name = "lblField32"
        Me.lblField32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField32.Size = New System.Drawing.Size(141, 22)
        Me.lblField32.TabIndex = 1675
        Me.lblField32.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField32
        '
        Me.cboField32.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField32.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField32.FormattingEnabled = True
        Me.cboField32.Location = New System.Drawing.Point(782, 330)
        Me.cboField32.Name = "cboField32"
        Me.cboField32.Size = New System.Drawing.Size(161, 25)
        Me.cboField32.Sorted = True
        Me.cboField32.TabIndex = 1674
        Me.cboField32.TabStop = False
        '
        'lblField28
        '
        Me.lblField28.BackColor = System.Drawing.SystemColors.Window
        Me.lblField28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField28.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField28.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField28.Location = New System.Drawing.Point(160, 458)
        Me.lblField28.Name = "lblField28"
        Me.lblField28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField28.Size = New System.Drawing.Size(141, 22)
        Me.lblField28.TabIndex = 1673
        Me.lblField28.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField28
        '
        Me.cboField28.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField28.FormattingEnabled = True
        Me.cboField28.Location = New System.Drawing.Point(160, 458)
        Me.cboField28.Name = "cboField28"
        Me.cboField28.Size = New System.Drawing.Size(161, 25)
        Me.cboField28.Sorted = True
        Me.cboField28.TabIndex = 1672
        Me.cboField28.TabStop = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(379, 398)
        Me.Label13.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(400, 18)
        Me.Label13.TabIndex = 1671
        Me.Label13.Text = "Original City  (Debtor 1's original city - saves into notes)"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(379, 430)
        Me.Label43.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(400, 18)
        Me.Label43.TabIndex = 1670
        Me.Label43.Text = "Original State  (Debtor 1's original state - saves into notes)"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.Location = New System.Drawing.Point(379, 462)
        Me.Label46.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(400, 18)
        Me.Label46.TabIndex = 1668
        Me.Label46.Text = "Original Zip  (Debtor 1's original zip - saves into notes)"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label53
        '
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.Location = New System.Drawing.Point(379, 366)
        Me.Label53.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(400, 18)
        Me.Label53.TabIndex = 1667
        Me.Label53.Text = "Original Address  (Debtor 1's original address - saves into notes)"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblField34
        '
        Me.lblField34.BackColor = System.Drawing.SystemColors.Window
        Me.lblField34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField34.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField34.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField34.Location = New System.Drawing.Point(782, 394)
        Me.lblField34.Name = "lblField34"
        Me.lblField34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField34.Size = New System.Drawing.Size(141, 22)
        Me.lblField34.TabIndex = 1666
        Me.lblField34.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField34
        '
        Me.cboField34.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField34.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField34.FormattingEnabled = True
        Me.cboField34.Location = New System.Drawing.Point(782, 394)
        Me.cboField34.Name = "cboField34"
        Me.cboField34.Size = New System.Drawing.Size(161, 25)
        Me.cboField34.Sorted = True
        Me.cboField34.TabIndex = 1665
        Me.cboField34.TabStop = False
        '
        'lblField35
        '
        Me.lblField35.BackColor = System.Drawing.SystemColors.Window
        Me.lblField35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField35.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField35.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField35.Location = New System.Drawing.Point(782, 426)
        Me.lblField35.Name = "lblField35"
        Me.lblField35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField35.Size = New System.Drawing.Size(141, 22)
        Me.lblField35.TabIndex = 1664
        Me.lblField35.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField35
        '
        Me.cboField35.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField35.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField35.FormattingEnabled = True
        Me.cboField35.Location = New System.Drawing.Point(782, 426)
        Me.cboField35.Name = "cboField35"
        Me.cboField35.Size = New System.Drawing.Size(161, 25)
        Me.cboField35.Sorted = True
        Me.cboField35.TabIndex = 1663
        Me.cboField35.TabStop = False
        '
        'lblField36
        '
        Me.lblField36.BackColor = System.Drawing.SystemColors.Window
        Me.lblField36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField36.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField36.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField36.Location = New System.Drawing.Point(782, 458)
        Me.lblField36.Name = "lblField36"
        Me.lblField36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField36.Size = New System.Drawing.Size(141, 22)
        Me.lblField36.TabIndex = 1662
        Me.lblField36.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField36
        '
        Me.cboField36.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField36.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField36.FormattingEnabled = True
        Me.cboField36.Location = New System.Drawing.Point(782, 458)
        Me.cboField36.Name = "cboField36"
        Me.cboField36.Size = New System.Drawing.Size(161, 25)
        Me.cboField36.Sorted = True
        Me.cboField36.TabIndex = 1661
        Me.cboField36.TabStop = False
        '
        'lblField33
        '
        Me.lblField33.BackColor = System.Drawing.SystemColors.Window
        Me.lblField33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField33.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField33.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField33.Location = New System.Drawing.Point(782, 362)
        Me.lblField33.Name = "lblField33"
        Me.lblField33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField33.Size = New System.Drawing.Size(141, 22)
        Me.lblField33.TabIndex = 1658
        Me.lblField33.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField33
        '
        Me.cboField33.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField33.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField33.FormattingEnabled = True
        Me.cboField33.Location = New System.Drawing.Point(782, 362)
        Me.cboField33.Name = "cboField33"
        Me.cboField33.Size = New System.Drawing.Size(161, 25)
        Me.cboField33.Sorted = True
        Me.cboField33.TabIndex = 1657
        Me.cboField33.TabStop = False
        '
        'Label82
        '
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.Location = New System.Drawing.Point(8, 430)
        Me.Label82.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(148, 18)
        Me.Label82.TabIndex = 1656
        Me.Label82.Text = "SSN  (Debtor 1)"
        Me.Label82.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblField27
        '
        Me.lblField27.BackColor = System.Drawing.SystemColors.Window
        Me.lblField27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField27.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField27.Location = New System.Drawing.Point(160, 426)
        Me.lblField27.Name = "lblField27"
        Me.lblField27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField27.Size = New System.Drawing.Size(141, 22)
        Me.lblField27.TabIndex = 1655
        Me.lblField27.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField27
        '
        Me.cboField27.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField27.FormattingEnabled = True
        Me.cboField27.Location = New System.Drawing.Point(160, 426)
        Me.cboField27.Name = "cboField27"
        Me.cboField27.Size = New System.Drawing.Size(161, 25)
        Me.cboField27.Sorted = True
        Me.cboField27.TabIndex = 1654
        Me.cboField27.TabStop = False
        '
        'lblField25
        '
        Me.lblField25.BackColor = System.Drawing.SystemColors.Window
        Me.lblField25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField25.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField25.Location = New System.Drawing.Point(160, 362)
        Me.lblField25.Name = "lblField25"
        Me.lblField25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField25.Size = New System.Drawing.Size(141, 22)
        Me.lblField25.TabIndex = 1653
        Me.lblField25.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField25
        '
        Me.cboField25.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField25.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField25.FormattingEnabled = True
        Me.cboField25.Location = New System.Drawing.Point(160, 362)
        Me.cboField25.Name = "cboField25"
        Me.cboField25.Size = New System.Drawing.Size(161, 25)
        Me.cboField25.Sorted = True
        Me.cboField25.TabIndex = 1652
        Me.cboField25.TabStop = False
        '
        'Label85
        '
        Me.Label85.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label85.Location = New System.Drawing.Point(332, 194)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(632, 2)
        Me.Label85.TabIndex = 1651
        '
        'Label86
        '
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.Location = New System.Drawing.Point(8, 130)
        Me.Label86.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(148, 18)
        Me.Label86.TabIndex = 1650
        Me.Label86.Text = "Last/First  (Debtor 1)"
        Me.Label86.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label87
        '
        Me.Label87.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label87.Location = New System.Drawing.Point(332, 114)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(632, 2)
        Me.Label87.TabIndex = 1649
        '
        'Label89
        '
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.Location = New System.Drawing.Point(8, 398)
        Me.Label89.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(148, 18)
        Me.Label89.TabIndex = 1646
        Me.Label89.Text = "DOB  (Debtor 1)"
        Me.Label89.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label90
        '
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.Location = New System.Drawing.Point(332, 32)
        Me.Label90.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(632, 70)
        Me.Label90.TabIndex = 1626
        Me.Label90.Text = resources.GetString("Label90.Text")
        '
        'Label91
        '
        Me.Label91.BackColor = System.Drawing.Color.Transparent
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.Location = New System.Drawing.Point(160, 8)
        Me.Label91.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(142, 16)
        Me.Label91.TabIndex = 1645
        Me.Label91.Text = "Your Field Names"
        Me.Label91.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label93
        '
        Me.Label93.BackColor = System.Drawing.Color.Transparent
        Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.Location = New System.Drawing.Point(8, 366)
        Me.Label93.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(148, 18)
        Me.Label93.TabIndex = 1639
        Me.Label93.Text = "Zip  (Debtor 1)"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label94
        '
        Me.Label94.BackColor = System.Drawing.Color.Transparent
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.Location = New System.Drawing.Point(8, 206)
        Me.Label94.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(148, 18)
        Me.Label94.TabIndex = 1638
        Me.Label94.Text = "Last Name  (Debtor 1)"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label95
        '
        Me.Label95.BackColor = System.Drawing.Color.Transparent
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.Location = New System.Drawing.Point(8, 35)
        Me.Label95.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(148, 18)
        Me.Label95.TabIndex = 1636
        Me.Label95.Text = "Debtor 1 ID Number"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label96
        '
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.Location = New System.Drawing.Point(8, 270)
        Me.Label96.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(148, 18)
        Me.Label96.TabIndex = 1634
        Me.Label96.Text = "Address  (Debtor 1)"
        Me.Label96.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label97
        '
        Me.Label97.BackColor = System.Drawing.Color.Transparent
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.Location = New System.Drawing.Point(8, 238)
        Me.Label97.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(148, 18)
        Me.Label97.TabIndex = 1633
        Me.Label97.Text = "First Name  (Debtor 1)"
        Me.Label97.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label98
        '
        Me.Label98.BackColor = System.Drawing.Color.Transparent
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.Location = New System.Drawing.Point(8, 334)
        Me.Label98.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(148, 18)
        Me.Label98.TabIndex = 1632
        Me.Label98.Text = "State  (Debtor 1)"
        Me.Label98.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label99
        '
        Me.Label99.BackColor = System.Drawing.Color.Transparent
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.Location = New System.Drawing.Point(8, 302)
        Me.Label99.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(148, 18)
        Me.Label99.TabIndex = 1630
        Me.Label99.Text = "City  (Debtor 1)"
        Me.Label99.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.BackColor = System.Drawing.Color.Transparent
        Me.Label100.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.Location = New System.Drawing.Point(332, 206)
        Me.Label100.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(545, 19)
        Me.Label100.TabIndex = 1628
        Me.Label100.Text = "Last Name  (Can be business name) - Not Required if Last/First or Debtor ID is us" & _
    "ed)"
        '
        'Label101
        '
        Me.Label101.BackColor = System.Drawing.Color.Transparent
        Me.Label101.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.Location = New System.Drawing.Point(332, 126)
        Me.Label101.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(632, 55)
        Me.Label101.TabIndex = 1627
        Me.Label101.Text = "Last/First - Not Required if Last Name and First Name are used separate - use as " & _
    "Last,First (only one comma can be used) - Not Required if Debtor ID Number is us" & _
    "ed."
        '
        'lblField18
        '
        Me.lblField18.BackColor = System.Drawing.SystemColors.Window
        Me.lblField18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField18.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField18.Location = New System.Drawing.Point(160, 32)
        Me.lblField18.Name = "lblField18"
        Me.lblField18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField18.Size = New System.Drawing.Size(141, 22)
        Me.lblField18.TabIndex = 1624
        Me.lblField18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField18
        '
        Me.cboField18.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField18.FormattingEnabled = True
        Me.cboField18.Location = New System.Drawing.Point(160, 32)
        Me.cboField18.Name = "cboField18"
        Me.cboField18.Size = New System.Drawing.Size(161, 25)
        Me.cboField18.Sorted = True
        Me.cboField18.TabIndex = 1623
        Me.cboField18.TabStop = False
        '
        'lblField19
        '
        Me.lblField19.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lblField19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField19.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField19.Location = New System.Drawing.Point(160, 126)
        Me.lblField19.Name = "lblField19"
        Me.lblField19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField19.Size = New System.Drawing.Size(141, 22)
        Me.lblField19.TabIndex = 1622
        Me.lblField19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField19
        '
        Me.cboField19.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField19.FormattingEnabled = True
        Me.cboField19.Location = New System.Drawing.Point(160, 126)
        Me.cboField19.Name = "cboField19"
        Me.cboField19.Size = New System.Drawing.Size(161, 25)
        Me.cboField19.Sorted = True
        Me.cboField19.TabIndex = 1621
        Me.cboField19.TabStop = False
        '
        'lblField20
        '
        Me.lblField20.BackColor = System.Drawing.SystemColors.Info
        Me.lblField20.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField20.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField20.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField20.Location = New System.Drawing.Point(160, 202)
        Me.lblField20.Name = "lblField20"
        Me.lblField20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField20.Size = New System.Drawing.Size(141, 22)
        Me.lblField20.TabIndex = 1620
        Me.lblField20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField20
        '
        Me.cboField20.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField20.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField20.FormattingEnabled = True
        Me.cboField20.Location = New System.Drawing.Point(160, 202)
        Me.cboField20.Name = "cboField20"
        Me.cboField20.Size = New System.Drawing.Size(161, 25)
        Me.cboField20.Sorted = True
        Me.cboField20.TabIndex = 1619
        Me.cboField20.TabStop = False
        '
        'lblField21
        '
        Me.lblField21.BackColor = System.Drawing.SystemColors.Window
        Me.lblField21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField21.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField21.Location = New System.Drawing.Point(160, 234)
        Me.lblField21.Name = "lblField21"
        Me.lblField21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField21.Size = New System.Drawing.Size(141, 22)
        Me.lblField21.TabIndex = 1618
        Me.lblField21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField21
        '
        Me.cboField21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField21.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField21.FormattingEnabled = True
        Me.cboField21.Location = New System.Drawing.Point(160, 234)
        Me.cboField21.Name = "cboField21"
        Me.cboField21.Size = New System.Drawing.Size(161, 25)
        Me.cboField21.Sorted = True
        Me.cboField21.TabIndex = 1617
        Me.cboField21.TabStop = False
        '
        'lblField22
        '
        Me.lblField22.BackColor = System.Drawing.SystemColors.Window
        Me.lblField22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField22.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField22.Location = New System.Drawing.Point(160, 266)
        Me.lblField22.Name = "lblField22"
        Me.lblField22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField22.Size = New System.Drawing.Size(141, 22)
        Me.lblField22.TabIndex = 1616
        Me.lblField22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField22
        '
        Me.cboField22.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField22.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField22.FormattingEnabled = True
        Me.cboField22.Location = New System.Drawing.Point(160, 266)
        Me.cboField22.Name = "cboField22"
        Me.cboField22.Size = New System.Drawing.Size(161, 25)
        Me.cboField22.Sorted = True
        Me.cboField22.TabIndex = 1615
        Me.cboField22.TabStop = False
        '
        'lblField23
        '
        Me.lblField23.BackColor = System.Drawing.SystemColors.Window
        Me.lblField23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField23.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField23.Location = New System.Drawing.Point(160, 298)
        Me.lblField23.Name = "lblField23"
        Me.lblField23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField23.Size = New System.Drawing.Size(141, 22)
        Me.lblField23.TabIndex = 1614
        Me.lblField23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField23
        '
        Me.cboField23.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField23.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField23.FormattingEnabled = True
        Me.cboField23.Location = New System.Drawing.Point(160, 298)
        Me.cboField23.Name = "cboField23"
        Me.cboField23.Size = New System.Drawing.Size(161, 25)
        Me.cboField23.Sorted = True
        Me.cboField23.TabIndex = 1613
        Me.cboField23.TabStop = False
        '
        'lblField24
        '
        Me.lblField24.BackColor = System.Drawing.SystemColors.Window
        Me.lblField24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField24.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField24.Location = New System.Drawing.Point(160, 330)
        Me.lblField24.Name = "lblField24"
        Me.lblField24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField24.Size = New System.Drawing.Size(141, 22)
        Me.lblField24.TabIndex = 1612
        Me.lblField24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField24
        '
        Me.cboField24.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField24.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField24.FormattingEnabled = True
        Me.cboField24.Location = New System.Drawing.Point(160, 330)
        Me.cboField24.Name = "cboField24"
        Me.cboField24.Size = New System.Drawing.Size(161, 25)
        Me.cboField24.Sorted = True
        Me.cboField24.TabIndex = 1611
        Me.cboField24.TabStop = False
        '
        'lblField26
        '
        Me.lblField26.BackColor = System.Drawing.SystemColors.Window
        Me.lblField26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField26.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField26.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField26.Location = New System.Drawing.Point(160, 394)
        Me.lblField26.Name = "lblField26"
        Me.lblField26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField26.Size = New System.Drawing.Size(141, 22)
        Me.lblField26.TabIndex = 1610
        Me.lblField26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField26
        '
        Me.cboField26.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField26.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField26.FormattingEnabled = True
        Me.cboField26.Location = New System.Drawing.Point(160, 394)
        Me.cboField26.Name = "cboField26"
        Me.cboField26.Size = New System.Drawing.Size(161, 25)
        Me.cboField26.Sorted = True
        Me.cboField26.TabIndex = 1609
        Me.cboField26.TabStop = False
        '
        'TabDebtor2Info
        '
        Me.TabDebtor2Info.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabDebtor2Info.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabDebtor2Info.Controls.Add(Me.Panel4)
        Me.TabDebtor2Info.Location = New System.Drawing.Point(4, 29)
        Me.TabDebtor2Info.Margin = New System.Windows.Forms.Padding(2)
        Me.TabDebtor2Info.Name = "TabDebtor2Info"
        Me.TabDebtor2Info.Size = New System.Drawing.Size(981, 504)
        Me.TabDebtor2Info.TabIndex = 5
        Me.TabDebtor2Info.Text = "  Debtor 2  "
        Me.TabDebtor2Info.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackgroundImage = My.Resources.Resources.lgrey016
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.Label45)
        Me.Panel4.Controls.Add(Me.Label88)
        Me.Panel4.Controls.Add(Me.Label92)
        Me.Panel4.Controls.Add(Me.Label102)
        Me.Panel4.Controls.Add(Me.Label111)
        Me.Panel4.Controls.Add(Me.lblField48)
        Me.Panel4.Controls.Add(Me.cboField48)
        Me.Panel4.Controls.Add(Me.lblField49)
        Me.Panel4.Controls.Add(Me.cboField49)
        Me.Panel4.Controls.Add(Me.lblField50)
        Me.Panel4.Controls.Add(Me.cboField50)
        Me.Panel4.Controls.Add(Me.lblField51)
        Me.Panel4.Controls.Add(Me.cboField51)
        Me.Panel4.Controls.Add(Me.lblField47)
        Me.Panel4.Controls.Add(Me.cboField47)
        Me.Panel4.Controls.Add(Me.Label117)
        Me.Panel4.Controls.Add(Me.Label118)
        Me.Panel4.Controls.Add(Me.Label119)
        Me.Panel4.Controls.Add(Me.Label120)
        Me.Panel4.Controls.Add(Me.lblField53)
        Me.Panel4.Controls.Add(Me.cboField53)
        Me.Panel4.Controls.Add(Me.lblField54)
        Me.Panel4.Controls.Add(Me.cboField54)
        Me.Panel4.Controls.Add(Me.lblField55)
        Me.Panel4.Controls.Add(Me.cboField55)
        Me.Panel4.Controls.Add(Me.lblField52)
        Me.Panel4.Controls.Add(Me.cboField52)
        Me.Panel4.Controls.Add(Me.Label125)
        Me.Panel4.Controls.Add(Me.lblField46)
        Me.Panel4.Controls.Add(Me.cboField46)
        Me.Panel4.Controls.Add(Me.lblField44)
        Me.Panel4.Controls.Add(Me.cboField44)
        Me.Panel4.Controls.Add(Me.Label128)
        Me.Panel4.Controls.Add(Me.Label129)
        Me.Panel4.Controls.Add(Me.Label130)
        Me.Panel4.Controls.Add(Me.Label131)
        Me.Panel4.Controls.Add(Me.Label132)
        Me.Panel4.Controls.Add(Me.Label133)
        Me.Panel4.Controls.Add(Me.Label134)
        Me.Panel4.Controls.Add(Me.Label135)
        Me.Panel4.Controls.Add(Me.Label136)
        Me.Panel4.Controls.Add(Me.Label137)
        Me.Panel4.Controls.Add(Me.Label138)
        Me.Panel4.Controls.Add(Me.Label139)
        Me.Panel4.Controls.Add(Me.Label140)
        Me.Panel4.Controls.Add(Me.Label141)
        Me.Panel4.Controls.Add(Me.Label142)
        Me.Panel4.Controls.Add(Me.lblField37)
        Me.Panel4.Controls.Add(Me.cboField37)
        Me.Panel4.Controls.Add(Me.lblField38)
        Me.Panel4.Controls.Add(Me.cboField38)
        Me.Panel4.Controls.Add(Me.lblField39)
        Me.Panel4.Controls.Add(Me.cboField39)
        Me.Panel4.Controls.Add(Me.lblField40)
        Me.Panel4.Controls.Add(Me.cboField40)
        Me.Panel4.Controls.Add(Me.lblField41)
        Me.Panel4.Controls.Add(Me.cboField41)
        Me.Panel4.Controls.Add(Me.lblField42)
        Me.Panel4.Controls.Add(Me.cboField42)
        Me.Panel4.Controls.Add(Me.lblField43)
        Me.Panel4.Controls.Add(Me.cboField43)
        Me.Panel4.Controls.Add(Me.lblField45)
        Me.Panel4.Controls.Add(Me.cboField45)
        Me.Panel4.Location = New System.Drawing.Point(1, 1)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(977, 502)
        Me.Panel4.TabIndex = 1559
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(630, 238)
        Me.Label45.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(148, 18)
        Me.Label45.TabIndex = 1686
        Me.Label45.Text = "Phone 2  (Debtor 2)"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label88
        '
        Me.Label88.BackColor = System.Drawing.Color.Transparent
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.Location = New System.Drawing.Point(630, 270)
        Me.Label88.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(148, 18)
        Me.Label88.TabIndex = 1685
        Me.Label88.Text = "Cell Phone  (Debtor 2)"
        Me.Label88.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label92
        '
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.Location = New System.Drawing.Point(630, 334)
        Me.Label92.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(148, 18)
        Me.Label92.TabIndex = 1684
        Me.Label92.Text = "Spouse  (Debtor 2)"
        Me.Label92.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label102
        '
        Me.Label102.BackColor = System.Drawing.Color.Transparent
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.Location = New System.Drawing.Point(630, 302)
        Me.Label102.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(148, 18)
        Me.Label102.TabIndex = 1683
        Me.Label102.Text = "Email  (Debtor 2)"
        Me.Label102.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label111
        '
        Me.Label111.BackColor = System.Drawing.Color.Transparent
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(8, 462)
        Me.Label111.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(148, 18)
        Me.Label111.TabIndex = 1682
        Me.Label111.Text = "Phone 1  (Debtor 2)"
        Me.Label111.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblField48
        '
        Me.lblField48.BackColor = System.Drawing.SystemColors.Window
        Me.lblField48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField48.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField48.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField48.Location = New System.Drawing.Point(782, 234)
        Me.lblField48.Name = "lblField48"
        Me.lblField48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField48.Size = New System.Drawing.Size(141, 22)
        Me.lblField48.TabIndex = 1681
        Me.lblField48.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField48
        '
        Me.cboField48.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField48.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField48.FormattingEnabled = True
        Me.cboField48.Location = New System.Drawing.Point(782, 234)
        Me.cboField48.Name = "cboField48"
        Me.cboField48.Size = New System.Drawing.Size(161, 25)
        Me.cboField48.Sorted = True
        Me.cboField48.TabIndex = 1680
        Me.cboField48.TabStop = False
        '
        'lblField49
        '
        Me.lblField49.BackColor = System.Drawing.SystemColors.Window
        Me.lblField49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField49.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField49.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField49.Location = New System.Drawing.Point(782, 266)
        Me.lblField49.Name = "lblField49"
        Me.lblField49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField49.Size = New System.Drawing.Size(141, 22)
        Me.lblField49.TabIndex = 1679
        Me.lblField49.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField49
        '
        Me.cboField49.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField49.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField49.FormattingEnabled = True
        Me.cboField49.Location = New System.Drawing.Point(782, 266)
        Me.cboField49.Name = "cboField49"
        Me.cboField49.Size = New System.Drawing.Size(161, 25)
        Me.cboField49.Sorted = True
        Me.cboField49.TabIndex = 1678
        Me.cboField49.TabStop = False
        '
        'lblField50
        '
        Me.lblField50.BackColor = System.Drawing.SystemColors.Window
        Me.lblField50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField50.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField50.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField50.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField50.Location = New System.Drawing.Point(782, 298)
        Me.lblField50.Name = "lblField50"
        Me.lblField50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField50.Size = New System.Drawing.Size(141, 22)
        Me.lblField50.TabIndex = 1677
        Me.lblField50.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField50
        '
        Me.cboField50.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField50.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField50.FormattingEnabled = True
        Me.cboField50.Location = New System.Drawing.Point(782, 298)
        Me.cboField50.Name = "cboField50"
        Me.cboField50.Size = New System.Drawing.Size(161, 25)
        Me.cboField50.Sorted = True
        Me.cboField50.TabIndex = 1676
        Me.cboField50.TabStop = False
        '
        'lblField51
        '
        Me.lblField51.BackColor = System.Drawing.SystemColors.Window
        Me.lblField51.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField51.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField51.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField51.Location = New System.Drawing.Point(782, 330)
        Me.lblField51.Name = "lblField51"
        Me.lblField51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField51.Size = New System.Drawing.Size(141, 22)
        Me.lblField51.TabIndex = 1675
        Me.lblField51.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField51
        '
        Me.cboField51.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField51.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField51.FormattingEnabled = True
        Me.cboField51.Location = New System.Drawing.Point(782, 330)
        Me.cboField51.Name = "cboField51"
        Me.cboField51.Size = New System.Drawing.Size(161, 25)
        Me.cboField51.Sorted = True
        Me.cboField51.TabIndex = 1674
        Me.cboField51.TabStop = False
        '
        'lblField47
        '
        Me.lblField47.BackColor = System.Drawing.SystemColors.Window
        Me.lblField47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField47.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField47.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField47.Location = New System.Drawing.Point(160, 458)
        Me.lblField47.Name = "lblField47"
        Me.lblField47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField47.Size = New System.Drawing.Size(141, 22)
        Me.lblField47.TabIndex = 1673
        Me.lblField47.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField47
        '
        Me.cboField47.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField47.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField47.FormattingEnabled = True
        Me.cboField47.Location = New System.Drawing.Point(160, 458)
        Me.cboField47.Name = "cboField47"
        Me.cboField47.Size = New System.Drawing.Size(161, 25)
        Me.cboField47.Sorted = True
        Me.cboField47.TabIndex = 1672
        Me.cboField47.TabStop = False
        '
        'Label117
        '
        Me.Label117.BackColor = System.Drawing.Color.Transparent
        Me.Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.Location = New System.Drawing.Point(379, 398)
        Me.Label117.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(400, 18)
        Me.Label117.TabIndex = 1671
        Me.Label117.Text = "Original City  (Debtor 2's original city - saves into notes)"
        Me.Label117.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label118
        '
        Me.Label118.BackColor = System.Drawing.Color.Transparent
        Me.Label118.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.Location = New System.Drawing.Point(379, 430)
        Me.Label118.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(400, 18)
        Me.Label118.TabIndex = 1670
        Me.Label118.Text = "Original State  (Debtor 2's original state - saves into notes)"
        Me.Label118.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label119
        '
        Me.Label119.BackColor = System.Drawing.Color.Transparent
        Me.Label119.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.Location = New System.Drawing.Point(379, 462)
        Me.Label119.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(400, 18)
        Me.Label119.TabIndex = 1668
    End Sub

End Class
