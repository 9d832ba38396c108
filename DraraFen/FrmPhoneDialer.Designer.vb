Partial Class FrmPhoneDialer
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmPhoneDialer))
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdPowerDialer = New System.Windows.Forms.Button()
        Me.lstNameList = New System.Windows.Forms.ListBox()
        Me.lblCreditor = New System.Windows.Forms.Label()
        Me.txtIdNumber = New System.Windows.Forms.TextBox()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.chkYear = New System.Windows.Forms.CheckBox()
        Me.txtYear = New System.Windows.Forms.TextBox()
        Me.chkAmountLow = New System.Windows.Forms.CheckBox()
        Me.chkAmountHigh = New System.Windows.Forms.CheckBox()
        Me.chkState = New System.Windows.Forms.CheckBox()
        Me.chkCreditor = New System.Windows.Forms.CheckBox()
        Me.chkAllNumbers = New System.Windows.Forms.CheckBox()
        Me.chkLastResults = New System.Windows.Forms.CheckBox()
        Me.txtValueLow = New System.Windows.Forms.TextBox()
        Me.lstLastResults = New System.Windows.Forms.ListBox()
        Me.lblLastResults = New System.Windows.Forms.Label()
        Me.txtValueHigh = New System.Windows.Forms.TextBox()
        Me.txtState = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.rdoAllAccounts = New System.Windows.Forms.RadioButton()
        Me.rdoMyAccounts = New System.Windows.Forms.RadioButton()
        Me.lstStates = New System.Windows.Forms.ListBox()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.lblCreditorHeader = New System.Windows.Forms.Label()
        Me.cmdManualDialer = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtDatabase = New System.Windows.Forms.TextBox()
        Me.txtOnlineID = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtDays = New System.Windows.Forms.TextBox()
        Me.rdoResetAll = New System.Windows.Forms.RadioButton()
        Me.rdoUnWorked = New System.Windows.Forms.RadioButton()
        Me.lstAccounts = New System.Windows.Forms.ListBox()
        Me.cmdResetList = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.lstDB = New System.Windows.Forms.ListBox()
        Me.Panel6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(800, 12)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(123, 49)
        Me.cmdExit.TabIndex = 5
        Me.cmdExit.TabStop = False
        Me.cmdExit.Text = "Close"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPowerDialer
        '
        Me.cmdPowerDialer.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPowerDialer.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPowerDialer.Enabled = False
        Me.cmdPowerDialer.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPowerDialer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPowerDialer.Location = New System.Drawing.Point(293, 388)
        Me.cmdPowerDialer.Name = "cmdPowerDialer"
        Me.cmdPowerDialer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPowerDialer.Size = New System.Drawing.Size(172, 62)
        Me.cmdPowerDialer.TabIndex = 6
        Me.cmdPowerDialer.TabStop = False
        Me.cmdPowerDialer.Text = "Populate Power Phone Dialer"
        Me.cmdPowerDialer.UseVisualStyleBackColor = True
        '
        'lstNameList
        '
        Me.lstNameList.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstNameList.FormattingEnabled = True
        Me.lstNameList.ItemHeight = 16
        Me.lstNameList.Location = New System.Drawing.Point(12, 53)
        Me.lstNameList.Name = "lstNameList"
        Me.lstNameList.Size = New System.Drawing.Size(273, 356)
        Me.lstNameList.Sorted = True
        Me.lstNameList.TabIndex = 7
        '
        'lblCreditor
        '
        Me.lblCreditor.BackColor = System.Drawing.SystemColors.Info
        Me.lblCreditor.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCreditor.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCreditor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreditor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCreditor.Location = New System.Drawing.Point(92, 29)
        Me.lblCreditor.Name = "lblCreditor"
        Me.lblCreditor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCreditor.Size = New System.Drawing.Size(258, 22)
        Me.lblCreditor.TabIndex = 672
        Me.lblCreditor.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtIdNumber
        '
        Me.txtIdNumber.Location = New System.Drawing.Point(15, 9)
        Me.txtIdNumber.Name = "txtIdNumber"
        Me.txtIdNumber.Size = New System.Drawing.Size(100, 20)
        Me.txtIdNumber.TabIndex = 673
        Me.txtIdNumber.Visible = False
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Transparent
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.chkYear)
        Me.Panel6.Controls.Add(Me.txtYear)
        Me.Panel6.Controls.Add(Me.chkAmountLow)
        Me.Panel6.Controls.Add(Me.chkAmountHigh)
        Me.Panel6.Controls.Add(Me.chkState)
        Me.Panel6.Controls.Add(Me.chkCreditor)
        Me.Panel6.Controls.Add(Me.chkAllNumbers)
        Me.Panel6.Controls.Add(Me.chkLastResults)
        Me.Panel6.Controls.Add(Me.txtValueLow)
        Me.Panel6.Controls.Add(Me.lstLastResults)
        Me.Panel6.Controls.Add(Me.lblLastResults)
        Me.Panel6.Controls.Add(Me.txtValueHigh)
        Me.Panel6.Controls.Add(Me.txtState)
        Me.Panel6.Controls.Add(Me.lblCreditor)
        Me.Panel6.Enabled = False
        Me.Panel6.Location = New System.Drawing.Point(294, 127)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(358, 246)
        Me.Panel6.TabIndex = 674
        '
        'chkYear
        '
        Me.chkYear.AutoSize = True
        Me.chkYear.Location = New System.Drawing.Point(230, 57)
        Me.chkYear.Name = "chkYear"
        Me.chkYear.Size = New System.Drawing.Size(63, 17)
        Me.chkYear.TabIndex = 695
        Me.chkYear.TabStop = False
        Me.chkYear.Text = "By Year"
        Me.chkYear.UseVisualStyleBackColor = True
        '
        'txtYear
        '
        Me.txtYear.Location = New System.Drawing.Point(300, 56)
        Me.txtYear.MaxLength = 4
        Me.txtYear.Name = "txtYear"
        Me.txtYear.Size = New System.Drawing.Size(50, 20)
        Me.txtYear.TabIndex = 694
        Me.txtYear.TabStop = False
        '
        'chkAmountLow
        '
        Me.chkAmountLow.AutoSize = True
        Me.chkAmountLow.Location = New System.Drawing.Point(5, 109)
        Me.chkAmountLow.Name = "chkAmountLow"
        Me.chkAmountLow.Size = New System.Drawing.Size(94, 17)
        Me.chkAmountLow.TabIndex = 693
        Me.chkAmountLow.TabStop = False
        Me.chkAmountLow.Text = "Below $ Value"
        Me.chkAmountLow.UseVisualStyleBackColor = True
        '
        'chkAmountHigh
        '
        Me.chkAmountHigh.AutoSize = True
        Me.chkAmountHigh.Location = New System.Drawing.Point(5, 83)
        Me.chkAmountHigh.Name = "chkAmountHigh"
        Me.chkAmountHigh.Size = New System.Drawing.Size(96, 17)
        Me.chkAmountHigh.TabIndex = 692
        Me.chkAmountHigh.TabStop = False
        Me.chkAmountHigh.Text = "Above $ Value"
        Me.chkAmountHigh.UseVisualStyleBackColor = True
        '
        'chkState
        '
        Me.chkState.AutoSize = True
        Me.chkState.Location = New System.Drawing.Point(5, 57)
        Me.chkState.Name = "chkState"
        Me.chkState.Size = New System.Drawing.Size(66, 17)
        Me.chkState.TabIndex = 691
        Me.chkState.TabStop = False
        Me.chkState.Text = "By State"
        Me.chkState.UseVisualStyleBackColor = True
        '
        'chkCreditor
        '
        Me.chkCreditor.AutoSize = True
        Me.chkCreditor.Location = New System.Drawing.Point(5, 31)
        Me.chkCreditor.Name = "chkCreditor"
        Me.chkCreditor.Size = New System.Drawing.Size(77, 17)
        Me.chkCreditor.TabIndex = 690
        Me.chkCreditor.TabStop = False
        Me.chkCreditor.Text = "By Creditor"
        Me.chkCreditor.UseVisualStyleBackColor = True
        '
        'chkAllNumbers
        '
        Me.chkAllNumbers.AutoSize = True
        Me.chkAllNumbers.Checked = True
        Me.chkAllNumbers.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAllNumbers.Location = New System.Drawing.Point(5, 5)
        Me.chkAllNumbers.Name = "chkAllNumbers"
        Me.chkAllNumbers.Size = New System.Drawing.Size(116, 17)
        Me.chkAllNumbers.TabIndex = 689
        Me.chkAllNumbers.TabStop = False
        Me.chkAllNumbers.Text = "All Phone Numbers"
        Me.chkAllNumbers.UseVisualStyleBackColor = True
        '
        'chkLastResults
        '
        Me.chkLastResults.AutoSize = True
        Me.chkLastResults.Location = New System.Drawing.Point(5, 135)
        Me.chkLastResults.Name = "chkLastResults"
        Me.chkLastResults.Size = New System.Drawing.Size(99, 17)
        Me.chkLastResults.TabIndex = 688
        Me.chkLastResults.TabStop = False
        Me.chkLastResults.Text = "By Last Results"
        Me.chkLastResults.UseVisualStyleBackColor = True
        '
        'txtValueLow
        '
        Me.txtValueLow.Location = New System.Drawing.Point(102, 108)
        Me.txtValueLow.MaxLength = 14
        Me.txtValueLow.Name = "txtValueLow"
        Me.txtValueLow.Size = New System.Drawing.Size(98, 20)
        Me.txtValueLow.TabIndex = 687
        Me.txtValueLow.TabStop = False
        Me.txtValueLow.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lstLastResults
        '
        Me.lstLastResults.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstLastResults.FormattingEnabled = True
        Me.lstLastResults.ItemHeight = 16
        Me.lstLastResults.Location = New System.Drawing.Point(91, 164)
        Me.lstLastResults.Name = "lstLastResults"
        Me.lstLastResults.Size = New System.Drawing.Size(176, 52)
        Me.lstLastResults.Sorted = True
        Me.lstLastResults.TabIndex = 683
        '
        'lblLastResults
        '
        Me.lblLastResults.BackColor = System.Drawing.SystemColors.Info
        Me.lblLastResults.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblLastResults.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblLastResults.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLastResults.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblLastResults.Location = New System.Drawing.Point(114, 133)
        Me.lblLastResults.Name = "lblLastResults"
        Me.lblLastResults.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblLastResults.Size = New System.Drawing.Size(236, 22)
        Me.lblLastResults.TabIndex = 685
        Me.lblLastResults.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtValueHigh
        '
        Me.txtValueHigh.Location = New System.Drawing.Point(102, 82)
        Me.txtValueHigh.MaxLength = 14
        Me.txtValueHigh.Name = "txtValueHigh"
        Me.txtValueHigh.Size = New System.Drawing.Size(98, 20)
        Me.txtValueHigh.TabIndex = 677
        Me.txtValueHigh.TabStop = False
        Me.txtValueHigh.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtState
        '
        Me.txtState.Location = New System.Drawing.Point(92, 56)
        Me.txtState.MaxLength = 2
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(40, 20)
        Me.txtState.TabIndex = 675
        Me.txtState.TabStop = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.rdoAllAccounts)
        Me.Panel2.Controls.Add(Me.rdoMyAccounts)
        Me.Panel2.Enabled = False
        Me.Panel2.Location = New System.Drawing.Point(294, 72)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(127, 49)
        Me.Panel2.TabIndex = 675
        '
        'rdoAllAccounts
        '
        Me.rdoAllAccounts.AutoSize = True
        Me.rdoAllAccounts.Location = New System.Drawing.Point(5, 27)
        Me.rdoAllAccounts.Name = "rdoAllAccounts"
        Me.rdoAllAccounts.Size = New System.Drawing.Size(90, 17)
        Me.rdoAllAccounts.TabIndex = 1
        Me.rdoAllAccounts.Text = "All Acccounts"
        Me.rdoAllAccounts.UseVisualStyleBackColor = True
        '
        'rdoMyAccounts
        '
        Me.rdoMyAccounts.AutoSize = True
        Me.rdoMyAccounts.Checked = True
        Me.rdoMyAccounts.Location = New System.Drawing.Point(5, 5)
        Me.rdoMyAccounts.Name = "rdoMyAccounts"
        Me.rdoMyAccounts.Size = New System.Drawing.Size(111, 17)
        Me.rdoMyAccounts.TabIndex = 0
        Me.rdoMyAccounts.TabStop = True
        Me.rdoMyAccounts.Text = "My Accounts Only"
        Me.rdoMyAccounts.UseVisualStyleBackColor = True
        '
        'lstStates
        '
        Me.lstStates.Enabled = False
        Me.lstStates.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstStates.FormattingEnabled = True
        Me.lstStates.ItemHeight = 16
        Me.lstStates.Items.AddRange(New Object() {"AK   Alaska", "AL   Alabama", "AR   Arkansas", "AZ   Arizona", "CA   California", "CO   Colorado", "CT   Connecticut", "DC   District of Columbia", "DE   Delaware", "FL   Florida", "GA   Georgia", "HI   Hawaii", "IA   Iowa", "ID   Idaho", "IL   Illinois", "IN   Indiana", "KS   Kansas", "KY   Kentucky", "LA   Louisiana", "MA   Massachusetts", "MD   Maryland", "ME   Maine", "MI   Michigan", "MN   Minnesota", "MO   Missouri", "MS   Mississippi", "MT   Montana", "NC   North Carolina", "ND   North Dakota", "NE   Nebraska", "NH   New Hampshire", "NJ   New Jersey", "NM   New Mexico", "NV   Nevada", "NY   New York", "OH   Ohio", "OK   Oklahoma", "OR   Oregon", "PA   Pennsylvania", "RI   Road Island", "SC   South Carolina", "SD   South Dakota", "TN   Tennessee", "TX   Texas", "UT   Utah", "VA   Virginia", "VT   Vermont", "WA   Washington", "WI   Wisconsin", "WV   West Virginia", "WY   Wyoming"})
        Me.lstStates.Location = New System.Drawing.Point(12, 414)
        Me.lstStates.Name = "lstStates"
        Me.lstStates.Size = New System.Drawing.Size(230, 260)
        Me.lstStates.Sorted = True
        Me.lstStates.TabIndex = 676
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSave.Enabled = False
        Me.cmdSave.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSave.Location = New System.Drawing.Point(293, 460)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSave.Size = New System.Drawing.Size(172, 62)
        Me.cmdSave.TabIndex = 677
        Me.cmdSave.TabStop = False
        Me.cmdSave.Text = "Save Campaign Results"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(350, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(306, 37)
        Me.Label1.TabIndex = 678
        Me.Label1.Text = "Phone Dialer Menu"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(664, 72)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(338, 623)
        Me.Label2.TabIndex = 679
        Me.Label2.Text = resources.GetString("Label2.Text")
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel2.Enabled = False
        Me.LinkLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(435, 49)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(92, 16)
        Me.LinkLabel2.TabIndex = 680
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "Power Dialers"
        '
        'lblCreditorHeader
        '
        Me.lblCreditorHeader.AutoSize = True
        Me.lblCreditorHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblCreditorHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreditorHeader.Location = New System.Drawing.Point(12, 32)
        Me.lblCreditorHeader.Name = "lblCreditorHeader"
        Me.lblCreditorHeader.Size = New System.Drawing.Size(273, 16)
        Me.lblCreditorHeader.TabIndex = 8
        Me.lblCreditorHeader.Text = "Choose Creditor For Calling Campaign"
        '
        'cmdManualDialer
        '
        Me.cmdManualDialer.BackColor = System.Drawing.SystemColors.Control
        Me.cmdManualDialer.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdManualDialer.Enabled = False
        Me.cmdManualDialer.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdManualDialer.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdManualDialer.Location = New System.Drawing.Point(480, 388)
        Me.cmdManualDialer.Name = "cmdManualDialer"
        Me.cmdManualDialer.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdManualDialer.Size = New System.Drawing.Size(172, 62)
        Me.cmdManualDialer.TabIndex = 683
        Me.cmdManualDialer.TabStop = False
        Me.cmdManualDialer.Text = "Populate Manual Dialer"
        Me.cmdManualDialer.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Label57)
        Me.Panel3.Controls.Add(Me.ProgressBar1)
        Me.Panel3.Location = New System.Drawing.Point(238, 302)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(538, 100)
        Me.Panel3.TabIndex = 1527
        Me.Panel3.Visible = False
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.Location = New System.Drawing.Point(3, 21)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(532, 25)
        Me.Label57.TabIndex = 78
        Me.Label57.Text = "This can take a few minutes. Please be patient ..."
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.Color.LightGray
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 61)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(527, 23)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 77
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.Enabled = False
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(518, 484)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(92, 16)
        Me.LinkLabel1.TabIndex = 1528
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Power Dialers"
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.White
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.ProgressBar2)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Location = New System.Drawing.Point(313, 312)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(382, 80)
        Me.Panel4.TabIndex = 1556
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
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(3, 17)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(370, 18)
        Me.Label3.TabIndex = 78
        Me.Label3.Text = "Loading . . .  Please be patient . . ."
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtDatabase
        '
        Me.txtDatabase.Location = New System.Drawing.Point(142, 10)
        Me.txtDatabase.Name = "txtDatabase"
        Me.txtDatabase.Size = New System.Drawing.Size(100, 20)
        Me.txtDatabase.TabIndex = 1560
        Me.txtDatabase.Visible = False
        '
        'txtOnlineID
        '
        Me.txtOnlineID.Location = New System.Drawing.Point(15, 9)
        Me.txtOnlineID.Name = "txtOnlineID"
        Me.txtOnlineID.Size = New System.Drawing.Size(100, 20)
        Me.txtOnlineID.TabIndex = 1559
        Me.txtOnlineID.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(248, 525)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(410, 170)
        Me.Label4.TabIndex = 1561
        Me.Label4.Text = resources.GetString("Label4.Text")
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Transparent
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.txtDays)
        Me.Panel5.Controls.Add(Me.rdoResetAll)
        Me.Panel5.Controls.Add(Me.rdoUnWorked)
        Me.Panel5.Enabled = False
        Me.Panel5.Location = New System.Drawing.Point(424, 72)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(228, 49)
        Me.Panel5.TabIndex = 1562
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(193, 29)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 13)
        Me.Label5.TabIndex = 677
        Me.Label5.Text = "days"
        '
        'txtDays
        '
        Me.txtDays.Location = New System.Drawing.Point(168, 25)
        Me.txtDays.MaxLength = 2
        Me.txtDays.Name = "txtDays"
        Me.txtDays.Size = New System.Drawing.Size(23, 20)
        Me.txtDays.TabIndex = 676
        Me.txtDays.Text = "7"
        Me.txtDays.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'rdoResetAll
        '
        Me.rdoResetAll.AutoSize = True
        Me.rdoResetAll.Location = New System.Drawing.Point(5, 27)
        Me.rdoResetAll.Name = "rdoResetAll"
        Me.rdoResetAll.Size = New System.Drawing.Size(153, 17)
        Me.rdoResetAll.TabIndex = 1
        Me.rdoResetAll.Text = "Reset accounts older than:"
        Me.rdoResetAll.UseVisualStyleBackColor = True
        '
        'rdoUnWorked
        '
        Me.rdoUnWorked.AutoSize = True
        Me.rdoUnWorked.Checked = True
        Me.rdoUnWorked.Location = New System.Drawing.Point(5, 5)
        Me.rdoUnWorked.Name = "rdoUnWorked"
        Me.rdoUnWorked.Size = New System.Drawing.Size(167, 17)
        Me.rdoUnWorked.TabIndex = 0
        Me.rdoUnWorked.TabStop = True
        Me.rdoUnWorked.Text = "Show only unworked numbers"
        Me.rdoUnWorked.UseVisualStyleBackColor = True
        '
        'lstAccounts
        '
        Me.lstAccounts.FormattingEnabled = True
        Me.lstAccounts.Location = New System.Drawing.Point(142, 10)
        Me.lstAccounts.Name = "lstAccounts"
        Me.lstAccounts.Size = New System.Drawing.Size(100, 17)
        Me.lstAccounts.TabIndex = 1563
        Me.lstAccounts.Visible = False
        '
        'cmdResetList
        '
        Me.cmdResetList.Enabled = False
        Me.cmdResetList.Location = New System.Drawing.Point(294, 44)
        Me.cmdResetList.Name = "cmdResetList"
        Me.cmdResetList.Size = New System.Drawing.Size(90, 25)
        Me.cmdResetList.TabIndex = 1566
        Me.cmdResetList.Text = "Refresh Lists"
        Me.cmdResetList.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Cyan
        Me.Panel1.Controls.Add(Me.LinkLabel3)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.lstDB)
        Me.Panel1.Location = New System.Drawing.Point(304, 267)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(400, 159)
        Me.Panel1.TabIndex = 1567
        Me.Panel1.Visible = False
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel3.Location = New System.Drawing.Point(334, 11)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(50, 16)
        Me.LinkLabel3.TabIndex = 185
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "Cancel"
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
        'lstDB
        '
        Me.lstDB.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstDB.FormattingEnabled = True
        Me.lstDB.ItemHeight = 14
        Me.lstDB.Location = New System.Drawing.Point(31, 73)
        Me.lstDB.Name = "lstDB"
        Me.lstDB.Size = New System.Drawing.Size(338, 74)
        Me.lstDB.TabIndex = 137
        Me.lstDB.TabStop = False
        '
        'FrmPhoneDialer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackgroundImage = My.Resources.Resources.lgrey016
        Me.ClientSize = New System.Drawing.Size(1008, 704)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cmdResetList)
        Me.Controls.Add(Me.lstAccounts)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtDatabase)
        Me.Controls.Add(Me.txtOnlineID)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.cmdManualDialer)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.lstStates)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.txtIdNumber)
        Me.Controls.Add(Me.lblCreditorHeader)
        Me.Controls.Add(Me.lstNameList)
        Me.Controls.Add(Me.cmdPowerDialer)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.Panel6)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmPhoneDialer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DraraFen - Auto Phone Dialer"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
