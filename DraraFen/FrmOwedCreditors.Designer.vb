Partial Class FrmOwedCreditors
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmOwedCreditors))
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.lblTempOwed = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.lstCreditorList = New System.Windows.Forms.ListBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblOwed2Creditors = New System.Windows.Forms.Label()
        Me.cmdSummary = New System.Windows.Forms.Button()
        Me.cmdStatement = New System.Windows.Forms.Button()
        Me.lstPrinted = New System.Windows.Forms.ListBox()
        Me.lstDebtors = New System.Windows.Forms.ListBox()
        Me.lstCreditors = New System.Windows.Forms.ListBox()
        Me.chkNotice = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label578 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Timer4 = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.lstCreditorNames = New System.Windows.Forms.ListBox()
        Me.lblCreditorName = New System.Windows.Forms.Label()
        Me.lblIdNumber = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdSummaryEmail = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.cmdContinue = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtMessage = New System.Windows.Forms.RichTextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.rdoAlphbyName = New System.Windows.Forms.RadioButton()
        Me.rdoAlphbyDate = New System.Windows.Forms.RadioButton()
        Me.cmdRefresh = New System.Windows.Forms.Button()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.lstDB = New System.Windows.Forms.ListBox()
        Me.reportDocument1 = New CrystalDecisions.CrystalReports.Engine.ReportDocument()
        Me.chkCollection = New System.Windows.Forms.CheckBox()
        Me.cmdGarnisheeStatements = New System.Windows.Forms.Button()
        Me.txtStatementStart = New System.Windows.Forms.TextBox()
        Me.txtStatementEnd = New System.Windows.Forms.TextBox()
        Me.cmdDebtorStatements = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.chkJudgment = New System.Windows.Forms.CheckBox()
        Me.chkNoJCpaymentsPrint = New System.Windows.Forms.CheckBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.cmdPDFStatement = New System.Windows.Forms.Button()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txtCreditorID = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.cmdGoToAccount = New System.Windows.Forms.Button()
        Me.txtOJCPayment = New System.Windows.Forms.TextBox()
        Me.txtPaymentMemo = New System.Windows.Forms.TextBox()
        Me.txtOJCDate = New System.Windows.Forms.TextBox()
        Me.cmdSaveCreditorsPaid = New System.Windows.Forms.Button()
        Me.Label333 = New System.Windows.Forms.Label()
        Me.Label323 = New System.Windows.Forms.Label()
        Me.DateTimePicker11 = New System.Windows.Forms.DateTimePicker()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtDepositStart = New System.Windows.Forms.TextBox()
        Me.txtDepositEnd = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cmdCalculate = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(881, 22)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(123, 49)
        Me.cmdExit.TabIndex = 2
        Me.cmdExit.Text = "Close"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(400, 134)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(236, 49)
        Me.Label10.TabIndex = 1471
        Me.Label10.Text = "Owed Creditors"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label9.Location = New System.Drawing.Point(27, 120)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(958, 3)
        Me.Label9.TabIndex = 1470
        '
        'lblTempOwed
        '
        Me.lblTempOwed.BackColor = System.Drawing.SystemColors.Info
        Me.lblTempOwed.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblTempOwed.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblTempOwed.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTempOwed.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblTempOwed.Location = New System.Drawing.Point(30, 555)
        Me.lblTempOwed.Name = "lblTempOwed"
        Me.lblTempOwed.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblTempOwed.Size = New System.Drawing.Size(85, 19)
        Me.lblTempOwed.TabIndex = 1469
        Me.lblTempOwed.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblTempOwed.Visible = False
        '
        'Label49
        '
        Me.Label49.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label49.Location = New System.Drawing.Point(27, 546)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(958, 3)
        Me.Label49.TabIndex = 1468
        '
        'Label48
        '
        Me.Label48.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label48.Location = New System.Drawing.Point(27, 198)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(958, 3)
        Me.Label48.TabIndex = 1467
        '
        'Label47
        '
        Me.Label47.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label47.Location = New System.Drawing.Point(27, 120)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(3, 429)
        Me.Label47.TabIndex = 1466
        '
        'Label46
        '
        Me.Label46.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label46.Location = New System.Drawing.Point(982, 120)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(3, 429)
        Me.Label46.TabIndex = 1465
        '
        'lstCreditorList
        '
        Me.lstCreditorList.BackColor = System.Drawing.SystemColors.Window
        Me.lstCreditorList.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstCreditorList.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstCreditorList.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstCreditorList.ItemHeight = 16
        Me.lstCreditorList.Location = New System.Drawing.Point(32, 203)
        Me.lstCreditorList.Name = "lstCreditorList"
        Me.lstCreditorList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstCreditorList.Size = New System.Drawing.Size(948, 308)
        Me.lstCreditorList.Sorted = True
        Me.lstCreditorList.TabIndex = 1464
        Me.lstCreditorList.TabStop = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(38, 123)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(95, 37)
        Me.Label3.TabIndex = 1463
        Me.Label3.Text = "Current Owed to Creditors"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'lblOwed2Creditors
        '
        Me.lblOwed2Creditors.BackColor = System.Drawing.SystemColors.Info
        Me.lblOwed2Creditors.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblOwed2Creditors.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblOwed2Creditors.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOwed2Creditors.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblOwed2Creditors.Location = New System.Drawing.Point(43, 164)
        Me.lblOwed2Creditors.Name = "lblOwed2Creditors"
        Me.lblOwed2Creditors.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblOwed2Creditors.Size = New System.Drawing.Size(85, 19)
        Me.lblOwed2Creditors.TabIndex = 1462
        Me.lblOwed2Creditors.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'cmdSummary
        '
        Me.cmdSummary.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSummary.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSummary.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSummary.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSummary.Location = New System.Drawing.Point(256, 631)
        Me.cmdSummary.Name = "cmdSummary"
        Me.cmdSummary.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSummary.Size = New System.Drawing.Size(378, 31)
        Me.cmdSummary.TabIndex = 1473
        Me.cmdSummary.TabStop = False
        Me.cmdSummary.Text = "Print Monthly Summary Statements"
        Me.cmdSummary.UseVisualStyleBackColor = True
        '
        'cmdStatement
        '
        Me.cmdStatement.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStatement.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStatement.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStatement.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStatement.Location = New System.Drawing.Point(372, 588)
        Me.cmdStatement.Name = "cmdStatement"
        Me.cmdStatement.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStatement.Size = New System.Drawing.Size(134, 31)
        Me.cmdStatement.TabIndex = 1474
        Me.cmdStatement.TabStop = False
        Me.cmdStatement.Text = "Print Statements"
        Me.cmdStatement.UseVisualStyleBackColor = True
        '
        'lstPrinted
        '
        Me.lstPrinted.BackColor = System.Drawing.SystemColors.Window
        Me.lstPrinted.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstPrinted.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstPrinted.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstPrinted.ItemHeight = 16
        Me.lstPrinted.Location = New System.Drawing.Point(51, 564)
        Me.lstPrinted.Name = "lstPrinted"
        Me.lstPrinted.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstPrinted.Size = New System.Drawing.Size(28, 84)
        Me.lstPrinted.TabIndex = 1478
        Me.lstPrinted.TabStop = False
        Me.lstPrinted.Visible = False
        '
        'lstDebtors
        '
        Me.lstDebtors.BackColor = System.Drawing.SystemColors.Window
        Me.lstDebtors.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstDebtors.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstDebtors.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstDebtors.ItemHeight = 16
        Me.lstDebtors.Location = New System.Drawing.Point(12, 564)
        Me.lstDebtors.Name = "lstDebtors"
        Me.lstDebtors.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstDebtors.Size = New System.Drawing.Size(33, 84)
        Me.lstDebtors.TabIndex = 1479
        Me.lstDebtors.TabStop = False
        Me.lstDebtors.Visible = False
        '
        'lstCreditors
        '
        Me.lstCreditors.BackColor = System.Drawing.SystemColors.Window
        Me.lstCreditors.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstCreditors.Font = New System.Drawing.Font("Courier New", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstCreditors.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstCreditors.ItemHeight = 16
        Me.lstCreditors.Location = New System.Drawing.Point(221, 9)
        Me.lstCreditors.Name = "lstCreditors"
        Me.lstCreditors.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstCreditors.Size = New System.Drawing.Size(46, 36)
        Me.lstCreditors.TabIndex = 1480
        Me.lstCreditors.TabStop = False
        Me.lstCreditors.Visible = False
        '
        'chkNotice
        '
        Me.chkNotice.BackColor = System.Drawing.Color.Transparent
        Me.chkNotice.Location = New System.Drawing.Point(770, 555)
        Me.chkNotice.Name = "chkNotice"
        Me.chkNotice.Size = New System.Drawing.Size(226, 33)
        Me.chkNotice.TabIndex = 1500
        Me.chkNotice.Text = "Check this box if you don't want to be notified to print your statements until nex" &
    "t month."
        Me.chkNotice.UseVisualStyleBackColor = False
        Me.chkNotice.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.LightGray
        Me.Panel2.BackgroundImage = My.Resources.Resources.lgrey016
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel2.Controls.Add(Me.Label578)
        Me.Panel2.Controls.Add(Me.ProgressBar1)
        Me.Panel2.Location = New System.Drawing.Point(241, 302)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(538, 100)
        Me.Panel2.TabIndex = 1526
        Me.Panel2.Visible = False
        '
        'Label578
        '
        Me.Label578.BackColor = System.Drawing.Color.Transparent
        Me.Label578.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label578.Location = New System.Drawing.Point(3, 15)
        Me.Label578.Name = "Label578"
        Me.Label578.Size = New System.Drawing.Size(532, 31)
        Me.Label578.TabIndex = 78
        Me.Label578.Text = "This can take a few minutes. Please be patient ..."
        Me.Label578.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ProgressBar1
        '
        Me.ProgressBar1.BackColor = System.Drawing.Color.White
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 61)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(527, 23)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 77
        '
        'Timer4
        '
        '
        'Timer1
        '
        '
        'lstCreditorNames
        '
        Me.lstCreditorNames.BackColor = System.Drawing.SystemColors.Window
        Me.lstCreditorNames.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstCreditorNames.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstCreditorNames.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstCreditorNames.ItemHeight = 16
        Me.lstCreditorNames.Location = New System.Drawing.Point(12, 584)
        Me.lstCreditorNames.Name = "lstCreditorNames"
        Me.lstCreditorNames.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstCreditorNames.Size = New System.Drawing.Size(238, 100)
        Me.lstCreditorNames.Sorted = True
        Me.lstCreditorNames.TabIndex = 1527
        Me.lstCreditorNames.TabStop = False
        '
        'lblCreditorName
        '
        Me.lblCreditorName.BackColor = System.Drawing.SystemColors.Info
        Me.lblCreditorName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCreditorName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCreditorName.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreditorName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCreditorName.Location = New System.Drawing.Point(256, 668)
        Me.lblCreditorName.Name = "lblCreditorName"
        Me.lblCreditorName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCreditorName.Size = New System.Drawing.Size(499, 19)
        Me.lblCreditorName.TabIndex = 1529
        Me.lblCreditorName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblIdNumber
        '
        Me.lblIdNumber.BackColor = System.Drawing.SystemColors.Info
        Me.lblIdNumber.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblIdNumber.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblIdNumber.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIdNumber.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblIdNumber.Location = New System.Drawing.Point(770, 665)
        Me.lblIdNumber.Name = "lblIdNumber"
        Me.lblIdNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblIdNumber.Size = New System.Drawing.Size(84, 19)
        Me.lblIdNumber.TabIndex = 1528
        Me.lblIdNumber.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblIdNumber.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(10, 555)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(242, 26)
        Me.Label1.TabIndex = 1530
        Me.Label1.Text = "Select Creditor (Summary Statements Only)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'cmdSummaryEmail
        '
        Me.cmdSummaryEmail.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSummaryEmail.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSummaryEmail.Enabled = False
        Me.cmdSummaryEmail.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSummaryEmail.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSummaryEmail.Location = New System.Drawing.Point(770, 628)
        Me.cmdSummaryEmail.Name = "cmdSummaryEmail"
        Me.cmdSummaryEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSummaryEmail.Size = New System.Drawing.Size(234, 41)
        Me.cmdSummaryEmail.TabIndex = 1532
        Me.cmdSummaryEmail.TabStop = False
        Me.cmdSummaryEmail.Text = "Email Monthly Summary Statements"
        Me.cmdSummaryEmail.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.txtSubject)
        Me.Panel1.Controls.Add(Me.cmdCancel)
        Me.Panel1.Controls.Add(Me.cmdContinue)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txtMessage)
        Me.Panel1.Location = New System.Drawing.Point(6, 90)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1000, 594)
        Me.Panel1.TabIndex = 1534
        Me.Panel1.Visible = False
        '
        'Label6
        '
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(3, 237)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(119, 20)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Subject Line:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(6, 411)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(116, 20)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "Message Text:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtSubject
        '
        Me.txtSubject.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubject.Location = New System.Drawing.Point(125, 234)
        Me.txtSubject.MaxLength = 60
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(700, 26)
        Me.txtSubject.TabIndex = 0
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.Location = New System.Drawing.Point(831, 292)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(150, 40)
        Me.cmdCancel.TabIndex = 4
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdContinue
        '
        Me.cmdContinue.BackColor = System.Drawing.SystemColors.Control
        Me.cmdContinue.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdContinue.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdContinue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdContinue.Location = New System.Drawing.Point(831, 232)
        Me.cmdContinue.Name = "cmdContinue"
        Me.cmdContinue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdContinue.Size = New System.Drawing.Size(150, 40)
        Me.cmdContinue.TabIndex = 3
        Me.cmdContinue.Text = "Continue"
        Me.cmdContinue.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(21, 10)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(958, 219)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = resources.GetString("Label4.Text")
        '
        'txtMessage
        '
        Me.txtMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(125, 266)
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(700, 310)
        Me.txtMessage.TabIndex = 1
        Me.txtMessage.Text = ""
        '
        'Panel4
        '
        Me.Panel4.BackgroundImage = My.Resources.Resources.lgrey016
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel4.Controls.Add(Me.rdoAlphbyName)
        Me.Panel4.Controls.Add(Me.rdoAlphbyDate)
        Me.Panel4.Location = New System.Drawing.Point(150, 134)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(150, 55)
        Me.Panel4.TabIndex = 10
        '
        'rdoAlphbyName
        '
        Me.rdoAlphbyName.AutoSize = True
        Me.rdoAlphbyName.BackgroundImage = My.Resources.Resources.lgrey016
        Me.rdoAlphbyName.Location = New System.Drawing.Point(14, 28)
        Me.rdoAlphbyName.Name = "rdoAlphbyName"
        Me.rdoAlphbyName.Size = New System.Drawing.Size(128, 17)
        Me.rdoAlphbyName.TabIndex = 1
        Me.rdoAlphbyName.Text = "Sort by Creditor Name"
        Me.rdoAlphbyName.UseVisualStyleBackColor = True
        '
        'rdoAlphbyDate
        '
        Me.rdoAlphbyDate.AutoSize = True
        Me.rdoAlphbyDate.BackgroundImage = My.Resources.Resources.lgrey016
        Me.rdoAlphbyDate.Location = New System.Drawing.Point(14, 6)
        Me.rdoAlphbyDate.Name = "rdoAlphbyDate"
        Me.rdoAlphbyDate.Size = New System.Drawing.Size(115, 17)
        Me.rdoAlphbyDate.TabIndex = 0
        Me.rdoAlphbyDate.Text = "Sort by Date Owed"
        Me.rdoAlphbyDate.UseVisualStyleBackColor = True
        '
        'cmdRefresh
        '
        Me.cmdRefresh.Location = New System.Drawing.Point(309, 150)
        Me.cmdRefresh.Name = "cmdRefresh"
        Me.cmdRefresh.Size = New System.Drawing.Size(75, 23)
        Me.cmdRefresh.TabIndex = 9
        Me.cmdRefresh.Text = "Refresh"
        Me.cmdRefresh.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.Cyan
        Me.Panel3.Controls.Add(Me.LinkLabel3)
        Me.Panel3.Controls.Add(Me.Label7)
        Me.Panel3.Controls.Add(Me.lstDB)
        Me.Panel3.Location = New System.Drawing.Point(312, 267)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(400, 159)
        Me.Panel3.TabIndex = 1544
        Me.Panel3.Visible = False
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
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(8, 37)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(384, 31)
        Me.Label7.TabIndex = 182
        Me.Label7.Text = "Select which database you want to look at:"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'chkCollection
        '
        Me.chkCollection.AutoSize = True
        Me.chkCollection.BackColor = System.Drawing.Color.Transparent
        Me.chkCollection.Checked = True
        Me.chkCollection.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkCollection.Location = New System.Drawing.Point(650, 630)
        Me.chkCollection.Name = "chkCollection"
        Me.chkCollection.Size = New System.Drawing.Size(101, 17)
        Me.chkCollection.TabIndex = 1537
        Me.chkCollection.Text = "Print Collections"
        Me.chkCollection.UseVisualStyleBackColor = False
        Me.chkCollection.Visible = False
        '
        'cmdGarnisheeStatements
        '
        Me.cmdGarnisheeStatements.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGarnisheeStatements.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGarnisheeStatements.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGarnisheeStatements.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGarnisheeStatements.Location = New System.Drawing.Point(256, 552)
        Me.cmdGarnisheeStatements.Name = "cmdGarnisheeStatements"
        Me.cmdGarnisheeStatements.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGarnisheeStatements.Size = New System.Drawing.Size(166, 31)
        Me.cmdGarnisheeStatements.TabIndex = 1545
        Me.cmdGarnisheeStatements.TabStop = False
        Me.cmdGarnisheeStatements.Text = "Garnishee Statements"
        Me.cmdGarnisheeStatements.UseVisualStyleBackColor = True
        '
        'txtStatementStart
        '
        Me.txtStatementStart.AcceptsReturn = True
        Me.txtStatementStart.BackColor = System.Drawing.SystemColors.Window
        Me.txtStatementStart.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStatementStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatementStart.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStatementStart.Location = New System.Drawing.Point(430, 557)
        Me.txtStatementStart.MaxLength = 10
        Me.txtStatementStart.Name = "txtStatementStart"
        Me.txtStatementStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStatementStart.Size = New System.Drawing.Size(70, 20)
        Me.txtStatementStart.TabIndex = 1546
        Me.txtStatementStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtStatementEnd
        '
        Me.txtStatementEnd.AcceptsReturn = True
        Me.txtStatementEnd.BackColor = System.Drawing.SystemColors.Window
        Me.txtStatementEnd.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtStatementEnd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatementEnd.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtStatementEnd.Location = New System.Drawing.Point(509, 557)
        Me.txtStatementEnd.MaxLength = 10
        Me.txtStatementEnd.Name = "txtStatementEnd"
        Me.txtStatementEnd.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtStatementEnd.Size = New System.Drawing.Size(70, 20)
        Me.txtStatementEnd.TabIndex = 1547
        Me.txtStatementEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdDebtorStatements
        '
        Me.cmdDebtorStatements.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDebtorStatements.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDebtorStatements.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDebtorStatements.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDebtorStatements.Location = New System.Drawing.Point(590, 552)
        Me.cmdDebtorStatements.Name = "cmdDebtorStatements"
        Me.cmdDebtorStatements.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDebtorStatements.Size = New System.Drawing.Size(166, 31)
        Me.cmdDebtorStatements.TabIndex = 1548
        Me.cmdDebtorStatements.TabStop = False
        Me.cmdDebtorStatements.Text = "Debtor Statements"
        Me.cmdDebtorStatements.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'chkJudgment
        '
        Me.chkJudgment.AutoSize = True
        Me.chkJudgment.BackColor = System.Drawing.Color.Transparent
        Me.chkJudgment.Checked = True
        Me.chkJudgment.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkJudgment.Location = New System.Drawing.Point(650, 649)
        Me.chkJudgment.Name = "chkJudgment"
        Me.chkJudgment.Size = New System.Drawing.Size(101, 17)
        Me.chkJudgment.TabIndex = 1538
        Me.chkJudgment.Text = "Print Judgments"
        Me.chkJudgment.UseVisualStyleBackColor = False
        Me.chkJudgment.Visible = False
        '
        'chkNoJCpaymentsPrint
        '
        Me.chkNoJCpaymentsPrint.BackColor = System.Drawing.Color.Transparent
        Me.chkNoJCpaymentsPrint.Checked = True
        Me.chkNoJCpaymentsPrint.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkNoJCpaymentsPrint.Location = New System.Drawing.Point(650, 588)
        Me.chkNoJCpaymentsPrint.Name = "chkNoJCpaymentsPrint"
        Me.chkNoJCpaymentsPrint.Size = New System.Drawing.Size(196, 34)
        Me.chkNoJCpaymentsPrint.TabIndex = 1539
        Me.chkNoJCpaymentsPrint.Text = "Do Not Print JC/JD payments for satisfied accounts"
        Me.chkNoJCpaymentsPrint.UseVisualStyleBackColor = False
        '
        'Label13
        '
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(256, 587)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(114, 34)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "Monthly Creditor Statements:"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdPDFStatement
        '
        Me.cmdPDFStatement.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPDFStatement.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPDFStatement.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPDFStatement.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPDFStatement.Location = New System.Drawing.Point(508, 588)
        Me.cmdPDFStatement.Name = "cmdPDFStatement"
        Me.cmdPDFStatement.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPDFStatement.Size = New System.Drawing.Size(126, 31)
        Me.cmdPDFStatement.TabIndex = 1475
        Me.cmdPDFStatement.TabStop = False
        Me.cmdPDFStatement.Text = "PDF Statements"
        Me.cmdPDFStatement.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label14.Location = New System.Drawing.Point(253, 584)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(600, 2)
        Me.Label14.TabIndex = 1552
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label15.Location = New System.Drawing.Point(253, 624)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(600, 2)
        Me.Label15.TabIndex = 1553
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label16.Location = New System.Drawing.Point(253, 584)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(2, 41)
        Me.Label16.TabIndex = 1554
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label17.Location = New System.Drawing.Point(852, 584)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(2, 41)
        Me.Label17.TabIndex = 1555
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Red
        Me.Label18.Location = New System.Drawing.Point(20, 29)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(62, 20)
        Me.Label18.TabIndex = 1556
        Me.Label18.Text = "Alex:"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label18.Visible = False
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.Cyan
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel5.Controls.Add(Me.txtCreditorID)
        Me.Panel5.Controls.Add(Me.Label23)
        Me.Panel5.Controls.Add(Me.Label22)
        Me.Panel5.Controls.Add(Me.Label21)
        Me.Panel5.Controls.Add(Me.Label20)
        Me.Panel5.Controls.Add(Me.Label95)
        Me.Panel5.Controls.Add(Me.cmdGoToAccount)
        Me.Panel5.Controls.Add(Me.txtOJCPayment)
        Me.Panel5.Controls.Add(Me.txtPaymentMemo)
        Me.Panel5.Controls.Add(Me.txtOJCDate)
        Me.Panel5.Controls.Add(Me.cmdSaveCreditorsPaid)
        Me.Panel5.Controls.Add(Me.Label333)
        Me.Panel5.Controls.Add(Me.Label323)
        Me.Panel5.Controls.Add(Me.DateTimePicker11)
        Me.Panel5.Controls.Add(Me.LinkLabel1)
        Me.Panel5.Controls.Add(Me.Label19)
        Me.Panel5.Location = New System.Drawing.Point(312, 205)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(400, 333)
        Me.Panel5.TabIndex = 1557
        Me.Panel5.Visible = False
        '
        'txtCreditorID
        '
        Me.txtCreditorID.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditorID.Location = New System.Drawing.Point(249, 223)
        Me.txtCreditorID.MaxLength = 16
        Me.txtCreditorID.Name = "txtCreditorID"
        Me.txtCreditorID.Size = New System.Drawing.Size(133, 20)
        Me.txtCreditorID.TabIndex = 1823
        Me.txtCreditorID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCreditorID.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(10, 150)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(157, 16)
        Me.Label23.TabIndex = 1822
        Me.Label23.Text = "Amount Owed Creditor:"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(10, 120)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(54, 16)
        Me.Label22.TabIndex = 1821
        Me.Label22.Text = "Debtor:"
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(10, 90)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(63, 16)
        Me.Label21.TabIndex = 1820
        Me.Label21.Text = "Creditor:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.Location = New System.Drawing.Point(10, 60)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(117, 16)
        Me.Label20.TabIndex = 1819
        Me.Label20.Text = "Account Number:"
        Me.Label20.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.BackColor = System.Drawing.Color.Transparent
        Me.Label95.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label95.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label95.Location = New System.Drawing.Point(121, 230)
        Me.Label95.Name = "Label95"
        Me.Label95.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label95.Size = New System.Drawing.Size(90, 14)
        Me.Label95.TabIndex = 1817
        Me.Label95.Text = "Payment Amount:"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdGoToAccount
        '
        Me.cmdGoToAccount.BackColor = System.Drawing.SystemColors.Control
        Me.cmdGoToAccount.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdGoToAccount.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGoToAccount.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdGoToAccount.Location = New System.Drawing.Point(130, 19)
        Me.cmdGoToAccount.Name = "cmdGoToAccount"
        Me.cmdGoToAccount.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdGoToAccount.Size = New System.Drawing.Size(142, 29)
        Me.cmdGoToAccount.TabIndex = 1816
        Me.cmdGoToAccount.TabStop = False
        Me.cmdGoToAccount.Text = "Go to Account"
        Me.cmdGoToAccount.UseVisualStyleBackColor = True
        '
        'txtOJCPayment
        '
        Me.txtOJCPayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOJCPayment.Location = New System.Drawing.Point(121, 249)
        Me.txtOJCPayment.MaxLength = 16
        Me.txtOJCPayment.Name = "txtOJCPayment"
        Me.txtOJCPayment.Size = New System.Drawing.Size(73, 20)
        Me.txtOJCPayment.TabIndex = 0
        Me.txtOJCPayment.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtPaymentMemo
        '
        Me.txtPaymentMemo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaymentMemo.Location = New System.Drawing.Point(10, 299)
        Me.txtPaymentMemo.MaxLength = 40
        Me.txtPaymentMemo.Name = "txtPaymentMemo"
        Me.txtPaymentMemo.Size = New System.Drawing.Size(375, 20)
        Me.txtPaymentMemo.TabIndex = 2
        '
        'txtOJCDate
        '
        Me.txtOJCDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOJCDate.Location = New System.Drawing.Point(10, 249)
        Me.txtOJCDate.MaxLength = 10
        Me.txtOJCDate.Name = "txtOJCDate"
        Me.txtOJCDate.Size = New System.Drawing.Size(70, 20)
        Me.txtOJCDate.TabIndex = 3
        Me.txtOJCDate.TabStop = False
        Me.txtOJCDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdSaveCreditorsPaid
        '
        Me.cmdSaveCreditorsPaid.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSaveCreditorsPaid.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSaveCreditorsPaid.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSaveCreditorsPaid.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSaveCreditorsPaid.Location = New System.Drawing.Point(291, 249)
        Me.cmdSaveCreditorsPaid.Name = "cmdSaveCreditorsPaid"
        Me.cmdSaveCreditorsPaid.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSaveCreditorsPaid.Size = New System.Drawing.Size(93, 29)
        Me.cmdSaveCreditorsPaid.TabIndex = 4
        Me.cmdSaveCreditorsPaid.Text = "Save"
        Me.cmdSaveCreditorsPaid.UseVisualStyleBackColor = True
        '
        'Label333
        '
        Me.Label333.AutoSize = True
        Me.Label333.BackColor = System.Drawing.Color.Transparent
        Me.Label333.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label333.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label333.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label333.Location = New System.Drawing.Point(10, 280)
        Me.Label333.Name = "Label333"
        Me.Label333.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label333.Size = New System.Drawing.Size(64, 14)
        Me.Label333.TabIndex = 1810
        Me.Label333.Text = "Description:"
        Me.Label333.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label323
        '
        Me.Label323.AutoSize = True
        Me.Label323.BackColor = System.Drawing.Color.Transparent
        Me.Label323.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label323.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label323.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label323.Location = New System.Drawing.Point(10, 230)
        Me.Label323.Name = "Label323"
        Me.Label323.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label323.Size = New System.Drawing.Size(32, 14)
        Me.Label323.TabIndex = 1809
        Me.Label323.Text = "Date:"
        Me.Label323.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'DateTimePicker11
        '
        Me.DateTimePicker11.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.DateTimePicker11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker11.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker11.Location = New System.Drawing.Point(10, 249)
        Me.DateTimePicker11.Name = "DateTimePicker11"
        Me.DateTimePicker11.Size = New System.Drawing.Size(100, 20)
        Me.DateTimePicker11.TabIndex = 1818
        Me.DateTimePicker11.Value = New Date(2010, 2, 1, 0, 0, 0, 0)
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(334, 11)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(50, 16)
        Me.LinkLabel1.TabIndex = 185
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Cancel"
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Red
        Me.Label19.Location = New System.Drawing.Point(10, 184)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(375, 31)
        Me.Label19.TabIndex = 182
        Me.Label19.Text = "Enter Payment Below:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(121, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(236, 39)
        Me.Label2.TabIndex = 1472
        Me.Label2.Text = "Owed Creditors"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label2.Visible = False
        '
        'txtDepositStart
        '
        Me.txtDepositStart.Location = New System.Drawing.Point(664, 9)
        Me.txtDepositStart.MaxLength = 10
        Me.txtDepositStart.Name = "txtDepositStart"
        Me.txtDepositStart.Size = New System.Drawing.Size(70, 20)
        Me.txtDepositStart.TabIndex = 0
        Me.txtDepositStart.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDepositEnd
        '
        Me.txtDepositEnd.Location = New System.Drawing.Point(664, 35)
        Me.txtDepositEnd.MaxLength = 10
        Me.txtDepositEnd.Name = "txtDepositEnd"
        Me.txtDepositEnd.Size = New System.Drawing.Size(70, 20)
        Me.txtDepositEnd.TabIndex = 1
        Me.txtDepositEnd.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label8.Location = New System.Drawing.Point(364, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(294, 66)
        Me.Label8.TabIndex = 1558
        Me.Label8.Text = resources.GetString("Label8.Text")
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.DateTimePicker1.Enabled = False
        Me.DateTimePicker1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker1.Location = New System.Drawing.Point(664, 9)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(100, 20)
        Me.DateTimePicker1.TabIndex = 1819
        Me.DateTimePicker1.Value = New Date(2010, 2, 1, 0, 0, 0, 0)
        Me.DateTimePicker1.Visible = False
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.DateTimePicker2.Enabled = False
        Me.DateTimePicker2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.DateTimePicker2.Location = New System.Drawing.Point(664, 35)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(100, 20)
        Me.DateTimePicker2.TabIndex = 1820
        Me.DateTimePicker2.Value = New Date(2010, 2, 1, 0, 0, 0, 0)
        Me.DateTimePicker2.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(771, 12)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(55, 13)
        Me.Label11.TabIndex = 1821
        Me.Label11.Text = "Start Date"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(771, 38)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(52, 13)
        Me.Label12.TabIndex = 1822
        Me.Label12.Text = "End Date"
        '
        'cmdCalculate
        '
        Me.cmdCalculate.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCalculate.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCalculate.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCalculate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCalculate.Location = New System.Drawing.Point(664, 61)
        Me.cmdCalculate.Name = "cmdCalculate"
        Me.cmdCalculate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCalculate.Size = New System.Drawing.Size(100, 24)
        Me.cmdCalculate.TabIndex = 1823
        Me.cmdCalculate.TabStop = False
        Me.cmdCalculate.Text = "Calculate"
        Me.cmdCalculate.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Red
        Me.Label24.Location = New System.Drawing.Point(20, 54)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(55, 20)
        Me.Label24.TabIndex = 1824
        Me.Label24.Text = "Sam:"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label24.Visible = False
        '
        'FrmOwedCreditors
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackgroundImage = My.Resources.Resources.lgrey016
        Me.ClientSize = New System.Drawing.Size(1008, 704)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.cmdCalculate)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.txtDepositEnd)
        Me.Controls.Add(Me.txtDepositStart)
        Me.Controls.Add(Me.lstCreditors)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.cmdRefresh)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.chkNoJCpaymentsPrint)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.chkJudgment)
        Me.Controls.Add(Me.cmdPDFStatement)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.cmdDebtorStatements)
        Me.Controls.Add(Me.chkCollection)
        Me.Controls.Add(Me.txtStatementEnd)
        Me.Controls.Add(Me.txtStatementStart)
        Me.Controls.Add(Me.cmdGarnisheeStatements)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lstDebtors)
        Me.Controls.Add(Me.lstPrinted)
        Me.Controls.Add(Me.cmdSummaryEmail)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.lblCreditorName)
        Me.Controls.Add(Me.lblIdNumber)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.chkNotice)
        Me.Controls.Add(Me.cmdStatement)
        Me.Controls.Add(Me.cmdSummary)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.lblTempOwed)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.lblOwed2Creditors)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.lstCreditorNames)
        Me.Controls.Add(Me.DateTimePicker1)
        Me.Controls.Add(Me.DateTimePicker2)
        Me.Controls.Add(Me.lstCreditorList)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmOwedCreditors"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DraraFen - Owed Creditors"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.Panel2.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
