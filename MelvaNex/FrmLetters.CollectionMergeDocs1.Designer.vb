Partial Class FrmLetters
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        '
        'Label6
        '
        Me.Label6.TabIndex = 3056
        Me.Label6.Text = "Feature Comming Soon"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnkClientWatchC2
        '
        Me.lnkClientWatchC2.AutoSize = True
        Me.lnkClientWatchC2.BackColor = System.Drawing.Color.Transparent
        Me.lnkClientWatchC2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkClientWatchC2.LinkColor = System.Drawing.Color.Red
        Me.lnkClientWatchC2.Location = New System.Drawing.Point(484, 11)
        Me.lnkClientWatchC2.Name = "lnkClientWatchC2"
        Me.lnkClientWatchC2.Size = New System.Drawing.Size(48, 16)
        Me.lnkClientWatchC2.TabIndex = 3054
        Me.lnkClientWatchC2.TabStop = True
        Me.lnkClientWatchC2.Tag = ""
        Me.lnkClientWatchC2.Text = "Close"
        '
        'cmdClientWatchC2
        '
        Me.cmdClientWatchC2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClientWatchC2.Location = New System.Drawing.Point(5, 3)
        Me.cmdClientWatchC2.Name = "cmdClientWatchC2"
        Me.cmdClientWatchC2.Size = New System.Drawing.Size(170, 43)
        Me.cmdClientWatchC2.TabIndex = 3131
        Me.cmdClientWatchC2.TabStop = False
        Me.cmdClientWatchC2.Text = "View ClientWatch 'Notes' For Each Doc"
        Me.cmdClientWatchC2.UseVisualStyleBackColor = True
        '
        'lnkCMergeLink13
        '
        Me.lnkCMergeLink13.AutoSize = True
        Me.lnkCMergeLink13.BackColor = System.Drawing.Color.Transparent
        Me.lnkCMergeLink13.Location = New System.Drawing.Point(888, 413)
        Me.lnkCMergeLink13.Name = "lnkCMergeLink13"
        Me.lnkCMergeLink13.Size = New System.Drawing.Size(60, 13)
        Me.lnkCMergeLink13.TabIndex = 3117
        Me.lnkCMergeLink13.TabStop = True
        Me.lnkCMergeLink13.Text = "Merge Link"
        '
        'cmdCBrowse13
        '
        Me.cmdCBrowse13.AutoSize = True
        Me.cmdCBrowse13.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCBrowse13.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCBrowse13.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCBrowse13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCBrowse13.Location = New System.Drawing.Point(800, 408)
        Me.cmdCBrowse13.Name = "cmdCBrowse13"
        Me.cmdCBrowse13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCBrowse13.Size = New System.Drawing.Size(77, 26)
        Me.cmdCBrowse13.TabIndex = 3116
        Me.cmdCBrowse13.Text = "Browse"
        Me.cmdCBrowse13.UseVisualStyleBackColor = True
        '
        'lnkCMergeLink14
        '
        Me.lnkCMergeLink14.AutoSize = True
        Me.lnkCMergeLink14.BackColor = System.Drawing.Color.Transparent
        Me.lnkCMergeLink14.Location = New System.Drawing.Point(888, 438)
        Me.lnkCMergeLink14.Name = "lnkCMergeLink14"
        Me.lnkCMergeLink14.Size = New System.Drawing.Size(60, 13)
        Me.lnkCMergeLink14.TabIndex = 3115
        Me.lnkCMergeLink14.TabStop = True
        Me.lnkCMergeLink14.Text = "Merge Link"
        '
        'cmdCBrowse14
        '
        Me.cmdCBrowse14.AutoSize = True
        Me.cmdCBrowse14.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCBrowse14.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCBrowse14.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCBrowse14.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCBrowse14.Location = New System.Drawing.Point(800, 434)
        Me.cmdCBrowse14.Name = "cmdCBrowse14"
        Me.cmdCBrowse14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCBrowse14.Size = New System.Drawing.Size(77, 26)
        Me.cmdCBrowse14.TabIndex = 3114
        Me.cmdCBrowse14.Text = "Browse"
        Me.cmdCBrowse14.UseVisualStyleBackColor = True
        '
        'lnkCMergeLink12
        '
        Me.lnkCMergeLink12.AutoSize = True
        Me.lnkCMergeLink12.BackColor = System.Drawing.Color.Transparent
        Me.lnkCMergeLink12.Location = New System.Drawing.Point(888, 387)
        Me.lnkCMergeLink12.Name = "lnkCMergeLink12"
        Me.lnkCMergeLink12.Size = New System.Drawing.Size(60, 13)
        Me.lnkCMergeLink12.TabIndex = 3113
        Me.lnkCMergeLink12.TabStop = True
        Me.lnkCMergeLink12.Text = "Merge Link"
        '
        'cmdCBrowse12
        '
        Me.cmdCBrowse12.AutoSize = True
        Me.cmdCBrowse12.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCBrowse12.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCBrowse12.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCBrowse12.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCBrowse12.Location = New System.Drawing.Point(800, 382)
        Me.cmdCBrowse12.Name = "cmdCBrowse12"
        Me.cmdCBrowse12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCBrowse12.Size = New System.Drawing.Size(77, 26)
        Me.cmdCBrowse12.TabIndex = 3112
        Me.cmdCBrowse12.Text = "Browse"
        Me.cmdCBrowse12.UseVisualStyleBackColor = True
        '
        'lnkCMergeLink11
        '
        Me.lnkCMergeLink11.AutoSize = True
        Me.lnkCMergeLink11.BackColor = System.Drawing.Color.Transparent
        Me.lnkCMergeLink11.Location = New System.Drawing.Point(888, 362)
        Me.lnkCMergeLink11.Name = "lnkCMergeLink11"
        Me.lnkCMergeLink11.Size = New System.Drawing.Size(60, 13)
        Me.lnkCMergeLink11.TabIndex = 3111
        Me.lnkCMergeLink11.TabStop = True
        Me.lnkCMergeLink11.Text = "Merge Link"
        '
        'cmdCBrowse11
        '
        Me.cmdCBrowse11.AutoSize = True
        Me.cmdCBrowse11.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCBrowse11.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCBrowse11.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCBrowse11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCBrowse11.Location = New System.Drawing.Point(800, 357)
        Me.cmdCBrowse11.Name = "cmdCBrowse11"
        Me.cmdCBrowse11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCBrowse11.Size = New System.Drawing.Size(77, 26)
        Me.cmdCBrowse11.TabIndex = 3110
        Me.cmdCBrowse11.Text = "Browse"
        Me.cmdCBrowse11.UseVisualStyleBackColor = True
        '
        'lnkCMergeLink10
        '
        Me.lnkCMergeLink10.AutoSize = True
        Me.lnkCMergeLink10.BackColor = System.Drawing.Color.Transparent
        Me.lnkCMergeLink10.Location = New System.Drawing.Point(888, 336)
        Me.lnkCMergeLink10.Name = "lnkCMergeLink10"
        Me.lnkCMergeLink10.Size = New System.Drawing.Size(60, 13)
        Me.lnkCMergeLink10.TabIndex = 3109
        Me.lnkCMergeLink10.TabStop = True
        Me.lnkCMergeLink10.Text = "Merge Link"
        '
        'cmdCBrowse10
        '
        Me.cmdCBrowse10.AutoSize = True
        Me.cmdCBrowse10.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCBrowse10.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCBrowse10.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCBrowse10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCBrowse10.Location = New System.Drawing.Point(800, 331)
        Me.cmdCBrowse10.Name = "cmdCBrowse10"
        Me.cmdCBrowse10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCBrowse10.Size = New System.Drawing.Size(77, 26)
        Me.cmdCBrowse10.TabIndex = 3108
        Me.cmdCBrowse10.Text = "Browse"
        Me.cmdCBrowse10.UseVisualStyleBackColor = True
        '
        'lnkCMergeLink09
        '
        Me.lnkCMergeLink09.AutoSize = True
        Me.lnkCMergeLink09.BackColor = System.Drawing.Color.Transparent
        Me.lnkCMergeLink09.Location = New System.Drawing.Point(888, 310)
        Me.lnkCMergeLink09.Name = "lnkCMergeLink09"
        Me.lnkCMergeLink09.Size = New System.Drawing.Size(60, 13)
        Me.lnkCMergeLink09.TabIndex = 3107
        Me.lnkCMergeLink09.TabStop = True
        Me.lnkCMergeLink09.Text = "Merge Link"
        '
        'cmdCBrowse09
        '
        Me.cmdCBrowse09.AutoSize = True
        Me.cmdCBrowse09.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCBrowse09.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCBrowse09.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCBrowse09.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCBrowse09.Location = New System.Drawing.Point(800, 306)
        Me.cmdCBrowse09.Name = "cmdCBrowse09"
        Me.cmdCBrowse09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCBrowse09.Size = New System.Drawing.Size(77, 26)
        Me.cmdCBrowse09.TabIndex = 3106
        Me.cmdCBrowse09.Text = "Browse"
        Me.cmdCBrowse09.UseVisualStyleBackColor = True
        '
        'lnkCMergeLink08
        '
        Me.lnkCMergeLink08.AutoSize = True
        Me.lnkCMergeLink08.BackColor = System.Drawing.Color.Transparent
        Me.lnkCMergeLink08.Location = New System.Drawing.Point(888, 285)
        Me.lnkCMergeLink08.Name = "lnkCMergeLink08"
        Me.lnkCMergeLink08.Size = New System.Drawing.Size(60, 13)
        Me.lnkCMergeLink08.TabIndex = 3105
        Me.lnkCMergeLink08.TabStop = True
        Me.lnkCMergeLink08.Text = "Merge Link"
        '
        'cmdCBrowse08
        '
        Me.cmdCBrowse08.AutoSize = True
        Me.cmdCBrowse08.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCBrowse08.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCBrowse08.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCBrowse08.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCBrowse08.Location = New System.Drawing.Point(800, 280)
        Me.cmdCBrowse08.Name = "cmdCBrowse08"
        Me.cmdCBrowse08.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCBrowse08.Size = New System.Drawing.Size(77, 26)
        Me.cmdCBrowse08.TabIndex = 3104
        Me.cmdCBrowse08.Text = "Browse"
        Me.cmdCBrowse08.UseVisualStyleBackColor = True
        '
        'lnkCMergeLink07
        '
        Me.lnkCMergeLink07.AutoSize = True
        Me.lnkCMergeLink07.BackColor = System.Drawing.Color.Transparent
        Me.lnkCMergeLink07.Location = New System.Drawing.Point(888, 259)
        Me.lnkCMergeLink07.Name = "lnkCMergeLink07"
        Me.lnkCMergeLink07.Size = New System.Drawing.Size(60, 13)
        Me.lnkCMergeLink07.TabIndex = 3103
        Me.lnkCMergeLink07.TabStop = True
        Me.lnkCMergeLink07.Text = "Merge Link"
        '
        'cmdCBrowse07
        '
        Me.cmdCBrowse07.AutoSize = True
        Me.cmdCBrowse07.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCBrowse07.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCBrowse07.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCBrowse07.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCBrowse07.Location = New System.Drawing.Point(800, 254)
        Me.cmdCBrowse07.Name = "cmdCBrowse07"
        Me.cmdCBrowse07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCBrowse07.Size = New System.Drawing.Size(77, 26)
        Me.cmdCBrowse07.TabIndex = 3102
        Me.cmdCBrowse07.Text = "Browse"
        Me.cmdCBrowse07.UseVisualStyleBackColor = True
        '
        'lnkCMergeLink06
        '
        Me.lnkCMergeLink06.AutoSize = True
        Me.lnkCMergeLink06.BackColor = System.Drawing.Color.Transparent
        Me.lnkCMergeLink06.Location = New System.Drawing.Point(888, 234)
        Me.lnkCMergeLink06.Name = "lnkCMergeLink06"
        Me.lnkCMergeLink06.Size = New System.Drawing.Size(60, 13)
        Me.lnkCMergeLink06.TabIndex = 3101
        Me.lnkCMergeLink06.TabStop = True
        Me.lnkCMergeLink06.Text = "Merge Link"
        '
        'cmdCBrowse06
        '
        Me.cmdCBrowse06.AutoSize = True
        Me.cmdCBrowse06.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCBrowse06.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCBrowse06.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCBrowse06.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCBrowse06.Location = New System.Drawing.Point(800, 229)
        Me.cmdCBrowse06.Name = "cmdCBrowse06"
        Me.cmdCBrowse06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCBrowse06.Size = New System.Drawing.Size(77, 26)
        Me.cmdCBrowse06.TabIndex = 3100
        Me.cmdCBrowse06.Text = "Browse"
        Me.cmdCBrowse06.UseVisualStyleBackColor = True
        '
        'lnkCMergeLink05
        '
        Me.lnkCMergeLink05.AutoSize = True
        Me.lnkCMergeLink05.BackColor = System.Drawing.Color.Transparent
        Me.lnkCMergeLink05.Location = New System.Drawing.Point(888, 208)
        Me.lnkCMergeLink05.Name = "lnkCMergeLink05"
        Me.lnkCMergeLink05.Size = New System.Drawing.Size(60, 13)
        Me.lnkCMergeLink05.TabIndex = 3099
        Me.lnkCMergeLink05.TabStop = True
        Me.lnkCMergeLink05.Text = "Merge Link"
        '
        'cmdCBrowse05
        '
        Me.cmdCBrowse05.AutoSize = True
        Me.cmdCBrowse05.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCBrowse05.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCBrowse05.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCBrowse05.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCBrowse05.Location = New System.Drawing.Point(800, 203)
        Me.cmdCBrowse05.Name = "cmdCBrowse05"
        Me.cmdCBrowse05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCBrowse05.Size = New System.Drawing.Size(77, 26)
        Me.cmdCBrowse05.TabIndex = 3098
        Me.cmdCBrowse05.Text = "Browse"
        Me.cmdCBrowse05.UseVisualStyleBackColor = True
        '
        'lnkCMergeLink04
        '
        Me.lnkCMergeLink04.AutoSize = True
        Me.lnkCMergeLink04.BackColor = System.Drawing.Color.Transparent
        Me.lnkCMergeLink04.Location = New System.Drawing.Point(888, 182)
        Me.lnkCMergeLink04.Name = "lnkCMergeLink04"
        Me.lnkCMergeLink04.Size = New System.Drawing.Size(60, 13)
        Me.lnkCMergeLink04.TabIndex = 3097
        Me.lnkCMergeLink04.TabStop = True
        Me.lnkCMergeLink04.Text = "Merge Link"
        '
        'cmdCBrowse04
        '
        Me.cmdCBrowse04.AutoSize = True
        Me.cmdCBrowse04.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCBrowse04.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCBrowse04.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCBrowse04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCBrowse04.Location = New System.Drawing.Point(800, 178)
        Me.cmdCBrowse04.Name = "cmdCBrowse04"
        Me.cmdCBrowse04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCBrowse04.Size = New System.Drawing.Size(77, 26)
        Me.cmdCBrowse04.TabIndex = 3096
        Me.cmdCBrowse04.Text = "Browse"
        Me.cmdCBrowse04.UseVisualStyleBackColor = True
        '
        'lnkCMergeLink03
        '
        Me.lnkCMergeLink03.AutoSize = True
        Me.lnkCMergeLink03.BackColor = System.Drawing.Color.Transparent
        Me.lnkCMergeLink03.Location = New System.Drawing.Point(888, 157)
        Me.lnkCMergeLink03.Name = "lnkCMergeLink03"
        Me.lnkCMergeLink03.Size = New System.Drawing.Size(60, 13)
        Me.lnkCMergeLink03.TabIndex = 3095
        Me.lnkCMergeLink03.TabStop = True
        Me.lnkCMergeLink03.Text = "Merge Link"
        '
        'cmdCBrowse03
        '
        Me.cmdCBrowse03.AutoSize = True
        Me.cmdCBrowse03.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCBrowse03.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCBrowse03.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCBrowse03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCBrowse03.Location = New System.Drawing.Point(800, 152)
        Me.cmdCBrowse03.Name = "cmdCBrowse03"
        Me.cmdCBrowse03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCBrowse03.Size = New System.Drawing.Size(77, 26)
        Me.cmdCBrowse03.TabIndex = 3094
        Me.cmdCBrowse03.Text = "Browse"
        Me.cmdCBrowse03.UseVisualStyleBackColor = True
        '
        'lnkCMergeLink02
        '
        Me.lnkCMergeLink02.AutoSize = True
        Me.lnkCMergeLink02.BackColor = System.Drawing.Color.Transparent
        Me.lnkCMergeLink02.Location = New System.Drawing.Point(888, 131)
        Me.lnkCMergeLink02.Name = "lnkCMergeLink02"
        Me.lnkCMergeLink02.Size = New System.Drawing.Size(60, 13)
        Me.lnkCMergeLink02.TabIndex = 3093
        Me.lnkCMergeLink02.TabStop = True
        Me.lnkCMergeLink02.Text = "Merge Link"
        '
        'cmdCBrowse02
        '
        Me.cmdCBrowse02.AutoSize = True
        Me.cmdCBrowse02.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCBrowse02.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCBrowse02.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCBrowse02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCBrowse02.Location = New System.Drawing.Point(800, 126)
        Me.cmdCBrowse02.Name = "cmdCBrowse02"
        Me.cmdCBrowse02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCBrowse02.Size = New System.Drawing.Size(77, 26)
        Me.cmdCBrowse02.TabIndex = 3092
        Me.cmdCBrowse02.Text = "Browse"
        Me.cmdCBrowse02.UseVisualStyleBackColor = True
        '
        'txtCMailMergePath14
        '
        Me.txtCMailMergePath14.AcceptsReturn = True
        Me.txtCMailMergePath14.BackColor = System.Drawing.SystemColors.Info
        Me.txtCMailMergePath14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCMailMergePath14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMailMergePath14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCMailMergePath14.Location = New System.Drawing.Point(380, 435)
        Me.txtCMailMergePath14.MaxLength = 0
        Me.txtCMailMergePath14.Name = "txtCMailMergePath14"
        Me.txtCMailMergePath14.ReadOnly = True
        Me.txtCMailMergePath14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCMailMergePath14.Size = New System.Drawing.Size(414, 22)
        Me.txtCMailMergePath14.TabIndex = 3091
        Me.txtCMailMergePath14.TabStop = False
        '
        'txtCMailMerge14
        '
        Me.txtCMailMerge14.AcceptsReturn = True
        Me.txtCMailMerge14.BackColor = System.Drawing.SystemColors.Window
        Me.txtCMailMerge14.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCMailMerge14.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMailMerge14.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCMailMerge14.Location = New System.Drawing.Point(102, 435)
        Me.txtCMailMerge14.MaxLength = 28
        Me.txtCMailMerge14.Name = "txtCMailMerge14"
        Me.txtCMailMerge14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCMailMerge14.Size = New System.Drawing.Size(265, 22)
        Me.txtCMailMerge14.TabIndex = 13
        '
        'Label452
        '
        Me.Label452.BackColor = System.Drawing.Color.Transparent
        Me.Label452.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label452.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label452.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label452.Location = New System.Drawing.Point(10, 438)
        Me.Label452.Name = "Label452"
        Me.Label452.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label452.Size = New System.Drawing.Size(88, 17)
        Me.Label452.TabIndex = 3090
        Me.Label452.Text = "Document 14:"
        Me.Label452.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCMailMergePath13
        '
        Me.txtCMailMergePath13.AcceptsReturn = True
        Me.txtCMailMergePath13.BackColor = System.Drawing.SystemColors.Info
        Me.txtCMailMergePath13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCMailMergePath13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMailMergePath13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCMailMergePath13.Location = New System.Drawing.Point(380, 410)
        Me.txtCMailMergePath13.MaxLength = 0
        Me.txtCMailMergePath13.Name = "txtCMailMergePath13"
        Me.txtCMailMergePath13.ReadOnly = True
        Me.txtCMailMergePath13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCMailMergePath13.Size = New System.Drawing.Size(414, 22)
        Me.txtCMailMergePath13.TabIndex = 3088
        Me.txtCMailMergePath13.TabStop = False
        '
        'txtCMailMergePath12
        '
        Me.txtCMailMergePath12.AcceptsReturn = True
        Me.txtCMailMergePath12.BackColor = System.Drawing.SystemColors.Info
        Me.txtCMailMergePath12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCMailMergePath12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMailMergePath12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCMailMergePath12.Location = New System.Drawing.Point(380, 384)
        Me.txtCMailMergePath12.MaxLength = 0
        Me.txtCMailMergePath12.Name = "txtCMailMergePath12"
        Me.txtCMailMergePath12.ReadOnly = True
        Me.txtCMailMergePath12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCMailMergePath12.Size = New System.Drawing.Size(414, 22)
        Me.txtCMailMergePath12.TabIndex = 3087
        Me.txtCMailMergePath12.TabStop = False
        '
        'txtCMailMergePath11
        '
        Me.txtCMailMergePath11.AcceptsReturn = True
        Me.txtCMailMergePath11.BackColor = System.Drawing.SystemColors.Info
        Me.txtCMailMergePath11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCMailMergePath11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMailMergePath11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCMailMergePath11.Location = New System.Drawing.Point(380, 358)
        Me.txtCMailMergePath11.MaxLength = 0
        Me.txtCMailMergePath11.Name = "txtCMailMergePath11"
        Me.txtCMailMergePath11.ReadOnly = True
        Me.txtCMailMergePath11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCMailMergePath11.Size = New System.Drawing.Size(414, 22)
        Me.txtCMailMergePath11.TabIndex = 3086
        Me.txtCMailMergePath11.TabStop = False
        '
        'txtCMailMergePath10
        '
        Me.txtCMailMergePath10.AcceptsReturn = True
        Me.txtCMailMergePath10.BackColor = System.Drawing.SystemColors.Info
        Me.txtCMailMergePath10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCMailMergePath10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMailMergePath10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCMailMergePath10.Location = New System.Drawing.Point(380, 333)
        Me.txtCMailMergePath10.MaxLength = 0
        Me.txtCMailMergePath10.Name = "txtCMailMergePath10"
        Me.txtCMailMergePath10.ReadOnly = True
        Me.txtCMailMergePath10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCMailMergePath10.Size = New System.Drawing.Size(414, 22)
        Me.txtCMailMergePath10.TabIndex = 3085
        Me.txtCMailMergePath10.TabStop = False
        '
        'txtCMailMergePath09
        '
        Me.txtCMailMergePath09.AcceptsReturn = True
        Me.txtCMailMergePath09.BackColor = System.Drawing.SystemColors.Info
        Me.txtCMailMergePath09.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCMailMergePath09.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMailMergePath09.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCMailMergePath09.Location = New System.Drawing.Point(380, 307)
        Me.txtCMailMergePath09.MaxLength = 0
        Me.txtCMailMergePath09.Name = "txtCMailMergePath09"
        Me.txtCMailMergePath09.ReadOnly = True
        Me.txtCMailMergePath09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCMailMergePath09.Size = New System.Drawing.Size(414, 22)
        Me.txtCMailMergePath09.TabIndex = 3084
        Me.txtCMailMergePath09.TabStop = False
        '
        'txtCMailMergePath08
        '
        Me.txtCMailMergePath08.AcceptsReturn = True
        Me.txtCMailMergePath08.BackColor = System.Drawing.SystemColors.Info
        Me.txtCMailMergePath08.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCMailMergePath08.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMailMergePath08.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCMailMergePath08.Location = New System.Drawing.Point(380, 282)
        Me.txtCMailMergePath08.MaxLength = 0
        Me.txtCMailMergePath08.Name = "txtCMailMergePath08"
        Me.txtCMailMergePath08.ReadOnly = True
        Me.txtCMailMergePath08.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCMailMergePath08.Size = New System.Drawing.Size(414, 22)
        Me.txtCMailMergePath08.TabIndex = 3083
        Me.txtCMailMergePath08.TabStop = False
        '
        'txtCMailMergePath07
        '
        Me.txtCMailMergePath07.AcceptsReturn = True
        Me.txtCMailMergePath07.BackColor = System.Drawing.SystemColors.Info
        Me.txtCMailMergePath07.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCMailMergePath07.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMailMergePath07.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCMailMergePath07.Location = New System.Drawing.Point(380, 256)
        Me.txtCMailMergePath07.MaxLength = 0
        Me.txtCMailMergePath07.Name = "txtCMailMergePath07"
        Me.txtCMailMergePath07.ReadOnly = True
        Me.txtCMailMergePath07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCMailMergePath07.Size = New System.Drawing.Size(414, 22)
        Me.txtCMailMergePath07.TabIndex = 3082
        Me.txtCMailMergePath07.TabStop = False
        '
        'txtCMailMergePath06
        '
        Me.txtCMailMergePath06.AcceptsReturn = True
        Me.txtCMailMergePath06.BackColor = System.Drawing.SystemColors.Info
        Me.txtCMailMergePath06.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCMailMergePath06.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMailMergePath06.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCMailMergePath06.Location = New System.Drawing.Point(380, 230)
        Me.txtCMailMergePath06.MaxLength = 0
        Me.txtCMailMergePath06.Name = "txtCMailMergePath06"
        Me.txtCMailMergePath06.ReadOnly = True
        Me.txtCMailMergePath06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCMailMergePath06.Size = New System.Drawing.Size(414, 22)
        Me.txtCMailMergePath06.TabIndex = 3081
        Me.txtCMailMergePath06.TabStop = False
        '
        'txtCMailMergePath05
        '
        Me.txtCMailMergePath05.AcceptsReturn = True
        Me.txtCMailMergePath05.BackColor = System.Drawing.SystemColors.Info
        Me.txtCMailMergePath05.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCMailMergePath05.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMailMergePath05.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCMailMergePath05.Location = New System.Drawing.Point(380, 205)
        Me.txtCMailMergePath05.MaxLength = 0
        Me.txtCMailMergePath05.Name = "txtCMailMergePath05"
        Me.txtCMailMergePath05.ReadOnly = True
        Me.txtCMailMergePath05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCMailMergePath05.Size = New System.Drawing.Size(414, 22)
        Me.txtCMailMergePath05.TabIndex = 3080
        Me.txtCMailMergePath05.TabStop = False
        '
        'txtCMailMergePath04
        '
        Me.txtCMailMergePath04.AcceptsReturn = True
        Me.txtCMailMergePath04.BackColor = System.Drawing.SystemColors.Info
        Me.txtCMailMergePath04.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCMailMergePath04.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMailMergePath04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCMailMergePath04.Location = New System.Drawing.Point(380, 179)
        Me.txtCMailMergePath04.MaxLength = 0
        Me.txtCMailMergePath04.Name = "txtCMailMergePath04"
        Me.txtCMailMergePath04.ReadOnly = True
        Me.txtCMailMergePath04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCMailMergePath04.Size = New System.Drawing.Size(414, 22)
        Me.txtCMailMergePath04.TabIndex = 3079
        Me.txtCMailMergePath04.TabStop = False
        '
        'txtCMailMergePath03
        '
        Me.txtCMailMergePath03.AcceptsReturn = True
        Me.txtCMailMergePath03.BackColor = System.Drawing.SystemColors.Info
        Me.txtCMailMergePath03.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCMailMergePath03.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMailMergePath03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCMailMergePath03.Location = New System.Drawing.Point(380, 154)
        Me.txtCMailMergePath03.MaxLength = 0
        Me.txtCMailMergePath03.Name = "txtCMailMergePath03"
        Me.txtCMailMergePath03.ReadOnly = True
        Me.txtCMailMergePath03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCMailMergePath03.Size = New System.Drawing.Size(414, 22)
        Me.txtCMailMergePath03.TabIndex = 3078
        Me.txtCMailMergePath03.TabStop = False
        '
        'txtCMailMergePath02
        '
        Me.txtCMailMergePath02.AcceptsReturn = True
        Me.txtCMailMergePath02.BackColor = System.Drawing.SystemColors.Info
        Me.txtCMailMergePath02.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCMailMergePath02.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMailMergePath02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCMailMergePath02.Location = New System.Drawing.Point(380, 128)
        Me.txtCMailMergePath02.MaxLength = 0
        Me.txtCMailMergePath02.Name = "txtCMailMergePath02"
        Me.txtCMailMergePath02.ReadOnly = True
        Me.txtCMailMergePath02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCMailMergePath02.Size = New System.Drawing.Size(414, 22)
        Me.txtCMailMergePath02.TabIndex = 3077
        Me.txtCMailMergePath02.TabStop = False
        '
        'lnkCMergeLink01
        '
        Me.lnkCMergeLink01.AutoSize = True
        Me.lnkCMergeLink01.BackColor = System.Drawing.Color.Transparent
        Me.lnkCMergeLink01.Location = New System.Drawing.Point(888, 106)
        Me.lnkCMergeLink01.Name = "lnkCMergeLink01"
        Me.lnkCMergeLink01.Size = New System.Drawing.Size(60, 13)
        Me.lnkCMergeLink01.TabIndex = 3076
        Me.lnkCMergeLink01.TabStop = True
        Me.lnkCMergeLink01.Text = "Merge Link"
        '
        'txtCMailMergePath01
        '
        Me.txtCMailMergePath01.AcceptsReturn = True
        Me.txtCMailMergePath01.BackColor = System.Drawing.SystemColors.Info
        Me.txtCMailMergePath01.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCMailMergePath01.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMailMergePath01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCMailMergePath01.Location = New System.Drawing.Point(380, 102)
        Me.txtCMailMergePath01.MaxLength = 0
        Me.txtCMailMergePath01.Name = "txtCMailMergePath01"
        Me.txtCMailMergePath01.ReadOnly = True
        Me.txtCMailMergePath01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCMailMergePath01.Size = New System.Drawing.Size(414, 22)
        Me.txtCMailMergePath01.TabIndex = 3075
        Me.txtCMailMergePath01.TabStop = False
        '
        'cmdCBrowse01
        '
        Me.cmdCBrowse01.AutoSize = True
        Me.cmdCBrowse01.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCBrowse01.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCBrowse01.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCBrowse01.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCBrowse01.Location = New System.Drawing.Point(800, 101)
        Me.cmdCBrowse01.Name = "cmdCBrowse01"
        Me.cmdCBrowse01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCBrowse01.Size = New System.Drawing.Size(77, 26)
        Me.cmdCBrowse01.TabIndex = 3074
        Me.cmdCBrowse01.Text = "Browse"
        Me.cmdCBrowse01.UseVisualStyleBackColor = True
        '
        'txtCMailMerge13
        '
        Me.txtCMailMerge13.AcceptsReturn = True
        Me.txtCMailMerge13.BackColor = System.Drawing.SystemColors.Window
        Me.txtCMailMerge13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCMailMerge13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMailMerge13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCMailMerge13.Location = New System.Drawing.Point(102, 410)
        Me.txtCMailMerge13.MaxLength = 28
        Me.txtCMailMerge13.Name = "txtCMailMerge13"
        Me.txtCMailMerge13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCMailMerge13.Size = New System.Drawing.Size(265, 22)
        Me.txtCMailMerge13.TabIndex = 12
        '
        'Label433
        '
        Me.Label433.BackColor = System.Drawing.Color.Transparent
        Me.Label433.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label433.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label433.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label433.Location = New System.Drawing.Point(10, 413)
        Me.Label433.Name = "Label433"
        Me.Label433.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label433.Size = New System.Drawing.Size(88, 17)
        Me.Label433.TabIndex = 3073
        Me.Label433.Text = "Document 13:"
        Me.Label433.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCMailMerge01
        '
        Me.txtCMailMerge01.AcceptsReturn = True
        Me.txtCMailMerge01.BackColor = System.Drawing.SystemColors.Window
        Me.txtCMailMerge01.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCMailMerge01.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMailMerge01.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCMailMerge01.Location = New System.Drawing.Point(102, 102)
        Me.txtCMailMerge01.MaxLength = 28
        Me.txtCMailMerge01.Name = "txtCMailMerge01"
        Me.txtCMailMerge01.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCMailMerge01.Size = New System.Drawing.Size(265, 22)
        Me.txtCMailMerge01.TabIndex = 0
        '
        'txtCMailMerge12
        '
        Me.txtCMailMerge12.AcceptsReturn = True
        Me.txtCMailMerge12.BackColor = System.Drawing.SystemColors.Window
        Me.txtCMailMerge12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCMailMerge12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMailMerge12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCMailMerge12.Location = New System.Drawing.Point(102, 384)
        Me.txtCMailMerge12.MaxLength = 28
        Me.txtCMailMerge12.Name = "txtCMailMerge12"
        Me.txtCMailMerge12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCMailMerge12.Size = New System.Drawing.Size(265, 22)
        Me.txtCMailMerge12.TabIndex = 11
        '
        'Label435
        '
        Me.Label435.BackColor = System.Drawing.Color.Transparent
        Me.Label435.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label435.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label435.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label435.Location = New System.Drawing.Point(10, 208)
        Me.Label435.Name = "Label435"
        Me.Label435.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label435.Size = New System.Drawing.Size(88, 17)
        Me.Label435.TabIndex = 396
        Me.Label435.Text = "Document 05:"
        Me.Label435.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label436
        '
        Me.Label436.BackColor = System.Drawing.Color.Transparent
        Me.Label436.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label436.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label436.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label436.Location = New System.Drawing.Point(102, 69)
        Me.Label436.Name = "Label436"
        Me.Label436.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label436.Size = New System.Drawing.Size(213, 26)
        Me.Label436.TabIndex = 389
        Me.Label436.Text = "Document Name"
        Me.Label436.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label437
        '
        Me.Label437.BackColor = System.Drawing.Color.Transparent
        Me.Label437.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label437.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label437.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label437.Location = New System.Drawing.Point(10, 336)
        Me.Label437.Name = "Label437"
        Me.Label437.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label437.Size = New System.Drawing.Size(88, 17)
        Me.Label437.TabIndex = 391
        Me.Label437.Text = "Document 10:"
        Me.Label437.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label438
        '
        Me.Label438.BackColor = System.Drawing.Color.Transparent
        Me.Label438.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label438.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label438.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label438.Location = New System.Drawing.Point(10, 310)
        Me.Label438.Name = "Label438"
        Me.Label438.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label438.Size = New System.Drawing.Size(88, 17)
        Me.Label438.TabIndex = 392
        Me.Label438.Text = "Document 09:"
        Me.Label438.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label439
        '
        Me.Label439.BackColor = System.Drawing.Color.Transparent
        Me.Label439.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label439.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label439.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label439.Location = New System.Drawing.Point(10, 285)
        Me.Label439.Name = "Label439"
        Me.Label439.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label439.Size = New System.Drawing.Size(88, 17)
        Me.Label439.TabIndex = 393
        Me.Label439.Text = "Document 08:"
        Me.Label439.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label440
        '
        Me.Label440.BackColor = System.Drawing.Color.Transparent
        Me.Label440.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label440.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label440.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label440.Location = New System.Drawing.Point(10, 259)
        Me.Label440.Name = "Label440"
        Me.Label440.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label440.Size = New System.Drawing.Size(88, 17)
        Me.Label440.TabIndex = 394
        Me.Label440.Text = "Document 07:"
        Me.Label440.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label441
        '
        Me.Label441.BackColor = System.Drawing.Color.Transparent
        Me.Label441.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label441.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label441.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label441.Location = New System.Drawing.Point(10, 234)
        Me.Label441.Name = "Label441"
        Me.Label441.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label441.Size = New System.Drawing.Size(88, 17)
        Me.Label441.TabIndex = 395
        Me.Label441.Text = "Document 06:"
        Me.Label441.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label442
        '
        Me.Label442.BackColor = System.Drawing.Color.Transparent
        Me.Label442.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label442.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label442.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label442.Location = New System.Drawing.Point(10, 182)
        Me.Label442.Name = "Label442"
        Me.Label442.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label442.Size = New System.Drawing.Size(88, 17)
        Me.Label442.TabIndex = 397
        Me.Label442.Text = "Document 04:"
        Me.Label442.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label443
        '
        Me.Label443.BackColor = System.Drawing.Color.Transparent
        Me.Label443.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label443.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label443.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label443.Location = New System.Drawing.Point(10, 157)
        Me.Label443.Name = "Label443"
        Me.Label443.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label443.Size = New System.Drawing.Size(88, 17)
        Me.Label443.TabIndex = 398
        Me.Label443.Text = "Document 03:"
        Me.Label443.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label444
        '
        Me.Label444.BackColor = System.Drawing.Color.Transparent
        Me.Label444.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label444.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label444.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label444.Location = New System.Drawing.Point(10, 387)
        Me.Label444.Name = "Label444"
        Me.Label444.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label444.Size = New System.Drawing.Size(88, 17)
        Me.Label444.TabIndex = 399
        Me.Label444.Text = "Document 12:"
        Me.Label444.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label445
        '
        Me.Label445.BackColor = System.Drawing.Color.Transparent
        Me.Label445.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label445.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label445.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label445.Location = New System.Drawing.Point(10, 106)
        Me.Label445.Name = "Label445"
        Me.Label445.Size = New System.Drawing.Size(88, 17)
        Me.Label445.TabIndex = 400
        Me.Label445.Text = "Document 01:"
        Me.Label445.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label446
        '
        Me.Label446.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label446.Location = New System.Drawing.Point(2, 59)
        Me.Label446.Name = "Label446"
        Me.Label446.Size = New System.Drawing.Size(3, 403)
        Me.Label446.TabIndex = 404
        '
        'Label447
        '
        Me.Label447.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label447.Location = New System.Drawing.Point(963, 59)
        Me.Label447.Name = "Label447"
        Me.Label447.Size = New System.Drawing.Size(3, 403)
        Me.Label447.TabIndex = 403
        '
        'Label448
        '
        Me.Label448.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label448.Location = New System.Drawing.Point(2, 59)
        Me.Label448.Name = "Label448"
        Me.Label448.Size = New System.Drawing.Size(964, 3)
        Me.Label448.TabIndex = 402
        '
        'Label449
        '
        Me.Label449.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label449.Location = New System.Drawing.Point(2, 460)
        Me.Label449.Name = "Label449"
        Me.Label449.Size = New System.Drawing.Size(964, 3)
        Me.Label449.TabIndex = 401
        '
        'txtCMailMerge10
        '
        Me.txtCMailMerge10.AcceptsReturn = True
        Me.txtCMailMerge10.BackColor = System.Drawing.SystemColors.Window
        Me.txtCMailMerge10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCMailMerge10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMailMerge10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCMailMerge10.Location = New System.Drawing.Point(102, 333)
        Me.txtCMailMerge10.MaxLength = 28
        Me.txtCMailMerge10.Name = "txtCMailMerge10"
        Me.txtCMailMerge10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCMailMerge10.Size = New System.Drawing.Size(265, 22)
        Me.txtCMailMerge10.TabIndex = 9
        '
        'txtCMailMerge09
        '
        Me.txtCMailMerge09.AcceptsReturn = True
        Me.txtCMailMerge09.BackColor = System.Drawing.SystemColors.Window
        Me.txtCMailMerge09.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCMailMerge09.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMailMerge09.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCMailMerge09.Location = New System.Drawing.Point(102, 307)
        Me.txtCMailMerge09.MaxLength = 28
        Me.txtCMailMerge09.Name = "txtCMailMerge09"
        Me.txtCMailMerge09.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCMailMerge09.Size = New System.Drawing.Size(265, 22)
        Me.txtCMailMerge09.TabIndex = 8
        '
        'Label451
        '
        Me.Label451.AutoSize = True
        Me.Label451.BackColor = System.Drawing.Color.Transparent
        Me.Label451.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label451.Location = New System.Drawing.Point(736, 74)
        Me.Label451.Name = "Label451"
        Me.Label451.Size = New System.Drawing.Size(206, 16)
        Me.Label451.TabIndex = 3013
        Me.Label451.Text = "Select Mail Merge Document"
        Me.Label451.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtCMailMerge08
        '
        Me.txtCMailMerge08.AcceptsReturn = True
        Me.txtCMailMerge08.BackColor = System.Drawing.SystemColors.Window
        Me.txtCMailMerge08.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCMailMerge08.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMailMerge08.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCMailMerge08.Location = New System.Drawing.Point(102, 282)
        Me.txtCMailMerge08.MaxLength = 28
        Me.txtCMailMerge08.Name = "txtCMailMerge08"
        Me.txtCMailMerge08.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCMailMerge08.Size = New System.Drawing.Size(265, 22)
        Me.txtCMailMerge08.TabIndex = 7
        '
        'txtCMailMerge07
        '
        Me.txtCMailMerge07.AcceptsReturn = True
        Me.txtCMailMerge07.BackColor = System.Drawing.SystemColors.Window
        Me.txtCMailMerge07.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCMailMerge07.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMailMerge07.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCMailMerge07.Location = New System.Drawing.Point(102, 256)
        Me.txtCMailMerge07.MaxLength = 28
        Me.txtCMailMerge07.Name = "txtCMailMerge07"
        Me.txtCMailMerge07.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCMailMerge07.Size = New System.Drawing.Size(265, 22)
        Me.txtCMailMerge07.TabIndex = 6
        '
        'txtCMailMerge06
        '
        Me.txtCMailMerge06.AcceptsReturn = True
        Me.txtCMailMerge06.BackColor = System.Drawing.SystemColors.Window
        Me.txtCMailMerge06.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCMailMerge06.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMailMerge06.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCMailMerge06.Location = New System.Drawing.Point(102, 230)
        Me.txtCMailMerge06.MaxLength = 28
        Me.txtCMailMerge06.Name = "txtCMailMerge06"
        Me.txtCMailMerge06.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCMailMerge06.Size = New System.Drawing.Size(265, 22)
        Me.txtCMailMerge06.TabIndex = 5
        '
        'txtCMailMerge05
        '
        Me.txtCMailMerge05.AcceptsReturn = True
        Me.txtCMailMerge05.BackColor = System.Drawing.SystemColors.Window
        Me.txtCMailMerge05.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCMailMerge05.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMailMerge05.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCMailMerge05.Location = New System.Drawing.Point(102, 205)
        Me.txtCMailMerge05.MaxLength = 28
        Me.txtCMailMerge05.Name = "txtCMailMerge05"
        Me.txtCMailMerge05.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCMailMerge05.Size = New System.Drawing.Size(265, 22)
        Me.txtCMailMerge05.TabIndex = 4
        '
        'txtCMailMerge04
        '
        Me.txtCMailMerge04.AcceptsReturn = True
        Me.txtCMailMerge04.BackColor = System.Drawing.SystemColors.Window
        Me.txtCMailMerge04.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCMailMerge04.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMailMerge04.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCMailMerge04.Location = New System.Drawing.Point(102, 179)
        Me.txtCMailMerge04.MaxLength = 28
        Me.txtCMailMerge04.Name = "txtCMailMerge04"
        Me.txtCMailMerge04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCMailMerge04.Size = New System.Drawing.Size(265, 22)
        Me.txtCMailMerge04.TabIndex = 3
        '
        'txtCMailMerge03
        '
        Me.txtCMailMerge03.AcceptsReturn = True
        Me.txtCMailMerge03.BackColor = System.Drawing.SystemColors.Window
        Me.txtCMailMerge03.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCMailMerge03.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMailMerge03.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCMailMerge03.Location = New System.Drawing.Point(102, 154)
        Me.txtCMailMerge03.MaxLength = 28
        Me.txtCMailMerge03.Name = "txtCMailMerge03"
        Me.txtCMailMerge03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCMailMerge03.Size = New System.Drawing.Size(265, 22)
        Me.txtCMailMerge03.TabIndex = 2
        '
        'txtCMailMerge02
        '
        Me.txtCMailMerge02.AcceptsReturn = True
        Me.txtCMailMerge02.BackColor = System.Drawing.SystemColors.Window
        Me.txtCMailMerge02.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCMailMerge02.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMailMerge02.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCMailMerge02.Location = New System.Drawing.Point(102, 128)
        Me.txtCMailMerge02.MaxLength = 28
        Me.txtCMailMerge02.Name = "txtCMailMerge02"
        Me.txtCMailMerge02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCMailMerge02.Size = New System.Drawing.Size(265, 22)
        Me.txtCMailMerge02.TabIndex = 1
        '
        'Label453
        '
        Me.Label453.BackColor = System.Drawing.Color.Transparent
        Me.Label453.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label453.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label453.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label453.Location = New System.Drawing.Point(10, 362)
        Me.Label453.Name = "Label453"
        Me.Label453.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label453.Size = New System.Drawing.Size(88, 17)
        Me.Label453.TabIndex = 408
        Me.Label453.Text = "Document 11:"
        Me.Label453.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCMailMerge11
        '
        Me.txtCMailMerge11.AcceptsReturn = True
        Me.txtCMailMerge11.BackColor = System.Drawing.SystemColors.Window
        Me.txtCMailMerge11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCMailMerge11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCMailMerge11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCMailMerge11.Location = New System.Drawing.Point(102, 358)
        Me.txtCMailMerge11.MaxLength = 28
        Me.txtCMailMerge11.Name = "txtCMailMerge11"
        Me.txtCMailMerge11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCMailMerge11.Size = New System.Drawing.Size(265, 22)
        Me.txtCMailMerge11.TabIndex = 10
        '
        'Label454
        '
        Me.Label454.BackColor = System.Drawing.Color.Transparent
        Me.Label454.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label454.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label454.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label454.Location = New System.Drawing.Point(10, 131)
        Me.Label454.Name = "Label454"
        Me.Label454.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label454.Size = New System.Drawing.Size(88, 17)
        Me.Label454.TabIndex = 411
        Me.Label454.Text = "Document 02:"
        Me.Label454.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label450
        '
        Me.Label450.BackColor = System.Drawing.Color.Transparent
        Me.Label450.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label450.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label450.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label450.Location = New System.Drawing.Point(181, 22)
        Me.Label450.Name = "Label450"
        Me.Label450.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label450.Size = New System.Drawing.Size(786, 34)
        Me.Label450.TabIndex = 388
        Me.Label450.Text = "Names of Scheduled Collection Mail Merge Documents"
        Me.Label450.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Panel50)
        Me.TabPage6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabPage6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.TabPage6.Location = New System.Drawing.Point(4, 29)
        Me.TabPage6.Margin = New System.Windows.Forms.Padding(2)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(970, 475)
        Me.TabPage6.TabIndex = 2
        Me.TabPage6.Text = "  Scheduled Collection Mail Merge Docs #2  "
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Panel50
        '
        Me.Panel50.BackgroundImage = My.Resources.Resources.lgrey016
        Me.Panel50.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel50.Controls.Add(Me.pnlClientWatchC3)
        Me.Panel50.Controls.Add(Me.cmdClientWatchC3)
        Me.Panel50.Controls.Add(Me.lnkCMergeLink25)
        Me.Panel50.Controls.Add(Me.cmdCBrowse25)
        Me.Panel50.Controls.Add(Me.lnkCMergeLink24)
        Me.Panel50.Controls.Add(Me.cmdCBrowse24)
        Me.Panel50.Controls.Add(Me.lnkCMergeLink23)
        Me.Panel50.Controls.Add(Me.cmdCBrowse23)
        Me.Panel50.Controls.Add(Me.lnkCMergeLink22)
        Me.Panel50.Controls.Add(Me.cmdCBrowse22)
        Me.Panel50.Controls.Add(Me.lnkCMergeLink21)
        Me.Panel50.Controls.Add(Me.cmdCBrowse21)
        Me.Panel50.Controls.Add(Me.lnkCMergeLink20)
        Me.Panel50.Controls.Add(Me.cmdCBrowse20)
        Me.Panel50.Controls.Add(Me.lnkCMergeLink19)
        Me.Panel50.Controls.Add(Me.cmdCBrowse19)
        Me.Panel50.Controls.Add(Me.lnkCMergeLink18)
        Me.Panel50.Controls.Add(Me.cmdCBrowse18)
        Me.Panel50.Controls.Add(Me.lnkCMergeLink17)
        Me.Panel50.Controls.Add(Me.cmdCBrowse17)
        Me.Panel50.Controls.Add(Me.lnkCMergeLink16)
        Me.Panel50.Controls.Add(Me.cmdCBrowse16)
        Me.Panel50.Controls.Add(Me.txtCMailMergePath25)
        Me.Panel50.Controls.Add(Me.txtCMailMergePath24)
        Me.Panel50.Controls.Add(Me.txtCMailMergePath23)
        Me.Panel50.Controls.Add(Me.txtCMailMergePath22)
        Me.Panel50.Controls.Add(Me.txtCMailMergePath21)
        Me.Panel50.Controls.Add(Me.txtCMailMergePath20)
        Me.Panel50.Controls.Add(Me.txtCMailMergePath19)
        Me.Panel50.Controls.Add(Me.txtCMailMergePath18)
        Me.Panel50.Controls.Add(Me.txtCMailMergePath17)
        Me.Panel50.Controls.Add(Me.txtCMailMergePath16)
        Me.Panel50.Controls.Add(Me.lnkCMergeLink15)
        Me.Panel50.Controls.Add(Me.txtCMailMergePath15)
        Me.Panel50.Controls.Add(Me.cmdCBrowse15)
        Me.Panel50.Controls.Add(Me.txtCMailMerge15)
        Me.Panel50.Controls.Add(Me.Label458)
        Me.Panel50.Controls.Add(Me.Label459)
        Me.Panel50.Controls.Add(Me.Label460)
        Me.Panel50.Controls.Add(Me.Label461)
    End Sub

End Class
