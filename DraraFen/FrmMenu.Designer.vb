Partial Class FrmMenu
      Inherits System.Windows.Forms.Form

      'NOTE: The following procedure is required by the Windows Form Designer
      'It can be modified using the Windows Form Designer.  
      'Do not modify it using the code editor.
      <System.Diagnostics.DebuggerStepThrough()> _
      Private Sub InitializeComponent()
            Me.components = New System.ComponentModel.Container()
            Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmMenu))
            Me.CmdWIP = New System.Windows.Forms.Button()
            Me.cmdMain = New System.Windows.Forms.Button()
            Me.txtNewCaseNumber = New System.Windows.Forms.TextBox()
            Me.cmdFindCaseNumber = New System.Windows.Forms.Button()
            Me.cmdPreferences = New System.Windows.Forms.Button()
            Me.LstMain = New System.Windows.Forms.ListBox()
            Me.cmdCollections = New System.Windows.Forms.Button()
            Me.CmdSolicitations = New System.Windows.Forms.Button()
            Me.CmdExit = New System.Windows.Forms.Button()
            Me.cmdJudgments = New System.Windows.Forms.Button()
            Me.lblListCount = New System.Windows.Forms.Label()
            Me.lblListCountLabel = New System.Windows.Forms.Label()
            Me.lblCaseNumberHeader = New System.Windows.Forms.Label()
            Me.Line9 = New System.Windows.Forms.Label()
            Me.Line6 = New System.Windows.Forms.Label()
            Me.Line2 = New System.Windows.Forms.Label()
            Me.Line5 = New System.Windows.Forms.Label()
            Me.Line4 = New System.Windows.Forms.Label()
            Me.Line3 = New System.Windows.Forms.Label()
            Me.Line1 = New System.Windows.Forms.Label()
            Me.LabelHeader = New System.Windows.Forms.Label()
            Me.lblHeaderName = New System.Windows.Forms.Label()
            Me.cmdNewCaseNumber = New System.Windows.Forms.Button()
            Me.rdoSolicitation = New System.Windows.Forms.RadioButton()
            Me.rdoJudgment = New System.Windows.Forms.RadioButton()
            Me.rdoCollection = New System.Windows.Forms.RadioButton()
            Me.Label1 = New System.Windows.Forms.Label()
            Me.txtOldNumber = New System.Windows.Forms.TextBox()
            Me.Label2 = New System.Windows.Forms.Label()
            Me.txtNewNumber = New System.Windows.Forms.TextBox()
            Me.Label3 = New System.Windows.Forms.Label()
            Me.Label4 = New System.Windows.Forms.Label()
            Me.Label5 = New System.Windows.Forms.Label()
            Me.cmdChangeNumber = New System.Windows.Forms.Button()
            Me.cmdColor1 = New System.Windows.Forms.Button()
            Me.cmdColor4 = New System.Windows.Forms.Button()
            Me.cmdColor6 = New System.Windows.Forms.Button()
            Me.cmdColor5 = New System.Windows.Forms.Button()
            Me.cmdColor3 = New System.Windows.Forms.Button()
            Me.cmdColor2 = New System.Windows.Forms.Button()
            Me.cmdDefault1 = New System.Windows.Forms.Button()
            Me.cmdDefault5 = New System.Windows.Forms.Button()
            Me.cmdDefault3 = New System.Windows.Forms.Button()
            Me.cmdDefault4 = New System.Windows.Forms.Button()
            Me.cmdDefault6 = New System.Windows.Forms.Button()
            Me.cmdDefault2 = New System.Windows.Forms.Button()
            Me.CmdToDoList = New System.Windows.Forms.Button()
            Me.cmdLicensing = New System.Windows.Forms.Button()
            Me.cmdColor7 = New System.Windows.Forms.Button()
            Me.cmdDefault7 = New System.Windows.Forms.Button()
            Me.cmdStats = New System.Windows.Forms.Button()
            Me.lstSearch = New System.Windows.Forms.ListBox()
            Me.txtSearch = New System.Windows.Forms.TextBox()
            Me.cmdSearch = New System.Windows.Forms.Button()
            Me.Panel1 = New System.Windows.Forms.Panel()
            Me.optFirstName = New System.Windows.Forms.RadioButton()
            Me.optLastName = New System.Windows.Forms.RadioButton()
            Me.Label6 = New System.Windows.Forms.Label()
            Me.Label7 = New System.Windows.Forms.Label()
            Me.cmdFind = New System.Windows.Forms.Button()
            Me.cmdOtherAddresses = New System.Windows.Forms.Button()
            Me.cmdCourtSheriff = New System.Windows.Forms.Button()
            Me.cmdCreditors = New System.Windows.Forms.Button()
            Me.cmdDebtors = New System.Windows.Forms.Button()
            Me.lblLicense = New System.Windows.Forms.Label()
            Me.CmdMaintenance = New System.Windows.Forms.Button()
            Me.cmdOwedCreditors = New System.Windows.Forms.Button()
            Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
            Me.lblSystem = New System.Windows.Forms.Label()
            Me.cmdImport = New System.Windows.Forms.Button()
            Me.CmdPhoneDialer = New System.Windows.Forms.Button()
            Me.TabControl1 = New System.Windows.Forms.TabControl()
            Me.TabDaily = New System.Windows.Forms.TabPage()
            Me.CmdQuickCollection = New System.Windows.Forms.Button()
            Me.TabOther = New System.Windows.Forms.TabPage()
            Me.cmdGarnishees = New System.Windows.Forms.Button()
            Me.cmdUpdates = New System.Windows.Forms.Button()
            Me.TabAdmin1 = New System.Windows.Forms.TabPage()
            Me.cmdAdmin = New System.Windows.Forms.Button()
            Me.TabUtilities = New System.Windows.Forms.TabPage()
            Me.Label9 = New System.Windows.Forms.Label()
            Me.cmdUsers = New System.Windows.Forms.Button()
            Me.cmdResetResolution = New System.Windows.Forms.Button()
            Me.Label8 = New System.Windows.Forms.Label()
            Me.optActive = New System.Windows.Forms.RadioButton()
            Me.optInactive = New System.Windows.Forms.RadioButton()
            Me.optBoth = New System.Windows.Forms.RadioButton()
            Me.Panel2 = New System.Windows.Forms.Panel()
            Me.cmdNewLead = New System.Windows.Forms.Button()
            Me.cmdLeads = New System.Windows.Forms.Button()
            Me.Label10 = New System.Windows.Forms.Label()
            Me.PanelNew = New System.Windows.Forms.Panel()
            Me.lblLstNew = New System.Windows.Forms.Label()
            Me.lstFindAccount = New System.Windows.Forms.ListBox()
            Me.lstNewAccount = New System.Windows.Forms.ListBox()
            Me.lstNewPool = New System.Windows.Forms.ListBox()
            Me.ChkUseNextCol = New System.Windows.Forms.CheckBox()
            Me.lstMain1 = New System.Windows.Forms.ListBox()
            Me.lblLeadTotal = New System.Windows.Forms.Label()
            Me.lblLeadHead = New System.Windows.Forms.Label()
            Me.lblSync = New System.Windows.Forms.Label()
            Me.lblRecord = New System.Windows.Forms.Label()
            Me.CmdReLog = New System.Windows.Forms.Button()
            Me.cmdOrphaned = New System.Windows.Forms.Button()
            Me.Label12 = New System.Windows.Forms.Label()
            Me.ButtonColor = New System.Windows.Forms.Button()
            Me.LblHeader = New System.Windows.Forms.Label()
            Me.Label13 = New System.Windows.Forms.Label()
            Me.PnlWhichOne = New System.Windows.Forms.Panel()
            Me.LinkLabel2 = New System.Windows.Forms.LinkLabel()
            Me.Label402 = New System.Windows.Forms.Label()
            Me.LstImportExport = New System.Windows.Forms.ListBox()
            Me.lstCreditorMainList = New System.Windows.Forms.ListBox()
            Me.lstDebtorMainList = New System.Windows.Forms.ListBox()
            Me.lstUsers = New System.Windows.Forms.ListBox()
            Me.CmdMarylandData = New System.Windows.Forms.Button()
            Me.Panel3 = New System.Windows.Forms.Panel()
            Me.ChkIncludeSolicitations = New System.Windows.Forms.CheckBox()
            Me.rdoCreditor = New System.Windows.Forms.RadioButton()
            Me.rdoDebtor = New System.Windows.Forms.RadioButton()
            Me.TimerHold = New System.Windows.Forms.Timer(Me.components)
            Me.CboSubStatusS = New System.Windows.Forms.ComboBox()
            Me.CboSubStatusC = New System.Windows.Forms.ComboBox()
            Me.CboSubStatusJ = New System.Windows.Forms.ComboBox()
            Me.TimerToFrom = New System.Windows.Forms.Timer(Me.components)
            Me.TimerSync = New System.Windows.Forms.Timer(Me.components)
            Me.lblSyncUp = New System.Windows.Forms.Label()
            Me.CmdShowDranoRen = New System.Windows.Forms.Button()
            Me.Label22 = New System.Windows.Forms.Label()
            Me.CmdCancelUpdate = New System.Windows.Forms.Button()
            Me.Panel15 = New System.Windows.Forms.Panel()
            Me.Label20 = New System.Windows.Forms.Label()
            Me.Label19 = New System.Windows.Forms.Label()
            Me.Label18 = New System.Windows.Forms.Label()
            Me.Label17 = New System.Windows.Forms.Label()
            Me.Label16 = New System.Windows.Forms.Label()
            Me.Label15 = New System.Windows.Forms.Label()
            Me.cmdReset = New System.Windows.Forms.Button()
            Me.rdoHST = New System.Windows.Forms.RadioButton()
            Me.rdoPST = New System.Windows.Forms.RadioButton()
            Me.rdoMST = New System.Windows.Forms.RadioButton()
            Me.rdoCST = New System.Windows.Forms.RadioButton()
            Me.rdoEST = New System.Windows.Forms.RadioButton()
            Me.rdoUniversal = New System.Windows.Forms.RadioButton()
            Me.LinkLabel3 = New System.Windows.Forms.LinkLabel()
            Me.Label14 = New System.Windows.Forms.Label()
            Me.lstHistory = New System.Windows.Forms.ListBox()
            Me.CmdChecksIssued = New System.Windows.Forms.Button()
            Me.cmdDeleteAccount = New System.Windows.Forms.Button()
            Me.ProgressBar3 = New System.Windows.Forms.ProgressBar()
            Me.Panel5 = New System.Windows.Forms.Panel()
            Me.LblSaveDone = New System.Windows.Forms.Label()
            Me.TxtCheckAccount = New System.Windows.Forms.TextBox()
            Me.LstDB = New System.Windows.Forms.ListBox()
            Me.CboDebtorNames = New System.Windows.Forms.ComboBox()
            Me.LblDebtorAccount = New System.Windows.Forms.Label()
            Me.Label21 = New System.Windows.Forms.Label()
            Me.TxtCheckMemo = New System.Windows.Forms.TextBox()
            Me.TxtCheckDate = New System.Windows.Forms.TextBox()
            Me.CmdSaveCheck = New System.Windows.Forms.Button()
            Me.Label333 = New System.Windows.Forms.Label()
            Me.Label323 = New System.Windows.Forms.Label()
            Me.DatePickerCheckDate = New System.Windows.Forms.DateTimePicker()
            Me.LinkLabel4 = New System.Windows.Forms.LinkLabel()
            Me.Label25 = New System.Windows.Forms.Label()
            Me.Label23 = New System.Windows.Forms.Label()
            Me.Panel7 = New System.Windows.Forms.Panel()
            Me.PanelMain1 = New System.Windows.Forms.Panel()
            Me.LabelMain1 = New System.Windows.Forms.Label()
            Me.PanelAllOthers = New System.Windows.Forms.Panel()
            Me.LabelAllOthers = New System.Windows.Forms.Label()
            Me.Label11 = New System.Windows.Forms.Label()
            Me.Panel1.SuspendLayout()
            Me.TabControl1.SuspendLayout()
            Me.TabDaily.SuspendLayout()
            Me.TabOther.SuspendLayout()
            Me.TabAdmin1.SuspendLayout()
            Me.TabUtilities.SuspendLayout()
            Me.Panel2.SuspendLayout()
            Me.PanelNew.SuspendLayout()
            Me.PnlWhichOne.SuspendLayout()
            Me.Panel3.SuspendLayout()
            Me.Panel15.SuspendLayout()
            Me.Panel5.SuspendLayout()
            Me.Panel7.SuspendLayout()
            Me.PanelMain1.SuspendLayout()
            Me.PanelAllOthers.SuspendLayout()
            Me.SuspendLayout()
            '
            'CmdWIP
            '
            Me.CmdWIP.BackColor = System.Drawing.SystemColors.Control
            Me.CmdWIP.Cursor = System.Windows.Forms.Cursors.Default
            Me.CmdWIP.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmdWIP.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmdWIP.Location = New System.Drawing.Point(165, 10)
            Me.CmdWIP.Name = "CmdWIP"
            Me.CmdWIP.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.CmdWIP.Size = New System.Drawing.Size(165, 27)
            Me.CmdWIP.TabIndex = 58
            Me.CmdWIP.TabStop = False
            Me.CmdWIP.Text = "Needed Searches"
            Me.CmdWIP.UseVisualStyleBackColor = False
            '
            'cmdMain
            '
            Me.cmdMain.BackColor = System.Drawing.SystemColors.Control
            Me.cmdMain.Cursor = System.Windows.Forms.Cursors.Default
            Me.cmdMain.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmdMain.ForeColor = System.Drawing.SystemColors.ControlText
            Me.cmdMain.Location = New System.Drawing.Point(160, 274)
            Me.cmdMain.Name = "cmdMain"
            Me.cmdMain.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.cmdMain.Size = New System.Drawing.Size(160, 25)
            Me.cmdMain.TabIndex = 53
            Me.cmdMain.TabStop = False
            Me.cmdMain.Text = "Active Debtor/Creditor"
            Me.cmdMain.UseVisualStyleBackColor = False
            '
            'txtNewCaseNumber
            '
            Me.txtNewCaseNumber.AcceptsReturn = True
            Me.txtNewCaseNumber.BackColor = System.Drawing.SystemColors.Window
            Me.txtNewCaseNumber.Cursor = System.Windows.Forms.Cursors.IBeam
            Me.txtNewCaseNumber.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.txtNewCaseNumber.ForeColor = System.Drawing.SystemColors.WindowText
            Me.txtNewCaseNumber.Location = New System.Drawing.Point(527, 201)
            Me.txtNewCaseNumber.MaxLength = 30
            Me.txtNewCaseNumber.Name = "txtNewCaseNumber"
            Me.txtNewCaseNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.txtNewCaseNumber.Size = New System.Drawing.Size(137, 20)
            Me.txtNewCaseNumber.TabIndex = 51
            Me.txtNewCaseNumber.TabStop = False
            '
            'cmdFindCaseNumber
            '
            Me.cmdFindCaseNumber.BackColor = System.Drawing.SystemColors.Control
            Me.cmdFindCaseNumber.Cursor = System.Windows.Forms.Cursors.Default
            Me.cmdFindCaseNumber.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmdFindCaseNumber.ForeColor = System.Drawing.SystemColors.ControlText
            Me.cmdFindCaseNumber.Location = New System.Drawing.Point(669, 201)
            Me.cmdFindCaseNumber.Name = "cmdFindCaseNumber"
            Me.cmdFindCaseNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.cmdFindCaseNumber.Size = New System.Drawing.Size(81, 24)
            Me.cmdFindCaseNumber.TabIndex = 50
            Me.cmdFindCaseNumber.TabStop = False
            Me.cmdFindCaseNumber.Text = "Find"
            Me.cmdFindCaseNumber.UseVisualStyleBackColor = False
            '
            'cmdPreferences
            '
            Me.cmdPreferences.BackColor = System.Drawing.SystemColors.Control
            Me.cmdPreferences.Cursor = System.Windows.Forms.Cursors.Default
            Me.cmdPreferences.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmdPreferences.ForeColor = System.Drawing.SystemColors.ControlText
            Me.cmdPreferences.Location = New System.Drawing.Point(114, 10)
            Me.cmdPreferences.Name = "cmdPreferences"
            Me.cmdPreferences.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.cmdPreferences.Size = New System.Drawing.Size(125, 27)
            Me.cmdPreferences.TabIndex = 47
            Me.cmdPreferences.TabStop = False
            Me.cmdPreferences.Text = "Preferences"
            Me.cmdPreferences.UseVisualStyleBackColor = False
            '
            'LstMain
            '
            Me.LstMain.BackColor = System.Drawing.SystemColors.Window
            Me.LstMain.Cursor = System.Windows.Forms.Cursors.Default
            Me.LstMain.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LstMain.ForeColor = System.Drawing.SystemColors.WindowText
            Me.LstMain.ItemHeight = 18
            Me.LstMain.Location = New System.Drawing.Point(19, 431)
            Me.LstMain.Name = "LstMain"
            Me.LstMain.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.LstMain.Size = New System.Drawing.Size(977, 238)
            Me.LstMain.Sorted = True
            Me.LstMain.TabIndex = 43
            Me.LstMain.TabStop = False
            '
            'cmdCollections
            '
            Me.cmdCollections.BackColor = System.Drawing.SystemColors.Control
            Me.cmdCollections.Cursor = System.Windows.Forms.Cursors.Default
            Me.cmdCollections.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmdCollections.ForeColor = System.Drawing.SystemColors.ControlText
            Me.cmdCollections.Location = New System.Drawing.Point(364, 280)
            Me.cmdCollections.Name = "cmdCollections"
            Me.cmdCollections.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.cmdCollections.Size = New System.Drawing.Size(180, 25)
            Me.cmdCollections.TabIndex = 39
            Me.cmdCollections.TabStop = False
            Me.cmdCollections.Text = "All Active Collections"
            Me.cmdCollections.UseVisualStyleBackColor = False
            '
            'CmdSolicitations
            '
            Me.CmdSolicitations.BackColor = System.Drawing.SystemColors.Control
            Me.CmdSolicitations.Cursor = System.Windows.Forms.Cursors.Default
            Me.CmdSolicitations.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmdSolicitations.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmdSolicitations.Location = New System.Drawing.Point(772, 280)
            Me.CmdSolicitations.Name = "CmdSolicitations"
            Me.CmdSolicitations.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.CmdSolicitations.Size = New System.Drawing.Size(180, 25)
            Me.CmdSolicitations.TabIndex = 38
            Me.CmdSolicitations.TabStop = False
            Me.CmdSolicitations.Text = "All Active Solicitations"
            Me.CmdSolicitations.UseVisualStyleBackColor = False
            '
            'CmdExit
            '
            Me.CmdExit.BackColor = System.Drawing.SystemColors.Control
            Me.CmdExit.Cursor = System.Windows.Forms.Cursors.Default
            Me.CmdExit.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmdExit.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmdExit.Location = New System.Drawing.Point(875, 20)
            Me.CmdExit.Name = "CmdExit"
            Me.CmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.CmdExit.Size = New System.Drawing.Size(123, 49)
            Me.CmdExit.TabIndex = 0
            Me.CmdExit.Text = "Exit"
            Me.CmdExit.UseVisualStyleBackColor = True
            '
            'cmdJudgments
            '
            Me.cmdJudgments.BackColor = System.Drawing.SystemColors.Control
            Me.cmdJudgments.Cursor = System.Windows.Forms.Cursors.Default
            Me.cmdJudgments.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmdJudgments.ForeColor = System.Drawing.SystemColors.ControlText
            Me.cmdJudgments.Location = New System.Drawing.Point(568, 280)
            Me.cmdJudgments.Name = "cmdJudgments"
            Me.cmdJudgments.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.cmdJudgments.Size = New System.Drawing.Size(180, 25)
            Me.cmdJudgments.TabIndex = 37
            Me.cmdJudgments.TabStop = False
            Me.cmdJudgments.Text = "All Active Judgments"
            Me.cmdJudgments.UseVisualStyleBackColor = False
            '
            'lblListCount
            '
            Me.lblListCount.BackColor = System.Drawing.SystemColors.Info
            Me.lblListCount.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            Me.lblListCount.Cursor = System.Windows.Forms.Cursors.Default
            Me.lblListCount.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblListCount.ForeColor = System.Drawing.SystemColors.ControlText
            Me.lblListCount.Location = New System.Drawing.Point(915, 359)
            Me.lblListCount.Name = "lblListCount"
            Me.lblListCount.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lblListCount.Size = New System.Drawing.Size(73, 19)
            Me.lblListCount.TabIndex = 57
            Me.lblListCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'lblListCountLabel
            '
            Me.lblListCountLabel.BackColor = System.Drawing.Color.Transparent
            Me.lblListCountLabel.Cursor = System.Windows.Forms.Cursors.Default
            Me.lblListCountLabel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblListCountLabel.ForeColor = System.Drawing.SystemColors.ControlText
            Me.lblListCountLabel.Location = New System.Drawing.Point(774, 359)
            Me.lblListCountLabel.Name = "lblListCountLabel"
            Me.lblListCountLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lblListCountLabel.Size = New System.Drawing.Size(140, 19)
            Me.lblListCountLabel.TabIndex = 56
            Me.lblListCountLabel.Text = "Total Accounts in List: "
            Me.lblListCountLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'lblCaseNumberHeader
            '
            Me.lblCaseNumberHeader.AutoSize = True
            Me.lblCaseNumberHeader.BackColor = System.Drawing.Color.Transparent
            Me.lblCaseNumberHeader.Cursor = System.Windows.Forms.Cursors.Default
            Me.lblCaseNumberHeader.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblCaseNumberHeader.ForeColor = System.Drawing.SystemColors.ControlText
            Me.lblCaseNumberHeader.Location = New System.Drawing.Point(527, 186)
            Me.lblCaseNumberHeader.Name = "lblCaseNumberHeader"
            Me.lblCaseNumberHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lblCaseNumberHeader.Size = New System.Drawing.Size(91, 14)
            Me.lblCaseNumberHeader.TabIndex = 52
            Me.lblCaseNumberHeader.Text = "Account Number:"
            '
            'Line9
            '
            Me.Line9.BackColor = System.Drawing.SystemColors.WindowText
            Me.Line9.Location = New System.Drawing.Point(755, 89)
            Me.Line9.Name = "Line9"
            Me.Line9.Size = New System.Drawing.Size(3, 182)
            Me.Line9.TabIndex = 61
            '
            'Line6
            '
            Me.Line6.BackColor = System.Drawing.SystemColors.WindowText
            Me.Line6.Location = New System.Drawing.Point(12, 270)
            Me.Line6.Name = "Line6"
            Me.Line6.Size = New System.Drawing.Size(989, 3)
            Me.Line6.TabIndex = 64
            '
            'Line2
            '
            Me.Line2.BackColor = System.Drawing.SystemColors.WindowText
            Me.Line2.Location = New System.Drawing.Point(999, 270)
            Me.Line2.Name = "Line2"
            Me.Line2.Size = New System.Drawing.Size(3, 421)
            Me.Line2.TabIndex = 65
            '
            'Line5
            '
            Me.Line5.BackColor = System.Drawing.SystemColors.WindowText
            Me.Line5.Location = New System.Drawing.Point(12, 384)
            Me.Line5.Name = "Line5"
            Me.Line5.Size = New System.Drawing.Size(987, 3)
            Me.Line5.TabIndex = 66
            '
            'Line4
            '
            Me.Line4.BackColor = System.Drawing.SystemColors.WindowText
            Me.Line4.Location = New System.Drawing.Point(12, 79)
            Me.Line4.Name = "Line4"
            Me.Line4.Size = New System.Drawing.Size(3, 611)
            Me.Line4.TabIndex = 67
            '
            'Line3
            '
            Me.Line3.BackColor = System.Drawing.SystemColors.WindowText
            Me.Line3.Location = New System.Drawing.Point(12, 427)
            Me.Line3.Name = "Line3"
            Me.Line3.Size = New System.Drawing.Size(987, 3)
            Me.Line3.TabIndex = 68
            '
            'Line1
            '
            Me.Line1.BackColor = System.Drawing.SystemColors.WindowText
            Me.Line1.Location = New System.Drawing.Point(12, 688)
            Me.Line1.Name = "Line1"
            Me.Line1.Size = New System.Drawing.Size(989, 3)
            Me.Line1.TabIndex = 69
            '
            'LabelHeader
            '
            Me.LabelHeader.BackColor = System.Drawing.Color.Transparent
            Me.LabelHeader.Cursor = System.Windows.Forms.Cursors.Default
            Me.LabelHeader.Font = New System.Drawing.Font("Arial", 13.5!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LabelHeader.ForeColor = System.Drawing.Color.Red
            Me.LabelHeader.Location = New System.Drawing.Point(293, 359)
            Me.LabelHeader.Name = "LabelHeader"
            Me.LabelHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.LabelHeader.Size = New System.Drawing.Size(437, 22)
            Me.LabelHeader.TabIndex = 45
            Me.LabelHeader.TextAlign = System.Drawing.ContentAlignment.TopCenter
            '
            'lblHeaderName
            '
            Me.lblHeaderName.BackColor = System.Drawing.Color.Transparent
            Me.lblHeaderName.Cursor = System.Windows.Forms.Cursors.Default
            Me.lblHeaderName.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblHeaderName.ForeColor = System.Drawing.Color.Red
            Me.lblHeaderName.Location = New System.Drawing.Point(262, 10)
            Me.lblHeaderName.Name = "lblHeaderName"
            Me.lblHeaderName.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lblHeaderName.Size = New System.Drawing.Size(490, 37)
            Me.lblHeaderName.TabIndex = 44
            Me.lblHeaderName.Text = "DraraFen Main Menu"
            Me.lblHeaderName.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'cmdNewCaseNumber
            '
            Me.cmdNewCaseNumber.BackColor = System.Drawing.SystemColors.Control
            Me.cmdNewCaseNumber.Cursor = System.Windows.Forms.Cursors.Default
            Me.cmdNewCaseNumber.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmdNewCaseNumber.ForeColor = System.Drawing.SystemColors.ControlText
            Me.cmdNewCaseNumber.Location = New System.Drawing.Point(669, 174)
            Me.cmdNewCaseNumber.Name = "cmdNewCaseNumber"
            Me.cmdNewCaseNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.cmdNewCaseNumber.Size = New System.Drawing.Size(81, 24)
            Me.cmdNewCaseNumber.TabIndex = 72
            Me.cmdNewCaseNumber.TabStop = False
            Me.cmdNewCaseNumber.Text = "Add New"
            Me.cmdNewCaseNumber.UseVisualStyleBackColor = False
            '
            'rdoSolicitation
            '
            Me.rdoSolicitation.AutoSize = True
            Me.rdoSolicitation.BackColor = System.Drawing.Color.Transparent
            Me.rdoSolicitation.Checked = True
            Me.rdoSolicitation.Location = New System.Drawing.Point(550, 152)
            Me.rdoSolicitation.Name = "rdoSolicitation"
            Me.rdoSolicitation.Size = New System.Drawing.Size(76, 17)
            Me.rdoSolicitation.TabIndex = 79
            Me.rdoSolicitation.TabStop = True
            Me.rdoSolicitation.Text = "Solicitation"
            Me.rdoSolicitation.UseVisualStyleBackColor = False
            '
            'rdoJudgment
            '
            Me.rdoJudgment.AutoSize = True
            Me.rdoJudgment.BackColor = System.Drawing.Color.Transparent
            Me.rdoJudgment.Location = New System.Drawing.Point(550, 129)
            Me.rdoJudgment.Name = "rdoJudgment"
            Me.rdoJudgment.Size = New System.Drawing.Size(71, 17)
            Me.rdoJudgment.TabIndex = 80
            Me.rdoJudgment.Text = "Judgment"
            Me.rdoJudgment.UseVisualStyleBackColor = False
            '
            'rdoCollection
            '
            Me.rdoCollection.AutoSize = True
            Me.rdoCollection.BackColor = System.Drawing.Color.Transparent
            Me.rdoCollection.Location = New System.Drawing.Point(654, 129)
            Me.rdoCollection.Name = "rdoCollection"
            Me.rdoCollection.Size = New System.Drawing.Size(71, 17)
            Me.rdoCollection.TabIndex = 81
            Me.rdoCollection.Text = "Collection"
            Me.rdoCollection.UseVisualStyleBackColor = False
            '
            'Label1
            '
            Me.Label1.BackColor = System.Drawing.SystemColors.WindowText
            Me.Label1.Location = New System.Drawing.Point(519, 89)
            Me.Label1.Name = "Label1"
            Me.Label1.Size = New System.Drawing.Size(237, 3)
            Me.Label1.TabIndex = 82
            '
            'txtOldNumber
            '
            Me.txtOldNumber.AcceptsReturn = True
            Me.txtOldNumber.BackColor = System.Drawing.SystemColors.Window
            Me.txtOldNumber.Cursor = System.Windows.Forms.Cursors.IBeam
            Me.txtOldNumber.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.txtOldNumber.ForeColor = System.Drawing.SystemColors.WindowText
            Me.txtOldNumber.Location = New System.Drawing.Point(346, 36)
            Me.txtOldNumber.MaxLength = 30
            Me.txtOldNumber.Name = "txtOldNumber"
            Me.txtOldNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.txtOldNumber.Size = New System.Drawing.Size(137, 20)
            Me.txtOldNumber.TabIndex = 84
            Me.txtOldNumber.TabStop = False
            '
            'Label2
            '
            Me.Label2.AutoSize = True
            Me.Label2.BackColor = System.Drawing.Color.Transparent
            Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
            Me.Label2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
            Me.Label2.Location = New System.Drawing.Point(258, 38)
            Me.Label2.Name = "Label2"
            Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.Label2.Size = New System.Drawing.Size(85, 14)
            Me.Label2.TabIndex = 85
            Me.Label2.Text = "Old Account No:"
            Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'txtNewNumber
            '
            Me.txtNewNumber.BackColor = System.Drawing.SystemColors.Window
            Me.txtNewNumber.Cursor = System.Windows.Forms.Cursors.IBeam
            Me.txtNewNumber.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.txtNewNumber.ForeColor = System.Drawing.SystemColors.WindowText
            Me.txtNewNumber.Location = New System.Drawing.Point(346, 61)
            Me.txtNewNumber.MaxLength = 30
            Me.txtNewNumber.Name = "txtNewNumber"
            Me.txtNewNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.txtNewNumber.Size = New System.Drawing.Size(137, 20)
            Me.txtNewNumber.TabIndex = 85
            Me.txtNewNumber.TabStop = False
            '
            'Label3
            '
            Me.Label3.AutoSize = True
            Me.Label3.BackColor = System.Drawing.Color.Transparent
            Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
            Me.Label3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
            Me.Label3.Location = New System.Drawing.Point(250, 64)
            Me.Label3.Name = "Label3"
            Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.Label3.Size = New System.Drawing.Size(92, 14)
            Me.Label3.TabIndex = 87
            Me.Label3.Text = "New Account No:"
            Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
            '
            'Label4
            '
            Me.Label4.BackColor = System.Drawing.SystemColors.WindowText
            Me.Label4.Location = New System.Drawing.Point(519, 79)
            Me.Label4.Name = "Label4"
            Me.Label4.Size = New System.Drawing.Size(3, 192)
            Me.Label4.TabIndex = 88
            '
            'Label5
            '
            Me.Label5.BackColor = System.Drawing.Color.Transparent
            Me.Label5.Cursor = System.Windows.Forms.Cursors.Default
            Me.Label5.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label5.ForeColor = System.Drawing.SystemColors.ControlText
            Me.Label5.Location = New System.Drawing.Point(247, 10)
            Me.Label5.Name = "Label5"
            Me.Label5.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.Label5.Size = New System.Drawing.Size(150, 17)
            Me.Label5.TabIndex = 89
            Me.Label5.Text = "Change Account Number"
            Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'cmdChangeNumber
            '
            Me.cmdChangeNumber.BackColor = System.Drawing.SystemColors.Control
            Me.cmdChangeNumber.Cursor = System.Windows.Forms.Cursors.Default
            Me.cmdChangeNumber.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmdChangeNumber.ForeColor = System.Drawing.SystemColors.ControlText
            Me.cmdChangeNumber.Location = New System.Drawing.Point(402, 7)
            Me.cmdChangeNumber.Name = "cmdChangeNumber"
            Me.cmdChangeNumber.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.cmdChangeNumber.Size = New System.Drawing.Size(81, 24)
            Me.cmdChangeNumber.TabIndex = 90
            Me.cmdChangeNumber.TabStop = False
            Me.cmdChangeNumber.Text = "Change"
            Me.cmdChangeNumber.UseVisualStyleBackColor = False
            '
            'cmdColor1
            '
            Me.cmdColor1.BackColor = System.Drawing.Color.Orange
            Me.cmdColor1.Location = New System.Drawing.Point(1, 2)
            Me.cmdColor1.Name = "cmdColor1"
            Me.cmdColor1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.cmdColor1.Size = New System.Drawing.Size(58, 20)
            Me.cmdColor1.TabIndex = 91
            Me.cmdColor1.Text = "Color 1"
            Me.cmdColor1.UseVisualStyleBackColor = False
            Me.cmdColor1.Visible = False
            '
            'cmdColor4
            '
            Me.cmdColor4.BackColor = System.Drawing.Color.Aquamarine
            Me.cmdColor4.Location = New System.Drawing.Point(1, 62)
            Me.cmdColor4.Name = "cmdColor4"
            Me.cmdColor4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.cmdColor4.Size = New System.Drawing.Size(58, 20)
            Me.cmdColor4.TabIndex = 92
            Me.cmdColor4.Text = "Color 4"
            Me.cmdColor4.UseVisualStyleBackColor = False
            Me.cmdColor4.Visible = False
            '
            'cmdColor6
            '
            Me.cmdColor6.BackColor = System.Drawing.Color.Gold
            Me.cmdColor6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.cmdColor6.Location = New System.Drawing.Point(123, 2)
            Me.cmdColor6.Name = "cmdColor6"
            Me.cmdColor6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.cmdColor6.Size = New System.Drawing.Size(58, 20)
            Me.cmdColor6.TabIndex = 93
            Me.cmdColor6.Text = "Color 6"
            Me.cmdColor6.UseVisualStyleBackColor = False
            Me.cmdColor6.Visible = False
            '
            'cmdColor5
            '
            Me.cmdColor5.BackColor = System.Drawing.Color.Plum
            Me.cmdColor5.Location = New System.Drawing.Point(123, 42)
            Me.cmdColor5.Name = "cmdColor5"
            Me.cmdColor5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.cmdColor5.Size = New System.Drawing.Size(58, 20)
            Me.cmdColor5.TabIndex = 94
            Me.cmdColor5.Text = "Color 5"
            Me.cmdColor5.UseVisualStyleBackColor = False
            Me.cmdColor5.Visible = False
            '
            'cmdColor3
            '
            Me.cmdColor3.BackColor = System.Drawing.Color.LawnGreen
            Me.cmdColor3.Location = New System.Drawing.Point(1, 42)
            Me.cmdColor3.Name = "cmdColor3"
            Me.cmdColor3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.cmdColor3.Size = New System.Drawing.Size(58, 20)
            Me.cmdColor3.TabIndex = 95
            Me.cmdColor3.Text = "Color 3"
            Me.cmdColor3.UseVisualStyleBackColor = False
            Me.cmdColor3.Visible = False
            '
            'cmdColor2
            '
            Me.cmdColor2.BackColor = System.Drawing.Color.Yellow
            Me.cmdColor2.Location = New System.Drawing.Point(1, 22)
            Me.cmdColor2.Name = "cmdColor2"
            Me.cmdColor2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.cmdColor2.Size = New System.Drawing.Size(58, 20)
            Me.cmdColor2.TabIndex = 96
            Me.cmdColor2.Text = "Color 2"
            Me.cmdColor2.UseVisualStyleBackColor = False
            Me.cmdColor2.Visible = False
            '
            'cmdDefault1
            '
            Me.cmdDefault1.BackColor = System.Drawing.Color.Transparent
            Me.cmdDefault1.ForeColor = System.Drawing.Color.Red
            Me.cmdDefault1.Location = New System.Drawing.Point(59, 2)
            Me.cmdDefault1.Name = "cmdDefault1"
            Me.cmdDefault1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.cmdDefault1.Size = New System.Drawing.Size(58, 20)
            Me.cmdDefault1.TabIndex = 102
            Me.cmdDefault1.Text = "Default 1"
            Me.cmdDefault1.UseVisualStyleBackColor = False
            Me.cmdDefault1.Visible = False
            '
            'cmdDefault5
            '
            Me.cmdDefault5.BackColor = System.Drawing.Color.LightGoldenrodYellow
            Me.cmdDefault5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.cmdDefault5.Location = New System.Drawing.Point(123, 62)
            Me.cmdDefault5.Name = "cmdDefault5"
            Me.cmdDefault5.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.cmdDefault5.Size = New System.Drawing.Size(58, 20)
            Me.cmdDefault5.TabIndex = 101
            Me.cmdDefault5.Text = "Default 5"
            Me.cmdDefault5.UseVisualStyleBackColor = False
            Me.cmdDefault5.Visible = False
            '
            'cmdDefault3
            '
            Me.cmdDefault3.BackColor = System.Drawing.Color.AliceBlue
            Me.cmdDefault3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer))
            Me.cmdDefault3.Location = New System.Drawing.Point(59, 42)
            Me.cmdDefault3.Name = "cmdDefault3"
            Me.cmdDefault3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.cmdDefault3.Size = New System.Drawing.Size(58, 20)
            Me.cmdDefault3.TabIndex = 100
            Me.cmdDefault3.Text = "Default 3"
            Me.cmdDefault3.UseVisualStyleBackColor = False
            Me.cmdDefault3.Visible = False
            '
            'cmdDefault4
            '
            Me.cmdDefault4.BackColor = System.Drawing.Color.LightCyan
            Me.cmdDefault4.ForeColor = System.Drawing.Color.DarkTurquoise
            Me.cmdDefault4.Location = New System.Drawing.Point(59, 62)
            Me.cmdDefault4.Name = "cmdDefault4"
            Me.cmdDefault4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.cmdDefault4.Size = New System.Drawing.Size(58, 20)
            Me.cmdDefault4.TabIndex = 99
            Me.cmdDefault4.Text = "Default 4"
            Me.cmdDefault4.UseVisualStyleBackColor = False
            Me.cmdDefault4.Visible = False
            '
            'cmdDefault6
            '
            Me.cmdDefault6.BackColor = System.Drawing.Color.PeachPuff
            Me.cmdDefault6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(192, Byte), Integer))
            Me.cmdDefault6.Location = New System.Drawing.Point(185, 2)
            Me.cmdDefault6.Name = "cmdDefault6"
            Me.cmdDefault6.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.cmdDefault6.Size = New System.Drawing.Size(58, 20)
            Me.cmdDefault6.TabIndex = 98
            Me.cmdDefault6.Text = "Default 6"
            Me.cmdDefault6.UseVisualStyleBackColor = False
            Me.cmdDefault6.Visible = False
            '
            'cmdDefault2
            '
            Me.cmdDefault2.BackColor = System.Drawing.Color.Gainsboro
            Me.cmdDefault2.ForeColor = System.Drawing.Color.Maroon
            Me.cmdDefault2.Location = New System.Drawing.Point(59, 22)
            Me.cmdDefault2.Name = "cmdDefault2"
            Me.cmdDefault2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
            Me.cmdDefault2.Size = New System.Drawing.Size(58, 20)
            Me.cmdDefault2.TabIndex = 97
            Me.cmdDefault2.Text = "Default 2"
            Me.cmdDefault2.UseVisualStyleBackColor = False
            Me.cmdDefault2.Visible = False
            '
            'CmdToDoList
            '
            Me.CmdToDoList.BackColor = System.Drawing.SystemColors.Control
            Me.CmdToDoList.Cursor = System.Windows.Forms.Cursors.Default
            Me.CmdToDoList.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmdToDoList.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmdToDoList.Location = New System.Drawing.Point(8, 10)
            Me.CmdToDoList.Name = "CmdToDoList"
            Me.CmdToDoList.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.CmdToDoList.Size = New System.Drawing.Size(148, 27)
            Me.CmdToDoList.TabIndex = 103
            Me.CmdToDoList.TabStop = False
            Me.CmdToDoList.Text = "Daily To Do List"
            Me.CmdToDoList.UseVisualStyleBackColor = False
            '
            'cmdLicensing
            '
            Me.cmdLicensing.BackColor = System.Drawing.SystemColors.Control
            Me.cmdLicensing.Cursor = System.Windows.Forms.Cursors.Default
            Me.cmdLicensing.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmdLicensing.ForeColor = System.Drawing.SystemColors.ControlText
            Me.cmdLicensing.Location = New System.Drawing.Point(254, 10)
            Me.cmdLicensing.Name = "cmdLicensing"
            Me.cmdLicensing.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.cmdLicensing.Size = New System.Drawing.Size(125, 27)
            Me.cmdLicensing.TabIndex = 104
            Me.cmdLicensing.TabStop = False
            Me.cmdLicensing.Text = "Licensing"
            Me.cmdLicensing.UseVisualStyleBackColor = False
            '
            'cmdColor7
            '
            Me.cmdColor7.Location = New System.Drawing.Point(123, 22)
            Me.cmdColor7.Name = "cmdColor7"
            Me.cmdColor7.Size = New System.Drawing.Size(58, 20)
            Me.cmdColor7.TabIndex = 105
            Me.cmdColor7.Text = "Color 7"
            Me.cmdColor7.UseVisualStyleBackColor = True
            Me.cmdColor7.Visible = False
            '
            'cmdDefault7
            '
            Me.cmdDefault7.Location = New System.Drawing.Point(185, 22)
            Me.cmdDefault7.Name = "cmdDefault7"
            Me.cmdDefault7.Size = New System.Drawing.Size(58, 20)
            Me.cmdDefault7.TabIndex = 106
            Me.cmdDefault7.Text = "Default 7"
            Me.cmdDefault7.UseVisualStyleBackColor = True
            Me.cmdDefault7.Visible = False
            '
            'cmdStats
            '
            Me.cmdStats.BackColor = System.Drawing.SystemColors.Control
            Me.cmdStats.Cursor = System.Windows.Forms.Cursors.Default
            Me.cmdStats.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmdStats.ForeColor = System.Drawing.SystemColors.ControlText
            Me.cmdStats.Location = New System.Drawing.Point(395, 10)
            Me.cmdStats.Name = "cmdStats"
            Me.cmdStats.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.cmdStats.Size = New System.Drawing.Size(85, 27)
            Me.cmdStats.TabIndex = 110
            Me.cmdStats.TabStop = False
            Me.cmdStats.Text = "Stats"
            Me.cmdStats.UseVisualStyleBackColor = False
            '
            'lstSearch
            '
            Me.lstSearch.BackColor = System.Drawing.SystemColors.Window
            Me.lstSearch.Cursor = System.Windows.Forms.Cursors.Default
            Me.lstSearch.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lstSearch.ForeColor = System.Drawing.SystemColors.WindowText
            Me.lstSearch.ItemHeight = 18
            Me.lstSearch.Location = New System.Drawing.Point(19, 431)
            Me.lstSearch.Name = "lstSearch"
            Me.lstSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lstSearch.Size = New System.Drawing.Size(977, 238)
            Me.lstSearch.Sorted = True
            Me.lstSearch.TabIndex = 111
            Me.lstSearch.TabStop = False
            Me.lstSearch.Visible = False
            '
            'txtSearch
            '
            Me.txtSearch.AcceptsReturn = True
            Me.txtSearch.BackColor = System.Drawing.SystemColors.Window
            Me.txtSearch.Cursor = System.Windows.Forms.Cursors.IBeam
            Me.txtSearch.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.txtSearch.ForeColor = System.Drawing.SystemColors.WindowText
            Me.txtSearch.Location = New System.Drawing.Point(20, 239)
            Me.txtSearch.MaxLength = 30
            Me.txtSearch.Name = "txtSearch"
            Me.txtSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.txtSearch.Size = New System.Drawing.Size(140, 20)
            Me.txtSearch.TabIndex = 112
            Me.txtSearch.TabStop = False
            '
            'cmdSearch
            '
            Me.cmdSearch.BackColor = System.Drawing.SystemColors.Control
            Me.cmdSearch.Cursor = System.Windows.Forms.Cursors.Default
            Me.cmdSearch.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmdSearch.ForeColor = System.Drawing.SystemColors.ControlText
            Me.cmdSearch.Location = New System.Drawing.Point(446, 234)
            Me.cmdSearch.Name = "cmdSearch"
            Me.cmdSearch.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.cmdSearch.Size = New System.Drawing.Size(62, 24)
            Me.cmdSearch.TabIndex = 113
            Me.cmdSearch.TabStop = False
            Me.cmdSearch.Text = "Find"
            Me.cmdSearch.UseVisualStyleBackColor = False
            '
            'Panel1
            '
            Me.Panel1.BackColor = System.Drawing.Color.Transparent
            Me.Panel1.Controls.Add(Me.optFirstName)
            Me.Panel1.Controls.Add(Me.optLastName)
            Me.Panel1.Location = New System.Drawing.Point(163, 218)
            Me.Panel1.Name = "Panel1"
            Me.Panel1.Size = New System.Drawing.Size(83, 50)
            Me.Panel1.TabIndex = 114
            '
            'optFirstName
            '
            Me.optFirstName.AutoSize = True
            Me.optFirstName.BackColor = System.Drawing.Color.Transparent
            Me.optFirstName.Location = New System.Drawing.Point(4, 27)
            Me.optFirstName.Name = "optFirstName"
            Me.optFirstName.Size = New System.Drawing.Size(75, 17)
            Me.optFirstName.TabIndex = 1
            Me.optFirstName.Text = "First Name"
            Me.optFirstName.UseVisualStyleBackColor = False
            '
            'optLastName
            '
            Me.optLastName.AutoSize = True
            Me.optLastName.BackColor = System.Drawing.Color.Transparent
            Me.optLastName.Checked = True
            Me.optLastName.Location = New System.Drawing.Point(4, 6)
            Me.optLastName.Name = "optLastName"
            Me.optLastName.Size = New System.Drawing.Size(76, 17)
            Me.optLastName.TabIndex = 0
            Me.optLastName.TabStop = True
            Me.optLastName.Text = "Last Name"
            Me.optLastName.UseVisualStyleBackColor = False
            '
            'Label6
            '
            Me.Label6.BackColor = System.Drawing.SystemColors.WindowText
            Me.Label6.Location = New System.Drawing.Point(13, 214)
            Me.Label6.Name = "Label6"
            Me.Label6.Size = New System.Drawing.Size(508, 3)
            Me.Label6.TabIndex = 116
            '
            'Label7
            '
            Me.Label7.AutoSize = True
            Me.Label7.BackColor = System.Drawing.Color.Transparent
            Me.Label7.Cursor = System.Windows.Forms.Cursors.Default
            Me.Label7.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
            Me.Label7.Location = New System.Drawing.Point(20, 222)
            Me.Label7.Name = "Label7"
            Me.Label7.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.Label7.Size = New System.Drawing.Size(140, 14)
            Me.Label7.TabIndex = 117
            Me.Label7.Text = "Search For Debtor/Creditor:"
            Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'cmdFind
            '
            Me.cmdFind.BackColor = System.Drawing.SystemColors.Control
            Me.cmdFind.Cursor = System.Windows.Forms.Cursors.Default
            Me.cmdFind.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmdFind.ForeColor = System.Drawing.SystemColors.ControlText
            Me.cmdFind.Location = New System.Drawing.Point(326, 10)
            Me.cmdFind.Name = "cmdFind"
            Me.cmdFind.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.cmdFind.Size = New System.Drawing.Size(150, 27)
            Me.cmdFind.TabIndex = 119
            Me.cmdFind.TabStop = False
            Me.cmdFind.Text = "Find"
            Me.cmdFind.UseVisualStyleBackColor = False
            '
            'cmdOtherAddresses
            '
            Me.cmdOtherAddresses.BackColor = System.Drawing.SystemColors.Control
            Me.cmdOtherAddresses.Cursor = System.Windows.Forms.Cursors.Default
            Me.cmdOtherAddresses.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmdOtherAddresses.ForeColor = System.Drawing.SystemColors.ControlText
            Me.cmdOtherAddresses.Location = New System.Drawing.Point(162, 10)
            Me.cmdOtherAddresses.Name = "cmdOtherAddresses"
            Me.cmdOtherAddresses.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.cmdOtherAddresses.Size = New System.Drawing.Size(160, 27)
            Me.cmdOtherAddresses.TabIndex = 118
            Me.cmdOtherAddresses.TabStop = False
            Me.cmdOtherAddresses.Text = "Other Addresses"
            Me.cmdOtherAddresses.UseVisualStyleBackColor = False
            '
            'cmdCourtSheriff
            '
            Me.cmdCourtSheriff.BackColor = System.Drawing.SystemColors.Control
            Me.cmdCourtSheriff.Cursor = System.Windows.Forms.Cursors.Default
            Me.cmdCourtSheriff.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmdCourtSheriff.ForeColor = System.Drawing.SystemColors.ControlText
            Me.cmdCourtSheriff.Location = New System.Drawing.Point(8, 10)
            Me.cmdCourtSheriff.Name = "cmdCourtSheriff"
            Me.cmdCourtSheriff.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.cmdCourtSheriff.Size = New System.Drawing.Size(150, 27)
            Me.cmdCourtSheriff.TabIndex = 120
            Me.cmdCourtSheriff.TabStop = False
            Me.cmdCourtSheriff.Text = "Court / Sheriff"
            Me.cmdCourtSheriff.UseVisualStyleBackColor = False
            '
            'cmdCreditors
            '
            Me.cmdCreditors.BackColor = System.Drawing.SystemColors.Control
            Me.cmdCreditors.Cursor = System.Windows.Forms.Cursors.Default
            Me.cmdCreditors.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmdCreditors.ForeColor = System.Drawing.SystemColors.ControlText
            Me.cmdCreditors.Location = New System.Drawing.Point(160, 301)
            Me.cmdCreditors.Name = "cmdCreditors"
            Me.cmdCreditors.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.cmdCreditors.Size = New System.Drawing.Size(160, 25)
            Me.cmdCreditors.TabIndex = 121
            Me.cmdCreditors.TabStop = False
            Me.cmdCreditors.Text = "Creditors Only"
            Me.cmdCreditors.UseVisualStyleBackColor = False
            '
            'cmdDebtors
            '
            Me.cmdDebtors.BackColor = System.Drawing.SystemColors.Control
            Me.cmdDebtors.Cursor = System.Windows.Forms.Cursors.Default
            Me.cmdDebtors.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmdDebtors.ForeColor = System.Drawing.SystemColors.ControlText
            Me.cmdDebtors.Location = New System.Drawing.Point(160, 328)
            Me.cmdDebtors.Name = "cmdDebtors"
            Me.cmdDebtors.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.cmdDebtors.Size = New System.Drawing.Size(160, 25)
            Me.cmdDebtors.TabIndex = 122
            Me.cmdDebtors.TabStop = False
            Me.cmdDebtors.Tag = "These open in the Debtor Screen"
            Me.cmdDebtors.Text = "Debtors Only"
            Me.cmdDebtors.UseVisualStyleBackColor = False
            '
            'lblLicense
            '
            Me.lblLicense.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
            Me.lblLicense.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.lblLicense.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblLicense.ForeColor = System.Drawing.Color.Red
            Me.lblLicense.Location = New System.Drawing.Point(205, 48)
            Me.lblLicense.Name = "lblLicense"
            Me.lblLicense.Size = New System.Drawing.Size(613, 27)
            Me.lblLicense.TabIndex = 128
            Me.lblLicense.Text = "License"
            Me.lblLicense.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.lblLicense.Visible = False
            '
            'CmdMaintenance
            '
            Me.CmdMaintenance.BackColor = System.Drawing.SystemColors.Control
            Me.CmdMaintenance.Cursor = System.Windows.Forms.Cursors.Default
            Me.CmdMaintenance.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmdMaintenance.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmdMaintenance.Location = New System.Drawing.Point(339, 10)
            Me.CmdMaintenance.Name = "CmdMaintenance"
            Me.CmdMaintenance.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.CmdMaintenance.Size = New System.Drawing.Size(148, 27)
            Me.CmdMaintenance.TabIndex = 131
            Me.CmdMaintenance.TabStop = False
            Me.CmdMaintenance.Text = "Maintenance"
            Me.CmdMaintenance.UseVisualStyleBackColor = False
            '
            'cmdOwedCreditors
            '
            Me.cmdOwedCreditors.BackColor = System.Drawing.SystemColors.Control
            Me.cmdOwedCreditors.Cursor = System.Windows.Forms.Cursors.Default
            Me.cmdOwedCreditors.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmdOwedCreditors.ForeColor = System.Drawing.SystemColors.ControlText
            Me.cmdOwedCreditors.Location = New System.Drawing.Point(13, 47)
            Me.cmdOwedCreditors.Name = "cmdOwedCreditors"
            Me.cmdOwedCreditors.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.cmdOwedCreditors.Size = New System.Drawing.Size(147, 27)
            Me.cmdOwedCreditors.TabIndex = 132
            Me.cmdOwedCreditors.TabStop = False
            Me.cmdOwedCreditors.Text = "Owed Creditors"
            Me.cmdOwedCreditors.UseVisualStyleBackColor = False
            '
            'LinkLabel1
            '
            Me.LinkLabel1.AutoSize = True
            Me.LinkLabel1.BackColor = System.Drawing.Color.Transparent
            Me.LinkLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LinkLabel1.Location = New System.Drawing.Point(818, 243)
            Me.LinkLabel1.Name = "LinkLabel1"
            Me.LinkLabel1.Size = New System.Drawing.Size(140, 20)
            Me.LinkLabel1.TabIndex = 653
            Me.LinkLabel1.TabStop = True
            Me.LinkLabel1.Text = "Help: User Manual"
            '
            'lblSystem
            '
            Me.lblSystem.BackColor = System.Drawing.Color.Transparent
            Me.lblSystem.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.lblSystem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblSystem.ForeColor = System.Drawing.Color.Red
            Me.lblSystem.Location = New System.Drawing.Point(205, 48)
            Me.lblSystem.Name = "lblSystem"
            Me.lblSystem.Size = New System.Drawing.Size(613, 27)
            Me.lblSystem.TabIndex = 655
            Me.lblSystem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'cmdImport
            '
            Me.cmdImport.BackColor = System.Drawing.SystemColors.Control
            Me.cmdImport.Cursor = System.Windows.Forms.Cursors.Default
            Me.cmdImport.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmdImport.ForeColor = System.Drawing.SystemColors.ControlText
            Me.cmdImport.Location = New System.Drawing.Point(173, 47)
            Me.cmdImport.Name = "cmdImport"
            Me.cmdImport.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.cmdImport.Size = New System.Drawing.Size(147, 27)
            Me.cmdImport.TabIndex = 656
            Me.cmdImport.TabStop = False
            Me.cmdImport.Text = "Import / Export"
            Me.cmdImport.UseVisualStyleBackColor = False
            '
            'CmdPhoneDialer
            '
            Me.CmdPhoneDialer.BackColor = System.Drawing.SystemColors.Control
            Me.CmdPhoneDialer.Cursor = System.Windows.Forms.Cursors.Default
            Me.CmdPhoneDialer.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmdPhoneDialer.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmdPhoneDialer.Location = New System.Drawing.Point(21, 47)
            Me.CmdPhoneDialer.Name = "CmdPhoneDialer"
            Me.CmdPhoneDialer.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.CmdPhoneDialer.Size = New System.Drawing.Size(220, 29)
            Me.CmdPhoneDialer.TabIndex = 1491
            Me.CmdPhoneDialer.TabStop = False
            Me.CmdPhoneDialer.Text = "Phone Dialer Menu"
            Me.CmdPhoneDialer.UseVisualStyleBackColor = False
            '
            'TabControl1
            '
            Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.Buttons
            Me.TabControl1.Controls.Add(Me.TabDaily)
            Me.TabControl1.Controls.Add(Me.TabOther)
            Me.TabControl1.Controls.Add(Me.TabAdmin1)
            Me.TabControl1.Controls.Add(Me.TabUtilities)
            Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TabControl1.Location = New System.Drawing.Point(16, 88)
            Me.TabControl1.Name = "TabControl1"
            Me.TabControl1.SelectedIndex = 0
            Me.TabControl1.ShowToolTips = True
            Me.TabControl1.Size = New System.Drawing.Size(503, 125)
            Me.TabControl1.TabIndex = 1492
            '
            'TabDaily
            '
            Me.TabDaily.BackgroundImage = My.Resources.Resources.lgrey016
            Me.TabDaily.Controls.Add(Me.CmdMaintenance)
            Me.TabDaily.Controls.Add(Me.CmdQuickCollection)
            Me.TabDaily.Controls.Add(Me.CmdWIP)
            Me.TabDaily.Controls.Add(Me.CmdToDoList)
            Me.TabDaily.Controls.Add(Me.CmdPhoneDialer)
            Me.TabDaily.Location = New System.Drawing.Point(4, 36)
            Me.TabDaily.Name = "TabDaily"
            Me.TabDaily.Padding = New System.Windows.Forms.Padding(3)
            Me.TabDaily.Size = New System.Drawing.Size(495, 85)
            Me.TabDaily.TabIndex = 0
            Me.TabDaily.Text = "  Daily Tasks  "
            Me.TabDaily.UseVisualStyleBackColor = True
            '
            'CmdQuickCollection
            '
            Me.CmdQuickCollection.BackColor = System.Drawing.SystemColors.Control
            Me.CmdQuickCollection.Cursor = System.Windows.Forms.Cursors.Default
            Me.CmdQuickCollection.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmdQuickCollection.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmdQuickCollection.Location = New System.Drawing.Point(252, 47)
            Me.CmdQuickCollection.Name = "CmdQuickCollection"
            Me.CmdQuickCollection.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.CmdQuickCollection.Size = New System.Drawing.Size(220, 29)
            Me.CmdQuickCollection.TabIndex = 1494
            Me.CmdQuickCollection.TabStop = False
            Me.CmdQuickCollection.Text = "Quick Collection Menu"
            Me.CmdQuickCollection.UseVisualStyleBackColor = False
            '
            'TabOther
            '
            Me.TabOther.BackgroundImage = My.Resources.Resources.lgrey016
            Me.TabOther.Controls.Add(Me.cmdGarnishees)
            Me.TabOther.Controls.Add(Me.cmdUpdates)
            Me.TabOther.Controls.Add(Me.cmdFind)
            Me.TabOther.Controls.Add(Me.cmdCourtSheriff)
            Me.TabOther.Controls.Add(Me.cmdOtherAddresses)
            Me.TabOther.Location = New System.Drawing.Point(4, 36)
            Me.TabOther.Name = "TabOther"
            Me.TabOther.Size = New System.Drawing.Size(495, 85)
            Me.TabOther.TabIndex = 3
            Me.TabOther.Text = "  Other  "
            Me.TabOther.UseVisualStyleBackColor = True
            '
            'cmdGarnishees
            '
            Me.cmdGarnishees.BackColor = System.Drawing.SystemColors.Control
            Me.cmdGarnishees.Cursor = System.Windows.Forms.Cursors.Default
            Me.cmdGarnishees.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmdGarnishees.ForeColor = System.Drawing.SystemColors.ControlText
            Me.cmdGarnishees.Location = New System.Drawing.Point(8, 47)
            Me.cmdGarnishees.Name = "cmdGarnishees"
            Me.cmdGarnishees.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.cmdGarnishees.Size = New System.Drawing.Size(314, 27)
            Me.cmdGarnishees.TabIndex = 121
            Me.cmdGarnishees.TabStop = False
            Me.cmdGarnishees.Text = "Garnishees / Employers / Banks"
            Me.cmdGarnishees.UseVisualStyleBackColor = False
            '
            'cmdUpdates
            '
            Me.cmdUpdates.BackColor = System.Drawing.SystemColors.Control
            Me.cmdUpdates.Cursor = System.Windows.Forms.Cursors.Default
            Me.cmdUpdates.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmdUpdates.ForeColor = System.Drawing.SystemColors.ControlText
            Me.cmdUpdates.Location = New System.Drawing.Point(326, 47)
            Me.cmdUpdates.Name = "cmdUpdates"
            Me.cmdUpdates.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.cmdUpdates.Size = New System.Drawing.Size(150, 27)
            Me.cmdUpdates.TabIndex = 657
            Me.cmdUpdates.TabStop = False
            Me.cmdUpdates.Text = "Updates"
            Me.cmdUpdates.UseVisualStyleBackColor = False
            '
            'TabAdmin1
            '
            Me.TabAdmin1.BackgroundImage = My.Resources.Resources.lgrey016
            Me.TabAdmin1.Controls.Add(Me.cmdAdmin)
            Me.TabAdmin1.Controls.Add(Me.cmdOwedCreditors)
            Me.TabAdmin1.Controls.Add(Me.cmdImport)
            Me.TabAdmin1.Controls.Add(Me.cmdLicensing)
            Me.TabAdmin1.Controls.Add(Me.cmdPreferences)
            Me.TabAdmin1.Controls.Add(Me.cmdStats)
            Me.TabAdmin1.Location = New System.Drawing.Point(4, 36)
            Me.TabAdmin1.Name = "TabAdmin1"
            Me.TabAdmin1.Padding = New System.Windows.Forms.Padding(3)
            Me.TabAdmin1.Size = New System.Drawing.Size(495, 85)
            Me.TabAdmin1.TabIndex = 1
            Me.TabAdmin1.Text = "  Admin  "
            Me.TabAdmin1.UseVisualStyleBackColor = True
            '
            'cmdAdmin
            '
            Me.cmdAdmin.BackColor = System.Drawing.SystemColors.Control
            Me.cmdAdmin.Cursor = System.Windows.Forms.Cursors.Default
            Me.cmdAdmin.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmdAdmin.ForeColor = System.Drawing.SystemColors.ControlText
            Me.cmdAdmin.Location = New System.Drawing.Point(13, 10)
            Me.cmdAdmin.Name = "cmdAdmin"
            Me.cmdAdmin.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.cmdAdmin.Size = New System.Drawing.Size(85, 27)
            Me.cmdAdmin.TabIndex = 111
            Me.cmdAdmin.TabStop = False
            Me.cmdAdmin.Text = "Admin"
            Me.cmdAdmin.UseVisualStyleBackColor = False
            '
            'TabUtilities
            '
            Me.TabUtilities.BackgroundImage = My.Resources.Resources.lgrey016
            Me.TabUtilities.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            Me.TabUtilities.Controls.Add(Me.Label9)
            Me.TabUtilities.Controls.Add(Me.cmdUsers)
            Me.TabUtilities.Controls.Add(Me.Label5)
            Me.TabUtilities.Controls.Add(Me.Label2)
            Me.TabUtilities.Controls.Add(Me.txtOldNumber)
            Me.TabUtilities.Controls.Add(Me.Label3)
            Me.TabUtilities.Controls.Add(Me.txtNewNumber)
            Me.TabUtilities.Controls.Add(Me.cmdChangeNumber)
            Me.TabUtilities.Controls.Add(Me.cmdResetResolution)
            Me.TabUtilities.Location = New System.Drawing.Point(4, 36)
            Me.TabUtilities.Name = "TabUtilities"
            Me.TabUtilities.Size = New System.Drawing.Size(495, 85)
            Me.TabUtilities.TabIndex = 4
            Me.TabUtilities.Text = "  Utilities  "
            Me.TabUtilities.UseVisualStyleBackColor = True
            '
            'Label9
            '
            Me.Label9.BackColor = System.Drawing.SystemColors.WindowText
            Me.Label9.Location = New System.Drawing.Point(227, 5)
            Me.Label9.Name = "Label9"
            Me.Label9.Size = New System.Drawing.Size(3, 73)
            Me.Label9.TabIndex = 1548
            '
            'cmdUsers
            '
            Me.cmdUsers.BackColor = System.Drawing.SystemColors.Control
            Me.cmdUsers.Cursor = System.Windows.Forms.Cursors.Default
            Me.cmdUsers.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmdUsers.ForeColor = System.Drawing.SystemColors.ControlText
            Me.cmdUsers.Location = New System.Drawing.Point(8, 47)
            Me.cmdUsers.Name = "cmdUsers"
            Me.cmdUsers.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.cmdUsers.Size = New System.Drawing.Size(185, 30)
            Me.cmdUsers.TabIndex = 122
            Me.cmdUsers.TabStop = False
            Me.cmdUsers.Text = "Users Logged In"
            Me.cmdUsers.UseVisualStyleBackColor = False
            '
            'cmdResetResolution
            '
            Me.cmdResetResolution.BackColor = System.Drawing.SystemColors.Control
            Me.cmdResetResolution.Cursor = System.Windows.Forms.Cursors.Default
            Me.cmdResetResolution.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmdResetResolution.ForeColor = System.Drawing.SystemColors.ControlText
            Me.cmdResetResolution.Location = New System.Drawing.Point(8, 10)
            Me.cmdResetResolution.Name = "cmdResetResolution"
            Me.cmdResetResolution.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.cmdResetResolution.Size = New System.Drawing.Size(185, 30)
            Me.cmdResetResolution.TabIndex = 1547
            Me.cmdResetResolution.TabStop = False
            Me.cmdResetResolution.Text = "Set Screen Resolution"
            Me.cmdResetResolution.UseVisualStyleBackColor = False
            '
            'Label8
            '
            Me.Label8.BackColor = System.Drawing.SystemColors.WindowText
            Me.Label8.Location = New System.Drawing.Point(12, 79)
            Me.Label8.Name = "Label8"
            Me.Label8.Size = New System.Drawing.Size(509, 3)
            Me.Label8.TabIndex = 1493
            '
            'optActive
            '
            Me.optActive.AutoSize = True
            Me.optActive.BackColor = System.Drawing.Color.Transparent
            Me.optActive.Checked = True
            Me.optActive.Location = New System.Drawing.Point(4, 4)
            Me.optActive.Name = "optActive"
            Me.optActive.Size = New System.Drawing.Size(55, 17)
            Me.optActive.TabIndex = 116
            Me.optActive.TabStop = True
            Me.optActive.Text = "Active"
            Me.optActive.UseVisualStyleBackColor = False
            '
            'optInactive
            '
            Me.optInactive.AutoSize = True
            Me.optInactive.BackColor = System.Drawing.Color.Transparent
            Me.optInactive.Location = New System.Drawing.Point(4, 20)
            Me.optInactive.Name = "optInactive"
            Me.optInactive.Size = New System.Drawing.Size(63, 17)
            Me.optInactive.TabIndex = 117
            Me.optInactive.Text = "Inactive"
            Me.optInactive.UseVisualStyleBackColor = False
            '
            'optBoth
            '
            Me.optBoth.AutoSize = True
            Me.optBoth.BackColor = System.Drawing.Color.Transparent
            Me.optBoth.Location = New System.Drawing.Point(4, 37)
            Me.optBoth.Name = "optBoth"
            Me.optBoth.Size = New System.Drawing.Size(47, 17)
            Me.optBoth.TabIndex = 118
            Me.optBoth.Text = "Both"
            Me.optBoth.UseVisualStyleBackColor = False
            '
            'Panel2
            '
            Me.Panel2.BackColor = System.Drawing.Color.Transparent
            Me.Panel2.Controls.Add(Me.optBoth)
            Me.Panel2.Controls.Add(Me.optInactive)
            Me.Panel2.Controls.Add(Me.optActive)
            Me.Panel2.Location = New System.Drawing.Point(248, 215)
            Me.Panel2.Name = "Panel2"
            Me.Panel2.Size = New System.Drawing.Size(70, 54)
            Me.Panel2.TabIndex = 115
            '
            'cmdNewLead
            '
            Me.cmdNewLead.BackColor = System.Drawing.SystemColors.Control
            Me.cmdNewLead.Cursor = System.Windows.Forms.Cursors.Default
            Me.cmdNewLead.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmdNewLead.ForeColor = System.Drawing.SystemColors.ControlText
            Me.cmdNewLead.Location = New System.Drawing.Point(132, 355)
            Me.cmdNewLead.Name = "cmdNewLead"
            Me.cmdNewLead.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.cmdNewLead.Size = New System.Drawing.Size(161, 26)
            Me.cmdNewLead.TabIndex = 1500
            Me.cmdNewLead.TabStop = False
            Me.cmdNewLead.Text = "Create Client Lead"
            Me.cmdNewLead.UseVisualStyleBackColor = False
            '
            'cmdLeads
            '
            Me.cmdLeads.BackColor = System.Drawing.SystemColors.Control
            Me.cmdLeads.Cursor = System.Windows.Forms.Cursors.Default
            Me.cmdLeads.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmdLeads.ForeColor = System.Drawing.SystemColors.ControlText
            Me.cmdLeads.Location = New System.Drawing.Point(21, 355)
            Me.cmdLeads.Name = "cmdLeads"
            Me.cmdLeads.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.cmdLeads.Size = New System.Drawing.Size(111, 26)
            Me.cmdLeads.TabIndex = 1499
            Me.cmdLeads.TabStop = False
            Me.cmdLeads.Text = "Client Leads"
            Me.cmdLeads.UseVisualStyleBackColor = False
            '
            'Label10
            '
            Me.Label10.BackColor = System.Drawing.SystemColors.WindowText
            Me.Label10.Location = New System.Drawing.Point(152, 270)
            Me.Label10.Name = "Label10"
            Me.Label10.Size = New System.Drawing.Size(2, 84)
            Me.Label10.TabIndex = 1497
            '
            'PanelNew
            '
            Me.PanelNew.BackColor = System.Drawing.Color.Cyan
            Me.PanelNew.Controls.Add(Me.lblLstNew)
            Me.PanelNew.Controls.Add(Me.lstFindAccount)
            Me.PanelNew.Controls.Add(Me.lstNewAccount)
            Me.PanelNew.Controls.Add(Me.lstNewPool)
            Me.PanelNew.Location = New System.Drawing.Point(390, 282)
            Me.PanelNew.Name = "PanelNew"
            Me.PanelNew.Size = New System.Drawing.Size(229, 140)
            Me.PanelNew.TabIndex = 1502
            Me.PanelNew.Visible = False
            '
            'lblLstNew
            '
            Me.lblLstNew.BackColor = System.Drawing.Color.Transparent
            Me.lblLstNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblLstNew.Location = New System.Drawing.Point(7, 15)
            Me.lblLstNew.Name = "lblLstNew"
            Me.lblLstNew.Size = New System.Drawing.Size(215, 13)
            Me.lblLstNew.TabIndex = 1
            Me.lblLstNew.Text = "Which Company Gets New Account?"
            Me.lblLstNew.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'lstFindAccount
            '
            Me.lstFindAccount.FormattingEnabled = True
            Me.lstFindAccount.Location = New System.Drawing.Point(3, 39)
            Me.lstFindAccount.Name = "lstFindAccount"
            Me.lstFindAccount.Size = New System.Drawing.Size(223, 56)
            Me.lstFindAccount.TabIndex = 1510
            Me.lstFindAccount.Visible = False
            '
            'lstNewAccount
            '
            Me.lstNewAccount.FormattingEnabled = True
            Me.lstNewAccount.Location = New System.Drawing.Point(3, 39)
            Me.lstNewAccount.Name = "lstNewAccount"
            Me.lstNewAccount.Size = New System.Drawing.Size(223, 56)
            Me.lstNewAccount.TabIndex = 0
            Me.lstNewAccount.Visible = False
            '
            'lstNewPool
            '
            Me.lstNewPool.FormattingEnabled = True
            Me.lstNewPool.Location = New System.Drawing.Point(3, 39)
            Me.lstNewPool.Name = "lstNewPool"
            Me.lstNewPool.Size = New System.Drawing.Size(223, 56)
            Me.lstNewPool.Sorted = True
            Me.lstNewPool.TabIndex = 1509
            Me.lstNewPool.Visible = False
            '
            'ChkUseNextCol
            '
            Me.ChkUseNextCol.AutoSize = True
            Me.ChkUseNextCol.BackColor = System.Drawing.Color.Transparent
            Me.ChkUseNextCol.Location = New System.Drawing.Point(530, 231)
            Me.ChkUseNextCol.Name = "ChkUseNextCol"
            Me.ChkUseNextCol.Size = New System.Drawing.Size(199, 17)
            Me.ChkUseNextCol.TabIndex = 1503
            Me.ChkUseNextCol.Text = "Use Next Collection AccountNumber"
            Me.ChkUseNextCol.UseVisualStyleBackColor = False
            '
            'lstMain1
            '
            Me.lstMain1.BackColor = System.Drawing.SystemColors.Window
            Me.lstMain1.Cursor = System.Windows.Forms.Cursors.Default
            Me.lstMain1.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lstMain1.ForeColor = System.Drawing.SystemColors.WindowText
            Me.lstMain1.ItemHeight = 18
            Me.lstMain1.Location = New System.Drawing.Point(19, 431)
            Me.lstMain1.Name = "lstMain1"
            Me.lstMain1.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lstMain1.Size = New System.Drawing.Size(977, 202)
            Me.lstMain1.Sorted = True
            Me.lstMain1.TabIndex = 1505
            Me.lstMain1.TabStop = False
            Me.lstMain1.Visible = False
            '
            'lblLeadTotal
            '
            Me.lblLeadTotal.BackColor = System.Drawing.SystemColors.Info
            Me.lblLeadTotal.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            Me.lblLeadTotal.Cursor = System.Windows.Forms.Cursors.Default
            Me.lblLeadTotal.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblLeadTotal.ForeColor = System.Drawing.SystemColors.ControlText
            Me.lblLeadTotal.Location = New System.Drawing.Point(855, 664)
            Me.lblLeadTotal.Name = "lblLeadTotal"
            Me.lblLeadTotal.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lblLeadTotal.Size = New System.Drawing.Size(133, 19)
            Me.lblLeadTotal.TabIndex = 1508
            Me.lblLeadTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.lblLeadTotal.Visible = False
            '
            'lblLeadHead
            '
            Me.lblLeadHead.BackColor = System.Drawing.Color.Transparent
            Me.lblLeadHead.Cursor = System.Windows.Forms.Cursors.Default
            Me.lblLeadHead.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lblLeadHead.ForeColor = System.Drawing.SystemColors.ControlText
            Me.lblLeadHead.Location = New System.Drawing.Point(693, 667)
            Me.lblLeadHead.Name = "lblLeadHead"
            Me.lblLeadHead.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.lblLeadHead.Size = New System.Drawing.Size(160, 19)
            Me.lblLeadHead.TabIndex = 1507
            Me.lblLeadHead.Text = "Total Value for Leads: "
            Me.lblLeadHead.TextAlign = System.Drawing.ContentAlignment.TopRight
            Me.lblLeadHead.Visible = False
            '
            'lblSync
            '
            Me.lblSync.AutoSize = True
            Me.lblSync.BackColor = System.Drawing.Color.Transparent
            Me.lblSync.Location = New System.Drawing.Point(12, 7)
            Me.lblSync.Name = "lblSync"
            Me.lblSync.Size = New System.Drawing.Size(186, 13)
            Me.lblSync.TabIndex = 1510
            Me.lblSync.Text = "Synchronizing local / online Database"
            '
            'lblRecord
            '
            Me.lblRecord.AutoSize = True
            Me.lblRecord.BackColor = System.Drawing.Color.Transparent
            Me.lblRecord.Location = New System.Drawing.Point(12, 32)
            Me.lblRecord.Name = "lblRecord"
            Me.lblRecord.Size = New System.Drawing.Size(101, 13)
            Me.lblRecord.TabIndex = 1511
            Me.lblRecord.Text = "Sync Down - Online"
            '
            'CmdReLog
            '
            Me.CmdReLog.BackColor = System.Drawing.SystemColors.Control
            Me.CmdReLog.Cursor = System.Windows.Forms.Cursors.Default
            Me.CmdReLog.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmdReLog.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmdReLog.Location = New System.Drawing.Point(875, 89)
            Me.CmdReLog.Name = "CmdReLog"
            Me.CmdReLog.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.CmdReLog.Size = New System.Drawing.Size(123, 30)
            Me.CmdReLog.TabIndex = 1514
            Me.CmdReLog.Text = "Switch Log In"
            Me.CmdReLog.UseVisualStyleBackColor = True
            '
            'cmdOrphaned
            '
            Me.cmdOrphaned.BackColor = System.Drawing.SystemColors.Control
            Me.cmdOrphaned.Cursor = System.Windows.Forms.Cursors.Default
            Me.cmdOrphaned.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.cmdOrphaned.ForeColor = System.Drawing.SystemColors.ControlText
            Me.cmdOrphaned.Location = New System.Drawing.Point(21, 301)
            Me.cmdOrphaned.Name = "cmdOrphaned"
            Me.cmdOrphaned.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.cmdOrphaned.Size = New System.Drawing.Size(125, 25)
            Me.cmdOrphaned.TabIndex = 1515
            Me.cmdOrphaned.TabStop = False
            Me.cmdOrphaned.Tag = "These open in the Debtor Screen"
            Me.cmdOrphaned.Text = "Orphaned Debtors"
            Me.cmdOrphaned.UseVisualStyleBackColor = False
            '
            'Label12
            '
            Me.Label12.BackColor = System.Drawing.SystemColors.WindowText
            Me.Label12.Location = New System.Drawing.Point(152, 353)
            Me.Label12.Name = "Label12"
            Me.Label12.Size = New System.Drawing.Size(849, 2)
            Me.Label12.TabIndex = 1516
            '
            'ButtonColor
            '
            Me.ButtonColor.BackColor = System.Drawing.Color.Red
            Me.ButtonColor.Cursor = System.Windows.Forms.Cursors.Default
            Me.ButtonColor.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.ButtonColor.ForeColor = System.Drawing.Color.Black
            Me.ButtonColor.Location = New System.Drawing.Point(758, 7)
            Me.ButtonColor.Name = "ButtonColor"
            Me.ButtonColor.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.ButtonColor.Size = New System.Drawing.Size(110, 25)
            Me.ButtonColor.TabIndex = 1523
            Me.ButtonColor.TabStop = False
            Me.ButtonColor.Text = "Color For Sub"
            Me.ButtonColor.UseVisualStyleBackColor = False
            Me.ButtonColor.Visible = False
            '
            'LblHeader
            '
            Me.LblHeader.BackColor = System.Drawing.Color.Transparent
            Me.LblHeader.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.LblHeader.Cursor = System.Windows.Forms.Cursors.Default
            Me.LblHeader.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblHeader.ForeColor = System.Drawing.Color.Black
            Me.LblHeader.Location = New System.Drawing.Point(19, 394)
            Me.LblHeader.Name = "LblHeader"
            Me.LblHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.LblHeader.Size = New System.Drawing.Size(977, 27)
            Me.LblHeader.TabIndex = 1525
            Me.LblHeader.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'Label13
            '
            Me.Label13.BackColor = System.Drawing.Color.Transparent
            Me.Label13.Cursor = System.Windows.Forms.Cursors.Default
            Me.Label13.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label13.ForeColor = System.Drawing.Color.Red
            Me.Label13.Location = New System.Drawing.Point(528, 94)
            Me.Label13.Name = "Label13"
            Me.Label13.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.Label13.Size = New System.Drawing.Size(223, 24)
            Me.Label13.TabIndex = 1526
            Me.Label13.Text = "Create New Account"
            Me.Label13.TextAlign = System.Drawing.ContentAlignment.BottomCenter
            '
            'PnlWhichOne
            '
            Me.PnlWhichOne.BackColor = System.Drawing.Color.Cyan
            Me.PnlWhichOne.Controls.Add(Me.LinkLabel2)
            Me.PnlWhichOne.Controls.Add(Me.Label402)
            Me.PnlWhichOne.Controls.Add(Me.LstImportExport)
            Me.PnlWhichOne.Controls.Add(Me.lstCreditorMainList)
            Me.PnlWhichOne.Controls.Add(Me.lstDebtorMainList)
            Me.PnlWhichOne.Controls.Add(Me.lstUsers)
            Me.PnlWhichOne.Location = New System.Drawing.Point(262, 223)
            Me.PnlWhichOne.Name = "PnlWhichOne"
            Me.PnlWhichOne.Size = New System.Drawing.Size(484, 258)
            Me.PnlWhichOne.TabIndex = 1545
            Me.PnlWhichOne.Visible = False
            '
            'LinkLabel2
            '
            Me.LinkLabel2.AutoSize = True
            Me.LinkLabel2.BackColor = System.Drawing.Color.Transparent
            Me.LinkLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LinkLabel2.Location = New System.Drawing.Point(420, 5)
            Me.LinkLabel2.Name = "LinkLabel2"
            Me.LinkLabel2.Size = New System.Drawing.Size(49, 20)
            Me.LinkLabel2.TabIndex = 654
            Me.LinkLabel2.TabStop = True
            Me.LinkLabel2.Text = "Close"
            '
            'Label402
            '
            Me.Label402.BackColor = System.Drawing.Color.Transparent
            Me.Label402.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label402.Location = New System.Drawing.Point(83, 17)
            Me.Label402.Name = "Label402"
            Me.Label402.Size = New System.Drawing.Size(317, 31)
            Me.Label402.TabIndex = 182
            Me.Label402.Text = "Where do you want to go?"
            Me.Label402.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'LstImportExport
            '
            Me.LstImportExport.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LstImportExport.FormattingEnabled = True
            Me.LstImportExport.ItemHeight = 14
            Me.LstImportExport.Location = New System.Drawing.Point(29, 53)
            Me.LstImportExport.Name = "LstImportExport"
            Me.LstImportExport.Size = New System.Drawing.Size(425, 158)
            Me.LstImportExport.TabIndex = 656
            Me.LstImportExport.TabStop = False
            Me.LstImportExport.Visible = False
            '
            'lstCreditorMainList
            '
            Me.lstCreditorMainList.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lstCreditorMainList.FormattingEnabled = True
            Me.lstCreditorMainList.ItemHeight = 14
            Me.lstCreditorMainList.Location = New System.Drawing.Point(29, 53)
            Me.lstCreditorMainList.Name = "lstCreditorMainList"
            Me.lstCreditorMainList.Size = New System.Drawing.Size(425, 158)
            Me.lstCreditorMainList.TabIndex = 183
            Me.lstCreditorMainList.TabStop = False
            Me.lstCreditorMainList.Visible = False
            '
            'lstDebtorMainList
            '
            Me.lstDebtorMainList.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lstDebtorMainList.FormattingEnabled = True
            Me.lstDebtorMainList.ItemHeight = 14
            Me.lstDebtorMainList.Location = New System.Drawing.Point(29, 53)
            Me.lstDebtorMainList.Name = "lstDebtorMainList"
            Me.lstDebtorMainList.Size = New System.Drawing.Size(425, 158)
            Me.lstDebtorMainList.TabIndex = 137
            Me.lstDebtorMainList.TabStop = False
            Me.lstDebtorMainList.Visible = False
            '
            'lstUsers
            '
            Me.lstUsers.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lstUsers.FormattingEnabled = True
            Me.lstUsers.ItemHeight = 14
            Me.lstUsers.Location = New System.Drawing.Point(29, 53)
            Me.lstUsers.Name = "lstUsers"
            Me.lstUsers.Size = New System.Drawing.Size(425, 158)
            Me.lstUsers.TabIndex = 655
            Me.lstUsers.TabStop = False
            Me.lstUsers.Visible = False
            '
            'CmdMarylandData
            '
            Me.CmdMarylandData.BackColor = System.Drawing.SystemColors.Control
            Me.CmdMarylandData.Cursor = System.Windows.Forms.Cursors.Default
            Me.CmdMarylandData.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmdMarylandData.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmdMarylandData.Location = New System.Drawing.Point(760, 169)
            Me.CmdMarylandData.Name = "CmdMarylandData"
            Me.CmdMarylandData.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.CmdMarylandData.Size = New System.Drawing.Size(109, 30)
            Me.CmdMarylandData.TabIndex = 1546
            Me.CmdMarylandData.Text = "Maryland Data"
            Me.CmdMarylandData.UseVisualStyleBackColor = True
            Me.CmdMarylandData.Visible = False
            '
            'Panel3
            '
            Me.Panel3.BackColor = System.Drawing.Color.Transparent
            Me.Panel3.Controls.Add(Me.ChkIncludeSolicitations)
            Me.Panel3.Controls.Add(Me.rdoCreditor)
            Me.Panel3.Controls.Add(Me.rdoDebtor)
            Me.Panel3.Location = New System.Drawing.Point(320, 215)
            Me.Panel3.Name = "Panel3"
            Me.Panel3.Size = New System.Drawing.Size(125, 54)
            Me.Panel3.TabIndex = 1548
            '
            'ChkIncludeSolicitations
            '
            Me.ChkIncludeSolicitations.AutoSize = True
            Me.ChkIncludeSolicitations.Location = New System.Drawing.Point(4, 37)
            Me.ChkIncludeSolicitations.Name = "ChkIncludeSolicitations"
            Me.ChkIncludeSolicitations.Size = New System.Drawing.Size(120, 17)
            Me.ChkIncludeSolicitations.TabIndex = 2
            Me.ChkIncludeSolicitations.Text = "Include Solicitations"
            Me.ChkIncludeSolicitations.UseVisualStyleBackColor = True
            '
            'rdoCreditor
            '
            Me.rdoCreditor.AutoSize = True
            Me.rdoCreditor.BackColor = System.Drawing.Color.Transparent
            Me.rdoCreditor.Location = New System.Drawing.Point(4, 20)
            Me.rdoCreditor.Name = "rdoCreditor"
            Me.rdoCreditor.Size = New System.Drawing.Size(61, 17)
            Me.rdoCreditor.TabIndex = 1
            Me.rdoCreditor.Text = "Creditor"
            Me.rdoCreditor.UseVisualStyleBackColor = False
            '
            'rdoDebtor
            '
            Me.rdoDebtor.AutoSize = True
            Me.rdoDebtor.BackColor = System.Drawing.Color.Transparent
            Me.rdoDebtor.Checked = True
            Me.rdoDebtor.Location = New System.Drawing.Point(4, 4)
            Me.rdoDebtor.Name = "rdoDebtor"
            Me.rdoDebtor.Size = New System.Drawing.Size(57, 17)
            Me.rdoDebtor.TabIndex = 0
            Me.rdoDebtor.TabStop = True
            Me.rdoDebtor.Text = "Debtor"
            Me.rdoDebtor.UseVisualStyleBackColor = False
            '
            'TimerHold
            '
            Me.TimerHold.Interval = 3000
            '
            'CboSubStatusS
            '
            Me.CboSubStatusS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.CboSubStatusS.FormattingEnabled = True
            Me.CboSubStatusS.Items.AddRange(New Object() {"", "Assigned", "Closed", "Do Not Work", "Judgment", "New Account", "Pending BK", "Purged", "Satisfied"})
            Me.CboSubStatusS.Location = New System.Drawing.Point(772, 313)
            Me.CboSubStatusS.Name = "CboSubStatusS"
            Me.CboSubStatusS.Size = New System.Drawing.Size(180, 21)
            Me.CboSubStatusS.Sorted = True
            Me.CboSubStatusS.TabIndex = 1662
            Me.CboSubStatusS.TabStop = False
            '
            'CboSubStatusC
            '
            Me.CboSubStatusC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.CboSubStatusC.FormattingEnabled = True
            Me.CboSubStatusC.Items.AddRange(New Object() {"", "Assigned", "Closed", "Do Not Work", "Judgment", "New Account", "Pending BK", "Purged", "Satisfied"})
            Me.CboSubStatusC.Location = New System.Drawing.Point(364, 313)
            Me.CboSubStatusC.Name = "CboSubStatusC"
            Me.CboSubStatusC.Size = New System.Drawing.Size(180, 21)
            Me.CboSubStatusC.Sorted = True
            Me.CboSubStatusC.TabIndex = 1661
            Me.CboSubStatusC.TabStop = False
            '
            'CboSubStatusJ
            '
            Me.CboSubStatusJ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.CboSubStatusJ.FormattingEnabled = True
            Me.CboSubStatusJ.Items.AddRange(New Object() {"", "Assigned", "Closed", "Do Not Work", "Judgment", "New Account", "Pending BK", "Purged", "Satisfied"})
            Me.CboSubStatusJ.Location = New System.Drawing.Point(568, 313)
            Me.CboSubStatusJ.Name = "CboSubStatusJ"
            Me.CboSubStatusJ.Size = New System.Drawing.Size(180, 21)
            Me.CboSubStatusJ.Sorted = True
            Me.CboSubStatusJ.TabIndex = 1660
            Me.CboSubStatusJ.TabStop = False
            '
            'TimerToFrom
            '
            Me.TimerToFrom.Interval = 90000
            '
            'TimerSync
            '
            Me.TimerSync.Interval = 3000
            '
            'lblSyncUp
            '
            Me.lblSyncUp.AutoSize = True
            Me.lblSyncUp.BackColor = System.Drawing.Color.Transparent
            Me.lblSyncUp.Location = New System.Drawing.Point(12, 56)
            Me.lblSyncUp.Name = "lblSyncUp"
            Me.lblSyncUp.Size = New System.Drawing.Size(83, 13)
            Me.lblSyncUp.TabIndex = 1663
            Me.lblSyncUp.Text = "Sync Up - Local"
            '
            'CmdShowDranoRen
            '
            Me.CmdShowDranoRen.BackColor = System.Drawing.SystemColors.Control
            Me.CmdShowDranoRen.Cursor = System.Windows.Forms.Cursors.Default
            Me.CmdShowDranoRen.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmdShowDranoRen.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmdShowDranoRen.Location = New System.Drawing.Point(875, 134)
            Me.CmdShowDranoRen.Name = "CmdShowDranoRen"
            Me.CmdShowDranoRen.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.CmdShowDranoRen.Size = New System.Drawing.Size(123, 30)
            Me.CmdShowDranoRen.TabIndex = 1664
            Me.CmdShowDranoRen.TabStop = False
            Me.CmdShowDranoRen.Text = "Show DranoRen"
            Me.CmdShowDranoRen.UseVisualStyleBackColor = False
            '
            'Label22
            '
            Me.Label22.BackColor = System.Drawing.Color.Transparent
            Me.Label22.Cursor = System.Windows.Forms.Cursors.Default
            Me.Label22.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
            Me.Label22.Location = New System.Drawing.Point(760, 208)
            Me.Label22.Name = "Label22"
            Me.Label22.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.Label22.Size = New System.Drawing.Size(238, 17)
            Me.Label22.TabIndex = 1666
            Me.Label22.Text = "Label22"
            Me.Label22.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            Me.Label22.Visible = False
            '
            'CmdCancelUpdate
            '
            Me.CmdCancelUpdate.BackColor = System.Drawing.SystemColors.Control
            Me.CmdCancelUpdate.Cursor = System.Windows.Forms.Cursors.Default
            Me.CmdCancelUpdate.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmdCancelUpdate.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmdCancelUpdate.Location = New System.Drawing.Point(777, 238)
            Me.CmdCancelUpdate.Name = "CmdCancelUpdate"
            Me.CmdCancelUpdate.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.CmdCancelUpdate.Size = New System.Drawing.Size(219, 30)
            Me.CmdCancelUpdate.TabIndex = 1667
            Me.CmdCancelUpdate.Text = "Cancel Update Pay Site"
            Me.CmdCancelUpdate.UseVisualStyleBackColor = True
            Me.CmdCancelUpdate.Visible = False
            '
            'Panel15
            '
            Me.Panel15.BackColor = System.Drawing.Color.Cyan
            Me.Panel15.Controls.Add(Me.Label20)
            Me.Panel15.Controls.Add(Me.Label19)
            Me.Panel15.Controls.Add(Me.Label18)
            Me.Panel15.Controls.Add(Me.Label17)
            Me.Panel15.Controls.Add(Me.Label16)
            Me.Panel15.Controls.Add(Me.Label15)
            Me.Panel15.Controls.Add(Me.cmdReset)
            Me.Panel15.Controls.Add(Me.rdoHST)
            Me.Panel15.Controls.Add(Me.rdoPST)
            Me.Panel15.Controls.Add(Me.rdoMST)
            Me.Panel15.Controls.Add(Me.rdoCST)
            Me.Panel15.Controls.Add(Me.rdoEST)
            Me.Panel15.Controls.Add(Me.rdoUniversal)
            Me.Panel15.Controls.Add(Me.LinkLabel3)
            Me.Panel15.Controls.Add(Me.Label14)
            Me.Panel15.Controls.Add(Me.lstHistory)
            Me.Panel15.Location = New System.Drawing.Point(16, 85)
            Me.Panel15.Name = "Panel15"
            Me.Panel15.Size = New System.Drawing.Size(982, 598)
            Me.Panel15.TabIndex = 1670
            Me.Panel15.Visible = False
            '
            'Label20
            '
            Me.Label20.AutoSize = True
            Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label20.Location = New System.Drawing.Point(510, 80)
            Me.Label20.Name = "Label20"
            Me.Label20.Size = New System.Drawing.Size(91, 16)
            Me.Label20.TabIndex = 668
            Me.Label20.Text = "Last Month 3:  "
            '
            'Label19
            '
            Me.Label19.AutoSize = True
            Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label19.Location = New System.Drawing.Point(510, 60)
            Me.Label19.Name = "Label19"
            Me.Label19.Size = New System.Drawing.Size(91, 16)
            Me.Label19.TabIndex = 667
            Me.Label19.Text = "Last Month 2:  "
            '
            'Label18
            '
            Me.Label18.AutoSize = True
            Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label18.Location = New System.Drawing.Point(260, 80)
            Me.Label18.Name = "Label18"
            Me.Label18.Size = New System.Drawing.Size(81, 16)
            Me.Label18.TabIndex = 666
            Me.Label18.Text = "Last Month:  "
            '
            'Label17
            '
            Me.Label17.AutoSize = True
            Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label17.Location = New System.Drawing.Point(260, 60)
            Me.Label17.Name = "Label17"
            Me.Label17.Size = New System.Drawing.Size(82, 16)
            Me.Label17.TabIndex = 665
            Me.Label17.Text = "This Month:  "
            '
            'Label16
            '
            Me.Label16.AutoSize = True
            Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label16.Location = New System.Drawing.Point(12, 80)
            Me.Label16.Name = "Label16"
            Me.Label16.Size = New System.Drawing.Size(133, 16)
            Me.Label16.TabIndex = 664
            Me.Label16.Text = "Total Time Worked:  "
            '
            'Label15
            '
            Me.Label15.AutoSize = True
            Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label15.Location = New System.Drawing.Point(720, 80)
            Me.Label15.Name = "Label15"
            Me.Label15.Size = New System.Drawing.Size(162, 16)
            Me.Label15.TabIndex = 663
            Me.Label15.Text = "Number of Entries in List:   "
            '
            'cmdReset
            '
            Me.cmdReset.Enabled = False
            Me.cmdReset.Location = New System.Drawing.Point(275, 9)
            Me.cmdReset.Name = "cmdReset"
            Me.cmdReset.Size = New System.Drawing.Size(75, 23)
            Me.cmdReset.TabIndex = 662
            Me.cmdReset.Text = "Refresh"
            Me.cmdReset.UseVisualStyleBackColor = True
            '
            'rdoHST
            '
            Me.rdoHST.AutoSize = True
            Me.rdoHST.Location = New System.Drawing.Point(137, 57)
            Me.rdoHST.Name = "rdoHST"
            Me.rdoHST.Size = New System.Drawing.Size(57, 17)
            Me.rdoHST.TabIndex = 661
            Me.rdoHST.Text = "Hawaii"
            Me.rdoHST.UseVisualStyleBackColor = True
            '
            'rdoPST
            '
            Me.rdoPST.AutoSize = True
            Me.rdoPST.Location = New System.Drawing.Point(137, 33)
            Me.rdoPST.Name = "rdoPST"
            Me.rdoPST.Size = New System.Drawing.Size(57, 17)
            Me.rdoPST.TabIndex = 660
            Me.rdoPST.Text = "Pacific"
            Me.rdoPST.UseVisualStyleBackColor = True
            '
            'rdoMST
            '
            Me.rdoMST.AutoSize = True
            Me.rdoMST.Location = New System.Drawing.Point(137, 9)
            Me.rdoMST.Name = "rdoMST"
            Me.rdoMST.Size = New System.Drawing.Size(69, 17)
            Me.rdoMST.TabIndex = 659
            Me.rdoMST.Text = "Mountain"
            Me.rdoMST.UseVisualStyleBackColor = True
            '
            'rdoCST
            '
            Me.rdoCST.AutoSize = True
            Me.rdoCST.Location = New System.Drawing.Point(12, 57)
            Me.rdoCST.Name = "rdoCST"
            Me.rdoCST.Size = New System.Drawing.Size(58, 17)
            Me.rdoCST.TabIndex = 658
            Me.rdoCST.Text = "Central"
            Me.rdoCST.UseVisualStyleBackColor = True
            '
            'rdoEST
            '
            Me.rdoEST.AutoSize = True
            Me.rdoEST.Location = New System.Drawing.Point(12, 33)
            Me.rdoEST.Name = "rdoEST"
            Me.rdoEST.Size = New System.Drawing.Size(61, 17)
            Me.rdoEST.TabIndex = 657
            Me.rdoEST.Text = "Eastern"
            Me.rdoEST.UseVisualStyleBackColor = True
            '
            'rdoUniversal
            '
            Me.rdoUniversal.AutoSize = True
            Me.rdoUniversal.Checked = True
            Me.rdoUniversal.Location = New System.Drawing.Point(12, 9)
            Me.rdoUniversal.Name = "rdoUniversal"
            Me.rdoUniversal.Size = New System.Drawing.Size(95, 17)
            Me.rdoUniversal.TabIndex = 656
            Me.rdoUniversal.TabStop = True
            Me.rdoUniversal.Text = "Universal Time"
            Me.rdoUniversal.UseVisualStyleBackColor = True
            '
            'LinkLabel3
            '
            Me.LinkLabel3.AutoSize = True
            Me.LinkLabel3.BackColor = System.Drawing.Color.Transparent
            Me.LinkLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LinkLabel3.Location = New System.Drawing.Point(923, 8)
            Me.LinkLabel3.Name = "LinkLabel3"
            Me.LinkLabel3.Size = New System.Drawing.Size(49, 20)
            Me.LinkLabel3.TabIndex = 654
            Me.LinkLabel3.TabStop = True
            Me.LinkLabel3.Text = "Close"
            '
            'Label14
            '
            Me.Label14.AutoSize = True
            Me.Label14.BackColor = System.Drawing.Color.Transparent
            Me.Label14.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label14.ForeColor = System.Drawing.Color.Red
            Me.Label14.Location = New System.Drawing.Point(400, 27)
            Me.Label14.Name = "Label14"
            Me.Label14.Size = New System.Drawing.Size(274, 22)
            Me.Label14.TabIndex = 182
            Me.Label14.Text = "Account Access History For:"
            Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'lstHistory
            '
            Me.lstHistory.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.lstHistory.FormattingEnabled = True
            Me.lstHistory.HorizontalScrollbar = True
            Me.lstHistory.ItemHeight = 14
            Me.lstHistory.Location = New System.Drawing.Point(12, 109)
            Me.lstHistory.Name = "lstHistory"
            Me.lstHistory.Size = New System.Drawing.Size(960, 480)
            Me.lstHistory.TabIndex = 655
            Me.lstHistory.TabStop = False
            '
            'CmdChecksIssued
            '
            Me.CmdChecksIssued.BackColor = System.Drawing.SystemColors.Control
            Me.CmdChecksIssued.Cursor = System.Windows.Forms.Cursors.Default
            Me.CmdChecksIssued.Font = New System.Drawing.Font("Arial", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmdChecksIssued.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmdChecksIssued.Location = New System.Drawing.Point(760, 121)
            Me.CmdChecksIssued.Name = "CmdChecksIssued"
            Me.CmdChecksIssued.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.CmdChecksIssued.Size = New System.Drawing.Size(109, 44)
            Me.CmdChecksIssued.TabIndex = 1816
            Me.CmdChecksIssued.TabStop = False
            Me.CmdChecksIssued.Text = "Enter / Track Checks for Court"
            Me.CmdChecksIssued.UseVisualStyleBackColor = True
            '
            'cmdDeleteAccount
            '
            Me.cmdDeleteAccount.Location = New System.Drawing.Point(205, 7)
            Me.cmdDeleteAccount.Name = "cmdDeleteAccount"
            Me.cmdDeleteAccount.Size = New System.Drawing.Size(109, 23)
            Me.cmdDeleteAccount.TabIndex = 1672
            Me.cmdDeleteAccount.Text = "Delete Accounts"
            Me.cmdDeleteAccount.UseVisualStyleBackColor = True
            Me.cmdDeleteAccount.Visible = False
            '
            'ProgressBar3
            '
            Me.ProgressBar3.Location = New System.Drawing.Point(320, 19)
            Me.ProgressBar3.MarqueeAnimationSpeed = 1
            Me.ProgressBar3.Maximum = 50
            Me.ProgressBar3.Name = "ProgressBar3"
            Me.ProgressBar3.Size = New System.Drawing.Size(370, 23)
            Me.ProgressBar3.Step = 1
            Me.ProgressBar3.Style = System.Windows.Forms.ProgressBarStyle.Continuous
            Me.ProgressBar3.TabIndex = 1673
            Me.ProgressBar3.Visible = False
            '
            'Panel5
            '
            Me.Panel5.BackColor = System.Drawing.Color.Cyan
            Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
            Me.Panel5.Controls.Add(Me.LblSaveDone)
            Me.Panel5.Controls.Add(Me.TxtCheckAccount)
            Me.Panel5.Controls.Add(Me.LstDB)
            Me.Panel5.Controls.Add(Me.CboDebtorNames)
            Me.Panel5.Controls.Add(Me.LblDebtorAccount)
            Me.Panel5.Controls.Add(Me.Label21)
            Me.Panel5.Controls.Add(Me.TxtCheckMemo)
            Me.Panel5.Controls.Add(Me.TxtCheckDate)
            Me.Panel5.Controls.Add(Me.CmdSaveCheck)
            Me.Panel5.Controls.Add(Me.Label333)
            Me.Panel5.Controls.Add(Me.Label323)
            Me.Panel5.Controls.Add(Me.DatePickerCheckDate)
            Me.Panel5.Controls.Add(Me.LinkLabel4)
            Me.Panel5.Controls.Add(Me.Label25)
            Me.Panel5.Controls.Add(Me.Label23)
            Me.Panel5.Location = New System.Drawing.Point(317, 186)
            Me.Panel5.Name = "Panel5"
            Me.Panel5.Size = New System.Drawing.Size(376, 333)
            Me.Panel5.TabIndex = 1674
            Me.Panel5.Visible = False
            '
            'LblSaveDone
            '
            Me.LblSaveDone.BackColor = System.Drawing.Color.Transparent
            Me.LblSaveDone.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblSaveDone.ForeColor = System.Drawing.Color.Red
            Me.LblSaveDone.Location = New System.Drawing.Point(8, 63)
            Me.LblSaveDone.Name = "LblSaveDone"
            Me.LblSaveDone.Size = New System.Drawing.Size(353, 27)
            Me.LblSaveDone.TabIndex = 1827
            Me.LblSaveDone.Text = "Save is Done"
            Me.LblSaveDone.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            Me.LblSaveDone.Visible = False
            '
            'TxtCheckAccount
            '
            Me.TxtCheckAccount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtCheckAccount.Location = New System.Drawing.Point(117, 251)
            Me.TxtCheckAccount.MaxLength = 50
            Me.TxtCheckAccount.Name = "TxtCheckAccount"
            Me.TxtCheckAccount.Size = New System.Drawing.Size(145, 20)
            Me.TxtCheckAccount.TabIndex = 1826
            Me.TxtCheckAccount.TabStop = False
            Me.TxtCheckAccount.Visible = False
            '
            'LstDB
            '
            Me.LstDB.FormattingEnabled = True
            Me.LstDB.Location = New System.Drawing.Point(8, 37)
            Me.LstDB.Margin = New System.Windows.Forms.Padding(2)
            Me.LstDB.Name = "LstDB"
            Me.LstDB.Size = New System.Drawing.Size(298, 56)
            Me.LstDB.TabIndex = 1825
            Me.LstDB.TabStop = False
            '
            'CboDebtorNames
            '
            Me.CboDebtorNames.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
            Me.CboDebtorNames.Font = New System.Drawing.Font("Courier New", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CboDebtorNames.FormattingEnabled = True
            Me.CboDebtorNames.Location = New System.Drawing.Point(8, 144)
            Me.CboDebtorNames.Name = "CboDebtorNames"
            Me.CboDebtorNames.Size = New System.Drawing.Size(353, 25)
            Me.CboDebtorNames.Sorted = True
            Me.CboDebtorNames.TabIndex = 1824
            Me.CboDebtorNames.TabStop = False
            '
            'LblDebtorAccount
            '
            Me.LblDebtorAccount.AutoSize = True
            Me.LblDebtorAccount.BackColor = System.Drawing.Color.Transparent
            Me.LblDebtorAccount.Font = New System.Drawing.Font("Arial", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LblDebtorAccount.Location = New System.Drawing.Point(8, 211)
            Me.LblDebtorAccount.Name = "LblDebtorAccount"
            Me.LblDebtorAccount.Size = New System.Drawing.Size(124, 16)
            Me.LblDebtorAccount.TabIndex = 1821
            Me.LblDebtorAccount.Text = "Debtor / Account"
            Me.LblDebtorAccount.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'Label21
            '
            Me.Label21.BackColor = System.Drawing.Color.Transparent
            Me.Label21.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label21.Location = New System.Drawing.Point(8, 120)
            Me.Label21.Name = "Label21"
            Me.Label21.Size = New System.Drawing.Size(353, 15)
            Me.Label21.TabIndex = 1820
            Me.Label21.Text = "2: Select Debtor / Account"
            Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'TxtCheckMemo
            '
            Me.TxtCheckMemo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtCheckMemo.Location = New System.Drawing.Point(8, 299)
            Me.TxtCheckMemo.MaxLength = 50
            Me.TxtCheckMemo.Name = "TxtCheckMemo"
            Me.TxtCheckMemo.Size = New System.Drawing.Size(353, 20)
            Me.TxtCheckMemo.TabIndex = 0
            '
            'TxtCheckDate
            '
            Me.TxtCheckDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.TxtCheckDate.Location = New System.Drawing.Point(8, 251)
            Me.TxtCheckDate.MaxLength = 10
            Me.TxtCheckDate.Name = "TxtCheckDate"
            Me.TxtCheckDate.Size = New System.Drawing.Size(70, 20)
            Me.TxtCheckDate.TabIndex = 1
            Me.TxtCheckDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
            '
            'CmdSaveCheck
            '
            Me.CmdSaveCheck.BackColor = System.Drawing.SystemColors.Control
            Me.CmdSaveCheck.Cursor = System.Windows.Forms.Cursors.Default
            Me.CmdSaveCheck.Enabled = False
            Me.CmdSaveCheck.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.CmdSaveCheck.ForeColor = System.Drawing.SystemColors.ControlText
            Me.CmdSaveCheck.Location = New System.Drawing.Point(267, 251)
            Me.CmdSaveCheck.Name = "CmdSaveCheck"
            Me.CmdSaveCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.CmdSaveCheck.Size = New System.Drawing.Size(93, 29)
            Me.CmdSaveCheck.TabIndex = 1809
            Me.CmdSaveCheck.Text = "Save"
            Me.CmdSaveCheck.UseVisualStyleBackColor = True
            '
            'Label333
            '
            Me.Label333.AutoSize = True
            Me.Label333.BackColor = System.Drawing.Color.Transparent
            Me.Label333.Cursor = System.Windows.Forms.Cursors.Default
            Me.Label333.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label333.ForeColor = System.Drawing.SystemColors.ControlText
            Me.Label333.Location = New System.Drawing.Point(8, 281)
            Me.Label333.Name = "Label333"
            Me.Label333.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.Label333.Size = New System.Drawing.Size(165, 14)
            Me.Label333.TabIndex = 1810
            Me.Label333.Text = "Description (Check Number, etc):"
            Me.Label333.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'Label323
            '
            Me.Label323.AutoSize = True
            Me.Label323.BackColor = System.Drawing.Color.Transparent
            Me.Label323.Cursor = System.Windows.Forms.Cursors.Default
            Me.Label323.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label323.ForeColor = System.Drawing.SystemColors.ControlText
            Me.Label323.Location = New System.Drawing.Point(8, 233)
            Me.Label323.Name = "Label323"
            Me.Label323.RightToLeft = System.Windows.Forms.RightToLeft.No
            Me.Label323.Size = New System.Drawing.Size(32, 14)
            Me.Label323.TabIndex = 1809
            Me.Label323.Text = "Date:"
            Me.Label323.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
            '
            'DatePickerCheckDate
            '
            Me.DatePickerCheckDate.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
            Me.DatePickerCheckDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.DatePickerCheckDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
            Me.DatePickerCheckDate.Location = New System.Drawing.Point(8, 251)
            Me.DatePickerCheckDate.Name = "DatePickerCheckDate"
            Me.DatePickerCheckDate.Size = New System.Drawing.Size(100, 20)
            Me.DatePickerCheckDate.TabIndex = 1818
            Me.DatePickerCheckDate.Value = New Date(2010, 2, 1, 0, 0, 0, 0)
            '
            'LinkLabel4
            '
            Me.LinkLabel4.AutoSize = True
            Me.LinkLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LinkLabel4.Location = New System.Drawing.Point(310, 11)
            Me.LinkLabel4.Name = "LinkLabel4"
            Me.LinkLabel4.Size = New System.Drawing.Size(43, 16)
            Me.LinkLabel4.TabIndex = 185
            Me.LinkLabel4.TabStop = True
            Me.LinkLabel4.Text = "Close"
            '
            'Label25
            '
            Me.Label25.BackColor = System.Drawing.Color.Transparent
            Me.Label25.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label25.ForeColor = System.Drawing.Color.Red
            Me.Label25.Location = New System.Drawing.Point(8, 175)
            Me.Label25.Name = "Label25"
            Me.Label25.Size = New System.Drawing.Size(353, 27)
            Me.Label25.TabIndex = 182
            Me.Label25.Text = "Enter Check Info Below:"
            Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'Label23
            '
            Me.Label23.BackColor = System.Drawing.Color.Transparent
            Me.Label23.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.Label23.Location = New System.Drawing.Point(8, 13)
            Me.Label23.Name = "Label23"
            Me.Label23.Size = New System.Drawing.Size(298, 15)
            Me.Label23.TabIndex = 1822
            Me.Label23.Text = "1:  Select Database:"
            Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
            '
            'Panel7
            '
            Me.Panel7.Controls.Add(Me.PanelMain1)
            Me.Panel7.Controls.Add(Me.PanelAllOthers)
            Me.Panel7.Controls.Add(Me.Label11)
            Me.Panel7.Location = New System.Drawing.Point(515, 10)
            Me.Panel7.Margin = New System.Windows.Forms.Padding(2)
            Me.Panel7.Name = "Panel7"
            Me.Panel7.Size = New System.Drawing.Size(302, 37)
            Me.Panel7.TabIndex = 1817
            Me.Panel7.Visible = False
            '
            'PanelMain1
            '
            Me.PanelMain1.Controls.Add(Me.LabelMain1)
            Me.PanelMain1.Location = New System.Drawing.Point(118, 46)
            Me.PanelMain1.Margin = New System.Windows.Forms.Padding(2)
            Me.PanelMain1.Name = "PanelMain1"
            Me.PanelMain1.Size = New System.Drawing.Size(976, 214)
            Me.PanelMain1.TabIndex = 3
            Me.PanelMain1.Visible = False
            '
            'LabelMain1
            '
            Me.LabelMain1.AutoSize = True
            Me.LabelMain1.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LabelMain1.Location = New System.Drawing.Point(22, 12)
            Me.LabelMain1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
            Me.LabelMain1.Name = "LabelMain1"
            Me.LabelMain1.Size = New System.Drawing.Size(108, 18)
            Me.LabelMain1.TabIndex = 0
            Me.LabelMain1.Text = "LabelMain1"
            Me.LabelMain1.Visible = False
            '
            'PanelAllOthers
            '
            Me.PanelAllOthers.Controls.Add(Me.LabelAllOthers)
            Me.PanelAllOthers.Location = New System.Drawing.Point(14, 79)
            Me.PanelAllOthers.Margin = New System.Windows.Forms.Padding(2)
            Me.PanelAllOthers.Name = "PanelAllOthers"
            Me.PanelAllOthers.Size = New System.Drawing.Size(976, 250)
            Me.PanelAllOthers.TabIndex = 2
            Me.PanelAllOthers.Visible = False
            '
            'LabelAllOthers
            '
            Me.LabelAllOthers.AutoSize = True
            Me.LabelAllOthers.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
            Me.LabelAllOthers.Location = New System.Drawing.Point(22, 12)
            Me.LabelAllOthers.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
            Me.LabelAllOthers.Name = "LabelAllOthers"
            Me.LabelAllOthers.Size = New System.Drawing.Size(148, 18)
            Me.LabelAllOthers.TabIndex = 0
            Me.LabelAllOthers.Text = "LabelAllOthers"
            Me.LabelAllOthers.Visible = False
            '
            'Label11
            '
            Me.Label11.Location = New System.Drawing.Point(24, 6)
            Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
            Me.Label11.Name = "Label11"
            Me.Label11.Size = New System.Drawing.Size(286, 41)
            Me.Label11.TabIndex = 0
            Me.Label11.Text = "This panel contains panels and labels used to resize listboxes"
            Me.Label11.Visible = False
            '
            'FrmMenu
            '
            Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
            Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
            Me.AutoScroll = True
            Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
            Me.BackgroundImage = My.Resources.Resources.lgrey016
            Me.ClientSize = New System.Drawing.Size(1008, 704)
            Me.Controls.Add(Me.Panel7)
            Me.Controls.Add(Me.CmdChecksIssued)
            Me.Controls.Add(Me.ProgressBar3)
            Me.Controls.Add(Me.cmdDeleteAccount)
            Me.Controls.Add(Me.Line6)
            Me.Controls.Add(Me.Label6)
            Me.Controls.Add(Me.cmdSearch)
            Me.Controls.Add(Me.CmdCancelUpdate)
            Me.Controls.Add(Me.Label22)
            Me.Controls.Add(Me.CmdShowDranoRen)
            Me.Controls.Add(Me.lblSyncUp)
            Me.Controls.Add(Me.CboSubStatusS)
            Me.Controls.Add(Me.CboSubStatusC)
            Me.Controls.Add(Me.CboSubStatusJ)
            Me.Controls.Add(Me.Panel3)
            Me.Controls.Add(Me.CmdMarylandData)
            Me.Controls.Add(Me.Label13)
            Me.Controls.Add(Me.ButtonColor)
            Me.Controls.Add(Me.Label12)
            Me.Controls.Add(Me.cmdOrphaned)
            Me.Controls.Add(Me.CmdReLog)
            Me.Controls.Add(Me.lblRecord)
            Me.Controls.Add(Me.lblSync)
            Me.Controls.Add(Me.ChkUseNextCol)
            Me.Controls.Add(Me.cmdLeads)
            Me.Controls.Add(Me.lblHeaderName)
            Me.Controls.Add(Me.cmdNewLead)
            Me.Controls.Add(Me.Label10)
            Me.Controls.Add(Me.Label8)
            Me.Controls.Add(Me.LinkLabel1)
            Me.Controls.Add(Me.cmdDebtors)
            Me.Controls.Add(Me.cmdCreditors)
            Me.Controls.Add(Me.Label7)
            Me.Controls.Add(Me.Panel2)
            Me.Controls.Add(Me.Panel1)
            Me.Controls.Add(Me.txtSearch)
            Me.Controls.Add(Me.cmdDefault7)
            Me.Controls.Add(Me.cmdDefault1)
            Me.Controls.Add(Me.cmdDefault5)
            Me.Controls.Add(Me.cmdDefault3)
            Me.Controls.Add(Me.cmdDefault4)
            Me.Controls.Add(Me.cmdDefault6)
            Me.Controls.Add(Me.cmdDefault2)
            Me.Controls.Add(Me.cmdColor2)
            Me.Controls.Add(Me.cmdColor3)
            Me.Controls.Add(Me.cmdColor6)
            Me.Controls.Add(Me.cmdColor4)
            Me.Controls.Add(Me.cmdColor1)
            Me.Controls.Add(Me.Label4)
            Me.Controls.Add(Me.Label1)
            Me.Controls.Add(Me.rdoCollection)
            Me.Controls.Add(Me.rdoJudgment)
            Me.Controls.Add(Me.rdoSolicitation)
            Me.Controls.Add(Me.cmdNewCaseNumber)
            Me.Controls.Add(Me.cmdMain)
            Me.Controls.Add(Me.txtNewCaseNumber)
            Me.Controls.Add(Me.cmdFindCaseNumber)
            Me.Controls.Add(Me.cmdCollections)
            Me.Controls.Add(Me.CmdSolicitations)
            Me.Controls.Add(Me.CmdExit)
            Me.Controls.Add(Me.cmdJudgments)
            Me.Controls.Add(Me.lblListCount)
            Me.Controls.Add(Me.lblListCountLabel)
            Me.Controls.Add(Me.lblCaseNumberHeader)
            Me.Controls.Add(Me.Line9)
            Me.Controls.Add(Me.Line2)
            Me.Controls.Add(Me.Line5)
            Me.Controls.Add(Me.Line4)
            Me.Controls.Add(Me.Line3)
            Me.Controls.Add(Me.Line1)
            Me.Controls.Add(Me.TabControl1)
            Me.Controls.Add(Me.lblLeadHead)
            Me.Controls.Add(Me.lblLeadTotal)
            Me.Controls.Add(Me.PanelNew)
            Me.Controls.Add(Me.lblSystem)
            Me.Controls.Add(Me.lblLicense)
            Me.Controls.Add(Me.PnlWhichOne)
            Me.Controls.Add(Me.Panel5)
            Me.Controls.Add(Me.LabelHeader)
            Me.Controls.Add(Me.LstMain)
            Me.Controls.Add(Me.lstMain1)
            Me.Controls.Add(Me.lstSearch)
            Me.Controls.Add(Me.LblHeader)
            Me.Controls.Add(Me.Panel15)
            Me.Controls.Add(Me.cmdColor7)
            Me.Controls.Add(Me.cmdColor5)
            Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
            Me.Name = "FrmMenu"
            Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
            Me.Text = "DraraFen - Main Menu"
            Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
            Me.Panel1.ResumeLayout(False)
            Me.Panel1.PerformLayout()
            Me.TabControl1.ResumeLayout(False)
            Me.TabDaily.ResumeLayout(False)
            Me.TabOther.ResumeLayout(False)
            Me.TabAdmin1.ResumeLayout(False)
            Me.TabUtilities.ResumeLayout(False)
            Me.TabUtilities.PerformLayout()
            Me.Panel2.ResumeLayout(False)
            Me.Panel2.PerformLayout()
            Me.PanelNew.ResumeLayout(False)
            Me.PnlWhichOne.ResumeLayout(False)
            Me.PnlWhichOne.PerformLayout()
            Me.Panel3.ResumeLayout(False)
            Me.Panel3.PerformLayout()
            Me.Panel15.ResumeLayout(False)
            Me.Panel15.PerformLayout()
            Me.Panel5.ResumeLayout(False)
            Me.Panel5.PerformLayout()
            Me.Panel7.ResumeLayout(False)
            Me.PanelMain1.ResumeLayout(False)
            Me.PanelMain1.PerformLayout()
            Me.PanelAllOthers.ResumeLayout(False)
            Me.PanelAllOthers.PerformLayout()
            Me.ResumeLayout(False)
            Me.PerformLayout()

      End Sub
End Class
