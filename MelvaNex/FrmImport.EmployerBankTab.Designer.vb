Partial Class FrmImport
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmImport))
        Me.Label119.Text = "Original Zip  (Debtor 2's original zip - saves into notes)"
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label120.BackColor = System.Drawing.Color.Transparent
        Me.Label120.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.Location = New System.Drawing.Point(379, 366)
        Me.Label120.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(400, 18)
        Me.Label120.TabIndex = 1667
        Me.Label120.Text = "Original Address  (Debtor 2's original address - saves into notes)"
        Me.Label120.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblField53
        '
        Me.lblField53.BackColor = System.Drawing.SystemColors.Window
        Me.lblField53.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField53.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField53.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField53.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField53.Location = New System.Drawing.Point(782, 394)
        Me.lblField53.Name = "lblField53"
        Me.lblField53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField53.Size = New System.Drawing.Size(141, 22)
        Me.lblField53.TabIndex = 1666
        Me.lblField53.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField53
        '
        Me.cboField53.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField53.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField53.FormattingEnabled = True
        Me.cboField53.Location = New System.Drawing.Point(782, 394)
        Me.cboField53.Name = "cboField53"
        Me.cboField53.Size = New System.Drawing.Size(161, 25)
        Me.cboField53.Sorted = True
        Me.cboField53.TabIndex = 1665
        Me.cboField53.TabStop = False
        '
        'lblField54
        '
        Me.lblField54.BackColor = System.Drawing.SystemColors.Window
        Me.lblField54.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField54.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField54.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField54.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField54.Location = New System.Drawing.Point(782, 426)
        Me.lblField54.Name = "lblField54"
        Me.lblField54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField54.Size = New System.Drawing.Size(141, 22)
        Me.lblField54.TabIndex = 1664
        Me.lblField54.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField54
        '
        Me.cboField54.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField54.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField54.FormattingEnabled = True
        Me.cboField54.Location = New System.Drawing.Point(782, 426)
        Me.cboField54.Name = "cboField54"
        Me.cboField54.Size = New System.Drawing.Size(161, 25)
        Me.cboField54.Sorted = True
        Me.cboField54.TabIndex = 1663
        Me.cboField54.TabStop = False
        '
        'lblField55
        '
        Me.lblField55.BackColor = System.Drawing.SystemColors.Window
        Me.lblField55.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField55.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField55.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField55.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField55.Location = New System.Drawing.Point(782, 458)
        Me.lblField55.Name = "lblField55"
        Me.lblField55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField55.Size = New System.Drawing.Size(141, 22)
        Me.lblField55.TabIndex = 1662
        Me.lblField55.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField55
        '
        Me.cboField55.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField55.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField55.FormattingEnabled = True
        Me.cboField55.Location = New System.Drawing.Point(782, 458)
        Me.cboField55.Name = "cboField55"
        Me.cboField55.Size = New System.Drawing.Size(161, 25)
        Me.cboField55.Sorted = True
        Me.cboField55.TabIndex = 1661
        Me.cboField55.TabStop = False
        '
        'lblField52
        '
        Me.lblField52.BackColor = System.Drawing.SystemColors.Window
        Me.lblField52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField52.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField52.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField52.Location = New System.Drawing.Point(782, 362)
        Me.lblField52.Name = "lblField52"
        Me.lblField52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField52.Size = New System.Drawing.Size(141, 22)
        Me.lblField52.TabIndex = 1658
        Me.lblField52.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField52
        '
        Me.cboField52.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField52.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField52.FormattingEnabled = True
        Me.cboField52.Location = New System.Drawing.Point(782, 362)
        Me.cboField52.Name = "cboField52"
        Me.cboField52.Size = New System.Drawing.Size(161, 25)
        Me.cboField52.Sorted = True
        Me.cboField52.TabIndex = 1657
        Me.cboField52.TabStop = False
        '
        'Label125
        '
        Me.Label125.BackColor = System.Drawing.Color.Transparent
        Me.Label125.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.Location = New System.Drawing.Point(8, 430)
        Me.Label125.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(148, 18)
        Me.Label125.TabIndex = 1656
        Me.Label125.Text = "SSN  (Debtor 2)"
        Me.Label125.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblField46
        '
        Me.lblField46.BackColor = System.Drawing.SystemColors.Window
        Me.lblField46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField46.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField46.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField46.Location = New System.Drawing.Point(160, 426)
        Me.lblField46.Name = "lblField46"
        Me.lblField46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField46.Size = New System.Drawing.Size(141, 22)
        Me.lblField46.TabIndex = 1655
        Me.lblField46.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField46
        '
        Me.cboField46.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField46.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField46.FormattingEnabled = True
        Me.cboField46.Location = New System.Drawing.Point(160, 426)
        Me.cboField46.Name = "cboField46"
        Me.cboField46.Size = New System.Drawing.Size(161, 25)
        Me.cboField46.Sorted = True
        Me.cboField46.TabIndex = 1654
        Me.cboField46.TabStop = False
        '
        'lblField44
        '
        Me.lblField44.BackColor = System.Drawing.SystemColors.Window
        Me.lblField44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField44.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField44.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField44.Location = New System.Drawing.Point(160, 362)
        Me.lblField44.Name = "lblField44"
        Me.lblField44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField44.Size = New System.Drawing.Size(141, 22)
        Me.lblField44.TabIndex = 1653
        Me.lblField44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField44
        '
        Me.cboField44.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField44.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField44.FormattingEnabled = True
        Me.cboField44.Location = New System.Drawing.Point(160, 362)
        Me.cboField44.Name = "cboField44"
        Me.cboField44.Size = New System.Drawing.Size(161, 25)
        Me.cboField44.Sorted = True
        Me.cboField44.TabIndex = 1652
        Me.cboField44.TabStop = False
        '
        'Label128
        '
        Me.Label128.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label128.Location = New System.Drawing.Point(332, 194)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(632, 2)
        Me.Label128.TabIndex = 1651
        '
        'Label129
        '
        Me.Label129.BackColor = System.Drawing.Color.Transparent
        Me.Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.Location = New System.Drawing.Point(8, 130)
        Me.Label129.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(148, 18)
        Me.Label129.TabIndex = 1650
        Me.Label129.Text = "Last/First  (Debtor 2)"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label130
        '
        Me.Label130.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label130.Location = New System.Drawing.Point(332, 114)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(632, 2)
        Me.Label130.TabIndex = 1649
        '
        'Label131
        '
        Me.Label131.BackColor = System.Drawing.Color.Transparent
        Me.Label131.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.Location = New System.Drawing.Point(8, 398)
        Me.Label131.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(148, 18)
        Me.Label131.TabIndex = 1646
        Me.Label131.Text = "DOB  (Debtor 2)"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label132
        '
        Me.Label132.BackColor = System.Drawing.Color.Transparent
        Me.Label132.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label132.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.Location = New System.Drawing.Point(332, 32)
        Me.Label132.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(632, 70)
        Me.Label132.TabIndex = 1626
        Me.Label132.Text = resources.GetString("Label132.Text")
        '
        'Label133
        '
        Me.Label133.BackColor = System.Drawing.Color.Transparent
        Me.Label133.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.Location = New System.Drawing.Point(160, 8)
        Me.Label133.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(142, 16)
        Me.Label133.TabIndex = 1645
        Me.Label133.Text = "Your Field Names"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label134
        '
        Me.Label134.BackColor = System.Drawing.Color.Transparent
        Me.Label134.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.Location = New System.Drawing.Point(8, 366)
        Me.Label134.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(148, 18)
        Me.Label134.TabIndex = 1639
        Me.Label134.Text = "Zip  (Debtor 2)"
        Me.Label134.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label135
        '
        Me.Label135.BackColor = System.Drawing.Color.Transparent
        Me.Label135.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.Location = New System.Drawing.Point(8, 206)
        Me.Label135.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(148, 18)
        Me.Label135.TabIndex = 1638
        Me.Label135.Text = "Last Name  (Debtor 2)"
        Me.Label135.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label136
        '
        Me.Label136.BackColor = System.Drawing.Color.Transparent
        Me.Label136.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.Location = New System.Drawing.Point(8, 35)
        Me.Label136.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(148, 18)
        Me.Label136.TabIndex = 1636
        Me.Label136.Text = "Debtor 2 ID Number"
        Me.Label136.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label137
        '
        Me.Label137.BackColor = System.Drawing.Color.Transparent
        Me.Label137.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.Location = New System.Drawing.Point(8, 270)
        Me.Label137.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(148, 18)
        Me.Label137.TabIndex = 1634
        Me.Label137.Text = "Address  (Debtor 2)"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label138
        '
        Me.Label138.BackColor = System.Drawing.Color.Transparent
        Me.Label138.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.Location = New System.Drawing.Point(8, 238)
        Me.Label138.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(148, 18)
        Me.Label138.TabIndex = 1633
        Me.Label138.Text = "First Name  (Debtor 2)"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label139
        '
        Me.Label139.BackColor = System.Drawing.Color.Transparent
        Me.Label139.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.Location = New System.Drawing.Point(8, 334)
        Me.Label139.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(148, 18)
        Me.Label139.TabIndex = 1632
        Me.Label139.Text = "State  (Debtor 2)"
        Me.Label139.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label140
        '
        Me.Label140.BackColor = System.Drawing.Color.Transparent
        Me.Label140.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.Location = New System.Drawing.Point(8, 302)
        Me.Label140.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(148, 18)
        Me.Label140.TabIndex = 1630
        Me.Label140.Text = "City  (Debtor 2)"
        Me.Label140.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.BackColor = System.Drawing.Color.Transparent
        Me.Label141.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label141.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.Location = New System.Drawing.Point(332, 206)
        Me.Label141.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(544, 19)
        Me.Label141.TabIndex = 1628
        Me.Label141.Text = "Last Name  (Can be business name) - Not Required if Last/First or Debtor ID is us" &
    "ed."
        '
        'Label142
        '
        Me.Label142.BackColor = System.Drawing.Color.Transparent
        Me.Label142.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label142.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.Location = New System.Drawing.Point(332, 126)
        Me.Label142.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(632, 55)
        Me.Label142.TabIndex = 1627
        Me.Label142.Text = "Last/First - Not Required if Last Name and First Name are used separate - use as " &
    "Last,First (only one comma can be used) - Not Required if Debtor ID Number is us" &
    "ed."
        '
        'lblField37
        '
        Me.lblField37.BackColor = System.Drawing.SystemColors.Window
        Me.lblField37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField37.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField37.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField37.Location = New System.Drawing.Point(160, 32)
        Me.lblField37.Name = "lblField37"
        Me.lblField37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField37.Size = New System.Drawing.Size(141, 22)
        Me.lblField37.TabIndex = 1624
        Me.lblField37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField37
        '
        Me.cboField37.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField37.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField37.FormattingEnabled = True
        Me.cboField37.Location = New System.Drawing.Point(160, 32)
        Me.cboField37.Name = "cboField37"
        Me.cboField37.Size = New System.Drawing.Size(161, 25)
        Me.cboField37.Sorted = True
        Me.cboField37.TabIndex = 1623
        Me.cboField37.TabStop = False
        '
        'lblField38
        '
        Me.lblField38.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lblField38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField38.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField38.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField38.Location = New System.Drawing.Point(160, 126)
        Me.lblField38.Name = "lblField38"
        Me.lblField38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField38.Size = New System.Drawing.Size(141, 22)
        Me.lblField38.TabIndex = 1622
        Me.lblField38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField38
        '
        Me.cboField38.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField38.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField38.FormattingEnabled = True
        Me.cboField38.Location = New System.Drawing.Point(160, 126)
        Me.cboField38.Name = "cboField38"
        Me.cboField38.Size = New System.Drawing.Size(161, 25)
        Me.cboField38.Sorted = True
        Me.cboField38.TabIndex = 1621
        Me.cboField38.TabStop = False
        '
        'lblField39
        '
        Me.lblField39.BackColor = System.Drawing.SystemColors.Info
        Me.lblField39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField39.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField39.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField39.Location = New System.Drawing.Point(160, 202)
        Me.lblField39.Name = "lblField39"
        Me.lblField39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField39.Size = New System.Drawing.Size(141, 22)
        Me.lblField39.TabIndex = 1620
        Me.lblField39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField39
        '
        Me.cboField39.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField39.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField39.FormattingEnabled = True
        Me.cboField39.Location = New System.Drawing.Point(160, 202)
        Me.cboField39.Name = "cboField39"
        Me.cboField39.Size = New System.Drawing.Size(161, 25)
        Me.cboField39.Sorted = True
        Me.cboField39.TabIndex = 1619
        Me.cboField39.TabStop = False
        '
        'lblField40
        '
        Me.lblField40.BackColor = System.Drawing.SystemColors.Window
        Me.lblField40.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField40.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField40.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField40.Location = New System.Drawing.Point(160, 234)
        Me.lblField40.Name = "lblField40"
        Me.lblField40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField40.Size = New System.Drawing.Size(141, 22)
        Me.lblField40.TabIndex = 1618
        Me.lblField40.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField40
        '
        Me.cboField40.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField40.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField40.FormattingEnabled = True
        Me.cboField40.Location = New System.Drawing.Point(160, 234)
        Me.cboField40.Name = "cboField40"
        Me.cboField40.Size = New System.Drawing.Size(161, 25)
        Me.cboField40.Sorted = True
        Me.cboField40.TabIndex = 1617
        Me.cboField40.TabStop = False
        '
        'lblField41
        '
        Me.lblField41.BackColor = System.Drawing.SystemColors.Window
        Me.lblField41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField41.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField41.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField41.Location = New System.Drawing.Point(160, 266)
        Me.lblField41.Name = "lblField41"
        Me.lblField41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField41.Size = New System.Drawing.Size(141, 22)
        Me.lblField41.TabIndex = 1616
        Me.lblField41.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField41
        '
        Me.cboField41.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField41.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField41.FormattingEnabled = True
        Me.cboField41.Location = New System.Drawing.Point(160, 266)
        Me.cboField41.Name = "cboField41"
        Me.cboField41.Size = New System.Drawing.Size(161, 25)
        Me.cboField41.Sorted = True
        Me.cboField41.TabIndex = 1615
        Me.cboField41.TabStop = False
        '
        'lblField42
        '
        Me.lblField42.BackColor = System.Drawing.SystemColors.Window
        Me.lblField42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField42.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField42.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField42.Location = New System.Drawing.Point(160, 298)
        Me.lblField42.Name = "lblField42"
        Me.lblField42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField42.Size = New System.Drawing.Size(141, 22)
        Me.lblField42.TabIndex = 1614
        Me.lblField42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField42
        '
        Me.cboField42.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField42.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField42.FormattingEnabled = True
        Me.cboField42.Location = New System.Drawing.Point(160, 298)
        Me.cboField42.Name = "cboField42"
        Me.cboField42.Size = New System.Drawing.Size(161, 25)
        Me.cboField42.Sorted = True
        Me.cboField42.TabIndex = 1613
        Me.cboField42.TabStop = False
        '
        'lblField43
        '
        Me.lblField43.BackColor = System.Drawing.SystemColors.Window
        Me.lblField43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField43.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField43.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField43.Location = New System.Drawing.Point(160, 330)
        Me.lblField43.Name = "lblField43"
        Me.lblField43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField43.Size = New System.Drawing.Size(141, 22)
        Me.lblField43.TabIndex = 1612
        Me.lblField43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField43
        '
        Me.cboField43.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField43.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField43.FormattingEnabled = True
        Me.cboField43.Location = New System.Drawing.Point(160, 330)
        Me.cboField43.Name = "cboField43"
        Me.cboField43.Size = New System.Drawing.Size(161, 25)
        Me.cboField43.Sorted = True
        Me.cboField43.TabIndex = 1611
        Me.cboField43.TabStop = False
        '
        'lblField45
        '
        Me.lblField45.BackColor = System.Drawing.SystemColors.Window
        Me.lblField45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField45.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField45.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField45.Location = New System.Drawing.Point(160, 394)
        Me.lblField45.Name = "lblField45"
        Me.lblField45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField45.Size = New System.Drawing.Size(141, 22)
        Me.lblField45.TabIndex = 1610
        Me.lblField45.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField45
        '
        Me.cboField45.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField45.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField45.FormattingEnabled = True
        Me.cboField45.Location = New System.Drawing.Point(160, 394)
        Me.cboField45.Name = "cboField45"
        Me.cboField45.Size = New System.Drawing.Size(161, 25)
        Me.cboField45.Sorted = True
        Me.cboField45.TabIndex = 1609
        Me.cboField45.TabStop = False
        '
        'TabEmployerBanking
        '
        Me.TabEmployerBanking.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabEmployerBanking.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabEmployerBanking.Controls.Add(Me.Panel5)
        Me.TabEmployerBanking.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabEmployerBanking.Location = New System.Drawing.Point(4, 29)
        Me.TabEmployerBanking.Margin = New System.Windows.Forms.Padding(2)
        Me.TabEmployerBanking.Name = "TabEmployerBanking"
        Me.TabEmployerBanking.Size = New System.Drawing.Size(981, 504)
        Me.TabEmployerBanking.TabIndex = 6
        Me.TabEmployerBanking.Text = "  Employer / Bank "
        Me.TabEmployerBanking.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackgroundImage = My.Resources.Resources.lgrey016
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.Label163)
        Me.Panel5.Controls.Add(Me.Label164)
        Me.Panel5.Controls.Add(Me.Label168)
        Me.Panel5.Controls.Add(Me.Label169)
        Me.Panel5.Controls.Add(Me.lblField67)
        Me.Panel5.Controls.Add(Me.cboField67)
        Me.Panel5.Controls.Add(Me.lblField68)
        Me.Panel5.Controls.Add(Me.cboField68)
        Me.Panel5.Controls.Add(Me.lblField69)
        Me.Panel5.Controls.Add(Me.cboField69)
        Me.Panel5.Controls.Add(Me.lblField66)
        Me.Panel5.Controls.Add(Me.cboField66)
        Me.Panel5.Controls.Add(Me.Label183)
        Me.Panel5.Controls.Add(Me.lblField65)
        Me.Panel5.Controls.Add(Me.cboField65)
        Me.Panel5.Controls.Add(Me.lblField63)
        Me.Panel5.Controls.Add(Me.cboField63)
        Me.Panel5.Controls.Add(Me.Label187)
        Me.Panel5.Controls.Add(Me.Label189)
        Me.Panel5.Controls.Add(Me.Label191)
        Me.Panel5.Controls.Add(Me.Label192)
        Me.Panel5.Controls.Add(Me.Label193)
        Me.Panel5.Controls.Add(Me.Label194)
        Me.Panel5.Controls.Add(Me.Label195)
        Me.Panel5.Controls.Add(Me.Label196)
        Me.Panel5.Controls.Add(Me.Label197)
        Me.Panel5.Controls.Add(Me.Label198)
        Me.Panel5.Controls.Add(Me.lblField56)
        Me.Panel5.Controls.Add(Me.cboField56)
        Me.Panel5.Controls.Add(Me.lblField57)
        Me.Panel5.Controls.Add(Me.cboField57)
        Me.Panel5.Controls.Add(Me.lblField58)
        Me.Panel5.Controls.Add(Me.cboField58)
        Me.Panel5.Controls.Add(Me.lblField59)
        Me.Panel5.Controls.Add(Me.cboField59)
        Me.Panel5.Controls.Add(Me.lblField60)
        Me.Panel5.Controls.Add(Me.cboField60)
        Me.Panel5.Controls.Add(Me.lblField61)
        Me.Panel5.Controls.Add(Me.cboField61)
        Me.Panel5.Controls.Add(Me.lblField62)
        Me.Panel5.Controls.Add(Me.cboField62)
        Me.Panel5.Controls.Add(Me.lblField64)
        Me.Panel5.Controls.Add(Me.cboField64)
        Me.Panel5.Location = New System.Drawing.Point(1, 1)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(977, 502)
        Me.Panel5.TabIndex = 1560
        '
        'Label163
        '
        Me.Label163.BackColor = System.Drawing.Color.Transparent
        Me.Label163.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label163.Location = New System.Drawing.Point(8, 387)
        Me.Label163.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(148, 18)
        Me.Label163.TabIndex = 1686
        Me.Label163.Text = "Bank Phone"
        Me.Label163.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label164
        '
        Me.Label164.BackColor = System.Drawing.Color.Transparent
        Me.Label164.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label164.Location = New System.Drawing.Point(8, 419)
        Me.Label164.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(148, 18)
        Me.Label164.TabIndex = 1685
        Me.Label164.Text = "Bank Account Number"
        Me.Label164.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label168
        '
        Me.Label168.BackColor = System.Drawing.Color.Transparent
        Me.Label168.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.Location = New System.Drawing.Point(8, 451)
        Me.Label168.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(148, 18)
        Me.Label168.TabIndex = 1683
        Me.Label168.Text = "Bank Routing Number"
        Me.Label168.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label169
        '
        Me.Label169.BackColor = System.Drawing.Color.Transparent
        Me.Label169.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label169.Location = New System.Drawing.Point(8, 355)
        Me.Label169.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(148, 18)
        Me.Label169.TabIndex = 1682
        Me.Label169.Text = "Bank Zip"
        Me.Label169.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblField67
        '
        Me.lblField67.BackColor = System.Drawing.SystemColors.Window
        Me.lblField67.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField67.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField67.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField67.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField67.Location = New System.Drawing.Point(160, 384)
        Me.lblField67.Name = "lblField67"
        Me.lblField67.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField67.Size = New System.Drawing.Size(141, 22)
        Me.lblField67.TabIndex = 1681
        Me.lblField67.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField67
        '
        Me.cboField67.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField67.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField67.FormattingEnabled = True
        Me.cboField67.Location = New System.Drawing.Point(160, 384)
        Me.cboField67.Name = "cboField67"
        Me.cboField67.Size = New System.Drawing.Size(161, 25)
        Me.cboField67.Sorted = True
        Me.cboField67.TabIndex = 1680
        Me.cboField67.TabStop = False
        '
        'lblField68
        '
        Me.lblField68.BackColor = System.Drawing.SystemColors.Window
        Me.lblField68.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField68.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField68.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField68.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField68.Location = New System.Drawing.Point(160, 416)
        Me.lblField68.Name = "lblField68"
        Me.lblField68.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField68.Size = New System.Drawing.Size(141, 22)
        Me.lblField68.TabIndex = 1679
        Me.lblField68.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField68
        '
        Me.cboField68.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField68.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField68.FormattingEnabled = True
        Me.cboField68.Location = New System.Drawing.Point(160, 416)
        Me.cboField68.Name = "cboField68"
        Me.cboField68.Size = New System.Drawing.Size(161, 25)
        Me.cboField68.Sorted = True
        Me.cboField68.TabIndex = 1678
        Me.cboField68.TabStop = False
        '
        'lblField69
        '
        Me.lblField69.BackColor = System.Drawing.SystemColors.Window
        Me.lblField69.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField69.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField69.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField69.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField69.Location = New System.Drawing.Point(160, 448)
        Me.lblField69.Name = "lblField69"
        Me.lblField69.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField69.Size = New System.Drawing.Size(141, 22)
        Me.lblField69.TabIndex = 1677
        Me.lblField69.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField69
        '
        Me.cboField69.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField69.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField69.FormattingEnabled = True
        Me.cboField69.Location = New System.Drawing.Point(160, 448)
        Me.cboField69.Name = "cboField69"
        Me.cboField69.Size = New System.Drawing.Size(161, 25)
        Me.cboField69.Sorted = True
        Me.cboField69.TabIndex = 1676
        Me.cboField69.TabStop = False
        '
        'lblField66
        '
        Me.lblField66.BackColor = System.Drawing.SystemColors.Window
        Me.lblField66.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField66.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField66.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField66.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField66.Location = New System.Drawing.Point(160, 352)
        Me.lblField66.Name = "lblField66"
        Me.lblField66.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField66.Size = New System.Drawing.Size(141, 22)
        Me.lblField66.TabIndex = 1673
        Me.lblField66.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField66
        '
        Me.cboField66.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField66.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField66.FormattingEnabled = True
        Me.cboField66.Location = New System.Drawing.Point(160, 352)
        Me.cboField66.Name = "cboField66"
        Me.cboField66.Size = New System.Drawing.Size(161, 25)
        Me.cboField66.Sorted = True
        Me.cboField66.TabIndex = 1672
        Me.cboField66.TabStop = False
        '
        'Label183
        '
        Me.Label183.BackColor = System.Drawing.Color.Transparent
        Me.Label183.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label183.Location = New System.Drawing.Point(8, 323)
        Me.Label183.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label183.Name = "Label183"
        Me.Label183.Size = New System.Drawing.Size(148, 18)
        Me.Label183.TabIndex = 1656
        Me.Label183.Text = "Bank State"
        Me.Label183.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblField65
        '
        Me.lblField65.BackColor = System.Drawing.SystemColors.Window
        Me.lblField65.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField65.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField65.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField65.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField65.Location = New System.Drawing.Point(160, 320)
        Me.lblField65.Name = "lblField65"
        Me.lblField65.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField65.Size = New System.Drawing.Size(141, 22)
        Me.lblField65.TabIndex = 1655
        Me.lblField65.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField65
        '
        Me.cboField65.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField65.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField65.FormattingEnabled = True
        Me.cboField65.Location = New System.Drawing.Point(160, 320)
        Me.cboField65.Name = "cboField65"
        Me.cboField65.Size = New System.Drawing.Size(161, 25)
        Me.cboField65.Sorted = True
        Me.cboField65.TabIndex = 1654
        Me.cboField65.TabStop = False
        '
        'lblField63
        '
        Me.lblField63.BackColor = System.Drawing.SystemColors.Window
        Me.lblField63.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField63.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField63.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField63.Location = New System.Drawing.Point(160, 256)
        Me.lblField63.Name = "lblField63"
        Me.lblField63.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField63.Size = New System.Drawing.Size(141, 22)
        Me.lblField63.TabIndex = 1653
        Me.lblField63.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField63
        '
        Me.cboField63.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField63.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField63.FormattingEnabled = True
        Me.cboField63.Location = New System.Drawing.Point(160, 256)
        Me.cboField63.Name = "cboField63"
        Me.cboField63.Size = New System.Drawing.Size(161, 25)
        Me.cboField63.Sorted = True
        Me.cboField63.TabIndex = 1652
        Me.cboField63.TabStop = False
        '
        'Label187
        '
        Me.Label187.BackColor = System.Drawing.Color.Transparent
        Me.Label187.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label187.Location = New System.Drawing.Point(8, 67)
        Me.Label187.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label187.Name = "Label187"
        Me.Label187.Size = New System.Drawing.Size(148, 18)
        Me.Label187.TabIndex = 1650
        Me.Label187.Text = "Employer Address"
        Me.Label187.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label189
        '
        Me.Label189.BackColor = System.Drawing.Color.Transparent
        Me.Label189.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label189.Location = New System.Drawing.Point(8, 291)
        Me.Label189.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label189.Name = "Label189"
        Me.Label189.Size = New System.Drawing.Size(148, 18)
        Me.Label189.TabIndex = 1646
        Me.Label189.Text = "Bank City"
        Me.Label189.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label191
        '
        Me.Label191.BackColor = System.Drawing.Color.Transparent
        Me.Label191.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label191.Location = New System.Drawing.Point(160, 8)
        Me.Label191.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label191.Name = "Label191"
        Me.Label191.Size = New System.Drawing.Size(142, 16)
        Me.Label191.TabIndex = 1645
        Me.Label191.Text = "Your Field Names"
        Me.Label191.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label192
        '
        Me.Label192.BackColor = System.Drawing.Color.Transparent
        Me.Label192.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label192.Location = New System.Drawing.Point(8, 259)
        Me.Label192.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label192.Name = "Label192"
        Me.Label192.Size = New System.Drawing.Size(148, 18)
        Me.Label192.TabIndex = 1639
        Me.Label192.Text = "Bank Address"
        Me.Label192.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label193
        '
        Me.Label193.BackColor = System.Drawing.Color.Transparent
        Me.Label193.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label193.Location = New System.Drawing.Point(8, 99)
        Me.Label193.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label193.Name = "Label193"
        Me.Label193.Size = New System.Drawing.Size(148, 18)
        Me.Label193.TabIndex = 1638
        Me.Label193.Text = "Employer City"
        Me.Label193.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label194
        '
        Me.Label194.BackColor = System.Drawing.Color.Transparent
        Me.Label194.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label194.Location = New System.Drawing.Point(8, 35)
        Me.Label194.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label194.Name = "Label194"
        Me.Label194.Size = New System.Drawing.Size(148, 18)
        Me.Label194.TabIndex = 1636
        Me.Label194.Text = "Employer Name"
        Me.Label194.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label195
        '
        Me.Label195.BackColor = System.Drawing.Color.Transparent
        Me.Label195.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label195.Location = New System.Drawing.Point(8, 163)
        Me.Label195.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label195.Name = "Label195"
        Me.Label195.Size = New System.Drawing.Size(148, 18)
        Me.Label195.TabIndex = 1634
        Me.Label195.Text = "Employer Zip"
        Me.Label195.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label196
        '
        Me.Label196.BackColor = System.Drawing.Color.Transparent
        Me.Label196.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label196.Location = New System.Drawing.Point(8, 131)
        Me.Label196.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label196.Name = "Label196"
        Me.Label196.Size = New System.Drawing.Size(148, 18)
        Me.Label196.TabIndex = 1633
        Me.Label196.Text = "Employer State"
        Me.Label196.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label197
        '
        Me.Label197.BackColor = System.Drawing.Color.Transparent
        Me.Label197.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label197.Location = New System.Drawing.Point(8, 227)
        Me.Label197.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label197.Name = "Label197"
        Me.Label197.Size = New System.Drawing.Size(148, 18)
        Me.Label197.TabIndex = 1632
        Me.Label197.Text = "Bank Name"
        Me.Label197.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label198
        '
        Me.Label198.BackColor = System.Drawing.Color.Transparent
        Me.Label198.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label198.Location = New System.Drawing.Point(8, 195)
        Me.Label198.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label198.Name = "Label198"
        Me.Label198.Size = New System.Drawing.Size(148, 18)
        Me.Label198.TabIndex = 1630
        Me.Label198.Text = "Employer Phone"
        Me.Label198.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblField56
        '
        Me.lblField56.BackColor = System.Drawing.SystemColors.Window
        Me.lblField56.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField56.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField56.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField56.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField56.Location = New System.Drawing.Point(160, 32)
        Me.lblField56.Name = "lblField56"
        Me.lblField56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField56.Size = New System.Drawing.Size(141, 22)
        Me.lblField56.TabIndex = 1624
        Me.lblField56.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField56
        '
        Me.cboField56.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField56.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField56.FormattingEnabled = True
        Me.cboField56.Location = New System.Drawing.Point(160, 32)
        Me.cboField56.Name = "cboField56"
        Me.cboField56.Size = New System.Drawing.Size(161, 25)
        Me.cboField56.Sorted = True
        Me.cboField56.TabIndex = 1623
        Me.cboField56.TabStop = False
        '
        'lblField57
        '
        Me.lblField57.BackColor = System.Drawing.SystemColors.Window
        Me.lblField57.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField57.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField57.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField57.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField57.Location = New System.Drawing.Point(160, 64)
        Me.lblField57.Name = "lblField57"
        Me.lblField57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField57.Size = New System.Drawing.Size(141, 22)
        Me.lblField57.TabIndex = 1622
        Me.lblField57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField57
        '
        Me.cboField57.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField57.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField57.FormattingEnabled = True
        Me.cboField57.Location = New System.Drawing.Point(160, 64)
        Me.cboField57.Name = "cboField57"
        Me.cboField57.Size = New System.Drawing.Size(161, 25)
        Me.cboField57.Sorted = True
        Me.cboField57.TabIndex = 1621
        Me.cboField57.TabStop = False
        '
        'lblField58
        '
        Me.lblField58.BackColor = System.Drawing.SystemColors.Window
        Me.lblField58.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField58.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField58.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField58.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField58.Location = New System.Drawing.Point(160, 96)
        Me.lblField58.Name = "lblField58"
        Me.lblField58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField58.Size = New System.Drawing.Size(141, 22)
        Me.lblField58.TabIndex = 1620
        Me.lblField58.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField58
        '
        Me.cboField58.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField58.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField58.FormattingEnabled = True
        Me.cboField58.Location = New System.Drawing.Point(160, 96)
        Me.cboField58.Name = "cboField58"
        Me.cboField58.Size = New System.Drawing.Size(161, 25)
        Me.cboField58.Sorted = True
        Me.cboField58.TabIndex = 1619
        Me.cboField58.TabStop = False
        '
        'lblField59
        '
        Me.lblField59.BackColor = System.Drawing.SystemColors.Window
        Me.lblField59.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField59.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField59.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField59.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField59.Location = New System.Drawing.Point(160, 128)
        Me.lblField59.Name = "lblField59"
        Me.lblField59.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField59.Size = New System.Drawing.Size(141, 22)
        Me.lblField59.TabIndex = 1618
        Me.lblField59.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField59
        '
        Me.cboField59.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField59.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField59.FormattingEnabled = True
        Me.cboField59.Location = New System.Drawing.Point(160, 128)
        Me.cboField59.Name = "cboField59"
        Me.cboField59.Size = New System.Drawing.Size(161, 25)
        Me.cboField59.Sorted = True
        Me.cboField59.TabIndex = 1617
        Me.cboField59.TabStop = False
        '
        'lblField60
        '
        Me.lblField60.BackColor = System.Drawing.SystemColors.Window
        Me.lblField60.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField60.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField60.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField60.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField60.Location = New System.Drawing.Point(160, 160)
        Me.lblField60.Name = "lblField60"
        Me.lblField60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField60.Size = New System.Drawing.Size(141, 22)
        Me.lblField60.TabIndex = 1616
        Me.lblField60.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField60
        '
        Me.cboField60.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField60.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField60.FormattingEnabled = True
        Me.cboField60.Location = New System.Drawing.Point(160, 160)
        Me.cboField60.Name = "cboField60"
        Me.cboField60.Size = New System.Drawing.Size(161, 25)
        Me.cboField60.Sorted = True
        Me.cboField60.TabIndex = 1615
        Me.cboField60.TabStop = False
        '
        'lblField61
        '
        Me.lblField61.BackColor = System.Drawing.SystemColors.Window
        Me.lblField61.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField61.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField61.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField61.Location = New System.Drawing.Point(160, 192)
        Me.lblField61.Name = "lblField61"
        Me.lblField61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField61.Size = New System.Drawing.Size(141, 22)
        Me.lblField61.TabIndex = 1614
        Me.lblField61.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField61
        '
        Me.cboField61.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField61.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField61.FormattingEnabled = True
        Me.cboField61.Location = New System.Drawing.Point(160, 192)
        Me.cboField61.Name = "cboField61"
        Me.cboField61.Size = New System.Drawing.Size(161, 25)
        Me.cboField61.Sorted = True
        Me.cboField61.TabIndex = 1613
        Me.cboField61.TabStop = False
        '
        'lblField62
        '
        Me.lblField62.BackColor = System.Drawing.SystemColors.Window
        Me.lblField62.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField62.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField62.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField62.Location = New System.Drawing.Point(160, 224)
        Me.lblField62.Name = "lblField62"
        Me.lblField62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField62.Size = New System.Drawing.Size(141, 22)
        Me.lblField62.TabIndex = 1612
        Me.lblField62.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField62
        '
        Me.cboField62.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField62.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField62.FormattingEnabled = True
        Me.cboField62.Location = New System.Drawing.Point(160, 224)
        Me.cboField62.Name = "cboField62"
        Me.cboField62.Size = New System.Drawing.Size(161, 25)
        Me.cboField62.Sorted = True
        Me.cboField62.TabIndex = 1611
        Me.cboField62.TabStop = False
        '
        'lblField64
        '
        Me.lblField64.BackColor = System.Drawing.SystemColors.Window
        Me.lblField64.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField64.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField64.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField64.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField64.Location = New System.Drawing.Point(160, 288)
        Me.lblField64.Name = "lblField64"
        Me.lblField64.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField64.Size = New System.Drawing.Size(141, 22)
        Me.lblField64.TabIndex = 1610
        Me.lblField64.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField64
        '
        Me.cboField64.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField64.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField64.FormattingEnabled = True
        Me.cboField64.Location = New System.Drawing.Point(160, 288)
        Me.cboField64.Name = "cboField64"
        Me.cboField64.Size = New System.Drawing.Size(161, 25)
        Me.cboField64.Sorted = True
        Me.cboField64.TabIndex = 1609
        Me.cboField64.TabStop = False
        '
        'TabMisc
        '
        Me.TabMisc.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabMisc.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabMisc.Controls.Add(Me.Panel6)
        Me.TabMisc.Location = New System.Drawing.Point(4, 29)
        Me.TabMisc.Margin = New System.Windows.Forms.Padding(2)
        Me.TabMisc.Name = "TabMisc"
        Me.TabMisc.Size = New System.Drawing.Size(981, 504)
        Me.TabMisc.TabIndex = 7
        Me.TabMisc.Text = "  Misc  "
        Me.TabMisc.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BackgroundImage = My.Resources.Resources.lgrey016
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel6.Controls.Add(Me.Label232)
    End Sub
End Class
