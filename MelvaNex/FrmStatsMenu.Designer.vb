Partial Class FrmStatsMenu
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmStatsMenu))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label402 = New System.Windows.Forms.Label()
        Me.lstDB = New System.Windows.Forms.ListBox()
        Me.lblJudgmentSat10 = New System.Windows.Forms.Label()
        Me.lblJudgmentSat9 = New System.Windows.Forms.Label()
        Me.lblJudgmentSat8 = New System.Windows.Forms.Label()
        Me.lblJudgmentSat7 = New System.Windows.Forms.Label()
        Me.lblJudgmentSat6 = New System.Windows.Forms.Label()
        Me.lblJudgmentSat5 = New System.Windows.Forms.Label()
        Me.lblJudgmentSat4 = New System.Windows.Forms.Label()
        Me.lblJudgmentSat3 = New System.Windows.Forms.Label()
        Me.lblJudgmentSat2 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.lblJudgmentSat1 = New System.Windows.Forms.Label()
        Me.lblCollectionSat10 = New System.Windows.Forms.Label()
        Me.lblCollectionSat9 = New System.Windows.Forms.Label()
        Me.lblCollectionSat8 = New System.Windows.Forms.Label()
        Me.lblCollectionSat7 = New System.Windows.Forms.Label()
        Me.lblCollectionSat6 = New System.Windows.Forms.Label()
        Me.lblCollectionSat5 = New System.Windows.Forms.Label()
        Me.lblCollectionSat4 = New System.Windows.Forms.Label()
        Me.lblCollectionSat3 = New System.Windows.Forms.Label()
        Me.lblCollectionSat2 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.lblCollectionSat1 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblRecovered = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.lblJudgmentAvg10 = New System.Windows.Forms.Label()
        Me.lblJudgmentAvg9 = New System.Windows.Forms.Label()
        Me.lblJudgmentAvg8 = New System.Windows.Forms.Label()
        Me.lblJudgmentAvg7 = New System.Windows.Forms.Label()
        Me.lblJudgmentAvg6 = New System.Windows.Forms.Label()
        Me.lblJudgmentAvg5 = New System.Windows.Forms.Label()
        Me.lblJudgmentAvg4 = New System.Windows.Forms.Label()
        Me.lblJudgmentAvg3 = New System.Windows.Forms.Label()
        Me.lblJudgmentAvg2 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.lblCollectionAvg10 = New System.Windows.Forms.Label()
        Me.lblCollectionAvg9 = New System.Windows.Forms.Label()
        Me.lblCollectionAvg8 = New System.Windows.Forms.Label()
        Me.lblCollectionAvg7 = New System.Windows.Forms.Label()
        Me.lblCollectionAvg6 = New System.Windows.Forms.Label()
        Me.lblCollectionAvg5 = New System.Windows.Forms.Label()
        Me.lblCollectionAvg4 = New System.Windows.Forms.Label()
        Me.lblCollectionAvg3 = New System.Windows.Forms.Label()
        Me.lblCollectionAvg2 = New System.Windows.Forms.Label()
        Me.lblCollectionAvg1 = New System.Windows.Forms.Label()
        Me.lblJudgmentNo10 = New System.Windows.Forms.Label()
        Me.lblJudgmentNo9 = New System.Windows.Forms.Label()
        Me.lblJudgmentNo8 = New System.Windows.Forms.Label()
        Me.lblJudgmentNo7 = New System.Windows.Forms.Label()
        Me.lblJudgmentNo6 = New System.Windows.Forms.Label()
        Me.lblJudgmentNo5 = New System.Windows.Forms.Label()
        Me.lblJudgmentNo4 = New System.Windows.Forms.Label()
        Me.lblJudgmentNo3 = New System.Windows.Forms.Label()
        Me.lblJudgmentNo2 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lblCollectionNo10 = New System.Windows.Forms.Label()
        Me.lblCollectionNo9 = New System.Windows.Forms.Label()
        Me.lblCollectionNo8 = New System.Windows.Forms.Label()
        Me.lblCollectionNo7 = New System.Windows.Forms.Label()
        Me.lblCollectionNo6 = New System.Windows.Forms.Label()
        Me.lblCollectionNo5 = New System.Windows.Forms.Label()
        Me.lblCollectionNo4 = New System.Windows.Forms.Label()
        Me.lblCollectionNo3 = New System.Windows.Forms.Label()
        Me.lblCollectionNo2 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lblCollectionNo1 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lblAvgPurged = New System.Windows.Forms.Label()
        Me.lblAvgPendingJudgments = New System.Windows.Forms.Label()
        Me.lblAvgSolicitations = New System.Windows.Forms.Label()
        Me.lblAvgJudgments = New System.Windows.Forms.Label()
        Me.lblAvgClosed = New System.Windows.Forms.Label()
        Me.lblAvgPendingBK = New System.Windows.Forms.Label()
        Me.lblAvgCollections = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblJudgmentValue1 = New System.Windows.Forms.Label()
        Me.lblJudgmentRecoveredHeader = New System.Windows.Forms.Label()
        Me.lblJudgmentValue10 = New System.Windows.Forms.Label()
        Me.lblJudgmentValue9 = New System.Windows.Forms.Label()
        Me.lblJudgmentValue8 = New System.Windows.Forms.Label()
        Me.lblJudgmentValue7 = New System.Windows.Forms.Label()
        Me.lblJudgmentValue6 = New System.Windows.Forms.Label()
        Me.lblJudgmentValue5 = New System.Windows.Forms.Label()
        Me.lblJudgmentValue4 = New System.Windows.Forms.Label()
        Me.lblJudgmentValue3 = New System.Windows.Forms.Label()
        Me.lblJudgmentValue2 = New System.Windows.Forms.Label()
        Me.lblYear10 = New System.Windows.Forms.Label()
        Me.lblCollectionValue10 = New System.Windows.Forms.Label()
        Me.lblYear9 = New System.Windows.Forms.Label()
        Me.lblCollectionValue9 = New System.Windows.Forms.Label()
        Me.lblYear8 = New System.Windows.Forms.Label()
        Me.lblCollectionValue8 = New System.Windows.Forms.Label()
        Me.lblYear7 = New System.Windows.Forms.Label()
        Me.lblCollectionValue7 = New System.Windows.Forms.Label()
        Me.lblYear6 = New System.Windows.Forms.Label()
        Me.lblCollectionValue6 = New System.Windows.Forms.Label()
        Me.lblYear5 = New System.Windows.Forms.Label()
        Me.lblCollectionValue5 = New System.Windows.Forms.Label()
        Me.lblYear4 = New System.Windows.Forms.Label()
        Me.lblCollectionValue4 = New System.Windows.Forms.Label()
        Me.lblYear3 = New System.Windows.Forms.Label()
        Me.lblCollectionValue3 = New System.Windows.Forms.Label()
        Me.lblYear2 = New System.Windows.Forms.Label()
        Me.lblCollectionValue2 = New System.Windows.Forms.Label()
        Me.lblJudgmentValueHeader = New System.Windows.Forms.Label()
        Me.lblYearHeader = New System.Windows.Forms.Label()
        Me.lblYear1 = New System.Windows.Forms.Label()
        Me.lblCollectionValue1 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lblInActiveCreditors = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.lblInActiveDebtors = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.lblActiveCreditors = New System.Windows.Forms.Label()
        Me.lblActiveDebtors = New System.Windows.Forms.Label()
        Me.lblTempOwed = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.lblTotalPurged = New System.Windows.Forms.Label()
        Me.lblTotalPendingJudgments = New System.Windows.Forms.Label()
        Me.lblTotalSolicitations = New System.Windows.Forms.Label()
        Me.lblTotalJudgments = New System.Windows.Forms.Label()
        Me.lblTotalClosed = New System.Windows.Forms.Label()
        Me.lblTotalPendingBK = New System.Windows.Forms.Label()
        Me.lblTotalCollections = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblTotalExpenses = New System.Windows.Forms.Label()
        Me.lblTotalOwed = New System.Windows.Forms.Label()
        Me.lblCurJudgmentHeader = New System.Windows.Forms.Label()
        Me.lblCurCollectionsHeader = New System.Windows.Forms.Label()
        Me.lblCurSolicitationsHeader = New System.Windows.Forms.Label()
        Me.lblCurPendingBKHeader = New System.Windows.Forms.Label()
        Me.lblCurPendingJudgmentHeader = New System.Windows.Forms.Label()
        Me.lblCurCompletedHeader = New System.Windows.Forms.Label()
        Me.lblCurPurgedHeader = New System.Windows.Forms.Label()
        Me.lblCurrentValuesHeader = New System.Windows.Forms.Label()
        Me.lblCurPurged = New System.Windows.Forms.Label()
        Me.lblCurPendingJudgments = New System.Windows.Forms.Label()
        Me.lblCurSolicitations = New System.Windows.Forms.Label()
        Me.lblCurJudgments = New System.Windows.Forms.Label()
        Me.lblCurClosed = New System.Windows.Forms.Label()
        Me.lblCurPendingBK = New System.Windows.Forms.Label()
        Me.lblCurCollections = New System.Windows.Forms.Label()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdGrossIncome = New System.Windows.Forms.Button()
        Me.lblJudgmentAvg1 = New System.Windows.Forms.Label()
        Me.lblJudgmentNo1 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.lblAvgContractsOut = New System.Windows.Forms.Label()
        Me.lblAvgSatisfied = New System.Windows.Forms.Label()
        Me.lblTotalContractsOut = New System.Windows.Forms.Label()
        Me.lblTotalSatisfied = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.lblCurContractsOut = New System.Windows.Forms.Label()
        Me.lblCurSatisfied = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Cyan
        Me.Panel1.Controls.Add(Me.Label402)
        Me.Panel1.Controls.Add(Me.lstDB)
        Me.Panel1.Location = New System.Drawing.Point(307, 290)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(400, 159)
        Me.Panel1.TabIndex = 1755
        Me.Panel1.Visible = False
        '
        'Label402
        '
        Me.Label402.BackColor = System.Drawing.Color.Transparent
        Me.Label402.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label402.Location = New System.Drawing.Point(8, 17)
        Me.Label402.Name = "Label402"
        Me.Label402.Size = New System.Drawing.Size(366, 31)
        Me.Label402.TabIndex = 182
        Me.Label402.Text = "Select which database you want to look at:"
        Me.Label402.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstDB
        '
        Me.lstDB.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstDB.FormattingEnabled = True
        Me.lstDB.ItemHeight = 14
        Me.lstDB.Location = New System.Drawing.Point(29, 53)
        Me.lstDB.Name = "lstDB"
        Me.lstDB.Size = New System.Drawing.Size(324, 60)
        Me.lstDB.TabIndex = 137
        Me.lstDB.TabStop = False
        '
        'lblJudgmentSat10
        '
        Me.lblJudgmentSat10.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentSat10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentSat10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentSat10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentSat10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentSat10.Location = New System.Drawing.Point(406, 633)
        Me.lblJudgmentSat10.Name = "lblJudgmentSat10"
        Me.lblJudgmentSat10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentSat10.Size = New System.Drawing.Size(35, 19)
        Me.lblJudgmentSat10.TabIndex = 1736
        Me.lblJudgmentSat10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentSat9
        '
        Me.lblJudgmentSat9.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentSat9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentSat9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentSat9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentSat9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentSat9.Location = New System.Drawing.Point(406, 603)
        Me.lblJudgmentSat9.Name = "lblJudgmentSat9"
        Me.lblJudgmentSat9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentSat9.Size = New System.Drawing.Size(35, 19)
        Me.lblJudgmentSat9.TabIndex = 1735
        Me.lblJudgmentSat9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentSat8
        '
        Me.lblJudgmentSat8.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentSat8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentSat8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentSat8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentSat8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentSat8.Location = New System.Drawing.Point(406, 574)
        Me.lblJudgmentSat8.Name = "lblJudgmentSat8"
        Me.lblJudgmentSat8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentSat8.Size = New System.Drawing.Size(35, 19)
        Me.lblJudgmentSat8.TabIndex = 1734
        Me.lblJudgmentSat8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentSat7
        '
        Me.lblJudgmentSat7.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentSat7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentSat7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentSat7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentSat7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentSat7.Location = New System.Drawing.Point(406, 546)
        Me.lblJudgmentSat7.Name = "lblJudgmentSat7"
        Me.lblJudgmentSat7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentSat7.Size = New System.Drawing.Size(35, 19)
        Me.lblJudgmentSat7.TabIndex = 1733
        Me.lblJudgmentSat7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentSat6
        '
        Me.lblJudgmentSat6.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentSat6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentSat6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentSat6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentSat6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentSat6.Location = New System.Drawing.Point(406, 517)
        Me.lblJudgmentSat6.Name = "lblJudgmentSat6"
        Me.lblJudgmentSat6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentSat6.Size = New System.Drawing.Size(35, 19)
        Me.lblJudgmentSat6.TabIndex = 1732
        Me.lblJudgmentSat6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentSat5
        '
        Me.lblJudgmentSat5.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentSat5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentSat5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentSat5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentSat5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentSat5.Location = New System.Drawing.Point(406, 488)
        Me.lblJudgmentSat5.Name = "lblJudgmentSat5"
        Me.lblJudgmentSat5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentSat5.Size = New System.Drawing.Size(35, 19)
        Me.lblJudgmentSat5.TabIndex = 1731
        Me.lblJudgmentSat5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentSat4
        '
        Me.lblJudgmentSat4.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentSat4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentSat4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentSat4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentSat4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentSat4.Location = New System.Drawing.Point(406, 458)
        Me.lblJudgmentSat4.Name = "lblJudgmentSat4"
        Me.lblJudgmentSat4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentSat4.Size = New System.Drawing.Size(35, 19)
        Me.lblJudgmentSat4.TabIndex = 1730
        Me.lblJudgmentSat4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentSat3
        '
        Me.lblJudgmentSat3.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentSat3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentSat3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentSat3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentSat3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentSat3.Location = New System.Drawing.Point(406, 430)
        Me.lblJudgmentSat3.Name = "lblJudgmentSat3"
        Me.lblJudgmentSat3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentSat3.Size = New System.Drawing.Size(35, 19)
        Me.lblJudgmentSat3.TabIndex = 1729
        Me.lblJudgmentSat3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentSat2
        '
        Me.lblJudgmentSat2.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentSat2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentSat2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentSat2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentSat2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentSat2.Location = New System.Drawing.Point(406, 401)
        Me.lblJudgmentSat2.Name = "lblJudgmentSat2"
        Me.lblJudgmentSat2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentSat2.Size = New System.Drawing.Size(35, 19)
        Me.lblJudgmentSat2.TabIndex = 1728
        Me.lblJudgmentSat2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(406, 353)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(26, 13)
        Me.Label57.TabIndex = 1727
        Me.Label57.Text = "Sat"
        Me.Label57.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblJudgmentSat1
        '
        Me.lblJudgmentSat1.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentSat1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentSat1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentSat1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentSat1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentSat1.Location = New System.Drawing.Point(406, 371)
        Me.lblJudgmentSat1.Name = "lblJudgmentSat1"
        Me.lblJudgmentSat1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentSat1.Size = New System.Drawing.Size(35, 19)
        Me.lblJudgmentSat1.TabIndex = 1726
        Me.lblJudgmentSat1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionSat10
        '
        Me.lblCollectionSat10.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionSat10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionSat10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionSat10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionSat10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionSat10.Location = New System.Drawing.Point(667, 633)
        Me.lblCollectionSat10.Name = "lblCollectionSat10"
        Me.lblCollectionSat10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionSat10.Size = New System.Drawing.Size(35, 19)
        Me.lblCollectionSat10.TabIndex = 1725
        Me.lblCollectionSat10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionSat9
        '
        Me.lblCollectionSat9.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionSat9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionSat9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionSat9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionSat9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionSat9.Location = New System.Drawing.Point(667, 603)
        Me.lblCollectionSat9.Name = "lblCollectionSat9"
        Me.lblCollectionSat9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionSat9.Size = New System.Drawing.Size(35, 19)
        Me.lblCollectionSat9.TabIndex = 1724
        Me.lblCollectionSat9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionSat8
        '
        Me.lblCollectionSat8.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionSat8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionSat8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionSat8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionSat8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionSat8.Location = New System.Drawing.Point(667, 574)
        Me.lblCollectionSat8.Name = "lblCollectionSat8"
        Me.lblCollectionSat8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionSat8.Size = New System.Drawing.Size(35, 19)
        Me.lblCollectionSat8.TabIndex = 1723
        Me.lblCollectionSat8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionSat7
        '
        Me.lblCollectionSat7.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionSat7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionSat7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionSat7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionSat7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionSat7.Location = New System.Drawing.Point(667, 546)
        Me.lblCollectionSat7.Name = "lblCollectionSat7"
        Me.lblCollectionSat7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionSat7.Size = New System.Drawing.Size(35, 19)
        Me.lblCollectionSat7.TabIndex = 1722
        Me.lblCollectionSat7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionSat6
        '
        Me.lblCollectionSat6.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionSat6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionSat6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionSat6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionSat6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionSat6.Location = New System.Drawing.Point(667, 517)
        Me.lblCollectionSat6.Name = "lblCollectionSat6"
        Me.lblCollectionSat6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionSat6.Size = New System.Drawing.Size(35, 19)
        Me.lblCollectionSat6.TabIndex = 1721
        Me.lblCollectionSat6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionSat5
        '
        Me.lblCollectionSat5.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionSat5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionSat5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionSat5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionSat5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionSat5.Location = New System.Drawing.Point(667, 488)
        Me.lblCollectionSat5.Name = "lblCollectionSat5"
        Me.lblCollectionSat5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionSat5.Size = New System.Drawing.Size(35, 19)
        Me.lblCollectionSat5.TabIndex = 1720
        Me.lblCollectionSat5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionSat4
        '
        Me.lblCollectionSat4.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionSat4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionSat4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionSat4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionSat4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionSat4.Location = New System.Drawing.Point(667, 458)
        Me.lblCollectionSat4.Name = "lblCollectionSat4"
        Me.lblCollectionSat4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionSat4.Size = New System.Drawing.Size(35, 19)
        Me.lblCollectionSat4.TabIndex = 1719
        Me.lblCollectionSat4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionSat3
        '
        Me.lblCollectionSat3.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionSat3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionSat3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionSat3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionSat3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionSat3.Location = New System.Drawing.Point(667, 430)
        Me.lblCollectionSat3.Name = "lblCollectionSat3"
        Me.lblCollectionSat3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionSat3.Size = New System.Drawing.Size(35, 19)
        Me.lblCollectionSat3.TabIndex = 1718
        Me.lblCollectionSat3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionSat2
        '
        Me.lblCollectionSat2.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionSat2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionSat2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionSat2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionSat2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionSat2.Location = New System.Drawing.Point(667, 401)
        Me.lblCollectionSat2.Name = "lblCollectionSat2"
        Me.lblCollectionSat2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionSat2.Size = New System.Drawing.Size(35, 19)
        Me.lblCollectionSat2.TabIndex = 1717
        Me.lblCollectionSat2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(667, 353)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(26, 13)
        Me.Label42.TabIndex = 1716
        Me.Label42.Text = "Sat"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCollectionSat1
        '
        Me.lblCollectionSat1.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionSat1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionSat1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionSat1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionSat1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionSat1.Location = New System.Drawing.Point(667, 371)
        Me.lblCollectionSat1.Name = "lblCollectionSat1"
        Me.lblCollectionSat1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionSat1.Size = New System.Drawing.Size(35, 19)
        Me.lblCollectionSat1.TabIndex = 1715
        Me.lblCollectionSat1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label31.Location = New System.Drawing.Point(643, 107)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(1, 69)
        Me.Label31.TabIndex = 1714
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label17.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(450, 107)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(387, 3)
        Me.Label17.TabIndex = 1713
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label24.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.Location = New System.Drawing.Point(835, 107)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(3, 69)
        Me.Label24.TabIndex = 1712
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label25.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(450, 107)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(3, 69)
        Me.Label25.TabIndex = 1711
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label27.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(450, 174)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(387, 3)
        Me.Label27.TabIndex = 1710
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label23.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(123, 122)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(289, 3)
        Me.Label23.TabIndex = 1709
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label22.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(410, 122)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(3, 55)
        Me.Label22.TabIndex = 1708
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label20.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(123, 122)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(3, 55)
        Me.Label20.TabIndex = 1707
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label18.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(123, 174)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(289, 3)
        Me.Label18.TabIndex = 1706
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(226, 122)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(85, 24)
        Me.Label13.TabIndex = 1705
        Me.Label13.Text = "Recovered"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblRecovered
        '
        Me.lblRecovered.BackColor = System.Drawing.SystemColors.Info
        Me.lblRecovered.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRecovered.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRecovered.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecovered.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRecovered.Location = New System.Drawing.Point(226, 149)
        Me.lblRecovered.Name = "lblRecovered"
        Me.lblRecovered.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRecovered.Size = New System.Drawing.Size(85, 19)
        Me.lblRecovered.TabIndex = 1704
        Me.lblRecovered.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(330, 353)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(54, 13)
        Me.Label30.TabIndex = 1702
        Me.Label30.Text = "Average"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblJudgmentAvg10
        '
        Me.lblJudgmentAvg10.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentAvg10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentAvg10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentAvg10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentAvg10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentAvg10.Location = New System.Drawing.Point(325, 633)
        Me.lblJudgmentAvg10.Name = "lblJudgmentAvg10"
        Me.lblJudgmentAvg10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentAvg10.Size = New System.Drawing.Size(75, 19)
        Me.lblJudgmentAvg10.TabIndex = 1701
        Me.lblJudgmentAvg10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentAvg9
        '
        Me.lblJudgmentAvg9.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentAvg9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentAvg9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentAvg9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentAvg9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentAvg9.Location = New System.Drawing.Point(325, 603)
        Me.lblJudgmentAvg9.Name = "lblJudgmentAvg9"
        Me.lblJudgmentAvg9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentAvg9.Size = New System.Drawing.Size(75, 19)
        Me.lblJudgmentAvg9.TabIndex = 1700
        Me.lblJudgmentAvg9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentAvg8
        '
        Me.lblJudgmentAvg8.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentAvg8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentAvg8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentAvg8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentAvg8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentAvg8.Location = New System.Drawing.Point(325, 574)
        Me.lblJudgmentAvg8.Name = "lblJudgmentAvg8"
        Me.lblJudgmentAvg8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentAvg8.Size = New System.Drawing.Size(75, 19)
        Me.lblJudgmentAvg8.TabIndex = 1699
        Me.lblJudgmentAvg8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentAvg7
        '
        Me.lblJudgmentAvg7.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentAvg7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentAvg7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentAvg7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentAvg7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentAvg7.Location = New System.Drawing.Point(325, 546)
        Me.lblJudgmentAvg7.Name = "lblJudgmentAvg7"
        Me.lblJudgmentAvg7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentAvg7.Size = New System.Drawing.Size(75, 19)
        Me.lblJudgmentAvg7.TabIndex = 1698
        Me.lblJudgmentAvg7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentAvg6
        '
        Me.lblJudgmentAvg6.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentAvg6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentAvg6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentAvg6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentAvg6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentAvg6.Location = New System.Drawing.Point(325, 517)
        Me.lblJudgmentAvg6.Name = "lblJudgmentAvg6"
        Me.lblJudgmentAvg6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentAvg6.Size = New System.Drawing.Size(75, 19)
        Me.lblJudgmentAvg6.TabIndex = 1697
        Me.lblJudgmentAvg6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentAvg5
        '
        Me.lblJudgmentAvg5.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentAvg5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentAvg5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentAvg5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentAvg5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentAvg5.Location = New System.Drawing.Point(325, 488)
        Me.lblJudgmentAvg5.Name = "lblJudgmentAvg5"
        Me.lblJudgmentAvg5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentAvg5.Size = New System.Drawing.Size(75, 19)
        Me.lblJudgmentAvg5.TabIndex = 1696
        Me.lblJudgmentAvg5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentAvg4
        '
        Me.lblJudgmentAvg4.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentAvg4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentAvg4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentAvg4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentAvg4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentAvg4.Location = New System.Drawing.Point(325, 458)
        Me.lblJudgmentAvg4.Name = "lblJudgmentAvg4"
        Me.lblJudgmentAvg4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentAvg4.Size = New System.Drawing.Size(75, 19)
        Me.lblJudgmentAvg4.TabIndex = 1695
        Me.lblJudgmentAvg4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentAvg3
        '
        Me.lblJudgmentAvg3.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentAvg3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentAvg3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentAvg3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentAvg3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentAvg3.Location = New System.Drawing.Point(325, 430)
        Me.lblJudgmentAvg3.Name = "lblJudgmentAvg3"
        Me.lblJudgmentAvg3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentAvg3.Size = New System.Drawing.Size(75, 19)
        Me.lblJudgmentAvg3.TabIndex = 1694
        Me.lblJudgmentAvg3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentAvg2
        '
        Me.lblJudgmentAvg2.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentAvg2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentAvg2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentAvg2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentAvg2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentAvg2.Location = New System.Drawing.Point(325, 401)
        Me.lblJudgmentAvg2.Name = "lblJudgmentAvg2"
        Me.lblJudgmentAvg2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentAvg2.Size = New System.Drawing.Size(75, 19)
        Me.lblJudgmentAvg2.TabIndex = 1693
        Me.lblJudgmentAvg2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.Location = New System.Drawing.Point(591, 353)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(54, 13)
        Me.Label29.TabIndex = 1691
        Me.Label29.Text = "Average"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCollectionAvg10
        '
        Me.lblCollectionAvg10.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionAvg10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionAvg10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionAvg10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionAvg10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionAvg10.Location = New System.Drawing.Point(586, 633)
        Me.lblCollectionAvg10.Name = "lblCollectionAvg10"
        Me.lblCollectionAvg10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionAvg10.Size = New System.Drawing.Size(75, 19)
        Me.lblCollectionAvg10.TabIndex = 1690
        Me.lblCollectionAvg10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionAvg9
        '
        Me.lblCollectionAvg9.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionAvg9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionAvg9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionAvg9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionAvg9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionAvg9.Location = New System.Drawing.Point(586, 603)
        Me.lblCollectionAvg9.Name = "lblCollectionAvg9"
        Me.lblCollectionAvg9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionAvg9.Size = New System.Drawing.Size(75, 19)
        Me.lblCollectionAvg9.TabIndex = 1689
        Me.lblCollectionAvg9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionAvg8
        '
        Me.lblCollectionAvg8.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionAvg8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionAvg8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionAvg8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionAvg8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionAvg8.Location = New System.Drawing.Point(586, 574)
        Me.lblCollectionAvg8.Name = "lblCollectionAvg8"
        Me.lblCollectionAvg8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionAvg8.Size = New System.Drawing.Size(75, 19)
        Me.lblCollectionAvg8.TabIndex = 1688
        Me.lblCollectionAvg8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionAvg7
        '
        Me.lblCollectionAvg7.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionAvg7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionAvg7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionAvg7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionAvg7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionAvg7.Location = New System.Drawing.Point(586, 546)
        Me.lblCollectionAvg7.Name = "lblCollectionAvg7"
        Me.lblCollectionAvg7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionAvg7.Size = New System.Drawing.Size(75, 19)
        Me.lblCollectionAvg7.TabIndex = 1687
        Me.lblCollectionAvg7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionAvg6
        '
        Me.lblCollectionAvg6.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionAvg6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionAvg6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionAvg6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionAvg6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionAvg6.Location = New System.Drawing.Point(586, 517)
        Me.lblCollectionAvg6.Name = "lblCollectionAvg6"
        Me.lblCollectionAvg6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionAvg6.Size = New System.Drawing.Size(75, 19)
        Me.lblCollectionAvg6.TabIndex = 1686
        Me.lblCollectionAvg6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionAvg5
        '
        Me.lblCollectionAvg5.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionAvg5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionAvg5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionAvg5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionAvg5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionAvg5.Location = New System.Drawing.Point(586, 488)
        Me.lblCollectionAvg5.Name = "lblCollectionAvg5"
        Me.lblCollectionAvg5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionAvg5.Size = New System.Drawing.Size(75, 19)
        Me.lblCollectionAvg5.TabIndex = 1685
        Me.lblCollectionAvg5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionAvg4
        '
        Me.lblCollectionAvg4.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionAvg4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionAvg4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionAvg4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionAvg4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionAvg4.Location = New System.Drawing.Point(586, 458)
        Me.lblCollectionAvg4.Name = "lblCollectionAvg4"
        Me.lblCollectionAvg4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionAvg4.Size = New System.Drawing.Size(75, 19)
        Me.lblCollectionAvg4.TabIndex = 1684
        Me.lblCollectionAvg4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionAvg3
        '
        Me.lblCollectionAvg3.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionAvg3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionAvg3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionAvg3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionAvg3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionAvg3.Location = New System.Drawing.Point(586, 430)
        Me.lblCollectionAvg3.Name = "lblCollectionAvg3"
        Me.lblCollectionAvg3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionAvg3.Size = New System.Drawing.Size(75, 19)
        Me.lblCollectionAvg3.TabIndex = 1683
        Me.lblCollectionAvg3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionAvg2
        '
        Me.lblCollectionAvg2.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionAvg2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionAvg2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionAvg2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionAvg2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionAvg2.Location = New System.Drawing.Point(586, 401)
        Me.lblCollectionAvg2.Name = "lblCollectionAvg2"
        Me.lblCollectionAvg2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionAvg2.Size = New System.Drawing.Size(75, 19)
        Me.lblCollectionAvg2.TabIndex = 1682
        Me.lblCollectionAvg2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionAvg1
        '
        Me.lblCollectionAvg1.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionAvg1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionAvg1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionAvg1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionAvg1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionAvg1.Location = New System.Drawing.Point(586, 371)
        Me.lblCollectionAvg1.Name = "lblCollectionAvg1"
        Me.lblCollectionAvg1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionAvg1.Size = New System.Drawing.Size(75, 19)
        Me.lblCollectionAvg1.TabIndex = 1681
        Me.lblCollectionAvg1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentNo10
        '
        Me.lblJudgmentNo10.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentNo10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentNo10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentNo10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentNo10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentNo10.Location = New System.Drawing.Point(284, 633)
        Me.lblJudgmentNo10.Name = "lblJudgmentNo10"
        Me.lblJudgmentNo10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentNo10.Size = New System.Drawing.Size(35, 19)
        Me.lblJudgmentNo10.TabIndex = 1680
        Me.lblJudgmentNo10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentNo9
        '
        Me.lblJudgmentNo9.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentNo9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentNo9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentNo9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentNo9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentNo9.Location = New System.Drawing.Point(284, 603)
        Me.lblJudgmentNo9.Name = "lblJudgmentNo9"
        Me.lblJudgmentNo9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentNo9.Size = New System.Drawing.Size(35, 19)
        Me.lblJudgmentNo9.TabIndex = 1679
        Me.lblJudgmentNo9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentNo8
        '
        Me.lblJudgmentNo8.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentNo8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentNo8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentNo8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentNo8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentNo8.Location = New System.Drawing.Point(284, 574)
        Me.lblJudgmentNo8.Name = "lblJudgmentNo8"
        Me.lblJudgmentNo8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentNo8.Size = New System.Drawing.Size(35, 19)
        Me.lblJudgmentNo8.TabIndex = 1678
        Me.lblJudgmentNo8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentNo7
        '
        Me.lblJudgmentNo7.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentNo7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentNo7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentNo7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentNo7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentNo7.Location = New System.Drawing.Point(284, 546)
        Me.lblJudgmentNo7.Name = "lblJudgmentNo7"
        Me.lblJudgmentNo7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentNo7.Size = New System.Drawing.Size(35, 19)
        Me.lblJudgmentNo7.TabIndex = 1677
        Me.lblJudgmentNo7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentNo6
        '
        Me.lblJudgmentNo6.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentNo6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentNo6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentNo6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentNo6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentNo6.Location = New System.Drawing.Point(284, 517)
        Me.lblJudgmentNo6.Name = "lblJudgmentNo6"
        Me.lblJudgmentNo6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentNo6.Size = New System.Drawing.Size(35, 19)
        Me.lblJudgmentNo6.TabIndex = 1676
        Me.lblJudgmentNo6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentNo5
        '
        Me.lblJudgmentNo5.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentNo5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentNo5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentNo5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentNo5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentNo5.Location = New System.Drawing.Point(284, 488)
        Me.lblJudgmentNo5.Name = "lblJudgmentNo5"
        Me.lblJudgmentNo5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentNo5.Size = New System.Drawing.Size(35, 19)
        Me.lblJudgmentNo5.TabIndex = 1675
        Me.lblJudgmentNo5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentNo4
        '
        Me.lblJudgmentNo4.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentNo4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentNo4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentNo4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentNo4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentNo4.Location = New System.Drawing.Point(284, 458)
        Me.lblJudgmentNo4.Name = "lblJudgmentNo4"
        Me.lblJudgmentNo4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentNo4.Size = New System.Drawing.Size(35, 19)
        Me.lblJudgmentNo4.TabIndex = 1674
        Me.lblJudgmentNo4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentNo3
        '
        Me.lblJudgmentNo3.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentNo3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentNo3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentNo3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentNo3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentNo3.Location = New System.Drawing.Point(284, 430)
        Me.lblJudgmentNo3.Name = "lblJudgmentNo3"
        Me.lblJudgmentNo3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentNo3.Size = New System.Drawing.Size(35, 19)
        Me.lblJudgmentNo3.TabIndex = 1673
        Me.lblJudgmentNo3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentNo2
        '
        Me.lblJudgmentNo2.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentNo2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentNo2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentNo2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentNo2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentNo2.Location = New System.Drawing.Point(284, 401)
        Me.lblJudgmentNo2.Name = "lblJudgmentNo2"
        Me.lblJudgmentNo2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentNo2.Size = New System.Drawing.Size(35, 19)
        Me.lblJudgmentNo2.TabIndex = 1672
        Me.lblJudgmentNo2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(279, 353)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(46, 13)
        Me.Label38.TabIndex = 1671
        Me.Label38.Text = "Placed"
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label28.Location = New System.Drawing.Point(447, 370)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(1, 281)
        Me.Label28.TabIndex = 1669
        '
        'lblCollectionNo10
        '
        Me.lblCollectionNo10.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionNo10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionNo10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionNo10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionNo10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionNo10.Location = New System.Drawing.Point(546, 633)
        Me.lblCollectionNo10.Name = "lblCollectionNo10"
        Me.lblCollectionNo10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionNo10.Size = New System.Drawing.Size(35, 19)
        Me.lblCollectionNo10.TabIndex = 1668
        Me.lblCollectionNo10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionNo9
        '
        Me.lblCollectionNo9.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionNo9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionNo9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionNo9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionNo9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionNo9.Location = New System.Drawing.Point(546, 603)
        Me.lblCollectionNo9.Name = "lblCollectionNo9"
        Me.lblCollectionNo9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionNo9.Size = New System.Drawing.Size(35, 19)
        Me.lblCollectionNo9.TabIndex = 1667
        Me.lblCollectionNo9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionNo8
        '
        Me.lblCollectionNo8.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionNo8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionNo8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionNo8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionNo8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionNo8.Location = New System.Drawing.Point(546, 574)
        Me.lblCollectionNo8.Name = "lblCollectionNo8"
        Me.lblCollectionNo8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionNo8.Size = New System.Drawing.Size(35, 19)
        Me.lblCollectionNo8.TabIndex = 1666
        Me.lblCollectionNo8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionNo7
        '
        Me.lblCollectionNo7.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionNo7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionNo7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionNo7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionNo7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionNo7.Location = New System.Drawing.Point(546, 546)
        Me.lblCollectionNo7.Name = "lblCollectionNo7"
        Me.lblCollectionNo7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionNo7.Size = New System.Drawing.Size(35, 19)
        Me.lblCollectionNo7.TabIndex = 1665
        Me.lblCollectionNo7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionNo6
        '
        Me.lblCollectionNo6.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionNo6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionNo6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionNo6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionNo6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionNo6.Location = New System.Drawing.Point(546, 517)
        Me.lblCollectionNo6.Name = "lblCollectionNo6"
        Me.lblCollectionNo6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionNo6.Size = New System.Drawing.Size(35, 19)
        Me.lblCollectionNo6.TabIndex = 1664
        Me.lblCollectionNo6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionNo5
        '
        Me.lblCollectionNo5.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionNo5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionNo5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionNo5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionNo5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionNo5.Location = New System.Drawing.Point(546, 488)
        Me.lblCollectionNo5.Name = "lblCollectionNo5"
        Me.lblCollectionNo5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionNo5.Size = New System.Drawing.Size(35, 19)
        Me.lblCollectionNo5.TabIndex = 1663
        Me.lblCollectionNo5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionNo4
        '
        Me.lblCollectionNo4.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionNo4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionNo4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionNo4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionNo4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionNo4.Location = New System.Drawing.Point(546, 458)
        Me.lblCollectionNo4.Name = "lblCollectionNo4"
        Me.lblCollectionNo4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionNo4.Size = New System.Drawing.Size(35, 19)
        Me.lblCollectionNo4.TabIndex = 1662
        Me.lblCollectionNo4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionNo3
        '
        Me.lblCollectionNo3.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionNo3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionNo3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionNo3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionNo3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionNo3.Location = New System.Drawing.Point(546, 430)
        Me.lblCollectionNo3.Name = "lblCollectionNo3"
        Me.lblCollectionNo3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionNo3.Size = New System.Drawing.Size(35, 19)
        Me.lblCollectionNo3.TabIndex = 1661
        Me.lblCollectionNo3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionNo2
        '
        Me.lblCollectionNo2.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionNo2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionNo2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionNo2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionNo2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionNo2.Location = New System.Drawing.Point(546, 401)
        Me.lblCollectionNo2.Name = "lblCollectionNo2"
        Me.lblCollectionNo2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionNo2.Size = New System.Drawing.Size(35, 19)
        Me.lblCollectionNo2.TabIndex = 1660
        Me.lblCollectionNo2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(540, 353)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(46, 13)
        Me.Label26.TabIndex = 1659
        Me.Label26.Text = "Placed"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblCollectionNo1
        '
        Me.lblCollectionNo1.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionNo1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionNo1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionNo1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionNo1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionNo1.Location = New System.Drawing.Point(546, 371)
        Me.lblCollectionNo1.Name = "lblCollectionNo1"
        Me.lblCollectionNo1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionNo1.Size = New System.Drawing.Size(35, 19)
        Me.lblCollectionNo1.TabIndex = 1658
        Me.lblCollectionNo1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(6, 275)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(115, 19)
        Me.Label11.TabIndex = 1657
        Me.Label11.Text = "Avg Value:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAvgPurged
        '
        Me.lblAvgPurged.BackColor = System.Drawing.SystemColors.Info
        Me.lblAvgPurged.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAvgPurged.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAvgPurged.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvgPurged.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAvgPurged.Location = New System.Drawing.Point(663, 275)
        Me.lblAvgPurged.Name = "lblAvgPurged"
        Me.lblAvgPurged.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAvgPurged.Size = New System.Drawing.Size(85, 19)
        Me.lblAvgPurged.TabIndex = 1656
        Me.lblAvgPurged.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAvgPendingJudgments
        '
        Me.lblAvgPendingJudgments.BackColor = System.Drawing.SystemColors.Info
        Me.lblAvgPendingJudgments.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAvgPendingJudgments.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAvgPendingJudgments.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvgPendingJudgments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAvgPendingJudgments.Location = New System.Drawing.Point(483, 275)
        Me.lblAvgPendingJudgments.Name = "lblAvgPendingJudgments"
        Me.lblAvgPendingJudgments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAvgPendingJudgments.Size = New System.Drawing.Size(85, 19)
        Me.lblAvgPendingJudgments.TabIndex = 1655
        Me.lblAvgPendingJudgments.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAvgSolicitations
        '
        Me.lblAvgSolicitations.BackColor = System.Drawing.SystemColors.Info
        Me.lblAvgSolicitations.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAvgSolicitations.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAvgSolicitations.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvgSolicitations.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAvgSolicitations.Location = New System.Drawing.Point(303, 275)
        Me.lblAvgSolicitations.Name = "lblAvgSolicitations"
        Me.lblAvgSolicitations.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAvgSolicitations.Size = New System.Drawing.Size(85, 19)
        Me.lblAvgSolicitations.TabIndex = 1654
        Me.lblAvgSolicitations.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAvgJudgments
        '
        Me.lblAvgJudgments.BackColor = System.Drawing.SystemColors.Info
        Me.lblAvgJudgments.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAvgJudgments.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAvgJudgments.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvgJudgments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAvgJudgments.Location = New System.Drawing.Point(123, 275)
        Me.lblAvgJudgments.Name = "lblAvgJudgments"
        Me.lblAvgJudgments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAvgJudgments.Size = New System.Drawing.Size(85, 19)
        Me.lblAvgJudgments.TabIndex = 1652
        Me.lblAvgJudgments.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAvgClosed
        '
        Me.lblAvgClosed.BackColor = System.Drawing.SystemColors.Info
        Me.lblAvgClosed.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAvgClosed.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAvgClosed.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvgClosed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAvgClosed.Location = New System.Drawing.Point(573, 275)
        Me.lblAvgClosed.Name = "lblAvgClosed"
        Me.lblAvgClosed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAvgClosed.Size = New System.Drawing.Size(85, 19)
        Me.lblAvgClosed.TabIndex = 1651
        Me.lblAvgClosed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAvgPendingBK
        '
        Me.lblAvgPendingBK.BackColor = System.Drawing.SystemColors.Info
        Me.lblAvgPendingBK.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAvgPendingBK.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAvgPendingBK.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvgPendingBK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAvgPendingBK.Location = New System.Drawing.Point(394, 275)
        Me.lblAvgPendingBK.Name = "lblAvgPendingBK"
        Me.lblAvgPendingBK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAvgPendingBK.Size = New System.Drawing.Size(85, 19)
        Me.lblAvgPendingBK.TabIndex = 1650
        Me.lblAvgPendingBK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAvgCollections
        '
        Me.lblAvgCollections.BackColor = System.Drawing.SystemColors.Info
        Me.lblAvgCollections.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAvgCollections.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAvgCollections.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvgCollections.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAvgCollections.Location = New System.Drawing.Point(213, 275)
        Me.lblAvgCollections.Name = "lblAvgCollections"
        Me.lblAvgCollections.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAvgCollections.Size = New System.Drawing.Size(85, 19)
        Me.lblAvgCollections.TabIndex = 1649
        Me.lblAvgCollections.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label8.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(708, 317)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(3, 347)
        Me.Label8.TabIndex = 1648
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label7.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(133, 317)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(3, 347)
        Me.Label7.TabIndex = 1647
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label6.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(133, 662)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(577, 3)
        Me.Label6.TabIndex = 1646
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label5.Font = New System.Drawing.Font("Arial Narrow", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(133, 317)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(577, 3)
        Me.Label5.TabIndex = 1645
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(152, 330)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(550, 16)
        Me.Label4.TabIndex = 1644
        Me.Label4.Text = "Placed Values By Year and Number Satisfied By Year"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJudgmentValue1
        '
        Me.lblJudgmentValue1.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentValue1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentValue1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentValue1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentValue1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentValue1.Location = New System.Drawing.Point(194, 371)
        Me.lblJudgmentValue1.Name = "lblJudgmentValue1"
        Me.lblJudgmentValue1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentValue1.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgmentValue1.TabIndex = 1643
        Me.lblJudgmentValue1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentRecoveredHeader
        '
        Me.lblJudgmentRecoveredHeader.AutoSize = True
        Me.lblJudgmentRecoveredHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblJudgmentRecoveredHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentRecoveredHeader.Location = New System.Drawing.Point(454, 353)
        Me.lblJudgmentRecoveredHeader.Name = "lblJudgmentRecoveredHeader"
        Me.lblJudgmentRecoveredHeader.Size = New System.Drawing.Size(69, 13)
        Me.lblJudgmentRecoveredHeader.TabIndex = 1642
        Me.lblJudgmentRecoveredHeader.Text = "Collections"
        Me.lblJudgmentRecoveredHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblJudgmentValue10
        '
        Me.lblJudgmentValue10.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentValue10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentValue10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentValue10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentValue10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentValue10.Location = New System.Drawing.Point(194, 633)
        Me.lblJudgmentValue10.Name = "lblJudgmentValue10"
        Me.lblJudgmentValue10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentValue10.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgmentValue10.TabIndex = 1641
        Me.lblJudgmentValue10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentValue9
        '
        Me.lblJudgmentValue9.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentValue9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentValue9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentValue9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentValue9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentValue9.Location = New System.Drawing.Point(194, 603)
        Me.lblJudgmentValue9.Name = "lblJudgmentValue9"
        Me.lblJudgmentValue9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentValue9.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgmentValue9.TabIndex = 1640
        Me.lblJudgmentValue9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentValue8
        '
        Me.lblJudgmentValue8.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentValue8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentValue8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentValue8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentValue8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentValue8.Location = New System.Drawing.Point(194, 574)
        Me.lblJudgmentValue8.Name = "lblJudgmentValue8"
        Me.lblJudgmentValue8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentValue8.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgmentValue8.TabIndex = 1639
        Me.lblJudgmentValue8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentValue7
        '
        Me.lblJudgmentValue7.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentValue7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentValue7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentValue7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentValue7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentValue7.Location = New System.Drawing.Point(194, 546)
        Me.lblJudgmentValue7.Name = "lblJudgmentValue7"
        Me.lblJudgmentValue7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentValue7.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgmentValue7.TabIndex = 1638
        Me.lblJudgmentValue7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentValue6
        '
        Me.lblJudgmentValue6.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentValue6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentValue6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentValue6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentValue6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentValue6.Location = New System.Drawing.Point(194, 517)
        Me.lblJudgmentValue6.Name = "lblJudgmentValue6"
        Me.lblJudgmentValue6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentValue6.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgmentValue6.TabIndex = 1637
        Me.lblJudgmentValue6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentValue5
        '
        Me.lblJudgmentValue5.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentValue5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentValue5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentValue5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentValue5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentValue5.Location = New System.Drawing.Point(194, 488)
        Me.lblJudgmentValue5.Name = "lblJudgmentValue5"
        Me.lblJudgmentValue5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentValue5.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgmentValue5.TabIndex = 1636
        Me.lblJudgmentValue5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentValue4
        '
        Me.lblJudgmentValue4.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentValue4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentValue4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentValue4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentValue4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentValue4.Location = New System.Drawing.Point(194, 458)
        Me.lblJudgmentValue4.Name = "lblJudgmentValue4"
        Me.lblJudgmentValue4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentValue4.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgmentValue4.TabIndex = 1635
        Me.lblJudgmentValue4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentValue3
        '
        Me.lblJudgmentValue3.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentValue3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentValue3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentValue3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentValue3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentValue3.Location = New System.Drawing.Point(194, 430)
        Me.lblJudgmentValue3.Name = "lblJudgmentValue3"
        Me.lblJudgmentValue3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentValue3.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgmentValue3.TabIndex = 1634
        Me.lblJudgmentValue3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentValue2
        '
        Me.lblJudgmentValue2.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentValue2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentValue2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentValue2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentValue2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentValue2.Location = New System.Drawing.Point(194, 401)
        Me.lblJudgmentValue2.Name = "lblJudgmentValue2"
        Me.lblJudgmentValue2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentValue2.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgmentValue2.TabIndex = 1633
        Me.lblJudgmentValue2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblYear10
        '
        Me.lblYear10.BackColor = System.Drawing.SystemColors.Info
        Me.lblYear10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblYear10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblYear10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYear10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblYear10.Location = New System.Drawing.Point(142, 633)
        Me.lblYear10.Name = "lblYear10"
        Me.lblYear10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblYear10.Size = New System.Drawing.Size(45, 19)
        Me.lblYear10.TabIndex = 1632
        Me.lblYear10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionValue10
        '
        Me.lblCollectionValue10.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionValue10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionValue10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionValue10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionValue10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionValue10.Location = New System.Drawing.Point(453, 633)
        Me.lblCollectionValue10.Name = "lblCollectionValue10"
        Me.lblCollectionValue10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionValue10.Size = New System.Drawing.Size(85, 19)
        Me.lblCollectionValue10.TabIndex = 1631
        Me.lblCollectionValue10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblYear9
        '
        Me.lblYear9.BackColor = System.Drawing.SystemColors.Info
        Me.lblYear9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblYear9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblYear9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYear9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblYear9.Location = New System.Drawing.Point(142, 603)
        Me.lblYear9.Name = "lblYear9"
        Me.lblYear9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblYear9.Size = New System.Drawing.Size(45, 19)
        Me.lblYear9.TabIndex = 1630
        Me.lblYear9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionValue9
        '
        Me.lblCollectionValue9.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionValue9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionValue9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionValue9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionValue9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionValue9.Location = New System.Drawing.Point(453, 603)
        Me.lblCollectionValue9.Name = "lblCollectionValue9"
        Me.lblCollectionValue9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionValue9.Size = New System.Drawing.Size(85, 19)
        Me.lblCollectionValue9.TabIndex = 1629
        Me.lblCollectionValue9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblYear8
        '
        Me.lblYear8.BackColor = System.Drawing.SystemColors.Info
        Me.lblYear8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblYear8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblYear8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYear8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblYear8.Location = New System.Drawing.Point(142, 574)
        Me.lblYear8.Name = "lblYear8"
        Me.lblYear8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblYear8.Size = New System.Drawing.Size(45, 19)
        Me.lblYear8.TabIndex = 1628
        Me.lblYear8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionValue8
        '
        Me.lblCollectionValue8.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionValue8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionValue8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionValue8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionValue8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionValue8.Location = New System.Drawing.Point(453, 574)
        Me.lblCollectionValue8.Name = "lblCollectionValue8"
        Me.lblCollectionValue8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionValue8.Size = New System.Drawing.Size(85, 19)
        Me.lblCollectionValue8.TabIndex = 1627
        Me.lblCollectionValue8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblYear7
        '
        Me.lblYear7.BackColor = System.Drawing.SystemColors.Info
        Me.lblYear7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblYear7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblYear7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYear7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblYear7.Location = New System.Drawing.Point(142, 546)
        Me.lblYear7.Name = "lblYear7"
        Me.lblYear7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblYear7.Size = New System.Drawing.Size(45, 19)
        Me.lblYear7.TabIndex = 1626
        Me.lblYear7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionValue7
        '
        Me.lblCollectionValue7.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionValue7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionValue7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionValue7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionValue7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionValue7.Location = New System.Drawing.Point(453, 546)
        Me.lblCollectionValue7.Name = "lblCollectionValue7"
        Me.lblCollectionValue7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionValue7.Size = New System.Drawing.Size(85, 19)
        Me.lblCollectionValue7.TabIndex = 1625
        Me.lblCollectionValue7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblYear6
        '
        Me.lblYear6.BackColor = System.Drawing.SystemColors.Info
        Me.lblYear6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblYear6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblYear6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYear6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblYear6.Location = New System.Drawing.Point(142, 517)
        Me.lblYear6.Name = "lblYear6"
        Me.lblYear6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblYear6.Size = New System.Drawing.Size(45, 19)
        Me.lblYear6.TabIndex = 1624
        Me.lblYear6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionValue6
        '
        Me.lblCollectionValue6.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionValue6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionValue6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionValue6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionValue6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionValue6.Location = New System.Drawing.Point(453, 517)
        Me.lblCollectionValue6.Name = "lblCollectionValue6"
        Me.lblCollectionValue6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionValue6.Size = New System.Drawing.Size(85, 19)
        Me.lblCollectionValue6.TabIndex = 1623
        Me.lblCollectionValue6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblYear5
        '
        Me.lblYear5.BackColor = System.Drawing.SystemColors.Info
        Me.lblYear5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblYear5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblYear5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYear5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblYear5.Location = New System.Drawing.Point(142, 488)
        Me.lblYear5.Name = "lblYear5"
        Me.lblYear5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblYear5.Size = New System.Drawing.Size(45, 19)
        Me.lblYear5.TabIndex = 1622
        Me.lblYear5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionValue5
        '
        Me.lblCollectionValue5.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionValue5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionValue5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionValue5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionValue5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionValue5.Location = New System.Drawing.Point(453, 488)
        Me.lblCollectionValue5.Name = "lblCollectionValue5"
        Me.lblCollectionValue5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionValue5.Size = New System.Drawing.Size(85, 19)
        Me.lblCollectionValue5.TabIndex = 1621
        Me.lblCollectionValue5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblYear4
        '
        Me.lblYear4.BackColor = System.Drawing.SystemColors.Info
        Me.lblYear4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblYear4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblYear4.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYear4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblYear4.Location = New System.Drawing.Point(142, 458)
        Me.lblYear4.Name = "lblYear4"
        Me.lblYear4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblYear4.Size = New System.Drawing.Size(45, 19)
        Me.lblYear4.TabIndex = 1620
        Me.lblYear4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionValue4
        '
        Me.lblCollectionValue4.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionValue4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionValue4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionValue4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionValue4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionValue4.Location = New System.Drawing.Point(453, 458)
        Me.lblCollectionValue4.Name = "lblCollectionValue4"
        Me.lblCollectionValue4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionValue4.Size = New System.Drawing.Size(85, 19)
        Me.lblCollectionValue4.TabIndex = 1619
        Me.lblCollectionValue4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblYear3
        '
        Me.lblYear3.BackColor = System.Drawing.SystemColors.Info
        Me.lblYear3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblYear3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblYear3.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYear3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblYear3.Location = New System.Drawing.Point(142, 430)
        Me.lblYear3.Name = "lblYear3"
        Me.lblYear3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblYear3.Size = New System.Drawing.Size(45, 19)
        Me.lblYear3.TabIndex = 1618
        Me.lblYear3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionValue3
        '
        Me.lblCollectionValue3.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionValue3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionValue3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionValue3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionValue3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionValue3.Location = New System.Drawing.Point(453, 430)
        Me.lblCollectionValue3.Name = "lblCollectionValue3"
        Me.lblCollectionValue3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionValue3.Size = New System.Drawing.Size(85, 19)
        Me.lblCollectionValue3.TabIndex = 1617
        Me.lblCollectionValue3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblYear2
        '
        Me.lblYear2.BackColor = System.Drawing.SystemColors.Info
        Me.lblYear2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblYear2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblYear2.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYear2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblYear2.Location = New System.Drawing.Point(142, 401)
        Me.lblYear2.Name = "lblYear2"
        Me.lblYear2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblYear2.Size = New System.Drawing.Size(45, 19)
        Me.lblYear2.TabIndex = 1616
        Me.lblYear2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionValue2
        '
        Me.lblCollectionValue2.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionValue2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionValue2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionValue2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionValue2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionValue2.Location = New System.Drawing.Point(453, 401)
        Me.lblCollectionValue2.Name = "lblCollectionValue2"
        Me.lblCollectionValue2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionValue2.Size = New System.Drawing.Size(85, 19)
        Me.lblCollectionValue2.TabIndex = 1615
        Me.lblCollectionValue2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentValueHeader
        '
        Me.lblJudgmentValueHeader.AutoSize = True
        Me.lblJudgmentValueHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblJudgmentValueHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentValueHeader.Location = New System.Drawing.Point(194, 353)
        Me.lblJudgmentValueHeader.Name = "lblJudgmentValueHeader"
        Me.lblJudgmentValueHeader.Size = New System.Drawing.Size(67, 13)
        Me.lblJudgmentValueHeader.TabIndex = 1614
        Me.lblJudgmentValueHeader.Text = "Judgments"
        Me.lblJudgmentValueHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblYearHeader
        '
        Me.lblYearHeader.AutoSize = True
        Me.lblYearHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblYearHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYearHeader.Location = New System.Drawing.Point(142, 353)
        Me.lblYearHeader.Name = "lblYearHeader"
        Me.lblYearHeader.Size = New System.Drawing.Size(33, 13)
        Me.lblYearHeader.TabIndex = 1613
        Me.lblYearHeader.Text = "Year"
        Me.lblYearHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblYear1
        '
        Me.lblYear1.BackColor = System.Drawing.SystemColors.Info
        Me.lblYear1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblYear1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblYear1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYear1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblYear1.Location = New System.Drawing.Point(142, 371)
        Me.lblYear1.Name = "lblYear1"
        Me.lblYear1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblYear1.Size = New System.Drawing.Size(45, 19)
        Me.lblYear1.TabIndex = 1612
        Me.lblYear1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionValue1
        '
        Me.lblCollectionValue1.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionValue1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionValue1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionValue1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionValue1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionValue1.Location = New System.Drawing.Point(454, 371)
        Me.lblCollectionValue1.Name = "lblCollectionValue1"
        Me.lblCollectionValue1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionValue1.Size = New System.Drawing.Size(85, 19)
        Me.lblCollectionValue1.TabIndex = 1611
        Me.lblCollectionValue1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(551, 110)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(85, 35)
        Me.Label21.TabIndex = 1610
        Me.Label21.Text = "InActive Creditors:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblInActiveCreditors
        '
        Me.lblInActiveCreditors.BackColor = System.Drawing.SystemColors.Info
        Me.lblInActiveCreditors.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInActiveCreditors.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInActiveCreditors.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInActiveCreditors.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInActiveCreditors.Location = New System.Drawing.Point(551, 149)
        Me.lblInActiveCreditors.Name = "lblInActiveCreditors"
        Me.lblInActiveCreditors.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInActiveCreditors.Size = New System.Drawing.Size(85, 19)
        Me.lblInActiveCreditors.TabIndex = 1609
        Me.lblInActiveCreditors.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(743, 110)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(85, 35)
        Me.Label19.TabIndex = 1608
        Me.Label19.Text = "InActive Debtors"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblInActiveDebtors
        '
        Me.lblInActiveDebtors.BackColor = System.Drawing.SystemColors.Info
        Me.lblInActiveDebtors.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblInActiveDebtors.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblInActiveDebtors.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInActiveDebtors.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblInActiveDebtors.Location = New System.Drawing.Point(743, 149)
        Me.lblInActiveDebtors.Name = "lblInActiveDebtors"
        Me.lblInActiveDebtors.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblInActiveDebtors.Size = New System.Drawing.Size(85, 19)
        Me.lblInActiveDebtors.TabIndex = 1607
        Me.lblInActiveDebtors.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(459, 110)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(85, 35)
        Me.Label15.TabIndex = 1606
        Me.Label15.Text = "Active Creditors:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(651, 110)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(85, 35)
        Me.Label16.TabIndex = 1605
        Me.Label16.Text = "Active Debtors"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblActiveCreditors
        '
        Me.lblActiveCreditors.BackColor = System.Drawing.SystemColors.Info
        Me.lblActiveCreditors.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblActiveCreditors.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblActiveCreditors.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActiveCreditors.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblActiveCreditors.Location = New System.Drawing.Point(459, 149)
        Me.lblActiveCreditors.Name = "lblActiveCreditors"
        Me.lblActiveCreditors.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblActiveCreditors.Size = New System.Drawing.Size(85, 19)
        Me.lblActiveCreditors.TabIndex = 1604
        Me.lblActiveCreditors.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblActiveDebtors
        '
        Me.lblActiveDebtors.BackColor = System.Drawing.SystemColors.Info
        Me.lblActiveDebtors.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblActiveDebtors.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblActiveDebtors.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActiveDebtors.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblActiveDebtors.Location = New System.Drawing.Point(651, 149)
        Me.lblActiveDebtors.Name = "lblActiveDebtors"
        Me.lblActiveDebtors.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblActiveDebtors.Size = New System.Drawing.Size(85, 19)
        Me.lblActiveDebtors.TabIndex = 1603
        Me.lblActiveDebtors.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTempOwed
        '
        Me.lblTempOwed.BackColor = System.Drawing.SystemColors.Info
        Me.lblTempOwed.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTempOwed.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTempOwed.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempOwed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTempOwed.Location = New System.Drawing.Point(15, 658)
        Me.lblTempOwed.Name = "lblTempOwed"
        Me.lblTempOwed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTempOwed.Size = New System.Drawing.Size(85, 19)
        Me.lblTempOwed.TabIndex = 1602
        Me.lblTempOwed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTempOwed.Visible = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(6, 248)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(115, 19)
        Me.Label14.TabIndex = 1601
        Me.Label14.Text = "Total Accounts:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalPurged
        '
        Me.lblTotalPurged.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalPurged.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalPurged.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalPurged.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPurged.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalPurged.Location = New System.Drawing.Point(663, 248)
        Me.lblTotalPurged.Name = "lblTotalPurged"
        Me.lblTotalPurged.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalPurged.Size = New System.Drawing.Size(85, 19)
        Me.lblTotalPurged.TabIndex = 1600
        Me.lblTotalPurged.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalPendingJudgments
        '
        Me.lblTotalPendingJudgments.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalPendingJudgments.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalPendingJudgments.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalPendingJudgments.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPendingJudgments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalPendingJudgments.Location = New System.Drawing.Point(483, 248)
        Me.lblTotalPendingJudgments.Name = "lblTotalPendingJudgments"
        Me.lblTotalPendingJudgments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalPendingJudgments.Size = New System.Drawing.Size(85, 19)
        Me.lblTotalPendingJudgments.TabIndex = 1599
        Me.lblTotalPendingJudgments.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalSolicitations
        '
        Me.lblTotalSolicitations.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalSolicitations.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalSolicitations.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalSolicitations.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalSolicitations.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalSolicitations.Location = New System.Drawing.Point(303, 248)
        Me.lblTotalSolicitations.Name = "lblTotalSolicitations"
        Me.lblTotalSolicitations.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalSolicitations.Size = New System.Drawing.Size(85, 19)
        Me.lblTotalSolicitations.TabIndex = 1598
        Me.lblTotalSolicitations.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalJudgments
        '
        Me.lblTotalJudgments.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalJudgments.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalJudgments.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalJudgments.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalJudgments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalJudgments.Location = New System.Drawing.Point(123, 248)
        Me.lblTotalJudgments.Name = "lblTotalJudgments"
        Me.lblTotalJudgments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalJudgments.Size = New System.Drawing.Size(85, 19)
        Me.lblTotalJudgments.TabIndex = 1596
        Me.lblTotalJudgments.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalClosed
        '
        Me.lblTotalClosed.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalClosed.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalClosed.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalClosed.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalClosed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalClosed.Location = New System.Drawing.Point(573, 248)
        Me.lblTotalClosed.Name = "lblTotalClosed"
        Me.lblTotalClosed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalClosed.Size = New System.Drawing.Size(85, 19)
        Me.lblTotalClosed.TabIndex = 1595
        Me.lblTotalClosed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalPendingBK
        '
        Me.lblTotalPendingBK.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalPendingBK.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalPendingBK.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalPendingBK.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalPendingBK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalPendingBK.Location = New System.Drawing.Point(394, 248)
        Me.lblTotalPendingBK.Name = "lblTotalPendingBK"
        Me.lblTotalPendingBK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalPendingBK.Size = New System.Drawing.Size(85, 19)
        Me.lblTotalPendingBK.TabIndex = 1594
        Me.lblTotalPendingBK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalCollections
        '
        Me.lblTotalCollections.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalCollections.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalCollections.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalCollections.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalCollections.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalCollections.Location = New System.Drawing.Point(213, 248)
        Me.lblTotalCollections.Name = "lblTotalCollections"
        Me.lblTotalCollections.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalCollections.Size = New System.Drawing.Size(85, 19)
        Me.lblTotalCollections.TabIndex = 1593
        Me.lblTotalCollections.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(125, 125)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(100, 21)
        Me.Label1.TabIndex = 1592
        Me.Label1.Text = "Total Expenses"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(317, 125)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(85, 21)
        Me.Label2.TabIndex = 1591
        Me.Label2.Text = "Still Owed"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblTotalExpenses
        '
        Me.lblTotalExpenses.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalExpenses.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalExpenses.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalExpenses.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalExpenses.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalExpenses.Location = New System.Drawing.Point(133, 149)
        Me.lblTotalExpenses.Name = "lblTotalExpenses"
        Me.lblTotalExpenses.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalExpenses.Size = New System.Drawing.Size(85, 19)
        Me.lblTotalExpenses.TabIndex = 1590
        Me.lblTotalExpenses.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalOwed
        '
        Me.lblTotalOwed.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalOwed.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalOwed.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalOwed.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalOwed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalOwed.Location = New System.Drawing.Point(317, 149)
        Me.lblTotalOwed.Name = "lblTotalOwed"
        Me.lblTotalOwed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalOwed.Size = New System.Drawing.Size(85, 19)
        Me.lblTotalOwed.TabIndex = 1589
        Me.lblTotalOwed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCurJudgmentHeader
        '
        Me.lblCurJudgmentHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblCurJudgmentHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurJudgmentHeader.Location = New System.Drawing.Point(123, 201)
        Me.lblCurJudgmentHeader.Name = "lblCurJudgmentHeader"
        Me.lblCurJudgmentHeader.Size = New System.Drawing.Size(85, 15)
        Me.lblCurJudgmentHeader.TabIndex = 1588
        Me.lblCurJudgmentHeader.Text = "Judgments"
        Me.lblCurJudgmentHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCurCollectionsHeader
        '
        Me.lblCurCollectionsHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblCurCollectionsHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurCollectionsHeader.Location = New System.Drawing.Point(213, 201)
        Me.lblCurCollectionsHeader.Name = "lblCurCollectionsHeader"
        Me.lblCurCollectionsHeader.Size = New System.Drawing.Size(85, 15)
        Me.lblCurCollectionsHeader.TabIndex = 1587
        Me.lblCurCollectionsHeader.Text = "Collections"
        Me.lblCurCollectionsHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCurSolicitationsHeader
        '
        Me.lblCurSolicitationsHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblCurSolicitationsHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurSolicitationsHeader.Location = New System.Drawing.Point(303, 201)
        Me.lblCurSolicitationsHeader.Name = "lblCurSolicitationsHeader"
        Me.lblCurSolicitationsHeader.Size = New System.Drawing.Size(85, 15)
        Me.lblCurSolicitationsHeader.TabIndex = 1586
        Me.lblCurSolicitationsHeader.Text = "Solicitations"
        Me.lblCurSolicitationsHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCurPendingBKHeader
        '
        Me.lblCurPendingBKHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblCurPendingBKHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurPendingBKHeader.Location = New System.Drawing.Point(394, 201)
        Me.lblCurPendingBKHeader.Name = "lblCurPendingBKHeader"
        Me.lblCurPendingBKHeader.Size = New System.Drawing.Size(85, 15)
        Me.lblCurPendingBKHeader.TabIndex = 1585
        Me.lblCurPendingBKHeader.Text = "Pending BK"
        Me.lblCurPendingBKHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCurPendingJudgmentHeader
        '
        Me.lblCurPendingJudgmentHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblCurPendingJudgmentHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurPendingJudgmentHeader.Location = New System.Drawing.Point(483, 186)
        Me.lblCurPendingJudgmentHeader.Name = "lblCurPendingJudgmentHeader"
        Me.lblCurPendingJudgmentHeader.Size = New System.Drawing.Size(85, 30)
        Me.lblCurPendingJudgmentHeader.TabIndex = 1584
        Me.lblCurPendingJudgmentHeader.Text = "Pending Judgments"
        Me.lblCurPendingJudgmentHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCurCompletedHeader
        '
        Me.lblCurCompletedHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblCurCompletedHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurCompletedHeader.Location = New System.Drawing.Point(573, 201)
        Me.lblCurCompletedHeader.Name = "lblCurCompletedHeader"
        Me.lblCurCompletedHeader.Size = New System.Drawing.Size(85, 15)
        Me.lblCurCompletedHeader.TabIndex = 1582
        Me.lblCurCompletedHeader.Text = "Closed"
        Me.lblCurCompletedHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCurPurgedHeader
        '
        Me.lblCurPurgedHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblCurPurgedHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurPurgedHeader.Location = New System.Drawing.Point(663, 201)
        Me.lblCurPurgedHeader.Name = "lblCurPurgedHeader"
        Me.lblCurPurgedHeader.Size = New System.Drawing.Size(85, 15)
        Me.lblCurPurgedHeader.TabIndex = 1581
        Me.lblCurPurgedHeader.Text = "Purged"
        Me.lblCurPurgedHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCurrentValuesHeader
        '
        Me.lblCurrentValuesHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrentValuesHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentValuesHeader.Location = New System.Drawing.Point(6, 219)
        Me.lblCurrentValuesHeader.Name = "lblCurrentValuesHeader"
        Me.lblCurrentValuesHeader.Size = New System.Drawing.Size(115, 19)
        Me.lblCurrentValuesHeader.TabIndex = 1580
        Me.lblCurrentValuesHeader.Text = "Current Values:"
        Me.lblCurrentValuesHeader.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCurPurged
        '
        Me.lblCurPurged.BackColor = System.Drawing.SystemColors.Info
        Me.lblCurPurged.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCurPurged.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCurPurged.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurPurged.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCurPurged.Location = New System.Drawing.Point(663, 219)
        Me.lblCurPurged.Name = "lblCurPurged"
        Me.lblCurPurged.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCurPurged.Size = New System.Drawing.Size(85, 19)
        Me.lblCurPurged.TabIndex = 1579
        Me.lblCurPurged.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCurPendingJudgments
        '
        Me.lblCurPendingJudgments.BackColor = System.Drawing.SystemColors.Info
        Me.lblCurPendingJudgments.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCurPendingJudgments.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCurPendingJudgments.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurPendingJudgments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCurPendingJudgments.Location = New System.Drawing.Point(483, 219)
        Me.lblCurPendingJudgments.Name = "lblCurPendingJudgments"
        Me.lblCurPendingJudgments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCurPendingJudgments.Size = New System.Drawing.Size(85, 19)
        Me.lblCurPendingJudgments.TabIndex = 1578
        Me.lblCurPendingJudgments.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCurSolicitations
        '
        Me.lblCurSolicitations.BackColor = System.Drawing.SystemColors.Info
        Me.lblCurSolicitations.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCurSolicitations.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCurSolicitations.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurSolicitations.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCurSolicitations.Location = New System.Drawing.Point(303, 219)
        Me.lblCurSolicitations.Name = "lblCurSolicitations"
        Me.lblCurSolicitations.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCurSolicitations.Size = New System.Drawing.Size(85, 19)
        Me.lblCurSolicitations.TabIndex = 1577
        Me.lblCurSolicitations.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCurJudgments
        '
        Me.lblCurJudgments.BackColor = System.Drawing.SystemColors.Info
        Me.lblCurJudgments.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCurJudgments.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCurJudgments.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurJudgments.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCurJudgments.Location = New System.Drawing.Point(123, 219)
        Me.lblCurJudgments.Name = "lblCurJudgments"
        Me.lblCurJudgments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCurJudgments.Size = New System.Drawing.Size(85, 19)
        Me.lblCurJudgments.TabIndex = 1575
        Me.lblCurJudgments.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCurClosed
        '
        Me.lblCurClosed.BackColor = System.Drawing.SystemColors.Info
        Me.lblCurClosed.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCurClosed.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCurClosed.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurClosed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCurClosed.Location = New System.Drawing.Point(573, 219)
        Me.lblCurClosed.Name = "lblCurClosed"
        Me.lblCurClosed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCurClosed.Size = New System.Drawing.Size(85, 19)
        Me.lblCurClosed.TabIndex = 1574
        Me.lblCurClosed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCurPendingBK
        '
        Me.lblCurPendingBK.BackColor = System.Drawing.SystemColors.Info
        Me.lblCurPendingBK.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCurPendingBK.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCurPendingBK.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurPendingBK.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCurPendingBK.Location = New System.Drawing.Point(394, 219)
        Me.lblCurPendingBK.Name = "lblCurPendingBK"
        Me.lblCurPendingBK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCurPendingBK.Size = New System.Drawing.Size(85, 19)
        Me.lblCurPendingBK.TabIndex = 1573
        Me.lblCurPendingBK.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCurCollections
        '
        Me.lblCurCollections.BackColor = System.Drawing.SystemColors.Info
        Me.lblCurCollections.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCurCollections.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCurCollections.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurCollections.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCurCollections.Location = New System.Drawing.Point(213, 219)
        Me.lblCurCollections.Name = "lblCurCollections"
        Me.lblCurCollections.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCurCollections.Size = New System.Drawing.Size(85, 19)
        Me.lblCurCollections.TabIndex = 1572
        Me.lblCurCollections.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(879, 38)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(123, 49)
        Me.cmdExit.TabIndex = 1571
        Me.cmdExit.Text = "Close"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdGrossIncome
        '
        Me.cmdGrossIncome.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGrossIncome.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGrossIncome.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGrossIncome.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGrossIncome.Location = New System.Drawing.Point(126, 69)
        Me.cmdGrossIncome.Name = "cmdGrossIncome"
        Me.cmdGrossIncome.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGrossIncome.Size = New System.Drawing.Size(286, 28)
        Me.cmdGrossIncome.TabIndex = 1570
        Me.cmdGrossIncome.TabStop = False
        Me.cmdGrossIncome.Text = "Annual Recovery Percents"
        Me.cmdGrossIncome.UseVisualStyleBackColor = False
        '
        'lblJudgmentAvg1
        '
        Me.lblJudgmentAvg1.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentAvg1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentAvg1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentAvg1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentAvg1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentAvg1.Location = New System.Drawing.Point(325, 371)
        Me.lblJudgmentAvg1.Name = "lblJudgmentAvg1"
        Me.lblJudgmentAvg1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentAvg1.Size = New System.Drawing.Size(75, 19)
        Me.lblJudgmentAvg1.TabIndex = 1692
        Me.lblJudgmentAvg1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentNo1
        '
        Me.lblJudgmentNo1.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentNo1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentNo1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentNo1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentNo1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentNo1.Location = New System.Drawing.Point(284, 371)
        Me.lblJudgmentNo1.Name = "lblJudgmentNo1"
        Me.lblJudgmentNo1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentNo1.Size = New System.Drawing.Size(35, 19)
        Me.lblJudgmentNo1.TabIndex = 1670
        Me.lblJudgmentNo1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(205, 26)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(600, 39)
        Me.Label12.TabIndex = 1703
        Me.Label12.Text = "Stats"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAvgContractsOut
        '
        Me.lblAvgContractsOut.BackColor = System.Drawing.SystemColors.Info
        Me.lblAvgContractsOut.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAvgContractsOut.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAvgContractsOut.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvgContractsOut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAvgContractsOut.Location = New System.Drawing.Point(845, 275)
        Me.lblAvgContractsOut.Name = "lblAvgContractsOut"
        Me.lblAvgContractsOut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAvgContractsOut.Size = New System.Drawing.Size(85, 19)
        Me.lblAvgContractsOut.TabIndex = 1763
        Me.lblAvgContractsOut.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblAvgSatisfied
        '
        Me.lblAvgSatisfied.BackColor = System.Drawing.SystemColors.Info
        Me.lblAvgSatisfied.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAvgSatisfied.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAvgSatisfied.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAvgSatisfied.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAvgSatisfied.Location = New System.Drawing.Point(754, 275)
        Me.lblAvgSatisfied.Name = "lblAvgSatisfied"
        Me.lblAvgSatisfied.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAvgSatisfied.Size = New System.Drawing.Size(85, 19)
        Me.lblAvgSatisfied.TabIndex = 1762
        Me.lblAvgSatisfied.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalContractsOut
        '
        Me.lblTotalContractsOut.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalContractsOut.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalContractsOut.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalContractsOut.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalContractsOut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalContractsOut.Location = New System.Drawing.Point(845, 248)
        Me.lblTotalContractsOut.Name = "lblTotalContractsOut"
        Me.lblTotalContractsOut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalContractsOut.Size = New System.Drawing.Size(85, 19)
        Me.lblTotalContractsOut.TabIndex = 1761
        Me.lblTotalContractsOut.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalSatisfied
        '
        Me.lblTotalSatisfied.BackColor = System.Drawing.SystemColors.Info
        Me.lblTotalSatisfied.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTotalSatisfied.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTotalSatisfied.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalSatisfied.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTotalSatisfied.Location = New System.Drawing.Point(754, 248)
        Me.lblTotalSatisfied.Name = "lblTotalSatisfied"
        Me.lblTotalSatisfied.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTotalSatisfied.Size = New System.Drawing.Size(85, 19)
        Me.lblTotalSatisfied.TabIndex = 1760
        Me.lblTotalSatisfied.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.Location = New System.Drawing.Point(754, 201)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(85, 15)
        Me.Label33.TabIndex = 1759
        Me.Label33.Text = "Satisfied"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(845, 201)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(85, 15)
        Me.Label34.TabIndex = 1758
        Me.Label34.Text = "Contracts Out"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCurContractsOut
        '
        Me.lblCurContractsOut.BackColor = System.Drawing.SystemColors.Info
        Me.lblCurContractsOut.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCurContractsOut.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCurContractsOut.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurContractsOut.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCurContractsOut.Location = New System.Drawing.Point(845, 219)
        Me.lblCurContractsOut.Name = "lblCurContractsOut"
        Me.lblCurContractsOut.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCurContractsOut.Size = New System.Drawing.Size(85, 19)
        Me.lblCurContractsOut.TabIndex = 1757
        Me.lblCurContractsOut.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCurSatisfied
        '
        Me.lblCurSatisfied.BackColor = System.Drawing.SystemColors.Info
        Me.lblCurSatisfied.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCurSatisfied.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCurSatisfied.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurSatisfied.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCurSatisfied.Location = New System.Drawing.Point(754, 219)
        Me.lblCurSatisfied.Name = "lblCurSatisfied"
        Me.lblCurSatisfied.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCurSatisfied.Size = New System.Drawing.Size(85, 19)
        Me.lblCurSatisfied.TabIndex = 1756
        Me.lblCurSatisfied.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'FrmStatsMenu
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSize = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackgroundImage = My.Resources.Resources.lgrey016
        Me.ClientSize = New System.Drawing.Size(1008, 704)
        Me.Controls.Add(Me.lblAvgContractsOut)
        Me.Controls.Add(Me.lblAvgSatisfied)
        Me.Controls.Add(Me.lblTotalContractsOut)
        Me.Controls.Add(Me.lblTotalSatisfied)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.lblCurContractsOut)
        Me.Controls.Add(Me.lblCurSatisfied)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblJudgmentSat10)
        Me.Controls.Add(Me.lblJudgmentSat9)
        Me.Controls.Add(Me.lblJudgmentSat8)
        Me.Controls.Add(Me.lblJudgmentSat7)
        Me.Controls.Add(Me.lblJudgmentSat6)
        Me.Controls.Add(Me.lblJudgmentSat5)
        Me.Controls.Add(Me.lblJudgmentSat4)
        Me.Controls.Add(Me.lblJudgmentSat3)
        Me.Controls.Add(Me.lblJudgmentSat2)
        Me.Controls.Add(Me.Label57)
        Me.Controls.Add(Me.lblJudgmentSat1)
        Me.Controls.Add(Me.lblCollectionSat10)
        Me.Controls.Add(Me.lblCollectionSat9)
        Me.Controls.Add(Me.lblCollectionSat8)
        Me.Controls.Add(Me.lblCollectionSat7)
        Me.Controls.Add(Me.lblCollectionSat6)
        Me.Controls.Add(Me.lblCollectionSat5)
        Me.Controls.Add(Me.lblCollectionSat4)
        Me.Controls.Add(Me.lblCollectionSat3)
        Me.Controls.Add(Me.lblCollectionSat2)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.lblCollectionSat1)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.lblRecovered)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.lblJudgmentAvg10)
        Me.Controls.Add(Me.lblJudgmentAvg9)
        Me.Controls.Add(Me.lblJudgmentAvg8)
        Me.Controls.Add(Me.lblJudgmentAvg7)
        Me.Controls.Add(Me.lblJudgmentAvg6)
        Me.Controls.Add(Me.lblJudgmentAvg5)
        Me.Controls.Add(Me.lblJudgmentAvg4)
        Me.Controls.Add(Me.lblJudgmentAvg3)
        Me.Controls.Add(Me.lblJudgmentAvg2)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.lblCollectionAvg10)
        Me.Controls.Add(Me.lblCollectionAvg9)
        Me.Controls.Add(Me.lblCollectionAvg8)
        Me.Controls.Add(Me.lblCollectionAvg7)
        Me.Controls.Add(Me.lblCollectionAvg6)
        Me.Controls.Add(Me.lblCollectionAvg5)
        Me.Controls.Add(Me.lblCollectionAvg4)
        Me.Controls.Add(Me.lblCollectionAvg3)
        Me.Controls.Add(Me.lblCollectionAvg2)
        Me.Controls.Add(Me.lblCollectionAvg1)
        Me.Controls.Add(Me.lblJudgmentNo10)
        Me.Controls.Add(Me.lblJudgmentNo9)
        Me.Controls.Add(Me.lblJudgmentNo8)
        Me.Controls.Add(Me.lblJudgmentNo7)
        Me.Controls.Add(Me.lblJudgmentNo6)
        Me.Controls.Add(Me.lblJudgmentNo5)
        Me.Controls.Add(Me.lblJudgmentNo4)
        Me.Controls.Add(Me.lblJudgmentNo3)
        Me.Controls.Add(Me.lblJudgmentNo2)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.lblCollectionNo10)
        Me.Controls.Add(Me.lblCollectionNo9)
        Me.Controls.Add(Me.lblCollectionNo8)
        Me.Controls.Add(Me.lblCollectionNo7)
        Me.Controls.Add(Me.lblCollectionNo6)
        Me.Controls.Add(Me.lblCollectionNo5)
        Me.Controls.Add(Me.lblCollectionNo4)
        Me.Controls.Add(Me.lblCollectionNo3)
        Me.Controls.Add(Me.lblCollectionNo2)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.lblCollectionNo1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.lblAvgPurged)
        Me.Controls.Add(Me.lblAvgPendingJudgments)
        Me.Controls.Add(Me.lblAvgSolicitations)
        Me.Controls.Add(Me.lblAvgJudgments)
        Me.Controls.Add(Me.lblAvgClosed)
        Me.Controls.Add(Me.lblAvgPendingBK)
        Me.Controls.Add(Me.lblAvgCollections)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.lblJudgmentValue1)
        Me.Controls.Add(Me.lblJudgmentRecoveredHeader)
        Me.Controls.Add(Me.lblJudgmentValue10)
        Me.Controls.Add(Me.lblJudgmentValue9)
        Me.Controls.Add(Me.lblJudgmentValue8)
        Me.Controls.Add(Me.lblJudgmentValue7)
        Me.Controls.Add(Me.lblJudgmentValue6)
        Me.Controls.Add(Me.lblJudgmentValue5)
        Me.Controls.Add(Me.lblJudgmentValue4)
        Me.Controls.Add(Me.lblJudgmentValue3)
        Me.Controls.Add(Me.lblJudgmentValue2)
        Me.Controls.Add(Me.lblYear10)
        Me.Controls.Add(Me.lblCollectionValue10)
        Me.Controls.Add(Me.lblYear9)
        Me.Controls.Add(Me.lblCollectionValue9)
        Me.Controls.Add(Me.lblYear8)
        Me.Controls.Add(Me.lblCollectionValue8)
        Me.Controls.Add(Me.lblYear7)
        Me.Controls.Add(Me.lblCollectionValue7)
        Me.Controls.Add(Me.lblYear6)
        Me.Controls.Add(Me.lblCollectionValue6)
        Me.Controls.Add(Me.lblYear5)
        Me.Controls.Add(Me.lblCollectionValue5)
        Me.Controls.Add(Me.lblYear4)
        Me.Controls.Add(Me.lblCollectionValue4)
        Me.Controls.Add(Me.lblYear3)
        Me.Controls.Add(Me.lblCollectionValue3)
        Me.Controls.Add(Me.lblYear2)
        Me.Controls.Add(Me.lblCollectionValue2)
        Me.Controls.Add(Me.lblJudgmentValueHeader)
        Me.Controls.Add(Me.lblYearHeader)
        Me.Controls.Add(Me.lblYear1)
        Me.Controls.Add(Me.lblCollectionValue1)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.lblInActiveCreditors)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.lblInActiveDebtors)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.lblActiveCreditors)
        Me.Controls.Add(Me.lblActiveDebtors)
        Me.Controls.Add(Me.lblTempOwed)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.lblTotalPurged)
        Me.Controls.Add(Me.lblTotalPendingJudgments)
        Me.Controls.Add(Me.lblTotalSolicitations)
        Me.Controls.Add(Me.lblTotalJudgments)
        Me.Controls.Add(Me.lblTotalClosed)
        Me.Controls.Add(Me.lblTotalPendingBK)
        Me.Controls.Add(Me.lblTotalCollections)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblTotalExpenses)
        Me.Controls.Add(Me.lblTotalOwed)
        Me.Controls.Add(Me.lblCurJudgmentHeader)
        Me.Controls.Add(Me.lblCurCollectionsHeader)
        Me.Controls.Add(Me.lblCurSolicitationsHeader)
        Me.Controls.Add(Me.lblCurPendingBKHeader)
        Me.Controls.Add(Me.lblCurPendingJudgmentHeader)
        Me.Controls.Add(Me.lblCurCompletedHeader)
        Me.Controls.Add(Me.lblCurPurgedHeader)
        Me.Controls.Add(Me.lblCurrentValuesHeader)
        Me.Controls.Add(Me.lblCurPurged)
        Me.Controls.Add(Me.lblCurPendingJudgments)
        Me.Controls.Add(Me.lblCurSolicitations)
        Me.Controls.Add(Me.lblCurJudgments)
        Me.Controls.Add(Me.lblCurClosed)
        Me.Controls.Add(Me.lblCurPendingBK)
        Me.Controls.Add(Me.lblCurCollections)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdGrossIncome)
        Me.Controls.Add(Me.lblJudgmentAvg1)
        Me.Controls.Add(Me.lblJudgmentNo1)
        Me.Controls.Add(Me.Label12)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(2)
        Me.Name = "FrmStatsMenu"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DraraFen - Stats Menu"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
