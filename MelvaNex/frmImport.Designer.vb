Partial Class FrmImport
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmImport))
        Me.Label49 = New System.Windows.Forms.Label()
        Me.cmdStart = New System.Windows.Forms.Button()
        Me.cmdXML2Access = New System.Windows.Forms.Button()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdExcel2XML = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabInstructions = New System.Windows.Forms.TabPage()
        Me.pnlWizard1 = New System.Windows.Forms.Panel()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.Label215 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.lstBadFields = New System.Windows.Forms.ListBox()
        Me.TabAccountInfo = New System.Windows.Forms.TabPage()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.lblField91 = New System.Windows.Forms.Label()
        Me.cboField91 = New System.Windows.Forms.ComboBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label601 = New System.Windows.Forms.Label()
        Me.rdoSolicitations = New System.Windows.Forms.RadioButton()
        Me.rdoJudgments = New System.Windows.Forms.RadioButton()
        Me.rdoCollections = New System.Windows.Forms.RadioButton()
        Me.cboSubStatusC = New System.Windows.Forms.ComboBox()
        Me.cboSubStatusS = New System.Windows.Forms.ComboBox()
        Me.cboSubStatusJ = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label254 = New System.Windows.Forms.Label()
        Me.Label234 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.chkAccountNumber = New System.Windows.Forms.CheckBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label233 = New System.Windows.Forms.Label()
        Me.Label236 = New System.Windows.Forms.Label()
        Me.Label237 = New System.Windows.Forms.Label()
        Me.Label238 = New System.Windows.Forms.Label()
        Me.Label239 = New System.Windows.Forms.Label()
        Me.Label242 = New System.Windows.Forms.Label()
        Me.Label243 = New System.Windows.Forms.Label()
        Me.Label244 = New System.Windows.Forms.Label()
        Me.lblField02 = New System.Windows.Forms.Label()
        Me.cboField02 = New System.Windows.Forms.ComboBox()
        Me.lblField03 = New System.Windows.Forms.Label()
        Me.cboField03 = New System.Windows.Forms.ComboBox()
        Me.lblField04 = New System.Windows.Forms.Label()
        Me.cboField04 = New System.Windows.Forms.ComboBox()
        Me.lblField05 = New System.Windows.Forms.Label()
        Me.cboField05 = New System.Windows.Forms.ComboBox()
        Me.lblField06 = New System.Windows.Forms.Label()
        Me.cboField06 = New System.Windows.Forms.ComboBox()
        Me.lblField01 = New System.Windows.Forms.Label()
        Me.cboField01 = New System.Windows.Forms.ComboBox()
        Me.TabAccountInfo2 = New System.Windows.Forms.TabPage()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label241 = New System.Windows.Forms.Label()
        Me.cboField08 = New System.Windows.Forms.ComboBox()
        Me.lblField08 = New System.Windows.Forms.Label()
        Me.txtSettlement = New System.Windows.Forms.TextBox()
        Me.cboField07 = New System.Windows.Forms.ComboBox()
        Me.txtSOL = New System.Windows.Forms.TextBox()
        Me.lblField07 = New System.Windows.Forms.Label()
        Me.lblWhoAssigned = New System.Windows.Forms.Label()
        Me.Label240 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.chkCompound = New System.Windows.Forms.CheckBox()
        Me.cboWhoAssigned = New System.Windows.Forms.ComboBox()
        Me.Label255 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label256 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.lblDebtPool = New System.Windows.Forms.Label()
        Me.cboDebtPool = New System.Windows.Forms.ComboBox()
        Me.lblCollectionType = New System.Windows.Forms.Label()
        Me.cboCollectionType = New System.Windows.Forms.ComboBox()
        Me.TabCreditorInfo = New System.Windows.Forms.TabPage()
        Me.pnlWizard3 = New System.Windows.Forms.Panel()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label399 = New System.Windows.Forms.Label()
        Me.Label400 = New System.Windows.Forms.Label()
        Me.Label401 = New System.Windows.Forms.Label()
        Me.Label402 = New System.Windows.Forms.Label()
        Me.txtCostsPerC1 = New System.Windows.Forms.TextBox()
        Me.txtOJCFeesPerC1 = New System.Windows.Forms.TextBox()
        Me.txtPrincipalPerC1 = New System.Windows.Forms.TextBox()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.lblField17 = New System.Windows.Forms.Label()
        Me.cboField17 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.cboInActiveCreditor = New System.Windows.Forms.ComboBox()
        Me.cboActiveCreditor = New System.Windows.Forms.ComboBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lblCreditorIDNumber = New System.Windows.Forms.Label()
        Me.lblCreditorName = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.lblField16 = New System.Windows.Forms.Label()
        Me.cboField16 = New System.Windows.Forms.ComboBox()
        Me.lblField15 = New System.Windows.Forms.Label()
        Me.cboField15 = New System.Windows.Forms.ComboBox()
        Me.lblField14 = New System.Windows.Forms.Label()
        Me.cboField14 = New System.Windows.Forms.ComboBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.lblField12 = New System.Windows.Forms.Label()
        Me.cboField12 = New System.Windows.Forms.ComboBox()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.lblField09 = New System.Windows.Forms.Label()
        Me.cboField09 = New System.Windows.Forms.ComboBox()
        Me.lblField10 = New System.Windows.Forms.Label()
        Me.cboField10 = New System.Windows.Forms.ComboBox()
        Me.lblField11 = New System.Windows.Forms.Label()
        Me.cboField11 = New System.Windows.Forms.ComboBox()
        Me.lblField13 = New System.Windows.Forms.Label()
        Me.cboField13 = New System.Windows.Forms.ComboBox()
        Me.TabDebtor1Info = New System.Windows.Forms.TabPage()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.lblField29 = New System.Windows.Forms.Label()
        Me.cboField29 = New System.Windows.Forms.ComboBox()
        Me.lblField30 = New System.Windows.Forms.Label()
        Me.cboField30 = New System.Windows.Forms.ComboBox()
        Me.lblField31 = New System.Windows.Forms.Label()
        Me.cboField31 = New System.Windows.Forms.ComboBox()
        Me.lblField32 = New System.Windows.Forms.Label()
        Me.cboField32 = New System.Windows.Forms.ComboBox()
        Me.lblField28 = New System.Windows.Forms.Label()
        Me.cboField28 = New System.Windows.Forms.ComboBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.lblField34 = New System.Windows.Forms.Label()
        Me.cboField34 = New System.Windows.Forms.ComboBox()
        Me.lblField35 = New System.Windows.Forms.Label()
        Me.cboField35 = New System.Windows.Forms.ComboBox()
        Me.lblField36 = New System.Windows.Forms.Label()
        Me.cboField36 = New System.Windows.Forms.ComboBox()
        Me.lblField33 = New System.Windows.Forms.Label()
        Me.cboField33 = New System.Windows.Forms.ComboBox()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.lblField27 = New System.Windows.Forms.Label()
        Me.cboField27 = New System.Windows.Forms.ComboBox()
        Me.lblField25 = New System.Windows.Forms.Label()
        Me.cboField25 = New System.Windows.Forms.ComboBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.lblField18 = New System.Windows.Forms.Label()
        Me.cboField18 = New System.Windows.Forms.ComboBox()
        Me.lblField19 = New System.Windows.Forms.Label()
        Me.cboField19 = New System.Windows.Forms.ComboBox()
        Me.lblField20 = New System.Windows.Forms.Label()
        Me.cboField20 = New System.Windows.Forms.ComboBox()
        Me.lblField21 = New System.Windows.Forms.Label()
        Me.cboField21 = New System.Windows.Forms.ComboBox()
        Me.lblField22 = New System.Windows.Forms.Label()
        Me.cboField22 = New System.Windows.Forms.ComboBox()
        Me.lblField23 = New System.Windows.Forms.Label()
        Me.cboField23 = New System.Windows.Forms.ComboBox()
        Me.lblField24 = New System.Windows.Forms.Label()
        Me.cboField24 = New System.Windows.Forms.ComboBox()
        Me.lblField26 = New System.Windows.Forms.Label()
        Me.cboField26 = New System.Windows.Forms.ComboBox()
        Me.TabDebtor2Info = New System.Windows.Forms.TabPage()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.lblField48 = New System.Windows.Forms.Label()
        Me.cboField48 = New System.Windows.Forms.ComboBox()
        Me.lblField49 = New System.Windows.Forms.Label()
        Me.cboField49 = New System.Windows.Forms.ComboBox()
        Me.lblField50 = New System.Windows.Forms.Label()
        Me.cboField50 = New System.Windows.Forms.ComboBox()
        Me.lblField51 = New System.Windows.Forms.Label()
        Me.cboField51 = New System.Windows.Forms.ComboBox()
        Me.lblField47 = New System.Windows.Forms.Label()
        Me.cboField47 = New System.Windows.Forms.ComboBox()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.lblField53 = New System.Windows.Forms.Label()
        Me.cboField53 = New System.Windows.Forms.ComboBox()
        Me.lblField54 = New System.Windows.Forms.Label()
        Me.cboField54 = New System.Windows.Forms.ComboBox()
        Me.lblField55 = New System.Windows.Forms.Label()
        Me.cboField55 = New System.Windows.Forms.ComboBox()
        Me.lblField52 = New System.Windows.Forms.Label()
        Me.cboField52 = New System.Windows.Forms.ComboBox()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.lblField46 = New System.Windows.Forms.Label()
        Me.cboField46 = New System.Windows.Forms.ComboBox()
        Me.lblField44 = New System.Windows.Forms.Label()
        Me.cboField44 = New System.Windows.Forms.ComboBox()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.lblField37 = New System.Windows.Forms.Label()
        Me.cboField37 = New System.Windows.Forms.ComboBox()
        Me.lblField38 = New System.Windows.Forms.Label()
        Me.cboField38 = New System.Windows.Forms.ComboBox()
        Me.lblField39 = New System.Windows.Forms.Label()
        Me.cboField39 = New System.Windows.Forms.ComboBox()
        Me.lblField40 = New System.Windows.Forms.Label()
        Me.cboField40 = New System.Windows.Forms.ComboBox()
        Me.lblField41 = New System.Windows.Forms.Label()
        Me.cboField41 = New System.Windows.Forms.ComboBox()
        Me.lblField42 = New System.Windows.Forms.Label()
        Me.cboField42 = New System.Windows.Forms.ComboBox()
        Me.lblField43 = New System.Windows.Forms.Label()
        Me.cboField43 = New System.Windows.Forms.ComboBox()
        Me.lblField45 = New System.Windows.Forms.Label()
        Me.cboField45 = New System.Windows.Forms.ComboBox()
        Me.TabEmployerBanking = New System.Windows.Forms.TabPage()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.lblField67 = New System.Windows.Forms.Label()
        Me.cboField67 = New System.Windows.Forms.ComboBox()
        Me.lblField68 = New System.Windows.Forms.Label()
        Me.cboField68 = New System.Windows.Forms.ComboBox()
        Me.lblField69 = New System.Windows.Forms.Label()
        Me.cboField69 = New System.Windows.Forms.ComboBox()
        Me.lblField66 = New System.Windows.Forms.Label()
        Me.cboField66 = New System.Windows.Forms.ComboBox()
        Me.Label183 = New System.Windows.Forms.Label()
        Me.lblField65 = New System.Windows.Forms.Label()
        Me.cboField65 = New System.Windows.Forms.ComboBox()
        Me.lblField63 = New System.Windows.Forms.Label()
        Me.cboField63 = New System.Windows.Forms.ComboBox()
        Me.Label187 = New System.Windows.Forms.Label()
        Me.Label189 = New System.Windows.Forms.Label()
        Me.Label191 = New System.Windows.Forms.Label()
        Me.Label192 = New System.Windows.Forms.Label()
        Me.Label193 = New System.Windows.Forms.Label()
        Me.Label194 = New System.Windows.Forms.Label()
        Me.Label195 = New System.Windows.Forms.Label()
        Me.Label196 = New System.Windows.Forms.Label()
        Me.Label197 = New System.Windows.Forms.Label()
        Me.Label198 = New System.Windows.Forms.Label()
        Me.lblField56 = New System.Windows.Forms.Label()
        Me.cboField56 = New System.Windows.Forms.ComboBox()
        Me.lblField57 = New System.Windows.Forms.Label()
        Me.cboField57 = New System.Windows.Forms.ComboBox()
        Me.lblField58 = New System.Windows.Forms.Label()
        Me.cboField58 = New System.Windows.Forms.ComboBox()
        Me.lblField59 = New System.Windows.Forms.Label()
        Me.cboField59 = New System.Windows.Forms.ComboBox()
        Me.lblField60 = New System.Windows.Forms.Label()
        Me.cboField60 = New System.Windows.Forms.ComboBox()
        Me.lblField61 = New System.Windows.Forms.Label()
        Me.cboField61 = New System.Windows.Forms.ComboBox()
        Me.lblField62 = New System.Windows.Forms.Label()
        Me.cboField62 = New System.Windows.Forms.ComboBox()
        Me.lblField64 = New System.Windows.Forms.Label()
        Me.cboField64 = New System.Windows.Forms.ComboBox()
        Me.TabMisc = New System.Windows.Forms.TabPage()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Label232 = New System.Windows.Forms.Label()
        Me.txtNotation12 = New System.Windows.Forms.TextBox()
        Me.Label231 = New System.Windows.Forms.Label()
        Me.txtNotation11 = New System.Windows.Forms.TextBox()
        Me.Label230 = New System.Windows.Forms.Label()
        Me.txtNotation10 = New System.Windows.Forms.TextBox()
        Me.Label229 = New System.Windows.Forms.Label()
        Me.txtNotation09 = New System.Windows.Forms.TextBox()
        Me.Label228 = New System.Windows.Forms.Label()
        Me.txtNotation08 = New System.Windows.Forms.TextBox()
        Me.Label227 = New System.Windows.Forms.Label()
        Me.txtNotation07 = New System.Windows.Forms.TextBox()
        Me.Label226 = New System.Windows.Forms.Label()
        Me.txtNotation06 = New System.Windows.Forms.TextBox()
        Me.Label225 = New System.Windows.Forms.Label()
        Me.txtNotation05 = New System.Windows.Forms.TextBox()
        Me.Label217 = New System.Windows.Forms.Label()
        Me.txtNotation04 = New System.Windows.Forms.TextBox()
        Me.Label216 = New System.Windows.Forms.Label()
        Me.txtNotation03 = New System.Windows.Forms.TextBox()
        Me.Label210 = New System.Windows.Forms.Label()
        Me.txtNotation02 = New System.Windows.Forms.TextBox()
        Me.Label188 = New System.Windows.Forms.Label()
        Me.txtNotation01 = New System.Windows.Forms.TextBox()
        Me.Label224 = New System.Windows.Forms.Label()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.Label176 = New System.Windows.Forms.Label()
        Me.lblField79 = New System.Windows.Forms.Label()
        Me.cboField79 = New System.Windows.Forms.ComboBox()
        Me.lblField80 = New System.Windows.Forms.Label()
        Me.cboField80 = New System.Windows.Forms.ComboBox()
        Me.lblField81 = New System.Windows.Forms.Label()
        Me.cboField81 = New System.Windows.Forms.ComboBox()
        Me.lblField78 = New System.Windows.Forms.Label()
        Me.cboField78 = New System.Windows.Forms.ComboBox()
        Me.Label181 = New System.Windows.Forms.Label()
        Me.lblField77 = New System.Windows.Forms.Label()
        Me.cboField77 = New System.Windows.Forms.ComboBox()
        Me.lblField75 = New System.Windows.Forms.Label()
        Me.cboField75 = New System.Windows.Forms.ComboBox()
        Me.Label190 = New System.Windows.Forms.Label()
        Me.Label199 = New System.Windows.Forms.Label()
        Me.Label200 = New System.Windows.Forms.Label()
        Me.Label209 = New System.Windows.Forms.Label()
        Me.Label211 = New System.Windows.Forms.Label()
        Me.Label212 = New System.Windows.Forms.Label()
        Me.Label213 = New System.Windows.Forms.Label()
        Me.Label214 = New System.Windows.Forms.Label()
        Me.lblField70 = New System.Windows.Forms.Label()
        Me.cboField70 = New System.Windows.Forms.ComboBox()
        Me.lblField71 = New System.Windows.Forms.Label()
        Me.cboField71 = New System.Windows.Forms.ComboBox()
        Me.lblField72 = New System.Windows.Forms.Label()
        Me.cboField72 = New System.Windows.Forms.ComboBox()
        Me.lblField73 = New System.Windows.Forms.Label()
        Me.cboField73 = New System.Windows.Forms.ComboBox()
        Me.lblField74 = New System.Windows.Forms.Label()
        Me.cboField74 = New System.Windows.Forms.ComboBox()
        Me.lblField76 = New System.Windows.Forms.Label()
        Me.cboField76 = New System.Windows.Forms.ComboBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.lstDB = New System.Windows.Forms.ListBox()
        Me.cboField211 = New System.Windows.Forms.ComboBox()
        Me.lblField211 = New System.Windows.Forms.Label()
        Me.cboField191 = New System.Windows.Forms.ComboBox()
        Me.lblField191 = New System.Windows.Forms.Label()
        Me.cboField181 = New System.Windows.Forms.ComboBox()
        Me.lblField181 = New System.Windows.Forms.Label()
        Me.cboField171 = New System.Windows.Forms.ComboBox()
        Me.lblField171 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.cboField201 = New System.Windows.Forms.ComboBox()
        Me.lblField201 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.cboField221 = New System.Windows.Forms.ComboBox()
        Me.lblField221 = New System.Windows.Forms.Label()
        Me.cboField231 = New System.Windows.Forms.ComboBox()
        Me.lblField231 = New System.Windows.Forms.Label()
        Me.cboField241 = New System.Windows.Forms.ComboBox()
        Me.lblField241 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.cboActiveCreditor1 = New System.Windows.Forms.ComboBox()
        Me.cboInActiveCreditor1 = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.ComboBox41 = New System.Windows.Forms.ComboBox()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.cboField681 = New System.Windows.Forms.ComboBox()
        Me.cmdDoImport = New System.Windows.Forms.Button()
        Me.chkAccountDone = New System.Windows.Forms.CheckBox()
        Me.chkCreditorDone = New System.Windows.Forms.CheckBox()
        Me.chkDebtor1Done = New System.Windows.Forms.CheckBox()
        Me.chkDebtor2Done = New System.Windows.Forms.CheckBox()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.lblAccountType = New System.Windows.Forms.Label()
        Me.TimerStillHere = New System.Windows.Forms.Timer(Me.components)
        Me.TabControl1.SuspendLayout()
        Me.TabInstructions.SuspendLayout()
        Me.pnlWizard1.SuspendLayout()
        Me.TabAccountInfo.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabAccountInfo2.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.TabCreditorInfo.SuspendLayout()
        Me.pnlWizard3.SuspendLayout()
        Me.TabDebtor1Info.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabDebtor2Info.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.TabEmployerBanking.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.TabMisc.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Red
        Me.Label49.Location = New System.Drawing.Point(568, 94)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(379, 31)
        Me.Label49.TabIndex = 1563
        Me.Label49.Text = "Import From Microsoft Excel"
        '
        'cmdStart
        '
        Me.cmdStart.BackColor = System.Drawing.SystemColors.Control
        Me.cmdStart.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdStart.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStart.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdStart.Location = New System.Drawing.Point(502, 12)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdStart.Size = New System.Drawing.Size(170, 49)
        Me.cmdStart.TabIndex = 1562
        Me.cmdStart.TabStop = False
        Me.cmdStart.Text = "Start Import Check"
        Me.cmdStart.UseVisualStyleBackColor = True
        '
        'cmdXML2Access
        '
        Me.cmdXML2Access.BackColor = System.Drawing.Color.Transparent
        Me.cmdXML2Access.Location = New System.Drawing.Point(850, 116)
        Me.cmdXML2Access.Name = "cmdXML2Access"
        Me.cmdXML2Access.Size = New System.Drawing.Size(116, 23)
        Me.cmdXML2Access.TabIndex = 1561
        Me.cmdXML2Access.Text = "XML 2 Access"
        Me.cmdXML2Access.UseVisualStyleBackColor = False
        Me.cmdXML2Access.Visible = False
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.SystemColors.Control
        Me.cmdExit.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdExit.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdExit.Location = New System.Drawing.Point(851, 31)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdExit.Size = New System.Drawing.Size(123, 49)
        Me.cmdExit.TabIndex = 1559
        Me.cmdExit.TabStop = False
        Me.cmdExit.Text = "Close"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdExcel2XML
        '
        Me.cmdExcel2XML.BackColor = System.Drawing.Color.Transparent
        Me.cmdExcel2XML.Location = New System.Drawing.Point(890, 86)
        Me.cmdExcel2XML.Name = "cmdExcel2XML"
        Me.cmdExcel2XML.Size = New System.Drawing.Size(75, 23)
        Me.cmdExcel2XML.TabIndex = 1560
        Me.cmdExcel2XML.Text = "Excel 2 XML"
        Me.cmdExcel2XML.UseVisualStyleBackColor = False
        Me.cmdExcel2XML.Visible = False
        '
        'Label11
        '
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(10, 7)
        Me.Label11.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(580, 67)
        Me.Label11.TabIndex = 1565
        Me.Label11.Text = "IMPORTANT: If you make any changes to your spreadsheet Column Headers while this " &
    "screen is open, you will have to close this screen and come back in order for you" &
    "r saved changes to take effect."
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl1.Controls.Add(Me.TabInstructions)
        Me.TabControl1.Controls.Add(Me.TabAccountInfo)
        Me.TabControl1.Controls.Add(Me.TabAccountInfo2)
        Me.TabControl1.Controls.Add(Me.TabCreditorInfo)
        Me.TabControl1.Controls.Add(Me.TabDebtor1Info)
        Me.TabControl1.Controls.Add(Me.TabDebtor2Info)
        Me.TabControl1.Controls.Add(Me.TabEmployerBanking)
        Me.TabControl1.Controls.Add(Me.TabMisc)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(8, 158)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(2)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(989, 537)
        Me.TabControl1.TabIndex = 1566
        '
        'TabInstructions
        '
        Me.TabInstructions.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabInstructions.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabInstructions.Controls.Add(Me.pnlWizard1)
        Me.TabInstructions.Location = New System.Drawing.Point(4, 29)
        Me.TabInstructions.Margin = New System.Windows.Forms.Padding(2)
        Me.TabInstructions.Name = "TabInstructions"
        Me.TabInstructions.Padding = New System.Windows.Forms.Padding(2)
        Me.TabInstructions.Size = New System.Drawing.Size(981, 504)
        Me.TabInstructions.TabIndex = 1
        Me.TabInstructions.Text = "  Instructions  "
        Me.TabInstructions.UseVisualStyleBackColor = True
        '
        'pnlWizard1
        '
        Me.pnlWizard1.BackgroundImage = My.Resources.Resources.lgrey016
        Me.pnlWizard1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.pnlWizard1.Controls.Add(Me.Label24)
        Me.pnlWizard1.Controls.Add(Me.RichTextBox1)
        Me.pnlWizard1.Controls.Add(Me.cmdStart)
        Me.pnlWizard1.Controls.Add(Me.Label215)
        Me.pnlWizard1.Controls.Add(Me.Label2)
        Me.pnlWizard1.Controls.Add(Me.Label1)
        Me.pnlWizard1.Controls.Add(Me.lstBadFields)
        Me.pnlWizard1.Location = New System.Drawing.Point(1, 1)
        Me.pnlWizard1.Margin = New System.Windows.Forms.Padding(2)
        Me.pnlWizard1.Name = "pnlWizard1"
        Me.pnlWizard1.Size = New System.Drawing.Size(977, 502)
        Me.pnlWizard1.TabIndex = 1557
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 25.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Red
        Me.Label24.Location = New System.Drawing.Point(11, 12)
        Me.Label24.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(478, 64)
        Me.Label24.TabIndex = 1642
        Me.Label24.Text = "Instructions"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.White
        Me.RichTextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBox1.Location = New System.Drawing.Point(8, 79)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.Vertical
        Me.RichTextBox1.Size = New System.Drawing.Size(673, 406)
        Me.RichTextBox1.TabIndex = 1641
        Me.RichTextBox1.Text = resources.GetString("RichTextBox1.Text")
        '
        'Label215
        '
        Me.Label215.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label215.Location = New System.Drawing.Point(700, 8)
        Me.Label215.Name = "Label215"
        Me.Label215.Size = New System.Drawing.Size(3, 477)
        Me.Label215.TabIndex = 1640
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(712, 8)
        Me.Label2.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(255, 139)
        Me.Label2.TabIndex = 644
        Me.Label2.Text = resources.GetString("Label2.Text")
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(712, 151)
        Me.Label1.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(255, 34)
        Me.Label1.TabIndex = 643
        Me.Label1.Text = "Bad Field Names"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstBadFields
        '
        Me.lstBadFields.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstBadFields.FormattingEnabled = True
        Me.lstBadFields.ItemHeight = 20
        Me.lstBadFields.Location = New System.Drawing.Point(712, 189)
        Me.lstBadFields.Margin = New System.Windows.Forms.Padding(2)
        Me.lstBadFields.Name = "lstBadFields"
        Me.lstBadFields.Size = New System.Drawing.Size(256, 284)
        Me.lstBadFields.TabIndex = 642
        Me.lstBadFields.TabStop = False
        '
        'TabAccountInfo
        '
        Me.TabAccountInfo.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabAccountInfo.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabAccountInfo.Controls.Add(Me.Panel7)
        Me.TabAccountInfo.Location = New System.Drawing.Point(4, 29)
        Me.TabAccountInfo.Margin = New System.Windows.Forms.Padding(2)
        Me.TabAccountInfo.Name = "TabAccountInfo"
        Me.TabAccountInfo.Padding = New System.Windows.Forms.Padding(2)
        Me.TabAccountInfo.Size = New System.Drawing.Size(981, 504)
        Me.TabAccountInfo.TabIndex = 0
        Me.TabAccountInfo.Text = "  Account  "
        Me.TabAccountInfo.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.BackgroundImage = My.Resources.Resources.lgrey016
        Me.Panel7.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel7.Controls.Add(Me.Label162)
        Me.Panel7.Controls.Add(Me.Label160)
        Me.Panel7.Controls.Add(Me.lblField91)
        Me.Panel7.Controls.Add(Me.cboField91)
        Me.Panel7.Controls.Add(Me.GroupBox1)
        Me.Panel7.Controls.Add(Me.Label8)
        Me.Panel7.Controls.Add(Me.Label4)
        Me.Panel7.Controls.Add(Me.Label254)
        Me.Panel7.Controls.Add(Me.Label234)
        Me.Panel7.Controls.Add(Me.Label72)
        Me.Panel7.Controls.Add(Me.Label73)
        Me.Panel7.Controls.Add(Me.Label74)
        Me.Panel7.Controls.Add(Me.Label75)
        Me.Panel7.Controls.Add(Me.chkAccountNumber)
        Me.Panel7.Controls.Add(Me.Label81)
        Me.Panel7.Controls.Add(Me.Label233)
        Me.Panel7.Controls.Add(Me.Label236)
        Me.Panel7.Controls.Add(Me.Label237)
        Me.Panel7.Controls.Add(Me.Label238)
        Me.Panel7.Controls.Add(Me.Label239)
        Me.Panel7.Controls.Add(Me.Label242)
        Me.Panel7.Controls.Add(Me.Label243)
        Me.Panel7.Controls.Add(Me.Label244)
        Me.Panel7.Controls.Add(Me.lblField02)
        Me.Panel7.Controls.Add(Me.cboField02)
        Me.Panel7.Controls.Add(Me.lblField03)
        Me.Panel7.Controls.Add(Me.cboField03)
        Me.Panel7.Controls.Add(Me.lblField04)
        Me.Panel7.Controls.Add(Me.cboField04)
        Me.Panel7.Controls.Add(Me.lblField05)
        Me.Panel7.Controls.Add(Me.cboField05)
        Me.Panel7.Controls.Add(Me.lblField06)
        Me.Panel7.Controls.Add(Me.cboField06)
        Me.Panel7.Controls.Add(Me.lblField01)
        Me.Panel7.Controls.Add(Me.cboField01)
        Me.Panel7.Location = New System.Drawing.Point(1, 1)
        Me.Panel7.Margin = New System.Windows.Forms.Padding(2)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(977, 502)
        Me.Panel7.TabIndex = 1558
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.BackColor = System.Drawing.Color.Transparent
        Me.Label162.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label162.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.Location = New System.Drawing.Point(326, 221)
        Me.Label162.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(277, 19)
        Me.Label162.TabIndex = 1670
        Me.Label162.Text = "Case Number Defaults to Account Number"
        '
        'Label160
        '
        Me.Label160.BackColor = System.Drawing.Color.Transparent
        Me.Label160.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label160.Location = New System.Drawing.Point(2, 222)
        Me.Label160.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(148, 18)
        Me.Label160.TabIndex = 1669
        Me.Label160.Text = "Case Number"
        Me.Label160.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblField91
        '
        Me.lblField91.BackColor = System.Drawing.SystemColors.Window
        Me.lblField91.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField91.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField91.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField91.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField91.Location = New System.Drawing.Point(154, 219)
        Me.lblField91.Name = "lblField91"
        Me.lblField91.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField91.Size = New System.Drawing.Size(141, 22)
        Me.lblField91.TabIndex = 1668
        Me.lblField91.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField91
        '
        Me.cboField91.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField91.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField91.FormattingEnabled = True
        Me.cboField91.Location = New System.Drawing.Point(154, 219)
        Me.cboField91.Name = "cboField91"
        Me.cboField91.Size = New System.Drawing.Size(161, 25)
        Me.cboField91.Sorted = True
        Me.cboField91.TabIndex = 1667
        Me.cboField91.TabStop = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackgroundImage = My.Resources.Resources.lgrey016
        Me.GroupBox1.Controls.Add(Me.Label601)
        Me.GroupBox1.Controls.Add(Me.rdoSolicitations)
        Me.GroupBox1.Controls.Add(Me.rdoJudgments)
        Me.GroupBox1.Controls.Add(Me.rdoCollections)
        Me.GroupBox1.Controls.Add(Me.cboSubStatusC)
        Me.GroupBox1.Controls.Add(Me.cboSubStatusS)
        Me.GroupBox1.Controls.Add(Me.cboSubStatusJ)
        Me.GroupBox1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.GroupBox1.ForeColor = System.Drawing.Color.Red
        Me.GroupBox1.Location = New System.Drawing.Point(254, 8)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(2)
        Me.GroupBox1.Size = New System.Drawing.Size(466, 97)
        Me.GroupBox1.TabIndex = 1666
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Type of Accounts to Upload"
        '
        'Label601
        '
        Me.Label601.BackColor = System.Drawing.Color.Transparent
        Me.Label601.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label601.ForeColor = System.Drawing.Color.Black
        Me.Label601.Location = New System.Drawing.Point(5, 63)
        Me.Label601.Name = "Label601"
        Me.Label601.Size = New System.Drawing.Size(160, 19)
        Me.Label601.TabIndex = 1672
        Me.Label601.Text = "Account Sub Status:"
        Me.Label601.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'rdoSolicitations
        '
        Me.rdoSolicitations.AutoSize = True
        Me.rdoSolicitations.BackColor = System.Drawing.Color.Transparent
        Me.rdoSolicitations.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSolicitations.Location = New System.Drawing.Point(236, 24)
        Me.rdoSolicitations.Margin = New System.Windows.Forms.Padding(2)
        Me.rdoSolicitations.Name = "rdoSolicitations"
        Me.rdoSolicitations.Size = New System.Drawing.Size(234, 21)
        Me.rdoSolicitations.TabIndex = 2
        Me.rdoSolicitations.Text = "Solicitations (for Judgments)"
        Me.rdoSolicitations.UseVisualStyleBackColor = False
        '
        'rdoJudgments
        '
        Me.rdoJudgments.AutoSize = True
        Me.rdoJudgments.BackColor = System.Drawing.Color.Transparent
        Me.rdoJudgments.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoJudgments.Location = New System.Drawing.Point(120, 24)
        Me.rdoJudgments.Margin = New System.Windows.Forms.Padding(2)
        Me.rdoJudgments.Name = "rdoJudgments"
        Me.rdoJudgments.Size = New System.Drawing.Size(104, 21)
        Me.rdoJudgments.TabIndex = 1
        Me.rdoJudgments.Text = "Judgments"
        Me.rdoJudgments.UseVisualStyleBackColor = False
        '
        'rdoCollections
        '
        Me.rdoCollections.AutoSize = True
        Me.rdoCollections.BackColor = System.Drawing.Color.Transparent
        Me.rdoCollections.Checked = True
        Me.rdoCollections.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoCollections.Location = New System.Drawing.Point(4, 24)
        Me.rdoCollections.Margin = New System.Windows.Forms.Padding(2)
        Me.rdoCollections.Name = "rdoCollections"
        Me.rdoCollections.Size = New System.Drawing.Size(105, 21)
        Me.rdoCollections.TabIndex = 0
        Me.rdoCollections.TabStop = True
        Me.rdoCollections.Text = "Collections"
        Me.rdoCollections.UseVisualStyleBackColor = False
        '
        'cboSubStatusC
        '
        Me.cboSubStatusC.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubStatusC.FormattingEnabled = True
        Me.cboSubStatusC.Items.AddRange(New Object() {"", "Assigned", "Closed", "Do Not Work", "Judgment", "New Account", "Pending BK", "Purged", "Satisfied"})
        Me.cboSubStatusC.Location = New System.Drawing.Point(171, 61)
        Me.cboSubStatusC.Name = "cboSubStatusC"
        Me.cboSubStatusC.Size = New System.Drawing.Size(244, 25)
        Me.cboSubStatusC.Sorted = True
        Me.cboSubStatusC.TabIndex = 1673
        Me.cboSubStatusC.TabStop = False
        '
        'cboSubStatusS
        '
        Me.cboSubStatusS.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubStatusS.FormattingEnabled = True
        Me.cboSubStatusS.Items.AddRange(New Object() {"", "Assigned", "Closed", "Do Not Work", "Judgment", "New Account", "Pending BK", "Purged", "Satisfied"})
        Me.cboSubStatusS.Location = New System.Drawing.Point(171, 61)
        Me.cboSubStatusS.Name = "cboSubStatusS"
        Me.cboSubStatusS.Size = New System.Drawing.Size(244, 25)
        Me.cboSubStatusS.Sorted = True
        Me.cboSubStatusS.TabIndex = 1674
        Me.cboSubStatusS.TabStop = False
        Me.cboSubStatusS.Visible = False
        '
        'cboSubStatusJ
        '
        Me.cboSubStatusJ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubStatusJ.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSubStatusJ.FormattingEnabled = True
        Me.cboSubStatusJ.Items.AddRange(New Object() {"", "Assigned", "Closed", "Do Not Work", "Judgment", "New Account", "Pending BK", "Purged", "Satisfied"})
        Me.cboSubStatusJ.Location = New System.Drawing.Point(171, 61)
        Me.cboSubStatusJ.Name = "cboSubStatusJ"
        Me.cboSubStatusJ.Size = New System.Drawing.Size(244, 26)
        Me.cboSubStatusJ.Sorted = True
        Me.cboSubStatusJ.TabIndex = 1671
        Me.cboSubStatusJ.TabStop = False
        Me.cboSubStatusJ.Visible = False
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label8.Location = New System.Drawing.Point(326, 426)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(360, 2)
        Me.Label8.TabIndex = 1662
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label4.Location = New System.Drawing.Point(326, 281)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(360, 1)
        Me.Label4.TabIndex = 1661
        '
        'Label254
        '
        Me.Label254.BackColor = System.Drawing.Color.Transparent
        Me.Label254.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label254.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label254.Location = New System.Drawing.Point(326, 436)
        Me.Label254.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label254.Name = "Label254"
        Me.Label254.Size = New System.Drawing.Size(618, 35)
        Me.Label254.TabIndex = 1658
        Me.Label254.Text = "SOL Start Date - Kind of Required  (Date that starts the Statute of Limitations -" &
    " Date of service or last payment date - Collections - or Date of Judgment. Defau" &
    "lts to Account Date)"
        '
        'Label234
        '
        Me.Label234.BackColor = System.Drawing.Color.Transparent
        Me.Label234.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label234.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label234.Location = New System.Drawing.Point(326, 381)
        Me.Label234.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label234.Name = "Label234"
        Me.Label234.Size = New System.Drawing.Size(618, 35)
        Me.Label234.TabIndex = 1657
        Me.Label234.Text = "Interest Start Date - Kind of Required  (Date that interest is calculated from - " &
    "Defaults to current date - is often the judgment date or charge off date. Defaul" &
    "ts to Account Date)"
        '
        'Label72
        '
        Me.Label72.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label72.Location = New System.Drawing.Point(326, 372)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(360, 1)
        Me.Label72.TabIndex = 1651
        '
        'Label73
        '
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(2, 291)
        Me.Label73.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(148, 18)
        Me.Label73.TabIndex = 1650
        Me.Label73.Text = "Balance Due"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label74
        '
        Me.Label74.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label74.Location = New System.Drawing.Point(326, 317)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(360, 1)
        Me.Label74.TabIndex = 1649
        '
        'Label75
        '
        Me.Label75.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label75.Location = New System.Drawing.Point(326, 246)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(360, 1)
        Me.Label75.TabIndex = 1648
        '
        'chkAccountNumber
        '
        Me.chkAccountNumber.AutoSize = True
        Me.chkAccountNumber.BackColor = System.Drawing.Color.Transparent
        Me.chkAccountNumber.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAccountNumber.Location = New System.Drawing.Point(329, 187)
        Me.chkAccountNumber.Margin = New System.Windows.Forms.Padding(2)
        Me.chkAccountNumber.Name = "chkAccountNumber"
        Me.chkAccountNumber.Size = New System.Drawing.Size(550, 17)
        Me.chkAccountNumber.TabIndex = 1647
        Me.chkAccountNumber.Text = "Check if you want to use your default Account Numbers instead of one on your spre" &
    "adsheet."
        Me.chkAccountNumber.UseVisualStyleBackColor = False
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        Me.Label81.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.Location = New System.Drawing.Point(326, 256)
        Me.Label81.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(600, 19)
        Me.Label81.TabIndex = 1626
        Me.Label81.Text = "Pre Collection Fees  (These are fees that your creditor accrued that can be legal" &
    "ly recovered)"
        '
        'Label233
        '
        Me.Label233.BackColor = System.Drawing.Color.Transparent
        Me.Label233.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label233.Location = New System.Drawing.Point(154, 161)
        Me.Label233.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label233.Name = "Label233"
        Me.Label233.Size = New System.Drawing.Size(142, 16)
        Me.Label233.TabIndex = 1645
        Me.Label233.Text = "Your Field Names"
        Me.Label233.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label236
        '
        Me.Label236.BackColor = System.Drawing.Color.Transparent
        Me.Label236.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label236.Location = New System.Drawing.Point(2, 330)
        Me.Label236.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label236.Name = "Label236"
        Me.Label236.Size = New System.Drawing.Size(148, 18)
        Me.Label236.TabIndex = 1638
        Me.Label236.Text = "Account Date"
        Me.Label236.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label237
        '
        Me.Label237.BackColor = System.Drawing.Color.Transparent
        Me.Label237.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label237.Location = New System.Drawing.Point(2, 256)
        Me.Label237.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label237.Name = "Label237"
        Me.Label237.Size = New System.Drawing.Size(148, 18)
        Me.Label237.TabIndex = 1636
        Me.Label237.Text = "Pre Collection Fees"
        Me.Label237.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label238
        '
        Me.Label238.BackColor = System.Drawing.Color.Transparent
        Me.Label238.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label238.Location = New System.Drawing.Point(2, 439)
        Me.Label238.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label238.Name = "Label238"
        Me.Label238.Size = New System.Drawing.Size(148, 18)
        Me.Label238.TabIndex = 1634
        Me.Label238.Text = "SOL Start Date"
        Me.Label238.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label239
        '
        Me.Label239.BackColor = System.Drawing.Color.Transparent
        Me.Label239.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label239.Location = New System.Drawing.Point(2, 384)
        Me.Label239.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label239.Name = "Label239"
        Me.Label239.Size = New System.Drawing.Size(148, 18)
        Me.Label239.TabIndex = 1633
        Me.Label239.Text = "Interest Start Date"
        Me.Label239.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label242
        '
        Me.Label242.BackColor = System.Drawing.Color.Transparent
        Me.Label242.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label242.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label242.Location = New System.Drawing.Point(326, 327)
        Me.Label242.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label242.Name = "Label242"
        Me.Label242.Size = New System.Drawing.Size(618, 35)
        Me.Label242.TabIndex = 1628
        Me.Label242.Text = "AccountDate - Required  (This is the date the account is due. Either the judgment" &
    " date - judgment - or charge off date - collections)"
        '
        'Label243
        '
        Me.Label243.AutoSize = True
        Me.Label243.BackColor = System.Drawing.Color.Transparent
        Me.Label243.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label243.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label243.Location = New System.Drawing.Point(326, 290)
        Me.Label243.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label243.Name = "Label243"
        Me.Label243.Size = New System.Drawing.Size(339, 19)
        Me.Label243.TabIndex = 1627
        Me.Label243.Text = "Balance Due - Required  (Amount owed on account)"
        '
        'Label244
        '
        Me.Label244.BackColor = System.Drawing.Color.Transparent
        Me.Label244.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label244.Location = New System.Drawing.Point(2, 188)
        Me.Label244.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.Label244.Name = "Label244"
        Me.Label244.Size = New System.Drawing.Size(148, 18)
        Me.Label244.TabIndex = 1625
        Me.Label244.Text = "Account Number"
        Me.Label244.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblField02
        '
        Me.lblField02.BackColor = System.Drawing.SystemColors.Window
        Me.lblField02.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField02.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField02.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField02.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField02.Location = New System.Drawing.Point(154, 253)
        Me.lblField02.Name = "lblField02"
        Me.lblField02.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField02.Size = New System.Drawing.Size(141, 22)
        Me.lblField02.TabIndex = 1624
        Me.lblField02.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField02
        '
        Me.cboField02.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField02.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField02.FormattingEnabled = True
        Me.cboField02.Location = New System.Drawing.Point(154, 253)
        Me.cboField02.Name = "cboField02"
        Me.cboField02.Size = New System.Drawing.Size(161, 25)
        Me.cboField02.Sorted = True
        Me.cboField02.TabIndex = 1623
        Me.cboField02.TabStop = False
        '
        'lblField03
        '
        Me.lblField03.BackColor = System.Drawing.SystemColors.Info
        Me.lblField03.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField03.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField03.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField03.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField03.Location = New System.Drawing.Point(154, 288)
        Me.lblField03.Name = "lblField03"
        Me.lblField03.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField03.Size = New System.Drawing.Size(141, 22)
        Me.lblField03.TabIndex = 1622
        Me.lblField03.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField03
        '
        Me.cboField03.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField03.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField03.FormattingEnabled = True
        Me.cboField03.Location = New System.Drawing.Point(154, 288)
        Me.cboField03.Name = "cboField03"
        Me.cboField03.Size = New System.Drawing.Size(161, 25)
        Me.cboField03.Sorted = True
        Me.cboField03.TabIndex = 1621
        Me.cboField03.TabStop = False
        '
        'lblField04
        '
        Me.lblField04.BackColor = System.Drawing.SystemColors.Info
        Me.lblField04.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField04.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblField04.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblField04.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblField04.Location = New System.Drawing.Point(154, 327)
        Me.lblField04.Name = "lblField04"
        Me.lblField04.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblField04.Size = New System.Drawing.Size(141, 22)
        Me.lblField04.TabIndex = 1620
        Me.lblField04.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cboField04
        '
        Me.cboField04.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboField04.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.2!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboField04.FormattingEnabled = True
        Me.cboField04.Location = New System.Drawing.Point(154, 327)
        Me.cboField04.Name = "cboField04"
        Me.cboField04.Size = New System.Drawing.Size(161, 25)
        Me.cboField04.Sorted = True
        Me.cboField04.TabIndex = 1619
        Me.cboField04.TabStop = False
        '
        'lblField05
        '
        Me.lblField05.BackColor = System.Drawing.Color.PaleTurquoise
        Me.lblField05.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblField05.Cursor = System.Windows.Forms.Cursors.Default
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
End Class
