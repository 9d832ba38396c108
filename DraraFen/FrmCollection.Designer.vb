Partial Class FrmCollection
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmCollection))
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.CmdManualDialer = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lstStates = New System.Windows.Forms.ListBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rdoSpread = New System.Windows.Forms.RadioButton()
        Me.lstWhoAssigned = New System.Windows.Forms.ComboBox()
        Me.rdoSelect = New System.Windows.Forms.RadioButton()
        Me.rdoAllAccounts = New System.Windows.Forms.RadioButton()
        Me.rdoMyAccounts = New System.Windows.Forms.RadioButton()
        Me.cmdResetList1 = New System.Windows.Forms.Button()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.ChkSkipC6 = New System.Windows.Forms.CheckBox()
        Me.ChkSkipC5 = New System.Windows.Forms.CheckBox()
        Me.ChkSkipC4 = New System.Windows.Forms.CheckBox()
        Me.ChkSkipC3 = New System.Windows.Forms.CheckBox()
        Me.ChkSkipC9 = New System.Windows.Forms.CheckBox()
        Me.ChkSkipC8 = New System.Windows.Forms.CheckBox()
        Me.ChkSkipC7 = New System.Windows.Forms.CheckBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtLastWorkedNum = New System.Windows.Forms.TextBox()
        Me.txtLastPayNum = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblAccountStatus = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.cboAccountStatus = New System.Windows.Forms.ComboBox()
        Me.lblReviewLettersDue = New System.Windows.Forms.Label()
        Me.rdoReviewLetters = New System.Windows.Forms.RadioButton()
        Me.lblVerifyAddresses1 = New System.Windows.Forms.Label()
        Me.rdoVerifyAddresses = New System.Windows.Forms.RadioButton()
        Me.lblContractsOut = New System.Windows.Forms.Label()
        Me.rdoContractsOutReview = New System.Windows.Forms.RadioButton()
        Me.lblActiveGarnishments = New System.Windows.Forms.Label()
        Me.lblPossGarnishments = New System.Windows.Forms.Label()
        Me.Line13 = New System.Windows.Forms.Label()
        Me.lblLatePayments = New System.Windows.Forms.Label()
        Me.lblReviewsDue = New System.Windows.Forms.Label()
        Me.lblAgreementsDue = New System.Windows.Forms.Label()
        Me.lblSOLDue = New System.Windows.Forms.Label()
        Me.lblWIPDue = New System.Windows.Forms.Label()
        Me.rdoPossGarnishments = New System.Windows.Forms.RadioButton()
        Me.rdoGarnishments = New System.Windows.Forms.RadioButton()
        Me.rdoExpiringSOL = New System.Windows.Forms.RadioButton()
        Me.rdoLatePayments = New System.Windows.Forms.RadioButton()
        Me.rdoWIP = New System.Windows.Forms.RadioButton()
        Me.rdoExpiringAgreements = New System.Windows.Forms.RadioButton()
        Me.rdoReviews = New System.Windows.Forms.RadioButton()
        Me.txtValue = New System.Windows.Forms.TextBox()
        Me.rdoAmount = New System.Windows.Forms.RadioButton()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.lblCreditor = New System.Windows.Forms.Label()
        Me.rdoState = New System.Windows.Forms.RadioButton()
        Me.rdoCreditor = New System.Windows.Forms.RadioButton()
        Me.lblCreditorHeader = New System.Windows.Forms.Label()
        Me.lstNameList = New System.Windows.Forms.ListBox()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.lstWIP = New System.Windows.Forms.ListBox()
        Me.lstGarnishments = New System.Windows.Forms.ListBox()
        Me.lstExpiringAgreements = New System.Windows.Forms.ListBox()
        Me.lstExpiringSOL = New System.Windows.Forms.ListBox()
        Me.lstContractsOut = New System.Windows.Forms.ListBox()
        Me.lstReview = New System.Windows.Forms.ListBox()
        Me.lstLatePayments = New System.Windows.Forms.ListBox()
        Me.lstPossGarnishments = New System.Windows.Forms.ListBox()
        Me.lstVerifyAddresses = New System.Windows.Forms.ListBox()
        Me.lstMain = New System.Windows.Forms.ListBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lstReviewLetters = New System.Windows.Forms.ListBox()
        Me.lstAccounts = New System.Windows.Forms.ListBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.lstDB = New System.Windows.Forms.ListBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.cmdResetList3 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.rdoNew = New System.Windows.Forms.RadioButton()
        Me.rdoOld = New System.Windows.Forms.RadioButton()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cboSubStatusS = New System.Windows.Forms.ComboBox()
        Me.cboSubStatusC = New System.Windows.Forms.ComboBox()
        Me.cboSubStatusJ = New System.Windows.Forms.ComboBox()
        Me.cmdResetList2 = New System.Windows.Forms.Button()
        Me.rdoSolicitations = New System.Windows.Forms.RadioButton()
        Me.rdoJudgments = New System.Windows.Forms.RadioButton()
        Me.rdoCollections = New System.Windows.Forms.RadioButton()
        Me.rdoAllStatus = New System.Windows.Forms.RadioButton()
        Me.txtIdNumber = New System.Windows.Forms.TextBox()
        Me.CheckedListBox1 = New System.Windows.Forms.CheckedListBox()
        Me.Line49 = New System.Windows.Forms.Label()
        Me.Line50 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmdPopSelectAccounts = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.lstTempContractsOut = New System.Windows.Forms.ListBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.ChkSkipC1 = New System.Windows.Forms.CheckBox()
        Me.ChkSkipC2 = New System.Windows.Forms.CheckBox()
        Me.Panel3.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Label57)
        Me.Panel3.Controls.Add(Me.ProgressBar1)
        Me.Panel3.Location = New System.Drawing.Point(241, 304)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(538, 100)
        Me.Panel3.TabIndex = 1542
        Me.Panel3.Visible = False
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(3, 19)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(532, 25)
        Me.Label57.TabIndex = 78
        Me.Label57.Text = "This can take a few minutes. Please be patient ..."
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.Color.LightGray
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 61)
        Me.ProgressBar1.MarqueeAnimationSpeed = 300
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(527, 23)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Marquee
        Me.ProgressBar1.TabIndex = 77
        '
        'CmdManualDialer
        '
        Me.CmdManualDialer.BackColor = System.Drawing.SystemColors.Control
        Me.CmdManualDialer.Cursor = System.Windows.Forms.Cursors.Default
        Me.CmdManualDialer.Enabled = False
        Me.CmdManualDialer.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdManualDialer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CmdManualDialer.Location = New System.Drawing.Point(655, 591)
        Me.CmdManualDialer.Name = "CmdManualDialer"
        Me.CmdManualDialer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CmdManualDialer.Size = New System.Drawing.Size(172, 62)
        Me.CmdManualDialer.TabIndex = 1541
        Me.CmdManualDialer.TabStop = False
        Me.CmdManualDialer.Text = "Populate Quick Collection Screen"
        Me.CmdManualDialer.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(353, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(357, 37)
        Me.Label1.TabIndex = 1538
        Me.Label1.Text = "Quick Collection Menu"
        '
        'lstStates
        '
        Me.lstStates.Enabled = False
        Me.lstStates.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstStates.FormattingEnabled = True
        Me.lstStates.ItemHeight = 15
        Me.lstStates.Items.AddRange(New Object() {"AK   Alaska", "AL   Alabama", "AR   Arkansas", "AZ   Arizona", "CA   California", "CO   Colorado", "CT   Connecticut", "DC   District of Columbia", "DE   Delaware", "FL   Florida", "GA   Georgia", "HI   Hawaii", "IA   Iowa", "ID   Idaho", "IL   Illinois", "IN   Indiana", "KS   Kansas", "KY   Kentucky", "LA   Louisiana", "MA   Massachusetts", "MD   Maryland", "ME   Maine", "MI   Michigan", "MN   Minnesota", "MO   Missouri", "MS   Mississippi", "MT   Montana", "NC   North Carolina", "ND   North Dakota", "NE   Nebraska", "NH   New Hampshire", "NJ   New Jersey", "NM   New Mexico", "NV   Nevada", "NY   New York", "OH   Ohio", "OK   Oklahoma", "OR   Oregon", "PA   Pennsylvania", "RI   Road Island", "SC   South Carolina", "SD   South Dakota", "TN   Tennessee", "TX   Texas", "UT   Utah", "VA   Virginia", "VT   Vermont", "WA   Washington", "WI   Wisconsin", "WV   West Virginia", "WY   Wyoming"})
        Me.lstStates.Location = New System.Drawing.Point(251, 55)
        Me.lstStates.Name = "lstStates"
        Me.lstStates.Size = New System.Drawing.Size(210, 169)
        Me.lstStates.Sorted = True
        Me.lstStates.TabIndex = 1536
        '
        'Panel2
        '
        Me.Panel2.BackgroundImage = My.Resources.Resources.lgrey016
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.rdoSpread)
        Me.Panel2.Controls.Add(Me.lstWhoAssigned)
        Me.Panel2.Controls.Add(Me.rdoSelect)
        Me.Panel2.Controls.Add(Me.rdoAllAccounts)
        Me.Panel2.Controls.Add(Me.rdoMyAccounts)
        Me.Panel2.Controls.Add(Me.cmdResetList1)
        Me.Panel2.Enabled = False
        Me.Panel2.Location = New System.Drawing.Point(467, 55)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(228, 117)
        Me.Panel2.TabIndex = 1535
        '
        'rdoSpread
        '
        Me.rdoSpread.AutoSize = True
        Me.rdoSpread.BackColor = System.Drawing.Color.Transparent
        Me.rdoSpread.Location = New System.Drawing.Point(5, 94)
        Me.rdoSpread.Name = "rdoSpread"
        Me.rdoSpread.Size = New System.Drawing.Size(216, 17)
        Me.rdoSpread.TabIndex = 1657
        Me.rdoSpread.Text = "Get Account Numbers from Spreadsheet"
        Me.rdoSpread.UseVisualStyleBackColor = False
        '
        'lstWhoAssigned
        '
        Me.lstWhoAssigned.BackColor = System.Drawing.SystemColors.Window
        Me.lstWhoAssigned.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstWhoAssigned.FormattingEnabled = True
        Me.lstWhoAssigned.Location = New System.Drawing.Point(3, 66)
        Me.lstWhoAssigned.MaxDropDownItems = 20
        Me.lstWhoAssigned.Name = "lstWhoAssigned"
        Me.lstWhoAssigned.Size = New System.Drawing.Size(192, 24)
        Me.lstWhoAssigned.Sorted = True
        Me.lstWhoAssigned.TabIndex = 1654
        Me.lstWhoAssigned.TabStop = False
        '
        'rdoSelect
        '
        Me.rdoSelect.AutoSize = True
        Me.rdoSelect.BackColor = System.Drawing.Color.Transparent
        Me.rdoSelect.Location = New System.Drawing.Point(5, 47)
        Me.rdoSelect.Name = "rdoSelect"
        Me.rdoSelect.Size = New System.Drawing.Size(80, 17)
        Me.rdoSelect.TabIndex = 1656
        Me.rdoSelect.Text = "Select User"
        Me.rdoSelect.UseVisualStyleBackColor = False
        '
        'rdoAllAccounts
        '
        Me.rdoAllAccounts.AutoSize = True
        Me.rdoAllAccounts.BackColor = System.Drawing.Color.Transparent
        Me.rdoAllAccounts.Location = New System.Drawing.Point(5, 26)
        Me.rdoAllAccounts.Name = "rdoAllAccounts"
        Me.rdoAllAccounts.Size = New System.Drawing.Size(90, 17)
        Me.rdoAllAccounts.TabIndex = 1
        Me.rdoAllAccounts.Text = "All Acccounts"
        Me.rdoAllAccounts.UseVisualStyleBackColor = False
        '
        'rdoMyAccounts
        '
        Me.rdoMyAccounts.AutoSize = True
        Me.rdoMyAccounts.BackColor = System.Drawing.Color.Transparent
        Me.rdoMyAccounts.Checked = True
        Me.rdoMyAccounts.Location = New System.Drawing.Point(5, 5)
        Me.rdoMyAccounts.Name = "rdoMyAccounts"
        Me.rdoMyAccounts.Size = New System.Drawing.Size(111, 17)
        Me.rdoMyAccounts.TabIndex = 0
        Me.rdoMyAccounts.TabStop = True
        Me.rdoMyAccounts.Text = "My Accounts Only"
        Me.rdoMyAccounts.UseVisualStyleBackColor = False
        '
        'cmdResetList1
        '
        Me.cmdResetList1.Enabled = False
        Me.cmdResetList1.Location = New System.Drawing.Point(137, 35)
        Me.cmdResetList1.Name = "cmdResetList1"
        Me.cmdResetList1.Size = New System.Drawing.Size(85, 25)
        Me.cmdResetList1.TabIndex = 1565
        Me.cmdResetList1.Text = "Refresh Lists"
        Me.cmdResetList1.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BackgroundImage = My.Resources.Resources.lgrey016
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.ChkSkipC6)
        Me.Panel5.Controls.Add(Me.ChkSkipC5)
        Me.Panel5.Controls.Add(Me.ChkSkipC4)
        Me.Panel5.Controls.Add(Me.ChkSkipC3)
        Me.Panel5.Controls.Add(Me.ChkSkipC9)
        Me.Panel5.Controls.Add(Me.ChkSkipC8)
        Me.Panel5.Controls.Add(Me.ChkSkipC7)
        Me.Panel5.Controls.Add(Me.Label14)
        Me.Panel5.Controls.Add(Me.Label13)
        Me.Panel5.Controls.Add(Me.Label12)
        Me.Panel5.Controls.Add(Me.Label10)
        Me.Panel5.Controls.Add(Me.txtLastWorkedNum)
        Me.Panel5.Controls.Add(Me.txtLastPayNum)
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Controls.Add(Me.lblAccountStatus)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.cboAccountStatus)
        Me.Panel5.Controls.Add(Me.lblReviewLettersDue)
        Me.Panel5.Controls.Add(Me.rdoReviewLetters)
        Me.Panel5.Controls.Add(Me.lblVerifyAddresses1)
        Me.Panel5.Controls.Add(Me.rdoVerifyAddresses)
        Me.Panel5.Controls.Add(Me.lblContractsOut)
        Me.Panel5.Controls.Add(Me.rdoContractsOutReview)
        Me.Panel5.Controls.Add(Me.lblActiveGarnishments)
        Me.Panel5.Controls.Add(Me.lblPossGarnishments)
        Me.Panel5.Controls.Add(Me.Line13)
        Me.Panel5.Controls.Add(Me.lblLatePayments)
        Me.Panel5.Controls.Add(Me.lblReviewsDue)
        Me.Panel5.Controls.Add(Me.lblAgreementsDue)
        Me.Panel5.Controls.Add(Me.lblSOLDue)
        Me.Panel5.Controls.Add(Me.lblWIPDue)
        Me.Panel5.Controls.Add(Me.rdoPossGarnishments)
        Me.Panel5.Controls.Add(Me.rdoGarnishments)
        Me.Panel5.Controls.Add(Me.rdoExpiringSOL)
        Me.Panel5.Controls.Add(Me.rdoLatePayments)
        Me.Panel5.Controls.Add(Me.rdoWIP)
        Me.Panel5.Controls.Add(Me.rdoExpiringAgreements)
        Me.Panel5.Controls.Add(Me.rdoReviews)
        Me.Panel5.Controls.Add(Me.txtValue)
        Me.Panel5.Controls.Add(Me.rdoAmount)
        Me.Panel5.Controls.Add(Me.txtState)
        Me.Panel5.Controls.Add(Me.lblCreditor)
        Me.Panel5.Controls.Add(Me.rdoState)
        Me.Panel5.Controls.Add(Me.rdoCreditor)
        Me.Panel5.Enabled = False
        Me.Panel5.Location = New System.Drawing.Point(484, 255)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(515, 322)
        Me.Panel5.TabIndex = 1534
        '
        'ChkSkipC6
        '
        Me.ChkSkipC6.AutoSize = True
        Me.ChkSkipC6.BackColor = System.Drawing.Color.Transparent
        Me.ChkSkipC6.Enabled = False
        Me.ChkSkipC6.Location = New System.Drawing.Point(192, 187)
        Me.ChkSkipC6.Name = "ChkSkipC6"
        Me.ChkSkipC6.Size = New System.Drawing.Size(47, 17)
        Me.ChkSkipC6.TabIndex = 1804
        Me.ChkSkipC6.Text = "Skip"
        Me.ChkSkipC6.UseVisualStyleBackColor = False
        '
        'ChkSkipC5
        '
        Me.ChkSkipC5.AutoSize = True
        Me.ChkSkipC5.BackColor = System.Drawing.Color.Transparent
        Me.ChkSkipC5.Enabled = False
        Me.ChkSkipC5.Location = New System.Drawing.Point(192, 161)
        Me.ChkSkipC5.Name = "ChkSkipC5"
        Me.ChkSkipC5.Size = New System.Drawing.Size(47, 17)
        Me.ChkSkipC5.TabIndex = 1803
        Me.ChkSkipC5.Text = "Skip"
        Me.ChkSkipC5.UseVisualStyleBackColor = False
        '
        'ChkSkipC4
        '
        Me.ChkSkipC4.AutoSize = True
        Me.ChkSkipC4.BackColor = System.Drawing.Color.Transparent
        Me.ChkSkipC4.Enabled = False
        Me.ChkSkipC4.Location = New System.Drawing.Point(192, 135)
        Me.ChkSkipC4.Name = "ChkSkipC4"
        Me.ChkSkipC4.Size = New System.Drawing.Size(47, 17)
        Me.ChkSkipC4.TabIndex = 1802
        Me.ChkSkipC4.Text = "Skip"
        Me.ChkSkipC4.UseVisualStyleBackColor = False
        '
        'ChkSkipC3
        '
        Me.ChkSkipC3.AutoSize = True
        Me.ChkSkipC3.BackColor = System.Drawing.Color.Transparent
        Me.ChkSkipC3.Enabled = False
        Me.ChkSkipC3.Location = New System.Drawing.Point(192, 109)
        Me.ChkSkipC3.Name = "ChkSkipC3"
        Me.ChkSkipC3.Size = New System.Drawing.Size(47, 17)
        Me.ChkSkipC3.TabIndex = 1801
        Me.ChkSkipC3.Text = "Skip"
        Me.ChkSkipC3.UseVisualStyleBackColor = False
        '
        'ChkSkipC9
        '
        Me.ChkSkipC9.AutoSize = True
        Me.ChkSkipC9.BackColor = System.Drawing.Color.Transparent
        Me.ChkSkipC9.Enabled = False
        Me.ChkSkipC9.Location = New System.Drawing.Point(453, 187)
        Me.ChkSkipC9.Name = "ChkSkipC9"
        Me.ChkSkipC9.Size = New System.Drawing.Size(47, 17)
        Me.ChkSkipC9.TabIndex = 1799
        Me.ChkSkipC9.Text = "Skip"
        Me.ChkSkipC9.UseVisualStyleBackColor = False
        '
        'ChkSkipC8
        '
        Me.ChkSkipC8.AutoSize = True
        Me.ChkSkipC8.BackColor = System.Drawing.Color.Transparent
        Me.ChkSkipC8.Enabled = False
        Me.ChkSkipC8.Location = New System.Drawing.Point(453, 161)
        Me.ChkSkipC8.Name = "ChkSkipC8"
        Me.ChkSkipC8.Size = New System.Drawing.Size(47, 17)
        Me.ChkSkipC8.TabIndex = 1798
        Me.ChkSkipC8.Text = "Skip"
        Me.ChkSkipC8.UseVisualStyleBackColor = False
        '
        'ChkSkipC7
        '
        Me.ChkSkipC7.AutoSize = True
        Me.ChkSkipC7.BackColor = System.Drawing.Color.Transparent
        Me.ChkSkipC7.Enabled = False
        Me.ChkSkipC7.Location = New System.Drawing.Point(453, 74)
        Me.ChkSkipC7.Name = "ChkSkipC7"
        Me.ChkSkipC7.Size = New System.Drawing.Size(47, 17)
        Me.ChkSkipC7.TabIndex = 1797
        Me.ChkSkipC7.Text = "Skip"
        Me.ChkSkipC7.UseVisualStyleBackColor = False
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label14.Location = New System.Drawing.Point(265, 127)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(129, 13)
        Me.Label14.TabIndex = 1664
        Me.Label14.Text = "Last Worked greater than"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label13.Location = New System.Drawing.Point(265, 101)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(129, 13)
        Me.Label13.TabIndex = 1663
        Me.Label13.Text = "Last Pay greater than"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label12.Location = New System.Drawing.Point(427, 127)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(31, 13)
        Me.Label12.TabIndex = 1662
        Me.Label12.Text = "Days"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!)
        Me.Label10.Location = New System.Drawing.Point(427, 101)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(31, 13)
        Me.Label10.TabIndex = 1661
        Me.Label10.Text = "Days"
        '
        'txtLastWorkedNum
        '
        Me.txtLastWorkedNum.Location = New System.Drawing.Point(398, 124)
        Me.txtLastWorkedNum.MaxLength = 2
        Me.txtLastWorkedNum.Name = "txtLastWorkedNum"
        Me.txtLastWorkedNum.Size = New System.Drawing.Size(28, 20)
        Me.txtLastWorkedNum.TabIndex = 1660
        Me.txtLastWorkedNum.Text = "15"
        Me.txtLastWorkedNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLastPayNum
        '
        Me.txtLastPayNum.Location = New System.Drawing.Point(398, 98)
        Me.txtLastPayNum.MaxLength = 2
        Me.txtLastPayNum.Name = "txtLastPayNum"
        Me.txtLastPayNum.Size = New System.Drawing.Size(28, 20)
        Me.txtLastPayNum.TabIndex = 1659
        Me.txtLastPayNum.Text = "30"
        Me.txtLastPayNum.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label9.Location = New System.Drawing.Point(265, 150)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(193, 2)
        Me.Label9.TabIndex = 1656
        '
        'lblAccountStatus
        '
        Me.lblAccountStatus.BackColor = System.Drawing.SystemColors.Info
        Me.lblAccountStatus.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAccountStatus.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAccountStatus.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccountStatus.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAccountStatus.Location = New System.Drawing.Point(118, 292)
        Me.lblAccountStatus.Name = "lblAccountStatus"
        Me.lblAccountStatus.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAccountStatus.Size = New System.Drawing.Size(250, 22)
        Me.lblAccountStatus.TabIndex = 1655
        Me.lblAccountStatus.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(118, 270)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(274, 16)
        Me.Label3.TabIndex = 1568
        Me.Label3.Text = "Filter by Acount 'Other Status'"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cboAccountStatus
        '
        Me.cboAccountStatus.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAccountStatus.FormattingEnabled = True
        Me.cboAccountStatus.Location = New System.Drawing.Point(118, 292)
        Me.cboAccountStatus.Name = "cboAccountStatus"
        Me.cboAccountStatus.Size = New System.Drawing.Size(274, 24)
        Me.cboAccountStatus.Sorted = True
        Me.cboAccountStatus.TabIndex = 1567
        Me.cboAccountStatus.TabStop = False
        '
        'lblReviewLettersDue
        '
        Me.lblReviewLettersDue.BackColor = System.Drawing.SystemColors.Info
        Me.lblReviewLettersDue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblReviewLettersDue.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReviewLettersDue.Location = New System.Drawing.Point(137, 211)
        Me.lblReviewLettersDue.Name = "lblReviewLettersDue"
        Me.lblReviewLettersDue.Size = New System.Drawing.Size(50, 19)
        Me.lblReviewLettersDue.TabIndex = 1542
        Me.lblReviewLettersDue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rdoReviewLetters
        '
        Me.rdoReviewLetters.AutoSize = True
        Me.rdoReviewLetters.BackColor = System.Drawing.Color.Transparent
        Me.rdoReviewLetters.Enabled = False
        Me.rdoReviewLetters.Location = New System.Drawing.Point(5, 213)
        Me.rdoReviewLetters.Name = "rdoReviewLetters"
        Me.rdoReviewLetters.Size = New System.Drawing.Size(99, 17)
        Me.rdoReviewLetters.TabIndex = 1541
        Me.rdoReviewLetters.Text = "Review Letters:"
        Me.rdoReviewLetters.UseVisualStyleBackColor = False
        '
        'lblVerifyAddresses1
        '
        Me.lblVerifyAddresses1.BackColor = System.Drawing.SystemColors.Info
        Me.lblVerifyAddresses1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblVerifyAddresses1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVerifyAddresses1.Location = New System.Drawing.Point(398, 211)
        Me.lblVerifyAddresses1.Name = "lblVerifyAddresses1"
        Me.lblVerifyAddresses1.Size = New System.Drawing.Size(50, 19)
        Me.lblVerifyAddresses1.TabIndex = 1540
        Me.lblVerifyAddresses1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblVerifyAddresses1.Visible = False
        '
        'rdoVerifyAddresses
        '
        Me.rdoVerifyAddresses.AutoSize = True
        Me.rdoVerifyAddresses.BackColor = System.Drawing.Color.Transparent
        Me.rdoVerifyAddresses.Enabled = False
        Me.rdoVerifyAddresses.Location = New System.Drawing.Point(266, 213)
        Me.rdoVerifyAddresses.Name = "rdoVerifyAddresses"
        Me.rdoVerifyAddresses.Size = New System.Drawing.Size(103, 17)
        Me.rdoVerifyAddresses.TabIndex = 1539
        Me.rdoVerifyAddresses.Text = "Verify Addresses"
        Me.rdoVerifyAddresses.UseVisualStyleBackColor = False
        Me.rdoVerifyAddresses.Visible = False
        '
        'lblContractsOut
        '
        Me.lblContractsOut.BackColor = System.Drawing.SystemColors.Info
        Me.lblContractsOut.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblContractsOut.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContractsOut.Location = New System.Drawing.Point(398, 185)
        Me.lblContractsOut.Name = "lblContractsOut"
        Me.lblContractsOut.Size = New System.Drawing.Size(50, 19)
        Me.lblContractsOut.TabIndex = 1538
        Me.lblContractsOut.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rdoContractsOutReview
        '
        Me.rdoContractsOutReview.AutoSize = True
        Me.rdoContractsOutReview.BackColor = System.Drawing.Color.Transparent
        Me.rdoContractsOutReview.Enabled = False
        Me.rdoContractsOutReview.Location = New System.Drawing.Point(266, 187)
        Me.rdoContractsOutReview.Name = "rdoContractsOutReview"
        Me.rdoContractsOutReview.Size = New System.Drawing.Size(90, 17)
        Me.rdoContractsOutReview.TabIndex = 1537
        Me.rdoContractsOutReview.Text = "Contracts Out"
        Me.rdoContractsOutReview.UseVisualStyleBackColor = False
        '
        'lblActiveGarnishments
        '
        Me.lblActiveGarnishments.BackColor = System.Drawing.SystemColors.Info
        Me.lblActiveGarnishments.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblActiveGarnishments.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActiveGarnishments.Location = New System.Drawing.Point(398, 72)
        Me.lblActiveGarnishments.Name = "lblActiveGarnishments"
        Me.lblActiveGarnishments.Size = New System.Drawing.Size(50, 19)
        Me.lblActiveGarnishments.TabIndex = 1536
        Me.lblActiveGarnishments.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblPossGarnishments
        '
        Me.lblPossGarnishments.BackColor = System.Drawing.SystemColors.Info
        Me.lblPossGarnishments.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblPossGarnishments.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPossGarnishments.Location = New System.Drawing.Point(398, 159)
        Me.lblPossGarnishments.Name = "lblPossGarnishments"
        Me.lblPossGarnishments.Size = New System.Drawing.Size(50, 19)
        Me.lblPossGarnishments.TabIndex = 1533
        Me.lblPossGarnishments.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Line13
        '
        Me.Line13.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line13.Location = New System.Drawing.Point(257, 74)
        Me.Line13.Name = "Line13"
        Me.Line13.Size = New System.Drawing.Size(2, 175)
        Me.Line13.TabIndex = 1532
        '
        'lblLatePayments
        '
        Me.lblLatePayments.BackColor = System.Drawing.SystemColors.Info
        Me.lblLatePayments.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLatePayments.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLatePayments.Location = New System.Drawing.Point(137, 185)
        Me.lblLatePayments.Name = "lblLatePayments"
        Me.lblLatePayments.Size = New System.Drawing.Size(50, 19)
        Me.lblLatePayments.TabIndex = 1531
        Me.lblLatePayments.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblReviewsDue
        '
        Me.lblReviewsDue.BackColor = System.Drawing.SystemColors.Info
        Me.lblReviewsDue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblReviewsDue.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReviewsDue.Location = New System.Drawing.Point(137, 81)
        Me.lblReviewsDue.Name = "lblReviewsDue"
        Me.lblReviewsDue.Size = New System.Drawing.Size(50, 19)
        Me.lblReviewsDue.TabIndex = 1530
        Me.lblReviewsDue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblAgreementsDue
        '
        Me.lblAgreementsDue.BackColor = System.Drawing.SystemColors.Info
        Me.lblAgreementsDue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAgreementsDue.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAgreementsDue.Location = New System.Drawing.Point(137, 159)
        Me.lblAgreementsDue.Name = "lblAgreementsDue"
        Me.lblAgreementsDue.Size = New System.Drawing.Size(50, 19)
        Me.lblAgreementsDue.TabIndex = 1529
        Me.lblAgreementsDue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblSOLDue
        '
        Me.lblSOLDue.BackColor = System.Drawing.SystemColors.Info
        Me.lblSOLDue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSOLDue.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSOLDue.Location = New System.Drawing.Point(137, 133)
        Me.lblSOLDue.Name = "lblSOLDue"
        Me.lblSOLDue.Size = New System.Drawing.Size(50, 19)
        Me.lblSOLDue.TabIndex = 1528
        Me.lblSOLDue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblWIPDue
        '
        Me.lblWIPDue.BackColor = System.Drawing.SystemColors.Info
        Me.lblWIPDue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblWIPDue.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWIPDue.Location = New System.Drawing.Point(137, 107)
        Me.lblWIPDue.Name = "lblWIPDue"
        Me.lblWIPDue.Size = New System.Drawing.Size(50, 19)
        Me.lblWIPDue.TabIndex = 1527
        Me.lblWIPDue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rdoPossGarnishments
        '
        Me.rdoPossGarnishments.AutoSize = True
        Me.rdoPossGarnishments.BackColor = System.Drawing.Color.Transparent
        Me.rdoPossGarnishments.Enabled = False
        Me.rdoPossGarnishments.Location = New System.Drawing.Point(266, 161)
        Me.rdoPossGarnishments.Name = "rdoPossGarnishments"
        Me.rdoPossGarnishments.Size = New System.Drawing.Size(115, 17)
        Me.rdoPossGarnishments.TabIndex = 684
        Me.rdoPossGarnishments.Text = "Poss Garnishments"
        Me.rdoPossGarnishments.UseVisualStyleBackColor = False
        '
        'rdoGarnishments
        '
        Me.rdoGarnishments.AutoSize = True
        Me.rdoGarnishments.BackColor = System.Drawing.Color.Transparent
        Me.rdoGarnishments.Enabled = False
        Me.rdoGarnishments.Location = New System.Drawing.Point(266, 74)
        Me.rdoGarnishments.Name = "rdoGarnishments"
        Me.rdoGarnishments.Size = New System.Drawing.Size(122, 17)
        Me.rdoGarnishments.TabIndex = 683
        Me.rdoGarnishments.Text = "Active Garnishments"
        Me.rdoGarnishments.UseVisualStyleBackColor = False
        '
        'rdoExpiringSOL
        '
        Me.rdoExpiringSOL.AutoSize = True
        Me.rdoExpiringSOL.BackColor = System.Drawing.Color.Transparent
        Me.rdoExpiringSOL.Enabled = False
        Me.rdoExpiringSOL.Location = New System.Drawing.Point(5, 135)
        Me.rdoExpiringSOL.Name = "rdoExpiringSOL"
        Me.rdoExpiringSOL.Size = New System.Drawing.Size(86, 17)
        Me.rdoExpiringSOL.TabIndex = 682
        Me.rdoExpiringSOL.Text = "Expiring SOL"
        Me.rdoExpiringSOL.UseVisualStyleBackColor = False
        '
        'rdoLatePayments
        '
        Me.rdoLatePayments.AutoSize = True
        Me.rdoLatePayments.BackColor = System.Drawing.Color.Transparent
        Me.rdoLatePayments.Enabled = False
        Me.rdoLatePayments.Location = New System.Drawing.Point(5, 187)
        Me.rdoLatePayments.Name = "rdoLatePayments"
        Me.rdoLatePayments.Size = New System.Drawing.Size(95, 17)
        Me.rdoLatePayments.TabIndex = 681
        Me.rdoLatePayments.Text = "Late Payments"
        Me.rdoLatePayments.UseVisualStyleBackColor = False
        '
        'rdoWIP
        '
        Me.rdoWIP.AutoSize = True
        Me.rdoWIP.BackColor = System.Drawing.Color.Transparent
        Me.rdoWIP.Enabled = False
        Me.rdoWIP.Location = New System.Drawing.Point(5, 109)
        Me.rdoWIP.Name = "rdoWIP"
        Me.rdoWIP.Size = New System.Drawing.Size(112, 17)
        Me.rdoWIP.TabIndex = 680
        Me.rdoWIP.Text = "Last Date Worked"
        Me.rdoWIP.UseVisualStyleBackColor = False
        '
        'rdoExpiringAgreements
        '
        Me.rdoExpiringAgreements.AutoSize = True
        Me.rdoExpiringAgreements.BackColor = System.Drawing.Color.Transparent
        Me.rdoExpiringAgreements.Enabled = False
        Me.rdoExpiringAgreements.Location = New System.Drawing.Point(5, 161)
        Me.rdoExpiringAgreements.Name = "rdoExpiringAgreements"
        Me.rdoExpiringAgreements.Size = New System.Drawing.Size(121, 17)
        Me.rdoExpiringAgreements.TabIndex = 679
        Me.rdoExpiringAgreements.Text = "Expiring Agreements"
        Me.rdoExpiringAgreements.UseVisualStyleBackColor = False
        '
        'rdoReviews
        '
        Me.rdoReviews.AutoSize = True
        Me.rdoReviews.BackColor = System.Drawing.Color.Transparent
        Me.rdoReviews.Checked = True
        Me.rdoReviews.Enabled = False
        Me.rdoReviews.Location = New System.Drawing.Point(5, 83)
        Me.rdoReviews.Name = "rdoReviews"
        Me.rdoReviews.Size = New System.Drawing.Size(66, 17)
        Me.rdoReviews.TabIndex = 678
        Me.rdoReviews.TabStop = True
        Me.rdoReviews.Text = "Reviews"
        Me.rdoReviews.UseVisualStyleBackColor = False
        '
        'txtValue
        '
        Me.txtValue.Location = New System.Drawing.Point(97, 56)
        Me.txtValue.MaxLength = 14
        Me.txtValue.Name = "txtValue"
        Me.txtValue.Size = New System.Drawing.Size(98, 20)
        Me.txtValue.TabIndex = 677
        Me.txtValue.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'rdoAmount
        '
        Me.rdoAmount.AutoSize = True
        Me.rdoAmount.BackColor = System.Drawing.Color.Transparent
        Me.rdoAmount.Enabled = False
        Me.rdoAmount.Location = New System.Drawing.Point(5, 57)
        Me.rdoAmount.Name = "rdoAmount"
        Me.rdoAmount.Size = New System.Drawing.Size(86, 17)
        Me.rdoAmount.TabIndex = 676
        Me.rdoAmount.Text = "Above Value"
        Me.rdoAmount.UseVisualStyleBackColor = False
        '
        'txtState
        '
        Me.txtState.Location = New System.Drawing.Point(97, 30)
        Me.txtState.MaxLength = 2
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(36, 20)
        Me.txtState.TabIndex = 675
        '
        'lblCreditor
        '
        Me.lblCreditor.BackColor = System.Drawing.SystemColors.Info
        Me.lblCreditor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCreditor.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCreditor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreditor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCreditor.Location = New System.Drawing.Point(97, 3)
        Me.lblCreditor.Name = "lblCreditor"
        Me.lblCreditor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCreditor.Size = New System.Drawing.Size(258, 22)
        Me.lblCreditor.TabIndex = 672
        Me.lblCreditor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'rdoState
        '
        Me.rdoState.AutoSize = True
        Me.rdoState.BackColor = System.Drawing.Color.Transparent
        Me.rdoState.Enabled = False
        Me.rdoState.Location = New System.Drawing.Point(5, 31)
        Me.rdoState.Name = "rdoState"
        Me.rdoState.Size = New System.Drawing.Size(65, 17)
        Me.rdoState.TabIndex = 2
        Me.rdoState.Text = "By State"
        Me.rdoState.UseVisualStyleBackColor = False
        '
        'rdoCreditor
        '
        Me.rdoCreditor.AutoSize = True
        Me.rdoCreditor.BackColor = System.Drawing.Color.Transparent
        Me.rdoCreditor.Enabled = False
        Me.rdoCreditor.Location = New System.Drawing.Point(5, 5)
        Me.rdoCreditor.Name = "rdoCreditor"
        Me.rdoCreditor.Size = New System.Drawing.Size(76, 17)
        Me.rdoCreditor.TabIndex = 1
        Me.rdoCreditor.Text = "By Creditor"
        Me.rdoCreditor.UseVisualStyleBackColor = False
        '
        'lblCreditorHeader
        '
        Me.lblCreditorHeader.AutoSize = True
        Me.lblCreditorHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblCreditorHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreditorHeader.Location = New System.Drawing.Point(15, 34)
        Me.lblCreditorHeader.Name = "lblCreditorHeader"
        Me.lblCreditorHeader.Size = New System.Drawing.Size(273, 16)
        Me.lblCreditorHeader.TabIndex = 1532
        Me.lblCreditorHeader.Text = "Choose Creditor For Calling Campaign"
        '
        'lstNameList
        '
        Me.lstNameList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstNameList.FormattingEnabled = True
        Me.lstNameList.ItemHeight = 15
        Me.lstNameList.Location = New System.Drawing.Point(7, 55)
        Me.lstNameList.Name = "lstNameList"
        Me.lstNameList.Size = New System.Drawing.Size(238, 169)
        Me.lstNameList.Sorted = True
        Me.lstNameList.TabIndex = 1531
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(838, 5)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(123, 47)
        Me.cmdExit.TabIndex = 1529
        Me.cmdExit.TabStop = False
        Me.cmdExit.Text = "Close"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'lstWIP
        '
        Me.lstWIP.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstWIP.FormattingEnabled = True
        Me.lstWIP.ItemHeight = 16
        Me.lstWIP.Location = New System.Drawing.Point(883, 633)
        Me.lstWIP.Name = "lstWIP"
        Me.lstWIP.Size = New System.Drawing.Size(116, 4)
        Me.lstWIP.TabIndex = 1543
        Me.lstWIP.TabStop = False
        Me.lstWIP.Visible = False
        '
        'lstGarnishments
        '
        Me.lstGarnishments.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstGarnishments.FormattingEnabled = True
        Me.lstGarnishments.ItemHeight = 16
        Me.lstGarnishments.Location = New System.Drawing.Point(761, 683)
        Me.lstGarnishments.Name = "lstGarnishments"
        Me.lstGarnishments.Size = New System.Drawing.Size(116, 4)
        Me.lstGarnishments.TabIndex = 1544
        Me.lstGarnishments.TabStop = False
        Me.lstGarnishments.Visible = False
        '
        'lstExpiringAgreements
        '
        Me.lstExpiringAgreements.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstExpiringAgreements.FormattingEnabled = True
        Me.lstExpiringAgreements.ItemHeight = 16
        Me.lstExpiringAgreements.Location = New System.Drawing.Point(761, 669)
        Me.lstExpiringAgreements.Name = "lstExpiringAgreements"
        Me.lstExpiringAgreements.Size = New System.Drawing.Size(116, 4)
        Me.lstExpiringAgreements.TabIndex = 1545
        Me.lstExpiringAgreements.TabStop = False
        Me.lstExpiringAgreements.Visible = False
        '
        'lstExpiringSOL
        '
        Me.lstExpiringSOL.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstExpiringSOL.FormattingEnabled = True
        Me.lstExpiringSOL.ItemHeight = 16
        Me.lstExpiringSOL.Location = New System.Drawing.Point(761, 659)
        Me.lstExpiringSOL.Name = "lstExpiringSOL"
        Me.lstExpiringSOL.Size = New System.Drawing.Size(116, 4)
        Me.lstExpiringSOL.TabIndex = 1546
        Me.lstExpiringSOL.TabStop = False
        Me.lstExpiringSOL.Visible = False
        '
        'lstContractsOut
        '
        Me.lstContractsOut.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstContractsOut.FormattingEnabled = True
        Me.lstContractsOut.ItemHeight = 16
        Me.lstContractsOut.Location = New System.Drawing.Point(883, 683)
        Me.lstContractsOut.Name = "lstContractsOut"
        Me.lstContractsOut.Size = New System.Drawing.Size(116, 4)
        Me.lstContractsOut.TabIndex = 1547
        Me.lstContractsOut.TabStop = False
        Me.lstContractsOut.Visible = False
        '
        'lstReview
        '
        Me.lstReview.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstReview.FormattingEnabled = True
        Me.lstReview.ItemHeight = 16
        Me.lstReview.Location = New System.Drawing.Point(883, 673)
        Me.lstReview.Name = "lstReview"
        Me.lstReview.Size = New System.Drawing.Size(116, 4)
        Me.lstReview.TabIndex = 1548
        Me.lstReview.TabStop = False
        Me.lstReview.Visible = False
        '
        'lstLatePayments
        '
        Me.lstLatePayments.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstLatePayments.FormattingEnabled = True
        Me.lstLatePayments.ItemHeight = 16
        Me.lstLatePayments.Location = New System.Drawing.Point(883, 663)
        Me.lstLatePayments.Name = "lstLatePayments"
        Me.lstLatePayments.Size = New System.Drawing.Size(116, 4)
        Me.lstLatePayments.TabIndex = 1549
        Me.lstLatePayments.TabStop = False
        Me.lstLatePayments.Visible = False
        '
        'lstPossGarnishments
        '
        Me.lstPossGarnishments.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstPossGarnishments.FormattingEnabled = True
        Me.lstPossGarnishments.ItemHeight = 16
        Me.lstPossGarnishments.Location = New System.Drawing.Point(883, 653)
        Me.lstPossGarnishments.Name = "lstPossGarnishments"
        Me.lstPossGarnishments.Size = New System.Drawing.Size(116, 4)
        Me.lstPossGarnishments.TabIndex = 1550
        Me.lstPossGarnishments.TabStop = False
        Me.lstPossGarnishments.Visible = False
        '
        'lstVerifyAddresses
        '
        Me.lstVerifyAddresses.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstVerifyAddresses.FormattingEnabled = True
        Me.lstVerifyAddresses.ItemHeight = 16
        Me.lstVerifyAddresses.Location = New System.Drawing.Point(883, 613)
        Me.lstVerifyAddresses.Name = "lstVerifyAddresses"
        Me.lstVerifyAddresses.Size = New System.Drawing.Size(116, 4)
        Me.lstVerifyAddresses.TabIndex = 1553
        Me.lstVerifyAddresses.TabStop = False
        Me.lstVerifyAddresses.Visible = False
        '
        'lstMain
        '
        Me.lstMain.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstMain.FormattingEnabled = True
        Me.lstMain.ItemHeight = 16
        Me.lstMain.Location = New System.Drawing.Point(883, 603)
        Me.lstMain.Name = "lstMain"
        Me.lstMain.Size = New System.Drawing.Size(116, 4)
        Me.lstMain.TabIndex = 1554
        Me.lstMain.TabStop = False
        Me.lstMain.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.ProgressBar2)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Location = New System.Drawing.Point(326, 304)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(382, 80)
        Me.Panel4.TabIndex = 1555
        Me.Panel4.Visible = False
        '
        'ProgressBar2
        '
        Me.ProgressBar2.BackColor = System.Drawing.Color.SpringGreen
        Me.ProgressBar2.Location = New System.Drawing.Point(3, 41)
        Me.ProgressBar2.MarqueeAnimationSpeed = 1
        Me.ProgressBar2.Maximum = 1
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(370, 23)
        Me.ProgressBar2.Step = 1
        Me.ProgressBar2.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar2.TabIndex = 79
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(370, 24)
        Me.Label2.TabIndex = 78
        Me.Label2.Text = "Loading . . .  Please be patient . . ."
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstReviewLetters
        '
        Me.lstReviewLetters.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstReviewLetters.FormattingEnabled = True
        Me.lstReviewLetters.ItemHeight = 16
        Me.lstReviewLetters.Location = New System.Drawing.Point(883, 593)
        Me.lstReviewLetters.Name = "lstReviewLetters"
        Me.lstReviewLetters.Size = New System.Drawing.Size(116, 4)
        Me.lstReviewLetters.TabIndex = 1558
        Me.lstReviewLetters.TabStop = False
        Me.lstReviewLetters.Visible = False
        '
        'lstAccounts
        '
        Me.lstAccounts.FormattingEnabled = True
        Me.lstAccounts.Location = New System.Drawing.Point(883, 583)
        Me.lstAccounts.Name = "lstAccounts"
        Me.lstAccounts.Size = New System.Drawing.Size(116, 4)
        Me.lstAccounts.TabIndex = 1564
        Me.lstAccounts.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Cyan
        Me.Panel1.Controls.Add(Me.LinkLabel1)
        Me.Panel1.Controls.Add(Me.lstDB)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Location = New System.Drawing.Point(304, 267)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(400, 159)
        Me.Panel1.TabIndex = 1566
        Me.Panel1.Visible = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(334, 11)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(50, 16)
        Me.LinkLabel1.TabIndex = 184
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Cancel"
        '
        'lstDB
        '
        Me.lstDB.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstDB.FormattingEnabled = True
        Me.lstDB.ItemHeight = 14
        Me.lstDB.Location = New System.Drawing.Point(31, 73)
        Me.lstDB.Name = "lstDB"
        Me.lstDB.Size = New System.Drawing.Size(338, 60)
        Me.lstDB.TabIndex = 137
        Me.lstDB.TabStop = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(8, 37)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(384, 31)
        Me.Label11.TabIndex = 182
        Me.Label11.Text = "Select which database you want to look at:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel6
        '
        Me.Panel6.BackgroundImage = My.Resources.Resources.lgrey016
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.cmdResetList3)
        Me.Panel6.Controls.Add(Me.Label4)
        Me.Panel6.Controls.Add(Me.rdoNew)
        Me.Panel6.Controls.Add(Me.rdoOld)
        Me.Panel6.Enabled = False
        Me.Panel6.Location = New System.Drawing.Point(467, 175)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(228, 74)
        Me.Panel6.TabIndex = 1567
        '
        'cmdResetList3
        '
        Me.cmdResetList3.Enabled = False
        Me.cmdResetList3.Location = New System.Drawing.Point(137, 40)
        Me.cmdResetList3.Name = "cmdResetList3"
        Me.cmdResetList3.Size = New System.Drawing.Size(85, 25)
        Me.cmdResetList3.TabIndex = 1570
        Me.cmdResetList3.Text = "Refresh Lists"
        Me.cmdResetList3.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(3, 6)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 16)
        Me.Label4.TabIndex = 1533
        Me.Label4.Text = "Sort results by:"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'rdoNew
        '
        Me.rdoNew.AutoSize = True
        Me.rdoNew.BackColor = System.Drawing.Color.Transparent
        Me.rdoNew.Location = New System.Drawing.Point(3, 51)
        Me.rdoNew.Name = "rdoNew"
        Me.rdoNew.Size = New System.Drawing.Size(106, 17)
        Me.rdoNew.TabIndex = 1
        Me.rdoNew.Text = "Newest to Oldest"
        Me.rdoNew.UseVisualStyleBackColor = False
        '
        'rdoOld
        '
        Me.rdoOld.AutoSize = True
        Me.rdoOld.BackColor = System.Drawing.Color.Transparent
        Me.rdoOld.Checked = True
        Me.rdoOld.Location = New System.Drawing.Point(3, 32)
        Me.rdoOld.Name = "rdoOld"
        Me.rdoOld.Size = New System.Drawing.Size(106, 17)
        Me.rdoOld.TabIndex = 0
        Me.rdoOld.TabStop = True
        Me.rdoOld.Text = "Oldest to Newest"
        Me.rdoOld.UseVisualStyleBackColor = False
        '
        'Panel7
        '
        Me.Panel7.BackgroundImage = My.Resources.Resources.lgrey016
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel7.Controls.Add(Me.Label5)
        Me.Panel7.Controls.Add(Me.cboSubStatusS)
        Me.Panel7.Controls.Add(Me.cboSubStatusC)
        Me.Panel7.Controls.Add(Me.cboSubStatusJ)
        Me.Panel7.Controls.Add(Me.cmdResetList2)
        Me.Panel7.Controls.Add(Me.rdoSolicitations)
        Me.Panel7.Controls.Add(Me.rdoJudgments)
        Me.Panel7.Controls.Add(Me.rdoCollections)
        Me.Panel7.Controls.Add(Me.rdoAllStatus)
        Me.Panel7.Enabled = False
        Me.Panel7.Location = New System.Drawing.Point(700, 55)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(299, 194)
        Me.Panel7.TabIndex = 1568
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(22, 30)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 16)
        Me.Label5.TabIndex = 1666
        Me.Label5.Text = "Active:"
        '
        'cboSubStatusS
        '
        Me.cboSubStatusS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubStatusS.Enabled = False
        Me.cboSubStatusS.FormattingEnabled = True
        Me.cboSubStatusS.Items.AddRange(New Object() {"", "Assigned", "Closed", "Do Not Work", "Judgment", "New Account", "Pending BK", "Purged", "Satisfied"})
        Me.cboSubStatusS.Location = New System.Drawing.Point(100, 123)
        Me.cboSubStatusS.Name = "cboSubStatusS"
        Me.cboSubStatusS.Size = New System.Drawing.Size(180, 21)
        Me.cboSubStatusS.Sorted = True
        Me.cboSubStatusS.TabIndex = 1665
        Me.cboSubStatusS.TabStop = False
        '
        'cboSubStatusC
        '
        Me.cboSubStatusC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubStatusC.Enabled = False
        Me.cboSubStatusC.FormattingEnabled = True
        Me.cboSubStatusC.Items.AddRange(New Object() {"", "Assigned", "Closed", "Do Not Work", "Judgment", "New Account", "Pending BK", "Purged", "Satisfied"})
        Me.cboSubStatusC.Location = New System.Drawing.Point(100, 49)
        Me.cboSubStatusC.Name = "cboSubStatusC"
        Me.cboSubStatusC.Size = New System.Drawing.Size(180, 21)
        Me.cboSubStatusC.Sorted = True
        Me.cboSubStatusC.TabIndex = 1664
        Me.cboSubStatusC.TabStop = False
        '
        'cboSubStatusJ
        '
        Me.cboSubStatusJ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubStatusJ.Enabled = False
        Me.cboSubStatusJ.FormattingEnabled = True
        Me.cboSubStatusJ.Items.AddRange(New Object() {"", "Assigned", "Closed", "Do Not Work", "Judgment", "New Account", "Pending BK", "Purged", "Satisfied"})
        Me.cboSubStatusJ.Location = New System.Drawing.Point(100, 86)
        Me.cboSubStatusJ.Name = "cboSubStatusJ"
        Me.cboSubStatusJ.Size = New System.Drawing.Size(180, 21)
        Me.cboSubStatusJ.Sorted = True
        Me.cboSubStatusJ.TabIndex = 1663
        Me.cboSubStatusJ.TabStop = False
        '
        'cmdResetList2
        '
        Me.cmdResetList2.Enabled = False
        Me.cmdResetList2.Location = New System.Drawing.Point(107, 158)
        Me.cmdResetList2.Name = "cmdResetList2"
        Me.cmdResetList2.Size = New System.Drawing.Size(85, 25)
        Me.cmdResetList2.TabIndex = 1569
        Me.cmdResetList2.Text = "Refresh Lists"
        Me.cmdResetList2.UseVisualStyleBackColor = True
        '
        'rdoSolicitations
        '
        Me.rdoSolicitations.AutoSize = True
        Me.rdoSolicitations.BackColor = System.Drawing.Color.Transparent
        Me.rdoSolicitations.Location = New System.Drawing.Point(5, 125)
        Me.rdoSolicitations.Name = "rdoSolicitations"
        Me.rdoSolicitations.Size = New System.Drawing.Size(81, 17)
        Me.rdoSolicitations.TabIndex = 1657
        Me.rdoSolicitations.Text = "Solicitations"
        Me.rdoSolicitations.UseVisualStyleBackColor = False
        '
        'rdoJudgments
        '
        Me.rdoJudgments.AutoSize = True
        Me.rdoJudgments.BackColor = System.Drawing.Color.Transparent
        Me.rdoJudgments.Location = New System.Drawing.Point(5, 88)
        Me.rdoJudgments.Name = "rdoJudgments"
        Me.rdoJudgments.Size = New System.Drawing.Size(76, 17)
        Me.rdoJudgments.TabIndex = 1656
        Me.rdoJudgments.Text = "Judgments"
        Me.rdoJudgments.UseVisualStyleBackColor = False
        '
        'rdoCollections
        '
        Me.rdoCollections.AutoSize = True
        Me.rdoCollections.BackColor = System.Drawing.Color.Transparent
        Me.rdoCollections.Location = New System.Drawing.Point(5, 51)
        Me.rdoCollections.Name = "rdoCollections"
        Me.rdoCollections.Size = New System.Drawing.Size(76, 17)
        Me.rdoCollections.TabIndex = 1
        Me.rdoCollections.Text = "Collections"
        Me.rdoCollections.UseVisualStyleBackColor = False
        '
        'rdoAllStatus
        '
        Me.rdoAllStatus.AutoSize = True
        Me.rdoAllStatus.BackColor = System.Drawing.Color.Transparent
        Me.rdoAllStatus.Checked = True
        Me.rdoAllStatus.Location = New System.Drawing.Point(115, 10)
        Me.rdoAllStatus.Name = "rdoAllStatus"
        Me.rdoAllStatus.Size = New System.Drawing.Size(69, 17)
        Me.rdoAllStatus.TabIndex = 0
        Me.rdoAllStatus.TabStop = True
        Me.rdoAllStatus.Text = "All Status"
        Me.rdoAllStatus.UseVisualStyleBackColor = False
        '
        'txtIdNumber
        '
        Me.txtIdNumber.Location = New System.Drawing.Point(535, 590)
        Me.txtIdNumber.Name = "txtIdNumber"
        Me.txtIdNumber.Size = New System.Drawing.Size(100, 20)
        Me.txtIdNumber.TabIndex = 1569
        Me.txtIdNumber.Visible = False
        '
        'CheckedListBox1
        '
        Me.CheckedListBox1.CheckOnClick = True
        Me.CheckedListBox1.Font = New System.Drawing.Font("Courier New", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckedListBox1.FormattingEnabled = True
        Me.CheckedListBox1.Location = New System.Drawing.Point(12, 286)
        Me.CheckedListBox1.Name = "CheckedListBox1"
        Me.CheckedListBox1.Size = New System.Drawing.Size(454, 316)
        Me.CheckedListBox1.Sorted = True
        Me.CheckedListBox1.TabIndex = 1786
        Me.CheckedListBox1.TabStop = False
        Me.CheckedListBox1.ThreeDCheckBoxes = True
        '
        'Line49
        '
        Me.Line49.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line49.Enabled = False
        Me.Line49.Location = New System.Drawing.Point(7, 254)
        Me.Line49.Name = "Line49"
        Me.Line49.Size = New System.Drawing.Size(3, 432)
        Me.Line49.TabIndex = 1787
        '
        'Line50
        '
        Me.Line50.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line50.Enabled = False
        Me.Line50.Location = New System.Drawing.Point(7, 254)
        Me.Line50.Name = "Line50"
        Me.Line50.Size = New System.Drawing.Size(466, 3)
        Me.Line50.TabIndex = 1788
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label6.Enabled = False
        Me.Label6.Location = New System.Drawing.Point(470, 254)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(3, 432)
        Me.Label6.TabIndex = 1789
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Red
        Me.Label7.Location = New System.Drawing.Point(12, 264)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(454, 16)
        Me.Label7.TabIndex = 1790
        Me.Label7.Text = "Select By Account"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdPopSelectAccounts
        '
        Me.cmdPopSelectAccounts.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPopSelectAccounts.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPopSelectAccounts.Enabled = False
        Me.cmdPopSelectAccounts.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPopSelectAccounts.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPopSelectAccounts.Location = New System.Drawing.Point(87, 611)
        Me.cmdPopSelectAccounts.Name = "cmdPopSelectAccounts"
        Me.cmdPopSelectAccounts.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPopSelectAccounts.Size = New System.Drawing.Size(304, 62)
        Me.cmdPopSelectAccounts.TabIndex = 1791
        Me.cmdPopSelectAccounts.TabStop = False
        Me.cmdPopSelectAccounts.Text = "Populate Quick Collection Screen (Selected Accounts Above Only)"
        Me.cmdPopSelectAccounts.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label8.Enabled = False
        Me.Label8.Location = New System.Drawing.Point(7, 684)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(466, 3)
        Me.Label8.TabIndex = 1792
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'lstTempContractsOut
        '
        Me.lstTempContractsOut.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTempContractsOut.FormattingEnabled = True
        Me.lstTempContractsOut.ItemHeight = 16
        Me.lstTempContractsOut.Location = New System.Drawing.Point(619, 663)
        Me.lstTempContractsOut.Name = "lstTempContractsOut"
        Me.lstTempContractsOut.Size = New System.Drawing.Size(116, 4)
        Me.lstTempContractsOut.Sorted = True
        Me.lstTempContractsOut.TabIndex = 1793
        Me.lstTempContractsOut.TabStop = False
        Me.lstTempContractsOut.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Location = New System.Drawing.Point(726, 13)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(58, 13)
        Me.Label15.TabIndex = 1794
        Me.Label15.Text = "Sam Test:"
        Me.Label15.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Location = New System.Drawing.Point(726, 36)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(22, 13)
        Me.Label16.TabIndex = 1795
        Me.Label16.Text = "DB"
        Me.Label16.Visible = False
        '
        'ChkSkipC1
        '
        Me.ChkSkipC1.AutoSize = True
        Me.ChkSkipC1.BackColor = System.Drawing.Color.Transparent
        Me.ChkSkipC1.Enabled = False
        Me.ChkSkipC1.Location = New System.Drawing.Point(30, 230)
        Me.ChkSkipC1.Name = "ChkSkipC1"
        Me.ChkSkipC1.Size = New System.Drawing.Size(105, 17)
        Me.ChkSkipC1.TabIndex = 1796
        Me.ChkSkipC1.Text = "Skip Creditor List"
        Me.ChkSkipC1.UseVisualStyleBackColor = False
        '
        'ChkSkipC2
        '
        Me.ChkSkipC2.AutoSize = True
        Me.ChkSkipC2.BackColor = System.Drawing.Color.Transparent
        Me.ChkSkipC2.Enabled = False
        Me.ChkSkipC2.Location = New System.Drawing.Point(18, 633)
        Me.ChkSkipC2.Name = "ChkSkipC2"
        Me.ChkSkipC2.Size = New System.Drawing.Size(47, 17)
        Me.ChkSkipC2.TabIndex = 1798
        Me.ChkSkipC2.Text = "Skip"
        Me.ChkSkipC2.UseVisualStyleBackColor = False
        '
        'FrmCollection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackgroundImage = My.Resources.Resources.lgrey016
        Me.ClientSize = New System.Drawing.Size(1008, 704)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.ChkSkipC2)
        Me.Controls.Add(Me.ChkSkipC1)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.lstTempContractsOut)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cmdPopSelectAccounts)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Line50)
        Me.Controls.Add(Me.Line49)
        Me.Controls.Add(Me.CheckedListBox1)
        Me.Controls.Add(Me.txtIdNumber)
        Me.Controls.Add(Me.CmdManualDialer)
        Me.Controls.Add(Me.lstAccounts)
        Me.Controls.Add(Me.lstMain)
        Me.Controls.Add(Me.lstVerifyAddresses)
        Me.Controls.Add(Me.lstPossGarnishments)
        Me.Controls.Add(Me.lstLatePayments)
        Me.Controls.Add(Me.lstReview)
        Me.Controls.Add(Me.lstContractsOut)
        Me.Controls.Add(Me.lstExpiringSOL)
        Me.Controls.Add(Me.lstExpiringAgreements)
        Me.Controls.Add(Me.lstGarnishments)
        Me.Controls.Add(Me.lstWIP)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lstStates)
        Me.Controls.Add(Me.lblCreditorHeader)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.lstNameList)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel7)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.lstReviewLetters)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Panel3)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmCollection"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DraraFen - Quick Collection Screen"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
