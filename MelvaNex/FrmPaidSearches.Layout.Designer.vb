Partial Class FrmPaidSearches
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPaidSearches))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.lstDB = New System.Windows.Forms.ListBox()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.chkNoUsePaidList = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.txtBalanceDue = New System.Windows.Forms.TextBox()
        Me.cmdSeeWaterfall = New System.Windows.Forms.Button()
        Me.chkNeedAddress = New System.Windows.Forms.CheckBox()
        Me.cmdSeeNotes = New System.Windows.Forms.Button()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.cmdFinalizeLocate = New System.Windows.Forms.Button()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.chkDoCollection = New System.Windows.Forms.CheckBox()
        Me.chkDoJudgment = New System.Windows.Forms.CheckBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rdoTypeSkip = New System.Windows.Forms.RadioButton()
        Me.rdoTypeBank = New System.Windows.Forms.RadioButton()
        Me.rdoTypePOE = New System.Windows.Forms.RadioButton()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.txtMinNumber = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.txtDaysOnList = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtExtraName = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.txtExtraNumber = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.chkNeedSSN = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Line6 = New System.Windows.Forms.Label()
        Me.chkNoUseOnOther = New System.Windows.Forms.CheckBox()
        Me.cmdRemoveField = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.txtNumberOnList = New System.Windows.Forms.TextBox()
        Me.cmdPopulateLocate = New System.Windows.Forms.Button()
        Me.cmdSaveLocate = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtNumberofdays = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtLocateName = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmdMoveDown = New System.Windows.Forms.Button()
        Me.lstMyFieldName = New System.Windows.Forms.ListBox()
        Me.cmdMoveUp = New System.Windows.Forms.Button()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.lstAvailableName = New System.Windows.Forms.ListBox()
        Me.txtRename = New System.Windows.Forms.TextBox()
        Me.cmdRename = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lstPOELocateList = New System.Windows.Forms.ListBox()
        Me.cmdDeleteLocate = New System.Windows.Forms.Button()
        Me.cmdNewLocate = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.lblPanelLabel = New System.Windows.Forms.Label()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.cmdCloseNotes = New System.Windows.Forms.Button()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtRemarks = New System.Windows.Forms.RichTextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.cmdRemoveWaterfall = New System.Windows.Forms.Button()
        Me.lstWaterfallIDs = New System.Windows.Forms.ListBox()
        Me.cboPOELocatePullDown = New System.Windows.Forms.ComboBox()
        Me.lstWaterfallNames = New System.Windows.Forms.ListBox()
        Me.cmdCloseWaterfall = New System.Windows.Forms.Button()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Cyan
        Me.Panel1.Controls.Add(Me.Label60)
        Me.Panel1.Controls.Add(Me.lstDB)
        Me.Panel1.Location = New System.Drawing.Point(391, 344)
        Me.Panel1.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(478, 194)
        Me.Panel1.TabIndex = 1569
        Me.Panel1.Visible = False
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(10, 21)
        Me.Label60.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(458, 39)
        Me.Label60.TabIndex = 182
        Me.Label60.Text = "Select which database you want to import into:"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstDB
        '
        Me.lstDB.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstDB.FormattingEnabled = True
        Me.lstDB.ItemHeight = 17
        Me.lstDB.Location = New System.Drawing.Point(36, 66)
        Me.lstDB.Margin = New System.Windows.Forms.Padding(4)
        Me.lstDB.Name = "lstDB"
        Me.lstDB.Size = New System.Drawing.Size(404, 89)
        Me.lstDB.TabIndex = 137
        Me.lstDB.TabStop = False
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(1064, 39)
        Me.cmdExit.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(154, 61)
        Me.cmdExit.TabIndex = 1570
        Me.cmdExit.TabStop = False
        Me.cmdExit.Text = "Close"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'chkNoUsePaidList
        '
        Me.chkNoUsePaidList.AutoSize = True
        Me.chkNoUsePaidList.BackColor = System.Drawing.Color.Transparent
        Me.chkNoUsePaidList.Checked = True
        Me.chkNoUsePaidList.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkNoUsePaidList.Enabled = False
        Me.chkNoUsePaidList.Location = New System.Drawing.Point(12, 334)
        Me.chkNoUsePaidList.Margin = New System.Windows.Forms.Padding(4)
        Me.chkNoUsePaidList.Name = "chkNoUsePaidList"
        Me.chkNoUsePaidList.Size = New System.Drawing.Size(438, 21)
        Me.chkNoUsePaidList.TabIndex = 1572
        Me.chkNoUsePaidList.TabStop = False
        Me.chkNoUsePaidList.Text = "Do Not Include Debtors on Paid Results Screen (Recommended)"
        Me.chkNoUsePaidList.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.SystemColors.GradientActiveCaption
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label37)
        Me.Panel2.Controls.Add(Me.txtBalanceDue)
        Me.Panel2.Controls.Add(Me.cmdSeeWaterfall)
        Me.Panel2.Controls.Add(Me.chkNeedAddress)
        Me.Panel2.Controls.Add(Me.cmdSeeNotes)
        Me.Panel2.Controls.Add(Me.Label42)
        Me.Panel2.Controls.Add(Me.Label32)
        Me.Panel2.Controls.Add(Me.cmdFinalizeLocate)
        Me.Panel2.Controls.Add(Me.Label30)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.Label22)
        Me.Panel2.Controls.Add(Me.Label21)
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.chkDoCollection)
        Me.Panel2.Controls.Add(Me.chkDoJudgment)
        Me.Panel2.Controls.Add(Me.GroupBox1)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.txtMinNumber)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.txtDaysOnList)
        Me.Panel2.Controls.Add(Me.Label17)
        Me.Panel2.Controls.Add(Me.txtExtraName)
        Me.Panel2.Controls.Add(Me.Label16)
        Me.Panel2.Controls.Add(Me.txtExtraNumber)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.Label14)
        Me.Panel2.Controls.Add(Me.chkNeedSSN)
        Me.Panel2.Controls.Add(Me.Label13)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Controls.Add(Me.Line6)
        Me.Panel2.Controls.Add(Me.chkNoUseOnOther)
        Me.Panel2.Controls.Add(Me.cmdRemoveField)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.txtNumberOnList)
        Me.Panel2.Controls.Add(Me.cmdPopulateLocate)
        Me.Panel2.Controls.Add(Me.cmdSaveLocate)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.txtNumberofdays)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.txtLocateName)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.chkNoUsePaidList)
        Me.Panel2.Controls.Add(Me.cmdMoveDown)
        Me.Panel2.Controls.Add(Me.lstMyFieldName)
        Me.Panel2.Controls.Add(Me.cmdMoveUp)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Controls.Add(Me.Label27)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.lstAvailableName)
        Me.Panel2.Controls.Add(Me.txtRename)
        Me.Panel2.Controls.Add(Me.cmdRename)
        Me.Panel2.Location = New System.Drawing.Point(12, 348)
        Me.Panel2.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(1232, 520)
        Me.Panel2.TabIndex = 1576
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.Label37.Location = New System.Drawing.Point(86, 305)
        Me.Label37.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(173, 17)
        Me.Label37.TabIndex = 1634
        Me.Label37.Text = "Minimum Account Balance"
        Me.Label37.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtBalanceDue
        '
        Me.txtBalanceDue.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtBalanceDue.Enabled = False
        Me.txtBalanceDue.Location = New System.Drawing.Point(12, 302)
        Me.txtBalanceDue.Margin = New System.Windows.Forms.Padding(4)
        Me.txtBalanceDue.MaxLength = 7
        Me.txtBalanceDue.Name = "txtBalanceDue"
        Me.txtBalanceDue.Size = New System.Drawing.Size(65, 22)
        Me.txtBalanceDue.TabIndex = 5
        Me.txtBalanceDue.Text = "$0.00"
        Me.txtBalanceDue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdSeeWaterfall
        '
        Me.cmdSeeWaterfall.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSeeWaterfall.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSeeWaterfall.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSeeWaterfall.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSeeWaterfall.Location = New System.Drawing.Point(330, 69)
        Me.cmdSeeWaterfall.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdSeeWaterfall.Name = "cmdSeeWaterfall"
        Me.cmdSeeWaterfall.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSeeWaterfall.Size = New System.Drawing.Size(154, 58)
        Me.cmdSeeWaterfall.TabIndex = 1632
        Me.cmdSeeWaterfall.TabStop = False
        Me.cmdSeeWaterfall.Text = "See Waterfall Prerequisites"
        Me.cmdSeeWaterfall.UseVisualStyleBackColor = True
        '
        'chkNeedAddress
        '
        Me.chkNeedAddress.AutoSize = True
        Me.chkNeedAddress.BackColor = System.Drawing.Color.Transparent
        Me.chkNeedAddress.Enabled = False
        Me.chkNeedAddress.Location = New System.Drawing.Point(155, 396)
        Me.chkNeedAddress.Margin = New System.Windows.Forms.Padding(4)
        Me.chkNeedAddress.Name = "chkNeedAddress"
        Me.chkNeedAddress.Size = New System.Drawing.Size(143, 21)
        Me.chkNeedAddress.TabIndex = 1631
        Me.chkNeedAddress.TabStop = False
        Me.chkNeedAddress.Text = "Requires Address"
        Me.chkNeedAddress.UseVisualStyleBackColor = False
        '
        'cmdSeeNotes
        '
        Me.cmdSeeNotes.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSeeNotes.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSeeNotes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSeeNotes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSeeNotes.Location = New System.Drawing.Point(330, 15)
        Me.cmdSeeNotes.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdSeeNotes.Name = "cmdSeeNotes"
        Me.cmdSeeNotes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSeeNotes.Size = New System.Drawing.Size(154, 31)
        Me.cmdSeeNotes.TabIndex = 1630
        Me.cmdSeeNotes.TabStop = False
        Me.cmdSeeNotes.Text = "See Notes"
        Me.cmdSeeNotes.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Red
        Me.Label42.Location = New System.Drawing.Point(994, 450)
        Me.Label42.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(182, 20)
        Me.Label42.TabIndex = 1629
        Me.Label42.Text = "Finalize Your Locate"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Red
        Me.Label32.Location = New System.Drawing.Point(742, 450)
        Me.Label32.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(189, 20)
        Me.Label32.TabIndex = 1628
        Me.Label32.Text = "Populate Your Locate"
        '
        'cmdFinalizeLocate
        '
        Me.cmdFinalizeLocate.Enabled = False
        Me.cmdFinalizeLocate.Location = New System.Drawing.Point(994, 478)
        Me.cmdFinalizeLocate.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdFinalizeLocate.Name = "cmdFinalizeLocate"
        Me.cmdFinalizeLocate.Size = New System.Drawing.Size(196, 29)
        Me.cmdFinalizeLocate.TabIndex = 1627
        Me.cmdFinalizeLocate.TabStop = False
        Me.cmdFinalizeLocate.Text = "Finalize Locate"
        Me.cmdFinalizeLocate.UseVisualStyleBackColor = True
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Red
        Me.Label30.Location = New System.Drawing.Point(545, 450)
        Me.Label30.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(157, 20)
        Me.Label30.TabIndex = 1626
        Me.Label30.Text = "Save Your Locate"
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label29.Location = New System.Drawing.Point(539, 434)
        Me.Label29.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(680, 2)
        Me.Label29.TabIndex = 1625
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label4.Location = New System.Drawing.Point(531, 12)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(5, 500)
        Me.Label4.TabIndex = 1619
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label23.Location = New System.Drawing.Point(12, 452)
        Me.Label23.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(412, 2)
        Me.Label23.TabIndex = 1618
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label22.Location = New System.Drawing.Point(12, 421)
        Me.Label22.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(412, 2)
        Me.Label22.TabIndex = 1617
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label21.Location = New System.Drawing.Point(12, 261)
        Me.Label21.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(412, 2)
        Me.Label21.TabIndex = 1616
        '
        'Label20
        '
        Me.Label20.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label20.Location = New System.Drawing.Point(12, 129)
        Me.Label20.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(412, 2)
        Me.Label20.TabIndex = 1615
        '
        'chkDoCollection
        '
        Me.chkDoCollection.AutoSize = True
        Me.chkDoCollection.BackColor = System.Drawing.Color.Transparent
        Me.chkDoCollection.Enabled = False
        Me.chkDoCollection.Location = New System.Drawing.Point(240, 428)
        Me.chkDoCollection.Margin = New System.Windows.Forms.Padding(4)
        Me.chkDoCollection.Name = "chkDoCollection"
        Me.chkDoCollection.Size = New System.Drawing.Size(196, 21)
        Me.chkDoCollection.TabIndex = 1614
        Me.chkDoCollection.TabStop = False
        Me.chkDoCollection.Text = "Do for Collection Accounts"
        Me.chkDoCollection.UseVisualStyleBackColor = False
        '
        'chkDoJudgment
        '
        Me.chkDoJudgment.AutoSize = True
        Me.chkDoJudgment.BackColor = System.Drawing.Color.Transparent
        Me.chkDoJudgment.Enabled = False
        Me.chkDoJudgment.Location = New System.Drawing.Point(12, 428)
        Me.chkDoJudgment.Margin = New System.Windows.Forms.Padding(4)
        Me.chkDoJudgment.Name = "chkDoJudgment"
        Me.chkDoJudgment.Size = New System.Drawing.Size(197, 21)
        Me.chkDoJudgment.TabIndex = 1613
        Me.chkDoJudgment.TabStop = False
        Me.chkDoJudgment.Text = "Do for Judgment Accounts"
        Me.chkDoJudgment.UseVisualStyleBackColor = False
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdoTypeSkip)
        Me.GroupBox1.Controls.Add(Me.rdoTypeBank)
        Me.GroupBox1.Controls.Add(Me.rdoTypePOE)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 70)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(295, 55)
        Me.GroupBox1.TabIndex = 1612
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Type of Locate"
        '
        'rdoTypeSkip
        '
        Me.rdoTypeSkip.AutoSize = True
        Me.rdoTypeSkip.Enabled = False
        Me.rdoTypeSkip.Location = New System.Drawing.Point(188, 25)
        Me.rdoTypeSkip.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoTypeSkip.Name = "rdoTypeSkip"
        Me.rdoTypeSkip.Size = New System.Drawing.Size(88, 21)
        Me.rdoTypeSkip.TabIndex = 2
        Me.rdoTypeSkip.Text = "Skiptrace"
        Me.rdoTypeSkip.UseVisualStyleBackColor = True
        '
        'rdoTypeBank
        '
        Me.rdoTypeBank.AutoSize = True
        Me.rdoTypeBank.Enabled = False
        Me.rdoTypeBank.Location = New System.Drawing.Point(100, 25)
        Me.rdoTypeBank.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoTypeBank.Name = "rdoTypeBank"
        Me.rdoTypeBank.Size = New System.Drawing.Size(61, 21)
        Me.rdoTypeBank.TabIndex = 1
        Me.rdoTypeBank.Text = "Bank"
        Me.rdoTypeBank.UseVisualStyleBackColor = True
        '
        'rdoTypePOE
        '
        Me.rdoTypePOE.AutoSize = True
        Me.rdoTypePOE.Enabled = False
        Me.rdoTypePOE.Location = New System.Drawing.Point(12, 25)
        Me.rdoTypePOE.Margin = New System.Windows.Forms.Padding(4)
        Me.rdoTypePOE.Name = "rdoTypePOE"
        Me.rdoTypePOE.Size = New System.Drawing.Size(58, 21)
        Me.rdoTypePOE.TabIndex = 0
        Me.rdoTypePOE.Text = "POE"
        Me.rdoTypePOE.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Location = New System.Drawing.Point(75, 271)
        Me.Label19.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(368, 17)
        Me.Label19.TabIndex = 1611
        Me.Label19.Text = "Minimum Number of Debtors for This Locate: (Defaults 1)"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtMinNumber
        '
        Me.txtMinNumber.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtMinNumber.Enabled = False
        Me.txtMinNumber.Location = New System.Drawing.Point(12, 268)
        Me.txtMinNumber.Margin = New System.Windows.Forms.Padding(4)
        Me.txtMinNumber.MaxLength = 5
        Me.txtMinNumber.Name = "txtMinNumber"
        Me.txtMinNumber.Size = New System.Drawing.Size(54, 22)
        Me.txtMinNumber.TabIndex = 4
        Me.txtMinNumber.Text = "1"
        Me.txtMinNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Location = New System.Drawing.Point(151, 202)
        Me.Label18.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(382, 17)
        Me.Label18.TabIndex = 1609
        Me.Label18.Text = "Number of Days That This Locate Will be Active at Provider"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDaysOnList
        '
        Me.txtDaysOnList.Enabled = False
        Me.txtDaysOnList.Location = New System.Drawing.Point(89, 198)
        Me.txtDaysOnList.Margin = New System.Windows.Forms.Padding(4)
        Me.txtDaysOnList.MaxLength = 4
        Me.txtDaysOnList.Name = "txtDaysOnList"
        Me.txtDaysOnList.Size = New System.Drawing.Size(54, 22)
        Me.txtDaysOnList.TabIndex = 2
        Me.txtDaysOnList.Text = "0"
        Me.txtDaysOnList.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Location = New System.Drawing.Point(212, 485)
        Me.Label17.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(324, 17)
        Me.Label17.TabIndex = 1607
        Me.Label17.Text = "Name For ""Extra"" Fields (They Will be 1, 2, 3, etc):"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtExtraName
        '
        Me.txtExtraName.Enabled = False
        Me.txtExtraName.Location = New System.Drawing.Point(75, 481)
        Me.txtExtraName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtExtraName.MaxLength = 15
        Me.txtExtraName.Name = "txtExtraName"
        Me.txtExtraName.Size = New System.Drawing.Size(130, 22)
        Me.txtExtraName.TabIndex = 7
        Me.txtExtraName.Tag = " "
        Me.txtExtraName.Text = "Extra"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(12, 459)
        Me.Label16.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(421, 17)
        Me.Label16.TabIndex = 1605
        Me.Label16.Text = "Number of ""Extra"" Blank Fields  For The Spreadsheet (Defaults 0)"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtExtraNumber
        '
        Me.txtExtraNumber.Enabled = False
        Me.txtExtraNumber.Location = New System.Drawing.Point(12, 481)
        Me.txtExtraNumber.Margin = New System.Windows.Forms.Padding(4)
        Me.txtExtraNumber.MaxLength = 2
        Me.txtExtraNumber.Name = "txtExtraNumber"
        Me.txtExtraNumber.Size = New System.Drawing.Size(54, 22)
        Me.txtExtraNumber.TabIndex = 6
        Me.txtExtraNumber.Text = "0"
        Me.txtExtraNumber.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label15.Location = New System.Drawing.Point(12, 390)
        Me.Label15.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(412, 2)
        Me.Label15.TabIndex = 1603
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label14.Location = New System.Drawing.Point(12, 359)
        Me.Label14.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(412, 2)
        Me.Label14.TabIndex = 1602
        '
        'chkNeedSSN
        '
        Me.chkNeedSSN.AutoSize = True
        Me.chkNeedSSN.BackColor = System.Drawing.Color.Transparent
        Me.chkNeedSSN.Enabled = False
        Me.chkNeedSSN.Location = New System.Drawing.Point(12, 396)
        Me.chkNeedSSN.Margin = New System.Windows.Forms.Padding(4)
        Me.chkNeedSSN.Name = "chkNeedSSN"
        Me.chkNeedSSN.Size = New System.Drawing.Size(119, 21)
        Me.chkNeedSSN.TabIndex = 1601
        Me.chkNeedSSN.TabStop = False
        Me.chkNeedSSN.Text = "Requires SSN"
        Me.chkNeedSSN.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label13.Location = New System.Drawing.Point(12, 328)
        Me.Label13.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(412, 2)
        Me.Label13.TabIndex = 1594
        '
        'Label12
        '
        Me.Label12.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label12.Location = New System.Drawing.Point(12, 296)
        Me.Label12.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(412, 2)
        Me.Label12.TabIndex = 1594
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(12, 226)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(412, 2)
        Me.Label1.TabIndex = 1594
        '
        'Line6
        '
        Me.Line6.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line6.Location = New System.Drawing.Point(12, 64)
        Me.Line6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Line6.Name = "Line6"
        Me.Line6.Size = New System.Drawing.Size(412, 2)
        Me.Line6.TabIndex = 1593
        '
        'chkNoUseOnOther
        '
        Me.chkNoUseOnOther.AutoSize = True
        Me.chkNoUseOnOther.BackColor = System.Drawing.Color.Transparent
        Me.chkNoUseOnOther.Checked = True
        Me.chkNoUseOnOther.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkNoUseOnOther.Enabled = False
        Me.chkNoUseOnOther.Location = New System.Drawing.Point(12, 365)
        Me.chkNoUseOnOther.Margin = New System.Windows.Forms.Padding(4)
        Me.chkNoUseOnOther.Name = "chkNoUseOnOther"
        Me.chkNoUseOnOther.Size = New System.Drawing.Size(444, 21)
        Me.chkNoUseOnOther.TabIndex = 1600
        Me.chkNoUseOnOther.TabStop = False
        Me.chkNoUseOnOther.Text = "Do Not Include Debtors if on Another Locate List (Recommended)"
        Me.chkNoUseOnOther.UseVisualStyleBackColor = False
        '
        'cmdRemoveField
        '
        Me.cmdRemoveField.Enabled = False
        Me.cmdRemoveField.Location = New System.Drawing.Point(1012, 401)
        Me.cmdRemoveField.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdRemoveField.Name = "cmdRemoveField"
        Me.cmdRemoveField.Size = New System.Drawing.Size(114, 29)
        Me.cmdRemoveField.TabIndex = 1599
        Me.cmdRemoveField.TabStop = False
        Me.cmdRemoveField.Text = "Remove Field"
        Me.cmdRemoveField.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(75, 238)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(389, 17)
        Me.Label11.TabIndex = 1596
        Me.Label11.Text = "Number of Debtors for This Locate: Use 999 For all Debtors."
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumberOnList
        '
        Me.txtNumberOnList.Enabled = False
        Me.txtNumberOnList.Location = New System.Drawing.Point(12, 232)
        Me.txtNumberOnList.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNumberOnList.MaxLength = 5
        Me.txtNumberOnList.Name = "txtNumberOnList"
        Me.txtNumberOnList.Size = New System.Drawing.Size(54, 22)
        Me.txtNumberOnList.TabIndex = 3
        Me.txtNumberOnList.Text = "1"
        Me.txtNumberOnList.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdPopulateLocate
        '
        Me.cmdPopulateLocate.Enabled = False
        Me.cmdPopulateLocate.Location = New System.Drawing.Point(742, 478)
        Me.cmdPopulateLocate.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdPopulateLocate.Name = "cmdPopulateLocate"
        Me.cmdPopulateLocate.Size = New System.Drawing.Size(196, 29)
        Me.cmdPopulateLocate.TabIndex = 1591
        Me.cmdPopulateLocate.TabStop = False
        Me.cmdPopulateLocate.Text = "Populate Locate"
        Me.cmdPopulateLocate.UseVisualStyleBackColor = True
        '
        'cmdSaveLocate
        '
        Me.cmdSaveLocate.Enabled = False
        Me.cmdSaveLocate.Location = New System.Drawing.Point(545, 478)
        Me.cmdSaveLocate.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdSaveLocate.Name = "cmdSaveLocate"
        Me.cmdSaveLocate.Size = New System.Drawing.Size(164, 29)
        Me.cmdSaveLocate.TabIndex = 1590
        Me.cmdSaveLocate.TabStop = False
        Me.cmdSaveLocate.Text = "Save Locate Settings"
        Me.cmdSaveLocate.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(12, 135)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(295, 56)
        Me.Label8.TabIndex = 1589
        Me.Label8.Text = "Number of Days Between Searches: (Defaults 0 - Concider Business Days For Those Th" &
    "at Have 30 Day Turnaround)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNumberofdays
        '
        Me.txtNumberofdays.Enabled = False
        Me.txtNumberofdays.Location = New System.Drawing.Point(12, 198)
        Me.txtNumberofdays.Margin = New System.Windows.Forms.Padding(4)
        Me.txtNumberofdays.MaxLength = 4
        Me.txtNumberofdays.Name = "txtNumberofdays"
        Me.txtNumberofdays.Size = New System.Drawing.Size(54, 22)
        Me.txtNumberofdays.TabIndex = 1
        Me.txtNumberofdays.Text = "0"
        Me.txtNumberofdays.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(12, 12)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(215, 17)
        Me.Label7.TabIndex = 1587
        Me.Label7.Text = "Name of this POE / Bank Locate:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtLocateName
        '
        Me.txtLocateName.Enabled = False
        Me.txtLocateName.Location = New System.Drawing.Point(12, 35)
        Me.txtLocateName.Margin = New System.Windows.Forms.Padding(4)
        Me.txtLocateName.MaxLength = 30
        Me.txtLocateName.Name = "txtLocateName"
        Me.txtLocateName.Size = New System.Drawing.Size(273, 22)
        Me.txtLocateName.TabIndex = 0
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(765, 271)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(229, 20)
        Me.Label6.TabIndex = 1585
        Me.Label6.Text = "Your Selected Data Fields"
        '
        'cmdMoveDown
        '
        Me.cmdMoveDown.Enabled = False
        Me.cmdMoveDown.Location = New System.Drawing.Point(1012, 334)
        Me.cmdMoveDown.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdMoveDown.Name = "cmdMoveDown"
        Me.cmdMoveDown.Size = New System.Drawing.Size(114, 29)
        Me.cmdMoveDown.TabIndex = 1579
        Me.cmdMoveDown.TabStop = False
        Me.cmdMoveDown.Text = "Move Down"
        Me.cmdMoveDown.UseVisualStyleBackColor = True
        '
        'lstMyFieldName
        '
        Me.lstMyFieldName.Enabled = False
        Me.lstMyFieldName.FormattingEnabled = True
        Me.lstMyFieldName.ItemHeight = 16
        Me.lstMyFieldName.Location = New System.Drawing.Point(765, 295)
        Me.lstMyFieldName.Margin = New System.Windows.Forms.Padding(4)
        Me.lstMyFieldName.Name = "lstMyFieldName"
        Me.lstMyFieldName.Size = New System.Drawing.Size(236, 132)
        Me.lstMyFieldName.TabIndex = 1577
        Me.lstMyFieldName.TabStop = False
        '
        'cmdMoveUp
        '
        Me.cmdMoveUp.Enabled = False
        Me.cmdMoveUp.Location = New System.Drawing.Point(1012, 295)
        Me.cmdMoveUp.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdMoveUp.Name = "cmdMoveUp"
        Me.cmdMoveUp.Size = New System.Drawing.Size(114, 29)
        Me.cmdMoveUp.TabIndex = 1578
        Me.cmdMoveUp.TabStop = False
        Me.cmdMoveUp.Text = "Move Up"
        Me.cmdMoveUp.UseVisualStyleBackColor = True
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label28.Location = New System.Drawing.Point(765, 259)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(454, 2)
        Me.Label28.TabIndex = 1624
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.White
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Navy
        Me.Label27.Location = New System.Drawing.Point(765, 12)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(454, 240)
        Me.Label27.TabIndex = 1623
        Me.Label27.Text = resources.GetString("Label27.Text")
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(545, 12)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(212, 20)
        Me.Label5.TabIndex = 1584
        Me.Label5.Text = "Available Data Fields"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(545, 34)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(212, 102)
        Me.Label10.TabIndex = 1594
        Me.Label10.Text = "Double Click to Add field to your data list (to the Right)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Single Click to Edit the Na" &
    "me of the Field"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstAvailableName
        '
        Me.lstAvailableName.Enabled = False
        Me.lstAvailableName.FormattingEnabled = True
        Me.lstAvailableName.ItemHeight = 16
        Me.lstAvailableName.Location = New System.Drawing.Point(545, 140)
        Me.lstAvailableName.Margin = New System.Windows.Forms.Padding(4)
        Me.lstAvailableName.Name = "lstAvailableName"
        Me.lstAvailableName.Size = New System.Drawing.Size(212, 212)
        Me.lstAvailableName.TabIndex = 1583
        Me.lstAvailableName.TabStop = False
        '
        'txtRename
        '
        Me.txtRename.Enabled = False
        Me.txtRename.Location = New System.Drawing.Point(545, 368)
        Me.txtRename.Margin = New System.Windows.Forms.Padding(4)
        Me.txtRename.MaxLength = 25
        Me.txtRename.Name = "txtRename"
        Me.txtRename.Size = New System.Drawing.Size(212, 22)
        Me.txtRename.TabIndex = 1597
        Me.txtRename.TabStop = False
        '
        'cmdRename
        '
        Me.cmdRename.Enabled = False
        Me.cmdRename.Location = New System.Drawing.Point(589, 401)
        Me.cmdRename.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdRename.Name = "cmdRename"
        Me.cmdRename.Size = New System.Drawing.Size(125, 29)
        Me.cmdRename.TabIndex = 1598
        Me.cmdRename.TabStop = False
        Me.cmdRename.Text = "Rename Field"
        Me.cmdRename.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(200, 12)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(832, 36)
        Me.Label2.TabIndex = 1580
        Me.Label2.Text = "Create Spreadsheets for POE, Bank, or Skiptrace Locates"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(391, 106)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(854, 20)
        Me.Label3.TabIndex = 1581
        Me.Label3.Text = "Step #1: Select an Existing POE / Bank Locate or Create a New One (Left of Screen)"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstPOELocateList
        '
        Me.lstPOELocateList.FormattingEnabled = True
        Me.lstPOELocateList.ItemHeight = 16
        Me.lstPOELocateList.Location = New System.Drawing.Point(12, 90)
        Me.lstPOELocateList.Margin = New System.Windows.Forms.Padding(4)
        Me.lstPOELocateList.Name = "lstPOELocateList"
        Me.lstPOELocateList.Size = New System.Drawing.Size(313, 244)
        Me.lstPOELocateList.Sorted = True
        Me.lstPOELocateList.TabIndex = 1582
        '
        'cmdDeleteLocate
        '
        Me.cmdDeleteLocate.Enabled = False
        Me.cmdDeleteLocate.Location = New System.Drawing.Point(150, 54)
        Me.cmdDeleteLocate.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdDeleteLocate.Name = "cmdDeleteLocate"
        Me.cmdDeleteLocate.Size = New System.Drawing.Size(176, 29)
        Me.cmdDeleteLocate.TabIndex = 1591
        Me.cmdDeleteLocate.Text = "Delete Selected Locate"
        Me.cmdDeleteLocate.UseVisualStyleBackColor = True
        '
        'cmdNewLocate
        '
        Me.cmdNewLocate.Location = New System.Drawing.Point(12, 54)
        Me.cmdNewLocate.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdNewLocate.Name = "cmdNewLocate"
        Me.cmdNewLocate.Size = New System.Drawing.Size(125, 29)
        Me.cmdNewLocate.TabIndex = 1592
        Me.cmdNewLocate.Text = "New Locate"
        Me.cmdNewLocate.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(391, 131)
        Me.Label24.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(854, 20)
        Me.Label24.TabIndex = 1620
        Me.Label24.Text = "Step #2: Select the Settings For Your Locate (Lower Left of Screen)"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(391, 156)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(854, 20)
        Me.Label25.TabIndex = 1621
        Me.Label25.Text = "Step #3: Select the Data Fields for Your Spreadsheet (Lower Right of Screen)"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(391, 181)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(854, 20)
        Me.Label26.TabIndex = 1622
        Me.Label26.Text = "Step #4: Save Your Locate Settings"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(391, 206)
        Me.Label31.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(854, 40)
        Me.Label31.TabIndex = 1623
        Me.Label31.Text = "Step #5: Populate Your Database Table With Locate Data (You Can Review the Data P" &
    "rior to Finalizing)"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(389, 251)
        Me.Label33.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(854, 40)
        Me.Label33.TabIndex = 1624
        Me.Label33.Text = "Step #6: Finalize Your Locate – This saves your debtors and dates of locates. Thi" &
    "s will prevent your debtors from being put on multiple locate lists (depending o" &
    "n your settings)"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(391, 296)
        Me.Label34.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(854, 40)
        Me.Label34.TabIndex = 1625
        Me.Label34.Text = "Step #7: Data Merge your Excel Spreadsheet to the ExportLocate Table in the Expor" &
    "tLocate Database located at: C:\DraraFen\ExportLocate.mdb"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.ProgressBar1)
        Me.Panel3.Controls.Add(Me.lblPanelLabel)
        Me.Panel3.Location = New System.Drawing.Point(391, 390)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(476, 99)
        Me.Panel3.TabIndex = 1626
        Me.Panel3.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(4, 51)
        Me.ProgressBar1.Margin = New System.Windows.Forms.Padding(4)
        Me.ProgressBar1.MarqueeAnimationSpeed = 1
        Me.ProgressBar1.Maximum = 50
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(462, 29)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 80
        '
        'lblPanelLabel
        '
        Me.lblPanelLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPanelLabel.Location = New System.Drawing.Point(4, 8)
        Me.lblPanelLabel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblPanelLabel.Name = "lblPanelLabel"
        Me.lblPanelLabel.Size = New System.Drawing.Size(462, 35)
        Me.lblPanelLabel.TabIndex = 78
        Me.lblPanelLabel.Text = "This can take a while. Please be patient ..."
        Me.lblPanelLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel4
        '
        Me.Panel4.BackgroundImage = My.Resources.Resources.lgrey016
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.cmdCloseNotes)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.txtRemarks)
        Me.Panel4.Location = New System.Drawing.Point(388, 54)
        Me.Panel4.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(649, 280)
        Me.Panel4.TabIndex = 1627
        Me.Panel4.Visible = False
        '
        'cmdCloseNotes
        '
        Me.cmdCloseNotes.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCloseNotes.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCloseNotes.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCloseNotes.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCloseNotes.Location = New System.Drawing.Point(405, 11)
        Me.cmdCloseNotes.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdCloseNotes.Name = "cmdCloseNotes"
        Me.cmdCloseNotes.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCloseNotes.Size = New System.Drawing.Size(154, 31)
        Me.cmdCloseNotes.TabIndex = 1582
        Me.cmdCloseNotes.TabStop = False
        Me.cmdCloseNotes.Text = "Close Notes"
        Me.cmdCloseNotes.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(12, 12)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(385, 30)
        Me.Label9.TabIndex = 1581
        Me.Label9.Text = "Notes"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtRemarks
        '
        Me.txtRemarks.Location = New System.Drawing.Point(12, 50)
        Me.txtRemarks.Margin = New System.Windows.Forms.Padding(4)
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Size = New System.Drawing.Size(618, 205)
        Me.txtRemarks.TabIndex = 0
        Me.txtRemarks.Text = ""
        '
        'Panel5
        '
        Me.Panel5.BackgroundImage = My.Resources.Resources.lgrey016
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.Label36)
        Me.Panel5.Controls.Add(Me.cmdRemoveWaterfall)
        Me.Panel5.Controls.Add(Me.lstWaterfallIDs)
        Me.Panel5.Controls.Add(Me.cboPOELocatePullDown)
        Me.Panel5.Controls.Add(Me.lstWaterfallNames)
        Me.Panel5.Controls.Add(Me.cmdCloseWaterfall)
        Me.Panel5.Controls.Add(Me.Label35)
        Me.Panel5.Location = New System.Drawing.Point(388, 54)
        Me.Panel5.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(574, 280)
        Me.Panel5.TabIndex = 1628
        Me.Panel5.Visible = False
        '
        'Label36
        '
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(16, 104)
        Me.Label36.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(339, 30)
        Me.Label36.TabIndex = 1597
        Me.Label36.Text = "Below must be done first before this locate"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdRemoveWaterfall
        '
        Me.cmdRemoveWaterfall.BackColor = System.Drawing.SystemColors.Control
        Me.cmdRemoveWaterfall.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdRemoveWaterfall.Enabled = False
        Me.cmdRemoveWaterfall.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRemoveWaterfall.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdRemoveWaterfall.Location = New System.Drawing.Point(384, 189)
        Me.cmdRemoveWaterfall.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdRemoveWaterfall.Name = "cmdRemoveWaterfall"
        Me.cmdRemoveWaterfall.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdRemoveWaterfall.Size = New System.Drawing.Size(154, 31)
        Me.cmdRemoveWaterfall.TabIndex = 1596
        Me.cmdRemoveWaterfall.TabStop = False
        Me.cmdRemoveWaterfall.Text = "Remove"
        Me.cmdRemoveWaterfall.UseVisualStyleBackColor = True
        '
        'lstWaterfallIDs
        '
        Me.lstWaterfallIDs.Enabled = False
        Me.lstWaterfallIDs.FormattingEnabled = True
        Me.lstWaterfallIDs.ItemHeight = 16
        Me.lstWaterfallIDs.Location = New System.Drawing.Point(384, 55)
        Me.lstWaterfallIDs.Margin = New System.Windows.Forms.Padding(4)
        Me.lstWaterfallIDs.Name = "lstWaterfallIDs"
        Me.lstWaterfallIDs.Size = New System.Drawing.Size(174, 84)
        Me.lstWaterfallIDs.TabIndex = 1595
        Me.lstWaterfallIDs.TabStop = False
        Me.lstWaterfallIDs.Visible = False
        '
        'cboPOELocatePullDown
        '
        Me.cboPOELocatePullDown.DropDownWidth = 270
        Me.cboPOELocatePullDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPOELocatePullDown.FormattingEnabled = True
        Me.cboPOELocatePullDown.Location = New System.Drawing.Point(18, 66)
        Me.cboPOELocatePullDown.Margin = New System.Windows.Forms.Padding(4)
        Me.cboPOELocatePullDown.MaxDropDownItems = 20
        Me.cboPOELocatePullDown.Name = "cboPOELocatePullDown"
        Me.cboPOELocatePullDown.Size = New System.Drawing.Size(336, 28)
        Me.cboPOELocatePullDown.Sorted = True
        Me.cboPOELocatePullDown.TabIndex = 1594
        Me.cboPOELocatePullDown.TabStop = False
        '
        'lstWaterfallNames
        '
        Me.lstWaterfallNames.FormattingEnabled = True
        Me.lstWaterfallNames.ItemHeight = 16
        Me.lstWaterfallNames.Location = New System.Drawing.Point(18, 138)
        Me.lstWaterfallNames.Margin = New System.Windows.Forms.Padding(4)
        Me.lstWaterfallNames.Name = "lstWaterfallNames"
        Me.lstWaterfallNames.Size = New System.Drawing.Size(336, 132)
        Me.lstWaterfallNames.Sorted = True
        Me.lstWaterfallNames.TabIndex = 1584
        Me.lstWaterfallNames.TabStop = False
        '
        'cmdCloseWaterfall
        '
        Me.cmdCloseWaterfall.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCloseWaterfall.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCloseWaterfall.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCloseWaterfall.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCloseWaterfall.Location = New System.Drawing.Point(405, 11)
        Me.cmdCloseWaterfall.Margin = New System.Windows.Forms.Padding(4)
        Me.cmdCloseWaterfall.Name = "cmdCloseWaterfall"
        Me.cmdCloseWaterfall.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCloseWaterfall.Size = New System.Drawing.Size(154, 31)
        Me.cmdCloseWaterfall.TabIndex = 1582
        Me.cmdCloseWaterfall.TabStop = False
        Me.cmdCloseWaterfall.Text = "Close Waterfall"
        Me.cmdCloseWaterfall.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(12, 12)
        Me.Label35.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(385, 30)
        Me.Label35.TabIndex = 1581
        Me.Label35.Text = "Waterfall / Prerequisites"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel6
        '
        Me.Panel6.BackgroundImage = My.Resources.Resources.lgrey016
        Me.Panel6.Location = New System.Drawing.Point(935, 106)
        Me.Panel6.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(308, 234)
        Me.Panel6.TabIndex = 1629
        Me.Panel6.Visible = False
        '
        'frmPaidSearches
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(120.0!, 120.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackgroundImage = My.Resources.Resources.lgrey016
        Me.ClientSize = New System.Drawing.Size(1260, 880)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.cmdNewLocate)
        Me.Controls.Add(Me.cmdDeleteLocate)
        Me.Controls.Add(Me.lstPOELocateList)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "frmPaidSearches"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DraraFen - Import / Export Paid Searches"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.Panel1.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
