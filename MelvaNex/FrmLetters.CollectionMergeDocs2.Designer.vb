Partial Class FrmLetters
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Panel50.Controls.Add(Label463)
        Panel50.Controls.Add(Label464)
        Panel50.Controls.Add(Label465)
        Panel50.Controls.Add(Label466)
        Panel50.Controls.Add(Label467)
        Panel50.Controls.Add(Label469)
        Panel50.Controls.Add(Label470)
        Panel50.Controls.Add(Label471)
        Panel50.Controls.Add(Label472)
        Panel50.Controls.Add(Label473)
        Panel50.Controls.Add(txtCMailMerge24)
        Panel50.Controls.Add(txtCMailMerge23)
        Panel50.Controls.Add(Label474)
        Panel50.Controls.Add(txtCMailMerge22)
        Panel50.Controls.Add(txtCMailMerge21)
        Panel50.Controls.Add(txtCMailMerge20)
        Panel50.Controls.Add(txtCMailMerge19)
        Panel50.Controls.Add(txtCMailMerge18)
        Panel50.Controls.Add(txtCMailMerge17)
        Panel50.Controls.Add(txtCMailMerge16)
        Panel50.Controls.Add(Label475)
        Panel50.Controls.Add(txtCMailMerge25)
        Panel50.Controls.Add(Label514)
        Panel50.Controls.Add(Label515)
        Panel50.Location = New System.Drawing.Point(1, 1)
        Panel50.Margin = New System.Windows.Forms.Padding(2)
        Panel50.Name = "Panel50"
        Panel50.Size = New System.Drawing.Size(974, 494)
        Panel50.TabIndex = 1547
        '
        'pnlClientWatchC3
        '
        pnlClientWatchC3.BackgroundImage = My.Resources.Resources.lgrey016
        pnlClientWatchC3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        pnlClientWatchC3.Controls.Add(Label5)
        pnlClientWatchC3.Controls.Add(lnkClientWatchC3)
        pnlClientWatchC3.Location = New System.Drawing.Point(416, 63)
        pnlClientWatchC3.Name = "pnlClientWatchC3"
        pnlClientWatchC3.Size = New System.Drawing.Size(541, 329)
        pnlClientWatchC3.TabIndex = 3148
        pnlClientWatchC3.Visible = False
        '
        'Label5
        '
        Label5.BackColor = System.Drawing.Color.Transparent
        Label5.Cursor = System.Windows.Forms.Cursors.Default
        Label5.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label5.ForeColor = System.Drawing.SystemColors.ControlText
        Label5.Location = New System.Drawing.Point(169, 149)
        Label5.Name = "Label5"
        Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label5.Size = New System.Drawing.Size(264, 26)
        Label5.TabIndex = 3055
        Label5.Text = "Feature Comming Soon"
        Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnkClientWatchC3
        '
        lnkClientWatchC3.AutoSize = True
        lnkClientWatchC3.BackColor = System.Drawing.Color.Transparent
        lnkClientWatchC3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        lnkClientWatchC3.LinkColor = System.Drawing.Color.Red
        lnkClientWatchC3.Location = New System.Drawing.Point(484, 11)
        lnkClientWatchC3.Name = "lnkClientWatchC3"
        lnkClientWatchC3.Size = New System.Drawing.Size(48, 16)
        lnkClientWatchC3.TabIndex = 3054
        lnkClientWatchC3.TabStop = True
        lnkClientWatchC3.Tag = ""
        lnkClientWatchC3.Text = "Close"
        '
        'cmdClientWatchC3
        '
        cmdClientWatchC3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdClientWatchC3.Location = New System.Drawing.Point(5, 3)
        cmdClientWatchC3.Name = "cmdClientWatchC3"
        cmdClientWatchC3.Size = New System.Drawing.Size(170, 43)
        cmdClientWatchC3.TabIndex = 3131
        cmdClientWatchC3.TabStop = False
        cmdClientWatchC3.Text = "View ClientWatch 'Notes' For Each Doc"
        cmdClientWatchC3.UseVisualStyleBackColor = True
        '
        'lnkCMergeLink25
        '
        lnkCMergeLink25.AutoSize = True
        lnkCMergeLink25.BackColor = System.Drawing.Color.Transparent
        lnkCMergeLink25.Location = New System.Drawing.Point(888, 362)
        lnkCMergeLink25.Name = "lnkCMergeLink25"
        lnkCMergeLink25.Size = New System.Drawing.Size(60, 13)
        lnkCMergeLink25.TabIndex = 3111
        lnkCMergeLink25.TabStop = True
        lnkCMergeLink25.Text = "Merge Link"
        '
        'cmdCBrowse25
        '
        cmdCBrowse25.AutoSize = True
        cmdCBrowse25.BackColor = System.Drawing.SystemColors.Control
        cmdCBrowse25.Cursor = System.Windows.Forms.Cursors.Default
        cmdCBrowse25.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdCBrowse25.ForeColor = System.Drawing.SystemColors.ControlText
        cmdCBrowse25.Location = New System.Drawing.Point(800, 357)
        cmdCBrowse25.Name = "cmdCBrowse25"
        cmdCBrowse25.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdCBrowse25.Size = New System.Drawing.Size(77, 26)
        cmdCBrowse25.TabIndex = 3110
        cmdCBrowse25.Text = "Browse"
        cmdCBrowse25.UseVisualStyleBackColor = True
        '
        'lnkCMergeLink24
        '
        lnkCMergeLink24.AutoSize = True
        lnkCMergeLink24.BackColor = System.Drawing.Color.Transparent
        lnkCMergeLink24.Location = New System.Drawing.Point(888, 336)
        lnkCMergeLink24.Name = "lnkCMergeLink24"
        lnkCMergeLink24.Size = New System.Drawing.Size(60, 13)
        lnkCMergeLink24.TabIndex = 3109
        lnkCMergeLink24.TabStop = True
        lnkCMergeLink24.Text = "Merge Link"
        '
        'cmdCBrowse24
        '
        cmdCBrowse24.AutoSize = True
        cmdCBrowse24.BackColor = System.Drawing.SystemColors.Control
        cmdCBrowse24.Cursor = System.Windows.Forms.Cursors.Default
        cmdCBrowse24.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdCBrowse24.ForeColor = System.Drawing.SystemColors.ControlText
        cmdCBrowse24.Location = New System.Drawing.Point(800, 331)
        cmdCBrowse24.Name = "cmdCBrowse24"
        cmdCBrowse24.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdCBrowse24.Size = New System.Drawing.Size(77, 26)
        cmdCBrowse24.TabIndex = 3108
        cmdCBrowse24.Text = "Browse"
        cmdCBrowse24.UseVisualStyleBackColor = True
        '
        'lnkCMergeLink23
        '
        lnkCMergeLink23.AutoSize = True
        lnkCMergeLink23.BackColor = System.Drawing.Color.Transparent
        lnkCMergeLink23.Location = New System.Drawing.Point(888, 310)
        lnkCMergeLink23.Name = "lnkCMergeLink23"
        lnkCMergeLink23.Size = New System.Drawing.Size(60, 13)
        lnkCMergeLink23.TabIndex = 3107
        lnkCMergeLink23.TabStop = True
        lnkCMergeLink23.Text = "Merge Link"
        '
        'cmdCBrowse23
        '
        cmdCBrowse23.AutoSize = True
        cmdCBrowse23.BackColor = System.Drawing.SystemColors.Control
        cmdCBrowse23.Cursor = System.Windows.Forms.Cursors.Default
        cmdCBrowse23.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdCBrowse23.ForeColor = System.Drawing.SystemColors.ControlText
        cmdCBrowse23.Location = New System.Drawing.Point(800, 306)
        cmdCBrowse23.Name = "cmdCBrowse23"
        cmdCBrowse23.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdCBrowse23.Size = New System.Drawing.Size(77, 26)
        cmdCBrowse23.TabIndex = 3106
        cmdCBrowse23.Text = "Browse"
        cmdCBrowse23.UseVisualStyleBackColor = True
        '
        'lnkCMergeLink22
        '
        lnkCMergeLink22.AutoSize = True
        lnkCMergeLink22.BackColor = System.Drawing.Color.Transparent
        lnkCMergeLink22.Location = New System.Drawing.Point(888, 285)
        lnkCMergeLink22.Name = "lnkCMergeLink22"
        lnkCMergeLink22.Size = New System.Drawing.Size(60, 13)
        lnkCMergeLink22.TabIndex = 3105
        lnkCMergeLink22.TabStop = True
        lnkCMergeLink22.Text = "Merge Link"
        '
        'cmdCBrowse22
        '
        cmdCBrowse22.AutoSize = True
        cmdCBrowse22.BackColor = System.Drawing.SystemColors.Control
        cmdCBrowse22.Cursor = System.Windows.Forms.Cursors.Default
        cmdCBrowse22.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdCBrowse22.ForeColor = System.Drawing.SystemColors.ControlText
        cmdCBrowse22.Location = New System.Drawing.Point(800, 280)
        cmdCBrowse22.Name = "cmdCBrowse22"
        cmdCBrowse22.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdCBrowse22.Size = New System.Drawing.Size(77, 26)
        cmdCBrowse22.TabIndex = 3104
        cmdCBrowse22.Text = "Browse"
        cmdCBrowse22.UseVisualStyleBackColor = True
        '
        'lnkCMergeLink21
        '
        lnkCMergeLink21.AutoSize = True
        lnkCMergeLink21.BackColor = System.Drawing.Color.Transparent
        lnkCMergeLink21.Location = New System.Drawing.Point(888, 259)
        lnkCMergeLink21.Name = "lnkCMergeLink21"
        lnkCMergeLink21.Size = New System.Drawing.Size(60, 13)
        lnkCMergeLink21.TabIndex = 3103
        lnkCMergeLink21.TabStop = True
        lnkCMergeLink21.Text = "Merge Link"
        '
        'cmdCBrowse21
        '
        cmdCBrowse21.AutoSize = True
        cmdCBrowse21.BackColor = System.Drawing.SystemColors.Control
        cmdCBrowse21.Cursor = System.Windows.Forms.Cursors.Default
        cmdCBrowse21.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdCBrowse21.ForeColor = System.Drawing.SystemColors.ControlText
        cmdCBrowse21.Location = New System.Drawing.Point(800, 254)
        cmdCBrowse21.Name = "cmdCBrowse21"
        cmdCBrowse21.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdCBrowse21.Size = New System.Drawing.Size(77, 26)
        cmdCBrowse21.TabIndex = 3102
        cmdCBrowse21.Text = "Browse"
        cmdCBrowse21.UseVisualStyleBackColor = True
        '
        'lnkCMergeLink20
        '
        lnkCMergeLink20.AutoSize = True
        lnkCMergeLink20.BackColor = System.Drawing.Color.Transparent
        lnkCMergeLink20.Location = New System.Drawing.Point(888, 234)
        lnkCMergeLink20.Name = "lnkCMergeLink20"
        lnkCMergeLink20.Size = New System.Drawing.Size(60, 13)
        lnkCMergeLink20.TabIndex = 3101
        lnkCMergeLink20.TabStop = True
        lnkCMergeLink20.Text = "Merge Link"
        '
        'cmdCBrowse20
        '
        cmdCBrowse20.AutoSize = True
        cmdCBrowse20.BackColor = System.Drawing.SystemColors.Control
        cmdCBrowse20.Cursor = System.Windows.Forms.Cursors.Default
        cmdCBrowse20.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdCBrowse20.ForeColor = System.Drawing.SystemColors.ControlText
        cmdCBrowse20.Location = New System.Drawing.Point(800, 229)
        cmdCBrowse20.Name = "cmdCBrowse20"
        cmdCBrowse20.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdCBrowse20.Size = New System.Drawing.Size(77, 26)
        cmdCBrowse20.TabIndex = 3100
        cmdCBrowse20.Text = "Browse"
        cmdCBrowse20.UseVisualStyleBackColor = True
        '
        'lnkCMergeLink19
        '
        lnkCMergeLink19.AutoSize = True
        lnkCMergeLink19.BackColor = System.Drawing.Color.Transparent
        lnkCMergeLink19.Location = New System.Drawing.Point(888, 208)
        lnkCMergeLink19.Name = "lnkCMergeLink19"
        lnkCMergeLink19.Size = New System.Drawing.Size(60, 13)
        lnkCMergeLink19.TabIndex = 3099
        lnkCMergeLink19.TabStop = True
        lnkCMergeLink19.Text = "Merge Link"
        '
        'cmdCBrowse19
        '
        cmdCBrowse19.AutoSize = True
        cmdCBrowse19.BackColor = System.Drawing.SystemColors.Control
        cmdCBrowse19.Cursor = System.Windows.Forms.Cursors.Default
        cmdCBrowse19.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdCBrowse19.ForeColor = System.Drawing.SystemColors.ControlText
        cmdCBrowse19.Location = New System.Drawing.Point(800, 203)
        cmdCBrowse19.Name = "cmdCBrowse19"
        cmdCBrowse19.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdCBrowse19.Size = New System.Drawing.Size(77, 26)
        cmdCBrowse19.TabIndex = 3098
        cmdCBrowse19.Text = "Browse"
        cmdCBrowse19.UseVisualStyleBackColor = True
        '
        'lnkCMergeLink18
        '
        lnkCMergeLink18.AutoSize = True
        lnkCMergeLink18.BackColor = System.Drawing.Color.Transparent
        lnkCMergeLink18.Location = New System.Drawing.Point(888, 182)
        lnkCMergeLink18.Name = "lnkCMergeLink18"
        lnkCMergeLink18.Size = New System.Drawing.Size(60, 13)
        lnkCMergeLink18.TabIndex = 3097
        lnkCMergeLink18.TabStop = True
        lnkCMergeLink18.Text = "Merge Link"
        '
        'cmdCBrowse18
        '
        cmdCBrowse18.AutoSize = True
        cmdCBrowse18.BackColor = System.Drawing.SystemColors.Control
        cmdCBrowse18.Cursor = System.Windows.Forms.Cursors.Default
        cmdCBrowse18.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdCBrowse18.ForeColor = System.Drawing.SystemColors.ControlText
        cmdCBrowse18.Location = New System.Drawing.Point(800, 178)
        cmdCBrowse18.Name = "cmdCBrowse18"
        cmdCBrowse18.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdCBrowse18.Size = New System.Drawing.Size(77, 26)
        cmdCBrowse18.TabIndex = 3096
        cmdCBrowse18.Text = "Browse"
        cmdCBrowse18.UseVisualStyleBackColor = True
        '
        'lnkCMergeLink17
        '
        lnkCMergeLink17.AutoSize = True
        lnkCMergeLink17.BackColor = System.Drawing.Color.Transparent
        lnkCMergeLink17.Location = New System.Drawing.Point(888, 157)
        lnkCMergeLink17.Name = "lnkCMergeLink17"
        lnkCMergeLink17.Size = New System.Drawing.Size(60, 13)
        lnkCMergeLink17.TabIndex = 3095
        lnkCMergeLink17.TabStop = True
        lnkCMergeLink17.Text = "Merge Link"
        '
        'cmdCBrowse17
        '
        cmdCBrowse17.AutoSize = True
        cmdCBrowse17.BackColor = System.Drawing.SystemColors.Control
        cmdCBrowse17.Cursor = System.Windows.Forms.Cursors.Default
        cmdCBrowse17.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdCBrowse17.ForeColor = System.Drawing.SystemColors.ControlText
        cmdCBrowse17.Location = New System.Drawing.Point(800, 152)
        cmdCBrowse17.Name = "cmdCBrowse17"
        cmdCBrowse17.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdCBrowse17.Size = New System.Drawing.Size(77, 26)
        cmdCBrowse17.TabIndex = 3094
        cmdCBrowse17.Text = "Browse"
        cmdCBrowse17.UseVisualStyleBackColor = True
        '
        'lnkCMergeLink16
        '
        lnkCMergeLink16.AutoSize = True
        lnkCMergeLink16.BackColor = System.Drawing.Color.Transparent
        lnkCMergeLink16.Location = New System.Drawing.Point(888, 131)
        lnkCMergeLink16.Name = "lnkCMergeLink16"
        lnkCMergeLink16.Size = New System.Drawing.Size(60, 13)
        lnkCMergeLink16.TabIndex = 3093
        lnkCMergeLink16.TabStop = True
        lnkCMergeLink16.Text = "Merge Link"
        '
        'cmdCBrowse16
        '
        cmdCBrowse16.AutoSize = True
        cmdCBrowse16.BackColor = System.Drawing.SystemColors.Control
        cmdCBrowse16.Cursor = System.Windows.Forms.Cursors.Default
        cmdCBrowse16.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdCBrowse16.ForeColor = System.Drawing.SystemColors.ControlText
        cmdCBrowse16.Location = New System.Drawing.Point(800, 126)
        cmdCBrowse16.Name = "cmdCBrowse16"
        cmdCBrowse16.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdCBrowse16.Size = New System.Drawing.Size(77, 26)
        cmdCBrowse16.TabIndex = 3092
        cmdCBrowse16.Text = "Browse"
        cmdCBrowse16.UseVisualStyleBackColor = True
        '
        'txtCMailMergePath25
        '
        txtCMailMergePath25.AcceptsReturn = True
        txtCMailMergePath25.BackColor = System.Drawing.SystemColors.Info
        txtCMailMergePath25.Cursor = System.Windows.Forms.Cursors.IBeam
        txtCMailMergePath25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCMailMergePath25.ForeColor = System.Drawing.SystemColors.WindowText
        txtCMailMergePath25.Location = New System.Drawing.Point(380, 358)
        txtCMailMergePath25.MaxLength = 0
        txtCMailMergePath25.Name = "txtCMailMergePath25"
        txtCMailMergePath25.ReadOnly = True
        txtCMailMergePath25.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtCMailMergePath25.Size = New System.Drawing.Size(414, 22)
        txtCMailMergePath25.TabIndex = 3086
        txtCMailMergePath25.TabStop = False
        '
        'txtCMailMergePath24
        '
        txtCMailMergePath24.AcceptsReturn = True
        txtCMailMergePath24.BackColor = System.Drawing.SystemColors.Info
        txtCMailMergePath24.Cursor = System.Windows.Forms.Cursors.IBeam
        txtCMailMergePath24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCMailMergePath24.ForeColor = System.Drawing.SystemColors.WindowText
        txtCMailMergePath24.Location = New System.Drawing.Point(380, 333)
        txtCMailMergePath24.MaxLength = 0
        txtCMailMergePath24.Name = "txtCMailMergePath24"
        txtCMailMergePath24.ReadOnly = True
        txtCMailMergePath24.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtCMailMergePath24.Size = New System.Drawing.Size(414, 22)
        txtCMailMergePath24.TabIndex = 3085
        txtCMailMergePath24.TabStop = False
        '
        'txtCMailMergePath23
        '
        txtCMailMergePath23.AcceptsReturn = True
        txtCMailMergePath23.BackColor = System.Drawing.SystemColors.Info
        txtCMailMergePath23.Cursor = System.Windows.Forms.Cursors.IBeam
        txtCMailMergePath23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCMailMergePath23.ForeColor = System.Drawing.SystemColors.WindowText
        txtCMailMergePath23.Location = New System.Drawing.Point(380, 307)
        txtCMailMergePath23.MaxLength = 0
        txtCMailMergePath23.Name = "txtCMailMergePath23"
        txtCMailMergePath23.ReadOnly = True
        txtCMailMergePath23.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtCMailMergePath23.Size = New System.Drawing.Size(414, 22)
        txtCMailMergePath23.TabIndex = 3084
        txtCMailMergePath23.TabStop = False
        '
        'txtCMailMergePath22
        '
        txtCMailMergePath22.AcceptsReturn = True
        txtCMailMergePath22.BackColor = System.Drawing.SystemColors.Info
        txtCMailMergePath22.Cursor = System.Windows.Forms.Cursors.IBeam
        txtCMailMergePath22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCMailMergePath22.ForeColor = System.Drawing.SystemColors.WindowText
        txtCMailMergePath22.Location = New System.Drawing.Point(380, 282)
        txtCMailMergePath22.MaxLength = 0
        txtCMailMergePath22.Name = "txtCMailMergePath22"
        txtCMailMergePath22.ReadOnly = True
        txtCMailMergePath22.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtCMailMergePath22.Size = New System.Drawing.Size(414, 22)
        txtCMailMergePath22.TabIndex = 3083
        txtCMailMergePath22.TabStop = False
        '
        'txtCMailMergePath21
        '
        txtCMailMergePath21.AcceptsReturn = True
        txtCMailMergePath21.BackColor = System.Drawing.SystemColors.Info
        txtCMailMergePath21.Cursor = System.Windows.Forms.Cursors.IBeam
        txtCMailMergePath21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCMailMergePath21.ForeColor = System.Drawing.SystemColors.WindowText
        txtCMailMergePath21.Location = New System.Drawing.Point(380, 256)
        txtCMailMergePath21.MaxLength = 0
        txtCMailMergePath21.Name = "txtCMailMergePath21"
        txtCMailMergePath21.ReadOnly = True
        txtCMailMergePath21.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtCMailMergePath21.Size = New System.Drawing.Size(414, 22)
        txtCMailMergePath21.TabIndex = 3082
        txtCMailMergePath21.TabStop = False
        '
        'txtCMailMergePath20
        '
        txtCMailMergePath20.AcceptsReturn = True
        txtCMailMergePath20.BackColor = System.Drawing.SystemColors.Info
        txtCMailMergePath20.Cursor = System.Windows.Forms.Cursors.IBeam
        txtCMailMergePath20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCMailMergePath20.ForeColor = System.Drawing.SystemColors.WindowText
        txtCMailMergePath20.Location = New System.Drawing.Point(380, 230)
        txtCMailMergePath20.MaxLength = 0
        txtCMailMergePath20.Name = "txtCMailMergePath20"
        txtCMailMergePath20.ReadOnly = True
        txtCMailMergePath20.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtCMailMergePath20.Size = New System.Drawing.Size(414, 22)
        txtCMailMergePath20.TabIndex = 3081
        txtCMailMergePath20.TabStop = False
        '
        'txtCMailMergePath19
        '
        txtCMailMergePath19.AcceptsReturn = True
        txtCMailMergePath19.BackColor = System.Drawing.SystemColors.Info
        txtCMailMergePath19.Cursor = System.Windows.Forms.Cursors.IBeam
        txtCMailMergePath19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCMailMergePath19.ForeColor = System.Drawing.SystemColors.WindowText
        txtCMailMergePath19.Location = New System.Drawing.Point(380, 205)
        txtCMailMergePath19.MaxLength = 0
        txtCMailMergePath19.Name = "txtCMailMergePath19"
        txtCMailMergePath19.ReadOnly = True
        txtCMailMergePath19.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtCMailMergePath19.Size = New System.Drawing.Size(414, 22)
        txtCMailMergePath19.TabIndex = 3080
        txtCMailMergePath19.TabStop = False
        '
        'txtCMailMergePath18
        '
        txtCMailMergePath18.AcceptsReturn = True
        txtCMailMergePath18.BackColor = System.Drawing.SystemColors.Info
        txtCMailMergePath18.Cursor = System.Windows.Forms.Cursors.IBeam
        txtCMailMergePath18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCMailMergePath18.ForeColor = System.Drawing.SystemColors.WindowText
        txtCMailMergePath18.Location = New System.Drawing.Point(380, 179)
        txtCMailMergePath18.MaxLength = 0
        txtCMailMergePath18.Name = "txtCMailMergePath18"
        txtCMailMergePath18.ReadOnly = True
        txtCMailMergePath18.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtCMailMergePath18.Size = New System.Drawing.Size(414, 22)
        txtCMailMergePath18.TabIndex = 3079
        txtCMailMergePath18.TabStop = False
        '
        'txtCMailMergePath17
        '
        txtCMailMergePath17.AcceptsReturn = True
        txtCMailMergePath17.BackColor = System.Drawing.SystemColors.Info
        txtCMailMergePath17.Cursor = System.Windows.Forms.Cursors.IBeam
        txtCMailMergePath17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCMailMergePath17.ForeColor = System.Drawing.SystemColors.WindowText
        txtCMailMergePath17.Location = New System.Drawing.Point(380, 154)
        txtCMailMergePath17.MaxLength = 0
        txtCMailMergePath17.Name = "txtCMailMergePath17"
        txtCMailMergePath17.ReadOnly = True
        txtCMailMergePath17.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtCMailMergePath17.Size = New System.Drawing.Size(414, 22)
        txtCMailMergePath17.TabIndex = 3078
        txtCMailMergePath17.TabStop = False
        '
        'txtCMailMergePath16
        '
        txtCMailMergePath16.AcceptsReturn = True
        txtCMailMergePath16.BackColor = System.Drawing.SystemColors.Info
        txtCMailMergePath16.Cursor = System.Windows.Forms.Cursors.IBeam
        txtCMailMergePath16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCMailMergePath16.ForeColor = System.Drawing.SystemColors.WindowText
        txtCMailMergePath16.Location = New System.Drawing.Point(380, 128)
        txtCMailMergePath16.MaxLength = 0
        txtCMailMergePath16.Name = "txtCMailMergePath16"
        txtCMailMergePath16.ReadOnly = True
        txtCMailMergePath16.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtCMailMergePath16.Size = New System.Drawing.Size(414, 22)
        txtCMailMergePath16.TabIndex = 3077
        txtCMailMergePath16.TabStop = False
        '
        'lnkCMergeLink15
        '
        lnkCMergeLink15.AutoSize = True
        lnkCMergeLink15.BackColor = System.Drawing.Color.Transparent
        lnkCMergeLink15.Location = New System.Drawing.Point(888, 106)
        lnkCMergeLink15.Name = "lnkCMergeLink15"
        lnkCMergeLink15.Size = New System.Drawing.Size(60, 13)
        lnkCMergeLink15.TabIndex = 3076
        lnkCMergeLink15.TabStop = True
        lnkCMergeLink15.Text = "Merge Link"
        '
        'txtCMailMergePath15
        '
        txtCMailMergePath15.AcceptsReturn = True
        txtCMailMergePath15.BackColor = System.Drawing.SystemColors.Info
        txtCMailMergePath15.Cursor = System.Windows.Forms.Cursors.IBeam
        txtCMailMergePath15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCMailMergePath15.ForeColor = System.Drawing.SystemColors.WindowText
        txtCMailMergePath15.Location = New System.Drawing.Point(380, 102)
        txtCMailMergePath15.MaxLength = 0
        txtCMailMergePath15.Name = "txtCMailMergePath15"
        txtCMailMergePath15.ReadOnly = True
        txtCMailMergePath15.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtCMailMergePath15.Size = New System.Drawing.Size(414, 22)
        txtCMailMergePath15.TabIndex = 3075
        txtCMailMergePath15.TabStop = False
        '
        'cmdCBrowse15
        '
        cmdCBrowse15.AutoSize = True
        cmdCBrowse15.BackColor = System.Drawing.SystemColors.Control
        cmdCBrowse15.Cursor = System.Windows.Forms.Cursors.Default
        cmdCBrowse15.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        cmdCBrowse15.ForeColor = System.Drawing.SystemColors.ControlText
        cmdCBrowse15.Location = New System.Drawing.Point(800, 101)
        cmdCBrowse15.Name = "cmdCBrowse15"
        cmdCBrowse15.RightToLeft = System.Windows.Forms.RightToLeft.No
        cmdCBrowse15.Size = New System.Drawing.Size(77, 26)
        cmdCBrowse15.TabIndex = 3074
        cmdCBrowse15.Text = "Browse"
        cmdCBrowse15.UseVisualStyleBackColor = True
        '
        'txtCMailMerge15
        '
        txtCMailMerge15.AcceptsReturn = True
        txtCMailMerge15.BackColor = System.Drawing.SystemColors.Window
        txtCMailMerge15.Cursor = System.Windows.Forms.Cursors.IBeam
        txtCMailMerge15.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCMailMerge15.ForeColor = System.Drawing.SystemColors.WindowText
        txtCMailMerge15.Location = New System.Drawing.Point(102, 102)
        txtCMailMerge15.MaxLength = 28
        txtCMailMerge15.Name = "txtCMailMerge15"
        txtCMailMerge15.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtCMailMerge15.Size = New System.Drawing.Size(265, 22)
        txtCMailMerge15.TabIndex = 0
        '
        'Label458
        '
        Label458.BackColor = System.Drawing.Color.Transparent
        Label458.Cursor = System.Windows.Forms.Cursors.Default
        Label458.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label458.ForeColor = System.Drawing.SystemColors.ControlText
        Label458.Location = New System.Drawing.Point(10, 208)
        Label458.Name = "Label458"
        Label458.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label458.Size = New System.Drawing.Size(88, 17)
        Label458.TabIndex = 396
        Label458.Text = "Document 19:"
        Label458.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label459
        '
        Label459.BackColor = System.Drawing.Color.Transparent
        Label459.Cursor = System.Windows.Forms.Cursors.Default
        Label459.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label459.ForeColor = System.Drawing.SystemColors.ControlText
        Label459.Location = New System.Drawing.Point(102, 69)
        Label459.Name = "Label459"
        Label459.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label459.Size = New System.Drawing.Size(199, 26)
        Label459.TabIndex = 389
        Label459.Text = "Document Name"
        Label459.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label460
        '
        Label460.BackColor = System.Drawing.Color.Transparent
        Label460.Cursor = System.Windows.Forms.Cursors.Default
        Label460.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label460.ForeColor = System.Drawing.SystemColors.ControlText
        Label460.Location = New System.Drawing.Point(10, 336)
        Label460.Name = "Label460"
        Label460.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label460.Size = New System.Drawing.Size(88, 17)
        Label460.TabIndex = 391
        Label460.Text = "Document 24:"
        Label460.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label461
        '
        Label461.BackColor = System.Drawing.Color.Transparent
        Label461.Cursor = System.Windows.Forms.Cursors.Default
        Label461.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label461.ForeColor = System.Drawing.SystemColors.ControlText
        Label461.Location = New System.Drawing.Point(10, 310)
        Label461.Name = "Label461"
        Label461.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label461.Size = New System.Drawing.Size(88, 17)
        Label461.TabIndex = 392
        Label461.Text = "Document 23:"
        Label461.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label463
        '
        Label463.BackColor = System.Drawing.Color.Transparent
        Label463.Cursor = System.Windows.Forms.Cursors.Default
        Label463.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label463.ForeColor = System.Drawing.SystemColors.ControlText
        Label463.Location = New System.Drawing.Point(10, 285)
        Label463.Name = "Label463"
        Label463.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label463.Size = New System.Drawing.Size(88, 17)
        Label463.TabIndex = 393
        Label463.Text = "Document 22:"
        Label463.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label464
        '
        Label464.BackColor = System.Drawing.Color.Transparent
        Label464.Cursor = System.Windows.Forms.Cursors.Default
        Label464.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label464.ForeColor = System.Drawing.SystemColors.ControlText
        Label464.Location = New System.Drawing.Point(10, 259)
        Label464.Name = "Label464"
        Label464.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label464.Size = New System.Drawing.Size(88, 17)
        Label464.TabIndex = 394
        Label464.Text = "Document 21:"
        Label464.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label465
        '
        Label465.BackColor = System.Drawing.Color.Transparent
        Label465.Cursor = System.Windows.Forms.Cursors.Default
        Label465.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label465.ForeColor = System.Drawing.SystemColors.ControlText
        Label465.Location = New System.Drawing.Point(10, 234)
        Label465.Name = "Label465"
        Label465.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label465.Size = New System.Drawing.Size(88, 17)
        Label465.TabIndex = 395
        Label465.Text = "Document 20:"
        Label465.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label466
        '
        Label466.BackColor = System.Drawing.Color.Transparent
        Label466.Cursor = System.Windows.Forms.Cursors.Default
        Label466.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label466.ForeColor = System.Drawing.SystemColors.ControlText
        Label466.Location = New System.Drawing.Point(10, 182)
        Label466.Name = "Label466"
        Label466.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label466.Size = New System.Drawing.Size(88, 17)
        Label466.TabIndex = 397
        Label466.Text = "Document 18:"
        Label466.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label467
        '
        Label467.BackColor = System.Drawing.Color.Transparent
        Label467.Cursor = System.Windows.Forms.Cursors.Default
        Label467.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label467.ForeColor = System.Drawing.SystemColors.ControlText
        Label467.Location = New System.Drawing.Point(10, 157)
        Label467.Name = "Label467"
        Label467.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label467.Size = New System.Drawing.Size(88, 17)
        Label467.TabIndex = 398
        Label467.Text = "Document 17:"
        Label467.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label469
        '
        Label469.BackColor = System.Drawing.Color.Transparent
        Label469.Cursor = System.Windows.Forms.Cursors.Default
        Label469.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label469.ForeColor = System.Drawing.SystemColors.ControlText
        Label469.Location = New System.Drawing.Point(10, 106)
        Label469.Name = "Label469"
        Label469.Size = New System.Drawing.Size(88, 17)
        Label469.TabIndex = 400
        Label469.Text = "Document 15:"
        Label469.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label470
        '
        Label470.BackColor = System.Drawing.SystemColors.WindowText
        Label470.Location = New System.Drawing.Point(2, 59)
        Label470.Name = "Label470"
        Label470.Size = New System.Drawing.Size(3, 383)
        Label470.TabIndex = 404
        '
        'Label471
        '
        Label471.BackColor = System.Drawing.SystemColors.WindowText
        Label471.Location = New System.Drawing.Point(963, 59)
        Label471.Name = "Label471"
        Label471.Size = New System.Drawing.Size(3, 383)
        Label471.TabIndex = 403
        '
        'Label472
        '
        Label472.BackColor = System.Drawing.SystemColors.WindowText
        Label472.Location = New System.Drawing.Point(2, 59)
        Label472.Name = "Label472"
        Label472.Size = New System.Drawing.Size(964, 3)
        Label472.TabIndex = 402
        '
        'Label473
        '
        Label473.BackColor = System.Drawing.SystemColors.WindowText
        Label473.Location = New System.Drawing.Point(2, 440)
        Label473.Name = "Label473"
        Label473.Size = New System.Drawing.Size(964, 3)
        Label473.TabIndex = 401
        '
        'txtCMailMerge24
        '
        txtCMailMerge24.AcceptsReturn = True
        txtCMailMerge24.BackColor = System.Drawing.SystemColors.Window
        txtCMailMerge24.Cursor = System.Windows.Forms.Cursors.IBeam
        txtCMailMerge24.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCMailMerge24.ForeColor = System.Drawing.SystemColors.WindowText
        txtCMailMerge24.Location = New System.Drawing.Point(102, 333)
        txtCMailMerge24.MaxLength = 28
        txtCMailMerge24.Name = "txtCMailMerge24"
        txtCMailMerge24.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtCMailMerge24.Size = New System.Drawing.Size(265, 22)
        txtCMailMerge24.TabIndex = 9
        '
        'txtCMailMerge23
        '
        txtCMailMerge23.AcceptsReturn = True
        txtCMailMerge23.BackColor = System.Drawing.SystemColors.Window
        txtCMailMerge23.Cursor = System.Windows.Forms.Cursors.IBeam
        txtCMailMerge23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCMailMerge23.ForeColor = System.Drawing.SystemColors.WindowText
        txtCMailMerge23.Location = New System.Drawing.Point(102, 307)
        txtCMailMerge23.MaxLength = 28
        txtCMailMerge23.Name = "txtCMailMerge23"
        txtCMailMerge23.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtCMailMerge23.Size = New System.Drawing.Size(265, 22)
        txtCMailMerge23.TabIndex = 8
        '
        'Label474
        '
        Label474.AutoSize = True
        Label474.BackColor = System.Drawing.Color.Transparent
        Label474.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label474.Location = New System.Drawing.Point(736, 74)
        Label474.Name = "Label474"
        Label474.Size = New System.Drawing.Size(206, 16)
        Label474.TabIndex = 3013
        Label474.Text = "Select Mail Merge Document"
        Label474.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtCMailMerge22
        '
        txtCMailMerge22.AcceptsReturn = True
        txtCMailMerge22.BackColor = System.Drawing.SystemColors.Window
        txtCMailMerge22.Cursor = System.Windows.Forms.Cursors.IBeam
        txtCMailMerge22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCMailMerge22.ForeColor = System.Drawing.SystemColors.WindowText
        txtCMailMerge22.Location = New System.Drawing.Point(102, 282)
        txtCMailMerge22.MaxLength = 28
        txtCMailMerge22.Name = "txtCMailMerge22"
        txtCMailMerge22.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtCMailMerge22.Size = New System.Drawing.Size(265, 22)
        txtCMailMerge22.TabIndex = 7
        '
        'txtCMailMerge21
        '
        txtCMailMerge21.AcceptsReturn = True
        txtCMailMerge21.BackColor = System.Drawing.SystemColors.Window
        txtCMailMerge21.Cursor = System.Windows.Forms.Cursors.IBeam
        txtCMailMerge21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCMailMerge21.ForeColor = System.Drawing.SystemColors.WindowText
        txtCMailMerge21.Location = New System.Drawing.Point(102, 256)
        txtCMailMerge21.MaxLength = 28
        txtCMailMerge21.Name = "txtCMailMerge21"
        txtCMailMerge21.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtCMailMerge21.Size = New System.Drawing.Size(265, 22)
        txtCMailMerge21.TabIndex = 6
        '
        'txtCMailMerge20
        '
        txtCMailMerge20.AcceptsReturn = True
        txtCMailMerge20.BackColor = System.Drawing.SystemColors.Window
        txtCMailMerge20.Cursor = System.Windows.Forms.Cursors.IBeam
        txtCMailMerge20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCMailMerge20.ForeColor = System.Drawing.SystemColors.WindowText
        txtCMailMerge20.Location = New System.Drawing.Point(102, 230)
        txtCMailMerge20.MaxLength = 28
        txtCMailMerge20.Name = "txtCMailMerge20"
        txtCMailMerge20.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtCMailMerge20.Size = New System.Drawing.Size(265, 22)
        txtCMailMerge20.TabIndex = 5
        '
        'txtCMailMerge19
        '
        txtCMailMerge19.AcceptsReturn = True
        txtCMailMerge19.BackColor = System.Drawing.SystemColors.Window
        txtCMailMerge19.Cursor = System.Windows.Forms.Cursors.IBeam
        txtCMailMerge19.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCMailMerge19.ForeColor = System.Drawing.SystemColors.WindowText
        txtCMailMerge19.Location = New System.Drawing.Point(102, 205)
        txtCMailMerge19.MaxLength = 28
        txtCMailMerge19.Name = "txtCMailMerge19"
        txtCMailMerge19.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtCMailMerge19.Size = New System.Drawing.Size(265, 22)
        txtCMailMerge19.TabIndex = 4
        '
        'txtCMailMerge18
        '
        txtCMailMerge18.AcceptsReturn = True
        txtCMailMerge18.BackColor = System.Drawing.SystemColors.Window
        txtCMailMerge18.Cursor = System.Windows.Forms.Cursors.IBeam
        txtCMailMerge18.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCMailMerge18.ForeColor = System.Drawing.SystemColors.WindowText
        txtCMailMerge18.Location = New System.Drawing.Point(102, 179)
        txtCMailMerge18.MaxLength = 28
        txtCMailMerge18.Name = "txtCMailMerge18"
        txtCMailMerge18.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtCMailMerge18.Size = New System.Drawing.Size(265, 22)
        txtCMailMerge18.TabIndex = 3
        '
        'txtCMailMerge17
        '
        txtCMailMerge17.AcceptsReturn = True
        txtCMailMerge17.BackColor = System.Drawing.SystemColors.Window
        txtCMailMerge17.Cursor = System.Windows.Forms.Cursors.IBeam
        txtCMailMerge17.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCMailMerge17.ForeColor = System.Drawing.SystemColors.WindowText
        txtCMailMerge17.Location = New System.Drawing.Point(102, 154)
        txtCMailMerge17.MaxLength = 28
        txtCMailMerge17.Name = "txtCMailMerge17"
        txtCMailMerge17.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtCMailMerge17.Size = New System.Drawing.Size(265, 22)
        txtCMailMerge17.TabIndex = 2
        '
        'txtCMailMerge16
        '
        txtCMailMerge16.AcceptsReturn = True
        txtCMailMerge16.BackColor = System.Drawing.SystemColors.Window
        txtCMailMerge16.Cursor = System.Windows.Forms.Cursors.IBeam
        txtCMailMerge16.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCMailMerge16.ForeColor = System.Drawing.SystemColors.WindowText
        txtCMailMerge16.Location = New System.Drawing.Point(102, 128)
        txtCMailMerge16.MaxLength = 28
        txtCMailMerge16.Name = "txtCMailMerge16"
        txtCMailMerge16.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtCMailMerge16.Size = New System.Drawing.Size(265, 22)
        txtCMailMerge16.TabIndex = 1
        '
        'Label475
        '
        Label475.BackColor = System.Drawing.Color.Transparent
        Label475.Cursor = System.Windows.Forms.Cursors.Default
        Label475.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label475.ForeColor = System.Drawing.SystemColors.ControlText
        Label475.Location = New System.Drawing.Point(10, 362)
        Label475.Name = "Label475"
        Label475.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label475.Size = New System.Drawing.Size(88, 17)
        Label475.TabIndex = 408
        Label475.Text = "Document 25:"
        Label475.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCMailMerge25
        '
        txtCMailMerge25.AcceptsReturn = True
        txtCMailMerge25.BackColor = System.Drawing.SystemColors.Window
        txtCMailMerge25.Cursor = System.Windows.Forms.Cursors.IBeam
        txtCMailMerge25.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        txtCMailMerge25.ForeColor = System.Drawing.SystemColors.WindowText
        txtCMailMerge25.Location = New System.Drawing.Point(102, 358)
        txtCMailMerge25.MaxLength = 28
        txtCMailMerge25.Name = "txtCMailMerge25"
        txtCMailMerge25.RightToLeft = System.Windows.Forms.RightToLeft.No
        txtCMailMerge25.Size = New System.Drawing.Size(265, 22)
        txtCMailMerge25.TabIndex = 10
        '
        'Label514
        '
        Label514.BackColor = System.Drawing.Color.Transparent
        Label514.Cursor = System.Windows.Forms.Cursors.Default
        Label514.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label514.ForeColor = System.Drawing.SystemColors.ControlText
        Label514.Location = New System.Drawing.Point(10, 131)
        Label514.Name = "Label514"
        Label514.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label514.Size = New System.Drawing.Size(88, 17)
        Label514.TabIndex = 411
        Label514.Text = "Document 16:"
        Label514.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label515
        '
        Label515.BackColor = System.Drawing.Color.Transparent
        Label515.Cursor = System.Windows.Forms.Cursors.Default
        Label515.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label515.ForeColor = System.Drawing.SystemColors.ControlText
        Label515.Location = New System.Drawing.Point(181, 22)
        Label515.Name = "Label515"
        Label515.RightToLeft = System.Windows.Forms.RightToLeft.No
        Label515.Size = New System.Drawing.Size(786, 34)
        Label515.TabIndex = 388
        Label515.Text = "Names of Scheduled Collection Mail Merge Documents"
        Label515.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label457
        '
        Label457.BackColor = System.Drawing.Color.Blue
        Label457.ForeColor = System.Drawing.Color.Blue
        Label457.Location = New System.Drawing.Point(8, 11)
        Label457.Name = "Label457"
        Label457.Size = New System.Drawing.Size(965, 3)
        Label457.TabIndex = 405
        '
        'TabJudgmentLetters
        '
        TabJudgmentLetters.BackColor = System.Drawing.Color.Transparent
        TabJudgmentLetters.BackgroundImage = My.Resources.Resources.lgrey016
        TabJudgmentLetters.Controls.Add(TabControl4)
        TabJudgmentLetters.Controls.Add(Label468)
        TabJudgmentLetters.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TabJudgmentLetters.Location = New System.Drawing.Point(4, 42)
        TabJudgmentLetters.Name = "TabJudgmentLetters"
        TabJudgmentLetters.Size = New System.Drawing.Size(978, 569)
        TabJudgmentLetters.TabIndex = 1
        TabJudgmentLetters.Text = "  Judgment Letters  "
        TabJudgmentLetters.UseVisualStyleBackColor = True
        '
        'TabControl4
        '
        TabControl4.Appearance = System.Windows.Forms.TabAppearance.Buttons
        TabControl4.Controls.Add(TabPage2)
        TabControl4.Controls.Add(TabPage7)
        TabControl4.Controls.Add(TabPage8)
        TabControl4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TabControl4.Location = New System.Drawing.Point(1, 21)
        TabControl4.Margin = New System.Windows.Forms.Padding(2)
        TabControl4.Name = "TabControl4"
        TabControl4.SelectedIndex = 0
        TabControl4.Size = New System.Drawing.Size(978, 496)
        TabControl4.TabIndex = 740
        '
        'TabPage2
        '
        TabPage2.Controls.Add(Panel47)
        TabPage2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TabPage2.Location = New System.Drawing.Point(4, 28)
        TabPage2.Margin = New System.Windows.Forms.Padding(2)
        TabPage2.Name = "TabPage2"
        TabPage2.Padding = New System.Windows.Forms.Padding(2)
        TabPage2.Size = New System.Drawing.Size(970, 464)
        TabPage2.TabIndex = 0
        TabPage2.Text = "  Scheduled Judgment Letters  "
        TabPage2.UseVisualStyleBackColor = True
        '
        'Panel47
        '
        Panel47.BackgroundImage = My.Resources.Resources.lgrey016
        Panel47.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel47.Controls.Add(cmdClientWatchJ1)
        Panel47.Controls.Add(txtNameJAmount9)
        Panel47.Controls.Add(txtNameJAmount3)
        Panel47.Controls.Add(txtNameJAmount4)
        Panel47.Controls.Add(txtNameJAmount5)
        Panel47.Controls.Add(txtNameJAmount6)
        Panel47.Controls.Add(txtNameJAmount7)
        Panel47.Controls.Add(txtNameJAmount8)
        Panel47.Controls.Add(txtNameJAmount10)
        Panel47.Controls.Add(txtNameJAmount11)
        Panel47.Controls.Add(Label73)
        Panel47.Controls.Add(chkScheduledJ12)
        Panel47.Controls.Add(Label212)
        Panel47.Controls.Add(Label107)
        Panel47.Controls.Add(Label213)
        Panel47.Controls.Add(txtPathJ1)
        Panel47.Controls.Add(chkScheduledJ1)
        Panel47.Controls.Add(Label192)
        Panel47.Controls.Add(chkScheduledJ4)
        Panel47.Controls.Add(Label191)
        Panel47.Controls.Add(chkScheduledJ5)
        Panel47.Controls.Add(Label190)
        Panel47.Controls.Add(chkScheduledJ6)
        Panel47.Controls.Add(Label189)
        Panel47.Controls.Add(chkScheduledJ7)
        Panel47.Controls.Add(Label188)
        Panel47.Controls.Add(chkScheduledJ8)
        Panel47.Controls.Add(Label187)
        Panel47.Controls.Add(chkScheduledJ9)
        Panel47.Controls.Add(Label186)
        Panel47.Controls.Add(chkScheduledJ10)
        Panel47.Controls.Add(Label185)
        Panel47.Controls.Add(chkScheduledJ11)
        Panel47.Controls.Add(Label184)
        Panel47.Controls.Add(chkScheduledJ3)
        Panel47.Controls.Add(Label183)
        Panel47.Controls.Add(chkScheduledJ2)
        Panel47.Controls.Add(Label182)
        Panel47.Controls.Add(txtPathJ13)
        Panel47.Controls.Add(txtNameJ10)
        Panel47.Controls.Add(Label327)
        Panel47.Controls.Add(txtNameJ3)
        Panel47.Controls.Add(LinkCboJ13)
        Panel47.Controls.Add(txtNameJ2)
        Panel47.Controls.Add(cboJ13)
        Panel47.Controls.Add(txtNameJ9)
        Panel47.Controls.Add(linkLetter3)
        Panel47.Controls.Add(txtNameJ8)
        Panel47.Controls.Add(LinkCboJ2)
        Panel47.Controls.Add(txtNameJ7)
        Panel47.Controls.Add(LinkCboJ3)
        Panel47.Controls.Add(txtNameJ6)
        Panel47.Controls.Add(LinkCboJ4)
        Panel47.Controls.Add(txtNameJ5)
        Panel47.Controls.Add(LinkCboJ5)
        Panel47.Controls.Add(txtNameJ4)
        Panel47.Controls.Add(LinkCboJ6)
        Panel47.Controls.Add(Label179)
        Panel47.Controls.Add(LinkCboJ7)
        Panel47.Controls.Add(txtNameJ11)
        Panel47.Controls.Add(Label36)
        Panel47.Controls.Add(txtPathJ11)
        Panel47.Controls.Add(lblDemandJ)
        Panel47.Controls.Add(LinkCboJ8)
        Panel47.Controls.Add(chkActivateJ10)
        Panel47.Controls.Add(txtPathJ9)
        Panel47.Controls.Add(chkActivateJ9)
        Panel47.Controls.Add(LinkCboJ9)
        Panel47.Controls.Add(chkActivateJ8)
        Panel47.Controls.Add(txtPathJ7)
        Panel47.Controls.Add(chkActivateJ7)
        Panel47.Controls.Add(LinkCboJ10)
        Panel47.Controls.Add(chkActivateJ6)
        Panel47.Controls.Add(txtPathJ5)
        Panel47.Controls.Add(chkActivateJ5)
        Panel47.Controls.Add(LinkCboJ11)
        Panel47.Controls.Add(chkActivateJ4)
        Panel47.Controls.Add(txtPathJ3)
        Panel47.Controls.Add(chkActivateJ3)
        Panel47.Controls.Add(LinkCboJ12)
        Panel47.Controls.Add(chkActivateJ2)
        Panel47.Controls.Add(LinkCboJ1)
        Panel47.Controls.Add(chkActivateJ11)
        Panel47.Controls.Add(cboJ1)
        Panel47.Controls.Add(Label104)
        Panel47.Controls.Add(cboJ2)
        Panel47.Controls.Add(Label106)
        Panel47.Controls.Add(cboJ3)
        Panel47.Controls.Add(txtDaysJ12)
        Panel47.Controls.Add(cboJ4)
        Panel47.Controls.Add(txtDaysJ11)
        Panel47.Controls.Add(cboJ5)
        Panel47.Controls.Add(txtDaysJ10)
        Panel47.Controls.Add(cboJ6)
        Panel47.Controls.Add(txtDaysJ9)
        Panel47.Controls.Add(cboJ7)
        Panel47.Controls.Add(txtDaysJ8)
        Panel47.Controls.Add(cboJ8)
        Panel47.Controls.Add(txtDaysJ7)
        Panel47.Controls.Add(cboJ9)
        Panel47.Controls.Add(txtDaysJ6)
        Panel47.Controls.Add(cboJ10)
        Panel47.Controls.Add(txtDaysJ5)
        Panel47.Controls.Add(cboJ11)
        Panel47.Controls.Add(txtDaysJ4)
        Panel47.Controls.Add(cboJ12)
        Panel47.Controls.Add(txtDaysJ3)
        Panel47.Controls.Add(Label137)
        Panel47.Controls.Add(txtDaysJ2)
        Panel47.Controls.Add(txtCopiesJ12)
        Panel47.Controls.Add(lblStatementJ)
        Panel47.Controls.Add(txtCopiesJ11)
        Panel47.Controls.Add(Label215)
        Panel47.Controls.Add(txtCopiesJ10)
        Panel47.Controls.Add(Label214)
        Panel47.Controls.Add(txtCopiesJ9)
        Panel47.Controls.Add(Label223)
        Panel47.Controls.Add(txtCopiesJ8)
        Panel47.Controls.Add(Panel12)
        Panel47.Controls.Add(txtCopiesJ7)
        Panel47.Controls.Add(Label222)
    End Sub

End Class
