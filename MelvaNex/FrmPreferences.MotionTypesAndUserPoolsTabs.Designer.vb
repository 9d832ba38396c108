Partial Class FrmPreferences
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart10()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPreferences))
        Me.Panel37.Controls.Add(Me.lblUserDefinedD9)
        Me.Panel37.Controls.Add(Me.lblUserDefinedD8)
        Me.Panel37.Controls.Add(Me.lblUserDefinedD7)
        Me.Panel37.Controls.Add(Me.lblUserDefinedD6)
        Me.Panel37.Controls.Add(Me.lblUserDefinedD5)
        Me.Panel37.Controls.Add(Me.lblUserDefinedD4)
        Me.Panel37.Controls.Add(Me.lblUserDefinedD3)
        Me.Panel37.Controls.Add(Me.lblUserDefinedD2)
        Me.Panel37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel37.Location = New System.Drawing.Point(1, 1)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(970, 494)
        Me.Panel37.TabIndex = 1679
        '
        'Label68
        '
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Red
        Me.Label68.Location = New System.Drawing.Point(643, 412)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(310, 78)
        Me.Label68.TabIndex = 1712
        Me.Label68.Text = "At this time, deleting any of the above while they are still in use is a bad thing" &
    ".  Pull up each account and change the status prior to deleting or changing any o" &
    "f the above."
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label149
        '
        Me.Label149.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.ForeColor = System.Drawing.Color.Red
        Me.Label149.Location = New System.Drawing.Point(330, 6)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(313, 65)
        Me.Label149.TabIndex = 1700
        Me.Label149.Text = "User Definded fields for the Garnishment Tab"
        Me.Label149.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label150
        '
        Me.Label150.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label150.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.Location = New System.Drawing.Point(330, 77)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(313, 120)
        Me.Label150.TabIndex = 1711
        Me.Label150.Text = resources.GetString("Label150.Text")
        '
        'txtUserDefinedG1
        '
        Me.txtUserDefinedG1.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefinedG1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefinedG1.Location = New System.Drawing.Point(454, 214)
        Me.txtUserDefinedG1.MaxLength = 20
        Me.txtUserDefinedG1.Name = "txtUserDefinedG1"
        Me.txtUserDefinedG1.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefinedG1.TabIndex = 1690
        '
        'txtUserDefinedG6
        '
        Me.txtUserDefinedG6.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefinedG6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefinedG6.Location = New System.Drawing.Point(454, 364)
        Me.txtUserDefinedG6.MaxLength = 20
        Me.txtUserDefinedG6.Name = "txtUserDefinedG6"
        Me.txtUserDefinedG6.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefinedG6.TabIndex = 1695
        '
        'txtUserDefinedG5
        '
        Me.txtUserDefinedG5.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefinedG5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefinedG5.Location = New System.Drawing.Point(454, 334)
        Me.txtUserDefinedG5.MaxLength = 20
        Me.txtUserDefinedG5.Name = "txtUserDefinedG5"
        Me.txtUserDefinedG5.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefinedG5.TabIndex = 1694
        '
        'txtUserDefinedG4
        '
        Me.txtUserDefinedG4.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefinedG4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefinedG4.Location = New System.Drawing.Point(454, 304)
        Me.txtUserDefinedG4.MaxLength = 20
        Me.txtUserDefinedG4.Name = "txtUserDefinedG4"
        Me.txtUserDefinedG4.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefinedG4.TabIndex = 1693
        '
        'txtUserDefinedG3
        '
        Me.txtUserDefinedG3.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefinedG3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefinedG3.Location = New System.Drawing.Point(454, 274)
        Me.txtUserDefinedG3.MaxLength = 20
        Me.txtUserDefinedG3.Name = "txtUserDefinedG3"
        Me.txtUserDefinedG3.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefinedG3.TabIndex = 1692
        '
        'txtUserDefinedG2
        '
        Me.txtUserDefinedG2.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefinedG2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefinedG2.Location = New System.Drawing.Point(454, 244)
        Me.txtUserDefinedG2.MaxLength = 20
        Me.txtUserDefinedG2.Name = "txtUserDefinedG2"
        Me.txtUserDefinedG2.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefinedG2.TabIndex = 1691
        '
        'txtUserDefinedG8
        '
        Me.txtUserDefinedG8.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefinedG8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefinedG8.Location = New System.Drawing.Point(454, 424)
        Me.txtUserDefinedG8.MaxLength = 20
        Me.txtUserDefinedG8.Name = "txtUserDefinedG8"
        Me.txtUserDefinedG8.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefinedG8.TabIndex = 1697
        '
        'txtUserDefinedG7
        '
        Me.txtUserDefinedG7.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefinedG7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefinedG7.Location = New System.Drawing.Point(454, 394)
        Me.txtUserDefinedG7.MaxLength = 20
        Me.txtUserDefinedG7.Name = "txtUserDefinedG7"
        Me.txtUserDefinedG7.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefinedG7.TabIndex = 1696
        '
        'Label151
        '
        Me.Label151.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.Location = New System.Drawing.Point(344, 219)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(107, 13)
        Me.Label151.TabIndex = 1701
        Me.Label151.Text = "User Defined #1:"
        Me.Label151.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label154
        '
        Me.Label154.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.Location = New System.Drawing.Point(344, 429)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(107, 13)
        Me.Label154.TabIndex = 1704
        Me.Label154.Text = "User Defined #8:"
        Me.Label154.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label158
        '
        Me.Label158.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label158.Location = New System.Drawing.Point(344, 399)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(107, 13)
        Me.Label158.TabIndex = 1705
        Me.Label158.Text = "User Defined #7:"
        Me.Label158.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label160
        '
        Me.Label160.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label160.Location = New System.Drawing.Point(344, 369)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(107, 13)
        Me.Label160.TabIndex = 1706
        Me.Label160.Text = "User Defined #6:"
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label161
        '
        Me.Label161.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.Location = New System.Drawing.Point(344, 339)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(107, 13)
        Me.Label161.TabIndex = 1707
        Me.Label161.Text = "User Defined #5:"
        Me.Label161.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label162
        '
        Me.Label162.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.Location = New System.Drawing.Point(344, 309)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(107, 13)
        Me.Label162.TabIndex = 1708
        Me.Label162.Text = "User Defined #4:"
        Me.Label162.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label205
        '
        Me.Label205.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label205.Location = New System.Drawing.Point(344, 279)
        Me.Label205.Name = "Label205"
        Me.Label205.Size = New System.Drawing.Size(107, 13)
        Me.Label205.TabIndex = 1709
        Me.Label205.Text = "User Defined #3:"
        Me.Label205.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label206
        '
        Me.Label206.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label206.Location = New System.Drawing.Point(344, 249)
        Me.Label206.Name = "Label206"
        Me.Label206.Size = New System.Drawing.Size(107, 13)
        Me.Label206.TabIndex = 1710
        Me.Label206.Text = "User Defined #2:"
        Me.Label206.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label378
        '
        Me.Label378.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label378.ForeColor = System.Drawing.Color.Red
        Me.Label378.Location = New System.Drawing.Point(643, 221)
        Me.Label378.Name = "Label378"
        Me.Label378.Size = New System.Drawing.Size(310, 45)
        Me.Label378.TabIndex = 1689
        Me.Label378.Text = "This is for you User Defined ""Status"" buttons on Main Menu and Account Screen. Sel" &
    "ect what ""Type"" it is for letters."
        Me.Label378.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtUserDefinedName1
        '
        Me.txtUserDefinedName1.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefinedName1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefinedName1.Location = New System.Drawing.Point(643, 296)
        Me.txtUserDefinedName1.MaxLength = 15
        Me.txtUserDefinedName1.Name = "txtUserDefinedName1"
        Me.txtUserDefinedName1.Size = New System.Drawing.Size(130, 22)
        Me.txtUserDefinedName1.TabIndex = 1675
        '
        'Label155
        '
        Me.Label155.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.ForeColor = System.Drawing.Color.Red
        Me.Label155.Location = New System.Drawing.Point(3, 5)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(313, 65)
        Me.Label155.TabIndex = 1575
        Me.Label155.Text = "User Definded fields for the Debtor Screen"
        Me.Label155.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label377
        '
        Me.Label377.AutoSize = True
        Me.Label377.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label377.Location = New System.Drawing.Point(643, 279)
        Me.Label377.Name = "Label377"
        Me.Label377.Size = New System.Drawing.Size(88, 13)
        Me.Label377.TabIndex = 1688
        Me.Label377.Text = "User Defined #1:"
        Me.Label377.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label156
        '
        Me.Label156.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label156.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label156.Location = New System.Drawing.Point(3, 76)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(313, 120)
        Me.Label156.TabIndex = 1674
        Me.Label156.Text = resources.GetString("Label156.Text")
        '
        'txtUserDefinedName2
        '
        Me.txtUserDefinedName2.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefinedName2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefinedName2.Location = New System.Drawing.Point(643, 341)
        Me.txtUserDefinedName2.MaxLength = 15
        Me.txtUserDefinedName2.Name = "txtUserDefinedName2"
        Me.txtUserDefinedName2.Size = New System.Drawing.Size(130, 22)
        Me.txtUserDefinedName2.TabIndex = 1676
        '
        'txtUserDefinedD1
        '
        Me.txtUserDefinedD1.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefinedD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefinedD1.Location = New System.Drawing.Point(127, 213)
        Me.txtUserDefinedD1.MaxLength = 20
        Me.txtUserDefinedD1.Name = "txtUserDefinedD1"
        Me.txtUserDefinedD1.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefinedD1.TabIndex = 0
        '
        'Label376
        '
        Me.Label376.AutoSize = True
        Me.Label376.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label376.Location = New System.Drawing.Point(643, 324)
        Me.Label376.Name = "Label376"
        Me.Label376.Size = New System.Drawing.Size(88, 13)
        Me.Label376.TabIndex = 1687
        Me.Label376.Text = "User Defined #2:"
        Me.Label376.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label157
        '
        Me.Label157.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label157.Location = New System.Drawing.Point(322, 6)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(2, 479)
        Me.Label157.TabIndex = 1673
        '
        'txtUserDefinedName3
        '
        Me.txtUserDefinedName3.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefinedName3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefinedName3.Location = New System.Drawing.Point(643, 386)
        Me.txtUserDefinedName3.MaxLength = 15
        Me.txtUserDefinedName3.Name = "txtUserDefinedName3"
        Me.txtUserDefinedName3.Size = New System.Drawing.Size(130, 22)
        Me.txtUserDefinedName3.TabIndex = 1677
        '
        'Label375
        '
        Me.Label375.AutoSize = True
        Me.Label375.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label375.Location = New System.Drawing.Point(643, 369)
        Me.Label375.Name = "Label375"
        Me.Label375.Size = New System.Drawing.Size(88, 13)
        Me.Label375.TabIndex = 1686
        Me.Label375.Text = "User Defined #3:"
        Me.Label375.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtUserDefinedD6
        '
        Me.txtUserDefinedD6.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefinedD6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefinedD6.Location = New System.Drawing.Point(127, 348)
        Me.txtUserDefinedD6.MaxLength = 20
        Me.txtUserDefinedD6.Name = "txtUserDefinedD6"
        Me.txtUserDefinedD6.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefinedD6.TabIndex = 5
        '
        'Label372
        '
        Me.Label372.AutoSize = True
        Me.Label372.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label372.Location = New System.Drawing.Point(783, 275)
        Me.Label372.Name = "Label372"
        Me.Label372.Size = New System.Drawing.Size(53, 13)
        Me.Label372.TabIndex = 1678
        Me.Label372.Text = "Collection"
        Me.Label372.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtUserDefinedD10
        '
        Me.txtUserDefinedD10.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefinedD10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefinedD10.Location = New System.Drawing.Point(127, 456)
        Me.txtUserDefinedD10.MaxLength = 20
        Me.txtUserDefinedD10.Name = "txtUserDefinedD10"
        Me.txtUserDefinedD10.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefinedD10.TabIndex = 9
        '
        'Label374
        '
        Me.Label374.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label374.Location = New System.Drawing.Point(635, 213)
        Me.Label374.Name = "Label374"
        Me.Label374.Size = New System.Drawing.Size(323, 2)
        Me.Label374.TabIndex = 1685
        '
        'txtUserDefinedD9
        '
        Me.txtUserDefinedD9.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefinedD9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefinedD9.Location = New System.Drawing.Point(127, 429)
        Me.txtUserDefinedD9.MaxLength = 20
        Me.txtUserDefinedD9.Name = "txtUserDefinedD9"
        Me.txtUserDefinedD9.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefinedD9.TabIndex = 8
        '
        'Panel40
        '
        Me.Panel40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel40.Controls.Add(Me.rdoUDS1)
        Me.Panel40.Controls.Add(Me.rdoUDJ1)
        Me.Panel40.Controls.Add(Me.rdoUDC1)
        Me.Panel40.Location = New System.Drawing.Point(783, 296)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(165, 23)
        Me.Panel40.TabIndex = 1679
        '
        'rdoUDS1
        '
        Me.rdoUDS1.AutoSize = True
        Me.rdoUDS1.Location = New System.Drawing.Point(135, 3)
        Me.rdoUDS1.Name = "rdoUDS1"
        Me.rdoUDS1.Size = New System.Drawing.Size(14, 13)
        Me.rdoUDS1.TabIndex = 588
        Me.rdoUDS1.UseVisualStyleBackColor = True
        '
        'rdoUDJ1
        '
        Me.rdoUDJ1.AutoSize = True
        Me.rdoUDJ1.Checked = True
        Me.rdoUDJ1.Location = New System.Drawing.Point(75, 3)
        Me.rdoUDJ1.Name = "rdoUDJ1"
        Me.rdoUDJ1.Size = New System.Drawing.Size(14, 13)
        Me.rdoUDJ1.TabIndex = 587
        Me.rdoUDJ1.TabStop = True
        Me.rdoUDJ1.UseVisualStyleBackColor = True
        '
        'rdoUDC1
        '
        Me.rdoUDC1.AutoSize = True
        Me.rdoUDC1.Location = New System.Drawing.Point(15, 3)
        Me.rdoUDC1.Name = "rdoUDC1"
        Me.rdoUDC1.Size = New System.Drawing.Size(14, 13)
        Me.rdoUDC1.TabIndex = 0
        Me.rdoUDC1.UseVisualStyleBackColor = True
        '
        'txtUserDefinedD5
        '
        Me.txtUserDefinedD5.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefinedD5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefinedD5.Location = New System.Drawing.Point(127, 321)
        Me.txtUserDefinedD5.MaxLength = 20
        Me.txtUserDefinedD5.Name = "txtUserDefinedD5"
        Me.txtUserDefinedD5.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefinedD5.TabIndex = 4
        '
        'Label373
        '
        Me.Label373.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label373.Location = New System.Drawing.Point(635, 213)
        Me.Label373.Name = "Label373"
        Me.Label373.Size = New System.Drawing.Size(2, 272)
        Me.Label373.TabIndex = 1684
        '
        'txtUserDefinedD4
        '
        Me.txtUserDefinedD4.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefinedD4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefinedD4.Location = New System.Drawing.Point(127, 294)
        Me.txtUserDefinedD4.MaxLength = 20
        Me.txtUserDefinedD4.Name = "txtUserDefinedD4"
        Me.txtUserDefinedD4.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefinedD4.TabIndex = 3
        '
        'Label371
        '
        Me.Label371.AutoSize = True
        Me.Label371.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label371.Location = New System.Drawing.Point(843, 275)
        Me.Label371.Name = "Label371"
        Me.Label371.Size = New System.Drawing.Size(53, 13)
        Me.Label371.TabIndex = 1680
        Me.Label371.Text = "Judgment"
        Me.Label371.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtUserDefinedD3
        '
        Me.txtUserDefinedD3.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefinedD3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefinedD3.Location = New System.Drawing.Point(127, 267)
        Me.txtUserDefinedD3.MaxLength = 20
        Me.txtUserDefinedD3.Name = "txtUserDefinedD3"
        Me.txtUserDefinedD3.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefinedD3.TabIndex = 2
        '
        'Panel43
        '
        Me.Panel43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel43.Controls.Add(Me.rdoUDS3)
        Me.Panel43.Controls.Add(Me.rdoUDJ3)
        Me.Panel43.Controls.Add(Me.rdoUDC3)
        Me.Panel43.Location = New System.Drawing.Point(783, 386)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(165, 23)
        Me.Panel43.TabIndex = 1683
        '
        'rdoUDS3
        '
        Me.rdoUDS3.AutoSize = True
        Me.rdoUDS3.Location = New System.Drawing.Point(135, 3)
        Me.rdoUDS3.Name = "rdoUDS3"
        Me.rdoUDS3.Size = New System.Drawing.Size(14, 13)
        Me.rdoUDS3.TabIndex = 588
        Me.rdoUDS3.UseVisualStyleBackColor = True
        '
        'rdoUDJ3
        '
        Me.rdoUDJ3.AutoSize = True
        Me.rdoUDJ3.Checked = True
        Me.rdoUDJ3.Location = New System.Drawing.Point(75, 3)
        Me.rdoUDJ3.Name = "rdoUDJ3"
        Me.rdoUDJ3.Size = New System.Drawing.Size(14, 13)
        Me.rdoUDJ3.TabIndex = 587
        Me.rdoUDJ3.TabStop = True
        Me.rdoUDJ3.UseVisualStyleBackColor = True
        '
        'rdoUDC3
        '
        Me.rdoUDC3.AutoSize = True
        Me.rdoUDC3.Location = New System.Drawing.Point(15, 3)
        Me.rdoUDC3.Name = "rdoUDC3"
        Me.rdoUDC3.Size = New System.Drawing.Size(14, 13)
        Me.rdoUDC3.TabIndex = 0
        Me.rdoUDC3.UseVisualStyleBackColor = True
        '
        'txtUserDefinedD2
        '
        Me.txtUserDefinedD2.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefinedD2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefinedD2.Location = New System.Drawing.Point(127, 240)
        Me.txtUserDefinedD2.MaxLength = 20
        Me.txtUserDefinedD2.Name = "txtUserDefinedD2"
        Me.txtUserDefinedD2.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefinedD2.TabIndex = 1
        '
        'Label349
        '
        Me.Label349.AutoSize = True
        Me.Label349.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label349.Location = New System.Drawing.Point(901, 275)
        Me.Label349.Name = "Label349"
        Me.Label349.Size = New System.Drawing.Size(58, 13)
        Me.Label349.TabIndex = 1681
        Me.Label349.Text = "Solicitation"
        Me.Label349.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtUserDefinedD8
        '
        Me.txtUserDefinedD8.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefinedD8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefinedD8.Location = New System.Drawing.Point(127, 402)
        Me.txtUserDefinedD8.MaxLength = 20
        Me.txtUserDefinedD8.Name = "txtUserDefinedD8"
        Me.txtUserDefinedD8.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefinedD8.TabIndex = 7
        '
        'Panel42
        '
        Me.Panel42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel42.Controls.Add(Me.rdoUDS2)
        Me.Panel42.Controls.Add(Me.rdoUDJ2)
        Me.Panel42.Controls.Add(Me.rdoUDC2)
        Me.Panel42.Location = New System.Drawing.Point(783, 341)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(165, 23)
        Me.Panel42.TabIndex = 1682
        '
        'rdoUDS2
        '
        Me.rdoUDS2.AutoSize = True
        Me.rdoUDS2.Location = New System.Drawing.Point(135, 3)
        Me.rdoUDS2.Name = "rdoUDS2"
        Me.rdoUDS2.Size = New System.Drawing.Size(14, 13)
        Me.rdoUDS2.TabIndex = 588
        Me.rdoUDS2.UseVisualStyleBackColor = True
        '
        'rdoUDJ2
        '
        Me.rdoUDJ2.AutoSize = True
        Me.rdoUDJ2.Checked = True
        Me.rdoUDJ2.Location = New System.Drawing.Point(75, 3)
        Me.rdoUDJ2.Name = "rdoUDJ2"
        Me.rdoUDJ2.Size = New System.Drawing.Size(14, 13)
        Me.rdoUDJ2.TabIndex = 587
        Me.rdoUDJ2.TabStop = True
        Me.rdoUDJ2.UseVisualStyleBackColor = True
        '
        'rdoUDC2
        '
        Me.rdoUDC2.AutoSize = True
        Me.rdoUDC2.Location = New System.Drawing.Point(15, 3)
        Me.rdoUDC2.Name = "rdoUDC2"
        Me.rdoUDC2.Size = New System.Drawing.Size(14, 13)
        Me.rdoUDC2.TabIndex = 0
        Me.rdoUDC2.UseVisualStyleBackColor = True
        '
        'txtUserDefinedD7
        '
        Me.txtUserDefinedD7.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefinedD7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefinedD7.Location = New System.Drawing.Point(127, 375)
        Me.txtUserDefinedD7.MaxLength = 20
        Me.txtUserDefinedD7.Name = "txtUserDefinedD7"
        Me.txtUserDefinedD7.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefinedD7.TabIndex = 6
        '
        'lblUserDefinedD1
        '
        Me.lblUserDefinedD1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefinedD1.Location = New System.Drawing.Point(17, 218)
        Me.lblUserDefinedD1.Name = "lblUserDefinedD1"
        Me.lblUserDefinedD1.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefinedD1.TabIndex = 1641
        Me.lblUserDefinedD1.Text = "User Defined #1:"
        Me.lblUserDefinedD1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserDefinedD10
        '
        Me.lblUserDefinedD10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefinedD10.Location = New System.Drawing.Point(17, 461)
        Me.lblUserDefinedD10.Name = "lblUserDefinedD10"
        Me.lblUserDefinedD10.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefinedD10.TabIndex = 1647
        Me.lblUserDefinedD10.Text = "User Defined #10:"
        Me.lblUserDefinedD10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserDefinedD9
        '
        Me.lblUserDefinedD9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefinedD9.Location = New System.Drawing.Point(17, 434)
        Me.lblUserDefinedD9.Name = "lblUserDefinedD9"
        Me.lblUserDefinedD9.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefinedD9.TabIndex = 1648
        Me.lblUserDefinedD9.Text = "User Defined #9:"
        Me.lblUserDefinedD9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserDefinedD8
        '
        Me.lblUserDefinedD8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefinedD8.Location = New System.Drawing.Point(17, 407)
        Me.lblUserDefinedD8.Name = "lblUserDefinedD8"
        Me.lblUserDefinedD8.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefinedD8.TabIndex = 1649
        Me.lblUserDefinedD8.Text = "User Defined #8:"
        Me.lblUserDefinedD8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserDefinedD7
        '
        Me.lblUserDefinedD7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefinedD7.Location = New System.Drawing.Point(17, 380)
        Me.lblUserDefinedD7.Name = "lblUserDefinedD7"
        Me.lblUserDefinedD7.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefinedD7.TabIndex = 1650
        Me.lblUserDefinedD7.Text = "User Defined #7:"
        Me.lblUserDefinedD7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserDefinedD6
        '
        Me.lblUserDefinedD6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefinedD6.Location = New System.Drawing.Point(17, 353)
        Me.lblUserDefinedD6.Name = "lblUserDefinedD6"
        Me.lblUserDefinedD6.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefinedD6.TabIndex = 1651
        Me.lblUserDefinedD6.Text = "User Defined #6:"
        Me.lblUserDefinedD6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserDefinedD5
        '
        Me.lblUserDefinedD5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefinedD5.Location = New System.Drawing.Point(17, 326)
        Me.lblUserDefinedD5.Name = "lblUserDefinedD5"
        Me.lblUserDefinedD5.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefinedD5.TabIndex = 1652
        Me.lblUserDefinedD5.Text = "User Defined #5:"
        Me.lblUserDefinedD5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserDefinedD4
        '
        Me.lblUserDefinedD4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefinedD4.Location = New System.Drawing.Point(17, 299)
        Me.lblUserDefinedD4.Name = "lblUserDefinedD4"
        Me.lblUserDefinedD4.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefinedD4.TabIndex = 1653
        Me.lblUserDefinedD4.Text = "User Defined #4:"
        Me.lblUserDefinedD4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserDefinedD3
        '
        Me.lblUserDefinedD3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefinedD3.Location = New System.Drawing.Point(17, 272)
        Me.lblUserDefinedD3.Name = "lblUserDefinedD3"
        Me.lblUserDefinedD3.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefinedD3.TabIndex = 1654
        Me.lblUserDefinedD3.Text = "User Defined #3:"
        Me.lblUserDefinedD3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserDefinedD2
        '
        Me.lblUserDefinedD2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefinedD2.Location = New System.Drawing.Point(17, 245)
        Me.lblUserDefinedD2.Name = "lblUserDefinedD2"
        Me.lblUserDefinedD2.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefinedD2.TabIndex = 1655
        Me.lblUserDefinedD2.Text = "User Defined #2:"
        Me.lblUserDefinedD2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabUserDefined3
        '
        Me.TabUserDefined3.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabUserDefined3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabUserDefined3.Controls.Add(Me.Panel41)
        Me.TabUserDefined3.Location = New System.Drawing.Point(4, 109)
        Me.TabUserDefined3.Name = "TabUserDefined3"
        Me.TabUserDefined3.Size = New System.Drawing.Size(976, 502)
        Me.TabUserDefined3.TabIndex = 26
        Me.TabUserDefined3.Text = "  User Defined Fields 3  "
        Me.TabUserDefined3.UseVisualStyleBackColor = True
        '
        'Panel41
        '
        Me.Panel41.BackColor = System.Drawing.Color.Transparent
        Me.Panel41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel41.Controls.Add(Me.Label72)
        Me.Panel41.Controls.Add(Me.Label70)
        Me.Panel41.Controls.Add(Me.txtStatusAmount6)
        Me.Panel41.Controls.Add(Me.txtStatusName6)
        Me.Panel41.Controls.Add(Me.cmdStatusDelete6)
        Me.Panel41.Controls.Add(Me.cmdStatusNew6)
        Me.Panel41.Controls.Add(Me.cmdStatusSave6)
        Me.Panel41.Controls.Add(Me.Label69)
        Me.Panel41.Controls.Add(Me.Label71)
        Me.Panel41.Controls.Add(Me.lstStatus6)
        Me.Panel41.Location = New System.Drawing.Point(1, 1)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(970, 502)
        Me.Panel41.TabIndex = 1682
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.Location = New System.Drawing.Point(374, 120)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(105, 13)
        Me.Label72.TabIndex = 674
        Me.Label72.Text = "Expense Amount:"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.Location = New System.Drawing.Point(17, 120)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(123, 13)
        Me.Label70.TabIndex = 673
        Me.Label70.Text = "Expense Discription:"
        '
        'txtStatusAmount6
        '
        Me.txtStatusAmount6.AcceptsReturn = True
        Me.txtStatusAmount6.BackColor = System.Drawing.SystemColors.Window
        Me.txtStatusAmount6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStatusAmount6.Enabled = False
        Me.txtStatusAmount6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatusAmount6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStatusAmount6.Location = New System.Drawing.Point(374, 139)
        Me.txtStatusAmount6.MaxLength = 7
        Me.txtStatusAmount6.Name = "txtStatusAmount6"
        Me.txtStatusAmount6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStatusAmount6.Size = New System.Drawing.Size(96, 22)
        Me.txtStatusAmount6.TabIndex = 1
        Me.txtStatusAmount6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtStatusName6
        '
        Me.txtStatusName6.AcceptsReturn = True
        Me.txtStatusName6.BackColor = System.Drawing.SystemColors.Window
        Me.txtStatusName6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStatusName6.Enabled = False
        Me.txtStatusName6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatusName6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStatusName6.Location = New System.Drawing.Point(17, 139)
        Me.txtStatusName6.MaxLength = 40
        Me.txtStatusName6.Name = "txtStatusName6"
        Me.txtStatusName6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStatusName6.Size = New System.Drawing.Size(327, 22)
        Me.txtStatusName6.TabIndex = 0
        '
        'cmdStatusDelete6
        '
        Me.cmdStatusDelete6.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStatusDelete6.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStatusDelete6.Enabled = False
        Me.cmdStatusDelete6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStatusDelete6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStatusDelete6.Location = New System.Drawing.Point(202, 177)
        Me.cmdStatusDelete6.Name = "cmdStatusDelete6"
        Me.cmdStatusDelete6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStatusDelete6.Size = New System.Drawing.Size(83, 31)
        Me.cmdStatusDelete6.TabIndex = 672
        Me.cmdStatusDelete6.TabStop = False
        Me.cmdStatusDelete6.Text = "Delete"
        Me.cmdStatusDelete6.UseVisualStyleBackColor = True
        '
        'cmdStatusNew6
        '
        Me.cmdStatusNew6.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStatusNew6.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStatusNew6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStatusNew6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStatusNew6.Location = New System.Drawing.Point(80, 177)
        Me.cmdStatusNew6.Name = "cmdStatusNew6"
        Me.cmdStatusNew6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStatusNew6.Size = New System.Drawing.Size(83, 31)
        Me.cmdStatusNew6.TabIndex = 669
        Me.cmdStatusNew6.TabStop = False
        Me.cmdStatusNew6.Text = "New"
        Me.cmdStatusNew6.UseVisualStyleBackColor = True
        '
        'cmdStatusSave6
        '
        Me.cmdStatusSave6.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStatusSave6.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStatusSave6.Enabled = False
        Me.cmdStatusSave6.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStatusSave6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStatusSave6.Location = New System.Drawing.Point(324, 177)
        Me.cmdStatusSave6.Name = "cmdStatusSave6"
        Me.cmdStatusSave6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStatusSave6.Size = New System.Drawing.Size(83, 31)
        Me.cmdStatusSave6.TabIndex = 668
        Me.cmdStatusSave6.TabStop = False
        Me.cmdStatusSave6.Text = "Save"
        Me.cmdStatusSave6.UseVisualStyleBackColor = True
        '
        'Label69
        '
        Me.Label69.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label69.Location = New System.Drawing.Point(488, 93)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(3, 391)
        Me.Label69.TabIndex = 667
        '
        'Label71
        '
        Me.Label71.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label71.Location = New System.Drawing.Point(17, 14)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(946, 79)
        Me.Label71.TabIndex = 665
        Me.Label71.Text = resources.GetString("Label71.Text")
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstStatus6
        '
        Me.lstStatus6.BackColor = System.Drawing.SystemColors.Window
        Me.lstStatus6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstStatus6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstStatus6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstStatus6.ItemHeight = 16
        Me.lstStatus6.Location = New System.Drawing.Point(80, 220)
        Me.lstStatus6.Name = "lstStatus6"
        Me.lstStatus6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstStatus6.Size = New System.Drawing.Size(327, 260)
        Me.lstStatus6.Sorted = True
        Me.lstStatus6.TabIndex = 663
        Me.lstStatus6.TabStop = False
        '
        'TabUserDefined4
        '
        Me.TabUserDefined4.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabUserDefined4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabUserDefined4.Controls.Add(Me.Panel6)
        Me.TabUserDefined4.Location = New System.Drawing.Point(4, 109)
        Me.TabUserDefined4.Name = "TabUserDefined4"
        Me.TabUserDefined4.Size = New System.Drawing.Size(976, 502)
        Me.TabUserDefined4.TabIndex = 28
        Me.TabUserDefined4.Text = "  User Defined Fields 4  "
        Me.TabUserDefined4.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BackgroundImage = My.Resources.Resources.lgrey016
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.Label37)
        Me.Panel6.Controls.Add(Me.txtMotionShortName)
        Me.Panel6.Controls.Add(Me.txtMotionTypesRI)
        Me.Panel6.Controls.Add(Me.Label36)
        Me.Panel6.Controls.Add(Me.Label39)
        Me.Panel6.Controls.Add(Me.cmdNewMotionTypes)
        Me.Panel6.Controls.Add(Me.txtMotionName)
        Me.Panel6.Controls.Add(Me.Label65)
        Me.Panel6.Controls.Add(Me.lstMotionTypes)
        Me.Panel6.Controls.Add(Me.txtMotionDateName1)
        Me.Panel6.Controls.Add(Me.txtMotionDateName5)
        Me.Panel6.Controls.Add(Me.Label66)
        Me.Panel6.Controls.Add(Me.txtMotionDateName4)
        Me.Panel6.Controls.Add(Me.cmdSaveMotionTypes)
        Me.Panel6.Controls.Add(Me.txtMotionDateName3)
        Me.Panel6.Controls.Add(Me.cmdDeleteMotionTypes)
        Me.Panel6.Controls.Add(Me.txtMotionDateName2)
        Me.Panel6.Controls.Add(Me.Label45)
        Me.Panel6.Controls.Add(Me.Label40)
        Me.Panel6.Controls.Add(Me.Label44)
        Me.Panel6.Controls.Add(Me.Label43)
        Me.Panel6.Controls.Add(Me.Label42)
        Me.Panel6.Location = New System.Drawing.Point(1, 1)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(970, 494)
        Me.Panel6.TabIndex = 1841
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.Location = New System.Drawing.Point(465, 165)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(192, 55)
        Me.Label37.TabIndex = 1834
        Me.Label37.Text = "Motion ‘Short Name’. This name is within 20 characters as compared to the longer " &
    "name above:"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtMotionShortName
        '
        Me.txtMotionShortName.BackColor = System.Drawing.SystemColors.Window
        Me.txtMotionShortName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMotionShortName.Location = New System.Drawing.Point(663, 184)
        Me.txtMotionShortName.MaxLength = 20
        Me.txtMotionShortName.Name = "txtMotionShortName"
        Me.txtMotionShortName.Size = New System.Drawing.Size(217, 22)
        Me.txtMotionShortName.TabIndex = 1
        '
        'txtMotionTypesRI
        '
        Me.txtMotionTypesRI.BackColor = System.Drawing.SystemColors.Window
        Me.txtMotionTypesRI.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMotionTypesRI.Location = New System.Drawing.Point(663, 445)
        Me.txtMotionTypesRI.MaxLength = 15
        Me.txtMotionTypesRI.Name = "txtMotionTypesRI"
        Me.txtMotionTypesRI.Size = New System.Drawing.Size(170, 22)
        Me.txtMotionTypesRI.TabIndex = 1832
        Me.txtMotionTypesRI.Visible = False
        '
        'Label36
        '
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(528, 450)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(132, 13)
        Me.Label36.TabIndex = 1833
        Me.Label36.Text = "Record ID"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label36.Visible = False
        '
        'Label39
        '
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label39.Location = New System.Drawing.Point(19, 17)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(946, 79)
        Me.Label39.TabIndex = 665
        Me.Label39.Text = resources.GetString("Label39.Text")
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdNewMotionTypes
        '
        Me.cmdNewMotionTypes.BackColor = System.Drawing.SystemColors.Control
        Me.cmdNewMotionTypes.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdNewMotionTypes.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNewMotionTypes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdNewMotionTypes.Location = New System.Drawing.Point(19, 442)
        Me.cmdNewMotionTypes.Name = "cmdNewMotionTypes"
        Me.cmdNewMotionTypes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdNewMotionTypes.Size = New System.Drawing.Size(100, 29)
        Me.cmdNewMotionTypes.TabIndex = 1831
        Me.cmdNewMotionTypes.TabStop = False
        Me.cmdNewMotionTypes.Text = "New"
        Me.cmdNewMotionTypes.UseVisualStyleBackColor = True
        '
        'txtMotionName
        '
        Me.txtMotionName.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMotionName.Location = New System.Drawing.Point(573, 142)
        Me.txtMotionName.MaxLength = 35
        Me.txtMotionName.Name = "txtMotionName"
        Me.txtMotionName.Size = New System.Drawing.Size(375, 20)
        Me.txtMotionName.TabIndex = 0
        '
        'Label65
        '
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label65.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label65.Location = New System.Drawing.Point(491, 144)
        Me.Label65.Name = "Label65"
        Me.Label65.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label65.Size = New System.Drawing.Size(82, 17)
        Me.Label65.TabIndex = 1816
        Me.Label65.Text = "Motion Name:"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lstMotionTypes
        '
        Me.lstMotionTypes.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstMotionTypes.FormattingEnabled = True
        Me.lstMotionTypes.ItemHeight = 14
        Me.lstMotionTypes.Location = New System.Drawing.Point(19, 142)
        Me.lstMotionTypes.Name = "lstMotionTypes"
        Me.lstMotionTypes.Size = New System.Drawing.Size(440, 270)
        Me.lstMotionTypes.TabIndex = 1827
        Me.lstMotionTypes.TabStop = False
        '
        'txtMotionDateName1
        '
        Me.txtMotionDateName1.BackColor = System.Drawing.SystemColors.Window
        Me.txtMotionDateName1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMotionDateName1.Location = New System.Drawing.Point(663, 230)
        Me.txtMotionDateName1.MaxLength = 15
        Me.txtMotionDateName1.Name = "txtMotionDateName1"
        Me.txtMotionDateName1.Size = New System.Drawing.Size(170, 22)
        Me.txtMotionDateName1.TabIndex = 2
        '
        'txtMotionDateName5
        '
        Me.txtMotionDateName5.BackColor = System.Drawing.SystemColors.Window
        Me.txtMotionDateName5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMotionDateName5.Location = New System.Drawing.Point(663, 350)
        Me.txtMotionDateName5.MaxLength = 15
        Me.txtMotionDateName5.Name = "txtMotionDateName5"
        Me.txtMotionDateName5.Size = New System.Drawing.Size(170, 22)
        Me.txtMotionDateName5.TabIndex = 6
        '
        'Label66
        '
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Red
        Me.Label66.Location = New System.Drawing.Point(19, 113)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(440, 20)
        Me.Label66.TabIndex = 1813
        Me.Label66.Text = "Motion ""Types"""
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtMotionDateName4
        '
        Me.txtMotionDateName4.BackColor = System.Drawing.SystemColors.Window
        Me.txtMotionDateName4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMotionDateName4.Location = New System.Drawing.Point(663, 320)
        Me.txtMotionDateName4.MaxLength = 15
        Me.txtMotionDateName4.Name = "txtMotionDateName4"
        Me.txtMotionDateName4.Size = New System.Drawing.Size(170, 22)
        Me.txtMotionDateName4.TabIndex = 5
        '
        'cmdSaveMotionTypes
        '
        Me.cmdSaveMotionTypes.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSaveMotionTypes.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSaveMotionTypes.Enabled = False
        Me.cmdSaveMotionTypes.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSaveMotionTypes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSaveMotionTypes.Location = New System.Drawing.Point(189, 442)
        Me.cmdSaveMotionTypes.Name = "cmdSaveMotionTypes"
        Me.cmdSaveMotionTypes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSaveMotionTypes.Size = New System.Drawing.Size(100, 29)
        Me.cmdSaveMotionTypes.TabIndex = 1829
        Me.cmdSaveMotionTypes.TabStop = False
        Me.cmdSaveMotionTypes.Text = "Save"
        Me.cmdSaveMotionTypes.UseVisualStyleBackColor = True
        '
        'txtMotionDateName3
        '
        Me.txtMotionDateName3.BackColor = System.Drawing.SystemColors.Window
        Me.txtMotionDateName3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMotionDateName3.Location = New System.Drawing.Point(663, 290)
        Me.txtMotionDateName3.MaxLength = 15
        Me.txtMotionDateName3.Name = "txtMotionDateName3"
        Me.txtMotionDateName3.Size = New System.Drawing.Size(170, 22)
        Me.txtMotionDateName3.TabIndex = 4
        '
        'cmdDeleteMotionTypes
        '
        Me.cmdDeleteMotionTypes.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDeleteMotionTypes.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDeleteMotionTypes.Enabled = False
        Me.cmdDeleteMotionTypes.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDeleteMotionTypes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDeleteMotionTypes.Location = New System.Drawing.Point(359, 442)
        Me.cmdDeleteMotionTypes.Name = "cmdDeleteMotionTypes"
        Me.cmdDeleteMotionTypes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDeleteMotionTypes.Size = New System.Drawing.Size(100, 29)
        Me.cmdDeleteMotionTypes.TabIndex = 1830
        Me.cmdDeleteMotionTypes.TabStop = False
        Me.cmdDeleteMotionTypes.Text = "Delete"
        Me.cmdDeleteMotionTypes.UseVisualStyleBackColor = True
        '
        'txtMotionDateName2
        '
        Me.txtMotionDateName2.BackColor = System.Drawing.SystemColors.Window
        Me.txtMotionDateName2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMotionDateName2.Location = New System.Drawing.Point(663, 260)
        Me.txtMotionDateName2.MaxLength = 15
        Me.txtMotionDateName2.Name = "txtMotionDateName2"
        Me.txtMotionDateName2.Size = New System.Drawing.Size(170, 22)
        Me.txtMotionDateName2.TabIndex = 3
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.Location = New System.Drawing.Point(528, 265)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(132, 13)
        Me.Label45.TabIndex = 1667
        Me.Label45.Text = "User Defined Date #2:"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.Location = New System.Drawing.Point(528, 235)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(132, 13)
        Me.Label40.TabIndex = 1662
        Me.Label40.Text = "User Defined Date #1:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(528, 295)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(132, 13)
        Me.Label44.TabIndex = 1666
        Me.Label44.Text = "User Defined Date #3:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.Location = New System.Drawing.Point(528, 325)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(132, 13)
        Me.Label43.TabIndex = 1665
        Me.Label43.Text = "User Defined Date #4:"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(528, 355)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(132, 13)
        Me.Label42.TabIndex = 1664
        Me.Label42.Text = "User Defined Date #5:"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabUserPools
        '
        Me.TabUserPools.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabUserPools.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabUserPools.Controls.Add(Me.pnlUserPools)
        Me.TabUserPools.Controls.Add(Me.Label348)
        Me.TabUserPools.Location = New System.Drawing.Point(4, 109)
        Me.TabUserPools.Name = "TabUserPools"
        Me.TabUserPools.Size = New System.Drawing.Size(976, 502)
        Me.TabUserPools.TabIndex = 18
        Me.TabUserPools.Text = "  User Pools  "
        Me.TabUserPools.UseVisualStyleBackColor = True
        '
        'pnlUserPools
        '
        Me.pnlUserPools.BackColor = System.Drawing.Color.Transparent
        Me.pnlUserPools.BackgroundImage = My.Resources.Resources.lgrey016
        Me.pnlUserPools.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlUserPools.Controls.Add(Me.Panel39)
        Me.pnlUserPools.Controls.Add(Me.Label335)
        Me.pnlUserPools.Controls.Add(Me.Label334)
        Me.pnlUserPools.Controls.Add(Me.txtNotes)
        Me.pnlUserPools.Controls.Add(Me.TextBox31)
        Me.pnlUserPools.Controls.Add(Me.Button4)
        Me.pnlUserPools.Controls.Add(Me.Button3)
        Me.pnlUserPools.Controls.Add(Me.Label333)
        Me.pnlUserPools.Controls.Add(Me.txtGroupName)
        Me.pnlUserPools.Controls.Add(Me.lblGroupName)
        Me.pnlUserPools.Controls.Add(Me.cboUserGroups)
        Me.pnlUserPools.Controls.Add(Me.Label332)
        Me.pnlUserPools.Controls.Add(Me.chkIndy)
        Me.pnlUserPools.Controls.Add(Me.lblIndyUser)
        Me.pnlUserPools.Controls.Add(Me.cmdCloseIndy)
        Me.pnlUserPools.Location = New System.Drawing.Point(1, 1)
        Me.pnlUserPools.Name = "pnlUserPools"
        Me.pnlUserPools.Size = New System.Drawing.Size(970, 521)
        Me.pnlUserPools.TabIndex = 1541
        Me.pnlUserPools.Visible = False
        '
        'Panel39
        '
        Me.Panel39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel39.Controls.Add(Me.RadioButton1)
        Me.Panel39.Controls.Add(Me.RadioButton2)
        Me.Panel39.Controls.Add(Me.RadioButton3)
        Me.Panel39.Location = New System.Drawing.Point(276, 251)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(153, 22)
        Me.Panel39.TabIndex = 1546
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(129, 4)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton1.TabIndex = 588
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(72, 4)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton2.TabIndex = 587
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Location = New System.Drawing.Point(15, 4)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(14, 13)
        Me.RadioButton3.TabIndex = 0
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'Label335
        '
        Me.Label335.AutoSize = True
        Me.Label335.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label335.Location = New System.Drawing.Point(3, 222)
        Me.Label335.Name = "Label335"
        Me.Label335.Size = New System.Drawing.Size(192, 16)
        Me.Label335.TabIndex = 1545
        Me.Label335.Text = "Enter a new User Group Below:"
        Me.Label335.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label334
        '
        Me.Label334.AutoSize = True
        Me.Label334.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label334.Location = New System.Drawing.Point(556, 196)
        Me.Label334.Name = "Label334"
        Me.Label334.Size = New System.Drawing.Size(47, 16)
        Me.Label334.TabIndex = 1544
        Me.Label334.Text = "Notes:"
        Me.Label334.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNotes
        '
        Me.txtNotes.Location = New System.Drawing.Point(556, 215)
    End Sub

End Class
