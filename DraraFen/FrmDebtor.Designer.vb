Partial Class FrmDebtor
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim lblDebtorForm4 As System.Windows.Forms.Label
        Dim TabOwed As System.Windows.Forms.TabPage
        Dim Label425 As System.Windows.Forms.Label
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmDebtor))
        Me.lblPendingBK = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.lblPendingJudgments = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.lstJudgment = New System.Windows.Forms.ListBox()
        Me.lblJudgments = New System.Windows.Forms.Label()
        Me.lblJudgmentLabel = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.lblCollectionLabel = New System.Windows.Forms.Label()
        Me.lblCollections = New System.Windows.Forms.Label()
        Me.lstPendingJudgments = New System.Windows.Forms.ListBox()
        Me.lstPendingBK = New System.Windows.Forms.ListBox()
        Me.lstCollection = New System.Windows.Forms.ListBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.lblTotalOwedCreditors = New System.Windows.Forms.Label()
        Me.chkSSI = New System.Windows.Forms.CheckBox()
        Me.chkSkiptrace_Needed = New System.Windows.Forms.CheckBox()
        Me.chkSearch03_Needed = New System.Windows.Forms.CheckBox()
        Me.chkSearch05_Needed = New System.Windows.Forms.CheckBox()
        Me.chkSearch07_Needed = New System.Windows.Forms.CheckBox()
        Me.chkSearch09_Needed = New System.Windows.Forms.CheckBox()
        Me.chkSearch11_Needed = New System.Windows.Forms.CheckBox()
        Me.chkSearch13_Needed = New System.Windows.Forms.CheckBox()
        Me.chkSearch02_Needed = New System.Windows.Forms.CheckBox()
        Me.chkSearch04_Needed = New System.Windows.Forms.CheckBox()
        Me.chkSearch06_Needed = New System.Windows.Forms.CheckBox()
        Me.chkSearch08_Needed = New System.Windows.Forms.CheckBox()
        Me.chkSearch10_Needed = New System.Windows.Forms.CheckBox()
        Me.chkSearch12_Needed = New System.Windows.Forms.CheckBox()
        Me.chkSearch14_Needed = New System.Windows.Forms.CheckBox()
        Me.chkSearch15_Needed = New System.Windows.Forms.CheckBox()
        Me.chkVerifiedAddress = New System.Windows.Forms.CheckBox()
        Me.lblLine03 = New System.Windows.Forms.Label()
        Me.lblLine04 = New System.Windows.Forms.Label()
        Me.lblLine01 = New System.Windows.Forms.Label()
        Me.lblLine02 = New System.Windows.Forms.Label()
        Me.lblDebtorForm40 = New System.Windows.Forms.Label()
        Me.lblDebtorForm39 = New System.Windows.Forms.Label()
        Me.lblDebtorForm31 = New System.Windows.Forms.Label()
        Me.lblDebtorForm32 = New System.Windows.Forms.Label()
        Me.lblDebtorForm34 = New System.Windows.Forms.Label()
        Me.lblDebtorForm38 = New System.Windows.Forms.Label()
        Me.lblDebtorForm36 = New System.Windows.Forms.Label()
        Me.lblDebtorForm37 = New System.Windows.Forms.Label()
        Me.lblDebtorForm33 = New System.Windows.Forms.Label()
        Me.lblDebtorForm35 = New System.Windows.Forms.Label()
        Me.lblDebtorForm41 = New System.Windows.Forms.Label()
        Me.lblDebtorForm30 = New System.Windows.Forms.Label()
        Me.lblDebtorForm27 = New System.Windows.Forms.Label()
        Me.lblDebtorForm26 = New System.Windows.Forms.Label()
        Me.lblDebtorForm25 = New System.Windows.Forms.Label()
        Me.lblDebtorForm24 = New System.Windows.Forms.Label()
        Me.lblDebtorForm23 = New System.Windows.Forms.Label()
        Me.lblDebtorForm22 = New System.Windows.Forms.Label()
        Me.lblDebtorForm21 = New System.Windows.Forms.Label()
        Me.lblDebtorForm20 = New System.Windows.Forms.Label()
        Me.lblDebtorForm19 = New System.Windows.Forms.Label()
        Me.lblDebtorForm18 = New System.Windows.Forms.Label()
        Me.lblDebtorForm17 = New System.Windows.Forms.Label()
        Me.lblDebtorForm16 = New System.Windows.Forms.Label()
        Me.lblDebtorForm15 = New System.Windows.Forms.Label()
        Me.lblDebtorForm14 = New System.Windows.Forms.Label()
        Me.lblDebtorForm13 = New System.Windows.Forms.Label()
        Me.lblDebtorForm12 = New System.Windows.Forms.Label()
        Me.lblDebtorForm11 = New System.Windows.Forms.Label()
        Me.lblDebtorForm10 = New System.Windows.Forms.Label()
        Me.lblDebtorForm7 = New System.Windows.Forms.Label()
        Me.lblDebtorForm6 = New System.Windows.Forms.Label()
        Me.lblDebtorForm5 = New System.Windows.Forms.Label()
        Me.lblDebtorForm3 = New System.Windows.Forms.Label()
        Me.lblDebtorForm2 = New System.Windows.Forms.Label()
        Me.lblDebtorForm1 = New System.Windows.Forms.Label()
        Me.txtSearch05_Date = New System.Windows.Forms.TextBox()
        Me.txtSearch06_Date = New System.Windows.Forms.TextBox()
        Me.txtSearch09_Date = New System.Windows.Forms.TextBox()
        Me.txtSearch08_Date = New System.Windows.Forms.TextBox()
        Me.txtSearch11_Date = New System.Windows.Forms.TextBox()
        Me.txtSearch12_Date = New System.Windows.Forms.TextBox()
        Me.txtBANKDATE1 = New System.Windows.Forms.TextBox()
        Me.txtACCOUNT1 = New System.Windows.Forms.TextBox()
        Me.txtOther2 = New System.Windows.Forms.TextBox()
        Me.txtOther1 = New System.Windows.Forms.TextBox()
        Me.txtASSETSDATE = New System.Windows.Forms.TextBox()
        Me.txtSearch03_Date = New System.Windows.Forms.TextBox()
        Me.txtAssets = New System.Windows.Forms.TextBox()
        Me.txtROUTINGNUMBER1 = New System.Windows.Forms.TextBox()
        Me.txtSearch13_Date = New System.Windows.Forms.TextBox()
        Me.txtSearch10_Date = New System.Windows.Forms.TextBox()
        Me.txtSearch14_Date = New System.Windows.Forms.TextBox()
        Me.txtSearch07_Date = New System.Windows.Forms.TextBox()
        Me.txtSearch04_Date = New System.Windows.Forms.TextBox()
        Me.txtSkiptrace_Date = New System.Windows.Forms.TextBox()
        Me.txtSearch15_Date = New System.Windows.Forms.TextBox()
        Me.txtD_LAST_NAME = New System.Windows.Forms.TextBox()
        Me.txtD_MAILNAME = New System.Windows.Forms.TextBox()
        Me.txtD_GENDER = New System.Windows.Forms.TextBox()
        Me.txtD_FIRST_NAME = New System.Windows.Forms.TextBox()
        Me.txtAKA = New System.Windows.Forms.TextBox()
        Me.txtD_SPOUSE_NAME = New System.Windows.Forms.TextBox()
        Me.txtD_SPOUSE_DOB = New System.Windows.Forms.TextBox()
        Me.txtD_SPOUSE_SSN = New System.Windows.Forms.TextBox()
        Me.txtEContact_Name = New System.Windows.Forms.TextBox()
        Me.txtEPHONE = New System.Windows.Forms.TextBox()
        Me.txtEADDRESS = New System.Windows.Forms.TextBox()
        Me.txtD_DOB = New System.Windows.Forms.TextBox()
        Me.txtD_PHONE1 = New System.Windows.Forms.TextBox()
        Me.txtPhone1Date = New System.Windows.Forms.TextBox()
        Me.txtD_PHONE2 = New System.Windows.Forms.TextBox()
        Me.txtPhone2Date = New System.Windows.Forms.TextBox()
        Me.txtD_CITY = New System.Windows.Forms.TextBox()
        Me.txtD_ADDRESS = New System.Windows.Forms.TextBox()
        Me.txtD_State = New System.Windows.Forms.TextBox()
        Me.txtD_Zip = New System.Windows.Forms.TextBox()
        Me.txtAddress_Date = New System.Windows.Forms.TextBox()
        Me.txtD_DL_STATE = New System.Windows.Forms.TextBox()
        Me.txtAddress_Verified_Date = New System.Windows.Forms.TextBox()
        Me.txtD_EMAIL = New System.Windows.Forms.TextBox()
        Me.txtCountyResidence = New System.Windows.Forms.TextBox()
        Me.txtLandlor_Date = New System.Windows.Forms.TextBox()
        Me.txtLandlor = New System.Windows.Forms.TextBox()
        Me.txtD_DL = New System.Windows.Forms.TextBox()
        Me.txtSearch02_Date = New System.Windows.Forms.TextBox()
        Me.txtD_SSN = New System.Windows.Forms.TextBox()
        Me.cmdCancel = New System.Windows.Forms.Button()
        Me.lstDebtorMainList = New System.Windows.Forms.ListBox()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.lblDebtorFormListHeader = New System.Windows.Forms.Label()
        Me.txtENAME = New System.Windows.Forms.TextBox()
        Me.txtBANKNAME1 = New System.Windows.Forms.TextBox()
        Me.txtD_SPOUSE_DL = New System.Windows.Forms.TextBox()
        Me.txtD_SPOUSE_DL_STATE = New System.Windows.Forms.TextBox()
        Me.chkDead_End = New System.Windows.Forms.CheckBox()
        Me.txtBADDRESS1 = New System.Windows.Forms.TextBox()
        Me.lblDebtorForm9 = New System.Windows.Forms.Label()
        Me.txtEDATE = New System.Windows.Forms.TextBox()
        Me.lblDebtorForm8 = New System.Windows.Forms.Label()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabNotes = New System.Windows.Forms.TabPage()
        Me.cmdSubmit1 = New System.Windows.Forms.Button()
        Me.Panel99 = New System.Windows.Forms.Panel()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.cmdSpellCheck = New System.Windows.Forms.Button()
        Me.txtNewNotes = New System.Windows.Forms.RichTextBox()
        Me.txtDebtorRemarks = New System.Windows.Forms.RichTextBox()
        Me.lblAdmin = New System.Windows.Forms.Label()
        Me.Label590 = New System.Windows.Forms.Label()
        Me.Label250 = New System.Windows.Forms.Label()
        Me.TabEmployment = New System.Windows.Forms.TabPage()
        Me.cmdNewEmployOrBank1 = New System.Windows.Forms.Button()
        Me.txtBankID2 = New System.Windows.Forms.TextBox()
        Me.txtBankID1 = New System.Windows.Forms.TextBox()
        Me.txtEmployID = New System.Windows.Forms.TextBox()
        Me.txtBankPhone2 = New System.Windows.Forms.TextBox()
        Me.txtACCOUNT2 = New System.Windows.Forms.TextBox()
        Me.txtROUTINGNUMBER2 = New System.Windows.Forms.TextBox()
        Me.txtBADDRESS2 = New System.Windows.Forms.TextBox()
        Me.txtBANKNAME2 = New System.Windows.Forms.TextBox()
        Me.Label576 = New System.Windows.Forms.Label()
        Me.txtBANKDATE2 = New System.Windows.Forms.TextBox()
        Me.cboEmployer1 = New System.Windows.Forms.ComboBox()
        Me.cboBank21 = New System.Windows.Forms.ComboBox()
        Me.cboBank11 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtBankPhone1 = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.chkPossExecution = New System.Windows.Forms.CheckBox()
        Me.TabAssets = New System.Windows.Forms.TabPage()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtAssetDate2 = New System.Windows.Forms.TextBox()
        Me.txtAsset2 = New System.Windows.Forms.TextBox()
        Me.txtOther3 = New System.Windows.Forms.TextBox()
        Me.txtOther4 = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtOtherDate2 = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtOtherDate3 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.txtOtherDate4 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtOtherDate1 = New System.Windows.Forms.TextBox()
        Me.TabUserDefined = New System.Windows.Forms.TabPage()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.lblUserDefinedD17 = New System.Windows.Forms.Label()
        Me.lblUserDefinedD18 = New System.Windows.Forms.Label()
        Me.lblUserDefinedD19 = New System.Windows.Forms.Label()
        Me.lblUserDefinedD110 = New System.Windows.Forms.Label()
        Me.lblUserDefinedD16 = New System.Windows.Forms.Label()
        Me.txtUserDefinedD17 = New System.Windows.Forms.TextBox()
        Me.txtUserDefinedD18 = New System.Windows.Forms.TextBox()
        Me.txtUserDefinedD19 = New System.Windows.Forms.TextBox()
        Me.txtUserDefinedD110 = New System.Windows.Forms.TextBox()
        Me.txtUserDefinedD16 = New System.Windows.Forms.TextBox()
        Me.lblUserDefinedD12 = New System.Windows.Forms.Label()
        Me.lblUserDefinedD13 = New System.Windows.Forms.Label()
        Me.lblUserDefinedD14 = New System.Windows.Forms.Label()
        Me.lblUserDefinedD15 = New System.Windows.Forms.Label()
        Me.lblUserDefinedD11 = New System.Windows.Forms.Label()
        Me.txtUserDefinedD12 = New System.Windows.Forms.TextBox()
        Me.txtUserDefinedD13 = New System.Windows.Forms.TextBox()
        Me.txtUserDefinedD14 = New System.Windows.Forms.TextBox()
        Me.txtUserDefinedD15 = New System.Windows.Forms.TextBox()
        Me.txtUserDefinedD11 = New System.Windows.Forms.TextBox()
        Me.TabSearches = New System.Windows.Forms.TabPage()
        Me.chkNoDoBankSearches = New System.Windows.Forms.CheckBox()
        Me.chkNoDoPOESearches = New System.Windows.Forms.CheckBox()
        Me.Label382 = New System.Windows.Forms.Label()
        Me.lstSearches1 = New System.Windows.Forms.ListBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Pick1 = New System.Windows.Forms.DateTimePicker()
        Me.Pick2 = New System.Windows.Forms.DateTimePicker()
        Me.Pick3 = New System.Windows.Forms.DateTimePicker()
        Me.Pick4 = New System.Windows.Forms.DateTimePicker()
        Me.Pick5 = New System.Windows.Forms.DateTimePicker()
        Me.Pick6 = New System.Windows.Forms.DateTimePicker()
        Me.Pick8 = New System.Windows.Forms.DateTimePicker()
        Me.Pick9 = New System.Windows.Forms.DateTimePicker()
        Me.Pick10 = New System.Windows.Forms.DateTimePicker()
        Me.Pick11 = New System.Windows.Forms.DateTimePicker()
        Me.Pick12 = New System.Windows.Forms.DateTimePicker()
        Me.Pick13 = New System.Windows.Forms.DateTimePicker()
        Me.Pick14 = New System.Windows.Forms.DateTimePicker()
        Me.Pick15 = New System.Windows.Forms.DateTimePicker()
        Me.Pick7 = New System.Windows.Forms.DateTimePicker()
        Me.Label272 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.chkMarked = New System.Windows.Forms.CheckBox()
        Me.txtIdNumber = New System.Windows.Forms.TextBox()
        Me.lblIDNumber = New System.Windows.Forms.Label()
        Me.chkActiveDebtor = New System.Windows.Forms.CheckBox()
        Me.chkActiveExecution = New System.Windows.Forms.CheckBox()
        Me.chkActivePayment = New System.Windows.Forms.CheckBox()
        Me.chkIsCollection = New System.Windows.Forms.CheckBox()
        Me.chkIsJudgment = New System.Windows.Forms.CheckBox()
        Me.Label459 = New System.Windows.Forms.Label()
        Me.txtScore2 = New System.Windows.Forms.TextBox()
        Me.txtScore1 = New System.Windows.Forms.TextBox()
        Me.Label556 = New System.Windows.Forms.Label()
        Me.lblAge = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.chkDoNotCall = New System.Windows.Forms.CheckBox()
        Me.lblDebtorMainHeader = New System.Windows.Forms.Label()
        Me.txtBackColor = New System.Windows.Forms.TextBox()
        Me.cboLastResult = New System.Windows.Forms.ComboBox()
        Me.Label261 = New System.Windows.Forms.Label()
        Me.cmdScore = New System.Windows.Forms.Button()
        Me.PickerPhone2 = New System.Windows.Forms.DateTimePicker()
        Me.PickerPhone1 = New System.Windows.Forms.DateTimePicker()
        Me.PickerAddress = New System.Windows.Forms.DateTimePicker()
        Me.cmdDeleteDebtor = New System.Windows.Forms.Button()
        Me.chkUpLow = New System.Windows.Forms.CheckBox()
        Me.cmdSend = New System.Windows.Forms.Button()
        lblDebtorForm4 = New System.Windows.Forms.Label()
        TabOwed = New System.Windows.Forms.TabPage()
        Label425 = New System.Windows.Forms.Label()
        TabOwed.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabNotes.SuspendLayout()
        Me.Panel99.SuspendLayout()
        Me.TabEmployment.SuspendLayout()
        Me.TabAssets.SuspendLayout()
        Me.TabUserDefined.SuspendLayout()
        Me.TabSearches.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblDebtorForm4
        '
        lblDebtorForm4.AutoSize = True
        lblDebtorForm4.BackColor = System.Drawing.Color.Transparent
        lblDebtorForm4.Location = New System.Drawing.Point(497, 203)
        lblDebtorForm4.Name = "lblDebtorForm4"
        lblDebtorForm4.Size = New System.Drawing.Size(33, 13)
        lblDebtorForm4.TabIndex = 306
        lblDebtorForm4.Text = "Date:"
        '
        'TabOwed
        '
        TabOwed.BackColor = System.Drawing.Color.Transparent
        TabOwed.BackgroundImage = My.Resources.Resources.lgrey016
        TabOwed.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        TabOwed.Controls.Add(Me.lblPendingBK)
        TabOwed.Controls.Add(Me.Label31)
        TabOwed.Controls.Add(Me.lblPendingJudgments)
        TabOwed.Controls.Add(Me.Label21)
        TabOwed.Controls.Add(Me.lstJudgment)
        TabOwed.Controls.Add(Me.lblJudgments)
        TabOwed.Controls.Add(Me.lblJudgmentLabel)
        TabOwed.Controls.Add(Me.Label26)
        TabOwed.Controls.Add(Me.Label25)
        TabOwed.Controls.Add(Me.lblCollectionLabel)
        TabOwed.Controls.Add(Me.lblCollections)
        TabOwed.Controls.Add(Me.lstPendingJudgments)
        TabOwed.Controls.Add(Me.lstPendingBK)
        TabOwed.Controls.Add(Me.lstCollection)
        TabOwed.Controls.Add(Me.Label15)
        TabOwed.Controls.Add(Me.lblTotalOwedCreditors)
        TabOwed.Location = New System.Drawing.Point(4, 32)
        TabOwed.Name = "TabOwed"
        TabOwed.Size = New System.Drawing.Size(959, 260)
        TabOwed.TabIndex = 4
        TabOwed.Text = " Total Owed "
        TabOwed.UseVisualStyleBackColor = True
        '
        'lblPendingBK
        '
        Me.lblPendingBK.AutoSize = True
        Me.lblPendingBK.Location = New System.Drawing.Point(174, 94)
        Me.lblPendingBK.Name = "lblPendingBK"
        Me.lblPendingBK.Size = New System.Drawing.Size(54, 20)
        Me.lblPendingBK.TabIndex = 696
        Me.lblPendingBK.Text = "$0.00"
        '
        'Label31
        '
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.Location = New System.Drawing.Point(19, 96)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(153, 16)
        Me.Label31.TabIndex = 695
        Me.Label31.Text = "Pending BKs:"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label31.Visible = False
        '
        'lblPendingJudgments
        '
        Me.lblPendingJudgments.AutoSize = True
        Me.lblPendingJudgments.Location = New System.Drawing.Point(174, 68)
        Me.lblPendingJudgments.Name = "lblPendingJudgments"
        Me.lblPendingJudgments.Size = New System.Drawing.Size(54, 20)
        Me.lblPendingJudgments.TabIndex = 692
        Me.lblPendingJudgments.Text = "$0.00"
        '
        'Label21
        '
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.Location = New System.Drawing.Point(19, 70)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(153, 16)
        Me.Label21.TabIndex = 691
        Me.Label21.Text = "Pending Judgments:"
        Me.Label21.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Label21.Visible = False
        '
        'lstJudgment
        '
        Me.lstJudgment.BackColor = System.Drawing.SystemColors.Window
        Me.lstJudgment.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstJudgment.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstJudgment.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstJudgment.ItemHeight = 14
        Me.lstJudgment.Location = New System.Drawing.Point(106, 190)
        Me.lstJudgment.Name = "lstJudgment"
        Me.lstJudgment.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstJudgment.Size = New System.Drawing.Size(40, 4)
        Me.lstJudgment.Sorted = True
        Me.lstJudgment.TabIndex = 690
        Me.lstJudgment.TabStop = False
        Me.lstJudgment.Visible = False
        '
        'lblJudgments
        '
        Me.lblJudgments.AutoSize = True
        Me.lblJudgments.Location = New System.Drawing.Point(174, 42)
        Me.lblJudgments.Name = "lblJudgments"
        Me.lblJudgments.Size = New System.Drawing.Size(54, 20)
        Me.lblJudgments.TabIndex = 689
        Me.lblJudgments.Text = "$0.00"
        '
        'lblJudgmentLabel
        '
        Me.lblJudgmentLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblJudgmentLabel.Location = New System.Drawing.Point(19, 44)
        Me.lblJudgmentLabel.Name = "lblJudgmentLabel"
        Me.lblJudgmentLabel.Size = New System.Drawing.Size(153, 16)
        Me.lblJudgmentLabel.TabIndex = 682
        Me.lblJudgmentLabel.Text = "Judgments:"
        Me.lblJudgmentLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblJudgmentLabel.Visible = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(320, 42)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(364, 20)
        Me.Label26.TabIndex = 680
        Me.Label26.Text = "<------  Total Amounts Owed On All Accounts"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label25
        '
        Me.Label25.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label25.Location = New System.Drawing.Point(320, 73)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(254, 3)
        Me.Label25.TabIndex = 679
        Me.Label25.Text = "a"
        '
        'lblCollectionLabel
        '
        Me.lblCollectionLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCollectionLabel.Location = New System.Drawing.Point(19, 18)
        Me.lblCollectionLabel.Name = "lblCollectionLabel"
        Me.lblCollectionLabel.Size = New System.Drawing.Size(153, 16)
        Me.lblCollectionLabel.TabIndex = 674
        Me.lblCollectionLabel.Text = "Collections:"
        Me.lblCollectionLabel.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblCollections
        '
        Me.lblCollections.AutoSize = True
        Me.lblCollections.Location = New System.Drawing.Point(174, 16)
        Me.lblCollections.Name = "lblCollections"
        Me.lblCollections.Size = New System.Drawing.Size(54, 20)
        Me.lblCollections.TabIndex = 669
        Me.lblCollections.Text = "$0.00"
        '
        'lstPendingJudgments
        '
        Me.lstPendingJudgments.BackColor = System.Drawing.SystemColors.Window
        Me.lstPendingJudgments.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstPendingJudgments.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstPendingJudgments.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstPendingJudgments.ItemHeight = 14
        Me.lstPendingJudgments.Location = New System.Drawing.Point(62, 212)
        Me.lstPendingJudgments.Name = "lstPendingJudgments"
        Me.lstPendingJudgments.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstPendingJudgments.Size = New System.Drawing.Size(40, 4)
        Me.lstPendingJudgments.Sorted = True
        Me.lstPendingJudgments.TabIndex = 667
        Me.lstPendingJudgments.TabStop = False
        Me.lstPendingJudgments.Visible = False
        '
        'lstPendingBK
        '
        Me.lstPendingBK.BackColor = System.Drawing.SystemColors.Window
        Me.lstPendingBK.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstPendingBK.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstPendingBK.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstPendingBK.ItemHeight = 14
        Me.lstPendingBK.Location = New System.Drawing.Point(106, 212)
        Me.lstPendingBK.Name = "lstPendingBK"
        Me.lstPendingBK.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstPendingBK.Size = New System.Drawing.Size(40, 4)
        Me.lstPendingBK.Sorted = True
        Me.lstPendingBK.TabIndex = 665
        Me.lstPendingBK.TabStop = False
        Me.lstPendingBK.Visible = False
        '
        'lstCollection
        '
        Me.lstCollection.BackColor = System.Drawing.SystemColors.Window
        Me.lstCollection.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstCollection.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstCollection.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstCollection.ItemHeight = 14
        Me.lstCollection.Location = New System.Drawing.Point(62, 190)
        Me.lstCollection.Name = "lstCollection"
        Me.lstCollection.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstCollection.Size = New System.Drawing.Size(40, 4)
        Me.lstCollection.Sorted = True
        Me.lstCollection.TabIndex = 664
        Me.lstCollection.TabStop = False
        Me.lstCollection.Visible = False
        '
        'Label15
        '
        Me.Label15.ForeColor = System.Drawing.Color.Red
        Me.Label15.Location = New System.Drawing.Point(311, 94)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(78, 16)
        Me.Label15.TabIndex = 1
        Me.Label15.Text = "Total:"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblTotalOwedCreditors
        '
        Me.lblTotalOwedCreditors.AutoSize = True
        Me.lblTotalOwedCreditors.Location = New System.Drawing.Point(394, 94)
        Me.lblTotalOwedCreditors.Name = "lblTotalOwedCreditors"
        Me.lblTotalOwedCreditors.Size = New System.Drawing.Size(54, 20)
        Me.lblTotalOwedCreditors.TabIndex = 0
        Me.lblTotalOwedCreditors.Text = "$0.00"
        '
        'Label425
        '
        Label425.BackColor = System.Drawing.Color.Transparent
        Label425.Location = New System.Drawing.Point(10, 203)
        Label425.Name = "Label425"
        Label425.Size = New System.Drawing.Size(88, 14)
        Label425.TabIndex = 1600
        Label425.Text = "Landlord:"
        Label425.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'chkSSI
        '
        Me.chkSSI.AutoSize = True
        Me.chkSSI.BackColor = System.Drawing.Color.Transparent
        Me.chkSSI.Location = New System.Drawing.Point(820, 145)
        Me.chkSSI.Name = "chkSSI"
        Me.chkSSI.Size = New System.Drawing.Size(91, 17)
        Me.chkSSI.TabIndex = 363
        Me.chkSSI.TabStop = False
        Me.chkSSI.Text = "SSI / Welfare"
        Me.chkSSI.UseVisualStyleBackColor = False
        '
        'chkSkiptrace_Needed
        '
        Me.chkSkiptrace_Needed.AutoSize = True
        Me.chkSkiptrace_Needed.BackColor = System.Drawing.Color.Transparent
        Me.chkSkiptrace_Needed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSkiptrace_Needed.Location = New System.Drawing.Point(10, 65)
        Me.chkSkiptrace_Needed.Name = "chkSkiptrace_Needed"
        Me.chkSkiptrace_Needed.Size = New System.Drawing.Size(75, 17)
        Me.chkSkiptrace_Needed.TabIndex = 361
        Me.chkSkiptrace_Needed.TabStop = False
        Me.chkSkiptrace_Needed.Text = "SkipTrace"
        Me.chkSkiptrace_Needed.UseVisualStyleBackColor = False
        '
        'chkSearch03_Needed
        '
        Me.chkSearch03_Needed.AutoSize = True
        Me.chkSearch03_Needed.BackColor = System.Drawing.Color.Transparent
        Me.chkSearch03_Needed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSearch03_Needed.Location = New System.Drawing.Point(10, 165)
        Me.chkSearch03_Needed.Name = "chkSearch03_Needed"
        Me.chkSearch03_Needed.Size = New System.Drawing.Size(75, 17)
        Me.chkSearch03_Needed.TabIndex = 360
        Me.chkSearch03_Needed.TabStop = False
        Me.chkSearch03_Needed.Text = "Search 03"
        Me.chkSearch03_Needed.UseVisualStyleBackColor = False
        '
        'chkSearch05_Needed
        '
        Me.chkSearch05_Needed.AutoSize = True
        Me.chkSearch05_Needed.BackColor = System.Drawing.Color.Transparent
        Me.chkSearch05_Needed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSearch05_Needed.Location = New System.Drawing.Point(140, 65)
        Me.chkSearch05_Needed.Name = "chkSearch05_Needed"
        Me.chkSearch05_Needed.Size = New System.Drawing.Size(75, 17)
        Me.chkSearch05_Needed.TabIndex = 359
        Me.chkSearch05_Needed.TabStop = False
        Me.chkSearch05_Needed.Text = "Search 05"
        Me.chkSearch05_Needed.UseVisualStyleBackColor = False
        '
        'chkSearch07_Needed
        '
        Me.chkSearch07_Needed.AutoSize = True
        Me.chkSearch07_Needed.BackColor = System.Drawing.Color.Transparent
        Me.chkSearch07_Needed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSearch07_Needed.Location = New System.Drawing.Point(140, 165)
        Me.chkSearch07_Needed.Name = "chkSearch07_Needed"
        Me.chkSearch07_Needed.Size = New System.Drawing.Size(75, 17)
        Me.chkSearch07_Needed.TabIndex = 358
        Me.chkSearch07_Needed.TabStop = False
        Me.chkSearch07_Needed.Text = "Search 07"
        Me.chkSearch07_Needed.UseVisualStyleBackColor = False
        '
        'chkSearch09_Needed
        '
        Me.chkSearch09_Needed.AutoSize = True
        Me.chkSearch09_Needed.BackColor = System.Drawing.Color.Transparent
        Me.chkSearch09_Needed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSearch09_Needed.Location = New System.Drawing.Point(270, 65)
        Me.chkSearch09_Needed.Name = "chkSearch09_Needed"
        Me.chkSearch09_Needed.Size = New System.Drawing.Size(75, 17)
        Me.chkSearch09_Needed.TabIndex = 357
        Me.chkSearch09_Needed.TabStop = False
        Me.chkSearch09_Needed.Text = "Search 09"
        Me.chkSearch09_Needed.UseVisualStyleBackColor = False
        '
        'chkSearch11_Needed
        '
        Me.chkSearch11_Needed.AutoSize = True
        Me.chkSearch11_Needed.BackColor = System.Drawing.Color.Transparent
        Me.chkSearch11_Needed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSearch11_Needed.Location = New System.Drawing.Point(270, 165)
        Me.chkSearch11_Needed.Name = "chkSearch11_Needed"
        Me.chkSearch11_Needed.Size = New System.Drawing.Size(75, 17)
        Me.chkSearch11_Needed.TabIndex = 356
        Me.chkSearch11_Needed.TabStop = False
        Me.chkSearch11_Needed.Text = "Search 11"
        Me.chkSearch11_Needed.UseVisualStyleBackColor = False
        '
        'chkSearch13_Needed
        '
        Me.chkSearch13_Needed.AutoSize = True
        Me.chkSearch13_Needed.BackColor = System.Drawing.Color.Transparent
        Me.chkSearch13_Needed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSearch13_Needed.Location = New System.Drawing.Point(400, 65)
        Me.chkSearch13_Needed.Name = "chkSearch13_Needed"
        Me.chkSearch13_Needed.Size = New System.Drawing.Size(75, 17)
        Me.chkSearch13_Needed.TabIndex = 355
        Me.chkSearch13_Needed.TabStop = False
        Me.chkSearch13_Needed.Text = "Search 13"
        Me.chkSearch13_Needed.UseVisualStyleBackColor = False
        '
        'chkSearch02_Needed
        '
        Me.chkSearch02_Needed.AutoSize = True
        Me.chkSearch02_Needed.BackColor = System.Drawing.Color.Transparent
        Me.chkSearch02_Needed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSearch02_Needed.Location = New System.Drawing.Point(10, 115)
        Me.chkSearch02_Needed.Name = "chkSearch02_Needed"
        Me.chkSearch02_Needed.Size = New System.Drawing.Size(75, 17)
        Me.chkSearch02_Needed.TabIndex = 354
        Me.chkSearch02_Needed.TabStop = False
        Me.chkSearch02_Needed.Text = "Search 02"
        Me.chkSearch02_Needed.UseVisualStyleBackColor = False
        '
        'chkSearch04_Needed
        '
        Me.chkSearch04_Needed.AutoSize = True
        Me.chkSearch04_Needed.BackColor = System.Drawing.Color.Transparent
        Me.chkSearch04_Needed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSearch04_Needed.Location = New System.Drawing.Point(10, 215)
        Me.chkSearch04_Needed.Name = "chkSearch04_Needed"
        Me.chkSearch04_Needed.Size = New System.Drawing.Size(75, 17)
        Me.chkSearch04_Needed.TabIndex = 353
        Me.chkSearch04_Needed.TabStop = False
        Me.chkSearch04_Needed.Text = "Search 04"
        Me.chkSearch04_Needed.UseVisualStyleBackColor = False
        '
        'chkSearch06_Needed
        '
        Me.chkSearch06_Needed.AutoSize = True
        Me.chkSearch06_Needed.BackColor = System.Drawing.Color.Transparent
        Me.chkSearch06_Needed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSearch06_Needed.Location = New System.Drawing.Point(140, 115)
        Me.chkSearch06_Needed.Name = "chkSearch06_Needed"
        Me.chkSearch06_Needed.Size = New System.Drawing.Size(75, 17)
        Me.chkSearch06_Needed.TabIndex = 352
        Me.chkSearch06_Needed.TabStop = False
        Me.chkSearch06_Needed.Text = "Search 06"
        Me.chkSearch06_Needed.UseVisualStyleBackColor = False
        '
        'chkSearch08_Needed
        '
        Me.chkSearch08_Needed.AutoSize = True
        Me.chkSearch08_Needed.BackColor = System.Drawing.Color.Transparent
        Me.chkSearch08_Needed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSearch08_Needed.Location = New System.Drawing.Point(140, 215)
        Me.chkSearch08_Needed.Name = "chkSearch08_Needed"
        Me.chkSearch08_Needed.Size = New System.Drawing.Size(75, 17)
        Me.chkSearch08_Needed.TabIndex = 351
        Me.chkSearch08_Needed.TabStop = False
        Me.chkSearch08_Needed.Text = "Search 08"
        Me.chkSearch08_Needed.UseVisualStyleBackColor = False
        '
        'chkSearch10_Needed
        '
        Me.chkSearch10_Needed.AutoSize = True
        Me.chkSearch10_Needed.BackColor = System.Drawing.Color.Transparent
        Me.chkSearch10_Needed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSearch10_Needed.Location = New System.Drawing.Point(270, 115)
        Me.chkSearch10_Needed.Name = "chkSearch10_Needed"
        Me.chkSearch10_Needed.Size = New System.Drawing.Size(75, 17)
        Me.chkSearch10_Needed.TabIndex = 350
        Me.chkSearch10_Needed.TabStop = False
        Me.chkSearch10_Needed.Text = "Search 10"
        Me.chkSearch10_Needed.UseVisualStyleBackColor = False
        '
        'chkSearch12_Needed
        '
        Me.chkSearch12_Needed.AutoSize = True
        Me.chkSearch12_Needed.BackColor = System.Drawing.Color.Transparent
        Me.chkSearch12_Needed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSearch12_Needed.Location = New System.Drawing.Point(270, 215)
        Me.chkSearch12_Needed.Name = "chkSearch12_Needed"
        Me.chkSearch12_Needed.Size = New System.Drawing.Size(75, 17)
        Me.chkSearch12_Needed.TabIndex = 349
        Me.chkSearch12_Needed.TabStop = False
        Me.chkSearch12_Needed.Text = "Search 12"
        Me.chkSearch12_Needed.UseVisualStyleBackColor = False
        '
        'chkSearch14_Needed
        '
        Me.chkSearch14_Needed.AutoSize = True
        Me.chkSearch14_Needed.BackColor = System.Drawing.Color.Transparent
        Me.chkSearch14_Needed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSearch14_Needed.Location = New System.Drawing.Point(400, 115)
        Me.chkSearch14_Needed.Name = "chkSearch14_Needed"
        Me.chkSearch14_Needed.Size = New System.Drawing.Size(75, 17)
        Me.chkSearch14_Needed.TabIndex = 348
        Me.chkSearch14_Needed.TabStop = False
        Me.chkSearch14_Needed.Text = "Search 14"
        Me.chkSearch14_Needed.UseVisualStyleBackColor = False
        '
        'chkSearch15_Needed
        '
        Me.chkSearch15_Needed.AutoSize = True
        Me.chkSearch15_Needed.BackColor = System.Drawing.Color.Transparent
        Me.chkSearch15_Needed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSearch15_Needed.Location = New System.Drawing.Point(400, 165)
        Me.chkSearch15_Needed.Name = "chkSearch15_Needed"
        Me.chkSearch15_Needed.Size = New System.Drawing.Size(75, 17)
        Me.chkSearch15_Needed.TabIndex = 347
        Me.chkSearch15_Needed.TabStop = False
        Me.chkSearch15_Needed.Text = "Search 15"
        Me.chkSearch15_Needed.UseVisualStyleBackColor = False
        '
        'chkVerifiedAddress
        '
        Me.chkVerifiedAddress.AutoSize = True
        Me.chkVerifiedAddress.BackColor = System.Drawing.Color.Transparent
        Me.chkVerifiedAddress.Location = New System.Drawing.Point(735, 179)
        Me.chkVerifiedAddress.Name = "chkVerifiedAddress"
        Me.chkVerifiedAddress.Size = New System.Drawing.Size(111, 17)
        Me.chkVerifiedAddress.TabIndex = 346
        Me.chkVerifiedAddress.TabStop = False
        Me.chkVerifiedAddress.Text = "Address is Current"
        Me.chkVerifiedAddress.UseVisualStyleBackColor = False
        '
        'lblLine03
        '
        Me.lblLine03.BackColor = System.Drawing.SystemColors.WindowText
        Me.lblLine03.Location = New System.Drawing.Point(12, 689)
        Me.lblLine03.Name = "lblLine03"
        Me.lblLine03.Size = New System.Drawing.Size(696, 3)
        Me.lblLine03.TabIndex = 345
        Me.lblLine03.Text = "a"
        '
        'lblLine04
        '
        Me.lblLine04.BackColor = System.Drawing.SystemColors.WindowText
        Me.lblLine04.Location = New System.Drawing.Point(12, 592)
        Me.lblLine04.Name = "lblLine04"
        Me.lblLine04.Size = New System.Drawing.Size(3, 99)
        Me.lblLine04.TabIndex = 344
        Me.lblLine04.Text = "a"
        '
        'lblLine01
        '
        Me.lblLine01.BackColor = System.Drawing.SystemColors.WindowText
        Me.lblLine01.Location = New System.Drawing.Point(12, 592)
        Me.lblLine01.Name = "lblLine01"
        Me.lblLine01.Size = New System.Drawing.Size(696, 3)
        Me.lblLine01.TabIndex = 343
        Me.lblLine01.Text = "a"
        '
        'lblLine02
        '
        Me.lblLine02.BackColor = System.Drawing.SystemColors.WindowText
        Me.lblLine02.Location = New System.Drawing.Point(705, 592)
        Me.lblLine02.Name = "lblLine02"
        Me.lblLine02.Size = New System.Drawing.Size(3, 99)
        Me.lblLine02.TabIndex = 342
        Me.lblLine02.Text = "a"
        '
        'lblDebtorForm40
        '
        Me.lblDebtorForm40.AutoSize = True
        Me.lblDebtorForm40.BackColor = System.Drawing.Color.Transparent
        Me.lblDebtorForm40.Location = New System.Drawing.Point(542, 194)
        Me.lblDebtorForm40.Name = "lblDebtorForm40"
        Me.lblDebtorForm40.Size = New System.Drawing.Size(35, 13)
        Me.lblDebtorForm40.TabIndex = 341
        Me.lblDebtorForm40.Text = "State:"
        '
        'lblDebtorForm39
        '
        Me.lblDebtorForm39.AutoSize = True
        Me.lblDebtorForm39.BackColor = System.Drawing.Color.Transparent
        Me.lblDebtorForm39.Location = New System.Drawing.Point(709, 203)
        Me.lblDebtorForm39.Name = "lblDebtorForm39"
        Me.lblDebtorForm39.Size = New System.Drawing.Size(106, 13)
        Me.lblDebtorForm39.TabIndex = 340
        Me.lblDebtorForm39.Text = "County of Residence"
        '
        'lblDebtorForm31
        '
        Me.lblDebtorForm31.AutoSize = True
        Me.lblDebtorForm31.BackColor = System.Drawing.Color.Transparent
        Me.lblDebtorForm31.Location = New System.Drawing.Point(10, 161)
        Me.lblDebtorForm31.Name = "lblDebtorForm31"
        Me.lblDebtorForm31.Size = New System.Drawing.Size(48, 13)
        Me.lblDebtorForm31.TabIndex = 339
        Me.lblDebtorForm31.Text = "Address:"
        '
        'lblDebtorForm32
        '
        Me.lblDebtorForm32.AutoSize = True
        Me.lblDebtorForm32.BackColor = System.Drawing.Color.Transparent
        Me.lblDebtorForm32.Location = New System.Drawing.Point(317, 161)
        Me.lblDebtorForm32.Name = "lblDebtorForm32"
        Me.lblDebtorForm32.Size = New System.Drawing.Size(27, 13)
        Me.lblDebtorForm32.TabIndex = 338
        Me.lblDebtorForm32.Text = "City:"
        '
        'lblDebtorForm34
        '
        Me.lblDebtorForm34.AutoSize = True
        Me.lblDebtorForm34.BackColor = System.Drawing.Color.Transparent
        Me.lblDebtorForm34.Location = New System.Drawing.Point(556, 161)
        Me.lblDebtorForm34.Name = "lblDebtorForm34"
        Me.lblDebtorForm34.Size = New System.Drawing.Size(25, 13)
        Me.lblDebtorForm34.TabIndex = 337
        Me.lblDebtorForm34.Text = "Zip:"
        '
        'lblDebtorForm38
        '
        Me.lblDebtorForm38.AutoSize = True
        Me.lblDebtorForm38.BackColor = System.Drawing.Color.Transparent
        Me.lblDebtorForm38.Location = New System.Drawing.Point(6, 194)
        Me.lblDebtorForm38.Name = "lblDebtorForm38"
        Me.lblDebtorForm38.Size = New System.Drawing.Size(77, 13)
        Me.lblDebtorForm38.TabIndex = 336
        Me.lblDebtorForm38.Text = "Spouse Name:"
        '
        'lblDebtorForm36
        '
        Me.lblDebtorForm36.AutoSize = True
        Me.lblDebtorForm36.BackColor = System.Drawing.Color.Transparent
        Me.lblDebtorForm36.Location = New System.Drawing.Point(519, 161)
        Me.lblDebtorForm36.Name = "lblDebtorForm36"
        Me.lblDebtorForm36.Size = New System.Drawing.Size(35, 13)
        Me.lblDebtorForm36.TabIndex = 335
        Me.lblDebtorForm36.Text = "State:"
        '
        'lblDebtorForm37
        '
        Me.lblDebtorForm37.AutoSize = True
        Me.lblDebtorForm37.BackColor = System.Drawing.Color.Transparent
        Me.lblDebtorForm37.Location = New System.Drawing.Point(10, 228)
        Me.lblDebtorForm37.Name = "lblDebtorForm37"
        Me.lblDebtorForm37.Size = New System.Drawing.Size(31, 13)
        Me.lblDebtorForm37.TabIndex = 334
        Me.lblDebtorForm37.Text = "AKA:"
        '
        'lblDebtorForm33
        '
        Me.lblDebtorForm33.AutoSize = True
        Me.lblDebtorForm33.BackColor = System.Drawing.Color.Transparent
        Me.lblDebtorForm33.Location = New System.Drawing.Point(628, 161)
        Me.lblDebtorForm33.Name = "lblDebtorForm33"
        Me.lblDebtorForm33.Size = New System.Drawing.Size(74, 13)
        Me.lblDebtorForm33.TabIndex = 333
        Me.lblDebtorForm33.Text = "Address Date:"
        '
        'lblDebtorForm35
        '
        Me.lblDebtorForm35.BackColor = System.Drawing.Color.Transparent
        Me.lblDebtorForm35.Location = New System.Drawing.Point(421, 61)
        Me.lblDebtorForm35.Name = "lblDebtorForm35"
        Me.lblDebtorForm35.Size = New System.Drawing.Size(121, 13)
        Me.lblDebtorForm35.TabIndex = 332
        Me.lblDebtorForm35.Text = "Need Address Verified:"
        Me.lblDebtorForm35.Visible = False
        '
        'lblDebtorForm41
        '
        Me.lblDebtorForm41.Location = New System.Drawing.Point(5, 16)
        Me.lblDebtorForm41.Name = "lblDebtorForm41"
        Me.lblDebtorForm41.Size = New System.Drawing.Size(143, 13)
        Me.lblDebtorForm41.TabIndex = 331
        Me.lblDebtorForm41.Text = "Possible / Actual Asset:"
        Me.lblDebtorForm41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDebtorForm30
        '
        Me.lblDebtorForm30.Location = New System.Drawing.Point(787, 16)
        Me.lblDebtorForm30.Name = "lblDebtorForm30"
        Me.lblDebtorForm30.Size = New System.Drawing.Size(35, 13)
        Me.lblDebtorForm30.TabIndex = 330
        Me.lblDebtorForm30.Text = "Date"
        '
        'lblDebtorForm27
        '
        Me.lblDebtorForm27.AutoSize = True
        Me.lblDebtorForm27.Location = New System.Drawing.Point(4, 111)
        Me.lblDebtorForm27.Name = "lblDebtorForm27"
        Me.lblDebtorForm27.Size = New System.Drawing.Size(118, 13)
        Me.lblDebtorForm27.TabIndex = 327
        Me.lblDebtorForm27.Text = "Possible / Actual Bank:"
        '
        'lblDebtorForm26
        '
        Me.lblDebtorForm26.AutoSize = True
        Me.lblDebtorForm26.Location = New System.Drawing.Point(302, 111)
        Me.lblDebtorForm26.Name = "lblDebtorForm26"
        Me.lblDebtorForm26.Size = New System.Drawing.Size(76, 13)
        Me.lblDebtorForm26.TabIndex = 326
        Me.lblDebtorForm26.Text = "Bank Address:"
        '
        'lblDebtorForm25
        '
        Me.lblDebtorForm25.AutoSize = True
        Me.lblDebtorForm25.Location = New System.Drawing.Point(623, 111)
        Me.lblDebtorForm25.Name = "lblDebtorForm25"
        Me.lblDebtorForm25.Size = New System.Drawing.Size(57, 13)
        Me.lblDebtorForm25.TabIndex = 325
        Me.lblDebtorForm25.Text = "Routing #:"
        '
        'lblDebtorForm24
        '
        Me.lblDebtorForm24.AutoSize = True
        Me.lblDebtorForm24.Location = New System.Drawing.Point(259, 34)
        Me.lblDebtorForm24.Name = "lblDebtorForm24"
        Me.lblDebtorForm24.Size = New System.Drawing.Size(94, 13)
        Me.lblDebtorForm24.TabIndex = 324
        Me.lblDebtorForm24.Text = "Employer Address:"
        '
        'lblDebtorForm23
        '
        Me.lblDebtorForm23.AutoSize = True
        Me.lblDebtorForm23.Location = New System.Drawing.Point(6, 34)
        Me.lblDebtorForm23.Name = "lblDebtorForm23"
        Me.lblDebtorForm23.Size = New System.Drawing.Size(136, 13)
        Me.lblDebtorForm23.TabIndex = 323
        Me.lblDebtorForm23.Text = "Possible / Actual Employer:"
        '
        'lblDebtorForm22
        '
        Me.lblDebtorForm22.AutoSize = True
        Me.lblDebtorForm22.BackColor = System.Drawing.Color.Transparent
        Me.lblDebtorForm22.Location = New System.Drawing.Point(10, 121)
        Me.lblDebtorForm22.Name = "lblDebtorForm22"
        Me.lblDebtorForm22.Size = New System.Drawing.Size(110, 13)
        Me.lblDebtorForm22.TabIndex = 322
        Me.lblDebtorForm22.Text = "Last Name/Company:"
        '
        'lblDebtorForm21
        '
        Me.lblDebtorForm21.AutoSize = True
        Me.lblDebtorForm21.BackColor = System.Drawing.Color.Transparent
        Me.lblDebtorForm21.Location = New System.Drawing.Point(204, 121)
        Me.lblDebtorForm21.Name = "lblDebtorForm21"
        Me.lblDebtorForm21.Size = New System.Drawing.Size(102, 13)
        Me.lblDebtorForm21.TabIndex = 321
        Me.lblDebtorForm21.Text = "First / Middle Name:"
        '
        'lblDebtorForm20
        '
        Me.lblDebtorForm20.AutoSize = True
        Me.lblDebtorForm20.BackColor = System.Drawing.Color.Transparent
        Me.lblDebtorForm20.Location = New System.Drawing.Point(242, 194)
        Me.lblDebtorForm20.Name = "lblDebtorForm20"
        Me.lblDebtorForm20.Size = New System.Drawing.Size(72, 13)
        Me.lblDebtorForm20.TabIndex = 320
        Me.lblDebtorForm20.Text = "Spouse DOB:"
        '
        'lblDebtorForm19
        '
        Me.lblDebtorForm19.AutoSize = True
        Me.lblDebtorForm19.BackColor = System.Drawing.Color.Transparent
        Me.lblDebtorForm19.Location = New System.Drawing.Point(323, 194)
        Me.lblDebtorForm19.Name = "lblDebtorForm19"
        Me.lblDebtorForm19.Size = New System.Drawing.Size(71, 13)
        Me.lblDebtorForm19.TabIndex = 319
        Me.lblDebtorForm19.Text = "Spouse SSN:"
        '
        'lblDebtorForm18
        '
        Me.lblDebtorForm18.AutoSize = True
        Me.lblDebtorForm18.BackColor = System.Drawing.Color.Transparent
        Me.lblDebtorForm18.Location = New System.Drawing.Point(407, 194)
        Me.lblDebtorForm18.Name = "lblDebtorForm18"
        Me.lblDebtorForm18.Size = New System.Drawing.Size(63, 13)
        Me.lblDebtorForm18.TabIndex = 318
        Me.lblDebtorForm18.Text = "Spouse DL:"
        '
        'lblDebtorForm17
        '
        Me.lblDebtorForm17.AutoSize = True
        Me.lblDebtorForm17.BackColor = System.Drawing.Color.Transparent
        Me.lblDebtorForm17.Location = New System.Drawing.Point(365, 121)
        Me.lblDebtorForm17.Name = "lblDebtorForm17"
        Me.lblDebtorForm17.Size = New System.Drawing.Size(74, 13)
        Me.lblDebtorForm17.TabIndex = 317
        Me.lblDebtorForm17.Text = "Mailing Name:"
        '
        'lblDebtorForm16
        '
        Me.lblDebtorForm16.AutoSize = True
        Me.lblDebtorForm16.BackColor = System.Drawing.Color.Transparent
        Me.lblDebtorForm16.Location = New System.Drawing.Point(596, 121)
        Me.lblDebtorForm16.Name = "lblDebtorForm16"
        Me.lblDebtorForm16.Size = New System.Drawing.Size(45, 13)
        Me.lblDebtorForm16.TabIndex = 316
        Me.lblDebtorForm16.Text = "Gender:"
        '
        'lblDebtorForm15
        '
        Me.lblDebtorForm15.Location = New System.Drawing.Point(834, 72)
        Me.lblDebtorForm15.Name = "lblDebtorForm15"
        Me.lblDebtorForm15.Size = New System.Drawing.Size(80, 13)
        Me.lblDebtorForm15.TabIndex = 315
        Me.lblDebtorForm15.Text = "Bank 1 Date:"
        Me.lblDebtorForm15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblDebtorForm14
        '
        Me.lblDebtorForm14.AutoSize = True
        Me.lblDebtorForm14.Location = New System.Drawing.Point(724, 34)
        Me.lblDebtorForm14.Name = "lblDebtorForm14"
        Me.lblDebtorForm14.Size = New System.Drawing.Size(78, 13)
        Me.lblDebtorForm14.TabIndex = 314
        Me.lblDebtorForm14.Text = "Contact Name:"
        '
        'lblDebtorForm13
        '
        Me.lblDebtorForm13.AutoSize = True
        Me.lblDebtorForm13.BackColor = System.Drawing.Color.Transparent
        Me.lblDebtorForm13.Location = New System.Drawing.Point(683, 81)
        Me.lblDebtorForm13.Name = "lblDebtorForm13"
        Me.lblDebtorForm13.Size = New System.Drawing.Size(73, 13)
        Me.lblDebtorForm13.TabIndex = 313
        Me.lblDebtorForm13.Text = "Phone2 Date:"
        '
        'lblDebtorForm12
        '
        Me.lblDebtorForm12.AutoSize = True
        Me.lblDebtorForm12.BackColor = System.Drawing.Color.Transparent
        Me.lblDebtorForm12.Location = New System.Drawing.Point(588, 81)
        Me.lblDebtorForm12.Name = "lblDebtorForm12"
        Me.lblDebtorForm12.Size = New System.Drawing.Size(47, 13)
        Me.lblDebtorForm12.TabIndex = 312
        Me.lblDebtorForm12.Text = "Phone2:"
        '
        'lblDebtorForm11
        '
        Me.lblDebtorForm11.AutoSize = True
        Me.lblDebtorForm11.BackColor = System.Drawing.Color.Transparent
        Me.lblDebtorForm11.Location = New System.Drawing.Point(482, 81)
        Me.lblDebtorForm11.Name = "lblDebtorForm11"
        Me.lblDebtorForm11.Size = New System.Drawing.Size(73, 13)
        Me.lblDebtorForm11.TabIndex = 311
        Me.lblDebtorForm11.Text = "Phone1 Date:"
        '
        'lblDebtorForm10
        '
        Me.lblDebtorForm10.AutoSize = True
        Me.lblDebtorForm10.BackColor = System.Drawing.Color.Transparent
        Me.lblDebtorForm10.Location = New System.Drawing.Point(395, 81)
        Me.lblDebtorForm10.Name = "lblDebtorForm10"
        Me.lblDebtorForm10.Size = New System.Drawing.Size(47, 13)
        Me.lblDebtorForm10.TabIndex = 310
        Me.lblDebtorForm10.Text = "Phone1:"
        '
        'lblDebtorForm7
        '
        Me.lblDebtorForm7.AutoSize = True
        Me.lblDebtorForm7.Location = New System.Drawing.Point(627, 34)
        Me.lblDebtorForm7.Name = "lblDebtorForm7"
        Me.lblDebtorForm7.Size = New System.Drawing.Size(87, 13)
        Me.lblDebtorForm7.TabIndex = 309
        Me.lblDebtorForm7.Text = "Employer Phone:"
        '
        'lblDebtorForm6
        '
        Me.lblDebtorForm6.AutoSize = True
        Me.lblDebtorForm6.BackColor = System.Drawing.Color.Transparent
        Me.lblDebtorForm6.Location = New System.Drawing.Point(654, 121)
        Me.lblDebtorForm6.Name = "lblDebtorForm6"
        Me.lblDebtorForm6.Size = New System.Drawing.Size(35, 13)
        Me.lblDebtorForm6.TabIndex = 308
        Me.lblDebtorForm6.Text = "Email:"
        '
        'lblDebtorForm5
        '
        Me.lblDebtorForm5.AutoSize = True
        Me.lblDebtorForm5.BackColor = System.Drawing.Color.Transparent
        Me.lblDebtorForm5.Location = New System.Drawing.Point(94, 81)
        Me.lblDebtorForm5.Name = "lblDebtorForm5"
        Me.lblDebtorForm5.Size = New System.Drawing.Size(33, 13)
        Me.lblDebtorForm5.TabIndex = 307
        Me.lblDebtorForm5.Text = "DOB:"
        '
        'lblDebtorForm3
        '
        Me.lblDebtorForm3.AutoSize = True
        Me.lblDebtorForm3.BackColor = System.Drawing.Color.Transparent
        Me.lblDebtorForm3.Location = New System.Drawing.Point(354, 81)
        Me.lblDebtorForm3.Name = "lblDebtorForm3"
        Me.lblDebtorForm3.Size = New System.Drawing.Size(35, 13)
        Me.lblDebtorForm3.TabIndex = 305
        Me.lblDebtorForm3.Text = "State:"
        '
        'lblDebtorForm2
        '
        Me.lblDebtorForm2.AutoSize = True
        Me.lblDebtorForm2.BackColor = System.Drawing.Color.Transparent
        Me.lblDebtorForm2.Location = New System.Drawing.Point(216, 81)
        Me.lblDebtorForm2.Name = "lblDebtorForm2"
        Me.lblDebtorForm2.Size = New System.Drawing.Size(31, 13)
        Me.lblDebtorForm2.TabIndex = 304
        Me.lblDebtorForm2.Text = "DL#:"
        '
        'lblDebtorForm1
        '
        Me.lblDebtorForm1.AutoSize = True
        Me.lblDebtorForm1.BackColor = System.Drawing.Color.Transparent
        Me.lblDebtorForm1.Location = New System.Drawing.Point(10, 81)
        Me.lblDebtorForm1.Name = "lblDebtorForm1"
        Me.lblDebtorForm1.Size = New System.Drawing.Size(32, 13)
        Me.lblDebtorForm1.TabIndex = 303
        Me.lblDebtorForm1.Text = "SSN:"
        '
        'txtSearch05_Date
        '
        Me.txtSearch05_Date.Location = New System.Drawing.Point(140, 85)
        Me.txtSearch05_Date.MaxLength = 10
        Me.txtSearch05_Date.Name = "txtSearch05_Date"
        Me.txtSearch05_Date.Size = New System.Drawing.Size(70, 20)
        Me.txtSearch05_Date.TabIndex = 302
        Me.txtSearch05_Date.TabStop = False
        Me.txtSearch05_Date.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSearch06_Date
        '
        Me.txtSearch06_Date.Location = New System.Drawing.Point(140, 135)
        Me.txtSearch06_Date.MaxLength = 10
        Me.txtSearch06_Date.Name = "txtSearch06_Date"
        Me.txtSearch06_Date.Size = New System.Drawing.Size(70, 20)
        Me.txtSearch06_Date.TabIndex = 301
        Me.txtSearch06_Date.TabStop = False
        Me.txtSearch06_Date.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSearch09_Date
        '
        Me.txtSearch09_Date.Location = New System.Drawing.Point(270, 85)
        Me.txtSearch09_Date.MaxLength = 10
        Me.txtSearch09_Date.Name = "txtSearch09_Date"
        Me.txtSearch09_Date.Size = New System.Drawing.Size(70, 20)
        Me.txtSearch09_Date.TabIndex = 300
        Me.txtSearch09_Date.TabStop = False
        Me.txtSearch09_Date.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSearch08_Date
        '
        Me.txtSearch08_Date.Location = New System.Drawing.Point(140, 235)
        Me.txtSearch08_Date.MaxLength = 10
        Me.txtSearch08_Date.Name = "txtSearch08_Date"
        Me.txtSearch08_Date.Size = New System.Drawing.Size(70, 20)
        Me.txtSearch08_Date.TabIndex = 299
        Me.txtSearch08_Date.TabStop = False
        Me.txtSearch08_Date.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSearch11_Date
        '
        Me.txtSearch11_Date.Location = New System.Drawing.Point(270, 185)
        Me.txtSearch11_Date.MaxLength = 10
        Me.txtSearch11_Date.Name = "txtSearch11_Date"
        Me.txtSearch11_Date.Size = New System.Drawing.Size(70, 20)
        Me.txtSearch11_Date.TabIndex = 298
        Me.txtSearch11_Date.TabStop = False
        Me.txtSearch11_Date.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSearch12_Date
        '
        Me.txtSearch12_Date.Location = New System.Drawing.Point(270, 235)
        Me.txtSearch12_Date.MaxLength = 10
        Me.txtSearch12_Date.Name = "txtSearch12_Date"
        Me.txtSearch12_Date.Size = New System.Drawing.Size(70, 20)
        Me.txtSearch12_Date.TabIndex = 297
        Me.txtSearch12_Date.TabStop = False
        Me.txtSearch12_Date.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBANKDATE1
        '
        Me.txtBANKDATE1.Location = New System.Drawing.Point(881, 87)
        Me.txtBANKDATE1.MaxLength = 10
        Me.txtBANKDATE1.Name = "txtBANKDATE1"
        Me.txtBANKDATE1.Size = New System.Drawing.Size(70, 20)
        Me.txtBANKDATE1.TabIndex = 37
        Me.txtBANKDATE1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtACCOUNT1
        '
        Me.txtACCOUNT1.Location = New System.Drawing.Point(729, 127)
        Me.txtACCOUNT1.MaxLength = 29
        Me.txtACCOUNT1.Name = "txtACCOUNT1"
        Me.txtACCOUNT1.Size = New System.Drawing.Size(103, 20)
        Me.txtACCOUNT1.TabIndex = 36
        '
        'txtOther2
        '
        Me.txtOther2.Location = New System.Drawing.Point(148, 92)
        Me.txtOther2.MaxLength = 160
        Me.txtOther2.Name = "txtOther2"
        Me.txtOther2.Size = New System.Drawing.Size(560, 20)
        Me.txtOther2.TabIndex = 44
        '
        'txtOther1
        '
        Me.txtOther1.Location = New System.Drawing.Point(148, 66)
        Me.txtOther1.MaxLength = 160
        Me.txtOther1.Name = "txtOther1"
        Me.txtOther1.Size = New System.Drawing.Size(560, 20)
        Me.txtOther1.TabIndex = 42
        '
        'txtASSETSDATE
        '
        Me.txtASSETSDATE.Location = New System.Drawing.Point(714, 14)
        Me.txtASSETSDATE.MaxLength = 10
        Me.txtASSETSDATE.Name = "txtASSETSDATE"
        Me.txtASSETSDATE.Size = New System.Drawing.Size(70, 20)
        Me.txtASSETSDATE.TabIndex = 39
        Me.txtASSETSDATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSearch03_Date
        '
        Me.txtSearch03_Date.Location = New System.Drawing.Point(10, 185)
        Me.txtSearch03_Date.MaxLength = 10
        Me.txtSearch03_Date.Name = "txtSearch03_Date"
        Me.txtSearch03_Date.Size = New System.Drawing.Size(70, 20)
        Me.txtSearch03_Date.TabIndex = 296
        Me.txtSearch03_Date.TabStop = False
        Me.txtSearch03_Date.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAssets
        '
        Me.txtAssets.AcceptsReturn = True
        Me.txtAssets.Location = New System.Drawing.Point(148, 14)
        Me.txtAssets.MaxLength = 160
        Me.txtAssets.Name = "txtAssets"
        Me.txtAssets.Size = New System.Drawing.Size(560, 20)
        Me.txtAssets.TabIndex = 38
        '
        'txtROUTINGNUMBER1
        '
        Me.txtROUTINGNUMBER1.Location = New System.Drawing.Point(623, 127)
        Me.txtROUTINGNUMBER1.MaxLength = 15
        Me.txtROUTINGNUMBER1.Name = "txtROUTINGNUMBER1"
        Me.txtROUTINGNUMBER1.Size = New System.Drawing.Size(102, 20)
        Me.txtROUTINGNUMBER1.TabIndex = 35
        '
        'txtSearch13_Date
        '
        Me.txtSearch13_Date.Location = New System.Drawing.Point(400, 85)
        Me.txtSearch13_Date.MaxLength = 10
        Me.txtSearch13_Date.Name = "txtSearch13_Date"
        Me.txtSearch13_Date.Size = New System.Drawing.Size(70, 20)
        Me.txtSearch13_Date.TabIndex = 295
        Me.txtSearch13_Date.TabStop = False
        Me.txtSearch13_Date.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSearch10_Date
        '
        Me.txtSearch10_Date.Location = New System.Drawing.Point(270, 135)
        Me.txtSearch10_Date.MaxLength = 10
        Me.txtSearch10_Date.Name = "txtSearch10_Date"
        Me.txtSearch10_Date.Size = New System.Drawing.Size(70, 20)
        Me.txtSearch10_Date.TabIndex = 294
        Me.txtSearch10_Date.TabStop = False
        Me.txtSearch10_Date.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSearch14_Date
        '
        Me.txtSearch14_Date.Location = New System.Drawing.Point(400, 135)
        Me.txtSearch14_Date.MaxLength = 10
        Me.txtSearch14_Date.Name = "txtSearch14_Date"
        Me.txtSearch14_Date.Size = New System.Drawing.Size(70, 20)
        Me.txtSearch14_Date.TabIndex = 293
        Me.txtSearch14_Date.TabStop = False
        Me.txtSearch14_Date.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSearch07_Date
        '
        Me.txtSearch07_Date.Location = New System.Drawing.Point(140, 185)
        Me.txtSearch07_Date.MaxLength = 10
        Me.txtSearch07_Date.Name = "txtSearch07_Date"
        Me.txtSearch07_Date.Size = New System.Drawing.Size(70, 20)
        Me.txtSearch07_Date.TabIndex = 292
        Me.txtSearch07_Date.TabStop = False
        Me.txtSearch07_Date.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSearch04_Date
        '
        Me.txtSearch04_Date.Location = New System.Drawing.Point(10, 235)
        Me.txtSearch04_Date.MaxLength = 10
        Me.txtSearch04_Date.Name = "txtSearch04_Date"
        Me.txtSearch04_Date.Size = New System.Drawing.Size(70, 20)
        Me.txtSearch04_Date.TabIndex = 291
        Me.txtSearch04_Date.TabStop = False
        Me.txtSearch04_Date.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSkiptrace_Date
        '
        Me.txtSkiptrace_Date.Location = New System.Drawing.Point(10, 85)
        Me.txtSkiptrace_Date.MaxLength = 10
        Me.txtSkiptrace_Date.Name = "txtSkiptrace_Date"
        Me.txtSkiptrace_Date.Size = New System.Drawing.Size(70, 20)
        Me.txtSkiptrace_Date.TabIndex = 290
        Me.txtSkiptrace_Date.TabStop = False
        Me.txtSkiptrace_Date.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSearch15_Date
        '
        Me.txtSearch15_Date.Location = New System.Drawing.Point(400, 185)
        Me.txtSearch15_Date.MaxLength = 10
        Me.txtSearch15_Date.Name = "txtSearch15_Date"
        Me.txtSearch15_Date.Size = New System.Drawing.Size(70, 20)
        Me.txtSearch15_Date.TabIndex = 289
        Me.txtSearch15_Date.TabStop = False
        Me.txtSearch15_Date.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtD_LAST_NAME
        '
        Me.txtD_LAST_NAME.Location = New System.Drawing.Point(10, 138)
        Me.txtD_LAST_NAME.MaxLength = 50
        Me.txtD_LAST_NAME.Name = "txtD_LAST_NAME"
        Me.txtD_LAST_NAME.Size = New System.Drawing.Size(187, 20)
        Me.txtD_LAST_NAME.TabIndex = 9
        '
        'txtD_MAILNAME
        '
        Me.txtD_MAILNAME.Location = New System.Drawing.Point(365, 138)
        Me.txtD_MAILNAME.MaxLength = 50
        Me.txtD_MAILNAME.Name = "txtD_MAILNAME"
        Me.txtD_MAILNAME.Size = New System.Drawing.Size(225, 20)
        Me.txtD_MAILNAME.TabIndex = 11
        '
        'txtD_GENDER
        '
        Me.txtD_GENDER.Location = New System.Drawing.Point(607, 138)
        Me.txtD_GENDER.MaxLength = 1
        Me.txtD_GENDER.Name = "txtD_GENDER"
        Me.txtD_GENDER.Size = New System.Drawing.Size(20, 20)
        Me.txtD_GENDER.TabIndex = 12
        '
        'txtD_FIRST_NAME
        '
        Me.txtD_FIRST_NAME.Location = New System.Drawing.Point(204, 138)
        Me.txtD_FIRST_NAME.MaxLength = 50
        Me.txtD_FIRST_NAME.Name = "txtD_FIRST_NAME"
        Me.txtD_FIRST_NAME.Size = New System.Drawing.Size(152, 20)
        Me.txtD_FIRST_NAME.TabIndex = 10
        '
        'txtAKA
        '
        Me.txtAKA.Location = New System.Drawing.Point(10, 245)
        Me.txtAKA.MaxLength = 50
        Me.txtAKA.Name = "txtAKA"
        Me.txtAKA.Size = New System.Drawing.Size(270, 20)
        Me.txtAKA.TabIndex = 22
        '
        'txtD_SPOUSE_NAME
        '
        Me.txtD_SPOUSE_NAME.Location = New System.Drawing.Point(6, 211)
        Me.txtD_SPOUSE_NAME.MaxLength = 50
        Me.txtD_SPOUSE_NAME.Name = "txtD_SPOUSE_NAME"
        Me.txtD_SPOUSE_NAME.Size = New System.Drawing.Size(225, 20)
        Me.txtD_SPOUSE_NAME.TabIndex = 23
        '
        'txtD_SPOUSE_DOB
        '
        Me.txtD_SPOUSE_DOB.Location = New System.Drawing.Point(242, 211)
        Me.txtD_SPOUSE_DOB.MaxLength = 10
        Me.txtD_SPOUSE_DOB.Name = "txtD_SPOUSE_DOB"
        Me.txtD_SPOUSE_DOB.Size = New System.Drawing.Size(70, 20)
        Me.txtD_SPOUSE_DOB.TabIndex = 24
        Me.txtD_SPOUSE_DOB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtD_SPOUSE_SSN
        '
        Me.txtD_SPOUSE_SSN.Location = New System.Drawing.Point(323, 211)
        Me.txtD_SPOUSE_SSN.MaxLength = 11
        Me.txtD_SPOUSE_SSN.Name = "txtD_SPOUSE_SSN"
        Me.txtD_SPOUSE_SSN.Size = New System.Drawing.Size(73, 20)
        Me.txtD_SPOUSE_SSN.TabIndex = 25
        '
        'txtEContact_Name
        '
        Me.txtEContact_Name.Location = New System.Drawing.Point(724, 50)
        Me.txtEContact_Name.MaxLength = 35
        Me.txtEContact_Name.Name = "txtEContact_Name"
        Me.txtEContact_Name.ReadOnly = True
        Me.txtEContact_Name.Size = New System.Drawing.Size(153, 20)
        Me.txtEContact_Name.TabIndex = 31
        '
        'txtEPHONE
        '
        Me.txtEPHONE.Location = New System.Drawing.Point(627, 50)
        Me.txtEPHONE.MaxLength = 25
        Me.txtEPHONE.Name = "txtEPHONE"
        Me.txtEPHONE.ReadOnly = True
        Me.txtEPHONE.Size = New System.Drawing.Size(92, 20)
        Me.txtEPHONE.TabIndex = 30
        '
        'txtEADDRESS
        '
        Me.txtEADDRESS.Location = New System.Drawing.Point(261, 50)
        Me.txtEADDRESS.MaxLength = 54
        Me.txtEADDRESS.Name = "txtEADDRESS"
        Me.txtEADDRESS.ReadOnly = True
        Me.txtEADDRESS.Size = New System.Drawing.Size(360, 20)
        Me.txtEADDRESS.TabIndex = 29
        '
        'txtD_DOB
        '
        Me.txtD_DOB.Location = New System.Drawing.Point(94, 98)
        Me.txtD_DOB.MaxLength = 10
        Me.txtD_DOB.Name = "txtD_DOB"
        Me.txtD_DOB.Size = New System.Drawing.Size(70, 20)
        Me.txtD_DOB.TabIndex = 2
        Me.txtD_DOB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtD_PHONE1
        '
        Me.txtD_PHONE1.Location = New System.Drawing.Point(395, 98)
        Me.txtD_PHONE1.MaxLength = 17
        Me.txtD_PHONE1.Name = "txtD_PHONE1"
        Me.txtD_PHONE1.Size = New System.Drawing.Size(81, 20)
        Me.txtD_PHONE1.TabIndex = 5
        '
        'txtPhone1Date
        '
        Me.txtPhone1Date.Location = New System.Drawing.Point(482, 98)
        Me.txtPhone1Date.MaxLength = 10
        Me.txtPhone1Date.Name = "txtPhone1Date"
        Me.txtPhone1Date.Size = New System.Drawing.Size(70, 20)
        Me.txtPhone1Date.TabIndex = 6
        Me.txtPhone1Date.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtD_PHONE2
        '
        Me.txtD_PHONE2.Location = New System.Drawing.Point(588, 98)
        Me.txtD_PHONE2.MaxLength = 17
        Me.txtD_PHONE2.Name = "txtD_PHONE2"
        Me.txtD_PHONE2.Size = New System.Drawing.Size(89, 20)
        Me.txtD_PHONE2.TabIndex = 7
        '
        'txtPhone2Date
        '
        Me.txtPhone2Date.Location = New System.Drawing.Point(683, 98)
        Me.txtPhone2Date.MaxLength = 10
        Me.txtPhone2Date.Name = "txtPhone2Date"
        Me.txtPhone2Date.Size = New System.Drawing.Size(70, 20)
        Me.txtPhone2Date.TabIndex = 8
        Me.txtPhone2Date.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtD_CITY
        '
        Me.txtD_CITY.Location = New System.Drawing.Point(317, 178)
        Me.txtD_CITY.MaxLength = 40
        Me.txtD_CITY.Name = "txtD_CITY"
        Me.txtD_CITY.Size = New System.Drawing.Size(200, 20)
        Me.txtD_CITY.TabIndex = 15
        '
        'txtD_ADDRESS
        '
        Me.txtD_ADDRESS.Location = New System.Drawing.Point(10, 178)
        Me.txtD_ADDRESS.MaxLength = 60
        Me.txtD_ADDRESS.Name = "txtD_ADDRESS"
        Me.txtD_ADDRESS.Size = New System.Drawing.Size(300, 20)
        Me.txtD_ADDRESS.TabIndex = 14
        '
        'txtD_State
        '
        Me.txtD_State.Location = New System.Drawing.Point(524, 178)
        Me.txtD_State.MaxLength = 2
        Me.txtD_State.Name = "txtD_State"
        Me.txtD_State.Size = New System.Drawing.Size(25, 20)
        Me.txtD_State.TabIndex = 16
        '
        'txtD_Zip
        '
        Me.txtD_Zip.Location = New System.Drawing.Point(556, 178)
        Me.txtD_Zip.MaxLength = 10
        Me.txtD_Zip.Name = "txtD_Zip"
        Me.txtD_Zip.Size = New System.Drawing.Size(65, 20)
        Me.txtD_Zip.TabIndex = 17
        '
        'txtAddress_Date
        '
        Me.txtAddress_Date.Location = New System.Drawing.Point(628, 178)
        Me.txtAddress_Date.MaxLength = 10
        Me.txtAddress_Date.Name = "txtAddress_Date"
        Me.txtAddress_Date.Size = New System.Drawing.Size(70, 20)
        Me.txtAddress_Date.TabIndex = 18
        Me.txtAddress_Date.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtD_DL_STATE
        '
        Me.txtD_DL_STATE.Location = New System.Drawing.Point(354, 98)
        Me.txtD_DL_STATE.MaxLength = 2
        Me.txtD_DL_STATE.Name = "txtD_DL_STATE"
        Me.txtD_DL_STATE.Size = New System.Drawing.Size(25, 20)
        Me.txtD_DL_STATE.TabIndex = 4
        '
        'txtAddress_Verified_Date
        '
        Me.txtAddress_Verified_Date.Location = New System.Drawing.Point(544, 57)
        Me.txtAddress_Verified_Date.MaxLength = 10
        Me.txtAddress_Verified_Date.Name = "txtAddress_Verified_Date"
        Me.txtAddress_Verified_Date.Size = New System.Drawing.Size(65, 20)
        Me.txtAddress_Verified_Date.TabIndex = 18
        Me.txtAddress_Verified_Date.Visible = False
        '
        'txtD_EMAIL
        '
        Me.txtD_EMAIL.Location = New System.Drawing.Point(654, 138)
        Me.txtD_EMAIL.MaxLength = 75
        Me.txtD_EMAIL.Name = "txtD_EMAIL"
        Me.txtD_EMAIL.Size = New System.Drawing.Size(160, 20)
        Me.txtD_EMAIL.TabIndex = 13
        '
        'txtCountyResidence
        '
        Me.txtCountyResidence.Location = New System.Drawing.Point(614, 201)
        Me.txtCountyResidence.MaxLength = 20
        Me.txtCountyResidence.Name = "txtCountyResidence"
        Me.txtCountyResidence.Size = New System.Drawing.Size(89, 20)
        Me.txtCountyResidence.TabIndex = 21
        '
        'txtLandlor_Date
        '
        Me.txtLandlor_Date.Location = New System.Drawing.Point(532, 201)
        Me.txtLandlor_Date.MaxLength = 10
        Me.txtLandlor_Date.Name = "txtLandlor_Date"
        Me.txtLandlor_Date.Size = New System.Drawing.Size(70, 20)
        Me.txtLandlor_Date.TabIndex = 20
        Me.txtLandlor_Date.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLandlor
        '
        Me.txtLandlor.Location = New System.Drawing.Point(102, 201)
        Me.txtLandlor.MaxLength = 75
        Me.txtLandlor.Name = "txtLandlor"
        Me.txtLandlor.Size = New System.Drawing.Size(385, 20)
        Me.txtLandlor.TabIndex = 19
        '
        'txtD_DL
        '
        Me.txtD_DL.Location = New System.Drawing.Point(216, 98)
        Me.txtD_DL.MaxLength = 19
        Me.txtD_DL.Name = "txtD_DL"
        Me.txtD_DL.Size = New System.Drawing.Size(129, 20)
        Me.txtD_DL.TabIndex = 3
        '
        'txtSearch02_Date
        '
        Me.txtSearch02_Date.Location = New System.Drawing.Point(10, 135)
        Me.txtSearch02_Date.MaxLength = 10
        Me.txtSearch02_Date.Name = "txtSearch02_Date"
        Me.txtSearch02_Date.Size = New System.Drawing.Size(70, 20)
        Me.txtSearch02_Date.TabIndex = 288
        Me.txtSearch02_Date.TabStop = False
        Me.txtSearch02_Date.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtD_SSN
        '
        Me.txtD_SSN.Location = New System.Drawing.Point(10, 98)
        Me.txtD_SSN.MaxLength = 11
        Me.txtD_SSN.Name = "txtD_SSN"
        Me.txtD_SSN.Size = New System.Drawing.Size(73, 20)
        Me.txtD_SSN.TabIndex = 1
        '
        'cmdCancel
        '
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(860, 64)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(140, 45)
        Me.cmdCancel.TabIndex = 44
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'lstDebtorMainList
        '
        Me.lstDebtorMainList.BackColor = System.Drawing.SystemColors.Window
        Me.lstDebtorMainList.Cursor = System.Windows.Forms.Cursors.Default
        Me.lstDebtorMainList.Font = New System.Drawing.Font("Courier New", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstDebtorMainList.ForeColor = System.Drawing.SystemColors.WindowText
        Me.lstDebtorMainList.ItemHeight = 14
        Me.lstDebtorMainList.Location = New System.Drawing.Point(295, 598)
        Me.lstDebtorMainList.Name = "lstDebtorMainList"
        Me.lstDebtorMainList.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lstDebtorMainList.Size = New System.Drawing.Size(405, 60)
        Me.lstDebtorMainList.Sorted = True
        Me.lstDebtorMainList.TabIndex = 285
        Me.lstDebtorMainList.TabStop = False
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSave.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSave.Font = New System.Drawing.Font("Arial", 23.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSave.Location = New System.Drawing.Point(860, 10)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSave.Size = New System.Drawing.Size(140, 45)
        Me.cmdSave.TabIndex = 43
        Me.cmdSave.Text = "Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'lblDebtorFormListHeader
        '
        Me.lblDebtorFormListHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblDebtorFormListHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDebtorFormListHeader.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDebtorFormListHeader.ForeColor = System.Drawing.Color.Red
        Me.lblDebtorFormListHeader.Location = New System.Drawing.Point(33, 623)
        Me.lblDebtorFormListHeader.Name = "lblDebtorFormListHeader"
        Me.lblDebtorFormListHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDebtorFormListHeader.Size = New System.Drawing.Size(256, 33)
        Me.lblDebtorFormListHeader.TabIndex = 286
        Me.lblDebtorFormListHeader.Text = "All Accounts for this Debtor:"
        Me.lblDebtorFormListHeader.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtENAME
        '
        Me.txtENAME.Location = New System.Drawing.Point(6, 50)
        Me.txtENAME.MaxLength = 50
        Me.txtENAME.Name = "txtENAME"
        Me.txtENAME.ReadOnly = True
        Me.txtENAME.Size = New System.Drawing.Size(249, 20)
        Me.txtENAME.TabIndex = 28
        '
        'txtBANKNAME1
        '
        Me.txtBANKNAME1.Location = New System.Drawing.Point(6, 127)
        Me.txtBANKNAME1.MaxLength = 50
        Me.txtBANKNAME1.Name = "txtBANKNAME1"
        Me.txtBANKNAME1.ReadOnly = True
        Me.txtBANKNAME1.Size = New System.Drawing.Size(292, 20)
        Me.txtBANKNAME1.TabIndex = 33
        '
        'txtD_SPOUSE_DL
        '
        Me.txtD_SPOUSE_DL.Location = New System.Drawing.Point(407, 211)
        Me.txtD_SPOUSE_DL.MaxLength = 19
        Me.txtD_SPOUSE_DL.Name = "txtD_SPOUSE_DL"
        Me.txtD_SPOUSE_DL.Size = New System.Drawing.Size(129, 20)
        Me.txtD_SPOUSE_DL.TabIndex = 26
        '
        'txtD_SPOUSE_DL_STATE
        '
        Me.txtD_SPOUSE_DL_STATE.Location = New System.Drawing.Point(545, 211)
        Me.txtD_SPOUSE_DL_STATE.MaxLength = 2
        Me.txtD_SPOUSE_DL_STATE.Name = "txtD_SPOUSE_DL_STATE"
        Me.txtD_SPOUSE_DL_STATE.Size = New System.Drawing.Size(25, 20)
        Me.txtD_SPOUSE_DL_STATE.TabIndex = 27
        '
        'chkDead_End
        '
        Me.chkDead_End.AutoSize = True
        Me.chkDead_End.BackColor = System.Drawing.Color.Transparent
        Me.chkDead_End.Location = New System.Drawing.Point(919, 125)
        Me.chkDead_End.Name = "chkDead_End"
        Me.chkDead_End.Size = New System.Drawing.Size(74, 17)
        Me.chkDead_End.TabIndex = 368
        Me.chkDead_End.TabStop = False
        Me.chkDead_End.Text = "Dead End"
        Me.chkDead_End.UseVisualStyleBackColor = False
        '
        'txtBADDRESS1
        '
        Me.txtBADDRESS1.Location = New System.Drawing.Point(302, 127)
        Me.txtBADDRESS1.MaxLength = 54
        Me.txtBADDRESS1.Name = "txtBADDRESS1"
        Me.txtBADDRESS1.ReadOnly = True
        Me.txtBADDRESS1.Size = New System.Drawing.Size(317, 20)
        Me.txtBADDRESS1.TabIndex = 34
        '
        'lblDebtorForm9
        '
        Me.lblDebtorForm9.AutoSize = True
        Me.lblDebtorForm9.Location = New System.Drawing.Point(729, 111)
        Me.lblDebtorForm9.Name = "lblDebtorForm9"
        Me.lblDebtorForm9.Size = New System.Drawing.Size(60, 13)
        Me.lblDebtorForm9.TabIndex = 370
        Me.lblDebtorForm9.Text = "Account #:"
        '
        'txtEDATE
        '
        Me.txtEDATE.Location = New System.Drawing.Point(881, 50)
        Me.txtEDATE.MaxLength = 10
        Me.txtEDATE.Name = "txtEDATE"
        Me.txtEDATE.Size = New System.Drawing.Size(70, 20)
        Me.txtEDATE.TabIndex = 32
        Me.txtEDATE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDebtorForm8
        '
        Me.lblDebtorForm8.AutoSize = True
        Me.lblDebtorForm8.Location = New System.Drawing.Point(881, 34)
        Me.lblDebtorForm8.Name = "lblDebtorForm8"
        Me.lblDebtorForm8.Size = New System.Drawing.Size(33, 13)
        Me.lblDebtorForm8.TabIndex = 372
        Me.lblDebtorForm8.Text = "Date:"
        '
        'TabControl1
        '
        Me.TabControl1.Appearance = System.Windows.Forms.TabAppearance.Buttons
        Me.TabControl1.Controls.Add(Me.TabNotes)
        Me.TabControl1.Controls.Add(Me.TabEmployment)
        Me.TabControl1.Controls.Add(Me.TabAssets)
        Me.TabControl1.Controls.Add(TabOwed)
        Me.TabControl1.Controls.Add(Me.TabUserDefined)
        Me.TabControl1.Controls.Add(Me.TabSearches)
        Me.TabControl1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabControl1.Location = New System.Drawing.Point(19, 282)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(967, 296)
        Me.TabControl1.TabIndex = 635
        Me.TabControl1.TabStop = False
        '
        'TabNotes
        '
        Me.TabNotes.BackColor = System.Drawing.Color.Transparent
        Me.TabNotes.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabNotes.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabNotes.Controls.Add(Me.cmdSubmit1)
        Me.TabNotes.Controls.Add(Me.Panel99)
        Me.TabNotes.Controls.Add(Me.cmdSpellCheck)
        Me.TabNotes.Controls.Add(Me.txtNewNotes)
        Me.TabNotes.Controls.Add(Me.txtDebtorRemarks)
        Me.TabNotes.Controls.Add(Me.lblAdmin)
        Me.TabNotes.Controls.Add(Me.Label590)
        Me.TabNotes.Controls.Add(Me.Label250)
        Me.TabNotes.Location = New System.Drawing.Point(4, 32)
        Me.TabNotes.Name = "TabNotes"
        Me.TabNotes.Size = New System.Drawing.Size(959, 260)
        Me.TabNotes.TabIndex = 2
        Me.TabNotes.Text = " Debtor Notes "
        Me.TabNotes.UseVisualStyleBackColor = True
        '
        'cmdSubmit1
        '
        Me.cmdSubmit1.Enabled = False
        Me.cmdSubmit1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSubmit1.Location = New System.Drawing.Point(142, 3)
        Me.cmdSubmit1.Name = "cmdSubmit1"
        Me.cmdSubmit1.Size = New System.Drawing.Size(128, 23)
        Me.cmdSubmit1.TabIndex = 1708
        Me.cmdSubmit1.Text = "Submit New Note"
        Me.cmdSubmit1.UseVisualStyleBackColor = True
        '
        'Panel99
        '
        Me.Panel99.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.Panel99.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel99.Controls.Add(Me.Label18)
        Me.Panel99.Location = New System.Drawing.Point(509, 31)
        Me.Panel99.Name = "Panel99"
        Me.Panel99.Size = New System.Drawing.Size(398, 156)
        Me.Panel99.TabIndex = 669
        Me.Panel99.Visible = False
        '
        'Label18
        '
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(5, 10)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(382, 136)
        Me.Label18.TabIndex = 0
        Me.Label18.Text = resources.GetString("Label18.Text")
        '
        'cmdSpellCheck
        '
        Me.cmdSpellCheck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSpellCheck.Location = New System.Drawing.Point(737, 2)
        Me.cmdSpellCheck.Name = "cmdSpellCheck"
        Me.cmdSpellCheck.Size = New System.Drawing.Size(170, 23)
        Me.cmdSpellCheck.TabIndex = 668
        Me.cmdSpellCheck.Text = "Spell Check New Note"
        Me.cmdSpellCheck.UseVisualStyleBackColor = True
        '
        'txtNewNotes
        '
        Me.txtNewNotes.AcceptsTab = True
        Me.txtNewNotes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNewNotes.Location = New System.Drawing.Point(1, 30)
        Me.txtNewNotes.Name = "txtNewNotes"
        Me.txtNewNotes.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtNewNotes.Size = New System.Drawing.Size(950, 85)
        Me.txtNewNotes.TabIndex = 667
        Me.txtNewNotes.TabStop = False
        Me.txtNewNotes.Text = ""
        '
        'txtDebtorRemarks
        '
        Me.txtDebtorRemarks.AcceptsTab = True
        Me.txtDebtorRemarks.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.txtDebtorRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDebtorRemarks.Location = New System.Drawing.Point(1, 122)
        Me.txtDebtorRemarks.Name = "txtDebtorRemarks"
        Me.txtDebtorRemarks.ReadOnly = True
        Me.txtDebtorRemarks.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.ForcedVertical
        Me.txtDebtorRemarks.Size = New System.Drawing.Size(950, 130)
        Me.txtDebtorRemarks.TabIndex = 666
        Me.txtDebtorRemarks.TabStop = False
        Me.txtDebtorRemarks.Text = ""
        '
        'lblAdmin
        '
        Me.lblAdmin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdmin.ForeColor = System.Drawing.Color.Red
        Me.lblAdmin.Location = New System.Drawing.Point(311, 5)
        Me.lblAdmin.Name = "lblAdmin"
        Me.lblAdmin.Size = New System.Drawing.Size(325, 13)
        Me.lblAdmin.TabIndex = 657
        Me.lblAdmin.Text = "Double Click on old notes to edit:"
        Me.lblAdmin.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblAdmin.Visible = False
        '
        'Label590
        '
        Me.Label590.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label590.Location = New System.Drawing.Point(1, 118)
        Me.Label590.Name = "Label590"
        Me.Label590.Size = New System.Drawing.Size(955, 3)
        Me.Label590.TabIndex = 656
        '
        'Label250
        '
        Me.Label250.AutoSize = True
        Me.Label250.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label250.ForeColor = System.Drawing.Color.Red
        Me.Label250.Location = New System.Drawing.Point(2, 5)
        Me.Label250.Name = "Label250"
        Me.Label250.Size = New System.Drawing.Size(67, 13)
        Me.Label250.TabIndex = 655
        Me.Label250.Text = "New Note:"
        Me.Label250.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'TabEmployment
        '
        Me.TabEmployment.BackColor = System.Drawing.Color.Transparent
        Me.TabEmployment.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabEmployment.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabEmployment.Controls.Add(Me.cmdNewEmployOrBank1)
        Me.TabEmployment.Controls.Add(Me.txtBankID2)
        Me.TabEmployment.Controls.Add(Me.txtBankID1)
        Me.TabEmployment.Controls.Add(Me.txtEmployID)
        Me.TabEmployment.Controls.Add(Me.txtBankPhone2)
        Me.TabEmployment.Controls.Add(Me.txtACCOUNT2)
        Me.TabEmployment.Controls.Add(Me.txtROUTINGNUMBER2)
        Me.TabEmployment.Controls.Add(Me.txtBADDRESS2)
        Me.TabEmployment.Controls.Add(Me.txtBANKNAME2)
        Me.TabEmployment.Controls.Add(Me.Label576)
        Me.TabEmployment.Controls.Add(Me.txtBANKDATE2)
        Me.TabEmployment.Controls.Add(Me.cboEmployer1)
        Me.TabEmployment.Controls.Add(Me.cboBank21)
        Me.TabEmployment.Controls.Add(Me.cboBank11)
        Me.TabEmployment.Controls.Add(Me.Label17)
        Me.TabEmployment.Controls.Add(Me.txtBankPhone1)
        Me.TabEmployment.Controls.Add(Me.Label27)
        Me.TabEmployment.Controls.Add(Me.txtEADDRESS)
        Me.TabEmployment.Controls.Add(Me.chkPossExecution)
        Me.TabEmployment.Controls.Add(Me.txtEPHONE)
        Me.TabEmployment.Controls.Add(Me.lblDebtorForm8)
        Me.TabEmployment.Controls.Add(Me.txtEContact_Name)
        Me.TabEmployment.Controls.Add(Me.txtEDATE)
        Me.TabEmployment.Controls.Add(Me.txtROUTINGNUMBER1)
        Me.TabEmployment.Controls.Add(Me.lblDebtorForm9)
        Me.TabEmployment.Controls.Add(Me.txtBADDRESS1)
        Me.TabEmployment.Controls.Add(Me.txtACCOUNT1)
        Me.TabEmployment.Controls.Add(Me.txtENAME)
        Me.TabEmployment.Controls.Add(Me.txtBANKDATE1)
        Me.TabEmployment.Controls.Add(Me.txtD_SPOUSE_DL)
        Me.TabEmployment.Controls.Add(Me.txtBANKNAME1)
        Me.TabEmployment.Controls.Add(Me.txtD_SPOUSE_DL_STATE)
        Me.TabEmployment.Controls.Add(Me.lblDebtorForm7)
        Me.TabEmployment.Controls.Add(Me.lblDebtorForm14)
        Me.TabEmployment.Controls.Add(Me.lblDebtorForm15)
        Me.TabEmployment.Controls.Add(Me.lblDebtorForm23)
        Me.TabEmployment.Controls.Add(Me.lblDebtorForm24)
        Me.TabEmployment.Controls.Add(Me.lblDebtorForm25)
        Me.TabEmployment.Controls.Add(Me.lblDebtorForm26)
        Me.TabEmployment.Controls.Add(Me.lblDebtorForm40)
        Me.TabEmployment.Controls.Add(Me.lblDebtorForm27)
        Me.TabEmployment.Controls.Add(Me.txtD_SPOUSE_NAME)
        Me.TabEmployment.Controls.Add(Me.txtD_SPOUSE_SSN)
        Me.TabEmployment.Controls.Add(Me.txtD_SPOUSE_DOB)
        Me.TabEmployment.Controls.Add(Me.lblDebtorForm18)
        Me.TabEmployment.Controls.Add(Me.lblDebtorForm38)
        Me.TabEmployment.Controls.Add(Me.lblDebtorForm19)
        Me.TabEmployment.Controls.Add(Me.lblDebtorForm20)
        Me.TabEmployment.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabEmployment.Location = New System.Drawing.Point(4, 32)
        Me.TabEmployment.Name = "TabEmployment"
        Me.TabEmployment.Padding = New System.Windows.Forms.Padding(3)
        Me.TabEmployment.Size = New System.Drawing.Size(959, 260)
        Me.TabEmployment.TabIndex = 0
        Me.TabEmployment.Text = " Employment / Banking / Spouse "
        Me.TabEmployment.UseVisualStyleBackColor = True
        '
        'cmdNewEmployOrBank1
        '
        Me.cmdNewEmployOrBank1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdNewEmployOrBank1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNewEmployOrBank1.Location = New System.Drawing.Point(436, 6)
        Me.cmdNewEmployOrBank1.Name = "cmdNewEmployOrBank1"
        Me.cmdNewEmployOrBank1.Size = New System.Drawing.Size(185, 28)
        Me.cmdNewEmployOrBank1.TabIndex = 1638
        Me.cmdNewEmployOrBank1.Text = "Create New Employer/Bank"
        Me.cmdNewEmployOrBank1.UseVisualStyleBackColor = True
        '
        'txtBankID2
        '
        Me.txtBankID2.Location = New System.Drawing.Point(522, 105)
        Me.txtBankID2.MaxLength = 10
        Me.txtBankID2.Name = "txtBankID2"
        Me.txtBankID2.Size = New System.Drawing.Size(65, 20)
        Me.txtBankID2.TabIndex = 1637
        Me.txtBankID2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBankID2.Visible = False
        '
        'txtBankID1
        '
        Me.txtBankID1.Location = New System.Drawing.Point(194, 105)
        Me.txtBankID1.MaxLength = 10
        Me.txtBankID1.Name = "txtBankID1"
        Me.txtBankID1.Size = New System.Drawing.Size(65, 20)
        Me.txtBankID1.TabIndex = 1636
        Me.txtBankID1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBankID1.Visible = False
        '
        'txtEmployID
        '
        Me.txtEmployID.Location = New System.Drawing.Point(679, 7)
        Me.txtEmployID.MaxLength = 10
        Me.txtEmployID.Name = "txtEmployID"
        Me.txtEmployID.Size = New System.Drawing.Size(65, 20)
        Me.txtEmployID.TabIndex = 1635
        Me.txtEmployID.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtEmployID.Visible = False
        '
        'txtBankPhone2
        '
        Me.txtBankPhone2.Location = New System.Drawing.Point(836, 148)
        Me.txtBankPhone2.MaxLength = 25
        Me.txtBankPhone2.Name = "txtBankPhone2"
        Me.txtBankPhone2.ReadOnly = True
        Me.txtBankPhone2.Size = New System.Drawing.Size(110, 20)
        Me.txtBankPhone2.TabIndex = 1633
        '
        'txtACCOUNT2
        '
        Me.txtACCOUNT2.Location = New System.Drawing.Point(729, 148)
        Me.txtACCOUNT2.MaxLength = 29
        Me.txtACCOUNT2.Name = "txtACCOUNT2"
        Me.txtACCOUNT2.Size = New System.Drawing.Size(103, 20)
        Me.txtACCOUNT2.TabIndex = 1632
        '
        'txtROUTINGNUMBER2
        '
        Me.txtROUTINGNUMBER2.Location = New System.Drawing.Point(623, 148)
        Me.txtROUTINGNUMBER2.MaxLength = 15
        Me.txtROUTINGNUMBER2.Name = "txtROUTINGNUMBER2"
        Me.txtROUTINGNUMBER2.Size = New System.Drawing.Size(102, 20)
        Me.txtROUTINGNUMBER2.TabIndex = 1631
        '
        'txtBADDRESS2
        '
        Me.txtBADDRESS2.Location = New System.Drawing.Point(302, 148)
        Me.txtBADDRESS2.MaxLength = 54
        Me.txtBADDRESS2.Name = "txtBADDRESS2"
        Me.txtBADDRESS2.ReadOnly = True
        Me.txtBADDRESS2.Size = New System.Drawing.Size(317, 20)
        Me.txtBADDRESS2.TabIndex = 1630
        '
        'txtBANKNAME2
        '
        Me.txtBANKNAME2.Location = New System.Drawing.Point(6, 148)
        Me.txtBANKNAME2.MaxLength = 50
        Me.txtBANKNAME2.Name = "txtBANKNAME2"
        Me.txtBANKNAME2.ReadOnly = True
        Me.txtBANKNAME2.Size = New System.Drawing.Size(292, 20)
        Me.txtBANKNAME2.TabIndex = 1629
        '
        'Label576
        '
        Me.Label576.Location = New System.Drawing.Point(771, 172)
        Me.Label576.Name = "Label576"
        Me.Label576.Size = New System.Drawing.Size(105, 13)
        Me.Label576.TabIndex = 1628
        Me.Label576.Text = "Bank 2 Date:"
        Me.Label576.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtBANKDATE2
        '
        Me.txtBANKDATE2.Enabled = False
        Me.txtBANKDATE2.Location = New System.Drawing.Point(881, 168)
        Me.txtBANKDATE2.MaxLength = 10
        Me.txtBANKDATE2.Name = "txtBANKDATE2"
        Me.txtBANKDATE2.Size = New System.Drawing.Size(70, 20)
        Me.txtBANKDATE2.TabIndex = 1627
        Me.txtBANKDATE2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboEmployer1
        '
        Me.cboEmployer1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEmployer1.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmployer1.FormattingEnabled = True
        Me.cboEmployer1.Location = New System.Drawing.Point(6, 5)
        Me.cboEmployer1.Name = "cboEmployer1"
        Me.cboEmployer1.Size = New System.Drawing.Size(332, 22)
        Me.cboEmployer1.Sorted = True
        Me.cboEmployer1.TabIndex = 1623
        Me.cboEmployer1.TabStop = False
        '
        'cboBank21
        '
        Me.cboBank21.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBank21.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBank21.FormattingEnabled = True
        Me.cboBank21.Location = New System.Drawing.Point(485, 82)
        Me.cboBank21.Name = "cboBank21"
        Me.cboBank21.Size = New System.Drawing.Size(332, 22)
        Me.cboBank21.Sorted = True
        Me.cboBank21.TabIndex = 1622
        Me.cboBank21.TabStop = False
        '
        'cboBank11
        '
        Me.cboBank11.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBank11.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBank11.FormattingEnabled = True
        Me.cboBank11.Location = New System.Drawing.Point(6, 82)
        Me.cboBank11.Name = "cboBank11"
        Me.cboBank11.Size = New System.Drawing.Size(332, 22)
        Me.cboBank11.Sorted = True
        Me.cboBank11.TabIndex = 1621
        Me.cboBank11.TabStop = False
        '
        'Label17
        '
        Me.Label17.Location = New System.Drawing.Point(348, 87)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(130, 13)
        Me.Label17.TabIndex = 1620
        Me.Label17.Text = "Bank #1  /  Bank #2"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtBankPhone1
        '
        Me.txtBankPhone1.Location = New System.Drawing.Point(836, 127)
        Me.txtBankPhone1.MaxLength = 25
        Me.txtBankPhone1.Name = "txtBankPhone1"
        Me.txtBankPhone1.ReadOnly = True
        Me.txtBankPhone1.Size = New System.Drawing.Size(110, 20)
        Me.txtBankPhone1.TabIndex = 37
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(836, 111)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(69, 13)
        Me.Label27.TabIndex = 663
        Me.Label27.Text = "Bank Phone:"
        '
        'chkPossExecution
        '
        Me.chkPossExecution.Location = New System.Drawing.Point(808, 7)
        Me.chkPossExecution.Name = "chkPossExecution"
        Me.chkPossExecution.Size = New System.Drawing.Size(138, 19)
        Me.chkPossExecution.TabIndex = 661
        Me.chkPossExecution.TabStop = False
        Me.chkPossExecution.Text = "Possible Execution"
        Me.chkPossExecution.UseVisualStyleBackColor = True
        Me.chkPossExecution.Visible = False
        '
        'TabAssets
        '
        Me.TabAssets.BackColor = System.Drawing.Color.Transparent
        Me.TabAssets.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabAssets.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabAssets.Controls.Add(Me.Label16)
        Me.TabAssets.Controls.Add(Me.Label14)
        Me.TabAssets.Controls.Add(Me.Label10)
        Me.TabAssets.Controls.Add(Me.Label9)
        Me.TabAssets.Controls.Add(Me.Label11)
        Me.TabAssets.Controls.Add(Me.Label12)
        Me.TabAssets.Controls.Add(Me.txtAssetDate2)
        Me.TabAssets.Controls.Add(Me.txtAsset2)
        Me.TabAssets.Controls.Add(Me.txtOther3)
        Me.TabAssets.Controls.Add(Me.txtOther4)
        Me.TabAssets.Controls.Add(Me.Label8)
        Me.TabAssets.Controls.Add(Me.txtOtherDate2)
        Me.TabAssets.Controls.Add(Me.Label7)
        Me.TabAssets.Controls.Add(Me.txtOtherDate3)
        Me.TabAssets.Controls.Add(Me.Label6)
        Me.TabAssets.Controls.Add(Me.txtOtherDate4)
        Me.TabAssets.Controls.Add(Me.Label5)
        Me.TabAssets.Controls.Add(Me.txtOtherDate1)
        Me.TabAssets.Controls.Add(Me.txtOther1)
        Me.TabAssets.Controls.Add(Me.lblDebtorForm41)
        Me.TabAssets.Controls.Add(Me.lblDebtorForm30)
        Me.TabAssets.Controls.Add(Me.txtOther2)
        Me.TabAssets.Controls.Add(Me.txtASSETSDATE)
        Me.TabAssets.Controls.Add(Me.txtAssets)
        Me.TabAssets.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabAssets.Location = New System.Drawing.Point(4, 32)
        Me.TabAssets.Name = "TabAssets"
        Me.TabAssets.Padding = New System.Windows.Forms.Padding(3)
        Me.TabAssets.Size = New System.Drawing.Size(959, 260)
        Me.TabAssets.TabIndex = 1
        Me.TabAssets.Text = " Assets "
        Me.TabAssets.UseVisualStyleBackColor = True
        '
        'Label16
        '
        Me.Label16.Location = New System.Drawing.Point(5, 68)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(143, 13)
        Me.Label16.TabIndex = 351
        Me.Label16.Text = "Possible / Actual Asset:"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label14
        '
        Me.Label14.Location = New System.Drawing.Point(5, 94)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(143, 13)
        Me.Label14.TabIndex = 350
        Me.Label14.Text = "Possible / Actual Asset:"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(5, 120)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(143, 13)
        Me.Label10.TabIndex = 349
        Me.Label10.Text = "Possible / Actual Asset:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(5, 146)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(143, 13)
        Me.Label9.TabIndex = 348
        Me.Label9.Text = "Possible / Actual Asset:"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(5, 42)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(143, 13)
        Me.Label11.TabIndex = 347
        Me.Label11.Text = "Possible / Actual Asset:"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(787, 42)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(35, 13)
        Me.Label12.TabIndex = 346
        Me.Label12.Text = "Date"
        '
        'txtAssetDate2
        '
        Me.txtAssetDate2.Location = New System.Drawing.Point(714, 40)
        Me.txtAssetDate2.MaxLength = 10
        Me.txtAssetDate2.Name = "txtAssetDate2"
        Me.txtAssetDate2.Size = New System.Drawing.Size(70, 20)
        Me.txtAssetDate2.TabIndex = 41
        Me.txtAssetDate2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAsset2
        '
        Me.txtAsset2.AcceptsReturn = True
        Me.txtAsset2.Location = New System.Drawing.Point(148, 40)
        Me.txtAsset2.MaxLength = 160
        Me.txtAsset2.Name = "txtAsset2"
        Me.txtAsset2.Size = New System.Drawing.Size(560, 20)
        Me.txtAsset2.TabIndex = 40
        '
        'txtOther3
        '
        Me.txtOther3.Location = New System.Drawing.Point(148, 118)
        Me.txtOther3.MaxLength = 160
        Me.txtOther3.Name = "txtOther3"
        Me.txtOther3.Size = New System.Drawing.Size(560, 20)
        Me.txtOther3.TabIndex = 46
        '
        'txtOther4
        '
        Me.txtOther4.Location = New System.Drawing.Point(148, 144)
        Me.txtOther4.MaxLength = 160
        Me.txtOther4.Name = "txtOther4"
        Me.txtOther4.Size = New System.Drawing.Size(560, 20)
        Me.txtOther4.TabIndex = 48
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(787, 94)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(35, 13)
        Me.Label8.TabIndex = 339
        Me.Label8.Text = "Date"
        '
        'txtOtherDate2
        '
        Me.txtOtherDate2.Location = New System.Drawing.Point(714, 92)
        Me.txtOtherDate2.MaxLength = 10
        Me.txtOtherDate2.Name = "txtOtherDate2"
        Me.txtOtherDate2.Size = New System.Drawing.Size(70, 20)
        Me.txtOtherDate2.TabIndex = 45
        Me.txtOtherDate2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(787, 120)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(35, 13)
        Me.Label7.TabIndex = 337
        Me.Label7.Text = "Date"
        '
        'txtOtherDate3
        '
        Me.txtOtherDate3.Location = New System.Drawing.Point(714, 118)
        Me.txtOtherDate3.MaxLength = 10
        Me.txtOtherDate3.Name = "txtOtherDate3"
        Me.txtOtherDate3.Size = New System.Drawing.Size(70, 20)
        Me.txtOtherDate3.TabIndex = 47
        Me.txtOtherDate3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(787, 146)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(35, 13)
        Me.Label6.TabIndex = 335
        Me.Label6.Text = "Date"
        '
        'txtOtherDate4
        '
        Me.txtOtherDate4.Location = New System.Drawing.Point(714, 144)
        Me.txtOtherDate4.MaxLength = 10
        Me.txtOtherDate4.Name = "txtOtherDate4"
        Me.txtOtherDate4.Size = New System.Drawing.Size(70, 20)
        Me.txtOtherDate4.TabIndex = 49
        Me.txtOtherDate4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(787, 68)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(35, 13)
        Me.Label5.TabIndex = 333
        Me.Label5.Text = "Date"
        '
        'txtOtherDate1
        '
        Me.txtOtherDate1.Location = New System.Drawing.Point(714, 66)
        Me.txtOtherDate1.MaxLength = 10
        Me.txtOtherDate1.Name = "txtOtherDate1"
        Me.txtOtherDate1.Size = New System.Drawing.Size(70, 20)
        Me.txtOtherDate1.TabIndex = 43
        Me.txtOtherDate1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabUserDefined
        '
        Me.TabUserDefined.BackColor = System.Drawing.Color.Transparent
        Me.TabUserDefined.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabUserDefined.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabUserDefined.Controls.Add(Me.Label13)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefinedD17)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefinedD18)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefinedD19)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefinedD110)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefinedD16)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefinedD17)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefinedD18)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefinedD19)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefinedD110)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefinedD16)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefinedD12)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefinedD13)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefinedD14)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefinedD15)
        Me.TabUserDefined.Controls.Add(Me.lblUserDefinedD11)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefinedD12)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefinedD13)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefinedD14)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefinedD15)
        Me.TabUserDefined.Controls.Add(Me.txtUserDefinedD11)
        Me.TabUserDefined.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabUserDefined.Location = New System.Drawing.Point(4, 32)
        Me.TabUserDefined.Name = "TabUserDefined"
        Me.TabUserDefined.Size = New System.Drawing.Size(959, 260)
        Me.TabUserDefined.TabIndex = 5
        Me.TabUserDefined.Text = " User Defined "
        Me.TabUserDefined.UseVisualStyleBackColor = True
        '
        'Label13
        '
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(211, 3)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(527, 32)
        Me.Label13.TabIndex = 1625
        Me.Label13.Text = "User Defined Fields for Debtors"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblUserDefinedD17
        '
        Me.lblUserDefinedD17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefinedD17.Location = New System.Drawing.Point(481, 75)
        Me.lblUserDefinedD17.Name = "lblUserDefinedD17"
        Me.lblUserDefinedD17.Size = New System.Drawing.Size(127, 15)
        Me.lblUserDefinedD17.TabIndex = 1624
        Me.lblUserDefinedD17.Text = "User Defined #7:"
        Me.lblUserDefinedD17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserDefinedD18
        '
        Me.lblUserDefinedD18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefinedD18.Location = New System.Drawing.Point(481, 105)
        Me.lblUserDefinedD18.Name = "lblUserDefinedD18"
        Me.lblUserDefinedD18.Size = New System.Drawing.Size(127, 15)
        Me.lblUserDefinedD18.TabIndex = 1623
        Me.lblUserDefinedD18.Text = "User Defined #8:"
        Me.lblUserDefinedD18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserDefinedD19
        '
        Me.lblUserDefinedD19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefinedD19.Location = New System.Drawing.Point(481, 135)
        Me.lblUserDefinedD19.Name = "lblUserDefinedD19"
        Me.lblUserDefinedD19.Size = New System.Drawing.Size(127, 15)
        Me.lblUserDefinedD19.TabIndex = 1622
        Me.lblUserDefinedD19.Text = "User Defined #9:"
        Me.lblUserDefinedD19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserDefinedD110
        '
        Me.lblUserDefinedD110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefinedD110.Location = New System.Drawing.Point(481, 165)
        Me.lblUserDefinedD110.Name = "lblUserDefinedD110"
        Me.lblUserDefinedD110.Size = New System.Drawing.Size(127, 15)
        Me.lblUserDefinedD110.TabIndex = 1621
        Me.lblUserDefinedD110.Text = "User Defined #10:"
        Me.lblUserDefinedD110.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserDefinedD16
        '
        Me.lblUserDefinedD16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefinedD16.Location = New System.Drawing.Point(481, 45)
        Me.lblUserDefinedD16.Name = "lblUserDefinedD16"
        Me.lblUserDefinedD16.Size = New System.Drawing.Size(127, 15)
        Me.lblUserDefinedD16.TabIndex = 1620
        Me.lblUserDefinedD16.Text = "User Defined #6:"
        Me.lblUserDefinedD16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUserDefinedD17
        '
        Me.txtUserDefinedD17.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefinedD17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefinedD17.Location = New System.Drawing.Point(611, 71)
        Me.txtUserDefinedD17.MaxLength = 60
        Me.txtUserDefinedD17.Name = "txtUserDefinedD17"
        Me.txtUserDefinedD17.Size = New System.Drawing.Size(335, 22)
        Me.txtUserDefinedD17.TabIndex = 1616
        '
        'txtUserDefinedD18
        '
        Me.txtUserDefinedD18.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefinedD18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefinedD18.Location = New System.Drawing.Point(611, 101)
        Me.txtUserDefinedD18.MaxLength = 60
        Me.txtUserDefinedD18.Name = "txtUserDefinedD18"
        Me.txtUserDefinedD18.Size = New System.Drawing.Size(335, 22)
        Me.txtUserDefinedD18.TabIndex = 1617
        '
        'txtUserDefinedD19
        '
        Me.txtUserDefinedD19.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefinedD19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefinedD19.Location = New System.Drawing.Point(611, 131)
        Me.txtUserDefinedD19.MaxLength = 60
        Me.txtUserDefinedD19.Name = "txtUserDefinedD19"
        Me.txtUserDefinedD19.Size = New System.Drawing.Size(335, 22)
        Me.txtUserDefinedD19.TabIndex = 1618
        '
        'txtUserDefinedD110
        '
        Me.txtUserDefinedD110.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefinedD110.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefinedD110.Location = New System.Drawing.Point(611, 161)
        Me.txtUserDefinedD110.MaxLength = 60
        Me.txtUserDefinedD110.Name = "txtUserDefinedD110"
        Me.txtUserDefinedD110.Size = New System.Drawing.Size(335, 22)
        Me.txtUserDefinedD110.TabIndex = 1619
        '
        'txtUserDefinedD16
        '
        Me.txtUserDefinedD16.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefinedD16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefinedD16.Location = New System.Drawing.Point(611, 41)
        Me.txtUserDefinedD16.MaxLength = 60
        Me.txtUserDefinedD16.Name = "txtUserDefinedD16"
        Me.txtUserDefinedD16.Size = New System.Drawing.Size(335, 22)
        Me.txtUserDefinedD16.TabIndex = 1615
        '
        'lblUserDefinedD12
        '
        Me.lblUserDefinedD12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefinedD12.Location = New System.Drawing.Point(8, 75)
        Me.lblUserDefinedD12.Name = "lblUserDefinedD12"
        Me.lblUserDefinedD12.Size = New System.Drawing.Size(127, 15)
        Me.lblUserDefinedD12.TabIndex = 1614
        Me.lblUserDefinedD12.Text = "User Defined #2:"
        Me.lblUserDefinedD12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserDefinedD13
        '
        Me.lblUserDefinedD13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefinedD13.Location = New System.Drawing.Point(8, 105)
        Me.lblUserDefinedD13.Name = "lblUserDefinedD13"
        Me.lblUserDefinedD13.Size = New System.Drawing.Size(127, 15)
        Me.lblUserDefinedD13.TabIndex = 1613
        Me.lblUserDefinedD13.Text = "User Defined #3:"
        Me.lblUserDefinedD13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserDefinedD14
        '
        Me.lblUserDefinedD14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefinedD14.Location = New System.Drawing.Point(8, 135)
        Me.lblUserDefinedD14.Name = "lblUserDefinedD14"
        Me.lblUserDefinedD14.Size = New System.Drawing.Size(127, 15)
        Me.lblUserDefinedD14.TabIndex = 1612
        Me.lblUserDefinedD14.Text = "User Defined #4:"
        Me.lblUserDefinedD14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserDefinedD15
        '
        Me.lblUserDefinedD15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefinedD15.Location = New System.Drawing.Point(8, 165)
        Me.lblUserDefinedD15.Name = "lblUserDefinedD15"
        Me.lblUserDefinedD15.Size = New System.Drawing.Size(127, 15)
        Me.lblUserDefinedD15.TabIndex = 1611
        Me.lblUserDefinedD15.Text = "User Defined #5:"
        Me.lblUserDefinedD15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblUserDefinedD11
        '
        Me.lblUserDefinedD11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUserDefinedD11.Location = New System.Drawing.Point(8, 45)
        Me.lblUserDefinedD11.Name = "lblUserDefinedD11"
        Me.lblUserDefinedD11.Size = New System.Drawing.Size(127, 15)
        Me.lblUserDefinedD11.TabIndex = 1610
        Me.lblUserDefinedD11.Text = "User Defined #1:"
        Me.lblUserDefinedD11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'txtUserDefinedD12
        '
        Me.txtUserDefinedD12.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefinedD12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefinedD12.Location = New System.Drawing.Point(138, 71)
        Me.txtUserDefinedD12.MaxLength = 60
        Me.txtUserDefinedD12.Name = "txtUserDefinedD12"
        Me.txtUserDefinedD12.Size = New System.Drawing.Size(335, 22)
        Me.txtUserDefinedD12.TabIndex = 1606
        '
        'txtUserDefinedD13
        '
        Me.txtUserDefinedD13.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefinedD13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefinedD13.Location = New System.Drawing.Point(138, 101)
        Me.txtUserDefinedD13.MaxLength = 60
        Me.txtUserDefinedD13.Name = "txtUserDefinedD13"
        Me.txtUserDefinedD13.Size = New System.Drawing.Size(335, 22)
        Me.txtUserDefinedD13.TabIndex = 1607
        '
        'txtUserDefinedD14
        '
        Me.txtUserDefinedD14.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefinedD14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefinedD14.Location = New System.Drawing.Point(138, 131)
        Me.txtUserDefinedD14.MaxLength = 60
        Me.txtUserDefinedD14.Name = "txtUserDefinedD14"
        Me.txtUserDefinedD14.Size = New System.Drawing.Size(335, 22)
        Me.txtUserDefinedD14.TabIndex = 1608
        '
        'txtUserDefinedD15
        '
        Me.txtUserDefinedD15.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefinedD15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefinedD15.Location = New System.Drawing.Point(138, 161)
        Me.txtUserDefinedD15.MaxLength = 60
        Me.txtUserDefinedD15.Name = "txtUserDefinedD15"
        Me.txtUserDefinedD15.Size = New System.Drawing.Size(335, 22)
        Me.txtUserDefinedD15.TabIndex = 1609
        '
        'txtUserDefinedD11
        '
        Me.txtUserDefinedD11.BackColor = System.Drawing.SystemColors.Window
        Me.txtUserDefinedD11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUserDefinedD11.Location = New System.Drawing.Point(138, 41)
        Me.txtUserDefinedD11.MaxLength = 60
        Me.txtUserDefinedD11.Name = "txtUserDefinedD11"
        Me.txtUserDefinedD11.Size = New System.Drawing.Size(335, 22)
        Me.txtUserDefinedD11.TabIndex = 1605
        '
        'TabSearches
        '
        Me.TabSearches.BackgroundImage = My.Resources.Resources.lgrey016
        Me.TabSearches.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.TabSearches.Controls.Add(Me.chkNoDoBankSearches)
        Me.TabSearches.Controls.Add(Me.chkNoDoPOESearches)
        Me.TabSearches.Controls.Add(Me.Label382)
        Me.TabSearches.Controls.Add(Me.lstSearches1)
        Me.TabSearches.Controls.Add(Me.Label29)
        Me.TabSearches.Controls.Add(Me.Label28)
        Me.TabSearches.Controls.Add(Me.chkSkiptrace_Needed)
        Me.TabSearches.Controls.Add(Me.txtSearch02_Date)
        Me.TabSearches.Controls.Add(Me.txtSearch15_Date)
        Me.TabSearches.Controls.Add(Me.txtSkiptrace_Date)
        Me.TabSearches.Controls.Add(Me.txtSearch04_Date)
        Me.TabSearches.Controls.Add(Me.txtSearch07_Date)
        Me.TabSearches.Controls.Add(Me.txtSearch14_Date)
        Me.TabSearches.Controls.Add(Me.txtSearch10_Date)
        Me.TabSearches.Controls.Add(Me.txtSearch13_Date)
        Me.TabSearches.Controls.Add(Me.txtSearch03_Date)
        Me.TabSearches.Controls.Add(Me.txtSearch12_Date)
        Me.TabSearches.Controls.Add(Me.txtSearch11_Date)
        Me.TabSearches.Controls.Add(Me.txtSearch08_Date)
        Me.TabSearches.Controls.Add(Me.txtSearch09_Date)
        Me.TabSearches.Controls.Add(Me.txtSearch06_Date)
        Me.TabSearches.Controls.Add(Me.txtSearch05_Date)
        Me.TabSearches.Controls.Add(Me.chkSearch15_Needed)
        Me.TabSearches.Controls.Add(Me.chkSearch14_Needed)
        Me.TabSearches.Controls.Add(Me.chkSearch12_Needed)
        Me.TabSearches.Controls.Add(Me.chkSearch10_Needed)
        Me.TabSearches.Controls.Add(Me.chkSearch08_Needed)
        Me.TabSearches.Controls.Add(Me.chkSearch06_Needed)
        Me.TabSearches.Controls.Add(Me.chkSearch03_Needed)
        Me.TabSearches.Controls.Add(Me.chkSearch04_Needed)
        Me.TabSearches.Controls.Add(Me.chkSearch05_Needed)
        Me.TabSearches.Controls.Add(Me.chkSearch02_Needed)
        Me.TabSearches.Controls.Add(Me.chkSearch07_Needed)
        Me.TabSearches.Controls.Add(Me.chkSearch13_Needed)
        Me.TabSearches.Controls.Add(Me.chkSearch09_Needed)
        Me.TabSearches.Controls.Add(Me.chkSearch11_Needed)
        Me.TabSearches.Controls.Add(Me.Pick1)
        Me.TabSearches.Controls.Add(Me.Pick2)
        Me.TabSearches.Controls.Add(Me.Pick3)
        Me.TabSearches.Controls.Add(Me.Pick4)
        Me.TabSearches.Controls.Add(Me.Pick5)
        Me.TabSearches.Controls.Add(Me.Pick6)
        Me.TabSearches.Controls.Add(Me.Pick8)
        Me.TabSearches.Controls.Add(Me.Pick9)
        Me.TabSearches.Controls.Add(Me.Pick10)
        Me.TabSearches.Controls.Add(Me.Pick11)
        Me.TabSearches.Controls.Add(Me.Pick12)
        Me.TabSearches.Controls.Add(Me.Pick13)
        Me.TabSearches.Controls.Add(Me.Pick14)
        Me.TabSearches.Controls.Add(Me.Pick15)
        Me.TabSearches.Controls.Add(Me.Pick7)
        Me.TabSearches.Controls.Add(Me.Label272)
        Me.TabSearches.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TabSearches.Location = New System.Drawing.Point(4, 32)
        Me.TabSearches.Name = "TabSearches"
        Me.TabSearches.Size = New System.Drawing.Size(959, 260)
        Me.TabSearches.TabIndex = 6
        Me.TabSearches.Text = " Needed Searches "
        Me.TabSearches.UseVisualStyleBackColor = True
        '
        'chkNoDoBankSearches
        '
        Me.chkNoDoBankSearches.AutoSize = True
        Me.chkNoDoBankSearches.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoDoBankSearches.Location = New System.Drawing.Point(557, 110)
        Me.chkNoDoBankSearches.Name = "chkNoDoBankSearches"
        Me.chkNoDoBankSearches.Size = New System.Drawing.Size(259, 17)
        Me.chkNoDoBankSearches.TabIndex = 1655
        Me.chkNoDoBankSearches.Text = "Check to Remove JD From Bank Locates"
        Me.chkNoDoBankSearches.UseVisualStyleBackColor = True
        '
        'chkNoDoPOESearches
        '
        Me.chkNoDoPOESearches.AutoSize = True
        Me.chkNoDoPOESearches.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNoDoPOESearches.Location = New System.Drawing.Point(557, 88)
        Me.chkNoDoPOESearches.Name = "chkNoDoPOESearches"
        Me.chkNoDoPOESearches.Size = New System.Drawing.Size(334, 17)
        Me.chkNoDoPOESearches.TabIndex = 1653
        Me.chkNoDoPOESearches.Text = "Check to Remove JD From Employment (POE) Locates"
        Me.chkNoDoPOESearches.UseVisualStyleBackColor = True
        '
        'Label382
        '
        Me.Label382.BackColor = System.Drawing.Color.Transparent
        Me.Label382.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label382.ForeColor = System.Drawing.Color.Red
        Me.Label382.Location = New System.Drawing.Point(538, 65)
        Me.Label382.Name = "Label382"
        Me.Label382.Size = New System.Drawing.Size(401, 24)
        Me.Label382.TabIndex = 1652
        Me.Label382.Text = "Paid Searches - Last Date Done"
        Me.Label382.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lstSearches1
        '
        Me.lstSearches1.Font = New System.Drawing.Font("Courier New", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstSearches1.FormattingEnabled = True
        Me.lstSearches1.ItemHeight = 18
        Me.lstSearches1.Location = New System.Drawing.Point(557, 133)
        Me.lstSearches1.Name = "lstSearches1"
        Me.lstSearches1.Size = New System.Drawing.Size(382, 94)
        Me.lstSearches1.Sorted = True
        Me.lstSearches1.TabIndex = 1650
        Me.lstSearches1.TabStop = False
        '
        'Label29
        '
        Me.Label29.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label29.Location = New System.Drawing.Point(530, 61)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(409, 3)
        Me.Label29.TabIndex = 1621
        Me.Label29.Text = "a"
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label28.Location = New System.Drawing.Point(530, 61)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(3, 194)
        Me.Label28.TabIndex = 1620
        Me.Label28.Text = "a"
        '
        'Pick1
        '
        Me.Pick1.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.Pick1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Pick1.Location = New System.Drawing.Point(10, 85)
        Me.Pick1.Name = "Pick1"
        Me.Pick1.Size = New System.Drawing.Size(100, 20)
        Me.Pick1.TabIndex = 1562
        Me.Pick1.Value = New Date(2010, 2, 1, 0, 0, 0, 0)
        '
        'Pick2
        '
        Me.Pick2.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.Pick2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Pick2.Location = New System.Drawing.Point(10, 135)
        Me.Pick2.Name = "Pick2"
        Me.Pick2.Size = New System.Drawing.Size(100, 20)
        Me.Pick2.TabIndex = 1561
        Me.Pick2.Value = New Date(2010, 2, 1, 0, 0, 0, 0)
        '
        'Pick3
        '
        Me.Pick3.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.Pick3.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Pick3.Location = New System.Drawing.Point(10, 185)
        Me.Pick3.Name = "Pick3"
        Me.Pick3.Size = New System.Drawing.Size(100, 20)
        Me.Pick3.TabIndex = 1560
        Me.Pick3.Value = New Date(2010, 2, 1, 0, 0, 0, 0)
        '
        'Pick4
        '
        Me.Pick4.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.Pick4.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Pick4.Location = New System.Drawing.Point(10, 235)
        Me.Pick4.Name = "Pick4"
        Me.Pick4.Size = New System.Drawing.Size(100, 20)
        Me.Pick4.TabIndex = 1559
        Me.Pick4.Value = New Date(2010, 2, 1, 0, 0, 0, 0)
        '
        'Pick5
        '
        Me.Pick5.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.Pick5.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Pick5.Location = New System.Drawing.Point(140, 85)
        Me.Pick5.Name = "Pick5"
        Me.Pick5.Size = New System.Drawing.Size(100, 20)
        Me.Pick5.TabIndex = 1558
        Me.Pick5.Value = New Date(2010, 2, 1, 0, 0, 0, 0)
        '
        'Pick6
        '
        Me.Pick6.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.Pick6.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Pick6.Location = New System.Drawing.Point(140, 135)
        Me.Pick6.Name = "Pick6"
        Me.Pick6.Size = New System.Drawing.Size(100, 20)
        Me.Pick6.TabIndex = 1557
        Me.Pick6.Value = New Date(2010, 2, 1, 0, 0, 0, 0)
        '
        'Pick8
        '
        Me.Pick8.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.Pick8.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Pick8.Location = New System.Drawing.Point(140, 235)
        Me.Pick8.Name = "Pick8"
        Me.Pick8.Size = New System.Drawing.Size(100, 20)
        Me.Pick8.TabIndex = 1556
        Me.Pick8.Value = New Date(2010, 2, 1, 0, 0, 0, 0)
        '
        'Pick9
        '
        Me.Pick9.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.Pick9.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Pick9.Location = New System.Drawing.Point(270, 85)
        Me.Pick9.Name = "Pick9"
        Me.Pick9.Size = New System.Drawing.Size(100, 20)
        Me.Pick9.TabIndex = 1555
        Me.Pick9.Value = New Date(2010, 2, 1, 0, 0, 0, 0)
        '
        'Pick10
        '
        Me.Pick10.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.Pick10.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Pick10.Location = New System.Drawing.Point(270, 135)
        Me.Pick10.Name = "Pick10"
        Me.Pick10.Size = New System.Drawing.Size(100, 20)
        Me.Pick10.TabIndex = 1554
        Me.Pick10.Value = New Date(2010, 2, 1, 0, 0, 0, 0)
        '
        'Pick11
        '
        Me.Pick11.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.Pick11.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Pick11.Location = New System.Drawing.Point(270, 185)
        Me.Pick11.Name = "Pick11"
        Me.Pick11.Size = New System.Drawing.Size(100, 20)
        Me.Pick11.TabIndex = 1553
        Me.Pick11.Value = New Date(2010, 2, 1, 0, 0, 0, 0)
        '
        'Pick12
        '
        Me.Pick12.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.Pick12.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Pick12.Location = New System.Drawing.Point(270, 235)
        Me.Pick12.Name = "Pick12"
        Me.Pick12.Size = New System.Drawing.Size(100, 20)
        Me.Pick12.TabIndex = 1551
        Me.Pick12.Value = New Date(2010, 2, 1, 0, 0, 0, 0)
        '
        'Pick13
        '
        Me.Pick13.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.Pick13.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Pick13.Location = New System.Drawing.Point(400, 85)
        Me.Pick13.Name = "Pick13"
        Me.Pick13.Size = New System.Drawing.Size(100, 20)
        Me.Pick13.TabIndex = 1552
        Me.Pick13.Value = New Date(2010, 2, 1, 0, 0, 0, 0)
        '
        'Pick14
        '
        Me.Pick14.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.Pick14.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Pick14.Location = New System.Drawing.Point(400, 135)
        Me.Pick14.Name = "Pick14"
        Me.Pick14.Size = New System.Drawing.Size(100, 20)
        Me.Pick14.TabIndex = 1550
        Me.Pick14.Value = New Date(2010, 2, 1, 0, 0, 0, 0)
        '
        'Pick15
        '
        Me.Pick15.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.Pick15.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Pick15.Location = New System.Drawing.Point(400, 185)
        Me.Pick15.Name = "Pick15"
        Me.Pick15.Size = New System.Drawing.Size(100, 20)
        Me.Pick15.TabIndex = 1549
        Me.Pick15.Value = New Date(2010, 2, 1, 0, 0, 0, 0)
        '
        'Pick7
        '
        Me.Pick7.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.Pick7.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.Pick7.Location = New System.Drawing.Point(140, 185)
        Me.Pick7.Name = "Pick7"
        Me.Pick7.Size = New System.Drawing.Size(100, 20)
        Me.Pick7.TabIndex = 1548
        Me.Pick7.Value = New Date(2010, 2, 1, 0, 0, 0, 0)
        '
        'Label272
        '
        Me.Label272.BackColor = System.Drawing.Color.Transparent
        Me.Label272.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Label272.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label272.Location = New System.Drawing.Point(10, 5)
        Me.Label272.Name = "Label272"
        Me.Label272.Size = New System.Drawing.Size(929, 50)
        Me.Label272.TabIndex = 1619
        Me.Label272.Text = resources.GetString("Label272.Text")
        Me.Label272.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label1.Location = New System.Drawing.Point(12, 272)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(984, 3)
        Me.Label1.TabIndex = 636
        Me.Label1.Text = "a"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label2.Location = New System.Drawing.Point(12, 585)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(984, 3)
        Me.Label2.TabIndex = 637
        Me.Label2.Text = "a"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label3.Location = New System.Drawing.Point(12, 272)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(3, 316)
        Me.Label3.TabIndex = 638
        Me.Label3.Text = "a"
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.SystemColors.WindowText
        Me.Label4.Location = New System.Drawing.Point(993, 272)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(3, 316)
        Me.Label4.TabIndex = 639
        Me.Label4.Text = "a"
        '
        'chkMarked
        '
        Me.chkMarked.AutoSize = True
        Me.chkMarked.BackColor = System.Drawing.Color.Transparent
        Me.chkMarked.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMarked.ForeColor = System.Drawing.Color.Red
        Me.chkMarked.Location = New System.Drawing.Point(820, 123)
        Me.chkMarked.Name = "chkMarked"
        Me.chkMarked.Size = New System.Drawing.Size(79, 20)
        Me.chkMarked.TabIndex = 640
        Me.chkMarked.TabStop = False
        Me.chkMarked.Text = "Marked"
        Me.chkMarked.UseVisualStyleBackColor = False
        '
        'txtIdNumber
        '
        Me.txtIdNumber.Location = New System.Drawing.Point(10, 22)
        Me.txtIdNumber.MaxLength = 50
        Me.txtIdNumber.Name = "txtIdNumber"
        Me.txtIdNumber.ReadOnly = True
        Me.txtIdNumber.Size = New System.Drawing.Size(150, 20)
        Me.txtIdNumber.TabIndex = 0
        Me.txtIdNumber.TabStop = False
        Me.txtIdNumber.Visible = False
        '
        'lblIDNumber
        '
        Me.lblIDNumber.AutoSize = True
        Me.lblIDNumber.BackColor = System.Drawing.Color.Transparent
        Me.lblIDNumber.Location = New System.Drawing.Point(10, 6)
        Me.lblIDNumber.Name = "lblIDNumber"
        Me.lblIDNumber.Size = New System.Drawing.Size(58, 13)
        Me.lblIDNumber.TabIndex = 642
        Me.lblIDNumber.Text = "ID Number"
        Me.lblIDNumber.Visible = False
        '
        'chkActiveDebtor
        '
        Me.chkActiveDebtor.BackColor = System.Drawing.Color.Transparent
        Me.chkActiveDebtor.Location = New System.Drawing.Point(454, 4)
        Me.chkActiveDebtor.Name = "chkActiveDebtor"
        Me.chkActiveDebtor.Size = New System.Drawing.Size(100, 19)
        Me.chkActiveDebtor.TabIndex = 643
        Me.chkActiveDebtor.TabStop = False
        Me.chkActiveDebtor.Text = "Active Debtor"
        Me.chkActiveDebtor.UseVisualStyleBackColor = False
        Me.chkActiveDebtor.Visible = False
        '
        'chkActiveExecution
        '
        Me.chkActiveExecution.BackColor = System.Drawing.Color.Transparent
        Me.chkActiveExecution.Location = New System.Drawing.Point(623, 55)
        Me.chkActiveExecution.Name = "chkActiveExecution"
        Me.chkActiveExecution.Size = New System.Drawing.Size(112, 19)
        Me.chkActiveExecution.TabIndex = 644
        Me.chkActiveExecution.TabStop = False
        Me.chkActiveExecution.Text = "Active Execution"
        Me.chkActiveExecution.UseVisualStyleBackColor = False
        Me.chkActiveExecution.Visible = False
        '
        'chkActivePayment
        '
        Me.chkActivePayment.BackColor = System.Drawing.Color.Transparent
        Me.chkActivePayment.Location = New System.Drawing.Point(563, 4)
        Me.chkActivePayment.Name = "chkActivePayment"
        Me.chkActivePayment.Size = New System.Drawing.Size(100, 19)
        Me.chkActivePayment.TabIndex = 645
        Me.chkActivePayment.TabStop = False
        Me.chkActivePayment.Text = "Active Payment"
        Me.chkActivePayment.UseVisualStyleBackColor = False
        Me.chkActivePayment.Visible = False
        '
        'chkIsCollection
        '
        Me.chkIsCollection.BackColor = System.Drawing.Color.Transparent
        Me.chkIsCollection.Location = New System.Drawing.Point(362, 4)
        Me.chkIsCollection.Name = "chkIsCollection"
        Me.chkIsCollection.Size = New System.Drawing.Size(95, 19)
        Me.chkIsCollection.TabIndex = 648
        Me.chkIsCollection.TabStop = False
        Me.chkIsCollection.Text = "Is Collection"
        Me.chkIsCollection.UseVisualStyleBackColor = False
        Me.chkIsCollection.Visible = False
        '
        'chkIsJudgment
        '
        Me.chkIsJudgment.BackColor = System.Drawing.Color.Transparent
        Me.chkIsJudgment.Location = New System.Drawing.Point(623, 36)
        Me.chkIsJudgment.Name = "chkIsJudgment"
        Me.chkIsJudgment.Size = New System.Drawing.Size(87, 19)
        Me.chkIsJudgment.TabIndex = 649
        Me.chkIsJudgment.TabStop = False
        Me.chkIsJudgment.Text = "Is Judgment"
        Me.chkIsJudgment.UseVisualStyleBackColor = False
        Me.chkIsJudgment.Visible = False
        '
        'Label459
        '
        Me.Label459.AutoSize = True
        Me.Label459.BackColor = System.Drawing.Color.Transparent
        Me.Label459.Location = New System.Drawing.Point(790, 81)
        Me.Label459.Name = "Label459"
        Me.Label459.Size = New System.Drawing.Size(43, 13)
        Me.Label459.TabIndex = 660
        Me.Label459.Text = "Scores:"
        Me.Label459.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtScore2
        '
        Me.txtScore2.BackColor = System.Drawing.SystemColors.Window
        Me.txtScore2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtScore2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScore2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScore2.Location = New System.Drawing.Point(824, 98)
        Me.txtScore2.MaxLength = 5
        Me.txtScore2.Name = "txtScore2"
        Me.txtScore2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtScore2.Size = New System.Drawing.Size(32, 20)
        Me.txtScore2.TabIndex = 659
        Me.txtScore2.TabStop = False
        Me.txtScore2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtScore1
        '
        Me.txtScore1.BackColor = System.Drawing.SystemColors.Window
        Me.txtScore1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.txtScore1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScore1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.txtScore1.Location = New System.Drawing.Point(790, 98)
        Me.txtScore1.MaxLength = 5
        Me.txtScore1.Name = "txtScore1"
        Me.txtScore1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.txtScore1.Size = New System.Drawing.Size(32, 20)
        Me.txtScore1.TabIndex = 658
        Me.txtScore1.TabStop = False
        Me.txtScore1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label556
        '
        Me.Label556.AutoSize = True
        Me.Label556.BackColor = System.Drawing.Color.Transparent
        Me.Label556.Location = New System.Drawing.Point(175, 81)
        Me.Label556.Name = "Label556"
        Me.Label556.Size = New System.Drawing.Size(29, 13)
        Me.Label556.TabIndex = 663
        Me.Label556.Text = "Age:"
        '
        'lblAge
        '
        Me.lblAge.BackColor = System.Drawing.SystemColors.Info
        Me.lblAge.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.lblAge.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblAge.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAge.ForeColor = System.Drawing.SystemColors.ControlText
        Me.lblAge.Location = New System.Drawing.Point(175, 98)
        Me.lblAge.Name = "lblAge"
        Me.lblAge.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblAge.Size = New System.Drawing.Size(28, 20)
        Me.lblAge.TabIndex = 662
        Me.lblAge.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'chkDoNotCall
        '
        Me.chkDoNotCall.AutoSize = True
        Me.chkDoNotCall.BackColor = System.Drawing.Color.Transparent
        Me.chkDoNotCall.Location = New System.Drawing.Point(919, 145)
        Me.chkDoNotCall.Name = "chkDoNotCall"
        Me.chkDoNotCall.Size = New System.Drawing.Size(80, 17)
        Me.chkDoNotCall.TabIndex = 664
        Me.chkDoNotCall.Text = "Do Not Call"
        Me.chkDoNotCall.UseVisualStyleBackColor = False
        '
        'lblDebtorMainHeader
        '
        Me.lblDebtorMainHeader.BackColor = System.Drawing.Color.Transparent
        Me.lblDebtorMainHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.lblDebtorMainHeader.Font = New System.Drawing.Font("Arial", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDebtorMainHeader.ForeColor = System.Drawing.Color.Red
        Me.lblDebtorMainHeader.Location = New System.Drawing.Point(362, 25)
        Me.lblDebtorMainHeader.Name = "lblDebtorMainHeader"
        Me.lblDebtorMainHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.lblDebtorMainHeader.Size = New System.Drawing.Size(285, 44)
        Me.lblDebtorMainHeader.TabIndex = 284
        Me.lblDebtorMainHeader.Text = "Debtor Screen"
        Me.lblDebtorMainHeader.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'txtBackColor
        '
        Me.txtBackColor.BackColor = System.Drawing.Color.LightPink
        Me.txtBackColor.Enabled = False
        Me.txtBackColor.Location = New System.Drawing.Point(352, 158)
        Me.txtBackColor.MaxLength = 2
        Me.txtBackColor.Name = "txtBackColor"
        Me.txtBackColor.Size = New System.Drawing.Size(25, 20)
        Me.txtBackColor.TabIndex = 670
        Me.txtBackColor.Visible = False
        '
        'cboLastResult
        '
        Me.cboLastResult.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLastResult.FormattingEnabled = True
        Me.cboLastResult.Location = New System.Drawing.Point(827, 238)
        Me.cboLastResult.Name = "cboLastResult"
        Me.cboLastResult.Size = New System.Drawing.Size(167, 21)
        Me.cboLastResult.Sorted = True
        Me.cboLastResult.TabIndex = 1543
        Me.cboLastResult.TabStop = False
        '
        'Label261
        '
        Me.Label261.BackColor = System.Drawing.Color.Transparent
        Me.Label261.Location = New System.Drawing.Point(827, 222)
        Me.Label261.Name = "Label261"
        Me.Label261.Size = New System.Drawing.Size(167, 13)
        Me.Label261.TabIndex = 1542
        Me.Label261.Text = "Last Phone Result"
        Me.Label261.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdScore
        '
        Me.cmdScore.BackColor = System.Drawing.SystemColors.Control
        Me.cmdScore.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdScore.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdScore.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdScore.Location = New System.Drawing.Point(709, 45)
        Me.cmdScore.Name = "cmdScore"
        Me.cmdScore.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdScore.Size = New System.Drawing.Size(134, 24)
        Me.cmdScore.TabIndex = 1580
        Me.cmdScore.Text = "Score Your Debtor"
        Me.cmdScore.UseVisualStyleBackColor = True
        '
        'PickerPhone2
        '
        Me.PickerPhone2.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.PickerPhone2.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.PickerPhone2.Location = New System.Drawing.Point(683, 98)
        Me.PickerPhone2.Name = "PickerPhone2"
        Me.PickerPhone2.Size = New System.Drawing.Size(100, 20)
        Me.PickerPhone2.TabIndex = 1581
        Me.PickerPhone2.Value = New Date(2010, 2, 1, 0, 0, 0, 0)
        '
        'PickerPhone1
        '
        Me.PickerPhone1.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.PickerPhone1.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.PickerPhone1.Location = New System.Drawing.Point(482, 98)
        Me.PickerPhone1.Name = "PickerPhone1"
        Me.PickerPhone1.Size = New System.Drawing.Size(100, 20)
        Me.PickerPhone1.TabIndex = 1582
        Me.PickerPhone1.Value = New Date(2010, 2, 1, 0, 0, 0, 0)
        '
        'PickerAddress
        '
        Me.PickerAddress.DropDownAlign = System.Windows.Forms.LeftRightAlignment.Right
        Me.PickerAddress.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.PickerAddress.Location = New System.Drawing.Point(628, 178)
        Me.PickerAddress.Name = "PickerAddress"
        Me.PickerAddress.Size = New System.Drawing.Size(100, 20)
        Me.PickerAddress.TabIndex = 1583
        Me.PickerAddress.Value = New Date(2010, 2, 1, 0, 0, 0, 0)
        '
        'cmdDeleteDebtor
        '
        Me.cmdDeleteDebtor.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDeleteDebtor.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDeleteDebtor.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDeleteDebtor.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDeleteDebtor.Location = New System.Drawing.Point(671, 10)
        Me.cmdDeleteDebtor.Name = "cmdDeleteDebtor"
        Me.cmdDeleteDebtor.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDeleteDebtor.Size = New System.Drawing.Size(172, 28)
        Me.cmdDeleteDebtor.TabIndex = 1584
        Me.cmdDeleteDebtor.Text = "Delete this Debtor"
        Me.cmdDeleteDebtor.UseVisualStyleBackColor = True
        Me.cmdDeleteDebtor.Visible = False
        '
        'chkUpLow
        '
        Me.chkUpLow.AutoSize = True
        Me.chkUpLow.BackColor = System.Drawing.Color.Transparent
        Me.chkUpLow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUpLow.Location = New System.Drawing.Point(10, 54)
        Me.chkUpLow.Name = "chkUpLow"
        Me.chkUpLow.Size = New System.Drawing.Size(155, 17)
        Me.chkUpLow.TabIndex = 1585
        Me.chkUpLow.TabStop = False
        Me.chkUpLow.Text = "Set text Upper/Lower Case"
        Me.chkUpLow.UseVisualStyleBackColor = False
        '
        'cmdSend
        '
        Me.cmdSend.BackColor = System.Drawing.SystemColors.Control
        Me.cmdSend.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdSend.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSend.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdSend.Location = New System.Drawing.Point(860, 177)
        Me.cmdSend.Name = "cmdSend"
        Me.cmdSend.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdSend.Size = New System.Drawing.Size(139, 22)
        Me.cmdSend.TabIndex = 1599
        Me.cmdSend.Text = "Send Old Address to Notes"
        Me.cmdSend.UseVisualStyleBackColor = True
        '
        'FrmDebtor
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.AutoSizeMode = System.Windows.Forms.AutoSizeMode.GrowAndShrink
        Me.BackgroundImage = My.Resources.Resources.lgrey016
        Me.ClientSize = New System.Drawing.Size(1008, 704)
        Me.Controls.Add(Label425)
        Me.Controls.Add(Me.cmdSend)
        Me.Controls.Add(Me.chkUpLow)
        Me.Controls.Add(Me.cmdDeleteDebtor)
        Me.Controls.Add(Me.cmdScore)
        Me.Controls.Add(Me.cboLastResult)
        Me.Controls.Add(Me.Label261)
        Me.Controls.Add(Me.txtBackColor)
        Me.Controls.Add(Me.chkDoNotCall)
        Me.Controls.Add(Me.Label556)
        Me.Controls.Add(Me.lblAge)
        Me.Controls.Add(Me.Label459)
        Me.Controls.Add(Me.txtScore2)
        Me.Controls.Add(Me.txtScore1)
        Me.Controls.Add(Me.chkIsJudgment)
        Me.Controls.Add(Me.chkIsCollection)
        Me.Controls.Add(Me.chkActivePayment)
        Me.Controls.Add(Me.chkActiveExecution)
        Me.Controls.Add(Me.chkActiveDebtor)
        Me.Controls.Add(Me.lblIDNumber)
        Me.Controls.Add(Me.txtIdNumber)
        Me.Controls.Add(Me.chkMarked)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkDead_End)
        Me.Controls.Add(Me.chkSSI)
        Me.Controls.Add(Me.chkVerifiedAddress)
        Me.Controls.Add(Me.lblLine03)
        Me.Controls.Add(Me.lblLine04)
        Me.Controls.Add(Me.lblLine01)
        Me.Controls.Add(Me.lblLine02)
        Me.Controls.Add(Me.lblDebtorForm39)
        Me.Controls.Add(Me.lblDebtorForm31)
        Me.Controls.Add(Me.lblDebtorForm32)
        Me.Controls.Add(Me.lblDebtorForm34)
        Me.Controls.Add(Me.lblDebtorForm36)
        Me.Controls.Add(Me.lblDebtorForm37)
        Me.Controls.Add(Me.lblDebtorForm33)
        Me.Controls.Add(Me.lblDebtorForm35)
        Me.Controls.Add(Me.lblDebtorForm22)
        Me.Controls.Add(Me.lblDebtorForm21)
        Me.Controls.Add(Me.lblDebtorForm17)
        Me.Controls.Add(Me.lblDebtorForm13)
        Me.Controls.Add(Me.lblDebtorForm12)
        Me.Controls.Add(Me.lblDebtorForm11)
        Me.Controls.Add(Me.lblDebtorForm10)
        Me.Controls.Add(Me.lblDebtorForm6)
        Me.Controls.Add(Me.lblDebtorForm5)
        Me.Controls.Add(lblDebtorForm4)
        Me.Controls.Add(Me.lblDebtorForm3)
        Me.Controls.Add(Me.lblDebtorForm2)
        Me.Controls.Add(Me.lblDebtorForm1)
        Me.Controls.Add(Me.txtD_LAST_NAME)
        Me.Controls.Add(Me.txtD_GENDER)
        Me.Controls.Add(Me.txtD_FIRST_NAME)
        Me.Controls.Add(Me.txtAKA)
        Me.Controls.Add(Me.txtD_DOB)
        Me.Controls.Add(Me.txtD_PHONE1)
        Me.Controls.Add(Me.txtPhone1Date)
        Me.Controls.Add(Me.txtD_PHONE2)
        Me.Controls.Add(Me.txtPhone2Date)
        Me.Controls.Add(Me.txtD_ADDRESS)
        Me.Controls.Add(Me.txtD_State)
        Me.Controls.Add(Me.txtD_Zip)
        Me.Controls.Add(Me.txtAddress_Date)
        Me.Controls.Add(Me.txtD_DL_STATE)
        Me.Controls.Add(Me.txtAddress_Verified_Date)
        Me.Controls.Add(Me.txtD_EMAIL)
        Me.Controls.Add(Me.txtCountyResidence)
        Me.Controls.Add(Me.txtLandlor_Date)
        Me.Controls.Add(Me.txtLandlor)
        Me.Controls.Add(Me.txtD_DL)
        Me.Controls.Add(Me.txtD_SSN)
        Me.Controls.Add(Me.cmdCancel)
        Me.Controls.Add(Me.lstDebtorMainList)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.lblDebtorFormListHeader)
        Me.Controls.Add(Me.lblDebtorMainHeader)
        Me.Controls.Add(Me.txtD_MAILNAME)
        Me.Controls.Add(Me.lblDebtorForm16)
        Me.Controls.Add(Me.txtD_CITY)
        Me.Controls.Add(Me.PickerAddress)
        Me.Controls.Add(Me.PickerPhone1)
        Me.Controls.Add(Me.PickerPhone2)
        Me.Controls.Add(Me.TabControl1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FrmDebtor"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "jordan"
        Me.WindowState = System.Windows.Forms.FormWindowState.Minimized
        TabOwed.ResumeLayout(False)
        TabOwed.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabNotes.ResumeLayout(False)
        Me.TabNotes.PerformLayout()
        Me.Panel99.ResumeLayout(False)
        Me.TabEmployment.ResumeLayout(False)
        Me.TabEmployment.PerformLayout()
        Me.TabAssets.ResumeLayout(False)
        Me.TabAssets.PerformLayout()
        Me.TabUserDefined.ResumeLayout(False)
        Me.TabUserDefined.PerformLayout()
        Me.TabSearches.ResumeLayout(False)
        Me.TabSearches.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
