Partial Class FrmLetters
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        TabControl5.Size = New System.Drawing.Size(978, 508)
        TabControl5.TabIndex = 406
        TabPage1.Controls.Add(Panel49)
        TabPage1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TabPage1.ForeColor = System.Drawing.SystemColors.ControlText
        TabPage1.Location = New System.Drawing.Point(4, 29)
        TabPage1.Margin = New System.Windows.Forms.Padding(2)
        TabPage1.Name = "TabPage1"
        TabPage1.Padding = New System.Windows.Forms.Padding(2)
        TabPage1.Size = New System.Drawing.Size(970, 475)
        TabPage1.TabIndex = 0
        TabPage1.Text = "  Scheduled Collection Letters  "
        TabPage1.UseVisualStyleBackColor = True
        '
        'Panel49
        '
        Panel49.BackgroundImage = My.Resources.Resources.lgrey016
        Panel49.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Panel49.Controls.Add(Me.pnlClientWatchC1)
        Panel49.Controls.Add(Me.cmdClientWatchC1)
        Panel49.Controls.Add(Me.chkScheduledC1)
        Panel49.Controls.Add(Me.txtPathC1)
        Panel49.Controls.Add(Me.chkScheduledC12)
        Panel49.Controls.Add(Me.cboC12)
        Panel49.Controls.Add(Me.chkScheduledC4)
        Panel49.Controls.Add(Me.cboC11)
        Panel49.Controls.Add(Me.chkScheduledC5)
        Panel49.Controls.Add(Me.cboC10)
        Panel49.Controls.Add(Me.chkScheduledC6)
        Panel49.Controls.Add(Me.cboC9)
        Panel49.Controls.Add(Me.chkScheduledC7)
        Panel49.Controls.Add(Me.cboC8)
        Panel49.Controls.Add(Me.chkScheduledC8)
        Panel49.Controls.Add(Me.cboC7)
        Panel49.Controls.Add(Me.chkScheduledC9)
        Panel49.Controls.Add(Me.cboC6)
        Panel49.Controls.Add(Me.chkScheduledC10)
        Panel49.Controls.Add(Me.cboC5)
        Panel49.Controls.Add(Me.chkScheduledC11)
        Panel49.Controls.Add(Me.cboC4)
        Panel49.Controls.Add(Me.chkScheduledC3)
        Panel49.Controls.Add(Me.cboC3)
        Panel49.Controls.Add(Me.chkScheduledC2)
        Panel49.Controls.Add(Me.cboC2)
        Panel49.Controls.Add(Me.txtPathC13)
        Panel49.Controls.Add(Me.cboC1)
        Panel49.Controls.Add(Me.Label326)
        Panel49.Controls.Add(Me.txtPathC4)
        Panel49.Controls.Add(Me.LinkCboC13)
        Panel49.Controls.Add(Me.Label42)
        Panel49.Controls.Add(Me.cboC13)
        Panel49.Controls.Add(Me.Label35)
        Panel49.Controls.Add(Me.linkLetter2)
        Panel49.Controls.Add(Me.Label37)
        Panel49.Controls.Add(Me.LinkCboC2)
        Panel49.Controls.Add(Me.Label38)
        Panel49.Controls.Add(Me.LinkCboC3)
        Panel49.Controls.Add(Me.Label39)
        Panel49.Controls.Add(Me.LinkCboC4)
        Panel49.Controls.Add(Me.Label40)
        Panel49.Controls.Add(Me.LinkCboC5)
        Panel49.Controls.Add(Me.Label41)
        Panel49.Controls.Add(Me.LinkCboC6)
        Panel49.Controls.Add(Me.Label43)
        Panel49.Controls.Add(Me.LinkCboC7)
        Panel49.Controls.Add(Me.Label44)
        Panel49.Controls.Add(Me.LinkCboC8)
        Panel49.Controls.Add(Me.Label45)
        Panel49.Controls.Add(Me.LinkCboC9)
        Panel49.Controls.Add(Me.Label46)
        Panel49.Controls.Add(Me.LinkCboC10)
        Panel49.Controls.Add(Me.Line1)
        Panel49.Controls.Add(Me.LinkCboC11)
        Panel49.Controls.Add(Me.Line2)
        Panel49.Controls.Add(Me.LinkCboC12)
        Panel49.Controls.Add(Me.Line3)
        Panel49.Controls.Add(Me.LinkCboC1)
        Panel49.Controls.Add(Me.Line4)
        Panel49.Controls.Add(Me.txtNameC10)
        Panel49.Controls.Add(Me.Label8)
        Panel49.Controls.Add(Me.txtNameC9)
        Panel49.Controls.Add(Me.Label129)
        Panel49.Controls.Add(Me.txtNameC8)
        Panel49.Controls.Add(Me.Panel13)
        Panel49.Controls.Add(Me.txtNameC7)
        Panel49.Controls.Add(Me.Panel14)
        Panel49.Controls.Add(Me.txtNameC6)
        Panel49.Controls.Add(Me.Panel15)
        Panel49.Controls.Add(Me.txtNameC5)
        Panel49.Controls.Add(Me.Panel16)
        Panel49.Controls.Add(Me.txtNameC4)
        Panel49.Controls.Add(Me.Panel17)
        Panel49.Controls.Add(Me.txtNameC3)
        Panel49.Controls.Add(Me.Panel18)
        Panel49.Controls.Add(Me.txtNameC2)
        Panel49.Controls.Add(Me.Panel19)
        Panel49.Controls.Add(Me.Label99)
        Panel49.Controls.Add(Me.Panel20)
        Panel49.Controls.Add(Me.Label100)
        Panel49.Controls.Add(Me.Panel21)
        Panel49.Controls.Add(Me.txtNameC11)
        Panel49.Controls.Add(Me.Panel22)
        Panel49.Controls.Add(Me.Label101)
        Panel49.Controls.Add(Me.Panel23)
        Panel49.Controls.Add(Me.lblDemandC)
        Panel49.Controls.Add(Me.Label208)
        Panel49.Controls.Add(Me.chkActivateC2)
        Panel49.Controls.Add(Me.Label209)
        Panel49.Controls.Add(Me.chkActivateC11)
        Panel49.Controls.Add(Me.Label210)
        Panel49.Controls.Add(Me.chkActivateC10)
        Panel49.Controls.Add(Me.Panel24)
        Panel49.Controls.Add(Me.chkActivateC9)
        Panel49.Controls.Add(Me.Label211)
        Panel49.Controls.Add(Me.chkActivateC8)
        Panel49.Controls.Add(Me.txtCopiesC12)
        Panel49.Controls.Add(Me.chkActivateC7)
        Panel49.Controls.Add(Me.txtCopiesC11)
        Panel49.Controls.Add(Me.chkActivateC6)
        Panel49.Controls.Add(Me.txtCopiesC10)
        Panel49.Controls.Add(Me.chkActivateC5)
        Panel49.Controls.Add(Me.txtCopiesC9)
        Panel49.Controls.Add(Me.chkActivateC4)
        Panel49.Controls.Add(Me.txtCopiesC8)
        Panel49.Controls.Add(Me.chkActivateC3)
        Panel49.Controls.Add(Me.txtCopiesC7)
        Panel49.Controls.Add(Me.Label105)
        Panel49.Controls.Add(Me.txtCopiesC6)
        Panel49.Controls.Add(Me.txtDaysC2)
        Panel49.Controls.Add(Me.txtCopiesC5)
        Panel49.Controls.Add(Me.txtDaysC4)
        Panel49.Controls.Add(Me.txtCopiesC4)
        Panel49.Controls.Add(Me.txtDaysC3)
        Panel49.Controls.Add(Me.txtCopiesC3)
        Panel49.Controls.Add(Me.txtDaysC12)
        Panel49.Controls.Add(Me.txtCopiesC2)
        Panel49.Controls.Add(Me.txtDaysC11)
        Panel49.Controls.Add(Me.txtCopiesC1)
        Panel49.Controls.Add(Me.txtDaysC10)
        Panel49.Controls.Add(Me.Label108)
        Panel49.Controls.Add(Me.txtDaysC9)
        Panel49.Controls.Add(Me.lblStatementC)
        Panel49.Controls.Add(Me.txtDaysC8)
        Panel49.Controls.Add(Me.txtPathJ2)
        Panel49.Controls.Add(Me.txtDaysC7)
        Panel49.Controls.Add(Me.txtPathJ4)
        Panel49.Controls.Add(Me.txtDaysC6)
        Panel49.Controls.Add(Me.txtPathJ6)
        Panel49.Controls.Add(Me.txtDaysC5)
        Panel49.Controls.Add(Me.txtPathJ8)
        Panel49.Controls.Add(Me.txtPathC11)
        Panel49.Controls.Add(Me.txtPathJ10)
        Panel49.Controls.Add(Me.txtPathC12)
        Panel49.Controls.Add(Me.txtPathJ12)
        Panel49.Controls.Add(Me.txtPathC9)
        Panel49.Controls.Add(Me.txtPathC2)
        Panel49.Controls.Add(Me.txtPathC10)
        Panel49.Controls.Add(Me.txtPathC3)
        Panel49.Controls.Add(Me.txtPathC8)
        Panel49.Controls.Add(Me.txtPathC5)
        Panel49.Controls.Add(Me.txtPathC7)
        Panel49.Controls.Add(Me.txtPathC6)
        Panel49.Location = New System.Drawing.Point(1, 1)
        Panel49.Margin = New System.Windows.Forms.Padding(2)
        Panel49.Name = "Panel49"
        Panel49.Size = New System.Drawing.Size(974, 494)
        Panel49.TabIndex = 1545
        '
        'pnlClientWatchC1
        '
        Me.pnlClientWatchC1.BackgroundImage = My.Resources.Resources.lgrey016
        Me.pnlClientWatchC1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlClientWatchC1.Controls.Add(Me.Label7)
        Me.pnlClientWatchC1.Controls.Add(Me.lnkClientWatchC1)
        Me.pnlClientWatchC1.Location = New System.Drawing.Point(421, 66)
        Me.pnlClientWatchC1.Name = "pnlClientWatchC1"
        Me.pnlClientWatchC1.Size = New System.Drawing.Size(541, 358)
        Me.pnlClientWatchC1.TabIndex = 3150
        Me.pnlClientWatchC1.Visible = False
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.Location = New System.Drawing.Point(136, 164)
        Me.Label7.Name = "Label7"
        Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label7.Size = New System.Drawing.Size(264, 26)
        Me.Label7.TabIndex = 3056
        Me.Label7.Text = "Feature Comming Soon"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lnkClientWatchC1
        '
        Me.lnkClientWatchC1.AutoSize = True
        Me.lnkClientWatchC1.BackColor = System.Drawing.Color.Transparent
        Me.lnkClientWatchC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkClientWatchC1.LinkColor = System.Drawing.Color.Red
        Me.lnkClientWatchC1.Location = New System.Drawing.Point(484, 11)
        Me.lnkClientWatchC1.Name = "lnkClientWatchC1"
        Me.lnkClientWatchC1.Size = New System.Drawing.Size(48, 16)
        Me.lnkClientWatchC1.TabIndex = 3054
        Me.lnkClientWatchC1.TabStop = True
        Me.lnkClientWatchC1.Tag = ""
        Me.lnkClientWatchC1.Text = "Close"
        '
        'cmdClientWatchC1
        '
        Me.cmdClientWatchC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClientWatchC1.Location = New System.Drawing.Point(5, 22)
        Me.cmdClientWatchC1.Name = "cmdClientWatchC1"
        Me.cmdClientWatchC1.Size = New System.Drawing.Size(265, 26)
        Me.cmdClientWatchC1.TabIndex = 3097
        Me.cmdClientWatchC1.TabStop = False
        Me.cmdClientWatchC1.Text = "View ClientWatch 'Notes' For Each Letter"
        Me.cmdClientWatchC1.UseVisualStyleBackColor = True
        '
        'chkScheduledC1
        '
        Me.chkScheduledC1.AutoSize = True
        Me.chkScheduledC1.Location = New System.Drawing.Point(278, 145)
        Me.chkScheduledC1.Name = "chkScheduledC1"
        Me.chkScheduledC1.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledC1.TabIndex = 3093
        Me.chkScheduledC1.TabStop = False
        Me.chkScheduledC1.UseVisualStyleBackColor = True
        Me.chkScheduledC1.Visible = False
        '
        'txtPathC1
        '
        Me.txtPathC1.AcceptsReturn = True
        Me.txtPathC1.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathC1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathC1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathC1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathC1.Location = New System.Drawing.Point(3, 3)
        Me.txtPathC1.MaxLength = 0
        Me.txtPathC1.Name = "txtPathC1"
        Me.txtPathC1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathC1.Size = New System.Drawing.Size(50, 22)
        Me.txtPathC1.TabIndex = 485
        Me.txtPathC1.Visible = False
        '
        'chkScheduledC12
        '
        Me.chkScheduledC12.AutoSize = True
        Me.chkScheduledC12.Location = New System.Drawing.Point(261, 400)
        Me.chkScheduledC12.Name = "chkScheduledC12"
        Me.chkScheduledC12.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledC12.TabIndex = 3092
        Me.chkScheduledC12.TabStop = False
        Me.chkScheduledC12.UseVisualStyleBackColor = True
        Me.chkScheduledC12.Visible = False
        '
        'cboC12
        '
        Me.cboC12.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboC12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboC12.FormattingEnabled = True
        Me.cboC12.Items.AddRange(New Object() {"Mail Merge Document", "", "Payment Statement - Style 1", "Payment Statement - Style 1 - Settlement Offer", "Payment Statement - Style 2 - ""No Make Check Payable""", "Payment Statement - Style 2 - Settlement; ""No Check""", "", "Payment Statement - Custom Header; Style 1", "Payment Statement - Custom Header; Style 1 - Settlement", "Payment Statement - Custom; Style 2 - ""No Check""", "Payment Statement - Custom; Style 2 - Settle; ""No Check""", "", "Payment Statement - Perforated Paper; Style 1", "Payment Statement - Perforated Paper; Style 1 - Settlement", "Payment Statement - Perforated Paper; Style 2 - ""No Check""", "Payment Statement - Perforated Paper; Style 2 - Set; No Ch", "", "Payment Statement - Perf Paper; Custom Header; Style 1", "Payment Statement - Perf Paper; Custom; Style 1 - Settle", "Payment Statement - Perf Paper; Custom; Style 2 - No Ch", "Payment Statement - Perf; Cust; Style 2 - Settle; No Check"})
        Me.cboC12.Location = New System.Drawing.Point(583, 396)
        Me.cboC12.Name = "cboC12"
        Me.cboC12.Size = New System.Drawing.Size(340, 23)
        Me.cboC12.TabIndex = 3025
        Me.cboC12.TabStop = False
        '
        'chkScheduledC4
        '
        Me.chkScheduledC4.AutoSize = True
        Me.chkScheduledC4.Location = New System.Drawing.Point(261, 195)
        Me.chkScheduledC4.Name = "chkScheduledC4"
        Me.chkScheduledC4.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledC4.TabIndex = 3091
        Me.chkScheduledC4.TabStop = False
        Me.chkScheduledC4.UseVisualStyleBackColor = True
        Me.chkScheduledC4.Visible = False
        '
        'cboC11
        '
        Me.cboC11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboC11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboC11.FormattingEnabled = True
        Me.cboC11.Location = New System.Drawing.Point(583, 370)
        Me.cboC11.Name = "cboC11"
        Me.cboC11.Size = New System.Drawing.Size(340, 23)
        Me.cboC11.TabIndex = 3016
        Me.cboC11.TabStop = False
        '
        'chkScheduledC5
        '
        Me.chkScheduledC5.AutoSize = True
        Me.chkScheduledC5.Location = New System.Drawing.Point(261, 221)
        Me.chkScheduledC5.Name = "chkScheduledC5"
        Me.chkScheduledC5.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledC5.TabIndex = 3090
        Me.chkScheduledC5.TabStop = False
        Me.chkScheduledC5.UseVisualStyleBackColor = True
        Me.chkScheduledC5.Visible = False
        '
        'cboC10
        '
        Me.cboC10.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboC10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboC10.FormattingEnabled = True
        Me.cboC10.Location = New System.Drawing.Point(583, 345)
        Me.cboC10.Name = "cboC10"
        Me.cboC10.Size = New System.Drawing.Size(340, 23)
        Me.cboC10.TabIndex = 3017
        Me.cboC10.TabStop = False
        '
        'chkScheduledC6
        '
        Me.chkScheduledC6.AutoSize = True
        Me.chkScheduledC6.Location = New System.Drawing.Point(261, 246)
        Me.chkScheduledC6.Name = "chkScheduledC6"
        Me.chkScheduledC6.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledC6.TabIndex = 3089
        Me.chkScheduledC6.TabStop = False
        Me.chkScheduledC6.UseVisualStyleBackColor = True
        Me.chkScheduledC6.Visible = False
        '
        'cboC9
        '
        Me.cboC9.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboC9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboC9.FormattingEnabled = True
        Me.cboC9.Location = New System.Drawing.Point(583, 319)
        Me.cboC9.Name = "cboC9"
        Me.cboC9.Size = New System.Drawing.Size(340, 23)
        Me.cboC9.TabIndex = 3018
        Me.cboC9.TabStop = False
        '
        'chkScheduledC7
        '
        Me.chkScheduledC7.AutoSize = True
        Me.chkScheduledC7.Location = New System.Drawing.Point(261, 272)
        Me.chkScheduledC7.Name = "chkScheduledC7"
        Me.chkScheduledC7.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledC7.TabIndex = 3088
        Me.chkScheduledC7.TabStop = False
        Me.chkScheduledC7.UseVisualStyleBackColor = True
        Me.chkScheduledC7.Visible = False
        '
        'cboC8
        '
        Me.cboC8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboC8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboC8.FormattingEnabled = True
        Me.cboC8.Location = New System.Drawing.Point(583, 294)
        Me.cboC8.Name = "cboC8"
        Me.cboC8.Size = New System.Drawing.Size(340, 23)
        Me.cboC8.TabIndex = 3019
        Me.cboC8.TabStop = False
        '
        'chkScheduledC8
        '
        Me.chkScheduledC8.AutoSize = True
        Me.chkScheduledC8.Location = New System.Drawing.Point(261, 298)
        Me.chkScheduledC8.Name = "chkScheduledC8"
        Me.chkScheduledC8.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledC8.TabIndex = 3087
        Me.chkScheduledC8.TabStop = False
        Me.chkScheduledC8.UseVisualStyleBackColor = True
        Me.chkScheduledC8.Visible = False
        '
        'cboC7
        '
        Me.cboC7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboC7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboC7.FormattingEnabled = True
        Me.cboC7.Location = New System.Drawing.Point(583, 268)
        Me.cboC7.Name = "cboC7"
        Me.cboC7.Size = New System.Drawing.Size(340, 23)
        Me.cboC7.TabIndex = 3020
        Me.cboC7.TabStop = False
        '
        'chkScheduledC9
        '
        Me.chkScheduledC9.AutoSize = True
        Me.chkScheduledC9.Location = New System.Drawing.Point(261, 323)
        Me.chkScheduledC9.Name = "chkScheduledC9"
        Me.chkScheduledC9.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledC9.TabIndex = 3086
        Me.chkScheduledC9.TabStop = False
        Me.chkScheduledC9.UseVisualStyleBackColor = True
        Me.chkScheduledC9.Visible = False
        '
        'cboC6
        '
        Me.cboC6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboC6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboC6.FormattingEnabled = True
        Me.cboC6.Location = New System.Drawing.Point(583, 242)
        Me.cboC6.Name = "cboC6"
        Me.cboC6.Size = New System.Drawing.Size(340, 23)
        Me.cboC6.TabIndex = 3021
        Me.cboC6.TabStop = False
        '
        'chkScheduledC10
        '
        Me.chkScheduledC10.AutoSize = True
        Me.chkScheduledC10.Location = New System.Drawing.Point(261, 349)
        Me.chkScheduledC10.Name = "chkScheduledC10"
        Me.chkScheduledC10.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledC10.TabIndex = 3085
        Me.chkScheduledC10.TabStop = False
        Me.chkScheduledC10.UseVisualStyleBackColor = True
        Me.chkScheduledC10.Visible = False
        '
        'cboC5
        '
        Me.cboC5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboC5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboC5.FormattingEnabled = True
        Me.cboC5.Location = New System.Drawing.Point(583, 217)
        Me.cboC5.Name = "cboC5"
        Me.cboC5.Size = New System.Drawing.Size(340, 23)
        Me.cboC5.TabIndex = 3022
        Me.cboC5.TabStop = False
        '
        'chkScheduledC11
        '
        Me.chkScheduledC11.AutoSize = True
        Me.chkScheduledC11.Location = New System.Drawing.Point(261, 374)
        Me.chkScheduledC11.Name = "chkScheduledC11"
        Me.chkScheduledC11.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledC11.TabIndex = 3084
        Me.chkScheduledC11.TabStop = False
        Me.chkScheduledC11.UseVisualStyleBackColor = True
        Me.chkScheduledC11.Visible = False
        '
        'cboC4
        '
        Me.cboC4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboC4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboC4.FormattingEnabled = True
        Me.cboC4.Location = New System.Drawing.Point(583, 191)
        Me.cboC4.Name = "cboC4"
        Me.cboC4.Size = New System.Drawing.Size(340, 23)
        Me.cboC4.TabIndex = 3023
        Me.cboC4.TabStop = False
        '
        'chkScheduledC3
        '
        Me.chkScheduledC3.AutoSize = True
        Me.chkScheduledC3.Location = New System.Drawing.Point(261, 170)
        Me.chkScheduledC3.Name = "chkScheduledC3"
        Me.chkScheduledC3.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledC3.TabIndex = 3083
        Me.chkScheduledC3.TabStop = False
        Me.chkScheduledC3.UseVisualStyleBackColor = True
        Me.chkScheduledC3.Visible = False
        '
        'cboC3
        '
        Me.cboC3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboC3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboC3.FormattingEnabled = True
        Me.cboC3.Location = New System.Drawing.Point(583, 166)
        Me.cboC3.Name = "cboC3"
        Me.cboC3.Size = New System.Drawing.Size(340, 23)
        Me.cboC3.TabIndex = 3024
        Me.cboC3.TabStop = False
        '
        'chkScheduledC2
        '
        Me.chkScheduledC2.AutoSize = True
        Me.chkScheduledC2.Location = New System.Drawing.Point(261, 144)
        Me.chkScheduledC2.Name = "chkScheduledC2"
        Me.chkScheduledC2.Size = New System.Drawing.Size(15, 14)
        Me.chkScheduledC2.TabIndex = 3082
        Me.chkScheduledC2.TabStop = False
        Me.chkScheduledC2.UseVisualStyleBackColor = True
        Me.chkScheduledC2.Visible = False
        '
        'cboC2
        '
        Me.cboC2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboC2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboC2.FormattingEnabled = True
        Me.cboC2.Location = New System.Drawing.Point(583, 140)
        Me.cboC2.Name = "cboC2"
        Me.cboC2.Size = New System.Drawing.Size(340, 23)
        Me.cboC2.TabIndex = 3015
        Me.cboC2.TabStop = False
        '
        'txtPathC13
        '
        Me.txtPathC13.AcceptsReturn = True
        Me.txtPathC13.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathC13.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathC13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathC13.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathC13.Location = New System.Drawing.Point(339, 3)
        Me.txtPathC13.MaxLength = 0
        Me.txtPathC13.Name = "txtPathC13"
        Me.txtPathC13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathC13.Size = New System.Drawing.Size(50, 22)
        Me.txtPathC13.TabIndex = 3070
        Me.txtPathC13.Visible = False
        '
        'cboC1
        '
        Me.cboC1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboC1.FormattingEnabled = True
        Me.cboC1.Items.AddRange(New Object() {"Mail Merge Document", "", "Demand - Style 1", "Demand - Style 2 - ""No Make Check Payable""", "Demand - Style 3", "Demand - Perforated Paper; Style 1", "Demand - Perforated Paper; Style 2 - ""No Check""", "", "Demand - Custom Header; Style 1", "Demand - Custom Header; Style 2 - ""No Check""", "Demand - Custom Header; Style 3", "Demand - Custom Header; Perforated Paper; Style 1", "Demand - Custom Header; Perforated Paper; Style 2", "", "California", "CA Demand - Style 1", "CA Demand - Custom Header; Style 1"})
        Me.cboC1.Location = New System.Drawing.Point(583, 114)
        Me.cboC1.Name = "cboC1"
        Me.cboC1.Size = New System.Drawing.Size(340, 23)
        Me.cboC1.TabIndex = 3014
        Me.cboC1.TabStop = False
        '
        'Label326
        '
        Me.Label326.BackColor = System.Drawing.Color.Transparent
        Me.Label326.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label326.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label326.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label326.Location = New System.Drawing.Point(341, 425)
        Me.Label326.Name = "Label326"
        Me.Label326.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label326.Size = New System.Drawing.Size(237, 17)
        Me.Label326.TabIndex = 3069
        Me.Label326.Text = "Voluntary Payroll Deduction Form:"
        Me.Label326.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtPathC4
        '
        Me.txtPathC4.AcceptsReturn = True
        Me.txtPathC4.BackColor = System.Drawing.SystemColors.Window
        Me.txtPathC4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtPathC4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPathC4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtPathC4.Location = New System.Drawing.Point(59, 31)
        Me.txtPathC4.MaxLength = 0
        Me.txtPathC4.Name = "txtPathC4"
        Me.txtPathC4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtPathC4.Size = New System.Drawing.Size(50, 22)
        Me.txtPathC4.TabIndex = 507
        Me.txtPathC4.Visible = False
        '
        'LinkCboC13
        '
        Me.LinkCboC13.AutoSize = True
        Me.LinkCboC13.BackColor = System.Drawing.Color.Transparent
        Me.LinkCboC13.Location = New System.Drawing.Point(926, 427)
        Me.LinkCboC13.Name = "LinkCboC13"
        Me.LinkCboC13.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboC13.TabIndex = 3068
        Me.LinkCboC13.TabStop = True
        Me.LinkCboC13.Text = "View"
        '
        'Label42
        '
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label42.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label42.Location = New System.Drawing.Point(10, 220)
        Me.Label42.Name = "Label42"
        Me.Label42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label42.Size = New System.Drawing.Size(62, 17)
        Me.Label42.TabIndex = 396
        Me.Label42.Text = "Letter 05"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cboC13
        '
        Me.cboC13.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboC13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboC13.FormattingEnabled = True
        Me.cboC13.Items.AddRange(New Object() {"Payroll Deduction - Style 1", "Payroll Deduction - Custom Header; Style 1", "", "Payroll Deduction - Style 2", "Payroll Deduction - Custom Header; Style 2"})
        Me.cboC13.Location = New System.Drawing.Point(583, 422)
        Me.cboC13.Name = "cboC13"
        Me.cboC13.Size = New System.Drawing.Size(340, 23)
        Me.cboC13.TabIndex = 3067
        Me.cboC13.TabStop = False
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label35.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label35.Location = New System.Drawing.Point(77, 81)
        Me.Label35.Name = "Label35"
        Me.Label35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label35.Size = New System.Drawing.Size(150, 26)
        Me.Label35.TabIndex = 389
        Me.Label35.Text = "Letter Name"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'linkLetter2
        '
        Me.linkLetter2.AutoSize = True
        Me.linkLetter2.Location = New System.Drawing.Point(648, 66)
        Me.linkLetter2.Name = "linkLetter2"
        Me.linkLetter2.Size = New System.Drawing.Size(257, 13)
        Me.linkLetter2.TabIndex = 3066
        Me.linkLetter2.TabStop = True
        Me.linkLetter2.Text = "Instructions for Custom Letter Heads / Signature Line"
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label37.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label37.Location = New System.Drawing.Point(10, 348)
        Me.Label37.Name = "Label37"
        Me.Label37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label37.Size = New System.Drawing.Size(62, 17)
        Me.Label37.TabIndex = 391
        Me.Label37.Text = "Letter 10"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LinkCboC2
        '
        Me.LinkCboC2.AutoSize = True
        Me.LinkCboC2.BackColor = System.Drawing.Color.Transparent
        Me.LinkCboC2.Location = New System.Drawing.Point(926, 146)
        Me.LinkCboC2.Name = "LinkCboC2"
        Me.LinkCboC2.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboC2.TabIndex = 3040
        Me.LinkCboC2.TabStop = True
        Me.LinkCboC2.Text = "View"
        '
        'Label38
        '
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label38.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label38.Location = New System.Drawing.Point(10, 322)
        Me.Label38.Name = "Label38"
        Me.Label38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label38.Size = New System.Drawing.Size(62, 17)
        Me.Label38.TabIndex = 392
        Me.Label38.Text = "Letter 09"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LinkCboC3
        '
        Me.LinkCboC3.AutoSize = True
        Me.LinkCboC3.BackColor = System.Drawing.Color.Transparent
        Me.LinkCboC3.Location = New System.Drawing.Point(926, 171)
        Me.LinkCboC3.Name = "LinkCboC3"
        Me.LinkCboC3.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboC3.TabIndex = 3039
        Me.LinkCboC3.TabStop = True
        Me.LinkCboC3.Text = "View"
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label39.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label39.Location = New System.Drawing.Point(10, 297)
        Me.Label39.Name = "Label39"
        Me.Label39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label39.Size = New System.Drawing.Size(62, 17)
        Me.Label39.TabIndex = 393
        Me.Label39.Text = "Letter 08"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LinkCboC4
        '
        Me.LinkCboC4.AutoSize = True
        Me.LinkCboC4.BackColor = System.Drawing.Color.Transparent
        Me.LinkCboC4.Location = New System.Drawing.Point(926, 197)
        Me.LinkCboC4.Name = "LinkCboC4"
        Me.LinkCboC4.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboC4.TabIndex = 3038
        Me.LinkCboC4.TabStop = True
        Me.LinkCboC4.Text = "View"
        '
        'Label40
        '
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label40.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label40.Location = New System.Drawing.Point(10, 271)
        Me.Label40.Name = "Label40"
        Me.Label40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label40.Size = New System.Drawing.Size(62, 17)
        Me.Label40.TabIndex = 394
        Me.Label40.Text = "Letter 07"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LinkCboC5
        '
        Me.LinkCboC5.AutoSize = True
        Me.LinkCboC5.BackColor = System.Drawing.Color.Transparent
        Me.LinkCboC5.Location = New System.Drawing.Point(926, 222)
        Me.LinkCboC5.Name = "LinkCboC5"
        Me.LinkCboC5.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboC5.TabIndex = 3037
        Me.LinkCboC5.TabStop = True
        Me.LinkCboC5.Text = "View"
        '
        'Label41
        '
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label41.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label41.Location = New System.Drawing.Point(10, 246)
        Me.Label41.Name = "Label41"
        Me.Label41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label41.Size = New System.Drawing.Size(62, 17)
        Me.Label41.TabIndex = 395
        Me.Label41.Text = "Letter 06"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LinkCboC6
        '
        Me.LinkCboC6.AutoSize = True
        Me.LinkCboC6.BackColor = System.Drawing.Color.Transparent
        Me.LinkCboC6.Location = New System.Drawing.Point(926, 248)
        Me.LinkCboC6.Name = "LinkCboC6"
        Me.LinkCboC6.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboC6.TabIndex = 3036
        Me.LinkCboC6.TabStop = True
        Me.LinkCboC6.Text = "View"
        '
        'Label43
        '
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label43.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label43.Location = New System.Drawing.Point(10, 194)
        Me.Label43.Name = "Label43"
        Me.Label43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label43.Size = New System.Drawing.Size(62, 17)
        Me.Label43.TabIndex = 397
        Me.Label43.Text = "Letter 04"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LinkCboC7
        '
        Me.LinkCboC7.AutoSize = True
        Me.LinkCboC7.BackColor = System.Drawing.Color.Transparent
        Me.LinkCboC7.Location = New System.Drawing.Point(926, 274)
        Me.LinkCboC7.Name = "LinkCboC7"
        Me.LinkCboC7.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboC7.TabIndex = 3035
        Me.LinkCboC7.TabStop = True
        Me.LinkCboC7.Text = "View"
        '
        'Label44
        '
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label44.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label44.Location = New System.Drawing.Point(10, 169)
        Me.Label44.Name = "Label44"
        Me.Label44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label44.Size = New System.Drawing.Size(62, 17)
        Me.Label44.TabIndex = 398
        Me.Label44.Text = "Letter 03"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LinkCboC8
        '
        Me.LinkCboC8.AutoSize = True
        Me.LinkCboC8.BackColor = System.Drawing.Color.Transparent
        Me.LinkCboC8.Location = New System.Drawing.Point(926, 299)
        Me.LinkCboC8.Name = "LinkCboC8"
        Me.LinkCboC8.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboC8.TabIndex = 3034
        Me.LinkCboC8.TabStop = True
        Me.LinkCboC8.Text = "View"
        '
        'Label45
        '
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label45.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label45.Location = New System.Drawing.Point(10, 399)
        Me.Label45.Name = "Label45"
        Me.Label45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label45.Size = New System.Drawing.Size(62, 17)
        Me.Label45.TabIndex = 399
        Me.Label45.Text = "Statement"
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LinkCboC9
        '
        Me.LinkCboC9.AutoSize = True
        Me.LinkCboC9.BackColor = System.Drawing.Color.Transparent
        Me.LinkCboC9.Location = New System.Drawing.Point(926, 325)
        Me.LinkCboC9.Name = "LinkCboC9"
        Me.LinkCboC9.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboC9.TabIndex = 3033
        Me.LinkCboC9.TabStop = True
        Me.LinkCboC9.Text = "View"
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label46.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label46.Location = New System.Drawing.Point(10, 118)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(62, 17)
        Me.Label46.TabIndex = 400
        Me.Label46.Text = "Demand"
        Me.Label46.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'LinkCboC10
        '
        Me.LinkCboC10.AutoSize = True
        Me.LinkCboC10.BackColor = System.Drawing.Color.Transparent
        Me.LinkCboC10.Location = New System.Drawing.Point(926, 350)
        Me.LinkCboC10.Name = "LinkCboC10"
        Me.LinkCboC10.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboC10.TabIndex = 3032
        Me.LinkCboC10.TabStop = True
        Me.LinkCboC10.Text = "View"
        '
        'Line1
        '
        Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line1.Location = New System.Drawing.Point(2, 59)
        Me.Line1.Name = "Line1"
        Me.Line1.Size = New System.Drawing.Size(3, 400)
        Me.Line1.TabIndex = 404
        '
        'LinkCboC11
        '
        Me.LinkCboC11.AutoSize = True
        Me.LinkCboC11.BackColor = System.Drawing.Color.Transparent
        Me.LinkCboC11.Location = New System.Drawing.Point(926, 376)
        Me.LinkCboC11.Name = "LinkCboC11"
        Me.LinkCboC11.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboC11.TabIndex = 3031
        Me.LinkCboC11.TabStop = True
        Me.LinkCboC11.Text = "View"
        '
        'Line2
        '
        Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line2.Location = New System.Drawing.Point(963, 59)
        Me.Line2.Name = "Line2"
        Me.Line2.Size = New System.Drawing.Size(3, 400)
        Me.Line2.TabIndex = 403
        '
        'LinkCboC12
        '
        Me.LinkCboC12.AutoSize = True
        Me.LinkCboC12.BackColor = System.Drawing.Color.Transparent
        Me.LinkCboC12.Location = New System.Drawing.Point(926, 402)
        Me.LinkCboC12.Name = "LinkCboC12"
        Me.LinkCboC12.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboC12.TabIndex = 3030
        Me.LinkCboC12.TabStop = True
        Me.LinkCboC12.Text = "View"
        '
        'Line3
        '
        Me.Line3.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line3.Location = New System.Drawing.Point(2, 59)
        Me.Line3.Name = "Line3"
        Me.Line3.Size = New System.Drawing.Size(964, 3)
        Me.Line3.TabIndex = 402
        '
        'LinkCboC1
        '
        Me.LinkCboC1.AutoSize = True
        Me.LinkCboC1.BackColor = System.Drawing.Color.Transparent
        Me.LinkCboC1.Location = New System.Drawing.Point(926, 120)
        Me.LinkCboC1.Name = "LinkCboC1"
        Me.LinkCboC1.Size = New System.Drawing.Size(30, 13)
        Me.LinkCboC1.TabIndex = 3026
        Me.LinkCboC1.TabStop = True
        Me.LinkCboC1.Text = "View"
        '
        'Line4
        '
        Me.Line4.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line4.Location = New System.Drawing.Point(2, 457)
        Me.Line4.Name = "Line4"
        Me.Line4.Size = New System.Drawing.Size(964, 3)
        Me.Line4.TabIndex = 401
        '
        'txtNameC10
        '
        Me.txtNameC10.AcceptsReturn = True
        Me.txtNameC10.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameC10.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameC10.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameC10.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameC10.Location = New System.Drawing.Point(77, 345)
        Me.txtNameC10.MaxLength = 16
        Me.txtNameC10.Name = "txtNameC10"
        Me.txtNameC10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameC10.Size = New System.Drawing.Size(140, 22)
        Me.txtNameC10.TabIndex = 19
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label8.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label8.Location = New System.Drawing.Point(2, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label8.Size = New System.Drawing.Size(965, 34)
        Me.Label8.TabIndex = 388
        Me.Label8.Text = "Names of Collection Letters"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtNameC9
        '
        Me.txtNameC9.AcceptsReturn = True
        Me.txtNameC9.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameC9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameC9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameC9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameC9.Location = New System.Drawing.Point(77, 319)
        Me.txtNameC9.MaxLength = 16
        Me.txtNameC9.Name = "txtNameC9"
        Me.txtNameC9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameC9.Size = New System.Drawing.Size(140, 22)
        Me.txtNameC9.TabIndex = 18
        '
        'Label129
        '
        Me.Label129.BackColor = System.Drawing.Color.Transparent
        Me.Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.Location = New System.Drawing.Point(583, 86)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(340, 20)
        Me.Label129.TabIndex = 3013
        Me.Label129.Text = "Select Letter From Pulldown"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'txtNameC8
        '
        Me.txtNameC8.AcceptsReturn = True
        Me.txtNameC8.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameC8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameC8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameC8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameC8.Location = New System.Drawing.Point(77, 294)
        Me.txtNameC8.MaxLength = 16
        Me.txtNameC8.Name = "txtNameC8"
        Me.txtNameC8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameC8.Size = New System.Drawing.Size(140, 22)
        Me.txtNameC8.TabIndex = 17
        '
        'Panel13
        '
        Me.Panel13.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel13.Controls.Add(Me.chkOtherC10)
        Me.Panel13.Controls.Add(Me.chkPerfC10)
        Me.Panel13.Controls.Add(Me.rdoRegC10)
        Me.Panel13.Location = New System.Drawing.Point(421, 345)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(153, 22)
        Me.Panel13.TabIndex = 1255
        '
        'chkOtherC10
        '
        Me.chkOtherC10.AutoSize = True
        Me.chkOtherC10.Location = New System.Drawing.Point(129, 4)
        Me.chkOtherC10.Name = "chkOtherC10"
        Me.chkOtherC10.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherC10.TabIndex = 588
        Me.chkOtherC10.UseVisualStyleBackColor = True
        '
        'chkPerfC10
        '
        Me.chkPerfC10.AutoSize = True
        Me.chkPerfC10.Location = New System.Drawing.Point(72, 4)
        Me.chkPerfC10.Name = "chkPerfC10"
        Me.chkPerfC10.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfC10.TabIndex = 587
        Me.chkPerfC10.UseVisualStyleBackColor = True
        '
        'rdoRegC10
        '
        Me.rdoRegC10.AutoSize = True
        Me.rdoRegC10.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegC10.Name = "rdoRegC10"
        Me.rdoRegC10.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegC10.TabIndex = 0
        Me.rdoRegC10.UseVisualStyleBackColor = True
        '
        'txtNameC7
        '
        Me.txtNameC7.AcceptsReturn = True
        Me.txtNameC7.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameC7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameC7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameC7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameC7.Location = New System.Drawing.Point(77, 268)
        Me.txtNameC7.MaxLength = 16
        Me.txtNameC7.Name = "txtNameC7"
        Me.txtNameC7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameC7.Size = New System.Drawing.Size(140, 22)
        Me.txtNameC7.TabIndex = 16
        '
        'Panel14
        '
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel14.Controls.Add(Me.chkOtherC9)
        Me.Panel14.Controls.Add(Me.chkPerfC9)
        Me.Panel14.Controls.Add(Me.rdoRegC9)
        Me.Panel14.Location = New System.Drawing.Point(421, 319)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(153, 22)
        Me.Panel14.TabIndex = 1254
        '
        'chkOtherC9
        '
        Me.chkOtherC9.AutoSize = True
        Me.chkOtherC9.Location = New System.Drawing.Point(129, 4)
        Me.chkOtherC9.Name = "chkOtherC9"
        Me.chkOtherC9.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherC9.TabIndex = 588
        Me.chkOtherC9.UseVisualStyleBackColor = True
        '
        'chkPerfC9
        '
        Me.chkPerfC9.AutoSize = True
        Me.chkPerfC9.Location = New System.Drawing.Point(72, 4)
        Me.chkPerfC9.Name = "chkPerfC9"
        Me.chkPerfC9.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfC9.TabIndex = 587
        Me.chkPerfC9.UseVisualStyleBackColor = True
        '
        'rdoRegC9
        '
        Me.rdoRegC9.AutoSize = True
        Me.rdoRegC9.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegC9.Name = "rdoRegC9"
        Me.rdoRegC9.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegC9.TabIndex = 0
        Me.rdoRegC9.UseVisualStyleBackColor = True
        '
        'txtNameC6
        '
        Me.txtNameC6.AcceptsReturn = True
        Me.txtNameC6.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameC6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameC6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameC6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameC6.Location = New System.Drawing.Point(77, 242)
        Me.txtNameC6.MaxLength = 16
        Me.txtNameC6.Name = "txtNameC6"
        Me.txtNameC6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameC6.Size = New System.Drawing.Size(140, 22)
        Me.txtNameC6.TabIndex = 15
        '
        'Panel15
        '
        Me.Panel15.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel15.Controls.Add(Me.chkOtherC8)
        Me.Panel15.Controls.Add(Me.chkPerfC8)
        Me.Panel15.Controls.Add(Me.rdoRegC8)
        Me.Panel15.Location = New System.Drawing.Point(421, 294)
        Me.Panel15.Name = "Panel15"
        Me.Panel15.Size = New System.Drawing.Size(153, 22)
        Me.Panel15.TabIndex = 1253
        '
        'chkOtherC8
        '
        Me.chkOtherC8.AutoSize = True
        Me.chkOtherC8.Location = New System.Drawing.Point(129, 4)
        Me.chkOtherC8.Name = "chkOtherC8"
        Me.chkOtherC8.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherC8.TabIndex = 588
        Me.chkOtherC8.UseVisualStyleBackColor = True
        '
        'chkPerfC8
        '
        Me.chkPerfC8.AutoSize = True
        Me.chkPerfC8.Location = New System.Drawing.Point(72, 4)
        Me.chkPerfC8.Name = "chkPerfC8"
        Me.chkPerfC8.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfC8.TabIndex = 587
        Me.chkPerfC8.UseVisualStyleBackColor = True
        '
        'rdoRegC8
        '
        Me.rdoRegC8.AutoSize = True
        Me.rdoRegC8.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegC8.Name = "rdoRegC8"
        Me.rdoRegC8.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegC8.TabIndex = 0
        Me.rdoRegC8.UseVisualStyleBackColor = True
        '
        'txtNameC5
        '
        Me.txtNameC5.AcceptsReturn = True
        Me.txtNameC5.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameC5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameC5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameC5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameC5.Location = New System.Drawing.Point(77, 217)
        Me.txtNameC5.MaxLength = 16
        Me.txtNameC5.Name = "txtNameC5"
        Me.txtNameC5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameC5.Size = New System.Drawing.Size(140, 22)
        Me.txtNameC5.TabIndex = 14
        '
        'Panel16
        '
        Me.Panel16.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel16.Controls.Add(Me.chkOtherC7)
        Me.Panel16.Controls.Add(Me.chkPerfC7)
        Me.Panel16.Controls.Add(Me.rdoRegC7)
        Me.Panel16.Location = New System.Drawing.Point(421, 268)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(153, 22)
        Me.Panel16.TabIndex = 1252
        '
        'chkOtherC7
        '
        Me.chkOtherC7.AutoSize = True
        Me.chkOtherC7.Location = New System.Drawing.Point(129, 4)
        Me.chkOtherC7.Name = "chkOtherC7"
        Me.chkOtherC7.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherC7.TabIndex = 588
        Me.chkOtherC7.UseVisualStyleBackColor = True
        '
        'chkPerfC7
        '
        Me.chkPerfC7.AutoSize = True
        Me.chkPerfC7.Location = New System.Drawing.Point(72, 4)
        Me.chkPerfC7.Name = "chkPerfC7"
        Me.chkPerfC7.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfC7.TabIndex = 587
        Me.chkPerfC7.UseVisualStyleBackColor = True
        '
        'rdoRegC7
        '
        Me.rdoRegC7.AutoSize = True
        Me.rdoRegC7.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegC7.Name = "rdoRegC7"
        Me.rdoRegC7.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegC7.TabIndex = 0
        Me.rdoRegC7.UseVisualStyleBackColor = True
        '
        'txtNameC4
        '
        Me.txtNameC4.AcceptsReturn = True
        Me.txtNameC4.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameC4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameC4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameC4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameC4.Location = New System.Drawing.Point(77, 191)
        Me.txtNameC4.MaxLength = 16
        Me.txtNameC4.Name = "txtNameC4"
        Me.txtNameC4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameC4.Size = New System.Drawing.Size(140, 22)
        Me.txtNameC4.TabIndex = 13
        '
        'Panel17
        '
        Me.Panel17.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel17.Controls.Add(Me.chkOtherC6)
        Me.Panel17.Controls.Add(Me.chkPerfC6)
        Me.Panel17.Controls.Add(Me.rdoRegC6)
        Me.Panel17.Location = New System.Drawing.Point(421, 242)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(153, 22)
        Me.Panel17.TabIndex = 1251
        '
        'chkOtherC6
        '
        Me.chkOtherC6.AutoSize = True
        Me.chkOtherC6.Location = New System.Drawing.Point(129, 4)
        Me.chkOtherC6.Name = "chkOtherC6"
        Me.chkOtherC6.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherC6.TabIndex = 588
        Me.chkOtherC6.UseVisualStyleBackColor = True
        '
        'chkPerfC6
        '
        Me.chkPerfC6.AutoSize = True
        Me.chkPerfC6.Location = New System.Drawing.Point(72, 4)
        Me.chkPerfC6.Name = "chkPerfC6"
        Me.chkPerfC6.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfC6.TabIndex = 587
        Me.chkPerfC6.UseVisualStyleBackColor = True
        '
        'rdoRegC6
        '
        Me.rdoRegC6.AutoSize = True
        Me.rdoRegC6.Location = New System.Drawing.Point(15, 4)
        Me.rdoRegC6.Name = "rdoRegC6"
        Me.rdoRegC6.Size = New System.Drawing.Size(14, 13)
        Me.rdoRegC6.TabIndex = 0
        Me.rdoRegC6.UseVisualStyleBackColor = True
        '
        'txtNameC3
        '
        Me.txtNameC3.AcceptsReturn = True
        Me.txtNameC3.BackColor = System.Drawing.SystemColors.Window
        Me.txtNameC3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtNameC3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameC3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtNameC3.Location = New System.Drawing.Point(77, 166)
        Me.txtNameC3.MaxLength = 16
        Me.txtNameC3.Name = "txtNameC3"
        Me.txtNameC3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtNameC3.Size = New System.Drawing.Size(140, 22)
        Me.txtNameC3.TabIndex = 12
        '
        'Panel18
        '
        Me.Panel18.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel18.Controls.Add(Me.chkOtherC11)
        Me.Panel18.Controls.Add(Me.chkPerfC11)
        Me.Panel18.Controls.Add(Me.rdoRegC11)
        Me.Panel18.Location = New System.Drawing.Point(421, 370)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(153, 22)
        Me.Panel18.TabIndex = 1250
        '
        'chkOtherC11
        '
        Me.chkOtherC11.AutoSize = True
        Me.chkOtherC11.Location = New System.Drawing.Point(129, 4)
        Me.chkOtherC11.Name = "chkOtherC11"
        Me.chkOtherC11.Size = New System.Drawing.Size(14, 13)
        Me.chkOtherC11.TabIndex = 588
        Me.chkOtherC11.UseVisualStyleBackColor = True
        '
        'chkPerfC11
        '
        Me.chkPerfC11.AutoSize = True
        Me.chkPerfC11.Location = New System.Drawing.Point(72, 4)
        Me.chkPerfC11.Name = "chkPerfC11"
        Me.chkPerfC11.Size = New System.Drawing.Size(14, 13)
        Me.chkPerfC11.TabIndex = 587
        Me.chkPerfC11.UseVisualStyleBackColor = True
    End Sub
End Class
