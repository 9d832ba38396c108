Partial Class FrmLogin
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmLogin))
        Me.lblUserName1 = New System.Windows.Forms.Label()
        Me.lblPassword1 = New System.Windows.Forms.Label()
        Me.TxtUserName1 = New System.Windows.Forms.TextBox()
        Me.TxtPassword1 = New System.Windows.Forms.TextBox()
        Me.cmdOk = New System.Windows.Forms.Button()
        Me.CmdCancel = New System.Windows.Forms.Button()
        Me.LogoPictureBox = New System.Windows.Forms.PictureBox()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.lblHelp = New System.Windows.Forms.Label()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.LblPanelLabel = New System.Windows.Forms.Label()
        Me.TxtPassword2 = New System.Windows.Forms.TextBox()
        Me.TxtUserName2 = New System.Windows.Forms.TextBox()
        Me.LblPassword2 = New System.Windows.Forms.Label()
        Me.LblUserName2 = New System.Windows.Forms.Label()
        Me.LblCompany2 = New System.Windows.Forms.Label()
        Me.LblCompany3 = New System.Windows.Forms.Label()
        Me.TxtPassword3 = New System.Windows.Forms.TextBox()
        Me.TxtUserName3 = New System.Windows.Forms.TextBox()
        Me.LblPassword3 = New System.Windows.Forms.Label()
        Me.LblUserName3 = New System.Windows.Forms.Label()
        Me.LblCompany4 = New System.Windows.Forms.Label()
        Me.TxtPassword4 = New System.Windows.Forms.TextBox()
        Me.TxtUserName4 = New System.Windows.Forms.TextBox()
        Me.LblPassword4 = New System.Windows.Forms.Label()
        Me.LblUserName4 = New System.Windows.Forms.Label()
        Me.LblCompany5 = New System.Windows.Forms.Label()
        Me.TxtPassword5 = New System.Windows.Forms.TextBox()
        Me.TxtUserName5 = New System.Windows.Forms.TextBox()
        Me.LblPassword5 = New System.Windows.Forms.Label()
        Me.LblUserName5 = New System.Windows.Forms.Label()
        Me.lblLine = New System.Windows.Forms.Label()
        Me.LblCompany1 = New System.Windows.Forms.Label()
        Me.lblCompanyName = New System.Windows.Forms.Label()
        Me.LblCompanyID = New System.Windows.Forms.Label()
        Me.PicLogo = New System.Windows.Forms.PictureBox()
        Me.lstAccounts = New System.Windows.Forms.ListBox()
        Me.ChkDisableLocal = New System.Windows.Forms.CheckBox()
        Me.LstMain = New System.Windows.Forms.ListBox()
        Me.ChkMaster = New System.Windows.Forms.CheckBox()
        Me.txtMasterID = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        CType(Me.PicLogo, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblUserName1
        '
        Me.lblUserName1.BackColor = System.Drawing.Color.Transparent
        Me.lblUserName1.Location = New System.Drawing.Point(172, 24)
        Me.lblUserName1.Name = "lblUserName1"
        Me.lblUserName1.Size = New System.Drawing.Size(67, 23)
        Me.lblUserName1.TabIndex = 0
        Me.lblUserName1.Text = "&User Name"
        Me.lblUserName1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPassword1
        '
        Me.lblPassword1.BackColor = System.Drawing.Color.Transparent
        Me.lblPassword1.Location = New System.Drawing.Point(172, 71)
        Me.lblPassword1.Name = "lblPassword1"
        Me.lblPassword1.Size = New System.Drawing.Size(220, 23)
        Me.lblPassword1.TabIndex = 2
        Me.lblPassword1.Text = "&Password"
        Me.lblPassword1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TxtUserName1
        '
        Me.TxtUserName1.Enabled = False
        Me.TxtUserName1.Location = New System.Drawing.Point(174, 44)
        Me.TxtUserName1.MaxLength = 15
        Me.TxtUserName1.Name = "TxtUserName1"
        Me.TxtUserName1.Size = New System.Drawing.Size(220, 20)
        Me.TxtUserName1.TabIndex = 0
        '
        'TxtPassword1
        '
        Me.TxtPassword1.Enabled = False
        Me.TxtPassword1.Location = New System.Drawing.Point(174, 91)
        Me.TxtPassword1.MaxLength = 15
        Me.TxtPassword1.Name = "TxtPassword1"
        Me.TxtPassword1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPassword1.Size = New System.Drawing.Size(220, 20)
        Me.TxtPassword1.TabIndex = 1
        '
        'cmdOk
        '
        Me.cmdOk.Enabled = False
        Me.cmdOk.Location = New System.Drawing.Point(197, 164)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(94, 23)
        Me.cmdOk.TabIndex = 10
        Me.cmdOk.Text = "&OK"
        '
        'CmdCancel
        '
        Me.CmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdCancel.Enabled = False
        Me.CmdCancel.Location = New System.Drawing.Point(300, 164)
        Me.CmdCancel.Name = "CmdCancel"
        Me.CmdCancel.Size = New System.Drawing.Size(94, 23)
        Me.CmdCancel.TabIndex = 11
        Me.CmdCancel.Text = "&Cancel"
        '
        'LogoPictureBox
        '
        Me.LogoPictureBox.BackgroundImage = CType(resources.GetObject("LogoPictureBox.BackgroundImage"), System.Drawing.Image)
        Me.LogoPictureBox.Image = CType(resources.GetObject("LogoPictureBox.Image"), System.Drawing.Image)
        Me.LogoPictureBox.Location = New System.Drawing.Point(0, 0)
        Me.LogoPictureBox.Name = "LogoPictureBox"
        Me.LogoPictureBox.Size = New System.Drawing.Size(165, 213)
        Me.LogoPictureBox.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.LogoPictureBox.TabIndex = 0
        Me.LogoPictureBox.TabStop = False
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
        Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LinkLabel1.Location = New System.Drawing.Point(210, 139)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(176, 15)
        Me.LinkLabel1.TabIndex = 9
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "www.support-site.example"
        '
        'lblHelp
        '
        Me.lblHelp.AutoSize = True
        Me.lblHelp.BackColor = System.Drawing.Color.Transparent
        Me.lblHelp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHelp.Location = New System.Drawing.Point(172, 139)
        Me.lblHelp.Name = "lblHelp"
        Me.lblHelp.Size = New System.Drawing.Size(36, 15)
        Me.lblHelp.TabIndex = 7
        Me.lblHelp.Text = "Help:"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.ProgressBar1)
        Me.Panel3.Controls.Add(Me.LblPanelLabel)
        Me.Panel3.Location = New System.Drawing.Point(48, 141)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(382, 80)
        Me.Panel3.TabIndex = 1527
        Me.Panel3.Visible = False
        '
        'ProgressBar1
        '
        Me.ProgressBar1.Location = New System.Drawing.Point(3, 41)
        Me.ProgressBar1.MarqueeAnimationSpeed = 1
        Me.ProgressBar1.Maximum = 50
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(370, 23)
        Me.ProgressBar1.Step = 1
        Me.ProgressBar1.Style = System.Windows.Forms.ProgressBarStyle.Continuous
        Me.ProgressBar1.TabIndex = 80
        '
        'LblPanelLabel
        '
        Me.LblPanelLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblPanelLabel.Location = New System.Drawing.Point(3, 8)
        Me.LblPanelLabel.Name = "LblPanelLabel"
        Me.LblPanelLabel.Size = New System.Drawing.Size(370, 28)
        Me.LblPanelLabel.TabIndex = 78
        Me.LblPanelLabel.Text = "This can take a while. Please be patient ..."
        Me.LblPanelLabel.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TxtPassword2
        '
        Me.TxtPassword2.Location = New System.Drawing.Point(7, 305)
        Me.TxtPassword2.MaxLength = 15
        Me.TxtPassword2.Name = "TxtPassword2"
        Me.TxtPassword2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPassword2.Size = New System.Drawing.Size(220, 20)
        Me.TxtPassword2.TabIndex = 3
        Me.TxtPassword2.Visible = False
        '
        'TxtUserName2
        '
        Me.TxtUserName2.Location = New System.Drawing.Point(7, 267)
        Me.TxtUserName2.MaxLength = 15
        Me.TxtUserName2.Name = "TxtUserName2"
        Me.TxtUserName2.Size = New System.Drawing.Size(220, 20)
        Me.TxtUserName2.TabIndex = 2
        Me.TxtUserName2.Visible = False
        '
        'LblPassword2
        '
        Me.LblPassword2.BackColor = System.Drawing.Color.Transparent
        Me.LblPassword2.Location = New System.Drawing.Point(5, 285)
        Me.LblPassword2.Name = "LblPassword2"
        Me.LblPassword2.Size = New System.Drawing.Size(220, 23)
        Me.LblPassword2.TabIndex = 1531
        Me.LblPassword2.Text = "Password"
        Me.LblPassword2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblPassword2.Visible = False
        '
        'LblUserName2
        '
        Me.LblUserName2.BackColor = System.Drawing.Color.Transparent
        Me.LblUserName2.Location = New System.Drawing.Point(5, 247)
        Me.LblUserName2.Name = "LblUserName2"
        Me.LblUserName2.Size = New System.Drawing.Size(220, 23)
        Me.LblUserName2.TabIndex = 1529
        Me.LblUserName2.Text = "User Name"
        Me.LblUserName2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblUserName2.Visible = False
        '
        'LblCompany2
        '
        Me.LblCompany2.BackColor = System.Drawing.Color.Transparent
        Me.LblCompany2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCompany2.Location = New System.Drawing.Point(5, 227)
        Me.LblCompany2.Name = "LblCompany2"
        Me.LblCompany2.Size = New System.Drawing.Size(220, 23)
        Me.LblCompany2.TabIndex = 1533
        Me.LblCompany2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblCompany2.Visible = False
        '
        'LblCompany3
        '
        Me.LblCompany3.BackColor = System.Drawing.Color.Transparent
        Me.LblCompany3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCompany3.Location = New System.Drawing.Point(247, 227)
        Me.LblCompany3.Name = "LblCompany3"
        Me.LblCompany3.Size = New System.Drawing.Size(220, 23)
        Me.LblCompany3.TabIndex = 1538
        Me.LblCompany3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblCompany3.Visible = False
        '
        'TxtPassword3
        '
        Me.TxtPassword3.Location = New System.Drawing.Point(249, 305)
        Me.TxtPassword3.MaxLength = 15
        Me.TxtPassword3.Name = "TxtPassword3"
        Me.TxtPassword3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPassword3.Size = New System.Drawing.Size(220, 20)
        Me.TxtPassword3.TabIndex = 5
        Me.TxtPassword3.Visible = False
        '
        'TxtUserName3
        '
        Me.TxtUserName3.Location = New System.Drawing.Point(249, 267)
        Me.TxtUserName3.MaxLength = 15
        Me.TxtUserName3.Name = "TxtUserName3"
        Me.TxtUserName3.Size = New System.Drawing.Size(220, 20)
        Me.TxtUserName3.TabIndex = 4
        Me.TxtUserName3.Visible = False
        '
        'LblPassword3
        '
        Me.LblPassword3.BackColor = System.Drawing.Color.Transparent
        Me.LblPassword3.Location = New System.Drawing.Point(247, 285)
        Me.LblPassword3.Name = "LblPassword3"
        Me.LblPassword3.Size = New System.Drawing.Size(220, 23)
        Me.LblPassword3.TabIndex = 1536
        Me.LblPassword3.Text = "Password"
        Me.LblPassword3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblPassword3.Visible = False
        '
        'LblUserName3
        '
        Me.LblUserName3.BackColor = System.Drawing.Color.Transparent
        Me.LblUserName3.Location = New System.Drawing.Point(247, 247)
        Me.LblUserName3.Name = "LblUserName3"
        Me.LblUserName3.Size = New System.Drawing.Size(220, 23)
        Me.LblUserName3.TabIndex = 1534
        Me.LblUserName3.Text = "User Name"
        Me.LblUserName3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblUserName3.Visible = False
        '
        'LblCompany4
        '
        Me.LblCompany4.BackColor = System.Drawing.Color.Transparent
        Me.LblCompany4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCompany4.Location = New System.Drawing.Point(5, 348)
        Me.LblCompany4.Name = "LblCompany4"
        Me.LblCompany4.Size = New System.Drawing.Size(220, 23)
        Me.LblCompany4.TabIndex = 1543
        Me.LblCompany4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblCompany4.Visible = False
        '
        'TxtPassword4
        '
        Me.TxtPassword4.Location = New System.Drawing.Point(7, 424)
        Me.TxtPassword4.MaxLength = 15
        Me.TxtPassword4.Name = "TxtPassword4"
        Me.TxtPassword4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPassword4.Size = New System.Drawing.Size(220, 20)
        Me.TxtPassword4.TabIndex = 7
        Me.TxtPassword4.Visible = False
        '
        'TxtUserName4
        '
        Me.TxtUserName4.Location = New System.Drawing.Point(7, 386)
        Me.TxtUserName4.MaxLength = 15
        Me.TxtUserName4.Name = "TxtUserName4"
        Me.TxtUserName4.Size = New System.Drawing.Size(220, 20)
        Me.TxtUserName4.TabIndex = 6
        Me.TxtUserName4.Visible = False
        '
        'LblPassword4
        '
        Me.LblPassword4.BackColor = System.Drawing.Color.Transparent
        Me.LblPassword4.Location = New System.Drawing.Point(5, 404)
        Me.LblPassword4.Name = "LblPassword4"
        Me.LblPassword4.Size = New System.Drawing.Size(220, 23)
        Me.LblPassword4.TabIndex = 1541
        Me.LblPassword4.Text = "Password"
        Me.LblPassword4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblPassword4.Visible = False
        '
        'LblUserName4
        '
        Me.LblUserName4.BackColor = System.Drawing.Color.Transparent
        Me.LblUserName4.Location = New System.Drawing.Point(5, 366)
        Me.LblUserName4.Name = "LblUserName4"
        Me.LblUserName4.Size = New System.Drawing.Size(220, 23)
        Me.LblUserName4.TabIndex = 1539
        Me.LblUserName4.Text = "User Name"
        Me.LblUserName4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblUserName4.Visible = False
        '
        'LblCompany5
        '
        Me.LblCompany5.BackColor = System.Drawing.Color.Transparent
        Me.LblCompany5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCompany5.Location = New System.Drawing.Point(245, 348)
        Me.LblCompany5.Name = "LblCompany5"
        Me.LblCompany5.Size = New System.Drawing.Size(220, 23)
        Me.LblCompany5.TabIndex = 1548
        Me.LblCompany5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblCompany5.Visible = False
        '
        'TxtPassword5
        '
        Me.TxtPassword5.Location = New System.Drawing.Point(247, 424)
        Me.TxtPassword5.MaxLength = 15
        Me.TxtPassword5.Name = "TxtPassword5"
        Me.TxtPassword5.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.TxtPassword5.Size = New System.Drawing.Size(220, 20)
        Me.TxtPassword5.TabIndex = 9
        Me.TxtPassword5.Visible = False
        '
        'TxtUserName5
        '
        Me.TxtUserName5.Location = New System.Drawing.Point(247, 386)
        Me.TxtUserName5.MaxLength = 15
        Me.TxtUserName5.Name = "TxtUserName5"
        Me.TxtUserName5.Size = New System.Drawing.Size(220, 20)
        Me.TxtUserName5.TabIndex = 8
        Me.TxtUserName5.Visible = False
        '
        'LblPassword5
        '
        Me.LblPassword5.BackColor = System.Drawing.Color.Transparent
        Me.LblPassword5.Location = New System.Drawing.Point(245, 404)
        Me.LblPassword5.Name = "LblPassword5"
        Me.LblPassword5.Size = New System.Drawing.Size(220, 23)
        Me.LblPassword5.TabIndex = 1547
        Me.LblPassword5.Text = "Password"
        Me.LblPassword5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblPassword5.Visible = False
        '
        'LblUserName5
        '
        Me.LblUserName5.BackColor = System.Drawing.Color.Transparent
        Me.LblUserName5.Location = New System.Drawing.Point(245, 366)
        Me.LblUserName5.Name = "LblUserName5"
        Me.LblUserName5.Size = New System.Drawing.Size(220, 23)
        Me.LblUserName5.TabIndex = 1546
        Me.LblUserName5.Text = "User Name"
        Me.LblUserName5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.LblUserName5.Visible = False
        '
        'lblLine
        '
        Me.lblLine.BackColor = System.Drawing.SystemColors.WindowText
        Me.lblLine.Location = New System.Drawing.Point(7, 330)
        Me.lblLine.Name = "lblLine"
        Me.lblLine.Size = New System.Drawing.Size(462, 3)
        Me.lblLine.TabIndex = 1549
        Me.lblLine.Text = "a"
        Me.lblLine.Visible = False
        '
        'LblCompany1
        '
        Me.LblCompany1.BackColor = System.Drawing.Color.Transparent
        Me.LblCompany1.Location = New System.Drawing.Point(174, 2)
        Me.LblCompany1.Name = "LblCompany1"
        Me.LblCompany1.Size = New System.Drawing.Size(220, 21)
        Me.LblCompany1.TabIndex = 1550
        Me.LblCompany1.Text = "Your Company Database"
        Me.LblCompany1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCompanyName
        '
        Me.lblCompanyName.BackColor = System.Drawing.SystemColors.Info
        Me.lblCompanyName.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblCompanyName.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblCompanyName.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompanyName.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblCompanyName.Location = New System.Drawing.Point(134, 231)
        Me.lblCompanyName.Name = "lblCompanyName"
        Me.lblCompanyName.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblCompanyName.Size = New System.Drawing.Size(327, 19)
        Me.lblCompanyName.TabIndex = 1555
        Me.lblCompanyName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblCompanyName.Visible = False
        '
        'LblCompanyID
        '
        Me.LblCompanyID.BackColor = System.Drawing.SystemColors.Info
        Me.LblCompanyID.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.LblCompanyID.Cursor = System.Windows.Forms.Cursors.Default
        Me.LblCompanyID.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblCompanyID.ForeColor = System.Drawing.SystemColors.ControlText
        Me.LblCompanyID.Location = New System.Drawing.Point(0, 230)
        Me.LblCompanyID.Name = "LblCompanyID"
        Me.LblCompanyID.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LblCompanyID.Size = New System.Drawing.Size(128, 19)
        Me.LblCompanyID.TabIndex = 1556
        Me.LblCompanyID.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.LblCompanyID.Visible = False
        '
        'PicLogo
        '
        Me.PicLogo.BackgroundImage = CType(resources.GetObject("PicLogo.BackgroundImage"), System.Drawing.Image)
        Me.PicLogo.Image = CType(resources.GetObject("PicLogo.Image"), System.Drawing.Image)
        Me.PicLogo.Location = New System.Drawing.Point(0, 231)
        Me.PicLogo.Name = "PicLogo"
        Me.PicLogo.Size = New System.Drawing.Size(478, 224)
        Me.PicLogo.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PicLogo.TabIndex = 1558
        Me.PicLogo.TabStop = False
        Me.PicLogo.Visible = False
        '
        'lstAccounts
        '
        Me.lstAccounts.BackColor = System.Drawing.SystemColors.Window
        Me.lstAccounts.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstAccounts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstAccounts.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstAccounts.Location = New System.Drawing.Point(375, 24)
        Me.lstAccounts.Name = "lstAccounts"
        Me.lstAccounts.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstAccounts.Size = New System.Drawing.Size(94, 4)
        Me.lstAccounts.Sorted = True
        Me.lstAccounts.TabIndex = 1559
        Me.lstAccounts.TabStop = False
        Me.lstAccounts.Visible = False
        '
        'ChkDisableLocal
        '
        Me.ChkDisableLocal.AutoSize = True
        Me.ChkDisableLocal.BackColor = System.Drawing.Color.Transparent
        Me.ChkDisableLocal.Location = New System.Drawing.Point(174, 118)
        Me.ChkDisableLocal.Name = "ChkDisableLocal"
        Me.ChkDisableLocal.Size = New System.Drawing.Size(119, 17)
        Me.ChkDisableLocal.TabIndex = 1560
        Me.ChkDisableLocal.Text = "Disable Local Login"
        Me.ChkDisableLocal.UseVisualStyleBackColor = False
        Me.ChkDisableLocal.Visible = False
        '
        'LstMain
        '
        Me.LstMain.BackColor = System.Drawing.SystemColors.Window
        Me.LstMain.Cursor = System.Windows.Forms.Cursors.Default
        Me.LstMain.Font = New System.Drawing.Font("Courier New", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LstMain.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LstMain.ItemHeight = 17
        Me.LstMain.Location = New System.Drawing.Point(4, 224)
        Me.LstMain.Name = "LstMain"
        Me.LstMain.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LstMain.Size = New System.Drawing.Size(470, 106)
        Me.LstMain.Sorted = True
        Me.LstMain.TabIndex = 1562
        Me.LstMain.TabStop = False
        Me.LstMain.Visible = False
        '
        'ChkMaster
        '
        Me.ChkMaster.AutoSize = True
        Me.ChkMaster.BackColor = System.Drawing.Color.Transparent
        Me.ChkMaster.Location = New System.Drawing.Point(317, 68)
        Me.ChkMaster.Name = "ChkMaster"
        Me.ChkMaster.Size = New System.Drawing.Size(58, 17)
        Me.ChkMaster.TabIndex = 1563
        Me.ChkMaster.Text = "Master"
        Me.ChkMaster.UseVisualStyleBackColor = False
        Me.ChkMaster.Visible = False
        '
        'txtMasterID
        '
        Me.txtMasterID.Enabled = False
        Me.txtMasterID.Location = New System.Drawing.Point(398, 68)
        Me.txtMasterID.MaxLength = 15
        Me.txtMasterID.Name = "txtMasterID"
        Me.txtMasterID.Size = New System.Drawing.Size(50, 20)
        Me.txtMasterID.TabIndex = 1564
        Me.txtMasterID.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(173, 194)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(246, 23)
        Me.Label1.TabIndex = 1565
        Me.Label1.Text = "Online Databases Below:"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label1.Visible = False
        '
        'FrmLogin
        '
        Me.AcceptButton = Me.cmdOk
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.CancelButton = Me.CmdCancel
        Me.ClientSize = New System.Drawing.Size(479, 456)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.txtMasterID)
        Me.Controls.Add(Me.ChkMaster)
        Me.Controls.Add(Me.ChkDisableLocal)
        Me.Controls.Add(Me.LblCompanyID)
        Me.Controls.Add(Me.lblCompanyName)
        Me.Controls.Add(Me.lblLine)
        Me.Controls.Add(Me.LblCompany5)
        Me.Controls.Add(Me.TxtPassword5)
        Me.Controls.Add(Me.TxtUserName5)
        Me.Controls.Add(Me.LblPassword5)
        Me.Controls.Add(Me.LblUserName5)
        Me.Controls.Add(Me.LblCompany4)
        Me.Controls.Add(Me.TxtPassword4)
        Me.Controls.Add(Me.TxtUserName4)
        Me.Controls.Add(Me.LblPassword4)
        Me.Controls.Add(Me.LblUserName4)
        Me.Controls.Add(Me.LblCompany3)
        Me.Controls.Add(Me.TxtPassword3)
        Me.Controls.Add(Me.TxtUserName3)
        Me.Controls.Add(Me.LblPassword3)
        Me.Controls.Add(Me.LblUserName3)
        Me.Controls.Add(Me.LblCompany2)
        Me.Controls.Add(Me.TxtPassword2)
        Me.Controls.Add(Me.lblHelp)
        Me.Controls.Add(Me.TxtUserName2)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.CmdCancel)
        Me.Controls.Add(Me.LblPassword2)
        Me.Controls.Add(Me.cmdOk)
        Me.Controls.Add(Me.TxtPassword1)
        Me.Controls.Add(Me.LblUserName2)
        Me.Controls.Add(Me.TxtUserName1)
        Me.Controls.Add(Me.lblPassword1)
        Me.Controls.Add(Me.lblUserName1)
        Me.Controls.Add(Me.LogoPictureBox)
        Me.Controls.Add(Me.lstAccounts)
        Me.Controls.Add(Me.LblCompany1)
        Me.Controls.Add(Me.LstMain)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PicLogo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "FrmLogin"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DraraFen Login"
        CType(Me.LogoPictureBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.PicLogo, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents lblHelp As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents LblPanelLabel As System.Windows.Forms.Label
    Friend WithEvents TxtPassword2 As System.Windows.Forms.TextBox
End Class
