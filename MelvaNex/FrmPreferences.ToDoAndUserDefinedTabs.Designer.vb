Partial Class FrmPreferences
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart9()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPreferences))
        Me.chkAccChangeAssign.TabIndex = 1521
        Me.chkAccChangeAssign.TabStop = False
        Me.chkAccChangeAssign.Text = "Change Assigned User"
        Me.chkAccChangeAssign.UseVisualStyleBackColor = False
        '
        'chkAccChangeJCPer
        '
        Me.chkAccChangeJCPer.AutoSize = True
        Me.chkAccChangeJCPer.BackColor = System.Drawing.Color.Transparent
        Me.chkAccChangeJCPer.Enabled = False
        Me.chkAccChangeJCPer.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAccChangeJCPer.Location = New System.Drawing.Point(24, 86)
        Me.chkAccChangeJCPer.Name = "chkAccChangeJCPer"
        Me.chkAccChangeJCPer.Size = New System.Drawing.Size(160, 17)
        Me.chkAccChangeJCPer.TabIndex = 1527
        Me.chkAccChangeJCPer.TabStop = False
        Me.chkAccChangeJCPer.Text = "Change Creditor Percentage"
        Me.chkAccChangeJCPer.UseVisualStyleBackColor = False
        '
        'chkAccViewJCInfo
        '
        Me.chkAccViewJCInfo.AutoSize = True
        Me.chkAccViewJCInfo.BackColor = System.Drawing.Color.Transparent
        Me.chkAccViewJCInfo.Enabled = False
        Me.chkAccViewJCInfo.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAccViewJCInfo.Location = New System.Drawing.Point(24, 246)
        Me.chkAccViewJCInfo.Name = "chkAccViewJCInfo"
        Me.chkAccViewJCInfo.Size = New System.Drawing.Size(143, 17)
        Me.chkAccViewJCInfo.TabIndex = 1513
        Me.chkAccViewJCInfo.TabStop = False
        Me.chkAccViewJCInfo.Text = "View Creditor Information"
        Me.chkAccViewJCInfo.UseVisualStyleBackColor = False
        '
        'chkAccViewRestDocs
        '
        Me.chkAccViewRestDocs.AutoSize = True
        Me.chkAccViewRestDocs.BackColor = System.Drawing.Color.Transparent
        Me.chkAccViewRestDocs.Enabled = False
        Me.chkAccViewRestDocs.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAccViewRestDocs.Location = New System.Drawing.Point(24, 306)
        Me.chkAccViewRestDocs.Name = "chkAccViewRestDocs"
        Me.chkAccViewRestDocs.Size = New System.Drawing.Size(207, 17)
        Me.chkAccViewRestDocs.TabIndex = 1545
        Me.chkAccViewRestDocs.TabStop = False
        Me.chkAccViewRestDocs.Text = "View 'Restricted' Attached Documents"
        Me.chkAccViewRestDocs.UseVisualStyleBackColor = False
        '
        'tabToDoList
        '
        Me.tabToDoList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.tabToDoList.Controls.Add(Me.Label280)
        Me.tabToDoList.Controls.Add(Me.chkToDoVerifyLetters)
        Me.tabToDoList.Controls.Add(Me.chkToDoReviewsFuture)
        Me.tabToDoList.Controls.Add(Me.Label279)
        Me.tabToDoList.Controls.Add(Me.Label260)
        Me.tabToDoList.Controls.Add(Me.chkToDoLastDate)
        Me.tabToDoList.Controls.Add(Me.chkToDoExpiringSOL)
        Me.tabToDoList.Controls.Add(Me.chkToDoExpiringAgree)
        Me.tabToDoList.Controls.Add(Me.chkToDoReviews)
        Me.tabToDoList.Controls.Add(Me.chkToDoContractsOut)
        Me.tabToDoList.Controls.Add(Me.chkToDoPossGarnishments)
        Me.tabToDoList.Controls.Add(Me.chkToDoGarnishments)
        Me.tabToDoList.Controls.Add(Me.chkToDoLatePayments)
        Me.tabToDoList.Controls.Add(Me.chkToDoSelect)
        Me.tabToDoList.Controls.Add(Me.chkToDoGen)
        Me.tabToDoList.Controls.Add(Me.Label144)
        Me.tabToDoList.Controls.Add(Me.chkToDoPrintLetters)
        Me.tabToDoList.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tabToDoList.Location = New System.Drawing.Point(4, 57)
        Me.tabToDoList.Margin = New System.Windows.Forms.Padding(2)
        Me.tabToDoList.Name = "tabToDoList"
        Me.tabToDoList.Padding = New System.Windows.Forms.Padding(2)
        Me.tabToDoList.Size = New System.Drawing.Size(400, 347)
        Me.tabToDoList.TabIndex = 0
        Me.tabToDoList.Text = " To Do Screen "
        Me.tabToDoList.UseVisualStyleBackColor = True
        '
        'Label280
        '
        Me.Label280.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label280.Location = New System.Drawing.Point(240, 70)
        Me.Label280.Name = "Label280"
        Me.Label280.Size = New System.Drawing.Size(1, 96)
        Me.Label280.TabIndex = 1557
        '
        'chkToDoVerifyLetters
        '
        Me.chkToDoVerifyLetters.AutoSize = True
        Me.chkToDoVerifyLetters.BackColor = System.Drawing.Color.Transparent
        Me.chkToDoVerifyLetters.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkToDoVerifyLetters.Location = New System.Drawing.Point(248, 130)
        Me.chkToDoVerifyLetters.Margin = New System.Windows.Forms.Padding(2)
        Me.chkToDoVerifyLetters.Name = "chkToDoVerifyLetters"
        Me.chkToDoVerifyLetters.Size = New System.Drawing.Size(87, 17)
        Me.chkToDoVerifyLetters.TabIndex = 1556
        Me.chkToDoVerifyLetters.Text = "Verify Letters"
        Me.chkToDoVerifyLetters.UseVisualStyleBackColor = False
        '
        'chkToDoReviewsFuture
        '
        Me.chkToDoReviewsFuture.AutoSize = True
        Me.chkToDoReviewsFuture.BackColor = System.Drawing.Color.Transparent
        Me.chkToDoReviewsFuture.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkToDoReviewsFuture.Location = New System.Drawing.Point(248, 110)
        Me.chkToDoReviewsFuture.Margin = New System.Windows.Forms.Padding(2)
        Me.chkToDoReviewsFuture.Name = "chkToDoReviewsFuture"
        Me.chkToDoReviewsFuture.Size = New System.Drawing.Size(106, 17)
        Me.chkToDoReviewsFuture.TabIndex = 1555
        Me.chkToDoReviewsFuture.Text = "Reviews - Future"
        Me.chkToDoReviewsFuture.UseVisualStyleBackColor = False
        '
        'Label279
        '
        Me.Label279.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label279.Location = New System.Drawing.Point(8, 66)
        Me.Label279.Name = "Label279"
        Me.Label279.Size = New System.Drawing.Size(384, 1)
        Me.Label279.TabIndex = 1554
        '
        'Label260
        '
        Me.Label260.AutoSize = True
        Me.Label260.BackColor = System.Drawing.Color.Transparent
        Me.Label260.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label260.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label260.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label260.Location = New System.Drawing.Point(8, 72)
        Me.Label260.Name = "Label260"
        Me.Label260.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label260.Size = New System.Drawing.Size(142, 15)
        Me.Label260.TabIndex = 1553
        Me.Label260.Text = "To Do Screen - Can See:"
        Me.Label260.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkToDoLastDate
        '
        Me.chkToDoLastDate.AutoSize = True
        Me.chkToDoLastDate.BackColor = System.Drawing.Color.Transparent
        Me.chkToDoLastDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkToDoLastDate.Location = New System.Drawing.Point(24, 170)
        Me.chkToDoLastDate.Margin = New System.Windows.Forms.Padding(2)
        Me.chkToDoLastDate.Name = "chkToDoLastDate"
        Me.chkToDoLastDate.Size = New System.Drawing.Size(113, 17)
        Me.chkToDoLastDate.TabIndex = 1552
        Me.chkToDoLastDate.Text = "Last Date Worked"
        Me.chkToDoLastDate.UseVisualStyleBackColor = False
        '
        'chkToDoExpiringSOL
        '
        Me.chkToDoExpiringSOL.AutoSize = True
        Me.chkToDoExpiringSOL.BackColor = System.Drawing.Color.Transparent
        Me.chkToDoExpiringSOL.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkToDoExpiringSOL.Location = New System.Drawing.Point(24, 130)
        Me.chkToDoExpiringSOL.Margin = New System.Windows.Forms.Padding(2)
        Me.chkToDoExpiringSOL.Name = "chkToDoExpiringSOL"
        Me.chkToDoExpiringSOL.Size = New System.Drawing.Size(194, 17)
        Me.chkToDoExpiringSOL.TabIndex = 1551
        Me.chkToDoExpiringSOL.Text = "Expiring SOL (Statute of Limitations)"
        Me.chkToDoExpiringSOL.UseVisualStyleBackColor = False
        '
        'chkToDoExpiringAgree
        '
        Me.chkToDoExpiringAgree.AutoSize = True
        Me.chkToDoExpiringAgree.BackColor = System.Drawing.Color.Transparent
        Me.chkToDoExpiringAgree.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkToDoExpiringAgree.Location = New System.Drawing.Point(24, 110)
        Me.chkToDoExpiringAgree.Margin = New System.Windows.Forms.Padding(2)
        Me.chkToDoExpiringAgree.Name = "chkToDoExpiringAgree"
        Me.chkToDoExpiringAgree.Size = New System.Drawing.Size(122, 17)
        Me.chkToDoExpiringAgree.TabIndex = 1550
        Me.chkToDoExpiringAgree.Text = "Expiring Agreements"
        Me.chkToDoExpiringAgree.UseVisualStyleBackColor = False
        '
        'chkToDoReviews
        '
        Me.chkToDoReviews.AutoSize = True
        Me.chkToDoReviews.BackColor = System.Drawing.Color.Transparent
        Me.chkToDoReviews.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkToDoReviews.Location = New System.Drawing.Point(248, 90)
        Me.chkToDoReviews.Margin = New System.Windows.Forms.Padding(2)
        Me.chkToDoReviews.Name = "chkToDoReviews"
        Me.chkToDoReviews.Size = New System.Drawing.Size(67, 17)
        Me.chkToDoReviews.TabIndex = 1548
        Me.chkToDoReviews.Text = "Reviews"
        Me.chkToDoReviews.UseVisualStyleBackColor = False
        '
        'chkToDoContractsOut
        '
        Me.chkToDoContractsOut.AutoSize = True
        Me.chkToDoContractsOut.BackColor = System.Drawing.Color.Transparent
        Me.chkToDoContractsOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkToDoContractsOut.Location = New System.Drawing.Point(24, 90)
        Me.chkToDoContractsOut.Margin = New System.Windows.Forms.Padding(2)
        Me.chkToDoContractsOut.Name = "chkToDoContractsOut"
        Me.chkToDoContractsOut.Size = New System.Drawing.Size(91, 17)
        Me.chkToDoContractsOut.TabIndex = 1547
        Me.chkToDoContractsOut.Text = "Contracts Out"
        Me.chkToDoContractsOut.UseVisualStyleBackColor = False
        '
        'chkToDoPossGarnishments
        '
        Me.chkToDoPossGarnishments.AutoSize = True
        Me.chkToDoPossGarnishments.BackColor = System.Drawing.Color.Transparent
        Me.chkToDoPossGarnishments.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkToDoPossGarnishments.Location = New System.Drawing.Point(24, 210)
        Me.chkToDoPossGarnishments.Margin = New System.Windows.Forms.Padding(2)
        Me.chkToDoPossGarnishments.Name = "chkToDoPossGarnishments"
        Me.chkToDoPossGarnishments.Size = New System.Drawing.Size(132, 17)
        Me.chkToDoPossGarnishments.TabIndex = 1545
        Me.chkToDoPossGarnishments.Text = "Possible Garnishments"
        Me.chkToDoPossGarnishments.UseVisualStyleBackColor = False
        '
        'chkToDoGarnishments
        '
        Me.chkToDoGarnishments.AutoSize = True
        Me.chkToDoGarnishments.BackColor = System.Drawing.Color.Transparent
        Me.chkToDoGarnishments.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkToDoGarnishments.Location = New System.Drawing.Point(24, 150)
        Me.chkToDoGarnishments.Margin = New System.Windows.Forms.Padding(2)
        Me.chkToDoGarnishments.Name = "chkToDoGarnishments"
        Me.chkToDoGarnishments.Size = New System.Drawing.Size(90, 17)
        Me.chkToDoGarnishments.TabIndex = 1544
        Me.chkToDoGarnishments.Text = "Garnishments"
        Me.chkToDoGarnishments.UseVisualStyleBackColor = False
        '
        'chkToDoLatePayments
        '
        Me.chkToDoLatePayments.AutoSize = True
        Me.chkToDoLatePayments.BackColor = System.Drawing.Color.Transparent
        Me.chkToDoLatePayments.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkToDoLatePayments.Location = New System.Drawing.Point(24, 190)
        Me.chkToDoLatePayments.Margin = New System.Windows.Forms.Padding(2)
        Me.chkToDoLatePayments.Name = "chkToDoLatePayments"
        Me.chkToDoLatePayments.Size = New System.Drawing.Size(96, 17)
        Me.chkToDoLatePayments.TabIndex = 1543
        Me.chkToDoLatePayments.Text = "Late Payments"
        Me.chkToDoLatePayments.UseVisualStyleBackColor = False
        '
        'chkToDoSelect
        '
        Me.chkToDoSelect.AutoSize = True
        Me.chkToDoSelect.BackColor = System.Drawing.Color.Transparent
        Me.chkToDoSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkToDoSelect.Location = New System.Drawing.Point(24, 46)
        Me.chkToDoSelect.Margin = New System.Windows.Forms.Padding(2)
        Me.chkToDoSelect.Name = "chkToDoSelect"
        Me.chkToDoSelect.Size = New System.Drawing.Size(86, 17)
        Me.chkToDoSelect.TabIndex = 1542
        Me.chkToDoSelect.Text = "Select Users"
        Me.chkToDoSelect.UseVisualStyleBackColor = False
        '
        'chkToDoGen
        '
        Me.chkToDoGen.AutoSize = True
        Me.chkToDoGen.BackColor = System.Drawing.Color.Transparent
        Me.chkToDoGen.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkToDoGen.Location = New System.Drawing.Point(24, 26)
        Me.chkToDoGen.Margin = New System.Windows.Forms.Padding(2)
        Me.chkToDoGen.Name = "chkToDoGen"
        Me.chkToDoGen.Size = New System.Drawing.Size(150, 17)
        Me.chkToDoGen.TabIndex = 1541
        Me.chkToDoGen.Text = "General Access to Screen"
        Me.chkToDoGen.UseVisualStyleBackColor = False
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.BackColor = System.Drawing.Color.Transparent
        Me.Label144.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label144.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label144.Location = New System.Drawing.Point(8, 8)
        Me.Label144.Name = "Label144"
        Me.Label144.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label144.Size = New System.Drawing.Size(85, 15)
        Me.Label144.TabIndex = 1540
        Me.Label144.Text = "To Do Screen:"
        Me.Label144.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'chkToDoPrintLetters
        '
        Me.chkToDoPrintLetters.AutoSize = True
        Me.chkToDoPrintLetters.BackColor = System.Drawing.Color.Transparent
        Me.chkToDoPrintLetters.Enabled = False
        Me.chkToDoPrintLetters.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkToDoPrintLetters.Location = New System.Drawing.Point(24, 230)
        Me.chkToDoPrintLetters.Name = "chkToDoPrintLetters"
        Me.chkToDoPrintLetters.Size = New System.Drawing.Size(82, 17)
        Me.chkToDoPrintLetters.TabIndex = 1539
        Me.chkToDoPrintLetters.TabStop = False
        Me.chkToDoPrintLetters.Text = "Print Letters"
        Me.chkToDoPrintLetters.UseVisualStyleBackColor = False
        '
        'Label345
        '
        Me.Label345.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label345.ForeColor = System.Drawing.Color.Red
        Me.Label345.Location = New System.Drawing.Point(1, 239)
        Me.Label345.Name = "Label345"
        Me.Label345.Size = New System.Drawing.Size(974, 30)
        Me.Label345.TabIndex = 1679
        Me.Label345.Text = "You Need an Internet Connection to Use This Feature!"
        Me.Label345.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabUserDefined1
        '
        Me.TabUserDefined1.BackColor = System.Drawing.Color.Transparent
        Me.TabUserDefined1.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabUserDefined1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabUserDefined1.Controls.Add(Me.pnlUserDefined)
        Me.TabUserDefined1.Controls.Add(Me.Label339)
        Me.TabUserDefined1.Location = New System.Drawing.Point(4, 109)
        Me.TabUserDefined1.Name = "TabUserDefined1"
        Me.TabUserDefined1.Size = New System.Drawing.Size(976, 502)
        Me.TabUserDefined1.TabIndex = 17
        Me.TabUserDefined1.Text = "  User Defined Fields 1  "
        Me.TabUserDefined1.UseVisualStyleBackColor = True
        '
        'pnlUserDefined
        '
        Me.pnlUserDefined.BackgroundImage = My.Resources.Resources.lgrey016
        Me.pnlUserDefined.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlUserDefined.Controls.Add(Me.Label336)
        Me.pnlUserDefined.Controls.Add(Me.Label338)
        Me.pnlUserDefined.Controls.Add(Me.txtUserDefined1)
        Me.pnlUserDefined.Controls.Add(Me.Label337)
        Me.pnlUserDefined.Controls.Add(Me.txtUserDefined14)
        Me.pnlUserDefined.Controls.Add(Me.txtUserDefined17)
        Me.pnlUserDefined.Controls.Add(Me.txtUserDefined6)
        Me.pnlUserDefined.Controls.Add(Me.lblUserDefined16)
        Me.pnlUserDefined.Controls.Add(Me.txtUserDefined13)
        Me.pnlUserDefined.Controls.Add(Me.txtUserDefined16)
        Me.pnlUserDefined.Controls.Add(Me.txtUserDefined12)
        Me.pnlUserDefined.Controls.Add(Me.lblUserDefined30)
        Me.pnlUserDefined.Controls.Add(Me.txtUserDefined11)
        Me.pnlUserDefined.Controls.Add(Me.txtUserDefined30)
        Me.pnlUserDefined.Controls.Add(Me.txtUserDefined10)
        Me.pnlUserDefined.Controls.Add(Me.lblUserDefined17)
        Me.pnlUserDefined.Controls.Add(Me.txtUserDefined9)
        Me.pnlUserDefined.Controls.Add(Me.lblUserDefined18)
        Me.pnlUserDefined.Controls.Add(Me.txtUserDefined5)
        Me.pnlUserDefined.Controls.Add(Me.lblUserDefined19)
        Me.pnlUserDefined.Controls.Add(Me.txtUserDefined4)
        Me.pnlUserDefined.Controls.Add(Me.lblUserDefined20)
        Me.pnlUserDefined.Controls.Add(Me.txtUserDefined3)
        Me.pnlUserDefined.Controls.Add(Me.lblUserDefined21)
        Me.pnlUserDefined.Controls.Add(Me.txtUserDefined2)
        Me.pnlUserDefined.Controls.Add(Me.lblUserDefined22)
        Me.pnlUserDefined.Controls.Add(Me.txtUserDefined15)
        Me.pnlUserDefined.Controls.Add(Me.lblUserDefined23)
        Me.pnlUserDefined.Controls.Add(Me.txtUserDefined8)
        Me.pnlUserDefined.Controls.Add(Me.lblUserDefined24)
        Me.pnlUserDefined.Controls.Add(Me.txtUserDefined7)
        Me.pnlUserDefined.Controls.Add(Me.lblUserDefined25)
        Me.pnlUserDefined.Controls.Add(Me.lblUserDefined1)
        Me.pnlUserDefined.Controls.Add(Me.lblUserDefined29)
        Me.pnlUserDefined.Controls.Add(Me.lblUserDefined12)
        Me.pnlUserDefined.Controls.Add(Me.lblUserDefined27)
        Me.pnlUserDefined.Controls.Add(Me.lblUserDefined14)
        Me.pnlUserDefined.Controls.Add(Me.lblUserDefined28)
        Me.pnlUserDefined.Controls.Add(Me.lblUserDefined13)
        Me.pnlUserDefined.Controls.Add(Me.lblUserDefined26)
        Me.pnlUserDefined.Controls.Add(Me.lblUserDefined15)
        Me.pnlUserDefined.Controls.Add(Me.txtUserDefined21)
        Me.pnlUserDefined.Controls.Add(Me.lblUserDefined11)
        Me.pnlUserDefined.Controls.Add(Me.txtUserDefined22)
        Me.pnlUserDefined.Controls.Add(Me.lblUserDefined10)
        Me.pnlUserDefined.Controls.Add(Me.txtUserDefined29)
        Me.pnlUserDefined.Controls.Add(Me.lblUserDefined9)
        Me.pnlUserDefined.Controls.Add(Me.txtUserDefined18)
        Me.pnlUserDefined.Controls.Add(Me.lblUserDefined8)
        Me.pnlUserDefined.Controls.Add(Me.txtUserDefined19)
        Me.pnlUserDefined.Controls.Add(Me.lblUserDefined7)
        Me.pnlUserDefined.Controls.Add(Me.txtUserDefined23)
        Me.pnlUserDefined.Controls.Add(Me.lblUserDefined6)
        Me.pnlUserDefined.Controls.Add(Me.txtUserDefined24)
        Me.pnlUserDefined.Controls.Add(Me.lblUserDefined5)
        Me.pnlUserDefined.Controls.Add(Me.txtUserDefined25)
        Me.pnlUserDefined.Controls.Add(Me.lblUserDefined4)
        Me.pnlUserDefined.Controls.Add(Me.txtUserDefined26)
        Me.pnlUserDefined.Controls.Add(Me.lblUserDefined3)
        Me.pnlUserDefined.Controls.Add(Me.txtUserDefined27)
        Me.pnlUserDefined.Controls.Add(Me.lblUserDefined)
        Me.pnlUserDefined.Controls.Add(Me.txtUserDefined20)
        Me.pnlUserDefined.Controls.Add(Me.txtUserDefined28)
        Me.pnlUserDefined.Location = New System.Drawing.Point(1, 1)
        Me.pnlUserDefined.Name = "pnlUserDefined"
        Me.pnlUserDefined.Size = New System.Drawing.Size(970, 494)
        Me.pnlUserDefined.TabIndex = 1678
        '
        'Label336
        '
        Me.Label336.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label336.ForeColor = System.Drawing.Color.Red
        Me.Label336.Location = New System.Drawing.Point(630, 17)
        Me.Label336.Name = "Label336"
        Me.Label336.Size = New System.Drawing.Size(325, 65)
        Me.Label336.TabIndex = 1575
        Me.Label336.Text = "User Definded fields for Account Screen"
        Me.Label336.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label338
        '
        Me.Label338.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label338.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label338.Location = New System.Drawing.Point(630, 90)
        Me.Label338.Name = "Label338"
        Me.Label338.Size = New System.Drawing.Size(302, 186)
        Me.Label338.TabIndex = 1674
        Me.Label338.Text = resources.GetString("Label338.Text")
        '
        'txtUserDefined1
        '
        Me.txtUserDefined1.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefined1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefined1.Location = New System.Drawing.Point(121, 34)
        Me.txtUserDefined1.MaxLength = 20
        Me.txtUserDefined1.Name = "txtUserDefined1"
        Me.txtUserDefined1.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefined1.TabIndex = 0
        '
        'Label337
        '
        Me.Label337.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label337.Location = New System.Drawing.Point(322, 34)
        Me.Label337.Name = "Label337"
        Me.Label337.Size = New System.Drawing.Size(2, 442)
        Me.Label337.TabIndex = 1673
        '
        'txtUserDefined14
        '
        Me.txtUserDefined14.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefined14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefined14.Location = New System.Drawing.Point(121, 424)
        Me.txtUserDefined14.MaxLength = 20
        Me.txtUserDefined14.Name = "txtUserDefined14"
        Me.txtUserDefined14.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefined14.TabIndex = 13
        '
        'txtUserDefined17
        '
        Me.txtUserDefined17.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefined17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefined17.Location = New System.Drawing.Point(441, 64)
        Me.txtUserDefined17.MaxLength = 20
        Me.txtUserDefined17.Name = "txtUserDefined17"
        Me.txtUserDefined17.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefined17.TabIndex = 16
        '
        'txtUserDefined6
        '
        Me.txtUserDefined6.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefined6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefined6.Location = New System.Drawing.Point(121, 184)
        Me.txtUserDefined6.MaxLength = 20
        Me.txtUserDefined6.Name = "txtUserDefined6"
        Me.txtUserDefined6.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefined6.TabIndex = 5
        '
        'lblUserDefined16
        '
        Me.lblUserDefined16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefined16.Location = New System.Drawing.Point(331, 39)
        Me.lblUserDefined16.Name = "lblUserDefined16"
        Me.lblUserDefined16.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefined16.TabIndex = 1672
        Me.lblUserDefined16.Text = "User Defined #16:"
        Me.lblUserDefined16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUserDefined13
        '
        Me.txtUserDefined13.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefined13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefined13.Location = New System.Drawing.Point(121, 394)
        Me.txtUserDefined13.MaxLength = 20
        Me.txtUserDefined13.Name = "txtUserDefined13"
        Me.txtUserDefined13.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefined13.TabIndex = 12
        '
        'txtUserDefined16
        '
        Me.txtUserDefined16.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefined16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefined16.Location = New System.Drawing.Point(441, 34)
        Me.txtUserDefined16.MaxLength = 20
        Me.txtUserDefined16.Name = "txtUserDefined16"
        Me.txtUserDefined16.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefined16.TabIndex = 15
        '
        'txtUserDefined12
        '
        Me.txtUserDefined12.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefined12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefined12.Location = New System.Drawing.Point(121, 364)
        Me.txtUserDefined12.MaxLength = 20
        Me.txtUserDefined12.Name = "txtUserDefined12"
        Me.txtUserDefined12.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefined12.TabIndex = 11
        '
        'lblUserDefined30
        '
        Me.lblUserDefined30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefined30.Location = New System.Drawing.Point(331, 459)
        Me.lblUserDefined30.Name = "lblUserDefined30"
        Me.lblUserDefined30.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefined30.TabIndex = 1669
        Me.lblUserDefined30.Text = "User Defined #30:"
        Me.lblUserDefined30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUserDefined11
        '
        Me.txtUserDefined11.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefined11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefined11.Location = New System.Drawing.Point(121, 334)
        Me.txtUserDefined11.MaxLength = 20
        Me.txtUserDefined11.Name = "txtUserDefined11"
        Me.txtUserDefined11.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefined11.TabIndex = 10
        '
        'txtUserDefined30
        '
        Me.txtUserDefined30.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefined30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefined30.Location = New System.Drawing.Point(441, 454)
        Me.txtUserDefined30.MaxLength = 20
        Me.txtUserDefined30.Name = "txtUserDefined30"
        Me.txtUserDefined30.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefined30.TabIndex = 29
        '
        'txtUserDefined10
        '
        Me.txtUserDefined10.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefined10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefined10.Location = New System.Drawing.Point(121, 304)
        Me.txtUserDefined10.MaxLength = 20
        Me.txtUserDefined10.Name = "txtUserDefined10"
        Me.txtUserDefined10.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefined10.TabIndex = 9
        '
        'lblUserDefined17
        '
        Me.lblUserDefined17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefined17.Location = New System.Drawing.Point(331, 69)
        Me.lblUserDefined17.Name = "lblUserDefined17"
        Me.lblUserDefined17.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefined17.TabIndex = 1668
        Me.lblUserDefined17.Text = "User Defined #17:"
        Me.lblUserDefined17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUserDefined9
        '
        Me.txtUserDefined9.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefined9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefined9.Location = New System.Drawing.Point(121, 274)
        Me.txtUserDefined9.MaxLength = 20
        Me.txtUserDefined9.Name = "txtUserDefined9"
        Me.txtUserDefined9.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefined9.TabIndex = 8
        '
        'lblUserDefined18
        '
        Me.lblUserDefined18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefined18.Location = New System.Drawing.Point(331, 99)
        Me.lblUserDefined18.Name = "lblUserDefined18"
        Me.lblUserDefined18.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefined18.TabIndex = 1667
        Me.lblUserDefined18.Text = "User Defined #18:"
        Me.lblUserDefined18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUserDefined5
        '
        Me.txtUserDefined5.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefined5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefined5.Location = New System.Drawing.Point(121, 154)
        Me.txtUserDefined5.MaxLength = 20
        Me.txtUserDefined5.Name = "txtUserDefined5"
        Me.txtUserDefined5.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefined5.TabIndex = 4
        '
        'lblUserDefined19
        '
        Me.lblUserDefined19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefined19.Location = New System.Drawing.Point(331, 129)
        Me.lblUserDefined19.Name = "lblUserDefined19"
        Me.lblUserDefined19.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefined19.TabIndex = 1666
        Me.lblUserDefined19.Text = "User Defined #19:"
        Me.lblUserDefined19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUserDefined4
        '
        Me.txtUserDefined4.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefined4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefined4.Location = New System.Drawing.Point(121, 124)
        Me.txtUserDefined4.MaxLength = 20
        Me.txtUserDefined4.Name = "txtUserDefined4"
        Me.txtUserDefined4.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefined4.TabIndex = 3
        '
        'lblUserDefined20
        '
        Me.lblUserDefined20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefined20.Location = New System.Drawing.Point(331, 159)
        Me.lblUserDefined20.Name = "lblUserDefined20"
        Me.lblUserDefined20.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefined20.TabIndex = 1665
        Me.lblUserDefined20.Text = "User Defined #20:"
        Me.lblUserDefined20.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUserDefined3
        '
        Me.txtUserDefined3.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefined3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefined3.Location = New System.Drawing.Point(121, 94)
        Me.txtUserDefined3.MaxLength = 20
        Me.txtUserDefined3.Name = "txtUserDefined3"
        Me.txtUserDefined3.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefined3.TabIndex = 2
        '
        'lblUserDefined21
        '
        Me.lblUserDefined21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefined21.Location = New System.Drawing.Point(331, 189)
        Me.lblUserDefined21.Name = "lblUserDefined21"
        Me.lblUserDefined21.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefined21.TabIndex = 1664
        Me.lblUserDefined21.Text = "User Defined #21:"
        Me.lblUserDefined21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUserDefined2
        '
        Me.txtUserDefined2.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefined2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefined2.Location = New System.Drawing.Point(121, 64)
        Me.txtUserDefined2.MaxLength = 20
        Me.txtUserDefined2.Name = "txtUserDefined2"
        Me.txtUserDefined2.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefined2.TabIndex = 1
        '
        'lblUserDefined22
        '
        Me.lblUserDefined22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefined22.Location = New System.Drawing.Point(331, 219)
        Me.lblUserDefined22.Name = "lblUserDefined22"
        Me.lblUserDefined22.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefined22.TabIndex = 1663
        Me.lblUserDefined22.Text = "User Defined #22:"
        Me.lblUserDefined22.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUserDefined15
        '
        Me.txtUserDefined15.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefined15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefined15.Location = New System.Drawing.Point(121, 454)
        Me.txtUserDefined15.MaxLength = 20
        Me.txtUserDefined15.Name = "txtUserDefined15"
        Me.txtUserDefined15.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefined15.TabIndex = 14
        '
        'lblUserDefined23
        '
        Me.lblUserDefined23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefined23.Location = New System.Drawing.Point(331, 249)
        Me.lblUserDefined23.Name = "lblUserDefined23"
        Me.lblUserDefined23.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefined23.TabIndex = 1662
        Me.lblUserDefined23.Text = "User Defined #23:"
        Me.lblUserDefined23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUserDefined8
        '
        Me.txtUserDefined8.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefined8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefined8.Location = New System.Drawing.Point(121, 244)
        Me.txtUserDefined8.MaxLength = 20
        Me.txtUserDefined8.Name = "txtUserDefined8"
        Me.txtUserDefined8.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefined8.TabIndex = 7
        '
        'lblUserDefined24
        '
        Me.lblUserDefined24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefined24.Location = New System.Drawing.Point(331, 279)
        Me.lblUserDefined24.Name = "lblUserDefined24"
        Me.lblUserDefined24.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefined24.TabIndex = 1661
        Me.lblUserDefined24.Text = "User Defined #24:"
        Me.lblUserDefined24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUserDefined7
        '
        Me.txtUserDefined7.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefined7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefined7.Location = New System.Drawing.Point(121, 214)
        Me.txtUserDefined7.MaxLength = 20
        Me.txtUserDefined7.Name = "txtUserDefined7"
        Me.txtUserDefined7.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefined7.TabIndex = 6
        '
        'lblUserDefined25
        '
        Me.lblUserDefined25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefined25.Location = New System.Drawing.Point(331, 309)
        Me.lblUserDefined25.Name = "lblUserDefined25"
        Me.lblUserDefined25.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefined25.TabIndex = 1660
        Me.lblUserDefined25.Text = "User Defined #25:"
        Me.lblUserDefined25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserDefined1
        '
        Me.lblUserDefined1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefined1.Location = New System.Drawing.Point(11, 39)
        Me.lblUserDefined1.Name = "lblUserDefined1"
        Me.lblUserDefined1.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefined1.TabIndex = 1641
        Me.lblUserDefined1.Text = "User Defined #1:"
        Me.lblUserDefined1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserDefined29
        '
        Me.lblUserDefined29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefined29.Location = New System.Drawing.Point(331, 429)
        Me.lblUserDefined29.Name = "lblUserDefined29"
        Me.lblUserDefined29.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefined29.TabIndex = 1659
        Me.lblUserDefined29.Text = "User Defined #29:"
        Me.lblUserDefined29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserDefined12
        '
        Me.lblUserDefined12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefined12.Location = New System.Drawing.Point(11, 369)
        Me.lblUserDefined12.Name = "lblUserDefined12"
        Me.lblUserDefined12.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefined12.TabIndex = 1642
        Me.lblUserDefined12.Text = "User Defined #12:"
        Me.lblUserDefined12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserDefined27
        '
        Me.lblUserDefined27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefined27.Location = New System.Drawing.Point(331, 369)
        Me.lblUserDefined27.Name = "lblUserDefined27"
        Me.lblUserDefined27.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefined27.TabIndex = 1658
        Me.lblUserDefined27.Text = "User Defined #27:"
        Me.lblUserDefined27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserDefined14
        '
        Me.lblUserDefined14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefined14.Location = New System.Drawing.Point(11, 429)
        Me.lblUserDefined14.Name = "lblUserDefined14"
        Me.lblUserDefined14.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefined14.TabIndex = 1643
        Me.lblUserDefined14.Text = "User Defined #14:"
        Me.lblUserDefined14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserDefined28
        '
        Me.lblUserDefined28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefined28.Location = New System.Drawing.Point(331, 399)
        Me.lblUserDefined28.Name = "lblUserDefined28"
        Me.lblUserDefined28.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefined28.TabIndex = 1657
        Me.lblUserDefined28.Text = "User Defined #28:"
        Me.lblUserDefined28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserDefined13
        '
        Me.lblUserDefined13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefined13.Location = New System.Drawing.Point(11, 399)
        Me.lblUserDefined13.Name = "lblUserDefined13"
        Me.lblUserDefined13.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefined13.TabIndex = 1644
        Me.lblUserDefined13.Text = "User Defined #13:"
        Me.lblUserDefined13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserDefined26
        '
        Me.lblUserDefined26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefined26.Location = New System.Drawing.Point(331, 339)
        Me.lblUserDefined26.Name = "lblUserDefined26"
        Me.lblUserDefined26.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefined26.TabIndex = 1656
        Me.lblUserDefined26.Text = "User Defined #26:"
        Me.lblUserDefined26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserDefined15
        '
        Me.lblUserDefined15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefined15.Location = New System.Drawing.Point(11, 459)
        Me.lblUserDefined15.Name = "lblUserDefined15"
        Me.lblUserDefined15.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefined15.TabIndex = 1645
        Me.lblUserDefined15.Text = "User Defined #15:"
        Me.lblUserDefined15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUserDefined21
        '
        Me.txtUserDefined21.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefined21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefined21.Location = New System.Drawing.Point(441, 184)
        Me.txtUserDefined21.MaxLength = 20
        Me.txtUserDefined21.Name = "txtUserDefined21"
        Me.txtUserDefined21.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefined21.TabIndex = 20
        '
        'lblUserDefined11
        '
        Me.lblUserDefined11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefined11.Location = New System.Drawing.Point(11, 339)
        Me.lblUserDefined11.Name = "lblUserDefined11"
        Me.lblUserDefined11.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefined11.TabIndex = 1646
        Me.lblUserDefined11.Text = "User Defined #11:"
        Me.lblUserDefined11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUserDefined22
        '
        Me.txtUserDefined22.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefined22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefined22.Location = New System.Drawing.Point(441, 214)
        Me.txtUserDefined22.MaxLength = 20
        Me.txtUserDefined22.Name = "txtUserDefined22"
        Me.txtUserDefined22.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefined22.TabIndex = 21
        '
        'lblUserDefined10
        '
        Me.lblUserDefined10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefined10.Location = New System.Drawing.Point(11, 309)
        Me.lblUserDefined10.Name = "lblUserDefined10"
        Me.lblUserDefined10.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefined10.TabIndex = 1647
        Me.lblUserDefined10.Text = "User Defined #10:"
        Me.lblUserDefined10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUserDefined29
        '
        Me.txtUserDefined29.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefined29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefined29.Location = New System.Drawing.Point(441, 424)
        Me.txtUserDefined29.MaxLength = 20
        Me.txtUserDefined29.Name = "txtUserDefined29"
        Me.txtUserDefined29.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefined29.TabIndex = 28
        '
        'lblUserDefined9
        '
        Me.lblUserDefined9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefined9.Location = New System.Drawing.Point(11, 279)
        Me.lblUserDefined9.Name = "lblUserDefined9"
        Me.lblUserDefined9.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefined9.TabIndex = 1648
        Me.lblUserDefined9.Text = "User Defined #9:"
        Me.lblUserDefined9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUserDefined18
        '
        Me.txtUserDefined18.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefined18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefined18.Location = New System.Drawing.Point(441, 94)
        Me.txtUserDefined18.MaxLength = 20
        Me.txtUserDefined18.Name = "txtUserDefined18"
        Me.txtUserDefined18.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefined18.TabIndex = 17
        '
        'lblUserDefined8
        '
        Me.lblUserDefined8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefined8.Location = New System.Drawing.Point(11, 249)
        Me.lblUserDefined8.Name = "lblUserDefined8"
        Me.lblUserDefined8.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefined8.TabIndex = 1649
        Me.lblUserDefined8.Text = "User Defined #8:"
        Me.lblUserDefined8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUserDefined19
        '
        Me.txtUserDefined19.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefined19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefined19.Location = New System.Drawing.Point(441, 124)
        Me.txtUserDefined19.MaxLength = 20
        Me.txtUserDefined19.Name = "txtUserDefined19"
        Me.txtUserDefined19.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefined19.TabIndex = 18
        '
        'lblUserDefined7
        '
        Me.lblUserDefined7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefined7.Location = New System.Drawing.Point(11, 219)
        Me.lblUserDefined7.Name = "lblUserDefined7"
        Me.lblUserDefined7.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefined7.TabIndex = 1650
        Me.lblUserDefined7.Text = "User Defined #7:"
        Me.lblUserDefined7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUserDefined23
        '
        Me.txtUserDefined23.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefined23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefined23.Location = New System.Drawing.Point(441, 244)
        Me.txtUserDefined23.MaxLength = 20
        Me.txtUserDefined23.Name = "txtUserDefined23"
        Me.txtUserDefined23.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefined23.TabIndex = 22
        '
        'lblUserDefined6
        '
        Me.lblUserDefined6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefined6.Location = New System.Drawing.Point(11, 189)
        Me.lblUserDefined6.Name = "lblUserDefined6"
        Me.lblUserDefined6.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefined6.TabIndex = 1651
        Me.lblUserDefined6.Text = "User Defined #6:"
        Me.lblUserDefined6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUserDefined24
        '
        Me.txtUserDefined24.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefined24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefined24.Location = New System.Drawing.Point(441, 274)
        Me.txtUserDefined24.MaxLength = 20
        Me.txtUserDefined24.Name = "txtUserDefined24"
        Me.txtUserDefined24.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefined24.TabIndex = 23
        '
        'lblUserDefined5
        '
        Me.lblUserDefined5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefined5.Location = New System.Drawing.Point(11, 159)
        Me.lblUserDefined5.Name = "lblUserDefined5"
        Me.lblUserDefined5.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefined5.TabIndex = 1652
        Me.lblUserDefined5.Text = "User Defined #5:"
        Me.lblUserDefined5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUserDefined25
        '
        Me.txtUserDefined25.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefined25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefined25.Location = New System.Drawing.Point(441, 304)
        Me.txtUserDefined25.MaxLength = 20
        Me.txtUserDefined25.Name = "txtUserDefined25"
        Me.txtUserDefined25.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefined25.TabIndex = 24
        '
        'lblUserDefined4
        '
        Me.lblUserDefined4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefined4.Location = New System.Drawing.Point(11, 129)
        Me.lblUserDefined4.Name = "lblUserDefined4"
        Me.lblUserDefined4.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefined4.TabIndex = 1653
        Me.lblUserDefined4.Text = "User Defined #4:"
        Me.lblUserDefined4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUserDefined26
        '
        Me.txtUserDefined26.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefined26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefined26.Location = New System.Drawing.Point(441, 334)
        Me.txtUserDefined26.MaxLength = 20
        Me.txtUserDefined26.Name = "txtUserDefined26"
        Me.txtUserDefined26.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefined26.TabIndex = 25
        '
        'lblUserDefined3
        '
        Me.lblUserDefined3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefined3.Location = New System.Drawing.Point(11, 99)
        Me.lblUserDefined3.Name = "lblUserDefined3"
        Me.lblUserDefined3.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefined3.TabIndex = 1654
        Me.lblUserDefined3.Text = "User Defined #3:"
        Me.lblUserDefined3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUserDefined27
        '
        Me.txtUserDefined27.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefined27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefined27.Location = New System.Drawing.Point(441, 364)
        Me.txtUserDefined27.MaxLength = 20
        Me.txtUserDefined27.Name = "txtUserDefined27"
        Me.txtUserDefined27.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefined27.TabIndex = 26
        '
        'lblUserDefined
        '
        Me.lblUserDefined.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefined.Location = New System.Drawing.Point(11, 69)
        Me.lblUserDefined.Name = "lblUserDefined"
        Me.lblUserDefined.Size = New System.Drawing.Size(107, 13)
        Me.lblUserDefined.TabIndex = 1655
        Me.lblUserDefined.Text = "User Defined #2:"
        Me.lblUserDefined.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUserDefined20
        '
        Me.txtUserDefined20.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefined20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefined20.Location = New System.Drawing.Point(441, 154)
        Me.txtUserDefined20.MaxLength = 20
        Me.txtUserDefined20.Name = "txtUserDefined20"
        Me.txtUserDefined20.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefined20.TabIndex = 19
        '
        'txtUserDefined28
        '
        Me.txtUserDefined28.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefined28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefined28.Location = New System.Drawing.Point(441, 394)
        Me.txtUserDefined28.MaxLength = 20
        Me.txtUserDefined28.Name = "txtUserDefined28"
        Me.txtUserDefined28.Size = New System.Drawing.Size(170, 22)
        Me.txtUserDefined28.TabIndex = 27
        '
        'Label339
        '
        Me.Label339.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label339.ForeColor = System.Drawing.Color.Red
        Me.Label339.Location = New System.Drawing.Point(1, 239)
        Me.Label339.Name = "Label339"
        Me.Label339.Size = New System.Drawing.Size(974, 30)
        Me.Label339.TabIndex = 1677
        Me.Label339.Text = "You Need an Internet Connection to Use This Feature!"
        Me.Label339.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabUserDefined2
        '
        Me.TabUserDefined2.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabUserDefined2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabUserDefined2.Controls.Add(Me.Panel37)
        Me.TabUserDefined2.Location = New System.Drawing.Point(4, 109)
        Me.TabUserDefined2.Name = "TabUserDefined2"
        Me.TabUserDefined2.Size = New System.Drawing.Size(976, 502)
        Me.TabUserDefined2.TabIndex = 21
        Me.TabUserDefined2.Text = "  User Defined Fields 2  "
        Me.TabUserDefined2.UseVisualStyleBackColor = True
        '
        'Panel37
        '
        Me.Panel37.BackColor = System.Drawing.Color.Transparent
        Me.Panel37.BackgroundImage = My.Resources.Resources.lgrey016
        Me.Panel37.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel37.Controls.Add(Me.Label68)
        Me.Panel37.Controls.Add(Me.Label149)
        Me.Panel37.Controls.Add(Me.Label150)
        Me.Panel37.Controls.Add(Me.txtUserDefinedG1)
        Me.Panel37.Controls.Add(Me.txtUserDefinedG6)
        Me.Panel37.Controls.Add(Me.txtUserDefinedG5)
        Me.Panel37.Controls.Add(Me.txtUserDefinedG4)
        Me.Panel37.Controls.Add(Me.txtUserDefinedG3)
        Me.Panel37.Controls.Add(Me.txtUserDefinedG2)
        Me.Panel37.Controls.Add(Me.txtUserDefinedG8)
        Me.Panel37.Controls.Add(Me.txtUserDefinedG7)
        Me.Panel37.Controls.Add(Me.Label151)
        Me.Panel37.Controls.Add(Me.Label154)
        Me.Panel37.Controls.Add(Me.Label158)
        Me.Panel37.Controls.Add(Me.Label160)
        Me.Panel37.Controls.Add(Me.Label161)
        Me.Panel37.Controls.Add(Me.Label162)
        Me.Panel37.Controls.Add(Me.Label205)
        Me.Panel37.Controls.Add(Me.Label206)
        Me.Panel37.Controls.Add(Me.Label378)
        Me.Panel37.Controls.Add(Me.txtUserDefinedName1)
        Me.Panel37.Controls.Add(Me.Label155)
        Me.Panel37.Controls.Add(Me.Label377)
        Me.Panel37.Controls.Add(Me.Label156)
        Me.Panel37.Controls.Add(Me.txtUserDefinedName2)
        Me.Panel37.Controls.Add(Me.txtUserDefinedD1)
        Me.Panel37.Controls.Add(Me.Label376)
        Me.Panel37.Controls.Add(Me.Label157)
        Me.Panel37.Controls.Add(Me.txtUserDefinedName3)
        Me.Panel37.Controls.Add(Me.Label375)
        Me.Panel37.Controls.Add(Me.txtUserDefinedD6)
        Me.Panel37.Controls.Add(Me.Label372)
        Me.Panel37.Controls.Add(Me.txtUserDefinedD10)
        Me.Panel37.Controls.Add(Me.Label374)
        Me.Panel37.Controls.Add(Me.txtUserDefinedD9)
        Me.Panel37.Controls.Add(Me.Panel40)
        Me.Panel37.Controls.Add(Me.txtUserDefinedD5)
        Me.Panel37.Controls.Add(Me.Label373)
        Me.Panel37.Controls.Add(Me.txtUserDefinedD4)
        Me.Panel37.Controls.Add(Me.Label371)
        Me.Panel37.Controls.Add(Me.txtUserDefinedD3)
        Me.Panel37.Controls.Add(Me.Panel43)
        Me.Panel37.Controls.Add(Me.txtUserDefinedD2)
        Me.Panel37.Controls.Add(Me.Label349)
        Me.Panel37.Controls.Add(Me.txtUserDefinedD8)
        Me.Panel37.Controls.Add(Me.Panel42)
        Me.Panel37.Controls.Add(Me.txtUserDefinedD7)
        Me.Panel37.Controls.Add(Me.lblUserDefinedD1)
        Me.Panel37.Controls.Add(Me.lblUserDefinedD10)
    End Sub
End Class
