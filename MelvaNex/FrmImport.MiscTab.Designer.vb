Partial Class FrmImport
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmImport))
        Panel6.Controls.Add(txtNotation12)
        Panel6.Controls.Add(Label231)
        Panel6.Controls.Add(txtNotation11)
        Panel6.Controls.Add(Label230)
        Panel6.Controls.Add(txtNotation10)
        Panel6.Controls.Add(Label229)
        Panel6.Controls.Add(txtNotation09)
        Panel6.Controls.Add(Label228)
        Panel6.Controls.Add(txtNotation08)
        Panel6.Controls.Add(Label227)
        Panel6.Controls.Add(txtNotation07)
        Panel6.Controls.Add(Label226)
        Panel6.Controls.Add(txtNotation06)
        Panel6.Controls.Add(Label225)
        Panel6.Controls.Add(txtNotation05)
        Panel6.Controls.Add(Label217)
        Panel6.Controls.Add(txtNotation04)
        Panel6.Controls.Add(Label216)
        Panel6.Controls.Add(txtNotation03)
        Panel6.Controls.Add(Label210)
        Panel6.Controls.Add(txtNotation02)
        Panel6.Controls.Add(Label188)
        Panel6.Controls.Add(txtNotation01)
        Panel6.Controls.Add(Label224)
        Panel6.Controls.Add(Label165)
        Panel6.Controls.Add(Label173)
        Panel6.Controls.Add(Label175)
        Panel6.Controls.Add(Label176)
        Panel6.Controls.Add(lblField79)
        Panel6.Controls.Add(cboField79)
        Panel6.Controls.Add(lblField80)
        Panel6.Controls.Add(cboField80)
        Panel6.Controls.Add(lblField81)
        Panel6.Controls.Add(cboField81)
        Panel6.Controls.Add(lblField78)
        Panel6.Controls.Add(cboField78)
        Panel6.Controls.Add(Label181)
        Panel6.Controls.Add(lblField77)
        Panel6.Controls.Add(cboField77)
        Panel6.Controls.Add(lblField75)
        Panel6.Controls.Add(cboField75)
        Panel6.Controls.Add(Label190)
        Panel6.Controls.Add(Label199)
        Panel6.Controls.Add(Label200)
        Panel6.Controls.Add(Label209)
        Panel6.Controls.Add(Label211)
        Panel6.Controls.Add(Label212)
        Panel6.Controls.Add(Label213)
        Panel6.Controls.Add(Label214)
        Panel6.Controls.Add(lblField70)
        Panel6.Controls.Add(cboField70)
        Panel6.Controls.Add(lblField71)
        Panel6.Controls.Add(cboField71)
        Panel6.Controls.Add(lblField72)
        Panel6.Controls.Add(cboField72)
        Panel6.Controls.Add(lblField73)
        Panel6.Controls.Add(cboField73)
        Panel6.Controls.Add(lblField74)
        Panel6.Controls.Add(cboField74)
        Panel6.Controls.Add(lblField76)
        Panel6.Controls.Add(cboField76)
        Panel6.Location = New System.Drawing.Point(1, 1)
        Panel6.Margin = New System.Windows.Forms.Padding(2)
        Panel6.Name = "Panel6"
        Panel6.Size = New System.Drawing.Size(977, 502)
        Panel6.TabIndex = 1561
        '
        'Label232
        '
        Label232.BackColor = System.Drawing.Color.Transparent
        Label232.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label232.Location = New System.Drawing.Point(392, 451)
        Label232.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label232.Name = "Label232"
        Label232.Size = New System.Drawing.Size(148, 18)
        Label232.TabIndex = 1711
        Label232.Text = "Notation 12"
        Label232.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNotation12
        '
        txtNotation12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtNotation12.Location = New System.Drawing.Point(544, 448)
        txtNotation12.Margin = New System.Windows.Forms.Padding(2)
        txtNotation12.MaxLength = 100
        txtNotation12.Name = "txtNotation12"
        txtNotation12.Size = New System.Drawing.Size(390, 23)
        txtNotation12.TabIndex = 1710
        '
        'Label231
        '
        Label231.BackColor = System.Drawing.Color.Transparent
        Label231.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label231.Location = New System.Drawing.Point(392, 419)
        Label231.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label231.Name = "Label231"
        Label231.Size = New System.Drawing.Size(148, 18)
        Label231.TabIndex = 1709
        Label231.Text = "Notation 11"
        Label231.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNotation11
        '
        txtNotation11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtNotation11.Location = New System.Drawing.Point(544, 416)
        txtNotation11.Margin = New System.Windows.Forms.Padding(2)
        txtNotation11.MaxLength = 100
        txtNotation11.Name = "txtNotation11"
        txtNotation11.Size = New System.Drawing.Size(390, 23)
        txtNotation11.TabIndex = 1708
        '
        'Label230
        '
        Label230.BackColor = System.Drawing.Color.Transparent
        Label230.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label230.Location = New System.Drawing.Point(392, 387)
        Label230.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label230.Name = "Label230"
        Label230.Size = New System.Drawing.Size(148, 18)
        Label230.TabIndex = 1707
        Label230.Text = "Notation 10"
        Label230.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNotation10
        '
        txtNotation10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtNotation10.Location = New System.Drawing.Point(544, 384)
        txtNotation10.Margin = New System.Windows.Forms.Padding(2)
        txtNotation10.MaxLength = 100
        txtNotation10.Name = "txtNotation10"
        txtNotation10.Size = New System.Drawing.Size(390, 23)
        txtNotation10.TabIndex = 1706
        '
        'Label229
        '
        Label229.BackColor = System.Drawing.Color.Transparent
        Label229.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label229.Location = New System.Drawing.Point(392, 355)
        Label229.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label229.Name = "Label229"
        Label229.Size = New System.Drawing.Size(148, 18)
        Label229.TabIndex = 1705
        Label229.Text = "Notation 9"
        Label229.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNotation09
        '
        txtNotation09.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtNotation09.Location = New System.Drawing.Point(544, 352)
        txtNotation09.Margin = New System.Windows.Forms.Padding(2)
        txtNotation09.MaxLength = 100
        txtNotation09.Name = "txtNotation09"
        txtNotation09.Size = New System.Drawing.Size(390, 23)
        txtNotation09.TabIndex = 1704
        '
        'Label228
        '
        Label228.BackColor = System.Drawing.Color.Transparent
        Label228.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label228.Location = New System.Drawing.Point(392, 323)
        Label228.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label228.Name = "Label228"
        Label228.Size = New System.Drawing.Size(148, 18)
        Label228.TabIndex = 1703
        Label228.Text = "Notation 8"
        Label228.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNotation08
        '
        txtNotation08.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtNotation08.Location = New System.Drawing.Point(544, 320)
        txtNotation08.Margin = New System.Windows.Forms.Padding(2)
        txtNotation08.MaxLength = 100
        txtNotation08.Name = "txtNotation08"
        txtNotation08.Size = New System.Drawing.Size(390, 23)
        txtNotation08.TabIndex = 1702
        '
        'Label227
        '
        Label227.BackColor = System.Drawing.Color.Transparent
        Label227.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label227.Location = New System.Drawing.Point(392, 291)
        Label227.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label227.Name = "Label227"
        Label227.Size = New System.Drawing.Size(148, 18)
        Label227.TabIndex = 1701
        Label227.Text = "Notation 7"
        Label227.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNotation07
        '
        txtNotation07.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtNotation07.Location = New System.Drawing.Point(544, 288)
        txtNotation07.Margin = New System.Windows.Forms.Padding(2)
        txtNotation07.MaxLength = 100
        txtNotation07.Name = "txtNotation07"
        txtNotation07.Size = New System.Drawing.Size(390, 23)
        txtNotation07.TabIndex = 1700
        '
        'Label226
        '
        Label226.BackColor = System.Drawing.Color.Transparent
        Label226.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label226.Location = New System.Drawing.Point(392, 259)
        Label226.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label226.Name = "Label226"
        Label226.Size = New System.Drawing.Size(148, 18)
        Label226.TabIndex = 1699
        Label226.Text = "Notation 6"
        Label226.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNotation06
        '
        txtNotation06.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtNotation06.Location = New System.Drawing.Point(544, 256)
        txtNotation06.Margin = New System.Windows.Forms.Padding(2)
        txtNotation06.MaxLength = 100
        txtNotation06.Name = "txtNotation06"
        txtNotation06.Size = New System.Drawing.Size(390, 23)
        txtNotation06.TabIndex = 1698
        '
        'Label225
        '
        Label225.BackColor = System.Drawing.Color.Transparent
        Label225.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label225.Location = New System.Drawing.Point(392, 227)
        Label225.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label225.Name = "Label225"
        Label225.Size = New System.Drawing.Size(148, 18)
        Label225.TabIndex = 1697
        Label225.Text = "Notation 5"
        Label225.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNotation05
        '
        txtNotation05.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtNotation05.Location = New System.Drawing.Point(544, 224)
        txtNotation05.Margin = New System.Windows.Forms.Padding(2)
        txtNotation05.MaxLength = 100
        txtNotation05.Name = "txtNotation05"
        txtNotation05.Size = New System.Drawing.Size(390, 23)
        txtNotation05.TabIndex = 1696
        '
        'Label217
        '
        Label217.BackColor = System.Drawing.Color.Transparent
        Label217.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label217.Location = New System.Drawing.Point(392, 195)
        Label217.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label217.Name = "Label217"
        Label217.Size = New System.Drawing.Size(148, 18)
        Label217.TabIndex = 1695
        Label217.Text = "Notation 4"
        Label217.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNotation04
        '
        txtNotation04.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtNotation04.Location = New System.Drawing.Point(544, 192)
        txtNotation04.Margin = New System.Windows.Forms.Padding(2)
        txtNotation04.MaxLength = 100
        txtNotation04.Name = "txtNotation04"
        txtNotation04.Size = New System.Drawing.Size(390, 23)
        txtNotation04.TabIndex = 1694
        '
        'Label216
        '
        Label216.BackColor = System.Drawing.Color.Transparent
        Label216.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label216.Location = New System.Drawing.Point(392, 163)
        Label216.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label216.Name = "Label216"
        Label216.Size = New System.Drawing.Size(148, 18)
        Label216.TabIndex = 1693
        Label216.Text = "Notation 3"
        Label216.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNotation03
        '
        txtNotation03.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtNotation03.Location = New System.Drawing.Point(544, 160)
        txtNotation03.Margin = New System.Windows.Forms.Padding(2)
        txtNotation03.MaxLength = 100
        txtNotation03.Name = "txtNotation03"
        txtNotation03.Size = New System.Drawing.Size(390, 23)
        txtNotation03.TabIndex = 1692
        '
        'Label210
        '
        Label210.BackColor = System.Drawing.Color.Transparent
        Label210.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label210.Location = New System.Drawing.Point(392, 131)
        Label210.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label210.Name = "Label210"
        Label210.Size = New System.Drawing.Size(148, 18)
        Label210.TabIndex = 1691
        Label210.Text = "Notation 2"
        Label210.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNotation02
        '
        txtNotation02.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtNotation02.Location = New System.Drawing.Point(544, 128)
        txtNotation02.Margin = New System.Windows.Forms.Padding(2)
        txtNotation02.MaxLength = 100
        txtNotation02.Name = "txtNotation02"
        txtNotation02.Size = New System.Drawing.Size(390, 23)
        txtNotation02.TabIndex = 1690
        '
        'Label188
        '
        Label188.BackColor = System.Drawing.Color.Transparent
        Label188.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label188.Location = New System.Drawing.Point(392, 99)
        Label188.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label188.Name = "Label188"
        Label188.Size = New System.Drawing.Size(148, 18)
        Label188.TabIndex = 1689
        Label188.Text = "Notation 1"
        Label188.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNotation01
        '
        txtNotation01.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtNotation01.Location = New System.Drawing.Point(544, 96)
        txtNotation01.Margin = New System.Windows.Forms.Padding(2)
        txtNotation01.MaxLength = 100
        txtNotation01.Name = "txtNotation01"
        txtNotation01.Size = New System.Drawing.Size(390, 23)
        txtNotation01.TabIndex = 1688
        '
        'Label224
        '
        Label224.BackColor = System.Drawing.Color.Transparent
        Label224.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Label224.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label224.Location = New System.Drawing.Point(11, 8)
        Label224.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label224.Name = "Label224"
        Label224.Size = New System.Drawing.Size(959, 53)
        Label224.TabIndex = 1687
        Label224.Text = resources.GetString("Label224.Text")
        Label224.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label165
        '
        Label165.BackColor = System.Drawing.Color.Transparent
        Label165.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label165.Location = New System.Drawing.Point(8, 387)
        Label165.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label165.Name = "Label165"
        Label165.Size = New System.Drawing.Size(148, 18)
        Label165.TabIndex = 1686
        Label165.Text = "Miscellaneous 10"
        Label165.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label173
        '
        Label173.BackColor = System.Drawing.Color.Transparent
        Label173.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label173.Location = New System.Drawing.Point(8, 419)
        Label173.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label173.Name = "Label173"
        Label173.Size = New System.Drawing.Size(148, 18)
        Label173.TabIndex = 1685
        Label173.Text = "Miscellaneous 11"
        Label173.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label175
        '
        Label175.BackColor = System.Drawing.Color.Transparent
        Label175.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label175.Location = New System.Drawing.Point(8, 451)
        Label175.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label175.Name = "Label175"
        Label175.Size = New System.Drawing.Size(148, 18)
        Label175.TabIndex = 1683
        Label175.Text = "Miscellaneous 12"
        Label175.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label176
        '
        Label176.BackColor = System.Drawing.Color.Transparent
        Label176.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label176.Location = New System.Drawing.Point(8, 355)
        Label176.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label176.Name = "Label176"
        Label176.Size = New System.Drawing.Size(148, 18)
        Label176.TabIndex = 1682
        Label176.Text = "Miscellaneous 9"
        Label176.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblField79
        '
        lblField79.BackColor = System.Drawing.SystemColors.Window
        lblField79.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblField79.Cursor = System.Windows.Forms.Cursors.Default
        lblField79.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblField79.ForeColor = System.Drawing.SystemColors.ControlText
        lblField79.Location = New System.Drawing.Point(160, 384)
        lblField79.Name = "lblField79"
        lblField79.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblField79.Size = New System.Drawing.Size(141, 22)
        lblField79.TabIndex = 1681
        lblField79.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField79
        '
        cboField79.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboField79.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboField79.FormattingEnabled = True
        cboField79.Location = New System.Drawing.Point(160, 384)
        cboField79.Name = "cboField79"
        cboField79.Size = New System.Drawing.Size(161, 25)
        cboField79.Sorted = True
        cboField79.TabIndex = 1680
        cboField79.TabStop = False
        '
        'lblField80
        '
        lblField80.BackColor = System.Drawing.SystemColors.Window
        lblField80.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblField80.Cursor = System.Windows.Forms.Cursors.Default
        lblField80.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblField80.ForeColor = System.Drawing.SystemColors.ControlText
        lblField80.Location = New System.Drawing.Point(160, 416)
        lblField80.Name = "lblField80"
        lblField80.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblField80.Size = New System.Drawing.Size(141, 22)
        lblField80.TabIndex = 1679
        lblField80.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField80
        '
        cboField80.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboField80.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboField80.FormattingEnabled = True
        cboField80.Location = New System.Drawing.Point(160, 416)
        cboField80.Name = "cboField80"
        cboField80.Size = New System.Drawing.Size(161, 25)
        cboField80.Sorted = True
        cboField80.TabIndex = 1678
        cboField80.TabStop = False
        '
        'lblField81
        '
        lblField81.BackColor = System.Drawing.SystemColors.Window
        lblField81.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblField81.Cursor = System.Windows.Forms.Cursors.Default
        lblField81.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblField81.ForeColor = System.Drawing.SystemColors.ControlText
        lblField81.Location = New System.Drawing.Point(160, 448)
        lblField81.Name = "lblField81"
        lblField81.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblField81.Size = New System.Drawing.Size(141, 22)
        lblField81.TabIndex = 1677
        lblField81.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField81
        '
        cboField81.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboField81.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboField81.FormattingEnabled = True
        cboField81.Location = New System.Drawing.Point(160, 448)
        cboField81.Name = "cboField81"
        cboField81.Size = New System.Drawing.Size(161, 25)
        cboField81.Sorted = True
        cboField81.TabIndex = 1676
        cboField81.TabStop = False
        '
        'lblField78
        '
        lblField78.BackColor = System.Drawing.SystemColors.Window
        lblField78.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblField78.Cursor = System.Windows.Forms.Cursors.Default
        lblField78.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblField78.ForeColor = System.Drawing.SystemColors.ControlText
        lblField78.Location = New System.Drawing.Point(160, 352)
        lblField78.Name = "lblField78"
        lblField78.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblField78.Size = New System.Drawing.Size(141, 22)
        lblField78.TabIndex = 1673
        lblField78.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField78
        '
        cboField78.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboField78.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboField78.FormattingEnabled = True
        cboField78.Location = New System.Drawing.Point(160, 352)
        cboField78.Name = "cboField78"
        cboField78.Size = New System.Drawing.Size(161, 25)
        cboField78.Sorted = True
        cboField78.TabIndex = 1672
        cboField78.TabStop = False
        '
        'Label181
        '
        Label181.BackColor = System.Drawing.Color.Transparent
        Label181.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label181.Location = New System.Drawing.Point(8, 323)
        Label181.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label181.Name = "Label181"
        Label181.Size = New System.Drawing.Size(148, 18)
        Label181.TabIndex = 1656
        Label181.Text = "Miscellaneous 8"
        Label181.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblField77
        '
        lblField77.BackColor = System.Drawing.SystemColors.Window
        lblField77.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblField77.Cursor = System.Windows.Forms.Cursors.Default
        lblField77.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblField77.ForeColor = System.Drawing.SystemColors.ControlText
        lblField77.Location = New System.Drawing.Point(160, 320)
        lblField77.Name = "lblField77"
        lblField77.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblField77.Size = New System.Drawing.Size(141, 22)
        lblField77.TabIndex = 1655
        lblField77.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField77
        '
        cboField77.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboField77.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboField77.FormattingEnabled = True
        cboField77.Location = New System.Drawing.Point(160, 320)
        cboField77.Name = "cboField77"
        cboField77.Size = New System.Drawing.Size(161, 25)
        cboField77.Sorted = True
        cboField77.TabIndex = 1654
        cboField77.TabStop = False
        '
        'lblField75
        '
        lblField75.BackColor = System.Drawing.SystemColors.Window
        lblField75.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblField75.Cursor = System.Windows.Forms.Cursors.Default
        lblField75.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblField75.ForeColor = System.Drawing.SystemColors.ControlText
        lblField75.Location = New System.Drawing.Point(160, 256)
        lblField75.Name = "lblField75"
        lblField75.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblField75.Size = New System.Drawing.Size(141, 22)
        lblField75.TabIndex = 1653
        lblField75.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField75
        '
        cboField75.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboField75.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboField75.FormattingEnabled = True
        cboField75.Location = New System.Drawing.Point(160, 256)
        cboField75.Name = "cboField75"
        cboField75.Size = New System.Drawing.Size(161, 25)
        cboField75.Sorted = True
        cboField75.TabIndex = 1652
        cboField75.TabStop = False
        '
        'Label190
        '
        Label190.BackColor = System.Drawing.Color.Transparent
        Label190.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label190.Location = New System.Drawing.Point(8, 291)
        Label190.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label190.Name = "Label190"
        Label190.Size = New System.Drawing.Size(148, 18)
        Label190.TabIndex = 1646
        Label190.Text = "Miscellaneous 7"
        Label190.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label199
        '
        Label199.BackColor = System.Drawing.Color.Transparent
        Label199.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label199.Location = New System.Drawing.Point(160, 72)
        Label199.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label199.Name = "Label199"
        Label199.Size = New System.Drawing.Size(142, 16)
        Label199.TabIndex = 1645
        Label199.Text = "Your Field Names"
        Label199.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label200
        '
        Label200.BackColor = System.Drawing.Color.Transparent
        Label200.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label200.Location = New System.Drawing.Point(8, 259)
        Label200.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label200.Name = "Label200"
        Label200.Size = New System.Drawing.Size(148, 18)
        Label200.TabIndex = 1639
        Label200.Text = "Miscellaneous 6"
        Label200.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label209
        '
        Label209.BackColor = System.Drawing.Color.Transparent
        Label209.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label209.Location = New System.Drawing.Point(8, 99)
        Label209.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label209.Name = "Label209"
        Label209.Size = New System.Drawing.Size(148, 18)
        Label209.TabIndex = 1638
        Label209.Text = "Miscellaneous 1"
        Label209.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label211
        '
        Label211.BackColor = System.Drawing.Color.Transparent
        Label211.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label211.Location = New System.Drawing.Point(8, 163)
        Label211.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label211.Name = "Label211"
        Label211.Size = New System.Drawing.Size(148, 18)
        Label211.TabIndex = 1634
        Label211.Text = "Miscellaneous 3"
        Label211.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label212
        '
        Label212.BackColor = System.Drawing.Color.Transparent
        Label212.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label212.Location = New System.Drawing.Point(8, 131)
        Label212.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label212.Name = "Label212"
        Label212.Size = New System.Drawing.Size(148, 18)
        Label212.TabIndex = 1633
        Label212.Text = "Miscellaneous 2"
        Label212.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label213
        '
        Label213.BackColor = System.Drawing.Color.Transparent
        Label213.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label213.Location = New System.Drawing.Point(8, 227)
        Label213.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label213.Name = "Label213"
        Label213.Size = New System.Drawing.Size(148, 18)
        Label213.TabIndex = 1632
        Label213.Text = "Miscellaneous 5"
        Label213.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label214
        '
        Label214.BackColor = System.Drawing.Color.Transparent
        Label214.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label214.Location = New System.Drawing.Point(8, 195)
        Label214.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Label214.Name = "Label214"
        Label214.Size = New System.Drawing.Size(148, 18)
        Label214.TabIndex = 1630
        Label214.Text = "Miscellaneous 4"
        Label214.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblField70
        '
        lblField70.BackColor = System.Drawing.SystemColors.Window
        lblField70.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblField70.Cursor = System.Windows.Forms.Cursors.Default
        lblField70.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblField70.ForeColor = System.Drawing.SystemColors.ControlText
        lblField70.Location = New System.Drawing.Point(160, 96)
        lblField70.Name = "lblField70"
        lblField70.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblField70.Size = New System.Drawing.Size(141, 22)
        lblField70.TabIndex = 1620
        lblField70.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField70
        '
        cboField70.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboField70.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboField70.FormattingEnabled = True
        cboField70.Location = New System.Drawing.Point(160, 96)
        cboField70.Name = "cboField70"
        cboField70.Size = New System.Drawing.Size(161, 25)
        cboField70.Sorted = True
        cboField70.TabIndex = 1619
        cboField70.TabStop = False
        '
        'lblField71
        '
        lblField71.BackColor = System.Drawing.SystemColors.Window
        lblField71.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblField71.Cursor = System.Windows.Forms.Cursors.Default
        lblField71.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblField71.ForeColor = System.Drawing.SystemColors.ControlText
        lblField71.Location = New System.Drawing.Point(160, 128)
        lblField71.Name = "lblField71"
        lblField71.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblField71.Size = New System.Drawing.Size(141, 22)
        lblField71.TabIndex = 1618
        lblField71.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField71
        '
        cboField71.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboField71.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboField71.FormattingEnabled = True
        cboField71.Location = New System.Drawing.Point(160, 128)
        cboField71.Name = "cboField71"
        cboField71.Size = New System.Drawing.Size(161, 25)
        cboField71.Sorted = True
        cboField71.TabIndex = 1617
        cboField71.TabStop = False
        '
        'lblField72
        '
        lblField72.BackColor = System.Drawing.SystemColors.Window
        lblField72.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblField72.Cursor = System.Windows.Forms.Cursors.Default
        lblField72.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblField72.ForeColor = System.Drawing.SystemColors.ControlText
        lblField72.Location = New System.Drawing.Point(160, 160)
        lblField72.Name = "lblField72"
        lblField72.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblField72.Size = New System.Drawing.Size(141, 22)
        lblField72.TabIndex = 1616
        lblField72.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField72
        '
        cboField72.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboField72.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboField72.FormattingEnabled = True
        cboField72.Location = New System.Drawing.Point(160, 160)
        cboField72.Name = "cboField72"
        cboField72.Size = New System.Drawing.Size(161, 25)
        cboField72.Sorted = True
        cboField72.TabIndex = 1615
        cboField72.TabStop = False
        '
        'lblField73
        '
        lblField73.BackColor = System.Drawing.SystemColors.Window
        lblField73.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblField73.Cursor = System.Windows.Forms.Cursors.Default
        lblField73.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblField73.ForeColor = System.Drawing.SystemColors.ControlText
        lblField73.Location = New System.Drawing.Point(160, 192)
        lblField73.Name = "lblField73"
        lblField73.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblField73.Size = New System.Drawing.Size(141, 22)
        lblField73.TabIndex = 1614
        lblField73.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField73
        '
        cboField73.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboField73.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboField73.FormattingEnabled = True
        cboField73.Location = New System.Drawing.Point(160, 192)
        cboField73.Name = "cboField73"
        cboField73.Size = New System.Drawing.Size(161, 25)
        cboField73.Sorted = True
        cboField73.TabIndex = 1613
        cboField73.TabStop = False
        '
        'lblField74
        '
        lblField74.BackColor = System.Drawing.SystemColors.Window
        lblField74.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblField74.Cursor = System.Windows.Forms.Cursors.Default
        lblField74.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblField74.ForeColor = System.Drawing.SystemColors.ControlText
        lblField74.Location = New System.Drawing.Point(160, 224)
        lblField74.Name = "lblField74"
        lblField74.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblField74.Size = New System.Drawing.Size(141, 22)
        lblField74.TabIndex = 1612
        lblField74.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField74
        '
        cboField74.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboField74.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboField74.FormattingEnabled = True
        cboField74.Location = New System.Drawing.Point(160, 224)
        cboField74.Name = "cboField74"
        cboField74.Size = New System.Drawing.Size(161, 25)
        cboField74.Sorted = True
        cboField74.TabIndex = 1611
        cboField74.TabStop = False
        '
        'lblField76
        '
        lblField76.BackColor = System.Drawing.SystemColors.Window
        lblField76.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblField76.Cursor = System.Windows.Forms.Cursors.Default
        lblField76.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblField76.ForeColor = System.Drawing.SystemColors.ControlText
        lblField76.Location = New System.Drawing.Point(160, 288)
        lblField76.Name = "lblField76"
        lblField76.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblField76.Size = New System.Drawing.Size(141, 22)
        lblField76.TabIndex = 1610
        lblField76.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField76
        '
        cboField76.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboField76.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboField76.FormattingEnabled = True
        cboField76.Location = New System.Drawing.Point(160, 288)
        cboField76.Name = "cboField76"
        cboField76.Size = New System.Drawing.Size(161, 25)
        cboField76.Sorted = True
        cboField76.TabIndex = 1609
        cboField76.TabStop = False
        '
        'Panel2
        '
        Panel2.BackColor = System.Drawing.Color.White
        Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel2.Controls.Add(Label5)
        Panel2.Controls.Add(Label48)
        Panel2.Controls.Add(ProgressBar1)
        Panel2.Location = New System.Drawing.Point(235, 302)
        Panel2.Name = "Panel2"
        Panel2.Size = New System.Drawing.Size(538, 128)
        Panel2.TabIndex = 1567
        Panel2.Visible = False
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.Location = New System.Drawing.Point(6, 87)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(0, 20)
        Label5.TabIndex = 79
        Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label48
        '
        Label48.AutoSize = True
        Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label48.Location = New System.Drawing.Point(3, 21)
        Label48.Name = "Label48"
        Label48.Size = New System.Drawing.Size(532, 25)
        Label48.TabIndex = 78
        Label48.Text = "This can take a few minutes. Please be patient ..."
        '
        'ProgressBar1
        '
        ProgressBar1.BackColor = System.Drawing.Color.LightGray
        ProgressBar1.Location = New System.Drawing.Point(3, 61)
        ProgressBar1.Name = "ProgressBar1"
        ProgressBar1.Size = New System.Drawing.Size(527, 23)
        ProgressBar1.Step = 1
        ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        ProgressBar1.TabIndex = 77
        '
        'Panel1
        '
        Panel1.BackColor = System.Drawing.Color.Cyan
        Panel1.Controls.Add(Label60)
        Panel1.Controls.Add(lstDB)
        Panel1.Location = New System.Drawing.Point(313, 274)
        Panel1.Name = "Panel1"
        Panel1.Size = New System.Drawing.Size(382, 155)
        Panel1.TabIndex = 1568
        Panel1.Visible = False
        '
        'Label60
        '
        Label60.BackColor = System.Drawing.Color.Transparent
        Label60.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label60.Location = New System.Drawing.Point(8, 17)
        Label60.Name = "Label60"
        Label60.Size = New System.Drawing.Size(366, 31)
        Label60.TabIndex = 182
        Label60.Text = "Select which database you want to import into:"
        Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstDB
        '
        lstDB.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lstDB.FormattingEnabled = True
        lstDB.ItemHeight = 14
        lstDB.Location = New System.Drawing.Point(29, 53)
        lstDB.Name = "lstDB"
        lstDB.Size = New System.Drawing.Size(324, 74)
        lstDB.TabIndex = 137
        lstDB.TabStop = False
        '
        'cboField211
        '
        cboField211.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboField211.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboField211.FormattingEnabled = True
        cboField211.Location = New System.Drawing.Point(200, 301)
        cboField211.Margin = New System.Windows.Forms.Padding(4)
        cboField211.Name = "cboField211"
        cboField211.Size = New System.Drawing.Size(200, 25)
        cboField211.Sorted = True
        cboField211.TabIndex = 1609
        cboField211.TabStop = False
        '
        'lblField211
        '
        lblField211.BackColor = System.Drawing.SystemColors.Info
        lblField211.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblField211.Cursor = System.Windows.Forms.Cursors.Default
        lblField211.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblField211.ForeColor = System.Drawing.SystemColors.ControlText
        lblField211.Location = New System.Drawing.Point(200, 301)
        lblField211.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblField211.Name = "lblField211"
        lblField211.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblField211.Size = New System.Drawing.Size(176, 28)
        lblField211.TabIndex = 1610
        lblField211.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField191
        '
        cboField191.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboField191.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboField191.FormattingEnabled = True
        cboField191.Location = New System.Drawing.Point(200, 221)
        cboField191.Margin = New System.Windows.Forms.Padding(4)
        cboField191.Name = "cboField191"
        cboField191.Size = New System.Drawing.Size(200, 25)
        cboField191.Sorted = True
        cboField191.TabIndex = 1611
        cboField191.TabStop = False
        '
        'lblField191
        '
        lblField191.BackColor = System.Drawing.SystemColors.Info
        lblField191.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblField191.Cursor = System.Windows.Forms.Cursors.Default
        lblField191.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblField191.ForeColor = System.Drawing.SystemColors.ControlText
        lblField191.Location = New System.Drawing.Point(200, 221)
        lblField191.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblField191.Name = "lblField191"
        lblField191.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblField191.Size = New System.Drawing.Size(176, 28)
        lblField191.TabIndex = 1612
        lblField191.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField181
        '
        cboField181.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboField181.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboField181.FormattingEnabled = True
        cboField181.Location = New System.Drawing.Point(200, 181)
        cboField181.Margin = New System.Windows.Forms.Padding(4)
        cboField181.Name = "cboField181"
        cboField181.Size = New System.Drawing.Size(200, 25)
        cboField181.Sorted = True
        cboField181.TabIndex = 1613
        cboField181.TabStop = False
        '
        'lblField181
        '
        lblField181.BackColor = System.Drawing.SystemColors.Info
        lblField181.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblField181.Cursor = System.Windows.Forms.Cursors.Default
        lblField181.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblField181.ForeColor = System.Drawing.SystemColors.ControlText
        lblField181.Location = New System.Drawing.Point(200, 181)
        lblField181.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblField181.Name = "lblField181"
        lblField181.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblField181.Size = New System.Drawing.Size(176, 28)
        lblField181.TabIndex = 1614
        lblField181.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField171
        '
        cboField171.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboField171.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboField171.FormattingEnabled = True
        cboField171.Location = New System.Drawing.Point(200, 40)
        cboField171.Margin = New System.Windows.Forms.Padding(4)
        cboField171.Name = "cboField171"
        cboField171.Size = New System.Drawing.Size(200, 25)
        cboField171.Sorted = True
        cboField171.TabIndex = 1615
        cboField171.TabStop = False
        '
        'lblField171
        '
        lblField171.BackColor = System.Drawing.SystemColors.Window
        lblField171.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblField171.Cursor = System.Windows.Forms.Cursors.Default
        lblField171.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblField171.ForeColor = System.Drawing.SystemColors.ControlText
        lblField171.Location = New System.Drawing.Point(200, 40)
        lblField171.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblField171.Name = "lblField171"
        lblField171.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblField171.Size = New System.Drawing.Size(176, 28)
        lblField171.TabIndex = 1616
        lblField171.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label50
        '
        Label50.BackColor = System.Drawing.Color.Transparent
        Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label50.Location = New System.Drawing.Point(10, 42)
        Label50.Name = "Label50"
        Label50.Size = New System.Drawing.Size(185, 20)
        Label50.TabIndex = 1630
        Label50.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label47
        '
        Label47.BackColor = System.Drawing.Color.Transparent
        Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label47.Location = New System.Drawing.Point(10, 183)
        Label47.Name = "Label47"
        Label47.Size = New System.Drawing.Size(185, 20)
        Label47.TabIndex = 1632
        Label47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label42
        '
        Label42.BackColor = System.Drawing.Color.Transparent
        Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label42.Location = New System.Drawing.Point(10, 223)
        Label42.Name = "Label42"
        Label42.Size = New System.Drawing.Size(185, 20)
        Label42.TabIndex = 1639
        Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label36
        '
        Label36.BackColor = System.Drawing.Color.Transparent
        Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label36.Location = New System.Drawing.Point(200, 10)
        Label36.Name = "Label36"
        Label36.Size = New System.Drawing.Size(177, 20)
        Label36.TabIndex = 1645
        Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Label34.BackColor = System.Drawing.Color.Transparent
        Label34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label34.Location = New System.Drawing.Point(415, 40)
        Label34.Name = "Label34"
        Label34.Size = New System.Drawing.Size(450, 111)
        Label34.TabIndex = 1626
        '
        'Label30
        '
        Label30.BackColor = System.Drawing.Color.Transparent
        Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label30.Location = New System.Drawing.Point(10, 263)
        Label30.Name = "Label30"
        Label30.Size = New System.Drawing.Size(185, 20)
        Label30.TabIndex = 1646
        Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Label14.BackColor = System.Drawing.SystemColors.WindowText
        Label14.Location = New System.Drawing.Point(415, 166)
        Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Label14.Name = "Label14"
        Label14.Size = New System.Drawing.Size(450, 2)
        Label14.TabIndex = 1649
        '
        'cboField201
        '
        cboField201.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboField201.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboField201.FormattingEnabled = True
        cboField201.Location = New System.Drawing.Point(200, 261)
        cboField201.Margin = New System.Windows.Forms.Padding(4)
        cboField201.Name = "cboField201"
        cboField201.Size = New System.Drawing.Size(200, 25)
        cboField201.Sorted = True
        cboField201.TabIndex = 1652
        cboField201.TabStop = False
        '
        'lblField201
        '
        lblField201.BackColor = System.Drawing.SystemColors.Info
        lblField201.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblField201.Cursor = System.Windows.Forms.Cursors.Default
        lblField201.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblField201.ForeColor = System.Drawing.SystemColors.ControlText
        lblField201.Location = New System.Drawing.Point(200, 261)
        lblField201.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblField201.Name = "lblField201"
        lblField201.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblField201.Size = New System.Drawing.Size(176, 28)
        lblField201.TabIndex = 1653
        lblField201.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Label9.BackColor = System.Drawing.Color.Transparent
        Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label9.Location = New System.Drawing.Point(10, 303)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(185, 20)
        Label9.TabIndex = 1656
        Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Label12.BackColor = System.Drawing.Color.Transparent
        Label12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label12.Location = New System.Drawing.Point(415, 181)
        Label12.Name = "Label12"
        Label12.Size = New System.Drawing.Size(450, 185)
        Label12.TabIndex = 1658
        '
        'cboField221
        '
        cboField221.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboField221.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboField221.FormattingEnabled = True
        cboField221.Location = New System.Drawing.Point(200, 341)
        cboField221.Margin = New System.Windows.Forms.Padding(4)
        cboField221.Name = "cboField221"
        cboField221.Size = New System.Drawing.Size(200, 25)
        cboField221.Sorted = True
        cboField221.TabIndex = 1661
        cboField221.TabStop = False
        '
        'lblField221
        '
        lblField221.BackColor = System.Drawing.SystemColors.Info
        lblField221.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblField221.Cursor = System.Windows.Forms.Cursors.Default
        lblField221.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblField221.ForeColor = System.Drawing.SystemColors.ControlText
        lblField221.Location = New System.Drawing.Point(200, 341)
        lblField221.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblField221.Name = "lblField221"
        lblField221.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblField221.Size = New System.Drawing.Size(176, 28)
        lblField221.TabIndex = 1662
        lblField221.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField231
        '
        cboField231.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboField231.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboField231.FormattingEnabled = True
        cboField231.Location = New System.Drawing.Point(200, 392)
        cboField231.Margin = New System.Windows.Forms.Padding(4)
        cboField231.Name = "cboField231"
        cboField231.Size = New System.Drawing.Size(200, 25)
        cboField231.Sorted = True
        cboField231.TabIndex = 1663
        cboField231.TabStop = False
        '
        'lblField231
        '
        lblField231.BackColor = System.Drawing.SystemColors.Window
        lblField231.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblField231.Cursor = System.Windows.Forms.Cursors.Default
        lblField231.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblField231.ForeColor = System.Drawing.SystemColors.ControlText
        lblField231.Location = New System.Drawing.Point(200, 392)
        lblField231.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblField231.Name = "lblField231"
        lblField231.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblField231.Size = New System.Drawing.Size(176, 28)
        lblField231.TabIndex = 1664
        lblField231.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField241
        '
        cboField241.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cboField241.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cboField241.FormattingEnabled = True
        cboField241.Location = New System.Drawing.Point(1, 1)
        cboField241.Margin = New System.Windows.Forms.Padding(4)
        cboField241.Name = "cboField241"
        cboField241.Size = New System.Drawing.Size(200, 25)
        cboField241.Sorted = True
        cboField241.TabIndex = 1665
        cboField241.TabStop = False
        '
        'lblField241
        '
        lblField241.BackColor = System.Drawing.SystemColors.Window
        lblField241.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        lblField241.Cursor = System.Windows.Forms.Cursors.Default
        lblField241.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lblField241.ForeColor = System.Drawing.SystemColors.ControlText
        lblField241.Location = New System.Drawing.Point(1, 1)
        lblField241.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        lblField241.Name = "lblField241"
        lblField241.RightToLeft = System.Windows.Forms.RightToLeft.No
        lblField241.Size = New System.Drawing.Size(176, 28)
        lblField241.TabIndex = 1666
        lblField241.Text = "DELETE ME"
        lblField241.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label51
        '
        Label51.BackColor = System.Drawing.Color.Transparent
    End Sub

End Class
