Partial Class FrmStats
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()

        Me.lblMonthCL28.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL28.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL28.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL28.Location = New System.Drawing.Point(585, 67)
        Me.lblMonthCL28.Name = "lblMonthCL28"
        Me.lblMonthCL28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL28.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL28.TabIndex = 1773
        Me.lblMonthCL28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL27
        '
        Me.lblMonthCL27.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL27.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL27.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL27.Location = New System.Drawing.Point(510, 67)
        Me.lblMonthCL27.Name = "lblMonthCL27"
        Me.lblMonthCL27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL27.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL27.TabIndex = 1772
        Me.lblMonthCL27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL26
        '
        Me.lblMonthCL26.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL26.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL26.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL26.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL26.Location = New System.Drawing.Point(433, 67)
        Me.lblMonthCL26.Name = "lblMonthCL26"
        Me.lblMonthCL26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL26.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL26.TabIndex = 1771
        Me.lblMonthCL26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL25
        '
        Me.lblMonthCL25.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL25.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL25.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL25.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL25.Location = New System.Drawing.Point(358, 67)
        Me.lblMonthCL25.Name = "lblMonthCL25"
        Me.lblMonthCL25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL25.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL25.TabIndex = 1770
        Me.lblMonthCL25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL24
        '
        Me.lblMonthCL24.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL24.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL24.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL24.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL24.Location = New System.Drawing.Point(281, 67)
        Me.lblMonthCL24.Name = "lblMonthCL24"
        Me.lblMonthCL24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL24.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL24.TabIndex = 1769
        Me.lblMonthCL24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL23
        '
        Me.lblMonthCL23.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL23.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL23.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL23.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL23.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL23.Location = New System.Drawing.Point(206, 67)
        Me.lblMonthCL23.Name = "lblMonthCL23"
        Me.lblMonthCL23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL23.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL23.TabIndex = 1768
        Me.lblMonthCL23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL22
        '
        Me.lblMonthCL22.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL22.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL22.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL22.Location = New System.Drawing.Point(129, 67)
        Me.lblMonthCL22.Name = "lblMonthCL22"
        Me.lblMonthCL22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL22.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL22.TabIndex = 1767
        Me.lblMonthCL22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL21
        '
        Me.lblMonthCL21.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL21.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL21.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL21.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL21.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL21.Location = New System.Drawing.Point(54, 67)
        Me.lblMonthCL21.Name = "lblMonthCL21"
        Me.lblMonthCL21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL21.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL21.TabIndex = 1766
        Me.lblMonthCL21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLastYear2C
        '
        Me.lblLastYear2C.BackColor = System.Drawing.SystemColors.Info
        Me.lblLastYear2C.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLastYear2C.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLastYear2C.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastYear2C.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLastYear2C.Location = New System.Drawing.Point(6, 67)
        Me.lblLastYear2C.Name = "lblLastYear2C"
        Me.lblLastYear2C.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLastYear2C.Size = New System.Drawing.Size(45, 19)
        Me.lblLastYear2C.TabIndex = 1765
        Me.lblLastYear2C.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL112
        '
        Me.lblMonthCL112.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL112.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL112.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL112.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL112.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL112.Location = New System.Drawing.Point(891, 41)
        Me.lblMonthCL112.Name = "lblMonthCL112"
        Me.lblMonthCL112.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL112.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL112.TabIndex = 1790
        Me.lblMonthCL112.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL111
        '
        Me.lblMonthCL111.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL111.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL111.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL111.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL111.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL111.Location = New System.Drawing.Point(814, 41)
        Me.lblMonthCL111.Name = "lblMonthCL111"
        Me.lblMonthCL111.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL111.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL111.TabIndex = 1789
        Me.lblMonthCL111.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL110
        '
        Me.lblMonthCL110.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL110.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL110.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL110.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL110.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL110.Location = New System.Drawing.Point(737, 41)
        Me.lblMonthCL110.Name = "lblMonthCL110"
        Me.lblMonthCL110.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL110.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL110.TabIndex = 1788
        Me.lblMonthCL110.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL19
        '
        Me.lblMonthCL19.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL19.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL19.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL19.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL19.Location = New System.Drawing.Point(662, 41)
        Me.lblMonthCL19.Name = "lblMonthCL19"
        Me.lblMonthCL19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL19.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL19.TabIndex = 1787
        Me.lblMonthCL19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL18
        '
        Me.lblMonthCL18.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL18.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL18.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL18.Location = New System.Drawing.Point(585, 41)
        Me.lblMonthCL18.Name = "lblMonthCL18"
        Me.lblMonthCL18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL18.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL18.TabIndex = 1786
        Me.lblMonthCL18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL17
        '
        Me.lblMonthCL17.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL17.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL17.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL17.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL17.Location = New System.Drawing.Point(510, 41)
        Me.lblMonthCL17.Name = "lblMonthCL17"
        Me.lblMonthCL17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL17.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL17.TabIndex = 1785
        Me.lblMonthCL17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL16
        '
        Me.lblMonthCL16.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL16.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL16.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL16.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL16.Location = New System.Drawing.Point(433, 41)
        Me.lblMonthCL16.Name = "lblMonthCL16"
        Me.lblMonthCL16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL16.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL16.TabIndex = 1784
        Me.lblMonthCL16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL15
        '
        Me.lblMonthCL15.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL15.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL15.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL15.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL15.Location = New System.Drawing.Point(358, 41)
        Me.lblMonthCL15.Name = "lblMonthCL15"
        Me.lblMonthCL15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL15.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL15.TabIndex = 1783
        Me.lblMonthCL15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL14
        '
        Me.lblMonthCL14.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL14.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL14.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL14.Location = New System.Drawing.Point(281, 41)
        Me.lblMonthCL14.Name = "lblMonthCL14"
        Me.lblMonthCL14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL14.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL14.TabIndex = 1782
        Me.lblMonthCL14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL13
        '
        Me.lblMonthCL13.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL13.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL13.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL13.Location = New System.Drawing.Point(206, 41)
        Me.lblMonthCL13.Name = "lblMonthCL13"
        Me.lblMonthCL13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL13.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL13.TabIndex = 1781
        Me.lblMonthCL13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL12
        '
        Me.lblMonthCL12.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL12.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL12.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL12.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL12.Location = New System.Drawing.Point(129, 41)
        Me.lblMonthCL12.Name = "lblMonthCL12"
        Me.lblMonthCL12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL12.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL12.TabIndex = 1780
        Me.lblMonthCL12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthCL11
        '
        Me.lblMonthCL11.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthCL11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthCL11.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthCL11.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthCL11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthCL11.Location = New System.Drawing.Point(54, 41)
        Me.lblMonthCL11.Name = "lblMonthCL11"
        Me.lblMonthCL11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthCL11.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthCL11.TabIndex = 1779
        Me.lblMonthCL11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLastYear1C
        '
        Me.lblLastYear1C.BackColor = System.Drawing.SystemColors.Info
        Me.lblLastYear1C.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLastYear1C.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLastYear1C.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastYear1C.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLastYear1C.Location = New System.Drawing.Point(6, 41)
        Me.lblLastYear1C.Name = "lblLastYear1C"
        Me.lblLastYear1C.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLastYear1C.Size = New System.Drawing.Size(45, 19)
        Me.lblLastYear1C.TabIndex = 1778
        Me.lblLastYear1C.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Red
        Me.Label44.Location = New System.Drawing.Point(6, 5)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(71, 13)
        Me.Label44.TabIndex = 1791
        Me.Label44.Text = "Judgments:"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Red
        Me.Label45.Location = New System.Drawing.Point(6, 5)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(73, 13)
        Me.Label45.TabIndex = 1792
        Me.Label45.Text = "Collections:"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblProjectedNet
        '
        Me.lblProjectedNet.BackColor = System.Drawing.SystemColors.Info
        Me.lblProjectedNet.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblProjectedNet.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblProjectedNet.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProjectedNet.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblProjectedNet.Location = New System.Drawing.Point(128, 264)
        Me.lblProjectedNet.Name = "lblProjectedNet"
        Me.lblProjectedNet.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblProjectedNet.Size = New System.Drawing.Size(85, 19)
        Me.lblProjectedNet.TabIndex = 1793
        Me.lblProjectedNet.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 249)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(43, 13)
        Me.Label5.TabIndex = 1794
        Me.Label5.Text = "Gross:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(127, 249)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 13)
        Me.Label6.TabIndex = 1795
        Me.Label6.Text = "Net (After Fees):"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(285, 314)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(85, 13)
        Me.Label3.TabIndex = 1806
        Me.Label3.Text = "Net"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJudgmentN10
        '
        Me.lblJudgmentN10.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentN10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentN10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentN10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentN10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentN10.Location = New System.Drawing.Point(285, 591)
        Me.lblJudgmentN10.Name = "lblJudgmentN10"
        Me.lblJudgmentN10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentN10.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgmentN10.TabIndex = 1805
        Me.lblJudgmentN10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentN9
        '
        Me.lblJudgmentN9.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentN9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentN9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentN9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentN9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentN9.Location = New System.Drawing.Point(285, 562)
        Me.lblJudgmentN9.Name = "lblJudgmentN9"
        Me.lblJudgmentN9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentN9.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgmentN9.TabIndex = 1804
        Me.lblJudgmentN9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentN8
        '
        Me.lblJudgmentN8.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentN8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentN8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentN8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentN8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentN8.Location = New System.Drawing.Point(285, 534)
        Me.lblJudgmentN8.Name = "lblJudgmentN8"
        Me.lblJudgmentN8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentN8.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgmentN8.TabIndex = 1803
        Me.lblJudgmentN8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentN7
        '
        Me.lblJudgmentN7.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentN7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentN7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentN7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentN7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentN7.Location = New System.Drawing.Point(285, 505)
        Me.lblJudgmentN7.Name = "lblJudgmentN7"
        Me.lblJudgmentN7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentN7.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgmentN7.TabIndex = 1802
        Me.lblJudgmentN7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentN6
        '
        Me.lblJudgmentN6.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentN6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentN6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentN6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentN6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentN6.Location = New System.Drawing.Point(285, 475)
        Me.lblJudgmentN6.Name = "lblJudgmentN6"
        Me.lblJudgmentN6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentN6.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgmentN6.TabIndex = 1801
        Me.lblJudgmentN6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentN5
        '
        Me.lblJudgmentN5.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentN5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentN5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentN5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentN5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentN5.Location = New System.Drawing.Point(285, 446)
        Me.lblJudgmentN5.Name = "lblJudgmentN5"
        Me.lblJudgmentN5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentN5.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgmentN5.TabIndex = 1800
        Me.lblJudgmentN5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentN4
        '
        Me.lblJudgmentN4.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentN4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentN4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentN4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentN4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentN4.Location = New System.Drawing.Point(285, 418)
        Me.lblJudgmentN4.Name = "lblJudgmentN4"
        Me.lblJudgmentN4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentN4.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgmentN4.TabIndex = 1799
        Me.lblJudgmentN4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentN3
        '
        Me.lblJudgmentN3.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentN3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentN3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentN3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentN3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentN3.Location = New System.Drawing.Point(285, 388)
        Me.lblJudgmentN3.Name = "lblJudgmentN3"
        Me.lblJudgmentN3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentN3.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgmentN3.TabIndex = 1798
        Me.lblJudgmentN3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentN2
        '
        Me.lblJudgmentN2.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentN2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentN2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentN2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentN2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentN2.Location = New System.Drawing.Point(285, 359)
        Me.lblJudgmentN2.Name = "lblJudgmentN2"
        Me.lblJudgmentN2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentN2.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgmentN2.TabIndex = 1797
        Me.lblJudgmentN2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentN1
        '
        Me.lblJudgmentN1.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentN1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentN1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentN1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentN1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentN1.Location = New System.Drawing.Point(285, 330)
        Me.lblJudgmentN1.Name = "lblJudgmentN1"
        Me.lblJudgmentN1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentN1.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgmentN1.TabIndex = 1796
        Me.lblJudgmentN1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthJL312
        '
        Me.lblMonthJL312.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthJL312.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthJL312.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthJL312.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthJL312.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthJL312.Location = New System.Drawing.Point(891, 93)
        Me.lblMonthJL312.Name = "lblMonthJL312"
        Me.lblMonthJL312.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthJL312.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthJL312.TabIndex = 1819
        Me.lblMonthJL312.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthJL311
        '
        Me.lblMonthJL311.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthJL311.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthJL311.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthJL311.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthJL311.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthJL311.Location = New System.Drawing.Point(814, 93)
        Me.lblMonthJL311.Name = "lblMonthJL311"
        Me.lblMonthJL311.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthJL311.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthJL311.TabIndex = 1818
        Me.lblMonthJL311.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthJL310
        '
        Me.lblMonthJL310.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthJL310.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthJL310.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthJL310.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthJL310.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthJL310.Location = New System.Drawing.Point(737, 93)
        Me.lblMonthJL310.Name = "lblMonthJL310"
        Me.lblMonthJL310.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthJL310.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthJL310.TabIndex = 1817
        Me.lblMonthJL310.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthJL39
        '
        Me.lblMonthJL39.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthJL39.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthJL39.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthJL39.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthJL39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthJL39.Location = New System.Drawing.Point(662, 93)
        Me.lblMonthJL39.Name = "lblMonthJL39"
        Me.lblMonthJL39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthJL39.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthJL39.TabIndex = 1816
        Me.lblMonthJL39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthJL38
        '
        Me.lblMonthJL38.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthJL38.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthJL38.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthJL38.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthJL38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthJL38.Location = New System.Drawing.Point(585, 93)
        Me.lblMonthJL38.Name = "lblMonthJL38"
        Me.lblMonthJL38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthJL38.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthJL38.TabIndex = 1815
        Me.lblMonthJL38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthJL37
        '
        Me.lblMonthJL37.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthJL37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthJL37.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthJL37.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthJL37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthJL37.Location = New System.Drawing.Point(510, 93)
        Me.lblMonthJL37.Name = "lblMonthJL37"
        Me.lblMonthJL37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthJL37.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthJL37.TabIndex = 1814
        Me.lblMonthJL37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthJL36
        '
        Me.lblMonthJL36.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthJL36.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthJL36.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthJL36.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthJL36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthJL36.Location = New System.Drawing.Point(433, 93)
        Me.lblMonthJL36.Name = "lblMonthJL36"
        Me.lblMonthJL36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthJL36.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthJL36.TabIndex = 1813
        Me.lblMonthJL36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthJL35
        '
        Me.lblMonthJL35.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthJL35.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthJL35.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthJL35.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthJL35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthJL35.Location = New System.Drawing.Point(358, 93)
        Me.lblMonthJL35.Name = "lblMonthJL35"
        Me.lblMonthJL35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthJL35.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthJL35.TabIndex = 1812
        Me.lblMonthJL35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthJL34
        '
        Me.lblMonthJL34.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthJL34.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthJL34.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthJL34.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthJL34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthJL34.Location = New System.Drawing.Point(281, 93)
        Me.lblMonthJL34.Name = "lblMonthJL34"
        Me.lblMonthJL34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthJL34.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthJL34.TabIndex = 1811
        Me.lblMonthJL34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthJL33
        '
        Me.lblMonthJL33.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthJL33.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthJL33.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthJL33.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthJL33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthJL33.Location = New System.Drawing.Point(206, 93)
        Me.lblMonthJL33.Name = "lblMonthJL33"
        Me.lblMonthJL33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthJL33.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthJL33.TabIndex = 1810
        Me.lblMonthJL33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthJL32
        '
        Me.lblMonthJL32.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthJL32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthJL32.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthJL32.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthJL32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthJL32.Location = New System.Drawing.Point(129, 93)
        Me.lblMonthJL32.Name = "lblMonthJL32"
        Me.lblMonthJL32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthJL32.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthJL32.TabIndex = 1809
        Me.lblMonthJL32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthJL31
        '
        Me.lblMonthJL31.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthJL31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthJL31.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthJL31.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthJL31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthJL31.Location = New System.Drawing.Point(54, 93)
        Me.lblMonthJL31.Name = "lblMonthJL31"
        Me.lblMonthJL31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthJL31.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthJL31.TabIndex = 1808
        Me.lblMonthJL31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblLastYear3
        '
        Me.lblLastYear3.BackColor = System.Drawing.SystemColors.Info
        Me.lblLastYear3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLastYear3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLastYear3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastYear3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLastYear3.Location = New System.Drawing.Point(6, 93)
        Me.lblLastYear3.Name = "lblLastYear3"
        Me.lblLastYear3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLastYear3.Size = New System.Drawing.Size(45, 19)
        Me.lblLastYear3.TabIndex = 1807
        Me.lblLastYear3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalBilled
        '
        Me.lblTotalBilled.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalBilled.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalBilled.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalBilled.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalBilled.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalBilled.Location = New System.Drawing.Point(646, 290)
        Me.lblTotalBilled.Name = "lblTotalBilled"
        Me.lblTotalBilled.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalBilled.Size = New System.Drawing.Size(85, 19)
        Me.lblTotalBilled.TabIndex = 1822
        Me.lblTotalBilled.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalBilledPaid
        '
        Me.lblTotalBilledPaid.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalBilledPaid.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalBilledPaid.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalBilledPaid.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalBilledPaid.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalBilledPaid.Location = New System.Drawing.Point(737, 290)
        Me.lblTotalBilledPaid.Name = "lblTotalBilledPaid"
        Me.lblTotalBilledPaid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalBilledPaid.Size = New System.Drawing.Size(85, 19)
        Me.lblTotalBilledPaid.TabIndex = 1821
        Me.lblTotalBilledPaid.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalBilledOwed
        '
        Me.lblTotalBilledOwed.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalBilledOwed.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalBilledOwed.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalBilledOwed.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalBilledOwed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalBilledOwed.Location = New System.Drawing.Point(830, 290)
        Me.lblTotalBilledOwed.Name = "lblTotalBilledOwed"
        Me.lblTotalBilledOwed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalBilledOwed.Size = New System.Drawing.Size(85, 19)
        Me.lblTotalBilledOwed.TabIndex = 1820
        Me.lblTotalBilledOwed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(921, 276)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 51)
        Me.Label13.TabIndex = 1823
        Me.Label13.Text = "Billed to BRADEVAN"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(6, 46)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(995, 182)
        Me.TabControl1.TabIndex = 1824
        Me.TabControl1.TabStop = False
        '
        'TabPage1
        '
        Me.TabPage1.AutoScroll = True
        Me.TabPage1.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabPage1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabPage1.Controls.Add(Me.lblMonthJL1012)
        Me.TabPage1.Controls.Add(Me.lblMonthJL1011)
        Me.TabPage1.Controls.Add(Me.lblMonthJL1010)
        Me.TabPage1.Controls.Add(Me.lblMonthJL109)
        Me.TabPage1.Controls.Add(Me.lblMonthJL108)
        Me.TabPage1.Controls.Add(Me.lblMonthJL107)
        Me.TabPage1.Controls.Add(Me.lblMonthJL106)
        Me.TabPage1.Controls.Add(Me.lblMonthJL105)
        Me.TabPage1.Controls.Add(Me.lblMonthJL104)
        Me.TabPage1.Controls.Add(Me.lblMonthJL103)
        Me.TabPage1.Controls.Add(Me.lblMonthJL102)
        Me.TabPage1.Controls.Add(Me.lblMonthJL101)
        Me.TabPage1.Controls.Add(Me.lblLastYear10)
        Me.TabPage1.Controls.Add(Me.lblMonthJL912)
        Me.TabPage1.Controls.Add(Me.lblMonthJL911)
        Me.TabPage1.Controls.Add(Me.lblMonthJL910)
        Me.TabPage1.Controls.Add(Me.lblMonthJL99)
        Me.TabPage1.Controls.Add(Me.lblMonthJL98)
        Me.TabPage1.Controls.Add(Me.lblMonthJL97)
        Me.TabPage1.Controls.Add(Me.lblMonthJL96)
        Me.TabPage1.Controls.Add(Me.lblMonthJL95)
        Me.TabPage1.Controls.Add(Me.lblMonthJL94)
        Me.TabPage1.Controls.Add(Me.lblMonthJL93)
        Me.TabPage1.Controls.Add(Me.lblMonthJL92)
        Me.TabPage1.Controls.Add(Me.lblMonthJL91)
        Me.TabPage1.Controls.Add(Me.lblLastYear9)
        Me.TabPage1.Controls.Add(Me.lblLastYear7)
        Me.TabPage1.Controls.Add(Me.lblMonthJL812)
        Me.TabPage1.Controls.Add(Me.lblMonthJL71)
        Me.TabPage1.Controls.Add(Me.lblMonthJL811)
        Me.TabPage1.Controls.Add(Me.lblMonthJL61)
        Me.TabPage1.Controls.Add(Me.lblMonthJL810)
        Me.TabPage1.Controls.Add(Me.lblMonthJL89)
        Me.TabPage1.Controls.Add(Me.lblMonthJL72)
        Me.TabPage1.Controls.Add(Me.lblMonthJL88)
        Me.TabPage1.Controls.Add(Me.lblMonthJL62)
        Me.TabPage1.Controls.Add(Me.lblMonthJL87)
        Me.TabPage1.Controls.Add(Me.lblMonthJL86)
        Me.TabPage1.Controls.Add(Me.lblMonthJL73)
        Me.TabPage1.Controls.Add(Me.lblMonthJL85)
        Me.TabPage1.Controls.Add(Me.lblMonthJL63)
        Me.TabPage1.Controls.Add(Me.lblMonthJL84)
        Me.TabPage1.Controls.Add(Me.lblMonthJL83)
        Me.TabPage1.Controls.Add(Me.lblMonthJL74)
        Me.TabPage1.Controls.Add(Me.lblMonthJL82)
        Me.TabPage1.Controls.Add(Me.lblMonthJL64)
        Me.TabPage1.Controls.Add(Me.lblMonthJL81)
        Me.TabPage1.Controls.Add(Me.lblLastYear8)
        Me.TabPage1.Controls.Add(Me.lblMonthJL75)
        Me.TabPage1.Controls.Add(Me.lblMonthJL65)
        Me.TabPage1.Controls.Add(Me.lblMonthJL76)
        Me.TabPage1.Controls.Add(Me.lblMonthJL66)
        Me.TabPage1.Controls.Add(Me.lblMonthJL77)
        Me.TabPage1.Controls.Add(Me.lblMonthJL67)
        Me.TabPage1.Controls.Add(Me.lblMonthJL78)
        Me.TabPage1.Controls.Add(Me.lblMonthJL68)
        Me.TabPage1.Controls.Add(Me.lblMonthJL79)
        Me.TabPage1.Controls.Add(Me.lblMonthJL69)
        Me.TabPage1.Controls.Add(Me.lblMonthJL710)
        Me.TabPage1.Controls.Add(Me.lblMonthJL610)
        Me.TabPage1.Controls.Add(Me.lblMonthJL611)
        Me.TabPage1.Controls.Add(Me.lblMonthJL612)
        Me.TabPage1.Controls.Add(Me.lblMonthJL711)
        Me.TabPage1.Controls.Add(Me.lblMonthJL712)
        Me.TabPage1.Controls.Add(Me.lblLastYear6)
        Me.TabPage1.Controls.Add(Me.lblMonthJL512)
        Me.TabPage1.Controls.Add(Me.lblMonthJL511)
        Me.TabPage1.Controls.Add(Me.lblMonthJL510)
        Me.TabPage1.Controls.Add(Me.lblMonthJL59)
        Me.TabPage1.Controls.Add(Me.lblMonthJL58)
        Me.TabPage1.Controls.Add(Me.lblMonthJL57)
        Me.TabPage1.Controls.Add(Me.lblMonthJL56)
        Me.TabPage1.Controls.Add(Me.lblMonthJL55)
        Me.TabPage1.Controls.Add(Me.lblMonthJL54)
        Me.TabPage1.Controls.Add(Me.lblMonthJL53)
        Me.TabPage1.Controls.Add(Me.lblMonthJL52)
        Me.TabPage1.Controls.Add(Me.lblMonthJL51)
        Me.TabPage1.Controls.Add(Me.lblLastYear5)
        Me.TabPage1.Controls.Add(Me.lblMonthJL412)
        Me.TabPage1.Controls.Add(Me.lblMonthJL411)
        Me.TabPage1.Controls.Add(Me.lblMonthJL410)
        Me.TabPage1.Controls.Add(Me.lblMonthJL49)
        Me.TabPage1.Controls.Add(Me.lblMonthJL48)
        Me.TabPage1.Controls.Add(Me.lblMonthJL47)
        Me.TabPage1.Controls.Add(Me.lblMonthJL46)
        Me.TabPage1.Controls.Add(Me.lblMonthJL45)
        Me.TabPage1.Controls.Add(Me.lblMonthJL44)
        Me.TabPage1.Controls.Add(Me.lblMonthJL43)
        Me.TabPage1.Controls.Add(Me.lblMonthJL42)
        Me.TabPage1.Controls.Add(Me.lblMonthJL41)
        Me.TabPage1.Controls.Add(Me.lblLastYear4)
        Me.TabPage1.Controls.Add(Me.Label44)
        Me.TabPage1.Controls.Add(Me.lblLastYear1)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Controls.Add(Me.Label7)
        Me.TabPage1.Controls.Add(Me.lblLastYear2)
        Me.TabPage1.Controls.Add(Me.lblMonthJL312)
        Me.TabPage1.Controls.Add(Me.lblMonthJL21)
        Me.TabPage1.Controls.Add(Me.lblMonthJL311)
        Me.TabPage1.Controls.Add(Me.lblMonthJL11)
        Me.TabPage1.Controls.Add(Me.lblMonthJL310)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.lblMonthJL39)
        Me.TabPage1.Controls.Add(Me.lblMonthJL22)
        Me.TabPage1.Controls.Add(Me.lblMonthJL38)
        Me.TabPage1.Controls.Add(Me.lblMonthJL12)
        Me.TabPage1.Controls.Add(Me.lblMonthJL37)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.lblMonthJL36)
        Me.TabPage1.Controls.Add(Me.lblMonthJL23)
        Me.TabPage1.Controls.Add(Me.lblMonthJL35)
        Me.TabPage1.Controls.Add(Me.lblMonthJL13)
        Me.TabPage1.Controls.Add(Me.lblMonthJL34)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.lblMonthJL33)
        Me.TabPage1.Controls.Add(Me.lblMonthJL24)
        Me.TabPage1.Controls.Add(Me.lblMonthJL32)
        Me.TabPage1.Controls.Add(Me.lblMonthJL14)
        Me.TabPage1.Controls.Add(Me.lblMonthJL31)
        Me.TabPage1.Controls.Add(Me.Label21)
        Me.TabPage1.Controls.Add(Me.lblLastYear3)
        Me.TabPage1.Controls.Add(Me.lblMonthJL25)
        Me.TabPage1.Controls.Add(Me.lblMonthJL15)
        Me.TabPage1.Controls.Add(Me.Label24)
        Me.TabPage1.Controls.Add(Me.lblMonthJL26)
        Me.TabPage1.Controls.Add(Me.lblMonthJL16)
        Me.TabPage1.Controls.Add(Me.Label27)
        Me.TabPage1.Controls.Add(Me.lblMonthJL27)
        Me.TabPage1.Controls.Add(Me.lblMonthJL17)
        Me.TabPage1.Controls.Add(Me.Label30)
        Me.TabPage1.Controls.Add(Me.lblMonthJL28)
        Me.TabPage1.Controls.Add(Me.lblMonthJL18)
        Me.TabPage1.Controls.Add(Me.Label33)
        Me.TabPage1.Controls.Add(Me.lblMonthJL29)
        Me.TabPage1.Controls.Add(Me.lblMonthJL19)
        Me.TabPage1.Controls.Add(Me.Label36)
        Me.TabPage1.Controls.Add(Me.lblMonthJL210)
        Me.TabPage1.Controls.Add(Me.lblMonthJL110)
        Me.TabPage1.Controls.Add(Me.lblMonthJL111)
        Me.TabPage1.Controls.Add(Me.Label42)
        Me.TabPage1.Controls.Add(Me.lblMonthJL112)
        Me.TabPage1.Controls.Add(Me.Label41)
        Me.TabPage1.Controls.Add(Me.lblMonthJL211)
        Me.TabPage1.Controls.Add(Me.lblMonthJL212)
        Me.TabPage1.Location = New System.Drawing.Point(4, 32)
        Me.TabPage1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(2)
        Me.TabPage1.Size = New System.Drawing.Size(987, 146)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "  Judgments  "
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'lblMonthJL1012
        '
        Me.lblMonthJL1012.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthJL1012.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthJL1012.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthJL1012.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthJL1012.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthJL1012.Location = New System.Drawing.Point(891, 275)
        Me.lblMonthJL1012.Name = "lblMonthJL1012"
        Me.lblMonthJL1012.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthJL1012.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthJL1012.TabIndex = 1910
        Me.lblMonthJL1012.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthJL1011
        '
        Me.lblMonthJL1011.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthJL1011.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthJL1011.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthJL1011.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthJL1011.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthJL1011.Location = New System.Drawing.Point(814, 275)
        Me.lblMonthJL1011.Name = "lblMonthJL1011"
        Me.lblMonthJL1011.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthJL1011.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthJL1011.TabIndex = 1909
        Me.lblMonthJL1011.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthJL1010
        '
        Me.lblMonthJL1010.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthJL1010.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthJL1010.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblMonthJL1010.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonthJL1010.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblMonthJL1010.Location = New System.Drawing.Point(737, 275)
        Me.lblMonthJL1010.Name = "lblMonthJL1010"
        Me.lblMonthJL1010.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblMonthJL1010.Size = New System.Drawing.Size(72, 19)
        Me.lblMonthJL1010.TabIndex = 1908
        Me.lblMonthJL1010.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblMonthJL109
        '
        Me.lblMonthJL109.BackColor = System.Drawing.SystemColors.Info
        Me.lblMonthJL109.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblMonthJL109.Cursor = System.Windows.Forms.Cursors.Default
    End Sub

End Class
