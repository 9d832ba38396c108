Partial Class FrmPayments
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart24()
        '
        'txtPaidBy138
        '
        Me.txtPaidBy138.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy138.Location = New System.Drawing.Point(762, 486)
        Me.txtPaidBy138.MaxLength = 0
        Me.txtPaidBy138.Name = "txtPaidBy138"
        Me.txtPaidBy138.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy138.TabIndex = 2584
        Me.txtPaidBy138.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy138.Visible = False
        '
        'txtPaidBy137
        '
        Me.txtPaidBy137.Enabled = False
        Me.txtPaidBy137.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy137.Location = New System.Drawing.Point(762, 462)
        Me.txtPaidBy137.MaxLength = 0
        Me.txtPaidBy137.Name = "txtPaidBy137"
        Me.txtPaidBy137.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy137.TabIndex = 2583
        Me.txtPaidBy137.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy137.Visible = False
        '
        'txtPaidBy136
        '
        Me.txtPaidBy136.Enabled = False
        Me.txtPaidBy136.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy136.Location = New System.Drawing.Point(762, 437)
        Me.txtPaidBy136.MaxLength = 0
        Me.txtPaidBy136.Name = "txtPaidBy136"
        Me.txtPaidBy136.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy136.TabIndex = 2582
        Me.txtPaidBy136.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy136.Visible = False
        '
        'txtPaidBy135
        '
        Me.txtPaidBy135.Enabled = False
        Me.txtPaidBy135.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy135.Location = New System.Drawing.Point(762, 414)
        Me.txtPaidBy135.MaxLength = 0
        Me.txtPaidBy135.Name = "txtPaidBy135"
        Me.txtPaidBy135.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy135.TabIndex = 2581
        Me.txtPaidBy135.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy135.Visible = False
        '
        'txtPaidBy134
        '
        Me.txtPaidBy134.Enabled = False
        Me.txtPaidBy134.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy134.Location = New System.Drawing.Point(762, 390)
        Me.txtPaidBy134.MaxLength = 0
        Me.txtPaidBy134.Name = "txtPaidBy134"
        Me.txtPaidBy134.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy134.TabIndex = 2580
        Me.txtPaidBy134.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy134.Visible = False
        '
        'txtPaidBy133
        '
        Me.txtPaidBy133.Enabled = False
        Me.txtPaidBy133.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy133.Location = New System.Drawing.Point(762, 366)
        Me.txtPaidBy133.MaxLength = 0
        Me.txtPaidBy133.Name = "txtPaidBy133"
        Me.txtPaidBy133.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy133.TabIndex = 2579
        Me.txtPaidBy133.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy133.Visible = False
        '
        'txtPaidBy132
        '
        Me.txtPaidBy132.Enabled = False
        Me.txtPaidBy132.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy132.Location = New System.Drawing.Point(762, 342)
        Me.txtPaidBy132.MaxLength = 0
        Me.txtPaidBy132.Name = "txtPaidBy132"
        Me.txtPaidBy132.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy132.TabIndex = 2578
        Me.txtPaidBy132.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy132.Visible = False
        '
        'txtPaidBy131
        '
        Me.txtPaidBy131.Enabled = False
        Me.txtPaidBy131.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy131.Location = New System.Drawing.Point(762, 318)
        Me.txtPaidBy131.MaxLength = 0
        Me.txtPaidBy131.Name = "txtPaidBy131"
        Me.txtPaidBy131.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy131.TabIndex = 2577
        Me.txtPaidBy131.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy131.Visible = False
        '
        'txtPaidBy130
        '
        Me.txtPaidBy130.Enabled = False
        Me.txtPaidBy130.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy130.Location = New System.Drawing.Point(762, 294)
        Me.txtPaidBy130.MaxLength = 0
        Me.txtPaidBy130.Name = "txtPaidBy130"
        Me.txtPaidBy130.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy130.TabIndex = 2576
        Me.txtPaidBy130.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy130.Visible = False
        '
        'txtPaidBy129
        '
        Me.txtPaidBy129.Enabled = False
        Me.txtPaidBy129.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy129.Location = New System.Drawing.Point(762, 270)
        Me.txtPaidBy129.MaxLength = 0
        Me.txtPaidBy129.Name = "txtPaidBy129"
        Me.txtPaidBy129.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy129.TabIndex = 2575
        Me.txtPaidBy129.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy129.Visible = False
        '
        'txtPaidBy128
        '
        Me.txtPaidBy128.Enabled = False
        Me.txtPaidBy128.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy128.Location = New System.Drawing.Point(762, 246)
        Me.txtPaidBy128.MaxLength = 0
        Me.txtPaidBy128.Name = "txtPaidBy128"
        Me.txtPaidBy128.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy128.TabIndex = 2574
        Me.txtPaidBy128.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy128.Visible = False
        '
        'txtPaidBy127
        '
        Me.txtPaidBy127.Enabled = False
        Me.txtPaidBy127.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy127.Location = New System.Drawing.Point(762, 222)
        Me.txtPaidBy127.MaxLength = 0
        Me.txtPaidBy127.Name = "txtPaidBy127"
        Me.txtPaidBy127.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy127.TabIndex = 2573
        Me.txtPaidBy127.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy127.Visible = False
        '
        'txtPaidBy126
        '
        Me.txtPaidBy126.Enabled = False
        Me.txtPaidBy126.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy126.Location = New System.Drawing.Point(762, 198)
        Me.txtPaidBy126.MaxLength = 0
        Me.txtPaidBy126.Name = "txtPaidBy126"
        Me.txtPaidBy126.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy126.TabIndex = 2572
        Me.txtPaidBy126.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy126.Visible = False
        '
        'txtPaidBy125
        '
        Me.txtPaidBy125.Enabled = False
        Me.txtPaidBy125.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy125.Location = New System.Drawing.Point(762, 174)
        Me.txtPaidBy125.MaxLength = 0
        Me.txtPaidBy125.Name = "txtPaidBy125"
        Me.txtPaidBy125.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy125.TabIndex = 2571
        Me.txtPaidBy125.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy125.Visible = False
        '
        'txtPaidBy124
        '
        Me.txtPaidBy124.Enabled = False
        Me.txtPaidBy124.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy124.Location = New System.Drawing.Point(762, 150)
        Me.txtPaidBy124.MaxLength = 0
        Me.txtPaidBy124.Name = "txtPaidBy124"
        Me.txtPaidBy124.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy124.TabIndex = 2570
        Me.txtPaidBy124.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy124.Visible = False
        '
        'txtPaidBy123
        '
        Me.txtPaidBy123.Enabled = False
        Me.txtPaidBy123.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy123.Location = New System.Drawing.Point(762, 126)
        Me.txtPaidBy123.MaxLength = 0
        Me.txtPaidBy123.Name = "txtPaidBy123"
        Me.txtPaidBy123.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy123.TabIndex = 2569
        Me.txtPaidBy123.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy123.Visible = False
        '
        'txtPaidBy122
        '
        Me.txtPaidBy122.Enabled = False
        Me.txtPaidBy122.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy122.Location = New System.Drawing.Point(762, 102)
        Me.txtPaidBy122.MaxLength = 0
        Me.txtPaidBy122.Name = "txtPaidBy122"
        Me.txtPaidBy122.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy122.TabIndex = 2568
        Me.txtPaidBy122.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy122.Visible = False
        '
        'txtPaidBy121
        '
        Me.txtPaidBy121.Enabled = False
        Me.txtPaidBy121.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidBy121.Location = New System.Drawing.Point(762, 78)
        Me.txtPaidBy121.MaxLength = 0
        Me.txtPaidBy121.Name = "txtPaidBy121"
        Me.txtPaidBy121.Size = New System.Drawing.Size(45, 20)
        Me.txtPaidBy121.TabIndex = 2567
        Me.txtPaidBy121.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtPaidBy121.Visible = False
        '
        'txtAccountType140
        '
        Me.txtAccountType140.AcceptsReturn = True
        Me.txtAccountType140.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType140.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType140.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType140.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType140.Location = New System.Drawing.Point(946, 533)
        Me.txtAccountType140.MaxLength = 1
        Me.txtAccountType140.Name = "txtAccountType140"
        Me.txtAccountType140.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType140.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType140.TabIndex = 2566
        Me.txtAccountType140.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType139
        '
        Me.txtAccountType139.AcceptsReturn = True
        Me.txtAccountType139.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType139.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType139.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType139.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType139.Location = New System.Drawing.Point(946, 509)
        Me.txtAccountType139.MaxLength = 1
        Me.txtAccountType139.Name = "txtAccountType139"
        Me.txtAccountType139.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType139.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType139.TabIndex = 2565
        Me.txtAccountType139.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType138
        '
        Me.txtAccountType138.AcceptsReturn = True
        Me.txtAccountType138.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType138.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType138.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType138.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType138.Location = New System.Drawing.Point(946, 485)
        Me.txtAccountType138.MaxLength = 1
        Me.txtAccountType138.Name = "txtAccountType138"
        Me.txtAccountType138.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType138.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType138.TabIndex = 2564
        Me.txtAccountType138.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType137
        '
        Me.txtAccountType137.AcceptsReturn = True
        Me.txtAccountType137.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType137.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType137.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType137.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType137.Location = New System.Drawing.Point(946, 461)
        Me.txtAccountType137.MaxLength = 1
        Me.txtAccountType137.Name = "txtAccountType137"
        Me.txtAccountType137.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType137.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType137.TabIndex = 2563
        Me.txtAccountType137.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType136
        '
        Me.txtAccountType136.AcceptsReturn = True
        Me.txtAccountType136.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType136.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType136.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType136.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType136.Location = New System.Drawing.Point(946, 437)
        Me.txtAccountType136.MaxLength = 1
        Me.txtAccountType136.Name = "txtAccountType136"
        Me.txtAccountType136.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType136.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType136.TabIndex = 2562
        Me.txtAccountType136.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType135
        '
        Me.txtAccountType135.AcceptsReturn = True
        Me.txtAccountType135.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType135.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType135.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType135.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType135.Location = New System.Drawing.Point(946, 413)
        Me.txtAccountType135.MaxLength = 1
        Me.txtAccountType135.Name = "txtAccountType135"
        Me.txtAccountType135.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType135.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType135.TabIndex = 2561
        Me.txtAccountType135.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType134
        '
        Me.txtAccountType134.AcceptsReturn = True
        Me.txtAccountType134.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType134.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType134.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType134.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType134.Location = New System.Drawing.Point(946, 389)
        Me.txtAccountType134.MaxLength = 1
        Me.txtAccountType134.Name = "txtAccountType134"
        Me.txtAccountType134.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType134.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType134.TabIndex = 2560
        Me.txtAccountType134.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType133
        '
        Me.txtAccountType133.AcceptsReturn = True
        Me.txtAccountType133.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType133.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType133.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType133.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType133.Location = New System.Drawing.Point(946, 365)
        Me.txtAccountType133.MaxLength = 1
        Me.txtAccountType133.Name = "txtAccountType133"
        Me.txtAccountType133.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType133.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType133.TabIndex = 2559
        Me.txtAccountType133.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType132
        '
        Me.txtAccountType132.AcceptsReturn = True
        Me.txtAccountType132.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType132.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType132.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType132.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType132.Location = New System.Drawing.Point(946, 341)
        Me.txtAccountType132.MaxLength = 1
        Me.txtAccountType132.Name = "txtAccountType132"
        Me.txtAccountType132.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType132.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType132.TabIndex = 2558
        Me.txtAccountType132.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType131
        '
        Me.txtAccountType131.AcceptsReturn = True
        Me.txtAccountType131.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType131.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType131.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType131.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType131.Location = New System.Drawing.Point(946, 317)
        Me.txtAccountType131.MaxLength = 1
        Me.txtAccountType131.Name = "txtAccountType131"
        Me.txtAccountType131.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType131.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType131.TabIndex = 2557
        Me.txtAccountType131.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType130
        '
        Me.txtAccountType130.AcceptsReturn = True
        Me.txtAccountType130.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType130.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType130.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType130.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType130.Location = New System.Drawing.Point(946, 293)
        Me.txtAccountType130.MaxLength = 1
        Me.txtAccountType130.Name = "txtAccountType130"
        Me.txtAccountType130.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType130.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType130.TabIndex = 2556
        Me.txtAccountType130.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType129
        '
        Me.txtAccountType129.AcceptsReturn = True
        Me.txtAccountType129.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType129.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType129.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType129.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType129.Location = New System.Drawing.Point(946, 269)
        Me.txtAccountType129.MaxLength = 1
        Me.txtAccountType129.Name = "txtAccountType129"
        Me.txtAccountType129.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType129.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType129.TabIndex = 2555
        Me.txtAccountType129.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType128
        '
        Me.txtAccountType128.AcceptsReturn = True
        Me.txtAccountType128.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType128.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType128.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType128.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType128.Location = New System.Drawing.Point(946, 245)
        Me.txtAccountType128.MaxLength = 1
        Me.txtAccountType128.Name = "txtAccountType128"
        Me.txtAccountType128.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType128.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType128.TabIndex = 2554
        Me.txtAccountType128.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType127
        '
        Me.txtAccountType127.AcceptsReturn = True
        Me.txtAccountType127.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType127.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType127.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType127.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType127.Location = New System.Drawing.Point(946, 221)
        Me.txtAccountType127.MaxLength = 1
        Me.txtAccountType127.Name = "txtAccountType127"
        Me.txtAccountType127.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType127.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType127.TabIndex = 2553
        Me.txtAccountType127.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType126
        '
        Me.txtAccountType126.AcceptsReturn = True
        Me.txtAccountType126.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType126.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType126.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType126.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType126.Location = New System.Drawing.Point(946, 197)
        Me.txtAccountType126.MaxLength = 1
        Me.txtAccountType126.Name = "txtAccountType126"
        Me.txtAccountType126.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType126.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType126.TabIndex = 2552
        Me.txtAccountType126.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType125
        '
        Me.txtAccountType125.AcceptsReturn = True
        Me.txtAccountType125.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType125.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType125.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType125.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType125.Location = New System.Drawing.Point(946, 173)
        Me.txtAccountType125.MaxLength = 1
        Me.txtAccountType125.Name = "txtAccountType125"
        Me.txtAccountType125.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType125.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType125.TabIndex = 2551
        Me.txtAccountType125.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType124
        '
        Me.txtAccountType124.AcceptsReturn = True
        Me.txtAccountType124.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType124.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType124.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType124.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType124.Location = New System.Drawing.Point(946, 149)
        Me.txtAccountType124.MaxLength = 1
        Me.txtAccountType124.Name = "txtAccountType124"
        Me.txtAccountType124.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType124.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType124.TabIndex = 2550
        Me.txtAccountType124.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType123
        '
        Me.txtAccountType123.AcceptsReturn = True
        Me.txtAccountType123.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType123.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType123.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType123.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType123.Location = New System.Drawing.Point(946, 125)
        Me.txtAccountType123.MaxLength = 1
        Me.txtAccountType123.Name = "txtAccountType123"
        Me.txtAccountType123.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType123.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType123.TabIndex = 2549
        Me.txtAccountType123.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAccountType122
        '
        Me.txtAccountType122.AcceptsReturn = True
        Me.txtAccountType122.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType122.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType122.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType122.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType122.Location = New System.Drawing.Point(946, 101)
        Me.txtAccountType122.MaxLength = 1
        Me.txtAccountType122.Name = "txtAccountType122"
        Me.txtAccountType122.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType122.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType122.TabIndex = 2548
        Me.txtAccountType122.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label137
        '
        Me.Label137.BackColor = System.Drawing.Color.Transparent
        Me.Label137.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label137.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label137.Location = New System.Drawing.Point(931, 47)
        Me.Label137.Name = "Label137"
        Me.Label137.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label137.Size = New System.Drawing.Size(49, 28)
        Me.Label137.TabIndex = 2547
        Me.Label137.Text = "Account Type"
        Me.Label137.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtAccountType121
        '
        Me.txtAccountType121.AcceptsReturn = True
        Me.txtAccountType121.BackColor = System.Drawing.SystemColors.Window
        Me.txtAccountType121.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAccountType121.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountType121.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAccountType121.Location = New System.Drawing.Point(946, 77)
        Me.txtAccountType121.MaxLength = 1
        Me.txtAccountType121.Name = "txtAccountType121"
        Me.txtAccountType121.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAccountType121.Size = New System.Drawing.Size(20, 20)
        Me.txtAccountType121.TabIndex = 2546
        Me.txtAccountType121.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboDebtorPay140
        '
        Me.cboDebtorPay140.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay140.FormattingEnabled = True
        Me.cboDebtorPay140.Location = New System.Drawing.Point(813, 533)
        Me.cboDebtorPay140.Name = "cboDebtorPay140"
        Me.cboDebtorPay140.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay140.TabIndex = 2545
        Me.cboDebtorPay140.TabStop = False
        '
        'cboDebtorPay139
        '
        Me.cboDebtorPay139.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay139.FormattingEnabled = True
        Me.cboDebtorPay139.Location = New System.Drawing.Point(813, 509)
        Me.cboDebtorPay139.Name = "cboDebtorPay139"
        Me.cboDebtorPay139.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay139.TabIndex = 2544
        Me.cboDebtorPay139.TabStop = False
        '
        'cboDebtorPay138
        '
        Me.cboDebtorPay138.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay138.FormattingEnabled = True
        Me.cboDebtorPay138.Location = New System.Drawing.Point(813, 485)
        Me.cboDebtorPay138.Name = "cboDebtorPay138"
        Me.cboDebtorPay138.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay138.TabIndex = 2543
        Me.cboDebtorPay138.TabStop = False
        '
        'cboDebtorPay137
        '
        Me.cboDebtorPay137.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay137.FormattingEnabled = True
        Me.cboDebtorPay137.Location = New System.Drawing.Point(813, 461)
        Me.cboDebtorPay137.Name = "cboDebtorPay137"
        Me.cboDebtorPay137.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay137.TabIndex = 2542
        Me.cboDebtorPay137.TabStop = False
        '
        'cboDebtorPay136
        '
        Me.cboDebtorPay136.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay136.FormattingEnabled = True
        Me.cboDebtorPay136.Location = New System.Drawing.Point(813, 437)
        Me.cboDebtorPay136.Name = "cboDebtorPay136"
        Me.cboDebtorPay136.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay136.TabIndex = 2541
        Me.cboDebtorPay136.TabStop = False
        '
        'cboDebtorPay135
        '
        Me.cboDebtorPay135.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay135.FormattingEnabled = True
        Me.cboDebtorPay135.Location = New System.Drawing.Point(813, 413)
        Me.cboDebtorPay135.Name = "cboDebtorPay135"
        Me.cboDebtorPay135.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay135.TabIndex = 2540
        Me.cboDebtorPay135.TabStop = False
        '
        'cboDebtorPay134
        '
        Me.cboDebtorPay134.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay134.FormattingEnabled = True
        Me.cboDebtorPay134.Location = New System.Drawing.Point(813, 389)
        Me.cboDebtorPay134.Name = "cboDebtorPay134"
        Me.cboDebtorPay134.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay134.TabIndex = 2539
        Me.cboDebtorPay134.TabStop = False
        '
        'cboDebtorPay133
        '
        Me.cboDebtorPay133.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay133.FormattingEnabled = True
        Me.cboDebtorPay133.Location = New System.Drawing.Point(813, 365)
        Me.cboDebtorPay133.Name = "cboDebtorPay133"
        Me.cboDebtorPay133.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay133.TabIndex = 2538
        Me.cboDebtorPay133.TabStop = False
        '
        'cboDebtorPay132
        '
        Me.cboDebtorPay132.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay132.FormattingEnabled = True
        Me.cboDebtorPay132.Location = New System.Drawing.Point(813, 341)
        Me.cboDebtorPay132.Name = "cboDebtorPay132"
        Me.cboDebtorPay132.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay132.TabIndex = 2537
        Me.cboDebtorPay132.TabStop = False
        '
        'cboDebtorPay131
        '
        Me.cboDebtorPay131.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay131.FormattingEnabled = True
        Me.cboDebtorPay131.Location = New System.Drawing.Point(813, 317)
        Me.cboDebtorPay131.Name = "cboDebtorPay131"
        Me.cboDebtorPay131.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay131.TabIndex = 2536
        Me.cboDebtorPay131.TabStop = False
        '
        'cboDebtorPay130
        '
        Me.cboDebtorPay130.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay130.FormattingEnabled = True
        Me.cboDebtorPay130.Location = New System.Drawing.Point(813, 293)
        Me.cboDebtorPay130.Name = "cboDebtorPay130"
        Me.cboDebtorPay130.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay130.TabIndex = 2535
        Me.cboDebtorPay130.TabStop = False
        '
        'cboDebtorPay129
        '
        Me.cboDebtorPay129.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay129.FormattingEnabled = True
        Me.cboDebtorPay129.Location = New System.Drawing.Point(813, 269)
        Me.cboDebtorPay129.Name = "cboDebtorPay129"
        Me.cboDebtorPay129.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay129.TabIndex = 2534
        Me.cboDebtorPay129.TabStop = False
        '
        'cboDebtorPay128
        '
        Me.cboDebtorPay128.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay128.FormattingEnabled = True
        Me.cboDebtorPay128.Location = New System.Drawing.Point(813, 245)
        Me.cboDebtorPay128.Name = "cboDebtorPay128"
        Me.cboDebtorPay128.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay128.TabIndex = 2533
        Me.cboDebtorPay128.TabStop = False
        '
        'cboDebtorPay127
        '
        Me.cboDebtorPay127.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay127.FormattingEnabled = True
        Me.cboDebtorPay127.Location = New System.Drawing.Point(813, 221)
        Me.cboDebtorPay127.Name = "cboDebtorPay127"
        Me.cboDebtorPay127.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay127.TabIndex = 2532
        Me.cboDebtorPay127.TabStop = False
        '
        'cboDebtorPay126
        '
        Me.cboDebtorPay126.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay126.FormattingEnabled = True
        Me.cboDebtorPay126.Location = New System.Drawing.Point(813, 197)
        Me.cboDebtorPay126.Name = "cboDebtorPay126"
        Me.cboDebtorPay126.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay126.TabIndex = 2531
        Me.cboDebtorPay126.TabStop = False
        '
        'cboDebtorPay125
        '
        Me.cboDebtorPay125.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay125.FormattingEnabled = True
        Me.cboDebtorPay125.Location = New System.Drawing.Point(813, 173)
        Me.cboDebtorPay125.Name = "cboDebtorPay125"
        Me.cboDebtorPay125.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay125.TabIndex = 2530
        Me.cboDebtorPay125.TabStop = False
        '
        'cboDebtorPay124
        '
        Me.cboDebtorPay124.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay124.FormattingEnabled = True
        Me.cboDebtorPay124.Location = New System.Drawing.Point(813, 149)
        Me.cboDebtorPay124.Name = "cboDebtorPay124"
        Me.cboDebtorPay124.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay124.TabIndex = 2529
        Me.cboDebtorPay124.TabStop = False
        '
        'cboDebtorPay123
        '
        Me.cboDebtorPay123.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay123.FormattingEnabled = True
        Me.cboDebtorPay123.Location = New System.Drawing.Point(813, 125)
        Me.cboDebtorPay123.Name = "cboDebtorPay123"
        Me.cboDebtorPay123.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay123.TabIndex = 2528
        Me.cboDebtorPay123.TabStop = False
        '
        'cboDebtorPay122
        '
        Me.cboDebtorPay122.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay122.FormattingEnabled = True
        Me.cboDebtorPay122.Location = New System.Drawing.Point(813, 101)
        Me.cboDebtorPay122.Name = "cboDebtorPay122"
        Me.cboDebtorPay122.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay122.TabIndex = 2527
        Me.cboDebtorPay122.TabStop = False
        '
        'Label138
        '
        Me.Label138.BackColor = System.Drawing.Color.Transparent
        Me.Label138.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label138.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label138.Location = New System.Drawing.Point(813, 60)
        Me.Label138.Name = "Label138"
        Me.Label138.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label138.Size = New System.Drawing.Size(125, 17)
        Me.Label138.TabIndex = 2526
        Me.Label138.Text = "Payment Made By:"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboDebtorPay121
        '
        Me.cboDebtorPay121.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDebtorPay121.FormattingEnabled = True
        Me.cboDebtorPay121.Location = New System.Drawing.Point(813, 77)
        Me.cboDebtorPay121.Name = "cboDebtorPay121"
        Me.cboDebtorPay121.Size = New System.Drawing.Size(125, 21)
        Me.cboDebtorPay121.TabIndex = 2525
        Me.cboDebtorPay121.TabStop = False
        '
        'Label140
        '
        Me.Label140.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label140.Location = New System.Drawing.Point(26, 266)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(940, 2)
        Me.Label140.TabIndex = 2524
        '
        'Label141
        '
        Me.Label141.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label141.Location = New System.Drawing.Point(26, 362)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(940, 2)
        Me.Label141.TabIndex = 2523
        '
        'Label142
        '
        Me.Label142.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label142.Location = New System.Drawing.Point(26, 458)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(940, 2)
        Me.Label142.TabIndex = 2522
        '
        'Label143
        '
        Me.Label143.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label143.Location = New System.Drawing.Point(26, 170)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(940, 2)
        Me.Label143.TabIndex = 2521
        '
        'chkDelete140
        '
        Me.chkDelete140.AutoSize = True
        Me.chkDelete140.Location = New System.Drawing.Point(26, 536)
        Me.chkDelete140.Name = "chkDelete140"
        Me.chkDelete140.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete140.TabIndex = 2520
        Me.chkDelete140.UseVisualStyleBackColor = True
        '
        'txtRecoveryFees140
        '
        Me.txtRecoveryFees140.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees140.Location = New System.Drawing.Point(287, 533)
        Me.txtRecoveryFees140.MaxLength = 16
        Me.txtRecoveryFees140.Name = "txtRecoveryFees140"
        Me.txtRecoveryFees140.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees140.TabIndex = 2403
        Me.txtRecoveryFees140.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate140
        '
        Me.txtDate140.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate140.Location = New System.Drawing.Point(61, 533)
        Me.txtDate140.MaxLength = 10
        Me.txtDate140.Name = "txtDate140"
        Me.txtDate140.Size = New System.Drawing.Size(68, 20)
        Me.txtDate140.TabIndex = 2400
        Me.txtDate140.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts140
        '
        Me.txtCourtCosts140.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts140.Location = New System.Drawing.Point(417, 533)
        Me.txtCourtCosts140.MaxLength = 16
        Me.txtCourtCosts140.Name = "txtCourtCosts140"
        Me.txtCourtCosts140.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts140.TabIndex = 2405
        Me.txtCourtCosts140.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees140
        '
        Me.txtCreditorFees140.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees140.Location = New System.Drawing.Point(352, 533)
        Me.txtCreditorFees140.MaxLength = 16
        Me.txtCreditorFees140.Name = "txtCreditorFees140"
        Me.txtCreditorFees140.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees140.TabIndex = 2404
        Me.txtCreditorFees140.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate140
        '
        Me.txtRebate140.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate140.Location = New System.Drawing.Point(209, 533)
        Me.txtRebate140.MaxLength = 16
        Me.txtRebate140.Name = "txtRebate140"
        Me.txtRebate140.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate140.TabIndex = 2402
        Me.txtRebate140.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment140
        '
        Me.txtPayment140.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment140.Location = New System.Drawing.Point(131, 533)
        Me.txtPayment140.MaxLength = 16
        Me.txtPayment140.Name = "txtPayment140"
        Me.txtPayment140.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment140.TabIndex = 2401
        Me.txtPayment140.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince140
        '
        Me.lblInterestSince140.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince140.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince140.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince140.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince140.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince140.Location = New System.Drawing.Point(570, 533)
        Me.lblInterestSince140.Name = "lblInterestSince140"
        Me.lblInterestSince140.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince140.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince140.TabIndex = 2516
        Me.lblInterestSince140.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate140
        '
        Me.chkChangeRate140.AutoSize = True
        Me.chkChangeRate140.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate140.Location = New System.Drawing.Point(718, 535)
        Me.chkChangeRate140.Name = "chkChangeRate140"
        Me.chkChangeRate140.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate140.TabIndex = 2519
        Me.chkChangeRate140.TabStop = False
        Me.chkChangeRate140.Text = "Change Rate"
        Me.chkChangeRate140.UseVisualStyleBackColor = False
        '
        'txtAPR140
        '
        Me.txtAPR140.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR140.Location = New System.Drawing.Point(653, 533)
        Me.txtAPR140.MaxLength = 10
        Me.txtAPR140.Name = "txtAPR140"
        Me.txtAPR140.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR140.TabIndex = 2518
        Me.txtAPR140.TabStop = False
        Me.txtAPR140.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin140
        '
        Me.lblTotalIntPrin140.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin140.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin140.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin140.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin140.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin140.Location = New System.Drawing.Point(500, 533)
        Me.lblTotalIntPrin140.Name = "lblTotalIntPrin140"
        Me.lblTotalIntPrin140.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin140.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin140.TabIndex = 2517
        Me.lblTotalIntPrin140.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkDelete139
        '
        Me.chkDelete139.AutoSize = True
        Me.chkDelete139.Location = New System.Drawing.Point(26, 512)
        Me.chkDelete139.Name = "chkDelete139"
        Me.chkDelete139.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete139.TabIndex = 2515
        Me.chkDelete139.UseVisualStyleBackColor = True
        '
        'txtRecoveryFees139
        '
        Me.txtRecoveryFees139.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees139.Location = New System.Drawing.Point(287, 509)
        Me.txtRecoveryFees139.MaxLength = 16
        Me.txtRecoveryFees139.Name = "txtRecoveryFees139"
        Me.txtRecoveryFees139.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees139.TabIndex = 2397
        Me.txtRecoveryFees139.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate139
        '
        Me.txtDate139.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate139.Location = New System.Drawing.Point(61, 509)
        Me.txtDate139.MaxLength = 10
        Me.txtDate139.Name = "txtDate139"
        Me.txtDate139.Size = New System.Drawing.Size(68, 20)
        Me.txtDate139.TabIndex = 2394
        Me.txtDate139.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts139
        '
        Me.txtCourtCosts139.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts139.Location = New System.Drawing.Point(417, 509)
        Me.txtCourtCosts139.MaxLength = 16
        Me.txtCourtCosts139.Name = "txtCourtCosts139"
        Me.txtCourtCosts139.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts139.TabIndex = 2399
        Me.txtCourtCosts139.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees139
        '
        Me.txtCreditorFees139.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees139.Location = New System.Drawing.Point(352, 509)
        Me.txtCreditorFees139.MaxLength = 16
        Me.txtCreditorFees139.Name = "txtCreditorFees139"
        Me.txtCreditorFees139.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees139.TabIndex = 2398
        Me.txtCreditorFees139.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate139
        '
        Me.txtRebate139.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate139.Location = New System.Drawing.Point(209, 509)
        Me.txtRebate139.MaxLength = 16
        Me.txtRebate139.Name = "txtRebate139"
        Me.txtRebate139.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate139.TabIndex = 2396
        Me.txtRebate139.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment139
        '
        Me.txtPayment139.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment139.Location = New System.Drawing.Point(131, 509)
        Me.txtPayment139.MaxLength = 16
        Me.txtPayment139.Name = "txtPayment139"
        Me.txtPayment139.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment139.TabIndex = 2395
        Me.txtPayment139.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince139
        '
        Me.lblInterestSince139.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince139.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince139.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince139.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince139.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince139.Location = New System.Drawing.Point(570, 509)
        Me.lblInterestSince139.Name = "lblInterestSince139"
        Me.lblInterestSince139.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince139.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince139.TabIndex = 2511
        Me.lblInterestSince139.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate139
        '
        Me.chkChangeRate139.AutoSize = True
        Me.chkChangeRate139.BackColor = System.Drawing.Color.Transparent
        Me.chkChangeRate139.Location = New System.Drawing.Point(718, 511)
        Me.chkChangeRate139.Name = "chkChangeRate139"
        Me.chkChangeRate139.Size = New System.Drawing.Size(89, 17)
        Me.chkChangeRate139.TabIndex = 2514
        Me.chkChangeRate139.TabStop = False
        Me.chkChangeRate139.Text = "Change Rate"
        Me.chkChangeRate139.UseVisualStyleBackColor = False
        '
        'txtAPR139
        '
        Me.txtAPR139.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAPR139.Location = New System.Drawing.Point(653, 509)
        Me.txtAPR139.MaxLength = 10
        Me.txtAPR139.Name = "txtAPR139"
        Me.txtAPR139.Size = New System.Drawing.Size(60, 20)
        Me.txtAPR139.TabIndex = 2513
        Me.txtAPR139.TabStop = False
        Me.txtAPR139.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotalIntPrin139
        '
        Me.lblTotalIntPrin139.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalIntPrin139.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalIntPrin139.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalIntPrin139.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalIntPrin139.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalIntPrin139.Location = New System.Drawing.Point(500, 509)
        Me.lblTotalIntPrin139.Name = "lblTotalIntPrin139"
        Me.lblTotalIntPrin139.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalIntPrin139.Size = New System.Drawing.Size(60, 19)
        Me.lblTotalIntPrin139.TabIndex = 2512
        Me.lblTotalIntPrin139.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkDelete133
        '
        Me.chkDelete133.AutoSize = True
        Me.chkDelete133.Location = New System.Drawing.Point(26, 368)
        Me.chkDelete133.Name = "chkDelete133"
        Me.chkDelete133.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete133.TabIndex = 2510
        Me.chkDelete133.UseVisualStyleBackColor = True
        '
        'chkDelete134
        '
        Me.chkDelete134.AutoSize = True
        Me.chkDelete134.Location = New System.Drawing.Point(26, 392)
        Me.chkDelete134.Name = "chkDelete134"
        Me.chkDelete134.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete134.TabIndex = 2509
        Me.chkDelete134.UseVisualStyleBackColor = True
        '
        'chkDelete135
        '
        Me.chkDelete135.AutoSize = True
        Me.chkDelete135.Location = New System.Drawing.Point(26, 416)
        Me.chkDelete135.Name = "chkDelete135"
        Me.chkDelete135.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete135.TabIndex = 2508
        Me.chkDelete135.UseVisualStyleBackColor = True
        '
        'chkDelete136
        '
        Me.chkDelete136.AutoSize = True
        Me.chkDelete136.Location = New System.Drawing.Point(26, 440)
        Me.chkDelete136.Name = "chkDelete136"
        Me.chkDelete136.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete136.TabIndex = 2507
        Me.chkDelete136.UseVisualStyleBackColor = True
        '
        'chkDelete137
        '
        Me.chkDelete137.AutoSize = True
        Me.chkDelete137.Location = New System.Drawing.Point(26, 464)
        Me.chkDelete137.Name = "chkDelete137"
        Me.chkDelete137.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete137.TabIndex = 2506
        Me.chkDelete137.UseVisualStyleBackColor = True
        '
        'chkDelete138
        '
        Me.chkDelete138.AutoSize = True
        Me.chkDelete138.Location = New System.Drawing.Point(26, 488)
        Me.chkDelete138.Name = "chkDelete138"
        Me.chkDelete138.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete138.TabIndex = 2505
        Me.chkDelete138.UseVisualStyleBackColor = True
        '
        'chkDelete132
        '
        Me.chkDelete132.AutoSize = True
        Me.chkDelete132.Location = New System.Drawing.Point(26, 344)
        Me.chkDelete132.Name = "chkDelete132"
        Me.chkDelete132.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete132.TabIndex = 2504
        Me.chkDelete132.UseVisualStyleBackColor = True
        '
        'chkDelete131
        '
        Me.chkDelete131.AutoSize = True
        Me.chkDelete131.Location = New System.Drawing.Point(26, 320)
        Me.chkDelete131.Name = "chkDelete131"
        Me.chkDelete131.Size = New System.Drawing.Size(15, 14)
        Me.chkDelete131.TabIndex = 2503
        Me.chkDelete131.UseVisualStyleBackColor = True
        '
        'txtRecoveryFees138
        '
        Me.txtRecoveryFees138.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRecoveryFees138.Location = New System.Drawing.Point(287, 485)
        Me.txtRecoveryFees138.MaxLength = 16
        Me.txtRecoveryFees138.Name = "txtRecoveryFees138"
        Me.txtRecoveryFees138.Size = New System.Drawing.Size(60, 20)
        Me.txtRecoveryFees138.TabIndex = 2391
        Me.txtRecoveryFees138.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDate138
        '
        Me.txtDate138.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDate138.Location = New System.Drawing.Point(61, 485)
        Me.txtDate138.MaxLength = 10
        Me.txtDate138.Name = "txtDate138"
        Me.txtDate138.Size = New System.Drawing.Size(68, 20)
        Me.txtDate138.TabIndex = 2388
        Me.txtDate138.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCourtCosts138
        '
        Me.txtCourtCosts138.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCourtCosts138.Location = New System.Drawing.Point(417, 485)
        Me.txtCourtCosts138.MaxLength = 16
        Me.txtCourtCosts138.Name = "txtCourtCosts138"
        Me.txtCourtCosts138.Size = New System.Drawing.Size(60, 20)
        Me.txtCourtCosts138.TabIndex = 2393
        Me.txtCourtCosts138.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCreditorFees138
        '
        Me.txtCreditorFees138.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorFees138.Location = New System.Drawing.Point(352, 485)
        Me.txtCreditorFees138.MaxLength = 16
        Me.txtCreditorFees138.Name = "txtCreditorFees138"
        Me.txtCreditorFees138.Size = New System.Drawing.Size(60, 20)
        Me.txtCreditorFees138.TabIndex = 2392
        Me.txtCreditorFees138.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRebate138
        '
        Me.txtRebate138.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate138.Location = New System.Drawing.Point(209, 485)
        Me.txtRebate138.MaxLength = 16
        Me.txtRebate138.Name = "txtRebate138"
        Me.txtRebate138.Size = New System.Drawing.Size(73, 20)
        Me.txtRebate138.TabIndex = 2390
        Me.txtRebate138.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPayment138
        '
        Me.txtPayment138.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment138.Location = New System.Drawing.Point(131, 485)
        Me.txtPayment138.MaxLength = 16
        Me.txtPayment138.Name = "txtPayment138"
        Me.txtPayment138.Size = New System.Drawing.Size(73, 20)
        Me.txtPayment138.TabIndex = 2389
        Me.txtPayment138.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblInterestSince138
        '
        Me.lblInterestSince138.BackColor = System.Drawing.SystemColors.Info
        Me.lblInterestSince138.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInterestSince138.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInterestSince138.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterestSince138.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInterestSince138.Location = New System.Drawing.Point(570, 485)
        Me.lblInterestSince138.Name = "lblInterestSince138"
        Me.lblInterestSince138.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInterestSince138.Size = New System.Drawing.Size(60, 19)
        Me.lblInterestSince138.TabIndex = 2499
        Me.lblInterestSince138.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkChangeRate138
        '
        Me.chkChangeRate138.AutoSize = True
    End Sub

End Class
