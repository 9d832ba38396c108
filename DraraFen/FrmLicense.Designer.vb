Partial Class FrmLicense
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLicense))
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.lblExpirationDate = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblLicense = New System.Windows.Forms.Label()
        Me.Line6 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.rdo600 = New System.Windows.Forms.RadioButton()
        Me.rdo5 = New System.Windows.Forms.RadioButton()
        Me.rdo999 = New System.Windows.Forms.RadioButton()
        Me.rdo500 = New System.Windows.Forms.RadioButton()
        Me.rdo400 = New System.Windows.Forms.RadioButton()
        Me.rdo300 = New System.Windows.Forms.RadioButton()
        Me.rdo200 = New System.Windows.Forms.RadioButton()
        Me.rdo100 = New System.Windows.Forms.RadioButton()
        Me.rdo25 = New System.Windows.Forms.RadioButton()
        Me.lblAmountDue = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.lblCurrentAccounts = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cmdResetPlan = New System.Windows.Forms.Button()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtCompanyAddress2 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.txtCompanyPhone1 = New System.Windows.Forms.TextBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.txtCompanyAddress1 = New System.Windows.Forms.TextBox()
        Me.txtCompanyContact = New System.Windows.Forms.TextBox()
        Me.txtCompanyName = New System.Windows.Forms.TextBox()
        Me.txtCompanyEmail = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.txtAffiliation = New System.Windows.Forms.TextBox()
        Me.Label263 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtDateOfUpdate = New System.Windows.Forms.TextBox()
        Me.lblDebtorMainHeader = New System.Windows.Forms.Label()
        Me.lblCodeHeader = New System.Windows.Forms.Label()
        Me.LinkLabel5 = New System.Windows.Forms.LinkLabel()
        Me.txtCompanyEmail1 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label265 = New System.Windows.Forms.Label()
        Me.txtComputerName = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lblCredit = New System.Windows.Forms.Label()
        Me.lblUsers = New System.Windows.Forms.Label()
        Me.lblQuarterlyPay = New System.Windows.Forms.Label()
        Me.lblQuarterlyLabel = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.lblBalanceSearch = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.lstSoftware = New System.Windows.Forms.ListBox()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.lstSearches = New System.Windows.Forms.ListBox()
        Me.cmdShow = New System.Windows.Forms.Button()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.lblSoftwareCredit = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.lstDB = New System.Windows.Forms.ListBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(836, 18)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(123, 49)
        Me.cmdExit.TabIndex = 4
        Me.cmdExit.TabStop = False
        Me.cmdExit.Text = "Close"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'lblExpirationDate
        '
        Me.lblExpirationDate.BackColor = System.Drawing.SystemColors.Info
        Me.lblExpirationDate.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblExpirationDate.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblExpirationDate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpirationDate.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblExpirationDate.Location = New System.Drawing.Point(480, 93)
        Me.lblExpirationDate.Name = "lblExpirationDate"
        Me.lblExpirationDate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblExpirationDate.Size = New System.Drawing.Size(84, 20)
        Me.lblExpirationDate.TabIndex = 434
        Me.lblExpirationDate.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(342, 96)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(135, 13)
        Me.Label1.TabIndex = 435
        Me.Label1.Text = "Date License Expires:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(324, 228)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(487, 111)
        Me.Label2.TabIndex = 436
        Me.Label2.Text = resources.GetString("Label2.Text")
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLicense
        '
        Me.lblLicense.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblLicense.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblLicense.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLicense.ForeColor = System.Drawing.Color.Red
        Me.lblLicense.Location = New System.Drawing.Point(324, 56)
        Me.lblLicense.Name = "lblLicense"
        Me.lblLicense.Size = New System.Drawing.Size(496, 27)
        Me.lblLicense.TabIndex = 437
        Me.lblLicense.Text = "License"
        Me.lblLicense.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblLicense.Visible = False
        '
        'Line6
        '
        Me.Line6.BackColor = System.Drawing.SystemColors.WindowText
        Me.Line6.Location = New System.Drawing.Point(316, 429)
        Me.Line6.Name = "Line6"
        Me.Line6.Size = New System.Drawing.Size(504, 3)
        Me.Line6.TabIndex = 645
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(4, 7)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(3, 684)
        Me.Label3.TabIndex = 649
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label4.Location = New System.Drawing.Point(316, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(504, 3)
        Me.Label4.TabIndex = 650
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label5.Location = New System.Drawing.Point(316, 218)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(504, 3)
        Me.Label5.TabIndex = 651
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(395, 371)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(222, 16)
        Me.LinkLabel1.TabIndex = 652
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "support@vendor-support.example"
        '
        'LinkLabel2
        '
        Me.LinkLabel2.AutoSize = True
        Me.LinkLabel2.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel2.Location = New System.Drawing.Point(411, 345)
        Me.LinkLabel2.Name = "LinkLabel2"
        Me.LinkLabel2.Size = New System.Drawing.Size(225, 16)
        Me.LinkLabel2.TabIndex = 654
        Me.LinkLabel2.TabStop = True
        Me.LinkLabel2.Text = "http://www.vendor-support.example"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.rdo600)
        Me.GroupBox1.Controls.Add(Me.rdo5)
        Me.GroupBox1.Controls.Add(Me.rdo999)
        Me.GroupBox1.Controls.Add(Me.rdo500)
        Me.GroupBox1.Controls.Add(Me.rdo400)
        Me.GroupBox1.Controls.Add(Me.rdo300)
        Me.GroupBox1.Controls.Add(Me.rdo200)
        Me.GroupBox1.Controls.Add(Me.rdo100)
        Me.GroupBox1.Controls.Add(Me.rdo25)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 82)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(299, 241)
        Me.GroupBox1.TabIndex = 656
        Me.GroupBox1.TabStop = False
        '
        'rdo600
        '
        Me.rdo600.AutoSize = True
        Me.rdo600.Enabled = False
        Me.rdo600.Location = New System.Drawing.Point(10, 190)
        Me.rdo600.Name = "rdo600"
        Me.rdo600.Size = New System.Drawing.Size(220, 17)
        Me.rdo600.TabIndex = 12
        Me.rdo600.Text = "501 to 600 Accounts - $35.00  per Month"
        Me.rdo600.UseVisualStyleBackColor = True
        '
        'rdo5
        '
        Me.rdo5.AutoSize = True
        Me.rdo5.Checked = True
        Me.rdo5.Enabled = False
        Me.rdo5.Location = New System.Drawing.Point(10, 15)
        Me.rdo5.Name = "rdo5"
        Me.rdo5.Size = New System.Drawing.Size(109, 17)
        Me.rdo5.TabIndex = 11
        Me.rdo5.TabStop = True
        Me.rdo5.Text = "5 Accounts - Free"
        Me.rdo5.UseVisualStyleBackColor = True
        '
        'rdo999
        '
        Me.rdo999.AutoSize = True
        Me.rdo999.Enabled = False
        Me.rdo999.Location = New System.Drawing.Point(10, 215)
        Me.rdo999.Name = "rdo999"
        Me.rdo999.Size = New System.Drawing.Size(248, 17)
        Me.rdo999.TabIndex = 10
        Me.rdo999.Text = "Unlimited Accounts (601 +) - $50.00  per Month"
        Me.rdo999.UseVisualStyleBackColor = True
        '
        'rdo500
        '
        Me.rdo500.AutoSize = True
        Me.rdo500.Enabled = False
        Me.rdo500.Location = New System.Drawing.Point(10, 165)
        Me.rdo500.Name = "rdo500"
        Me.rdo500.Size = New System.Drawing.Size(220, 17)
        Me.rdo500.TabIndex = 8
        Me.rdo500.Text = "401 to 500 Accounts - $30.00  per Month"
        Me.rdo500.UseVisualStyleBackColor = True
        '
        'rdo400
        '
        Me.rdo400.AutoSize = True
        Me.rdo400.Enabled = False
        Me.rdo400.Location = New System.Drawing.Point(10, 140)
        Me.rdo400.Name = "rdo400"
        Me.rdo400.Size = New System.Drawing.Size(220, 17)
        Me.rdo400.TabIndex = 7
        Me.rdo400.Text = "301 to 400 Accounts - $25.00  per Month"
        Me.rdo400.UseVisualStyleBackColor = True
        '
        'rdo300
        '
        Me.rdo300.AutoSize = True
        Me.rdo300.Enabled = False
        Me.rdo300.Location = New System.Drawing.Point(10, 115)
        Me.rdo300.Name = "rdo300"
        Me.rdo300.Size = New System.Drawing.Size(220, 17)
        Me.rdo300.TabIndex = 5
        Me.rdo300.Text = "201 to 300 Accounts - $20.00  per Month"
        Me.rdo300.UseVisualStyleBackColor = True
        '
        'rdo200
        '
        Me.rdo200.AutoSize = True
        Me.rdo200.Enabled = False
        Me.rdo200.Location = New System.Drawing.Point(10, 90)
        Me.rdo200.Name = "rdo200"
        Me.rdo200.Size = New System.Drawing.Size(220, 17)
        Me.rdo200.TabIndex = 3
        Me.rdo200.Text = "101 to 200 Accounts - $15.00  per Month"
        Me.rdo200.UseVisualStyleBackColor = True
        '
        'rdo100
        '
        Me.rdo100.AutoSize = True
        Me.rdo100.Enabled = False
        Me.rdo100.Location = New System.Drawing.Point(10, 65)
        Me.rdo100.Name = "rdo100"
        Me.rdo100.Size = New System.Drawing.Size(214, 17)
        Me.rdo100.TabIndex = 1
        Me.rdo100.Text = "26 to 100 Accounts - $10.00  per Month"
        Me.rdo100.UseVisualStyleBackColor = True
        '
        'rdo25
        '
        Me.rdo25.AutoSize = True
        Me.rdo25.Enabled = False
        Me.rdo25.Location = New System.Drawing.Point(10, 40)
        Me.rdo25.Name = "rdo25"
        Me.rdo25.Size = New System.Drawing.Size(196, 17)
        Me.rdo25.TabIndex = 0
        Me.rdo25.Text = "6 to 25 Accounts - $5.00  per Month"
        Me.rdo25.UseVisualStyleBackColor = True
        '
        'lblAmountDue
        '
        Me.lblAmountDue.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.lblAmountDue.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAmountDue.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAmountDue.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmountDue.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAmountDue.Location = New System.Drawing.Point(576, 132)
        Me.lblAmountDue.Name = "lblAmountDue"
        Me.lblAmountDue.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAmountDue.Size = New System.Drawing.Size(84, 20)
        Me.lblAmountDue.TabIndex = 657
        Me.lblAmountDue.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(670, 129)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(136, 34)
        Me.Label9.TabIndex = 658
        Me.Label9.Text = "Amount due when license next expires"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Location = New System.Drawing.Point(112, 364)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(163, 13)
        Me.Label11.TabIndex = 662
        Me.Label11.Text = "Current Number of User Licenses"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(338, 372)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(57, 16)
        Me.Label6.TabIndex = 653
        Me.Label6.Text = "Email:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Red
        Me.Label8.Location = New System.Drawing.Point(12, 15)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(299, 29)
        Me.Label8.TabIndex = 664
        Me.Label8.Text = "PRICING"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCurrentAccounts
        '
        Me.lblCurrentAccounts.BackColor = System.Drawing.SystemColors.Info
        Me.lblCurrentAccounts.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCurrentAccounts.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCurrentAccounts.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentAccounts.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCurrentAccounts.Location = New System.Drawing.Point(22, 332)
        Me.lblCurrentAccounts.Name = "lblCurrentAccounts"
        Me.lblCurrentAccounts.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCurrentAccounts.Size = New System.Drawing.Size(84, 20)
        Me.lblCurrentAccounts.TabIndex = 668
        Me.lblCurrentAccounts.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Location = New System.Drawing.Point(112, 335)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(141, 13)
        Me.Label12.TabIndex = 669
        Me.Label12.Text = "Current Number of Accounts"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label14
        '
        Me.Label14.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label14.Location = New System.Drawing.Point(4, 7)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(314, 3)
        Me.Label14.TabIndex = 674
        '
        'cmdResetPlan
        '
        Me.cmdResetPlan.BackColor = System.Drawing.SystemColors.Control
        Me.cmdResetPlan.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdResetPlan.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdResetPlan.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdResetPlan.Location = New System.Drawing.Point(239, 647)
        Me.cmdResetPlan.Name = "cmdResetPlan"
        Me.cmdResetPlan.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdResetPlan.Size = New System.Drawing.Size(123, 30)
        Me.cmdResetPlan.TabIndex = 675
        Me.cmdResetPlan.TabStop = False
        Me.cmdResetPlan.Text = "Update Info"
        Me.cmdResetPlan.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label15.Location = New System.Drawing.Point(4, 690)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(514, 3)
        Me.Label15.TabIndex = 676
        '
        'Label16
        '
        Me.Label16.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label16.Location = New System.Drawing.Point(316, 7)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(3, 423)
        Me.Label16.TabIndex = 677
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label17.Location = New System.Drawing.Point(817, 88)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(3, 342)
        Me.Label17.TabIndex = 678
        '
        'txtCompanyAddress2
        '
        Me.txtCompanyAddress2.AcceptsReturn = True
        Me.txtCompanyAddress2.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyAddress2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCompanyAddress2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyAddress2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCompanyAddress2.Location = New System.Drawing.Point(108, 524)
        Me.txtCompanyAddress2.MaxLength = 50
        Me.txtCompanyAddress2.Name = "txtCompanyAddress2"
        Me.txtCompanyAddress2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCompanyAddress2.Size = New System.Drawing.Size(401, 22)
        Me.txtCompanyAddress2.TabIndex = 5
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label27.Location = New System.Drawing.Point(221, 553)
        Me.Label27.Name = "Label27"
        Me.Label27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label27.Size = New System.Drawing.Size(46, 17)
        Me.Label27.TabIndex = 687
        Me.Label27.Text = "Email:"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label30
        '
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label30.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label30.Location = New System.Drawing.Point(10, 553)
        Me.Label30.Name = "Label30"
        Me.Label30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label30.Size = New System.Drawing.Size(97, 15)
        Me.Label30.TabIndex = 690
        Me.Label30.Text = "Phone:"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label31
        '
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label31.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label31.Location = New System.Drawing.Point(10, 526)
        Me.Label31.Name = "Label31"
        Me.Label31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label31.Size = New System.Drawing.Size(97, 15)
        Me.Label31.TabIndex = 691
        Me.Label31.Text = "City, State, Zip:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label32
        '
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label32.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label32.Location = New System.Drawing.Point(10, 499)
        Me.Label32.Name = "Label32"
        Me.Label32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label32.Size = New System.Drawing.Size(97, 15)
        Me.Label32.TabIndex = 692
        Me.Label32.Text = "Address:"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label33
        '
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label33.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label33.Location = New System.Drawing.Point(10, 472)
        Me.Label33.Name = "Label33"
        Me.Label33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label33.Size = New System.Drawing.Size(97, 15)
        Me.Label33.TabIndex = 693
        Me.Label33.Text = "Contact:"
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCompanyPhone1
        '
        Me.txtCompanyPhone1.AcceptsReturn = True
        Me.txtCompanyPhone1.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyPhone1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCompanyPhone1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyPhone1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCompanyPhone1.Location = New System.Drawing.Point(108, 551)
        Me.txtCompanyPhone1.MaxLength = 25
        Me.txtCompanyPhone1.Name = "txtCompanyPhone1"
        Me.txtCompanyPhone1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCompanyPhone1.Size = New System.Drawing.Size(107, 22)
        Me.txtCompanyPhone1.TabIndex = 6
        '
        'Label34
        '
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label34.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label34.Location = New System.Drawing.Point(10, 445)
        Me.Label34.Name = "Label34"
        Me.Label34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label34.Size = New System.Drawing.Size(97, 15)
        Me.Label34.TabIndex = 694
        Me.Label34.Text = "Co. Name:"
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtCompanyAddress1
        '
        Me.txtCompanyAddress1.AcceptsReturn = True
        Me.txtCompanyAddress1.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyAddress1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCompanyAddress1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyAddress1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCompanyAddress1.Location = New System.Drawing.Point(108, 497)
        Me.txtCompanyAddress1.MaxLength = 60
        Me.txtCompanyAddress1.Name = "txtCompanyAddress1"
        Me.txtCompanyAddress1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCompanyAddress1.Size = New System.Drawing.Size(401, 22)
        Me.txtCompanyAddress1.TabIndex = 4
        '
        'txtCompanyContact
        '
        Me.txtCompanyContact.AcceptsReturn = True
        Me.txtCompanyContact.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyContact.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCompanyContact.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyContact.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCompanyContact.Location = New System.Drawing.Point(108, 470)
        Me.txtCompanyContact.MaxLength = 50
        Me.txtCompanyContact.Name = "txtCompanyContact"
        Me.txtCompanyContact.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCompanyContact.Size = New System.Drawing.Size(401, 22)
        Me.txtCompanyContact.TabIndex = 3
        '
        'txtCompanyName
        '
        Me.txtCompanyName.AcceptsReturn = True
        Me.txtCompanyName.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCompanyName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCompanyName.Location = New System.Drawing.Point(108, 443)
        Me.txtCompanyName.MaxLength = 50
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCompanyName.Size = New System.Drawing.Size(401, 22)
        Me.txtCompanyName.TabIndex = 2
        '
        'txtCompanyEmail
        '
        Me.txtCompanyEmail.AcceptsReturn = True
        Me.txtCompanyEmail.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyEmail.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCompanyEmail.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyEmail.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCompanyEmail.Location = New System.Drawing.Point(270, 551)
        Me.txtCompanyEmail.MaxLength = 75
        Me.txtCompanyEmail.Name = "txtCompanyEmail"
        Me.txtCompanyEmail.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCompanyEmail.Size = New System.Drawing.Size(239, 22)
        Me.txtCompanyEmail.TabIndex = 7
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label10.Location = New System.Drawing.Point(515, 432)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(3, 261)
        Me.Label10.TabIndex = 695
        '
        'txtAffiliation
        '
        Me.txtAffiliation.AcceptsReturn = True
        Me.txtAffiliation.BackColor = System.Drawing.SystemColors.Window
        Me.txtAffiliation.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtAffiliation.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAffiliation.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtAffiliation.Location = New System.Drawing.Point(200, 605)
        Me.txtAffiliation.MaxLength = 50
        Me.txtAffiliation.Name = "txtAffiliation"
        Me.txtAffiliation.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtAffiliation.Size = New System.Drawing.Size(309, 22)
        Me.txtAffiliation.TabIndex = 9
        '
        'Label263
        '
        Me.Label263.BackColor = System.Drawing.Color.Transparent
        Me.Label263.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label263.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label263.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label263.Location = New System.Drawing.Point(7, 608)
        Me.Label263.Name = "Label263"
        Me.Label263.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label263.Size = New System.Drawing.Size(190, 15)
        Me.Label263.TabIndex = 696
        Me.Label263.Text = "Affiliation (ie NJN, SJR, CAJP):"
        Me.Label263.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.Location = New System.Drawing.Point(13, 659)
        Me.Label13.Name = "Label13"
        Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label13.Size = New System.Drawing.Size(83, 15)
        Me.Label13.TabIndex = 701
        Me.Label13.Text = "UPDATE Date"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label13.Visible = False
        '
        'txtDateOfUpdate
        '
        Me.txtDateOfUpdate.BackColor = System.Drawing.SystemColors.Window
        Me.txtDateOfUpdate.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtDateOfUpdate.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDateOfUpdate.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtDateOfUpdate.Location = New System.Drawing.Point(89, 658)
        Me.txtDateOfUpdate.MaxLength = 50
        Me.txtDateOfUpdate.Name = "txtDateOfUpdate"
        Me.txtDateOfUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtDateOfUpdate.Size = New System.Drawing.Size(112, 22)
        Me.txtDateOfUpdate.TabIndex = 700
        Me.txtDateOfUpdate.Visible = False
        '
        'lblDebtorMainHeader
        '
        Me.lblDebtorMainHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblDebtorMainHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDebtorMainHeader.Font = New System.Drawing.Font("Arial", 22.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDebtorMainHeader.ForeColor = System.Drawing.Color.Red
        Me.lblDebtorMainHeader.Location = New System.Drawing.Point(324, 6)
        Me.lblDebtorMainHeader.Name = "lblDebtorMainHeader"
        Me.lblDebtorMainHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDebtorMainHeader.Size = New System.Drawing.Size(496, 42)
        Me.lblDebtorMainHeader.TabIndex = 719
        Me.lblDebtorMainHeader.Text = "DraraFen Licensing"
        Me.lblDebtorMainHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCodeHeader
        '
        Me.lblCodeHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblCodeHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCodeHeader.Location = New System.Drawing.Point(340, 394)
        Me.lblCodeHeader.Name = "lblCodeHeader"
        Me.lblCodeHeader.Size = New System.Drawing.Size(320, 20)
        Me.lblCodeHeader.TabIndex = 720
        Me.lblCodeHeader.Text = "If your license is expiring, request a new one here:"
        Me.lblCodeHeader.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblCodeHeader.Visible = False
        '
        'LinkLabel5
        '
        Me.LinkLabel5.AutoSize = True
        Me.LinkLabel5.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel5.Location = New System.Drawing.Point(660, 396)
        Me.LinkLabel5.Name = "LinkLabel5"
        Me.LinkLabel5.Size = New System.Drawing.Size(139, 16)
        Me.LinkLabel5.TabIndex = 721
        Me.LinkLabel5.TabStop = True
        Me.LinkLabel5.Text = "Request New License"
        Me.LinkLabel5.Visible = False
        '
        'txtCompanyEmail1
        '
        Me.txtCompanyEmail1.AcceptsReturn = True
        Me.txtCompanyEmail1.BackColor = System.Drawing.SystemColors.Window
        Me.txtCompanyEmail1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtCompanyEmail1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyEmail1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtCompanyEmail1.Location = New System.Drawing.Point(270, 578)
        Me.txtCompanyEmail1.MaxLength = 75
        Me.txtCompanyEmail1.Name = "txtCompanyEmail1"
        Me.txtCompanyEmail1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtCompanyEmail1.Size = New System.Drawing.Size(239, 22)
        Me.txtCompanyEmail1.TabIndex = 8
        '
        'Label19
        '
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label19.Location = New System.Drawing.Point(113, 580)
        Me.Label19.Name = "Label19"
        Me.Label19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label19.Size = New System.Drawing.Size(153, 17)
        Me.Label19.TabIndex = 723
        Me.Label19.Text = "Re-Confirm Email:"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label21
        '
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(335, 346)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(76, 16)
        Me.Label21.TabIndex = 727
        Me.Label21.Text = "Website:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label265
        '
        Me.Label265.BackColor = System.Drawing.Color.Transparent
        Me.Label265.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label265.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label265.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label265.Location = New System.Drawing.Point(10, 636)
        Me.Label265.Name = "Label265"
        Me.Label265.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label265.Size = New System.Drawing.Size(242, 15)
        Me.Label265.TabIndex = 731
        Me.Label265.Text = "Name of Computer (ie Pat's Computer):"
        Me.Label265.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label265.Visible = False
        '
        'txtComputerName
        '
        Me.txtComputerName.AcceptsReturn = True
        Me.txtComputerName.BackColor = System.Drawing.SystemColors.Window
        Me.txtComputerName.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtComputerName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComputerName.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtComputerName.Location = New System.Drawing.Point(254, 634)
        Me.txtComputerName.MaxLength = 50
        Me.txtComputerName.Name = "txtComputerName"
        Me.txtComputerName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtComputerName.Size = New System.Drawing.Size(255, 22)
        Me.txtComputerName.TabIndex = 10
        Me.txtComputerName.Visible = False
        '
        'Label22
        '
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(524, 442)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(467, 251)
        Me.Label22.TabIndex = 733
        Me.Label22.Text = resources.GetString("Label22.Text")
        Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.Location = New System.Drawing.Point(19, 389)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(52, 16)
        Me.Label23.TabIndex = 735
        Me.Label23.Text = "Pricing:"
        '
        'LinkLabel3
        '
        Me.LinkLabel3.AutoSize = True
        Me.LinkLabel3.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel3.Location = New System.Drawing.Point(70, 388)
        Me.LinkLabel3.Name = "LinkLabel3"
        Me.LinkLabel3.Size = New System.Drawing.Size(225, 16)
        Me.LinkLabel3.TabIndex = 734
        Me.LinkLabel3.TabStop = True
        Me.LinkLabel3.Text = "http://www.vendor-support.example"
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label24.Location = New System.Drawing.Point(4, 413)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(314, 3)
        Me.Label24.TabIndex = 736
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(324, 128)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(154, 13)
        Me.Label25.TabIndex = 738
        Me.Label25.Text = "License/Searches Credit:"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCredit
        '
        Me.lblCredit.BackColor = System.Drawing.SystemColors.Info
        Me.lblCredit.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCredit.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCredit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCredit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCredit.Location = New System.Drawing.Point(480, 124)
        Me.lblCredit.Name = "lblCredit"
        Me.lblCredit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCredit.Size = New System.Drawing.Size(84, 20)
        Me.lblCredit.TabIndex = 737
        Me.lblCredit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUsers
        '
        Me.lblUsers.BackColor = System.Drawing.SystemColors.Info
        Me.lblUsers.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblUsers.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblUsers.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUsers.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblUsers.Location = New System.Drawing.Point(22, 360)
        Me.lblUsers.Name = "lblUsers"
        Me.lblUsers.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblUsers.Size = New System.Drawing.Size(84, 20)
        Me.lblUsers.TabIndex = 739
        Me.lblUsers.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblQuarterlyPay
        '
        Me.lblQuarterlyPay.BackColor = System.Drawing.SystemColors.Info
        Me.lblQuarterlyPay.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblQuarterlyPay.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblQuarterlyPay.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuarterlyPay.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblQuarterlyPay.Location = New System.Drawing.Point(576, 171)
        Me.lblQuarterlyPay.Name = "lblQuarterlyPay"
        Me.lblQuarterlyPay.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblQuarterlyPay.Size = New System.Drawing.Size(84, 20)
        Me.lblQuarterlyPay.TabIndex = 740
        Me.lblQuarterlyPay.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblQuarterlyPay.Visible = False
        '
        'lblQuarterlyLabel
        '
        Me.lblQuarterlyLabel.AutoSize = True
        Me.lblQuarterlyLabel.BackColor = System.Drawing.Color.Transparent
        Me.lblQuarterlyLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQuarterlyLabel.Location = New System.Drawing.Point(670, 175)
        Me.lblQuarterlyLabel.Name = "lblQuarterlyLabel"
        Me.lblQuarterlyLabel.Size = New System.Drawing.Size(84, 13)
        Me.lblQuarterlyLabel.TabIndex = 741
        Me.lblQuarterlyLabel.Text = "Or Pay Quarterly"
        Me.lblQuarterlyLabel.Visible = False
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(670, 94)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(136, 34)
        Me.Label18.TabIndex = 1540
        Me.Label18.Text = "Paid Searches or Past Due Owed"
        '
        'lblBalanceSearch
        '
        Me.lblBalanceSearch.BackColor = System.Drawing.SystemColors.Info
        Me.lblBalanceSearch.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblBalanceSearch.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblBalanceSearch.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalanceSearch.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblBalanceSearch.Location = New System.Drawing.Point(576, 93)
        Me.lblBalanceSearch.Name = "lblBalanceSearch"
        Me.lblBalanceSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblBalanceSearch.Size = New System.Drawing.Size(84, 20)
        Me.lblBalanceSearch.TabIndex = 1539
        Me.lblBalanceSearch.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BackgroundImage = Global.DraraFen.My.Resources.Resources.lgrey016
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.Label29)
        Me.Panel3.Controls.Add(Me.Label28)
        Me.Panel3.Controls.Add(Me.lstSoftware)
        Me.Panel3.Controls.Add(Me.Label26)
        Me.Panel3.Controls.Add(Me.lstSearches)
        Me.Panel3.Location = New System.Drawing.Point(324, 222)
        Me.Panel3.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(488, 206)
        Me.Panel3.TabIndex = 1541
        Me.Panel3.Visible = False
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label29.Location = New System.Drawing.Point(242, 8)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(3, 189)
        Me.Label29.TabIndex = 745
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(252, 8)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(229, 20)
        Me.Label28.TabIndex = 744
        Me.Label28.Text = "Software License"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstSoftware
        '
        Me.lstSoftware.BackColor = System.Drawing.SystemColors.Window
        Me.lstSoftware.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstSoftware.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSoftware.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstSoftware.ItemHeight = 15
        Me.lstSoftware.Location = New System.Drawing.Point(252, 36)
        Me.lstSoftware.Name = "lstSoftware"
        Me.lstSoftware.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstSoftware.Size = New System.Drawing.Size(230, 154)
        Me.lstSoftware.TabIndex = 743
        Me.lstSoftware.TabStop = False
        '
        'Label26
        '
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(6, 8)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(229, 20)
        Me.Label26.TabIndex = 742
        Me.Label26.Text = "Paid Searches"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstSearches
        '
        Me.lstSearches.BackColor = System.Drawing.SystemColors.Window
        Me.lstSearches.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstSearches.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearches.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstSearches.ItemHeight = 15
        Me.lstSearches.Location = New System.Drawing.Point(6, 36)
        Me.lstSearches.Name = "lstSearches"
        Me.lstSearches.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstSearches.Size = New System.Drawing.Size(230, 154)
        Me.lstSearches.TabIndex = 44
        Me.lstSearches.TabStop = False
        '
        'cmdShow
        '
        Me.cmdShow.BackColor = System.Drawing.SystemColors.Control
        Me.cmdShow.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdShow.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdShow.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdShow.Location = New System.Drawing.Point(354, 180)
        Me.cmdShow.Name = "cmdShow"
        Me.cmdShow.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdShow.Size = New System.Drawing.Size(123, 30)
        Me.cmdShow.TabIndex = 1542
        Me.cmdShow.TabStop = False
        Me.cmdShow.Text = "Show History"
        Me.cmdShow.UseVisualStyleBackColor = True
        '
        'Label35
        '
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(324, 150)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(154, 13)
        Me.Label35.TabIndex = 1544
        Me.Label35.Text = "License Only Credit Avail:"
        Me.Label35.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblSoftwareCredit
        '
        Me.lblSoftwareCredit.BackColor = System.Drawing.SystemColors.Info
        Me.lblSoftwareCredit.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblSoftwareCredit.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblSoftwareCredit.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSoftwareCredit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblSoftwareCredit.Location = New System.Drawing.Point(480, 146)
        Me.lblSoftwareCredit.Name = "lblSoftwareCredit"
        Me.lblSoftwareCredit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblSoftwareCredit.Size = New System.Drawing.Size(84, 20)
        Me.lblSoftwareCredit.TabIndex = 1543
        Me.lblSoftwareCredit.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label37
        '
        Me.Label37.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label37.Location = New System.Drawing.Point(570, 93)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(2, 124)
        Me.Label37.TabIndex = 1545
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Cyan
        Me.Panel1.Controls.Add(Me.LinkLabel4)
        Me.Panel1.Controls.Add(Me.Label60)
        Me.Panel1.Controls.Add(Me.lstDB)
        Me.Panel1.Location = New System.Drawing.Point(304, 267)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(400, 159)
        Me.Panel1.TabIndex = 1546
        Me.Panel1.Visible = False
        '
        'LinkLabel4
        '
        Me.LinkLabel4.AutoSize = True
        Me.LinkLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel4.Location = New System.Drawing.Point(334, 11)
        Me.LinkLabel4.Name = "LinkLabel4"
        Me.LinkLabel4.Size = New System.Drawing.Size(50, 16)
        Me.LinkLabel4.TabIndex = 184
        Me.LinkLabel4.TabStop = True
        Me.LinkLabel4.Text = "Cancel"
        '
        'Label60
        '
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.Location = New System.Drawing.Point(8, 37)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(384, 31)
        Me.Label60.TabIndex = 182
        Me.Label60.Text = "Select which database you want to look at:"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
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
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(11, 52)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(299, 29)
        Me.Label7.TabIndex = 1547
        Me.Label7.Text = "Account ""Plan"" automatically goes up and down based on the number of accounts that " &
    "you actually have."
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'FrmLicense
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackgroundImage = Global.DraraFen.My.Resources.Resources.lgrey016
        Me.ClientSize = New System.Drawing.Size(1008, 704)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.lblSoftwareCredit)
        Me.Controls.Add(Me.cmdShow)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.lblBalanceSearch)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.txtCompanyPhone1)
        Me.Controls.Add(Me.Label265)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.lblQuarterlyLabel)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.txtComputerName)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.lblQuarterlyPay)
        Me.Controls.Add(Me.txtCompanyAddress1)
        Me.Controls.Add(Me.cmdResetPlan)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.lblUsers)
        Me.Controls.Add(Me.txtCompanyContact)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.txtCompanyName)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.txtCompanyAddress2)
        Me.Controls.Add(Me.lblCredit)
        Me.Controls.Add(Me.txtCompanyEmail)
        Me.Controls.Add(Me.lblExpirationDate)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label263)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtAffiliation)
        Me.Controls.Add(Me.LinkLabel3)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.lblLicense)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Line6)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.lblCurrentAccounts)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtDateOfUpdate)
        Me.Controls.Add(Me.txtCompanyEmail1)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.LinkLabel5)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.lblAmountDue)
        Me.Controls.Add(Me.lblCodeHeader)
        Me.Controls.Add(Me.LinkLabel2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.lblDebtorMainHeader)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmLicense"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DraraFen - License Information"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
