Partial Class FrmStats
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Me.lblMonthJL52.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthJL52.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthJL52.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthJL52.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthJL52.Location = New System.Drawing.Point(129, 145)
        Me.lblMonthJL52.Name = "lblMonthJL52"
        Me.lblMonthJL52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthJL52.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthJL52.TabIndex = 1835
        Me.lblMonthJL52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthJL51
        '
        Me.lblMonthJL51.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthJL51.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthJL51.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthJL51.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthJL51.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthJL51.Location = New System.Drawing.Point(54, 145)
        Me.lblMonthJL51.Name = "lblMonthJL51"
        Me.lblMonthJL51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthJL51.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthJL51.TabIndex = 1834
        Me.lblMonthJL51.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLastYear5
        '
        Me.lblLastYear5.BackColor = System.Drawing.SystemColors.Info
        Me.lblLastYear5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLastYear5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLastYear5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastYear5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLastYear5.Location = New System.Drawing.Point(6, 145)
        Me.lblLastYear5.Name = "lblLastYear5"
        Me.lblLastYear5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLastYear5.Size = New System.Drawing.Size(45, 19)
        Me.lblLastYear5.TabIndex = 1833
        Me.lblLastYear5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthJL412
        '
        Me.lblMonthJL412.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthJL412.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthJL412.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthJL412.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthJL412.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthJL412.Location = New System.Drawing.Point(891, 119)
        Me.lblMonthJL412.Name = "lblMonthJL412"
        Me.lblMonthJL412.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthJL412.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthJL412.TabIndex = 1832
        Me.lblMonthJL412.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthJL411
        '
        Me.lblMonthJL411.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthJL411.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthJL411.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthJL411.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthJL411.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthJL411.Location = New System.Drawing.Point(814, 119)
        Me.lblMonthJL411.Name = "lblMonthJL411"
        Me.lblMonthJL411.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthJL411.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthJL411.TabIndex = 1831
        Me.lblMonthJL411.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthJL410
        '
        Me.lblMonthJL410.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthJL410.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthJL410.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthJL410.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthJL410.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthJL410.Location = New System.Drawing.Point(737, 119)
        Me.lblMonthJL410.Name = "lblMonthJL410"
        Me.lblMonthJL410.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthJL410.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthJL410.TabIndex = 1830
        Me.lblMonthJL410.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthJL49
        '
        Me.lblMonthJL49.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthJL49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthJL49.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthJL49.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthJL49.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthJL49.Location = New System.Drawing.Point(662, 119)
        Me.lblMonthJL49.Name = "lblMonthJL49"
        Me.lblMonthJL49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthJL49.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthJL49.TabIndex = 1829
        Me.lblMonthJL49.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthJL48
        '
        Me.lblMonthJL48.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthJL48.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthJL48.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthJL48.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthJL48.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthJL48.Location = New System.Drawing.Point(585, 119)
        Me.lblMonthJL48.Name = "lblMonthJL48"
        Me.lblMonthJL48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthJL48.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthJL48.TabIndex = 1828
        Me.lblMonthJL48.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthJL47
        '
        Me.lblMonthJL47.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthJL47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthJL47.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthJL47.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthJL47.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthJL47.Location = New System.Drawing.Point(510, 119)
        Me.lblMonthJL47.Name = "lblMonthJL47"
        Me.lblMonthJL47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthJL47.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthJL47.TabIndex = 1827
        Me.lblMonthJL47.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthJL46
        '
        Me.lblMonthJL46.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthJL46.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthJL46.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthJL46.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthJL46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthJL46.Location = New System.Drawing.Point(433, 119)
        Me.lblMonthJL46.Name = "lblMonthJL46"
        Me.lblMonthJL46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthJL46.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthJL46.TabIndex = 1826
        Me.lblMonthJL46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthJL45
        '
        Me.lblMonthJL45.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthJL45.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthJL45.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthJL45.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthJL45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthJL45.Location = New System.Drawing.Point(358, 119)
        Me.lblMonthJL45.Name = "lblMonthJL45"
        Me.lblMonthJL45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthJL45.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthJL45.TabIndex = 1825
        Me.lblMonthJL45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthJL44
        '
        Me.lblMonthJL44.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthJL44.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthJL44.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthJL44.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthJL44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthJL44.Location = New System.Drawing.Point(281, 119)
        Me.lblMonthJL44.Name = "lblMonthJL44"
        Me.lblMonthJL44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthJL44.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthJL44.TabIndex = 1824
        Me.lblMonthJL44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthJL43
        '
        Me.lblMonthJL43.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthJL43.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthJL43.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthJL43.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthJL43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthJL43.Location = New System.Drawing.Point(206, 119)
        Me.lblMonthJL43.Name = "lblMonthJL43"
        Me.lblMonthJL43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthJL43.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthJL43.TabIndex = 1823
        Me.lblMonthJL43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthJL42
        '
        Me.lblMonthJL42.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthJL42.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthJL42.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthJL42.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthJL42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthJL42.Location = New System.Drawing.Point(129, 119)
        Me.lblMonthJL42.Name = "lblMonthJL42"
        Me.lblMonthJL42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthJL42.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthJL42.TabIndex = 1822
        Me.lblMonthJL42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthJL41
        '
        Me.lblMonthJL41.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthJL41.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthJL41.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthJL41.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthJL41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthJL41.Location = New System.Drawing.Point(54, 119)
        Me.lblMonthJL41.Name = "lblMonthJL41"
        Me.lblMonthJL41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthJL41.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthJL41.TabIndex = 1821
        Me.lblMonthJL41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLastYear4
        '
        Me.lblLastYear4.BackColor = System.Drawing.SystemColors.Info
        Me.lblLastYear4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLastYear4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLastYear4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastYear4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLastYear4.Location = New System.Drawing.Point(6, 119)
        Me.lblLastYear4.Name = "lblLastYear4"
        Me.lblLastYear4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLastYear4.Size = New System.Drawing.Size(45, 19)
        Me.lblLastYear4.TabIndex = 1820
        Me.lblLastYear4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'TabPage2
        '
        Me.TabPage2.AutoScroll = True
        Me.TabPage2.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabPage2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage2.Controls.Add(Me.lblMonthCL1012)
        Me.TabPage2.Controls.Add(Me.lblMonthCL1011)
        Me.TabPage2.Controls.Add(Me.lblMonthCL1010)
        Me.TabPage2.Controls.Add(Me.lblMonthCL109)
        Me.TabPage2.Controls.Add(Me.lblMonthCL108)
        Me.TabPage2.Controls.Add(Me.lblMonthCL107)
        Me.TabPage2.Controls.Add(Me.lblMonthCL106)
        Me.TabPage2.Controls.Add(Me.lblMonthCL105)
        Me.TabPage2.Controls.Add(Me.lblMonthCL104)
        Me.TabPage2.Controls.Add(Me.lblMonthCL103)
        Me.TabPage2.Controls.Add(Me.lblMonthCL102)
        Me.TabPage2.Controls.Add(Me.lblMonthCL101)
        Me.TabPage2.Controls.Add(Me.lblLastYear10C)
        Me.TabPage2.Controls.Add(Me.lblMonthCL912)
        Me.TabPage2.Controls.Add(Me.lblMonthCL911)
        Me.TabPage2.Controls.Add(Me.lblMonthCL910)
        Me.TabPage2.Controls.Add(Me.lblMonthCL99)
        Me.TabPage2.Controls.Add(Me.lblMonthCL98)
        Me.TabPage2.Controls.Add(Me.lblMonthCL97)
        Me.TabPage2.Controls.Add(Me.lblMonthCL96)
        Me.TabPage2.Controls.Add(Me.lblMonthCL95)
        Me.TabPage2.Controls.Add(Me.lblMonthCL94)
        Me.TabPage2.Controls.Add(Me.lblMonthCL93)
        Me.TabPage2.Controls.Add(Me.lblMonthCL92)
        Me.TabPage2.Controls.Add(Me.lblMonthCL91)
        Me.TabPage2.Controls.Add(Me.lblLastYear9C)
        Me.TabPage2.Controls.Add(Me.lblLastYear7C)
        Me.TabPage2.Controls.Add(Me.lblMonthCL812)
        Me.TabPage2.Controls.Add(Me.lblMonthCL71)
        Me.TabPage2.Controls.Add(Me.lblMonthCL811)
        Me.TabPage2.Controls.Add(Me.lblMonthCL61)
        Me.TabPage2.Controls.Add(Me.lblMonthCL810)
        Me.TabPage2.Controls.Add(Me.lblMonthCL89)
        Me.TabPage2.Controls.Add(Me.lblMonthCL72)
        Me.TabPage2.Controls.Add(Me.lblMonthCL88)
        Me.TabPage2.Controls.Add(Me.lblMonthCL62)
        Me.TabPage2.Controls.Add(Me.lblMonthCL87)
        Me.TabPage2.Controls.Add(Me.lblMonthCL86)
        Me.TabPage2.Controls.Add(Me.lblMonthCL73)
        Me.TabPage2.Controls.Add(Me.lblMonthCL85)
        Me.TabPage2.Controls.Add(Me.lblMonthCL63)
        Me.TabPage2.Controls.Add(Me.lblMonthCL84)
        Me.TabPage2.Controls.Add(Me.lblMonthCL83)
        Me.TabPage2.Controls.Add(Me.lblMonthCL74)
        Me.TabPage2.Controls.Add(Me.lblMonthCL82)
        Me.TabPage2.Controls.Add(Me.lblMonthCL64)
        Me.TabPage2.Controls.Add(Me.lblMonthCL81)
        Me.TabPage2.Controls.Add(Me.lblLastYear8C)
        Me.TabPage2.Controls.Add(Me.lblMonthCL75)
        Me.TabPage2.Controls.Add(Me.lblMonthCL65)
        Me.TabPage2.Controls.Add(Me.lblMonthCL76)
        Me.TabPage2.Controls.Add(Me.lblMonthCL66)
        Me.TabPage2.Controls.Add(Me.lblMonthCL77)
        Me.TabPage2.Controls.Add(Me.lblMonthCL67)
        Me.TabPage2.Controls.Add(Me.lblMonthCL78)
        Me.TabPage2.Controls.Add(Me.lblMonthCL68)
        Me.TabPage2.Controls.Add(Me.lblMonthCL79)
        Me.TabPage2.Controls.Add(Me.lblMonthCL69)
        Me.TabPage2.Controls.Add(Me.lblMonthCL710)
        Me.TabPage2.Controls.Add(Me.lblMonthCL610)
        Me.TabPage2.Controls.Add(Me.lblMonthCL611)
        Me.TabPage2.Controls.Add(Me.lblMonthCL612)
        Me.TabPage2.Controls.Add(Me.lblMonthCL711)
        Me.TabPage2.Controls.Add(Me.lblMonthCL712)
        Me.TabPage2.Controls.Add(Me.lblLastYear6C)
        Me.TabPage2.Controls.Add(Me.lblMonthCL512)
        Me.TabPage2.Controls.Add(Me.lblMonthCL511)
        Me.TabPage2.Controls.Add(Me.lblMonthCL510)
        Me.TabPage2.Controls.Add(Me.lblMonthCL59)
        Me.TabPage2.Controls.Add(Me.lblMonthCL58)
        Me.TabPage2.Controls.Add(Me.lblMonthCL57)
        Me.TabPage2.Controls.Add(Me.lblMonthCL56)
        Me.TabPage2.Controls.Add(Me.lblMonthCL55)
        Me.TabPage2.Controls.Add(Me.lblMonthCL54)
        Me.TabPage2.Controls.Add(Me.lblMonthCL53)
        Me.TabPage2.Controls.Add(Me.lblMonthCL52)
        Me.TabPage2.Controls.Add(Me.lblMonthCL51)
        Me.TabPage2.Controls.Add(Me.lblLastYear5C)
        Me.TabPage2.Controls.Add(Me.lblMonthCL412)
        Me.TabPage2.Controls.Add(Me.lblMonthCL411)
        Me.TabPage2.Controls.Add(Me.lblMonthCL410)
        Me.TabPage2.Controls.Add(Me.lblMonthCL49)
        Me.TabPage2.Controls.Add(Me.lblMonthCL48)
        Me.TabPage2.Controls.Add(Me.lblMonthCL47)
        Me.TabPage2.Controls.Add(Me.lblMonthCL46)
        Me.TabPage2.Controls.Add(Me.lblMonthCL45)
        Me.TabPage2.Controls.Add(Me.lblMonthCL44)
        Me.TabPage2.Controls.Add(Me.lblMonthCL43)
        Me.TabPage2.Controls.Add(Me.lblMonthCL42)
        Me.TabPage2.Controls.Add(Me.lblMonthCL41)
        Me.TabPage2.Controls.Add(Me.lblLastYear4C)
        Me.TabPage2.Controls.Add(Me.lblMonthCL312)
        Me.TabPage2.Controls.Add(Me.lblMonthCL311)
        Me.TabPage2.Controls.Add(Me.lblMonthCL310)
        Me.TabPage2.Controls.Add(Me.lblMonthCL39)
        Me.TabPage2.Controls.Add(Me.lblMonthCL38)
        Me.TabPage2.Controls.Add(Me.lblMonthCL37)
        Me.TabPage2.Controls.Add(Me.lblMonthCL36)
        Me.TabPage2.Controls.Add(Me.lblMonthCL35)
        Me.TabPage2.Controls.Add(Me.lblMonthCL34)
        Me.TabPage2.Controls.Add(Me.lblMonthCL33)
        Me.TabPage2.Controls.Add(Me.lblMonthCL32)
        Me.TabPage2.Controls.Add(Me.lblMonthCL31)
        Me.TabPage2.Controls.Add(Me.lblLastYear3C)
        Me.TabPage2.Controls.Add(Me.Label9)
        Me.TabPage2.Controls.Add(Me.Label10)
        Me.TabPage2.Controls.Add(Me.Label11)
        Me.TabPage2.Controls.Add(Me.Label14)
        Me.TabPage2.Controls.Add(Me.Label16)
        Me.TabPage2.Controls.Add(Me.Label17)
        Me.TabPage2.Controls.Add(Me.Label19)
        Me.TabPage2.Controls.Add(Me.Label20)
        Me.TabPage2.Controls.Add(Me.Label22)
        Me.TabPage2.Controls.Add(Me.Label23)
        Me.TabPage2.Controls.Add(Me.Label25)
        Me.TabPage2.Controls.Add(Me.Label26)
        Me.TabPage2.Controls.Add(Me.Label28)
        Me.TabPage2.Controls.Add(Me.lblLastYear1C)
        Me.TabPage2.Controls.Add(Me.lblLastYear2C)
        Me.TabPage2.Controls.Add(Me.lblMonthCL21)
        Me.TabPage2.Controls.Add(Me.lblMonthCL22)
        Me.TabPage2.Controls.Add(Me.lblMonthCL23)
        Me.TabPage2.Controls.Add(Me.lblMonthCL24)
        Me.TabPage2.Controls.Add(Me.lblMonthCL25)
        Me.TabPage2.Controls.Add(Me.lblMonthCL26)
        Me.TabPage2.Controls.Add(Me.lblMonthCL27)
        Me.TabPage2.Controls.Add(Me.lblMonthCL28)
        Me.TabPage2.Controls.Add(Me.lblMonthCL29)
        Me.TabPage2.Controls.Add(Me.lblMonthCL210)
        Me.TabPage2.Controls.Add(Me.lblMonthCL211)
        Me.TabPage2.Controls.Add(Me.lblMonthCL212)
        Me.TabPage2.Controls.Add(Me.lblMonthCL11)
        Me.TabPage2.Controls.Add(Me.lblMonthCL12)
        Me.TabPage2.Controls.Add(Me.lblMonthCL13)
        Me.TabPage2.Controls.Add(Me.lblMonthCL14)
        Me.TabPage2.Controls.Add(Me.lblMonthCL15)
        Me.TabPage2.Controls.Add(Me.lblMonthCL16)
        Me.TabPage2.Controls.Add(Me.lblMonthCL17)
        Me.TabPage2.Controls.Add(Me.lblMonthCL18)
        Me.TabPage2.Controls.Add(Me.lblMonthCL19)
        Me.TabPage2.Controls.Add(Me.lblMonthCL110)
        Me.TabPage2.Controls.Add(Me.lblMonthCL111)
        Me.TabPage2.Controls.Add(Me.lblMonthCL112)
        Me.TabPage2.Controls.Add(Me.Label45)
        Me.TabPage2.Location = New System.Drawing.Point(4, 32)
        Me.TabPage2.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage2.Size = New System.Drawing.Size(987, 146)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "  Collections  "
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'lblMonthCL1012
        '
        Me.lblMonthCL1012.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL1012.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL1012.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL1012.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL1012.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL1012.Location = New System.Drawing.Point(891, 275)
        Me.lblMonthCL1012.Name = "lblMonthCL1012"
        Me.lblMonthCL1012.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL1012.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL1012.TabIndex = 2013
        Me.lblMonthCL1012.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL1011
        '
        Me.lblMonthCL1011.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL1011.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL1011.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL1011.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL1011.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL1011.Location = New System.Drawing.Point(814, 275)
        Me.lblMonthCL1011.Name = "lblMonthCL1011"
        Me.lblMonthCL1011.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL1011.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL1011.TabIndex = 2012
        Me.lblMonthCL1011.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL1010
        '
        Me.lblMonthCL1010.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL1010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL1010.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL1010.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL1010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL1010.Location = New System.Drawing.Point(737, 275)
        Me.lblMonthCL1010.Name = "lblMonthCL1010"
        Me.lblMonthCL1010.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL1010.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL1010.TabIndex = 2011
        Me.lblMonthCL1010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL109
        '
        Me.lblMonthCL109.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL109.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL109.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL109.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL109.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL109.Location = New System.Drawing.Point(662, 275)
        Me.lblMonthCL109.Name = "lblMonthCL109"
        Me.lblMonthCL109.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL109.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL109.TabIndex = 2010
        Me.lblMonthCL109.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL108
        '
        Me.lblMonthCL108.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL108.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL108.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL108.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL108.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL108.Location = New System.Drawing.Point(585, 275)
        Me.lblMonthCL108.Name = "lblMonthCL108"
        Me.lblMonthCL108.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL108.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL108.TabIndex = 2009
        Me.lblMonthCL108.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL107
        '
        Me.lblMonthCL107.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL107.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL107.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL107.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL107.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL107.Location = New System.Drawing.Point(510, 275)
        Me.lblMonthCL107.Name = "lblMonthCL107"
        Me.lblMonthCL107.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL107.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL107.TabIndex = 2008
        Me.lblMonthCL107.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL106
        '
        Me.lblMonthCL106.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL106.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL106.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL106.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL106.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL106.Location = New System.Drawing.Point(433, 275)
        Me.lblMonthCL106.Name = "lblMonthCL106"
        Me.lblMonthCL106.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL106.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL106.TabIndex = 2007
        Me.lblMonthCL106.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL105
        '
        Me.lblMonthCL105.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL105.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL105.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL105.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL105.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL105.Location = New System.Drawing.Point(358, 275)
        Me.lblMonthCL105.Name = "lblMonthCL105"
        Me.lblMonthCL105.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL105.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL105.TabIndex = 2006
        Me.lblMonthCL105.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL104
        '
        Me.lblMonthCL104.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL104.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL104.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL104.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL104.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL104.Location = New System.Drawing.Point(281, 275)
        Me.lblMonthCL104.Name = "lblMonthCL104"
        Me.lblMonthCL104.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL104.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL104.TabIndex = 2005
        Me.lblMonthCL104.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL103
        '
        Me.lblMonthCL103.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL103.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL103.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL103.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL103.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL103.Location = New System.Drawing.Point(206, 275)
        Me.lblMonthCL103.Name = "lblMonthCL103"
        Me.lblMonthCL103.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL103.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL103.TabIndex = 2004
        Me.lblMonthCL103.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL102
        '
        Me.lblMonthCL102.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL102.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL102.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL102.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL102.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL102.Location = New System.Drawing.Point(129, 275)
        Me.lblMonthCL102.Name = "lblMonthCL102"
        Me.lblMonthCL102.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL102.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL102.TabIndex = 2003
        Me.lblMonthCL102.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL101
        '
        Me.lblMonthCL101.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL101.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL101.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL101.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL101.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL101.Location = New System.Drawing.Point(54, 275)
        Me.lblMonthCL101.Name = "lblMonthCL101"
        Me.lblMonthCL101.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL101.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL101.TabIndex = 2002
        Me.lblMonthCL101.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLastYear10C
        '
        Me.lblLastYear10C.BackColor = System.Drawing.SystemColors.Info
        Me.lblLastYear10C.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLastYear10C.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLastYear10C.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastYear10C.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLastYear10C.Location = New System.Drawing.Point(6, 275)
        Me.lblLastYear10C.Name = "lblLastYear10C"
        Me.lblLastYear10C.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLastYear10C.Size = New System.Drawing.Size(45, 19)
        Me.lblLastYear10C.TabIndex = 2001
        Me.lblLastYear10C.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL912
        '
        Me.lblMonthCL912.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL912.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL912.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL912.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL912.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL912.Location = New System.Drawing.Point(891, 249)
        Me.lblMonthCL912.Name = "lblMonthCL912"
        Me.lblMonthCL912.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL912.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL912.TabIndex = 2000
        Me.lblMonthCL912.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL911
        '
        Me.lblMonthCL911.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL911.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL911.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL911.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL911.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL911.Location = New System.Drawing.Point(814, 249)
        Me.lblMonthCL911.Name = "lblMonthCL911"
        Me.lblMonthCL911.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL911.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL911.TabIndex = 1999
        Me.lblMonthCL911.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL910
        '
        Me.lblMonthCL910.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL910.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL910.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL910.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL910.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL910.Location = New System.Drawing.Point(737, 249)
        Me.lblMonthCL910.Name = "lblMonthCL910"
        Me.lblMonthCL910.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL910.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL910.TabIndex = 1998
        Me.lblMonthCL910.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL99
        '
        Me.lblMonthCL99.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL99.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL99.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL99.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL99.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL99.Location = New System.Drawing.Point(662, 249)
        Me.lblMonthCL99.Name = "lblMonthCL99"
        Me.lblMonthCL99.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL99.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL99.TabIndex = 1997
        Me.lblMonthCL99.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL98
        '
        Me.lblMonthCL98.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL98.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL98.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL98.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL98.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL98.Location = New System.Drawing.Point(585, 249)
        Me.lblMonthCL98.Name = "lblMonthCL98"
        Me.lblMonthCL98.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL98.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL98.TabIndex = 1996
        Me.lblMonthCL98.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL97
        '
        Me.lblMonthCL97.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL97.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL97.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL97.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL97.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL97.Location = New System.Drawing.Point(510, 249)
        Me.lblMonthCL97.Name = "lblMonthCL97"
        Me.lblMonthCL97.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL97.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL97.TabIndex = 1995
        Me.lblMonthCL97.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL96
        '
        Me.lblMonthCL96.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL96.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL96.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL96.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL96.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL96.Location = New System.Drawing.Point(433, 249)
        Me.lblMonthCL96.Name = "lblMonthCL96"
        Me.lblMonthCL96.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL96.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL96.TabIndex = 1994
        Me.lblMonthCL96.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL95
        '
        Me.lblMonthCL95.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL95.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL95.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL95.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL95.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL95.Location = New System.Drawing.Point(358, 249)
        Me.lblMonthCL95.Name = "lblMonthCL95"
        Me.lblMonthCL95.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL95.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL95.TabIndex = 1993
        Me.lblMonthCL95.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL94
        '
        Me.lblMonthCL94.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL94.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL94.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL94.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL94.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL94.Location = New System.Drawing.Point(281, 249)
        Me.lblMonthCL94.Name = "lblMonthCL94"
        Me.lblMonthCL94.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL94.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL94.TabIndex = 1992
        Me.lblMonthCL94.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL93
        '
        Me.lblMonthCL93.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL93.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL93.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL93.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL93.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL93.Location = New System.Drawing.Point(206, 249)
        Me.lblMonthCL93.Name = "lblMonthCL93"
        Me.lblMonthCL93.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL93.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL93.TabIndex = 1991
        Me.lblMonthCL93.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL92
        '
        Me.lblMonthCL92.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL92.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL92.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL92.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL92.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL92.Location = New System.Drawing.Point(129, 249)
        Me.lblMonthCL92.Name = "lblMonthCL92"
        Me.lblMonthCL92.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL92.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL92.TabIndex = 1990
        Me.lblMonthCL92.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL91
        '
        Me.lblMonthCL91.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL91.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL91.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL91.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL91.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL91.Location = New System.Drawing.Point(54, 249)
        Me.lblMonthCL91.Name = "lblMonthCL91"
        Me.lblMonthCL91.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL91.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL91.TabIndex = 1989
        Me.lblMonthCL91.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLastYear9C
        '
        Me.lblLastYear9C.BackColor = System.Drawing.SystemColors.Info
        Me.lblLastYear9C.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLastYear9C.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLastYear9C.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastYear9C.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLastYear9C.Location = New System.Drawing.Point(6, 249)
        Me.lblLastYear9C.Name = "lblLastYear9C"
        Me.lblLastYear9C.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLastYear9C.Size = New System.Drawing.Size(45, 19)
        Me.lblLastYear9C.TabIndex = 1988
        Me.lblLastYear9C.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLastYear7C
        '
        Me.lblLastYear7C.BackColor = System.Drawing.SystemColors.Info
        Me.lblLastYear7C.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLastYear7C.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLastYear7C.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastYear7C.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLastYear7C.Location = New System.Drawing.Point(6, 197)
        Me.lblLastYear7C.Name = "lblLastYear7C"
        Me.lblLastYear7C.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLastYear7C.Size = New System.Drawing.Size(45, 19)
        Me.lblLastYear7C.TabIndex = 1950
        Me.lblLastYear7C.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL812
        '
        Me.lblMonthCL812.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL812.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL812.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL812.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL812.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL812.Location = New System.Drawing.Point(891, 223)
        Me.lblMonthCL812.Name = "lblMonthCL812"
        Me.lblMonthCL812.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL812.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL812.TabIndex = 1987
        Me.lblMonthCL812.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL71
        '
        Me.lblMonthCL71.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL71.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL71.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL71.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL71.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL71.Location = New System.Drawing.Point(54, 197)
        Me.lblMonthCL71.Name = "lblMonthCL71"
        Me.lblMonthCL71.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL71.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL71.TabIndex = 1951
        Me.lblMonthCL71.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL811
        '
        Me.lblMonthCL811.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL811.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL811.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL811.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL811.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL811.Location = New System.Drawing.Point(814, 223)
        Me.lblMonthCL811.Name = "lblMonthCL811"
        Me.lblMonthCL811.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL811.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL811.TabIndex = 1986
        Me.lblMonthCL811.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL61
        '
        Me.lblMonthCL61.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL61.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL61.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL61.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL61.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL61.Location = New System.Drawing.Point(54, 171)
        Me.lblMonthCL61.Name = "lblMonthCL61"
        Me.lblMonthCL61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL61.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL61.TabIndex = 1952
        Me.lblMonthCL61.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL810
        '
        Me.lblMonthCL810.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL810.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL810.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL810.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL810.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL810.Location = New System.Drawing.Point(737, 223)
        Me.lblMonthCL810.Name = "lblMonthCL810"
        Me.lblMonthCL810.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL810.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL810.TabIndex = 1985
        Me.lblMonthCL810.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL89
        '
        Me.lblMonthCL89.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL89.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL89.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL89.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL89.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL89.Location = New System.Drawing.Point(662, 223)
        Me.lblMonthCL89.Name = "lblMonthCL89"
        Me.lblMonthCL89.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL89.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL89.TabIndex = 1984
        Me.lblMonthCL89.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL72
        '
        Me.lblMonthCL72.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL72.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL72.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL72.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL72.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL72.Location = New System.Drawing.Point(129, 197)
        Me.lblMonthCL72.Name = "lblMonthCL72"
        Me.lblMonthCL72.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL72.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL72.TabIndex = 1953
        Me.lblMonthCL72.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL88
        '
        Me.lblMonthCL88.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL88.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL88.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL88.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL88.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL88.Location = New System.Drawing.Point(585, 223)
        Me.lblMonthCL88.Name = "lblMonthCL88"
        Me.lblMonthCL88.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL88.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL88.TabIndex = 1983
        Me.lblMonthCL88.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL62
        '
        Me.lblMonthCL62.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL62.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL62.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL62.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL62.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL62.Location = New System.Drawing.Point(129, 171)
        Me.lblMonthCL62.Name = "lblMonthCL62"
        Me.lblMonthCL62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL62.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL62.TabIndex = 1954
        Me.lblMonthCL62.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL87
        '
        Me.lblMonthCL87.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL87.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL87.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL87.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL87.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL87.Location = New System.Drawing.Point(510, 223)
        Me.lblMonthCL87.Name = "lblMonthCL87"
        Me.lblMonthCL87.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL87.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL87.TabIndex = 1982
        Me.lblMonthCL87.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL86
        '
        Me.lblMonthCL86.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL86.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL86.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL86.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL86.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL86.Location = New System.Drawing.Point(433, 223)
        Me.lblMonthCL86.Name = "lblMonthCL86"
        Me.lblMonthCL86.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL86.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL86.TabIndex = 1981
        Me.lblMonthCL86.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL73
        '
        Me.lblMonthCL73.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL73.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL73.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL73.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL73.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL73.Location = New System.Drawing.Point(206, 197)
        Me.lblMonthCL73.Name = "lblMonthCL73"
        Me.lblMonthCL73.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL73.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL73.TabIndex = 1955
        Me.lblMonthCL73.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL85
        '
        Me.lblMonthCL85.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL85.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL85.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL85.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL85.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL85.Location = New System.Drawing.Point(358, 223)
        Me.lblMonthCL85.Name = "lblMonthCL85"
        Me.lblMonthCL85.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL85.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL85.TabIndex = 1980
        Me.lblMonthCL85.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL63
        '
        Me.lblMonthCL63.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL63.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL63.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL63.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL63.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL63.Location = New System.Drawing.Point(206, 171)
        Me.lblMonthCL63.Name = "lblMonthCL63"
        Me.lblMonthCL63.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL63.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL63.TabIndex = 1956
        Me.lblMonthCL63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL84
        '
        Me.lblMonthCL84.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL84.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL84.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL84.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub
End Class
