Partial Class FrmStats
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.lblCollectionsHeader.Name = "lblCollectionsHeader"
        Me.lblCollectionsHeader.Size = New System.Drawing.Size(219, 22)
        Me.lblCollectionsHeader.TabIndex = 1679
        Me.lblCollectionsHeader.Text = "Collections"
        Me.lblCollectionsHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJudgmentPerHeader
        '
        Me.lblJudgmentPerHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblJudgmentPerHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentPerHeader.Location = New System.Drawing.Point(241, 314)
        Me.lblJudgmentPerHeader.Name = "lblJudgmentPerHeader"
        Me.lblJudgmentPerHeader.Size = New System.Drawing.Size(35, 13)
        Me.lblJudgmentPerHeader.TabIndex = 1678
        Me.lblJudgmentPerHeader.Text = "%"
        Me.lblJudgmentPerHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJudgmentPer10
        '
        Me.lblJudgmentPer10.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentPer10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentPer10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentPer10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentPer10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentPer10.Location = New System.Drawing.Point(241, 591)
        Me.lblJudgmentPer10.Name = "lblJudgmentPer10"
        Me.lblJudgmentPer10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentPer10.Size = New System.Drawing.Size(35, 19)
        Me.lblJudgmentPer10.TabIndex = 1672
        Me.lblJudgmentPer10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentPer9
        '
        Me.lblJudgmentPer9.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentPer9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentPer9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentPer9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentPer9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentPer9.Location = New System.Drawing.Point(241, 562)
        Me.lblJudgmentPer9.Name = "lblJudgmentPer9"
        Me.lblJudgmentPer9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentPer9.Size = New System.Drawing.Size(35, 19)
        Me.lblJudgmentPer9.TabIndex = 1671
        Me.lblJudgmentPer9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentPer8
        '
        Me.lblJudgmentPer8.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentPer8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentPer8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentPer8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentPer8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentPer8.Location = New System.Drawing.Point(241, 534)
        Me.lblJudgmentPer8.Name = "lblJudgmentPer8"
        Me.lblJudgmentPer8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentPer8.Size = New System.Drawing.Size(35, 19)
        Me.lblJudgmentPer8.TabIndex = 1670
        Me.lblJudgmentPer8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentPer7
        '
        Me.lblJudgmentPer7.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentPer7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentPer7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentPer7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentPer7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentPer7.Location = New System.Drawing.Point(241, 505)
        Me.lblJudgmentPer7.Name = "lblJudgmentPer7"
        Me.lblJudgmentPer7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentPer7.Size = New System.Drawing.Size(35, 19)
        Me.lblJudgmentPer7.TabIndex = 1669
        Me.lblJudgmentPer7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentPer6
        '
        Me.lblJudgmentPer6.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentPer6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentPer6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentPer6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentPer6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentPer6.Location = New System.Drawing.Point(241, 475)
        Me.lblJudgmentPer6.Name = "lblJudgmentPer6"
        Me.lblJudgmentPer6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentPer6.Size = New System.Drawing.Size(35, 19)
        Me.lblJudgmentPer6.TabIndex = 1668
        Me.lblJudgmentPer6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentPer5
        '
        Me.lblJudgmentPer5.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentPer5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentPer5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentPer5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentPer5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentPer5.Location = New System.Drawing.Point(241, 446)
        Me.lblJudgmentPer5.Name = "lblJudgmentPer5"
        Me.lblJudgmentPer5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentPer5.Size = New System.Drawing.Size(35, 19)
        Me.lblJudgmentPer5.TabIndex = 1667
        Me.lblJudgmentPer5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentPer4
        '
        Me.lblJudgmentPer4.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentPer4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentPer4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentPer4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentPer4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentPer4.Location = New System.Drawing.Point(241, 418)
        Me.lblJudgmentPer4.Name = "lblJudgmentPer4"
        Me.lblJudgmentPer4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentPer4.Size = New System.Drawing.Size(35, 19)
        Me.lblJudgmentPer4.TabIndex = 1666
        Me.lblJudgmentPer4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentPer3
        '
        Me.lblJudgmentPer3.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentPer3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentPer3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentPer3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentPer3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentPer3.Location = New System.Drawing.Point(241, 388)
        Me.lblJudgmentPer3.Name = "lblJudgmentPer3"
        Me.lblJudgmentPer3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentPer3.Size = New System.Drawing.Size(35, 19)
        Me.lblJudgmentPer3.TabIndex = 1665
        Me.lblJudgmentPer3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentPer2
        '
        Me.lblJudgmentPer2.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentPer2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentPer2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentPer2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentPer2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentPer2.Location = New System.Drawing.Point(241, 359)
        Me.lblJudgmentPer2.Name = "lblJudgmentPer2"
        Me.lblJudgmentPer2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentPer2.Size = New System.Drawing.Size(35, 19)
        Me.lblJudgmentPer2.TabIndex = 1664
        Me.lblJudgmentPer2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentPer1
        '
        Me.lblJudgmentPer1.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentPer1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentPer1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentPer1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentPer1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentPer1.Location = New System.Drawing.Point(241, 330)
        Me.lblJudgmentPer1.Name = "lblJudgmentPer1"
        Me.lblJudgmentPer1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentPer1.Size = New System.Drawing.Size(35, 19)
        Me.lblJudgmentPer1.TabIndex = 1663
        Me.lblJudgmentPer1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentValue1
        '
        Me.lblJudgmentValue1.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentValue1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentValue1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentValue1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentValue1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentValue1.Location = New System.Drawing.Point(57, 330)
        Me.lblJudgmentValue1.Name = "lblJudgmentValue1"
        Me.lblJudgmentValue1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentValue1.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgmentValue1.TabIndex = 1662
        Me.lblJudgmentValue1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionsValue10
        '
        Me.lblCollectionsValue10.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionsValue10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionsValue10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionsValue10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionsValue10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionsValue10.Location = New System.Drawing.Point(386, 591)
        Me.lblCollectionsValue10.Name = "lblCollectionsValue10"
        Me.lblCollectionsValue10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionsValue10.Size = New System.Drawing.Size(85, 19)
        Me.lblCollectionsValue10.TabIndex = 1656
        Me.lblCollectionsValue10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionsValue9
        '
        Me.lblCollectionsValue9.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionsValue9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionsValue9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionsValue9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionsValue9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionsValue9.Location = New System.Drawing.Point(386, 562)
        Me.lblCollectionsValue9.Name = "lblCollectionsValue9"
        Me.lblCollectionsValue9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionsValue9.Size = New System.Drawing.Size(85, 19)
        Me.lblCollectionsValue9.TabIndex = 1655
        Me.lblCollectionsValue9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionsValue8
        '
        Me.lblCollectionsValue8.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionsValue8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionsValue8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionsValue8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionsValue8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionsValue8.Location = New System.Drawing.Point(386, 534)
        Me.lblCollectionsValue8.Name = "lblCollectionsValue8"
        Me.lblCollectionsValue8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionsValue8.Size = New System.Drawing.Size(85, 19)
        Me.lblCollectionsValue8.TabIndex = 1654
        Me.lblCollectionsValue8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionsValue7
        '
        Me.lblCollectionsValue7.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionsValue7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionsValue7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionsValue7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionsValue7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionsValue7.Location = New System.Drawing.Point(386, 505)
        Me.lblCollectionsValue7.Name = "lblCollectionsValue7"
        Me.lblCollectionsValue7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionsValue7.Size = New System.Drawing.Size(85, 19)
        Me.lblCollectionsValue7.TabIndex = 1653
        Me.lblCollectionsValue7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionsValue6
        '
        Me.lblCollectionsValue6.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionsValue6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionsValue6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionsValue6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionsValue6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionsValue6.Location = New System.Drawing.Point(386, 475)
        Me.lblCollectionsValue6.Name = "lblCollectionsValue6"
        Me.lblCollectionsValue6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionsValue6.Size = New System.Drawing.Size(85, 19)
        Me.lblCollectionsValue6.TabIndex = 1652
        Me.lblCollectionsValue6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionsValue5
        '
        Me.lblCollectionsValue5.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionsValue5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionsValue5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionsValue5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionsValue5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionsValue5.Location = New System.Drawing.Point(386, 446)
        Me.lblCollectionsValue5.Name = "lblCollectionsValue5"
        Me.lblCollectionsValue5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionsValue5.Size = New System.Drawing.Size(85, 19)
        Me.lblCollectionsValue5.TabIndex = 1651
        Me.lblCollectionsValue5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionsValue4
        '
        Me.lblCollectionsValue4.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionsValue4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionsValue4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionsValue4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionsValue4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionsValue4.Location = New System.Drawing.Point(386, 418)
        Me.lblCollectionsValue4.Name = "lblCollectionsValue4"
        Me.lblCollectionsValue4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionsValue4.Size = New System.Drawing.Size(85, 19)
        Me.lblCollectionsValue4.TabIndex = 1650
        Me.lblCollectionsValue4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionsValue3
        '
        Me.lblCollectionsValue3.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionsValue3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionsValue3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionsValue3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionsValue3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionsValue3.Location = New System.Drawing.Point(386, 388)
        Me.lblCollectionsValue3.Name = "lblCollectionsValue3"
        Me.lblCollectionsValue3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionsValue3.Size = New System.Drawing.Size(85, 19)
        Me.lblCollectionsValue3.TabIndex = 1649
        Me.lblCollectionsValue3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionsValue2
        '
        Me.lblCollectionsValue2.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionsValue2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionsValue2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionsValue2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionsValue2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionsValue2.Location = New System.Drawing.Point(386, 359)
        Me.lblCollectionsValue2.Name = "lblCollectionsValue2"
        Me.lblCollectionsValue2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionsValue2.Size = New System.Drawing.Size(85, 19)
        Me.lblCollectionsValue2.TabIndex = 1648
        Me.lblCollectionsValue2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollectionsValue1
        '
        Me.lblCollectionsValue1.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollectionsValue1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollectionsValue1.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollectionsValue1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionsValue1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollectionsValue1.Location = New System.Drawing.Point(386, 330)
        Me.lblCollectionsValue1.Name = "lblCollectionsValue1"
        Me.lblCollectionsValue1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollectionsValue1.Size = New System.Drawing.Size(85, 19)
        Me.lblCollectionsValue1.TabIndex = 1647
        Me.lblCollectionsValue1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentRecoveredHeader
        '
        Me.lblJudgmentRecoveredHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblJudgmentRecoveredHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentRecoveredHeader.Location = New System.Drawing.Point(150, 314)
        Me.lblJudgmentRecoveredHeader.Name = "lblJudgmentRecoveredHeader"
        Me.lblJudgmentRecoveredHeader.Size = New System.Drawing.Size(85, 13)
        Me.lblJudgmentRecoveredHeader.TabIndex = 1646
        Me.lblJudgmentRecoveredHeader.Text = "Recovered"
        Me.lblJudgmentRecoveredHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblJudgmentValue10
        '
        Me.lblJudgmentValue10.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentValue10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentValue10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentValue10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentValue10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentValue10.Location = New System.Drawing.Point(57, 591)
        Me.lblJudgmentValue10.Name = "lblJudgmentValue10"
        Me.lblJudgmentValue10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentValue10.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgmentValue10.TabIndex = 1640
        Me.lblJudgmentValue10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentValue9
        '
        Me.lblJudgmentValue9.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentValue9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentValue9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentValue9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentValue9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentValue9.Location = New System.Drawing.Point(57, 562)
        Me.lblJudgmentValue9.Name = "lblJudgmentValue9"
        Me.lblJudgmentValue9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentValue9.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgmentValue9.TabIndex = 1639
        Me.lblJudgmentValue9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentValue8
        '
        Me.lblJudgmentValue8.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentValue8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentValue8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentValue8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentValue8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentValue8.Location = New System.Drawing.Point(57, 534)
        Me.lblJudgmentValue8.Name = "lblJudgmentValue8"
        Me.lblJudgmentValue8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentValue8.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgmentValue8.TabIndex = 1638
        Me.lblJudgmentValue8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentValue7
        '
        Me.lblJudgmentValue7.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentValue7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentValue7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentValue7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentValue7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentValue7.Location = New System.Drawing.Point(57, 505)
        Me.lblJudgmentValue7.Name = "lblJudgmentValue7"
        Me.lblJudgmentValue7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentValue7.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgmentValue7.TabIndex = 1637
        Me.lblJudgmentValue7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentValue6
        '
        Me.lblJudgmentValue6.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentValue6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentValue6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentValue6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentValue6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentValue6.Location = New System.Drawing.Point(57, 475)
        Me.lblJudgmentValue6.Name = "lblJudgmentValue6"
        Me.lblJudgmentValue6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentValue6.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgmentValue6.TabIndex = 1636
        Me.lblJudgmentValue6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentValue5
        '
        Me.lblJudgmentValue5.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentValue5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentValue5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentValue5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentValue5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentValue5.Location = New System.Drawing.Point(57, 446)
        Me.lblJudgmentValue5.Name = "lblJudgmentValue5"
        Me.lblJudgmentValue5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentValue5.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgmentValue5.TabIndex = 1635
        Me.lblJudgmentValue5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentValue4
        '
        Me.lblJudgmentValue4.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentValue4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentValue4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentValue4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentValue4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentValue4.Location = New System.Drawing.Point(57, 418)
        Me.lblJudgmentValue4.Name = "lblJudgmentValue4"
        Me.lblJudgmentValue4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentValue4.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgmentValue4.TabIndex = 1634
        Me.lblJudgmentValue4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentValue3
        '
        Me.lblJudgmentValue3.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentValue3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentValue3.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentValue3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentValue3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentValue3.Location = New System.Drawing.Point(57, 388)
        Me.lblJudgmentValue3.Name = "lblJudgmentValue3"
        Me.lblJudgmentValue3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentValue3.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgmentValue3.TabIndex = 1633
        Me.lblJudgmentValue3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgmentValue2
        '
        Me.lblJudgmentValue2.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgmentValue2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgmentValue2.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgmentValue2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentValue2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgmentValue2.Location = New System.Drawing.Point(57, 359)
        Me.lblJudgmentValue2.Name = "lblJudgmentValue2"
        Me.lblJudgmentValue2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgmentValue2.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgmentValue2.TabIndex = 1632
        Me.lblJudgmentValue2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblExpenses10
        '
        Me.lblExpenses10.BackColor = System.Drawing.SystemColors.Info
        Me.lblExpenses10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblExpenses10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblExpenses10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpenses10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblExpenses10.Location = New System.Drawing.Point(646, 591)
        Me.lblExpenses10.Name = "lblExpenses10"
        Me.lblExpenses10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblExpenses10.Size = New System.Drawing.Size(85, 19)
        Me.lblExpenses10.TabIndex = 1601
        Me.lblExpenses10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRecoveredFees10
        '
        Me.lblRecoveredFees10.BackColor = System.Drawing.SystemColors.Info
        Me.lblRecoveredFees10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRecoveredFees10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRecoveredFees10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecoveredFees10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRecoveredFees10.Location = New System.Drawing.Point(737, 591)
        Me.lblRecoveredFees10.Name = "lblRecoveredFees10"
        Me.lblRecoveredFees10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRecoveredFees10.Size = New System.Drawing.Size(85, 19)
        Me.lblRecoveredFees10.TabIndex = 1600
        Me.lblRecoveredFees10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNetExpenses10
        '
        Me.lblNetExpenses10.BackColor = System.Drawing.SystemColors.Info
        Me.lblNetExpenses10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNetExpenses10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNetExpenses10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNetExpenses10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNetExpenses10.Location = New System.Drawing.Point(830, 591)
        Me.lblNetExpenses10.Name = "lblNetExpenses10"
        Me.lblNetExpenses10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNetExpenses10.Size = New System.Drawing.Size(85, 19)
        Me.lblNetExpenses10.TabIndex = 1599
        Me.lblNetExpenses10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollection10
        '
        Me.lblCollection10.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollection10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollection10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollection10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollection10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollection10.Location = New System.Drawing.Point(477, 591)
        Me.lblCollection10.Name = "lblCollection10"
        Me.lblCollection10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollection10.Size = New System.Drawing.Size(85, 19)
        Me.lblCollection10.TabIndex = 1598
        Me.lblCollection10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblYear10
        '
        Me.lblYear10.BackColor = System.Drawing.SystemColors.Info
        Me.lblYear10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblYear10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblYear10.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYear10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblYear10.Location = New System.Drawing.Point(6, 591)
        Me.lblYear10.Name = "lblYear10"
        Me.lblYear10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblYear10.Size = New System.Drawing.Size(45, 19)
        Me.lblYear10.TabIndex = 1597
        Me.lblYear10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgment10
        '
        Me.lblJudgment10.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgment10.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgment10.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgment10.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgment10.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgment10.Location = New System.Drawing.Point(150, 591)
        Me.lblJudgment10.Name = "lblJudgment10"
        Me.lblJudgment10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgment10.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgment10.TabIndex = 1596
        Me.lblJudgment10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblExpenses9
        '
        Me.lblExpenses9.BackColor = System.Drawing.SystemColors.Info
        Me.lblExpenses9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblExpenses9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblExpenses9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpenses9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblExpenses9.Location = New System.Drawing.Point(646, 562)
        Me.lblExpenses9.Name = "lblExpenses9"
        Me.lblExpenses9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblExpenses9.Size = New System.Drawing.Size(85, 19)
        Me.lblExpenses9.TabIndex = 1595
        Me.lblExpenses9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRecoveredFees9
        '
        Me.lblRecoveredFees9.BackColor = System.Drawing.SystemColors.Info
        Me.lblRecoveredFees9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRecoveredFees9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRecoveredFees9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecoveredFees9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRecoveredFees9.Location = New System.Drawing.Point(737, 562)
        Me.lblRecoveredFees9.Name = "lblRecoveredFees9"
        Me.lblRecoveredFees9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRecoveredFees9.Size = New System.Drawing.Size(85, 19)
        Me.lblRecoveredFees9.TabIndex = 1594
        Me.lblRecoveredFees9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNetExpenses9
        '
        Me.lblNetExpenses9.BackColor = System.Drawing.SystemColors.Info
        Me.lblNetExpenses9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNetExpenses9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNetExpenses9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNetExpenses9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNetExpenses9.Location = New System.Drawing.Point(830, 562)
        Me.lblNetExpenses9.Name = "lblNetExpenses9"
        Me.lblNetExpenses9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNetExpenses9.Size = New System.Drawing.Size(85, 19)
        Me.lblNetExpenses9.TabIndex = 1593
        Me.lblNetExpenses9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollection9
        '
        Me.lblCollection9.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollection9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollection9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollection9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollection9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollection9.Location = New System.Drawing.Point(477, 562)
        Me.lblCollection9.Name = "lblCollection9"
        Me.lblCollection9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollection9.Size = New System.Drawing.Size(85, 19)
        Me.lblCollection9.TabIndex = 1592
        Me.lblCollection9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblYear9
        '
        Me.lblYear9.BackColor = System.Drawing.SystemColors.Info
        Me.lblYear9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblYear9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblYear9.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYear9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblYear9.Location = New System.Drawing.Point(6, 562)
        Me.lblYear9.Name = "lblYear9"
        Me.lblYear9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblYear9.Size = New System.Drawing.Size(45, 19)
        Me.lblYear9.TabIndex = 1591
        Me.lblYear9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgment9
        '
        Me.lblJudgment9.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgment9.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgment9.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgment9.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgment9.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgment9.Location = New System.Drawing.Point(150, 562)
        Me.lblJudgment9.Name = "lblJudgment9"
        Me.lblJudgment9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgment9.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgment9.TabIndex = 1590
        Me.lblJudgment9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblExpenses8
        '
        Me.lblExpenses8.BackColor = System.Drawing.SystemColors.Info
        Me.lblExpenses8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblExpenses8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblExpenses8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpenses8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblExpenses8.Location = New System.Drawing.Point(646, 534)
        Me.lblExpenses8.Name = "lblExpenses8"
        Me.lblExpenses8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblExpenses8.Size = New System.Drawing.Size(85, 19)
        Me.lblExpenses8.TabIndex = 1589
        Me.lblExpenses8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRecoveredFees8
        '
        Me.lblRecoveredFees8.BackColor = System.Drawing.SystemColors.Info
        Me.lblRecoveredFees8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRecoveredFees8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRecoveredFees8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecoveredFees8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRecoveredFees8.Location = New System.Drawing.Point(737, 534)
        Me.lblRecoveredFees8.Name = "lblRecoveredFees8"
        Me.lblRecoveredFees8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRecoveredFees8.Size = New System.Drawing.Size(85, 19)
        Me.lblRecoveredFees8.TabIndex = 1588
        Me.lblRecoveredFees8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNetExpenses8
        '
        Me.lblNetExpenses8.BackColor = System.Drawing.SystemColors.Info
        Me.lblNetExpenses8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNetExpenses8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNetExpenses8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNetExpenses8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNetExpenses8.Location = New System.Drawing.Point(830, 534)
        Me.lblNetExpenses8.Name = "lblNetExpenses8"
        Me.lblNetExpenses8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNetExpenses8.Size = New System.Drawing.Size(85, 19)
        Me.lblNetExpenses8.TabIndex = 1587
        Me.lblNetExpenses8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollection8
        '
        Me.lblCollection8.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollection8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollection8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollection8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollection8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollection8.Location = New System.Drawing.Point(477, 534)
        Me.lblCollection8.Name = "lblCollection8"
        Me.lblCollection8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollection8.Size = New System.Drawing.Size(85, 19)
        Me.lblCollection8.TabIndex = 1586
        Me.lblCollection8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblYear8
        '
        Me.lblYear8.BackColor = System.Drawing.SystemColors.Info
        Me.lblYear8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblYear8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblYear8.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYear8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblYear8.Location = New System.Drawing.Point(6, 534)
        Me.lblYear8.Name = "lblYear8"
        Me.lblYear8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblYear8.Size = New System.Drawing.Size(45, 19)
        Me.lblYear8.TabIndex = 1585
        Me.lblYear8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgment8
        '
        Me.lblJudgment8.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgment8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgment8.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgment8.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgment8.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgment8.Location = New System.Drawing.Point(150, 534)
        Me.lblJudgment8.Name = "lblJudgment8"
        Me.lblJudgment8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgment8.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgment8.TabIndex = 1584
        Me.lblJudgment8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblExpenses7
        '
        Me.lblExpenses7.BackColor = System.Drawing.SystemColors.Info
        Me.lblExpenses7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblExpenses7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblExpenses7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpenses7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblExpenses7.Location = New System.Drawing.Point(646, 505)
        Me.lblExpenses7.Name = "lblExpenses7"
        Me.lblExpenses7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblExpenses7.Size = New System.Drawing.Size(85, 19)
        Me.lblExpenses7.TabIndex = 1583
        Me.lblExpenses7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRecoveredFees7
        '
        Me.lblRecoveredFees7.BackColor = System.Drawing.SystemColors.Info
        Me.lblRecoveredFees7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRecoveredFees7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRecoveredFees7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecoveredFees7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRecoveredFees7.Location = New System.Drawing.Point(737, 505)
        Me.lblRecoveredFees7.Name = "lblRecoveredFees7"
        Me.lblRecoveredFees7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRecoveredFees7.Size = New System.Drawing.Size(85, 19)
        Me.lblRecoveredFees7.TabIndex = 1582
        Me.lblRecoveredFees7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNetExpenses7
        '
        Me.lblNetExpenses7.BackColor = System.Drawing.SystemColors.Info
        Me.lblNetExpenses7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNetExpenses7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNetExpenses7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNetExpenses7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNetExpenses7.Location = New System.Drawing.Point(830, 505)
        Me.lblNetExpenses7.Name = "lblNetExpenses7"
        Me.lblNetExpenses7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNetExpenses7.Size = New System.Drawing.Size(85, 19)
        Me.lblNetExpenses7.TabIndex = 1581
        Me.lblNetExpenses7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollection7
        '
        Me.lblCollection7.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollection7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollection7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollection7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollection7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollection7.Location = New System.Drawing.Point(477, 505)
        Me.lblCollection7.Name = "lblCollection7"
        Me.lblCollection7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollection7.Size = New System.Drawing.Size(85, 19)
        Me.lblCollection7.TabIndex = 1580
        Me.lblCollection7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblYear7
        '
        Me.lblYear7.BackColor = System.Drawing.SystemColors.Info
        Me.lblYear7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblYear7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblYear7.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYear7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblYear7.Location = New System.Drawing.Point(6, 505)
        Me.lblYear7.Name = "lblYear7"
        Me.lblYear7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblYear7.Size = New System.Drawing.Size(45, 19)
        Me.lblYear7.TabIndex = 1579
        Me.lblYear7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgment7
        '
        Me.lblJudgment7.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgment7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgment7.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgment7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgment7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgment7.Location = New System.Drawing.Point(150, 505)
        Me.lblJudgment7.Name = "lblJudgment7"
        Me.lblJudgment7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgment7.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgment7.TabIndex = 1578
        Me.lblJudgment7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblExpenses6
        '
        Me.lblExpenses6.BackColor = System.Drawing.SystemColors.Info
        Me.lblExpenses6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblExpenses6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblExpenses6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpenses6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblExpenses6.Location = New System.Drawing.Point(646, 475)
        Me.lblExpenses6.Name = "lblExpenses6"
        Me.lblExpenses6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblExpenses6.Size = New System.Drawing.Size(85, 19)
        Me.lblExpenses6.TabIndex = 1577
        Me.lblExpenses6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRecoveredFees6
        '
        Me.lblRecoveredFees6.BackColor = System.Drawing.SystemColors.Info
        Me.lblRecoveredFees6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRecoveredFees6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRecoveredFees6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecoveredFees6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRecoveredFees6.Location = New System.Drawing.Point(737, 475)
        Me.lblRecoveredFees6.Name = "lblRecoveredFees6"
        Me.lblRecoveredFees6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRecoveredFees6.Size = New System.Drawing.Size(85, 19)
        Me.lblRecoveredFees6.TabIndex = 1576
        Me.lblRecoveredFees6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNetExpenses6
        '
        Me.lblNetExpenses6.BackColor = System.Drawing.SystemColors.Info
        Me.lblNetExpenses6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNetExpenses6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNetExpenses6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNetExpenses6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNetExpenses6.Location = New System.Drawing.Point(830, 475)
        Me.lblNetExpenses6.Name = "lblNetExpenses6"
        Me.lblNetExpenses6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNetExpenses6.Size = New System.Drawing.Size(85, 19)
        Me.lblNetExpenses6.TabIndex = 1575
        Me.lblNetExpenses6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollection6
        '
        Me.lblCollection6.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollection6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollection6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollection6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollection6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollection6.Location = New System.Drawing.Point(477, 475)
        Me.lblCollection6.Name = "lblCollection6"
        Me.lblCollection6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollection6.Size = New System.Drawing.Size(85, 19)
        Me.lblCollection6.TabIndex = 1574
        Me.lblCollection6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblYear6
        '
        Me.lblYear6.BackColor = System.Drawing.SystemColors.Info
        Me.lblYear6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblYear6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblYear6.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYear6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblYear6.Location = New System.Drawing.Point(6, 475)
        Me.lblYear6.Name = "lblYear6"
        Me.lblYear6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblYear6.Size = New System.Drawing.Size(45, 19)
        Me.lblYear6.TabIndex = 1573
        Me.lblYear6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgment6
        '
        Me.lblJudgment6.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgment6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgment6.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgment6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgment6.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgment6.Location = New System.Drawing.Point(150, 475)
        Me.lblJudgment6.Name = "lblJudgment6"
        Me.lblJudgment6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgment6.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgment6.TabIndex = 1572
        Me.lblJudgment6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblExpenses5
        '
        Me.lblExpenses5.BackColor = System.Drawing.SystemColors.Info
        Me.lblExpenses5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblExpenses5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblExpenses5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpenses5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblExpenses5.Location = New System.Drawing.Point(646, 446)
        Me.lblExpenses5.Name = "lblExpenses5"
        Me.lblExpenses5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblExpenses5.Size = New System.Drawing.Size(85, 19)
        Me.lblExpenses5.TabIndex = 1571
        Me.lblExpenses5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRecoveredFees5
        '
        Me.lblRecoveredFees5.BackColor = System.Drawing.SystemColors.Info
        Me.lblRecoveredFees5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblRecoveredFees5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblRecoveredFees5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRecoveredFees5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblRecoveredFees5.Location = New System.Drawing.Point(737, 446)
        Me.lblRecoveredFees5.Name = "lblRecoveredFees5"
        Me.lblRecoveredFees5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblRecoveredFees5.Size = New System.Drawing.Size(85, 19)
        Me.lblRecoveredFees5.TabIndex = 1570
        Me.lblRecoveredFees5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblNetExpenses5
        '
        Me.lblNetExpenses5.BackColor = System.Drawing.SystemColors.Info
        Me.lblNetExpenses5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblNetExpenses5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblNetExpenses5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNetExpenses5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblNetExpenses5.Location = New System.Drawing.Point(830, 446)
        Me.lblNetExpenses5.Name = "lblNetExpenses5"
        Me.lblNetExpenses5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblNetExpenses5.Size = New System.Drawing.Size(85, 19)
        Me.lblNetExpenses5.TabIndex = 1569
        Me.lblNetExpenses5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollection5
        '
        Me.lblCollection5.BackColor = System.Drawing.SystemColors.Info
        Me.lblCollection5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCollection5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCollection5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollection5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCollection5.Location = New System.Drawing.Point(477, 446)
        Me.lblCollection5.Name = "lblCollection5"
        Me.lblCollection5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCollection5.Size = New System.Drawing.Size(85, 19)
        Me.lblCollection5.TabIndex = 1568
        Me.lblCollection5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblYear5
        '
        Me.lblYear5.BackColor = System.Drawing.SystemColors.Info
        Me.lblYear5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblYear5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblYear5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYear5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblYear5.Location = New System.Drawing.Point(6, 446)
        Me.lblYear5.Name = "lblYear5"
        Me.lblYear5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblYear5.Size = New System.Drawing.Size(45, 19)
        Me.lblYear5.TabIndex = 1567
        Me.lblYear5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblJudgment5
        '
        Me.lblJudgment5.BackColor = System.Drawing.SystemColors.Info
        Me.lblJudgment5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblJudgment5.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblJudgment5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgment5.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblJudgment5.Location = New System.Drawing.Point(150, 446)
        Me.lblJudgment5.Name = "lblJudgment5"
        Me.lblJudgment5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblJudgment5.Size = New System.Drawing.Size(85, 19)
        Me.lblJudgment5.TabIndex = 1566
        Me.lblJudgment5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblExpenses4
        '
        Me.lblExpenses4.BackColor = System.Drawing.SystemColors.Info
        Me.lblExpenses4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblExpenses4.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblExpenses4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpenses4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblExpenses4.Location = New System.Drawing.Point(646, 418)
        Me.lblExpenses4.Name = "lblExpenses4"
        Me.lblExpenses4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblExpenses4.Size = New System.Drawing.Size(85, 19)
        Me.lblExpenses4.TabIndex = 1565
        Me.lblExpenses4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblRecoveredFees4
        '
        Me.lblRecoveredFees4.BackColor = System.Drawing.SystemColors.Info
        Me.lblRecoveredFees4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
    End Sub

End Class
