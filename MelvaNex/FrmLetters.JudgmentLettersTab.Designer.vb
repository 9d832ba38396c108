Partial Class FrmLetters
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        Me.Panel47.Controls.Add(Me.txtCopiesJ6)
        Me.Panel47.Controls.Add(Me.Label221)
        Me.Panel47.Controls.Add(Me.txtCopiesJ5)
        Me.Panel47.Controls.Add(Me.Label136)
        Me.Panel47.Controls.Add(Me.txtCopiesJ4)
        Me.Panel47.Controls.Add(Me.Panel11)
        Me.Panel47.Controls.Add(Me.txtCopiesJ3)
        Me.Panel47.Controls.Add(Me.Panel10)
        Me.Panel47.Controls.Add(Me.txtCopiesJ2)
        Me.Panel47.Controls.Add(Me.Panel9)
        Me.Panel47.Controls.Add(Me.txtCopiesJ1)
        Me.Panel47.Controls.Add(Me.Panel8)
        Me.Panel47.Controls.Add(Me.Label228)
        Me.Panel47.Controls.Add(Me.Panel7)
        Me.Panel47.Controls.Add(Me.Panel45)
        Me.Panel47.Controls.Add(Me.Panel6)
        Me.Panel47.Controls.Add(Me.Panel2)
        Me.Panel47.Controls.Add(Me.Panel5)
        Me.Panel47.Controls.Add(Me.Panel3)
        Me.Panel47.Controls.Add(Me.Panel4)
        Me.Panel47.Controls.Add(Me.txtNameJAmount2)
        Me.Panel47.Controls.Add(Me.pnlClientWatchJ1)
        Me.Panel47.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel47.Location = New System.Drawing.Point(1, 1)
        Me.Panel47.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(974, 494)
        Me.Panel47.TabIndex = 3094
        '
        'cmdClientWatchJ1
        '
        Me.cmdClientWatchJ1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClientWatchJ1.Location = New System.Drawing.Point(5, 22)
        Me.cmdClientWatchJ1.Name = "cmdClientWatchJ1"
        Me.cmdClientWatchJ1.Size = New System.Drawing.Size(265, 26)
        Me.cmdClientWatchJ1.TabIndex = 3096
        Me.cmdClientWatchJ1.TabStop = False
        Me.cmdClientWatchJ1.Text = "View ClientWatch 'Notes' For Each Letter"
        Me.cmdClientWatchJ1.UseVisualStyleBackColor = True
        '
        'txtNameJAmount9
        '
        Me.txtNameJAmount9.AcceptsReturn = True
        Me.txtNameJAmount9.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameJAmount9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameJAmount9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameJAmount9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameJAmount9.Location = New System.Drawing.Point(210, 319)
        Me.txtNameJAmount9.MaxLength = 6
        Me.txtNameJAmount9.Name = "txtNameJAmount9"
        Me.txtNameJAmount9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameJAmount9.Size = New System.Drawing.Size(60, 22)
        Me.txtNameJAmount9.TabIndex = 15
        Me.txtNameJAmount9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNameJAmount9.Visible = False
        '
        'txtNameJAmount3
        '
        Me.txtNameJAmount3.AcceptsReturn = True
        Me.txtNameJAmount3.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameJAmount3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameJAmount3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameJAmount3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameJAmount3.Location = New System.Drawing.Point(210, 166)
        Me.txtNameJAmount3.MaxLength = 6
        Me.txtNameJAmount3.Name = "txtNameJAmount3"
        Me.txtNameJAmount3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameJAmount3.Size = New System.Drawing.Size(60, 22)
        Me.txtNameJAmount3.TabIndex = 3
        Me.txtNameJAmount3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNameJAmount3.Visible = False
        '
        'txtNameJAmount4
        '
        Me.txtNameJAmount4.AcceptsReturn = True
        Me.txtNameJAmount4.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameJAmount4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameJAmount4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameJAmount4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameJAmount4.Location = New System.Drawing.Point(210, 191)
        Me.txtNameJAmount4.MaxLength = 6
        Me.txtNameJAmount4.Name = "txtNameJAmount4"
        Me.txtNameJAmount4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameJAmount4.Size = New System.Drawing.Size(60, 22)
        Me.txtNameJAmount4.TabIndex = 5
        Me.txtNameJAmount4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNameJAmount4.Visible = False
        '
        'txtNameJAmount5
        '
        Me.txtNameJAmount5.AcceptsReturn = True
        Me.txtNameJAmount5.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameJAmount5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameJAmount5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameJAmount5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameJAmount5.Location = New System.Drawing.Point(210, 217)
        Me.txtNameJAmount5.MaxLength = 6
        Me.txtNameJAmount5.Name = "txtNameJAmount5"
        Me.txtNameJAmount5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameJAmount5.Size = New System.Drawing.Size(60, 22)
        Me.txtNameJAmount5.TabIndex = 7
        Me.txtNameJAmount5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNameJAmount5.Visible = False
        '
        'txtNameJAmount6
        '
        Me.txtNameJAmount6.AcceptsReturn = True
        Me.txtNameJAmount6.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameJAmount6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameJAmount6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameJAmount6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameJAmount6.Location = New System.Drawing.Point(210, 242)
        Me.txtNameJAmount6.MaxLength = 6
        Me.txtNameJAmount6.Name = "txtNameJAmount6"
        Me.txtNameJAmount6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameJAmount6.Size = New System.Drawing.Size(60, 22)
        Me.txtNameJAmount6.TabIndex = 9
        Me.txtNameJAmount6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNameJAmount6.Visible = False
        '
        'txtNameJAmount7
        '
        Me.txtNameJAmount7.AcceptsReturn = True
        Me.txtNameJAmount7.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameJAmount7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameJAmount7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameJAmount7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameJAmount7.Location = New System.Drawing.Point(210, 268)
        Me.txtNameJAmount7.MaxLength = 6
        Me.txtNameJAmount7.Name = "txtNameJAmount7"
        Me.txtNameJAmount7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameJAmount7.Size = New System.Drawing.Size(60, 22)
        Me.txtNameJAmount7.TabIndex = 11
        Me.txtNameJAmount7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNameJAmount7.Visible = False
        '
        'txtNameJAmount8
        '
        Me.txtNameJAmount8.AcceptsReturn = True
        Me.txtNameJAmount8.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameJAmount8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameJAmount8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameJAmount8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameJAmount8.Location = New System.Drawing.Point(210, 294)
        Me.txtNameJAmount8.MaxLength = 6
        Me.txtNameJAmount8.Name = "txtNameJAmount8"
        Me.txtNameJAmount8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameJAmount8.Size = New System.Drawing.Size(60, 22)
        Me.txtNameJAmount8.TabIndex = 13
        Me.txtNameJAmount8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNameJAmount8.Visible = False
        '
        'txtNameJAmount10
        '
        Me.txtNameJAmount10.AcceptsReturn = True
        Me.txtNameJAmount10.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameJAmount10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameJAmount10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameJAmount10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameJAmount10.Location = New System.Drawing.Point(210, 345)
        Me.txtNameJAmount10.MaxLength = 6
        Me.txtNameJAmount10.Name = "txtNameJAmount10"
        Me.txtNameJAmount10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameJAmount10.Size = New System.Drawing.Size(60, 22)
        Me.txtNameJAmount10.TabIndex = 17
        Me.txtNameJAmount10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNameJAmount10.Visible = False
        '
        'txtNameJAmount11
        '
        Me.txtNameJAmount11.AcceptsReturn = True
        Me.txtNameJAmount11.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameJAmount11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameJAmount11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameJAmount11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameJAmount11.Location = New System.Drawing.Point(210, 370)
        Me.txtNameJAmount11.MaxLength = 6
        Me.txtNameJAmount11.Name = "txtNameJAmount11"
        Me.txtNameJAmount11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameJAmount11.Size = New System.Drawing.Size(60, 22)
        Me.txtNameJAmount11.TabIndex = 19
        Me.txtNameJAmount11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtNameJAmount11.Visible = False
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Location = New System.Drawing.Point(210, 66)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(60, 69)
        Me.Label73.TabIndex = 3095
        Me.Label73.Text = "Amount added to Expenses"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Label73.Visible = False
        '
        'chkScheduledJ12
        '
        Me.chkScheduledJ12.AutoSize = True
        Me.chkScheduledJ12.Location = New System.Drawing.Point(318, 400)
        Me.chkScheduledJ12.Name = "chkScheduledJ12"
        Me.chkScheduledJ12.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledJ12.TabIndex = 3093
        Me.chkScheduledJ12.TabStop = False
        Me.chkScheduledJ12.UseVisualStyleBackColor = True
        Me.chkScheduledJ12.Visible = False
        '
        'Label212
        '
        Me.Label212.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label212.Location = New System.Drawing.Point(2, 59)
        Me.Label212.Name = "Label212"
        Me.Label212.Size = New System.Drawing.Size(964, 3)
        Me.Label212.TabIndex = 734
        '
        'Label107
        '
        Me.Label107.BackColor = System.Drawing.Color.Transparent
        Me.Label107.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label107.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label107.Location = New System.Drawing.Point(2, 22)
        Me.Label107.Name = "Label107"
        Me.Label107.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label107.Size = New System.Drawing.Size(965, 34)
        Me.Label107.TabIndex = 733
        Me.Label107.Text = "Names of Judgment Letters"
        Me.Label107.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label213
        '
        Me.Label213.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label213.Location = New System.Drawing.Point(2, 457)
        Me.Label213.Name = "Label213"
        Me.Label213.Size = New System.Drawing.Size(964, 3)
        Me.Label213.TabIndex = 735
        '
        'txtPathJ1
        '
        Me.txtPathJ1.AcceptsReturn = True
        Me.txtPathJ1.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathJ1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathJ1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathJ1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathJ1.Location = New System.Drawing.Point(3, 10)
        Me.txtPathJ1.MaxLength = 0
        Me.txtPathJ1.Name = "txtPathJ1"
        Me.txtPathJ1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathJ1.Size = New System.Drawing.Size(50, 22)
        Me.txtPathJ1.TabIndex = 522
        Me.txtPathJ1.Visible = False
        '
        'chkScheduledJ1
        '
        Me.chkScheduledJ1.AutoSize = True
        Me.chkScheduledJ1.Location = New System.Drawing.Point(335, 145)
        Me.chkScheduledJ1.Name = "chkScheduledJ1"
        Me.chkScheduledJ1.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledJ1.TabIndex = 3092
        Me.chkScheduledJ1.TabStop = False
        Me.chkScheduledJ1.UseVisualStyleBackColor = True
        Me.chkScheduledJ1.Visible = False
        '
        'Label192
        '
        Me.Label192.BackColor = System.Drawing.Color.Transparent
        Me.Label192.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label192.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label192.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label192.Location = New System.Drawing.Point(10, 220)
        Me.Label192.Name = "Label192"
        Me.Label192.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label192.Size = New System.Drawing.Size(62, 17)
        Me.Label192.TabIndex = 687
        Me.Label192.Text = "Letter 05"
        Me.Label192.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkScheduledJ4
        '
        Me.chkScheduledJ4.AutoSize = True
        Me.chkScheduledJ4.Location = New System.Drawing.Point(318, 195)
        Me.chkScheduledJ4.Name = "chkScheduledJ4"
        Me.chkScheduledJ4.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledJ4.TabIndex = 3091
        Me.chkScheduledJ4.TabStop = False
        Me.chkScheduledJ4.UseVisualStyleBackColor = True
        Me.chkScheduledJ4.Visible = False
        '
        'Label191
        '
        Me.Label191.BackColor = System.Drawing.Color.Transparent
        Me.Label191.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label191.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label191.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label191.Location = New System.Drawing.Point(77, 81)
        Me.Label191.Name = "Label191"
        Me.Label191.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label191.Size = New System.Drawing.Size(130, 26)
        Me.Label191.TabIndex = 681
        Me.Label191.Text = "Letter Name"
        Me.Label191.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'chkScheduledJ5
        '
        Me.chkScheduledJ5.AutoSize = True
        Me.chkScheduledJ5.Location = New System.Drawing.Point(318, 221)
        Me.chkScheduledJ5.Name = "chkScheduledJ5"
        Me.chkScheduledJ5.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledJ5.TabIndex = 3090
        Me.chkScheduledJ5.TabStop = False
        Me.chkScheduledJ5.UseVisualStyleBackColor = True
        Me.chkScheduledJ5.Visible = False
        '
        'Label190
        '
        Me.Label190.BackColor = System.Drawing.Color.Transparent
        Me.Label190.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label190.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label190.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label190.Location = New System.Drawing.Point(10, 348)
        Me.Label190.Name = "Label190"
        Me.Label190.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label190.Size = New System.Drawing.Size(62, 17)
        Me.Label190.TabIndex = 682
        Me.Label190.Text = "Letter 10"
        Me.Label190.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkScheduledJ6
        '
        Me.chkScheduledJ6.AutoSize = True
        Me.chkScheduledJ6.Location = New System.Drawing.Point(318, 246)
        Me.chkScheduledJ6.Name = "chkScheduledJ6"
        Me.chkScheduledJ6.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledJ6.TabIndex = 3089
        Me.chkScheduledJ6.TabStop = False
        Me.chkScheduledJ6.UseVisualStyleBackColor = True
        Me.chkScheduledJ6.Visible = False
        '
        'Label189
        '
        Me.Label189.BackColor = System.Drawing.Color.Transparent
        Me.Label189.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label189.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label189.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label189.Location = New System.Drawing.Point(10, 322)
        Me.Label189.Name = "Label189"
        Me.Label189.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label189.Size = New System.Drawing.Size(62, 17)
        Me.Label189.TabIndex = 683
        Me.Label189.Text = "Letter 09"
        Me.Label189.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkScheduledJ7
        '
        Me.chkScheduledJ7.AutoSize = True
        Me.chkScheduledJ7.Location = New System.Drawing.Point(318, 272)
        Me.chkScheduledJ7.Name = "chkScheduledJ7"
        Me.chkScheduledJ7.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledJ7.TabIndex = 3088
        Me.chkScheduledJ7.TabStop = False
        Me.chkScheduledJ7.UseVisualStyleBackColor = True
        Me.chkScheduledJ7.Visible = False
        '
        'Label188
        '
        Me.Label188.BackColor = System.Drawing.Color.Transparent
        Me.Label188.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label188.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label188.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label188.Location = New System.Drawing.Point(10, 297)
        Me.Label188.Name = "Label188"
        Me.Label188.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label188.Size = New System.Drawing.Size(62, 17)
        Me.Label188.TabIndex = 684
        Me.Label188.Text = "Letter 08"
        Me.Label188.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkScheduledJ8
        '
        Me.chkScheduledJ8.AutoSize = True
        Me.chkScheduledJ8.Location = New System.Drawing.Point(318, 298)
        Me.chkScheduledJ8.Name = "chkScheduledJ8"
        Me.chkScheduledJ8.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledJ8.TabIndex = 3087
        Me.chkScheduledJ8.TabStop = False
        Me.chkScheduledJ8.UseVisualStyleBackColor = True
        Me.chkScheduledJ8.Visible = False
        '
        'Label187
        '
        Me.Label187.BackColor = System.Drawing.Color.Transparent
        Me.Label187.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label187.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label187.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label187.Location = New System.Drawing.Point(10, 271)
        Me.Label187.Name = "Label187"
        Me.Label187.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label187.Size = New System.Drawing.Size(62, 17)
        Me.Label187.TabIndex = 685
        Me.Label187.Text = "Letter 07"
        Me.Label187.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkScheduledJ9
        '
        Me.chkScheduledJ9.AutoSize = True
        Me.chkScheduledJ9.Location = New System.Drawing.Point(318, 323)
        Me.chkScheduledJ9.Name = "chkScheduledJ9"
        Me.chkScheduledJ9.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledJ9.TabIndex = 3086
        Me.chkScheduledJ9.TabStop = False
        Me.chkScheduledJ9.UseVisualStyleBackColor = True
        Me.chkScheduledJ9.Visible = False
        '
        'Label186
        '
        Me.Label186.BackColor = System.Drawing.Color.Transparent
        Me.Label186.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label186.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label186.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label186.Location = New System.Drawing.Point(10, 246)
        Me.Label186.Name = "Label186"
        Me.Label186.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label186.Size = New System.Drawing.Size(62, 17)
        Me.Label186.TabIndex = 686
        Me.Label186.Text = "Letter 06"
        Me.Label186.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkScheduledJ10
        '
        Me.chkScheduledJ10.AutoSize = True
        Me.chkScheduledJ10.Location = New System.Drawing.Point(318, 349)
        Me.chkScheduledJ10.Name = "chkScheduledJ10"
        Me.chkScheduledJ10.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledJ10.TabIndex = 3085
        Me.chkScheduledJ10.TabStop = False
        Me.chkScheduledJ10.UseVisualStyleBackColor = True
        Me.chkScheduledJ10.Visible = False
        '
        'Label185
        '
        Me.Label185.BackColor = System.Drawing.Color.Transparent
        Me.Label185.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label185.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label185.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label185.Location = New System.Drawing.Point(10, 194)
        Me.Label185.Name = "Label185"
        Me.Label185.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label185.Size = New System.Drawing.Size(62, 17)
        Me.Label185.TabIndex = 688
        Me.Label185.Text = "Letter 04"
        Me.Label185.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkScheduledJ11
        '
        Me.chkScheduledJ11.AutoSize = True
        Me.chkScheduledJ11.Location = New System.Drawing.Point(318, 374)
        Me.chkScheduledJ11.Name = "chkScheduledJ11"
        Me.chkScheduledJ11.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledJ11.TabIndex = 3084
        Me.chkScheduledJ11.TabStop = False
        Me.chkScheduledJ11.UseVisualStyleBackColor = True
        Me.chkScheduledJ11.Visible = False
        '
        'Label184
        '
        Me.Label184.BackColor = System.Drawing.Color.Transparent
        Me.Label184.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label184.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label184.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label184.Location = New System.Drawing.Point(10, 169)
        Me.Label184.Name = "Label184"
        Me.Label184.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label184.Size = New System.Drawing.Size(62, 17)
        Me.Label184.TabIndex = 689
        Me.Label184.Text = "Letter 03"
        Me.Label184.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkScheduledJ3
        '
        Me.chkScheduledJ3.AutoSize = True
        Me.chkScheduledJ3.Location = New System.Drawing.Point(318, 170)
        Me.chkScheduledJ3.Name = "chkScheduledJ3"
        Me.chkScheduledJ3.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledJ3.TabIndex = 3083
        Me.chkScheduledJ3.TabStop = False
        Me.chkScheduledJ3.UseVisualStyleBackColor = True
        Me.chkScheduledJ3.Visible = False
        '
        'Label183
        '
        Me.Label183.BackColor = System.Drawing.Color.Transparent
        Me.Label183.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label183.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label183.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label183.Location = New System.Drawing.Point(10, 399)
        Me.Label183.Name = "Label183"
        Me.Label183.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label183.Size = New System.Drawing.Size(62, 17)
        Me.Label183.TabIndex = 690
        Me.Label183.Text = "Statement"
        Me.Label183.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkScheduledJ2
        '
        Me.chkScheduledJ2.AutoSize = True
        Me.chkScheduledJ2.Location = New System.Drawing.Point(318, 144)
        Me.chkScheduledJ2.Name = "chkScheduledJ2"
        Me.chkScheduledJ2.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledJ2.TabIndex = 3082
        Me.chkScheduledJ2.TabStop = False
        Me.chkScheduledJ2.UseVisualStyleBackColor = True
        Me.chkScheduledJ2.Visible = False
        '
        'Label182
        '
        Me.Label182.BackColor = System.Drawing.Color.Transparent
        Me.Label182.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label182.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label182.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label182.Location = New System.Drawing.Point(10, 118)
        Me.Label182.Name = "Label182"
        Me.Label182.Size = New System.Drawing.Size(62, 17)
        Me.Label182.TabIndex = 691
        Me.Label182.Text = "Demand"
        Me.Label182.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPathJ13
        '
        Me.txtPathJ13.AcceptsReturn = True
        Me.txtPathJ13.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathJ13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathJ13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathJ13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathJ13.Location = New System.Drawing.Point(339, 8)
        Me.txtPathJ13.MaxLength = 0
        Me.txtPathJ13.Name = "txtPathJ13"
        Me.txtPathJ13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathJ13.Size = New System.Drawing.Size(50, 22)
        Me.txtPathJ13.TabIndex = 3071
        Me.txtPathJ13.Visible = False
        '
        'txtNameJ10
        '
        Me.txtNameJ10.AcceptsReturn = True
        Me.txtNameJ10.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameJ10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameJ10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameJ10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameJ10.Location = New System.Drawing.Point(77, 345)
        Me.txtNameJ10.MaxLength = 16
        Me.txtNameJ10.Name = "txtNameJ10"
        Me.txtNameJ10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameJ10.Size = New System.Drawing.Size(130, 22)
        Me.txtNameJ10.TabIndex = 16
        '
        'Label327
        '
        Me.Label327.BackColor = System.Drawing.Color.Transparent
        Me.Label327.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label327.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label327.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label327.Location = New System.Drawing.Point(377, 425)
        Me.Label327.Name = "Label327"
        Me.Label327.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label327.Size = New System.Drawing.Size(237, 17)
        Me.Label327.TabIndex = 3072
        Me.Label327.Text = "Voluntary Payroll Deduction Form:"
        Me.Label327.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtNameJ3
        '
        Me.txtNameJ3.AcceptsReturn = True
        Me.txtNameJ3.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameJ3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameJ3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameJ3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameJ3.Location = New System.Drawing.Point(77, 166)
        Me.txtNameJ3.MaxLength = 16
        Me.txtNameJ3.Name = "txtNameJ3"
        Me.txtNameJ3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameJ3.Size = New System.Drawing.Size(130, 22)
        Me.txtNameJ3.TabIndex = 2
        '
        'LinkCboJ13
        '
        Me.LinkCboJ13.AutoSize = True
        Me.LinkCboJ13.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkCboJ13.Location = New System.Drawing.Point(926, 427)
        Me.LinkCboJ13.Name = "LinkCboJ13"
        Me.LinkCboJ13.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboJ13.TabIndex = 3071
        Me.LinkCboJ13.TabStop = True
        Me.LinkCboJ13.Text = "View"
        '
        'txtNameJ2
        '
        Me.txtNameJ2.AcceptsReturn = True
        Me.txtNameJ2.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameJ2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameJ2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameJ2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameJ2.Location = New System.Drawing.Point(77, 140)
        Me.txtNameJ2.MaxLength = 16
        Me.txtNameJ2.Name = "txtNameJ2"
        Me.txtNameJ2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameJ2.Size = New System.Drawing.Size(130, 22)
        Me.txtNameJ2.TabIndex = 0
        '
        'cboJ13
        '
        Me.cboJ13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJ13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboJ13.FormattingEnabled = True
        Me.cboJ13.Items.AddRange(New Object() {"Payroll Deduction - Style 1", "Payroll Deduction - Custom Header; Style 1", "", "Payroll Deduction - Style 2", "Payroll Deduction - Custom Header; Style 2"})
        Me.cboJ13.Location = New System.Drawing.Point(619, 422)
        Me.cboJ13.Name = "cboJ13"
        Me.cboJ13.Size = New System.Drawing.Size(304, 23)
        Me.cboJ13.TabIndex = 3070
        Me.cboJ13.TabStop = False
        '
        'txtNameJ9
        '
        Me.txtNameJ9.AcceptsReturn = True
        Me.txtNameJ9.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameJ9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameJ9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameJ9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameJ9.Location = New System.Drawing.Point(77, 319)
        Me.txtNameJ9.MaxLength = 16
        Me.txtNameJ9.Name = "txtNameJ9"
        Me.txtNameJ9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameJ9.Size = New System.Drawing.Size(130, 22)
        Me.txtNameJ9.TabIndex = 14
        '
        'linkLetter3
        '
        Me.linkLetter3.AutoSize = True
        Me.linkLetter3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.linkLetter3.Location = New System.Drawing.Point(648, 66)
        Me.linkLetter3.Name = "linkLetter3"
        Me.linkLetter3.Size = New System.Drawing.Size(257, 13)
        Me.linkLetter3.TabIndex = 3066
        Me.linkLetter3.TabStop = True
        Me.linkLetter3.Text = "Instructions for Custom Letter Heads / Signature Line"
        '
        'txtNameJ8
        '
        Me.txtNameJ8.AcceptsReturn = True
        Me.txtNameJ8.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameJ8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameJ8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameJ8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameJ8.Location = New System.Drawing.Point(77, 294)
        Me.txtNameJ8.MaxLength = 16
        Me.txtNameJ8.Name = "txtNameJ8"
        Me.txtNameJ8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameJ8.Size = New System.Drawing.Size(130, 22)
        Me.txtNameJ8.TabIndex = 12
        '
        'LinkCboJ2
        '
        Me.LinkCboJ2.AutoSize = True
        Me.LinkCboJ2.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkCboJ2.Location = New System.Drawing.Point(926, 146)
        Me.LinkCboJ2.Name = "LinkCboJ2"
        Me.LinkCboJ2.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboJ2.TabIndex = 3064
        Me.LinkCboJ2.TabStop = True
        Me.LinkCboJ2.Text = "View"
        '
        'txtNameJ7
        '
        Me.txtNameJ7.AcceptsReturn = True
        Me.txtNameJ7.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameJ7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameJ7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameJ7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameJ7.Location = New System.Drawing.Point(77, 268)
        Me.txtNameJ7.MaxLength = 16
        Me.txtNameJ7.Name = "txtNameJ7"
        Me.txtNameJ7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameJ7.Size = New System.Drawing.Size(130, 22)
        Me.txtNameJ7.TabIndex = 10
        '
        'LinkCboJ3
        '
        Me.LinkCboJ3.AutoSize = True
        Me.LinkCboJ3.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkCboJ3.Location = New System.Drawing.Point(926, 171)
        Me.LinkCboJ3.Name = "LinkCboJ3"
        Me.LinkCboJ3.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboJ3.TabIndex = 3063
        Me.LinkCboJ3.TabStop = True
        Me.LinkCboJ3.Text = "View"
        '
        'txtNameJ6
        '
        Me.txtNameJ6.AcceptsReturn = True
        Me.txtNameJ6.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameJ6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameJ6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameJ6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameJ6.Location = New System.Drawing.Point(77, 242)
        Me.txtNameJ6.MaxLength = 16
        Me.txtNameJ6.Name = "txtNameJ6"
        Me.txtNameJ6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameJ6.Size = New System.Drawing.Size(130, 22)
        Me.txtNameJ6.TabIndex = 8
        '
        'LinkCboJ4
        '
        Me.LinkCboJ4.AutoSize = True
        Me.LinkCboJ4.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkCboJ4.Location = New System.Drawing.Point(926, 197)
        Me.LinkCboJ4.Name = "LinkCboJ4"
        Me.LinkCboJ4.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboJ4.TabIndex = 3062
        Me.LinkCboJ4.TabStop = True
        Me.LinkCboJ4.Text = "View"
        '
        'txtNameJ5
        '
        Me.txtNameJ5.AcceptsReturn = True
        Me.txtNameJ5.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameJ5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameJ5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameJ5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameJ5.Location = New System.Drawing.Point(77, 217)
        Me.txtNameJ5.MaxLength = 16
        Me.txtNameJ5.Name = "txtNameJ5"
        Me.txtNameJ5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameJ5.Size = New System.Drawing.Size(130, 22)
        Me.txtNameJ5.TabIndex = 6
        '
        'LinkCboJ5
        '
        Me.LinkCboJ5.AutoSize = True
        Me.LinkCboJ5.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkCboJ5.Location = New System.Drawing.Point(926, 222)
        Me.LinkCboJ5.Name = "LinkCboJ5"
        Me.LinkCboJ5.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboJ5.TabIndex = 3061
        Me.LinkCboJ5.TabStop = True
        Me.LinkCboJ5.Text = "View"
        '
        'txtNameJ4
        '
        Me.txtNameJ4.AcceptsReturn = True
        Me.txtNameJ4.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameJ4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameJ4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameJ4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameJ4.Location = New System.Drawing.Point(77, 191)
        Me.txtNameJ4.MaxLength = 16
        Me.txtNameJ4.Name = "txtNameJ4"
        Me.txtNameJ4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameJ4.Size = New System.Drawing.Size(130, 22)
        Me.txtNameJ4.TabIndex = 4
        '
        'LinkCboJ6
        '
        Me.LinkCboJ6.AutoSize = True
        Me.LinkCboJ6.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkCboJ6.Location = New System.Drawing.Point(926, 248)
        Me.LinkCboJ6.Name = "LinkCboJ6"
        Me.LinkCboJ6.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboJ6.TabIndex = 3060
        Me.LinkCboJ6.TabStop = True
        Me.LinkCboJ6.Text = "View"
        '
        'Label179
        '
        Me.Label179.BackColor = System.Drawing.Color.Transparent
        Me.Label179.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label179.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label179.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label179.Location = New System.Drawing.Point(10, 374)
        Me.Label179.Name = "Label179"
        Me.Label179.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label179.Size = New System.Drawing.Size(62, 17)
        Me.Label179.TabIndex = 692
        Me.Label179.Text = "Letter 11"
        Me.Label179.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LinkCboJ7
        '
        Me.LinkCboJ7.AutoSize = True
        Me.LinkCboJ7.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkCboJ7.Location = New System.Drawing.Point(926, 274)
        Me.LinkCboJ7.Name = "LinkCboJ7"
        Me.LinkCboJ7.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboJ7.TabIndex = 3059
        Me.LinkCboJ7.TabStop = True
        Me.LinkCboJ7.Text = "View"
        '
        'txtNameJ11
        '
        Me.txtNameJ11.AcceptsReturn = True
        Me.txtNameJ11.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameJ11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameJ11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameJ11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameJ11.Location = New System.Drawing.Point(77, 370)
        Me.txtNameJ11.MaxLength = 16
        Me.txtNameJ11.Name = "txtNameJ11"
        Me.txtNameJ11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameJ11.Size = New System.Drawing.Size(130, 22)
        Me.txtNameJ11.TabIndex = 18
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label36.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label36.Location = New System.Drawing.Point(10, 143)
        Me.Label36.Name = "Label36"
        Me.Label36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label36.Size = New System.Drawing.Size(62, 17)
        Me.Label36.TabIndex = 693
        Me.Label36.Text = "Letter 02"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPathJ11
        '
        Me.txtPathJ11.AcceptsReturn = True
        Me.txtPathJ11.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathJ11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathJ11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathJ11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathJ11.Location = New System.Drawing.Point(283, 10)
        Me.txtPathJ11.MaxLength = 0
        Me.txtPathJ11.Name = "txtPathJ11"
        Me.txtPathJ11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathJ11.Size = New System.Drawing.Size(50, 22)
        Me.txtPathJ11.TabIndex = 523
        Me.txtPathJ11.Visible = False
        '
        'lblDemandJ
        '
        Me.lblDemandJ.BackColor = System.Drawing.SystemColors.Info
        Me.lblDemandJ.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblDemandJ.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDemandJ.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDemandJ.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblDemandJ.Location = New System.Drawing.Point(77, 114)
        Me.lblDemandJ.Name = "lblDemandJ"
        Me.lblDemandJ.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDemandJ.Size = New System.Drawing.Size(130, 22)
        Me.lblDemandJ.TabIndex = 694
        Me.lblDemandJ.Text = "Demand Letter"
        Me.lblDemandJ.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'LinkCboJ8
        '
        Me.LinkCboJ8.AutoSize = True
        Me.LinkCboJ8.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkCboJ8.Location = New System.Drawing.Point(926, 299)
        Me.LinkCboJ8.Name = "LinkCboJ8"
        Me.LinkCboJ8.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboJ8.TabIndex = 3058
        Me.LinkCboJ8.TabStop = True
        Me.LinkCboJ8.Text = "View"
        '
        'chkActivateJ10
        '
        Me.chkActivateJ10.AutoSize = True
        Me.chkActivateJ10.Location = New System.Drawing.Point(291, 349)
        Me.chkActivateJ10.Name = "chkActivateJ10"
        Me.chkActivateJ10.Size = New System.Drawing.Size(15, 14)
        Me.chkActivateJ10.TabIndex = 695
        Me.chkActivateJ10.TabStop = False
        Me.chkActivateJ10.UseVisualStyleBackColor = True
        '
        'txtPathJ9
        '
        Me.txtPathJ9.AcceptsReturn = True
        Me.txtPathJ9.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathJ9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathJ9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathJ9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathJ9.Location = New System.Drawing.Point(227, 10)
        Me.txtPathJ9.MaxLength = 0
        Me.txtPathJ9.Name = "txtPathJ9"
        Me.txtPathJ9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathJ9.Size = New System.Drawing.Size(50, 22)
        Me.txtPathJ9.TabIndex = 525
        Me.txtPathJ9.Visible = False
        '
        'chkActivateJ9
        '
        Me.chkActivateJ9.AutoSize = True
        Me.chkActivateJ9.Location = New System.Drawing.Point(291, 323)
        Me.chkActivateJ9.Name = "chkActivateJ9"
        Me.chkActivateJ9.Size = New System.Drawing.Size(15, 14)
        Me.chkActivateJ9.TabIndex = 696
        Me.chkActivateJ9.TabStop = False
        Me.chkActivateJ9.UseVisualStyleBackColor = True
        '
        'LinkCboJ9
        '
        Me.LinkCboJ9.AutoSize = True
        Me.LinkCboJ9.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkCboJ9.Location = New System.Drawing.Point(926, 325)
        Me.LinkCboJ9.Name = "LinkCboJ9"
        Me.LinkCboJ9.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboJ9.TabIndex = 3057
        Me.LinkCboJ9.TabStop = True
        Me.LinkCboJ9.Text = "View"
        '
        'chkActivateJ8
        '
        Me.chkActivateJ8.AutoSize = True
        Me.chkActivateJ8.Location = New System.Drawing.Point(291, 298)
        Me.chkActivateJ8.Name = "chkActivateJ8"
        Me.chkActivateJ8.Size = New System.Drawing.Size(15, 14)
        Me.chkActivateJ8.TabIndex = 697
        Me.chkActivateJ8.TabStop = False
        Me.chkActivateJ8.UseVisualStyleBackColor = True
        '
        'txtPathJ7
        '
        Me.txtPathJ7.AcceptsReturn = True
        Me.txtPathJ7.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathJ7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathJ7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathJ7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathJ7.Location = New System.Drawing.Point(171, 10)
        Me.txtPathJ7.MaxLength = 0
        Me.txtPathJ7.Name = "txtPathJ7"
        Me.txtPathJ7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathJ7.Size = New System.Drawing.Size(50, 22)
        Me.txtPathJ7.TabIndex = 528
        Me.txtPathJ7.Visible = False
        '
        'chkActivateJ7
        '
        Me.chkActivateJ7.AutoSize = True
        Me.chkActivateJ7.Location = New System.Drawing.Point(291, 272)
        Me.chkActivateJ7.Name = "chkActivateJ7"
        Me.chkActivateJ7.Size = New System.Drawing.Size(15, 14)
        Me.chkActivateJ7.TabIndex = 698
        Me.chkActivateJ7.TabStop = False
        Me.chkActivateJ7.UseVisualStyleBackColor = True
        '
        'LinkCboJ10
        '
        Me.LinkCboJ10.AutoSize = True
        Me.LinkCboJ10.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkCboJ10.Location = New System.Drawing.Point(926, 350)
        Me.LinkCboJ10.Name = "LinkCboJ10"
        Me.LinkCboJ10.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboJ10.TabIndex = 3056
        Me.LinkCboJ10.TabStop = True
        Me.LinkCboJ10.Text = "View"
        '
        'chkActivateJ6
        '
        Me.chkActivateJ6.AutoSize = True
        Me.chkActivateJ6.Location = New System.Drawing.Point(291, 246)
        Me.chkActivateJ6.Name = "chkActivateJ6"
        Me.chkActivateJ6.Size = New System.Drawing.Size(15, 14)
        Me.chkActivateJ6.TabIndex = 699
        Me.chkActivateJ6.TabStop = False
        Me.chkActivateJ6.UseVisualStyleBackColor = True
        '
        'txtPathJ5
        '
        Me.txtPathJ5.AcceptsReturn = True
        Me.txtPathJ5.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathJ5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathJ5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathJ5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathJ5.Location = New System.Drawing.Point(115, 10)
        Me.txtPathJ5.MaxLength = 0
        Me.txtPathJ5.Name = "txtPathJ5"
        Me.txtPathJ5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathJ5.Size = New System.Drawing.Size(50, 22)
        Me.txtPathJ5.TabIndex = 530
        Me.txtPathJ5.Visible = False
        '
        'chkActivateJ5
        '
        Me.chkActivateJ5.AutoSize = True
        Me.chkActivateJ5.Location = New System.Drawing.Point(291, 221)
        Me.chkActivateJ5.Name = "chkActivateJ5"
        Me.chkActivateJ5.Size = New System.Drawing.Size(15, 14)
        Me.chkActivateJ5.TabIndex = 700
        Me.chkActivateJ5.TabStop = False
        Me.chkActivateJ5.UseVisualStyleBackColor = True
        '
        'LinkCboJ11
        '
        Me.LinkCboJ11.AutoSize = True
        Me.LinkCboJ11.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkCboJ11.Location = New System.Drawing.Point(926, 376)
        Me.LinkCboJ11.Name = "LinkCboJ11"
        Me.LinkCboJ11.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboJ11.TabIndex = 3055
        Me.LinkCboJ11.TabStop = True
        Me.LinkCboJ11.Text = "View"
        '
        'chkActivateJ4
        '
        Me.chkActivateJ4.AutoSize = True
        Me.chkActivateJ4.Location = New System.Drawing.Point(291, 195)
        Me.chkActivateJ4.Name = "chkActivateJ4"
        Me.chkActivateJ4.Size = New System.Drawing.Size(15, 14)
        Me.chkActivateJ4.TabIndex = 701
        Me.chkActivateJ4.TabStop = False
        Me.chkActivateJ4.UseVisualStyleBackColor = True
        '
        'txtPathJ3
        '
        Me.txtPathJ3.AcceptsReturn = True
        Me.txtPathJ3.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathJ3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathJ3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathJ3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathJ3.Location = New System.Drawing.Point(59, 10)
        Me.txtPathJ3.MaxLength = 0
        Me.txtPathJ3.Name = "txtPathJ3"
        Me.txtPathJ3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathJ3.Size = New System.Drawing.Size(50, 22)
        Me.txtPathJ3.TabIndex = 531
        Me.txtPathJ3.Visible = False
        '
        'chkActivateJ3
        '
        Me.chkActivateJ3.AutoSize = True
        Me.chkActivateJ3.Location = New System.Drawing.Point(291, 170)
        Me.chkActivateJ3.Name = "chkActivateJ3"
        Me.chkActivateJ3.Size = New System.Drawing.Size(15, 14)
        Me.chkActivateJ3.TabIndex = 702
        Me.chkActivateJ3.TabStop = False
        Me.chkActivateJ3.UseVisualStyleBackColor = True
        '
        'LinkCboJ12
        '
        Me.LinkCboJ12.AutoSize = True
        Me.LinkCboJ12.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkCboJ12.Location = New System.Drawing.Point(926, 402)
        Me.LinkCboJ12.Name = "LinkCboJ12"
        Me.LinkCboJ12.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboJ12.TabIndex = 3054
        Me.LinkCboJ12.TabStop = True
        Me.LinkCboJ12.Text = "View"
        '
        'chkActivateJ2
        '
        Me.chkActivateJ2.AutoSize = True
        Me.chkActivateJ2.Location = New System.Drawing.Point(291, 144)
        Me.chkActivateJ2.Name = "chkActivateJ2"
        Me.chkActivateJ2.Size = New System.Drawing.Size(15, 14)
        Me.chkActivateJ2.TabIndex = 703
        Me.chkActivateJ2.TabStop = False
        Me.chkActivateJ2.UseVisualStyleBackColor = True
        '
        'LinkCboJ1
        '
        Me.LinkCboJ1.AutoSize = True
        Me.LinkCboJ1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkCboJ1.Location = New System.Drawing.Point(926, 120)
        Me.LinkCboJ1.Name = "LinkCboJ1"
        Me.LinkCboJ1.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboJ1.TabIndex = 3053
        Me.LinkCboJ1.TabStop = True
        Me.LinkCboJ1.Tag = ""
        Me.LinkCboJ1.Text = "View"
        '
        'chkActivateJ11
        '
        Me.chkActivateJ11.AutoSize = True
        Me.chkActivateJ11.Location = New System.Drawing.Point(291, 374)
        Me.chkActivateJ11.Name = "chkActivateJ11"
        Me.chkActivateJ11.Size = New System.Drawing.Size(15, 14)
        Me.chkActivateJ11.TabIndex = 704
        Me.chkActivateJ11.TabStop = False
        Me.chkActivateJ11.UseVisualStyleBackColor = True
        '
        'cboJ1
        '
        Me.cboJ1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJ1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboJ1.FormattingEnabled = True
        Me.cboJ1.Items.AddRange(New Object() {"Mail Merge Document", "", "Demand - Style 1", "Demand - Style 2 - ""No Make Check Payable""", "Demand - Perforated Paper; Style 1", "Demand - Perforated Paper; Style 2 - ""No Check""", "", "Demand - Custom Header; Style 1", "Demand - Custom Header; Style 2 - ""No Check""", "Demand - Custom Header; Perforated Paper; Style 1", "Demand - Custom Header; Perforated Paper; Style 2", "", "", "California", "CA Demand - Style 1", "CA Demand - Style 2 - ""No Make Check Payable""", "CA Demand - Custom Header; Style 1", "CA Demand - Custom Header; Style 2 - No Check", "", "", "Colorado", "CO Demand - Style 1", "CO Demand - Custom Header; Style 1"})
        Me.cboJ1.Location = New System.Drawing.Point(619, 114)
        Me.cboJ1.Name = "cboJ1"
        Me.cboJ1.Size = New System.Drawing.Size(304, 23)
        Me.cboJ1.TabIndex = 3041
        Me.cboJ1.TabStop = False
        Me.cboJ1.Tag = ""
        '
        'Label104
        '
        Me.Label104.BackColor = System.Drawing.Color.Transparent
        Me.Label104.Location = New System.Drawing.Point(275, 102)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(48, 33)
        Me.Label104.TabIndex = 705
        Me.Label104.Text = "Activate Letter"
        Me.Label104.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cboJ2
        '
        Me.cboJ2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJ2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboJ2.FormattingEnabled = True
        Me.cboJ2.Location = New System.Drawing.Point(619, 140)
        Me.cboJ2.Name = "cboJ2"
        Me.cboJ2.Size = New System.Drawing.Size(304, 23)
        Me.cboJ2.TabIndex = 3042
        Me.cboJ2.TabStop = False
        '
        'Label106
        '
        Me.Label106.BackColor = System.Drawing.Color.Transparent
        Me.Label106.Location = New System.Drawing.Point(327, 66)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(78, 72)
        Me.Label106.TabIndex = 706
        Me.Label106.Text = "Number of Days to Mail Letter Prior to Due Date"
        Me.Label106.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'cboJ3
        '
        Me.cboJ3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJ3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboJ3.FormattingEnabled = True
        Me.cboJ3.Location = New System.Drawing.Point(619, 166)
        Me.cboJ3.Name = "cboJ3"
        Me.cboJ3.Size = New System.Drawing.Size(304, 23)
        Me.cboJ3.TabIndex = 3051
        Me.cboJ3.TabStop = False
        '
        'txtDaysJ12
        '
        Me.txtDaysJ12.AcceptsReturn = True
        Me.txtDaysJ12.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysJ12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysJ12.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysJ12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysJ12.Location = New System.Drawing.Point(356, 396)
        Me.txtDaysJ12.MaxLength = 2
        Me.txtDaysJ12.Name = "txtDaysJ12"
        Me.txtDaysJ12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysJ12.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysJ12.TabIndex = 707
        Me.txtDaysJ12.TabStop = False
        Me.txtDaysJ12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboJ4
        '
        Me.cboJ4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJ4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboJ4.FormattingEnabled = True
        Me.cboJ4.Location = New System.Drawing.Point(619, 191)
        Me.cboJ4.Name = "cboJ4"
        Me.cboJ4.Size = New System.Drawing.Size(304, 23)
        Me.cboJ4.TabIndex = 3050
        Me.cboJ4.TabStop = False
        '
        'txtDaysJ11
        '
        Me.txtDaysJ11.AcceptsReturn = True
        Me.txtDaysJ11.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysJ11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysJ11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysJ11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysJ11.Location = New System.Drawing.Point(356, 370)
        Me.txtDaysJ11.MaxLength = 2
        Me.txtDaysJ11.Name = "txtDaysJ11"
        Me.txtDaysJ11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysJ11.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysJ11.TabIndex = 708
        Me.txtDaysJ11.TabStop = False
        Me.txtDaysJ11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboJ5
        '
        Me.cboJ5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJ5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboJ5.FormattingEnabled = True
        Me.cboJ5.Location = New System.Drawing.Point(619, 217)
        Me.cboJ5.Name = "cboJ5"
        Me.cboJ5.Size = New System.Drawing.Size(304, 23)
        Me.cboJ5.TabIndex = 3049
        Me.cboJ5.TabStop = False
        '
        'txtDaysJ10
        '
        Me.txtDaysJ10.AcceptsReturn = True
        Me.txtDaysJ10.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysJ10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysJ10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysJ10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysJ10.Location = New System.Drawing.Point(356, 345)
        Me.txtDaysJ10.MaxLength = 2
        Me.txtDaysJ10.Name = "txtDaysJ10"
        Me.txtDaysJ10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysJ10.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysJ10.TabIndex = 709
        Me.txtDaysJ10.TabStop = False
        Me.txtDaysJ10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboJ6
        '
        Me.cboJ6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboJ6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboJ6.FormattingEnabled = True
        Me.cboJ6.Location = New System.Drawing.Point(619, 242)
        Me.cboJ6.Name = "cboJ6"
        Me.cboJ6.Size = New System.Drawing.Size(304, 23)
        Me.cboJ6.TabIndex = 3048
        Me.cboJ6.TabStop = False
        '
        'txtDaysJ9
        '
        Me.txtDaysJ9.AcceptsReturn = True
        Me.txtDaysJ9.BackColor = System.Drawing.SystemColors.Window
        Me.txtDaysJ9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDaysJ9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDaysJ9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDaysJ9.Location = New System.Drawing.Point(356, 319)
        Me.txtDaysJ9.MaxLength = 2
        Me.txtDaysJ9.Name = "txtDaysJ9"
        Me.txtDaysJ9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDaysJ9.Size = New System.Drawing.Size(22, 22)
        Me.txtDaysJ9.TabIndex = 710
        Me.txtDaysJ9.TabStop = False
        Me.txtDaysJ9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboJ7
        '
        Me.cboJ7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
    End Sub
End Class
