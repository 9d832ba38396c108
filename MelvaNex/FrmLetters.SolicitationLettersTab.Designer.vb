Partial Class FrmLetters
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()

        Me.txtJMailMerge16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJMailMerge16.Size = New System.Drawing.Size(230, 22)
        Me.txtJMailMerge16.TabIndex = 2
        '
        'Label511
        '
        Me.Label511.BackColor = System.Drawing.Color.Transparent
        Me.Label511.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label511.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label511.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label511.Location = New System.Drawing.Point(10, 352)
        Me.Label511.Name = "Label511"
        Me.Label511.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label511.Size = New System.Drawing.Size(88, 17)
        Me.Label511.TabIndex = 408
        Me.Label511.Text = "Document 23:"
        Me.Label511.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtJMailMerge23
        '
        Me.txtJMailMerge23.AcceptsReturn = True
        Me.txtJMailMerge23.BackColor = System.Drawing.SystemColors.Window
        Me.txtJMailMerge23.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtJMailMerge23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtJMailMerge23.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtJMailMerge23.Location = New System.Drawing.Point(102, 348)
        Me.txtJMailMerge23.MaxLength = 28
        Me.txtJMailMerge23.Name = "txtJMailMerge23"
        Me.txtJMailMerge23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtJMailMerge23.Size = New System.Drawing.Size(230, 22)
        Me.txtJMailMerge23.TabIndex = 16
        '
        'Label512
        '
        Me.Label512.BackColor = System.Drawing.Color.Transparent
        Me.Label512.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label512.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label512.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label512.Location = New System.Drawing.Point(10, 121)
        Me.Label512.Name = "Label512"
        Me.Label512.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label512.Size = New System.Drawing.Size(88, 17)
        Me.Label512.TabIndex = 411
        Me.Label512.Text = "Document 16:"
        Me.Label512.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label513
        '
        Me.Label513.BackColor = System.Drawing.Color.Transparent
        Me.Label513.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label513.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label513.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label513.Location = New System.Drawing.Point(181, 12)
        Me.Label513.Name = "Label513"
        Me.Label513.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label513.Size = New System.Drawing.Size(783, 34)
        Me.Label513.TabIndex = 388
        Me.Label513.Text = "Names of Scheduled Judgment Mail Merge Documents"
        Me.Label513.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label495
        '
        Me.Label495.BackColor = System.Drawing.Color.Transparent
        Me.Label495.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label495.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label495.ForeColor = System.Drawing.Color.Red
        Me.Label495.Location = New System.Drawing.Point(11, 180)
        Me.Label495.Name = "Label495"
        Me.Label495.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label495.Size = New System.Drawing.Size(946, 34)
        Me.Label495.TabIndex = 3118
        Me.Label495.Text = "Below Are For Garnishment Documents"
        Me.Label495.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label468
        '
        Me.Label468.BackColor = System.Drawing.Color.Blue
        Me.Label468.ForeColor = System.Drawing.Color.Blue
        Me.Label468.Location = New System.Drawing.Point(8, 11)
        Me.Label468.Name = "Label468"
        Me.Label468.Size = New System.Drawing.Size(965, 3)
        Me.Label468.TabIndex = 739
        '
        'TabSolicitationLetters
        '
        Me.TabSolicitationLetters.BackColor = System.Drawing.Color.Transparent
        Me.TabSolicitationLetters.BackgroundImage = Global.MelvaNex.My.Resources.Resources.lgrey016
        Me.TabSolicitationLetters.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabSolicitationLetters.Controls.Add(Me.chkScheduledS4)
        Me.TabSolicitationLetters.Controls.Add(Me.chkScheduledS5)
        Me.TabSolicitationLetters.Controls.Add(Me.chkScheduledS6)
        Me.TabSolicitationLetters.Controls.Add(Me.chkScheduledS7)
        Me.TabSolicitationLetters.Controls.Add(Me.chkScheduledS8)
        Me.TabSolicitationLetters.Controls.Add(Me.chkScheduledS9)
        Me.TabSolicitationLetters.Controls.Add(Me.chkScheduledS10)
        Me.TabSolicitationLetters.Controls.Add(Me.chkScheduledS11)
        Me.TabSolicitationLetters.Controls.Add(Me.chkScheduledS3)
        Me.TabSolicitationLetters.Controls.Add(Me.chkScheduledS2)
        Me.TabSolicitationLetters.Controls.Add(Me.txtPathS10)
        Me.TabSolicitationLetters.Controls.Add(Me.txtPathS8)
        Me.TabSolicitationLetters.Controls.Add(Me.txtPathS6)
        Me.TabSolicitationLetters.Controls.Add(Me.txtPathS4)
        Me.TabSolicitationLetters.Controls.Add(Me.txtPathS2)
        Me.TabSolicitationLetters.Controls.Add(Me.txtPathS3)
        Me.TabSolicitationLetters.Controls.Add(Me.linkLetter4)
        Me.TabSolicitationLetters.Controls.Add(Me.LinkCboS2)
        Me.TabSolicitationLetters.Controls.Add(Me.txtPathS5)
        Me.TabSolicitationLetters.Controls.Add(Me.LinkCboS3)
        Me.TabSolicitationLetters.Controls.Add(Me.LinkCboS4)
        Me.TabSolicitationLetters.Controls.Add(Me.txtPathS7)
        Me.TabSolicitationLetters.Controls.Add(Me.LinkCboS5)
        Me.TabSolicitationLetters.Controls.Add(Me.LinkCboS6)
        Me.TabSolicitationLetters.Controls.Add(Me.txtPathS9)
        Me.TabSolicitationLetters.Controls.Add(Me.LinkCboS7)
        Me.TabSolicitationLetters.Controls.Add(Me.LinkCboS8)
        Me.TabSolicitationLetters.Controls.Add(Me.txtPathS11)
        Me.TabSolicitationLetters.Controls.Add(Me.LinkCboS9)
        Me.TabSolicitationLetters.Controls.Add(Me.LinkCboS10)
        Me.TabSolicitationLetters.Controls.Add(Me.LinkCboS11)
        Me.TabSolicitationLetters.Controls.Add(Me.LinkCboS12)
        Me.TabSolicitationLetters.Controls.Add(Me.LinkCboS1)
        Me.TabSolicitationLetters.Controls.Add(Me.cboS1)
        Me.TabSolicitationLetters.Controls.Add(Me.cboS2)
        Me.TabSolicitationLetters.Controls.Add(Me.cboS3)
        Me.TabSolicitationLetters.Controls.Add(Me.cboS4)
        Me.TabSolicitationLetters.Controls.Add(Me.cboS5)
        Me.TabSolicitationLetters.Controls.Add(Me.cboS6)
        Me.TabSolicitationLetters.Controls.Add(Me.cboS7)
        Me.TabSolicitationLetters.Controls.Add(Me.cboS8)
        Me.TabSolicitationLetters.Controls.Add(Me.cboS9)
        Me.TabSolicitationLetters.Controls.Add(Me.cboS10)
        Me.TabSolicitationLetters.Controls.Add(Me.cboS11)
        Me.TabSolicitationLetters.Controls.Add(Me.cboS12)
        Me.TabSolicitationLetters.Controls.Add(Me.Label138)
        Me.TabSolicitationLetters.Controls.Add(Me.txtCopiesS12)
        Me.TabSolicitationLetters.Controls.Add(Me.txtCopiesS11)
        Me.TabSolicitationLetters.Controls.Add(Me.txtCopiesS10)
        Me.TabSolicitationLetters.Controls.Add(Me.txtCopiesS9)
        Me.TabSolicitationLetters.Controls.Add(Me.txtCopiesS8)
        Me.TabSolicitationLetters.Controls.Add(Me.txtCopiesS7)
        Me.TabSolicitationLetters.Controls.Add(Me.txtCopiesS6)
        Me.TabSolicitationLetters.Controls.Add(Me.txtCopiesS5)
        Me.TabSolicitationLetters.Controls.Add(Me.txtCopiesS4)
        Me.TabSolicitationLetters.Controls.Add(Me.txtCopiesS3)
        Me.TabSolicitationLetters.Controls.Add(Me.txtCopiesS2)
        Me.TabSolicitationLetters.Controls.Add(Me.txtCopiesS1)
        Me.TabSolicitationLetters.Controls.Add(Me.Label229)
        Me.TabSolicitationLetters.Controls.Add(Me.Panel25)
        Me.TabSolicitationLetters.Controls.Add(Me.Panel26)
        Me.TabSolicitationLetters.Controls.Add(Me.Panel27)
        Me.TabSolicitationLetters.Controls.Add(Me.Panel28)
        Me.TabSolicitationLetters.Controls.Add(Me.Panel29)
        Me.TabSolicitationLetters.Controls.Add(Me.Panel30)
        Me.TabSolicitationLetters.Controls.Add(Me.Panel31)
        Me.TabSolicitationLetters.Controls.Add(Me.Panel32)
        Me.TabSolicitationLetters.Controls.Add(Me.Panel33)
        Me.TabSolicitationLetters.Controls.Add(Me.Panel34)
        Me.TabSolicitationLetters.Controls.Add(Me.Panel35)
        Me.TabSolicitationLetters.Controls.Add(Me.Label224)
        Me.TabSolicitationLetters.Controls.Add(Me.Label225)
        Me.TabSolicitationLetters.Controls.Add(Me.Label226)
        Me.TabSolicitationLetters.Controls.Add(Me.Panel36)
        Me.TabSolicitationLetters.Controls.Add(Me.Label227)
        Me.TabSolicitationLetters.Controls.Add(Me.Label216)
        Me.TabSolicitationLetters.Controls.Add(Me.Label217)
        Me.TabSolicitationLetters.Controls.Add(Me.Label218)
        Me.TabSolicitationLetters.Controls.Add(Me.Label219)
        Me.TabSolicitationLetters.Controls.Add(Me.Label220)
        Me.TabSolicitationLetters.Controls.Add(Me.lblStatementS)
        Me.TabSolicitationLetters.Controls.Add(Me.Label123)
        Me.TabSolicitationLetters.Controls.Add(Me.txtDaysS2)
        Me.TabSolicitationLetters.Controls.Add(Me.txtDaysS3)
        Me.TabSolicitationLetters.Controls.Add(Me.txtDaysS4)
        Me.TabSolicitationLetters.Controls.Add(Me.txtDaysS5)
        Me.TabSolicitationLetters.Controls.Add(Me.txtDaysS6)
        Me.TabSolicitationLetters.Controls.Add(Me.txtDaysS7)
        Me.TabSolicitationLetters.Controls.Add(Me.txtDaysS8)
        Me.TabSolicitationLetters.Controls.Add(Me.txtDaysS9)
        Me.TabSolicitationLetters.Controls.Add(Me.txtDaysS10)
        Me.TabSolicitationLetters.Controls.Add(Me.txtDaysS11)
        Me.TabSolicitationLetters.Controls.Add(Me.txtDaysS12)
        Me.TabSolicitationLetters.Controls.Add(Me.Label140)
        Me.TabSolicitationLetters.Controls.Add(Me.Label159)
        Me.TabSolicitationLetters.Controls.Add(Me.chkActivateS11)
        Me.TabSolicitationLetters.Controls.Add(Me.chkActivateS2)
        Me.TabSolicitationLetters.Controls.Add(Me.chkActivateS3)
        Me.TabSolicitationLetters.Controls.Add(Me.chkActivateS4)
        Me.TabSolicitationLetters.Controls.Add(Me.chkActivateS5)
        Me.TabSolicitationLetters.Controls.Add(Me.chkActivateS6)
        Me.TabSolicitationLetters.Controls.Add(Me.chkActivateS7)
        Me.TabSolicitationLetters.Controls.Add(Me.chkActivateS8)
        Me.TabSolicitationLetters.Controls.Add(Me.chkActivateS9)
        Me.TabSolicitationLetters.Controls.Add(Me.chkActivateS10)
        Me.TabSolicitationLetters.Controls.Add(Me.lblDemandS)
        Me.TabSolicitationLetters.Controls.Add(Me.txtNameS11)
        Me.TabSolicitationLetters.Controls.Add(Me.Label193)
        Me.TabSolicitationLetters.Controls.Add(Me.txtNameS4)
        Me.TabSolicitationLetters.Controls.Add(Me.txtNameS5)
        Me.TabSolicitationLetters.Controls.Add(Me.txtNameS6)
        Me.TabSolicitationLetters.Controls.Add(Me.txtNameS7)
        Me.TabSolicitationLetters.Controls.Add(Me.txtNameS8)
        Me.TabSolicitationLetters.Controls.Add(Me.txtNameS9)
        Me.TabSolicitationLetters.Controls.Add(Me.txtNameS2)
        Me.TabSolicitationLetters.Controls.Add(Me.txtNameS3)
        Me.TabSolicitationLetters.Controls.Add(Me.txtNameS10)
        Me.TabSolicitationLetters.Controls.Add(Me.Label194)
        Me.TabSolicitationLetters.Controls.Add(Me.Label195)
        Me.TabSolicitationLetters.Controls.Add(Me.Label196)
        Me.TabSolicitationLetters.Controls.Add(Me.Label197)
        Me.TabSolicitationLetters.Controls.Add(Me.Label198)
        Me.TabSolicitationLetters.Controls.Add(Me.Label199)
        Me.TabSolicitationLetters.Controls.Add(Me.Label200)
        Me.TabSolicitationLetters.Controls.Add(Me.Label201)
        Me.TabSolicitationLetters.Controls.Add(Me.Label202)
        Me.TabSolicitationLetters.Controls.Add(Me.Label203)
        Me.TabSolicitationLetters.Controls.Add(Me.Label204)
        Me.TabSolicitationLetters.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabSolicitationLetters.Location = New System.Drawing.Point(4, 42)
        Me.TabSolicitationLetters.Name = "TabSolicitationLetters"
        Me.TabSolicitationLetters.Size = New System.Drawing.Size(978, 569)
        Me.TabSolicitationLetters.TabIndex = 2
        Me.TabSolicitationLetters.Text = "  Solicitation Letters  "
        Me.TabSolicitationLetters.UseVisualStyleBackColor = True
        '
        'chkScheduledS4
        '
        Me.chkScheduledS4.AutoSize = True
        Me.chkScheduledS4.Location = New System.Drawing.Point(271, 195)
        Me.chkScheduledS4.Name = "chkScheduledS4"
        Me.chkScheduledS4.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledS4.TabIndex = 3209
        Me.chkScheduledS4.TabStop = False
        Me.chkScheduledS4.UseVisualStyleBackColor = True
        Me.chkScheduledS4.Visible = False
        '
        'chkScheduledS5
        '
        Me.chkScheduledS5.AutoSize = True
        Me.chkScheduledS5.Location = New System.Drawing.Point(271, 221)
        Me.chkScheduledS5.Name = "chkScheduledS5"
        Me.chkScheduledS5.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledS5.TabIndex = 3208
        Me.chkScheduledS5.TabStop = False
        Me.chkScheduledS5.UseVisualStyleBackColor = True
        Me.chkScheduledS5.Visible = False
        '
        'chkScheduledS6
        '
        Me.chkScheduledS6.AutoSize = True
        Me.chkScheduledS6.Location = New System.Drawing.Point(271, 246)
        Me.chkScheduledS6.Name = "chkScheduledS6"
        Me.chkScheduledS6.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledS6.TabIndex = 3207
        Me.chkScheduledS6.TabStop = False
        Me.chkScheduledS6.UseVisualStyleBackColor = True
        Me.chkScheduledS6.Visible = False
        '
        'chkScheduledS7
        '
        Me.chkScheduledS7.AutoSize = True
        Me.chkScheduledS7.Location = New System.Drawing.Point(271, 273)
        Me.chkScheduledS7.Name = "chkScheduledS7"
        Me.chkScheduledS7.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledS7.TabIndex = 3206
        Me.chkScheduledS7.TabStop = False
        Me.chkScheduledS7.UseVisualStyleBackColor = True
        Me.chkScheduledS7.Visible = False
        '
        'chkScheduledS8
        '
        Me.chkScheduledS8.AutoSize = True
        Me.chkScheduledS8.Location = New System.Drawing.Point(271, 299)
        Me.chkScheduledS8.Name = "chkScheduledS8"
        Me.chkScheduledS8.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledS8.TabIndex = 3205
        Me.chkScheduledS8.TabStop = False
        Me.chkScheduledS8.UseVisualStyleBackColor = True
        Me.chkScheduledS8.Visible = False
        '
        'chkScheduledS9
        '
        Me.chkScheduledS9.AutoSize = True
        Me.chkScheduledS9.Location = New System.Drawing.Point(271, 326)
        Me.chkScheduledS9.Name = "chkScheduledS9"
        Me.chkScheduledS9.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledS9.TabIndex = 3204
        Me.chkScheduledS9.TabStop = False
        Me.chkScheduledS9.UseVisualStyleBackColor = True
        Me.chkScheduledS9.Visible = False
        '
        'chkScheduledS10
        '
        Me.chkScheduledS10.AutoSize = True
        Me.chkScheduledS10.Location = New System.Drawing.Point(271, 351)
        Me.chkScheduledS10.Name = "chkScheduledS10"
        Me.chkScheduledS10.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledS10.TabIndex = 3203
        Me.chkScheduledS10.TabStop = False
        Me.chkScheduledS10.UseVisualStyleBackColor = True
        Me.chkScheduledS10.Visible = False
        '
        'chkScheduledS11
        '
        Me.chkScheduledS11.AutoSize = True
        Me.chkScheduledS11.Location = New System.Drawing.Point(271, 377)
        Me.chkScheduledS11.Name = "chkScheduledS11"
        Me.chkScheduledS11.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledS11.TabIndex = 3202
        Me.chkScheduledS11.TabStop = False
        Me.chkScheduledS11.UseVisualStyleBackColor = True
        Me.chkScheduledS11.Visible = False
        '
        'chkScheduledS3
        '
        Me.chkScheduledS3.AutoSize = True
        Me.chkScheduledS3.Location = New System.Drawing.Point(271, 168)
        Me.chkScheduledS3.Name = "chkScheduledS3"
        Me.chkScheduledS3.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledS3.TabIndex = 3201
        Me.chkScheduledS3.TabStop = False
        Me.chkScheduledS3.UseVisualStyleBackColor = True
        Me.chkScheduledS3.Visible = False
        '
        'chkScheduledS2
        '
        Me.chkScheduledS2.AutoSize = True
        Me.chkScheduledS2.Location = New System.Drawing.Point(271, 143)
        Me.chkScheduledS2.Name = "chkScheduledS2"
        Me.chkScheduledS2.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledS2.TabIndex = 3200
        Me.chkScheduledS2.TabStop = False
        Me.chkScheduledS2.UseVisualStyleBackColor = True
        Me.chkScheduledS2.Visible = False
        '
        'txtPathS10
        '
        Me.txtPathS10.AcceptsReturn = True
        Me.txtPathS10.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathS10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathS10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathS10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathS10.Location = New System.Drawing.Point(180, 32)
        Me.txtPathS10.MaxLength = 0
        Me.txtPathS10.Name = "txtPathS10"
        Me.txtPathS10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathS10.Size = New System.Drawing.Size(50, 22)
        Me.txtPathS10.TabIndex = 3199
        Me.txtPathS10.Visible = False
        '
        'txtPathS8
        '
        Me.txtPathS8.AcceptsReturn = True
        Me.txtPathS8.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathS8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathS8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathS8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathS8.Location = New System.Drawing.Point(124, 32)
        Me.txtPathS8.MaxLength = 0
        Me.txtPathS8.Name = "txtPathS8"
        Me.txtPathS8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathS8.Size = New System.Drawing.Size(50, 22)
        Me.txtPathS8.TabIndex = 3198
        Me.txtPathS8.Visible = False
        '
        'txtPathS6
        '
        Me.txtPathS6.AcceptsReturn = True
        Me.txtPathS6.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathS6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathS6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathS6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathS6.Location = New System.Drawing.Point(68, 32)
        Me.txtPathS6.MaxLength = 0
        Me.txtPathS6.Name = "txtPathS6"
        Me.txtPathS6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathS6.Size = New System.Drawing.Size(50, 22)
        Me.txtPathS6.TabIndex = 3197
        Me.txtPathS6.Visible = False
        '
        'txtPathS4
        '
        Me.txtPathS4.AcceptsReturn = True
        Me.txtPathS4.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathS4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathS4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathS4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathS4.Location = New System.Drawing.Point(12, 31)
        Me.txtPathS4.MaxLength = 0
        Me.txtPathS4.Name = "txtPathS4"
        Me.txtPathS4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathS4.Size = New System.Drawing.Size(50, 22)
        Me.txtPathS4.TabIndex = 3196
        Me.txtPathS4.Visible = False
        '
        'txtPathS2
        '
        Me.txtPathS2.AcceptsReturn = True
        Me.txtPathS2.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathS2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathS2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathS2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathS2.Location = New System.Drawing.Point(12, 3)
        Me.txtPathS2.MaxLength = 0
        Me.txtPathS2.Name = "txtPathS2"
        Me.txtPathS2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathS2.Size = New System.Drawing.Size(50, 22)
        Me.txtPathS2.TabIndex = 3087
        Me.txtPathS2.Visible = False
        '
        'txtPathS3
        '
        Me.txtPathS3.AcceptsReturn = True
        Me.txtPathS3.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathS3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathS3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathS3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathS3.Location = New System.Drawing.Point(68, 3)
        Me.txtPathS3.MaxLength = 0
        Me.txtPathS3.Name = "txtPathS3"
        Me.txtPathS3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathS3.Size = New System.Drawing.Size(50, 22)
        Me.txtPathS3.TabIndex = 3086
        Me.txtPathS3.Visible = False
        '
        'linkLetter4
        '
        Me.linkLetter4.AutoSize = True
        Me.linkLetter4.Location = New System.Drawing.Point(654, 64)
        Me.linkLetter4.Name = "linkLetter4"
        Me.linkLetter4.Size = New System.Drawing.Size(257, 13)
        Me.linkLetter4.TabIndex = 3195
        Me.linkLetter4.TabStop = True
        Me.linkLetter4.Text = "Instructions for Custom Letter Heads / Signature Line"
        '
        'LinkCboS2
        '
        Me.LinkCboS2.AutoSize = True
        Me.LinkCboS2.Location = New System.Drawing.Point(932, 144)
        Me.LinkCboS2.Name = "LinkCboS2"
        Me.LinkCboS2.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboS2.TabIndex = 3194
        Me.LinkCboS2.TabStop = True
        Me.LinkCboS2.Text = "View"
        '
        'txtPathS5
        '
        Me.txtPathS5.AcceptsReturn = True
        Me.txtPathS5.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathS5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathS5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathS5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathS5.Location = New System.Drawing.Point(124, 3)
        Me.txtPathS5.MaxLength = 0
        Me.txtPathS5.Name = "txtPathS5"
        Me.txtPathS5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathS5.Size = New System.Drawing.Size(50, 22)
        Me.txtPathS5.TabIndex = 3085
        Me.txtPathS5.Visible = False
        '
        'LinkCboS3
        '
        Me.LinkCboS3.AutoSize = True
        Me.LinkCboS3.Location = New System.Drawing.Point(932, 170)
        Me.LinkCboS3.Name = "LinkCboS3"
        Me.LinkCboS3.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboS3.TabIndex = 3193
        Me.LinkCboS3.TabStop = True
        Me.LinkCboS3.Text = "View"
        '
        'LinkCboS4
        '
        Me.LinkCboS4.AutoSize = True
        Me.LinkCboS4.Location = New System.Drawing.Point(932, 196)
        Me.LinkCboS4.Name = "LinkCboS4"
        Me.LinkCboS4.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboS4.TabIndex = 3192
        Me.LinkCboS4.TabStop = True
        Me.LinkCboS4.Text = "View"
        '
        'txtPathS7
        '
        Me.txtPathS7.AcceptsReturn = True
        Me.txtPathS7.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathS7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathS7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathS7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathS7.Location = New System.Drawing.Point(180, 3)
        Me.txtPathS7.MaxLength = 0
        Me.txtPathS7.Name = "txtPathS7"
        Me.txtPathS7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathS7.Size = New System.Drawing.Size(50, 22)
        Me.txtPathS7.TabIndex = 3084
        Me.txtPathS7.Visible = False
        '
        'LinkCboS5
        '
        Me.LinkCboS5.AutoSize = True
        Me.LinkCboS5.Location = New System.Drawing.Point(932, 222)
        Me.LinkCboS5.Name = "LinkCboS5"
        Me.LinkCboS5.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboS5.TabIndex = 3191
        Me.LinkCboS5.TabStop = True
        Me.LinkCboS5.Text = "View"
        '
        'LinkCboS6
        '
        Me.LinkCboS6.AutoSize = True
        Me.LinkCboS6.Location = New System.Drawing.Point(932, 248)
        Me.LinkCboS6.Name = "LinkCboS6"
        Me.LinkCboS6.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboS6.TabIndex = 3190
        Me.LinkCboS6.TabStop = True
        Me.LinkCboS6.Text = "View"
        '
        'txtPathS9
        '
        Me.txtPathS9.AcceptsReturn = True
        Me.txtPathS9.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathS9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathS9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathS9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathS9.Location = New System.Drawing.Point(236, 3)
        Me.txtPathS9.MaxLength = 0
        Me.txtPathS9.Name = "txtPathS9"
        Me.txtPathS9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathS9.Size = New System.Drawing.Size(50, 22)
        Me.txtPathS9.TabIndex = 3083
        Me.txtPathS9.Visible = False
        '
        'LinkCboS7
        '
        Me.LinkCboS7.AutoSize = True
        Me.LinkCboS7.Location = New System.Drawing.Point(932, 274)
        Me.LinkCboS7.Name = "LinkCboS7"
        Me.LinkCboS7.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboS7.TabIndex = 3189
        Me.LinkCboS7.TabStop = True
        Me.LinkCboS7.Text = "View"
        '
        'LinkCboS8
        '
        Me.LinkCboS8.AutoSize = True
        Me.LinkCboS8.Location = New System.Drawing.Point(932, 300)
        Me.LinkCboS8.Name = "LinkCboS8"
        Me.LinkCboS8.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboS8.TabIndex = 3188
        Me.LinkCboS8.TabStop = True
        Me.LinkCboS8.Text = "View"
        '
        'txtPathS11
        '
        Me.txtPathS11.AcceptsReturn = True
        Me.txtPathS11.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathS11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathS11.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathS11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathS11.Location = New System.Drawing.Point(292, 3)
        Me.txtPathS11.MaxLength = 0
        Me.txtPathS11.Name = "txtPathS11"
        Me.txtPathS11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathS11.Size = New System.Drawing.Size(50, 22)
        Me.txtPathS11.TabIndex = 3082
        Me.txtPathS11.Visible = False
        '
        'LinkCboS9
        '
        Me.LinkCboS9.AutoSize = True
        Me.LinkCboS9.Location = New System.Drawing.Point(932, 326)
        Me.LinkCboS9.Name = "LinkCboS9"
        Me.LinkCboS9.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboS9.TabIndex = 3187
        Me.LinkCboS9.TabStop = True
        Me.LinkCboS9.Text = "View"
        '
        'LinkCboS10
        '
        Me.LinkCboS10.AutoSize = True
        Me.LinkCboS10.Location = New System.Drawing.Point(932, 352)
        Me.LinkCboS10.Name = "LinkCboS10"
        Me.LinkCboS10.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboS10.TabIndex = 3186
        Me.LinkCboS10.TabStop = True
        Me.LinkCboS10.Text = "View"
        '
        'LinkCboS11
        '
        Me.LinkCboS11.AutoSize = True
        Me.LinkCboS11.Location = New System.Drawing.Point(932, 378)
        Me.LinkCboS11.Name = "LinkCboS11"
        Me.LinkCboS11.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboS11.TabIndex = 3185
        Me.LinkCboS11.TabStop = True
        Me.LinkCboS11.Text = "View"
        '
        'LinkCboS12
        '
        Me.LinkCboS12.AutoSize = True
        Me.LinkCboS12.Enabled = False
        Me.LinkCboS12.Location = New System.Drawing.Point(932, 404)
        Me.LinkCboS12.Name = "LinkCboS12"
        Me.LinkCboS12.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboS12.TabIndex = 3184
        Me.LinkCboS12.TabStop = True
        Me.LinkCboS12.Text = "View"
        '
        'LinkCboS1
        '
        Me.LinkCboS1.AutoSize = True
        Me.LinkCboS1.Enabled = False
        Me.LinkCboS1.Location = New System.Drawing.Point(932, 118)
        Me.LinkCboS1.Name = "LinkCboS1"
        Me.LinkCboS1.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboS1.TabIndex = 3183
        Me.LinkCboS1.TabStop = True
        Me.LinkCboS1.Text = "View"
        '
        'cboS1
        '
        Me.cboS1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboS1.Enabled = False
        Me.cboS1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboS1.FormattingEnabled = True
        Me.cboS1.Location = New System.Drawing.Point(589, 113)
        Me.cboS1.Name = "cboS1"
        Me.cboS1.Size = New System.Drawing.Size(340, 23)
        Me.cboS1.TabIndex = 3171
        Me.cboS1.TabStop = False
        '
        'cboS2
        '
        Me.cboS2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboS2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboS2.FormattingEnabled = True
        Me.cboS2.Location = New System.Drawing.Point(589, 139)
        Me.cboS2.Name = "cboS2"
        Me.cboS2.Size = New System.Drawing.Size(340, 23)
        Me.cboS2.TabIndex = 3172
        Me.cboS2.TabStop = False
        '
        'cboS3
        '
        Me.cboS3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboS3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboS3.FormattingEnabled = True
        Me.cboS3.Location = New System.Drawing.Point(589, 165)
        Me.cboS3.Name = "cboS3"
        Me.cboS3.Size = New System.Drawing.Size(340, 23)
        Me.cboS3.TabIndex = 3181
        Me.cboS3.TabStop = False
        '
        'cboS4
        '
        Me.cboS4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboS4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboS4.FormattingEnabled = True
        Me.cboS4.Location = New System.Drawing.Point(589, 191)
        Me.cboS4.Name = "cboS4"
        Me.cboS4.Size = New System.Drawing.Size(340, 23)
        Me.cboS4.TabIndex = 3180
        Me.cboS4.TabStop = False
        '
        'cboS5
        '
        Me.cboS5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboS5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboS5.FormattingEnabled = True
        Me.cboS5.Location = New System.Drawing.Point(589, 217)
        Me.cboS5.Name = "cboS5"
        Me.cboS5.Size = New System.Drawing.Size(340, 23)
        Me.cboS5.TabIndex = 3179
        Me.cboS5.TabStop = False
        '
        'cboS6
        '
        Me.cboS6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboS6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboS6.FormattingEnabled = True
        Me.cboS6.Location = New System.Drawing.Point(589, 243)
        Me.cboS6.Name = "cboS6"
        Me.cboS6.Size = New System.Drawing.Size(340, 23)
        Me.cboS6.TabIndex = 3178
        Me.cboS6.TabStop = False
        '
        'cboS7
        '
        Me.cboS7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboS7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboS7.FormattingEnabled = True
        Me.cboS7.Location = New System.Drawing.Point(589, 269)
        Me.cboS7.Name = "cboS7"
        Me.cboS7.Size = New System.Drawing.Size(340, 23)
        Me.cboS7.TabIndex = 3177
        Me.cboS7.TabStop = False
        '
        'cboS8
        '
        Me.cboS8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboS8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboS8.FormattingEnabled = True
        Me.cboS8.Location = New System.Drawing.Point(589, 295)
        Me.cboS8.Name = "cboS8"
        Me.cboS8.Size = New System.Drawing.Size(340, 23)
        Me.cboS8.TabIndex = 3176
        Me.cboS8.TabStop = False
        '
        'cboS9
        '
        Me.cboS9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboS9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboS9.FormattingEnabled = True
        Me.cboS9.Location = New System.Drawing.Point(589, 321)
        Me.cboS9.Name = "cboS9"
        Me.cboS9.Size = New System.Drawing.Size(340, 23)
        Me.cboS9.TabIndex = 3175
        Me.cboS9.TabStop = False
        '
        'cboS10
        '
        Me.cboS10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboS10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboS10.FormattingEnabled = True
        Me.cboS10.Location = New System.Drawing.Point(589, 347)
        Me.cboS10.Name = "cboS10"
        Me.cboS10.Size = New System.Drawing.Size(340, 23)
        Me.cboS10.TabIndex = 3174
        Me.cboS10.TabStop = False
        '
        'cboS11
        '
        Me.cboS11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboS11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboS11.FormattingEnabled = True
        Me.cboS11.Location = New System.Drawing.Point(589, 373)
        Me.cboS11.Name = "cboS11"
        Me.cboS11.Size = New System.Drawing.Size(340, 23)
        Me.cboS11.TabIndex = 3173
        Me.cboS11.TabStop = False
        '
        'cboS12
        '
        Me.cboS12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboS12.Enabled = False
        Me.cboS12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboS12.FormattingEnabled = True
        Me.cboS12.Location = New System.Drawing.Point(589, 399)
        Me.cboS12.Name = "cboS12"
        Me.cboS12.Size = New System.Drawing.Size(340, 23)
        Me.cboS12.TabIndex = 3182
        Me.cboS12.TabStop = False
        '
        'Label138
        '
        Me.Label138.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.Location = New System.Drawing.Point(589, 85)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(340, 20)
        Me.Label138.TabIndex = 3170
        Me.Label138.Text = "Select Letter From Pulldown"
        Me.Label138.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtCopiesS12
        '
        Me.txtCopiesS12.AcceptsReturn = True
        Me.txtCopiesS12.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesS12.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesS12.Enabled = False
        Me.txtCopiesS12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesS12.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesS12.Location = New System.Drawing.Point(381, 399)
        Me.txtCopiesS12.MaxLength = 1
        Me.txtCopiesS12.Name = "txtCopiesS12"
        Me.txtCopiesS12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesS12.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesS12.TabIndex = 3169
        Me.txtCopiesS12.TabStop = False
        Me.txtCopiesS12.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCopiesS11
        '
        Me.txtCopiesS11.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesS11.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesS11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesS11.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesS11.Location = New System.Drawing.Point(381, 373)
        Me.txtCopiesS11.MaxLength = 1
        Me.txtCopiesS11.Name = "txtCopiesS11"
        Me.txtCopiesS11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesS11.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesS11.TabIndex = 3168
        Me.txtCopiesS11.TabStop = False
        Me.txtCopiesS11.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCopiesS10
        '
        Me.txtCopiesS10.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesS10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesS10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesS10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesS10.Location = New System.Drawing.Point(381, 347)
        Me.txtCopiesS10.MaxLength = 1
        Me.txtCopiesS10.Name = "txtCopiesS10"
        Me.txtCopiesS10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesS10.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesS10.TabIndex = 3167
        Me.txtCopiesS10.TabStop = False
        Me.txtCopiesS10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCopiesS9
        '
        Me.txtCopiesS9.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesS9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesS9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesS9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesS9.Location = New System.Drawing.Point(381, 321)
        Me.txtCopiesS9.MaxLength = 1
        Me.txtCopiesS9.Name = "txtCopiesS9"
        Me.txtCopiesS9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesS9.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesS9.TabIndex = 3166
        Me.txtCopiesS9.TabStop = False
        Me.txtCopiesS9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCopiesS8
        '
        Me.txtCopiesS8.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesS8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesS8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesS8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesS8.Location = New System.Drawing.Point(381, 295)
        Me.txtCopiesS8.MaxLength = 1
        Me.txtCopiesS8.Name = "txtCopiesS8"
        Me.txtCopiesS8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesS8.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesS8.TabIndex = 3165
        Me.txtCopiesS8.TabStop = False
        Me.txtCopiesS8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCopiesS7
        '
        Me.txtCopiesS7.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesS7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesS7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesS7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesS7.Location = New System.Drawing.Point(381, 269)
        Me.txtCopiesS7.MaxLength = 1
        Me.txtCopiesS7.Name = "txtCopiesS7"
        Me.txtCopiesS7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesS7.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesS7.TabIndex = 3164
        Me.txtCopiesS7.TabStop = False
        Me.txtCopiesS7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCopiesS6
        '
        Me.txtCopiesS6.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesS6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesS6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesS6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesS6.Location = New System.Drawing.Point(381, 243)
        Me.txtCopiesS6.MaxLength = 1
        Me.txtCopiesS6.Name = "txtCopiesS6"
        Me.txtCopiesS6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesS6.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesS6.TabIndex = 3163
        Me.txtCopiesS6.TabStop = False
        Me.txtCopiesS6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCopiesS5
        '
        Me.txtCopiesS5.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesS5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesS5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesS5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesS5.Location = New System.Drawing.Point(381, 217)
        Me.txtCopiesS5.MaxLength = 1
        Me.txtCopiesS5.Name = "txtCopiesS5"
        Me.txtCopiesS5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesS5.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesS5.TabIndex = 3162
        Me.txtCopiesS5.TabStop = False
        Me.txtCopiesS5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCopiesS4
        '
        Me.txtCopiesS4.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesS4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesS4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesS4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesS4.Location = New System.Drawing.Point(381, 191)
        Me.txtCopiesS4.MaxLength = 1
        Me.txtCopiesS4.Name = "txtCopiesS4"
        Me.txtCopiesS4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesS4.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesS4.TabIndex = 3161
        Me.txtCopiesS4.TabStop = False
        Me.txtCopiesS4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCopiesS3
        '
        Me.txtCopiesS3.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesS3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesS3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesS3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesS3.Location = New System.Drawing.Point(381, 165)
        Me.txtCopiesS3.MaxLength = 1
        Me.txtCopiesS3.Name = "txtCopiesS3"
        Me.txtCopiesS3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesS3.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesS3.TabIndex = 3160
        Me.txtCopiesS3.TabStop = False
        Me.txtCopiesS3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCopiesS2
        '
        Me.txtCopiesS2.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesS2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesS2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesS2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesS2.Location = New System.Drawing.Point(381, 139)
        Me.txtCopiesS2.MaxLength = 1
        Me.txtCopiesS2.Name = "txtCopiesS2"
        Me.txtCopiesS2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesS2.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesS2.TabIndex = 3159
        Me.txtCopiesS2.TabStop = False
        Me.txtCopiesS2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCopiesS1
        '
        Me.txtCopiesS1.BackColor = System.Drawing.SystemColors.Window
        Me.txtCopiesS1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCopiesS1.Enabled = False
        Me.txtCopiesS1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopiesS1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCopiesS1.Location = New System.Drawing.Point(381, 113)
        Me.txtCopiesS1.MaxLength = 1
        Me.txtCopiesS1.Name = "txtCopiesS1"
        Me.txtCopiesS1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCopiesS1.Size = New System.Drawing.Size(20, 22)
        Me.txtCopiesS1.TabIndex = 3157
        Me.txtCopiesS1.TabStop = False
        Me.txtCopiesS1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label229
        '
        Me.Label229.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label229.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label229.Location = New System.Drawing.Point(356, 80)
        Me.Label229.Name = "Label229"
        Me.Label229.Size = New System.Drawing.Size(70, 30)
        Me.Label229.TabIndex = 3158
        Me.Label229.Text = "Number of Copies"
        Me.Label229.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel25
        '
        Me.Panel25.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel25.Controls.Add(Me.chkOtherS10)
        Me.Panel25.Controls.Add(Me.chkPerfS10)
        Me.Panel25.Controls.Add(Me.rdoRegS10)
        Me.Panel25.Location = New System.Drawing.Point(426, 347)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(153, 22)
        Me.Panel25.TabIndex = 3156
        '
        'chkOtherS10
        '
        Me.chkOtherS10.AutoSize = True
        Me.chkOtherS10.Location = New System.Drawing.Point(129, 4)
        Me.chkOtherS10.Name = "chkOtherS10"
        Me.chkOtherS10.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherS10.TabIndex = 588
        Me.chkOtherS10.UseVisualStyleBackColor = True
        '
        'chkPerfS10
        '
        Me.chkPerfS10.AutoSize = True
        Me.chkPerfS10.Location = New System.Drawing.Point(72, 4)
        Me.chkPerfS10.Name = "chkPerfS10"
        Me.chkPerfS10.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfS10.TabIndex = 587
        Me.chkPerfS10.UseVisualStyleBackColor = True
        '
        'rdoRegS10
        '
        Me.rdoRegS10.AutoSize = True
        Me.rdoRegS10.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegS10.Name = "rdoRegS10"
        Me.rdoRegS10.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegS10.TabIndex = 0
        Me.rdoRegS10.UseVisualStyleBackColor = True
        '
        'Panel26
        '
        Me.Panel26.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel26.Controls.Add(Me.chkOtherS9)
        Me.Panel26.Controls.Add(Me.chkPerfS9)
        Me.Panel26.Controls.Add(Me.rdoRegS9)
        Me.Panel26.Location = New System.Drawing.Point(426, 321)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(153, 22)
        Me.Panel26.TabIndex = 3155
        '
        'chkOtherS9
        '
        Me.chkOtherS9.AutoSize = True
        Me.chkOtherS9.Location = New System.Drawing.Point(129, 4)
        Me.chkOtherS9.Name = "chkOtherS9"
        Me.chkOtherS9.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherS9.TabIndex = 588
        Me.chkOtherS9.UseVisualStyleBackColor = True
        '
        'chkPerfS9
        '
        Me.chkPerfS9.AutoSize = True
        Me.chkPerfS9.Location = New System.Drawing.Point(72, 4)
        Me.chkPerfS9.Name = "chkPerfS9"
        Me.chkPerfS9.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfS9.TabIndex = 587
        Me.chkPerfS9.UseVisualStyleBackColor = True
        '
        'rdoRegS9
        '
        Me.rdoRegS9.AutoSize = True
        Me.rdoRegS9.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegS9.Name = "rdoRegS9"
        Me.rdoRegS9.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegS9.TabIndex = 0
        Me.rdoRegS9.UseVisualStyleBackColor = True
        '
        'Panel27
        '
        Me.Panel27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel27.Controls.Add(Me.chkOtherS8)
        Me.Panel27.Controls.Add(Me.chkPerfS8)
        Me.Panel27.Controls.Add(Me.rdoRegS8)
        Me.Panel27.Location = New System.Drawing.Point(426, 295)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(153, 22)
        Me.Panel27.TabIndex = 3154
        '
        'chkOtherS8
        '
        Me.chkOtherS8.AutoSize = True
        Me.chkOtherS8.Location = New System.Drawing.Point(129, 4)
        Me.chkOtherS8.Name = "chkOtherS8"
        Me.chkOtherS8.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherS8.TabIndex = 588
        Me.chkOtherS8.UseVisualStyleBackColor = True
        '
        'chkPerfS8
        '
        Me.chkPerfS8.AutoSize = True
        Me.chkPerfS8.Location = New System.Drawing.Point(72, 4)
        Me.chkPerfS8.Name = "chkPerfS8"
        Me.chkPerfS8.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfS8.TabIndex = 587
        Me.chkPerfS8.UseVisualStyleBackColor = True
        '
        'rdoRegS8
        '
        Me.rdoRegS8.AutoSize = True
        Me.rdoRegS8.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegS8.Name = "rdoRegS8"
        Me.rdoRegS8.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegS8.TabIndex = 0
        Me.rdoRegS8.UseVisualStyleBackColor = True
        '
        'Panel28
        '
        Me.Panel28.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel28.Controls.Add(Me.chkOtherS7)
        Me.Panel28.Controls.Add(Me.chkPerfS7)
        Me.Panel28.Controls.Add(Me.rdoRegS7)
        Me.Panel28.Location = New System.Drawing.Point(426, 269)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(153, 22)
        Me.Panel28.TabIndex = 3153
        '
        'chkOtherS7
        '
        Me.chkOtherS7.AutoSize = True
        Me.chkOtherS7.Location = New System.Drawing.Point(129, 4)
        Me.chkOtherS7.Name = "chkOtherS7"
        Me.chkOtherS7.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherS7.TabIndex = 588
        Me.chkOtherS7.UseVisualStyleBackColor = True
        '
        'chkPerfS7
        '
        Me.chkPerfS7.AutoSize = True
        Me.chkPerfS7.Location = New System.Drawing.Point(72, 4)
        Me.chkPerfS7.Name = "chkPerfS7"
        Me.chkPerfS7.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfS7.TabIndex = 587
        Me.chkPerfS7.UseVisualStyleBackColor = True
        '
        'rdoRegS7
        '
        Me.rdoRegS7.AutoSize = True
        Me.rdoRegS7.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegS7.Name = "rdoRegS7"
        Me.rdoRegS7.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegS7.TabIndex = 0
        Me.rdoRegS7.UseVisualStyleBackColor = True
        '
        'Panel29
        '
        Me.Panel29.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel29.Controls.Add(Me.chkOtherS6)
        Me.Panel29.Controls.Add(Me.chkPerfS6)
        Me.Panel29.Controls.Add(Me.rdoRegS6)
        Me.Panel29.Location = New System.Drawing.Point(426, 243)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(153, 22)
        Me.Panel29.TabIndex = 3152
        '
        'chkOtherS6
        '
        Me.chkOtherS6.AutoSize = True
        Me.chkOtherS6.Location = New System.Drawing.Point(129, 4)
        Me.chkOtherS6.Name = "chkOtherS6"
        Me.chkOtherS6.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherS6.TabIndex = 588
        Me.chkOtherS6.UseVisualStyleBackColor = True
        '
        'chkPerfS6
        '
        Me.chkPerfS6.AutoSize = True
        Me.chkPerfS6.Location = New System.Drawing.Point(72, 4)
        Me.chkPerfS6.Name = "chkPerfS6"
        Me.chkPerfS6.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfS6.TabIndex = 587
        Me.chkPerfS6.UseVisualStyleBackColor = True
        '
        'rdoRegS6
        '
        Me.rdoRegS6.AutoSize = True
        Me.rdoRegS6.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegS6.Name = "rdoRegS6"
        Me.rdoRegS6.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegS6.TabIndex = 0
        Me.rdoRegS6.UseVisualStyleBackColor = True
        '
        'Panel30
        '
        Me.Panel30.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel30.Controls.Add(Me.chkOtherS11)
        Me.Panel30.Controls.Add(Me.chkPerfS11)
        Me.Panel30.Controls.Add(Me.rdoRegS11)
        Me.Panel30.Location = New System.Drawing.Point(426, 373)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(153, 22)
        Me.Panel30.TabIndex = 3151
        '
        'chkOtherS11
        '
        Me.chkOtherS11.AutoSize = True
        Me.chkOtherS11.Location = New System.Drawing.Point(129, 4)
        Me.chkOtherS11.Name = "chkOtherS11"
        Me.chkOtherS11.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherS11.TabIndex = 588
        Me.chkOtherS11.UseVisualStyleBackColor = True
        '
        'chkPerfS11
        '
        Me.chkPerfS11.AutoSize = True
        Me.chkPerfS11.Location = New System.Drawing.Point(72, 4)
        Me.chkPerfS11.Name = "chkPerfS11"
        Me.chkPerfS11.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfS11.TabIndex = 587
        Me.chkPerfS11.UseVisualStyleBackColor = True
        '
        'rdoRegS11
        '
        Me.rdoRegS11.AutoSize = True
        Me.rdoRegS11.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegS11.Name = "rdoRegS11"
        Me.rdoRegS11.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegS11.TabIndex = 0
        Me.rdoRegS11.UseVisualStyleBackColor = True
        '
        'Panel31
        '
        Me.Panel31.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel31.Controls.Add(Me.chkOtherS12)
        Me.Panel31.Controls.Add(Me.chkPerfS12)
        Me.Panel31.Controls.Add(Me.rdoRegS12)
        Me.Panel31.Location = New System.Drawing.Point(426, 399)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(153, 22)
        Me.Panel31.TabIndex = 3150
        '
        'chkOtherS12
        '
        Me.chkOtherS12.AutoSize = True
        Me.chkOtherS12.Enabled = False
        Me.chkOtherS12.Location = New System.Drawing.Point(129, 4)
        Me.chkOtherS12.Name = "chkOtherS12"
        Me.chkOtherS12.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherS12.TabIndex = 588
        Me.chkOtherS12.UseVisualStyleBackColor = True
        '
        'chkPerfS12
        '
        Me.chkPerfS12.AutoSize = True
        Me.chkPerfS12.Enabled = False
        Me.chkPerfS12.Location = New System.Drawing.Point(72, 4)
        Me.chkPerfS12.Name = "chkPerfS12"
        Me.chkPerfS12.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfS12.TabIndex = 587
        Me.chkPerfS12.UseVisualStyleBackColor = True
        '
        'rdoRegS12
        '
        Me.rdoRegS12.AutoSize = True
        Me.rdoRegS12.Enabled = False
        Me.rdoRegS12.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegS12.Name = "rdoRegS12"
        Me.rdoRegS12.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegS12.TabIndex = 0
        Me.rdoRegS12.UseVisualStyleBackColor = True
        '
        'Panel32
        '
        Me.Panel32.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel32.Controls.Add(Me.chkOtherS5)
        Me.Panel32.Controls.Add(Me.chkPerfS5)
        Me.Panel32.Controls.Add(Me.rdoRegS5)
        Me.Panel32.Location = New System.Drawing.Point(426, 217)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(153, 22)
        Me.Panel32.TabIndex = 3149
        '
        'chkOtherS5
        '
        Me.chkOtherS5.AutoSize = True
        Me.chkOtherS5.Location = New System.Drawing.Point(129, 4)
        Me.chkOtherS5.Name = "chkOtherS5"
        Me.chkOtherS5.Size = New System.Drawing.Size(14, 13)

    End Sub
End Class
